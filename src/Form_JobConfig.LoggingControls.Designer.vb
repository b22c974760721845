Partial Class Form_JobConfig
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox_FileNames As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_PathNames As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_TimestampSourceFiles As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ExtraFiles As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_OutputFileProps As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_SizesInBytes As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Sizes As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_OmittedFiles As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_FileClasses As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Dirs As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ETA As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Progress As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_JobSummary As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Jobheader As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_LOGFile As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel_LOGFile As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckBox_OutputToLOGFile As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_Charset As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_OutputConsole As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_AppendLOGFile As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Charset As System.Windows.Forms.Label
    Friend WithEvents ComboBox_ReCopy As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown_ReCopy As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_ReCopy As System.Windows.Forms.Label
    Friend WithEvents GroupBox_PropertiesToCopy As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox_File1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Files As System.Windows.Forms.Label
    Friend WithEvents CheckBox_CopyContent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_CopyAttribs As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_CopyFileTimestamp As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_CopyACL As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_CopyAccounting As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_CopyOwner As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox_Dirs As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox_CopyDirTimeStamp As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Dirs As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_MaxSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_MinSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox_CancelJob As System.Windows.Forms.CheckBox
    Friend WithEvents Label_JobStatus As System.Windows.Forms.Label
    Friend WithEvents ToolTip_FormJobConfig As System.Windows.Forms.ToolTip
    Friend WithEvents NumericUpDown_BandWith As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button_Analyze As System.Windows.Forms.Button
    Private WithEvents NumericUpDown_SubDirsLevel As System.Windows.Forms.NumericUpDown
End Class
