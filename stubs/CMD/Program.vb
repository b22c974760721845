' Plain stand-in for the Windows command interpreter CMD.EXE on machines that lack it.
' Called as "CMD.EXE /K <Befehlszeile>": runs the command (first word = program, the rest =
' arguments), shows its output in a window as it arrives and keeps the window open afterwards
' with the exit code.
Imports System.Diagnostics
Imports System.Drawing
Imports System.Threading
Imports System.Windows.Forms

Module Program
    Private Box As TextBox

    <STAThread>
    Sub Main(args As String())
        Dim words = args.ToList()
        If words.Count > 0 AndAlso words(0).ToUpperInvariant() = "/K" Then words.RemoveAt(0)
        Dim shown = String.Join(" ", words.Skip(1).Select(Function(w) If(w = "" OrElse w.Contains(" "), """" & w & """", w)))
        Dim arguments = String.Join(" ", words.Skip(1).Select(AddressOf Quote))
        Dim program = If(words.Count > 0, words(0), "")
        Box = New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both,
            .WordWrap = False, .Font = New Font(FontFamily.GenericMonospace, 10), .BackColor = Color.Black, .ForeColor = Color.Silver}
        Dim form As New Form With {.Text = "Eingabeaufforderung", .Width = 900, .Height = 500}
        form.Controls.Add(Box)
        AddHandler form.Shown,
            Sub()
                If program = "" Then
                    Box.AppendText("Kein Befehl angegeben." & vbCrLf)
                Else
                    form.Text = "Eingabeaufforderung - " & program
                    Box.AppendText("> " & program & " " & shown & vbCrLf)
                    Dim t As New Thread(Sub() Execute(program, arguments)) With {.IsBackground = True}
                    t.Start()
                End If
            End Sub
        Application.Run(form)
    End Sub

    ' Runs the command off the UI thread; every line is handed to the window as it arrives.
    Private Sub Execute(program As String, arguments As String)
        Try
            Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .CreateNoWindow = True,
                .RedirectStandardOutput = True, .RedirectStandardError = True}
            Using p As New Process With {.StartInfo = info}
                AddHandler p.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then Append(e.Data)
                AddHandler p.ErrorDataReceived, Sub(s, e) If e.Data IsNot Nothing Then Append(e.Data)
                p.Start()
                p.BeginOutputReadLine()
                p.BeginErrorReadLine()
                p.WaitForExit()
                Append(vbCrLf & "Der Befehl wurde mit Exitcode " & p.ExitCode & " beendet.")
            End Using
        Catch ex As Exception
            Append("Der Befehl """ & program & """ konnte nicht ausgeführt werden: " & ex.Message)
        End Try
    End Sub

    ' Mono splits an argument string like a Unix shell: spaces, backslashes and quotes survive
    ' only inside double quotes, with backslash and quote escaped.
    Private Function Quote(w As String) As String
        If w <> "" AndAlso w.IndexOfAny(" \""'".ToCharArray()) < 0 Then Return w
        Return """" & w.Replace("\", "\\").Replace("""", "\""") & """"
    End Function

    Private Sub Append(line As String)
        Box.BeginInvoke(Sub() Box.AppendText(line & vbCrLf))
    End Sub
End Module
