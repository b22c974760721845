' Plain stand-in for Internet Explorer (IEXPLORE.EXE) on machines that lack it: shows the address
' it was given in a window. It opens no network connection.
Imports System.Drawing
Imports System.Windows.Forms

Module Program
    <STAThread>
    Sub Main(args As String())
        Dim url = String.Join(" ", args).Trim()
        Dim address As New TextBox With {.ReadOnly = True, .Dock = DockStyle.Top, .Text = "Adresse: " & url}
        Dim note As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
            .Text = "Diese Seite wird hier nicht geladen." & vbCrLf & "Öffnen Sie die Adresse bei Bedarf in einem Browser."}
        Dim form As New Form With {.Text = If(url = "", "Leere Seite", url) & " - Internet Explorer", .Width = 640, .Height = 240}
        form.Controls.Add(note)
        form.Controls.Add(address)
        Application.Run(form)
    End Sub
End Module
