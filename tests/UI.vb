Imports System.Threading

''' <summary>
''' Runs test code on one UI thread with a message loop, as the program does: the default form
''' instances belong to that thread, and the jobs hand their state changes to it.
''' </summary>
Friend Module UI

    Private Invoker As Control
    Private ReadOnly Ready As New ManualResetEvent(False)

    Friend Sub Run(ByVal Action As Action)
        If Invoker Is Nothing Then
            Dim T As New Thread(Sub()
                                    Invoker = New Control
                                    Invoker.CreateControl()
                                    Ready.Set()
                                    Application.Run()
                                End Sub)
            T.SetApartmentState(ApartmentState.STA)
            T.IsBackground = True
            T.Start()
            Ready.WaitOne()
        End If
        Invoker.Invoke(Action)
    End Sub

    ''' <summary>
    ''' Waits up to 30 seconds for the condition, checked on the UI thread.
    ''' </summary>
    Friend Sub WaitFor(ByVal Condition As Func(Of Boolean))
        Dim Until As Date = Now.AddSeconds(30)
        Dim Done As Boolean = False
        Do
            Run(Sub() Done = Condition())
            If Done Then Exit Sub
            Thread.Sleep(100)
        Loop While Now < Until
        Throw New TimeoutException("Bedingung nicht erfüllt")
    End Sub

    ''' <summary>
    ''' A fresh program state: no jobs, only the "Standard" template, the stand-in ROBOCOPY.EXE.
    ''' </summary>
    Friend Sub Reset()
        Run(Sub()
                CopyJobs = New JobManager
                JobTemplates = New TemplateManager
                RoboGUI.My.MyProject.Forms.Form_Main.ListView_JobQueue.Items.Clear()
                ' As in the shown main window, the list's handle hands the jobs' state changes to this thread.
                Dim ListHandle As IntPtr = RoboGUI.My.MyProject.Forms.Form_Main.ListView_JobQueue.Handle
                RoboGUI.My.MyProject.Forms.Form_Main.ComboBox_JobTemplate.Items.Clear()
                RoboGUI.My.MySettings.Default.ROBOCOPYPath = StubPath("ROBOCOPY.EXE")
                ROBOCOPYVersion = FileVersionInfo.GetVersionInfo(RoboGUI.My.MySettings.Default.ROBOCOPYPath)
                JobTemplates.CreateTemplate("Standard")
            End Sub)
        Directory.CreateDirectory(ProgramFolder)
    End Sub

    Friend Function StubPath(ByVal Name As String) As String
        Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(UI).Assembly.Location), "..", "..", "stubs", "bin", Name))
    End Function

    ''' <summary>
    ''' &lt;My Documents&gt;/&lt;ProductName&gt;, where jobs and templates are kept.
    ''' </summary>
    Friend Function ProgramFolder() As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "RoboGUI")
    End Function

    ''' <summary>
    ''' A new folder with the given files (name, text) in it.
    ''' </summary>
    Friend Function NewFolder(ParamArray Files() As String) As String
        Dim F As String = Path.Combine(Path.GetTempPath(), "robogui-test-" & Guid.NewGuid.ToString("N").Substring(0, 8))
        Directory.CreateDirectory(F)
        For I As Integer = 0 To Files.Length - 2 Step 2
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(F, Files(I))))
            File.WriteAllText(Path.Combine(F, Files(I)), Files(I + 1))
        Next
        Return F
    End Function

End Module
