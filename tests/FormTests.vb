''' <summary>
''' The main window, the job dialog and the options dialog, opened as a user opens them.
''' </summary>
<Collection("UI")>
Public Class FormTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so UI.Reset runs before each test of this class.
    ''' </summary>
    Public Sub New()
        UI.Reset()
    End Sub

    <Fact>
    Public Sub MainWindowOpensOnAFreshFolderAndLoadsSavedJobs()
        Dim Source As String = UI.NewFolder()
        UI.Run(Sub()
                   ' Saving with an empty argument is expected to write Gespeichert.RCJ into
                   ' UI.ProgramFolder, where the File.Move below picks it up.
                   CopyJobs.CreateJob("Gespeichert", Source, "/tmp/ziel").Save("")
                   CopyJobs = New JobManager
                   JobTemplates = New TemplateManager
                   ' Disposing the default instance makes the next access to My.Forms.Form_Main
                   ' build a new window, so each later Show starts that window afresh.
                   RoboGUI.My.MyProject.Forms.Form_Main.Dispose()
                   RoboGUI.My.MySettings.Default.LoadJobsAtStart = True
               End Sub)
        ' The saved job is parked outside before the folder is deleted, so the first start meets
        ' no program folder at all and the last one finds the job back in place.
        File.Move(Path.Combine(UI.ProgramFolder, "Gespeichert.RCJ"), "/tmp/Gespeichert.RCJ")
        Directory.Delete(UI.ProgramFolder, True)
        UI.Run(Sub()
                   Dim Main As Form_Main = RoboGUI.My.MyProject.Forms.Form_Main
                   Main.Show()
                   ' DoEvents lets the messages queued by Show be handled before the asserts read
                   ' the folder, the Standard template and the status text.
                   Application.DoEvents()
                   Assert.True(Directory.Exists(UI.ProgramFolder))
                   Assert.NotNull(JobTemplates.GetTemplate("Standard"))
                   Assert.StartsWith("RoboGUI, Version ", Main.StatusStrip_Message.Text)
                   Main.Dispose()
               End Sub)
        File.Move("/tmp/Gespeichert.RCJ", Path.Combine(UI.ProgramFolder, "Gespeichert.RCJ"))
        UI.Run(Sub()
                   ' With fresh managers the count of 1 can only come from Gespeichert.RCJ being
                   ' read at start, as LoadJobsAtStart was set to True in the first block.
                   CopyJobs = New JobManager
                   JobTemplates = New TemplateManager
                   Dim Main As Form_Main = RoboGUI.My.MyProject.Forms.Form_Main
                   Main.Show()
                   Application.DoEvents()
                   Assert.Equal(Source, CopyJobs.GetJob("Gespeichert").SourceDirectory)
                   Assert.Equal("1", Main.StatusStrip_JobCount.Text)
                   Main.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub JobDialogKeepsSizesAndRefusesATakenName()
        UI.Run(Sub()
                   ' An existing Kopierjob 1 is what the name typed further down must clash with.
                   CopyJobs.CreateJob("Kopierjob 1", "/tmp", "/tmp")
                   Dim Options As New ROBOCOPY_Options
                   Options.Set_StandardValues()
                   ' 5242880 is 5 * 1024 * 1024, so the dialog is expected to show 5 with the unit
                   ' MB.
                   Options.RO_MIN = 5242880
                   ' 1024L ^ 4 is a Double in VB; 3 * 1099511627776 = 3298534883328 is exact, and
                   ' the dialog is expected to show it as 3 TB.
                   Options.RO_MAX = 3 * 1024L ^ 4
                   ' A day above 12 is read back only under the German culture that the program is made for.
                   Options.RO_MINAGE = "20261215"
                   Dim F As New Form_JobConfig
                   F.Set_Values(Options)
                   Assert.Equal(5D, F.NumericUpDown_MinSize.Value)
                   Assert.Equal("MB", F.ComboBox_MinSize.Text)
                   Assert.Equal("TB", F.ComboBox_MaxSize.Text)
                   Dim Read As ROBOCOPY_Options = F.Get_Values()
                   ' Reading the dialog back turns 5 MB and 3 TB into bytes again, so the option
                   ' string carries the two original numbers unchanged.
                   Assert.Contains(" /MIN:5242880 /MAX:3298534883328", Read.Get_ROBOCOPYOptionsString())
                   Assert.Equal("20261215", Read.RO_MINAGE)
                   ' The output options need a log file or the console.
                   F.CheckBox_OutputConsole.Checked = False
                   Assert.False(F.GroupBox_Output.Enabled)
                   F.CheckBox_OutputConsole.Checked = True
                   Assert.True(F.GroupBox_Output.Enabled)

                   ' The Tag differs from the typed name, which belongs to the job created above;
                   ' closing with OK must then leave the error text asserted below.
                   F.Tag = "Kopierjob 2"
                   F.TextBox_JobName.Text = "Kopierjob 1"
                   F.Show()
                   ' The form is shown without ShowDialog, so DialogResult is set by hand before
                   ' Close to make it an OK close.
                   F.DialogResult = DialogResult.OK
                   F.Close()
                   Assert.Equal("Jobname bereits vergeben !", F.ErrorProvider_FormJobConfig.GetError(F.TextBox_JobName))
                   F.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsAreKeptOnOkAndDroppedOnCancel()
        UI.Run(Sub()
                   ' Starting from False makes a True after OK a value the dialog itself must have
                   ' written.
                   RoboGUI.My.MySettings.Default.CancelJobsAtEnd = False
                   Dim F As New Form_Options
                   F.Show()
                   F.CheckBox_CancelJobsAtEnd.Checked = True
                   F.OK_Button.PerformClick()
                   ' Shown modal, setting DialogResult would close it; shown here without, it is closed by hand.
                   F.Close()
                   Assert.True(RoboGUI.My.MySettings.Default.CancelJobsAtEnd)
                   F = New Form_Options
                   F.Show()
                   F.CheckBox_CancelJobsAtEnd.Checked = False
                   F.Cancel_Button.PerformClick()
                   ' Cancel keeps the True saved by the first dialog although the box was cleared.
                   Assert.True(RoboGUI.My.MySettings.Default.CancelJobsAtEnd)
               End Sub)
    End Sub

End Class
