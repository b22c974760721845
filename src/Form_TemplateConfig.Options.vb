Partial Public Class Form_TemplateConfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The user picks template files, and each one that loads is added to the list with its name
    ''' and command string. Its options are then put on the form.
    ''' </summary>
    Private Sub Button_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open.Click
        ' öffnen einer existierenden Jobvorlage
        With OpenFileDialog_FormTempConfig
            ' Only .RCT files in the program's own folder under the user's documents are offered,
            ' the same folder that template saving and deleting use.
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & IO.Path.DirectorySeparatorChar & Application.ProductName
            .DefaultExt = "*.RCT"
            .Filter = "RoboGUI-Jobvorlage|*.RCT"
            .Title = "Jobvorlage öffnen..."
            .CheckFileExists = True
        End With
        If OpenFileDialog_FormTempConfig.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The loop walks every name in FileNames, so it works the same whether one file or
            ' several were chosen.
            Dim Files() As String = OpenFileDialog_FormTempConfig.FileNames ' liefert eine Array von Dateiinformationen (für den Fall dass eine Mehrfachauswahl getroffen wurde !)
            For Each F As String In Files
                ' A template that fails to load comes back as Nothing and gets no list entry.
                Dim JT As JobTemplate = JobTemplates.OpenTemplate(F) ' öffnen der Jobvorlage
                If JT IsNot Nothing Then
                    ' The first column holds the template name. The added subitem holds its
                    ' command string, built with False as the argument, as in
                    ' Form_TemplateConfig_Load.
                    Dim LVI As ListViewItem = ListView_Templates.Items.Add(JT.Name)
                    LVI.SubItems.Add(JT.Get_CommandString(False))
                    LVI.Font = New Font(LVI.Font, FontStyle.Regular)
                    ' Tag is set to False here just as for the entries added at load, so both
                    ' kinds of entry start in the same state.
                    LVI.Tag = False
                    ' Each new entry is selected in turn. With several files, the last one read
                    ' ends up selected together with its options.
                    LVI.Selected = True
                    ' A template just read from its file has nothing to save, so Save stays
                    ' disabled.
                    Button_Save.Enabled = False
                    ' The form shows the options of the file handled last. With several files
                    ' chosen, only the final one stays visible.
                    Set_Values(JT.RCO)
                End If
            Next
        End If
    End Sub

#Region "Form laden, Ein/Ausblend-Effekt"
    ''' <summary>
    ''' The list is filled from JobTemplates.AllTemplates, one row per template, before any row is
    ''' selected. With no templates the list stays empty and nothing is selected.
    ''' </summary>
    Private Sub Form_TemplateConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = My.Application.Info.ProductName & " - Jobvorlagen verwalten"
        For Each JT As JobTemplate In JobTemplates.AllTemplates
            Dim LVI As ListViewItem = ListView_Templates.Items.Add(JT.Name)
            LVI.SubItems.Add(JT.Get_CommandString(False))
            LVI.Tag = False
        Next
        ' Nothing has been edited yet, so Save starts disabled.
        Button_Save.Enabled = False
        ' Selecting the first entry loads its options, so TempRCO holds a template from the start.
        If ListView_Templates.Items.Count > 0 Then ListView_Templates.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' While the user resizes or moves the form, its opacity drops to the MovOpa user setting.
    ''' </summary>
    Private Sub Form_TemplateConfig_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        Me.Opacity = My.Settings.MovOpa
    End Sub

    Private Sub Form_TemplateConfig_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' ResizeEnd brings back full opacity, so the lowered value lasts only while the drag goes
        ' on.
        Me.Opacity = 1
    End Sub
#End Region

#Region "Tab-Navigation"
    ''' <summary>
    ''' Each of the three navigation buttons only switches the option tab control to its own page.
    ''' </summary>
    Private Sub Button_WhattoCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WhattoCopy.Click
        TabControl_Options.SelectTab(TabPage_Selection)
    End Sub

    Private Sub Button_WhichContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WhichContent.Click
        TabControl_Options.SelectTab(TabPage_CopyOptions)
    End Sub

    Private Sub Button_HowToLOG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_HowToLOG.Click
        TabControl_Options.SelectTab(TabPage_Logging)
    End Sub
#End Region

