' Dialog for editing one copy job: name, source and destination folders, a template, file and
' folder masks, size and date filters, retry, repeat and bandwidth options. Pressing OK lets
' FormClosing run a fixed chain of checks that marks the offending control with the error
' provider, focuses it and cancels the close, while Cancel closes without checks. Per-field
' Validating handlers show the same errors earlier but never hold focus. Option handlers enable
' dependent controls, switch the template combo to the user-defined entry unless SetValuesIsActive
' is set, and always finish with Refresh_CMD.
Partial Class Form_JobConfig
    Inherits System.Windows.Forms.Form

#Region "OK/Cancel-Button geklickt"
    ''' <summary>
    ''' Only sets DialogResult; on a modally shown form that starts closing it, so FormClosing
    ''' decides whether the dialog really closes.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' Closing with a Cancel result skips every check in FormClosing, because those checks run only
    ''' for an OK result.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "Checks/Validating beim Schliessen"
    ''' <summary>
    ''' Checks run in a fixed order, and most of them exit on failure, so only the first bad field
    ''' is reported and focused. The size and date checks come last and do not exit, so both can be
    ''' flagged in one pass.
    ''' </summary>
    Private Sub Form_JobConfig_FormClosing(ByVal sender As Object, _
                                           ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any exception raised while checking, for example by the file system, keeps the dialog
        ' open and shows the exception message.
        Try
            If Me.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The duplicate-name check runs only when the name differs from Me.Tag, so keeping
                ' the same name never clashes with itself. A True result from CopyJobs is treated
                ' as "name already taken".
                If TextBox_JobName.Text <> Me.Tag Then
                    If CopyJobs(TextBox_JobName.Text) Then

                        'alter Name!
                        Beep()
                        Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_JobName, "Jobname bereits vergeben !")
                        e.Cancel = True
                        Me.TextBox_JobName.Focus()

                        Exit Sub
                    Else
                        Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_JobName, "")
                    End If
                Else
                    Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_JobName, "")
                End If
                ' Trim with a quote character removes only leading and trailing quotes, so a path
                ' pasted as "C:\Data" is tested as C:\Data.
                If My.Computer.FileSystem.DirectoryExists(Me.TextBox_Source.Text.Trim(""""c)) = False Then
                    Beep()
                    Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_Source, "Dieses Verzeichnis existiert nicht !")
                    e.Cancel = True
                    Me.TextBox_Source.Focus()

                    Exit Sub
                Else
                    Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_Source, "")
                End If
                If My.Computer.FileSystem.DirectoryExists(Me.TextBox_Destination.Text.Trim(""""c)) = False Then
                    Beep()
                    Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_Destination, "Dieses Verzeichnis existiert nicht !")
                    e.Cancel = True
                    Me.TextBox_Destination.Focus()

                    Exit Sub
                Else
                    Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_Destination, "")
                End If
                ' Only requires some template text. Any non-empty text passes, even if it is not
                ' one of the list entries.
                If Me.ComboBox_Templates.Text = String.Empty Then
                    Beep()
                    Me.ErrorProvider_FormJobConfig.SetError(Me.ComboBox_Templates, "Wählen Sie eine JobvorSlage aus der Liste aus !")
                    e.Cancel = True
                    Me.ComboBox_Templates.Focus()

                    Exit Sub
                Else
                    Me.ErrorProvider_FormJobConfig.SetError(Me.ComboBox_Templates, "")
                End If
                ' The mask is checked one character at a time. The wildcards * and ? are skipped,
                ' and every other character is passed alone to IsValidPath. For "*.txt", the
                ' characters '.', 't', 'x' and 't' are tested, and the first rejected one stops
                ' the close.
                For Each aChar As Char In TextBox_FileMask.Text
                    If aChar.ToString <> "*" And aChar.ToString <> "?" Then
                        If IsValidPath(CStr(aChar)) = False Then
                            Beep()
                            Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_FileMask, "Ungültige Dateimaske !")
                            e.Cancel = True
                            Me.TabControl_Options.SelectTab(Me.TabPage_Selection)
                            Me.TextBox_FileMask.Focus()

                            Exit Sub
                        Else
                            ' The error is cleared after each accepted character, so a field that
                            ' was flagged before loses its mark once every character passes.
                            Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_FileMask, "")
                        End If
                    End If
                Next
                ' After trimming, an empty mask, "*.*" and "*" are all stored as an empty string,
                ' so " *.* " becomes "". Any other mask is written back trimmed.
                If TextBox_FileMask.Text.Trim = String.Empty Or TextBox_FileMask.Text.Trim = "*.*" Or TextBox_FileMask.Text.Trim = "*" Then
                    TextBox_FileMask.Text = String.Empty
                Else
                    TextBox_FileMask.Text = TextBox_FileMask.Text.Trim
                End If

                ' Same character test and normalisation as the include mask, applied to the
                ' exclude file mask.
                For Each aChar As Char In TextBox_DoNotCopy.Text
                    If aChar.ToString <> "*" And aChar.ToString <> "?" Then
                        If IsValidPath(CStr(aChar)) = False Then
                            Beep()
                            Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_DoNotCopy, "Ungültige Dateimaske !")
                            e.Cancel = True
                            Me.TabControl_Options.SelectTab(Me.TabPage_Selection)
                            Me.TextBox_DoNotCopy.Focus()

                            Exit Sub
                        Else
                            Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_DoNotCopy, "")
                        End If
                    End If
                Next
                If TextBox_DoNotCopy.Text.Trim = String.Empty Or TextBox_DoNotCopy.Text.Trim = "*.*" Or TextBox_DoNotCopy.Text.Trim = "*" Then
                    TextBox_DoNotCopy.Text = String.Empty
                Else
                    TextBox_DoNotCopy.Text = TextBox_DoNotCopy.Text.Trim
                End If

                ' Same character test and normalisation, applied to the excluded-subfolder mask.
                For Each aChar As Char In TextBox_SubDirsNotCopy.Text
                    If aChar.ToString <> "*" And aChar.ToString <> "?" Then
                        If Not IsValidPath(CStr(aChar)) Then
                            Beep()
                            Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_SubDirsNotCopy, "Ungültige Verzeichnismaske !")
                            e.Cancel = True
                            Me.TabControl_Options.SelectTab(Me.TabPage_Selection)
                            Me.TextBox_SubDirsNotCopy.Focus()

                            Exit Sub
                        Else
                            Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_SubDirsNotCopy, "")
                        End If
                    End If
                Next
                If TextBox_SubDirsNotCopy.Text.Trim = String.Empty Or TextBox_SubDirsNotCopy.Text.Trim = "*.*" Or TextBox_SubDirsNotCopy.Text.Trim = "*" Then
                    TextBox_SubDirsNotCopy.Text = String.Empty
                Else
                    TextBox_SubDirsNotCopy.Text = TextBox_SubDirsNotCopy.Text.Trim
                End If
                ' Min and max are compared only when both size limits are switched on. Each value
                ' is turned into bytes by the unit chosen in its combo box.
                If CheckBox_MinSize.Checked And CheckBox_MaxSize.Checked Then
                    Dim MinSize As Int64 = 0
                    Dim MaxSize As Int64 = 0
                    ' A unit text not covered by the cases leaves the size at 0.
                    Select Case ComboBox_MinSize.Text
                        Case "Bytes"
                            MinSize = Convert.ToInt64(NumericUpDown_MinSize.Value())
                        Case "KB"
                            ' Because 1024 ^ n is a Double, the product is a Double and CLng
                            ' rounds it back to Int64. For example, 3 KB gives 3 * 1024 = 3072
                            ' bytes.
                            MinSize = CLng(Convert.ToInt64(NumericUpDown_MinSize.Value()) * 1024 ^ 1)
                        Case "MB"
                            MinSize = CLng(Convert.ToInt64(NumericUpDown_MinSize.Value()) * 1024 ^ 2)
                        Case "GB"
                            MinSize = CLng(Convert.ToInt64(NumericUpDown_MinSize.Value()) * 1024 ^ 3)
                        Case "TB"
                            MinSize = CLng(Convert.ToInt64(NumericUpDown_MinSize.Value()) * 1024 ^ 4)
                    End Select
                    Select Case ComboBox_MaxSize.Text
                        Case "Bytes"
                            MaxSize = Convert.ToInt64(NumericUpDown_MaxSize.Value())
                        Case "KB"
                            MaxSize = CLng(Convert.ToInt64(NumericUpDown_MaxSize.Value()) * 1024 ^ 1)
                        Case "MB"
                            MaxSize = CLng(Convert.ToInt64(NumericUpDown_MaxSize.Value()) * 1024 ^ 2)
                        Case "GB"
                            MaxSize = CLng(Convert.ToInt64(NumericUpDown_MaxSize.Value()) * 1024 ^ 3)
                        Case "TB"
                            MaxSize = CLng(Convert.ToInt64(NumericUpDown_MaxSize.Value()) * 1024 ^ 4)
                    End Select
                    ' Equal sizes are rejected as well. A minimum of 1024 Bytes against a maximum
                    ' of 1 KB gives 1024 >= 1024, which is flagged.
                    If MinSize >= MaxSize Then
                        Beep()
                        Me.ErrorProvider_FormJobConfig.SetError(Me.NumericUpDown_MinSize, "Die minimale Dateigrösse muss kleiner als die maximale Dateigrösse sein !")
                        e.Cancel = True
                        Me.TabControl_Options.SelectTab(Me.TabPage_Selection)
                        Me.NumericUpDown_MinSize.Focus()
                    Else
                        Me.ErrorProvider_FormJobConfig.SetError(Me.NumericUpDown_MinSize, "")
                    End If
                End If
                ' Runs only when both date filters are on. The OlderThan date must not be earlier
                ' than the YoungerThan date; equal dates pass.
                If CheckBox_YoungerThan.Checked And CheckBox_OlderThan.Checked Then
                    If DateTimePicker_OlderThan.Value < DateTimePicker_YoungerThan.Value Then
                        Beep()
                        Me.ErrorProvider_FormJobConfig.SetError(Me.DateTimePicker_OlderThan, "Ungültige Datumsangaben !")
                        e.Cancel = True
                        Me.TabControl_Options.SelectTab(Me.TabPage_Selection)
                        Me.DateTimePicker_OlderThan.Focus()
                    Else
                        Me.ErrorProvider_FormJobConfig.SetError(Me.DateTimePicker_OlderThan, "")
                    End If
                End If
            End If
        Catch ex As Exception
            ' Cancelling here keeps the dialog open, so it cannot close with an OK result after an
            ' unexpected error.
            e.Cancel = True
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Fills in the standard values through TempRCO first, then builds the title from the product
    ''' name and the current job name.
    ''' </summary>
    Private Sub Form_JobConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call TempRCO.Set_StandardValues()
        Me.Text = My.Application.Info.ProductName & " - " & Me.TextBox_JobName.Text
        ' Saving as a template is possible only while a ROBOCOPY path is set in the settings.
        Me.Button_SaveAsTemplate.Enabled = (My.Settings.ROBOCOPYPath <> String.Empty)
    End Sub

#Region "JobName geändert -> Titel der Form ändern + Tooltip anpassen"
    ''' <summary>
    ''' Keeps the window title and the tooltip in step with the name as it is typed. A long name can
    ''' therefore be read in full in the tooltip.
    ''' </summary>
    Private Sub TextBox_JobName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_JobName.TextChanged
        Me.Text = My.Application.Info.ProductName & " - " & Me.TextBox_JobName.Text
        Me.ToolTip_FormJobConfig.SetToolTip(Me.TextBox_JobName, Me.TextBox_JobName.Text)
    End Sub
#End Region

#Region "Form-Ein/Ausblend-Effekt"
    ''' <summary>
    ''' During a resize the window uses the opacity stored in MovOpa, and ResizeEnd sets it back to
    ''' fully opaque.
    ''' </summary>
    Private Sub Form_JobConfig_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        Me.Opacity = My.Settings.MovOpa
    End Sub
    Private Sub Form_JobConfig_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Me.Opacity = 1
    End Sub
#End Region

#Region "Inhalt markieren, wenn eine Textbox den Focus erhält"
    ''' <summary>
    ''' One handler serves all six text boxes. It uses a late-bound call on sender, so it relies on
    ''' each sender having a SelectAll method.
    ''' </summary>
    Private Sub TextControl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Destination.GotFocus, TextBox_SubDirsNotCopy.GotFocus, TextBox_FileMask.GotFocus, TextBox_DoNotCopy.GotFocus, TextBox_Source.GotFocus, TextBox_JobName.GotFocus
        sender.SelectAll()
    End Sub
#End Region

#Region "ROBOCOPY-Pfad ändern"
    ''' <summary>
    ''' Reuses the open-file dialog that belongs to Form_Options and starts it at the current path.
    ''' </summary>
    Private Sub LinkLabel_ROBOCOPYPath_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_ROBOCOPYPath.LinkClicked
        Form_Options.OpenFileDialog_Options.FileName = My.Settings.ROBOCOPYPath
        ' InitialDirectory is set only for a non-empty path, because Directory.GetParent throws on
        ' an empty string.
        If My.Settings.ROBOCOPYPath <> String.Empty Then
            Form_Options.OpenFileDialog_Options.InitialDirectory = System.IO.Directory.GetParent(My.Settings.ROBOCOPYPath).FullName
        End If
        Form_Options.OpenFileDialog_Options.CheckFileExists = True

        If Form_Options.OpenFileDialog_Options.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' The file is checked again after the dialog returns. If it exists, the path is
                ' stored, shown, and its version read into ROBOCOPYVersion; otherwise the stored
                ' path is cleared.
                If My.Computer.FileSystem.FileExists(Form_Options.OpenFileDialog_Options.FileName) Then
                    My.Settings.ROBOCOPYPath = Form_Options.OpenFileDialog_Options.FileName
                    Me.LinkLabel_ROBOCOPYPath.Text = Form_Options.OpenFileDialog_Options.FileName
                    ROBOCOPYVersion = FileVersionInfo.GetVersionInfo(Form_Options.OpenFileDialog_Options.FileName)
                    ' The version is shown in four parts, Major.Minor.Build.Private, from the
                    ' file's version info.
                    Me.Label_ROBOCOPYVer.Text = ROBOCOPYVersion.FileMajorPart & "." & ROBOCOPYVersion.FileMinorPart & "." & ROBOCOPYVersion.FileBuildPart & "." & ROBOCOPYVersion.FilePrivatePart
                    ' The same four-part string is matched against known versions. The fully
                    ' supported one shows no message. The two older ones show a warning whose text
                    ' says unsupported options will be hidden; for the oldest it also says jobs
                    ' cannot be saved. Any other version shows a "not supported" warning.
                    Select Case ROBOCOPYVersion.FileMajorPart.ToString & "." & ROBOCOPYVersion.FileMinorPart.ToString & "." & ROBOCOPYVersion.FileBuildPart.ToString & "." & ROBOCOPYVersion.FilePrivatePart.ToString
                        Case "5.1.10.1027"
                            'meine Version
                        Case "5.1.1.1010"
                            MsgBox("Die gefundene ROBOCOPY-Version (" & ROBOCOPYVersion.FileMajorPart.ToString & "." & ROBOCOPYVersion.FileMinorPart.ToString & "." & ROBOCOPYVersion.FileBuildPart.ToString & "." & ROBOCOPYVersion.FilePrivatePart.ToString & ") wird von RoboGUI unterstützt, ist aber schon ein wenig älter." & Module_ROBOCOPY.NewLine(1) & _
                                "Die nicht unterstützten Optionen werden ausgeblendet." & NewLine(2) & "Um alle Optionen verfügbar zu haben, wird mindestens ROBOCOPY 5.1.10.1027 benötigt.", MsgBoxStyle.Exclamation, "ältere ROBOCOPY-Version")
                        Case "4.0.1.96"
                            MsgBox("Die gefundene ROBOCOPY-Version (" & ROBOCOPYVersion.FileMajorPart.ToString & "." & ROBOCOPYVersion.FileMinorPart.ToString & "." & ROBOCOPYVersion.FileBuildPart.ToString & "." & ROBOCOPYVersion.FilePrivatePart.ToString & ") wird von RoboGUI unterstützt, ist aber schon sehr alt." & Module_ROBOCOPY.NewLine(1) & _
                                "Die nicht unterstützten Optionen werden ausgeblendet." & Module_ROBOCOPY.NewLine(1) & "Das Speichern von Jobs und Jobvorlagen ist mit dieser Version nicht möglich !" & Module_ROBOCOPY.NewLine(2) & _
                                "Um alle Optionen verfügbar zu haben, wird mindestens ROBOCOPY 5.1.10.1027 benötigt.", MsgBoxStyle.Exclamation, "ältere ROBOCOPY-Version")
                        Case Else
                            MsgBox("Die gefundene ROBOCOPY-Version (" & ROBOCOPYVersion.FileMajorPart.ToString & "." & ROBOCOPYVersion.FileMinorPart.ToString & "." & ROBOCOPYVersion.FileBuildPart.ToString & "." & ROBOCOPYVersion.FilePrivatePart.ToString & ") wird von RoboGUI (noch) nicht unterstützt." & Module_ROBOCOPY.NewLine(1) & _
                                "Sie können jedoch auf eigene Gefahr weiterarbeiten." & Module_ROBOCOPY.NewLine(1) & "Einige Optionen werden dann jedoch mglw. nicht korrekt interpretiert." & Module_ROBOCOPY.NewLine(2) & _
                                "Bitte eine Mail mit der Versionsnummer an support@robogui.example senden !", MsgBoxStyle.Exclamation, "ROBOCOPY-Version nicht unterstützt")
                    End Select
                Else
                    My.Settings.ROBOCOPYPath = String.Empty
                End If
            Catch ex As Exception
                ' An error while reading the file or its version is only shown to the user; any
                ' settings already changed stay as they are.
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
#End Region

