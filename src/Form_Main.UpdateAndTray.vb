' Event handlers for the main window cover several areas: running, simulating, saving and opening
' the copy jobs selected in ListView_JobQueue; enabling the create buttons from the two folder
' boxes; checking for and installing network-deployed updates; and hiding the window to the tray
' icon. Each job handler takes the job key from sub-item 1 of a selected row and looks the job up
' with CopyJobs.GetJob. It then acts only if Get_State returns one of a listed set of state
' strings. Most handlers end by calling Check_Controls. Every status text set here also feeds the
' tray balloon while the window is minimized.
Imports System.IO
Imports System.ComponentModel
Imports System.Deployment.Application

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "Zeug für's Updaten von RoboGUI"

#End Region

#Region "Allgemeine Handles"

    ''' <summary>
    ''' Accepts the same states as the start handlers below, so jobs in "gestartet" or "deaktiviert"
    ''' are skipped. The only difference from a real start is the True second argument to StartJob.
    ''' </summary>
    Private Sub SimulateCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCopy_SimulateCopy.Click, Button_SimulateCopy.Click


        For Each SelectedItem As ListViewItem In ListView_JobQueue.SelectedItems
            Select Case CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Get_State
                Case "erstellt", "geplant", "fertig", "gestoppt", "fehlerhaft"
                    CopyJobs.StartJob(SelectedItem.SubItems.Item(1).Text, True)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Shared by both combo boxes, so "sender" is whichever box changed. An empty text disables the
    ''' buttons, like a folder that does not exist.
    ''' </summary>
    Private Sub ComboBox_Dirs_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_SourceDir.TextChanged, ComboBox_DestDir.TextChanged
        ' The Try also guards the late-bound sender.Text calls, which need Option Strict Off; any
        ' exception disables both buttons.
        Try
            ' Sorgt dafür, dass der Job erst erstellt werden kann, wenn ein Quell- UND ein Zielverzeichnis existiert.
            If sender.Text <> String.Empty Then
                ' The changed box's folder must exist, and then both folders are re-checked.
                ' Example: the destination exists and the source text becomes "D:\x", which does
                ' not exist; this branch is skipped and both buttons go off.
                If My.Computer.FileSystem.DirectoryExists(sender.text) Then
                    QC_Button_Create.Enabled = (My.Computer.FileSystem.DirectoryExists(ComboBox_SourceDir.Text)) And (My.Computer.FileSystem.DirectoryExists(ComboBox_DestDir.Text))
                    ' Only clears an error on the changed box; no error text is set in this
                    ' handler.
                    ErrorProvider_FormMain.SetError(sender, "")
                    ' Create-and-start always follows the plain create button, so the two are
                    ' never enabled differently.
                    QC_Button_CreateStart.Enabled = QC_Button_Create.Enabled
                Else
                    QC_Button_CreateStart.Enabled = False
                    QC_Button_Create.Enabled = False
                End If
            Else
                QC_Button_CreateStart.Enabled = False
                QC_Button_Create.Enabled = False
            End If
        Catch ex As Exception
            QC_Button_CreateStart.Enabled = False
            QC_Button_Create.Enabled = False
        End Try
    End Sub

    Private Sub OpenLOGFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu_OpenLOGFile.Click, MenuBearbeiten_OpenLOGFile.Click, Button_OpenLOGFile.Click

        ' "erstellt" is not among the accepted states, so newly created jobs are passed over
        ' silently.
        For Each SelectedItem As ListViewItem In ListView_JobQueue.SelectedItems
            Select Case CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Get_State
                Case "deaktiviert", "geplant", "gestartet", "fertig", "gestoppt", "fehlerhaft"

                    Try
                        ' An empty log file name is reported as "no log file" (information), while
                        ' a missing file is reported as an access failure (warning).
                        If CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Get_LOGFileName <> String.Empty Then
                            If My.Computer.FileSystem.FileExists(CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Get_LOGFileName) Then
                                ' The log opens in the system editor through the Run helper; the
                                ' two False arguments are passed unchanged.
                                Run("NOTEPAD.EXE", CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Get_LOGFileName, False, False)
                                StatusStrip_Message.Text = "Die Protokolldatei des Jobs """ & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name & """ wurde im Editor geöffnet."
                            Else
                                StatusStrip_Message.Text = "Die Protokolldatei des Jobs """ & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name & """ konnte nicht geöffnet werden."
                                MsgBox("Auf die Protokolldatei des Jobs """ & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name & """" & NewLine(2) & "(" & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Get_LOGFileName & ")" & NewLine(2) & "konnte nicht zugegriffen werden.", MsgBoxStyle.Exclamation, "Protokolldatei anzeigen")
                            End If
                        Else
                            StatusStrip_Message.Text = "Die Protokolldatei des Jobs """ & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name & """ konnte nicht geöffnet werden."
                            MsgBox("Der Job """ & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name & """ erzeugt keine Protokolldatei.", MsgBoxStyle.Information, "Protokolldatei anzeigen")
                        End If
                    Catch ex As Exception
                        StatusStrip_Message.Text = "Die Protokolldatei des Jobs """ & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name & """ konnte nicht geöffnet werden."
                        MsgBox("Auf die Protokolldatei des Jobs """ & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name & """" & NewLine(1) & "(" & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Get_LOGFileName & ")" & NewLine(1) & "konnte nicht zugegriffen werden." & NewLine(2) & ex.Message, MsgBoxStyle.Exclamation, "Protokolldatei anzeigen")
                    End Try
            End Select
        Next
        ' Runs once after all selected rows are handled, not per job.
        Check_Controls()
    End Sub

    Private Sub MenuHelp_Update_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuHelp_Update.Click
        ' Both conditions are needed: the check only works for a network-deployed install, and
        ' there must be a network connection. Otherwise the user gets only a warning.
        If ApplicationDeployment.IsNetworkDeployed And My.Computer.Network.IsAvailable Then
            ' Assigning the WithEvents field connects the handlers below, so progress and
            ' completion events for this check are received.
            ADUpdateAsync = ApplicationDeployment.CurrentDeployment
            ADUpdateAsync.CheckForUpdateAsync()
        Else
            MsgBox("Eine Suche nach Updates ist z. Zt. nicht möglich !", MsgBoxStyle.Exclamation, "RoboGUI-Update")
        End If
    End Sub


    Private Sub ADUpdateAsync_CheckForUpdateProgressChanged( _
       ByVal sender As Object, ByVal e As DeploymentProgressChangedEventArgs _
       ) Handles ADUpdateAsync.CheckForUpdateProgressChanged
        ' Byte counts are formatted through Calc_ComputerUnit; the percentage is shown unchanged.
        StatusStrip_Message.Text = _
        Calc_ComputerUnit(e.BytesCompleted) & _
        " von " & Calc_ComputerUnit(e.BytesTotal) & " des Updates heruntergeladen (" & _
        e.ProgressPercentage.ToString() & "%)."
    End Sub

    Private Sub ADUpdateAsync_CheckForUpdateCompleted(ByVal sender As Object, ByVal e As CheckForUpdateCompletedEventArgs) Handles ADUpdateAsync.CheckForUpdateCompleted

        ' On an error the handler stops here, because the remaining fields of the event arguments
        ' cannot be relied on after a failed check.
        If Not (e.Error Is Nothing) Then
            StatusStrip_Message.Text = "Die neue RoboGUI-Version konnte nicht heruntergeladen werden."
            MsgBox("Die neue RoboGUI-Version konnte nicht heruntergeladen werden." & NewLine(1) & e.Error.Message, MsgBoxStyle.Exclamation, "RoboGUI-Update")
            Exit Sub
        End If

        ' A cancel shows its message but does not return, so the availability check below still
        ' runs.
        If e.Cancelled = True Then
            StatusStrip_Message.Text = "Die Aktualisierung von RoboGUI wurde abgebrochen."
            MsgBox("Die Aktualisierung wurde abgebrochen.", MsgBoxStyle.Exclamation, "RoboGUI-Update")
        End If

        If e.UpdateAvailable Then
            ' The reported update size is kept in SizeOfUpdate before either branch starts the
            ' download.
            SizeOfUpdate = e.UpdateSizeBytes
            ' An optional update asks first; a required one only informs and then starts the
            ' update unconditionally.
            If Not e.IsUpdateRequired Then
                StatusStrip_Message.Text = "Eine neue Version von RoboGUI wurde gefunden."

                If MsgBox("Ein Update für RoboGUI wurde gefunden." & NewLine(2) & _
                "Soll RoboGUI nun aktualisiert werden ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "RoboGUI-Update") = MsgBoxResult.Yes Then
                    BeginUpdate()
                Else
                    StatusStrip_Message.Text = "Die Aktualisierung von RoboGUI wurde abgebrochen."
                End If
            Else
                MsgBox("Eine wichtiges Update für RoboGUI ist verfügbar !" & NewLine(2) & _
                "Das Update wird jetzt heruntergeladen und installiert," & NewLine(1) & _
                "danach wird RoboGUI neu gestartet.", MsgBoxStyle.Information, "RoboGUI-Update")
                BeginUpdate()
            End If
        Else
            MsgBox("Es wurde kein Update für RoboGUI gefunden.", MsgBoxStyle.Information, "RoboGUI-Update")
            StatusStrip_Message.Text = "Es wurde kein Update für RoboGUI gefunden."
        End If
    End Sub


    Private Sub BeginUpdate()
        ' Fetches the current deployment again and starts the asynchronous update, whose progress
        ' and end arrive in the two handlers that follow.
        ADUpdateAsync = ApplicationDeployment.CurrentDeployment
        ADUpdateAsync.UpdateAsync()
    End Sub

    Private Sub ADUpdateAsync_UpdateProgressChanged(ByVal sender As Object, ByVal e As System.Deployment.Application.DeploymentProgressChangedEventArgs) Handles ADUpdateAsync.UpdateProgressChanged
        StatusStrip_Message.Text = _
        Calc_ComputerUnit(e.BytesCompleted) & " von " & _
        Calc_ComputerUnit(e.BytesTotal) & " des Updates heruntergeladen (" & _
        e.ProgressPercentage.ToString() & "%)."
    End Sub

    Private Sub ADUpdateAsync_UpdateCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles ADUpdateAsync.UpdateCompleted
        ' Cancel is checked before error, so a cancelled update never shows the install error.
        If e.Cancelled Then
            StatusStrip_Message.Text = "Die Aktualisierung wurde abgebrochen !"
            MsgBox("Die Aktualisierung wurde abgebrochen.", MsgBoxStyle.Exclamation, "RoboGUI-Update")
            Exit Sub
        End If

        If Not (e.Error Is Nothing) Then
            StatusStrip_Message.Text = "Fehler bei der Installation der neuen RoboGUI-Version !"
            MsgBox("Die neue RoboGUI-Version konnte nicht installiert werden. " & NewLine(1) & e.Error.Message, MsgBoxStyle.Exclamation, "RoboGUI-Update")
            Exit Sub
        End If

        If MsgBox("RoboGUI wurde erfolgreich aktualisiert und muss neu gestartet werden." & NewLine(2) & _
            "Soll RoboGUI jetzt neu gestartet werden ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RoboGUI-Neustart") = MsgBoxResult.Yes Then
            ' The new version only takes effect after a restart; answering No leaves the old
            ' version running with a reminder in the status bar.
            Application.Restart()
        Else
            StatusStrip_Message.Text = "RoboGUI wurde aktualisiert und sollte zeitnah neu gestartet werden."
        End If

    End Sub

#End Region

#Region "Handles fürs Minimieren m NotifyIcon"
    Private Sub Form_Main_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        ' Tag keeps the last non-minimized state (Normal or Maximized) so that restoring returns
        ' the window to it; minimizing never overwrites it.
        If Not Me.WindowState = FormWindowState.Minimized Then NotifyIcon_RoboGUI.Tag = Me.WindowState
        ' The tray icon is shown exactly while the window is minimized.
        NotifyIcon_RoboGUI.Visible = (Me.WindowState = FormWindowState.Minimized)
    End Sub
    Private Sub IconMenu_OpenRoboGUI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IconMenu_OpenRoboGUI.Click
        ' Restores the window state saved in Tag by the SizeChanged handler. Setting WindowState
        ' from code need not raise SizeChanged, so the icon is hidden here.
        Me.WindowState = NotifyIcon_RoboGUI.Tag
        NotifyIcon_RoboGUI.Visible = False
    End Sub
    Private Sub IconMenu_EndRoboGUI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IconMenu_EndRoboGUI.Click
        ' Ends the whole application, not only this window.
        Application.Exit()
    End Sub
    Private Sub StatusStrip_Message_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusStrip_Message.TextChanged
        ' Any status message set while minimized also appears as a five-second balloon, so update
        ' and job messages still reach the user.
        If NotifyIcon_RoboGUI.Visible Then
            NotifyIcon_RoboGUI.ShowBalloonTip(5000, "RoboGUI", StatusStrip_Message.Text, ToolTipIcon.Info)
        End If
    End Sub

    Private Sub NotifyIcon_RoboGUI_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon_RoboGUI.BalloonTipClicked
        ' Restores the window the same way as the tray menu entry, including hiding the icon
        ' explicitly.
        Me.WindowState = NotifyIcon_RoboGUI.Tag
        NotifyIcon_RoboGUI.Visible = False
    End Sub

    Private Sub NotifyIcon_RoboGUI_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon_RoboGUI.MouseDoubleClick
        ' Same restore as the balloon click and the tray menu entry.
        Me.WindowState = NotifyIcon_RoboGUI.Tag
        NotifyIcon_RoboGUI.Visible = False
    End Sub
#End Region

    Private Sub MenuHelp_Web_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuHelp_Web.Click
        Try
            ' Starts the browser from its Program Files path with the help address; a failure to
            ' start it is shown in a critical message box instead of setting the status text.
            Run(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Internet Explorer\IEXPLORE.EXE", "http://help.example/robogui", False, False)
            StatusStrip_Message.Text = "Die RoboGUI-Website wurde aufgerufen."
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Aufrufen der Online-Hilfe fehlgeschlagen")
        End Try

    End Sub

    Private Sub MenuHelp_About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuHelp_About.Click
        ' Opens the About form modally, blocking this window until it closes.
        Form_About.ShowDialog()
    End Sub

    Private Sub SaveJob_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_SaveJob.Click, MenuDatei_SaveJob.Click

        For Each SelectedItem As ListViewItem In ListView_JobQueue.SelectedItems
            Select Case CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Get_State
                Case "erstellt", "deaktiviert", "geplant", "gestartet", "fertig", "gestoppt", "fehlerhaft"

                    ' A job that already has a file name is saved to that file in place, without a
                    ' dialog.
                    If CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).FullFilename <> String.Empty Then
                        Try
                            CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Save(CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).FullFilename)
                            StatusStrip_Message.Text = "Der Job """ & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name & """ wurde unter " & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).FullFilename & " gespeichert."
                        Catch ex As Exception
                            StatusStrip_Message.Text = "Der Job """ & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name & """ konnte nicht gespeichert werden."
                        End Try
                    Else
                        ' The first job without a file name hands over to SaveJobAs, which walks
                        ' the whole selection again and prompts once for each eligible job. For
                        ' that reason the loop ends here.
                        SaveJobAs_Click(Nothing, System.EventArgs.Empty)
                        Exit For
                    End If

            End Select
        Next
        ' Refreshes the controls once after saving, whichever path was taken.
        Check_Controls()
    End Sub

    Private Sub SaveJobAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDatei_SaveJobAs.Click

        For Each SelectedItem As ListViewItem In ListView_JobQueue.SelectedItems
            Select Case CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Get_State
                Case "erstellt", "deaktiviert", "geplant", "gestartet", "fertig", "gestoppt", "fehlerhaft"

                    ' Borrows the save dialog of Form_JobConfig and presets it with the job name
                    ' and the RCJ filter for each job in turn.
                    Form_JobConfig.SaveFileDialog_FormJobConfig.FileName = CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name
                    Form_JobConfig.SaveFileDialog_FormJobConfig.DefaultExt = "*.RCJ"
                    Form_JobConfig.SaveFileDialog_FormJobConfig.Filter = "ROBOCOPY-Job|*.RCJ"
                    Form_JobConfig.SaveFileDialog_FormJobConfig.Title = "ROBOCOPY-Job speichern..."
                    ' Turned off so that a new file name can be typed; the dialog does not require
                    ' the file to exist.
                    Form_JobConfig.SaveFileDialog_FormJobConfig.CheckFileExists = False
                    ' Cancelling the dialog skips only this job; the loop continues with the next
                    ' selected row.
                    If Form_JobConfig.SaveFileDialog_FormJobConfig.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Save(Form_JobConfig.SaveFileDialog_FormJobConfig.FileName)
                            StatusStrip_Message.Text = "Der Job """ & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name & """ wurde unter " & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).FullFilename & " gespeichert."
                        Catch ex As Exception
                            StatusStrip_Message.Text = "Der Job """ & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name & """ konnte nicht gespeichert werden."
                        End Try
                    Else
                        StatusStrip_Message.Text = "Das Speichern des Jobs """ & CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name & """ wurde abgebrochen."
                    End If

            End Select
        Next
        Check_Controls()
    End Sub

    Private Sub StartAllJobs_gleichzeitig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCopyStartAllJobs_gleichzeitig.Click, Button_RunAllJobs.Click
        Dim gestartete_Jobs As Integer = 0

        ' The question counts every selected row, but only jobs in the listed states are started
        ' and counted. Example: 3 rows are selected and one is "gestartet"; the prompt says 3 and
        ' the status reports 2.
        If MsgBox("Sollen alle " & ListView_JobQueue.SelectedItems.Count.ToString & " Jobs gleichzeitig gestartet werden ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ROBOCOPY-Jobs starten ?") = MsgBoxResult.Yes Then
            For Each SelectedItem As ListViewItem In ListView_JobQueue.SelectedItems
                Select Case CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Get_State
                    Case "erstellt", "geplant", "fertig", "gestoppt", "fehlerhaft"

                        ' Each eligible job is started with False as the second argument, in
                        ' selection order, without waiting for the others.
                        CopyJobs.StartJob(CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text).Name, False)
                        gestartete_Jobs = gestartete_Jobs + 1

                End Select
            Next
        End If

        ' The singular text is used only for exactly one job; answering No leaves the count at 0,
        ' which reports "0 Jobs".
        If gestartete_Jobs = 1 Then
            StatusStrip_Message.Text = gestartete_Jobs.ToString & " Job wurde gestartet."
        Else
            StatusStrip_Message.Text = gestartete_Jobs.ToString & " Jobs wurden gestartet."
        End If
        Check_Controls()
    End Sub

    Private Sub MenuCopyStartAllJobs_nacheinander_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCopyStartAllJobs_nacheinander.Click
        Dim gestartete_Jobs As Integer = 0
        ' previous holds the last eligible job, so that its NextJobToRun can be pointed at the
        ' next eligible one.
        Dim previous As CopyJob = Nothing
        Dim current As CopyJob = Nothing
        Dim firstjobname As String = String.Empty

        If MsgBox("Sollen alle " & ListView_JobQueue.SelectedItems.Count.ToString & " Jobs nacheinander gestartet werden ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ROBOCOPY-Jobs starten ?") = MsgBoxResult.Yes Then
            For Each SelectedItem As ListViewItem In ListView_JobQueue.SelectedItems
                current = CopyJobs.GetJob(SelectedItem.SubItems.Item(1).Text)
                Select Case current.Get_State
                    Case "erstellt", "geplant", "fertig", "gestoppt", "fehlerhaft"

                        If gestartete_Jobs = 0 Then firstjobname = current.Name
                        ' Builds a chain by name. Example: selected jobs A (eligible), B
                        ' ("gestartet", skipped) and C (eligible) give A.NextJobToRun = "C",
                        ' firstjobname = "A" and a count of 2.
                        If gestartete_Jobs > 0 Then previous.NextJobToRun = current.Name

                        previous = current
                        gestartete_Jobs = gestartete_Jobs + 1
                End Select
            Next
            ' Only the head of the chain is started here; the jobs after it are reached through
            ' NextJobToRun.
            CopyJobs.StartJob(firstjobname, False)
        End If

        If gestartete_Jobs = 1 Then
            StatusStrip_Message.Text = gestartete_Jobs.ToString & " Job wurde gestartet."
        Else
            StatusStrip_Message.Text = gestartete_Jobs.ToString & " Jobs werden nacheinander gestartet."
        End If

        Check_Controls()
    End Sub

#Region "Private Sub OpenJob_Click"

    Private Sub OpenJob_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_OpenJob.Click, MenuDatei_OpenJob.Click
        ' The dialog opens in a folder named after the product inside My Documents.
        OpenFileDialog_FormMain.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & System.IO.Path.DirectorySeparatorChar & Application.ProductName
        OpenFileDialog_FormMain.DefaultExt = "*.RCJ"
        OpenFileDialog_FormMain.Filter = "ROBOCOPY-Job|*.RCJ"
        OpenFileDialog_FormMain.Title = "Job öffnen..."
        ' Unlike the save dialog, only an existing file can be chosen before CopyJobs.OpenJob
        ' loads it.
        OpenFileDialog_FormMain.CheckFileExists = True

        If OpenFileDialog_FormMain.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call CopyJobs.OpenJob(OpenFileDialog_FormMain.FileName)
        End If

    End Sub

#End Region

End Class
