' Runs the main window's lifecycle and the commands that act on copy jobs, both from the
' quick-copy fields and from the rows selected in the job queue list. When the form is first shown
' it makes sure the per-user job folder under My Documents exists, checks the configured ROBOCOPY
' path, shows network status and can load saved .RCJ jobs. When it closes it either shuts down
' without asking (system shutdown, Task Manager) or asks the user, offering to save unsaved jobs.
' The quick-copy handlers build jobs from the source, destination and template combo boxes through
' CopyJobs. The job-detail handlers read each selected row's second column as the job name, filter
' by the job's state string and call the matching CopyJobs or CopyJob operation. Most handlers
' that change jobs end with Check_Controls and report a count in the status strip.
Option Explicit On
Option Infer On

Imports System.IO
Imports System.ComponentModel
Imports RoboGUI.Module_ROBOCOPY

Partial Public Class Form_Main
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Startup runs in a fixed order: job folder, ROBOCOPY path, network icon, optional job loading,
  ''' then Check_Controls. Check_Controls comes after loading so that control states reflect the
  ''' jobs just opened.
  ''' </summary>
  Private Sub Form_Main_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

    ' ___________________________________________________________________
    ' Testen, ob das Standardverzeichnis existiert
    ' ---------------------------------------------------------------------

    If Not My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & Path.DirectorySeparatorChar & Application.ProductName) Then

      ' Wenn das Standardverzeichnis nicht existiert, wird es erstellt

      Try

        ' The job folder is My Documents plus the product name, e.g. "...\Documents\RoboGUI" when
        ' ProductName is RoboGUI. The same path expression is rebuilt at each use rather than
        ' stored.
        My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & Path.DirectorySeparatorChar & Application.ProductName)
        StatusStrip_Message.Text = "Das Standardverzeichnis """ & My.Computer.FileSystem.SpecialDirectories.MyDocuments & Path.DirectorySeparatorChar & Application.ProductName & """ wurde erstellt."

      Catch ex As Exception

        ' A failed creation is only reported in the status strip, and startup carries on with the
        ' next check.
        StatusStrip_Message.Text = "Das Standardverzeichnis """ & My.Computer.FileSystem.SpecialDirectories.MyDocuments & Path.DirectorySeparatorChar & Application.ProductName & """ konnte nicht erstellt werden."

      End Try

    End If

    ' ___________________________________________________________________
    ' Testen, ob die ROBOCOPY-EXE vorhanden ist
    ' ---------------------------------------------------------------------

    Try

      ' A missing or empty ROBOCOPYPath setting gives False here, so the locate routine runs. It
      ' is invoked by calling its click handler directly with Me as sender and no event args.
      If Not My.Computer.FileSystem.FileExists(My.Settings.ROBOCOPYPath) Then
        FindROBOCOPY_Click(Me, Nothing)
      End If

    Catch ex As Exception
      ' Any exception from the existence check or from the locate routine is shown to the user
      ' instead of stopping startup.
      MsgBox(ex.Message)
    End Try

    ' ___________________________________________________________________
    ' Testen, ob eine Netzverbindung vorhanden ist.
    ' ---------------------------------------------------------------------

    If My.Computer.Network.IsAvailable Then

      ' The resources are icons and ToolStripItem.Image needs an Image, so ToBitmap converts them.
      ' Availability is sampled once here, not tracked.
      StatusStripNetwork.Image = My.Resources.Resources.Network.ToBitmap
      StatusStripNetwork.Text = "Eine Netzwerkverbindung ist verfügbar."

    Else

      StatusStripNetwork.Image = My.Resources.Resources.NoNetwork.ToBitmap
      StatusStripNetwork.Text = "Derzeit ist keine Netzverbindung verfügbar."

    End If

    ' ___________________________________________________________________
    ' Gespeicherte Kopierjobs laden
    ' ---------------------------------------------------------------------

    If My.Settings.LoadJobsAtStart Then

      ' This text is replaced by the product and version message once loading and Check_Controls
      ' have finished.
      StatusStrip_Message.Text = "Laden aller Jobs aus " & My.Computer.FileSystem.SpecialDirectories.MyDocuments & Path.DirectorySeparatorChar & Application.ProductName

      ' Every file in the job folder is enumerated; subfolders are not searched.
      For Each fName As String In My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.SpecialDirectories.MyDocuments & Path.DirectorySeparatorChar & Application.ProductName)
        ' EndsWith with a string argument is case-sensitive, so only names ending in uppercase
        ' ".RCJ" are opened; "job.rcj" would be skipped.
        If fName.EndsWith(".RCJ") Then CopyJobs.OpenJob(fName)
      Next

    End If

    ' ___________________________________________________________________
    ' Steuerelemente prüfen
    ' ---------------------------------------------------------------------

    Check_Controls()

    ' ___________________________________________________________________
    ' Anwendungsnamen und Version in der Statusleise anzeigen
    ' ---------------------------------------------------------------------

    StatusStrip_Message.Text = Application.ProductName & ", Version " & Application.ProductVersion
    ' The default cursor is set unconditionally, whatever cursor was active before the form was
    ' shown.
    Me.Cursor = Cursors.Default

  End Sub

  ''' <summary>
  ''' Two paths. A close caused by Task Manager or Windows shutdown ends without any prompt. Every
  ''' other reason, including Application.Exit from the menu, builds a confirmation text, shows it
  ''' and may set e.Cancel.
  ''' </summary>
  Private Sub Form_Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    ' ___________________________________________________________________
    ' MsgBox Vorgaben festlegen
    ' ---------------------------------------------------------------------

    Dim _Style As MsgBoxStyle = MsgBoxStyle.Question
    ' _Text starts empty so that the later separator check only adds blank lines when a
    ' running-jobs sentence was written.
    Dim _Text As String = String.Empty
    ' The result is interpreted against whichever button set was chosen below: Yes/No/Cancel or
    ' Yes/No.
    Dim _Result As MsgBoxResult

    ' ___________________________________________________________________
    ' HERUNTERFAHREN DES SYSTEMS
    ' ---------------------------------------------------------------------

    If e.CloseReason = CloseReason.TaskManagerClosing Or e.CloseReason = CloseReason.WindowsShutDown Then

      ' ___________________________________________________________________
      ' ROBOGUI WIRD AUTOMATISCH GESCHLOSSEN
      ' Alle aktiven ROBOCOPY.EXE Prozesse abbrechen.
      ' ---------------------------------------------------------------------

      If My.Settings.CancelJobsAtEnd And CopyJobs.RunningJobs > 0 Then

        ' Running jobs are only cancelled on this path when CancelJobsAtEnd is set. Otherwise they
        ' keep running after the application ends.
        StatusStrip_Message.Text = "Auf das Abbrechen aller laufenden Jobs wird 5 Sekunden gewartet..."
        Beep()
        ' The cancel request is followed by a fixed 5000 ms sleep on the UI thread, so the form is
        ' unresponsive for that time while finished jobs can still be saved.
        Call CopyJobs.CancelAllRunningJobs()

        ' ___________________________________________________________________
        ' 5 Sekunden warten, damit die beendeten Jobs noch abgespeichert werden können
        ' ---------------------------------------------------------------------

        Threading.Thread.Sleep(5000)

      End If

      StatusStrip_Message.Text = Application.ProductName & " wird geschlossen..."
      ' e.Cancel is forced to False so that a system-initiated close is never blocked by this
      ' handler.
      e.Cancel = False

      ' Leaving here also skips hiding the tray icon and recording window position and size, so
      ' those settings are not updated on a shutdown close.
      Exit Sub

    End If

    ' ___________________________________________________________________
    ' BENUTZER SCHLIESST ROBOGUI MIT STARTMENÜ BEFEHL
    ' ---------------------------------------------------------------------

    ' ___________________________________________________________________
    ' TESTEN OB KÖPIERVORGÄNGE AKTIV SIND UND ENTSPRECHENDE MELDUNG AUFBAUEN
    ' ---------------------------------------------------------------------

    If CopyJobs.RunningJobs > 0 Then

      ' The wording follows the count: with 1 running job the sentence is singular, with 3 it
      ' reads "Es sind noch 3 Kopierjobs aktiv."
      If CopyJobs.RunningJobs = 1 Then _Text &= "Es ist noch " & CopyJobs.RunningJobs.ToString & " Kopierjob aktiv." Else _Text &= "Es sind noch " & CopyJobs.RunningJobs.ToString & " Kopierjobs aktiv."
      ' On this user path only the message wording depends on CancelJobsAtEnd; this handler makes
      ' no cancel call here.
      If My.Settings.CancelJobsAtEnd Then
        _Text &= " Wenn Sie " & Application.ProductName & " jetzt beenden, "
        If CopyJobs.RunningJobs = 1 Then _Text &= "wird dieser Job abgebrochen." Else _Text &= "werden diese Jobs abgebrochen."
      Else
        _Text &= " Wenn Sie " & Application.ProductName & " jetzt beenden, "
        If CopyJobs.RunningJobs = 1 Then _Text &= "wird dieser Job unabhängig von " & Application.ProductName & " weiterlaufen." Else _Text &= "werden diese Jobs unabhängig von " & Application.ProductName & " weiterlaufen."
      End If

    End If

    ' || Testen ob nicht abgespeicherte Kopierjobs im Speicher sind ||

    If _Text <> String.Empty Then _Text &= NewLine(2)

    ' With unsaved jobs the prompt offers three choices (save and exit, exit without saving, stay
    ' open). Otherwise it is a plain exit yes/no.
    If CopyJobs.UnsavedJobsExists Then
      _Text &= "Sollen die ungespeicherten Jobs vor dem Beenden gespeichert werden ?" & NewLine(2) & _
               "JA speichert die Jobs und beendet " & Application.ProductName & "." & NewLine(1) & _
               "NEIN speichert die Jobs nicht und beendet " & Application.ProductName & "." & NewLine(2) & _
               "Auf ABBRECHEN klicken, um " & Application.ProductName & " nicht zu beenden."
      ' The styles combine numerically: Question (32) plus YesNoCancel (3) gives 35, and Question
      ' plus YesNo (4) gives 36.
      _Style += MsgBoxStyle.YesNoCancel
    Else
      _Text &= "Soll " & Application.ProductName & " jetzt beendet werden ?"
      _Style += MsgBoxStyle.YesNo
    End If

    ' ___________________________________________________________________
    ' Anzeigen, ob das Beenden fortgesetzt werden soll
    ' ---------------------------------------------------------------------

    _Result = MsgBox(_Text, _Style, Application.ProductName & " beenden ?")

    ' The unsaved-jobs flag is queried again to decide which result set applies. It must agree
    ' with the button set chosen above for the mapping to be correct.
    If CopyJobs.UnsavedJobsExists Then

      Select Case _Result

        Case MsgBoxResult.Yes

          StatusStrip_Message.Text = "Geänderte Jobs werden gespeichert und  " & Application.ProductName & " wird beendet..."
          ' Jobs are saved before the close continues, because e.Cancel stays False in this
          ' branch.
          CopyJobs.SaveUnsavedJobs()

        Case MsgBoxResult.No

          ' No means exit without saving here, unlike the branch without unsaved jobs, where No
          ' keeps the program open.
          StatusStrip_Message.Text = "Geänderte Jobs werden nicht gespeichert und  " & Application.ProductName & " wird beendet..."

        Case MsgBoxResult.Cancel

          StatusStrip_Message.Text = Application.ProductName & " bleibt geöffnet."
          ' Setting e.Cancel to True aborts the close and keeps the form and its jobs in memory.
          e.Cancel = True

      End Select

    Else

      Select Case _Result

        Case MsgBoxResult.Yes

          StatusStrip_Message.Text = Application.ProductName & " wird beendet..."

        Case MsgBoxResult.No

          StatusStrip_Message.Text = Application.ProductName & " bleibt geöffnet."
          ' In this button set No is the only way to stay open.
          e.Cancel = True

      End Select

    End If

    ' A tray icon still shown when the message loop ends is not removed cleanly.
    If Not e.Cancel Then NotifyIcon_RoboGUI.Visible = False

    ' ___________________________________________________________________
    ' Änderungen an den Optionen speichern
    ' ---------------------------------------------------------------------

    If Not Me.WindowState = FormWindowState.Minimized Then

      ' Window state, location and size are only recorded when the form is not minimized, so a
      ' later start never restores a minimized window. This block also runs when the close was
      ' cancelled above.
      My.Settings.WinSta = Me.WindowState
      My.Settings.WinLoc = Me.Location
      My.Settings.WinSize = Me.Size

    End If

  End Sub

  ''' <summary>
  ''' ResizeBegin also fires when the user starts moving the window, so the form takes the MovOpa
  ''' opacity (0.0 to 1.0) while being dragged or resized.
  ''' </summary>
  Private Sub Form_Main_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin

    Me.Opacity = My.Settings.MovOpa

  End Sub

  Private Sub Form_Main_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

    ' The current window state is kept in the tray icon's Tag when moving or resizing ends, and
    ' full opacity is restored.
    NotifyIcon_RoboGUI.Tag = Me.WindowState
    Me.Opacity = 1

  End Sub

  Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDatei_Exit.Click

    ' Application.Exit raises FormClosing with CloseReason.ApplicationExitCall, so the user-path
    ' confirmation above still runs and can cancel the exit.
    Application.Exit()

  End Sub

  ''' <summary>
  ''' One handler serves all listed menu items: the hovered item's Tag is shown as help text in the
  ''' status strip.
  ''' </summary>
  Private Sub ToolStripMenuItem_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenu_ActivateJob.MouseEnter, ContextMenu_DeactivateJob.MouseEnter, ContextMenu_StartJob.MouseEnter, ContextMenu_CancelJob.MouseEnter, ContextMenu_DeleteJob.MouseEnter, ContextMenu_ScheduleJob.MouseEnter, ContextMenu_CopyJob.MouseEnter, ContextMenu_PasteJob.MouseEnter, _
  MenuBearbeiten_ActivateJob.MouseEnter, MenuBearbeiten_DeactivateJob.MouseEnter, MenuBearbeiten_CancelJob.MouseEnter, MenuBearbeiten_DeleteJob.MouseEnter, MenuBearbeiten_CopyJob.MouseEnter, MenuBearbeiten_PasteJob.MouseEnter, MenuBearbeiten_OpenLOGFile.MouseEnter, _
  MenuDatei_NewJob.MouseEnter, MenuDatei_OpenJob.MouseEnter, MenuDatei_SaveJob.MouseEnter, MenuDatei_SaveJobAs.MouseEnter, MenuDatei_Exit.MouseEnter, _
  MenuBearbeiten_EditJob.MouseEnter, MenuCopy_StartJob.MouseEnter, MenuCopy_SimulateCopy.MouseEnter, MenuCopyStartAllJobs_gleichzeitig.MouseEnter, MenuCopyStartAllJobs_nacheinander.MouseEnter, MenuExtras_Options.MouseEnter, MenuExtras_ScheduleJob.MouseEnter, MenuExtras_ManageTemplates.MouseEnter, MenuExtras_FindROBOCOPY.MouseEnter, MenuHelp_Web.MouseEnter, MenuHelp_Update.MouseEnter, MenuHelp_About.MouseEnter, _
  ContextMenu_OpenLOGFile.MouseEnter, ContextMenu_EditJob.MouseEnter

    ' sender is typed as Object, so Tag is resolved late-bound at run time. An item without a Tag
    ' leaves the status strip empty.
    StatusStrip_Message.Text = sender.Tag

  End Sub

  Private Sub ToolStripMenuItem_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenu_ActivateJob.MouseLeave, ContextMenu_DeactivateJob.MouseLeave, ContextMenu_StartJob.MouseLeave, ContextMenu_CancelJob.MouseLeave, ContextMenu_DeleteJob.MouseLeave, ContextMenu_ScheduleJob.MouseLeave, ContextMenu_CopyJob.MouseLeave, ContextMenu_PasteJob.MouseLeave, _
  MenuBearbeiten_ActivateJob.MouseLeave, MenuBearbeiten_DeactivateJob.MouseLeave, MenuBearbeiten_CancelJob.MouseLeave, MenuBearbeiten_DeleteJob.MouseLeave, MenuBearbeiten_CopyJob.MouseLeave, MenuBearbeiten_PasteJob.MouseLeave, MenuBearbeiten_OpenLOGFile.MouseLeave, _
  MenuDatei_NewJob.MouseLeave, MenuDatei_OpenJob.MouseLeave, MenuDatei_SaveJob.MouseLeave, MenuDatei_SaveJobAs.MouseLeave, MenuDatei_Exit.MouseLeave, _
  MenuBearbeiten_EditJob.MouseLeave, MenuCopy_StartJob.MouseLeave, MenuCopy_SimulateCopy.MouseLeave, MenuCopyStartAllJobs_gleichzeitig.MouseLeave, MenuCopyStartAllJobs_nacheinander.MouseLeave, MenuExtras_Options.MouseLeave, MenuExtras_ScheduleJob.MouseLeave, MenuExtras_ManageTemplates.MouseLeave, MenuExtras_FindROBOCOPY.MouseLeave, MenuHelp_Web.MouseLeave, MenuHelp_Update.MouseLeave, MenuHelp_About.MouseLeave, _
  ContextMenu_OpenLOGFile.MouseLeave, ContextMenu_EditJob.MouseLeave

    ' Clearing on leave keeps a help text from staying visible after the pointer moves off the
    ' menu.
    StatusStrip_Message.Text = String.Empty

  End Sub

