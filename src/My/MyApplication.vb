' Application-wide event handlers. On startup they find ROBOCOPY.EXE, first at the saved path and
' then in the system directory, record its version and set up the options file dialog. On shutdown
' they can cancel running copy jobs and wait for them. Network changes are shown in the main
' form's status strip, and after an unhandled exception the user chooses whether to quit.
Imports System.IO.Path
Imports System.Diagnostics.FileVersionInfo
Imports System.Threading

Namespace My
    Partial Friend Class MyApplication

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown

            ' VB's And does not short-circuit, so RunningJobs is read even when CancelJobsAtEnd is
            ' off.
            If My.Settings.CancelJobsAtEnd And Module_ROBOCOPY.CopyJobs.RunningJobs > 0 Then
                Form_Main.StatusStrip_Message.Text = "Auf das Abbrechen aller laufenden Jobs wird 5 Sekunden gewartet..."
                Module_ROBOCOPY.CopyJobs.CancelAllRunningJobs()
                ' The shutdown thread is held for a fixed five seconds, however quickly the
                ' cancelled jobs stop, before exit continues.
                Thread.Sleep(5000)
            End If

        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            Try
                ' The saved path wins whenever the file exists there. The system directory is only
                ' a fallback.
                If My.Computer.FileSystem.FileExists(My.Settings.ROBOCOPYPath) Then
                    ROBOCOPYVersion = GetVersionInfo(My.Settings.ROBOCOPYPath)
                    Form_Options.OpenFileDialog_Options.FileName = My.Settings.ROBOCOPYPath
                    Form_Options.OpenFileDialog_Options.InitialDirectory = IO.Directory.GetParent(My.Settings.ROBOCOPYPath).FullName
                Else
                    If My.Computer.FileSystem.FileExists(Combine(Environment.SystemDirectory, "ROBOCOPY.EXE")) Then
                        ' The fallback is written into the settings, so later starts take the
                        ' first branch.
                        My.Settings.ROBOCOPYPath = Combine(Environment.SystemDirectory, "ROBOCOPY.EXE")
                        ROBOCOPYVersion = GetVersionInfo(My.Settings.ROBOCOPYPath)
                        Form_Options.OpenFileDialog_Options.InitialDirectory = Environment.SystemDirectory
                    End If
                End If
            Catch ex As Exception
                ' Any failure during the check or version read shows this warning, and startup
                ' carries on.
                MsgBox("Es konnte nicht auf eine gültige ROBOCOPY.EXE geprüft werden." & NewLine(2) & ex.Message, MsgBoxStyle.Exclamation, "ROBOCOPY.EXE nicht gefunden")
            End Try

        End Sub

        Private Sub MyApplication_NetworkAvailabilityChanged(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged

            If e.IsNetworkAvailable Then
                Form_Main.StatusStrip_Message.Text = "Eine Netzwerkverbindung ist jetzt verfügbar."
                Form_Main.StatusStripNetwork.Image = My.Resources.Network.ToBitmap
            Else
                Form_Main.StatusStrip_Message.Text = "Die Netzwerkverbindung wurde getrennt."
                Form_Main.StatusStripNetwork.Image = My.Resources.NoNetwork.ToBitmap
            End If

        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            ' Only a No answer keeps the application running. Yes leaves ExitApplication at its
            ' default, so the application ends.
            Select Case MsgBox("Ein Anwendungsfehler ist aufgetreten: " & vbNewLine & e.Exception.Message & NewLine(2) & "Möchten Sie die Anwendung jetzt beenden ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, My.Application.Info.ProductName & " - Anwendungsfehler")
                Case MsgBoxResult.No
                    e.ExitApplication = False
            End Select

        End Sub

    End Class
End Namespace
