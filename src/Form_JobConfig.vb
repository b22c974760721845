<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_JobConfig
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label_Execute As System.Windows.Forms.Label
    Friend WithEvents Button_CMDSimulate As System.Windows.Forms.Button
    ''' <summary>
    ''' FileName is only meaningful when ShowDialog returns DialogResult.OK. On cancel it keeps
    ''' whatever it held before.
    ''' </summary>
    Friend WithEvents SaveFileDialog_FormJobConfig As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Declared without an initializer, so its string members hold Nothing until other code assigns
    ''' it; anything that reads them before then has to allow for Nothing.
    ''' </summary>
    Friend TempRCO As ROBOCOPY_Options

    'set when loading a subset of settings, so the changed event of the controls returns immediately
    Private SetValuesIsActive As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first. Every WithEvents field in this class is Nothing until it
    ''' is assigned there, and the Handles clauses only attach at that assignment.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container can be Nothing here. It is disposed only when disposing is True,
            ' because on the finalizer path the objects it refers to may already have been
            ' finalized.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base Form still releases its window handle and child controls
            ' even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