#Region "SCHNELLKOPIE"

  ''' <summary>
  ''' The job is created first from the quick-copy fields and then opened in its configuration
  ''' window. Cancelling the window deletes the job again, so an abandoned job does not stay behind.
  ''' </summary>
  Private Sub NewJob_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDatei_NewJob.Click, Button_NewJob.Click

    ' ___________________________________________________________________
    ' BENUTZER ERSTELLT EINEN NEUEN JOB - AUS GUI - ELEMENTE
    ' ---------------------------------------------------------------------

    Dim _JobName As String

    ' ___________________________________________________________________
    ' Den Kopierjobnamen auto erstellen
    ' ---------------------------------------------------------------------

    _JobName = CopyJobs.NewJobName

    ' ___________________________________________________________________
    ' Job erstellen
    ' ---------------------------------------------------------------------

    Try

      ' The same Try covers creation, lookup and the configuration window, so an exception in any
      ' of them is reported as a creation failure.
      CopyJobs.CreateJob(_JobName, ComboBox_SourceDir.Text, ComboBox_DestDir.Text, ComboBox_JobTemplate.Text)
      Dim _Job As CopyJob = CopyJobs.GetJob(_JobName)


      ' ___________________________________________________________________
      ' Den Dialog zur Einstellung von Pfaden und Optionen anzeigen und je nach
      ' Auswahl in der MsgBox verfahren.
      ' ---------------------------------------------------------------------

      Select Case _Job.Show_ConfigWindow

        ' Dialog results other than OK or Cancel match no case and leave the created job in place
        ' without a message.
        Case DialogResult.Cancel

          ' ___________________________________________________________________
          ' Den Job wieder löschen
          ' ---------------------------------------------------------------------

          CopyJobs.DeleteJob(_JobName)
          StatusStrip_Message.Text = "Das Erstellen eines neuen Kopierjobs wurde abgebrochen."

        Case DialogResult.OK

          StatusStrip_Message.Text = "Der Kopierjob """ & _Job.Name & """ wurde erstellt."

      End Select

    Catch ex As Exception

      ' _JobName was assigned before the Try, so the error title can name the job even when
      ' CreateJob itself threw.
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fehler beim Erstellen des Kopierjobs """ & _JobName & """ !")
      StatusStrip_Message.Text = "Der Kopierjob """ & _JobName & """ konnte nicht erstellt werden !"

    End Try

    ' ___________________________________________________________________
    ' Steuerelemente prüfen
    ' ---------------------------------------------------------------------

    Check_Controls()

  End Sub

  ''' <summary>
  ''' The picked folder is put into the source combo box's list if absent, selected, and then
  ''' checked through the combo box validation handler.
  ''' </summary>
  Private Sub QS_Button_SourceBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QS_Button_SourceBrowse.Click

    ' ___________________________________________________________________
    ' Das Quellverzeichnis auswählen
    ' ---------------------------------------------------------------------

    ' ___________________________________________________________________
    ' Wenn bereits ein Quellverzeichnis angegeben ist, den Dialog in
    ' diesem Verzeichnis starten.
    ' ---------------------------------------------------------------------

    If ComboBox_SourceDir.Text <> String.Empty Then FolderBrowserDialog_FormMain.SelectedPath = ComboBox_SourceDir.Text

    ' ___________________________________________________________________
    ' FolderDialog konfigurieren und starten
    ' ---------------------------------------------------------------------

    FolderBrowserDialog_FormMain.Description = "Quellverzeichnis auswählen..."

    ' The dialog opens in the current source text when one is present. An invalid path there is
    ' left to the dialog to handle.
    If FolderBrowserDialog_FormMain.ShowDialog() = DialogResult.OK Then

      ' ___________________________________________________________________
      ' Den Pfad in der Liste finden und anzeigen
      ' Falls er noch nicht in der Liste ist, erstellen
      ' ---------------------------------------------------------------------

      If Not ComboBox_SourceDir.Items.Contains(FolderBrowserDialog_FormMain.SelectedPath) Then
        ComboBox_SourceDir.SelectedItem = ComboBox_SourceDir.Items.Add(FolderBrowserDialog_FormMain.SelectedPath)
      End If

      ' The selection is resolved by FindStringExact, which ignores case. If "C:\Data" is already
      ' listed and "c:\data" is picked, Contains misses it and the new entry is added, but the
      ' earlier "C:\Data" is the one selected.
      ComboBox_SourceDir.SelectedItem = ComboBox_SourceDir.Items(ComboBox_SourceDir.FindStringExact(FolderBrowserDialog_FormMain.SelectedPath))

      ' Setting the selection in code does not raise Validating, so the handler is called directly
      ' with no event args to apply the same checks as manual entry.
      ComboBox_Validating(ComboBox_SourceDir, Nothing)
      StatusStrip_Message.Text = """" & FolderBrowserDialog_FormMain.SelectedPath & """ wurde als Quellverzeichnis ausgewählt."

    Else

      StatusStrip_Message.Text = " Das Auswählen des Quellverzeichnisses wurde abgebrochen."

    End If

  End Sub

  ''' <summary>
  ''' Mirrors the source browse handler for the destination combo box, including the list update,
  ''' exact-string selection and direct validation call.
  ''' </summary>
  Private Sub QD_Button_DestBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QD_Button_DestBrowse.Click

    ' ___________________________________________________________________
    ' Das Zielverzeichnis auswählen
    ' ---------------------------------------------------------------------

    ' ___________________________________________________________________
    ' Wenn bereits ein Zielsverzeichnis angegeben ist, den Dialog in
    ' diesem Verzeichnis starten.
    ' ---------------------------------------------------------------------

    If ComboBox_DestDir.Text <> String.Empty Then FolderBrowserDialog_FormMain.SelectedPath = ComboBox_DestDir.Text

    ' ___________________________________________________________________
    ' FolderDialog konfigurieren und starten
    ' ---------------------------------------------------------------------

    FolderBrowserDialog_FormMain.Description = "Zielverzeichnis auswählen..."

    If FolderBrowserDialog_FormMain.ShowDialog() = DialogResult.OK Then

      ' ___________________________________________________________________
      ' Den Pfad in der Liste finden und anzeigen
      ' Falls er noch nicht in der Liste ist, erstellen
      ' ---------------------------------------------------------------------

      If Not ComboBox_DestDir.Items.Contains(FolderBrowserDialog_FormMain.SelectedPath) Then
        ComboBox_DestDir.SelectedItem = ComboBox_DestDir.Items.Add(FolderBrowserDialog_FormMain.SelectedPath)
      End If

      ComboBox_DestDir.SelectedItem = ComboBox_DestDir.Items(ComboBox_DestDir.FindStringExact(FolderBrowserDialog_FormMain.SelectedPath))

      ' Validation is run explicitly for the same reason as for the source: the programmatic
      ' selection raises no Validating event.
      ComboBox_Validating(ComboBox_DestDir, Nothing)
      StatusStrip_Message.Text = """" & FolderBrowserDialog_FormMain.SelectedPath & """ wurde als Zielverzeichnis ausgewählt."

    Else

      StatusStrip_Message.Text = " Das Auswählen des Zielverzeichnisses wurde abgebrochen."

    End If

  End Sub

  ''' <summary>
  ''' Creates a job straight from the quick-copy fields without opening the configuration window, so
  ''' the template's settings apply unchanged.
  ''' </summary>
  Private Sub QC_Button_Create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QC_Button_Create.Click

    ' ___________________________________________________________________
    ' Nach der Bestätigung des Schnellkopier-Buttons wird ein Kopierjob mit
    ' der gewählten Vorlage in der exakt gewählten Pfadkonstellation erstellt.
    ' ---------------------------------------------------------------------

    Dim _JobName As String

    ' ___________________________________________________________________
    ' Den Kopierjobnamen auto erstellen
    ' ---------------------------------------------------------------------

    _JobName = CopyJobs.NewJobName

    ' ___________________________________________________________________
    ' Job erstellen
    ' ---------------------------------------------------------------------

    Try

      ' The current combo box texts are passed as typed; an empty source or destination is passed
      ' on as an empty string.
      CopyJobs.CreateJob(_JobName, ComboBox_SourceDir.Text, ComboBox_DestDir.Text, ComboBox_JobTemplate.Text)
      StatusStrip_Message.Text = "Der Kopierjob """ & _JobName & """ wurde erstellt."

    Catch ex As Exception

      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fehler beim Erstellen des Kopierjobs """ & _JobName & """ !")
      StatusStrip_Message.Text = "Der Kopierjob """ & _JobName & """ konnte nicht erstellt werden !"

    End Try

    ' ___________________________________________________________________
    ' Steuerelemente prüfen
    ' ---------------------------------------------------------------------

    Check_Controls()

  End Sub

  ''' <summary>
  ''' The user confirms first. A job name is only generated and a job only created after Yes; after
  ''' No nothing is created, though Check_Controls still runs.
  ''' </summary>
  Private Sub QC_Button_CreateStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QC_Button_CreateStart.Click

    ' ___________________________________________________________________
    ' Kopierjob mit den angegebenen Werten erstellen und sofort starten
    ' ---------------------------------------------------------------------

    ' ___________________________________________________________________
    ' Dialog fragen, ob der neue Job sofort gestartet werden soll
    ' ---------------------------------------------------------------------

    If MsgBox("Der folgende Job soll erstellt und sofort gestartet werden: " & NewLine(2) & _
              "Jobvorlage: " & ComboBox_JobTemplate.Text & NewLine(1) & _
              ComboBox_SourceDir.Text & " -> " & ComboBox_DestDir.Text & NewLine(2) & _
              "Wollen Sie diesen Kopierjob jetzt erstellen und sofort starten ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ROBOCOPY-Job erstellen und starten ?") = MsgBoxResult.Yes Then

      Dim _JobName As String = CopyJobs.NewJobName

      ' ___________________________________________________________________
      ' Job erstellen und sofort starten
      ' ---------------------------------------------------------------------

      Try

        CopyJobs.CreateJob(_JobName, ComboBox_SourceDir.Text, ComboBox_DestDir.Text, ComboBox_JobTemplate.Text)
        ' A failure in StartJob lands in the same Catch as a creation failure, and the job created
        ' on the previous line is not removed.
        Call Module_ROBOCOPY.CopyJobs.StartJob(_JobName, False)
        StatusStrip_Message.Text = "Der Kopierjob """ & _JobName & """ wurde erstellt und sofort gestartet."

      Catch ex As Exception

        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fehler beim Erstellen und Starten des Kopierjobs """ & _JobName & """ !")
        StatusStrip_Message.Text = "Der Kopierjob """ & _JobName & """ konnte nicht erstellt oder gestartet werden !"

      End Try

    End If

    ' ___________________________________________________________________
    ' Steuerelemente prüfen
    ' ---------------------------------------------------------------------

    Check_Controls()

  End Sub

#End Region

#Region "JOBDETAILS"

  ''' <summary>
  ''' Each selected row's second column is used as the job name for lookup. Only jobs whose state is
  ''' one of the listed strings are deactivated, so running ("gestartet") and already deactivated
  ''' jobs are skipped.
  ''' </summary>
  Private Sub DeactivateJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenu_DeactivateJob.Click, MenuBearbeiten_DeactivateJob.Click, Button_DeactivateJob.Click

    ' Counts only the jobs actually changed. With three rows selected and one running, the message
    ' reads "2 Jobs wurden deaktiviert."
    Dim JobCount As Integer = 0
    With ListView_JobQueue.SelectedItems

      For Each item As ListViewItem In .OfType(Of ListViewItem)

        ' The job is looked up once for the state and again for the action; both lookups use the
        ' same row text.
        Select Case CopyJobs.GetJob(item.SubItems(1).Text).Get_State
          Case "erstellt", "geplant", "fertig", "gestoppt", "fehlerhaft"
            CopyJobs.GetJob(item.SubItems(1).Text).Deactivate()
            JobCount += 1
        End Select

      Next

    End With

    Check_Controls()

    If JobCount = 1 Then
      StatusStrip_Message.Text = JobCount.ToString & " Job wurde deaktiviert."
    Else
      ' Zero also takes this plural branch, giving "0 Jobs wurden deaktiviert." when no selected
      ' job qualified.
      StatusStrip_Message.Text = JobCount.ToString & " Jobs wurden deaktiviert."
    End If

  End Sub

  ''' <summary>
  ''' Activation accepts "deaktiviert" and the finished, stopped, failed and scheduled states, but
  ''' not "erstellt" or a running job.
  ''' </summary>
  Private Sub ActivateJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ActivateJob.Click, ContextMenu_ActivateJob.Click, MenuBearbeiten_ActivateJob.Click

    Dim JobCount As Integer = 0
    With ListView_JobQueue.SelectedItems

      For Each item As ListViewItem In .OfType(Of ListViewItem)

        ' The state comparison uses exact German strings, so a state spelled differently by the
        ' job would match no case and be left alone.
        Select Case CopyJobs.GetJob(item.SubItems(1).Text).Get_State
          Case "deaktiviert", "geplant", "fertig", "gestoppt", "fehlerhaft"
            CopyJobs.GetJob(item.SubItems(1).Text).Activate()
            JobCount += 1
        End Select

      Next

    End With

    If JobCount = 1 Then
      StatusStrip_Message.Text = JobCount.ToString & " Job wurde aktiviert."
    Else
      StatusStrip_Message.Text = JobCount.ToString & " Jobs wurden aktiviert."
    End If

    Check_Controls()

  End Sub

  ''' <summary>
  ''' After a single confirmation, every selected job that is not running is deleted. As the prompt
  ''' states, scheduled tasks in the Windows Task Scheduler are not removed.
  ''' </summary>
  Private Sub DeleteJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenu_DeleteJob.Click, MenuBearbeiten_DeleteJob.Click, Button_DeleteJob.Click

    Dim JobCount As Integer = 0
    With ListView_JobQueue.SelectedItems

      ' ___________________________________________________________________
      ' Nach dem Löschen fragen
      ' ---------------------------------------------------------------------

      If MsgBox("Wollen sie wirklich die markierten Jobs löschen ?" & NewLine(2) & "(Geplante Jobs bleiben in der Windows-Aufgabenplanung erhalten.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Jobs löschen ?") = MsgBoxResult.Yes Then

        For Each item As ListViewItem In .OfType(Of ListViewItem)

          Select Case CopyJobs.GetJob(item.SubItems(1).Text).Get_State
            ' "gestartet" is the one state missing from this list, so running jobs survive a
            ' delete and must be cancelled first.
            Case "erstellt", "deaktiviert", "geplant", "fertig", "gestoppt", "fehlerhaft"
              ' The name passed to DeleteJob is read back from the looked-up job rather than taken
              ' from the row text.
              CopyJobs.DeleteJob(CopyJobs.GetJob(item.SubItems(1).Text).Name)
              JobCount += 1
          End Select

        Next

        If JobCount = 1 Then
          StatusStrip_Message.Text = JobCount.ToString & " Job wurde gelöscht."
        Else
          StatusStrip_Message.Text = JobCount.ToString & " Jobs wurden gelöscht."
        End If

        ' Check_Controls only runs when the user confirmed; after No the handler changes nothing.
        Check_Controls()

      End If

    End With

  End Sub

  ''' <summary>
  ''' Asks once for all selected rows, then cancels only those whose state is "gestartet". Other
  ''' selected jobs are ignored and not counted.
  ''' </summary>
  Private Sub CancelJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenu_CancelJob.Click, MenuBearbeiten_CancelJob.Click, Button_CancelJob.Click

    ' ___________________________________________________________________
    ' Abbrechen von ausgewählten, laufenden Jobs
    ' ---------------------------------------------------------------------

    Dim JobCount As Integer = 0
    With ListView_JobQueue.SelectedItems

      ' ___________________________________________________________________
      ' Nach dem Abbruch fragen
      ' ---------------------------------------------------------------------

      If MsgBox("Wollen sie wirklich die markierten Jobs abbrechen ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Jobs abbrechen ?") = MsgBoxResult.Yes Then

        For Each item As ListViewItem In .OfType(Of ListViewItem)

          ' Here the job is fetched once and reused for both the state check and the name passed
          ' to CancelJob.
          Dim _Job As CopyJob = CopyJobs.GetJob(item.SubItems(1).Text)

          Select Case _Job.Get_State
            Case "gestartet"

              ' # Job abbrechen
              CopyJobs.CancelJob(_Job.Name)
              JobCount += 1

          End Select

        Next

        If JobCount = 1 Then
          StatusStrip_Message.Text = JobCount.ToString & " Job wurde abgebrochen."
        Else
          StatusStrip_Message.Text = JobCount.ToString & " Jobs wurden abgebrochen."
        End If

        Check_Controls()

      End If

    End With

  End Sub

  ''' <summary>
  ''' Each startable selected job gets its own confirmation showing source and destination, so
  ''' several selected rows produce several prompts. Only the confirmed ones are started and
  ''' counted.
  ''' </summary>
  Private Sub StartJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenu_StartJob.Click, Button_StartJob.Click, MenuCopy_StartJob.Click

    ' ___________________________________________________________________
    ' Starten von ausgewählten Jobs
    ' ---------------------------------------------------------------------

    Dim JobCount As Integer = 0
    With ListView_JobQueue.SelectedItems

      For Each item As ListViewItem In .OfType(Of ListViewItem)

        Select Case CopyJobs.GetJob(item.SubItems(1).Text).Get_State
          ' Jobs that are running or deactivated cannot be started from here and produce no
          ' prompt.
          Case "erstellt", "geplant", "fertig", "gestoppt", "fehlerhaft"
            With CopyJobs.GetJob(item.SubItems(1).Text)

              ' Source and destination are read from the job object, not from the quick-copy combo
              ' boxes.
              If MsgBox("Der Job """ & .Name & """ soll gestartet werden: " & NewLine(2) & .SourceDirectory & " -> " & .DestinationDirectory & NewLine(2) & "Wollen Sie diesen Kopiervorgang jetzt starten ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ROBOCOPY-Job starten ?") = MsgBoxResult.Yes Then
                Call Module_ROBOCOPY.CopyJobs.StartJob(.Name, False)
                JobCount += 1
              End If

            End With
        End Select

      Next

    End With

    ' The count covers only jobs the user confirmed; answering No to every prompt yields "0 Jobs
    ' wurden gestartet."
    If JobCount = 1 Then
      StatusStrip_Message.Text = JobCount.ToString & " Job wurde gestartet."
    Else
      StatusStrip_Message.Text = JobCount.ToString & " Jobs wurden gestartet."
    End If

    Check_Controls()

  End Sub

#End Region

End Class
