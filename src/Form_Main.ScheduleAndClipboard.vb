' Drives the job queue's toolbar, menus and context menu in the main window: scheduling jobs,
' copying them to and pasting them from the clipboard, editing them, and choosing the copy
' executable. Each action handler looks up jobs in Module_ROBOCOPY.CopyJobs by the name in the
' second list column and acts on them. It then writes a singular or plural status message and
' calls Check_Controls. Check_Controls is the one place that enables or disables every job
' command, using the state text in the first list column and the executable path in
' My.Settings.ROBOCOPYPath. Any handler that changes job states, the selection, the clipboard or
' that path should end by calling it, so the commands stay consistent.
Option Explicit On

Imports System.ComponentModel, System.IO, System.Text.RegularExpressions, System.Diagnostics, System.Reflection, System.Environment, Microsoft.Win32, System.Xml

Partial Public Class Form_Main
Inherits System.Windows.Forms.Form

#Region "Jobs planen, Zwischenablage"

''' <summary>
''' Schedules every selected job whose state allows it; jobs in other states are skipped silently
''' and not counted. A failure on one job is reported in a message box and the loop carries on, so
''' the final count holds only the jobs that were actually scheduled.
''' </summary>
Private Sub ScheduleJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ScheduleJob.Click, MenuExtras_ScheduleJob.Click, ContextMenu_ScheduleJob.Click

Dim ScheduledJobs As Integer = 0

For Each I As ListViewItem In ListView_JobQueue.SelectedItems

Dim CurrentJob As CopyJob = Module_ROBOCOPY.CopyJobs.GetJob(I.SubItems(1).Text)

     ' Only created, finished, stopped and faulty jobs are scheduled; disabled, already scheduled
     ' and running jobs fall through the Select with no action.
     Select Case CurrentJob.Get_State
          Case "erstellt", "fertig", "gestoppt", "fehlerhaft"
          Try
          Module_ROBOCOPY.CopyJobs.ScheduleJob(CurrentJob.Name)
          ScheduledJobs += 1
          Catch Ex As Exception
          MsgBox("Der Job """ & CurrentJob.Name & """ konnte nicht geplant werden." & NewLine(2) & Ex.Message, MsgBoxStyle.Exclamation, "Job planen")
          End Try
     End Select
Next

' Singular wording only for exactly one job; zero uses the plural form, e.g. "0 Jobs wurden
' geplant."
If ScheduledJobs = 1 Then
StatusStrip_Message.Text = ScheduledJobs.ToString & " Job wurde geplant."
Else
StatusStrip_Message.Text = ScheduledJobs.ToString & " Jobs wurden geplant."
End If

Check_Controls()

End Sub

''' <summary>
''' Copies all selected jobs to the clipboard whatever their state; JobCount always ends equal to
''' CopiedJobs.Count.
''' </summary>
Private Sub CopyJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_CopyJob.Click, MenuBearbeiten_CopyJob.Click, ContextMenu_CopyJob.Click

Dim JobCount As Integer = 0
Dim CopiedJobs As New List(Of String)

For Each I As ListViewItem In ListView_JobQueue.SelectedItems
Dim CurrentJob As CopyJob = Module_ROBOCOPY.CopyJobs.GetJob(I.SubItems(1).Text)
CopiedJobs.Add(CurrentJob.Name)
JobCount += 1
Next

' Called once with the full name list, so all selected jobs go to the clipboard together rather
' than one call per job.
Module_ROBOCOPY.CopyJobs.CopyJobsToClipboard(CopiedJobs)
If JobCount = 1 Then
StatusStrip_Message.Text = JobCount.ToString & " Job wurde in die Zwischenablage kopiert."
Else
StatusStrip_Message.Text = JobCount.ToString & " Jobs wurden in die Zwischenablage kopiert."
End If
' Re-evaluated so the paste commands pick up the data just placed on the clipboard.
Check_Controls()

End Sub

''' <summary>
''' The pasted count is the growth of the job collection across the paste call, e.g. 5 jobs before
''' and 7 after reports 2.
''' </summary>
Private Sub PasteJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PasteJob.Click, MenuBearbeiten_PasteJob.Click, ContextMenu_PasteJob.Click

Dim JobCount As Integer = Module_ROBOCOPY.CopyJobs.CountJobs
Module_ROBOCOPY.CopyJobs.PasteJobsFromClipboard()
Dim PastedJobs As Integer = Module_ROBOCOPY.CopyJobs.CountJobs - JobCount
If PastedJobs = 1 Then
StatusStrip_Message.Text = PastedJobs.ToString & " Job wurde eingefügt."
Else
StatusStrip_Message.Text = PastedJobs.ToString & " Jobs wurden eingefügt."
End If
Check_Controls()

End Sub

''' <summary>
''' Sets the Enabled state of every job command from the current selection, for each of its forms
''' (toolbar button, menu item, and context menu item where one exists). It then sets the paste
''' commands from the clipboard and the status bar icon from the executable path.
''' </summary>
Private Sub Check_Controls()

