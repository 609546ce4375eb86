' Windows form partial class that declares the controls for a third set of fluid-level, capacity,
' alarm and type settings. It also declares private state flags and per-kind control arrays.
' Dispose releases the designer's component container before base disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFluidLevels
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs if releasing the components throws.
        Try
            ' Components are released only on explicit disposal, not during finalization. The
            ' container is Nothing when the form created no designer components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents optHiArm_7 As System.Windows.Forms.RadioButton
    Friend WithEvents optHiArm_6 As System.Windows.Forms.RadioButton
    Friend WithEvents txtHiLvl_3 As System.Windows.Forms.TextBox
    Friend WithEvents fraAlarmLo_3 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents optLoArm_7 As System.Windows.Forms.RadioButton
    Friend WithEvents optLoArm_6 As System.Windows.Forms.RadioButton
    Friend WithEvents txtLoLvl_3 As System.Windows.Forms.TextBox
    Friend WithEvents lblUnits_3 As System.Windows.Forms.Label
    Friend WithEvents txtCapacity_3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCapacity_3 As System.Windows.Forms.Label
    Friend WithEvents optType_7 As System.Windows.Forms.RadioButton
    Friend WithEvents optType_6 As System.Windows.Forms.RadioButton
    Friend WithEvents lblType_3 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes these fields Private. The Booleans start False and TableNum starts
    ''' at 0, with a range of 0 to 255.
    ''' </summary>
    Dim blnActive As Boolean
    Dim FirstTime As Boolean
    Dim TableNum As Byte
    ''' <summary>
    ''' These arrays are declared without bounds, so they stay Nothing until they are assigned or
    ''' ReDim'd. Indexing one before that throws a NullReferenceException.
    ''' </summary>
    Dim cmdDefault() As Button
    Dim Text1() As TextBox
    Dim cmdSaveConfig() As Button
    Dim txtCapacity() As TextBox
    Dim lblCapacity() As Label
    Dim fraAlarmLo() As Panel
    Dim fraAlarmHi() As Panel
    Dim frmCal() As Panel
    Dim lblUnits() As Label
    Dim lbltype() As Label
    Dim lblPct() As Label
    Dim lblActLvl() As Label
    Dim cmdSetLevel() As Button
    Dim txtHiLvl() As TextBox
    Dim txtLoLvl() As TextBox
    Dim optNumPts() As RadioButton
    Dim optLoArm() As RadioButton
    Dim optHiArm() As RadioButton
    Dim optType() As RadioButton
    Dim optCalPts() As RadioButton

End Class
