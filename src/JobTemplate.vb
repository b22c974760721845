' Holds one named set of ROBOCOPY options in RCO, lists its name in the main form's template combo
' box and stores it as a .RCT file in a folder named after the product inside My Documents. Save
' has ROBOCOPY itself write the options as a job file, appends the program's own "::" lines, and
' then copies the result to .RCT. OpenTemplate reads such a file, or a job file, back line by line
' into RCO. Setting Name renames an existing file, and Delete removes both the combo box entry and
' the file. AppendInfo is shared so that job files can carry the same extra lines.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.SearchOption
Imports Microsoft.VisualBasic.FileIO.UIOption
Imports Microsoft.VisualBasic.FileIO.RecycleOption
Imports Microsoft.VisualBasic.FileIO.UICancelOption

Friend Class JobTemplate

#Region "Private Attributes"

    Private N As String = String.Empty
    Private IsChanged As Boolean = True

#End Region

#Region "Constructor"

    ''' <summary>
    ''' The option set that Save turns into a command line and that OpenTemplate fills in. Both
    ''' constructors first reset it to standard values.
    ''' </summary>
    Friend RCO As ROBOCOPY_Options

    ''' <summary>
    ''' Passing through the Name setter means a stored file under the previous name would be
    ''' renamed. The name is then added to the combo box, where Delete later finds it by exact text.
    ''' </summary>
    Friend Sub New(ByVal TemplateName As String)
        Name = TemplateName
        RCO.Set_StandardValues()
        Form_Main.ComboBox_JobTemplate.Items.Add(Name)
    End Sub

    ''' <summary>
    ''' A nameless template that is listed nowhere, for reading the options of a job file.
    ''' </summary>
    Friend Sub New()
        RCO.Set_StandardValues()
    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' TemplatePath is built before N is cleared. After that, Name no longer gives the file name.
    ''' </summary>
    Friend Sub Delete()
        ' The combo box entry is found by its exact text, so this must happen while Name still
        ' holds the template's name.
        Form_Main.ComboBox_JobTemplate.Items.RemoveAt(Form_Main.ComboBox_JobTemplate.FindStringExact(Name))
        Dim TemplatePath As String = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments & IO.Path.DirectorySeparatorChar & Application.ProductName, Name)
        N = Nothing
        RCO = Nothing
        IsChanged = False
        Try
            If My.Computer.FileSystem.FileExists(TemplatePath & ".RCT") Then
                My.Computer.FileSystem.DeleteFile(TemplatePath & ".RCT")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fehler beim Löschen der Jobvorlagendatei")
        End Try
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' The setter reads Name before N changes, so it builds the path of the file under the old name
    ''' and renames that file to the new one. Only after that is the new name stored. A failed
    ''' rename is reported and the name still changes.
    ''' </summary>
    Friend Property Name As String
        Set(ByVal value As String)
            Try
                Dim TemplatePath As String = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments & IO.Path.DirectorySeparatorChar & Application.ProductName, Name)
                If My.Computer.FileSystem.FileExists(TemplatePath & ".RCT") Then
                    My.Computer.FileSystem.RenameFile(TemplatePath & ".RCT", value & ".RCT")
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fehler beim Umbenennen der Vorlagendatei")
            End Try
            N = value
        End Set
        Get
            Return N
        End Get
    End Property

    ''' <summary>
    ''' With no file name given, the template's default path is used. The name is given without an
    ''' extension because ROBOCOPY adds .RCJ itself when saving.
    ''' </summary>
    Friend Sub Save(Optional ByVal Filename As String = "")
        If Filename = String.Empty Then
            Filename = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments & IO.Path.DirectorySeparatorChar & Application.ProductName, Name)
        End If
        If Filename.EndsWith(".RCT") Then
            ' A .RCT name is cut back to its base name, because the ROBOCOPY output below is
            ' expected at base name plus ".RCJ".
            Filename = Filename.Replace(".RCT", "")
        End If

        Try
            Dim CommandLine As String

            ' /SAVE makes ROBOCOPY write the options to a job file and /QUIT stops it from copying
            ' anything. /NOSD and /NODD keep source and destination folders out of the saved file.
            ' Surrounding quotes are trimmed from the name before it is quoted once.
            CommandLine = Me.Get_CommandString & " /NOSD /NODD /QUIT /SAVE:""" & Filename.Trim(""""c) & """"
            ' The call waits, with the window hidden, for up to 30000 ms, so the .RCJ file can be
            ' checked right afterwards.
            Shell(CommandLine, AppWinStyle.Hide, True, 30000)
            If My.Computer.FileSystem.FileExists(Filename & ".RCJ") Then
                AppendInfo(Filename & ".RCJ", Me.RCO)

                ' The .RCT copy overwrites an older template. The .RCJ file is deleted only once
                ' the copy is found, so a failed copy still leaves the ROBOCOPY output on disk.
                My.Computer.FileSystem.CopyFile(Filename & ".RCJ", Filename & ".RCT", True)
                If My.Computer.FileSystem.FileExists(Filename & ".RCT") Then
                    My.Computer.FileSystem.DeleteFile(Filename & ".RCJ")
                Else
                    MsgBox("Die Jobvorlage konnte nicht nach *.RCT kopiert werden.", MsgBoxStyle.Exclamation, "Fehler beim Speichern der Jobvorlage")
                End If
            Else
                MsgBox("Die Jobvorlage konnte nicht gespeichert werden.", MsgBoxStyle.Exclamation, "Fehler beim Speichern der Jobvorlage")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fehler beim Speichern der Jobvorlage")
        End Try
    End Sub

    ''' <summary>
    ''' Appends the program's own "::" lines to a file that ROBOCOPY /SAVE wrote. Templates and
    ''' jobs share them.
    ''' </summary>
    Friend Shared Sub AppendInfo(ByVal FileName As String, ByVal RCO As ROBOCOPY_Options)
        Dim Info As String = String.Empty
        ' Each line starts with "::", which ROBOCOPY treats as a comment. A file with these lines
        ' can therefore still be handed to ROBOCOPY, and OpenTemplate picks them up in its comment
        ' branch.
        Info = "::" & NewLine(1) & _
               ":: Zus. " & Application.ProductName & "-Informationen (erzeugt durch Version " & Application.ProductVersion & ")" & NewLine(1) & _
               ":: (Die nachstehenden Informationen sind auskommentiert," & NewLine(1) & _
               ":: damit die Jobdatei ROBOCOPY uebergeben werden kann." & NewLine(1) & _
               ":: Sie werden aber durch " & Application.ProductName & " ausgewertet !)" & NewLine(1) & _
               "::" & NewLine(1)
        ' The third argument appends, so the text goes after what ROBOCOPY wrote instead of
        ' replacing it.
        My.Computer.FileSystem.WriteAllText(FileName, Info, True)

        ' The cancel lines are written only for endless jobs with cancelling switched on.
        ' OpenTemplate reads them back as "CancelJob" and "CancelDate:" followed by the date in
        ' this culture's ToString format, which Date.Parse expects.
        If (RCO.Endless = True) And (RCO.CancelJob = True) Then
            Info = "::" & vbTab & "CancelJob" & vbTab & vbTab & vbTab & ":: definiert einen Abbruch des Kopierjobs bei CancelDate" & NewLine(1) & _
                   "::" & vbTab & "CancelDate:" & RCO.CancelDate.ToString & vbTab & ":: definiert den Zeitpunkt fuer den Jobabbruch" & NewLine(1)
            My.Computer.FileSystem.WriteAllText(FileName, Info, True)

        End If
    End Sub

    ''' <summary>
    ''' Starts from the current RCO and changes only the options the file names. A read error is
    ''' reported in a message box and leaves whatever options were already set.
    ''' </summary>
    Friend Sub OpenTemplate(ByVal FileName As String)
        If FileName <> String.Empty Then
            Dim SR As StreamReader = Nothing
            Try
                SR = New StreamReader(FileName)
                ' Subdirectories and ETA are on by default but written only when set, so a file
                ' that lacks them must switch them off.
                Me.RCO.RO_S = False
                Me.RCO.RO_E = False
                Me.RCO.RO_ETA = False
                Dim Line As String = String.Empty
                While SR.EndOfStream = False
                    Line = SR.ReadLine()
                    ' Blank lines also go into this branch and match neither keyword, so they are
                    ' skipped.
                    If (Line = String.Empty) Or Line.StartsWith("::") Then
                        Dim I1 As Integer = 0
                        ' Leading colons and spaces are stripped, and any later "::" marks a
                        ' trailing remark. For "::<tab>CancelJob<tab><tab><tab>:: definiert..."
                        ' the trimmed text begins "CancelJob" plus three tabs, so IndexOf gives 12
                        ' and only "CancelJob" remains.
                        Line = Line.TrimStart(":"c).Trim
                        I1 = Line.IndexOf("::")
                        If I1 > 0 Then
                            Line = Line.Substring(0, I1).TrimEnd()
                        Else
                            Line = Line.TrimEnd()
                        End If
                        If Line.StartsWith("CancelJob") Then
                            Me.RCO.CancelJob = True
                        End If
                        If Line.StartsWith("CancelDate:") Then
                            ' "CancelDate:" is 11 characters long, so Substring(11) leaves only
                            ' the date text.
                            Me.RCO.CancelDate = Date.Parse(Line.Substring(11))
                        End If
                    Else
                        Dim I1 As Integer = 0
                        ' Option lines go through the same trimming. " /MON:5 :: remark" becomes
                        ' "/MON:5" (the "::" is at index 7), and the leading slash is then
                        ' removed, giving "MON:5".
                        Line = Line.TrimStart
                        I1 = Line.IndexOf("::")
                        If I1 > 0 Then
                            Line = Line.Substring(0, I1).TrimEnd()
                        Else
                            Line = Line.TrimEnd()
                        End If
                        Line = Line.TrimStart("/"c)
                        ' After /IF, ROBOCOPY job files list one file mask per line. Lines without
                        ' "::" are collected until the first line that has one.
                        If Line = "IF" Then
                            Me.RCO.FileMask = String.Empty
                            While SR.EndOfStream = False
                                Line = SR.ReadLine
                                If Line.Contains("::") Then
                                    Dim I As Integer = 0
                                    Line = Line.TrimStart
                                    I = Line.IndexOf("::")
                                    If I > 0 Then
                                        Line = Line.Substring(0, I).TrimEnd()
                                    Else
                                        Line = Line.TrimEnd()
                                    End If
                                    ' The line that ends the mask list is trimmed like any option
                                    ' line and goes on through the checks below in this same pass,
                                    ' so its switch is not lost. IF is tested first, so every
                                    ' later check still sees it.
                                    Line = Line.TrimStart("/"c)
                                    Exit While
                                Else
                                    ' Masks are joined with single spaces. Lines "*.doc" and
                                    ' "*.txt" give the FileMask "*.doc *.txt" after the final
                                    ' Trim.
                                    Me.RCO.FileMask &= Line.Trim() & " "
                                End If
                            End While
                            Me.RCO.FileMask = Me.RCO.FileMask.Trim
                        End If
                        If Line.Trim = "S" Then
                            Me.RCO.RO_S = True
                        End If
                        ' E includes subdirectories, so S is set along with it. MIR below sets
                        ' both S and E in the same way.
                        If Line.Trim = "E" Then
                            Me.RCO.RO_E = True
                            Me.RCO.RO_S = True
                        End If
                        If Line.StartsWith("LEV:") Then
                            Me.RCO.RO_LEV = True
                            ' The level count is kept as the text after "LEV:".
                            Me.RCO.SubDirsLevel = Line.Substring(4)
                        End If
                        ' A job file also names its folders.
                        If Line.StartsWith("SD:") Then
                            Me.RCO.SourceDirectory = Line.Substring(3)
                        End If
                        If Line.StartsWith("DD:") Then
                            Me.RCO.DestinationDirectory = Line.Substring(3)
                        End If
                        If Line.Trim = "ZB" Then
                            Me.RCO.RO_ZB = True
                        End If
                        If Line.Trim = "EFSRAW" Then
                            Me.RCO.RO_EFSRAW = True
                        End If
                        If Line.StartsWith("COPY:") Then
                            ' The copy flags are kept as the text after "COPY:", such as "DAT"
                            ' from "COPY:DAT". NOCOPY below clears them again.
                            Me.RCO.RO_COPY = Line.Trim.Substring(5)
                        End If
                        If Line.Trim = "NOCOPY" Then
                            Me.RCO.RO_COPY = String.Empty
                        End If
                        If Line.Trim = "DCOPY:T" Then
                            Me.RCO.RO_DCOPY_T = True
                        End If
                        If Line.Trim = "MIR" Then
                            Me.RCO.RO_MIR = True
                            Me.RCO.RO_S = True
                            Me.RCO.RO_E = True
                        End If
                        If Line.Trim = "MOVE" Then
                            Me.RCO.RO_MOVE = True
                        End If
                        If Line.StartsWith("A+:") Then
                            Me.RCO.RO_A_Plus = Line.Trim.Substring(3)
                        End If
                        If Line.StartsWith("A-:") Then
                            Me.RCO.RO_A_Minus = Line.Trim.Substring(3)
                        End If
                        If Line.Trim = "FAT" Then
                            Me.RCO.RO_FAT = True
                        End If
                        If Line.StartsWith("MON:") Then
                            ' Monitoring by change count (MON) or by minutes (MOT) marks the job
                            ' as endless. That matches the condition under which AppendInfo wrote
                            ' the cancel lines.
                            Me.RCO.Endless = True
                            Me.RCO.RO_MON = Line.Trim.Substring(4)
                        End If
                        If Line.StartsWith("MOT:") Then
                            Me.RCO.Endless = True
                            Me.RCO.RO_MOT = Line.Trim.Substring(4)
                        End If
                        If Line.StartsWith("IPG:") Then
                            Me.RCO.RO_IPG = Line.Trim.Substring(4)
                        End If
                        If Line.StartsWith("IA:") Then
                            Me.RCO.RO_IA = Line.Trim.Substring(3)
                        End If
                        If Line.StartsWith("XA:") Then
                            Me.RCO.RO_XA = Line.Trim.Substring(3)
                        End If
                        ' Excluded files are collected in the same way as the /IF masks. The line
                        ' that ends this list is only matched by the checks that come after this
                        ' one.
                        If Line = "XF" Then
                            Me.RCO.RO_XF = String.Empty
                            While SR.EndOfStream = False
                                Line = SR.ReadLine
                                If Line.Contains("::") Then
                                    Dim I As Integer = 0
                                    Line = Line.TrimStart
                                    I = Line.IndexOf("::")
                                    If I > 0 Then
                                        Line = Line.Substring(0, I).TrimEnd()
                                    Else
                                        Line = Line.TrimEnd()
                                    End If
                                    Line = Line.TrimStart("/"c)
                                    Exit While
                                Else
                                    Me.RCO.RO_XF &= Line.Trim() & " "
                                End If
                            End While
                            Me.RCO.RO_XF = Me.RCO.RO_XF.Trim
                        End If
                        ' Excluded folders are collected in the same way. The line that ends this
                        ' list can only match the checks from MAX: onward.
                        If Line = "XD" Then
                            Me.RCO.RO_XD = String.Empty
                            While SR.EndOfStream = False
                                Line = SR.ReadLine
                                If Line.Contains("::") Then
                                    Dim I As Integer = 0
                                    Line = Line.TrimStart
                                    I = Line.IndexOf("::")
                                    If I > 0 Then
                                        Line = Line.Substring(0, I).TrimEnd()
                                    Else
                                        Line = Line.TrimEnd()
                                    End If
                                    Line = Line.TrimStart("/"c)
                                    Exit While
                                Else
                                    Me.RCO.RO_XD &= Line.Trim() & " "
                                End If
                            End While
                            Me.RCO.RO_XD = Me.RCO.RO_XD.Trim
                        End If
                        If Line.StartsWith("MAX:") Then
                            Me.RCO.RO_MAX = Line.Trim.Substring(4)
                            ' The file stores sizes in bytes, so the unit is reset to "Bytes"
                            ' whatever unit was chosen before.
                            Me.RCO.MaxUnit = "Bytes"
                        End If
                        If Line.StartsWith("MIN:") Then
                            Me.RCO.RO_MIN = Line.Trim.Substring(4)
                            Me.RCO.MinUnit = "Bytes"
                        End If
                        If Line.StartsWith("MAXAGE:") Then
                            Me.RCO.RO_MAXAGE = Line.Trim.Substring(7)
                        End If
                        If Line.StartsWith("MINAGE:") Then
                            Me.RCO.RO_MINAGE = Line.Trim.Substring(7)
                        End If
                        If Line.Trim = "XJ" Then
                            Me.RCO.RO_XJ = True
                        End If
                        If Line.StartsWith("R:") Then
                            Me.RCO.RO_R = Line.Trim.Substring(2)
                        End If
                        If Line.StartsWith("W:") Then
                            Me.RCO.RO_W = Line.Trim.Substring(2)
                        End If
                        If Line.Trim = "TBD" Then
                            Me.RCO.RO_TBD = True
                        End If
                        If Line.Trim = "X" Then
                            Me.RCO.RO_X = True
                        End If
                        If Line.Trim = "V" Then
                            Me.RCO.RO_V = True
                        End If
                        If Line.Trim = "TS" Then
                            Me.RCO.RO_TS = True
                        End If
                        If Line.Trim = "FP" Then
                            Me.RCO.RO_FP = True
                        End If
                        If Line.Trim = "BYTES" Then
                            Me.RCO.RO_BYTES = True
                        End If
                        If Line.Trim = "NS" Then
                            Me.RCO.RO_NS = True
                        End If
                        If Line.Trim = "NC" Then
                            Me.RCO.RO_NC = True
                        End If
                        If Line.Trim = "NFL" Then
                            Me.RCO.RO_NFL = True
                        End If
                        If Line.Trim = "NDL" Then
                            Me.RCO.RO_NDL = True
                        End If
                        If Line.Trim = "NP" Then
                            Me.RCO.RO_NP = True
                        End If
                        If Line.Trim = "ETA" Then
                            Me.RCO.RO_ETA = True
                        End If
                        If Line.StartsWith("LOG:") Then
                            Me.RCO.RO_LOG = Line.Trim.Substring(4)
                        End If
                        ' "LOG+:" does not start with "LOG:", so exactly one of these two checks
                        ' matches. Each log form sets the path, and the "+" and UNI forms also set
                        ' appending and Unicode.
                        If Line.StartsWith("LOG+:") Then
                            Me.RCO.RO_LOG = Line.Trim.Substring(5)
                            Me.RCO.LOG_Append = True
                        End If
                        If Line.StartsWith("UNILOG:") Then
                            Me.RCO.RO_LOG = Line.Trim.Substring(7)
                            Me.RCO.UNICODE = True
                        End If
                        If Line.StartsWith("UNILOG+:") Then
                            Me.RCO.RO_LOG = Line.Trim.Substring(8)
                            Me.RCO.LOG_Append = True
                            Me.RCO.UNICODE = True
                        End If
                        If Line.Trim = "TEE" Then
                            Me.RCO.ConsOut = True
                        End If
                        If Line.Trim = "NJH" Then
                            Me.RCO.RO_NJH = True
                        End If
                        If Line.Trim = "NJS" Then
                            Me.RCO.RO_NJS = True
                        End If
                        If Line.Trim = "UNICODE" Then
                            Me.RCO.UNICODE = True
                        End If

                    End If
                End While
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information, "Fehler beim Lesen der Jobvorlagen-Datei !")
            Finally
                ' Runs on success and on error alike, so the file is always released, even after
                ' the message box.
                If SR IsNot Nothing Then SR.Close()
            End Try
        Else
            MsgBox("Es wurde kein Dateiname angegeben. Aus diesem Grund kann keine Jobvorlage geladen werden.", MsgBoxStyle.Exclamation, "Fehler beim Öffnen der Jobvorlagen-Datei")
        End If
    End Sub

    ''' <summary>
    ''' Save uses the default, which puts the configured ROBOCOPY path in front of the options.
    ''' Options are always built with the argument False.
    ''' </summary>
    Friend ReadOnly Property Get_CommandString(Optional ByVal WithROBOCOPY As Boolean = True) As String
        Get
            If WithROBOCOPY Then
                Return My.Settings.ROBOCOPYPath & " " & Me.RCO.Get_ROBOCOPYOptionsString(False)
            Else
                Return Me.RCO.Get_ROBOCOPYOptionsString(False)
            End If
        End Get
    End Property

#End Region

End Class
