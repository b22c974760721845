''' <summary>
''' The start screen: product name, version and copyright from the assembly information.
''' </summary>
Public Class Form_SplashScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor builds the whole screen in code: a borderless window of 360 by 140 pixels,
    ''' centred on the screen and kept out of the taskbar.
    ''' </summary>
    Public Sub New()
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        Size = New Size(360, 140)
        Dim Label_Info As New Label
        Label_Info.Dock = DockStyle.Fill
        Label_Info.TextAlign = ContentAlignment.MiddleCenter
        ' Font here is the form's own font. Only its family is reused, at size 11.
        Label_Info.Font = New Font(Font.FontFamily, 11)
        Label_Info.Text = My.Application.Info.ProductName & NewLine(2) & "Version " & My.Application.Info.Version.ToString & NewLine(1) & My.Application.Info.Copyright
        Controls.Add(Label_Info)
    End Sub

End Class
