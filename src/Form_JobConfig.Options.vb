' Partial form class that keeps the job option controls consistent and the ROBOCOPY command-line
' preview current. Nearly every change handler follows the same path. When SetValuesIsActive is
' False, it applies cross-control rules (for example between mirroring, subdirectory level and
' empty subdirectories) and switches ComboBox_Templates to "[Benutzerdefiniert]". It then calls
' Refresh_CMD, which rebuilds TextBox_CMD from the paths and the options object TempRCO.
' Validating handlers only set or clear ErrorProvider messages, and the remaining buttons copy,
' paste or run the preview text through the clipboard and a console window.
Partial Public Class Form_JobConfig
    Inherits System.Windows.Forms.Form

#Region "Config"

#End Region

#Region "Controls"
#End Region

#Region "Tab-Navigation"

    '''<summary>
    '''Springt in den Tab zur Auswahl der zu kopierenden Inhalte
    '''</summary>
    Private Sub Button_WhattoCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WhattoCopy.Click
        ' The three navigation buttons only change the selected tab and touch no option values.
        TabControl_Options.SelectTab(TabPage_Selection)
    End Sub

    '''<summary>
    '''Springt in den Tab zur Festlegung, wie die Inhalte kopiert werden sollen
    '''</summary>
    Private Sub Button_WhichContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WhichContent.Click
        TabControl_Options.SelectTab(TabPage_CopyOptions)
    End Sub

    '''<summary>
    '''Springt in den Tab zur Festlegung des Log-Verhaltens
    '''</summary>
    Private Sub Button_HowToLOG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_HowToLOG.Click
        TabControl_Options.SelectTab(TabPage_Logging)
    End Sub

#End Region

#Region "[Auswahloptionen] Kopier-Level"

    '''<summary>
    '''Kopier-Level angepasst
    '''</summary>
    Private Sub RadioButton_CopySubDirsLevel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton_CopySubDirsLevel.CheckedChanged
        ' The level input and its label follow the radio button on every call, including while
        ' SetValuesIsActive is True, so loaded values still get the right enabled state.
        NumericUpDown_SubDirsLevel.Enabled = RadioButton_CopySubDirsLevel.Checked
        Label_Level.Enabled = RadioButton_CopySubDirsLevel.Checked

        ' Cross-control rules and the template switch run only for changes made while
        ' SetValuesIsActive is False; the preview is refreshed either way.
        If SetValuesIsActive = False Then
            If RadioButton_CopySubDirsLevel.Checked = True Then
                ' Mirroring and a limited subdirectory depth exclude each other, so mirroring is
                ' turned off, and the user is told only when it was actually on.
                If CheckBox_Mirror.Checked = True Then
                    CheckBox_Mirror.Checked = False
                    MsgBox("Wenn nur einige Unterverzeichnisebenen kopiert werden sollen," & NewLine(1) & "kann nicht gespiegelt werden." & NewLine(2) & "Spiegeln wurde unter [Allgemeine Optionen] deaktiviert.", MsgBoxStyle.Information, "Allgemeine Optionen angepasst")
                End If
                ' A limited depth forces empty subdirectories to be copied and locks that box;
                ' choosing the other option unlocks it but leaves its value as it was.
                CheckBox_CopyEmptySubDirs.Checked = True
                CheckBox_CopyEmptySubDirs.Enabled = False
            Else
                CheckBox_CopyEmptySubDirs.Enabled = True
            End If

            ' Any user change marks the job as custom by selecting the "[Benutzerdefiniert]"
            ' entry; FindString returns -1 when no item matches, which clears the selection.
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If

        Refresh_CMD()
    End Sub

#End Region

