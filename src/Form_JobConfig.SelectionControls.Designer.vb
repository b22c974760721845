Partial Class Form_JobConfig
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton_CopyAllSubDirs As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox_CopyEmptySubDirs As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_SelectFilename As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_DoNotCopy As System.Windows.Forms.TextBox
    Friend WithEvents Label_DoNotCopy As System.Windows.Forms.Label
    Friend WithEvents TextBox_FileMask As System.Windows.Forms.TextBox
    Friend WithEvents Label_FileMask As System.Windows.Forms.Label
    Friend WithEvents GroupBox_FileAttribs As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_MinSize As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_MaxSize As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_MinSize As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_MaxSize As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Compressed As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_System As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Encrypted As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Hidden As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Archiv As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_SubDirsNotCopy As System.Windows.Forms.TextBox
    Friend WithEvents Label_SubDirsNotCopy As System.Windows.Forms.Label
    Friend WithEvents TabPage_CopyOptions As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox_YoungerThan As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker_YoungerThan As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_OlderThan As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox_OlderThan As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_RAW4Encrypted As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_JunctionPoints As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_DestFiles As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_DOSFileNames As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ReadOnly As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_SetAttribs As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_SetReadOnly As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_SetCompressed As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_SetSystem As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_SetEncrypted As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_SetHidden As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_SetArchiv As System.Windows.Forms.CheckBox
    Friend WithEvents Button_HowToLOG As System.Windows.Forms.Button
    Friend WithEvents Button_WhichContent As System.Windows.Forms.Button
    Friend WithEvents Button_WhattoCopy As System.Windows.Forms.Button
    Friend WithEvents PictureBox_Dir As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_File As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox_Output As System.Windows.Forms.GroupBox

End Class