#Region "Optionen mit abhängigen Steuerelementen"
    ''' <summary>
    ''' Endless copying enables its repeat controls and the cancel option. The cancel date needs the
    ''' cancel box both checked and enabled, so turning endless copy off also disables the date,
    ''' even while the cancel box stays checked.
    ''' </summary>
    Private Sub CheckBox_EndlessCopy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_EndlessCopy.CheckedChanged
        Label_ReCopy.Enabled = CheckBox_EndlessCopy.Checked
        NumericUpDown_ReCopy.Enabled = CheckBox_EndlessCopy.Checked
        ComboBox_ReCopy.Enabled = CheckBox_EndlessCopy.Checked
        CheckBox_CancelJob.Enabled = CheckBox_EndlessCopy.Checked
        DateTimePicker_CancelJob.Enabled = CheckBox_CancelJob.Checked And CheckBox_CancelJob.Enabled
        ' Focus moves only when SetValuesIsActive is False. The same change made while it is True
        ' leaves focus where it was.
        If SetValuesIsActive = False And CheckBox_EndlessCopy.Checked Then NumericUpDown_ReCopy.Focus()
        ' Every handler in these regions ends with TemplateChanged, so each option change goes
        ' through it, whether the user made it or code did.
        TemplateChanged()
    End Sub

    ''' <summary>
    ''' The cancel date follows only its own box here. The endless-copy handler adds the extra
    ''' condition when that option changes.
    ''' </summary>
    Private Sub CheckBox_CancelJob_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_CancelJob.CheckedChanged
        DateTimePicker_CancelJob.Enabled = CheckBox_CancelJob.Checked
        If SetValuesIsActive = False And CheckBox_CancelJob.Checked Then DateTimePicker_CancelJob.Focus()
        TemplateChanged()
    End Sub

    Private Sub NumericUpDown_Tries_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Tries.ValueChanged
        ' The wait time only matters for more than one try.
        Label_WaitTime.Enabled = NumericUpDown_Tries.Value > 1
        NumericUpDown_WaitTime.Enabled = NumericUpDown_Tries.Value > 1
        Label_Sek.Enabled = NumericUpDown_Tries.Value > 1
        ' With 1 try the three wait-time controls are disabled; at 2 or more they are enabled.
        TemplateChanged()
    End Sub

    Private Sub CheckBox_ReduceBandwith_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_ReduceBandwith.CheckedChanged
        ' The bandwidth value and its unit label are enabled only while the limit box is checked.
        NumericUpDown_BandWith.Enabled = CheckBox_ReduceBandwith.Checked
        Label_MBit.Enabled = CheckBox_ReduceBandwith.Checked
        If SetValuesIsActive = False And CheckBox_ReduceBandwith.Checked Then NumericUpDown_BandWith.Focus()
        TemplateChanged()
    End Sub

    ''' <summary>
    ''' Copying only some levels and mirroring exclude each other, as in the job dialog.
    ''' </summary>
    Private Sub RadioButton_CopySubDirsLevel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton_CopySubDirsLevel.CheckedChanged
        ' CheckedChanged fires both when this option becomes checked and when another option
        ' clears it. The Else branch therefore unlocks the empty-subdirectory box again once a
        ' different option is chosen.
        NumericUpDown_SubDirsLevel.Enabled = RadioButton_CopySubDirsLevel.Checked
        Label_Level.Enabled = RadioButton_CopySubDirsLevel.Checked
        If SetValuesIsActive = False Then
            If RadioButton_CopySubDirsLevel.Checked = True Then
                If CheckBox_Mirror.Checked = True Then
                    ' Clearing Mirror raises CheckBox_Mirror_CheckedChanged. With Mirror now off,
                    ' that handler only calls TemplateChanged.
                    CheckBox_Mirror.Checked = False
                    MsgBox("Wenn nur einige Unterverzeichnisebenen kopiert werden sollen," & NewLine(1) & "kann nicht gespiegelt werden." & NewLine(2) & "Spiegeln wurde unter [Allgemeine Optionen] deaktiviert.", MsgBoxStyle.Information, "Allgemeine Optionen angepasst")
                End If
                ' Copying by level forces empty subdirectories on and locks the box. This way
                ' mirroring cannot be combined with it through that box either.
                CheckBox_CopyEmptySubDirs.Checked = True
                CheckBox_CopyEmptySubDirs.Enabled = False
            Else
                CheckBox_CopyEmptySubDirs.Enabled = True
            End If
        End If
        TemplateChanged()
    End Sub

    Private Sub CheckBox_Mirror_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_Mirror.CheckedChanged
        ' Turning mirroring on forces all subdirectories and empty subdirectories on. The message
        ' appears only when one of them actually had to change, but both are set in either case.
        If SetValuesIsActive = False And CheckBox_Mirror.Checked = True Then
            If RadioButton_CopyAllSubDirs.Checked = False Or CheckBox_CopyEmptySubDirs.Checked = False Then
                MsgBox("Beim Spiegeln müssen alle Unterverzeichnisse kopiert werden." & NewLine(2) & "Das Kopieren aller Unterverzeichnisse wurde unter [Auswahloptionen] aktiviert.", MsgBoxStyle.Information, "Auswahloptionen angepasst")
            End If
            ' These assignments raise their own CheckedChanged handlers when a value changes.
            ' CheckBox_CopyEmptySubDirs_CheckedChanged takes no action here because the box
            ' becomes checked.
            RadioButton_CopyAllSubDirs.Checked = True
            CheckBox_CopyEmptySubDirs.Checked = True
        End If
        TemplateChanged()
    End Sub

    Private Sub CheckBox_CopyEmptySubDirs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_CopyEmptySubDirs.CheckedChanged
        ' Clearing empty subdirectories while mirroring turns mirroring off, with a notice. The
        ' opposite direction is handled in CheckBox_Mirror_CheckedChanged.
        If SetValuesIsActive = False And CheckBox_CopyEmptySubDirs.Checked = False And CheckBox_Mirror.Checked = True Then
            CheckBox_Mirror.Checked = False
            MsgBox("Wenn leere Unterverzeichnisebenen nicht kopiert werden sollen," & NewLine(1) & "kann nicht gespiegelt werden." & NewLine(2) & "Spiegeln wurde unter [Allgemeine Optionen] deaktiviert.", MsgBoxStyle.Information, "Allgemeine Optionen angepasst")
        End If
        TemplateChanged()
    End Sub

    Private Sub CheckBox_MaxSize_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_MaxSize.CheckedChanged
        ' The size limit's amount and unit are enabled only while its box is checked. The same
        ' holds for the minimum below.
        NumericUpDown_MaxSize.Enabled = CheckBox_MaxSize.Checked
        ComboBox_MaxSize.Enabled = CheckBox_MaxSize.Checked
        If SetValuesIsActive = False And CheckBox_MaxSize.Checked Then NumericUpDown_MaxSize.Focus()
        TemplateChanged()
    End Sub

    Private Sub CheckBox_MinSize_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_MinSize.CheckedChanged
        NumericUpDown_MinSize.Enabled = CheckBox_MinSize.Checked
        ComboBox_MinSize.Enabled = CheckBox_MinSize.Checked
        If SetValuesIsActive = False And CheckBox_MinSize.Checked Then NumericUpDown_MinSize.Focus()
        TemplateChanged()
    End Sub

    Private Sub CheckBox_YoungerThan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_YoungerThan.CheckedChanged
        ' Each age limit enables its date picker only while its box is checked. The closing and
        ' validating checks compare the two dates only when both boxes are checked.
        DateTimePicker_YoungerThan.Enabled = CheckBox_YoungerThan.Checked
        If SetValuesIsActive = False And CheckBox_YoungerThan.Checked Then DateTimePicker_YoungerThan.Focus()
        TemplateChanged()
    End Sub

    Private Sub CheckBox_OlderThan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_OlderThan.CheckedChanged
        DateTimePicker_OlderThan.Enabled = CheckBox_OlderThan.Checked
        If SetValuesIsActive = False And CheckBox_OlderThan.Checked Then DateTimePicker_OlderThan.Focus()
        TemplateChanged()
    End Sub

    ''' <summary>
    ''' The same handler runs for both output boxes, and the output group stays enabled while either
    ''' one is checked. CheckBox_OutputConsole is also handled by Options_Changed, so a console
    ''' change calls TemplateChanged twice.
    ''' </summary>
    Private Sub CheckBox_OutputToLOGFile_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_OutputToLOGFile.CheckedChanged, CheckBox_OutputConsole.CheckedChanged
        LinkLabel_LOGFile.Enabled = CheckBox_OutputToLOGFile.Checked
        CheckBox_AppendLOGFile.Enabled = CheckBox_OutputToLOGFile.Checked
        GroupBox_Output.Enabled = CheckBox_OutputToLOGFile.Checked Or CheckBox_OutputConsole.Checked
        ' Turning on file logging without a file opens the file dialog at once.
        If SetValuesIsActive = False And LinkLabel_LOGFile.Enabled = True And LinkLabel_LOGFile.Text = "[nicht definiert]" Then
            ' Nothing is passed as the event arguments, which LinkLabel_LOGFile_LinkClicked does
            ' not read.
            LinkLabel_LOGFile_LinkClicked(LinkLabel_LOGFile, Nothing)
        End If
        TemplateChanged()
    End Sub

    ''' <summary>
    ''' The save dialog opens with the current log path, or with an empty name while the placeholder
    ''' text is shown.
    ''' </summary>
    Private Sub LinkLabel_LOGFile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_LOGFile.LinkClicked
        If LinkLabel_LOGFile.Text = "[nicht definiert]" Then
            SaveFileDialog_FormTempConfig.FileName = String.Empty
        Else
            SaveFileDialog_FormTempConfig.FileName = LinkLabel_LOGFile.Text
        End If
        SaveFileDialog_FormTempConfig.DefaultExt = "*.LOG"
        SaveFileDialog_FormTempConfig.Filter = "LOG-Datei|*.LOG"
        SaveFileDialog_FormTempConfig.Title = "LOG-Datei festlegen..."
        ' CheckFileExists is False, so a log file that does not exist yet can be chosen.
        SaveFileDialog_FormTempConfig.CheckFileExists = False
        If SaveFileDialog_FormTempConfig.ShowDialog = Windows.Forms.DialogResult.OK Then
            LinkLabel_LOGFile.Text = SaveFileDialog_FormTempConfig.FileName
        ElseIf LinkLabel_LOGFile.Text = "[nicht definiert]" Then
            CheckBox_OutputToLOGFile.Checked = False
        End If
        TemplateChanged()
    End Sub

    ''' <summary>
    ''' Attributes copied from the source leave no attributes to set.
    ''' </summary>
    Private Sub CheckBox_CopyAttribs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_CopyAttribs.CheckedChanged
        ' The set-attribute group is usable only when attributes are not copied from the source.
        GroupBox_SetAttribs.Enabled = Not CheckBox_CopyAttribs.Checked
        If SetValuesIsActive = False And CheckBox_CopyAttribs.Checked = True Then
            ' All six set-attribute boxes are put into their third, indeterminate state. This
            ' happens only on a user change, because Set_Values runs with SetValuesIsActive True.
            CheckBox_SetArchiv.CheckState = CheckState.Indeterminate
            CheckBox_SetCompressed.CheckState = CheckState.Indeterminate
            CheckBox_SetEncrypted.CheckState = CheckState.Indeterminate
            CheckBox_SetHidden.CheckState = CheckState.Indeterminate
            CheckBox_SetReadOnly.CheckState = CheckState.Indeterminate
            CheckBox_SetSystem.CheckState = CheckState.Indeterminate
        End If
        TemplateChanged()
    End Sub
