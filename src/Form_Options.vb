''' <summary>
''' Options dialog that copies the saved settings into its controls on Load and writes them back to
''' My.Settings only when it closes with OK. The OK button only sets DialogResult, so the checks and
''' the saving all happen in FormClosing, which can cancel the close and reset a control. The two
''' risky values, move opacity below 20% and "Echtzeit" priority, get a warning icon from the
''' Validating handlers and a yes/no prompt at closing. While the track bar scrolls or the form is
''' resized, the form's own opacity previews the unsaved value and then returns to fully opaque.
''' ROBOCOPYVersion is filled on Load and again when a file is picked.
''' </summary>
Public Class Form_Options
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' In a dialog shown with ShowDialog, setting DialogResult closes the form, which raises
        ' FormClosing where validation and saving happen.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ' FormClosing sees Cancel and skips saving, so every setting keeps its previous value.
        Me.Close()

    End Sub

    Private Sub Form_Options_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only an OK result saves; any other result, such as closing with the title bar, discards
        ' the edits.
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then

            Dim OpacityPercent As Integer = Me.TrackBar_MovOpa.Value ' Sichtbarkeit in %
            ' Answering Yes falls through and saves the low value, e.g. 15 becomes MovOpa 0.15.
            If OpacityPercent < 20 Then
                Select Case MsgBox("Die Sichtbarkeit der Fenster beim Verschieben ist nur auf " & OpacityPercent.ToString & "% eingestellt. Dies könnte zu Schwierigkeiten beim Benutzen des Programmes führen." & NewLine(1) & "Sind Sie sicher, dass Sie diesen Wert übernehmen wollen ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Fenstersichtbarkeit sehr niedrig")
                    Case MsgBoxResult.No
                        ' CInt rounds to whole percent, so a saved MovOpa of 0.29 shows as 29. MovOpa
                        ' must stay within 0 to 1, or the track bar rejects the value.
                        Me.TrackBar_MovOpa.Value = CInt(My.Settings.MovOpa * 100)
                        Me.Label_MovOpaVal.Text = Me.TrackBar_MovOpa.Value.ToString & "%"
                        ' Cancelling the close keeps the dialog open with the saved value
                        ' restored, and Exit Sub stops every setting from being written in this
                        ' pass.
                        e.Cancel = True
                        Me.TrackBar_MovOpa.Focus()
                        Exit Sub
                End Select
            End If
            ' The check compares the displayed text exactly, so only the literal item "Echtzeit"
            ' triggers the prompt.
            If Me.ComboBox_Prio.Text = "Echtzeit" Then
                Select Case MsgBox("ROBOCOPY mit ECHTZEIT-Priorität auszuführen" & NewLine(1) & "blockiert alle anderen Prozesse und wird deshalb nicht empfohlen." & NewLine(2) & "Sind Sie sicher, dass Sie diesen Wert übernehmen wollen ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "ROBOCOPY Priorität nicht empfohlen")
                    Case MsgBoxResult.No
                        ' Restores the saved priority before the dialog stays open.
                        Me.ComboBox_Prio.Text = My.Settings.ROBOCOPYPrio
                        e.Cancel = True
                        Me.ComboBox_Prio.Focus()
                        Exit Sub
                End Select
            End If

            ' In VB, Integer divided by Integer with / gives a Double, so 45 is stored as 0.45,
            ' not truncated to 0.
            My.Settings.MovOpa = Me.TrackBar_MovOpa.Value / 100
            Try
                ' The label text is saved only when it names an existing file; the "[nicht
                ' definiert]" placeholder or a vanished file clears the setting, and Load then
                ' shows the placeholder again.
                If My.Computer.FileSystem.FileExists(Me.LinkLabel_ROBOCOPYPath.Text) Then
                    My.Settings.ROBOCOPYPath = Me.LinkLabel_ROBOCOPYPath.Text
                Else
                    My.Settings.ROBOCOPYPath = String.Empty
                End If
            Catch ex As Exception
                ' A failing file check clears the path and shows the message, but the remaining
                ' settings below are still saved.
                My.Settings.ROBOCOPYPath = String.Empty
                MsgBox(ex.Message)
            End Try
            My.Settings.ROBOCOPYPrio = Me.ComboBox_Prio.Text
            My.Settings.LoadJobsAtStart = Me.CheckBox_LoadAllJobs.Checked
            My.Settings.CancelJobsAtEnd = Me.CheckBox_CancelJobsAtEnd.Checked
        End If
    End Sub

    Private Sub Form_Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = My.Application.Info.ProductName & " - Optionen"
        Me.TrackBar_MovOpa.Value = CInt(My.Settings.MovOpa * 100) ' Prozent - Aufrunden
        Me.Label_MovOpaVal.Text = Me.TrackBar_MovOpa.Value.ToString & "%"

        ' An empty path means no executable was ever chosen or an earlier OK cleared it.
        If My.Settings.ROBOCOPYPath = String.Empty Then
            Me.LinkLabel_ROBOCOPYPath.Text = "[nicht definiert]"
        Else
            Me.LinkLabel_ROBOCOPYPath.Text = My.Settings.ROBOCOPYPath
            Try
                ' A missing file only resets the display here; My.Settings.ROBOCOPYPath itself
                ' stays unchanged until an OK close clears it through the FileExists check in
                ' FormClosing.
                If My.Computer.FileSystem.FileExists(My.Settings.ROBOCOPYPath) Then
                    ROBOCOPYVersion = FileVersionInfo.GetVersionInfo(My.Settings.ROBOCOPYPath)
                    ' The four version parts are joined with dots, e.g. major 5, minor 1, build
                    ' 10, private 1027 gives "5.1.10.1027".
                    Me.Label_ROBOCOPYVer.Text = ROBOCOPYVersion.FileMajorPart & "." & ROBOCOPYVersion.FileMinorPart & "." & ROBOCOPYVersion.FileBuildPart & "." & ROBOCOPYVersion.FilePrivatePart
                Else
                    MsgBox(My.Settings.ROBOCOPYPath & " wurde nicht gefunden !" & RoboGUI.NewLine(2) & "Bitte definieren Sie im folgenden Fenster eine gültige ROBOCOPY.EXE.", MsgBoxStyle.Exclamation, "Versionsprüfung der ROBOCOPY.EXE gescheitert !")
                    Me.LinkLabel_ROBOCOPYPath.Text = "[nicht definiert]"
                    Me.Label_ROBOCOPYVer.Text = String.Empty
                End If
            Catch ex As Exception
                Me.LinkLabel_ROBOCOPYPath.Text = "[nicht definiert]"
                Me.Label_ROBOCOPYVer.Text = String.Empty
                MsgBox(ex.Message)
            End Try
        End If

        Me.ComboBox_Prio.Text = My.Settings.ROBOCOPYPrio
        Me.CheckBox_LoadAllJobs.Checked = My.Settings.LoadJobsAtStart
        Me.CheckBox_CancelJobsAtEnd.Checked = My.Settings.CancelJobsAtEnd
        ' The form always ends Load fully opaque, whatever the saved move opacity is.
        Me.Opacity = 1.0
    End Sub

    Private Sub Form_Options_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' ResizeBegin is also raised when the user starts moving the form, so dragging previews
        ' the unsaved track bar value, e.g. 40 gives Opacity 0.4.
        Me.Opacity = Me.TrackBar_MovOpa.Value / 100
    End Sub

    Private Sub Form_Options_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Me.Opacity = 1.0
    End Sub

    Private Sub TrackBar_MovOpa_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_MovOpa.MouseLeave
        ' The Scroll preview lasts only while the pointer is over the track bar.
        Me.Opacity = 1.0
    End Sub

    Private Sub TrackBar_MovOpa_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_MovOpa.Scroll
        Me.Label_MovOpaVal.Text = Me.TrackBar_MovOpa.Value.ToString & "%"
        ' Updates the label and previews the opacity on every step without saving anything.
        Me.Opacity = Me.TrackBar_MovOpa.Value / 100
    End Sub

    Private Sub LinkLabel_ROBOCOPYPath_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_ROBOCOPYPath.LinkClicked
        ' The dialog starts from the saved path, not from a file picked earlier in this session;
        ' GetParent returns Nothing for a root path, hence the check before using FullName.
        OpenFileDialog_Options.FileName = My.Settings.ROBOCOPYPath
        If My.Settings.ROBOCOPYPath <> String.Empty AndAlso System.IO.Directory.GetParent(My.Settings.ROBOCOPYPath) IsNot Nothing Then
            OpenFileDialog_Options.InitialDirectory = System.IO.Directory.GetParent(My.Settings.ROBOCOPYPath).FullName
        End If
        OpenFileDialog_Options.CheckFileExists = True
        ' Cancelling the file dialog leaves the label and the version text unchanged.
        If OpenFileDialog_Options.ShowDialog = System.Windows.Forms.DialogResult.OK Then ' Wenn eine Datei ausgesucht wurde
            Me.LinkLabel_ROBOCOPYPath.Text = OpenFileDialog_Options.FileName
            ' The picked file is not stored yet; FormClosing copies the label text into the
            ' settings only on OK.
            ROBOCOPYVersion = FileVersionInfo.GetVersionInfo(OpenFileDialog_Options.FileName)
            Me.Label_ROBOCOPYVer.Text = ROBOCOPYVersion.FileMajorPart & "." & ROBOCOPYVersion.FileMinorPart & "." & ROBOCOPYVersion.FileBuildPart & "." & ROBOCOPYVersion.FilePrivatePart
            ' The exact four-part string is matched, so any other version, newer ones included,
            ' reaches Case Else and gets a warning, yet the file stays selected.
            Select Case ROBOCOPYVersion.FileMajorPart.ToString & "." & ROBOCOPYVersion.FileMinorPart.ToString & "." & ROBOCOPYVersion.FileBuildPart.ToString & "." & ROBOCOPYVersion.FilePrivatePart.ToString
                Case "5.1.10.1027"
                    ' OK
                Case "5.1.1.1010"
                    MsgBox("Die gefundene ROBOCOPY-Version (" & ROBOCOPYVersion.FileMajorPart.ToString & "." & ROBOCOPYVersion.FileMinorPart.ToString & "." & ROBOCOPYVersion.FileBuildPart.ToString & "." & ROBOCOPYVersion.FilePrivatePart.ToString & ") wird von RoboGUI unterstützt, ist aber schon ein wenig älter." & NewLine(1) & "Die nicht unterstützten Optionen werden ausgeblendet." & NewLine(2) & "Um alle Optionen verfügbar zu haben, wird mindestens ROBOCOPY 5.1.10.1027 benötigt.", MsgBoxStyle.Exclamation, "ältere ROBOCOPY-Version")
                Case "4.0.1.96"
                    MsgBox("Die gefundene ROBOCOPY-Version (" & ROBOCOPYVersion.FileMajorPart.ToString & "." & ROBOCOPYVersion.FileMinorPart.ToString & "." & ROBOCOPYVersion.FileBuildPart.ToString & "." & ROBOCOPYVersion.FilePrivatePart.ToString & ") wird von RoboGUI unterstützt, ist aber schon sehr alt." & NewLine(1) & "Die nicht unterstützten Optionen werden ausgeblendet." & NewLine(1) & "Das Speichern von Jobs und Jobvorlagen ist mit dieser Version nicht möglich !" & NewLine(2) & "Um alle Optionen verfügbar zu haben, wird mindestens ROBOCOPY 5.1.10.1027 benötigt.", MsgBoxStyle.Exclamation, "ältere ROBOCOPY-Version")
                Case Else
                    MsgBox("Die gefundene ROBOCOPY-Version (" & ROBOCOPYVersion.FileMajorPart.ToString & "." & ROBOCOPYVersion.FileMinorPart.ToString & "." & ROBOCOPYVersion.FileBuildPart.ToString & "." & ROBOCOPYVersion.FilePrivatePart.ToString & ") wird von RoboGUI (noch) nicht unterstützt." & NewLine(1) & "Sie können jedoch auf eigene Gefahr weiterarbeiten." & NewLine(1) & "Einige Optionen werden dann jedoch mglw. nicht korrekt interpretiert." & NewLine(2) & "Bitte eine Mail mit der Versionsnummer an feedback@mail.example senden !", MsgBoxStyle.Exclamation, "ROBOCOPY-Version nicht unterstützt")
            End Select
        End If
    End Sub

    Private Sub TrackBar_MovOpa_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TrackBar_MovOpa.Validating
        ' e.Cancel is never set, so focus can still leave the track bar; the handler only shows or
        ' clears the icon.
        If Me.TrackBar_MovOpa.Value < 20 Then
            Me.ErrorProvider_FormOptions.SetIconAlignment(Me.TrackBar_MovOpa, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
            ' Integer division gives a negative padding of half the width, e.g. -100 for a
            ' 200-pixel track bar, which pulls the bottom-left icon inward over the control.
            Me.ErrorProvider_FormOptions.SetIconPadding(Me.TrackBar_MovOpa, -Me.TrackBar_MovOpa.Size.Width \ 2)
            Me.ErrorProvider_FormOptions.SetError(Me.TrackBar_MovOpa, "Es werden Werte zwischen 20% und 90% empfohlen.")
        Else
            ' Setting an empty message removes the icon.
            Me.ErrorProvider_FormOptions.SetError(Me.TrackBar_MovOpa, "")
        End If
    End Sub

    Private Sub ComboBox_Prio_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox_Prio.Validating
        ' Uses the same text check as FormClosing, so the icon appears exactly when the closing
        ' prompt will.
        If Me.ComboBox_Prio.Text = "Echtzeit" Then
            Me.ErrorProvider_FormOptions.SetIconAlignment(Me.ComboBox_Prio, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
            Me.ErrorProvider_FormOptions.SetError(Me.ComboBox_Prio, "Echtzeit blockiert alle anderen Prozesse !")
        Else
            Me.ErrorProvider_FormOptions.SetError(Me.ComboBox_Prio, "")
        End If

    End Sub
End Class