#Region "[Allgemeine Optionen] Spiegeln"
    '''<summary>
    '''Spiegeln aktiviert
    '''</summary>
    Private Sub CheckBox_Mirror_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_Mirror.CheckedChanged
        If SetValuesIsActive = False Then
            If CheckBox_Mirror.Checked = True Then
                ' The message appears only if at least one of the two settings had to change; both
                ' are then set unconditionally.
                If RadioButton_CopyAllSubDirs.Checked = False Or CheckBox_CopyEmptySubDirs.Checked = False Then
                    MsgBox("Beim Spiegeln müssen alle Unterverzeichnisse kopiert werden." & NewLine(2) & "Das Kopieren aller Unterverzeichnisse wurde unter [Auswahloptionen] aktiviert.", MsgBoxStyle.Information, "Auswahloptionen angepasst")
                End If
                ' Mirroring requires all subdirectories, including empty ones. Setting
                ' CopyEmptySubDirs to True here never trips the rule in its own handler, which
                ' reacts only to unchecking.
                RadioButton_CopyAllSubDirs.Checked = True
                CheckBox_CopyEmptySubDirs.Checked = True
            End If
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Refresh_CMD()
    End Sub

#End Region

#Region "[Allgemeine Optionen] Leere Unterverzeichnisse"
    '''<summary>
    '''Leere Unterverzeichnisse kopieren angepasst
    '''</summary>
    Private Sub CheckBox_CopyEmptySubDirs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_CopyEmptySubDirs.CheckedChanged
        If SetValuesIsActive = False Then
            ' This is the reverse direction of the mirror rule: dropping empty subdirectories
            ' while mirroring turns mirroring off.
            If CheckBox_CopyEmptySubDirs.Checked = False And CheckBox_Mirror.Checked = True Then
                CheckBox_Mirror.Checked = False
                MsgBox("Wenn leere Unterverzeichnisebenen nicht kopiert werden sollen," & NewLine(1) & "kann nicht gespiegelt werden." & NewLine(2) & "Spiegeln wurde unter [Allgemeine Optionen] deaktiviert.", MsgBoxStyle.Information, "Allgemeine Optionen angepasst")
            End If
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Refresh_CMD()
    End Sub

#End Region

#Region "[Auswahloptionen] Dateigrösse"
    '''<summary>
    '''Maximalgrösse angepasst
    '''</summary>
    Private Sub CheckBox_MaxSize_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_MaxSize.CheckedChanged
        ' The size input and unit box follow the checkbox, and checking it moves focus to the
        ' number so the user can type the limit straight away.
        NumericUpDown_MaxSize.Enabled = CheckBox_MaxSize.Checked
        ComboBox_MaxSize.Enabled = CheckBox_MaxSize.Checked

        If SetValuesIsActive = False Then
            If CheckBox_MaxSize.Checked = True Then
                NumericUpDown_MaxSize.Focus()
            End If
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Refresh_CMD()
    End Sub

    '''<summary>
    '''Mindestgrösse angepasst
    '''</summary>
    Private Sub CheckBox_MinSize_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_MinSize.CheckedChanged
        ' The minimum-size checkbox works the same way as the maximum-size one, with the focus
        ' jump guarded by SetValuesIsActive.
        NumericUpDown_MinSize.Enabled = CheckBox_MinSize.Checked
        ComboBox_MinSize.Enabled = CheckBox_MinSize.Checked

        If SetValuesIsActive = False Then
            If CheckBox_MinSize.Checked = True Then
                NumericUpDown_MinSize.Focus()
            End If
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If

        Refresh_CMD()
    End Sub

#End Region