#End Region

#Region "Übrige Optionen: Vorlage als geändert markieren"
    ''' <summary>
    ''' Options without dependent controls share this one handler. Any change of value, text,
    ''' selection or check state marks the template through TemplateChanged.
    ''' </summary>
    Private Sub Options_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CheckBox_WaitForShares.CheckedChanged, CheckBox_RestartMode.CheckedChanged, CheckBox_Compressed.CheckedChanged, CheckBox_System.CheckedChanged, CheckBox_Encrypted.CheckedChanged, CheckBox_Hidden.CheckedChanged, CheckBox_Archiv.CheckedChanged, CheckBox_RAW4Encrypted.CheckedChanged, CheckBox_JunctionPoints.CheckedChanged, CheckBox_DOSFileNames.CheckedChanged, CheckBox_ReadOnly.CheckedChanged, CheckBox_SetReadOnly.CheckedChanged, CheckBox_SetCompressed.CheckedChanged, CheckBox_SetSystem.CheckedChanged, CheckBox_SetEncrypted.CheckedChanged, CheckBox_SetHidden.CheckedChanged, CheckBox_SetArchiv.CheckedChanged, CheckBox_FileNames.CheckedChanged, CheckBox_PathNames.CheckedChanged, CheckBox_TimestampSourceFiles.CheckedChanged, CheckBox_ExtraFiles.CheckedChanged, CheckBox_SizesInBytes.CheckedChanged, CheckBox_Sizes.CheckedChanged, CheckBox_OmittedFiles.CheckedChanged, CheckBox_FileClasses.CheckedChanged, CheckBox_Dirs.CheckedChanged, CheckBox_ETA.CheckedChanged, CheckBox_Progress.CheckedChanged, CheckBox_JobSummary.CheckedChanged, CheckBox_Jobheader.CheckedChanged, CheckBox_OutputConsole.CheckedChanged, CheckBox_AppendLOGFile.CheckedChanged, CheckBox_CopyContent.CheckedChanged, CheckBox_CopyFileTimestamp.CheckedChanged, CheckBox_CopyACL.CheckedChanged, CheckBox_CopyAccounting.CheckedChanged, CheckBox_CopyOwner.CheckedChanged, CheckBox_CopyDirTimeStamp.CheckedChanged, _
                 NumericUpDown_WaitTime.ValueChanged, NumericUpDown_ReCopy.ValueChanged, NumericUpDown_MaxSize.ValueChanged, NumericUpDown_MinSize.ValueChanged, NumericUpDown_BandWith.ValueChanged, NumericUpDown_SubDirsLevel.ValueChanged, _
                 ComboBox_MinSize.SelectedIndexChanged, ComboBox_MaxSize.SelectedIndexChanged, ComboBox_Charset.SelectedIndexChanged, ComboBox_ReCopy.SelectedIndexChanged, _
                 TextBox_DoNotCopy.TextChanged, TextBox_FileMask.TextChanged, TextBox_SubDirsNotCopy.TextChanged, _
                 DateTimePicker_CancelJob.ValueChanged, DateTimePicker_YoungerThan.ValueChanged, DateTimePicker_OlderThan.ValueChanged, _
                 RadioButton_Move.CheckedChanged, RadioButton_Copy.CheckedChanged, RadioButton_CopyAllSubDirs.CheckedChanged
        TemplateChanged()
    End Sub

    Private Sub TextControl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_SubDirsNotCopy.GotFocus, TextBox_FileMask.GotFocus, TextBox_DoNotCopy.GotFocus
        ' sender is typed Object, so SelectAll is called late-bound on whichever of the three text
        ' boxes got focus.
        sender.SelectAll()
    End Sub
