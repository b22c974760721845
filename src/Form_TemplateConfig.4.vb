Partial Public Class Form_TemplateConfig
    Inherits System.Windows.Forms.Form

    Private Sub Button_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open.Click
        ' öffnen einer existierenden Jobvorlage
        With OpenFileDialog_FormTempConfig
            ' Only .RCT files in the program's own folder under the user's documents are offered,
            ' the same folder that template saving and deleting use.
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & IO.Path.DirectorySeparatorChar & Application.ProductName
            .DefaultExt = "*.RCT"
            .Filter = "RoboGUI-Jobvorlage|*.RCT"
            .Title = "Jobvorlage öffnen..."
            .CheckFileExists = True
        End With
        If OpenFileDialog_FormTempConfig.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim Files() As String = OpenFileDialog_FormTempConfig.FileNames ' liefert eine Array von Dateiinformationen (für den Fall dass eine Mehrfachauswahl getroffen wurde !)
            For Each F As String In Files
                ' A template that fails to load comes back as Nothing and gets no list entry.
                Dim JT As JobTemplate = JobTemplates.OpenTemplate(F) ' öffnen der Jobvorlage
                If JT IsNot Nothing Then
                    Dim LVI As ListViewItem = ListView_Templates.Items.Add(JT.Name)
                    LVI.SubItems.Add(JT.Get_CommandString(False))
                    LVI.Font = New Font(LVI.Font, FontStyle.Regular)
                    LVI.Tag = False
                    LVI.Selected = True
                    ' A template just read from its file has nothing to save, so Save stays
                    ' disabled.
                    Button_Save.Enabled = False
                    ' The form shows the options of the file handled last. With several files
                    ' chosen, only the final one stays visible.
                    Set_Values(JT.RCO)
                End If
            Next
        End If
    End Sub

End Class
