Imports System.Threading

''' <summary>
''' The copy jobs, driven through the job list as the main window drives them, with the stand-in
''' ROBOCOPY.EXE doing the copying.
''' </summary>
<Collection("UI")>
Public Class JobTests

    Public Sub New()
        UI.Reset()
    End Sub

    ''' <summary>
    ''' The job is created inside UI.Run and handed out through the captured local, so a test keeps
    ''' a reference whose state it can follow outside; TemplateName defaults to Standard.
    ''' </summary>
    Private Shared Function NewJob(ByVal Name As String, ByVal Source As String, ByVal Destination As String, Optional ByVal TemplateName As String = "Standard") As CopyJob
        Dim J As CopyJob = Nothing
        UI.Run(Sub() J = CopyJobs.CreateJob(Name, Source, Destination, TemplateName))
        Return J
    End Function

    ''' <summary>
    ''' Change receives the new template's RCO and whatever it returns is stored back, so a lambda
    ''' may change the options in place and return the same object.
    ''' </summary>
    Private Shared Sub NewTemplate(ByVal Name As String, ByVal Change As Func(Of ROBOCOPY_Options, ROBOCOPY_Options))
        UI.Run(Sub()
                   Dim T As JobTemplate = JobTemplates.CreateTemplate(Name)
                   T.RCO = Change(T.RCO)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartedJobCopiesTheTreeAndEndsFinished()
        Dim Source As String = UI.NewFolder("a.txt", "A", "sub dir/b.txt", "B")
        ' The destination has a space in its name and does not yet exist; the copy must create it
        ' together with the subfolder sub dir.
        Dim Destination As String = UI.NewFolder() & "/ziel ordner"
        Dim J As CopyJob = NewJob("Kopierjob 1", Source, Destination)
        UI.Run(Sub() CopyJobs.StartJob("Kopierjob 1"))
        ' fertig is the state a job reaches when its run has ended without error.
        UI.WaitFor(Function() J.Get_State = "fertig")
        Assert.Equal("B", File.ReadAllText(Path.Combine(Destination, "sub dir", "b.txt")))
        UI.Run(Sub()
                   Assert.Equal("fertig", J.Get_ListViewItem.Text)
                   Assert.Equal("fertig", J.Get_ListViewItem.ImageKey)
                   ' SubItems(3) is the fourth column of the job's list row, which is expected to
                   ' show the destination folder.
                   Assert.Equal(Destination, J.Get_ListViewItem.SubItems(3).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SimulatedJobCopiesNothing()
        Dim Source As String = UI.NewFolder("a.txt", "A")
        Dim Destination As String = UI.NewFolder()
        Dim J As CopyJob = NewJob("Kopierjob 1", Source, Destination)
        ' The second argument True asks for a simulated run: the job still ends fertig, but
        ' nothing may be copied into Destination.
        UI.Run(Sub() CopyJobs.StartJob("Kopierjob 1", True))
        UI.WaitFor(Function() J.Get_State = "fertig")
        Assert.Empty(Directory.GetFiles(Destination))
    End Sub

    <Fact>
    Public Sub MissingSourceMarksTheJobFaulty()
        ' The source is a folder that was never created, so the run must end in the state
        ' fehlerhaft.
        Dim J As CopyJob = NewJob("Kopierjob 1", UI.NewFolder() & "/fehlt", UI.NewFolder())
        UI.Run(Sub() CopyJobs.StartJob("Kopierjob 1"))
        UI.WaitFor(Function() J.Get_State = "fehlerhaft")
    End Sub

    <Fact>
    Public Sub JobWithBackslashFoldersCopiesItsFiles()
        Dim Source As String = UI.NewFolder("a.txt", "A")
        Dim Destination As String = UI.NewFolder()
        Dim J As CopyJob = NewJob("Kopierjob 1", Source.Replace("/", "\"), Destination.Replace("/", "\"))
        UI.Run(Sub() CopyJobs.StartJob("Kopierjob 1"))
        ' Waiting for any state other than gestartet and then asserting fertig lets a job that
        ' ends fehlerhaft fail the assert below at once rather than never becoming fertig.
        UI.WaitFor(Function() J.Get_State <> "gestartet")
        Assert.Equal("fertig", J.Get_State)
        Assert.True(File.Exists(Path.Combine(Destination, "a.txt")))
    End Sub

    <Fact>
    Public Sub EndlessJobIsStoppedByCancelAndAtItsCancelDate()
        NewTemplate("Endlos", Function(R)
                                  R.Endless = True
                                  R.RO_MOT = 1
                                  Return R
                              End Function)
        NewTemplate("Endlos bis", Function(R)
                                      R.Endless = True
                                      R.RO_MOT = 1
                                      R.CancelJob = True
                                      ' The cancel date lies two seconds after the template is
                                      ' made; after the 1 s sleep both jobs still run, and
                                      ' Kopierjob 2 is expected to stop by itself about a second
                                      ' later.
                                      R.CancelDate = Now.AddSeconds(2)
                                      Return R
                                  End Function)
        Dim Manual As CopyJob = NewJob("Kopierjob 1", UI.NewFolder("a.txt", "A"), UI.NewFolder(), "Endlos")
        Dim Timed As CopyJob = NewJob("Kopierjob 2", UI.NewFolder("a.txt", "A"), UI.NewFolder(), "Endlos bis")
        UI.Run(Sub()
                   CopyJobs.StartJob("Kopierjob 1")
                   CopyJobs.StartJob("Kopierjob 2")
               End Sub)
        Thread.Sleep(1000)
        UI.Run(Sub()
                   ' Two running jobs after one second show that endless jobs do not end on their
                   ' own after their first pass.
                   Assert.Equal(2, CopyJobs.RunningJobs)
                   ' Only Kopierjob 1 is cancelled by hand; Kopierjob 2 must reach gestoppt
                   ' through its cancel date alone.
                   CopyJobs.CancelJob("Kopierjob 1")
               End Sub)
        UI.WaitFor(Function() Manual.Get_State = "gestoppt" And Timed.Get_State = "gestoppt")
    End Sub

    <Fact>
    Public Sub ChainedJobsRunOneAfterTheOther()
        Dim Destination As String = UI.NewFolder()
        Dim First As CopyJob = NewJob("Kopierjob 1", UI.NewFolder("1.txt", "1"), Destination)
        Dim Second As CopyJob = NewJob("Kopierjob 2", UI.NewFolder("2.txt", "2"), Destination)
        UI.Run(Sub()
                   ' Only the first job is started, so Kopierjob 2 reaching fertig shows that the
                   ' chain started it.
                   First.NextJobToRun = "Kopierjob 2"
                   CopyJobs.StartJob("Kopierjob 1")
               End Sub)
        UI.WaitFor(Function() First.Get_State = "fertig" And Second.Get_State = "fertig")
        Assert.True(File.Exists(Path.Combine(Destination, "2.txt")))
    End Sub

    <Fact>
    Public Sub JobsAreDeactivatedActivatedAndDeleted()
        Dim J As CopyJob = NewJob("Kopierjob 1", UI.NewFolder(), UI.NewFolder())
        UI.Run(Sub()
                   J.Deactivate()
                   ' A deactivated job shows deaktiviert in its list row, and activating it
                   ' returns the state to erstellt.
                   Assert.Equal("deaktiviert", J.Get_ListViewItem.Text)
                   J.Activate()
                   Assert.Equal("erstellt", J.Get_State)
                   CopyJobs.DeleteJob("Kopierjob 1")
                   Assert.Equal(0, CopyJobs.CountJobs)
                   Assert.Equal(0, RoboGUI.My.MyProject.Forms.Form_Main.ListView_JobQueue.Items.Count)
                   ' xUnit's Assert.Throws(Of Exception) passes only for an exception of exactly
                   ' that type, not for a derived one.
                   Assert.Throws(Of Exception)(Sub() CopyJobs.DeleteJob("Kopierjob 1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub CopiedJobIsPastedWithFoldersAndOptions()
        NewTemplate("Protokoll", Function(R)
                                     R.RO_LOG = "/tmp/kopie.log"
                                     Return R
                                 End Function)
        Dim Source As String = UI.NewFolder()
        NewJob("Original", Source, "/tmp/ziel", "Protokoll")
        UI.Run(Sub()
                   ' Text on the clipboard is no job list: nothing is pasted.
                   Clipboard.SetText("Kein Job")
                   CopyJobs.PasteJobsFromClipboard()
                   Assert.Equal(1, CopyJobs.CountJobs)
                   ' Original stays in the list, so the pasted copy is expected under the default
                   ' name Kopierjob 1.
                   CopyJobs.CopyJobsToClipboard(New List(Of String) From {"Original"})
                   CopyJobs.PasteJobsFromClipboard()
                   Dim Pasted As CopyJob = CopyJobs.GetJob("Kopierjob 1")
                   Assert.Equal(Source, Pasted.SourceDirectory)
                   Assert.Equal("/tmp/ziel", Pasted.DestinationDirectory)
                   ' The log file comes from the Protokoll template, so the paste must carry the
                   ' options as well as the folders.
                   Assert.Equal("/tmp/kopie.log", Pasted.Get_LOGFileName)
               End Sub)
    End Sub

    <Fact>
    Public Sub SavedJobIsOpenedAgainWithFoldersAndOptions()
        NewTemplate("Auswahl", Function(R)
                                   R.RO_XF = "*.tmp"
                                   R.RO_LOG = "/tmp/Job Log.txt"
                                   Return R
                               End Function)
        Dim Source As String = UI.NewFolder("a.txt", "A", "b.tmp", "B")
        Dim Destination As String = UI.NewFolder() & "/Ziel Mit Leerzeichen"
        NewJob("Gesichert", Source, Destination, "Auswahl")
        UI.Run(Sub()
                   ' Saving is expected to write Gesichert.RCJ into UI.ProgramFolder; the fresh
                   ' JobManager then knows only what OpenJob reads back.
                   CopyJobs.SaveUnsavedJobs()
                   Assert.False(CopyJobs.UnsavedJobsExists)
                   CopyJobs = New JobManager
                   CopyJobs.OpenJob(Path.Combine(UI.ProgramFolder, "Gesichert.RCJ"))
               End Sub)
        Dim J As CopyJob = CopyJobs.GetJob("Gesichert")
        Assert.Equal(Source, J.SourceDirectory)
        Assert.Equal(Destination, J.DestinationDirectory)
        Assert.Equal("/tmp/Job Log.txt", J.Get_LOGFileName)
        ' A job just read from its file counts as unchanged.
        Assert.False(J.IsChanged)
        UI.Run(Sub() CopyJobs.StartJob("Gesichert"))
        UI.WaitFor(Function() J.Get_State = "fertig")
        Assert.True(File.Exists(Path.Combine(Destination, "a.txt")))
        ' b.tmp matches the exclusion *.tmp from the template, and the log path with a space must
        ' survive the save, since the log is read from it below.
        Assert.False(File.Exists(Path.Combine(Destination, "b.tmp")))
        Assert.Contains("a.txt", File.ReadAllText("/tmp/Job Log.txt"))
    End Sub

    <Fact>
    Public Sub ScheduledTaskReachesTheSchedulerOrThrows()
        Dim Tasks As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "schtasks.txt")
        File.Delete(Tasks)
        Create_ScheduledTask(True, "TÄGLICH", "Sicherung", "ROBOCOPY.EXE a b /E", "12:30:00", "benutzer", "geheim")
        Dim Entry As String = File.ReadAllText(Tasks)
        Assert.Contains("Sicherung", Entry)
        Assert.Contains("DAILY", Entry)
        Assert.Throws(Of Exception)(Sub() Create_ScheduledTask(False, "STÜNDLICH", "Sicherung", "x", "", "benutzer", "geheim"))
    End Sub

End Class
