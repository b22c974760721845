''' <summary>
''' Job templates: kept as .RCT files in the program's folder and listed in the main window.
''' </summary>
<Collection("UI")>
Public Class TemplateTests

    Public Sub New()
        UI.Reset()
    End Sub

    <Fact>
    Public Sub SavedTemplateComesBackWithItsOptions()
        Dim Expected As String = Nothing
        UI.Run(Sub()
                   Dim T As JobTemplate = JobTemplates.CreateTemplate("Nur oben")
                   T.RCO.RO_S = False
                   T.RCO.RO_E = False
                   T.RCO.RO_ETA = False
                   T.RCO.FileMask = "*.doc *.txt"
                   T.RCO.RO_XD = "alt temp"
                   ' With MinUnit KB, RO_MIN 2 is expected to come out as 2 * 1024 = 2048 bytes,
                   ' as /MIN:2048 asserted below.
                   T.RCO.RO_MIN = 2
                   T.RCO.MinUnit = "KB"
                   T.RCO.RO_R = 3
                   T.RCO.RO_LOG = "/tmp/vorlage.log"
                   T.RCO.LOG_Append = True
                   ' An empty RO_COPY is written as /NOCOPY in the command string.
                   T.RCO.RO_COPY = String.Empty
                   T.Save("")
                   ' The expected string is taken before reloading, so the reread template must
                   ' reproduce every option set above.
                   Expected = T.Get_CommandString(False)
                   ' A fresh TemplateManager means GetTemplate can only find what OpenTemplate
                   ' read from the .RCT file.
                   JobTemplates = New TemplateManager
                   JobTemplates.OpenTemplate(Path.Combine(UI.ProgramFolder, "Nur oben.RCT"))
                   Assert.Equal(Expected, JobTemplates.GetTemplate("Nur oben").Get_CommandString(False))
                   ' Read, the file is free again for saving.
                   File.Open(Path.Combine(UI.ProgramFolder, "Nur oben.RCT"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Dispose()
               End Sub)
        Assert.DoesNotContain("/E", Expected)
        Assert.Contains("/MIN:2048", Expected)
        Assert.Contains("/NOCOPY", Expected)
    End Sub

    <Fact>
    Public Sub TemplatesAreNamedRenamedAndDeleted()
        UI.Run(Sub()
                   Dim Combo As ComboBox = RoboGUI.My.MyProject.Forms.Form_Main.ComboBox_JobTemplate
                   ' The suggested name stays Jobvorlage 1 after Jobvorlage 2 exists, so it is the
                   ' lowest free number, not one after the highest.
                   Assert.Equal("Jobvorlage 1", JobTemplates.NewTemplateName)
                   JobTemplates.CreateTemplate("Jobvorlage 2").Save("")
                   Assert.Equal("Jobvorlage 1", JobTemplates.NewTemplateName)
                   ' A name already in use is refused both on creating and on renaming, Standard
                   ' included.
                   Assert.Throws(Of Exception)(Sub() JobTemplates.CreateTemplate("Jobvorlage 2"))
                   Assert.Throws(Of Exception)(Sub() JobTemplates.RenameTemplate("Jobvorlage 2", "Standard"))

                   ' Renaming is expected to move the .RCT file and replace the entry in the main
                   ' window's template box.
                   JobTemplates.RenameTemplate("Jobvorlage 2", "Bilder")
                   Assert.True(File.Exists(Path.Combine(UI.ProgramFolder, "Bilder.RCT")))
                   Assert.False(File.Exists(Path.Combine(UI.ProgramFolder, "Jobvorlage 2.RCT")))
                   Assert.Contains("Bilder", Combo.Items.Cast(Of String))
                   Assert.DoesNotContain("Jobvorlage 2", Combo.Items.Cast(Of String))

                   ' Deleting removes the template, its file and its entry in the template box.
                   JobTemplates.DeleteTemplate("Bilder")
                   Assert.Null(JobTemplates.GetTemplate("Bilder"))
                   Assert.False(File.Exists(Path.Combine(UI.ProgramFolder, "Bilder.RCT")))
                   Assert.DoesNotContain("Bilder", Combo.Items.Cast(Of String))
               End Sub)
    End Sub

    <Fact>
    Public Sub TemplateManagerListsTemplatesAndMarksAChange()
        UI.Run(Sub()
                   JobTemplates.CreateTemplate("Bilder").RCO.RO_MINAGE = "20260101"
                   ' GetTemplate returns the same object that CreateTemplate made, so both age
                   ' limits land on the Bilder template.
                   JobTemplates.GetTemplate("Bilder").RCO.RO_MAXAGE = "20261212"
                   Dim F As New Form_TemplateConfig
                   F.Show()
                   Dim Standard As ListViewItem = F.ListView_Templates.FindItemWithText("Standard")
                   ' The age filters of one template do not stay on for the next.
                   Dim Bilder As ListViewItem = F.ListView_Templates.FindItemWithText("Bilder")
                   Bilder.Selected = True
                   Assert.True(F.CheckBox_OlderThan.Checked And F.CheckBox_YoungerThan.Checked)
                   Standard.Selected = True
                   Assert.False(F.CheckBox_OlderThan.Checked Or F.CheckBox_YoungerThan.Checked)
                   ' After the reset only Standard and the new Bilder are listed.
                   Assert.Equal(2, F.ListView_Templates.Items.Count)
                   ' The second column shows the template's command string.
                   Assert.Equal(JobTemplates.GetTemplate("Standard").Get_CommandString(False), Standard.SubItems(1).Text)
                   Standard.Selected = True
                   ' The item's Tag is False until an option of the selected template is changed,
                   ' which sets it and enables Save.
                   Assert.False(CBool(Standard.Tag))
                   F.CheckBox_ETA.Checked = False
                   Assert.True(CBool(Standard.Tag))
                   Assert.True(F.Button_Save.Enabled)
                   F.Button_Save.PerformClick()
                   ' Saving writes the change into the Standard template and its .RCT file in the
                   ' program folder.
                   Assert.DoesNotContain("/ETA", JobTemplates.GetTemplate("Standard").Get_CommandString(False))
                   Assert.True(File.Exists(Path.Combine(UI.ProgramFolder, "Standard.RCT")))
                   F.Dispose()
               End Sub)
    End Sub

End Class