#Region "[Auswahloptionen] Dateizeitangaben"
    '''<summary>
    '''Jünger als...
    '''</summary>
    Private Sub CheckBox_YoungerThan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_YoungerThan.CheckedChanged
        ' The date picker follows the checkbox, and focus moves to it only on a user-made check.
        DateTimePicker_YoungerThan.Enabled = CheckBox_YoungerThan.Checked

        If SetValuesIsActive = False Then
            If CheckBox_YoungerThan.Checked = True Then
                DateTimePicker_YoungerThan.Focus()
            End If
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If

        Refresh_CMD()
    End Sub

    '''<summary>
    '''Älter als...
    '''</summary>
    Private Sub CheckBox_OlderThan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_OlderThan.CheckedChanged
        DateTimePicker_OlderThan.Enabled = CheckBox_OlderThan.Checked

        If SetValuesIsActive = False Then
            If CheckBox_OlderThan.Checked = True Then
                DateTimePicker_OlderThan.Focus()
            End If
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If

        Refresh_CMD()
    End Sub

#End Region

#Region "[Auswahloptionen] Maske"
    '''<summary>
    '''Maske ungültig
    '''</summary>
    Private Sub TextBoxes_FileMasks_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox_DoNotCopy.Validating, TextBox_FileMask.Validating, TextBox_SubDirsNotCopy.Validating
        ' The error is cleared first, so an empty mask or one made only of wildcards ends with no
        ' error shown.
        ErrorProvider_FormJobConfig.SetError(CType(sender, Control), String.Empty)

        ' The wildcards * and ? are skipped. Every other character is passed to IsValidPath, and
        ' the first character it rejects sets the error and stops the scan. Only the error icon is
        ' set; e.Cancel is never touched, so focus can still leave the box.
        For Each StringChar As Char In sender.Text
            If StringChar.ToString <> "*" And StringChar.ToString <> "?" Then
                If IsValidPath(StringChar) = True Then
                    ErrorProvider_FormJobConfig.SetError(CType(sender, Control), String.Empty)
                Else
                    ErrorProvider_FormJobConfig.SetError(CType(sender, Control), "Ungültige Maske !")
                    Exit For
                End If
            End If
        Next
    End Sub
#End Region

#Region "[Auswahloptionen] Dateigrösse"
    '''<summary>
    '''Grössenangaben ungültig
    '''</summary>
    Private Sub FileSize_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox_MinSize.Validating, ComboBox_MaxSize.Validating, NumericUpDown_MaxSize.Validating, NumericUpDown_MinSize.Validating
        ' Sizes are compared only when both limits are enabled; otherwise any earlier size error
        ' is cleared.
        If CheckBox_MinSize.Checked = True And CheckBox_MaxSize.Checked = True Then

            Dim MinSize As Int64 = 0
            Dim MaxSize As Int64 = 0

            ' The value is converted to bytes with binary units. For example, 5 KB becomes 5 *
            ' 2^10 = 5120 and 2 MB becomes 2 * 2^20 = 2097152. The 2^n term is a Double, so the
            ' product is converted back into the Int64. Unit text outside the five cases leaves
            ' the size at 0.
            Select Case ComboBox_MinSize.Text
                Case "Bytes"
                    MinSize = NumericUpDown_MinSize.Value
                Case "KB"
                    MinSize = CLng(NumericUpDown_MinSize.Value) * (2 ^ 10)
                Case "MB"
                    MinSize = CLng(NumericUpDown_MinSize.Value) * (2 ^ 20)
                Case "GB"
                    MinSize = CLng(NumericUpDown_MinSize.Value) * (2 ^ 30)
                Case "TB"
                    MinSize = CLng(NumericUpDown_MinSize.Value) * (2 ^ 40)
            End Select

            ' The maximum is converted by the same unit table as the minimum, so both sides are
            ' compared in bytes.
            Select Case ComboBox_MaxSize.Text
                Case "Bytes"
                    MaxSize = NumericUpDown_MaxSize.Value
                Case "KB"
                    MaxSize = CLng(NumericUpDown_MaxSize.Value) * (2 ^ 10)
                Case "MB"
                    MaxSize = CLng(NumericUpDown_MaxSize.Value) * (2 ^ 20)
                Case "GB"
                    MaxSize = CLng(NumericUpDown_MaxSize.Value) * (2 ^ 30)
                Case "TB"
                    MaxSize = CLng(NumericUpDown_MaxSize.Value) * (2 ^ 40)
            End Select

            ' Equal sizes also count as invalid; for example, 1 KB against 1024 Bytes gives 1024
            ' >= 1024. The message is always attached to NumericUpDown_MinSize, whichever of the
            ' four controls raised the event.
            If MinSize >= MaxSize Then
                ErrorProvider_FormJobConfig.SetError(NumericUpDown_MinSize, "Die minimale Dateigrösse muss kleiner als die maximale Dateigrösse sein !")
            Else
                ErrorProvider_FormJobConfig.SetError(NumericUpDown_MinSize, String.Empty)
            End If
        Else
            ErrorProvider_FormJobConfig.SetError(NumericUpDown_MinSize, String.Empty)
        End If
    End Sub

    '''<summary>
    '''Zeitangaben ungültig
    '''</summary>
    Private Sub CheckBox_Dates_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CheckBox_YoungerThan.Validating, DateTimePicker_YoungerThan.Validating, DateTimePicker_OlderThan.Validating, CheckBox_OlderThan.Validating
        ' The dates are checked only when both filters are on. The error sits on
        ' DateTimePicker_OlderThan when its value is earlier than the YoungerThan value, and it is
        ' cleared in all other cases.
        If CheckBox_YoungerThan.Checked = True And CheckBox_OlderThan.Checked = True Then
            If DateTimePicker_OlderThan.Value < DateTimePicker_YoungerThan.Value Then
                ErrorProvider_FormJobConfig.SetError(DateTimePicker_OlderThan, "Ungültige Datumsangaben !")
            Else
                ErrorProvider_FormJobConfig.SetError(DateTimePicker_OlderThan, String.Empty)
            End If
        Else
            ErrorProvider_FormJobConfig.SetError(DateTimePicker_OlderThan, String.Empty)
        End If
    End Sub

#End Region

#Region "[Ausgabe-Optionen] Einstellungen für die Logdatei"

    '''<summary>
    '''Log-Datei festlegen
    '''</summary>
    Private Sub LinkLabel_LOGFile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_LOGFile.LinkClicked

        ' "[nicht definiert]" is the placeholder for "no log file chosen", so the dialog opens
        ' with an empty name instead of the placeholder text.
        If LinkLabel_LOGFile.Text = "[nicht definiert]" Then
            SaveFileDialog_FormJobConfig.FileName = String.Empty
        Else
            SaveFileDialog_FormJobConfig.FileName = LinkLabel_LOGFile.Text
        End If

        SaveFileDialog_FormJobConfig.DefaultExt = "*.LOG"
        SaveFileDialog_FormJobConfig.Filter = "LOG-Datei|*.LOG"
        SaveFileDialog_FormJobConfig.Title = "LOG-Datei festlegen..."
        ' CheckFileExists is False so a new, not yet existing log file can be chosen.
        SaveFileDialog_FormJobConfig.CheckFileExists = False

        If SaveFileDialog_FormJobConfig.ShowDialog = Windows.Forms.DialogResult.OK Then
            LinkLabel_LOGFile.Text = SaveFileDialog_FormJobConfig.FileName
        ElseIf LinkLabel_LOGFile.Text = "[nicht definiert]" Then
            CheckBox_OutputToLOGFile.Checked = False
        End If

        ' The template switch and refresh run here without the SetValuesIsActive check, because
        ' this handler is reached only by a click or from the checkbox handler below.
        ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        Refresh_CMD()
    End Sub

    '''<summary>
    '''Log-Datei ein-/ausgeschaltet
    '''</summary>
    Private Sub CheckBox_OutputToLOGFile_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_OutputToLOGFile.CheckedChanged, CheckBox_OutputConsole.CheckedChanged
        ' The log file link and the append option depend only on the log checkbox, while the
        ' output detail group stays enabled while either the log file or the console output is on.
        LinkLabel_LOGFile.Enabled = CheckBox_OutputToLOGFile.Checked
        CheckBox_AppendLOGFile.Enabled = CheckBox_OutputToLOGFile.Checked
        GroupBox_Output.Enabled = CheckBox_OutputToLOGFile.Checked Or CheckBox_OutputConsole.Checked

        If SetValuesIsActive = False Then
            ' Turning on log output without a defined file opens the file dialog at once. The
            ' handler is called directly with Nothing as the event args, which it does not use.
            If LinkLabel_LOGFile.Enabled = True And LinkLabel_LOGFile.Text = "[nicht definiert]" Then
                LinkLabel_LOGFile_LinkClicked(LinkLabel_LOGFile, Nothing)
            End If
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Refresh_CMD()
    End Sub

#End Region

#Region "[Manuelle ROBOCOPY-Eingabe], [Vorschau]"
    '''<summary>
    '''Kopieren...
    '''</summary>
    Private Sub Button_CMDCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_CMDCopy.Click
        ' Nothing is copied when the preview is empty, so no message appears in that case.
        If TextBox_CMD.Text <> String.Empty Then
            My.Computer.Clipboard.SetText(TextBox_CMD.Text, TextDataFormat.Text)
            MsgBox("Der ROBOCOPY-Befehl wurde in die Zwischenablage kopiert.", MsgBoxStyle.Information, "Befehl kopieren")
        End If
    End Sub

    '''<summary>
    '''Einfügen...
    '''</summary>
    Private Sub Button_CMDPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_CMDPaste.Click
        ' The clipboard text is read separately for each check and again for the assignment. Empty
        ' text and Nothing are both treated as "no text".
        If My.Computer.Clipboard.GetText(TextDataFormat.Text) = String.Empty Or My.Computer.Clipboard.GetText(TextDataFormat.Text) Is Nothing Then
            MsgBox("Die Zwischenablage ist leer, oder enthält keinen Text.", MsgBoxStyle.Information, "Befehl einfügen")
        Else
            ' Pasted text replaces the preview, but the next option change calls Refresh_CMD,
            ' which overwrites TextBox_CMD with a freshly built command.
            TextBox_CMD.Text = My.Computer.Clipboard.GetText(TextDataFormat.Text)
        End If
    End Sub

    '''<summary>
    '''ROBOCOPY ausführen...
    '''</summary>
    Private Sub Button_CMDRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_CMDRun.Click
        ' The preview text is run as it stands through CMD.EXE with /K, so the console window
        ' stays open after ROBOCOPY finishes. Shell is called without waiting, so this handler
        ' returns at once.
        Dim CMDString As String = "CMD.EXE /K " & TextBox_CMD.Text

        Try
            Shell(CMDString, AppWinStyle.NormalFocus, False)
        Catch ex As Exception
            ' Only a failure to start the console is caught here; errors from ROBOCOPY itself show
            ' up in the console window.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fehler beim Aufrufen des Konsolenfensters")
        End Try
    End Sub
