' Plain stand-in for System.Deployment.Application.ApplicationDeployment (ClickOnce) on machines
' that lack it (Mono). The program counts as deployed only when the environment variable
' ROBOGUI_UPDATE_DIR names an existing local folder with a file version.txt holding a version
' (e.g. 1.2.0.0). The check compares that version with the running program's; the "update" only
' walks the files of that folder and reports progress. Nothing is installed. The work runs off the
' calling thread; every event is posted to the caller's synchronization context.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading

Namespace System.Deployment.Application

    Public Delegate Sub DeploymentProgressChangedEventHandler(sender As Object, e As DeploymentProgressChangedEventArgs)
    Public Delegate Sub CheckForUpdateCompletedEventHandler(sender As Object, e As CheckForUpdateCompletedEventArgs)

    Public Class DeploymentProgressChangedEventArgs
        Inherits ProgressChangedEventArgs
        Private ReadOnly _completed, _total As Long
        Friend Sub New(completed As Long, total As Long)
            MyBase.New(If(total <= 0, 100, CInt(completed * 100 \ total)), Nothing)
            _completed = completed : _total = total
        End Sub
        Public ReadOnly Property BytesCompleted As Long
            Get
                Return _completed
            End Get
        End Property
        Public ReadOnly Property BytesTotal As Long
            Get
                Return _total
            End Get
        End Property
    End Class

    Public Class CheckForUpdateCompletedEventArgs
        Inherits AsyncCompletedEventArgs
        Private ReadOnly _available As Boolean, _size As Long
        Friend Sub New(err As Exception, available As Boolean, size As Long)
            MyBase.New(err, False, Nothing)
            _available = available : _size = size
        End Sub
        ' Like the real class, the results throw when the check failed.
        Public ReadOnly Property UpdateAvailable As Boolean
            Get
                RaiseExceptionIfNecessary()
                Return _available
            End Get
        End Property
        Public ReadOnly Property UpdateSizeBytes As Long
            Get
                RaiseExceptionIfNecessary()
                Return _size
            End Get
        End Property
        Public ReadOnly Property IsUpdateRequired As Boolean
            Get
                RaiseExceptionIfNecessary()
                ' Always False in this stub, while ClickOnce reports here whether the offered
                ' update is one the deployment requires.
                Return False
            End Get
        End Property
    End Class

    Public Class InvalidDeploymentException
        Inherits SystemException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public NotInheritable Class ApplicationDeployment
        Private Shared _current As ApplicationDeployment
        Private Shared ReadOnly _lock As New Object

        Public Event CheckForUpdateProgressChanged As DeploymentProgressChangedEventHandler
        Public Event CheckForUpdateCompleted As CheckForUpdateCompletedEventHandler
        Public Event UpdateProgressChanged As DeploymentProgressChangedEventHandler
        Public Event UpdateCompleted As AsyncCompletedEventHandler

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return OfferedVersion() IsNot Nothing
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                If Not IsNetworkDeployed Then Throw New InvalidDeploymentException("Die Anwendung wurde nicht über ein Update-Verzeichnis bereitgestellt.")
                SyncLock _lock
                    If _current Is Nothing Then _current = New ApplicationDeployment()
                    Return _current
                End SyncLock
            End Get
        End Property

        ' The update folder, or Nothing when the variable is unset or names no existing folder.
        Private Shared Function UpdateDir() As String
            Dim d = Environment.GetEnvironmentVariable("ROBOGUI_UPDATE_DIR")
            Return If(String.IsNullOrEmpty(d) OrElse Not Directory.Exists(d), Nothing, d)
        End Function

        ' The version offered in version.txt of the update folder, or Nothing.
        Private Shared Function OfferedVersion() As Version
            Dim d = UpdateDir(), v As Version = Nothing
            If d Is Nothing OrElse Not File.Exists(Path.Combine(d, "version.txt")) Then Return Nothing
            Try
                If Version.TryParse(File.ReadAllText(Path.Combine(d, "version.txt")).Trim(), v) Then Return v
            Catch ex As IOException
            End Try
            Return Nothing
        End Function

        Private Shared Function UpdateFiles(d As String) As FileInfo()
            Return New DirectoryInfo(d).GetFiles("*", SearchOption.AllDirectories)
        End Function

        Public Sub CheckForUpdateAsync()
            Dim op = AsyncOperationManager.CreateOperation(Nothing)
            ThreadPool.QueueUserWorkItem(
                Sub(state)
                    Dim result As CheckForUpdateCompletedEventArgs
                    Try
                        Dim offered = OfferedVersion()
                        If offered Is Nothing Then Throw New InvalidDeploymentException("Im Update-Verzeichnis wird keine Version angeboten.")
                        Dim manifest = New FileInfo(Path.Combine(UpdateDir(), "version.txt")).Length
                        op.Post(Sub(o) RaiseEvent CheckForUpdateProgressChanged(Me, DirectCast(o, DeploymentProgressChangedEventArgs)),
                                New DeploymentProgressChangedEventArgs(manifest, manifest))
                        Dim entry = Reflection.Assembly.GetEntryAssembly()
                        Dim running = If(entry Is Nothing, New Version(0, 0, 0, 0), entry.GetName().Version)
                        ' UpdateSizeBytes is the sum of every file under the folder, version.txt
                        ' included, while ClickOnce gives the size of the available update.
                        result = New CheckForUpdateCompletedEventArgs(Nothing, offered > running, UpdateFiles(UpdateDir()).Sum(Function(f) f.Length))
                    Catch ex As Exception
                        result = New CheckForUpdateCompletedEventArgs(ex, False, 0)
                    End Try
                    op.PostOperationCompleted(Sub(o) RaiseEvent CheckForUpdateCompleted(Me, DirectCast(o, CheckForUpdateCompletedEventArgs)), result)
                End Sub)
        End Sub

        Public Sub UpdateAsync()
            Dim op = AsyncOperationManager.CreateOperation(Nothing)
            ThreadPool.QueueUserWorkItem(
                Sub(state)
                    Dim err As Exception = Nothing
                    Try
                        Dim d = UpdateDir()
                        If d Is Nothing Then Throw New InvalidDeploymentException("Das Update-Verzeichnis ist nicht verfügbar.")
                        Dim files = UpdateFiles(d), total = files.Sum(Function(f) f.Length), done As Long = 0
                        For Each f In files
                            done += f.Length
                            op.Post(Sub(o) RaiseEvent UpdateProgressChanged(Me, DirectCast(o, DeploymentProgressChangedEventArgs)),
                                    New DeploymentProgressChangedEventArgs(done, total))
                        Next
                    Catch ex As Exception
                        err = ex
                    End Try
                    op.PostOperationCompleted(Sub(o) RaiseEvent UpdateCompleted(Me, DirectCast(o, AsyncCompletedEventArgs)),
                                              New AsyncCompletedEventArgs(err, False, Nothing))
                End Sub)
        End Sub
    End Class

End Namespace
