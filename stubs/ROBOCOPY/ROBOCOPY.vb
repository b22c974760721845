' ROBOCOPY.EXE stand-in: a small working replacement for the Windows ROBOCOPY.EXE, for machines
' that lack it (for example Mono on Linux). It really copies files, but it knows only the switches
' that the program writes, and it writes job files (/SAVE) in the form that OpenTemplate reads.

Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' ROBOCOPY &lt;source&gt; &lt;destination&gt; [file masks...] [switches...]. Exit codes as
''' ROBOCOPY: 1 files copied, 2 extras found (/MIR), 8 copies failed, 16 fatal error.
''' </summary>
Friend Module Module_Main

#Region "Switches"

    ' Name | group in the job file (0 = not written as a switch line) | comment in the job file.
    ' An argument that starts with "/" counts as a switch only if its name is listed here, so Unix
    ' paths such as "/tmp/a" are taken as paths.
    Private ReadOnly SwitchInfo As String() = {
        "S|1|copy Subdirectories, but not empty ones.", "E|1|copy subdirectories, including Empty ones.",
        "LEV|1|only copy the top n LEVels of the source directory tree.", "MIR|1|MIRror a directory tree (equivalent to /E plus /PURGE).",
        "MOVE|1|MOVE files AND dirs (delete from source after copying).", "ZB|1|use restartable mode; if access denied use Backup mode.",
        "EFSRAW|1|copy all encrypted files in EFS RAW mode.", "COPY|1|what to COPY for files.", "NOCOPY|1|COPY NO file info.",
        "DCOPY|1|what to COPY for directories.", "A+|1|add the given Attributes to copied files.", "A-|1|remove the given Attributes from copied files.",
        "FAT|1|create destination files using 8.3 FAT file names only.", "MON|1|MONitor source; run again when more than n changes seen.",
        "MOT|1|MOnitor source; run again in m minutes Time.", "IPG|1|Inter-Packet Gap (ms).",
        "IA|2|Include only files with any of the given Attributes set.", "XA|2|eXclude files with any of the given Attributes set.",
        "XJ|2|eXclude Junction points.", "XF|0|", "XD|0|", "MIN|2|MINimum file size - exclude files smaller than n bytes.",
        "MAX|2|MAXimum file size - exclude files bigger than n bytes.", "MINAGE|2|MINimum file AGE - exclude files newer than n days/date.",
        "MAXAGE|2|MAXimum file AGE - exclude files older than n days/date.",
        "R|3|number of Retries on failed copies.", "W|3|Wait time between retries (seconds).", "TBD|3|wait for sharenames To Be Defined.",
        "L|4|List only - don't copy, timestamp or delete any files.", "X|4|report all eXtra files, not just those selected.",
        "V|4|produce Verbose output, showing skipped files.", "TS|4|include source file Time Stamps in the output.",
        "FP|4|include Full Pathname of files in the output.", "BYTES|4|print sizes as bytes.", "NS|4|No Size - don't log file sizes.",
        "NC|4|No Class - don't log file classes.", "NFL|4|No File List - don't log file names.", "NDL|4|No Directory List - don't log directory names.",
        "NP|4|No Progress - don't display percentage copied.", "ETA|4|show Estimated Time of Arrival of copied files.",
        "LOG|4|output status to LOG file (overwrite existing log).", "LOG+|4|output status to LOG file (append to existing log).",
        "UNILOG|4|output status to LOG file as UNICODE (overwrite existing log).", "UNILOG+|4|output status to LOG file as UNICODE (append to existing log).",
        "TEE|4|output to console window, as well as the log file.", "NJH|4|No Job Header.", "NJS|4|No Job Summary.",
        "UNICODE|4|output status as UNICODE.", "SAVE|0|", "QUIT|0|", "NOSD|0|", "NODD|0|"}

    Private ReadOnly GroupTitles As String() = {"", "Copy options", "File Selection Options", "Retry Options", "Logging Options"}

#End Region

