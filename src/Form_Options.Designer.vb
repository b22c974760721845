<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Options
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Options))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label_MovOpaVal = New System.Windows.Forms.Label()
        Me.Label_MovOpa = New System.Windows.Forms.Label()
        Me.TrackBar_MovOpa = New System.Windows.Forms.TrackBar()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ErrorProvider_FormOptions = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox_ROBOCOPY = New System.Windows.Forms.GroupBox()
        Me.CheckBox_LoadAllJobs = New System.Windows.Forms.CheckBox()
        Me.CheckBox_CancelJobsAtEnd = New System.Windows.Forms.CheckBox()
        Me.ComboBox_Prio = New System.Windows.Forms.ComboBox()
        Me.Label_Prio = New System.Windows.Forms.Label()
        Me.Label_ROBOCOPYVer = New System.Windows.Forms.Label()
        Me.Label_Version = New System.Windows.Forms.Label()
        Me.LinkLabel_ROBOCOPYPath = New System.Windows.Forms.LinkLabel()
        Me.Label_Dir = New System.Windows.Forms.Label()
        Me.OpenFileDialog_Options = New System.Windows.Forms.OpenFileDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar_MovOpa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider_FormOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_ROBOCOPY.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(256, 293)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 2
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label_MovOpaVal)
        Me.GroupBox1.Controls.Add(Me.Label_MovOpa)
        Me.GroupBox1.Controls.Add(Me.TrackBar_MovOpa)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 66)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(390, 86)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Benutzeroberfläche:"
        '
        'Label_MovOpaVal
        '
        Me.Label_MovOpaVal.AutoSize = True
        Me.Label_MovOpaVal.Location = New System.Drawing.Point(224, 21)
        Me.Label_MovOpaVal.Name = "Label_MovOpaVal"
        Me.Label_MovOpaVal.Size = New System.Drawing.Size(33, 13)
        Me.Label_MovOpaVal.TabIndex = 1
        Me.Label_MovOpaVal.Text = "100%"
        '
        'Label_MovOpa
        '
        Me.Label_MovOpa.AutoSize = True
        Me.Label_MovOpa.Location = New System.Drawing.Point(6, 21)
        Me.Label_MovOpa.Name = "Label_MovOpa"
        Me.Label_MovOpa.Size = New System.Drawing.Size(212, 13)
        Me.Label_MovOpa.TabIndex = 0
        Me.Label_MovOpa.Text = "&Transparenz der Fenster beim Verschieben:"
        '
        'TrackBar_MovOpa
        '
        Me.TrackBar_MovOpa.LargeChange = 10
        Me.TrackBar_MovOpa.Location = New System.Drawing.Point(6, 37)
        Me.TrackBar_MovOpa.Maximum = 100
        Me.TrackBar_MovOpa.Name = "TrackBar_MovOpa"
        Me.TrackBar_MovOpa.Size = New System.Drawing.Size(378, 45)
        Me.TrackBar_MovOpa.TabIndex = 2
        Me.TrackBar_MovOpa.TickFrequency = 10
        Me.TrackBar_MovOpa.Value = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.Enabled = False
        Me.PictureBox1.Image = My.Resources.Resources.CB107217_LoRes
        Me.PictureBox1.Location = New System.Drawing.Point(-2, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(418, 60)
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'ErrorProvider_FormOptions
        '
        Me.ErrorProvider_FormOptions.ContainerControl = Me
        '
        'GroupBox_ROBOCOPY
        '
        Me.GroupBox_ROBOCOPY.Controls.Add(Me.CheckBox_LoadAllJobs)
        Me.GroupBox_ROBOCOPY.Controls.Add(Me.CheckBox_CancelJobsAtEnd)
        Me.GroupBox_ROBOCOPY.Controls.Add(Me.ComboBox_Prio)
        Me.GroupBox_ROBOCOPY.Controls.Add(Me.Label_Prio)
        Me.GroupBox_ROBOCOPY.Controls.Add(Me.Label_ROBOCOPYVer)
        Me.GroupBox_ROBOCOPY.Controls.Add(Me.Label_Version)
        Me.GroupBox_ROBOCOPY.Controls.Add(Me.LinkLabel_ROBOCOPYPath)
        Me.GroupBox_ROBOCOPY.Controls.Add(Me.Label_Dir)
        Me.GroupBox_ROBOCOPY.Location = New System.Drawing.Point(12, 158)
        Me.GroupBox_ROBOCOPY.Name = "GroupBox_ROBOCOPY"
        Me.GroupBox_ROBOCOPY.Size = New System.Drawing.Size(390, 129)
        Me.GroupBox_ROBOCOPY.TabIndex = 1
        Me.GroupBox_ROBOCOPY.TabStop = False
        Me.GroupBox_ROBOCOPY.Text = "ROBOCOPY.EXE"
        '
        'CheckBox_LoadAllJobs
        '
        Me.CheckBox_LoadAllJobs.AutoSize = True
        Me.CheckBox_LoadAllJobs.Location = New System.Drawing.Point(6, 69)
        Me.CheckBox_LoadAllJobs.Name = "CheckBox_LoadAllJobs"
        Me.CheckBox_LoadAllJobs.Size = New System.Drawing.Size(270, 17)
        Me.CheckBox_LoadAllJobs.TabIndex = 10
        Me.CheckBox_LoadAllJobs.Text = "Öffnen a&ller gespeicherten Jobs beim Programmstart"
        Me.CheckBox_LoadAllJobs.UseVisualStyleBackColor = True
        '
        'CheckBox_CancelJobsAtEnd
        '
        Me.CheckBox_CancelJobsAtEnd.AutoSize = True
        Me.CheckBox_CancelJobsAtEnd.Location = New System.Drawing.Point(6, 106)
        Me.CheckBox_CancelJobsAtEnd.Name = "CheckBox_CancelJobsAtEnd"
        Me.CheckBox_CancelJobsAtEnd.Size = New System.Drawing.Size(329, 17)
        Me.CheckBox_CancelJobsAtEnd.TabIndex = 9
        Me.CheckBox_CancelJobsAtEnd.Text = "&Abbrechen aller laufenden ROBOCOPY-Jobs bei Programmende"
        Me.CheckBox_CancelJobsAtEnd.UseVisualStyleBackColor = True
        '
        'ComboBox_Prio
        '
        Me.ComboBox_Prio.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox_Prio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Prio.FormattingEnabled = True
        Me.ComboBox_Prio.Items.AddRange(New Object() {"Echtzeit", "Höher als normal", "Hoch", "Normal", "Niedriger als normal", "niedrig"})
        Me.ComboBox_Prio.Location = New System.Drawing.Point(263, 32)
        Me.ComboBox_Prio.Name = "ComboBox_Prio"
        Me.ComboBox_Prio.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_Prio.TabIndex = 5
        '
        'Label_Prio
        '
        Me.Label_Prio.AutoSize = True
        Me.Label_Prio.Location = New System.Drawing.Point(176, 35)
        Me.Label_Prio.Name = "Label_Prio"
        Me.Label_Prio.Size = New System.Drawing.Size(81, 13)
        Me.Label_Prio.TabIndex = 4
        Me.Label_Prio.Text = "&Prozesspriorität:"
        '
        'Label_ROBOCOPYVer
        '
        Me.Label_ROBOCOPYVer.AutoSize = True
        Me.Label_ROBOCOPYVer.Location = New System.Drawing.Point(81, 34)
        Me.Label_ROBOCOPYVer.Name = "Label_ROBOCOPYVer"
        Me.Label_ROBOCOPYVer.Size = New System.Drawing.Size(76, 13)
        Me.Label_ROBOCOPYVer.TabIndex = 3
        Me.Label_ROBOCOPYVer.Text = "[nicht definiert]"
        '
        'Label_Version
        '
        Me.Label_Version.AutoSize = True
        Me.Label_Version.Location = New System.Drawing.Point(6, 34)
        Me.Label_Version.Name = "Label_Version"
        Me.Label_Version.Size = New System.Drawing.Size(69, 13)
        Me.Label_Version.TabIndex = 2
        Me.Label_Version.Text = "Dateiversion:"
        '
        'LinkLabel_ROBOCOPYPath
        '
        Me.LinkLabel_ROBOCOPYPath.AutoEllipsis = True
        Me.LinkLabel_ROBOCOPYPath.Location = New System.Drawing.Point(81, 16)
        Me.LinkLabel_ROBOCOPYPath.Name = "LinkLabel_ROBOCOPYPath"
        Me.LinkLabel_ROBOCOPYPath.Size = New System.Drawing.Size(303, 13)
        Me.LinkLabel_ROBOCOPYPath.TabIndex = 1
        Me.LinkLabel_ROBOCOPYPath.TabStop = True
        Me.LinkLabel_ROBOCOPYPath.Text = "[nicht definiert]"
        '
        'Label_Dir
        '
        Me.Label_Dir.AutoSize = True
        Me.Label_Dir.Location = New System.Drawing.Point(43, 16)
        Me.Label_Dir.Name = "Label_Dir"
        Me.Label_Dir.Size = New System.Drawing.Size(32, 13)
        Me.Label_Dir.TabIndex = 0
        Me.Label_Dir.Text = "P&fad:"
        '
        'OpenFileDialog_Options
        '
        Me.OpenFileDialog_Options.DefaultExt = "*.EXE"
        Me.OpenFileDialog_Options.FileName = "ROBOCOPY.EXE"
        Me.OpenFileDialog_Options.Filter = "Robocopy|ROBOCOPY.EXE"
        Me.OpenFileDialog_Options.Title = "ROBOCOPY.EXE suchen..."
        '
        'Form_Options
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(414, 334)
        Me.Controls.Add(Me.GroupBox_ROBOCOPY)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RoboGUI - Optionen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar_MovOpa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider_FormOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_ROBOCOPY.ResumeLayout(False)
        Me.GroupBox_ROBOCOPY.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_MovOpa As System.Windows.Forms.Label
    Friend WithEvents TrackBar_MovOpa As System.Windows.Forms.TrackBar
    Friend WithEvents Label_MovOpaVal As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider_FormOptions As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox_ROBOCOPY As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Dir As System.Windows.Forms.Label
    Friend WithEvents Label_Version As System.Windows.Forms.Label
    Friend WithEvents LinkLabel_ROBOCOPYPath As System.Windows.Forms.LinkLabel
    Friend WithEvents Label_ROBOCOPYVer As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog_Options As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ComboBox_Prio As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Prio As System.Windows.Forms.Label
    Friend WithEvents CheckBox_CancelJobsAtEnd As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LoadAllJobs As System.Windows.Forms.CheckBox

End Class