Dim SelectedItems As ListView.SelectedListViewItemCollection = ListView_JobQueue.SelectedItems

' With nothing selected even Copy is disabled; only Paste, handled further down, can still be
' enabled.
If SelectedItems.Count = 0 Then ' kein Job ausgewählt --> fast alles deaktivieren
Button_ActivateJob.Enabled = False
MenuBearbeiten_ActivateJob.Enabled = False
ContextMenu_ActivateJob.Enabled = False
Button_DeactivateJob.Enabled = False
MenuBearbeiten_DeactivateJob.Enabled = False
ContextMenu_DeactivateJob.Enabled = False
Button_DeleteJob.Enabled = False
MenuBearbeiten_DeleteJob.Enabled = False
ContextMenu_DeleteJob.Enabled = False
Button_EditJob.Enabled = False
MenuBearbeiten_EditJob.Enabled = False
ContextMenu_EditJob.Enabled = False
Button_RunAllJobs.Enabled = False
MenuCopy_StartAllJobs.Enabled = False
Button_SaveJob.Enabled = False
MenuDatei_SaveJob.Enabled = False
MenuDatei_SaveJobAs.Enabled = False
Button_ScheduleJob.Enabled = False
MenuExtras_ScheduleJob.Enabled = False
ContextMenu_ScheduleJob.Enabled = False
Button_SimulateCopy.Enabled = False
MenuCopy_SimulateCopy.Enabled = False
Button_StartJob.Enabled = False
MenuCopy_StartJob.Enabled = False
ContextMenu_StartJob.Enabled = False
Button_CancelJob.Enabled = False
MenuBearbeiten_CancelJob.Enabled = False
ContextMenu_CancelJob.Enabled = False
Button_CopyJob.Enabled = False
MenuBearbeiten_CopyJob.Enabled = False
ContextMenu_CopyJob.Enabled = False
Button_OpenLOGFile.Enabled = False
MenuBearbeiten_OpenLOGFile.Enabled = False
ContextMenu_OpenLOGFile.Enabled = False
Else
' Each flag ends true if at least one selected job's state allows the command. The path check
' yields the same value for every item, so a later item can never clear a flag that an earlier
' item set.
Dim ContainsActivatableJobs As Boolean = False ' Job aktivieren
Dim ContainsDeactivatableJobs As Boolean = False ' Job deaktivieren
Dim ContainsDeletableJobs As Boolean = False ' Job löschen
Dim ContainsEditableJobs As Boolean = False ' Job bearbeiten
Dim ContainsRunnableJobs As Boolean = False ' alle Jobs starten
Dim ContainsSaveableJobs As Boolean = False ' Job speichern
Dim ContainsSchedulableJobs As Boolean = False ' Job planen
Dim ContainsSimulateableJobs As Boolean = False ' Kopieren simulieren
Dim ContainsStartableJobs As Boolean = False ' Job starten
Dim ContainsStartedJobs As Boolean = False ' Job abbrechen
Dim ContainsJobsWithLOGFile As Boolean = False ' LOG-Datei öffnen

