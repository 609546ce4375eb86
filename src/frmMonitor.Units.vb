' Part of the monitor form that places the monitor text boxes at a scaled size, saves the chosen
' unit option as a setting, and stops the engine only on a second click of the kill button, using
' the button's Tag to track whether it has been armed.
Option Explicit On

Imports PritaNia.Resources
Imports System
Imports Microsoft.VisualBasic.CallType
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Xml.Serialization
Imports System.Net.Mail
Imports System.Object
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Net.Mime.MediaTypeNames
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.Windows.Forms

Partial Public Class frmMonitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Top and Left are the given coordinates times ratio, and width is a base of 60 (65 for index
    ''' 54 and above) times ratio; for example, ratio 1.5 with xval 100 gives Left 150 and width 90.
    ''' </summary>
    Sub scaleTextBox(ByVal index As Integer, ByVal xval As Integer, ByVal yval As Integer, ByVal ratio As Double)
        txtMon(index).Top = ratio * yval
        txtMon(index).Left = ratio * xval
        txtMon(index).Width = ratio * 60
        If index >= 54 Then
            txtMon(index).Width = ratio * 65
        End If
    End Sub

#Region "Unit selector options"


    Private Sub unitOpt0_CheckedChanged(sender As Object, e As EventArgs) Handles unitOpt0.CheckedChanged
        Dim Appname As String = My.Application.Info.Title
        ' Stored under the application title, section Settings, key Unit, as 0 for this option and
        ' 1 for unitOpt1.
        SaveSetting(Appname, "Settings", "Unit", 0)
    End Sub

    Private Sub unitOpt1_CheckedChanged(sender As Object, e As EventArgs) Handles unitOpt1.CheckedChanged
        Dim Appname As String = My.Application.Info.Title
        SaveSetting(Appname, "Settings", "Unit", 1)
    End Sub
#End Region

#Region "monitoring window"

    '-----------------------------------------------------------
    Private Sub KillBTN_Click(sender As System.Object, e As System.EventArgs) Handles KillBTN.Click

        ' A Tag of 0 means not yet armed, so the first click only arms the button and a second
        ' click is needed to stop.
        If KillBTN.Tag = 0 Then
            KillBTN.Tag = 1
        Else

            ' The button stays disabled while stopEngine runs, and Tag goes back to 0 so that the
            ' next stop again takes two clicks.
            KillBTN.Enabled = False
            stopEngine()
            KillBTN.Tag = 0
            KillBTN.Enabled = True

        End If

    End Sub

    Private Sub Unitlbl_Click(sender As System.Object, e As System.EventArgs) Handles Unitlbl.Click

    End Sub
#End Region


End Class
