' Restores the main window from saved settings on load: its window state unless it was minimized,
' its location only inside the screen's working area, and its size only if positive. It also shows
' the full version in the tray tooltip, points both save dialogs at a ProductName folder under My
' Documents, loads the .RCT job templates found there, and ensures a template named "Standard"
' exists.
Imports System.Deployment.Application
Imports System.Diagnostics.Process
Imports System.IO.Path
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.SendKeys
Imports System.Windows.Forms.Application
Imports RoboGUI.Module_ROBOCOPY
Imports RoboGUI.Module_RoboGUI

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ' Objekt zur Erkennung von Updates

    ' Ladevorgang hat lange gedauert, also Sanduhr...
    Private Sub Form_Main_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Cursor = Cursors.AppStarting
        Text = Application.ProductName & " - Hauptfenster"

        ' Ein paar Tooltips anzeigen
        NotifyIcon_RoboGUI.Text = My.Application.Info.ProductName & " Version " & _
          My.Application.Info.Version.Major.ToString & "." & _
          My.Application.Info.Version.Minor.ToString & "." & _
          My.Application.Info.Version.Build.ToString & "." & _
          My.Application.Info.Version.Revision.ToString

        ' Default-Directory für Datei-Dialoge festlegen
        Form_JobConfig.SaveFileDialog_FormJobConfig.InitialDirectory = _
        My.Computer.FileSystem.SpecialDirectories.MyDocuments & DirectorySeparatorChar & Application.ProductName
        Form_TemplateConfig.SaveFileDialog_FormTempConfig.InitialDirectory = _
        My.Computer.FileSystem.SpecialDirectories.MyDocuments & DirectorySeparatorChar & Application.ProductName

        ' Einstellungen von früheren Sitzungen laden
        StatusStrip_Message.Text = "Einstellungen laden..."
        ' VB evaluates this as (WinSta = Minimized) = False, so the saved state is applied only
        ' when it is not Minimized.
        If My.Settings.WinSta = FormWindowState.Minimized = False Then
            WindowState = My.Settings.WinSta
        End If
        ' Both coordinates must be strictly positive, so a saved position of (0, 100) is ignored
        ' and the default location stays.
        If My.Settings.WinLoc.X < My.Computer.Screen.WorkingArea.Width _
            And My.Settings.WinLoc.Y < My.Computer.Screen.WorkingArea.Height _
            And My.Settings.WinLoc.X > 0 And My.Settings.WinLoc.Y > 0 Then
            Location = My.Settings.WinLoc
        End If
        If My.Settings.WinSize.Height > 0 And My.Settings.WinSize.Width > 0 Then
            Size = My.Settings.WinSize
        End If

        ' Spaltenbreite an Größe der LVs anpassen
        ColumnHeader_SourceDir.Width = (Width - 240) \ 2
        ColumnHeader_DestDir.Width = (Width - 240) \ 2

        ' Jobvorlagen laden
        StatusStrip_Message.Text = "Laden der Jobvorlagen..."
        ' At the first start the folder does not exist yet; Form_Main_Shown creates it.
        If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & DirectorySeparatorChar & Application.ProductName) Then
            For Each TempFile As String In _
            My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.SpecialDirectories.MyDocuments _
                                            & DirectorySeparatorChar & Application.ProductName)
                ' EndsWith without a comparison option is case-sensitive, so a file ending in
                ' ".rct" is not loaded.
                If TempFile.EndsWith(".RCT") Then JobTemplates.OpenTemplate(TempFile)
            Next
        End If
        If JobTemplates.GetTemplate("Standard") Is Nothing Then
            StatusStrip_Message.Text = "Erzeugen der Jobvorlage """ & "Standard" & """..."
            JobTemplates.CreateTemplate("Standard")
            ' FindString returns the first item whose text starts with "Standard", ignoring case,
            ' or -1 if there is none.
            ComboBox_JobTemplate.SelectedIndex = ComboBox_JobTemplate.FindString("Standard")
        End If
    End Sub

End Class