For Each I As ListViewItem In SelectedItems
     ' The first column holds the job's state text; a state not listed here sets no flag.
     Select Case I.Text

          Case "erstellt"

          ContainsDeactivatableJobs = True
          ContainsDeletableJobs = True
          ContainsEditableJobs = True
          ' Commands that launch or write out a job also need a non-empty executable path; an
          ' empty path keeps them disabled even for otherwise eligible jobs.
          ContainsRunnableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsSaveableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsSchedulableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsSimulateableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsStartableJobs = My.Settings.ROBOCOPYPath <> String.Empty

          Case "deaktiviert"

          ContainsActivatableJobs = True
          ContainsDeletableJobs = True
          ContainsEditableJobs = True
          ContainsSaveableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsJobsWithLOGFile = True

          Case "geplant"

          ContainsActivatableJobs = True
          ContainsDeactivatableJobs = True
          ContainsDeletableJobs = True
          ContainsSaveableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsRunnableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsSimulateableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsStartableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsJobsWithLOGFile = True

          ' A running job can only be cancelled, saved or have its log opened; it cannot be
          ' edited, deleted or started again.
          Case "gestartet"

          ContainsStartedJobs = True
          ContainsSaveableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsJobsWithLOGFile = True

          Case "fertig", "gestoppt", "fehlerhaft"

          ContainsActivatableJobs = True
          ContainsDeactivatableJobs = True
          ContainsDeletableJobs = True
          ContainsEditableJobs = True
          ContainsRunnableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsSaveableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsSchedulableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsSimulateableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsStartableJobs = My.Settings.ROBOCOPYPath <> String.Empty
          ContainsJobsWithLOGFile = True

     End Select
Next


' Edit, Start, Schedule and Open log act on a single job, while Run all needs at least two
' selected. Example with a path set and one created plus one running job selected: Cancel, Delete,
' Deactivate, Run all, Simulate and Save are enabled; Edit, Start, Schedule and Open log are
' cleared here; Activate stays off because neither state sets it.
If SelectedItems.Count > 1 Then ' deaktivieren, wenn mehr als ein job ausgewählt ist
     ContainsEditableJobs = False
     ContainsStartableJobs = False
     ContainsSchedulableJobs = False
     ContainsJobsWithLOGFile = False
ElseIf SelectedItems.Count = 1 Then ' nur ein Job ausgewählt
     ContainsRunnableJobs = False
End If
Button_OpenLOGFile.Enabled = ContainsJobsWithLOGFile
MenuBearbeiten_OpenLOGFile.Enabled = ContainsJobsWithLOGFile
ContextMenu_OpenLOGFile.Enabled = ContainsJobsWithLOGFile

Button_ActivateJob.Enabled = ContainsActivatableJobs
MenuBearbeiten_ActivateJob.Enabled = ContainsActivatableJobs
ContextMenu_ActivateJob.Enabled = ContainsActivatableJobs
Button_DeactivateJob.Enabled = ContainsDeactivatableJobs
MenuBearbeiten_DeactivateJob.Enabled = ContainsDeactivatableJobs
ContextMenu_DeactivateJob.Enabled = ContainsDeactivatableJobs
Button_DeleteJob.Enabled = ContainsDeletableJobs
MenuBearbeiten_DeleteJob.Enabled = ContainsDeletableJobs
ContextMenu_DeleteJob.Enabled = ContainsDeletableJobs
Button_EditJob.Enabled = ContainsEditableJobs
MenuBearbeiten_EditJob.Enabled = ContainsEditableJobs
ContextMenu_EditJob.Enabled = ContainsEditableJobs
Button_RunAllJobs.Enabled = ContainsRunnableJobs
MenuCopy_StartAllJobs.Enabled = ContainsRunnableJobs
Button_SaveJob.Enabled = ContainsSaveableJobs
MenuDatei_SaveJob.Enabled = ContainsSaveableJobs
MenuDatei_SaveJobAs.Enabled = ContainsSaveableJobs
Button_ScheduleJob.Enabled = ContainsSchedulableJobs
MenuExtras_ScheduleJob.Enabled = ContainsSchedulableJobs
ContextMenu_ScheduleJob.Enabled = ContainsSchedulableJobs
Button_SimulateCopy.Enabled = ContainsSimulateableJobs
MenuCopy_SimulateCopy.Enabled = ContainsSimulateableJobs
Button_StartJob.Enabled = ContainsStartableJobs
MenuCopy_StartJob.Enabled = ContainsStartableJobs
ContextMenu_StartJob.Enabled = ContainsStartableJobs
Button_CancelJob.Enabled = ContainsStartedJobs
MenuBearbeiten_CancelJob.Enabled = ContainsStartedJobs
ContextMenu_CancelJob.Enabled = ContainsStartedJobs
' Copy is enabled for any non-empty selection, regardless of the states.
Button_CopyJob.Enabled = True
MenuBearbeiten_CopyJob.Enabled = True
ContextMenu_CopyJob.Enabled = True