#Region "ein Verzeichnis auswählen..."
    ''' <summary>
    ''' The browser starts at the current source text only if there is some. The text box is updated
    ''' only when the user confirms with OK.
    ''' </summary>
    Private Sub Button_BrowseSourceDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_BrowseSourceDir.Click
        If TextBox_Source.Text <> String.Empty Then FolderBrowserDialog_FormJobConfig.SelectedPath = TextBox_Source.Text
        FolderBrowserDialog_FormJobConfig.Description = "Quellverzeichnis auswählen..."
        If FolderBrowserDialog_FormJobConfig.ShowDialog = DialogResult.OK Then
            TextBox_Source.Text = FolderBrowserDialog_FormJobConfig.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the source browser, applied to the destination folder.
    ''' </summary>
    Private Sub Button_BrowseDestDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_BrowseDestDir.Click
        If TextBox_Destination.Text <> String.Empty Then FolderBrowserDialog_FormJobConfig.SelectedPath = TextBox_Destination.Text
        FolderBrowserDialog_FormJobConfig.Description = "Zielverzeichnis auswählen..."
        If FolderBrowserDialog_FormJobConfig.ShowDialog = DialogResult.OK Then
            TextBox_Destination.Text = FolderBrowserDialog_FormJobConfig.SelectedPath
        End If
    End Sub
#End Region

#Region "Checks/Validating"
    ''' <summary>
    ''' Only marks the field and never sets e.Cancel, so focus can still leave an invalid folder.
    ''' The hard stop happens in FormClosing. The same quote trimming is applied, through a
    ''' late-bound call on sender.
    ''' </summary>
    Private Sub TextBoxDirectory_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox_Source.Validating, TextBox_Destination.Validating
        Try
            If My.Computer.FileSystem.DirectoryExists(sender.Text.trim("""")) = False Then
                Me.ErrorProvider_FormJobConfig.SetError(sender, "Dieses Verzeichnis existiert nicht !")
            Else
                Me.ErrorProvider_FormJobConfig.SetError(sender, "")
            End If
        Catch ex As Exception
            ' An exception from the existence check is shown as an access error rather than a
            ' missing folder.
            Me.ErrorProvider_FormJobConfig.SetError(sender, "Zugriff auf dieses Verzeichnis nicht möglich !")
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as the name check in FormClosing: compare with Me.Tag, then ask CopyJobs. Here it
    ''' only marks the field and does not beep or cancel.
    ''' </summary>
    Private Sub TextBox_JobName_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox_JobName.Validating
        If TextBox_JobName.Text <> Me.Tag Then
            If CopyJobs(TextBox_JobName.Text) Then
                Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_JobName, "Jobname bereits vergeben !")
            Else
                Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_JobName, "")
            End If
        Else
            Me.ErrorProvider_FormJobConfig.SetError(Me.TextBox_JobName, "")
        End If
    End Sub
#End Region

#Region "EndlessCopy ein/ausgeschaltet -> Optionen ausgrauen + CMD anpassen"
    ''' <summary>
    ''' The repeat settings and the cancel-job option depend on endless copy.
    ''' </summary>
    Private Sub CheckBox_EndlessCopy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_EndlessCopy.CheckedChanged
        Me.Label_ReCopy.Enabled = CheckBox_EndlessCopy.Checked
        Me.NumericUpDown_ReCopy.Enabled = CheckBox_EndlessCopy.Checked
        Me.ComboBox_ReCopy.Enabled = CheckBox_EndlessCopy.Checked
        Me.CheckBox_CancelJob.Enabled = CheckBox_EndlessCopy.Checked
        ' The cancel-job date picker needs both its own checkbox checked and that checkbox
        ' enabled. Switching endless copy off therefore also greys out the picker, even if
        ' cancel-job is still checked.
        Me.DateTimePicker_CancelJob.Enabled = Me.CheckBox_CancelJob.Checked And Me.CheckBox_CancelJob.Enabled
        ' SetValuesIsActive is checked so that values set by code do not move focus or reset the
        ' template. For a change made by the user, the template combo jumps to the
        ' "[Benutzerdefiniert]" entry. FindString returns -1 if that entry is missing, which
        ' leaves the combo with nothing selected.
        If SetValuesIsActive = False Then
            If CheckBox_EndlessCopy.Checked Then Me.NumericUpDown_ReCopy.Focus()
            Me.ComboBox_Templates.SelectedIndex = Me.ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        ' Refresh_CMD is called for both user and programmatic changes.
        Call Refresh_CMD()
    End Sub
#End Region

#Region "CancelJob ein/ausgeschaltet -> Optionen ausgrauen + CMD anpassen"
    ''' <summary>
    ''' This handler looks only at the cancel-job checkbox itself; the endless-copy handler also
    ''' accounts for the checkbox being disabled.
    ''' </summary>
    Private Sub CheckBox_CancelJob_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_CancelJob.CheckedChanged
        Me.DateTimePicker_CancelJob.Enabled = Me.CheckBox_CancelJob.Checked
        If SetValuesIsActive = False Then
            If Me.CheckBox_CancelJob.Checked Then Me.DateTimePicker_CancelJob.Focus()
            Me.ComboBox_Templates.SelectedIndex = Me.ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Call Refresh_CMD()
    End Sub
#End Region

#Region "Anzahl der Verbindungsversuche geändert -> Optionen ausgrauen + CMD anpassen"
    Private Sub NumericUpDown_Tries_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Tries.ValueChanged
        ' The wait-time controls are enabled only for more than one attempt, because a wait only
        ' takes place between attempts. With a value of 1 or 0 they are greyed out.
        If Me.NumericUpDown_Tries.Value > 1 Then
            Me.Label_WaitTime.Enabled = True
            Me.NumericUpDown_WaitTime.Enabled = True
            Me.Label_Sek.Enabled = True
        Else
            Me.Label_WaitTime.Enabled = False
            Me.NumericUpDown_WaitTime.Enabled = False
            Me.Label_Sek.Enabled = False
        End If
        If SetValuesIsActive = False Then
            Me.ComboBox_Templates.SelectedIndex = Me.ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Call Refresh_CMD()
    End Sub
#End Region

#Region "BandWith ein/ausgeschaltet -> Optionen ausgrauen + CMD anpassen"
    ''' <summary>
    ''' The bandwidth value and its unit label are usable only while bandwidth limiting is checked.
    ''' Focus moves to the value only when the user switched limiting on.
    ''' </summary>
    Private Sub CheckBox_ReduceBandwith_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_ReduceBandwith.CheckedChanged
        Me.NumericUpDown_BandWith.Enabled = Me.CheckBox_ReduceBandwith.Checked
        Me.Label_MBit.Enabled = Me.CheckBox_ReduceBandwith.Checked
        If SetValuesIsActive = False Then
            If Me.CheckBox_ReduceBandwith.Checked Then Me.NumericUpDown_BandWith.Focus()
            Me.ComboBox_Templates.SelectedIndex = Me.ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Call Refresh_CMD()
    End Sub
#End Region

End Class
