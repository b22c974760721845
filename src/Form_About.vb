''' <summary>
''' Hilfe > Info: product name, version and copyright from the assembly information.
''' </summary>
Public Class Form_About
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole dialog in code. When it is shown modally, it closes through the OK button's
    ''' DialogResult.
    ''' </summary>
    Public Sub New()
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        Size = New Size(360, 180)
        Text = "Info über " & My.Application.Info.ProductName
        Dim Label_Info As New Label
        Label_Info.Dock = DockStyle.Fill
        Label_Info.TextAlign = ContentAlignment.MiddleCenter
        Label_Info.Text = My.Application.Info.ProductName & NewLine(2) & "Version " & My.Application.Info.Version.ToString & NewLine(1) & My.Application.Info.Copyright
        Dim OK_Button As New Button
        OK_Button.Text = "OK"
        OK_Button.Dock = DockStyle.Bottom
        OK_Button.DialogResult = DialogResult.OK
        ' WinForms docks controls in reverse order of adding. The button added last takes the
        ' bottom edge first, and the label fills what remains.
        Controls.Add(Label_Info)
        Controls.Add(OK_Button)
        ' Enter then clicks OK, which closes the dialog.
        AcceptButton = OK_Button
    End Sub

End Class