End If
' Evaluated independently of the selection, so Paste can be enabled with nothing selected; it only
' tests for data in the Serializable clipboard format.
If Clipboard.ContainsData(DataFormats.Serializable) Then
Button_PasteJob.Enabled = True
MenuBearbeiten_PasteJob.Enabled = True
ContextMenu_PasteJob.Enabled = True
Else
Button_PasteJob.Enabled = False
MenuBearbeiten_PasteJob.Enabled = False
ContextMenu_PasteJob.Enabled = False
End If
' The icon shows whether the configured path points to an existing file; an empty path gives the
' missing icon. Exceptions from the check are shown in a message box rather than propagated, so
' the enabling done above still stands.
Try
If My.Computer.FileSystem.FileExists(My.Settings.ROBOCOPYPath) Then
StatusStrip_ROBOCOPY.Image = My.Resources.ROBOCOPYOK.ToBitmap
StatusStrip_ROBOCOPY.ToolTipText = My.Settings.ROBOCOPYPath & " wird verwendet."
Else
StatusStrip_ROBOCOPY.Image = My.Resources.NoROBOCOPY.ToBitmap
StatusStrip_ROBOCOPY.ToolTipText = "Keine gültige ROBOCOPY.EXE gefunden !"
End If
Catch Ex As Exception
MsgBox(Ex.Message)
End Try
End Sub
#End Region

''' <summary>
''' Selects the whole text of the source, destination and template combo boxes when they gain focus,
''' so typing replaces the old value.
''' </summary>
Private Sub Control_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_SourceDir.GotFocus, ComboBox_JobTemplate.GotFocus, ComboBox_DestDir.GotFocus

' Late-bound call on sender, which requires Option Strict to be off for this file; each handled
' control is a ComboBox.
sender.selectAll()

End Sub

''' <summary>
''' Handles Click as well as SelectedIndexChanged, so command states are refreshed even when a click
''' leaves the selection unchanged.
''' </summary>
Private Sub ListView_JobQueue_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_JobQueue.Click, ListView_JobQueue.SelectedIndexChanged
Check_Controls()
End Sub

Private Sub Options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Options.Click, MenuExtras_Options.Click
If Form_Options.ShowDialog = Windows.Forms.DialogResult.OK Then
StatusStrip_Message.Text = "Geänderte Optionen wurden gespeichert."
Else
StatusStrip_Message.Text = "Geänderte Optionen wurden verworfen."
End If
' Called whatever the dialog result, since the command states depend on My.Settings.ROBOCOPYPath.
Check_Controls()
End Sub

