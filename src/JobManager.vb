' Keeps the program's copy jobs in one list, each name used once, and mirrors every change into
' the main form's job queue list view and its job-count status text. Callers address jobs by name.
' Each operation first looks the name up with a linear scan, throws if the name is missing (or
' already taken, when creating), and then forwards to the CopyJob. Pasting from the clipboard and
' opening a job file both add jobs through CreateJob. The state strings from CopyJob.Get_State
' decide which jobs may start, which count as running and which get cancelled.
Imports System.IO

Friend Class JobManager

    ''' <summary>
    ''' The single store of jobs. The list view and the count label are only kept in step by the
    ''' methods below, so jobs must not be added to or removed from it directly.
    ''' </summary>
    Private Jobs As New List(Of CopyJob)

#Region "Job-Ops"

    ''' <summary>
    ''' Job names act as keys. A duplicate name throws instead of replacing the existing job, so
    ''' callers that need a free name take NewJobName first.
    ''' </summary>
    Friend Function CreateJob(ByVal Name As String, ByVal QuellVerzeichnis As String, ByVal ZielVerzeichnis As String, Optional ByVal VorlagenName As String = "") As CopyJob
        If JobExists(Name) = False Then
            Dim J As New CopyJob(Name, QuellVerzeichnis, ZielVerzeichnis, VorlagenName)

            Jobs.Add(J)
            Form_Main.ListView_JobQueue.Items.Add(J.Get_ListViewItem)
            ' The new job's row is selected so it is the one shown as active in the queue.
            J.Get_ListViewItem.Selected = True
            Form_Main.StatusStrip_JobCount.Text = CountJobs.ToString
            Return J
        Else
            Throw New Exception("Es existiert bereits ein Kopierjob mit dem Namen """ & Name & """ !")
        End If
    End Function

    Friend Sub DeleteJob(ByVal Name As String)
        If JobExists(Name) = True Then
            Dim J As CopyJob
            J = GetJob(Name)
            ' The job leaves the list before its own Delete runs, so name lookups no longer find
            ' it even if Delete fails.
            Jobs.Remove(J)
            J.Delete()
            Form_Main.StatusStrip_JobCount.Text = CountJobs.ToString
        Else
            Throw New Exception("Es existiert kein Kopierjob mit dem Namen """ & Name & """ !")
        End If
    End Sub

    Friend Sub StartJob(Name As String, Optional ByVal Simulate As Boolean = False)
        If JobExists(Name) Then
            Dim J As CopyJob
            J = GetJob(Name)

            ' Only jobs in one of these states are started. A job in any other state, such as
            ' "gestartet", is left alone without an error.
            Select Case J.Get_State
                Case "erstellt", "geplant", "fertig", "gestoppt", "fehlerhaft"
                    J.Start(Simulate)
            End Select
        Else
            Throw New Exception("Es existiert kein Kopierjob mit dem Namen """ & Name & """ !")
        End If
    End Sub

    Friend Sub CancelJob(ByVal Name As String)
        If JobExists(Name) = True Then
            GetJob(Name).Cancel()
        Else
            Throw New Exception("Es existiert kein Kopierjob mit dem Namen """ & Name & """ !")
        End If
    End Sub

    Friend Sub ScheduleJob(ByVal Name As String)
        If JobExists(Name) = True Then
            GetJob(Name).Schedule()
        Else
            Throw New Exception("Es existiert kein Kopierjob mit dem Namen """ & Name & """ !")
        End If
    End Sub

    Friend Sub CopyJobsToClipboard(ByVal Names As List(Of String))
        ' The complete list view items of all named jobs are gathered and put on the clipboard as
        ' one serializable list, which PasteJobsFromClipboard reads back.
        Dim LVIL As New List(Of ListViewItem)
        For Each N As String In Names
            Dim J As CopyJob = GetJob(N)
            If JobExists(N) Then
                LVIL.Add(J.CompleteJobListViewItem)
            Else
                Throw New Exception("Es existiert kein Kopierjob mit dem Namen """ & N & """ !")
            End If
        Next
        Clipboard.SetData(System.Windows.Forms.DataFormats.Serializable, LVIL)

    End Sub

    Friend Sub PasteJobsFromClipboard()
        ' Sub-items 2 and 3 give the source and destination folders. A clipboard without a job list,
        ' such as text, pastes nothing.
        Dim LVIL As List(Of ListViewItem) = TryCast(Clipboard.GetData(System.Windows.Forms.DataFormats.Serializable), List(Of ListViewItem))
        If LVIL Is Nothing Then Exit Sub
        Dim LVI As ListViewItem = Nothing
        For Each LVI In LVIL
            ' Each pasted job gets a fresh generated name rather than its old one, so pasting a
            ' job that still exists does not make CreateJob throw. Its complete list view item is
            ' then taken over from the clipboard copy.
            Dim J As CopyJob = CreateJob(NewJobName, LVI.SubItems(2).Text, LVI.SubItems(3).Text)
            J.CompleteJobListViewItem = LVI
        Next
    End Sub

#End Region

#Region "Job-Properties"

    ''' <summary>
    ''' Returns 0 rather than failing if the list is Nothing. The lookups below rely on this guard
    ''' before they scan.
    ''' </summary>
    Friend ReadOnly Property CountJobs As Integer
        Get
            If Me.Jobs Is Nothing Then
                Return 0
            End If
            Return Me.Jobs.Count
        End Get
    End Property

    ''' <summary>
    ''' As the default property, an instance indexed by a name, as in manager("Kopierjob 1"), yields
    ''' this Boolean. The first job whose Name equals the argument ends the scan.
    ''' </summary>
    Friend Default ReadOnly Property JobExists(ByVal Name As String) As Boolean
        Get
            If CountJobs = 0 Then Return False
            Dim J As CopyJob = Nothing
            For Each J In Jobs
                If J.Name = Name Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Counts up from 1 and returns the first unused number, so gaps are filled. With only
    ''' "Kopierjob 2" present the result is "Kopierjob 1"; with 1 and 2 present it is "Kopierjob 3".
    ''' </summary>
    Friend ReadOnly Property NewJobName As String
        Get
            Dim Prefix As String = "Kopierjob "
            Dim I As Integer = 1
            Do While JobExists(Prefix & I.ToString) = True
                I += 1
            Loop
            Return Prefix & I.ToString
        End Get
    End Property

    Friend ReadOnly Property RunningJobs As Integer
        Get
            Dim Cnt As Integer = 0
            For Each J As CopyJob In Jobs
                If J.Get_State = "gestartet" Then
                    Cnt += 1
                End If
            Next
            Return Cnt
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing, not an exception, for an unknown name. That is why the job operations check
    ''' JobExists before they use the result.
    ''' </summary>
    Friend ReadOnly Property GetJob(ByVal Name As String) As CopyJob
        Get
            If CountJobs = 0 Then
                Return Nothing
            End If
            Dim J As CopyJob = Nothing
            For Each J In Jobs
                If J.Name = Name Then
                    Return J
                End If
            Next
            Return Nothing
        End Get
    End Property

    Friend ReadOnly Property UnsavedJobsExists As Boolean
        Get
            For Each J As CopyJob In Jobs
                If J.IsChanged Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property

    Friend Sub SaveUnsavedJobs()
        For Each J As CopyJob In Me.Jobs
            If J.IsChanged Then
                J.Save(String.Empty)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Cancels by name through CancelJob, one job at a time. Jobs in other states are skipped.
    ''' </summary>
    Friend Sub CancelAllRunningJobs()
        For Each J As CopyJob In Me.Jobs
            If J.Get_State = "gestartet" Then
                CancelJob(J.Name)
            End If
        Next
    End Sub


    Friend Sub OpenJob(ByVal FileName As String)
        ' The job is named after the file without its extension, so "Backup.RCJ" becomes the job
        ' "Backup".
        Dim JobName As String = Path.GetFileNameWithoutExtension(FileName)
        If JobExists(JobName) = False Then
            ' The job is first created with the current directory as both source and destination.
            ' J.OpenJob then loads the real settings from the file.
            Dim J As CopyJob = CreateJob(JobName, My.Computer.FileSystem.CurrentDirectory, My.Computer.FileSystem.CurrentDirectory)
            J.OpenJob(FileName)
        Else
            ' Unlike CreateJob, a taken name here ends with a message box instead of an exception.
            MsgBox("Es existiert bereits ein Job mit dem Namen """ & JobName & """ !", MsgBoxStyle.Exclamation, "Fehler beim Öffnen eines Jobs")
        End If
    End Sub

#End Region

End Class
