Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' One ROBOCOPY copy job: its folders, its options and its row in the job queue of the main form.
''' The state strings are also the image keys of the main form's status images.
''' </summary>
Friend Class CopyJob

#Region "Private Attributes"

    Private N As String = String.Empty
    Private SD As String = String.Empty
    Private DD As String = String.Empty
    Private State As String = "erstellt"
    Private RCO As ROBOCOPY_Options
    Private LVI As New ListViewItem
    Private WithEvents ROBOCOPYProcess As Process
    Private CancelTimer As Threading.Timer
    Private Cancelled As Boolean = False

#End Region

#Region "Constructor"

    ''' <summary>
    ''' The options come from the named template, or are the standard values when none is named or
    ''' the name is unknown. A new job counts as unsaved.
    ''' </summary>
    Friend Sub New(ByVal Name As String, ByVal Source As String, ByVal Destination As String, Optional ByVal TemplateName As String = "")
        N = Name
        SD = Source
        DD = Destination
        Dim T As JobTemplate = JobTemplates.GetTemplate(TemplateName)
        If T IsNot Nothing Then
            RCO = T.RCO
        Else
            RCO.Set_StandardValues()
        End If
        Refresh_ListViewItem()
    End Sub

#End Region

#Region "Properties"

    Friend FullFilename As String = String.Empty
    Friend IsChanged As Boolean = True
    Friend NextJobToRun As String = String.Empty

    Friend Property Name As String
        Get
            Return N
        End Get
        Set(ByVal value As String)
            N = value
            Refresh_ListViewItem()
        End Set
    End Property

    Friend Property SourceDirectory As String
        Get
            Return SD
        End Get
        Set(ByVal value As String)
            SD = value
            Refresh_ListViewItem()
        End Set
    End Property

    Friend Property DestinationDirectory As String
        Get
            Return DD
        End Get
        Set(ByVal value As String)
            DD = value
            Refresh_ListViewItem()
        End Set
    End Property

    Friend ReadOnly Property Get_State As String
        Get
            Return State
        End Get
    End Property

    Friend ReadOnly Property Get_LOGFileName As String
        Get
            Return RCO.RO_LOG
        End Get
    End Property

    Friend ReadOnly Property Get_ListViewItem As ListViewItem
        Get
            Return LVI
        End Get
    End Property

    ''' <summary>
    ''' A copy of the row that also carries the options, serialised into the text of an extra
    ''' sub-item: only the texts of an item go through the clipboard on every platform.
    ''' </summary>
    Friend Property CompleteJobListViewItem As ListViewItem
        Get
            Dim Item As ListViewItem = CType(LVI.Clone, ListViewItem)
            Dim Stream As New MemoryStream
            Dim Formatter As New BinaryFormatter
            Formatter.Serialize(Stream, RCO)
            Item.SubItems.Add(Convert.ToBase64String(Stream.ToArray))
            Return Item
        End Get
        Set(ByVal value As ListViewItem)
            Dim Formatter As New BinaryFormatter
            RCO = CType(Formatter.Deserialize(New MemoryStream(Convert.FromBase64String(value.SubItems(4).Text))), ROBOCOPY_Options)
            IsChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The whole call: ROBOCOPY.EXE, the folders, quoted when they hold a space or a backslash, and
    ''' the options.
    ''' </summary>
    Private ReadOnly Property CommandString As String
        Get
            Return My.Settings.ROBOCOPYPath & " " & Arguments(False)
        End Get
    End Property

    Private ReadOnly Property Arguments(ByVal Simulate As Boolean) As String
        Get
            Return Quote(SD) & " " & Quote(DD) & RCO.Get_ROBOCOPYOptionsString(Simulate)
        End Get
    End Property

    Private Shared Function Quote(ByVal Folder As String) As String
        If (Folder.Contains(" ") Or Folder.Contains("\")) And Not Folder.Contains("""") Then Return """" & Folder & """"
        Return Folder
    End Function

#End Region

#Region "Functions"

    ''' <summary>
    ''' Sets the state and brings the row up to date. A change from a process's thread is handed to
    ''' the thread of the list view.
    ''' </summary>
    Private Sub Set_State(ByVal NewState As String)
        State = NewState
        Refresh_ListViewItem()
    End Sub

    Private Sub Refresh_ListViewItem()
        If LVI.ListView IsNot Nothing AndAlso LVI.ListView.InvokeRequired Then
            LVI.ListView.BeginInvoke(New MethodInvoker(AddressOf Refresh_ListViewItem))
            Exit Sub
        End If
        LVI.Text = State
        LVI.ImageKey = State
        Do While LVI.SubItems.Count < 4
            LVI.SubItems.Add(String.Empty)
        Loop
        LVI.SubItems(1).Text = N
        LVI.SubItems(2).Text = SD
        LVI.SubItems(3).Text = DD
    End Sub

    ''' <summary>
    ''' Fills the job dialog, shows it and takes name, folders and options back on OK.
    ''' </summary>
    Friend Function Show_ConfigWindow() As DialogResult
        Dim F As New Form_JobConfig
        F.Tag = N
        F.TextBox_JobName.Text = N
        F.TextBox_Source.Text = SD
        F.TextBox_Destination.Text = DD
        For Each T As JobTemplate In JobTemplates.AllTemplates
            F.ComboBox_Templates.Items.Add(T.Name)
        Next
        F.ComboBox_Templates.SelectedIndex = F.ComboBox_Templates.FindStringExact("[Benutzerdefiniert]")
        F.Label_JobStatus.Text = State
        F.LinkLabel_ROBOCOPYPath.Text = My.Settings.ROBOCOPYPath
        If ROBOCOPYVersion IsNot Nothing Then
            F.Label_ROBOCOPYVer.Text = ROBOCOPYVersion.FileMajorPart & "." & ROBOCOPYVersion.FileMinorPart & "." & ROBOCOPYVersion.FileBuildPart & "." & ROBOCOPYVersion.FilePrivatePart
        End If
        ' The dialog's Load resets its options to the standard values, so the job's follow it.
        AddHandler F.Load, Sub() F.Set_Values(RCO)

        Show_ConfigWindow = F.ShowDialog()
        If Show_ConfigWindow = DialogResult.OK Then
            N = F.TextBox_JobName.Text
            SD = F.TextBox_Source.Text.Trim(""""c)
            DD = F.TextBox_Destination.Text.Trim(""""c)
            RCO = F.Get_Values()
            IsChanged = True
            Refresh_ListViewItem()
        End If
        F.Dispose()
    End Function

    ''' <summary>
    ''' Runs ROBOCOPY.EXE at the priority chosen in the options. An endless job that is to be
    ''' cancelled is ended at its CancelDate.
    ''' </summary>
    Friend Sub Start(ByVal Simulate As Boolean)
        ROBOCOPYProcess = New Process
        ROBOCOPYProcess.StartInfo = New ProcessStartInfo(My.Settings.ROBOCOPYPath, Arguments(Simulate))
        ROBOCOPYProcess.StartInfo.UseShellExecute = False
        ROBOCOPYProcess.EnableRaisingEvents = True
        Cancelled = False
        ROBOCOPYProcess.Start()
        Select Case My.Settings.ROBOCOPYPrio
            Case "Echtzeit"
                ROBOCOPYProcess.PriorityClass = ProcessPriorityClass.RealTime
            Case "Höher als normal"
                ROBOCOPYProcess.PriorityClass = ProcessPriorityClass.AboveNormal
            Case "Hoch"
                ROBOCOPYProcess.PriorityClass = ProcessPriorityClass.High
            Case "Niedriger als normal"
                ROBOCOPYProcess.PriorityClass = ProcessPriorityClass.BelowNormal
            Case "niedrig"
                ROBOCOPYProcess.PriorityClass = ProcessPriorityClass.Idle
        End Select
        Set_State("gestartet")
        If RCO.Endless And RCO.CancelJob Then
            Dim Due As TimeSpan = RCO.CancelDate - Now
            If Due < TimeSpan.Zero Then Due = TimeSpan.Zero
            CancelTimer = New Threading.Timer(Sub(O) Cancel(), Nothing, Due, Threading.Timeout.InfiniteTimeSpan)
        End If
    End Sub

    ''' <summary>
    ''' ROBOCOPY exits below 8 when nothing failed. When the job ends, the job it is chained to
    ''' starts.
    ''' </summary>
    Private Sub ROBOCOPYProcess_Exited(ByVal sender As Object, ByVal e As EventArgs) Handles ROBOCOPYProcess.Exited
        If LVI.ListView IsNot Nothing AndAlso LVI.ListView.InvokeRequired Then
            LVI.ListView.BeginInvoke(New EventHandler(AddressOf ROBOCOPYProcess_Exited), sender, e)
            Exit Sub
        End If
        If CancelTimer IsNot Nothing Then CancelTimer.Dispose()
        If Cancelled Then
            Set_State("gestoppt")
        ElseIf CType(sender, Process).ExitCode < 8 Then
            Set_State("fertig")
        Else
            Set_State("fehlerhaft")
        End If
        If NextJobToRun <> String.Empty Then
            Dim NextJob As String = NextJobToRun
            NextJobToRun = String.Empty
            CopyJobs.StartJob(NextJob)
        End If
    End Sub

    Friend Sub Cancel()
        Cancelled = True
        If ROBOCOPYProcess IsNot Nothing AndAlso Not ROBOCOPYProcess.HasExited Then ROBOCOPYProcess.Kill()
    End Sub

    Friend Sub Activate()
        Set_State("erstellt")
    End Sub

    Friend Sub Deactivate()
        Set_State("deaktiviert")
    End Sub

    Friend Sub Delete()
        LVI.Remove()
    End Sub

    Friend Sub Schedule()
        Dim F As New Form_SchTask
        F.TextBox_SchedJobName.Text = N
        F.TextBox_CommandString.Text = CommandString
        Dim Result As DialogResult = F.ShowDialog()
        F.Dispose()
        If Result <> DialogResult.OK Then Throw New Exception("Das Planen wurde abgebrochen.")
        Set_State("geplant")
    End Sub

    ''' <summary>
    ''' Writes the job file through ROBOCOPY /SAVE, as JobTemplate.Save does, but with the folders.
    ''' Without a file name the job goes back to its own file, or to "&lt;Name&gt;.RCJ" in the
    ''' program's folder under the user's documents.
    ''' </summary>
    Friend Sub Save(ByVal FileName As String)
        If FileName = String.Empty Then FileName = FullFilename
        If FileName = String.Empty Then
            FileName = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments & Path.DirectorySeparatorChar & Application.ProductName, N)
        End If
        If FileName.ToUpper.EndsWith(".RCJ") Then FileName = FileName.Substring(0, FileName.Length - 4)

        Shell(CommandString & " /QUIT /SAVE:""" & FileName.Trim(""""c) & """", AppWinStyle.Hide, True, 30000)
        If Not My.Computer.FileSystem.FileExists(FileName & ".RCJ") Then
            Throw New Exception("Der Job """ & N & """ konnte nicht nach " & FileName & ".RCJ gespeichert werden.")
        End If
        JobTemplate.AppendInfo(FileName & ".RCJ", RCO)
        FullFilename = FileName & ".RCJ"
        IsChanged = False
    End Sub

    ''' <summary>
    ''' Reads folders and options back from a job file.
    ''' </summary>
    Friend Sub OpenJob(ByVal FileName As String)
        Dim T As New JobTemplate
        T.OpenTemplate(FileName)
        RCO = T.RCO
        SD = RCO.SourceDirectory
        DD = RCO.DestinationDirectory
        FullFilename = FileName
        IsChanged = False
        Refresh_ListViewItem()
    End Sub

#End Region

End Class
