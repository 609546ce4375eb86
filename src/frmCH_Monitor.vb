' Declares the designer half of a Windows Forms window: the labels and PowerPacks oval shapes it
' shows, the container that holds designer components, and private arrays and flags for the rest
' of the class. Dispose releases that component container before handing off to the base form.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCH_Monitor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form release its window handle and child controls even
        ' if disposing the component container throws.
        Try
            ' Components are released only on an explicit Dispose call, not from the finalizer,
            ' and the container can be Nothing when the designer added no components.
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
    ''' WithEvents lets other parts of the class attach handlers to these fields with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents lblPanel_1 As System.Windows.Forms.Label
    Friend WithEvents lblPanel_0 As System.Windows.Forms.Label
    Friend WithEvents lblpDn As System.Windows.Forms.Label
    Friend WithEvents lblpUp As System.Windows.Forms.Label
    ''' <summary>
    ''' PowerPacks shapes are not Windows Forms controls, so they are drawn and hit-tested through a
    ''' ShapeContainer rather than sitting in the form's Controls collection directly.
    ''' </summary>
    Friend WithEvents ShapeContainer8 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shp_Panel_7 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_6 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_5 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_10 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_9 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_8 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_0 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblPanel_7 As System.Windows.Forms.Label
    Friend WithEvents lblPanel_6 As System.Windows.Forms.Label
    Friend WithEvents shp_Panel_15 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_14 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_13 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_12 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shp_Panel_11 As Microsoft.VisualBasic.PowerPacks.OvalShape

   ''' <summary>
   ''' Both flags start False until something sets them.
   ''' </summary>
   Private blnActive As Boolean
   Private FirstTime As Boolean
   ''' <summary>
   ''' A Byte holds only 0 to 255.
   ''' </summary>
   Private bytInstances As Byte

   ' arrays for controls
   Private shpKey() As Microsoft.VisualBasic.PowerPacks.OvalShape
   ''' <summary>
   ''' These arrays are declared without bounds, so each stays Nothing until an array is assigned to
   ''' it; indexing one before then throws a NullReferenceException.
   ''' </summary>
   Private lblKey() As Label
   Private shpButton() As Microsoft.VisualBasic.PowerPacks.OvalShape
   Private shpCHShift() As Microsoft.VisualBasic.PowerPacks.OvalShape
   Private lblCHButtons() As Label
   Private lblCSMPanel() As Label
   Private shpCSMPanel() As Microsoft.VisualBasic.PowerPacks.OvalShape
   Private lblSide() As Label
   Private shpMT() As Microsoft.VisualBasic.PowerPacks.OvalShape
   Private lblPower() As Label
   Private lblGpos() As Label
   Private shpPower() As Microsoft.VisualBasic.PowerPacks.OvalShape
   Private shpGpos() As Microsoft.VisualBasic.PowerPacks.OvalShape
   Private lblPanel() As Label
   Private shp_Panel() As Microsoft.VisualBasic.PowerPacks.OvalShape

End Class