''' <summary>
''' Lets the user pick the copy executable through the options form's file dialog and stores the
''' path in My.Settings.ROBOCOPYPath. It reads the file version into the form field ROBOCOPYVersion
''' and warns when that version is older or unknown.
''' </summary>
Private Sub FindROBOCOPY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExtras_FindROBOCOPY.Click, StatusStrip_ROBOCOPY.DoubleClick
Form_Options.OpenFileDialog_Options.FileName = My.Settings.ROBOCOPYPath
If My.Settings.ROBOCOPYPath <> String.Empty Then
' Set only for a non-empty path, because Directory.GetParent throws on an empty string.
Form_Options.OpenFileDialog_Options.InitialDirectory = Directory.GetParent(My.Settings.ROBOCOPYPath).FullName
End If
' The dialog itself refuses names of files that do not exist; the FileExists check below covers a
' file that disappears after it is chosen.
Form_Options.OpenFileDialog_Options.CheckFileExists = True

If Form_Options.OpenFileDialog_Options.ShowDialog() = Windows.Forms.DialogResult.OK Then
Try
If My.Computer.FileSystem.FileExists(Form_Options.OpenFileDialog_Options.FileName) Then
My.Settings.ROBOCOPYPath = Form_Options.OpenFileDialog_Options.FileName
ROBOCOPYVersion = FileVersionInfo.GetVersionInfo(My.Settings.ROBOCOPYPath)
StatusStrip_Message.Text = My.Settings.ROBOCOPYPath & " wird für alle Kopierjobs verwendet."
' Builds "major.minor.build.private" from the four version parts and compares the string against
' the recognised versions; any other build, including a newer one, lands in Case Else.
Select Case ROBOCOPYVersion.FileMajorPart.ToString & "." & ROBOCOPYVersion.FileMinorPart.ToString & "." & ROBOCOPYVersion.FileBuildPart.ToString & "." & ROBOCOPYVersion.FilePrivatePart.ToString

' The fully supported version needs no message.
Case "5.1.10.1027"

Case "5.1.1.1010"
MsgBox("Die gefundene ROBOCOPY-Version (" & ROBOCOPYVersion.FileMajorPart.ToString & "." & ROBOCOPYVersion.FileMinorPart.ToString & "." & ROBOCOPYVersion.FileBuildPart.ToString & "." & ROBOCOPYVersion.FilePrivatePart.ToString & ") wird von RoboGUI unterstützt, ist aber schon ein wenig älter." & NewLine(1) & "Die nicht unterstützten Optionen werden ausgeblendet." & NewLine(2) & "Um alle Optionen verfügbar zu haben, wird mindestens ROBOCOPY 5.1.10.1027 benötigt.", MsgBoxStyle.Exclamation, "ältere ROBOCOPY-Version")

Case "4.0.1.96"
MsgBox("Die gefundene ROBOCOPY-Version (" & ROBOCOPYVersion.FileMajorPart.ToString & "." & ROBOCOPYVersion.FileMinorPart.ToString & "." & ROBOCOPYVersion.FileBuildPart.ToString & "." & ROBOCOPYVersion.FilePrivatePart.ToString & ") wird von RoboGUI unterstützt, ist aber schon sehr alt." & NewLine(1) & "Die nicht unterstützten Optionen werden ausgeblendet." & NewLine(1) & "Das Speichern von Jobs und Jobvorlagen ist mit dieser Version nicht möglich !" & NewLine(2) & "Um alle Optionen verfügbar zu haben, wird mindestens ROBOCOPY 5.1.10.1027 benötigt.", MsgBoxStyle.Exclamation, "ältere ROBOCOPY-Version")
Case Else
MsgBox("Die gefundene ROBOCOPY-Version (" & ROBOCOPYVersion.FileMajorPart.ToString & "." & ROBOCOPYVersion.FileMinorPart.ToString & "." & ROBOCOPYVersion.FileBuildPart.ToString & "." & ROBOCOPYVersion.FilePrivatePart.ToString & ") wird von RoboGUI (noch) nicht unterstützt." & NewLine(1) & "Sie können jedoch auf eigene Gefahr weiterarbeiten." & NewLine(1) & "Einige Optionen werden dann jedoch mglw. nicht korrekt interpretiert." & NewLine(2) & "Bitte eine Mail mit der Versionsnummer an feedback@mail.example senden !", MsgBoxStyle.Exclamation, "ROBOCOPY-Version nicht unterstützt")
End Select
Else
' Clearing the path makes Check_Controls disable every command that needs the executable.
My.Settings.ROBOCOPYPath = String.Empty
StatusStrip_Message.Text = "Es wurde keine ROBOCOPY.EXE gefunden. Kopierjobs können nicht gestartet werden."
End If
Catch exzep As Exception
MsgBox(exzep.Message)
End Try
Else
' On cancel the stored path is kept, and the status bar warns only when that path does not point
' to an existing file.
If My.Computer.FileSystem.FileExists(My.Settings.ROBOCOPYPath) = False Then
StatusStrip_Message.Text = "Es wurde keine ROBOCOPY.EXE gefunden. Kopierjobs können nicht gestartet werden."
End If

End If
Check_Controls()
End Sub

#Region "Jobs bearbeiten"

''' <summary>
''' Opens the configuration window for each selected job that is neither scheduled nor running.
''' Check_Controls enables this command only for a single selection, but the loop would handle
''' several in turn, leaving the last job's message in the status bar.
''' </summary>
Private Sub EditJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenu_EditJob.Click, Button_EditJob.Click, MenuBearbeiten_EditJob.Click

