<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Main
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents StatusStrip_FormMain As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip_FormMain As System.Windows.Forms.MenuStrip
    Friend WithEvents Menu_Datei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Extras As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_FormMain As System.Windows.Forms.ToolStrip
    Friend WithEvents Button_ActivateJob As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip_Message As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStripNetwork As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextMenu_Jobs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenu_ActivateJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu_DeactivateJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenu_StartJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu_CancelJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu_DeleteJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenu_ScheduleJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Bearbeiten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBearbeiten_ActivateJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBearbeiten_DeactivateJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuBearbeiten_CancelJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBearbeiten_DeleteJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDatei_NewJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuDatei_OpenJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDatei_SaveJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDatei_SaveJobAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuDatei_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_DeactivateJob As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button_StartJob As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button_CancelJob As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button_DeleteJob As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button_ScheduleJob As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuBearbeiten_EditJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button_NewJob As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button_EditJob As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuCopy_StartJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCopy_SimulateCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuExtras_Options As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_SimulateCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuExtras_ScheduleJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHelp_Web As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuHelp_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_Options As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuExtras_FindROBOCOPY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_SaveJob As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuCopy_StartAllJobs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button_RunAllJobs As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button_OpenJob As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenu_EditJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListView_JobQueue As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_State As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_SourceDir As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_DestDir As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel_QuickJob As System.Windows.Forms.Panel
    Friend WithEvents ComboBox_DestDir As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Dest As System.Windows.Forms.Label
    Friend WithEvents ComboBox_SourceDir As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Source As System.Windows.Forms.Label
    Friend WithEvents Label_Template As System.Windows.Forms.Label
    Friend WithEvents ComboBox_JobTemplate As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStrip_QuickSource As System.Windows.Forms.ToolStrip
    Friend WithEvents QS_Button_SourceBrowse As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip_QuickDest As System.Windows.Forms.ToolStrip
    Friend WithEvents QD_Button_DestBrowse As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip_QuickCopy As System.Windows.Forms.ToolStrip
    Friend WithEvents QC_Button_Create As System.Windows.Forms.ToolStripButton
    Friend WithEvents QC_Button_CreateStart As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuExtras_ManageTemplates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog_FormMain As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents StatusStrip_JobCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList_JobStatus As System.Windows.Forms.ImageList
    Friend WithEvents MenuCopyStartAllJobs_gleichzeitig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCopyStartAllJobs_nacheinander As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip_Jobs As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuBearbeiten_CopyJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBearbeiten_PasteJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button_CopyJob As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button_PasteJob As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenu_CopyJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu_PasteJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusStrip_ROBOCOPY As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ErrorProvider_FormMain As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenu_OpenLOGFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuBearbeiten_OpenLOGFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_OpenLOGFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuHelp_Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon_RoboGUI As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenu_Icon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents IconMenu_OpenRoboGUI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IconMenu_EndRoboGUI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog_FormMain As System.Windows.Forms.OpenFileDialog

    Private WithEvents ADUpdateAsync As System.Deployment.Application.ApplicationDeployment
    Dim SizeOfUpdate As Long = 0
End Class