#Region "Options"

    Private Source As String = String.Empty
    Private Destination As String = String.Empty
    Private ReadOnly Masks As New List(Of String)
    Private ReadOnly XF As New List(Of String)
    Private ReadOnly XD As New List(Of String)
    ' The switches as given (name in capitals, value without quotes), for the header and /SAVE.
    Private ReadOnly Switches As New List(Of String)

    Private SubDirs, EmptyDirs, Mirror, MoveFiles, ListOnly, Tee, Quit, NoSD, NoDD, LogAppend, LogUnicode As Boolean
    Private Levels As Integer = 0
    Private MinSize As Long = -1
    Private MaxSize As Long = -1
    Private MinAgeValue As String = String.Empty
    Private MaxAgeValue As String = String.Empty
    Private Retries As Integer = 1000000
    Private WaitSeconds As Integer = 30
    Private MonChanges As Integer = 0
    Private MonMinutes As Integer = 0
    Private SaveName As String = String.Empty
    Private LogPath As String = String.Empty
    Private Log As StreamWriter = Nothing

    ' Counters of one pass: 0 total, 1 copied, 2 skipped, 3 failed, 4 extras.
    Private Dirs(4), Files(4), Bytes(4) As Long
    Private MinAgeDate, MaxAgeDate As Date
    Private ReadOnly CreatedDirs As New HashSet(Of String)

#End Region