For Each I As ListViewItem In ListView_JobQueue.SelectedItems

Dim CurrentJob As CopyJob = Module_ROBOCOPY.CopyJobs.GetJob(I.SubItems(1).Text)

Select Case CurrentJob.Get_State
Case "erstellt", "deaktiviert", "fertig", "gestoppt", "fehlerhaft"

Select Case CurrentJob.Show_ConfigWindow
Case Windows.Forms.DialogResult.Cancel
StatusStrip_Message.Text = "Die Bearbeitung des Jobs """ & CurrentJob.Name & """ wurde abgebrochen."
Case Windows.Forms.DialogResult.OK
StatusStrip_Message.Text = "Alle Änderungen am Job """ & CurrentJob.Name & """ wurden übernommen."
End Select

End Select
Next
Check_Controls()
End Sub


#End Region

''' <summary>
''' Validates the source and destination combo boxes when focus leaves them; empty text changes
''' nothing. e.Cancel is never set, so focus may leave even when the directory does not exist; the
''' error provider icon marks that case instead.
''' </summary>
Private Sub ComboBox_Validating(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles ComboBox_SourceDir.Validating, ComboBox_DestDir.Validating
Try

If sender.Text <> String.Empty Then
If My.Computer.FileSystem.DirectoryExists(sender.text) Then
ErrorProvider_FormMain.SetError(sender, "")
' Create and Create-and-start need both directories to exist, not only the one just validated; And
' evaluates both checks.
QC_Button_Create.Enabled = My.Computer.FileSystem.DirectoryExists(ComboBox_SourceDir.Text) And My.Computer.FileSystem.DirectoryExists(ComboBox_DestDir.Text)
QC_Button_CreateStart.Enabled = QC_Button_Create.Enabled

Else
ErrorProvider_FormMain.SetIconAlignment(sender, ErrorIconAlignment.MiddleLeft)
ErrorProvider_FormMain.SetError(sender, "Dieses Verzeichnis existiert nicht !")
End If
' Written for any non-empty text, whether or not the directory exists.
StatusStrip_Message.Text = sender.Text & " wurde als Verzeichnis gesetzt."
End If


Catch Ex As Exception
' If a directory check throws, both create buttons are disabled.
QC_Button_CreateStart.Enabled = False
QC_Button_Create.Enabled = False
MsgBox(Ex.Message)
End Try
End Sub

''' <summary>
''' A double-click opens the configuration window of the focused job under the same state rule as
''' EditJob_Click, but does not call Check_Controls afterwards.
''' </summary>
Private Sub ListView_JobQueue_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView_JobQueue.DoubleClick

' Late-bound read of FocusedItem from the list view that raised the event.
Dim CurrentItem As ListViewItem = sender.focuseditem
Dim CurrentJob As CopyJob = Module_ROBOCOPY.CopyJobs.GetJob(CurrentItem.SubItems(1).Text)

Select Case CurrentJob.Get_State
Case "erstellt", "deaktiviert", "fertig", "gestoppt", "fehlerhaft"

Select Case CurrentJob.Show_ConfigWindow
Case Windows.Forms.DialogResult.Cancel
StatusStrip_Message.Text = "Die Bearbeitung des Jobs """ & CurrentJob.Name & """ wurde abgebrochen."
Case Windows.Forms.DialogResult.OK
StatusStrip_Message.Text = "Alle Änderungen am Job """ & CurrentJob.Name & """ wurden übernommen."
End Select

End Select
End Sub

''' <summary>
''' Shows the template manager modally and disposes it afterwards, because a form shown with
''' ShowDialog is only hidden, not disposed, when it closes.
''' </summary>
Private Sub MenuExtras_ManageTemplates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExtras_ManageTemplates.Click
Dim ConfigDialog As New Form_TemplateConfig
ConfigDialog.ShowDialog()
ConfigDialog.Dispose()


End Sub


End Class
