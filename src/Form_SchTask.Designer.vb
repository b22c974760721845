<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SchTask
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SchTask))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.ErrorProvider_FormSchTask = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip_FormSchTask = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label_JobName = New System.Windows.Forms.Label
        Me.TextBox_SchedJobName = New System.Windows.Forms.TextBox
        Me.Label_DateTime = New System.Windows.Forms.Label
        Me.ComboBox_SchedFreq = New System.Windows.Forms.ComboBox
        Me.Label_Job = New System.Windows.Forms.Label
        Me.TextBox_SchedUser = New System.Windows.Forms.TextBox
        Me.Label_JobUser = New System.Windows.Forms.Label
        Me.Label_Password = New System.Windows.Forms.Label
        Me.TextBox_SchedPassword = New System.Windows.Forms.TextBox
        Me.RadioButton_German = New System.Windows.Forms.RadioButton
        Me.RadioButton_English = New System.Windows.Forms.RadioButton
        Me.Label_Language = New System.Windows.Forms.Label
        Me.TextBox_CommandString = New System.Windows.Forms.TextBox
        Me.GroupBox_CMD = New System.Windows.Forms.GroupBox
        Me.TextBox_Time = New System.Windows.Forms.TextBox
        Me.Label_ausfuehren = New System.Windows.Forms.Label
        Me.PictureBox_SchTask = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ErrorProvider_FormSchTask, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_CMD.SuspendLayout()
        CType(Me.PictureBox_SchTask, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(114, 391)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 15
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'ErrorProvider_FormSchTask
        '
        Me.ErrorProvider_FormSchTask.ContainerControl = Me
        '
        'ToolTip_FormSchTask
        '
        Me.ToolTip_FormSchTask.AutoPopDelay = 10000
        Me.ToolTip_FormSchTask.InitialDelay = 1000
        Me.ToolTip_FormSchTask.IsBalloon = True
        Me.ToolTip_FormSchTask.ReshowDelay = 100
        Me.ToolTip_FormSchTask.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip_FormSchTask.ToolTipTitle = "Dialog ""Job planen"""
        '
        'Label_JobName
        '
        Me.Label_JobName.AutoSize = True
        Me.Label_JobName.BackColor = System.Drawing.Color.Transparent
        Me.Label_JobName.Location = New System.Drawing.Point(69, 96)
        Me.Label_JobName.Name = "Label_JobName"
        Me.Label_JobName.Size = New System.Drawing.Size(83, 13)
        Me.Label_JobName.TabIndex = 0
        Me.Label_JobName.Text = "&Name des Jobs:"
        Me.ToolTip_FormSchTask.SetToolTip(Me.Label_JobName, "Definiert den Namen des Jobs, wie er in der " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SYSTEMSTEUERUNG von Windows eingetragen wird.")
        '
        'TextBox_SchedJobName
        '
        Me.TextBox_SchedJobName.Location = New System.Drawing.Point(158, 93)
        Me.TextBox_SchedJobName.Name = "TextBox_SchedJobName"
        Me.TextBox_SchedJobName.Size = New System.Drawing.Size(204, 20)
        Me.TextBox_SchedJobName.TabIndex = 1
        Me.ToolTip_FormSchTask.SetToolTip(Me.TextBox_SchedJobName, "Definiert den Namen des Jobs, wie er in der " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SYSTEMSTEUERUNG von Windows" & _
                " eingetragen wird." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label_DateTime
        '
        Me.Label_DateTime.AutoSize = True
        Me.Label_DateTime.BackColor = System.Drawing.Color.Transparent
        Me.Label_DateTime.Location = New System.Drawing.Point(49, 149)
        Me.Label_DateTime.Name = "Label_DateTime"
        Me.Label_DateTime.Size = New System.Drawing.Size(103, 13)
        Me.Label_DateTime.TabIndex = 5
        Me.Label_DateTime.Text = "&Zeit der Ausführung:"
        Me.ToolTip_FormSchTask.SetToolTip(Me.Label_DateTime, "Definiert, wann der Job ausgeführt werden soll." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ge" & _
                "ben Sie eine Uhrzeit im Format HH:MM ein.")
        '
        'ComboBox_SchedFreq
        '
        Me.ComboBox_SchedFreq.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox_SchedFreq.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox_SchedFreq.FormattingEnabled = True
        Me.ComboBox_SchedFreq.Items.AddRange(New Object() {"einmal", "täglich", "nach Systemstart", "nach dem Anmelden"})
        Me.ComboBox_SchedFreq.Location = New System.Drawing.Point(158, 119)
        Me.ComboBox_SchedFreq.Name = "ComboBox_SchedFreq"
        Me.ComboBox_SchedFreq.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_SchedFreq.TabIndex = 3
        Me.ComboBox_SchedFreq.Text = "einmal"
        Me.ToolTip_FormSchTask.SetToolTip(Me.ComboBox_SchedFreq, resources.GetString("ComboBox_SchedFreq.ToolTip"))
        '
        'Label_Job
        '
        Me.Label_Job.AutoSize = True
        Me.Label_Job.BackColor = System.Drawing.Color.Transparent
        Me.Label_Job.Location = New System.Drawing.Point(128, 122)
        Me.Label_Job.Name = "Label_Job"
        Me.Label_Job.Size = New System.Drawing.Size(24, 13)
        Me.Label_Job.TabIndex = 2
        Me.Label_Job.Text = "&Job"
        Me.ToolTip_FormSchTask.SetToolTip(Me.Label_Job, resources.GetString("Label_Job.ToolTip"))
        '
        'TextBox_SchedUser
        '
        Me.TextBox_SchedUser.Location = New System.Drawing.Point(158, 172)
        Me.TextBox_SchedUser.Name = "TextBox_SchedUser"
        Me.TextBox_SchedUser.Size = New System.Drawing.Size(204, 20)
        Me.TextBox_SchedUser.TabIndex = 8
        Me.ToolTip_FormSchTask.SetToolTip(Me.TextBox_SchedUser, "Definiert der Benutzernamen," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "unter dem der Job laufen soll.")
        '
        'Label_JobUser
        '
        Me.Label_JobUser.AutoSize = True
        Me.Label_JobUser.BackColor = System.Drawing.Color.Transparent
        Me.Label_JobUser.Location = New System.Drawing.Point(59, 175)
        Me.Label_JobUser.Name = "Label_JobUser"
        Me.Label_JobUser.Size = New System.Drawing.Size(93, 13)
        Me.Label_JobUser.TabIndex = 7
        Me.Label_JobUser.Text = "Job ausführen &als:"
        Me.ToolTip_FormSchTask.SetToolTip(Me.Label_JobUser, "Definiert der Benutzernamen," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "unter dem der Job laufen soll.")
        '
        'Label_Password
        '
        Me.Label_Password.AutoSize = True
        Me.Label_Password.BackColor = System.Drawing.Color.Transparent
        Me.Label_Password.Location = New System.Drawing.Point(99, 201)
        Me.Label_Password.Name = "Label_Password"
        Me.Label_Password.Size = New System.Drawing.Size(53, 13)
        Me.Label_Password.TabIndex = 9
        Me.Label_Password.Text = "&Passwort:"
        Me.ToolTip_FormSchTask.SetToolTip(Me.Label_Password, "Definiert das Kennwort des Benutzers," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "unter dem der Job laufen soll." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TextBox_SchedPassword
        '
        Me.TextBox_SchedPassword.Location = New System.Drawing.Point(158, 198)
        Me.TextBox_SchedPassword.Name = "TextBox_SchedPassword"
        Me.TextBox_SchedPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_SchedPassword.Size = New System.Drawing.Size(121, 20)
        Me.TextBox_SchedPassword.TabIndex = 10
        Me.ToolTip_FormSchTask.SetToolTip(Me.TextBox_SchedPassword, "Definiert das Kennwort des Benutzers," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "unter dem der Job laufen soll." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'RadioButton_German
        '
        Me.RadioButton_German.AutoSize = True
        Me.RadioButton_German.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton_German.Location = New System.Drawing.Point(159, 224)
        Me.RadioButton_German.Name = "RadioButton_German"
        Me.RadioButton_German.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton_German.TabIndex = 12
        Me.RadioButton_German.TabStop = True
        Me.RadioButton_German.Text = "&Deutsch"
        Me.ToolTip_FormSchTask.SetToolTip(Me.RadioButton_German, "Gibt die Sprache der eingesetzten Betriebssystems an" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(wird automatisch ermittelt, kann aber" & _
                " geändert werden)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Das ist wichtig, um den Job im r" & _
                "ichtigen (Zeit-) Format" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zu erzeugen.")
        Me.RadioButton_German.UseVisualStyleBackColor = False
        '
        'RadioButton_English
        '
        Me.RadioButton_English.AutoSize = True
        Me.RadioButton_English.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton_English.Location = New System.Drawing.Point(230, 224)
        Me.RadioButton_English.Name = "RadioButton_English"
        Me.RadioButton_English.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton_English.TabIndex = 13
        Me.RadioButton_English.TabStop = True
        Me.RadioButton_English.Text = "&Englisch"
        Me.ToolTip_FormSchTask.SetToolTip(Me.RadioButton_English, "Gibt die Sprache der eingesetzten Betriebssystems an" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(wird automatisch ermittelt, kann aber" & _
                " geändert werden)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Das ist wichtig, um den Job im r" & _
                "ichtigen (Zeit-) Format" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zu erzeugen.")
        Me.RadioButton_English.UseVisualStyleBackColor = False
        '
        'Label_Language
        '
        Me.Label_Language.AutoSize = True
        Me.Label_Language.BackColor = System.Drawing.Color.Transparent
        Me.Label_Language.Location = New System.Drawing.Point(5, 226)
        Me.Label_Language.Name = "Label_Language"
        Me.Label_Language.Size = New System.Drawing.Size(148, 13)
        Me.Label_Language.TabIndex = 11
        Me.Label_Language.Text = "&Sprache des Betriebssystems:"
        Me.ToolTip_FormSchTask.SetToolTip(Me.Label_Language, "Gibt die Sprache der eingesetzten Betriebssystems an" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(wird automatisch ermittelt, kann aber" & _
                " geändert werden)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Das ist wichtig, um den Job im r" & _
                "ichtigen (Zeit-) Format" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zu erzeugen.")
        '
        'TextBox_CommandString
        '
        Me.TextBox_CommandString.BackColor = System.Drawing.Color.Black
        Me.TextBox_CommandString.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CommandString.ForeColor = System.Drawing.Color.Silver
        Me.TextBox_CommandString.Location = New System.Drawing.Point(6, 19)
        Me.TextBox_CommandString.Multiline = True
        Me.TextBox_CommandString.Name = "TextBox_CommandString"
        Me.TextBox_CommandString.ReadOnly = True
        Me.TextBox_CommandString.Size = New System.Drawing.Size(338, 113)
        Me.TextBox_CommandString.TabIndex = 0
        Me.TextBox_CommandString.Text = "ROBOCOPY [Quelle] [Ziel] [Dateimaske] [Optionen] /NP /V"
        Me.ToolTip_FormSchTask.SetToolTip(Me.TextBox_CommandString, "Zeigt den anhand der aktuell gesetzten Optionen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "auszuführenden ROBOCOPY-Befehl an." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dieser Befehl wird spä" & _
                "ter durch den erzeugten Job" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ausgeführt.")
        '
        'GroupBox_CMD
        '
        Me.GroupBox_CMD.Controls.Add(Me.TextBox_CommandString)
        Me.GroupBox_CMD.Location = New System.Drawing.Point(12, 247)
        Me.GroupBox_CMD.Name = "GroupBox_CMD"
        Me.GroupBox_CMD.Size = New System.Drawing.Size(350, 138)
        Me.GroupBox_CMD.TabIndex = 14
        Me.GroupBox_CMD.TabStop = False
        Me.GroupBox_CMD.Text = "auszuführender ROBOCOPY-Befehl:"
        Me.ToolTip_FormSchTask.SetToolTip(Me.GroupBox_CMD, "Zeigt den anhand der aktuell gesetzten Optionen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "auszuführenden ROBOCOPY-Befehl an." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dieser Befehl wird spä" & _
                "ter durch den erzeugten Job" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ausgeführt.")
        '
        'TextBox_Time
        '
        Me.TextBox_Time.Location = New System.Drawing.Point(158, 146)
        Me.TextBox_Time.Name = "TextBox_Time"
        Me.TextBox_Time.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_Time.TabIndex = 6
        Me.ToolTip_FormSchTask.SetToolTip(Me.TextBox_Time, "Definiert, wann der Job ausgeführt werden soll." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ge" & _
                "ben Sie eine Uhrzeit im Format HH:MM ein.")
        '
        'Label_ausfuehren
        '
        Me.Label_ausfuehren.AutoSize = True
        Me.Label_ausfuehren.Location = New System.Drawing.Point(285, 122)
        Me.Label_ausfuehren.Name = "Label_ausfuehren"
        Me.Label_ausfuehren.Size = New System.Drawing.Size(57, 13)
        Me.Label_ausfuehren.TabIndex = 4
        Me.Label_ausfuehren.Text = "ausführen."
        '
        'PictureBox_SchTask
        '
        Me.PictureBox_SchTask.BackgroundImage = CType(resources.GetObject("PictureBox_SchTask.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox_SchTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_SchTask.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox_SchTask.Name = "PictureBox_SchTask"
        Me.PictureBox_SchTask.Size = New System.Drawing.Size(374, 85)
        Me.PictureBox_SchTask.TabIndex = 17
        Me.PictureBox_SchTask.TabStop = False
        '
        'Form_SchTask
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(374, 432)
        Me.Controls.Add(Me.TextBox_Time)
        Me.Controls.Add(Me.GroupBox_CMD)
        Me.Controls.Add(Me.PictureBox_SchTask)
        Me.Controls.Add(Me.Label_Language)
        Me.Controls.Add(Me.RadioButton_English)
        Me.Controls.Add(Me.RadioButton_German)
        Me.Controls.Add(Me.TextBox_SchedPassword)
        Me.Controls.Add(Me.TextBox_SchedUser)
        Me.Controls.Add(Me.Label_ausfuehren)
        Me.Controls.Add(Me.Label_Job)
        Me.Controls.Add(Me.Label_Password)
        Me.Controls.Add(Me.ComboBox_SchedFreq)
        Me.Controls.Add(Me.Label_JobUser)
        Me.Controls.Add(Me.Label_DateTime)
        Me.Controls.Add(Me.TextBox_SchedJobName)
        Me.Controls.Add(Me.Label_JobName)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SchTask"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Job planen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.ErrorProvider_FormSchTask, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_CMD.ResumeLayout(False)
        Me.GroupBox_CMD.PerformLayout()
        CType(Me.PictureBox_SchTask, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider_FormSchTask As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTip_FormSchTask As System.Windows.Forms.ToolTip
    Friend WithEvents TextBox_SchedJobName As System.Windows.Forms.TextBox
    Friend WithEvents Label_JobName As System.Windows.Forms.Label
    Friend WithEvents Label_DateTime As System.Windows.Forms.Label
    Friend WithEvents ComboBox_SchedFreq As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Job As System.Windows.Forms.Label
    Friend WithEvents Label_ausfuehren As System.Windows.Forms.Label
    Friend WithEvents TextBox_SchedUser As System.Windows.Forms.TextBox
    Friend WithEvents Label_JobUser As System.Windows.Forms.Label
    Friend WithEvents TextBox_SchedPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label_Password As System.Windows.Forms.Label
    Friend WithEvents Label_Language As System.Windows.Forms.Label
    Friend WithEvents RadioButton_English As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_German As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox_SchTask As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox_CommandString As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_CMD As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Time As System.Windows.Forms.TextBox

End Class