#End Region

#Region "Checks/Validating"
    ''' <summary>
    ''' The earlier mark is cleared first. Then the first character that is neither a wildcard nor
    ''' accepted by IsValidPath sets the mark. e.Cancel is never set, so focus can still leave the
    ''' field; the check that keeps the dialog open runs in FormClosing.
    ''' </summary>
    Private Sub TextBoxes_FileMasks_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox_DoNotCopy.Validating, TextBox_FileMask.Validating, TextBox_SubDirsNotCopy.Validating
        ErrorProvider_FormTempConfig.SetError(CType(sender, Control), String.Empty)
        For Each StringChar As Char In sender.Text
            If StringChar <> "*"c And StringChar <> "?"c And Not IsValidPath(StringChar) Then
                ErrorProvider_FormTempConfig.SetError(CType(sender, Control), "Ungültige Maske !")
                Exit For
            End If
        Next
    End Sub

    Private Sub FileSize_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox_MinSize.Validating, ComboBox_MaxSize.Validating, NumericUpDown_MaxSize.Validating, NumericUpDown_MinSize.Validating
        ErrorProvider_FormTempConfig.SetError(NumericUpDown_MinSize, String.Empty)
        If CheckBox_MinSize.Checked = True And CheckBox_MaxSize.Checked = True Then
            ' The unit's position in the list is used as the power of 1024. With the items in the
            ' order Bytes, KB, MB, GB, TB, 2 KB at index 1 gives 2 × 1024 = 2048. FindStringExact
            ' returns -1 for text not in the list, which gives a factor of 1/1024. Unlike the
            ' closing check, the amount is not rounded, and the Double result cannot overflow.
            Dim MinSize As Double = NumericUpDown_MinSize.Value * 1024 ^ ComboBox_MinSize.FindStringExact(ComboBox_MinSize.Text)
            Dim MaxSize As Double = NumericUpDown_MaxSize.Value * 1024 ^ ComboBox_MaxSize.FindStringExact(ComboBox_MaxSize.Text)
            ' Equal sizes are marked too, because the minimum must be strictly below the maximum.
            If MinSize >= MaxSize Then
                ErrorProvider_FormTempConfig.SetError(NumericUpDown_MinSize, "Die minimale Dateigrösse muss kleiner als die maximale Dateigrösse sein !")
            End If
        End If
    End Sub

    Private Sub CheckBox_Dates_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CheckBox_YoungerThan.Validating, DateTimePicker_YoungerThan.Validating, DateTimePicker_OlderThan.Validating, CheckBox_OlderThan.Validating
        ' This only marks or clears the error on the older-than picker. Equal dates pass, and
        ' nothing here cancels validation.
        If CheckBox_YoungerThan.Checked = True And CheckBox_OlderThan.Checked = True And DateTimePicker_OlderThan.Value < DateTimePicker_YoungerThan.Value Then
            ErrorProvider_FormTempConfig.SetError(DateTimePicker_OlderThan, "Ungültige Datumsangaben !")
        Else
            ErrorProvider_FormTempConfig.SetError(DateTimePicker_OlderThan, String.Empty)
        End If
    End Sub
#End Region

End Class
