Partial Class Form_TemplateConfig
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_TemplateConfig))
        Me.CheckBox_SetReadOnly = New System.Windows.Forms.CheckBox()
        Me.CheckBox_SetArchiv = New System.Windows.Forms.CheckBox()
        Me.PictureBox_File1 = New System.Windows.Forms.PictureBox()
        Me.Button_Close = New System.Windows.Forms.Button()
        Me.Label_Files = New System.Windows.Forms.Label()
        Me.GroupBox_SetAttribs = New System.Windows.Forms.GroupBox()
        Me.CheckBox_SetSystem = New System.Windows.Forms.CheckBox()
        Me.CheckBox_SetHidden = New System.Windows.Forms.CheckBox()
        Me.CheckBox_SetEncrypted = New System.Windows.Forms.CheckBox()
        Me.CheckBox_SetCompressed = New System.Windows.Forms.CheckBox()
        Me.CheckBox_CopyContent = New System.Windows.Forms.CheckBox()
        Me.CheckBox_CopyAttribs = New System.Windows.Forms.CheckBox()
        Me.GroupBox_Output = New System.Windows.Forms.GroupBox()
        Me.CheckBox_ExtraFiles = New System.Windows.Forms.CheckBox()
        Me.CheckBox_OmittedFiles = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Dirs = New System.Windows.Forms.CheckBox()
        Me.CheckBox_SizesInBytes = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Jobheader = New System.Windows.Forms.CheckBox()
        Me.CheckBox_JobSummary = New System.Windows.Forms.CheckBox()
        Me.GroupBox_OutputFileProps = New System.Windows.Forms.GroupBox()
        Me.CheckBox_FileNames = New System.Windows.Forms.CheckBox()
        Me.CheckBox_PathNames = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Sizes = New System.Windows.Forms.CheckBox()
        Me.CheckBox_FileClasses = New System.Windows.Forms.CheckBox()
        Me.CheckBox_TimestampSourceFiles = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Progress = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ETA = New System.Windows.Forms.CheckBox()
        Me.TabPage_Logging = New System.Windows.Forms.TabPage()
        Me.GroupBox_LOGFile = New System.Windows.Forms.GroupBox()
        Me.CheckBox_OutputToLOGFile = New System.Windows.Forms.CheckBox()
        Me.LinkLabel_LOGFile = New System.Windows.Forms.LinkLabel()
        Me.CheckBox_AppendLOGFile = New System.Windows.Forms.CheckBox()
        Me.CheckBox_OutputConsole = New System.Windows.Forms.CheckBox()
        Me.Label_Charset = New System.Windows.Forms.Label()
        Me.ComboBox_Charset = New System.Windows.Forms.ComboBox()
        Me.CheckBox_CopyFileTimestamp = New System.Windows.Forms.CheckBox()
        Me.CheckBox_CopyAccounting = New System.Windows.Forms.CheckBox()
        Me.CheckBox_DOSFileNames = New System.Windows.Forms.CheckBox()
        Me.CheckBox_CopyACL = New System.Windows.Forms.CheckBox()
        Me.GroupBox_DestFiles = New System.Windows.Forms.GroupBox()
        Me.CheckBox_CopyDirTimeStamp = New System.Windows.Forms.CheckBox()
        Me.Label_Level = New System.Windows.Forms.Label()
        Me.GroupBox_FileAttribs = New System.Windows.Forms.GroupBox()
        Me.CheckBox_ReadOnly = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Archiv = New System.Windows.Forms.CheckBox()
        Me.CheckBox_System = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Hidden = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Encrypted = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Compressed = New System.Windows.Forms.CheckBox()
        Me.CheckBox_MaxSize = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown_MaxSize = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_MaxSize = New System.Windows.Forms.ComboBox()
        Me.CheckBox_MinSize = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown_MinSize = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_MinSize = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker_YoungerThan = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox_YoungerThan = New System.Windows.Forms.CheckBox()
        Me.CheckBox_OlderThan = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker_OlderThan = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox_CopyEmptySubDirs = New System.Windows.Forms.CheckBox()
        Me.Label_SubDirsNotCopy = New System.Windows.Forms.Label()
        Me.CheckBox_CopyOwner = New System.Windows.Forms.CheckBox()
        Me.TabPage_CopyOptions = New System.Windows.Forms.TabPage()
        Me.GroupBox_PropertiesToCopy = New System.Windows.Forms.GroupBox()
        Me.PictureBox_Dirs = New System.Windows.Forms.PictureBox()
        Me.Label_Dirs = New System.Windows.Forms.Label()
        Me.RadioButton_CopySubDirsLevel = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown_WaitTime = New System.Windows.Forms.NumericUpDown()
        Me.TextBox_FileMask = New System.Windows.Forms.TextBox()
        Me.TextBox_DoNotCopy = New System.Windows.Forms.TextBox()
        Me.NumericUpDown_Tries = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton_CopyAllSubDirs = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Copy = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Move = New System.Windows.Forms.RadioButton()
        Me.ErrorProvider_FormTempConfig = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TextBox_SubDirsNotCopy = New System.Windows.Forms.TextBox()
        Me.NumericUpDown_SubDirsLevel = New System.Windows.Forms.NumericUpDown()
        Me.TabControl_Options = New System.Windows.Forms.TabControl()
        Me.TabPage_Basics = New System.Windows.Forms.TabPage()
        Me.GroupBox_Basics = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Mirror = New System.Windows.Forms.CheckBox()
        Me.CheckBox_JunctionPoints = New System.Windows.Forms.CheckBox()
        Me.CheckBox_RAW4Encrypted = New System.Windows.Forms.CheckBox()
        Me.CheckBox_EndlessCopy = New System.Windows.Forms.CheckBox()
        Me.Label_ReCopy = New System.Windows.Forms.Label()
        Me.NumericUpDown_ReCopy = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_ReCopy = New System.Windows.Forms.ComboBox()
        Me.CheckBox_CancelJob = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker_CancelJob = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox_Errors = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown_BandWith = New System.Windows.Forms.NumericUpDown()
        Me.Label_Tries = New System.Windows.Forms.Label()
        Me.Label_WaitTime = New System.Windows.Forms.Label()
        Me.Label_Sek = New System.Windows.Forms.Label()
        Me.CheckBox_WaitForShares = New System.Windows.Forms.CheckBox()
        Me.CheckBox_RestartMode = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ReduceBandwith = New System.Windows.Forms.CheckBox()
        Me.Label_MBit = New System.Windows.Forms.Label()
        Me.Button_WhattoCopy = New System.Windows.Forms.Button()
        Me.Button_WhichContent = New System.Windows.Forms.Button()
        Me.Button_HowToLOG = New System.Windows.Forms.Button()
        Me.TabPage_Selection = New System.Windows.Forms.TabPage()
        Me.GroupBox_SelectFilename = New System.Windows.Forms.GroupBox()
        Me.PictureBox_File = New System.Windows.Forms.PictureBox()
        Me.Label_FileMask = New System.Windows.Forms.Label()
        Me.Label_DoNotCopy = New System.Windows.Forms.Label()
        Me.GroupBox_SelectSubDirs = New System.Windows.Forms.GroupBox()
        Me.PictureBox_Dir = New System.Windows.Forms.PictureBox()
        Me.ToolTip_FormTempConfig = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Open = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_New = New System.Windows.Forms.Button()
        Me.Button_Delete = New System.Windows.Forms.Button()
        Me.ListView_Templates = New System.Windows.Forms.ListView()
        Me.ColumnHeader_Template = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_TemplateFile = New System.Windows.Forms.ColumnHeader()
        Me.Button_Rename = New System.Windows.Forms.Button()
        Me.SaveFileDialog_FormTempConfig = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog_FormTempConfig = New System.Windows.Forms.OpenFileDialog()
        CType(Me.PictureBox_File1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_SetAttribs.SuspendLayout()
        Me.GroupBox_Output.SuspendLayout()
        Me.GroupBox_OutputFileProps.SuspendLayout()
        Me.TabPage_Logging.SuspendLayout()
        Me.GroupBox_LOGFile.SuspendLayout()
        Me.GroupBox_DestFiles.SuspendLayout()
        Me.GroupBox_FileAttribs.SuspendLayout()
        CType(Me.NumericUpDown_MaxSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_MinSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_CopyOptions.SuspendLayout()
        Me.GroupBox_PropertiesToCopy.SuspendLayout()
        CType(Me.PictureBox_Dirs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_WaitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Tries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider_FormTempConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_SubDirsLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl_Options.SuspendLayout()
        Me.TabPage_Basics.SuspendLayout()
        Me.GroupBox_Basics.SuspendLayout()
        CType(Me.NumericUpDown_ReCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Errors.SuspendLayout()
        CType(Me.NumericUpDown_BandWith, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Selection.SuspendLayout()
        Me.GroupBox_SelectFilename.SuspendLayout()
        CType(Me.PictureBox_File, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_SelectSubDirs.SuspendLayout()
        CType(Me.PictureBox_Dir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBox_SetReadOnly
        '
        Me.CheckBox_SetReadOnly.AutoSize = True
        Me.CheckBox_SetReadOnly.Checked = True
        Me.CheckBox_SetReadOnly.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox_SetReadOnly.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox_SetReadOnly.Name = "CheckBox_SetReadOnly"
        Me.CheckBox_SetReadOnly.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox_SetReadOnly.TabIndex = 0
        Me.CheckBox_SetReadOnly.Text = "sch&reibgeschützt"
        Me.CheckBox_SetReadOnly.ThreeState = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_SetReadOnly, "Setzt das Attribut auf den Zieldateien." & vbCrLf & vbCrLf & "Eine Markierung setzt das Attribut." & vbCrLf & "Keine Markierung löscht das Attribut." & vbCrLf & "Ein ausgefülltes Kästchen übernimmt" & vbCrLf & "dieses Attribut von der Quelldatei.")
        Me.CheckBox_SetReadOnly.UseVisualStyleBackColor = True
        '
        'CheckBox_SetArchiv
        '
        Me.CheckBox_SetArchiv.AutoSize = True
        Me.CheckBox_SetArchiv.Checked = True
        Me.CheckBox_SetArchiv.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox_SetArchiv.Location = New System.Drawing.Point(125, 19)
        Me.CheckBox_SetArchiv.Name = "CheckBox_SetArchiv"
        Me.CheckBox_SetArchiv.Size = New System.Drawing.Size(56, 17)
        Me.CheckBox_SetArchiv.TabIndex = 1
        Me.CheckBox_SetArchiv.Text = "&Archiv"
        Me.CheckBox_SetArchiv.ThreeState = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_SetArchiv, "Setzt das Attribut auf den Zieldateien." & vbCrLf & vbCrLf & "Eine Markierung setzt das Attribut." & vbCrLf & "Keine Markierung löscht das Attribut." & vbCrLf & "Ein ausgefülltes Kästchen übernimmt" & vbCrLf & "dieses Attribut von der Quelldatei.")
        Me.CheckBox_SetArchiv.UseVisualStyleBackColor = True
        '
        'PictureBox_File1
        '
        Me.PictureBox_File1.Image = CType(resources.GetObject("PictureBox_File1.Image"), System.Drawing.Image)
        Me.PictureBox_File1.Location = New System.Drawing.Point(6, 42)
        Me.PictureBox_File1.Name = "PictureBox_File1"
        Me.PictureBox_File1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_File1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_File1.TabIndex = 5
        Me.PictureBox_File1.TabStop = False
        '
        'Button_Close
        '
        Me.Button_Close.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button_Close.Location = New System.Drawing.Point(257, 357)
        Me.Button_Close.Name = "Button_Close"
        Me.Button_Close.Size = New System.Drawing.Size(80, 28)
        Me.Button_Close.TabIndex = 16
        Me.Button_Close.Text = "Schliessen"
        '
        'Label_Files
        '
        Me.Label_Files.AutoSize = True
        Me.Label_Files.Location = New System.Drawing.Point(6, 20)
        Me.Label_Files.Name = "Label_Files"
        Me.Label_Files.Size = New System.Drawing.Size(47, 13)
        Me.Label_Files.TabIndex = 0
        Me.Label_Files.Text = "Dateien:"
        '
        'GroupBox_SetAttribs
        '
        Me.GroupBox_SetAttribs.Controls.Add(Me.CheckBox_SetReadOnly)
        Me.GroupBox_SetAttribs.Controls.Add(Me.CheckBox_SetArchiv)
        Me.GroupBox_SetAttribs.Controls.Add(Me.CheckBox_SetSystem)
        Me.GroupBox_SetAttribs.Controls.Add(Me.CheckBox_SetHidden)
        Me.GroupBox_SetAttribs.Controls.Add(Me.CheckBox_SetEncrypted)
        Me.GroupBox_SetAttribs.Controls.Add(Me.CheckBox_SetCompressed)
        Me.GroupBox_SetAttribs.Enabled = False
        Me.GroupBox_SetAttribs.Location = New System.Drawing.Point(6, 49)
        Me.GroupBox_SetAttribs.Name = "GroupBox_SetAttribs"
        Me.GroupBox_SetAttribs.Size = New System.Drawing.Size(538, 45)
        Me.GroupBox_SetAttribs.TabIndex = 1
        Me.GroupBox_SetAttribs.TabStop = False
        Me.GroupBox_SetAttribs.Text = "Attribute der Zieldateien setzen"
        '
        'CheckBox_SetSystem
        '
        Me.CheckBox_SetSystem.AutoSize = True
        Me.CheckBox_SetSystem.Checked = True
        Me.CheckBox_SetSystem.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox_SetSystem.Location = New System.Drawing.Point(194, 19)
        Me.CheckBox_SetSystem.Name = "CheckBox_SetSystem"
        Me.CheckBox_SetSystem.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox_SetSystem.TabIndex = 2
        Me.CheckBox_SetSystem.Text = "&System"
        Me.CheckBox_SetSystem.ThreeState = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_SetSystem, "Setzt das Attribut auf den Zieldateien." & vbCrLf & vbCrLf & "Eine Markierung setzt das Attribut." & vbCrLf & "Keine Markierung löscht das Attribut." & vbCrLf & "Ein ausgefülltes Kästchen übernimmt" & vbCrLf & "dieses Attribut von der Quelldatei.")
        Me.CheckBox_SetSystem.UseVisualStyleBackColor = True
        '
        'CheckBox_SetHidden
        '
        Me.CheckBox_SetHidden.AutoSize = True
        Me.CheckBox_SetHidden.Checked = True
        Me.CheckBox_SetHidden.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox_SetHidden.Location = New System.Drawing.Point(267, 19)
        Me.CheckBox_SetHidden.Name = "CheckBox_SetHidden"
        Me.CheckBox_SetHidden.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox_SetHidden.TabIndex = 3
        Me.CheckBox_SetHidden.Text = "&versteckt"
        Me.CheckBox_SetHidden.ThreeState = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_SetHidden, "Setzt das Attribut auf den Zieldateien." & vbCrLf & vbCrLf & "Eine Markierung setzt das Attribut." & vbCrLf & "Keine Markierung löscht das Attribut." & vbCrLf & "Ein ausgefülltes Kästchen übernimmt" & vbCrLf & "dieses Attribut von der Quelldatei.")
        Me.CheckBox_SetHidden.UseVisualStyleBackColor = True
        '
        'CheckBox_SetEncrypted
        '
        Me.CheckBox_SetEncrypted.AutoSize = True
        Me.CheckBox_SetEncrypted.Checked = True
        Me.CheckBox_SetEncrypted.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox_SetEncrypted.Location = New System.Drawing.Point(350, 19)
        Me.CheckBox_SetEncrypted.Name = "CheckBox_SetEncrypted"
        Me.CheckBox_SetEncrypted.Size = New System.Drawing.Size(87, 17)
        Me.CheckBox_SetEncrypted.TabIndex = 4
        Me.CheckBox_SetEncrypted.Text = "v&erschlüsselt"
        Me.CheckBox_SetEncrypted.ThreeState = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_SetEncrypted, "Setzt das Attribut auf den Zieldateien." & vbCrLf & vbCrLf & "Eine Markierung setzt das Attribut." & vbCrLf & "Keine Markierung löscht das Attribut." & vbCrLf & "Ein ausgefülltes Kästchen übernimmt" & vbCrLf & "dieses Attribut von der Quelldatei.")
        Me.CheckBox_SetEncrypted.UseVisualStyleBackColor = True
        '
        'CheckBox_SetCompressed
        '
        Me.CheckBox_SetCompressed.AutoSize = True
        Me.CheckBox_SetCompressed.Checked = True
        Me.CheckBox_SetCompressed.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox_SetCompressed.Location = New System.Drawing.Point(450, 19)
        Me.CheckBox_SetCompressed.Name = "CheckBox_SetCompressed"
        Me.CheckBox_SetCompressed.Size = New System.Drawing.Size(79, 17)
        Me.CheckBox_SetCompressed.TabIndex = 5
        Me.CheckBox_SetCompressed.Text = "k&omprimiert"
        Me.CheckBox_SetCompressed.ThreeState = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_SetCompressed, "Setzt das Attribut auf den Zieldateien." & vbCrLf & vbCrLf & "Eine Markierung setzt das Attribut." & vbCrLf & "Keine Markierung löscht das Attribut." & vbCrLf & "Ein ausgefülltes Kästchen übernimmt" & vbCrLf & "dieses Attribut von der Quelldatei.")
        Me.CheckBox_SetCompressed.UseVisualStyleBackColor = True
        '
        'CheckBox_CopyContent
        '
        Me.CheckBox_CopyContent.AutoSize = True
        Me.CheckBox_CopyContent.Checked = True
        Me.CheckBox_CopyContent.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_CopyContent.Location = New System.Drawing.Point(59, 19)
        Me.CheckBox_CopyContent.Name = "CheckBox_CopyContent"
        Me.CheckBox_CopyContent.Size = New System.Drawing.Size(113, 17)
        Me.CheckBox_CopyContent.TabIndex = 1
        Me.CheckBox_CopyContent.Text = "&Dateidaten (Inhalt)"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_CopyContent, "Kopiert den Dateiinhalt (die eigentlichen Daten)" & vbCrLf & "jeder Datei.")
        Me.CheckBox_CopyContent.UseVisualStyleBackColor = True
        '
        'CheckBox_CopyAttribs
        '
        Me.CheckBox_CopyAttribs.AutoSize = True
        Me.CheckBox_CopyAttribs.Checked = True
        Me.CheckBox_CopyAttribs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_CopyAttribs.Location = New System.Drawing.Point(178, 19)
        Me.CheckBox_CopyAttribs.Name = "CheckBox_CopyAttribs"
        Me.CheckBox_CopyAttribs.Size = New System.Drawing.Size(65, 17)
        Me.CheckBox_CopyAttribs.TabIndex = 2
        Me.CheckBox_CopyAttribs.Text = "A&ttribute"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_CopyAttribs, resources.GetString("CheckBox_CopyAttribs.ToolTip"))
        Me.CheckBox_CopyAttribs.UseVisualStyleBackColor = True
        '
        'GroupBox_Output
        '
        Me.GroupBox_Output.Controls.Add(Me.CheckBox_ExtraFiles)
        Me.GroupBox_Output.Controls.Add(Me.CheckBox_OmittedFiles)
        Me.GroupBox_Output.Controls.Add(Me.CheckBox_Dirs)
        Me.GroupBox_Output.Controls.Add(Me.CheckBox_SizesInBytes)
        Me.GroupBox_Output.Controls.Add(Me.CheckBox_Jobheader)
        Me.GroupBox_Output.Controls.Add(Me.CheckBox_JobSummary)
        Me.GroupBox_Output.Controls.Add(Me.GroupBox_OutputFileProps)
        Me.GroupBox_Output.Location = New System.Drawing.Point(6, 85)
        Me.GroupBox_Output.Name = "GroupBox_Output"
        Me.GroupBox_Output.Size = New System.Drawing.Size(550, 113)
        Me.GroupBox_Output.TabIndex = 1
        Me.GroupBox_Output.TabStop = False
        Me.GroupBox_Output.Text = "Ausgaben"
        '
        'CheckBox_ExtraFiles
        '
        Me.CheckBox_ExtraFiles.AutoSize = True
        Me.CheckBox_ExtraFiles.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox_ExtraFiles.Name = "CheckBox_ExtraFiles"
        Me.CheckBox_ExtraFiles.Size = New System.Drawing.Size(120, 17)
        Me.CheckBox_ExtraFiles.TabIndex = 0
        Me.CheckBox_ExtraFiles.Text = "Z&usätzliche Dateien"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_ExtraFiles, "Gibt alle Dateien aus, die sich auf dem Ziel befinden (befanden)," & vbCrLf & "und auf der Quelle nicht mehr vorhanden sind.")
        Me.CheckBox_ExtraFiles.UseVisualStyleBackColor = True
        '
        'CheckBox_OmittedFiles
        '
        Me.CheckBox_OmittedFiles.AutoSize = True
        Me.CheckBox_OmittedFiles.Location = New System.Drawing.Point(132, 19)
        Me.CheckBox_OmittedFiles.Name = "CheckBox_OmittedFiles"
        Me.CheckBox_OmittedFiles.Size = New System.Drawing.Size(132, 17)
        Me.CheckBox_OmittedFiles.TabIndex = 1
        Me.CheckBox_OmittedFiles.Text = "&Ausgelassene Dateien"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_OmittedFiles, "Gibt alle Dateien aus, die nicht kopiert wurden.")
        Me.CheckBox_OmittedFiles.UseVisualStyleBackColor = True
        '
        'CheckBox_Dirs
        '
        Me.CheckBox_Dirs.AutoSize = True
        Me.CheckBox_Dirs.Checked = True
        Me.CheckBox_Dirs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Dirs.Location = New System.Drawing.Point(6, 42)
        Me.CheckBox_Dirs.Name = "CheckBox_Dirs"
        Me.CheckBox_Dirs.Size = New System.Drawing.Size(91, 17)
        Me.CheckBox_Dirs.TabIndex = 2
        Me.CheckBox_Dirs.Text = "&Verzeichnisse"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_Dirs, "Gibt alle untersuchten Verzeichnisse aus.")
        Me.CheckBox_Dirs.UseVisualStyleBackColor = True
        '
        'CheckBox_SizesInBytes
        '
        Me.CheckBox_SizesInBytes.AutoSize = True
        Me.CheckBox_SizesInBytes.Location = New System.Drawing.Point(132, 42)
        Me.CheckBox_SizesInBytes.Name = "CheckBox_SizesInBytes"
        Me.CheckBox_SizesInBytes.Size = New System.Drawing.Size(105, 17)
        Me.CheckBox_SizesInBytes.TabIndex = 3
        Me.CheckBox_SizesInBytes.Text = "Grössen in &Bytes"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_SizesInBytes, "Gibt alle Dateigrössen in Bytes aus.")
        Me.CheckBox_SizesInBytes.UseVisualStyleBackColor = True
        '
        'CheckBox_Jobheader
        '
        Me.CheckBox_Jobheader.AutoSize = True
        Me.CheckBox_Jobheader.Checked = True
        Me.CheckBox_Jobheader.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Jobheader.Location = New System.Drawing.Point(6, 90)
        Me.CheckBox_Jobheader.Name = "CheckBox_Jobheader"
        Me.CheckBox_Jobheader.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox_Jobheader.TabIndex = 4
        Me.CheckBox_Jobheader.Text = "Jobhea&der"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_Jobheader, "Gibt eine Kurzbeschreibung des Jobs VOR dem Protokoll aus.")
        Me.CheckBox_Jobheader.UseVisualStyleBackColor = True
        '
        'CheckBox_JobSummary
        '
        Me.CheckBox_JobSummary.AutoSize = True
        Me.CheckBox_JobSummary.Checked = True
        Me.CheckBox_JobSummary.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_JobSummary.Location = New System.Drawing.Point(132, 90)
        Me.CheckBox_JobSummary.Name = "CheckBox_JobSummary"
        Me.CheckBox_JobSummary.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox_JobSummary.TabIndex = 5
        Me.CheckBox_JobSummary.Text = "Jobzusa&mmenfassung"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_JobSummary, "Gibt eine statistische Zusammenfassun" & vbCrLf & "des Kopierjobs NACH dem Kopiervorgang aus.")
        Me.CheckBox_JobSummary.UseVisualStyleBackColor = True
        '
        'GroupBox_OutputFileProps
        '
        Me.GroupBox_OutputFileProps.Controls.Add(Me.CheckBox_FileNames)
        Me.GroupBox_OutputFileProps.Controls.Add(Me.CheckBox_PathNames)
        Me.GroupBox_OutputFileProps.Controls.Add(Me.CheckBox_Sizes)
        Me.GroupBox_OutputFileProps.Controls.Add(Me.CheckBox_FileClasses)
        Me.GroupBox_OutputFileProps.Controls.Add(Me.CheckBox_TimestampSourceFiles)
        Me.GroupBox_OutputFileProps.Controls.Add(Me.CheckBox_Progress)
        Me.GroupBox_OutputFileProps.Controls.Add(Me.CheckBox_ETA)
        Me.GroupBox_OutputFileProps.Location = New System.Drawing.Point(270, 19)
        Me.GroupBox_OutputFileProps.Name = "GroupBox_OutputFileProps"
        Me.GroupBox_OutputFileProps.Size = New System.Drawing.Size(274, 88)
        Me.GroupBox_OutputFileProps.TabIndex = 6
        Me.GroupBox_OutputFileProps.TabStop = False
        Me.GroupBox_OutputFileProps.Text = "Dateiangaben"
        '
        'CheckBox_FileNames
        '
        Me.CheckBox_FileNames.AutoSize = True
        Me.CheckBox_FileNames.Checked = True
        Me.CheckBox_FileNames.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_FileNames.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox_FileNames.Name = "CheckBox_FileNames"
        Me.CheckBox_FileNames.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox_FileNames.TabIndex = 0
        Me.CheckBox_FileNames.Text = "Datei&name"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_FileNames, "Gibt jeden Dateinamen aus.")
        Me.CheckBox_FileNames.UseVisualStyleBackColor = True
        '
        'CheckBox_PathNames
        '
        Me.CheckBox_PathNames.AutoSize = True
        Me.CheckBox_PathNames.Location = New System.Drawing.Point(113, 19)
        Me.CheckBox_PathNames.Name = "CheckBox_PathNames"
        Me.CheckBox_PathNames.Size = New System.Drawing.Size(74, 17)
        Me.CheckBox_PathNames.TabIndex = 1
        Me.CheckBox_PathNames.Text = "&Pfadname"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_PathNames, "Gibt zu jeder Datei den kompletten Pfad aus.")
        Me.CheckBox_PathNames.UseVisualStyleBackColor = True
        '
        'CheckBox_Sizes
        '
        Me.CheckBox_Sizes.AutoSize = True
        Me.CheckBox_Sizes.Checked = True
        Me.CheckBox_Sizes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Sizes.Location = New System.Drawing.Point(199, 19)
        Me.CheckBox_Sizes.Name = "CheckBox_Sizes"
        Me.CheckBox_Sizes.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox_Sizes.TabIndex = 2
        Me.CheckBox_Sizes.Text = "&Grösse"
        Me.CheckBox_Sizes.UseVisualStyleBackColor = True
        '
        'CheckBox_FileClasses
        '
        Me.CheckBox_FileClasses.AutoSize = True
        Me.CheckBox_FileClasses.Checked = True
        Me.CheckBox_FileClasses.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_FileClasses.Location = New System.Drawing.Point(6, 42)
        Me.CheckBox_FileClasses.Name = "CheckBox_FileClasses"
        Me.CheckBox_FileClasses.Size = New System.Drawing.Size(87, 17)
        Me.CheckBox_FileClasses.TabIndex = 3
        Me.CheckBox_FileClasses.Text = "Datei&klassen"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_FileClasses, "Gibt zu jeder Datei die zugehörige Dateiklasse aus." & vbCrLf & vbCrLf & "Dateiklassen sind z.B. NEUER, EXTRA etc." & vbCrLf & "Genaue Beschreibung findet man in der ROBOCOPY-Hilfe.")
        Me.CheckBox_FileClasses.UseVisualStyleBackColor = True
        '
        'CheckBox_TimestampSourceFiles
        '
        Me.CheckBox_TimestampSourceFiles.AutoSize = True
        Me.CheckBox_TimestampSourceFiles.Checked = True
        Me.CheckBox_TimestampSourceFiles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_TimestampSourceFiles.Location = New System.Drawing.Point(113, 42)
        Me.CheckBox_TimestampSourceFiles.Name = "CheckBox_TimestampSourceFiles"
        Me.CheckBox_TimestampSourceFiles.Size = New System.Drawing.Size(160, 17)
        Me.CheckBox_TimestampSourceFiles.TabIndex = 4
        Me.CheckBox_TimestampSourceFiles.Text = "Zei&tstempel der Quelldateien"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_TimestampSourceFiles, "Gibt den Zeitstempel (Änderungsdatum) jeder Quelldatei aus.")
        Me.CheckBox_TimestampSourceFiles.UseVisualStyleBackColor = True
        '
        'CheckBox_Progress
        '
        Me.CheckBox_Progress.AutoSize = True
        Me.CheckBox_Progress.Location = New System.Drawing.Point(6, 65)
        Me.CheckBox_Progress.Name = "CheckBox_Progress"
        Me.CheckBox_Progress.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox_Progress.TabIndex = 5
        Me.CheckBox_Progress.Text = "Kopier&fortschritt"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_Progress, "Liefert eine Prozentanzeige des Kopierfortschritts" & vbCrLf & "für jede Datei." & vbCrLf & vbCrLf & "Die Option ist für Protokolldateien eher ungünstig" & vbCrLf & "und sollte nur für Bildschirmausgaben verwendet werden.")
        Me.CheckBox_Progress.UseVisualStyleBackColor = True
        '
        'CheckBox_ETA
        '
        Me.CheckBox_ETA.AutoSize = True
        Me.CheckBox_ETA.Location = New System.Drawing.Point(113, 65)
        Me.CheckBox_ETA.Name = "CheckBox_ETA"
        Me.CheckBox_ETA.Size = New System.Drawing.Size(142, 17)
        Me.CheckBox_ETA.TabIndex = 6
        Me.CheckBox_ETA.Text = "Geschätztes Kopier&ende"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_ETA, "Schätzt anhand der bislang erfolgten Kopiervorgänge" & vbCrLf & "das Kopierende für jede Datei." & vbCrLf & vbCrLf & "Ist hilfreich beim Kopieren grosser Dateien," & vbCrLf & "die mehrere Minuten oder Stunden benötigen.")
        Me.CheckBox_ETA.UseVisualStyleBackColor = True
        '
        'TabPage_Logging
        '
        Me.TabPage_Logging.Controls.Add(Me.GroupBox_Output)
        Me.TabPage_Logging.Controls.Add(Me.GroupBox_LOGFile)
        Me.TabPage_Logging.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Logging.Name = "TabPage_Logging"
        Me.TabPage_Logging.Size = New System.Drawing.Size(562, 204)
        Me.TabPage_Logging.TabIndex = 4
        Me.TabPage_Logging.Text = "Protokollierung"
        Me.TabPage_Logging.UseVisualStyleBackColor = True
        '
        'GroupBox_LOGFile
        '
        Me.GroupBox_LOGFile.Controls.Add(Me.CheckBox_OutputToLOGFile)
        Me.GroupBox_LOGFile.Controls.Add(Me.LinkLabel_LOGFile)
        Me.GroupBox_LOGFile.Controls.Add(Me.CheckBox_AppendLOGFile)
        Me.GroupBox_LOGFile.Controls.Add(Me.CheckBox_OutputConsole)
        Me.GroupBox_LOGFile.Controls.Add(Me.Label_Charset)
        Me.GroupBox_LOGFile.Controls.Add(Me.ComboBox_Charset)
        Me.GroupBox_LOGFile.Location = New System.Drawing.Point(6, 5)
        Me.GroupBox_LOGFile.Name = "GroupBox_LOGFile"
        Me.GroupBox_LOGFile.Size = New System.Drawing.Size(551, 70)
        Me.GroupBox_LOGFile.TabIndex = 0
        Me.GroupBox_LOGFile.TabStop = False
        Me.GroupBox_LOGFile.Text = "Protokolldatei"
        '
        'CheckBox_OutputToLOGFile
        '
        Me.CheckBox_OutputToLOGFile.AutoSize = True
        Me.CheckBox_OutputToLOGFile.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox_OutputToLOGFile.Name = "CheckBox_OutputToLOGFile"
        Me.CheckBox_OutputToLOGFile.Size = New System.Drawing.Size(135, 17)
        Me.CheckBox_OutputToLOGFile.TabIndex = 0
        Me.CheckBox_OutputToLOGFile.Text = "Ausgabe in &LOG-Datei:"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_OutputToLOGFile, "Erstellt eine Protokolldatei des Kopiervorgangs.")
        Me.CheckBox_OutputToLOGFile.UseVisualStyleBackColor = True
        '
        'LinkLabel_LOGFile
        '
        Me.LinkLabel_LOGFile.AutoEllipsis = True
        Me.LinkLabel_LOGFile.Enabled = False
        Me.LinkLabel_LOGFile.Location = New System.Drawing.Point(147, 20)
        Me.LinkLabel_LOGFile.Name = "LinkLabel_LOGFile"
        Me.LinkLabel_LOGFile.Size = New System.Drawing.Size(318, 16)
        Me.LinkLabel_LOGFile.TabIndex = 1
        Me.LinkLabel_LOGFile.TabStop = True
        Me.LinkLabel_LOGFile.Text = "[nicht definiert]"
        '
        'CheckBox_AppendLOGFile
        '
        Me.CheckBox_AppendLOGFile.AutoSize = True
        Me.CheckBox_AppendLOGFile.Enabled = False
        Me.CheckBox_AppendLOGFile.Location = New System.Drawing.Point(471, 19)
        Me.CheckBox_AppendLOGFile.Name = "CheckBox_AppendLOGFile"
        Me.CheckBox_AppendLOGFile.Size = New System.Drawing.Size(74, 17)
        Me.CheckBox_AppendLOGFile.TabIndex = 2
        Me.CheckBox_AppendLOGFile.Text = "an&hängen"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_AppendLOGFile, "Hängt das Protokoll an einen vorhandene Datei an.")
        Me.CheckBox_AppendLOGFile.UseVisualStyleBackColor = True
        '
        'CheckBox_OutputConsole
        '
        Me.CheckBox_OutputConsole.AutoSize = True
        Me.CheckBox_OutputConsole.Checked = True
        Me.CheckBox_OutputConsole.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_OutputConsole.Location = New System.Drawing.Point(6, 42)
        Me.CheckBox_OutputConsole.Name = "CheckBox_OutputConsole"
        Me.CheckBox_OutputConsole.Size = New System.Drawing.Size(158, 17)
        Me.CheckBox_OutputConsole.TabIndex = 3
        Me.CheckBox_OutputConsole.Text = "Ausgabe in K&onsolenfenster"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_OutputConsole, "Gibt das Protokoll in einem Konsolenfenster aus.")
        Me.CheckBox_OutputConsole.UseVisualStyleBackColor = True
        '
        'Label_Charset
        '
        Me.Label_Charset.AutoSize = True
        Me.Label_Charset.Location = New System.Drawing.Point(352, 43)
        Me.Label_Charset.Name = "Label_Charset"
        Me.Label_Charset.Size = New System.Drawing.Size(112, 13)
        Me.Label_Charset.TabIndex = 4
        Me.Label_Charset.Text = "Protokoll-Zei&chensatz:"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.Label_Charset, "Definiert den zur Protokollierung" & vbCrLf & "verwendeten Zeichensatz." & vbCrLf & vbCrLf & "(Wählen sie UNICODE für internationale Zeichen)")
        '
        'ComboBox_Charset
        '
        Me.ComboBox_Charset.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox_Charset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Charset.FormattingEnabled = True
        Me.ComboBox_Charset.Items.AddRange(New Object() {"Standard", "UNICODE"})
        Me.ComboBox_Charset.Location = New System.Drawing.Point(470, 40)
        Me.ComboBox_Charset.Name = "ComboBox_Charset"
        Me.ComboBox_Charset.Size = New System.Drawing.Size(75, 21)
        Me.ComboBox_Charset.TabIndex = 5
        Me.ToolTip_FormTempConfig.SetToolTip(Me.ComboBox_Charset, "Definiert den zur Protokollierung" & vbCrLf & "verwendeten Zeichensatz." & vbCrLf & vbCrLf & "(Wählen sie UNICODE für internationale Zeichen)")
        '
        'CheckBox_CopyFileTimestamp
        '
        Me.CheckBox_CopyFileTimestamp.AutoSize = True
        Me.CheckBox_CopyFileTimestamp.Checked = True
        Me.CheckBox_CopyFileTimestamp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_CopyFileTimestamp.Location = New System.Drawing.Point(59, 42)
        Me.CheckBox_CopyFileTimestamp.Name = "CheckBox_CopyFileTimestamp"
        Me.CheckBox_CopyFileTimestamp.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_CopyFileTimestamp.TabIndex = 3
        Me.CheckBox_CopyFileTimestamp.Text = "Zeitste&mpel"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_CopyFileTimestamp, "Kopiert den Zeitstempel (erstellt, geändert)" & vbCrLf & "jeder Datei.")
        Me.CheckBox_CopyFileTimestamp.UseVisualStyleBackColor = True
        '
        'CheckBox_CopyAccounting
        '
        Me.CheckBox_CopyAccounting.AutoSize = True
        Me.CheckBox_CopyAccounting.Location = New System.Drawing.Point(59, 65)
        Me.CheckBox_CopyAccounting.Name = "CheckBox_CopyAccounting"
        Me.CheckBox_CopyAccounting.Size = New System.Drawing.Size(93, 17)
        Me.CheckBox_CopyAccounting.TabIndex = 5
        Me.CheckBox_CopyAccounting.Text = "Über&wachung"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_CopyAccounting, "Kopiert den Überwachungsstatus" & vbCrLf & "jeder Datei.")
        Me.CheckBox_CopyAccounting.UseVisualStyleBackColor = True
        '
        'CheckBox_DOSFileNames
        '
        Me.CheckBox_DOSFileNames.AutoSize = True
        Me.CheckBox_DOSFileNames.Location = New System.Drawing.Point(12, 26)
        Me.CheckBox_DOSFileNames.Name = "CheckBox_DOSFileNames"
        Me.CheckBox_DOSFileNames.Size = New System.Drawing.Size(116, 17)
        Me.CheckBox_DOSFileNames.TabIndex = 0
        Me.CheckBox_DOSFileNames.Text = "&8.3 Zieldateinamen"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_DOSFileNames, "Erstellt die Zieldateien unter Verwendung" & vbCrLf & "der DOS-Dateinamenkonvention nach 8.3-Schema" & vbCrLf & "(z.B. TEXT.TXT oder MEINED~1.DOC für lange Namen).")
        Me.CheckBox_DOSFileNames.UseVisualStyleBackColor = True
        '
        'CheckBox_CopyACL
        '
        Me.CheckBox_CopyACL.AutoSize = True
        Me.CheckBox_CopyACL.Location = New System.Drawing.Point(178, 42)
        Me.CheckBox_CopyACL.Name = "CheckBox_CopyACL"
        Me.CheckBox_CopyACL.Size = New System.Drawing.Size(90, 17)
        Me.CheckBox_CopyACL.TabIndex = 4
        Me.CheckBox_CopyACL.Text = "&Rechte (ACL)"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_CopyACL, "Kopiert die Zugriffsberechtigungen jeder Datei.")
        Me.CheckBox_CopyACL.UseVisualStyleBackColor = True
        '
        'GroupBox_DestFiles
        '
        Me.GroupBox_DestFiles.Controls.Add(Me.CheckBox_DOSFileNames)
        Me.GroupBox_DestFiles.Controls.Add(Me.GroupBox_SetAttribs)
        Me.GroupBox_DestFiles.Location = New System.Drawing.Point(6, 98)
        Me.GroupBox_DestFiles.Name = "GroupBox_DestFiles"
        Me.GroupBox_DestFiles.Size = New System.Drawing.Size(550, 100)
        Me.GroupBox_DestFiles.TabIndex = 1
        Me.GroupBox_DestFiles.TabStop = False
        Me.GroupBox_DestFiles.Text = "Zieldateien"
        '
        'CheckBox_CopyDirTimeStamp
        '
        Me.CheckBox_CopyDirTimeStamp.AutoSize = True
        Me.CheckBox_CopyDirTimeStamp.Checked = True
        Me.CheckBox_CopyDirTimeStamp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_CopyDirTimeStamp.Location = New System.Drawing.Point(420, 19)
        Me.CheckBox_CopyDirTimeStamp.Name = "CheckBox_CopyDirTimeStamp"
        Me.CheckBox_CopyDirTimeStamp.Size = New System.Drawing.Size(124, 17)
        Me.CheckBox_CopyDirTimeStamp.TabIndex = 8
        Me.CheckBox_CopyDirTimeStamp.Text = "Zeitstem&pel kopieren"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_CopyDirTimeStamp, "Kopiert den Zeitstempel (erstellt, geändert)" & vbCrLf & "jedes Verzeichnisses.")
        Me.CheckBox_CopyDirTimeStamp.UseVisualStyleBackColor = True
        '
        'Label_Level
        '
        Me.Label_Level.AutoSize = True
        Me.Label_Level.Enabled = False
        Me.Label_Level.Location = New System.Drawing.Point(281, 21)
        Me.Label_Level.Name = "Label_Level"
        Me.Label_Level.Size = New System.Drawing.Size(44, 13)
        Me.Label_Level.TabIndex = 3
        Me.Label_Level.Text = "Ebenen"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.Label_Level, "Kopiert nur die angegebene Anzahl" & vbCrLf & "an Unterverzeichnisebenen." & vbCrLf & vbCrLf & "Dabei steht eine ""1"" für das (die)" & vbCrLf & "aktuelle Verzeichnis(ebene).")
        '
        'GroupBox_FileAttribs
        '
        Me.GroupBox_FileAttribs.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_FileAttribs.Controls.Add(Me.CheckBox_ReadOnly)
        Me.GroupBox_FileAttribs.Controls.Add(Me.CheckBox_Archiv)
        Me.GroupBox_FileAttribs.Controls.Add(Me.CheckBox_System)
        Me.GroupBox_FileAttribs.Controls.Add(Me.CheckBox_Hidden)
        Me.GroupBox_FileAttribs.Controls.Add(Me.CheckBox_Encrypted)
        Me.GroupBox_FileAttribs.Controls.Add(Me.CheckBox_Compressed)
        Me.GroupBox_FileAttribs.Controls.Add(Me.CheckBox_MaxSize)
        Me.GroupBox_FileAttribs.Controls.Add(Me.NumericUpDown_MaxSize)
        Me.GroupBox_FileAttribs.Controls.Add(Me.ComboBox_MaxSize)
        Me.GroupBox_FileAttribs.Controls.Add(Me.CheckBox_MinSize)
        Me.GroupBox_FileAttribs.Controls.Add(Me.NumericUpDown_MinSize)
        Me.GroupBox_FileAttribs.Controls.Add(Me.ComboBox_MinSize)
        Me.GroupBox_FileAttribs.Controls.Add(Me.DateTimePicker_YoungerThan)
        Me.GroupBox_FileAttribs.Controls.Add(Me.CheckBox_YoungerThan)
        Me.GroupBox_FileAttribs.Controls.Add(Me.CheckBox_OlderThan)
        Me.GroupBox_FileAttribs.Controls.Add(Me.DateTimePicker_OlderThan)
        Me.GroupBox_FileAttribs.Location = New System.Drawing.Point(5, 84)
        Me.GroupBox_FileAttribs.Name = "GroupBox_FileAttribs"
        Me.GroupBox_FileAttribs.Size = New System.Drawing.Size(550, 114)
        Me.GroupBox_FileAttribs.TabIndex = 2
        Me.GroupBox_FileAttribs.TabStop = False
        Me.GroupBox_FileAttribs.Text = "Auswahl nach Dateiattributen"
        '
        'CheckBox_ReadOnly
        '
        Me.CheckBox_ReadOnly.AutoSize = True
        Me.CheckBox_ReadOnly.Checked = True
        Me.CheckBox_ReadOnly.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox_ReadOnly.Location = New System.Drawing.Point(6, 22)
        Me.CheckBox_ReadOnly.Name = "CheckBox_ReadOnly"
        Me.CheckBox_ReadOnly.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox_ReadOnly.TabIndex = 0
        Me.CheckBox_ReadOnly.Text = "sch&reibgeschützt"
        Me.CheckBox_ReadOnly.ThreeState = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_ReadOnly, resources.GetString("CheckBox_ReadOnly.ToolTip"))
        Me.CheckBox_ReadOnly.UseVisualStyleBackColor = True
        '
        'CheckBox_Archiv
        '
        Me.CheckBox_Archiv.AutoSize = True
        Me.CheckBox_Archiv.Checked = True
        Me.CheckBox_Archiv.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox_Archiv.Location = New System.Drawing.Point(128, 22)
        Me.CheckBox_Archiv.Name = "CheckBox_Archiv"
        Me.CheckBox_Archiv.Size = New System.Drawing.Size(56, 17)
        Me.CheckBox_Archiv.TabIndex = 1
        Me.CheckBox_Archiv.Text = "&Archiv"
        Me.CheckBox_Archiv.ThreeState = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_Archiv, resources.GetString("CheckBox_Archiv.ToolTip"))
        Me.CheckBox_Archiv.UseVisualStyleBackColor = True
        '
        'CheckBox_System
        '
        Me.CheckBox_System.AutoSize = True
        Me.CheckBox_System.Checked = True
        Me.CheckBox_System.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox_System.Location = New System.Drawing.Point(200, 22)
        Me.CheckBox_System.Name = "CheckBox_System"
        Me.CheckBox_System.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox_System.TabIndex = 2
        Me.CheckBox_System.Text = "&System"
        Me.CheckBox_System.ThreeState = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_System, resources.GetString("CheckBox_System.ToolTip"))
        Me.CheckBox_System.UseVisualStyleBackColor = True
        '
        'CheckBox_Hidden
        '
        Me.CheckBox_Hidden.AutoSize = True
        Me.CheckBox_Hidden.Checked = True
        Me.CheckBox_Hidden.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox_Hidden.Location = New System.Drawing.Point(276, 22)
        Me.CheckBox_Hidden.Name = "CheckBox_Hidden"
        Me.CheckBox_Hidden.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox_Hidden.TabIndex = 3
        Me.CheckBox_Hidden.Text = "&versteckt"
        Me.CheckBox_Hidden.ThreeState = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_Hidden, resources.GetString("CheckBox_Hidden.ToolTip"))
        Me.CheckBox_Hidden.UseVisualStyleBackColor = True
        '
        'CheckBox_Encrypted
        '
        Me.CheckBox_Encrypted.AutoSize = True
        Me.CheckBox_Encrypted.Checked = True
        Me.CheckBox_Encrypted.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox_Encrypted.Location = New System.Drawing.Point(362, 22)
        Me.CheckBox_Encrypted.Name = "CheckBox_Encrypted"
        Me.CheckBox_Encrypted.Size = New System.Drawing.Size(87, 17)
        Me.CheckBox_Encrypted.TabIndex = 4
        Me.CheckBox_Encrypted.Text = "v&erschlüsselt"
        Me.CheckBox_Encrypted.ThreeState = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_Encrypted, resources.GetString("CheckBox_Encrypted.ToolTip"))
        Me.CheckBox_Encrypted.UseVisualStyleBackColor = True
        '
        'CheckBox_Compressed
        '
        Me.CheckBox_Compressed.AutoSize = True
        Me.CheckBox_Compressed.Checked = True
        Me.CheckBox_Compressed.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox_Compressed.Location = New System.Drawing.Point(465, 22)
        Me.CheckBox_Compressed.Name = "CheckBox_Compressed"
        Me.CheckBox_Compressed.Size = New System.Drawing.Size(79, 17)
        Me.CheckBox_Compressed.TabIndex = 5
        Me.CheckBox_Compressed.Text = "k&omprimiert"
        Me.CheckBox_Compressed.ThreeState = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_Compressed, resources.GetString("CheckBox_Compressed.ToolTip"))
        Me.CheckBox_Compressed.UseVisualStyleBackColor = True
        '
        'CheckBox_MaxSize
        '
        Me.CheckBox_MaxSize.AutoSize = True
        Me.CheckBox_MaxSize.Location = New System.Drawing.Point(6, 89)
        Me.CheckBox_MaxSize.Name = "CheckBox_MaxSize"
        Me.CheckBox_MaxSize.Size = New System.Drawing.Size(111, 17)
        Me.CheckBox_MaxSize.TabIndex = 6
        Me.CheckBox_MaxSize.Text = "Ma&x. Dateigrösse:"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_MaxSize, "Kopiert nur Dateien," & vbCrLf & "die die angegebene Maximalgrösse haben.")
        Me.CheckBox_MaxSize.UseVisualStyleBackColor = True
        '
        'NumericUpDown_MaxSize
        '
        Me.NumericUpDown_MaxSize.Enabled = False
        Me.ErrorProvider_FormTempConfig.SetIconAlignment(Me.NumericUpDown_MaxSize, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.NumericUpDown_MaxSize.Location = New System.Drawing.Point(123, 88)
        Me.NumericUpDown_MaxSize.Maximum = New Decimal(New Integer() {1048576, 0, 0, 0})
        Me.NumericUpDown_MaxSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_MaxSize.Name = "NumericUpDown_MaxSize"
        Me.NumericUpDown_MaxSize.Size = New System.Drawing.Size(71, 20)
        Me.NumericUpDown_MaxSize.TabIndex = 7
        Me.NumericUpDown_MaxSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDown_MaxSize.ThousandsSeparator = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.NumericUpDown_MaxSize, "Kopiert nur Dateien," & vbCrLf & "die die angegebene Maximalgrösse haben.")
        Me.NumericUpDown_MaxSize.Value = New Decimal(New Integer() {1048576, 0, 0, 0})
        '
        'ComboBox_MaxSize
        '
        Me.ComboBox_MaxSize.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox_MaxSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_MaxSize.Enabled = False
        Me.ComboBox_MaxSize.FormattingEnabled = True
        Me.ComboBox_MaxSize.Items.AddRange(New Object() {"Bytes", "KB", "MB", "GB", "TB"})
        Me.ComboBox_MaxSize.Location = New System.Drawing.Point(200, 87)
        Me.ComboBox_MaxSize.Name = "ComboBox_MaxSize"
        Me.ComboBox_MaxSize.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_MaxSize.TabIndex = 8
        Me.ToolTip_FormTempConfig.SetToolTip(Me.ComboBox_MaxSize, "Kopiert nur Dateien," & vbCrLf & "die die angegebene Maximalgrösse haben.")
        '
        'CheckBox_MinSize
        '
        Me.CheckBox_MinSize.AutoSize = True
        Me.CheckBox_MinSize.Location = New System.Drawing.Point(6, 56)
        Me.CheckBox_MinSize.Name = "CheckBox_MinSize"
        Me.CheckBox_MinSize.Size = New System.Drawing.Size(108, 17)
        Me.CheckBox_MinSize.TabIndex = 9
        Me.CheckBox_MinSize.Text = "&Min. Dateigrösse:"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_MinSize, "Kopiert nur Dateien," & vbCrLf & "die die angegebene Mindestgrösse haben.")
        Me.CheckBox_MinSize.UseVisualStyleBackColor = True
        '
        'NumericUpDown_MinSize
        '
        Me.NumericUpDown_MinSize.Enabled = False
        Me.ErrorProvider_FormTempConfig.SetIconAlignment(Me.NumericUpDown_MinSize, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.NumericUpDown_MinSize.Location = New System.Drawing.Point(123, 54)
        Me.NumericUpDown_MinSize.Maximum = New Decimal(New Integer() {1048576, 0, 0, 0})
        Me.NumericUpDown_MinSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_MinSize.Name = "NumericUpDown_MinSize"
        Me.NumericUpDown_MinSize.Size = New System.Drawing.Size(71, 20)
        Me.NumericUpDown_MinSize.TabIndex = 10
        Me.NumericUpDown_MinSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDown_MinSize.ThousandsSeparator = True
        Me.ToolTip_FormTempConfig.SetToolTip(Me.NumericUpDown_MinSize, "Kopiert nur Dateien," & vbCrLf & "die die angegebene Mindestgrösse haben.")
        Me.NumericUpDown_MinSize.Value = New Decimal(New Integer() {1048576, 0, 0, 0})
        '
        'ComboBox_MinSize
        '
        Me.ComboBox_MinSize.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox_MinSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_MinSize.Enabled = False
        Me.ComboBox_MinSize.FormattingEnabled = True
        Me.ComboBox_MinSize.Items.AddRange(New Object() {"Bytes", "KB", "MB", "GB", "TB"})
        Me.ComboBox_MinSize.Location = New System.Drawing.Point(200, 53)
        Me.ComboBox_MinSize.Name = "ComboBox_MinSize"
        Me.ComboBox_MinSize.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_MinSize.TabIndex = 11
        Me.ToolTip_FormTempConfig.SetToolTip(Me.ComboBox_MinSize, "Kopiert nur Dateien," & vbCrLf & "die die angegebene Mindestgrösse haben.")
        '
        'DateTimePicker_YoungerThan
        '
        Me.DateTimePicker_YoungerThan.CustomFormat = "dd.MM.yyyy, HH:mm:ss"
        Me.DateTimePicker_YoungerThan.Enabled = False
        Me.DateTimePicker_YoungerThan.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.ErrorProvider_FormTempConfig.SetIconAlignment(Me.DateTimePicker_YoungerThan, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.DateTimePicker_YoungerThan.Location = New System.Drawing.Point(446, 54)
        Me.DateTimePicker_YoungerThan.Name = "DateTimePicker_YoungerThan"
        Me.DateTimePicker_YoungerThan.Size = New System.Drawing.Size(98, 20)
        Me.DateTimePicker_YoungerThan.TabIndex = 13
        Me.ToolTip_FormTempConfig.SetToolTip(Me.DateTimePicker_YoungerThan, "Kopiert nur Dateien," & vbCrLf & "deren Änderungsdatum NACH" & vbCrLf & "dem angegebenen Datum liegt.")
        '
        'CheckBox_YoungerThan
        '
        Me.CheckBox_YoungerThan.AutoSize = True
        Me.CheckBox_YoungerThan.Location = New System.Drawing.Point(306, 56)
        Me.CheckBox_YoungerThan.Name = "CheckBox_YoungerThan"
        Me.CheckBox_YoungerThan.Size = New System.Drawing.Size(134, 17)
        Me.CheckBox_YoungerThan.TabIndex = 12
        Me.CheckBox_YoungerThan.Text = "Nur Dateien &jünger als:"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_YoungerThan, "Kopiert nur Dateien," & vbCrLf & "deren Änderungsdatum NACH" & vbCrLf & "dem angegebenen Datum liegt.")
        Me.CheckBox_YoungerThan.UseVisualStyleBackColor = True
        '
        'CheckBox_OlderThan
        '
        Me.CheckBox_OlderThan.AutoSize = True
        Me.CheckBox_OlderThan.Location = New System.Drawing.Point(306, 89)
        Me.CheckBox_OlderThan.Name = "CheckBox_OlderThan"
        Me.CheckBox_OlderThan.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox_OlderThan.TabIndex = 14
        Me.CheckBox_OlderThan.Text = "Nur Dateien ä&lter als:"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_OlderThan, "Kopiert nur Dateien," & vbCrLf & "deren Änderungsdatum VOR" & vbCrLf & "dem angegebenen Datum liegt.")
        Me.CheckBox_OlderThan.UseVisualStyleBackColor = True
        '
        'DateTimePicker_OlderThan
        '
        Me.DateTimePicker_OlderThan.CustomFormat = "dd.MM.yyyy, HH:mm:ss"
        Me.DateTimePicker_OlderThan.Enabled = False
        Me.DateTimePicker_OlderThan.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.ErrorProvider_FormTempConfig.SetIconAlignment(Me.DateTimePicker_OlderThan, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.DateTimePicker_OlderThan.Location = New System.Drawing.Point(446, 87)
        Me.DateTimePicker_OlderThan.Name = "DateTimePicker_OlderThan"
        Me.DateTimePicker_OlderThan.Size = New System.Drawing.Size(98, 20)
        Me.DateTimePicker_OlderThan.TabIndex = 15
        Me.ToolTip_FormTempConfig.SetToolTip(Me.DateTimePicker_OlderThan, "Kopiert nur Dateien," & vbCrLf & "deren Änderungsdatum VOR" & vbCrLf & "dem angegebenen Datum liegt.")
        '
        'CheckBox_CopyEmptySubDirs
        '
        Me.CheckBox_CopyEmptySubDirs.AutoSize = True
        Me.CheckBox_CopyEmptySubDirs.Checked = True
        Me.CheckBox_CopyEmptySubDirs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_CopyEmptySubDirs.Location = New System.Drawing.Point(36, 46)
        Me.CheckBox_CopyEmptySubDirs.Name = "CheckBox_CopyEmptySubDirs"
        Me.CheckBox_CopyEmptySubDirs.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox_CopyEmptySubDirs.TabIndex = 4
        Me.CheckBox_CopyEmptySubDirs.Text = "Auch l&eere"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_CopyEmptySubDirs, "Kopiert auch die leeren Unterverzeichnisse.")
        Me.CheckBox_CopyEmptySubDirs.UseVisualStyleBackColor = True
        '
        'Label_SubDirsNotCopy
        '
        Me.Label_SubDirsNotCopy.AutoSize = True
        Me.Label_SubDirsNotCopy.Location = New System.Drawing.Point(146, 48)
        Me.Label_SubDirsNotCopy.Name = "Label_SubDirsNotCopy"
        Me.Label_SubDirsNotCopy.Size = New System.Drawing.Size(87, 13)
        Me.Label_SubDirsNotCopy.TabIndex = 5
        Me.Label_SubDirsNotCopy.Text = "N&ICHT kopieren:"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.Label_SubDirsNotCopy, resources.GetString("Label_SubDirsNotCopy.ToolTip"))
        '
        'CheckBox_CopyOwner
        '
        Me.CheckBox_CopyOwner.AutoSize = True
        Me.CheckBox_CopyOwner.Location = New System.Drawing.Point(178, 65)
        Me.CheckBox_CopyOwner.Name = "CheckBox_CopyOwner"
        Me.CheckBox_CopyOwner.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox_CopyOwner.TabIndex = 6
        Me.CheckBox_CopyOwner.Text = "&Besitzer"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_CopyOwner, "Kopiert den Besitzer " & vbCrLf & "jeder Datei.")
        Me.CheckBox_CopyOwner.UseVisualStyleBackColor = True
        '
        'TabPage_CopyOptions
        '
        Me.TabPage_CopyOptions.Controls.Add(Me.GroupBox_PropertiesToCopy)
        Me.TabPage_CopyOptions.Controls.Add(Me.GroupBox_DestFiles)
        Me.TabPage_CopyOptions.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_CopyOptions.Name = "TabPage_CopyOptions"
        Me.TabPage_CopyOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_CopyOptions.Size = New System.Drawing.Size(562, 204)
        Me.TabPage_CopyOptions.TabIndex = 1
        Me.TabPage_CopyOptions.Text = "Kopieroptionen"
        Me.TabPage_CopyOptions.UseVisualStyleBackColor = True
        '
        'GroupBox_PropertiesToCopy
        '
        Me.GroupBox_PropertiesToCopy.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_PropertiesToCopy.Controls.Add(Me.PictureBox_File1)
        Me.GroupBox_PropertiesToCopy.Controls.Add(Me.Label_Files)
        Me.GroupBox_PropertiesToCopy.Controls.Add(Me.CheckBox_CopyContent)
        Me.GroupBox_PropertiesToCopy.Controls.Add(Me.CheckBox_CopyAttribs)
        Me.GroupBox_PropertiesToCopy.Controls.Add(Me.CheckBox_CopyFileTimestamp)
        Me.GroupBox_PropertiesToCopy.Controls.Add(Me.CheckBox_CopyACL)
        Me.GroupBox_PropertiesToCopy.Controls.Add(Me.CheckBox_CopyAccounting)
        Me.GroupBox_PropertiesToCopy.Controls.Add(Me.CheckBox_CopyOwner)
        Me.GroupBox_PropertiesToCopy.Controls.Add(Me.PictureBox_Dirs)
        Me.GroupBox_PropertiesToCopy.Controls.Add(Me.Label_Dirs)
        Me.GroupBox_PropertiesToCopy.Controls.Add(Me.CheckBox_CopyDirTimeStamp)
        Me.GroupBox_PropertiesToCopy.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_PropertiesToCopy.Name = "GroupBox_PropertiesToCopy"
        Me.GroupBox_PropertiesToCopy.Size = New System.Drawing.Size(550, 86)
        Me.GroupBox_PropertiesToCopy.TabIndex = 0
        Me.GroupBox_PropertiesToCopy.TabStop = False
        Me.GroupBox_PropertiesToCopy.Text = "Auswahl der zu kopierenden Eigenschaften"
        '
        'PictureBox_Dirs
        '
        Me.PictureBox_Dirs.Image = CType(resources.GetObject("PictureBox_Dirs.Image"), System.Drawing.Image)
        Me.PictureBox_Dirs.Location = New System.Drawing.Point(342, 42)
        Me.PictureBox_Dirs.Name = "PictureBox_Dirs"
        Me.PictureBox_Dirs.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_Dirs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_Dirs.TabIndex = 7
        Me.PictureBox_Dirs.TabStop = False
        '
        'Label_Dirs
        '
        Me.Label_Dirs.AutoSize = True
        Me.Label_Dirs.Location = New System.Drawing.Point(339, 20)
        Me.Label_Dirs.Name = "Label_Dirs"
        Me.Label_Dirs.Size = New System.Drawing.Size(75, 13)
        Me.Label_Dirs.TabIndex = 7
        Me.Label_Dirs.Text = "Verzeichnisse:"
        '
        'RadioButton_CopySubDirsLevel
        '
        Me.RadioButton_CopySubDirsLevel.AutoSize = True
        Me.RadioButton_CopySubDirsLevel.Location = New System.Drawing.Point(191, 19)
        Me.RadioButton_CopySubDirsLevel.Name = "RadioButton_CopySubDirsLevel"
        Me.RadioButton_CopySubDirsLevel.Size = New System.Drawing.Size(42, 17)
        Me.RadioButton_CopySubDirsLevel.TabIndex = 1
        Me.RadioButton_CopySubDirsLevel.Text = "&Nur"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.RadioButton_CopySubDirsLevel, "Kopiert nur die angegebene Anzahl" & vbCrLf & "an Unterverzeichnisebenen." & vbCrLf & vbCrLf & "Dabei steht eine ""1"" für das (die)" & vbCrLf & "aktuelle Verzeichnis(ebene).")
        Me.RadioButton_CopySubDirsLevel.UseVisualStyleBackColor = True
        '
        'NumericUpDown_WaitTime
        '
        Me.NumericUpDown_WaitTime.Enabled = False
        Me.ErrorProvider_FormTempConfig.SetIconAlignment(Me.NumericUpDown_WaitTime, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.NumericUpDown_WaitTime.Location = New System.Drawing.Point(258, 19)
        Me.NumericUpDown_WaitTime.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.NumericUpDown_WaitTime.Name = "NumericUpDown_WaitTime"
        Me.NumericUpDown_WaitTime.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown_WaitTime.TabIndex = 3
        Me.NumericUpDown_WaitTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip_FormTempConfig.SetToolTip(Me.NumericUpDown_WaitTime, "Definiert, wie lange (in Sekunden) gewartet wird," & vbCrLf & "bevor ein erneuter Kopierversuch für eine" & vbCrLf & "fehlgeschlagene Datei unternommen wird.")
        Me.NumericUpDown_WaitTime.Value = New Decimal(New Integer() {86400, 0, 0, 0})
        '
        'TextBox_FileMask
        '
        Me.ErrorProvider_FormTempConfig.SetIconAlignment(Me.TextBox_FileMask, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.TextBox_FileMask.Location = New System.Drawing.Point(99, 19)
        Me.TextBox_FileMask.Name = "TextBox_FileMask"
        Me.TextBox_FileMask.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_FileMask.TabIndex = 1
        Me.ToolTip_FormTempConfig.SetToolTip(Me.TextBox_FileMask, "Definiert die zu kopierenden Dateien." & vbCrLf & vbCrLf & "Geben Sie z.B. ""*.jpg"" ein, um NUR JPG-Dateien zu kopieren." & vbCrLf & "Sie können mehrere Masken angeben," & vbCrLf & "diese müssen durch ein Leerzeichen getrennt werden.")
        '
        'TextBox_DoNotCopy
        '
        Me.ErrorProvider_FormTempConfig.SetIconAlignment(Me.TextBox_DoNotCopy, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.TextBox_DoNotCopy.Location = New System.Drawing.Point(99, 45)
        Me.TextBox_DoNotCopy.Name = "TextBox_DoNotCopy"
        Me.TextBox_DoNotCopy.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_DoNotCopy.TabIndex = 3
        Me.ToolTip_FormTempConfig.SetToolTip(Me.TextBox_DoNotCopy, "Definiert die NICHT zu kopierenden Dateien." & vbCrLf & vbCrLf & "Geben Sie z.B. ""*.jpg"" ein, um KEINE JPG-Dateien zu kopieren." & vbCrLf & "Sie können mehrere Masken angeben," & vbCrLf & "diese müssen durch ein Leerzeichen getrennt werden.")
        '
        'NumericUpDown_Tries
        '
        Me.ErrorProvider_FormTempConfig.SetIconAlignment(Me.NumericUpDown_Tries, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.NumericUpDown_Tries.Location = New System.Drawing.Point(96, 19)
        Me.NumericUpDown_Tries.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown_Tries.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_Tries.Name = "NumericUpDown_Tries"
        Me.NumericUpDown_Tries.Size = New System.Drawing.Size(36, 20)
        Me.NumericUpDown_Tries.TabIndex = 1
        Me.ToolTip_FormTempConfig.SetToolTip(Me.NumericUpDown_Tries, "Definiert, wie oft versucht wird, eine Datei zu kopieren.")
        Me.NumericUpDown_Tries.Value = New Decimal(New Integer() {88, 0, 0, 0})
        '
        'RadioButton_CopyAllSubDirs
        '
        Me.RadioButton_CopyAllSubDirs.AutoSize = True
        Me.RadioButton_CopyAllSubDirs.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton_CopyAllSubDirs.Name = "RadioButton_CopyAllSubDirs"
        Me.RadioButton_CopyAllSubDirs.Size = New System.Drawing.Size(179, 17)
        Me.RadioButton_CopyAllSubDirs.TabIndex = 0
        Me.RadioButton_CopyAllSubDirs.Text = "Alle &Unterverzeichnisse kopieren"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.RadioButton_CopyAllSubDirs, "Kopiert alle Unterverzeichnisse.")
        Me.RadioButton_CopyAllSubDirs.UseVisualStyleBackColor = True
        '
        'RadioButton_Copy
        '
        Me.RadioButton_Copy.AutoSize = True
        Me.RadioButton_Copy.Location = New System.Drawing.Point(43, 19)
        Me.RadioButton_Copy.Name = "RadioButton_Copy"
        Me.RadioButton_Copy.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton_Copy.TabIndex = 0
        Me.RadioButton_Copy.Text = "&Kopieren"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.RadioButton_Copy, "Kopiert Verzeichnisse und Dateien" & vbCrLf & "vom Quellverzeichnis in das Zielverzeichnis.")
        Me.RadioButton_Copy.UseVisualStyleBackColor = True
        '
        'RadioButton_Move
        '
        Me.RadioButton_Move.AutoSize = True
        Me.RadioButton_Move.Location = New System.Drawing.Point(116, 19)
        Me.RadioButton_Move.Name = "RadioButton_Move"
        Me.RadioButton_Move.Size = New System.Drawing.Size(84, 17)
        Me.RadioButton_Move.TabIndex = 1
        Me.RadioButton_Move.Text = "&Verschieben"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.RadioButton_Move, "Verschiebt Verzeichnisse und Dateien" & vbCrLf & "vom Quellverzeichnis in das Zielverzeichnis." & vbCrLf & vbCrLf & "Im Quellverzeichnis bleiben lediglich die" & vbCrLf & "nicht verschobenen Objekte erhalten.")
        Me.RadioButton_Move.UseVisualStyleBackColor = True
        '
        'ErrorProvider_FormTempConfig
        '
        Me.ErrorProvider_FormTempConfig.ContainerControl = Me
        '
        'TextBox_SubDirsNotCopy
        '
        Me.ErrorProvider_FormTempConfig.SetIconAlignment(Me.TextBox_SubDirsNotCopy, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.TextBox_SubDirsNotCopy.Location = New System.Drawing.Point(239, 44)
        Me.TextBox_SubDirsNotCopy.Name = "TextBox_SubDirsNotCopy"
        Me.TextBox_SubDirsNotCopy.Size = New System.Drawing.Size(99, 20)
        Me.TextBox_SubDirsNotCopy.TabIndex = 6
        Me.ToolTip_FormTempConfig.SetToolTip(Me.TextBox_SubDirsNotCopy, resources.GetString("TextBox_SubDirsNotCopy.ToolTip"))
        '
        'NumericUpDown_SubDirsLevel
        '
        Me.NumericUpDown_SubDirsLevel.Enabled = False
        Me.ErrorProvider_FormTempConfig.SetIconAlignment(Me.NumericUpDown_SubDirsLevel, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.NumericUpDown_SubDirsLevel.Location = New System.Drawing.Point(239, 20)
        Me.NumericUpDown_SubDirsLevel.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown_SubDirsLevel.Name = "NumericUpDown_SubDirsLevel"
        Me.NumericUpDown_SubDirsLevel.Size = New System.Drawing.Size(36, 20)
        Me.NumericUpDown_SubDirsLevel.TabIndex = 2
        Me.ToolTip_FormTempConfig.SetToolTip(Me.NumericUpDown_SubDirsLevel, "Kopiert nur die angegebene Anzahl" & vbCrLf & "an Unterverzeichnisebenen." & vbCrLf & vbCrLf & "Dabei steht eine ""0"" für das (die)" & vbCrLf & "aktuelle Verzeichnis(ebene).")
        Me.NumericUpDown_SubDirsLevel.Value = New Decimal(New Integer() {88, 0, 0, 0})
        '
        'TabControl_Options
        '
        Me.TabControl_Options.Controls.Add(Me.TabPage_Basics)
        Me.TabControl_Options.Controls.Add(Me.TabPage_Selection)
        Me.TabControl_Options.Controls.Add(Me.TabPage_CopyOptions)
        Me.TabControl_Options.Controls.Add(Me.TabPage_Logging)
        Me.ErrorProvider_FormTempConfig.SetIconAlignment(Me.TabControl_Options, System.Windows.Forms.ErrorIconAlignment.BottomRight)
        Me.TabControl_Options.Location = New System.Drawing.Point(12, 121)
        Me.TabControl_Options.Name = "TabControl_Options"
        Me.TabControl_Options.SelectedIndex = 0
        Me.TabControl_Options.Size = New System.Drawing.Size(570, 230)
        Me.TabControl_Options.TabIndex = 11
        '
        'TabPage_Basics
        '
        Me.TabPage_Basics.Controls.Add(Me.GroupBox_Basics)
        Me.TabPage_Basics.Controls.Add(Me.GroupBox_Errors)
        Me.TabPage_Basics.Controls.Add(Me.Button_WhattoCopy)
        Me.TabPage_Basics.Controls.Add(Me.Button_WhichContent)
        Me.TabPage_Basics.Controls.Add(Me.Button_HowToLOG)
        Me.TabPage_Basics.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Basics.Name = "TabPage_Basics"
        Me.TabPage_Basics.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Basics.Size = New System.Drawing.Size(562, 204)
        Me.TabPage_Basics.TabIndex = 0
        Me.TabPage_Basics.Text = "Allgemeine Optionen"
        Me.TabPage_Basics.UseVisualStyleBackColor = True
        '
        'GroupBox_Basics
        '
        Me.GroupBox_Basics.Controls.Add(Me.RadioButton_Copy)
        Me.GroupBox_Basics.Controls.Add(Me.RadioButton_Move)
        Me.GroupBox_Basics.Controls.Add(Me.CheckBox_Mirror)
        Me.GroupBox_Basics.Controls.Add(Me.CheckBox_JunctionPoints)
        Me.GroupBox_Basics.Controls.Add(Me.CheckBox_RAW4Encrypted)
        Me.GroupBox_Basics.Controls.Add(Me.CheckBox_EndlessCopy)
        Me.GroupBox_Basics.Controls.Add(Me.Label_ReCopy)
        Me.GroupBox_Basics.Controls.Add(Me.NumericUpDown_ReCopy)
        Me.GroupBox_Basics.Controls.Add(Me.ComboBox_ReCopy)
        Me.GroupBox_Basics.Controls.Add(Me.CheckBox_CancelJob)
        Me.GroupBox_Basics.Controls.Add(Me.DateTimePicker_CancelJob)
        Me.GroupBox_Basics.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_Basics.Name = "GroupBox_Basics"
        Me.GroupBox_Basics.Size = New System.Drawing.Size(550, 88)
        Me.GroupBox_Basics.TabIndex = 0
        Me.GroupBox_Basics.TabStop = False
        Me.GroupBox_Basics.Text = "Grundeinstellungen"
        '
        'CheckBox_Mirror
        '
        Me.CheckBox_Mirror.AutoSize = True
        Me.CheckBox_Mirror.Location = New System.Drawing.Point(6, 42)
        Me.CheckBox_Mirror.Name = "CheckBox_Mirror"
        Me.CheckBox_Mirror.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox_Mirror.TabIndex = 2
        Me.CheckBox_Mirror.Text = "&Spiegeln"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_Mirror, "Spiegelt das Quell- in das Zielverzeichnis." & vbCrLf & vbCrLf & "Nicht mehr vorhandene Quellverzeichnisse und" & vbCrLf & "-dateien werden im Zielverzeichnis gelöscht.")
        Me.CheckBox_Mirror.UseVisualStyleBackColor = True
        '
        'CheckBox_JunctionPoints
        '
        Me.CheckBox_JunctionPoints.AutoSize = True
        Me.CheckBox_JunctionPoints.Location = New System.Drawing.Point(79, 42)
        Me.CheckBox_JunctionPoints.Name = "CheckBox_JunctionPoints"
        Me.CheckBox_JunctionPoints.Size = New System.Drawing.Size(155, 17)
        Me.CheckBox_JunctionPoints.TabIndex = 3
        Me.CheckBox_JunctionPoints.Text = "&Mountpunkte einschliessen"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_JunctionPoints, "Schliesst sog. ""Junction Points"" ein.")
        Me.CheckBox_JunctionPoints.UseVisualStyleBackColor = True
        '
        'CheckBox_RAW4Encrypted
        '
        Me.CheckBox_RAW4Encrypted.AutoSize = True
        Me.CheckBox_RAW4Encrypted.Location = New System.Drawing.Point(6, 65)
        Me.CheckBox_RAW4Encrypted.Name = "CheckBox_RAW4Encrypted"
        Me.CheckBox_RAW4Encrypted.Size = New System.Drawing.Size(235, 17)
        Me.CheckBox_RAW4Encrypted.TabIndex = 4
        Me.CheckBox_RAW4Encrypted.Text = "EFS RAW-M&odus für verschlüsselte Dateien"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_RAW4Encrypted, "Kopiert alle verschlüsselten Dateien" & vbCrLf & "als verschlüsselten Datenstrom.")
        Me.CheckBox_RAW4Encrypted.UseVisualStyleBackColor = True
        '
        'CheckBox_EndlessCopy
        '
        Me.CheckBox_EndlessCopy.AutoSize = True
        Me.CheckBox_EndlessCopy.Location = New System.Drawing.Point(252, 20)
        Me.CheckBox_EndlessCopy.Name = "CheckBox_EndlessCopy"
        Me.CheckBox_EndlessCopy.Size = New System.Drawing.Size(102, 17)
        Me.CheckBox_EndlessCopy.TabIndex = 5
        Me.CheckBox_EndlessCopy.Text = "&Endlos kopieren"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_EndlessCopy, "Setzt den Kopiervorgang endlos fort." & vbCrLf & vbCrLf & "Der Kopierjob wird bis zum Zeitpunkt" & vbCrLf & "unter ""Job abbrechen am ..."" ständig" & vbCrLf & "wiederholt.")
        Me.CheckBox_EndlessCopy.UseVisualStyleBackColor = True
        '
        'Label_ReCopy
        '
        Me.Label_ReCopy.AutoSize = True
        Me.Label_ReCopy.Enabled = False
        Me.Label_ReCopy.Location = New System.Drawing.Point(249, 46)
        Me.Label_ReCopy.Name = "Label_ReCopy"
        Me.Label_ReCopy.Size = New System.Drawing.Size(110, 13)
        Me.Label_ReCopy.TabIndex = 6
        Me.Label_ReCopy.Text = "&Neu kopieren nach ..."
        Me.ToolTip_FormTempConfig.SetToolTip(Me.Label_ReCopy, "Definiert, wann ein beendeter Kopierjob" & vbCrLf & "neu gestartet wird." & vbCrLf & vbCrLf & "Sie können den Kopierjob nach einer " & vbCrLf & "bestimmten Zeit, oder nach einer gew." & vbCrLf & "Anzahl Änderungen im Dateisystem neu" & vbCrLf & "starten lassen.")
        '
        'NumericUpDown_ReCopy
        '
        Me.NumericUpDown_ReCopy.Enabled = False
        Me.NumericUpDown_ReCopy.Location = New System.Drawing.Point(252, 62)
        Me.NumericUpDown_ReCopy.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDown_ReCopy.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_ReCopy.Name = "NumericUpDown_ReCopy"
        Me.NumericUpDown_ReCopy.Size = New System.Drawing.Size(46, 20)
        Me.NumericUpDown_ReCopy.TabIndex = 7
        Me.NumericUpDown_ReCopy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip_FormTempConfig.SetToolTip(Me.NumericUpDown_ReCopy, "Definiert, wann ein beendeter Kopierjob")
        Me.NumericUpDown_ReCopy.Value = New Decimal(New Integer() {8888, 0, 0, 0})
        '
        'ComboBox_ReCopy
        '
        Me.ComboBox_ReCopy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox_ReCopy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ReCopy.Enabled = False
        Me.ComboBox_ReCopy.FormattingEnabled = True
        Me.ComboBox_ReCopy.Items.AddRange(New Object() {"Änderungen", "Minuten"})
        Me.ComboBox_ReCopy.Location = New System.Drawing.Point(304, 62)
        Me.ComboBox_ReCopy.Name = "ComboBox_ReCopy"
        Me.ComboBox_ReCopy.Size = New System.Drawing.Size(93, 21)
        Me.ComboBox_ReCopy.TabIndex = 8
        Me.ToolTip_FormTempConfig.SetToolTip(Me.ComboBox_ReCopy, "Definiert, wann ein beendeter Kopierjob")
        '
        'CheckBox_CancelJob
        '
        Me.CheckBox_CancelJob.AutoSize = True
        Me.CheckBox_CancelJob.Enabled = False
        Me.CheckBox_CancelJob.Location = New System.Drawing.Point(403, 45)
        Me.CheckBox_CancelJob.Name = "CheckBox_CancelJob"
        Me.CheckBox_CancelJob.Size = New System.Drawing.Size(126, 17)
        Me.CheckBox_CancelJob.TabIndex = 10
        Me.CheckBox_CancelJob.Text = "Job &abbrechen am ..."
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_CancelJob, resources.GetString("CheckBox_CancelJob.ToolTip"))
        Me.CheckBox_CancelJob.UseVisualStyleBackColor = True
        '
        'DateTimePicker_CancelJob
        '
        Me.DateTimePicker_CancelJob.CustomFormat = "dd.MM.yyyy, HH:mm:ss"
        Me.DateTimePicker_CancelJob.Enabled = False
        Me.DateTimePicker_CancelJob.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker_CancelJob.Location = New System.Drawing.Point(403, 62)
        Me.DateTimePicker_CancelJob.Name = "DateTimePicker_CancelJob"
        Me.DateTimePicker_CancelJob.Size = New System.Drawing.Size(141, 20)
        Me.DateTimePicker_CancelJob.TabIndex = 11
        Me.ToolTip_FormTempConfig.SetToolTip(Me.DateTimePicker_CancelJob, resources.GetString("DateTimePicker_CancelJob.ToolTip"))
        '
        'GroupBox_Errors
        '
        Me.GroupBox_Errors.Controls.Add(Me.NumericUpDown_BandWith)
        Me.GroupBox_Errors.Controls.Add(Me.Label_Tries)
        Me.GroupBox_Errors.Controls.Add(Me.NumericUpDown_Tries)
        Me.GroupBox_Errors.Controls.Add(Me.Label_WaitTime)
        Me.GroupBox_Errors.Controls.Add(Me.NumericUpDown_WaitTime)
        Me.GroupBox_Errors.Controls.Add(Me.Label_Sek)
        Me.GroupBox_Errors.Controls.Add(Me.CheckBox_WaitForShares)
        Me.GroupBox_Errors.Controls.Add(Me.CheckBox_RestartMode)
        Me.GroupBox_Errors.Controls.Add(Me.CheckBox_ReduceBandwith)
        Me.GroupBox_Errors.Controls.Add(Me.Label_MBit)
        Me.GroupBox_Errors.Location = New System.Drawing.Point(6, 100)
        Me.GroupBox_Errors.Name = "GroupBox_Errors"
        Me.GroupBox_Errors.Size = New System.Drawing.Size(348, 98)
        Me.GroupBox_Errors.TabIndex = 1
        Me.GroupBox_Errors.TabStop = False
        Me.GroupBox_Errors.Text = "Fehlertoleranz"
        '
        'NumericUpDown_BandWith
        '
        Me.NumericUpDown_BandWith.Location = New System.Drawing.Point(202, 67)
        Me.NumericUpDown_BandWith.Maximum = New Decimal(New Integer() {1024, 0, 0, 0})
        Me.NumericUpDown_BandWith.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_BandWith.Name = "NumericUpDown_BandWith"
        Me.NumericUpDown_BandWith.Size = New System.Drawing.Size(41, 20)
        Me.NumericUpDown_BandWith.TabIndex = 10
        Me.NumericUpDown_BandWith.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label_Tries
        '
        Me.Label_Tries.AutoSize = True
        Me.Label_Tries.Location = New System.Drawing.Point(6, 21)
        Me.Label_Tries.Name = "Label_Tries"
        Me.Label_Tries.Size = New System.Drawing.Size(84, 13)
        Me.Label_Tries.TabIndex = 0
        Me.Label_Tries.Text = "Kopiervers&uche:"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.Label_Tries, "Definiert, wie oft versucht wird, eine Datei zu kopieren.")
        '
        'Label_WaitTime
        '
        Me.Label_WaitTime.AutoSize = True
        Me.Label_WaitTime.Enabled = False
        Me.Label_WaitTime.Location = New System.Drawing.Point(138, 21)
        Me.Label_WaitTime.Name = "Label_WaitTime"
        Me.Label_WaitTime.Size = New System.Drawing.Size(114, 13)
        Me.Label_WaitTime.TabIndex = 2
        Me.Label_WaitTime.Text = "&Wartezeit dazwischen:"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.Label_WaitTime, "Definiert, wie lange (in Sekunden) gewartet wird," & vbCrLf & "bevor ein erneuter Kopierversuch für eine" & vbCrLf & "fehlgeschlagene Datei unternommen wird.")
        '
        'Label_Sek
        '
        Me.Label_Sek.AutoSize = True
        Me.Label_Sek.Enabled = False
        Me.Label_Sek.Location = New System.Drawing.Point(315, 21)
        Me.Label_Sek.Name = "Label_Sek"
        Me.Label_Sek.Size = New System.Drawing.Size(29, 13)
        Me.Label_Sek.TabIndex = 4
        Me.Label_Sek.Text = "Sek."
        Me.ToolTip_FormTempConfig.SetToolTip(Me.Label_Sek, "Definiert, wie lange (in Sekunden) gewartet wird," & vbCrLf & "bevor ein erneuter Kopierversuch für eine" & vbCrLf & "fehlgeschlagene Datei unternommen wird.")
        '
        'CheckBox_WaitForShares
        '
        Me.CheckBox_WaitForShares.AutoSize = True
        Me.CheckBox_WaitForShares.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox_WaitForShares.Name = "CheckBox_WaitForShares"
        Me.CheckBox_WaitForShares.Size = New System.Drawing.Size(169, 17)
        Me.CheckBox_WaitForShares.TabIndex = 5
        Me.CheckBox_WaitForShares.Text = "Auf Netzwerk&freigaben warten"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_WaitForShares, "Wartet bei nicht verfügbaren Netzverbindungen so lange," & vbCrLf & "bis diese verfügbar sind.")
        Me.CheckBox_WaitForShares.UseVisualStyleBackColor = True
        '
        'CheckBox_RestartMode
        '
        Me.CheckBox_RestartMode.AutoSize = True
        Me.CheckBox_RestartMode.Location = New System.Drawing.Point(201, 45)
        Me.CheckBox_RestartMode.Name = "CheckBox_RestartMode"
        Me.CheckBox_RestartMode.Size = New System.Drawing.Size(128, 17)
        Me.CheckBox_RestartMode.TabIndex = 6
        Me.CheckBox_RestartMode.Text = "Bei Fehlern fo&rtsetzen"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_RestartMode, "Kopiert in einem Modus, der einen Neustart ermöglicht.")
        Me.CheckBox_RestartMode.UseVisualStyleBackColor = True
        '
        'CheckBox_ReduceBandwith
        '
        Me.CheckBox_ReduceBandwith.AutoSize = True
        Me.CheckBox_ReduceBandwith.Location = New System.Drawing.Point(6, 68)
        Me.CheckBox_ReduceBandwith.Name = "CheckBox_ReduceBandwith"
        Me.CheckBox_ReduceBandwith.Size = New System.Drawing.Size(189, 17)
        Me.CheckBox_ReduceBandwith.TabIndex = 7
        Me.CheckBox_ReduceBandwith.Text = "verwendete &Bandbreite verringern:"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.CheckBox_ReduceBandwith, "Verringert die beanspruchte Bandbreite" & vbCrLf & "auf den angegebenen Wert.")
        Me.CheckBox_ReduceBandwith.UseVisualStyleBackColor = True
        '
        'Label_MBit
        '
        Me.Label_MBit.AutoSize = True
        Me.Label_MBit.Enabled = False
        Me.Label_MBit.Location = New System.Drawing.Point(249, 69)
        Me.Label_MBit.Name = "Label_MBit"
        Me.Label_MBit.Size = New System.Drawing.Size(38, 13)
        Me.Label_MBit.TabIndex = 9
        Me.Label_MBit.Text = "MBit/s"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.Label_MBit, "Verringert die beanspruchte Bandbreite" & vbCrLf & "auf den angegebenen Wert.")
        '
        'Button_WhattoCopy
        '
        Me.Button_WhattoCopy.Location = New System.Drawing.Point(360, 100)
        Me.Button_WhattoCopy.Name = "Button_WhattoCopy"
        Me.Button_WhattoCopy.Size = New System.Drawing.Size(196, 30)
        Me.Button_WhattoCopy.TabIndex = 2
        Me.Button_WhattoCopy.Text = "WAS wird kopiert..."
        Me.Button_WhattoCopy.UseVisualStyleBackColor = True
        '
        'Button_WhichContent
        '
        Me.Button_WhichContent.Location = New System.Drawing.Point(360, 134)
        Me.Button_WhichContent.Name = "Button_WhichContent"
        Me.Button_WhichContent.Size = New System.Drawing.Size(196, 30)
        Me.Button_WhichContent.TabIndex = 3
        Me.Button_WhichContent.Text = "Welche INHALTE werden kopiert..."
        Me.Button_WhichContent.UseVisualStyleBackColor = True
        '
        'Button_HowToLOG
        '
        Me.Button_HowToLOG.Location = New System.Drawing.Point(360, 168)
        Me.Button_HowToLOG.Name = "Button_HowToLOG"
        Me.Button_HowToLOG.Size = New System.Drawing.Size(196, 30)
        Me.Button_HowToLOG.TabIndex = 4
        Me.Button_HowToLOG.Text = "WIE wird protokolliert..."
        Me.Button_HowToLOG.UseVisualStyleBackColor = True
        '
        'TabPage_Selection
        '
        Me.TabPage_Selection.Controls.Add(Me.GroupBox_SelectFilename)
        Me.TabPage_Selection.Controls.Add(Me.GroupBox_SelectSubDirs)
        Me.TabPage_Selection.Controls.Add(Me.GroupBox_FileAttribs)
        Me.TabPage_Selection.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Selection.Name = "TabPage_Selection"
        Me.TabPage_Selection.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Selection.Size = New System.Drawing.Size(562, 204)
        Me.TabPage_Selection.TabIndex = 3
        Me.TabPage_Selection.Text = "Auswahloptionen"
        Me.TabPage_Selection.UseVisualStyleBackColor = True
        '
        'GroupBox_SelectFilename
        '
        Me.GroupBox_SelectFilename.Controls.Add(Me.PictureBox_File)
        Me.GroupBox_SelectFilename.Controls.Add(Me.Label_FileMask)
        Me.GroupBox_SelectFilename.Controls.Add(Me.TextBox_FileMask)
        Me.GroupBox_SelectFilename.Controls.Add(Me.Label_DoNotCopy)
        Me.GroupBox_SelectFilename.Controls.Add(Me.TextBox_DoNotCopy)
        Me.GroupBox_SelectFilename.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_SelectFilename.Name = "GroupBox_SelectFilename"
        Me.GroupBox_SelectFilename.Size = New System.Drawing.Size(200, 72)
        Me.GroupBox_SelectFilename.TabIndex = 0
        Me.GroupBox_SelectFilename.TabStop = False
        Me.GroupBox_SelectFilename.Text = "Auswahl nach Dateiname (z.B. *.JPG)"
        '
        'PictureBox_File
        '
        Me.PictureBox_File.Image = CType(resources.GetObject("PictureBox_File.Image"), System.Drawing.Image)
        Me.PictureBox_File.Location = New System.Drawing.Point(9, 18)
        Me.PictureBox_File.Name = "PictureBox_File"
        Me.PictureBox_File.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_File.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_File.TabIndex = 37
        Me.PictureBox_File.TabStop = False
        '
        'Label_FileMask
        '
        Me.Label_FileMask.AutoSize = True
        Me.Label_FileMask.Location = New System.Drawing.Point(41, 22)
        Me.Label_FileMask.Name = "Label_FileMask"
        Me.Label_FileMask.Size = New System.Drawing.Size(52, 13)
        Me.Label_FileMask.TabIndex = 0
        Me.Label_FileMask.Text = "&Kopieren:"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.Label_FileMask, "Definiert die zu kopierenden Dateien." & vbCrLf & vbCrLf & "Geben Sie z.B. ""*.jpg"" ein, um NUR JPG-Dateien zu kopieren." & vbCrLf & "Sie können mehrere Masken angeben," & vbCrLf & "diese müssen durch ein Leerzeichen getrennt werden.")
        '
        'Label_DoNotCopy
        '
        Me.Label_DoNotCopy.AutoSize = True
        Me.Label_DoNotCopy.Location = New System.Drawing.Point(6, 48)
        Me.Label_DoNotCopy.Name = "Label_DoNotCopy"
        Me.Label_DoNotCopy.Size = New System.Drawing.Size(87, 13)
        Me.Label_DoNotCopy.TabIndex = 2
        Me.Label_DoNotCopy.Text = "N&ICHT kopieren:"
        Me.ToolTip_FormTempConfig.SetToolTip(Me.Label_DoNotCopy, "Definiert die NICHT zu kopierenden Dateien." & vbCrLf & vbCrLf & "Geben Sie z.B. ""*.jpg"" ein, um KEINE JPG-Dateien zu kopieren." & vbCrLf & "Sie können mehrere Masken angeben," & vbCrLf & "diese müssen durch ein Leerzeichen getrennt werden.")
        '
        'GroupBox_SelectSubDirs
        '
        Me.GroupBox_SelectSubDirs.Controls.Add(Me.PictureBox_Dir)
        Me.GroupBox_SelectSubDirs.Controls.Add(Me.RadioButton_CopyAllSubDirs)
        Me.GroupBox_SelectSubDirs.Controls.Add(Me.RadioButton_CopySubDirsLevel)
        Me.GroupBox_SelectSubDirs.Controls.Add(Me.NumericUpDown_SubDirsLevel)
        Me.GroupBox_SelectSubDirs.Controls.Add(Me.Label_Level)
        Me.GroupBox_SelectSubDirs.Controls.Add(Me.CheckBox_CopyEmptySubDirs)
        Me.GroupBox_SelectSubDirs.Controls.Add(Me.Label_SubDirsNotCopy)
        Me.GroupBox_SelectSubDirs.Controls.Add(Me.TextBox_SubDirsNotCopy)
        Me.GroupBox_SelectSubDirs.Location = New System.Drawing.Point(212, 6)
        Me.GroupBox_SelectSubDirs.Name = "GroupBox_SelectSubDirs"
        Me.GroupBox_SelectSubDirs.Size = New System.Drawing.Size(344, 72)
        Me.GroupBox_SelectSubDirs.TabIndex = 1
        Me.GroupBox_SelectSubDirs.TabStop = False
        Me.GroupBox_SelectSubDirs.Text = "Auswahl der Unterverzeichnisse"
        '
        'PictureBox_Dir
        '
        Me.PictureBox_Dir.Image = CType(resources.GetObject("PictureBox_Dir.Image"), System.Drawing.Image)
        Me.PictureBox_Dir.Location = New System.Drawing.Point(6, 40)
        Me.PictureBox_Dir.Name = "PictureBox_Dir"
        Me.PictureBox_Dir.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Dir.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_Dir.TabIndex = 36
        Me.PictureBox_Dir.TabStop = False
        '
        'ToolTip_FormTempConfig
        '
        Me.ToolTip_FormTempConfig.AutomaticDelay = 3000
        Me.ToolTip_FormTempConfig.IsBalloon = True
        '
        'Button_Open
        '
        Me.Button_Open.Location = New System.Drawing.Point(482, 12)
        Me.Button_Open.Name = "Button_Open"
        Me.Button_Open.Size = New System.Drawing.Size(100, 23)
        Me.Button_Open.TabIndex = 5
        Me.Button_Open.Text = "Öffnen..."
        Me.Button_Open.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Location = New System.Drawing.Point(482, 47)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(100, 59)
        Me.Button_Save.TabIndex = 6
        Me.Button_Save.Text = "Speichern"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_New
        '
        Me.Button_New.Location = New System.Drawing.Point(376, 12)
        Me.Button_New.Name = "Button_New"
        Me.Button_New.Size = New System.Drawing.Size(100, 23)
        Me.Button_New.TabIndex = 2
        Me.Button_New.Text = "Neue Vorlage"
        Me.Button_New.UseVisualStyleBackColor = True
        '
        'Button_Delete
        '
        Me.Button_Delete.Location = New System.Drawing.Point(376, 83)
        Me.Button_Delete.Name = "Button_Delete"
        Me.Button_Delete.Size = New System.Drawing.Size(100, 23)
        Me.Button_Delete.TabIndex = 4
        Me.Button_Delete.Text = "Löschen"
        Me.Button_Delete.UseVisualStyleBackColor = True
        '
        'ListView_Templates
        '
        Me.ListView_Templates.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView_Templates.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_Template, Me.ColumnHeader_TemplateFile})
        Me.ListView_Templates.FullRowSelect = True
        Me.ListView_Templates.GridLines = True
        Me.ListView_Templates.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView_Templates.HideSelection = False
        Me.ListView_Templates.Location = New System.Drawing.Point(12, 12)
        Me.ListView_Templates.MultiSelect = False
        Me.ListView_Templates.Name = "ListView_Templates"
        Me.ListView_Templates.ShowGroups = False
        Me.ListView_Templates.ShowItemToolTips = True
        Me.ListView_Templates.Size = New System.Drawing.Size(358, 94)
        Me.ListView_Templates.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView_Templates.TabIndex = 1
        Me.ListView_Templates.UseCompatibleStateImageBehavior = False
        Me.ListView_Templates.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader_Template
        '
        Me.ColumnHeader_Template.Text = "Name der Vorlage"
        Me.ColumnHeader_Template.Width = 100
        '
        'ColumnHeader_TemplateFile
        '
        Me.ColumnHeader_TemplateFile.Text = "Optionen"
        Me.ColumnHeader_TemplateFile.Width = 254
        '
        'Button_Rename
        '
        Me.Button_Rename.Location = New System.Drawing.Point(376, 47)
        Me.Button_Rename.Name = "Button_Rename"
        Me.Button_Rename.Size = New System.Drawing.Size(100, 23)
        Me.Button_Rename.TabIndex = 3
        Me.Button_Rename.Text = "Umbenennen"
        Me.Button_Rename.UseVisualStyleBackColor = True
        '
        'Form_TemplateConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 394)
        Me.Controls.Add(Me.ListView_Templates)
        Me.Controls.Add(Me.Button_New)
        Me.Controls.Add(Me.Button_Rename)
        Me.Controls.Add(Me.Button_Delete)
        Me.Controls.Add(Me.Button_Open)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.TabControl_Options)
        Me.Controls.Add(Me.Button_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_TemplateConfig"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RoboGUI - Jobvorlagen verwalten"
        CType(Me.PictureBox_File1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_SetAttribs.ResumeLayout(False)
        Me.GroupBox_SetAttribs.PerformLayout()
        Me.GroupBox_Output.ResumeLayout(False)
        Me.GroupBox_Output.PerformLayout()
        Me.GroupBox_OutputFileProps.ResumeLayout(False)
        Me.GroupBox_OutputFileProps.PerformLayout()
        Me.TabPage_Logging.ResumeLayout(False)
        Me.GroupBox_LOGFile.ResumeLayout(False)
        Me.GroupBox_LOGFile.PerformLayout()
        Me.GroupBox_DestFiles.ResumeLayout(False)
        Me.GroupBox_DestFiles.PerformLayout()
        Me.GroupBox_FileAttribs.ResumeLayout(False)
        Me.GroupBox_FileAttribs.PerformLayout()
        CType(Me.NumericUpDown_MaxSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_MinSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_CopyOptions.ResumeLayout(False)
        Me.GroupBox_PropertiesToCopy.ResumeLayout(False)
        Me.GroupBox_PropertiesToCopy.PerformLayout()
        CType(Me.PictureBox_Dirs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_WaitTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Tries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider_FormTempConfig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_SubDirsLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl_Options.ResumeLayout(False)
        Me.TabPage_Basics.ResumeLayout(False)
        Me.GroupBox_Basics.ResumeLayout(False)
        Me.GroupBox_Basics.PerformLayout()
        CType(Me.NumericUpDown_ReCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Errors.ResumeLayout(False)
        Me.GroupBox_Errors.PerformLayout()
        CType(Me.NumericUpDown_BandWith, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Selection.ResumeLayout(False)
        Me.GroupBox_SelectFilename.ResumeLayout(False)
        Me.GroupBox_SelectFilename.PerformLayout()
        CType(Me.PictureBox_File, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_SelectSubDirs.ResumeLayout(False)
        Me.GroupBox_SelectSubDirs.PerformLayout()
        CType(Me.PictureBox_Dir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
