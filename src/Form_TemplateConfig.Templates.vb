' Lets the user pick, create, rename, delete and save job templates, and edit the copy options of
' the one shown. Set_Values pushes an options object into the controls, and Get_Values pulls the
' controls back into the shared field TempRCO, which the selection handler and the save paths then
' read. LastSelectedItem is the list entry whose template the controls currently show. Each
' entry's Tag marks unsaved edits (True), together with a bold font. Switching the selection first
' offers to save the template shown before, while the controls still hold its values, and Save is
' only enabled while a ROBOCOPY path is set in the settings.
Partial Public Class Form_TemplateConfig
    Inherits Form

    ''' <summary>
    ''' Loads a template's options into the controls. SetValuesIsActive stays True for the whole
    ''' load so that TemplateChanged ignores the change events it raises. TempRCO takes a copy of RO
    ''' here, so a later Get_Values fills that copy and leaves the caller's RO as it was.
    ''' </summary>
    Friend Sub Set_Values(ByVal RO As ROBOCOPY_Options)
        SetValuesIsActive = True
        TempRCO = RO

        ' Copy and Move are set as opposites from RO_MOVE, so exactly one of the two radio buttons
        ' ends up checked.
        RadioButton_Copy.Checked = Not TempRCO.RO_MOVE
        RadioButton_Move.Checked = TempRCO.RO_MOVE

        CheckBox_Mirror.Checked = TempRCO.RO_MIR
        ' The check box shows the inverse of RO_XJ: a checked box means junction points are not
        ' excluded.
        CheckBox_JunctionPoints.Checked = Not TempRCO.RO_XJ
        CheckBox_RAW4Encrypted.Checked = TempRCO.RO_EFSRAW
        CheckBox_EndlessCopy.Checked = TempRCO.Endless
        ' In endless mode the number and unit come from whichever of RO_MON and RO_MOT is in use.
        ' When RO_MON is 0, the minute count RO_MOT is shown, even if it is also 0. If both are
        ' non-zero, neither branch writes, so the number box and unit list keep what the previous
        ' template left. Outside endless mode the number resets to 1.
        If TempRCO.Endless = True Then
            If TempRCO.RO_MON = 0 Then
                NumericUpDown_ReCopy.Value = TempRCO.RO_MOT
                ComboBox_ReCopy.SelectedIndex = ComboBox_ReCopy.FindString("Minuten")
            Else
                If TempRCO.RO_MOT = 0 Then
                    NumericUpDown_ReCopy.Value = TempRCO.RO_MON
                    ComboBox_ReCopy.SelectedIndex = ComboBox_ReCopy.FindString("Änderungen")
                End If
            End If
        Else
            NumericUpDown_ReCopy.Value = 1
        End If
        CheckBox_CancelJob.Checked = TempRCO.CancelJob
        DateTimePicker_CancelJob.Value = TempRCO.CancelDate
        ' The control counts attempts and RO_R counts retries, hence the +1 here and the -1 in
        ' Get_Values: RO_R = 2 shows 3 tries.
        NumericUpDown_Tries.Value = TempRCO.RO_R + 1
        NumericUpDown_WaitTime.Value = TempRCO.RO_W
        CheckBox_WaitForShares.Checked = TempRCO.RO_TBD
        CheckBox_RestartMode.Checked = TempRCO.RO_ZB
        ' RO_IPG and the bandwidth box are related by 64 / value in both directions, so an RO_IPG
        ' of 16 shows 4. Zero means no limit, which leaves the box unchecked with 1 shown.
        If TempRCO.RO_IPG <> 0 Then
            CheckBox_ReduceBandwith.Checked = True
            NumericUpDown_BandWith.Value = CDec(64.0 / TempRCO.RO_IPG)
        Else
            CheckBox_ReduceBandwith.Checked = False
            NumericUpDown_BandWith.Value = 1
        End If
        TextBox_FileMask.Text = TempRCO.FileMask
        TextBox_DoNotCopy.Text = TempRCO.RO_XF
        RadioButton_CopyAllSubDirs.Checked = TempRCO.RO_S
        RadioButton_CopySubDirsLevel.Checked = TempRCO.RO_LEV
        CheckBox_CopyEmptySubDirs.Checked = TempRCO.RO_E
        ' SubDirsLevel is stored one higher than the displayed level: a stored 3 shows 2, and
        ' Get_Values adds the 1 back.
        NumericUpDown_SubDirsLevel.Value = TempRCO.SubDirsLevel - 1
        TextBox_SubDirsNotCopy.Text = TempRCO.RO_XD
        ' Each attribute filter box has three states. Indeterminate means no filter, checked means
        ' the letter is in RO_IA, and unchecked means it is in RO_XA. All six start indeterminate,
        ' then RO_IA letters check them and RO_XA letters clear them, so a letter found in both
        ' strings ends up unchecked. Example: RO_IA "RH" with RO_XA "S" gives ReadOnly and Hidden
        ' checked, System unchecked and the other three indeterminate.
        CheckBox_ReadOnly.CheckState = CheckState.Indeterminate
        CheckBox_Archiv.CheckState = CheckState.Indeterminate
        CheckBox_System.CheckState = CheckState.Indeterminate
        CheckBox_Hidden.CheckState = CheckState.Indeterminate
        CheckBox_Encrypted.CheckState = CheckState.Indeterminate
        CheckBox_Compressed.CheckState = CheckState.Indeterminate
        If TempRCO.RO_IA.Contains("R") Then CheckBox_ReadOnly.CheckState = CheckState.Checked
        If TempRCO.RO_IA.Contains("A") Then CheckBox_Archiv.CheckState = CheckState.Checked
        If TempRCO.RO_IA.Contains("S") Then CheckBox_System.CheckState = CheckState.Checked
        If TempRCO.RO_IA.Contains("H") Then CheckBox_Hidden.CheckState = CheckState.Checked
        If TempRCO.RO_IA.Contains("E") Then CheckBox_Encrypted.CheckState = CheckState.Checked
        If TempRCO.RO_IA.Contains("C") Then CheckBox_Compressed.CheckState = CheckState.Checked
        If TempRCO.RO_XA.Contains("R") Then CheckBox_ReadOnly.Checked = False
        If TempRCO.RO_XA.Contains("A") Then CheckBox_Archiv.Checked = False
        If TempRCO.RO_XA.Contains("S") Then CheckBox_System.Checked = False
        If TempRCO.RO_XA.Contains("H") Then CheckBox_Hidden.Checked = False
        If TempRCO.RO_XA.Contains("E") Then CheckBox_Encrypted.Checked = False
        If TempRCO.RO_XA.Contains("C") Then CheckBox_Compressed.Checked = False
        ' A zero size means no limit. A byte count above 1024 is passed to Calc_ComputerValue, and
        ' its text is split at the first space. The part before the space goes into the number
        ' box, and the rest is looked up in the unit list. Any other unit, or 1024 bytes and less,
        ' is shown as stored.
        If TempRCO.RO_MIN <> 0 Then
            CheckBox_MinSize.Checked = True
            If TempRCO.MinUnit = "Bytes" And TempRCO.RO_MIN > 1024 Then
                Dim SizeText As String = Calc_ComputerValue(TempRCO.RO_MIN)
                NumericUpDown_MinSize.Value = CDec(SizeText.Substring(0, SizeText.IndexOf(" ")))
                ComboBox_MinSize.SelectedIndex = ComboBox_MinSize.FindString(SizeText.Substring(SizeText.IndexOf(" ") + 1))
            Else
                NumericUpDown_MinSize.Value = TempRCO.RO_MIN
                ComboBox_MinSize.SelectedIndex = ComboBox_MinSize.FindString(TempRCO.MinUnit)
            End If
        Else
            CheckBox_MinSize.Checked = False
            ComboBox_MinSize.SelectedIndex = ComboBox_MinSize.FindString("Bytes")
        End If
        ' Same handling as the minimum size, applied to RO_MAX and MaxUnit.
        If TempRCO.RO_MAX <> 0 Then
            CheckBox_MaxSize.Checked = True
            If TempRCO.MaxUnit = "Bytes" And TempRCO.RO_MAX > 1024 Then
                Dim SizeText As String = Calc_ComputerValue(TempRCO.RO_MAX)
                NumericUpDown_MaxSize.Value = CDec(SizeText.Substring(0, SizeText.IndexOf(" ")))
                ComboBox_MaxSize.SelectedIndex = ComboBox_MaxSize.FindString(SizeText.Substring(SizeText.IndexOf(" ") + 1))
            Else
                NumericUpDown_MaxSize.Value = TempRCO.RO_MAX
                ComboBox_MaxSize.SelectedIndex = ComboBox_MaxSize.FindString(TempRCO.MaxUnit)
            End If
        Else
            CheckBox_MaxSize.Checked = False
            ComboBox_MaxSize.SelectedIndex = ComboBox_MaxSize.FindString("Bytes")
        End If
        ' RO_MINAGE holds the date as yyyyMMdd, as Get_Values writes it. The substrings are
        ' reassembled as day.month.year text for DateTime.Parse, which reads it under the current
        ' culture's rules. An empty string leaves the filter off and the picker untouched.
        If TempRCO.RO_MINAGE <> String.Empty Then
            CheckBox_OlderThan.Checked = True
            DateTimePicker_OlderThan.Value = DateTime.Parse(TempRCO.RO_MINAGE.Substring(6) & "." & TempRCO.RO_MINAGE.Substring(4, 2) & "." & TempRCO.RO_MINAGE.Substring(0, 4))
        Else
            CheckBox_OlderThan.Checked = False
        End If
        ' Same yyyyMMdd conversion as above, for RO_MAXAGE.
        If TempRCO.RO_MAXAGE <> String.Empty Then
            CheckBox_YoungerThan.Checked = True
            DateTimePicker_YoungerThan.Value = DateTime.Parse(TempRCO.RO_MAXAGE.Substring(6) & "." & TempRCO.RO_MAXAGE.Substring(4, 2) & "." & TempRCO.RO_MAXAGE.Substring(0, 4))
        Else
            CheckBox_YoungerThan.Checked = False
        End If
        ' RO_COPY is a string of flag letters, and each box is checked when its letter occurs
        ' anywhere in it, so letter order does not matter here.
        CheckBox_CopyContent.Checked = TempRCO.RO_COPY.Contains("D")
        CheckBox_CopyAttribs.Checked = TempRCO.RO_COPY.Contains("A")
        CheckBox_CopyFileTimestamp.Checked = TempRCO.RO_COPY.Contains("T")
        CheckBox_CopyACL.Checked = TempRCO.RO_COPY.Contains("S")
        CheckBox_CopyOwner.Checked = TempRCO.RO_COPY.Contains("O")
        CheckBox_CopyAccounting.Checked = TempRCO.RO_COPY.Contains("U")
        CheckBox_CopyDirTimeStamp.Checked = TempRCO.RO_DCOPY_T
        CheckBox_DOSFileNames.Checked = TempRCO.RO_FAT
        ' The attributes to set on copied files use the same three-state scheme as the filter
        ' above. RO_A_Plus checks a box and RO_A_Minus clears it, and RO_A_Minus wins when a
        ' letter is in both.
        CheckBox_SetReadOnly.CheckState = CheckState.Indeterminate
        CheckBox_SetArchiv.CheckState = CheckState.Indeterminate
        CheckBox_SetSystem.CheckState = CheckState.Indeterminate
        CheckBox_SetHidden.CheckState = CheckState.Indeterminate
        CheckBox_SetEncrypted.CheckState = CheckState.Indeterminate
        CheckBox_SetCompressed.CheckState = CheckState.Indeterminate
        If TempRCO.RO_A_Plus.Contains("R") Then CheckBox_SetReadOnly.CheckState = CheckState.Checked
        If TempRCO.RO_A_Plus.Contains("A") Then CheckBox_SetArchiv.CheckState = CheckState.Checked
        If TempRCO.RO_A_Plus.Contains("S") Then CheckBox_SetSystem.CheckState = CheckState.Checked
        If TempRCO.RO_A_Plus.Contains("H") Then CheckBox_SetHidden.CheckState = CheckState.Checked
        If TempRCO.RO_A_Plus.Contains("E") Then CheckBox_SetEncrypted.CheckState = CheckState.Checked
        If TempRCO.RO_A_Plus.Contains("C") Then CheckBox_SetCompressed.CheckState = CheckState.Checked
        If TempRCO.RO_A_Minus.Contains("R") Then CheckBox_SetReadOnly.Checked = False
        If TempRCO.RO_A_Minus.Contains("A") Then CheckBox_SetArchiv.Checked = False
        If TempRCO.RO_A_Minus.Contains("S") Then CheckBox_SetSystem.Checked = False
        If TempRCO.RO_A_Minus.Contains("H") Then CheckBox_SetHidden.Checked = False
        If TempRCO.RO_A_Minus.Contains("E") Then CheckBox_SetEncrypted.Checked = False
        If TempRCO.RO_A_Minus.Contains("C") Then CheckBox_SetCompressed.Checked = False
        ' A non-empty RO_LOG both checks the log box and becomes the label text; otherwise the
        ' label shows a placeholder.
        CheckBox_OutputToLOGFile.Checked = TempRCO.RO_LOG <> String.Empty
        If TempRCO.RO_LOG <> String.Empty Then LinkLabel_LOGFile.Text = TempRCO.RO_LOG Else LinkLabel_LOGFile.Text = "[nicht definiert]"
        CheckBox_AppendLOGFile.Checked = TempRCO.LOG_Append
        CheckBox_OutputConsole.Checked = TempRCO.ConsOut
        ' The charset entry is chosen through FindString, so the list entries must start with
        ' these texts.
        If TempRCO.UNICODE Then
            ComboBox_Charset.SelectedIndex = ComboBox_Charset.FindString("UNICODE")
        Else
            ComboBox_Charset.SelectedIndex = ComboBox_Charset.FindString("Standard")
        End If
        CheckBox_ExtraFiles.Checked = TempRCO.RO_X
        CheckBox_OmittedFiles.Checked = TempRCO.RO_V
        ' Several boxes show the inverse of a suppress flag (RO_NDL, RO_NJH, RO_NJS, RO_NFL,
        ' RO_NS, RO_NC, RO_NP): a checked box means the item is listed.
        CheckBox_Dirs.Checked = Not TempRCO.RO_NDL
        CheckBox_SizesInBytes.Checked = TempRCO.RO_BYTES
        CheckBox_Jobheader.Checked = Not TempRCO.RO_NJH
        CheckBox_JobSummary.Checked = Not TempRCO.RO_NJS
        CheckBox_FileNames.Checked = Not TempRCO.RO_NFL
        CheckBox_PathNames.Checked = TempRCO.RO_FP
        CheckBox_Sizes.Checked = Not TempRCO.RO_NS
        CheckBox_FileClasses.Checked = Not TempRCO.RO_NC
        CheckBox_TimestampSourceFiles.Checked = TempRCO.RO_TS
        CheckBox_Progress.Checked = Not TempRCO.RO_NP
        CheckBox_ETA.Checked = TempRCO.RO_ETA
        SetValuesIsActive = False
    End Sub

    ''' <summary>
    ''' Writes every control back into the shared TempRCO field and returns it. The callers in this
    ''' form ignore the return value and read TempRCO afterwards.
    ''' </summary>
    Friend Function Get_Values() As ROBOCOPY_Options
        TempRCO.RO_MOVE = Not RadioButton_Copy.Checked
        TempRCO.RO_MIR = CheckBox_Mirror.Checked
        TempRCO.RO_XJ = Not CheckBox_JunctionPoints.Checked
        TempRCO.RO_EFSRAW = CheckBox_RAW4Encrypted.Checked
        TempRCO.Endless = CheckBox_EndlessCopy.Checked
        ' The unit list text decides which field receives the number. "Änderungen" fills RO_MON
        ' and "Minuten" fills RO_MOT, with the other field zeroed. Any other text leaves both as
        ' they were, and endless mode off zeroes both.
        If CheckBox_EndlessCopy.Checked Then
            If ComboBox_ReCopy.Text = "Änderungen" Then
                TempRCO.RO_MON = CInt(NumericUpDown_ReCopy.Value)
                TempRCO.RO_MOT = 0
            Else
                If ComboBox_ReCopy.Text = "Minuten" Then
                    TempRCO.RO_MOT = CInt(NumericUpDown_ReCopy.Value)
                    TempRCO.RO_MON = 0
                End If
            End If
        Else
            TempRCO.RO_MON = 0
            TempRCO.RO_MOT = 0
        End If
        TempRCO.CancelJob = CheckBox_CancelJob.Checked
        TempRCO.CancelDate = DateTimePicker_CancelJob.Value
        ' Inverse of the +1 in Set_Values: 3 tries store RO_R = 2.
        TempRCO.RO_R = CInt(NumericUpDown_Tries.Value - 1)
        TempRCO.RO_W = CInt(NumericUpDown_WaitTime.Value)
        TempRCO.RO_TBD = CheckBox_WaitForShares.Checked
        TempRCO.RO_ZB = CheckBox_RestartMode.Checked
        ' CInt rounds the quotient. A bandwidth of 4 gives 16, while a bandwidth of 3 gives 64/3 ≈
        ' 21.3 and stores 21.
        If CheckBox_ReduceBandwith.Checked Then
            TempRCO.RO_IPG = CInt(64.0 / CDbl(NumericUpDown_BandWith.Value))
        Else
            TempRCO.RO_IPG = 0
        End If
        TempRCO.FileMask = TextBox_FileMask.Text
        TempRCO.RO_XF = TextBox_DoNotCopy.Text
        TempRCO.RO_S = RadioButton_CopyAllSubDirs.Checked
        TempRCO.RO_LEV = RadioButton_CopySubDirsLevel.Checked
        ' Adds back the 1 that Set_Values subtracted for display.
        TempRCO.SubDirsLevel = CInt(NumericUpDown_SubDirsLevel.Value + 1)
        TempRCO.RO_E = CheckBox_CopyEmptySubDirs.Checked
        TempRCO.RO_XD = TextBox_SubDirsNotCopy.Text
        ' Include and Exclude collect the attribute letters in the fixed order R, A, S, H, E, C,
        ' and an indeterminate box adds to neither. Example: ReadOnly checked and Hidden unchecked
        ' give RO_IA "R" and RO_XA "H".
        Dim Include As String = String.Empty
        Dim Exclude As String = String.Empty
        If CheckBox_ReadOnly.CheckState <> CheckState.Indeterminate Then
            Select Case CheckBox_ReadOnly.Checked
                Case True
                    Include = Include & "R"
                Case Else
                    Exclude = Exclude & "R"
            End Select
        End If
        If CheckBox_Archiv.CheckState <> CheckState.Indeterminate Then
            Select Case CheckBox_Archiv.Checked
                Case True
                    Include = Include & "A"
                Case Else
                    Exclude = Exclude & "A"
            End Select
        End If
        If CheckBox_System.CheckState <> CheckState.Indeterminate Then
            Select Case CheckBox_System.Checked
                Case True
                    Include = Include & "S"
                Case Else
                    Exclude = Exclude & "S"
            End Select
        End If
        If CheckBox_Hidden.CheckState <> CheckState.Indeterminate Then
            Select Case CheckBox_Hidden.Checked
                Case True
                    Include = Include & "H"
                Case Else
                    Exclude = Exclude & "H"
            End Select
        End If
        If CheckBox_Encrypted.CheckState <> CheckState.Indeterminate Then
            Select Case CheckBox_Encrypted.Checked
                Case True
                    Include = Include & "E"
                Case Else
                    Exclude = Exclude & "E"
            End Select
        End If
        If CheckBox_Compressed.CheckState <> CheckState.Indeterminate Then
            Select Case CheckBox_Compressed.Checked
                Case True
                    Include = Include & "C"
                Case Else
                    Exclude = Exclude & "C"
            End Select
        End If
        TempRCO.RO_IA = Include
        TempRCO.RO_XA = Exclude
        ' The number and the unit text are stored as entered; the byte reformatting in Set_Values
        ' only changes what the controls show. An unchecked box stores 0 with unit "Bytes".
        If CheckBox_MinSize.Checked = True Then
            TempRCO.RO_MIN = CLng(NumericUpDown_MinSize.Value)
            TempRCO.MinUnit = ComboBox_MinSize.Text
        Else
            TempRCO.RO_MIN = 0
            TempRCO.MinUnit = "Bytes"
        End If
        If CheckBox_MaxSize.Checked = True Then
            TempRCO.RO_MAX = CLng(NumericUpDown_MaxSize.Value)
            TempRCO.MaxUnit = ComboBox_MaxSize.Text
        Else
            TempRCO.RO_MAX = 0
            TempRCO.MaxUnit = "Bytes"
        End If
        ' Builds the yyyyMMdd text that Set_Values takes apart again. Format$ with "00" pads month
        ' and day to two digits so the fixed substring positions hold.
        If CheckBox_OlderThan.Checked = True Then
            TempRCO.RO_MINAGE = DateTimePicker_OlderThan.Value.Year.ToString & Format$(DateTimePicker_OlderThan.Value.Month, "00") & Format$(DateTimePicker_OlderThan.Value.Day, "00")
        Else
            TempRCO.RO_MINAGE = String.Empty
        End If
        If CheckBox_YoungerThan.Checked = True Then
            TempRCO.RO_MAXAGE = DateTimePicker_YoungerThan.Value.Year.ToString & Format$(DateTimePicker_YoungerThan.Value.Month, "00") & Format$(DateTimePicker_YoungerThan.Value.Day, "00")
        Else
            TempRCO.RO_MAXAGE = String.Empty
        End If
        ' Letters are appended in the order D, A, T, S, O, U, and an empty string is stored when
        ' no box is checked.
        Dim TempCopies As String = String.Empty
        If CheckBox_CopyContent.Checked = True Then TempCopies = TempCopies & "D"
        If CheckBox_CopyAttribs.Checked = True Then TempCopies = TempCopies & "A"
        If CheckBox_CopyFileTimestamp.Checked = True Then TempCopies = TempCopies & "T"
        If CheckBox_CopyACL.Checked = True Then TempCopies = TempCopies & "S"
        If CheckBox_CopyOwner.Checked = True Then TempCopies = TempCopies & "O"
        If CheckBox_CopyAccounting.Checked = True Then TempCopies = TempCopies & "U"
        TempRCO.RO_COPY = TempCopies
        TempRCO.RO_DCOPY_T = CheckBox_CopyDirTimeStamp.Checked
        TempRCO.RO_FAT = CheckBox_DOSFileNames.Checked
        ' The two strings are emptied before reuse so that the filter letters above do not carry
        ' over into the attributes to set.
        Include = String.Empty
        Exclude = String.Empty
        If CheckBox_SetReadOnly.CheckState <> CheckState.Indeterminate Then
            Select Case CheckBox_SetReadOnly.Checked
                Case True
                    Include = Include & "R"
                Case Else
                    Exclude = Exclude & "R"
            End Select
        End If
        If CheckBox_SetArchiv.CheckState <> CheckState.Indeterminate Then
            Select Case CheckBox_SetArchiv.Checked
                Case True
                    Include = Include & "A"
                Case Else
                    Exclude = Exclude & "A"
            End Select
        End If
        If CheckBox_SetSystem.CheckState <> CheckState.Indeterminate Then
            Select Case CheckBox_SetSystem.Checked
                Case True
                    Include = Include & "S"
                Case Else
                    Exclude = Exclude & "S"
            End Select
        End If
        If CheckBox_SetHidden.CheckState <> CheckState.Indeterminate Then
            Select Case CheckBox_SetHidden.Checked
                Case True
                    Include = Include & "H"
                Case Else
                    Exclude = Exclude & "H"
            End Select
        End If
        If CheckBox_SetEncrypted.CheckState <> CheckState.Indeterminate Then
            Select Case CheckBox_SetEncrypted.Checked
                Case True
                    Include = Include & "E"
                Case Else
                    Exclude = Exclude & "E"
            End Select
        End If
        If CheckBox_SetCompressed.CheckState <> CheckState.Indeterminate Then
            Select Case CheckBox_SetCompressed.Checked
                Case True
                    Include = Include & "C"
                Case Else
                    Exclude = Exclude & "C"
            End Select
        End If
        TempRCO.RO_A_Plus = Include
        TempRCO.RO_A_Minus = Exclude
        ' When the box is checked, RO_LOG takes whatever text the link label shows.
        If CheckBox_OutputToLOGFile.Checked = True Then TempRCO.RO_LOG = LinkLabel_LOGFile.Text Else TempRCO.RO_LOG = String.Empty
        TempRCO.LOG_Append = CheckBox_AppendLOGFile.Checked
        TempRCO.ConsOut = CheckBox_OutputConsole.Checked
        ' Only an exact "UNICODE" entry sets the flag; any other entry counts as standard.
        TempRCO.UNICODE = (ComboBox_Charset.Text = "UNICODE")
        TempRCO.RO_X = CheckBox_ExtraFiles.Checked
        TempRCO.RO_V = CheckBox_OmittedFiles.Checked
        ' Inverted back into the suppress flags, matching the inversion in Set_Values.
        TempRCO.RO_NDL = Not CheckBox_Dirs.Checked
        TempRCO.RO_BYTES = CheckBox_SizesInBytes.Checked
        TempRCO.RO_NJH = Not CheckBox_Jobheader.Checked
        TempRCO.RO_NJS = Not CheckBox_JobSummary.Checked
        TempRCO.RO_NFL = Not CheckBox_FileNames.Checked
        TempRCO.RO_FP = CheckBox_PathNames.Checked
        TempRCO.RO_NS = Not CheckBox_Sizes.Checked
        TempRCO.RO_NC = Not CheckBox_FileClasses.Checked
        TempRCO.RO_TS = CheckBox_TimestampSourceFiles.Checked
        TempRCO.RO_NP = Not CheckBox_Progress.Checked
        TempRCO.RO_ETA = CheckBox_ETA.Checked
        Return TempRCO
    End Function

#Region "Vorlage Auswählen"
    ''' <summary>
    ''' SaveChangedTemplate runs on the previously shown entry first. Get_Values inside it reads the
    ''' controls, which still hold that template's values until Set_Values below replaces them.
    ''' </summary>
    Private Sub ListView_Templates_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Templates.SelectedIndexChanged
        SaveChangedTemplate(LastSelectedItem)
        ' With several entries selected, the last one wins. With none selected, TempRCO and
        ' LastSelectedItem keep their values and Set_Values reloads the same options.
        For Each LVItem As ListViewItem In ListView_Templates.SelectedItems
            Dim Template As JobTemplate = JobTemplates.GetTemplate(LVItem.Text)
            TempRCO = Template.RCO
            LastSelectedItem = LVItem
        Next
        Set_Values(TempRCO)
    End Sub

    ''' <summary>
    ''' Marks every selected entry as edited with a bold font and Tag True, which
    ''' SaveChangedTemplate checks later. Nothing happens while Set_Values is loading.
    ''' </summary>
    Private Sub TemplateChanged()
        If SetValuesIsActive = False Then
            For Each LVI As ListViewItem In ListView_Templates.SelectedItems
                LVI.Font = New Font(LVI.Font, FontStyle.Bold)
                LVI.Tag = True
            Next
            ' Save stays disabled while no ROBOCOPY path is set in the settings.
            Button_Save.Enabled = (My.Settings.ROBOCOPYPath <> String.Empty)
        End If
    End Sub
#End Region

#Region "Vorlage hinzufügen"
    Private Sub Button_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_New.Click
        Dim Template As JobTemplate = Nothing
        Dim TemplateName As String = String.Empty
        ' InputBox returns an empty string on cancel, so cancelling or clearing the name creates
        ' nothing. The suggested name comes from JobTemplates.NewTemplateName.
        TemplateName = InputBox("Name der neuen Jobvorlage:", "Jobvorlage erstellen", JobTemplates.NewTemplateName)
        If TemplateName <> String.Empty Then
            Template = JobTemplates.CreateTemplate(TemplateName)
            ' The new template starts from TempRCO as it stands; Get_Values is not called here.
            Template.RCO = TempRCO
            Dim LVItem As ListViewItem = ListView_Templates.Items.Add(Template.Name)
            LVItem.SubItems.Add(Template.Get_CommandString(False))
            LVItem.Font = New Font(LVItem.Font, FontStyle.Bold)
            ' Tag and font mark the entry unsaved before it is selected. Selecting it raises
            ' SelectedIndexChanged, which offers to save the previous template and then loads this
            ' one into the controls.
            LVItem.Tag = True
            LVItem.Selected = True
            Button_Save.Enabled = (My.Settings.ROBOCOPYPath <> String.Empty)
        End If
    End Sub
#End Region

#Region "Vorlage löschen"
    ''' <summary>
    ''' Called with the entry the controls currently show. CBool on an unset Tag gives False, so
    ''' entries that were never edited skip the prompt.
    ''' </summary>
    Private Sub SaveChangedTemplate(ByVal LVI As ListViewItem)
        If LVI IsNot Nothing Then
            If CBool(LVI.Tag) = True Then
                If MsgBox("Die Jobvorlage " & LVI.Text & " wurde geändert und noch nicht gespeichert." & NewLine(2) & "Sollen die Änderungen jetzt gespeichert werden ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Änderungen speichern ?") = MsgBoxResult.Yes Then
                    Dim JT As JobTemplate = JobTemplates.GetTemplate(LVI.Text)
                    ' Get_Values refreshes TempRCO from the controls before it is assigned and
                    ' saved. The command text column is then rebuilt from the saved template.
                    Get_Values()
                    JT.RCO = TempRCO
                    JT.Save("")
                    LVI.SubItems(1).Text = JT.Get_CommandString(False)
                End If
                ' Whatever the answer, the edit mark is cleared, so a declined change is not asked
                ' about again.
                LVI.Tag = False
                LVI.Font = New Font(LVI.Font, FontStyle.Regular)
                Button_Save.Enabled = False
            End If
        End If
    End Sub

    Private Sub Button_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save.Click
        ' Same save path as SaveChangedTemplate but without the question, for the entry last
        ' loaded into the controls. A name JobTemplates does not return leaves everything as it
        ' was.
        Dim JT As JobTemplate = JobTemplates.GetTemplate(LastSelectedItem.Text)
        If JT IsNot Nothing Then
            Get_Values()
            JT.RCO = TempRCO
            JT.Save("")
            LastSelectedItem.SubItems(1).Text = JT.Get_CommandString(False)
            LastSelectedItem.Tag = False
            LastSelectedItem.Font = New Font(LastSelectedItem.Font, FontStyle.Regular)
            Button_Save.Enabled = False
        End If
    End Sub

    Private Sub Button_Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Rename.Click
        Dim Template As JobTemplate = JobTemplates.GetTemplate(LastSelectedItem.Text)
        Dim Newname As String = String.Empty
        If Template IsNot Nothing Then
            ' The template named "Standard" cannot be renamed, and the new name must differ from
            ' the old one and not be empty.
            If Template.Name <> "Standard" Then
                Newname = InputBox("Neuer Name für die Jobvorlage" & NewLine(1) & Template.Name & ":", "Jobvorlage umbenennen", Template.Name)
                If Newname <> Template.Name And Newname <> String.Empty Then
                    Try
                        ' The list text changes only after RenameTemplate returns. If it throws,
                        ' the message is shown and the entry keeps its old name. A successful
                        ' rename marks the selected entry as edited and enables Save.
                        JobTemplates.RenameTemplate(Template.Name, Newname)
                        LastSelectedItem.Text = Newname
                        TemplateChanged()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            Else
                MsgBox("Die Standardvorlage kann nicht umbenannt werden !", MsgBoxStyle.Information, "Vorlage umbenennen")
            End If
        End If
    End Sub

    Private Sub Button_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Delete.Click
        If LastSelectedItem IsNot Nothing Then
            ' The check compares the list text, so only the entry shown as "Standard" is
            ' protected.
            If LastSelectedItem.Text <> "Standard" Then
                If MsgBox("Wollen Sie wirklich die Jobvorlage""" & LastSelectedItem.Text & """löschen ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    ' The template is deleted from JobTemplates before its list entry is removed. Its
                    ' changes are dropped with it, and the first entry takes its place, as at load.
                    JobTemplates.DeleteTemplate(LastSelectedItem.Text)
                    ' LastSelectedItem still points at the removed entry afterwards. Selecting the
                    ' first entry raises SelectedIndexChanged, which passes that entry to
                    ' SaveChangedTemplate, and the cleared Tag makes it skip the prompt.
                    LastSelectedItem.Tag = False
                    LastSelectedItem.Remove()
                    ' If the list is now empty, nothing gets selected and the controls keep the
                    ' deleted template's values.
                    If ListView_Templates.Items.Count > 0 Then ListView_Templates.Items(0).Selected = True
                End If
            Else
                MsgBox("Die Standardvorlage kann nicht gelöscht werden !", MsgBoxStyle.Exclamation, "Jobvorlage löschen")
            End If
        End If
    End Sub
#End Region

End Class
