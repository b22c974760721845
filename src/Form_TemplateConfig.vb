' Designer-generated partial Windows Forms form that holds controls for templates (a list view
' with template and template-file columns, open, save, new, rename and delete buttons, and open
' and save file dialogs) and for copy options such as subdirectory depth, size and age limits and
' subdirectories not to copy. The constructor builds the controls, and Dispose releases the
' component container before the base form. State shared by the form's code is the
' ROBOCOPY_Options in TempRCO, the last selected list item, and a Boolean flag that starts False.
Option Explicit On

Imports System.ComponentModel
Imports RoboGUI.Template_Functions


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_TemplateConfig
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even when disposing the component container
        ' throws.
        Try
            ' disposing is False when the call comes from the finalizer, so managed components are
            ' left alone then, and a container that was never created (Nothing) is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means assigning a control to one of these fields attaches any Handles-clause
    ''' handlers, and reassigning the field moves them to the new control.
    ''' </summary>
    Friend WithEvents NumericUpDown_SubDirsLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox_CopyEmptySubDirs As System.Windows.Forms.CheckBox
    Friend WithEvents Label_SubDirsNotCopy As System.Windows.Forms.Label
    Friend WithEvents TextBox_SubDirsNotCopy As System.Windows.Forms.TextBox
    Friend WithEvents TabPage_CopyOptions As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox_PropertiesToCopy As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_CopyOwner As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox_Dirs As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dirs As System.Windows.Forms.Label
    Friend WithEvents ComboBox_MaxSize As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_MinSize As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown_MinSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox_MinSize As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker_YoungerThan As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox_YoungerThan As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_OlderThan As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker_OlderThan As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button_Delete As System.Windows.Forms.Button
    Friend WithEvents Button_New As System.Windows.Forms.Button
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Button_Open As System.Windows.Forms.Button
    Friend WithEvents ListView_Templates As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_Template As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_TemplateFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button_Rename As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog_FormTempConfig As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog_FormTempConfig As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Friend lets other code in the assembly read or replace the options this form works on. Its
    ''' string members are Nothing until something assigns it, so readers must allow for that.
    ''' </summary>
    Friend TempRCO As ROBOCOPY_Options
    ''' <summary>
    ''' Holds Nothing until a list item is recorded here.
    ''' </summary>
    Private LastSelectedItem As ListViewItem
    Private SetValuesIsActive As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above stays Nothing until it
    ''' does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
