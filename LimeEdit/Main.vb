' Part of the main window form: the constructor builds the designer controls, the Dispose override
' releases the designer's component container before the base form is torn down, and WithEvents
' fields hold a web browser control and the menu items the form's event handlers bind to.
Imports System.Runtime.InteropServices
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    '----------------------------Variables----------------------------'
    Private Website As String = "http://www.htmleditor.example/"

    ''' <summary>
    ''' Calling InitializeComponent here sets up the designer controls before the form is shown.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), not from a
            ' finalizer, and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these controls' events.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilePathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentTitleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReplaceWithNewLineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshColorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
