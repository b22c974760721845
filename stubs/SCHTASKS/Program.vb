' Plain stand-in for the Windows task scheduler's SCHTASKS.EXE on machines that lack it.
' Only "/Create /SC <Häufigkeit> /TN <Name> /TR <Befehl> [/ST <HH:mm:ss>] [/RU <User>] [/RP <Passwort>]"
' is understood. The task is not run; it is appended as one tab-separated line
' (name, frequency, time, user, command - never the password) to $HOME/schtasks.txt.
Imports System.IO

Module Program
    Private ReadOnly Switches As String() = {"/CREATE", "/SC", "/TN", "/TR", "/ST", "/RU", "/RP"}
    Private ReadOnly German As String() = {"EINMAL", "TÄGLICH", "BEIMSTART", "BEIANMELDUNG"}
    Private ReadOnly English As String() = {"ONCE", "DAILY", "ONSTART", "ONLOGON"}

    Function Main(args As String()) As Integer
        ' A value runs up to the next known switch, so a value that the caller's quoting split
        ' into several words is joined again.
        Dim values As New Dictionary(Of String, String)
        Dim current As String = Nothing
        For Each a In args
            If Switches.Contains(a.ToUpperInvariant()) Then
                current = a.ToUpperInvariant() : values(current) = Nothing
            ElseIf current IsNot Nothing Then
                values(current) = If(values(current) Is Nothing, a, values(current) & " " & a)
            Else
                Return Fail(True, "Ungültiges Argument """ & a & """.", "Invalid argument """ & a & """.")
            End If
        Next
        Dim freq = Value(values, "/SC").ToUpperInvariant()
        Dim isGerman = Not English.Contains(freq)
        If Not values.ContainsKey("/CREATE") Then Return Fail(isGerman, "Nur /Create wird unterstützt.", "Only /Create is supported.")
        For Each s In {"/SC", "/TN", "/TR"}
            If Value(values, s) = "" Then Return Fail(isGerman, "Der Schalter " & s & " oder sein Wert fehlt.", "The switch " & s & " or its value is missing.")
        Next
        If Not German.Contains(freq) AndAlso Not English.Contains(freq) Then
            Return Fail(isGerman, "Ungültiger Wert für /SC: """ & freq & """.", "Invalid value for /SC: """ & freq & """.")
        End If
        ' The GUI triples every quote in the command ("""C:\a b\x.exe""").
        Dim command = Value(values, "/TR").Replace("""""""", """")
        Dim name = Value(values, "/TN")
        Dim home = Environment.GetEnvironmentVariable("HOME")
        If String.IsNullOrEmpty(home) Then home = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
        Try
            File.AppendAllText(Path.Combine(home, "schtasks.txt"),
                String.Join(vbTab, {name, freq, Value(values, "/ST"), Value(values, "/RU"), command}) & Environment.NewLine)
        Catch ex As Exception
            Return Fail(isGerman, "Die Aufgabe konnte nicht gespeichert werden: " & ex.Message, "The task could not be saved: " & ex.Message)
        End Try
        Console.WriteLine(If(isGerman, "ERFOLGREICH: Die geplante Aufgabe """ & name & """ wurde erfolgreich erstellt.",
                                       "SUCCESS: The scheduled task """ & name & """ has successfully been created."))
        Return 0
    End Function

    ' The value of a switch without surrounding quotes, or "" when missing.
    Private Function Value(values As Dictionary(Of String, String), switch As String) As String
        Dim v As String = Nothing
        If Not values.TryGetValue(switch, v) OrElse v Is Nothing Then Return ""
        v = v.Trim()
        If v.Length >= 2 AndAlso v.StartsWith("""") AndAlso v.EndsWith("""") AndAlso v.IndexOf(""""c, 1) = v.Length - 1 Then v = v.Substring(1, v.Length - 2)
        Return v
    End Function

    Private Function Fail(isGerman As Boolean, german As String, english As String) As Integer
        Console.Error.WriteLine(If(isGerman, "FEHLER: " & german, "ERROR: " & english))
        Return 1
    End Function
End Module