#End Region

#Region "[Diverses]"
    '''<summary>
    '''Bild des Auftragsstatus aktualisieren
    '''</summary>
    Private Sub Label_JobStatus_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_JobStatus.TextChanged
        ' The status label text doubles as the image key in Form_Main.ImageList_JobStatus, so
        ' every status text needs an image with the same key.
        PictureBox_JobStatus.Image = Form_Main.ImageList_JobStatus.Images(Label_JobStatus.Text)
    End Sub
#End Region

#Region "Comboboxen, NumericUpDowns, CheckBoxes, RadioButtons: [CommandLine-Preview] aktualisieren)"

    '''<summary>
    '''CheckBoxen
    '''</summary>
    Private Sub CheckBoxes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CheckBox_WaitForShares.CheckedChanged, CheckBox_RestartMode.CheckedChanged, CheckBox_Compressed.CheckedChanged, CheckBox_System.CheckedChanged, CheckBox_Encrypted.CheckedChanged, CheckBox_Hidden.CheckedChanged, CheckBox_Archiv.CheckedChanged, CheckBox_RAW4Encrypted.CheckedChanged, CheckBox_JunctionPoints.CheckedChanged, CheckBox_DOSFileNames.CheckedChanged, CheckBox_ReadOnly.CheckedChanged, CheckBox_SetReadOnly.CheckedChanged, CheckBox_SetCompressed.CheckedChanged, CheckBox_SetSystem.CheckedChanged, CheckBox_SetEncrypted.CheckedChanged, CheckBox_SetHidden.CheckedChanged, CheckBox_SetArchiv.CheckedChanged, CheckBox_FileNames.CheckedChanged, CheckBox_PathNames.CheckedChanged, CheckBox_TimestampSourceFiles.CheckedChanged, CheckBox_ExtraFiles.CheckedChanged, CheckBox_SizesInBytes.CheckedChanged, CheckBox_Sizes.CheckedChanged, CheckBox_OmittedFiles.CheckedChanged, CheckBox_FileClasses.CheckedChanged, CheckBox_Dirs.CheckedChanged, CheckBox_ETA.CheckedChanged, CheckBox_Progress.CheckedChanged, CheckBox_JobSummary.CheckedChanged, CheckBox_Jobheader.CheckedChanged, CheckBox_OutputConsole.CheckedChanged, CheckBox_AppendLOGFile.CheckedChanged, CheckBox_CopyContent.CheckedChanged, CheckBox_CopyFileTimestamp.CheckedChanged, CheckBox_CopyACL.CheckedChanged, CheckBox_CopyAccounting.CheckedChanged, CheckBox_CopyOwner.CheckedChanged, CheckBox_CopyDirTimeStamp.CheckedChanged

        ' This is the shared handler for every option checkbox without its own rule: mark the job
        ' custom on a user change, then rebuild the preview.
        If SetValuesIsActive = False Then
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Refresh_CMD()
    End Sub

    '''<summary>
    '''NumericUpDowns
    '''</summary>
    Private Sub NumericUpDowns_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown_WaitTime.ValueChanged, NumericUpDown_ReCopy.ValueChanged, NumericUpDown_MaxSize.ValueChanged, NumericUpDown_MinSize.ValueChanged, NumericUpDown_BandWith.ValueChanged, NumericUpDown_SubDirsLevel.ValueChanged

        ' Numeric changes, including the size and level inputs that also have special handlers
        ' above, only mark the job custom and refresh the preview.
        If SetValuesIsActive = False Then
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Refresh_CMD()
    End Sub

    '''<summary>
    '''ComboBoxen
    '''</summary>
    Private Sub ComboBoxes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_MinSize.SelectedIndexChanged, ComboBox_MaxSize.SelectedIndexChanged, ComboBox_Charset.SelectedIndexChanged, ComboBox_ReCopy.SelectedIndexChanged

        ' A unit change only refreshes the preview; the min/max size check runs later, when one of
        ' these combo boxes is validated.
        If SetValuesIsActive = False Then
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Refresh_CMD()
    End Sub

    '''<summary>
    '''Textboxen sub Maske
    '''</summary>
    Private Sub TextBoxes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_DoNotCopy.TextChanged, TextBox_FileMask.TextChanged, TextBox_SubDirsNotCopy.TextChanged

        ' Mask text is re-read into the preview on every keystroke, independently of the
        ' validation above.
        If SetValuesIsActive = False Then
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Refresh_CMD()
    End Sub

    '''<summary>
    '''Textboxen sub Verzeichnispfaden
    '''</summary>
    Private Sub TextBoxes_Directories_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Destination.TextChanged, TextBox_Source.TextChanged
        ' Source and destination changes set the tooltip to the full path and refresh the preview,
        ' but they never switch the template to custom.
        ToolTip_FormJobConfig.SetToolTip(CType(sender, Windows.Forms.Control), sender.text)
        Refresh_CMD()
    End Sub

    '''<summary>
    '''DateTimePickers
    '''</summary>
    Private Sub DateTimePickers_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker_CancelJob.ValueChanged, DateTimePicker_YoungerThan.ValueChanged, DateTimePicker_OlderThan.ValueChanged

        ' The date pickers, including the cancel-job time, are handled like the other plain
        ' options.
        If SetValuesIsActive = False Then
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Refresh_CMD()
    End Sub

    '''<summary>
    '''RadioButtons
    '''</summary>
    Private Sub RadioButtons_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton_Move.CheckedChanged, RadioButton_Copy.CheckedChanged, RadioButton_CopyAllSubDirs.CheckedChanged
        ' RadioButton_CopySubDirsLevel has its own handler above; the radio buttons here only mark
        ' the job custom and refresh.
        If SetValuesIsActive = False Then
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Refresh_CMD()
    End Sub

