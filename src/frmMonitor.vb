' Designer part of a form that holds arrays of text boxes, labels and tooltips, a parameters
' object whose events it can handle, and disposal of designer components.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMonitor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private tooltipIndex As Integer
    Private varMinMax(,) As Object
    Private blnActive As Boolean

    Private IDENT As cIdentity
    ''' <summary>
    ''' WithEvents lets methods of this class handle the events of PARAMS through Handles clauses.
    ''' </summary>
    Private WithEvents PARAMS As cParameters
    Private colMon As Collection
    Private txtMon() As TextBox
    Private lblMon() As Label
    Private txtCombMode() As TextBox
    Private lblCombMode() As Label
    Private tooltip() As ToolTip

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form is still disposed even if releasing the
        ' components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