#Region "Main"

    Friend Function Main(ByVal Args As String()) As Integer
        Try
            ParseArguments(Args)
        Catch ex As Exception
            Console.WriteLine("FEHLER : Ungueltiger Parameter (" & ex.Message & ")")
            Return 16
        End Try

        If SaveName <> String.Empty Then
            Try
                SaveJob(SaveName & ".RCJ")
            Catch ex As Exception
                Console.WriteLine("FEHLER : Die Jobdatei konnte nicht geschrieben werden (" & ex.Message & ")")
                Return 16
            End Try
        End If
        If Quit Then
            If SaveName = String.Empty Then WriteHeader()
            Return 0
        End If

        Try
            If LogPath <> String.Empty Then
                Log = New StreamWriter(LogPath, LogAppend, If(LogUnicode, Encoding.Unicode, Encoding.Default))
                Log.AutoFlush = True
            End If
            WriteHeader()
            If Source = String.Empty Or Destination = String.Empty Then
                Out("FEHLER : Quell- oder Zielverzeichnis nicht angegeben.")
                Return 16
            End If
            If Not Directory.Exists(Source) Then
                Out("FEHLER : Das Quellverzeichnis """ & Source & """ existiert nicht.")
                Return 16
            End If
            Dim Code As Integer = RunPass()
            If MonChanges > 0 Or MonMinutes > 0 Then Monitor()
            Return Code
        Catch ex As Exception
            Out("FEHLER : " & ex.Message)
            Return 16
        Finally
            If Log IsNot Nothing Then Log.Close()
        End Try
    End Function

    ''' <summary>
    ''' Without /NOSD and /NODD the first two plain arguments are source and destination and the
    ''' rest are file masks. With /NOSD (/NODD) the source (destination) is taken only from an
    ''' argument that looks like a path, so "*.txt /NOSD /NODD" gives just a mask.
    ''' </summary>
    Private Sub ParseArguments(ByVal Args As String())
        Dim Plain As New List(Of String)
        Dim ListTarget As List(Of String) = Nothing
        For Each A As String In Args
            Dim Name As String = SwitchName(A)
            If Name = String.Empty Then
                If ListTarget IsNot Nothing Then ListTarget.Add(A.Trim(""""c)) Else Plain.Add(A.Trim(""""c))
                Continue For
            End If
            ListTarget = Nothing
            Dim Value As String = String.Empty
            If A.IndexOf(":"c) > 0 Then Value = A.Substring(A.IndexOf(":"c) + 1).Trim(""""c)
            ' Switches that have no case here, such as /COPY, /XA, /XJ, /NJH or /NFL, are only
            ' recorded in Switches for the header and /SAVE and change neither the copying nor the
            ' output, unlike ROBOCOPY, which honours them.
            Select Case Name
                Case "XF" : ListTarget = XF
                Case "XD" : ListTarget = XD
                Case "S" : SubDirs = True
                Case "E" : SubDirs = True : EmptyDirs = True
                Case "MIR" : SubDirs = True : EmptyDirs = True : Mirror = True
                Case "LEV" : Levels = CInt(Value)
                Case "MOVE" : MoveFiles = True
                Case "L" : ListOnly = True
                Case "MIN" : MinSize = CLng(Value)
                Case "MAX" : MaxSize = CLng(Value)
                Case "MINAGE" : MinAgeValue = Value : AgeDate(Value, Date.MaxValue)
                Case "MAXAGE" : MaxAgeValue = Value : AgeDate(Value, Date.MinValue)
                Case "R" : Retries = CInt(Value)
                Case "W" : WaitSeconds = CInt(Value)
                Case "LOG", "LOG+", "UNILOG", "UNILOG+"
                    LogPath = Value
                    LogAppend = Name.EndsWith("+")
                    LogUnicode = Name.StartsWith("UNI")
                Case "TEE" : Tee = True
                Case "MON" : MonChanges = CInt(Value)
                Case "MOT" : MonMinutes = CInt(Value)
                Case "SAVE" : SaveName = Value : Continue For
                Case "QUIT" : Quit = True : Continue For
                Case "NOSD" : NoSD = True : Continue For
                Case "NODD" : NoDD = True : Continue For
            End Select
            If Name <> "XF" And Name <> "XD" Then Switches.Add("/" & Name & If(A.IndexOf(":"c) > 0, ":" & Value, ""))
        Next

        Dim I As Integer = 0
        If I < Plain.Count AndAlso (Not NoSD OrElse LooksLikePath(Plain(I))) Then
            Source = Plain(I)
            I += 1
        End If
        If I < Plain.Count AndAlso (Not NoDD OrElse LooksLikePath(Plain(I))) Then
            Destination = Plain(I)
            I += 1
        End If
        Masks.AddRange(Plain.Skip(I))
    End Sub

    Private Function SwitchName(ByVal Arg As String) As String
        If Not Arg.StartsWith("/") Then Return String.Empty
        Dim Name As String = Arg.Substring(1)
        If Name.IndexOf(":"c) >= 0 Then Name = Name.Substring(0, Name.IndexOf(":"c))
        Name = Name.ToUpperInvariant
        If SwitchInfo.Any(Function(S) S.StartsWith(Name & "|")) Then Return Name
        Return String.Empty
    End Function

    Private Function LooksLikePath(ByVal Arg As String) As Boolean
        Return Arg.Contains("/") Or Arg.Contains("\") Or Arg.Contains(":")
    End Function

    ''' <summary>
    ''' n below 1900 is a number of days before now, anything else a date yyyyMMdd.
    ''' </summary>
    Private Function AgeDate(ByVal Value As String, ByVal Unset As Date) As Date
        If Value = String.Empty Then Return Unset
        If CLng(Value) < 1900 Then Return Now.AddDays(-CLng(Value))
        Return Date.ParseExact(Value, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
    End Function

#End Region

#Region "Copy"

    ''' <summary>
    ''' One pass over the tree with its own counters and summary. Returns the exit code.
    ''' </summary>
    Private Function RunPass() As Integer
        For I As Integer = 0 To 4
            Dirs(I) = 0 : Files(I) = 0 : Bytes(I) = 0
        Next
        CreatedDirs.Clear()
        MinAgeDate = AgeDate(MinAgeValue, Date.MaxValue)
        MaxAgeDate = AgeDate(MaxAgeValue, Date.MinValue)
        If Directory.Exists(Source) Then
            CopyDir(Source, Destination, 1)
        Else
            Out("FEHLER : Das Quellverzeichnis """ & Source & """ existiert nicht.")
        End If
        WriteSummary()

        Dim Code As Integer = 0
        If Files(1) > 0 Then Code = Code Or 1
        If Files(4) + Dirs(4) > 0 Then Code = Code Or 2
        If Files(3) > 0 Then Code = Code Or 8
        Return Code
    End Function

    Private Sub CopyDir(ByVal Src As String, ByVal Dst As String, ByVal Level As Integer)
        Dirs(0) += 1
        If Level = 1 Or EmptyDirs Then TryDo(Sub() EnsureDir(Dst), Dst)

        If Mirror And Directory.Exists(Dst) Then
            For Each F As String In Directory.GetFiles(Dst).OrderBy(Function(X) X)
                Dim N As String = Path.GetFileName(F)
                If File.Exists(Path.Combine(Src, N)) OrElse (Masks.Count > 0 AndAlso Not Matches(F, Masks)) OrElse Matches(F, XF) Then Continue For
                Dim Size As Long = New FileInfo(F).Length
                Files(4) += 1 : Bytes(4) += Size
                Out(vbTab & "*EXTRA Datei".PadRight(14) & Size.ToString.PadLeft(12) & vbTab & F)
                If Not ListOnly Then TryDo(Sub() File.Delete(F), F)
            Next
        End If

        For Each F As String In Directory.GetFiles(Src).OrderBy(Function(X) X)
            Dim Info As New FileInfo(F)
            If Not Selected(Info) Then Continue For
            Files(0) += 1 : Bytes(0) += Info.Length
            Dim Target As New FileInfo(Path.Combine(Dst, Info.Name))
            Dim Kind As String = String.Empty
            If Not Target.Exists Then
                Kind = "Neue Datei"
            ElseIf Target.Length <> Info.Length OrElse Math.Abs((Target.LastWriteTimeUtc - Info.LastWriteTimeUtc).TotalMilliseconds) >= 1 Then
                Kind = If(Info.LastWriteTimeUtc > Target.LastWriteTimeUtc, "Neuer", If(Info.LastWriteTimeUtc < Target.LastWriteTimeUtc, "Aelter", "Geaendert"))
            End If
            If Kind = String.Empty Then
                Files(2) += 1 : Bytes(2) += Info.Length
                If MoveFiles And Not ListOnly Then TryDo(Sub() Info.Delete(), F)
                Continue For
            End If
            Out(vbTab & Kind.PadRight(14) & Info.Length.ToString.PadLeft(12) & vbTab & F)
            If CopyFile(Info, Target.FullName, Dst) Then
                Files(1) += 1 : Bytes(1) += Info.Length
                If MoveFiles And Not ListOnly Then TryDo(Sub() Info.Delete(), F)
            Else
                Files(3) += 1 : Bytes(3) += Info.Length
            End If
        Next

        If SubDirs AndAlso (Levels <= 0 OrElse Level < Levels) Then
            If Mirror And Directory.Exists(Dst) Then
                For Each D As String In Directory.GetDirectories(Dst).OrderBy(Function(X) X)
                    If Directory.Exists(Path.Combine(Src, Path.GetFileName(D))) OrElse Matches(D, XD) Then Continue For
                    Dirs(4) += 1
                    Out(vbTab & "*EXTRA Verz.".PadRight(26) & vbTab & D)
                    If Not ListOnly Then TryDo(Sub() Directory.Delete(D, True), D)
                Next
            End If
            For Each D As String In Directory.GetDirectories(Src).OrderBy(Function(X) X)
                If Matches(D, XD) Then Continue For
                CopyDir(D, Path.Combine(Dst, Path.GetFileName(D)), Level + 1)
            Next
        End If

        If MoveFiles And Not ListOnly AndAlso Not Directory.EnumerateFileSystemEntries(Src).Any Then
            TryDo(Sub() Directory.Delete(Src), Src)
        End If
    End Sub

    ''' <summary>
    ''' Copies one file with the retries of /R and /W and keeps its last-write time. Under /L
    ''' nothing is copied.
    ''' </summary>
    Private Function CopyFile(ByVal Info As FileInfo, ByVal Target As String, ByVal Dst As String) As Boolean
        If ListOnly Then Return True
        For Attempt As Integer = 0 To Retries
            Try
                EnsureDir(Dst)
                File.Copy(Info.FullName, Target, True)
                File.SetLastWriteTimeUtc(Target, Info.LastWriteTimeUtc)
                Return True
            Catch ex As Exception
                Out(Now.ToString("yyyy/MM/dd HH:mm:ss") & " FEHLER beim Kopieren der Datei " & Info.FullName & " : " & ex.Message)
                If Attempt < Retries Then
                    Out("Warte " & WaitSeconds & " Sekunden... Wiederholung " & (Attempt + 1) & " von " & Retries)
                    Threading.Thread.Sleep(WaitSeconds * 1000)
                End If
            End Try
        Next
        Out("FEHLER : Maximale Anzahl Wiederholungen erreicht.")
        Return False
    End Function

    Private Sub EnsureDir(ByVal Dst As String)
        If Directory.Exists(Dst) Or CreatedDirs.Contains(Dst) Then Exit Sub
        If Not ListOnly Then Directory.CreateDirectory(Dst)
        CreatedDirs.Add(Dst)
        Dirs(1) += 1
        Out(vbTab & "Neues Verz.".PadRight(26) & vbTab & Dst)
    End Sub

    Private Sub TryDo(ByVal Action As Action, ByVal Item As String)
        Try
            Action()
        Catch ex As Exception
            Out("FEHLER : " & Item & " : " & ex.Message)
        End Try
    End Sub

    Private Function Selected(ByVal Info As FileInfo) As Boolean
        If Masks.Count > 0 AndAlso Not Matches(Info.FullName, Masks) Then Return False
        If Matches(Info.FullName, XF) Then Return False
        If MinSize >= 0 AndAlso Info.Length < MinSize Then Return False
        If MaxSize >= 0 AndAlso Info.Length > MaxSize Then Return False
        If Info.LastWriteTime > MinAgeDate Or Info.LastWriteTime < MaxAgeDate Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Wildcards * and ?, case-insensitive, against the name or the full path.
    ''' </summary>
    Private Function Matches(ByVal FullName As String, ByVal Patterns As List(Of String)) As Boolean
        Dim Name As String = Path.GetFileName(FullName)
        For Each P As String In Patterns
            If P = "*.*" Or P = "*" Then Return True
            Dim R As String = "^" & Regex.Escape(P).Replace("\*", ".*").Replace("\?", ".") & "$"
            If Regex.IsMatch(Name, R, RegexOptions.IgnoreCase) Or Regex.IsMatch(FullName, R, RegexOptions.IgnoreCase) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' /MON and /MOT: looks at the source every 5 seconds and runs a new pass after n changes or
    ''' every m minutes, until the process is killed.
    ''' </summary>
    Private Sub Monitor()
        Dim Last As Dictionary(Of String, String) = Snapshot()
        Dim LastRun As Date = Now
        Do
            Threading.Thread.Sleep(5000)
            Dim Current As Dictionary(Of String, String) = Snapshot()
            Dim Changes As Integer = Current.Where(Function(P) Not Last.ContainsKey(P.Key) OrElse Last(P.Key) <> P.Value).Count + Last.Keys.Where(Function(K) Not Current.ContainsKey(K)).Count
            If (MonChanges > 0 AndAlso Changes >= MonChanges) OrElse (MonMinutes > 0 AndAlso (Now - LastRun).TotalMinutes >= MonMinutes) Then
                Out(String.Empty)
                Out("Ueberwachung : " & Changes & " Aenderung(en), neuer Durchlauf am " & Now.ToString("dd.MM.yyyy HH:mm:ss"))
                RunPass()
                Last = Snapshot()
                LastRun = Now
            End If
        Loop
    End Sub

    Private Function Snapshot() As Dictionary(Of String, String)
        Dim Result As New Dictionary(Of String, String)
        Try
            For Each F As String In Directory.GetFileSystemEntries(Source, "*", If(SubDirs, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly))
                Dim Info As New FileInfo(F)
                Result(F) = If(Info.Exists, Info.Length & "|" & Info.LastWriteTimeUtc.Ticks, "D")
            Next
        Catch
            ' A missing or unreadable source gives an empty snapshot.
        End Try
        Return Result
    End Function

#End Region

#Region "Output"

    Private Sub Out(ByVal Text As String)
        If Log IsNot Nothing Then Log.WriteLine(Text)
        If Log Is Nothing Or Tee Then Console.WriteLine(Text)
    End Sub

    Private Sub WriteHeader()
        Dim Line As String = New String("-"c, 78)
        Out(Line)
        Out("   ROBOCOPY     ::     Robustes Dateikopieren (Ersatz fuer ROBOCOPY.EXE)")
        Out(Line)
        Out(String.Empty)
        Out("  Gestartet : " & Now.ToString("dd.MM.yyyy HH:mm:ss"))
        Out("     Quelle : " & Source)
        Out("       Ziel : " & Destination)
        Out(String.Empty)
        Out("    Dateien : " & If(Masks.Count > 0, String.Join(" ", Masks), "*.*"))
        If XF.Count > 0 Then Out(" Ausschluss : /XF " & String.Join(" ", XF))
        If XD.Count > 0 Then Out(" Ausschluss : /XD " & String.Join(" ", XD))
        Out(String.Empty)
        Out("   Optionen : " & String.Join(" ", Switches))
        Out(Line)
        Out(String.Empty)
    End Sub

    Private Sub WriteSummary()
        Dirs(2) = Math.Max(0, Dirs(0) - Dirs(1))
        Dim Row As Func(Of String, Long(), String) = Function(Label, V) Label.PadLeft(13) & String.Concat(V.Select(Function(X) X.ToString.PadLeft(13)))
        Out(String.Empty)
        Out(New String("-"c, 78))
        Out(String.Empty)
        Out(New String(" "c, 13) & String.Concat({"Insgesamt", "Kopiert", "Uebersprung.", "Fehler", "Extras"}.Select(Function(X) X.PadLeft(13))))
        Out(Row("Verzeich. :", Dirs))
        Out(Row("Dateien :", Files))
        Out(Row("Bytes :", Bytes))
        Out(String.Empty)
        Out("    Beendet : " & Now.ToString("dd.MM.yyyy HH:mm:ss"))
        Out(String.Empty)
    End Sub

#End Region

#Region "Job file"

    ''' <summary>
    ''' Writes the options as a job file: "::" comment lines, one switch a line after a tab with a
    ''' "\t:: comment", and the lists /IF, /XD and /XF with one entry a line after two tabs, each
    ''' ended by a lone "::" line.
    ''' </summary>
    Private Sub SaveJob(ByVal FileName As String)
        Dim L As New List(Of String)
        L.Add(":: Robocopy Job " & Path.GetFileName(SaveName).ToUpperInvariant)
        L.Add(":: Erstellt am " & Now.ToString("dd.MM.yyyy") & " um " & Now.ToString("HH:mm:ss"))
        L.Add("::")
        If Not NoSD Then L.AddRange({"::", ":: Source Directory :", "::", vbTab & "/SD:" & Source & vbTab & ":: Source Directory."})
        If Not NoDD Then L.AddRange({"::", ":: Destination Directory :", "::", vbTab & "/DD:" & Destination & vbTab & ":: Destination Directory."})
        Dim AddList As Action(Of String, String, List(Of String)) =
            Sub(Title, Head, Items)
                If Items.Count = 0 Then Exit Sub
                L.AddRange({"::", ":: " & Title & " :", "::", vbTab & Head})
                L.AddRange(Items.Select(Function(X) vbTab & vbTab & X))
                L.Add("::")
            End Sub
        AddList("Include These Files", "/IF" & vbTab & vbTab & ":: Include Files matching these names", Masks)
        AddList("Exclude These Directories", "/XD" & vbTab & vbTab & ":: eXclude Directories matching these names", XD)
        AddList("Exclude These Files", "/XF" & vbTab & vbTab & ":: eXclude Files matching these names", XF)
        For G As Integer = 1 To GroupTitles.Length - 1
            Dim Group As Integer = G
            Dim Lines As List(Of String) = Switches.Select(Function(S) Info(S)).Where(Function(X) X(1) = Group.ToString).Select(Function(X) X(0)).ToList
            If Lines.Count > 0 Then
                L.AddRange({"::", ":: " & GroupTitles(G) & " :", "::"})
                L.AddRange(Lines)
            End If
        Next
        File.WriteAllText(FileName, String.Join(vbCrLf, L) & vbCrLf, New UTF8Encoding(False))
    End Sub

    ''' <summary>
    ''' For a switch as given: its job file line, and its group number as a string.
    ''' </summary>
    Private Function Info(ByVal Switch As String) As String()
        Dim Name As String = Switch.Substring(1).Split(":"c)(0)
        Dim Parts As String() = SwitchInfo.First(Function(S) S.StartsWith(Name & "|")).Split("|"c)
        Return {vbTab & Switch & vbTab & vbTab & ":: " & Parts(2), Parts(1)}
    End Function

#End Region

End Module
