''' <summary>
''' Umfasst alle Optionen für den ROBOCOPY-Befehl
''' </summary>
<Serializable()>
Friend Structure ROBOCOPY_Options
    ''' <summary>
    ''' Holds the program part of a parsed command, such as the executable name or path.
    ''' Set_ValuesFromString fills it, but Get_ROBOCOPYOptionsString never writes it out, so the
    ''' option string does not include it.
    ''' </summary>
    Public Befehl As String
    ''' <summary>
    ''' Holds everything from the first "/" of a parsed command onward. Set_ValuesFromString splits
    ''' this text into single options.
    ''' </summary>
    Public OptionString As String
    Public SourceDirectory As String
    Public DestinationDirectory As String
    Public RO_MOVE As Boolean
    Public RO_MIR As Boolean
    Public RO_XJ As Boolean
    Public RO_EFSRAW As Boolean
    ''' <summary>
    ''' Gates the output of /MON and /MOT: when false, RO_MON and RO_MOT are ignored whatever their
    ''' values. The parser sets it to true whenever it meets MON: or MOT:.
    ''' </summary>
    Public Endless As Boolean
    Public RO_MON As Integer
    Public RO_MOT As Integer
    Public CancelJob As Boolean
    Public CancelDate As Date
    ''' <summary>
    ''' The builder always writes /R, even when the value is 0, and writes /W only when this value
    ''' is above 0.
    ''' </summary>
    Public RO_R As Integer
    Public RO_W As Integer
    Public RO_TBD As Boolean
    Public RO_ZB As Boolean
    Public RO_IPG As Integer
    ''' <summary>
    ''' The values "*.*", "*" and the empty string all mean "no mask" and are left out of the option
    ''' string.
    ''' </summary>
    Public FileMask As String
    Public RO_XF As String
    Public RO_S As Boolean
    Public RO_E As Boolean
    Public RO_LEV As Boolean
    ''' <summary>
    ''' Used only when RO_LEV is true; otherwise the builder ignores it.
    ''' </summary>
    Public SubDirsLevel As Integer
    Public RO_XD As String
    Public RO_IA As String
    Public RO_XA As String
    ''' <summary>
    ''' The size is stored together with a unit from MinUnit ("Bytes", "KB", "MB", "GB", "TB"). The
    ''' builder converts it to bytes.
    ''' </summary>
    Public RO_MIN As Long
    Public MinUnit As String
    Public RO_MAX As Long
    Public MaxUnit As String
    Public RO_MINAGE As String
    Public RO_MAXAGE As String
    ''' <summary>
    ''' Three cases are kept apart: "DAT" writes nothing, the empty string writes /NOCOPY, and any
    ''' other text writes /COPY:text.
    ''' </summary>
    Public RO_COPY As String
    Public RO_DCOPY_T As Boolean
    Public RO_FAT As Boolean
    Public RO_A_Plus As String
    Public RO_A_Minus As String
    Public RO_LOG As String
    Public LOG_Append As Boolean
    ''' <summary>
    ''' Produces /TEE only together with a log file and a ROBOCOPY major version above 4. The parser
    ''' can set it to true but never to false.
    ''' </summary>
    Public ConsOut As Boolean
    ''' <summary>
    ''' Selects UNILOG instead of LOG for the log option and also writes /UNICODE.
    ''' </summary>
    Public [UNICODE] As Boolean
    Public RO_X As Boolean
    Public RO_V As Boolean
    Public RO_NDL As Boolean
    Public RO_BYTES As Boolean
    Public RO_NJH As Boolean
    Public RO_NJS As Boolean
    Public RO_NFL As Boolean
    Public RO_FP As Boolean
    Public RO_NS As Boolean
    Public RO_NC As Boolean
    Public RO_TS As Boolean
    Public RO_NP As Boolean
    Public RO_ETA As Boolean


    ''' <summary>
    ''' Optionen Um Standardwerte zuweisen
    ''' </summary>
    Friend Sub Set_StandardValues()
        ' Resets every field. With these defaults the builder returns " /E /R:0 /ETA": RO_S and
        ' RO_E give /E, "DAT" is left out, /R:0 is always written, /W is skipped because RO_R is
        ' 0, and RO_ETA is true.
        Me.Befehl = String.Empty
        Me.OptionString = String.Empty
        Me.SourceDirectory = String.Empty
        Me.DestinationDirectory = String.Empty
        Me.FileMask = String.Empty
        Me.RO_MOVE = False
        Me.RO_MIR = False
        Me.RO_XJ = False
        Me.RO_EFSRAW = False
        Me.Endless = False
        Me.RO_MON = 0
        Me.RO_MOT = 0
        Me.CancelJob = False
        Me.CancelDate = Now
        Me.RO_R = 0
        ' Keeps 30 as a ready value, although /W only appears once RO_R is raised above 0.
        Me.RO_W = 30
        Me.RO_TBD = False
        Me.RO_ZB = False
        Me.RO_IPG = 0
        Me.RO_XF = String.Empty
        Me.RO_S = True
        Me.RO_E = True
        Me.RO_LEV = False
        Me.SubDirsLevel = 1
        Me.RO_XD = String.Empty
        Me.RO_IA = String.Empty
        Me.RO_XA = String.Empty
        Me.RO_MIN = 0
        Me.MinUnit = "Bytes"
        Me.RO_MAX = 0
        Me.MaxUnit = "Bytes"
        Me.RO_MAXAGE = String.Empty
        Me.RO_MINAGE = String.Empty
        ' "DAT" is the value the builder leaves out, so the default adds no copy option.
        Me.RO_COPY = "DAT"
        Me.RO_DCOPY_T = False
        Me.RO_FAT = False
        Me.RO_A_Plus = String.Empty
        Me.RO_A_Minus = String.Empty
        Me.RO_LOG = String.Empty
        Me.LOG_Append = False
        Me.ConsOut = True
        Me.UNICODE = False
        Me.RO_X = False
        Me.RO_V = False
        Me.RO_NDL = False
        Me.RO_BYTES = False
        Me.RO_NJH = False
        Me.RO_NJS = False
        Me.RO_NFL = False
        Me.RO_FP = False
        Me.RO_NS = False
        Me.RO_NC = False
        Me.RO_TS = False
        Me.RO_NP = False
        Me.RO_ETA = True
    End Sub

    ''' <summary>
    ''' Optionsstring für den Befehl zusammenstellen
    ''' </summary>
    Friend Function Get_ROBOCOPYOptionsString(Optional ByVal Simulate As Boolean = False) As String
        ' Each option is added with a leading space. Because /R is always added, the result is
        ' never empty and always begins with a space.
        Dim RO_Options As String = String.Empty

        If Me.FileMask <> "*.*" And Me.FileMask <> "*" And Me.FileMask <> String.Empty Then
            RO_Options &= " " & Me.FileMask
        End If

        '----------## MIR / S-E-OPTION ##----------
        If Me.RO_MIR Then
            RO_Options &= " /MIR"
        Else
            If Me.RO_S Then
                If Me.RO_E Then
                    RO_Options &= " /E"
                Else
                    RO_Options &= " /S"
                End If
            End If
        End If

        '----------## EFSRAW ##----------
        If Me.RO_EFSRAW Then
            RO_Options &= " /EFSRAW"
        End If

        '----------## /LEV E subdir level ##----------
        If Me.RO_LEV Then
            ' Adds its own /E independently of the branch above. With RO_S and RO_E both set, /E
            ' therefore appears twice in the string.
            RO_Options &= " /E /LEV:" & Me.SubDirsLevel.ToString
        End If

        '----------## ZB ##----------
        If Me.RO_ZB Then
            RO_Options &= " /ZB"
        End If

        '----------## COPY-OPTION ##----------
        If Me.RO_COPY <> String.Empty And Me.RO_COPY <> "DAT" Then
            RO_Options &= " /COPY:" & Me.RO_COPY
        Else
            If Me.RO_COPY = String.Empty Then
                RO_Options &= " /NOCOPY"
            End If
        End If

        If Me.RO_DCOPY_T Then
            RO_Options &= " /DCOPY:T"
        End If

        '----------## MOVE ##----------
        If Me.RO_MOVE Then
            RO_Options &= " /MOVE"
        End If

        '----------## A+ A- ##----------
        If Me.RO_A_Plus <> String.Empty Then
            RO_Options &= " /A+:" & Me.RO_A_Plus
        End If
        If Me.RO_A_Minus <> String.Empty Then
            RO_Options &= " /A-:" & Me.RO_A_Minus
        End If

        '----------## FAT ##----------
        If Me.RO_FAT Then
            RO_Options &= " /FAT"
        End If

        '----------## MON / MOT (nur im Endlosmode sinnvoll) ##----------
        If Me.Endless Then
            ' The monitor values are written only when they are above 0, so Endless with both
            ' values at 0 adds nothing.
            If Me.RO_MON > 0 Then
                RO_Options &= " /MON:" & Me.RO_MON.ToString
            End If
            If Me.RO_MOT > 0 Then
                RO_Options &= " /MOT:" & Me.RO_MOT.ToString
            End If
        End If

        '----------## IPG ##----------
        If Me.RO_IPG > 0 Then
            RO_Options &= " /IPG:" & Me.RO_IPG.ToString
        End If

        '----------## IA ##----------
        If Me.RO_IA <> String.Empty Then
            RO_Options &= " /IA:" & Me.RO_IA
        End If

        '----------## XA ##----------
        If Me.RO_XA <> String.Empty Then
            RO_Options &= " /XA:" & Me.RO_XA
        End If

        '----------## XJ ##----------
        If Me.RO_XJ Then
            RO_Options &= " /XJ"
        End If

        '----------## XF ##----------
        If Me.RO_XF <> String.Empty Then
            RO_Options &= " /XF " & Me.RO_XF
        End If

        '----------## XD ##----------
        If Me.RO_XD <> String.Empty Then
            RO_Options &= " /XD " & Me.RO_XD
        End If

        '----------## MIN ##----------
        Dim MinValue As Long
        ' Converts to bytes through powers of 1024; the Double result of ^ is converted back to
        ' Long. Example: RO_MIN 5 with "MB" gives 5 * 1024^2 = 5242880, so " /MIN:5242880" is
        ' written. An unknown unit leaves the value at 0 and writes " /MIN:0". A product beyond
        ' the Long range throws an OverflowException.
        If Me.RO_MIN > 0 Then
            MinValue = 0
            Select Case Me.MinUnit
                Case "Bytes"
                    MinValue = Me.RO_MIN
                Case "KB"
                    MinValue = Me.RO_MIN * 1024 ^ 1
                Case "MB"
                    MinValue = Me.RO_MIN * 1024 ^ 2
                Case "GB"
                    MinValue = Me.RO_MIN * 1024 ^ 3
                Case "TB"
                    MinValue = Me.RO_MIN * 1024 ^ 4
            End Select
            RO_Options &= " /MIN:" & MinValue.ToString
        End If

        '----------## MAX ##----------
        Dim MaxValue As Long
        ' Works the same way as the MIN block. Example: RO_MAX 2 with "GB" gives 2147483648. The
        ' parser later reads this value back as Bytes, so the original unit is not restored.
        If Me.RO_MAX > 0 Then
            MaxValue = 0
            Select Case Me.MaxUnit
                Case "Bytes"
                    MaxValue = Me.RO_MAX
                Case "KB"
                    MaxValue = Me.RO_MAX * 1024 ^ 1
                Case "MB"
                    MaxValue = Me.RO_MAX * 1024 ^ 2
                Case "GB"
                    MaxValue = Me.RO_MAX * 1024 ^ 3
                Case "TB"
                    MaxValue = Me.RO_MAX * 1024 ^ 4
            End Select
            RO_Options &= " /MAX:" & MaxValue.ToString
        End If

        '----------## MINAGE ##----------
        If Me.RO_MINAGE <> String.Empty Then
            ' The age text is passed through unchanged and not checked.
            RO_Options &= " /MINAGE:" & Me.RO_MINAGE
        End If

        '----------## MAXAGE ##----------
        If Me.RO_MAXAGE <> String.Empty Then
            RO_Options &= " /MAXAGE:" & Me.RO_MAXAGE
        End If

        '----------## R ##----------
        RO_Options &= " /R:" & Me.RO_R.ToString

        '----------## W ##----------
        If Me.RO_R > 0 Then
            ' A wait time has no use without retries, so it is written only when RO_R is above 0.
            RO_Options &= " /W:" & Me.RO_W.ToString
        End If

        '----------## TBD ##----------
        If Me.RO_TBD Then
            RO_Options &= " /TBD"
        End If

        '----------## X ##----------
        If Me.RO_X Then
            RO_Options &= " /X"
        End If

        '----------## V ##----------
        If Me.RO_V Then
            RO_Options &= " /V"
        End If

        '----------## TS ##----------
        If Me.RO_TS Then
            RO_Options &= " /TS"
        End If

        '----------## FP ##----------
        If Me.RO_FP Then
            RO_Options &= " /FP"
        End If

        '----------## BYTES ##----------
        If Me.RO_BYTES Then
            RO_Options &= " /BYTES"
        End If

        '----------## NS ##----------
        If Me.RO_NS Then
            RO_Options &= " /NS"
        End If

        '----------## NC ##----------
        If Me.RO_NC Then
            RO_Options &= " /NC"
        End If

        '----------## NFL ##----------
        If Me.RO_NFL Then
            RO_Options &= " /NFL"
        End If

        '----------## NDL ##----------
        If Me.RO_NDL Then
            RO_Options &= " /NDL"
        End If

        '----------## NP ##----------
        If Me.RO_NP Then
            RO_Options &= " /NP"
        End If

        '----------## ETA ##----------
        If Me.RO_ETA Then
            RO_Options &= " /ETA"
        End If

        '----------## NJH ##----------
        If Me.RO_NJH Then
            RO_Options &= " /NJH"
        End If

        '----------## NJS ##----------
        If Me.RO_NJS Then
            RO_Options &= " /NJS"
        End If

        '----------## UNICODE ##----------
        If Me.UNICODE Then
            RO_Options &= " /UNICODE"
        End If

        '----------## LOG ##----------
        If Me.RO_LOG <> String.Empty Then
            ' The major file version held in ROBOCOPYVersion must be above 4 before /TEE is
            ' written. Otherwise console output is not requested, even when ConsOut is true.
            If Me.ConsOut And ROBOCOPYVersion.FileMajorPart > 4 Then
                RO_Options &= " /TEE"
            End If
            ' The option name is built from two choices. Example: UNICODE true, LOG_Append true
            ' and RO_LOG "C:\my log.txt" give ` /UNILOG+:"C:\my log.txt"`.
            Dim LogPar As String = String.Empty
            If Me.UNICODE Then
                LogPar = "UNILOG"
            Else
                LogPar = "LOG"
            End If
            If Me.LOG_Append Then
                LogPar &= "+"
            End If
            RO_Options &= " /" & LogPar & ":"

            ' Only paths that contain a space are quoted, so a path without spaces is written
            ' bare.
            If Me.RO_LOG.Contains(" ") Then
                RO_Options &= """" & Me.RO_LOG & """"
            Else
                RO_Options &= Me.RO_LOG
            End If
        End If

        ' Added last, so simulation adds /L to an otherwise unchanged string.
        If Simulate Then
            RO_Options &= " /L"
        End If

        Return RO_Options
    End Function


    ''' <summary>
    ''' Optionen aus einem Befehl auslesen und Werte zuweisen
    ''' </summary>
    Friend Function Set_ValuesFromString(ByVal CMD As String) As Boolean
        ' The check ignores case and accepts "ROBOCOPY" anywhere in the text. If it fails, no
        ' field is changed.
        If CMD.ToUpper.Contains("ROBOCOPY") Then
            Try
                Dim posn As Integer
                ' Takes everything before the first "/" and drops the one character in front of
                ' it, which is expected to be a space. A command without any "/" makes IndexOf
                ' return -1, and Substring then throws, which ends in the catch. Example:
                ' "robocopy C:\A D:\B *.txt /E" gives "robocopy C:\A D:\B *.txt".
                Dim CommandString As String = CMD.Substring(0, CMD.IndexOf("/") - 1)
                Me.OptionString = CMD.Substring(CMD.IndexOf("/"))

                'also Befehlsstring analysieren - weil für den TASK wichtig
                If CommandString.StartsWith("""") Then
                    ' A quoted token ends at its closing quote. Skipping posn + 2 steps over that
                    ' quote and the following space.
                    posn = CommandString.IndexOf("""", 1)
                    Me.Befehl = CommandString.Substring(1, posn - 1)
                    CommandString = CommandString.Substring(posn + 2)
                Else
                    ' An unquoted token ends at the first space from index 1. In the example above
                    ' this gives Befehl "robocopy" and leaves "C:\A D:\B *.txt".
                    posn = CommandString.IndexOf(" ", 1)
                    Me.Befehl = CommandString.Substring(0, posn)
                    CommandString = CommandString.Substring(posn + 1)
                End If

                If CommandString.StartsWith("""") Then
                    posn = CommandString.IndexOf("""", 1)
                    Me.SourceDirectory = CommandString.Substring(1, posn - 1)
                    CommandString = CommandString.Substring(posn + 2)
                Else
                    ' The source needs a following token. Without a space, posn is -1 and
                    ' Substring throws into the catch. In the example, the source is "C:\A" and
                    ' "D:\B *.txt" remains.
                    posn = CommandString.IndexOf(" ", 1)
                    Me.SourceDirectory = CommandString.Substring(0, posn)
                    CommandString = CommandString.Substring(posn + 1)
                End If

                ' The destination may be the last token, so both branches accept a missing closing
                ' quote or space. In that case the whole rest becomes the destination and the mask
                ' stays empty.
                If CommandString.StartsWith("""") Then
                    posn = CommandString.IndexOf("""", 1)
                    If posn > 0 Then
                        Me.DestinationDirectory = CommandString.Substring(1, posn - 1)
                        If posn > CommandString.Length - 2 Then
                            CommandString = String.Empty
                        Else
                            CommandString = CommandString.Substring(posn + 2)
                        End If
                    Else
                        Me.DestinationDirectory = CommandString
                        CommandString = String.Empty
                    End If
                Else
                    ' In the example, the destination is "D:\B" and "*.txt" remains for the mask.
                    posn = CommandString.IndexOf(" ", 1)
                    If posn > 0 Then
                        Me.DestinationDirectory = CommandString.Substring(0, posn)
                        If posn > CommandString.Length - 1 Then
                            CommandString = String.Empty
                        Else
                            CommandString = CommandString.Substring(posn + 1)
                        End If
                    Else
                        Me.DestinationDirectory = CommandString
                        CommandString = String.Empty
                    End If
                End If

                ' Whatever text is left becomes the mask, with quotes stripped at both ends. It
                ' may hold several names separated by spaces.
                Me.FileMask = CommandString.Trim(""""c)

                Dim OptionsArray() As String = Nothing
                Dim OptionFromArray As String = String.Empty
                ' The whole option text is upper-cased before parsing, so stored values such as
                ' paths and attribute letters come back in capitals. Splitting on "/" gives an
                ' empty first element and elements that keep their trailing space. Equality checks
                ' therefore trim first, while prefix checks compare the untrimmed start.
                OptionsArray = Me.OptionString.ToUpper.Split("/"c)
                ' Only these two flags are cleared, because their defaults are true. Every other
                ' option absent from the command keeps its previous value, so calling
                ' Set_StandardValues beforehand gives those options their defaults.
                Me.RO_S = False
                Me.RO_E = False
                For Each OptionFromArray In OptionsArray
                    If OptionFromArray.Trim = "S" Then
                        Me.RO_S = True
                    End If
                    If OptionFromArray.Trim = "E" Then
                        Me.RO_E = True
                        Me.RO_S = True
                    End If

                    If OptionFromArray.StartsWith("LEV:") Then
                        Me.RO_LEV = True
                        ' The untrimmed text is converted to an Integer implicitly. Text that is
                        ' not a number throws, and the whole parse returns False through the
                        ' catch.
                        Me.SubDirsLevel = OptionFromArray.Substring(4)
                    End If

                    If OptionFromArray.Trim = "ZB" Then
                        Me.RO_ZB = True
                    End If

                    If OptionFromArray.Trim = "EFSRAW" Then
                        Me.RO_EFSRAW = True
                    End If

                    ' "COPY:DAT" is stored as "DAT", which the builder then leaves out again.
                    If OptionFromArray.StartsWith("COPY:") Then
                        Me.RO_COPY = OptionFromArray.Trim.Substring(5)
                    End If

                    ' /NOCOPY is the empty RO_COPY, which the output side writes as /NOCOPY again.
                    If OptionFromArray.Trim = "NOCOPY" Then
                        Me.RO_COPY = String.Empty
                    End If

                    If OptionFromArray.Trim = "DCOPY:T" Then
                        Me.RO_DCOPY_T = True
                    End If

                    ' Also sets S and E, so the builder writes only /MIR for this command.
                    If OptionFromArray.Trim = "MIR" Then
                        Me.RO_MIR = True
                        Me.RO_S = True
                        Me.RO_E = True
                    End If

                    If OptionFromArray.Trim = "MOVE" Then
                        Me.RO_MOVE = True
                    End If

                    If OptionFromArray.StartsWith("A+:") Then
                        Me.RO_A_Plus = OptionFromArray.Trim.Substring(3)
                    End If

                    If OptionFromArray.StartsWith("A-:") Then
                        Me.RO_A_Minus = OptionFromArray.Trim.Substring(3)
                    End If

                    If OptionFromArray.Trim = "FAT" Then
                        Me.RO_FAT = True
                    End If

                    ' Setting Endless is what makes the builder write MON and MOT again.
                    If OptionFromArray.StartsWith("MON:") Then
                        Me.Endless = True
                        Me.RO_MON = OptionFromArray.Trim.Substring(4)
                    End If

                    If OptionFromArray.StartsWith("MOT:") Then
                        Me.Endless = True
                        Me.RO_MOT = OptionFromArray.Trim.Substring(4)
                    End If

                    If OptionFromArray.StartsWith("IPG:") Then
                        Me.RO_IPG = OptionFromArray.Trim.Substring(4)
                    End If

                    If OptionFromArray.StartsWith("IA:") Then
                        Me.RO_IA = OptionFromArray.Trim.Substring(3)
                    End If

                    If OptionFromArray.StartsWith("XA:") Then
                        Me.RO_XA = OptionFromArray.Trim.Substring(3)
                    End If

                    ' The trailing space in the prefix separates XF from other options. The value
                    ' is the rest of the element, so it can hold several space-separated names up
                    ' to the next "/".
                    If OptionFromArray.StartsWith("XF ") Then
                        Me.RO_XF = OptionFromArray.Trim.Substring(3)
                    End If

                    If OptionFromArray.StartsWith("XD ") Then
                        Me.RO_XD = OptionFromArray.Trim.Substring(3)
                    End If

                    ' "MAXAGE:" does not match this prefix because its fourth character is "A",
                    ' not ":". The value is stored in bytes, so the unit is reset to "Bytes".
                    If OptionFromArray.StartsWith("MAX:") Then
                        Me.RO_MAX = OptionFromArray.Trim.Substring(4)
                        Me.MaxUnit = "Bytes"
                    End If

                    ' As with MAX, "MINAGE:" is not caught here, and the unit becomes "Bytes".
                    If OptionFromArray.StartsWith("MIN:") Then
                        Me.RO_MIN = OptionFromArray.Trim.Substring(4)
                        Me.MinUnit = "Bytes"
                    End If

                    If OptionFromArray.StartsWith("MAXAGE:") Then
                        Me.RO_MAXAGE = OptionFromArray.Trim.Substring(7)
                    End If

                    If OptionFromArray.StartsWith("MINAGE:") Then
                        Me.RO_MINAGE = OptionFromArray.Trim.Substring(7)
                    End If

                    If OptionFromArray.Trim = "XJ" Then
                        Me.RO_XJ = True
                    End If

                    ' The value is converted to an Integer implicitly. Non-numeric text ends in
                    ' the catch.
                    If OptionFromArray.StartsWith("R:") Then
                        Me.RO_R = OptionFromArray.Trim.Substring(2)
                    End If

                    If OptionFromArray.StartsWith("W:") Then
                        Me.RO_W = OptionFromArray.Trim.Substring(2)
                    End If

                    If OptionFromArray.Trim = "TBD" Then
                        Me.RO_TBD = True
                    End If

                    ' Uses an equality check, so "XJ", "XF ..." and "XA:..." do not match here.
                    If OptionFromArray.Trim = "X" Then
                        Me.RO_X = True
                    End If

                    If OptionFromArray.Trim = "V" Then
                        Me.RO_V = True
                    End If

                    If OptionFromArray.Trim = "TS" Then
                        Me.RO_TS = True
                    End If

                    If OptionFromArray.Trim = "FP" Then
                        Me.RO_FP = True
                    End If

                    If OptionFromArray.Trim = "BYTES" Then
                        Me.RO_BYTES = True
                    End If

                    If OptionFromArray.Trim = "NS" Then
                        Me.RO_NS = True
                    End If

                    If OptionFromArray.Trim = "NC" Then
                        Me.RO_NC = True
                    End If

                    If OptionFromArray.Trim = "NFL" Then
                        Me.RO_NFL = True
                    End If

                    If OptionFromArray.Trim = "NDL" Then
                        Me.RO_NDL = True
                    End If

                    If OptionFromArray.Trim = "NP" Then
                        Me.RO_NP = True
                    End If

                    If OptionFromArray.Trim = "ETA" Then
                        Me.RO_ETA = True
                    End If

                    ' "LOG+:" and "UNILOG:" do not start with "LOG:", so each log form reaches
                    ' only its own branch. Quotes around the path are removed.
                    If OptionFromArray.StartsWith("LOG:") Then
                        Me.RO_LOG = OptionFromArray.Trim.Substring(4).Trim(""""c)
                    End If

                    If OptionFromArray.StartsWith("LOG+:") Then
                        Me.RO_LOG = OptionFromArray.Trim.Substring(5).Trim(""""c)
                        Me.LOG_Append = True
                    End If

                    If OptionFromArray.StartsWith("UNILOG:") Then
                        Me.RO_LOG = OptionFromArray.Trim.Substring(7).Trim(""""c)
                        Me.UNICODE = True
                    End If

                    If OptionFromArray.StartsWith("UNILOG+:") Then
                        Me.RO_LOG = OptionFromArray.Trim.Substring(8).Trim(""""c)
                        Me.LOG_Append = True
                        Me.UNICODE = True
                    End If

                    ' Only ever sets ConsOut to true. A command without /TEE leaves the previous
                    ' value, which is true after Set_StandardValues.
                    If OptionFromArray.Trim = "TEE" Then
                        Me.ConsOut = True
                    End If

                    If OptionFromArray.Trim = "NJH" Then
                        Me.RO_NJH = True
                    End If

                    If OptionFromArray.Trim = "NJS" Then
                        Me.RO_NJS = True
                    End If

                    If OptionFromArray.Trim = "UNICODE" Then
                        Me.UNICODE = True
                    End If
                Next
                Return True

            Catch ex As Exception
                ' Any exception during parsing, such as a missing separator or a non-numeric
                ' value, shows the expected syntax and returns False. Fields assigned before the
                ' failure keep their new values.
                MsgBox("Fehler bei der Analyse des Befehls." & NewLine(2) & "Bitte die Syntax des ROBOCOPY-Befehl genau prüfen !" & NewLine(1) & "Er muss folgendes Format haben:" & NewLine(2) & _
                       "ROBOCOPY [Quelle] [Ziel] [Datei(en)|Dateimaske] [Optionen]", MsgBoxStyle.Exclamation, "Syntaxfehler bei ROBOCOPY-Befehl")
                Return False
            End Try
        Else
            ' Reached only when "ROBOCOPY" is not in the text. No field has been changed at this
            ' point.
            MsgBox("Der Befehl enthält kein ROBOCOPY !", MsgBoxStyle.Exclamation, "Befehl analysieren")
            Return False
        End If

    End Function
End Structure
