Partial Class Form_Main
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.StatusStrip_FormMain = New System.Windows.Forms.StatusStrip()
        Me.StatusStrip_Message = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip_JobCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip_Jobs = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStripNetwork = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip_ROBOCOPY = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip_FormMain = New System.Windows.Forms.MenuStrip()
        Me.ContextMenu_Jobs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenu_EditJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenu_CopyJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenu_PasteJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenu_ActivateJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenu_DeactivateJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenu_StartJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenu_CancelJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenu_DeleteJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenu_ScheduleJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenu_OpenLOGFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Datei = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDatei_NewJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuDatei_OpenJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDatei_SaveJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDatei_SaveJobAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuDatei_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Bearbeiten = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBearbeiten_EditJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuBearbeiten_CopyJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBearbeiten_PasteJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuBearbeiten_ActivateJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBearbeiten_DeactivateJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuBearbeiten_CancelJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBearbeiten_DeleteJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuBearbeiten_OpenLOGFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopy_StartJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopy_StartAllJobs = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyStartAllJobs_gleichzeitig = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyStartAllJobs_nacheinander = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuCopy_SimulateCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Extras = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuExtras_FindROBOCOPY = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuExtras_ManageTemplates = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuExtras_Options = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuExtras_ScheduleJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHelp_Web = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHelp_Update = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuHelp_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_FormMain = New System.Windows.Forms.ToolStrip()
        Me.Button_OpenJob = New System.Windows.Forms.ToolStripButton()
        Me.Button_SaveJob = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button_NewJob = New System.Windows.Forms.ToolStripButton()
        Me.Button_CopyJob = New System.Windows.Forms.ToolStripButton()
        Me.Button_PasteJob = New System.Windows.Forms.ToolStripButton()
        Me.Button_OpenLOGFile = New System.Windows.Forms.ToolStripButton()
        Me.Button_EditJob = New System.Windows.Forms.ToolStripButton()
        Me.Button_DeleteJob = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button_ActivateJob = New System.Windows.Forms.ToolStripButton()
        Me.Button_DeactivateJob = New System.Windows.Forms.ToolStripButton()
        Me.Button_StartJob = New System.Windows.Forms.ToolStripButton()
        Me.Button_RunAllJobs = New System.Windows.Forms.ToolStripButton()
        Me.Button_SimulateCopy = New System.Windows.Forms.ToolStripButton()
        Me.Button_CancelJob = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button_ScheduleJob = New System.Windows.Forms.ToolStripButton()
        Me.Button_Options = New System.Windows.Forms.ToolStripButton()
        Me.Label_Dest = New System.Windows.Forms.Label()
        Me.Label_Source = New System.Windows.Forms.Label()
        Me.Label_Template = New System.Windows.Forms.Label()
        Me.ListView_JobQueue = New System.Windows.Forms.ListView()
        Me.ColumnHeader_State = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader_SourceDir = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader_DestDir = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList_JobStatus = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel_QuickJob = New System.Windows.Forms.Panel()
        Me.ToolStrip_QuickCopy = New System.Windows.Forms.ToolStrip()
        Me.QC_Button_Create = New System.Windows.Forms.ToolStripButton()
        Me.QC_Button_CreateStart = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_QuickDest = New System.Windows.Forms.ToolStrip()
        Me.QD_Button_DestBrowse = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_QuickSource = New System.Windows.Forms.ToolStrip()
        Me.QS_Button_SourceBrowse = New System.Windows.Forms.ToolStripButton()
        Me.ComboBox_JobTemplate = New System.Windows.Forms.ComboBox()
        Me.ComboBox_DestDir = New System.Windows.Forms.ComboBox()
        Me.ComboBox_SourceDir = New System.Windows.Forms.ComboBox()
        Me.FolderBrowserDialog_FormMain = New System.Windows.Forms.FolderBrowserDialog()
        Me.ErrorProvider_FormMain = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.NotifyIcon_RoboGUI = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenu_Icon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.IconMenu_OpenRoboGUI = New System.Windows.Forms.ToolStripMenuItem()
        Me.IconMenu_EndRoboGUI = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog_FormMain = New System.Windows.Forms.OpenFileDialog()
        Me.StatusStrip_FormMain.SuspendLayout()
        Me.MenuStrip_FormMain.SuspendLayout()
        Me.ContextMenu_Jobs.SuspendLayout()
        Me.ToolStrip_FormMain.SuspendLayout()
        Me.Panel_QuickJob.SuspendLayout()
        Me.ToolStrip_QuickCopy.SuspendLayout()
        Me.ToolStrip_QuickDest.SuspendLayout()
        Me.ToolStrip_QuickSource.SuspendLayout()
        CType(Me.ErrorProvider_FormMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenu_Icon.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip_FormMain
        '
        Me.StatusStrip_FormMain.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip_FormMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusStrip_Message, Me.StatusStrip_JobCount, Me.StatusStrip_Jobs, Me.StatusStripNetwork, Me.StatusStrip_ROBOCOPY})
        Me.StatusStrip_FormMain.Location = New System.Drawing.Point(0, 420)
        Me.StatusStrip_FormMain.Name = "StatusStrip_FormMain"
        Me.StatusStrip_FormMain.ShowItemToolTips = True
        Me.StatusStrip_FormMain.Size = New System.Drawing.Size(624, 24)
        Me.StatusStrip_FormMain.TabIndex = 4
        '
        'StatusStrip_Message
        '
        Me.StatusStrip_Message.AutoToolTip = True
        Me.StatusStrip_Message.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatusStrip_Message.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusStrip_Message.Name = "StatusStrip_Message"
        Me.StatusStrip_Message.Size = New System.Drawing.Size(558, 19)
        Me.StatusStrip_Message.Spring = True
        Me.StatusStrip_Message.Text = "Status"
        Me.StatusStrip_Message.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip_JobCount
        '
        Me.StatusStrip_JobCount.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusStrip_JobCount.Name = "StatusStrip_JobCount"
        Me.StatusStrip_JobCount.Size = New System.Drawing.Size(13, 19)
        Me.StatusStrip_JobCount.Text = "0"
        '
        'StatusStrip_Jobs
        '
        Me.StatusStrip_Jobs.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatusStrip_Jobs.Name = "StatusStrip_Jobs"
        Me.StatusStrip_Jobs.Size = New System.Drawing.Size(34, 19)
        Me.StatusStrip_Jobs.Text = "Jobs"
        '
        'StatusStripNetwork
        '
        Me.StatusStripNetwork.AutoToolTip = True
        Me.StatusStripNetwork.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatusStripNetwork.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StatusStripNetwork.Name = "StatusStripNetwork"
        Me.StatusStripNetwork.Size = New System.Drawing.Size(4, 19)
        Me.StatusStripNetwork.Text = "Eine Netzverbindung ist verfügbar."
        '
        'StatusStrip_ROBOCOPY
        '
        Me.StatusStrip_ROBOCOPY.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StatusStrip_ROBOCOPY.DoubleClickEnabled = True
        Me.StatusStrip_ROBOCOPY.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.StatusStrip_ROBOCOPY.Name = "StatusStrip_ROBOCOPY"
        Me.StatusStrip_ROBOCOPY.Size = New System.Drawing.Size(0, 19)
        Me.StatusStrip_ROBOCOPY.Text = "Kein ROBOCOPY gefunden."
        '
        'MenuStrip_FormMain
        '
        Me.MenuStrip_FormMain.ContextMenuStrip = Me.ContextMenu_Jobs
        Me.MenuStrip_FormMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Datei, Me.Menu_Bearbeiten, Me.Menu_Copy, Me.Menu_Extras, Me.Menu_Help})
        Me.MenuStrip_FormMain.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip_FormMain.Name = "MenuStrip_FormMain"
        Me.MenuStrip_FormMain.Size = New System.Drawing.Size(624, 24)
        Me.MenuStrip_FormMain.TabIndex = 0
        Me.MenuStrip_FormMain.Text = "MenuStrip1"
        '
        'ContextMenu_Jobs
        '
        Me.ContextMenu_Jobs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenu_EditJob, Me.ToolStripSeparator13, Me.ContextMenu_CopyJob, Me.ContextMenu_PasteJob, Me.ToolStripSeparator15, Me.ContextMenu_ActivateJob, Me.ContextMenu_DeactivateJob, Me.ToolStripSeparator1, Me.ContextMenu_StartJob, Me.ContextMenu_CancelJob, Me.ContextMenu_DeleteJob, Me.ToolStripSeparator2, Me.ContextMenu_ScheduleJob, Me.ToolStripSeparator17, Me.ContextMenu_OpenLOGFile})
        Me.ContextMenu_Jobs.Name = "ContextMenuStrip1"
        Me.ContextMenu_Jobs.Size = New System.Drawing.Size(200, 254)
        Me.ContextMenu_Jobs.Text = "Beabeiten"
        '
        'ContextMenu_EditJob
        '
        Me.ContextMenu_EditJob.Enabled = False
        Me.ContextMenu_EditJob.Image = CType(resources.GetObject("ContextMenu_EditJob.Image"), System.Drawing.Image)
        Me.ContextMenu_EditJob.Name = "ContextMenu_EditJob"
        Me.ContextMenu_EditJob.Size = New System.Drawing.Size(199, 22)
        Me.ContextMenu_EditJob.Tag = "Öffnet das Bearbeitungsfenster für den markierten ROBOCOPY-Job."
        Me.ContextMenu_EditJob.Text = "&Job bearbeiten"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(196, 6)
        '
        'ContextMenu_CopyJob
        '
        Me.ContextMenu_CopyJob.Enabled = False
        Me.ContextMenu_CopyJob.Image = CType(resources.GetObject("ContextMenu_CopyJob.Image"), System.Drawing.Image)
        Me.ContextMenu_CopyJob.Name = "ContextMenu_CopyJob"
        Me.ContextMenu_CopyJob.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ContextMenu_CopyJob.Size = New System.Drawing.Size(199, 22)
        Me.ContextMenu_CopyJob.Tag = "Kopiert die markierten Jobs in die Zwischenablage."
        Me.ContextMenu_CopyJob.Text = "Job &kopieren"
        '
        'ContextMenu_PasteJob
        '
        Me.ContextMenu_PasteJob.Enabled = False
        Me.ContextMenu_PasteJob.Image = CType(resources.GetObject("ContextMenu_PasteJob.Image"), System.Drawing.Image)
        Me.ContextMenu_PasteJob.Name = "ContextMenu_PasteJob"
        Me.ContextMenu_PasteJob.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ContextMenu_PasteJob.Size = New System.Drawing.Size(199, 22)
        Me.ContextMenu_PasteJob.Tag = "Fügt Jobs aus der Zwischenablage ein."
        Me.ContextMenu_PasteJob.Text = "Job &einfügen"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(196, 6)
        '
        'ContextMenu_ActivateJob
        '
        Me.ContextMenu_ActivateJob.Enabled = False
        Me.ContextMenu_ActivateJob.Image = CType(resources.GetObject("ContextMenu_ActivateJob.Image"), System.Drawing.Image)
        Me.ContextMenu_ActivateJob.Name = "ContextMenu_ActivateJob"
        Me.ContextMenu_ActivateJob.Size = New System.Drawing.Size(199, 22)
        Me.ContextMenu_ActivateJob.Tag = "Aktiviert den markierten ROBOCOPY-Job."
        Me.ContextMenu_ActivateJob.Text = "Job &aktivieren"
        '
        'ContextMenu_DeactivateJob
        '
        Me.ContextMenu_DeactivateJob.Enabled = False
        Me.ContextMenu_DeactivateJob.Image = CType(resources.GetObject("ContextMenu_DeactivateJob.Image"), System.Drawing.Image)
        Me.ContextMenu_DeactivateJob.Name = "ContextMenu_DeactivateJob"
        Me.ContextMenu_DeactivateJob.Size = New System.Drawing.Size(199, 22)
        Me.ContextMenu_DeactivateJob.Tag = "Deaktiviert den markierten ROBOCOPY-Job."
        Me.ContextMenu_DeactivateJob.Text = "Job &deaktivieren"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(196, 6)
        '
        'ContextMenu_StartJob
        '
        Me.ContextMenu_StartJob.Enabled = False
        Me.ContextMenu_StartJob.Image = CType(resources.GetObject("ContextMenu_StartJob.Image"), System.Drawing.Image)
        Me.ContextMenu_StartJob.Name = "ContextMenu_StartJob"
        Me.ContextMenu_StartJob.Size = New System.Drawing.Size(199, 22)
        Me.ContextMenu_StartJob.Tag = "Startet den markierten ROBOCOPY-Job."
        Me.ContextMenu_StartJob.Text = "Job &starten"
        '
        'ContextMenu_CancelJob
        '
        Me.ContextMenu_CancelJob.Enabled = False
        Me.ContextMenu_CancelJob.Image = CType(resources.GetObject("ContextMenu_CancelJob.Image"), System.Drawing.Image)
        Me.ContextMenu_CancelJob.Name = "ContextMenu_CancelJob"
        Me.ContextMenu_CancelJob.Size = New System.Drawing.Size(199, 22)
        Me.ContextMenu_CancelJob.Tag = "Bricht den markierten ROBOCOPY-Job ab."
        Me.ContextMenu_CancelJob.Text = "Job a&bbrechen"
        '
        'ContextMenu_DeleteJob
        '
        Me.ContextMenu_DeleteJob.Enabled = False
        Me.ContextMenu_DeleteJob.Image = CType(resources.GetObject("ContextMenu_DeleteJob.Image"), System.Drawing.Image)
        Me.ContextMenu_DeleteJob.Name = "ContextMenu_DeleteJob"
        Me.ContextMenu_DeleteJob.Size = New System.Drawing.Size(199, 22)
        Me.ContextMenu_DeleteJob.Tag = "Löscht den markierten ROBOCOPY-Job."
        Me.ContextMenu_DeleteJob.Text = "Job &löschen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(196, 6)
        '
        'ContextMenu_ScheduleJob
        '
        Me.ContextMenu_ScheduleJob.Enabled = False
        Me.ContextMenu_ScheduleJob.Image = CType(resources.GetObject("ContextMenu_ScheduleJob.Image"), System.Drawing.Image)
        Me.ContextMenu_ScheduleJob.Name = "ContextMenu_ScheduleJob"
        Me.ContextMenu_ScheduleJob.Size = New System.Drawing.Size(199, 22)
        Me.ContextMenu_ScheduleJob.Tag = "Plant den markierten Kopiervorgang zu einer bestimmten Zeit ein."
        Me.ContextMenu_ScheduleJob.Text = "Ausführungs&zeit planen"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(196, 6)
        '
        'ContextMenu_OpenLOGFile
        '
        Me.ContextMenu_OpenLOGFile.Enabled = False
        Me.ContextMenu_OpenLOGFile.Image = CType(resources.GetObject("ContextMenu_OpenLOGFile.Image"), System.Drawing.Image)
        Me.ContextMenu_OpenLOGFile.Name = "ContextMenu_OpenLOGFile"
        Me.ContextMenu_OpenLOGFile.Size = New System.Drawing.Size(199, 22)
        Me.ContextMenu_OpenLOGFile.Tag = "Öffnet die Protokolldatei des Jobs."
        Me.ContextMenu_OpenLOGFile.Text = "&Protokolldatei öffnen"
        '
        'Menu_Datei
        '
        Me.Menu_Datei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuDatei_NewJob, Me.ToolStripSeparator6, Me.MenuDatei_OpenJob, Me.MenuDatei_SaveJob, Me.MenuDatei_SaveJobAs, Me.ToolStripSeparator7, Me.MenuDatei_Exit})
        Me.Menu_Datei.Name = "Menu_Datei"
        Me.Menu_Datei.Size = New System.Drawing.Size(46, 20)
        Me.Menu_Datei.Text = "Datei"
        '
        'MenuDatei_NewJob
        '
        Me.MenuDatei_NewJob.Image = CType(resources.GetObject("MenuDatei_NewJob.Image"), System.Drawing.Image)
        Me.MenuDatei_NewJob.ImageTransparentColor = System.Drawing.Color.Black
        Me.MenuDatei_NewJob.Name = "MenuDatei_NewJob"
        Me.MenuDatei_NewJob.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MenuDatei_NewJob.Size = New System.Drawing.Size(188, 22)
        Me.MenuDatei_NewJob.Tag = "Erstellt einen neuen ROBOCOPY-Job."
        Me.MenuDatei_NewJob.Text = "&Neuer Job"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(185, 6)
        '
        'MenuDatei_OpenJob
        '
        Me.MenuDatei_OpenJob.Image = CType(resources.GetObject("MenuDatei_OpenJob.Image"), System.Drawing.Image)
        Me.MenuDatei_OpenJob.ImageTransparentColor = System.Drawing.Color.Black
        Me.MenuDatei_OpenJob.Name = "MenuDatei_OpenJob"
        Me.MenuDatei_OpenJob.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MenuDatei_OpenJob.Size = New System.Drawing.Size(188, 22)
        Me.MenuDatei_OpenJob.Tag = "Öffnet einen gespeicherten ROBOCOPY-Job."
        Me.MenuDatei_OpenJob.Text = "Job &öffnen"
        '
        'MenuDatei_SaveJob
        '
        Me.MenuDatei_SaveJob.Enabled = False
        Me.MenuDatei_SaveJob.Image = CType(resources.GetObject("MenuDatei_SaveJob.Image"), System.Drawing.Image)
        Me.MenuDatei_SaveJob.ImageTransparentColor = System.Drawing.Color.Black
        Me.MenuDatei_SaveJob.Name = "MenuDatei_SaveJob"
        Me.MenuDatei_SaveJob.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MenuDatei_SaveJob.Size = New System.Drawing.Size(188, 22)
        Me.MenuDatei_SaveJob.Tag = "Speichert den markierten ROBOCOPY-Job."
        Me.MenuDatei_SaveJob.Text = "Job &speichern"
        '
        'MenuDatei_SaveJobAs
        '
        Me.MenuDatei_SaveJobAs.Enabled = False
        Me.MenuDatei_SaveJobAs.Name = "MenuDatei_SaveJobAs"
        Me.MenuDatei_SaveJobAs.Size = New System.Drawing.Size(188, 22)
        Me.MenuDatei_SaveJobAs.Tag = "Speichert den markierten ROBOCOPY-Job unter einem neuen Namen."
        Me.MenuDatei_SaveJobAs.Text = "Job speichern &unter..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(185, 6)
        '
        'MenuDatei_Exit
        '
        Me.MenuDatei_Exit.Image = CType(resources.GetObject("MenuDatei_Exit.Image"), System.Drawing.Image)
        Me.MenuDatei_Exit.Name = "MenuDatei_Exit"
        Me.MenuDatei_Exit.Size = New System.Drawing.Size(188, 22)
        Me.MenuDatei_Exit.Tag = "Beendet das Programm."
        Me.MenuDatei_Exit.Text = "&Beenden"
        '
        'Menu_Bearbeiten
        '
        Me.Menu_Bearbeiten.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuBearbeiten_EditJob, Me.ToolStripSeparator10, Me.MenuBearbeiten_CopyJob, Me.MenuBearbeiten_PasteJob, Me.ToolStripSeparator14, Me.MenuBearbeiten_ActivateJob, Me.MenuBearbeiten_DeactivateJob, Me.ToolStripSeparator3, Me.MenuBearbeiten_CancelJob, Me.MenuBearbeiten_DeleteJob, Me.ToolStripSeparator16, Me.MenuBearbeiten_OpenLOGFile})
        Me.Menu_Bearbeiten.Name = "Menu_Bearbeiten"
        Me.Menu_Bearbeiten.Size = New System.Drawing.Size(75, 20)
        Me.Menu_Bearbeiten.Text = "Bearbeiten"
        '
        'MenuBearbeiten_EditJob
        '
        Me.MenuBearbeiten_EditJob.Enabled = False
        Me.MenuBearbeiten_EditJob.Image = CType(resources.GetObject("MenuBearbeiten_EditJob.Image"), System.Drawing.Image)
        Me.MenuBearbeiten_EditJob.Name = "MenuBearbeiten_EditJob"
        Me.MenuBearbeiten_EditJob.Size = New System.Drawing.Size(186, 22)
        Me.MenuBearbeiten_EditJob.Tag = "Öffnet das Bearbeitungsfenster für den markierten ROBOCOPY-Job."
        Me.MenuBearbeiten_EditJob.Text = "&Job bearbeiten"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(183, 6)
        '
        'MenuBearbeiten_CopyJob
        '
        Me.MenuBearbeiten_CopyJob.Enabled = False
        Me.MenuBearbeiten_CopyJob.Image = CType(resources.GetObject("MenuBearbeiten_CopyJob.Image"), System.Drawing.Image)
        Me.MenuBearbeiten_CopyJob.Name = "MenuBearbeiten_CopyJob"
        Me.MenuBearbeiten_CopyJob.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.MenuBearbeiten_CopyJob.Size = New System.Drawing.Size(186, 22)
        Me.MenuBearbeiten_CopyJob.Tag = "Kopiert die markierten Jobs in die Zwischenablage"
        Me.MenuBearbeiten_CopyJob.Text = "Job &kopieren"
        '
        'MenuBearbeiten_PasteJob
        '
        Me.MenuBearbeiten_PasteJob.Enabled = False
        Me.MenuBearbeiten_PasteJob.Image = CType(resources.GetObject("MenuBearbeiten_PasteJob.Image"), System.Drawing.Image)
        Me.MenuBearbeiten_PasteJob.Name = "MenuBearbeiten_PasteJob"
        Me.MenuBearbeiten_PasteJob.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.MenuBearbeiten_PasteJob.Size = New System.Drawing.Size(186, 22)
        Me.MenuBearbeiten_PasteJob.Tag = "Fügt Jobs aus der Zwischenablage ein."
        Me.MenuBearbeiten_PasteJob.Text = "Job &einfügen"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(183, 6)
        '
        'MenuBearbeiten_ActivateJob
        '
        Me.MenuBearbeiten_ActivateJob.Enabled = False
        Me.MenuBearbeiten_ActivateJob.Image = CType(resources.GetObject("MenuBearbeiten_ActivateJob.Image"), System.Drawing.Image)
        Me.MenuBearbeiten_ActivateJob.Name = "MenuBearbeiten_ActivateJob"
        Me.MenuBearbeiten_ActivateJob.Size = New System.Drawing.Size(186, 22)
        Me.MenuBearbeiten_ActivateJob.Tag = "Aktiviert den markierten ROBOCOPY-Job."
        Me.MenuBearbeiten_ActivateJob.Text = "Job &aktivieren"
        '
        'MenuBearbeiten_DeactivateJob
        '
        Me.MenuBearbeiten_DeactivateJob.Enabled = False
        Me.MenuBearbeiten_DeactivateJob.Image = CType(resources.GetObject("MenuBearbeiten_DeactivateJob.Image"), System.Drawing.Image)
        Me.MenuBearbeiten_DeactivateJob.Name = "MenuBearbeiten_DeactivateJob"
        Me.MenuBearbeiten_DeactivateJob.Size = New System.Drawing.Size(186, 22)
        Me.MenuBearbeiten_DeactivateJob.Tag = "Deaktiviert den markierten ROBOCOPY-Job."
        Me.MenuBearbeiten_DeactivateJob.Text = "Job &deaktivieren"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(183, 6)
        '
        'MenuBearbeiten_CancelJob
        '
        Me.MenuBearbeiten_CancelJob.Enabled = False
        Me.MenuBearbeiten_CancelJob.Image = CType(resources.GetObject("MenuBearbeiten_CancelJob.Image"), System.Drawing.Image)
        Me.MenuBearbeiten_CancelJob.Name = "MenuBearbeiten_CancelJob"
        Me.MenuBearbeiten_CancelJob.Size = New System.Drawing.Size(186, 22)
        Me.MenuBearbeiten_CancelJob.Tag = "Bricht den markierten ROBOCOPY-Job ab."
        Me.MenuBearbeiten_CancelJob.Text = "Job a&bbrechen"
        '
        'MenuBearbeiten_DeleteJob
        '
        Me.MenuBearbeiten_DeleteJob.Enabled = False
        Me.MenuBearbeiten_DeleteJob.Image = CType(resources.GetObject("MenuBearbeiten_DeleteJob.Image"), System.Drawing.Image)
        Me.MenuBearbeiten_DeleteJob.Name = "MenuBearbeiten_DeleteJob"
        Me.MenuBearbeiten_DeleteJob.Size = New System.Drawing.Size(186, 22)
        Me.MenuBearbeiten_DeleteJob.Tag = "Löscht den markierten ROBOCOPY-Job."
        Me.MenuBearbeiten_DeleteJob.Text = "Job &löschen"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(183, 6)
        '
        'MenuBearbeiten_OpenLOGFile
        '
        Me.MenuBearbeiten_OpenLOGFile.Enabled = False
        Me.MenuBearbeiten_OpenLOGFile.Image = CType(resources.GetObject("MenuBearbeiten_OpenLOGFile.Image"), System.Drawing.Image)
        Me.MenuBearbeiten_OpenLOGFile.Name = "MenuBearbeiten_OpenLOGFile"
        Me.MenuBearbeiten_OpenLOGFile.Size = New System.Drawing.Size(186, 22)
        Me.MenuBearbeiten_OpenLOGFile.Tag = "Öffnet die Protokolldatei des Jobs."
        Me.MenuBearbeiten_OpenLOGFile.Text = "&Protokolldatei öffnen"
        '
        'Menu_Copy
        '
        Me.Menu_Copy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuCopy_StartJob, Me.MenuCopy_StartAllJobs, Me.ToolStripSeparator12, Me.MenuCopy_SimulateCopy})
        Me.Menu_Copy.Name = "Menu_Copy"
        Me.Menu_Copy.Size = New System.Drawing.Size(66, 20)
        Me.Menu_Copy.Text = "Kopieren"
        '
        'MenuCopy_StartJob
        '
        Me.MenuCopy_StartJob.Enabled = False
        Me.MenuCopy_StartJob.Image = CType(resources.GetObject("MenuCopy_StartJob.Image"), System.Drawing.Image)
        Me.MenuCopy_StartJob.Name = "MenuCopy_StartJob"
        Me.MenuCopy_StartJob.Size = New System.Drawing.Size(210, 22)
        Me.MenuCopy_StartJob.Tag = "Startet alle markierten Kopierjobs."
        Me.MenuCopy_StartJob.Text = "&Kopierjob starten"
        '
        'MenuCopy_StartAllJobs
        '
        Me.MenuCopy_StartAllJobs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuCopyStartAllJobs_gleichzeitig, Me.MenuCopyStartAllJobs_nacheinander})
        Me.MenuCopy_StartAllJobs.Enabled = False
        Me.MenuCopy_StartAllJobs.Image = CType(resources.GetObject("MenuCopy_StartAllJobs.Image"), System.Drawing.Image)
        Me.MenuCopy_StartAllJobs.Name = "MenuCopy_StartAllJobs"
        Me.MenuCopy_StartAllJobs.Size = New System.Drawing.Size(210, 22)
        Me.MenuCopy_StartAllJobs.Tag = "Startet alle markierten, aktivierten Kopierjobs."
        Me.MenuCopy_StartAllJobs.Text = "&Alle Kopierjobs starten"
        '
        'MenuCopyStartAllJobs_gleichzeitig
        '
        Me.MenuCopyStartAllJobs_gleichzeitig.Name = "MenuCopyStartAllJobs_gleichzeitig"
        Me.MenuCopyStartAllJobs_gleichzeitig.Size = New System.Drawing.Size(146, 22)
        Me.MenuCopyStartAllJobs_gleichzeitig.Tag = "Startet alle markierten, aktivierten Kopierjobs gleichzeitig."
        Me.MenuCopyStartAllJobs_gleichzeitig.Text = "&gleichzeitig"
        '
        'MenuCopyStartAllJobs_nacheinander
        '
        Me.MenuCopyStartAllJobs_nacheinander.Name = "MenuCopyStartAllJobs_nacheinander"
        Me.MenuCopyStartAllJobs_nacheinander.Size = New System.Drawing.Size(146, 22)
        Me.MenuCopyStartAllJobs_nacheinander.Tag = "Startet alle markierten, aktivierten Kopierjobs nacheinander."
        Me.MenuCopyStartAllJobs_nacheinander.Text = "&nacheinander"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(207, 6)
        '
        'MenuCopy_SimulateCopy
        '
        Me.MenuCopy_SimulateCopy.Enabled = False
        Me.MenuCopy_SimulateCopy.Image = CType(resources.GetObject("MenuCopy_SimulateCopy.Image"), System.Drawing.Image)
        Me.MenuCopy_SimulateCopy.Name = "MenuCopy_SimulateCopy"
        Me.MenuCopy_SimulateCopy.Size = New System.Drawing.Size(210, 22)
        Me.MenuCopy_SimulateCopy.Tag = "Simuliert den markierten Kopiervorgang."
        Me.MenuCopy_SimulateCopy.Text = "Kopiervorgang &simulieren"
        '
        'Menu_Extras
        '
        Me.Menu_Extras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuExtras_FindROBOCOPY, Me.MenuExtras_ManageTemplates, Me.MenuExtras_Options, Me.ToolStripSeparator8, Me.MenuExtras_ScheduleJob})
        Me.Menu_Extras.Name = "Menu_Extras"
        Me.Menu_Extras.Size = New System.Drawing.Size(49, 20)
        Me.Menu_Extras.Text = "Extras"
        '
        'MenuExtras_FindROBOCOPY
        '
        Me.MenuExtras_FindROBOCOPY.Name = "MenuExtras_FindROBOCOPY"
        Me.MenuExtras_FindROBOCOPY.Size = New System.Drawing.Size(199, 22)
        Me.MenuExtras_FindROBOCOPY.Tag = "Öffnet das Fenster zur Lokalisierung der ROBOCOPY.EXE."
        Me.MenuExtras_FindROBOCOPY.Text = "&ROBOCOPY finden..."
        '
        'MenuExtras_ManageTemplates
        '
        Me.MenuExtras_ManageTemplates.Name = "MenuExtras_ManageTemplates"
        Me.MenuExtras_ManageTemplates.Size = New System.Drawing.Size(199, 22)
        Me.MenuExtras_ManageTemplates.Tag = "Verwaltet Vorlagen für die Kopierjobs."
        Me.MenuExtras_ManageTemplates.Text = "Job&vorlagen verwalten"
        '
        'MenuExtras_Options
        '
        Me.MenuExtras_Options.Image = CType(resources.GetObject("MenuExtras_Options.Image"), System.Drawing.Image)
        Me.MenuExtras_Options.Name = "MenuExtras_Options"
        Me.MenuExtras_Options.Size = New System.Drawing.Size(199, 22)
        Me.MenuExtras_Options.Tag = "Öffnet das Fenster für die Programmeinstellungen."
        Me.MenuExtras_Options.Text = "&Optionen"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(196, 6)
        '
        'MenuExtras_ScheduleJob
        '
        Me.MenuExtras_ScheduleJob.Enabled = False
        Me.MenuExtras_ScheduleJob.Image = CType(resources.GetObject("MenuExtras_ScheduleJob.Image"), System.Drawing.Image)
        Me.MenuExtras_ScheduleJob.Name = "MenuExtras_ScheduleJob"
        Me.MenuExtras_ScheduleJob.Size = New System.Drawing.Size(199, 22)
        Me.MenuExtras_ScheduleJob.Tag = "Plant den markierten Kopiervorgang zu einer bestimmten Zeit ein."
        Me.MenuExtras_ScheduleJob.Text = "Ausführungs&zeit planen"
        '
        'Menu_Help
        '
        Me.Menu_Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuHelp_Web, Me.MenuHelp_Update, Me.ToolStripSeparator4, Me.MenuHelp_About})
        Me.Menu_Help.Name = "Menu_Help"
        Me.Menu_Help.Size = New System.Drawing.Size(44, 20)
        Me.Menu_Help.Text = "Hilfe"
        '
        'MenuHelp_Web
        '
        Me.MenuHelp_Web.Image = CType(resources.GetObject("MenuHelp_Web.Image"), System.Drawing.Image)
        Me.MenuHelp_Web.ImageTransparentColor = System.Drawing.Color.Black
        Me.MenuHelp_Web.Name = "MenuHelp_Web"
        Me.MenuHelp_Web.Size = New System.Drawing.Size(186, 22)
        Me.MenuHelp_Web.Tag = "Öffnet die RoboGUI-Website."
        Me.MenuHelp_Web.Text = "RoboGUI im Web"
        '
        'MenuHelp_Update
        '
        Me.MenuHelp_Update.Name = "MenuHelp_Update"
        Me.MenuHelp_Update.Size = New System.Drawing.Size(186, 22)
        Me.MenuHelp_Update.Tag = "Sucht auf der RoboGUI-Website nach Updates und installiert diese."
        Me.MenuHelp_Update.Text = "Auf &Updates prüfen..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(183, 6)
        '
        'MenuHelp_About
        '
        Me.MenuHelp_About.Name = "MenuHelp_About"
        Me.MenuHelp_About.Size = New System.Drawing.Size(186, 22)
        Me.MenuHelp_About.Tag = "Öffnet das Informationsfenster zu RoboGUI."
        Me.MenuHelp_About.Text = "&Info"
        '
        'ToolStrip_FormMain
        '
        Me.ToolStrip_FormMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip_FormMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button_OpenJob, Me.Button_SaveJob, Me.ToolStripSeparator5, Me.Button_NewJob, Me.Button_CopyJob, Me.Button_PasteJob, Me.Button_OpenLOGFile, Me.Button_EditJob, Me.Button_DeleteJob, Me.ToolStripSeparator11, Me.Button_ActivateJob, Me.Button_DeactivateJob, Me.Button_StartJob, Me.Button_RunAllJobs, Me.Button_SimulateCopy, Me.Button_CancelJob, Me.ToolStripSeparator9, Me.Button_ScheduleJob, Me.Button_Options})
        Me.ToolStrip_FormMain.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip_FormMain.Name = "ToolStrip_FormMain"
        Me.ToolStrip_FormMain.Size = New System.Drawing.Size(624, 25)
        Me.ToolStrip_FormMain.TabIndex = 1
        '
        'Button_OpenJob
        '
        Me.Button_OpenJob.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_OpenJob.Image = CType(resources.GetObject("Button_OpenJob.Image"), System.Drawing.Image)
        Me.Button_OpenJob.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_OpenJob.Name = "Button_OpenJob"
        Me.Button_OpenJob.Size = New System.Drawing.Size(23, 22)
        Me.Button_OpenJob.Text = "ToolStripButton11"
        Me.Button_OpenJob.ToolTipText = "Öffnet einen gespeicherten ROBOCOPY-Job."
        '
        'Button_SaveJob
        '
        Me.Button_SaveJob.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_SaveJob.Enabled = False
        Me.Button_SaveJob.Image = CType(resources.GetObject("Button_SaveJob.Image"), System.Drawing.Image)
        Me.Button_SaveJob.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_SaveJob.Name = "Button_SaveJob"
        Me.Button_SaveJob.Size = New System.Drawing.Size(23, 22)
        Me.Button_SaveJob.Text = "ToolStripButton12"
        Me.Button_SaveJob.ToolTipText = "Speichert den markierten ROBOCOPY-Job."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'Button_NewJob
        '
        Me.Button_NewJob.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_NewJob.Image = CType(resources.GetObject("Button_NewJob.Image"), System.Drawing.Image)
        Me.Button_NewJob.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_NewJob.Name = "Button_NewJob"
        Me.Button_NewJob.Size = New System.Drawing.Size(23, 22)
        Me.Button_NewJob.Text = "ToolStripButton8"
        Me.Button_NewJob.ToolTipText = "Erstellt einen neuen ROBOCOPY-Job."
        '
        'Button_CopyJob
        '
        Me.Button_CopyJob.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_CopyJob.Enabled = False
        Me.Button_CopyJob.Image = CType(resources.GetObject("Button_CopyJob.Image"), System.Drawing.Image)
        Me.Button_CopyJob.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_CopyJob.Name = "Button_CopyJob"
        Me.Button_CopyJob.Size = New System.Drawing.Size(23, 22)
        Me.Button_CopyJob.Text = "ToolStripButton1"
        Me.Button_CopyJob.ToolTipText = "Kopiert die markierten Jobs in die Zwischenablage."
        '
        'Button_PasteJob
        '
        Me.Button_PasteJob.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_PasteJob.Enabled = False
        Me.Button_PasteJob.Image = CType(resources.GetObject("Button_PasteJob.Image"), System.Drawing.Image)
        Me.Button_PasteJob.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_PasteJob.Name = "Button_PasteJob"
        Me.Button_PasteJob.Size = New System.Drawing.Size(23, 22)
        Me.Button_PasteJob.Text = "ToolStripButton2"
        Me.Button_PasteJob.ToolTipText = "Fügt Jobs aus der Zwischenablage ein."
        '
        'Button_OpenLOGFile
        '
        Me.Button_OpenLOGFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_OpenLOGFile.Enabled = False
        Me.Button_OpenLOGFile.Image = CType(resources.GetObject("Button_OpenLOGFile.Image"), System.Drawing.Image)
        Me.Button_OpenLOGFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_OpenLOGFile.Name = "Button_OpenLOGFile"
        Me.Button_OpenLOGFile.Size = New System.Drawing.Size(23, 22)
        Me.Button_OpenLOGFile.Text = "ToolStripButton1"
        Me.Button_OpenLOGFile.ToolTipText = "Öffnet die Protokolldatei des Jobs."
        '
        'Button_EditJob
        '
        Me.Button_EditJob.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_EditJob.Enabled = False
        Me.Button_EditJob.Image = CType(resources.GetObject("Button_EditJob.Image"), System.Drawing.Image)
        Me.Button_EditJob.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_EditJob.Name = "Button_EditJob"
        Me.Button_EditJob.Size = New System.Drawing.Size(23, 22)
        Me.Button_EditJob.Text = "ToolStripButton7"
        Me.Button_EditJob.ToolTipText = "Öffnet das Bearbeitungsfenster für den markierten ROBOCOPY-Job."
        '
        'Button_DeleteJob
        '
        Me.Button_DeleteJob.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_DeleteJob.Enabled = False
        Me.Button_DeleteJob.Image = CType(resources.GetObject("Button_DeleteJob.Image"), System.Drawing.Image)
        Me.Button_DeleteJob.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_DeleteJob.Name = "Button_DeleteJob"
        Me.Button_DeleteJob.Size = New System.Drawing.Size(23, 22)
        Me.Button_DeleteJob.Text = "ToolStripButton5"
        Me.Button_DeleteJob.ToolTipText = "Löscht den markierten ROBOCOPY-Job."
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'Button_ActivateJob
        '
        Me.Button_ActivateJob.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_ActivateJob.Enabled = False
        Me.Button_ActivateJob.Image = CType(resources.GetObject("Button_ActivateJob.Image"), System.Drawing.Image)
        Me.Button_ActivateJob.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_ActivateJob.Name = "Button_ActivateJob"
        Me.Button_ActivateJob.Size = New System.Drawing.Size(23, 22)
        Me.Button_ActivateJob.Text = "ToolStripButton1"
        Me.Button_ActivateJob.ToolTipText = "Aktiviert den markierten ROBOCOPY-Job."
        '
        'Button_DeactivateJob
        '
        Me.Button_DeactivateJob.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_DeactivateJob.Enabled = False
        Me.Button_DeactivateJob.Image = CType(resources.GetObject("Button_DeactivateJob.Image"), System.Drawing.Image)
        Me.Button_DeactivateJob.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_DeactivateJob.Name = "Button_DeactivateJob"
        Me.Button_DeactivateJob.Size = New System.Drawing.Size(23, 22)
        Me.Button_DeactivateJob.Text = "ToolStripButton2"
        Me.Button_DeactivateJob.ToolTipText = "Deaktiviert den markierten ROBOCOPY-Job."
        '
        'Button_StartJob
        '
        Me.Button_StartJob.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_StartJob.Enabled = False
        Me.Button_StartJob.Image = CType(resources.GetObject("Button_StartJob.Image"), System.Drawing.Image)
        Me.Button_StartJob.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_StartJob.Name = "Button_StartJob"
        Me.Button_StartJob.Size = New System.Drawing.Size(23, 22)
        Me.Button_StartJob.Text = "ToolStripButton3"
        Me.Button_StartJob.ToolTipText = "Startet den markierten Kopierjob."
        '
        'Button_RunAllJobs
        '
        Me.Button_RunAllJobs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_RunAllJobs.Enabled = False
        Me.Button_RunAllJobs.Image = CType(resources.GetObject("Button_RunAllJobs.Image"), System.Drawing.Image)
        Me.Button_RunAllJobs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_RunAllJobs.Name = "Button_RunAllJobs"
        Me.Button_RunAllJobs.Size = New System.Drawing.Size(23, 22)
        Me.Button_RunAllJobs.Text = "ToolStripButton13"
        Me.Button_RunAllJobs.ToolTipText = "Startet alle aktivierten Kopiervorgänge."
        '
        'Button_SimulateCopy
        '
        Me.Button_SimulateCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_SimulateCopy.Enabled = False
        Me.Button_SimulateCopy.Image = CType(resources.GetObject("Button_SimulateCopy.Image"), System.Drawing.Image)
        Me.Button_SimulateCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_SimulateCopy.Name = "Button_SimulateCopy"
        Me.Button_SimulateCopy.Size = New System.Drawing.Size(23, 22)
        Me.Button_SimulateCopy.Text = "ToolStripButton9"
        Me.Button_SimulateCopy.ToolTipText = "Simuliert den markierten Kopiervorgang."
        '
        'Button_CancelJob
        '
        Me.Button_CancelJob.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_CancelJob.Enabled = False
        Me.Button_CancelJob.Image = CType(resources.GetObject("Button_CancelJob.Image"), System.Drawing.Image)
        Me.Button_CancelJob.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_CancelJob.Name = "Button_CancelJob"
        Me.Button_CancelJob.Size = New System.Drawing.Size(23, 22)
        Me.Button_CancelJob.Tag = ""
        Me.Button_CancelJob.Text = "ToolStripButton4"
        Me.Button_CancelJob.ToolTipText = "Bricht den markierten ROBOCOPY-Job ab."
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'Button_ScheduleJob
        '
        Me.Button_ScheduleJob.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_ScheduleJob.Enabled = False
        Me.Button_ScheduleJob.Image = CType(resources.GetObject("Button_ScheduleJob.Image"), System.Drawing.Image)
        Me.Button_ScheduleJob.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_ScheduleJob.Name = "Button_ScheduleJob"
        Me.Button_ScheduleJob.Size = New System.Drawing.Size(23, 22)
        Me.Button_ScheduleJob.Tag = ""
        Me.Button_ScheduleJob.Text = "ToolStripButton6"
        Me.Button_ScheduleJob.ToolTipText = "Plant den markierten Kopiervorgang zu einer bestimmten Zeit ein."
        '
        'Button_Options
        '
        Me.Button_Options.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_Options.Image = CType(resources.GetObject("Button_Options.Image"), System.Drawing.Image)
        Me.Button_Options.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_Options.Name = "Button_Options"
        Me.Button_Options.Size = New System.Drawing.Size(23, 22)
        Me.Button_Options.Tag = ""
        Me.Button_Options.Text = "ToolStripButton10"
        Me.Button_Options.ToolTipText = "Öffnet das Fenster für die Programmeinstellungen."
        '
        'Label_Dest
        '
        Me.Label_Dest.AutoSize = True
        Me.Label_Dest.Location = New System.Drawing.Point(207, 6)
        Me.Label_Dest.Name = "Label_Dest"
        Me.Label_Dest.Size = New System.Drawing.Size(27, 13)
        Me.Label_Dest.TabIndex = 3
        Me.Label_Dest.Text = "Ziel:"
        '
        'Label_Source
        '
        Me.Label_Source.AutoSize = True
        Me.Label_Source.Location = New System.Drawing.Point(12, 6)
        Me.Label_Source.Name = "Label_Source"
        Me.Label_Source.Size = New System.Drawing.Size(40, 13)
        Me.Label_Source.TabIndex = 0
        Me.Label_Source.Text = "Quelle:"
        '
        'Label_Template
        '
        Me.Label_Template.AutoSize = True
        Me.Label_Template.Location = New System.Drawing.Point(389, 6)
        Me.Label_Template.Name = "Label_Template"
        Me.Label_Template.Size = New System.Drawing.Size(46, 13)
        Me.Label_Template.TabIndex = 6
        Me.Label_Template.Text = "Vorlage:"
        '
        'ListView_JobQueue
        '
        Me.ListView_JobQueue.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_State, Me.ColumnHeader_Name, Me.ColumnHeader_SourceDir, Me.ColumnHeader_DestDir})
        Me.ListView_JobQueue.ContextMenuStrip = Me.ContextMenu_Jobs
        Me.ListView_JobQueue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView_JobQueue.FullRowSelect = True
        Me.ListView_JobQueue.GridLines = True
        Me.ListView_JobQueue.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView_JobQueue.HideSelection = False
        Me.ListView_JobQueue.LargeImageList = Me.ImageList_JobStatus
        Me.ListView_JobQueue.Location = New System.Drawing.Point(0, 77)
        Me.ListView_JobQueue.Name = "ListView_JobQueue"
        Me.ListView_JobQueue.ShowGroups = False
        Me.ListView_JobQueue.ShowItemToolTips = True
        Me.ListView_JobQueue.Size = New System.Drawing.Size(624, 343)
        Me.ListView_JobQueue.SmallImageList = Me.ImageList_JobStatus
        Me.ListView_JobQueue.TabIndex = 3
        Me.ListView_JobQueue.UseCompatibleStateImageBehavior = False
        Me.ListView_JobQueue.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader_State
        '
        Me.ColumnHeader_State.Text = "Status"
        Me.ColumnHeader_State.Width = 100
        '
        'ColumnHeader_Name
        '
        Me.ColumnHeader_Name.Text = "Name"
        Me.ColumnHeader_Name.Width = 120
        '
        'ColumnHeader_SourceDir
        '
        Me.ColumnHeader_SourceDir.Text = "Quellverzeichnis"
        Me.ColumnHeader_SourceDir.Width = 200
        '
        'ColumnHeader_DestDir
        '
        Me.ColumnHeader_DestDir.Text = "Zielverzeichnis"
        Me.ColumnHeader_DestDir.Width = 200
        '
        'ImageList_JobStatus
        '
        Me.ImageList_JobStatus.ImageStream = CType(resources.GetObject("ImageList_JobStatus.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_JobStatus.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_JobStatus.Images.SetKeyName(0, "gestartet")
        Me.ImageList_JobStatus.Images.SetKeyName(1, "deaktiviert")
        Me.ImageList_JobStatus.Images.SetKeyName(2, "geplant")
        Me.ImageList_JobStatus.Images.SetKeyName(3, "erstellt")
        Me.ImageList_JobStatus.Images.SetKeyName(4, "fertig")
        Me.ImageList_JobStatus.Images.SetKeyName(5, "gestoppt")
        Me.ImageList_JobStatus.Images.SetKeyName(6, "fehlerhaft")
        '
        'Panel_QuickJob
        '
        Me.Panel_QuickJob.AutoSize = True
        Me.Panel_QuickJob.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel_QuickJob.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel_QuickJob.Controls.Add(Me.ToolStrip_QuickCopy)
        Me.Panel_QuickJob.Controls.Add(Me.ToolStrip_QuickDest)
        Me.Panel_QuickJob.Controls.Add(Me.ToolStrip_QuickSource)
        Me.Panel_QuickJob.Controls.Add(Me.Label_Template)
        Me.Panel_QuickJob.Controls.Add(Me.ComboBox_JobTemplate)
        Me.Panel_QuickJob.Controls.Add(Me.ComboBox_DestDir)
        Me.Panel_QuickJob.Controls.Add(Me.Label_Dest)
        Me.Panel_QuickJob.Controls.Add(Me.ComboBox_SourceDir)
        Me.Panel_QuickJob.Controls.Add(Me.Label_Source)
        Me.Panel_QuickJob.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_QuickJob.Location = New System.Drawing.Point(0, 49)
        Me.Panel_QuickJob.Name = "Panel_QuickJob"
        Me.Panel_QuickJob.Size = New System.Drawing.Size(624, 28)
        Me.Panel_QuickJob.TabIndex = 2
        '
        'ToolStrip_QuickCopy
        '
        Me.ToolStrip_QuickCopy.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip_QuickCopy.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip_QuickCopy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QC_Button_Create, Me.QC_Button_CreateStart})
        Me.ToolStrip_QuickCopy.Location = New System.Drawing.Point(571, 3)
        Me.ToolStrip_QuickCopy.Name = "ToolStrip_QuickCopy"
        Me.ToolStrip_QuickCopy.Size = New System.Drawing.Size(49, 25)
        Me.ToolStrip_QuickCopy.TabIndex = 8
        Me.ToolStrip_QuickCopy.Text = "ToolStrip3"
        '
        'QC_Button_Create
        '
        Me.QC_Button_Create.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.QC_Button_Create.Enabled = False
        Me.QC_Button_Create.Image = CType(resources.GetObject("QC_Button_Create.Image"), System.Drawing.Image)
        Me.QC_Button_Create.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.QC_Button_Create.Name = "QC_Button_Create"
        Me.QC_Button_Create.Size = New System.Drawing.Size(23, 22)
        Me.QC_Button_Create.Text = "ToolStripButton1"
        Me.QC_Button_Create.ToolTipText = "Job erstellen"
        '
        'QC_Button_CreateStart
        '
        Me.QC_Button_CreateStart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.QC_Button_CreateStart.Enabled = False
        Me.QC_Button_CreateStart.Image = CType(resources.GetObject("QC_Button_CreateStart.Image"), System.Drawing.Image)
        Me.QC_Button_CreateStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.QC_Button_CreateStart.Name = "QC_Button_CreateStart"
        Me.QC_Button_CreateStart.Size = New System.Drawing.Size(23, 22)
        Me.QC_Button_CreateStart.Text = "ToolStripButton4"
        Me.QC_Button_CreateStart.ToolTipText = "Job erstellen und sofort starten"
        '
        'ToolStrip_QuickDest
        '
        Me.ToolStrip_QuickDest.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip_QuickDest.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip_QuickDest.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QD_Button_DestBrowse})
        Me.ToolStrip_QuickDest.Location = New System.Drawing.Point(364, 2)
        Me.ToolStrip_QuickDest.Name = "ToolStrip_QuickDest"
        Me.ToolStrip_QuickDest.Size = New System.Drawing.Size(26, 25)
        Me.ToolStrip_QuickDest.TabIndex = 5
        Me.ToolStrip_QuickDest.Text = "ToolStrip2"
        '
        'QD_Button_DestBrowse
        '
        Me.QD_Button_DestBrowse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.QD_Button_DestBrowse.Image = CType(resources.GetObject("QD_Button_DestBrowse.Image"), System.Drawing.Image)
        Me.QD_Button_DestBrowse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.QD_Button_DestBrowse.Name = "QD_Button_DestBrowse"
        Me.QD_Button_DestBrowse.Size = New System.Drawing.Size(23, 22)
        Me.QD_Button_DestBrowse.Text = "ToolStripButton1"
        Me.QD_Button_DestBrowse.ToolTipText = "Zielverzeichnis festlegen..."
        '
        'ToolStrip_QuickSource
        '
        Me.ToolStrip_QuickSource.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip_QuickSource.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip_QuickSource.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QS_Button_SourceBrowse})
        Me.ToolStrip_QuickSource.Location = New System.Drawing.Point(182, 2)
        Me.ToolStrip_QuickSource.Name = "ToolStrip_QuickSource"
        Me.ToolStrip_QuickSource.Size = New System.Drawing.Size(26, 25)
        Me.ToolStrip_QuickSource.TabIndex = 2
        Me.ToolStrip_QuickSource.Text = "ToolStrip1"
        '
        'QS_Button_SourceBrowse
        '
        Me.QS_Button_SourceBrowse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.QS_Button_SourceBrowse.Image = CType(resources.GetObject("QS_Button_SourceBrowse.Image"), System.Drawing.Image)
        Me.QS_Button_SourceBrowse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.QS_Button_SourceBrowse.Name = "QS_Button_SourceBrowse"
        Me.QS_Button_SourceBrowse.Size = New System.Drawing.Size(23, 22)
        Me.QS_Button_SourceBrowse.Text = "ToolStripButton1"
        Me.QS_Button_SourceBrowse.ToolTipText = "Quellverzeichnis festlegen..."
        '
        'ComboBox_JobTemplate
        '
        Me.ComboBox_JobTemplate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_JobTemplate.FormattingEnabled = True
        Me.ComboBox_JobTemplate.Location = New System.Drawing.Point(441, 3)
        Me.ComboBox_JobTemplate.Name = "ComboBox_JobTemplate"
        Me.ComboBox_JobTemplate.Size = New System.Drawing.Size(127, 21)
        Me.ComboBox_JobTemplate.Sorted = True
        Me.ComboBox_JobTemplate.TabIndex = 7
        '
        'ComboBox_DestDir
        '
        Me.ComboBox_DestDir.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox_DestDir.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystemDirectories
        Me.ComboBox_DestDir.FormattingEnabled = True
        Me.ComboBox_DestDir.Location = New System.Drawing.Point(240, 3)
        Me.ComboBox_DestDir.Name = "ComboBox_DestDir"
        Me.ComboBox_DestDir.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_DestDir.TabIndex = 4
        '
        'ComboBox_SourceDir
        '
        Me.ComboBox_SourceDir.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox_SourceDir.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystemDirectories
        Me.ComboBox_SourceDir.FormattingEnabled = True
        Me.ComboBox_SourceDir.Location = New System.Drawing.Point(58, 3)
        Me.ComboBox_SourceDir.Name = "ComboBox_SourceDir"
        Me.ComboBox_SourceDir.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_SourceDir.TabIndex = 1
        '
        'ErrorProvider_FormMain
        '
        Me.ErrorProvider_FormMain.ContainerControl = Me
        '
        'NotifyIcon_RoboGUI
        '
        Me.NotifyIcon_RoboGUI.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon_RoboGUI.BalloonTipTitle = "RoboGUI"
        Me.NotifyIcon_RoboGUI.ContextMenuStrip = Me.ContextMenu_Icon
        Me.NotifyIcon_RoboGUI.Icon = CType(resources.GetObject("NotifyIcon_RoboGUI.Icon"), System.Drawing.Icon)
        '
        'ContextMenu_Icon
        '
        Me.ContextMenu_Icon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IconMenu_OpenRoboGUI, Me.IconMenu_EndRoboGUI})
        Me.ContextMenu_Icon.Name = "ContextMenu_Icon"
        Me.ContextMenu_Icon.ShowImageMargin = False
        Me.ContextMenu_Icon.Size = New System.Drawing.Size(146, 48)
        '
        'IconMenu_OpenRoboGUI
        '
        Me.IconMenu_OpenRoboGUI.Name = "IconMenu_OpenRoboGUI"
        Me.IconMenu_OpenRoboGUI.Size = New System.Drawing.Size(145, 22)
        Me.IconMenu_OpenRoboGUI.Text = "RoboGUI öffnen"
        '
        'IconMenu_EndRoboGUI
        '
        Me.IconMenu_EndRoboGUI.Name = "IconMenu_EndRoboGUI"
        Me.IconMenu_EndRoboGUI.Size = New System.Drawing.Size(145, 22)
        Me.IconMenu_EndRoboGUI.Text = "RoboGUI beenden"
        '
        'Form_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 444)
        Me.ContextMenuStrip = Me.ContextMenu_Jobs
        Me.Controls.Add(Me.ListView_JobQueue)
        Me.Controls.Add(Me.Panel_QuickJob)
        Me.Controls.Add(Me.ToolStrip_FormMain)
        Me.Controls.Add(Me.MenuStrip_FormMain)
        Me.Controls.Add(Me.StatusStrip_FormMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip_FormMain
        Me.MinimumSize = New System.Drawing.Size(640, 240)
        Me.Name = "Form_Main"
        Me.Text = "Form_Main"
        Me.StatusStrip_FormMain.ResumeLayout(False)
        Me.StatusStrip_FormMain.PerformLayout()
        Me.MenuStrip_FormMain.ResumeLayout(False)
        Me.MenuStrip_FormMain.PerformLayout()
        Me.ContextMenu_Jobs.ResumeLayout(False)
        Me.ToolStrip_FormMain.ResumeLayout(False)
        Me.ToolStrip_FormMain.PerformLayout()
        Me.Panel_QuickJob.ResumeLayout(False)
        Me.Panel_QuickJob.PerformLayout()
        Me.ToolStrip_QuickCopy.ResumeLayout(False)
        Me.ToolStrip_QuickCopy.PerformLayout()
        Me.ToolStrip_QuickDest.ResumeLayout(False)
        Me.ToolStrip_QuickDest.PerformLayout()
        Me.ToolStrip_QuickSource.ResumeLayout(False)
        Me.ToolStrip_QuickSource.PerformLayout()
        CType(Me.ErrorProvider_FormMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenu_Icon.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
