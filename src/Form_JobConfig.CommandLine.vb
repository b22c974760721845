' Moves robocopy job settings between a ROBOCOPY_Options object and the controls of the job
' configuration form, and handles the command text box, the template list and the simulate and
' analyze buttons. Set_Values copies an options object into the controls and Get_Values writes the
' controls back into the same TempRCO field, so the two must stay mirror images: the +1/-1
' offsets, inverted flags, size units and attribute letters applied in one are undone in the
' other. Picking a template loads its options through Set_Values and then rebuilds the command
' line, while typing directly in the command box switches the template list to the custom entry.
' Analyze parses the command text into a fresh options object and, once confirmed, loads it the
' same way. SetValuesIsActive stays True while the controls are being filled by code.
Imports System.IO.Path
Partial Public Class Form_JobConfig
    Inherits System.Windows.Forms.Form

#Region "CMD-Text Routinen"


    ''' <summary>
    ''' Fills every option control from RO and keeps RO in TempRCO, which Get_Values later writes
    ''' into, so this call must come before Get_Values works on the intended object.
    ''' </summary>
    Friend Sub Set_Values(ByVal RO As ROBOCOPY_Options)
        ' Raised for the whole fill and lowered only at the very end, so control events fired by
        ' the assignments below see True.
        SetValuesIsActive = True
        TempRCO = RO
        '##########################################auslesen und einsetzen in die Form########################
        'Optionen
        RadioButton_Copy.Checked = Not TempRCO.RO_MOVE
        RadioButton_Move.Checked = TempRCO.RO_MOVE
        CheckBox_Mirror.Checked = TempRCO.RO_MIR
        CheckBox_JunctionPoints.Checked = Not TempRCO.RO_XJ
        CheckBox_RAW4Encrypted.Checked = TempRCO.RO_EFSRAW


        'Endlosschleife
        CheckBox_EndlessCopy.Checked = TempRCO.Endless
        ' Only one re-copy trigger is shown: RO_MON = 0 selects minutes from RO_MOT (e.g. MON 0,
        ' MOT 15 shows 15 "Minuten"). If both are 0 the minutes branch is taken with value 0; if
        ' both are non-zero neither branch runs and the controls keep their previous values.
        If TempRCO.Endless Then
            If TempRCO.RO_MON = 0 Then
                NumericUpDown_ReCopy.Value = TempRCO.RO_MOT
                ComboBox_ReCopy.SelectedIndex = ComboBox_ReCopy.FindString("Minuten")
            ElseIf TempRCO.RO_MOT = 0 Then
                NumericUpDown_ReCopy.Value = TempRCO.RO_MON
                ComboBox_ReCopy.SelectedIndex = ComboBox_ReCopy.FindString("Änderungen")
            End If
        Else
            ' With no endless mode the counter is reset to 1, and the unit combo is left as it
            ' was.
            NumericUpDown_ReCopy.Value = 1
        End If


        'Job abbrechen wenn
        CheckBox_CancelJob.Checked = TempRCO.CancelJob
        ' The picker is loaded even when cancelling is switched off, so the stored date survives a
        ' round trip.
        DateTimePicker_CancelJob.Value = TempRCO.CancelDate
        'Bereich Optionen
        'Wiederholungen bei Fehler
        NumericUpDown_Tries.Value = TempRCO.RO_R + 1
        'Wartezeit nach Fehler
        NumericUpDown_WaitTime.Value = TempRCO.RO_W
        'Auf SHare-Namen warten
        CheckBox_WaitForShares.Checked = TempRCO.RO_TBD
        'Namen speichern und weiter
        CheckBox_RestartMode.Checked = TempRCO.RO_ZB
        'Bandbreite Reduzieren
        If TempRCO.RO_IPG <> 0 Then
            CheckBox_ReduceBandwith.Checked = True
            ' The UI shows 64 divided by the gap value, and Get_Values applies the same division
            ' to get back: RO_IPG 16 shows 4, and 4 is stored as 64 / 4 = 16.
            NumericUpDown_BandWith.Value = CDec(64 / TempRCO.RO_IPG)
        Else
            CheckBox_ReduceBandwith.Checked = False
            ' A zero gap means no limit; the counter is reset to 1 so the division in Get_Values
            ' never sees 0.
            NumericUpDown_BandWith.Value = 1
        End If


        'Dateiauswahl
        TextBox_FileMask.Text = TempRCO.FileMask
        TextBox_DoNotCopy.Text = TempRCO.RO_XF

        'Unterverzeichnisse
        RadioButton_CopyAllSubDirs.Checked = TempRCO.RO_S
        ' Both radio buttons are set from separate flags; Get_Values reads them back the same way.
        RadioButton_CopySubDirsLevel.Checked = TempRCO.RO_LEV
        CheckBox_CopyEmptySubDirs.Checked = TempRCO.RO_E
        ' The level counter shows one less than the stored SubDirsLevel; Get_Values adds the 1
        ' back, e.g. stored 3 shows 2.
        NumericUpDown_SubDirsLevel.Value = TempRCO.SubDirsLevel - 1
        TextBox_SubDirsNotCopy.Text = TempRCO.RO_XD

        ' Attribute prüfen NEU Attribute falls mehr als ein Attribut/ungesetzt standard mässig ist
        CheckBox_ReadOnly.CheckState = CheckState.Indeterminate
        CheckBox_Archiv.CheckState = CheckState.Indeterminate
        CheckBox_System.CheckState = CheckState.Indeterminate
        CheckBox_Hidden.CheckState = CheckState.Indeterminate
        CheckBox_Encrypted.CheckState = CheckState.Indeterminate
        CheckBox_Compressed.CheckState = CheckState.Indeterminate
        If TempRCO.RO_IA.Contains("R") Then
            CheckBox_ReadOnly.CheckState = CheckState.Checked
        End If
        If TempRCO.RO_IA.Contains("A") Then
            CheckBox_Archiv.CheckState = CheckState.Checked
        End If
        If TempRCO.RO_IA.Contains("S") Then
            CheckBox_System.CheckState = CheckState.Checked
        End If
        If TempRCO.RO_IA.Contains("H") Then
            CheckBox_Hidden.CheckState = CheckState.Checked
        End If
        If TempRCO.RO_IA.Contains("E") Then
            CheckBox_Encrypted.CheckState = CheckState.Checked
        End If
        If TempRCO.RO_IA.Contains("C") Then
            CheckBox_Compressed.CheckState = CheckState.Checked
        End If
        ' The exclude pass runs after the include pass, so a letter found in both RO_IA and RO_XA
        ' ends up Unchecked (Checked = False sets the state to Unchecked).
        If TempRCO.RO_XA.Contains("R") Then
            CheckBox_ReadOnly.Checked = False
        End If
        If TempRCO.RO_XA.Contains("A") Then
            CheckBox_Archiv.Checked = False
        End If
        If TempRCO.RO_XA.Contains("S") Then
            CheckBox_System.Checked = False
        End If
        If TempRCO.RO_XA.Contains("H") Then
            CheckBox_Hidden.Checked = False
        End If
        If TempRCO.RO_XA.Contains("E") Then
            CheckBox_Encrypted.Checked = False
        End If
        If TempRCO.RO_XA.Contains("C") Then
            CheckBox_Compressed.Checked = False
        End If

        'min/max Size
        If TempRCO.RO_MIN <> 0 Then
            CheckBox_MinSize.Checked = True
            ' Byte values above 1024 are turned into a larger unit for display; exactly 1024 or
            ' any value already stored with another unit is shown unchanged.
            If TempRCO.MinUnit = "Bytes" And TempRCO.RO_MIN > 1024 Then
                ' Calc_ComputerValue returns number and unit separated by a space; the text before
                ' the first space becomes the counter value and the text after it is looked up in
                ' the unit combo with FindString, which matches by prefix.
                Dim tempString As String = Module_ROBOCOPY.Calc_ComputerValue(TempRCO.RO_MIN)
                NumericUpDown_MinSize.Value = tempString.Substring(0, tempString.IndexOf(" "))
                ComboBox_MinSize.SelectedIndex = ComboBox_MinSize.FindString(tempString.Substring(tempString.IndexOf(" ") + 1))
            Else
                NumericUpDown_MinSize.Value = TempRCO.RO_MIN
                ComboBox_MinSize.SelectedIndex = ComboBox_MinSize.FindString(TempRCO.MinUnit)
            End If
        Else
            ' A zero minimum disables the filter and resets the unit to Bytes; the counter keeps
            ' whatever it held.
            CheckBox_MinSize.Checked = False
            ComboBox_MinSize.SelectedIndex = ComboBox_MinSize.FindString("Bytes")
        End If
        If TempRCO.RO_MAX <> 0 Then
            CheckBox_MaxSize.Checked = True
            ' Same unit conversion as for the minimum size, applied to RO_MAX.
            If TempRCO.MaxUnit = "Bytes" And TempRCO.RO_MAX > 1024 Then
                Dim tempString As String = Module_ROBOCOPY.Calc_ComputerValue(TempRCO.RO_MAX)
                NumericUpDown_MaxSize.Value = tempString.Substring(0, tempString.IndexOf(" "))
                ComboBox_MaxSize.SelectedIndex = ComboBox_MaxSize.FindString(tempString.Substring(tempString.IndexOf(" ") + 1))
            Else
                NumericUpDown_MaxSize.Value = TempRCO.RO_MAX
                ComboBox_MaxSize.SelectedIndex = ComboBox_MaxSize.FindString(TempRCO.MaxUnit)
            End If
        Else
            CheckBox_MaxSize.Checked = False
            ComboBox_MaxSize.SelectedIndex = ComboBox_MaxSize.FindString("Bytes")
        End If

        'min/max age
        If TempRCO.RO_MINAGE <> String.Empty Then
            CheckBox_OlderThan.Checked = True
            ' RO_MINAGE holds eight digits year-month-day; the pieces at 6.., 4..5 and 0..3 are
            ' rearranged into day.month.year and parsed with the current culture, so the text must
            ' have that layout or Substring/Parse throws.
            DateTimePicker_OlderThan.Value = DateTime.Parse(TempRCO.RO_MINAGE.Substring(6) + "." + TempRCO.RO_MINAGE.Substring(4, 2) + "." + TempRCO.RO_MINAGE.Substring(0, 4))
        Else
            CheckBox_OlderThan.Checked = False
        End If
        If TempRCO.RO_MAXAGE <> String.Empty Then
            CheckBox_YoungerThan.Checked = True
            ' Same rearrangement as for RO_MINAGE, applied to the maximum age.
            DateTimePicker_YoungerThan.Value = DateTime.Parse(TempRCO.RO_MAXAGE.Substring(6) + "." + TempRCO.RO_MAXAGE.Substring(4, 2) + "." + TempRCO.RO_MAXAGE.Substring(0, 4))
        Else
            CheckBox_YoungerThan.Checked = False
        End If
        'Register Kopien
        CheckBox_CopyContent.Checked = TempRCO.RO_COPY.Contains("D")
        CheckBox_CopyAttribs.Checked = TempRCO.RO_COPY.Contains("A")
        CheckBox_CopyFileTimestamp.Checked = TempRCO.RO_COPY.Contains("T")
        CheckBox_CopyACL.Checked = TempRCO.RO_COPY.Contains("S")
        CheckBox_CopyOwner.Checked = TempRCO.RO_COPY.Contains("O")
        CheckBox_CopyAccounting.Checked = TempRCO.RO_COPY.Contains("U")
        CheckBox_CopyDirTimeStamp.Checked = TempRCO.RO_DCOPY_T

        CheckBox_DOSFileNames.Checked = TempRCO.RO_FAT

        'Neue Attribute festlegen
        CheckBox_SetReadOnly.CheckState = CheckState.Indeterminate
        CheckBox_SetArchiv.CheckState = CheckState.Indeterminate
        CheckBox_SetSystem.CheckState = CheckState.Indeterminate
        CheckBox_SetHidden.CheckState = CheckState.Indeterminate
        CheckBox_SetEncrypted.CheckState = CheckState.Indeterminate
        CheckBox_SetCompressed.CheckState = CheckState.Indeterminate

        If TempRCO.RO_A_Plus.Contains("R") Then
            CheckBox_SetReadOnly.CheckState = CheckState.Checked
        End If
        If TempRCO.RO_A_Plus.Contains("A") Then
            CheckBox_SetArchiv.CheckState = CheckState.Checked
        End If
        If TempRCO.RO_A_Plus.Contains("S") Then
            CheckBox_SetSystem.CheckState = CheckState.Checked
        End If
        If TempRCO.RO_A_Plus.Contains("H") Then
            CheckBox_SetHidden.CheckState = CheckState.Checked
        End If
        If TempRCO.RO_A_Plus.Contains("E") Then
            CheckBox_SetEncrypted.CheckState = CheckState.Checked
        End If
        If TempRCO.RO_A_Plus.Contains("C") Then
            CheckBox_SetCompressed.CheckState = CheckState.Checked
        End If

        ' Runs after the RO_A_Plus pass, so a letter present in both strings is shown as
        ' Unchecked.
        If TempRCO.RO_A_Minus.Contains("R") Then
            CheckBox_SetReadOnly.Checked = False

        End If
        If TempRCO.RO_A_Minus.Contains("A") Then
            CheckBox_SetArchiv.Checked = False

        End If
        If TempRCO.RO_A_Minus.Contains("S") Then
            CheckBox_SetSystem.Checked = False

        End If
        If TempRCO.RO_A_Minus.Contains("H") Then
            CheckBox_SetHidden.Checked = False

        End If
        If TempRCO.RO_A_Minus.Contains("E") Then
            CheckBox_SetEncrypted.Checked = False

        End If
        If TempRCO.RO_A_Minus.Contains("C") Then
            CheckBox_SetCompressed.Checked = False

        End If

        'Protokoll
        CheckBox_OutputToLOGFile.Checked = TempRCO.RO_LOG <> String.Empty
        If TempRCO.RO_LOG <> String.Empty Then
            LinkLabel_LOGFile.Text = TempRCO.RO_LOG
        Else
            ' Placeholder shown when no log path is stored.
            LinkLabel_LOGFile.Text = "[nicht definiert]"
        End If
        CheckBox_AppendLOGFile.Checked = TempRCO.LOG_Append
        CheckBox_OutputConsole.Checked = TempRCO.ConsOut
        ' Only two encodings are offered; anything not UNICODE maps to the "Standard" entry.
        If TempRCO.UNICODE Then
            ComboBox_Charset.SelectedIndex = ComboBox_Charset.FindString("UNICODE")
        Else
            ComboBox_Charset.SelectedIndex = ComboBox_Charset.FindString("Standard")
        End If

        'Job
        CheckBox_ExtraFiles.Checked = TempRCO.RO_X
        CheckBox_OmittedFiles.Checked = TempRCO.RO_V
        ' The RO_N* fields and RO_XJ hold "suppress" switches, while their checkboxes show the
        ' positive sense, so each is negated here and negated again in Get_Values.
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
    ''' Reads every control back into TempRCO and returns that same object, reversing the mappings
    ''' of Set_Values.
    ''' </summary>
    Friend Function Get_Values() As ROBOCOPY_Options
        '###########################################speichern der Form in Klasse ##########################
        'Optionen
        TempRCO.RO_MOVE = Not RadioButton_Copy.Checked
        TempRCO.RO_MIR = CheckBox_Mirror.Checked
        TempRCO.RO_XJ = Not CheckBox_JunctionPoints.Checked
        TempRCO.RO_EFSRAW = CheckBox_RAW4Encrypted.Checked

        'Endlosschleife
        TempRCO.Endless = CheckBox_EndlessCopy.Checked
        If CheckBox_EndlessCopy.Checked Then
            ' The unit is matched on exact combo text; if it is neither entry, RO_MON and RO_MOT
            ' keep their earlier values.
            If ComboBox_ReCopy.Text = "Änderungen" Then
                TempRCO.RO_MON = CInt(NumericUpDown_ReCopy.Value)
                TempRCO.RO_MOT = 0
            ElseIf ComboBox_ReCopy.Text = "Minuten" Then
                TempRCO.RO_MOT = CInt(NumericUpDown_ReCopy.Value)
                TempRCO.RO_MON = 0
            End If
        Else
            TempRCO.RO_MON = 0
            TempRCO.RO_MOT = 0
        End If

        TempRCO.CancelJob = CheckBox_CancelJob.Checked
        TempRCO.CancelDate = DateTimePicker_CancelJob.Value

        'Bereich Optionen
        'Wiederholungen bei Fehler
        TempRCO.RO_R = NumericUpDown_Tries.Value - 1
        'Wartezeit nach Fehler
        TempRCO.RO_W = NumericUpDown_WaitTime.Value
        'Auf SHare-Namen warten
        TempRCO.RO_TBD = CheckBox_WaitForShares.Checked
        'Namen speichern und weiter
        TempRCO.RO_ZB = CheckBox_RestartMode.Checked
        'Bandbreite Reduzieren
        If CheckBox_ReduceBandwith.Checked Then
            ' Inverse of the display formula in Set_Values; the counter is converted to Double
            ' before dividing.
            TempRCO.RO_IPG = 64 / CDbl(NumericUpDown_BandWith.Value)
        Else
            TempRCO.RO_IPG = 0
        End If

        'Dateiauswahl
        TempRCO.FileMask = TextBox_FileMask.Text
        TempRCO.RO_XF = TextBox_DoNotCopy.Text

        'Unterverzeichnisse
        TempRCO.RO_S = RadioButton_CopyAllSubDirs.Checked
        TempRCO.RO_LEV = RadioButton_CopySubDirsLevel.Checked
        ' Adds back the 1 that Set_Values subtracted for display.
        TempRCO.SubDirsLevel = NumericUpDown_SubDirsLevel.Value + 1
        TempRCO.RO_E = CheckBox_CopyEmptySubDirs.Checked
        TempRCO.RO_XD = TextBox_SubDirsNotCopy.Text


        ' Both strings are built in the fixed order R, A, S, H, E, C, regardless of the order in
        ' the loaded strings.
        Dim TempIA As String = String.Empty 'Include Attributes
        Dim TempIX As String = String.Empty 'Exclude Attributes

        Select Case CheckBox_ReadOnly.CheckState
            ' Indeterminate adds the letter to neither set, meaning the attribute is not filtered.
            Case Windows.Forms.CheckState.Indeterminate
            Case Windows.Forms.CheckState.Checked
                TempIA += "R"
            Case Windows.Forms.CheckState.Unchecked
                TempIX += "R"
        End Select


        Select Case CheckBox_Archiv.CheckState
            Case Windows.Forms.CheckState.Indeterminate
            Case Windows.Forms.CheckState.Checked
                TempIA += "A"
            Case Windows.Forms.CheckState.Unchecked
                TempIX += "A"
        End Select

        Select Case CheckBox_System.CheckState
            Case Windows.Forms.CheckState.Indeterminate
            Case Windows.Forms.CheckState.Checked
                TempIA += "S"
            Case Windows.Forms.CheckState.Unchecked
                TempIX += "S"
        End Select
        Select Case CheckBox_Hidden.CheckState
            Case Windows.Forms.CheckState.Indeterminate
            Case Windows.Forms.CheckState.Checked
                TempIA += "H"
            Case Windows.Forms.CheckState.Unchecked
                TempIX += "H"
        End Select
        Select Case CheckBox_Encrypted.CheckState
            Case Windows.Forms.CheckState.Indeterminate
            Case Windows.Forms.CheckState.Checked
                TempIA += "E"
            Case Windows.Forms.CheckState.Unchecked
                TempIX += "E"
        End Select
        Select Case CheckBox_Compressed.CheckState
            Case Windows.Forms.CheckState.Indeterminate
            Case Windows.Forms.CheckState.Checked
                TempIA += "C"
            Case Windows.Forms.CheckState.Unchecked
                TempIX += "C"
        End Select

        TempRCO.RO_IA = TempIA
        TempRCO.RO_XA = TempIX


        'min/max Size
        If CheckBox_MinSize.Checked Then
            ' The counter value is stored as is together with the combo text as unit, so a byte
            ' value converted for display by Set_Values comes back in the larger unit rather than
            ' in bytes.
            TempRCO.RO_MIN = CLng(NumericUpDown_MinSize.Value)
            TempRCO.MinUnit = ComboBox_MinSize.Text
        Else
            TempRCO.RO_MIN = 0
            ' A disabled filter is stored as 0 with unit Bytes, which Set_Values reads as "off".
            TempRCO.MinUnit = "Bytes"
        End If

        If CheckBox_MaxSize.Checked Then
            TempRCO.RO_MAX = CLng(NumericUpDown_MaxSize.Value)
            TempRCO.MaxUnit = ComboBox_MaxSize.Text
        Else
            TempRCO.RO_MAX = 0
            TempRCO.MaxUnit = "Bytes"
        End If

        'min/max age
        If CheckBox_OlderThan.Checked Then
            ' Builds the eight-digit year-month-day string that Set_Values parses, padding month
            ' and day to two digits.
            TempRCO.RO_MINAGE = DateTimePicker_OlderThan.Value.Year.ToString + Format(DateTimePicker_OlderThan.Value.Month, "00") + Format(DateTimePicker_OlderThan.Value.Day, "00")
        Else
            TempRCO.RO_MINAGE = String.Empty
        End If
        If CheckBox_YoungerThan.Checked Then
            TempRCO.RO_MAXAGE = DateTimePicker_YoungerThan.Value.Year.ToString + Format(DateTimePicker_YoungerThan.Value.Month, "00") + Format(DateTimePicker_YoungerThan.Value.Day, "00")
        Else
            TempRCO.RO_MAXAGE = String.Empty
        End If

        ' Rebuilt in the fixed order D, A, T, S, O, U; an empty string results when no box is
        ' checked.
        Dim TempCopies As String = String.Empty
        If CheckBox_CopyContent.Checked Then TempCopies += "D"
        If CheckBox_CopyAttribs.Checked Then TempCopies += "A"
        If CheckBox_CopyFileTimestamp.Checked Then TempCopies += "T"
        If CheckBox_CopyACL.Checked Then TempCopies += "S"
        If CheckBox_CopyOwner.Checked Then TempCopies += "O"
        If CheckBox_CopyAccounting.Checked Then TempCopies += "U"
        TempRCO.RO_COPY = TempCopies
        TempRCO.RO_DCOPY_T = CheckBox_CopyDirTimeStamp.Checked

        TempRCO.RO_FAT = CheckBox_DOSFileNames.Checked

        'Neue Attribute festlegen
        Dim TempAP As String = String.Empty 'Set Attributes
        Dim TempAM As String = String.Empty 'Delete Attributes

        ' Same three-state mapping as the attribute filters, into the set (TempAP) and remove
        ' (TempAM) strings.
        Select Case CheckBox_SetReadOnly.CheckState
            Case Windows.Forms.CheckState.Indeterminate
            Case Windows.Forms.CheckState.Checked
                TempAP += "R"
            Case Windows.Forms.CheckState.Unchecked
                TempAM += "R"
        End Select

        Select Case CheckBox_SetArchiv.CheckState
            Case Windows.Forms.CheckState.Indeterminate
            Case Windows.Forms.CheckState.Checked
                TempAP += "A"
            Case Windows.Forms.CheckState.Unchecked
                TempAM += "A"
        End Select

        Select Case CheckBox_SetSystem.CheckState
            Case Windows.Forms.CheckState.Indeterminate
            Case Windows.Forms.CheckState.Checked
                TempAP += "S"
            Case Windows.Forms.CheckState.Unchecked
                TempAM += "S"
        End Select
        Select Case CheckBox_SetHidden.CheckState
            Case Windows.Forms.CheckState.Indeterminate
            Case Windows.Forms.CheckState.Checked
                TempAP += "H"
            Case Windows.Forms.CheckState.Unchecked
                TempAM += "H"
        End Select
        Select Case CheckBox_SetEncrypted.CheckState
            Case Windows.Forms.CheckState.Indeterminate
            Case Windows.Forms.CheckState.Checked
                TempAP += "E"
            Case Windows.Forms.CheckState.Unchecked
                TempAM += "E"
        End Select
        Select Case CheckBox_SetCompressed.CheckState
            Case Windows.Forms.CheckState.Indeterminate
            Case Windows.Forms.CheckState.Checked
                TempAP += "C"
            Case Windows.Forms.CheckState.Unchecked
                TempAM += "C"
        End Select
        TempRCO.RO_A_Plus = TempAP
        TempRCO.RO_A_Minus = TempAM

        'Protokoll
        If CheckBox_OutputToLOGFile.Checked Then
            ' The log path is taken from the link label text when logging is on, and cleared when
            ' it is off.
            TempRCO.RO_LOG = LinkLabel_LOGFile.Text
        Else
            TempRCO.RO_LOG = String.Empty
        End If
        TempRCO.LOG_Append = CheckBox_AppendLOGFile.Checked
        TempRCO.ConsOut = CheckBox_OutputConsole.Checked
        ' Exact text comparison; any other combo entry stores False.
        TempRCO.UNICODE = ComboBox_Charset.Text = "UNICODE"

        'Job
        TempRCO.RO_X = CheckBox_ExtraFiles.Checked
        TempRCO.RO_V = CheckBox_OmittedFiles.Checked
        ' Negated because the stored flags suppress output while the checkboxes enable it.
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

    'Ausgelöst wenn SourceText/DestText/CMD.Text geändert wird
    Private Sub TextBox_CMD_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_CMD.TextChanged
        ' Case-insensitive check that the text mentions the robocopy command at all; the three
        ' buttons additionally need a configured robocopy path in the settings.
        If TextBox_CMD.Text.ToUpper().Contains("ROBOCOPY") Then
            'Buttons freischalten und Schrift einfärben wenn ein gültiger CMD-Befehl und gültige Pfade gegeben sind
            Button_Analyze.Enabled = My.Settings.ROBOCOPYPath <> String.Empty
            Button_CMDRun.Enabled = My.Settings.ROBOCOPYPath <> String.Empty
            Button_CMDSimulate.Enabled = My.Settings.ROBOCOPYPath <> String.Empty
            ' Light grey means source and destination are both filled; orange red flags a missing
            ' path or a missing robocopy command.
            If TextBox_Source.Text <> String.Empty And TextBox_Destination.Text <> String.Empty Then
                TextBox_CMD.ForeColor = Color.LightGray
            Else
                TextBox_CMD.ForeColor = Color.OrangeRed
            End If
        Else
            'Buttons sperren und Schrift einfärben wenn kein robocopy command gesetzt ist
            Button_Analyze.Enabled = False
            Button_CMDRun.Enabled = False
            Button_CMDSimulate.Enabled = False
            TextBox_CMD.ForeColor = Color.OrangeRed

        End If
        ' Only a focused box means the user is typing; switching the template to the custom entry
        ' raises SelectedIndexChanged, which then skips loading and only updates the save button.
        If TextBox_CMD.Focused Then
            'Wenn Focus auf TextBox_CMD, dann Template auf benutzerdefiniert setzen
            ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString("[Benutzerdefiniert]")
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Asks for a name (pre-filled from JobTemplates.NewTemplateName), creates a template holding
    ''' the current TempRCO, saves it, adds it to the list and selects it. An empty name, which is
    ''' also what InputBox returns on cancel, does nothing; errors from creating or saving are shown
    ''' in a message box.
    ''' </summary>
    Private Sub Button_SaveAsTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_SaveAsTemplate.Click
        Dim NewTemplateName As String = String.Empty
        Dim NewTemplate As JobTemplate = Nothing

        NewTemplateName = InputBox("Name der neuen Jobvorlage:", "Jobvorlage erstellen", JobTemplates.NewTemplateName)
        Try
            If NewTemplateName <> String.Empty Then
                NewTemplate = JobTemplates.CreateTemplate(NewTemplateName)
                NewTemplate.RCO = TempRCO
                NewTemplate.Save("")
                ComboBox_Templates.Items.Add(NewTemplate.Name)
                ' Selecting the new entry raises SelectedIndexChanged, which reloads the
                ' template's options into the form and rebuilds the command text.
                ComboBox_Templates.SelectedIndex = ComboBox_Templates.FindString(NewTemplate.Name)
                ' Disabled after saving; ComboBox_Templates_SelectedIndexChanged enables it again
                ' only for the custom entry.
                Button_SaveAsTemplate.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen template into the controls and rebuilds the command text; the custom entry
    ''' loads nothing so the user's edits stay. The save button is enabled only for the custom entry
    ''' and only when a robocopy path is configured.
    ''' </summary>
    Private Sub ComboBox_Templates_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Templates.SelectedIndexChanged
        If ComboBox_Templates.Text <> "[Benutzerdefiniert]" Then
            Dim SelectedTemplate As JobTemplate = JobTemplates.GetTemplate(ComboBox_Templates.Text)
            Set_Values(SelectedTemplate.RCO)
            Refresh_CMD()
        End If
        ' Uses And, so both conditions are always evaluated.
        Button_SaveAsTemplate.Enabled = ComboBox_Templates.Text = "[Benutzerdefiniert]" And My.Settings.ROBOCOPYPath <> String.Empty
    End Sub

    ''' <summary>
    ''' Runs the current command in a new console with robocopy's /L switch added, which lists what
    ''' would be done without copying; CMD.EXE /K keeps the window open after the command ends.
    ''' </summary>
    Private Sub Button_CMDSimulate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_CMDSimulate.Click
        Dim CMDString As String
        CMDString = "CMD.EXE /K " & TextBox_CMD.Text
        CMDString &= " /L"

        Try
            ' Wait is False, so the form continues immediately while the console runs.
            Shell(CMDString, AppWinStyle.NormalFocus, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fehler beim Aufrufen des Konsolenfensters")
        End Try
    End Sub

    ''' <summary>
    ''' Parses the command text into a fresh options object preloaded with standard values, shows
    ''' what was recognised and, on Yes, applies source, destination and options to the form. If
    ''' parsing returns False nothing is shown.
    ''' </summary>
    Private Sub Button_Analyze_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Analyze.Click
        Dim analyzedRCO As New ROBOCOPY_Options
        Dim Answer As MsgBoxResult
        analyzedRCO.Set_StandardValues()
        If analyzedRCO.Set_ValuesFromString(TextBox_CMD.Text) Then
            Answer = MsgBox("Befehl wurde erfolgreich analysiert: " & NewLine(2) & _
                                  "Befehl:" & vbTab & vbTab & analyzedRCO.Befehl & NewLine(1) & _
                                  "Quellverzeichnis: " & vbTab & analyzedRCO.SourceDirectory & NewLine(1) & _
                                  "Zielverzeichnis:" & vbTab & analyzedRCO.DestinationDirectory & NewLine(1) & _
                                  "Optionen:" & vbTab & vbTab & analyzedRCO.OptionString & NewLine(1) & _
                                  "Dateimaske:" & vbTab & analyzedRCO.FileMask & NewLine(2) & _
                                  "Sollen diese Optionen jetzt angewendet werden ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Optionen setzen ?")
            If Answer = MsgBoxResult.Yes Then
                ' Raised before the path boxes change so their events already see the flag;
                ' Set_Values lowers it again when it finishes.
                SetValuesIsActive = True
                TextBox_Source.Text = analyzedRCO.SourceDirectory
                TextBox_Destination.Text = analyzedRCO.DestinationDirectory
                Set_Values(analyzedRCO)
            End If
        End If
    End Sub

End Class