#End Region

#Region "Auxiliary Methods"

    '''<summary>
    '''Updates the [CommandLine-Preview]
    '''</summary>
    Private Sub Refresh_CMD()

        ' Copies of the paths are quoted for the preview only, so the text boxes themselves keep
        ' the unquoted paths.
        Dim tmpSource As String = TextBox_Source.Text
        Dim tmpDestination As String = TextBox_Destination.Text

        ' Wenn die Pfade Leerzeichen enthalten... eingrenzen...
        If tmpSource.Contains(" ") And Not tmpSource.Contains("""") Then tmpSource = """" & tmpSource & """"
        ' A path with a space is wrapped in quotes unless it already contains a quote. For
        ' example, C:\My Data becomes "C:\My Data", while "C:\My Data" is left as it is.
        If tmpDestination.Contains(" ") And Not tmpDestination.Contains("""") Then tmpDestination = """" & tmpDestination & """"

        ' While SetValuesIsActive is True, the stored TempRCO is used as it is instead of being
        ' rebuilt from the controls with Get_Values.
        If SetValuesIsActive = False Then
            TempRCO = Get_Values()
        End If

        ' The command is the configured ROBOCOPY path, the source and the destination separated by
        ' spaces, followed directly by the options string from TempRCO with no extra separator.
        TextBox_CMD.Text = My.Settings.ROBOCOPYPath & " " & tmpSource & " " & tmpDestination & TempRCO.Get_ROBOCOPYOptionsString(False)

    End Sub

    '''<summary>
    ''' Setzen von Archiv-, System-, etc. Attributen
    '''</summary>
    Private Sub CheckBox_CopyAttribs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_CopyAttribs.CheckedChanged

        ' Copying the source attributes and setting fixed attributes exclude each other, so the
        ' set-attribute group is disabled while copying is on.
        GroupBox_SetAttribs.Enabled = Not CheckBox_CopyAttribs.Checked

        If SetValuesIsActive = False Then

            ' The six set-attribute boxes go to Indeterminate, which makes each box's Checked
            ' property True. Their CheckedChanged events, handled by CheckBoxes_CheckedChanged,
            ' can therefore each rebuild the preview before the refresh below.
            If CheckBox_CopyAttribs.Checked = True Then
                CheckBox_SetArchiv.CheckState = CheckState.Indeterminate
                CheckBox_SetCompressed.CheckState = CheckState.Indeterminate
                CheckBox_SetEncrypted.CheckState = CheckState.Indeterminate
                CheckBox_SetHidden.CheckState = CheckState.Indeterminate
                CheckBox_SetReadOnly.CheckState = CheckState.Indeterminate
                CheckBox_SetSystem.CheckState = CheckState.Indeterminate
            End If

            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
        Refresh_CMD()

    End Sub

#End Region

End Class
