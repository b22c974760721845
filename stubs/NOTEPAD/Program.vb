' Plain stand-in for the Windows editor NOTEPAD.EXE on machines that lack it: shows the text of
' the file named by the argument, read-only, in a window titled "<Datei> - Editor".
Imports System.IO
Imports System.Windows.Forms

Module Program
    <STAThread>
    Sub Main(args As String())
        ' An unquoted path with spaces arrives as several arguments; they are joined again.
        Dim fileName = String.Join(" ", args).Trim().Trim(""""c)
        Dim text As String = ""
        If fileName <> "" Then
            Try
                text = File.ReadAllText(fileName)
            Catch ex As Exception
                text = "Die Datei """ & fileName & """ konnte nicht gelesen werden:" & vbCrLf & ex.Message
            End Try
        End If
        Dim box As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill,
            .ScrollBars = ScrollBars.Both, .WordWrap = False, .Text = text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)}
        Dim form As New Form With {.Text = If(fileName = "", "Unbenannt", Path.GetFileName(fileName)) & " - Editor",
            .Width = 800, .Height = 600}
        form.Controls.Add(box)
        AddHandler form.Shown, Sub() box.Select(0, 0)
        Application.Run(form)
    End Sub
End Module
