' Designer half of the main window's partial class: it declares the menu items, toolbar buttons,
' save dialog and print component as WithEvents fields so that Handles clauses elsewhere in the
' class can bind to them. It also releases the designer's component container on disposal, imports
' the Win32 screen-metrics function with two border indices, and holds an array for a window menu
' built at run time.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '*************************************************************************
    '* Private Variables
    '*************************************************************************
    Private cINI As clsINI

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form cleanup run even if disposing the component
        ' container throws.
        Try
            ' A False value means a finalizer call, when other managed objects may already be
            ' gone, so the container is only touched on an explicit Dispose.
            If disposing Then
                ' The container stays Nothing when the designer has created no components that
                ' need it, so the check avoids a null dereference.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' WithEvents on every control field lets a handler declared with Handles attach itself
        ''' automatically whenever the field is assigned.
        ''' </summary>
        Friend WithEvents mnuDisplay14 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuDisplay15 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuDisplay16 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuDisplay17 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuDisplay18 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuDisplay19 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuDisplay20 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuDisplay21 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuDisplay22 As System.Windows.Forms.ToolStripMenuItem
        ''' <summary>
        ''' Toolbar buttons; each one's action comes from its Click handler in the other half of
        ''' this class.
        ''' </summary>
        Friend WithEvents monitor As System.Windows.Forms.ToolStripButton
        Friend WithEvents settings As System.Windows.Forms.ToolStripButton
        Friend WithEvents ftrim As System.Windows.Forms.ToolStripButton
        Friend WithEvents code As System.Windows.Forms.ToolStripButton
        Friend WithEvents info As System.Windows.Forms.ToolStripButton
        Friend WithEvents tests As System.Windows.Forms.ToolStripButton
        Friend WithEvents can As System.Windows.Forms.ToolStripButton
        Friend WithEvents Dess As System.Windows.Forms.ToolStripButton
        Friend WithEvents history As System.Windows.Forms.ToolStripButton
        Friend WithEvents knock As System.Windows.Forms.ToolStripButton
        Friend WithEvents generator As System.Windows.Forms.ToolStripButton
        Friend WithEvents cylstren As System.Windows.Forms.ToolStripButton
        Friend WithEvents memory As System.Windows.Forms.ToolStripButton
        Friend WithEvents idler As System.Windows.Forms.ToolStripButton
        Friend WithEvents options As System.Windows.Forms.ToolStripButton
        Friend WithEvents SSR_SandT As System.Windows.Forms.ToolStripButton
        Friend WithEvents RAV_test As System.Windows.Forms.ToolStripButton
        Friend WithEvents Trim_Assist As System.Windows.Forms.ToolStripButton
        ''' <summary>
        ''' The save dialog is kept as a field so its settings persist from one use to the next.
        ''' </summary>
        Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Fluids As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDisplay23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTips As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' PrintForm comes from the Visual Basic PowerPacks library and prints a form's visible
    ''' contents.
    ''' </summary>
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents IPS As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnudisplay_24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents faults As System.Windows.Forms.ToolStripButton
    Friend WithEvents hard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnScreenShot As System.Windows.Forms.ToolStripButton
    Friend WithEvents profiles As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents rpm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents engtemp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents emmtemp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents profileKnock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowAllProfilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataLogging As System.Windows.Forms.ToolStripButton

#Region "Screen Metrics"
    ''' <summary>
    ''' Declare binds this signature to the user32 GetSystemMetrics export, and nIndex selects which
    ''' system metric comes back in pixels.
    ''' </summary>
    Private Declare Function GetSystemMetrics Lib "user32" (ByVal nIndex As Integer) As Integer
    ''' <summary>
    ''' These are the Win32 indices for border width (5) and border height (6), meant to be passed
    ''' as nIndex.
    ''' </summary>
    Private Const SM_CXBORDER As Integer = 5
    Private Const SM_CYBORDER As Integer = 6
    ''' <summary>
    ''' Declared without a size, the array stays Nothing until code assigns it.
    ''' </summary>
    Public mnuDisplay() As ToolStripItem 'Menu info for dynamic windows menu
#End Region
End Class
