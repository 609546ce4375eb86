' Shows readings for up to six cylinders as progress bars, colour bands and reference-level text
' boxes. Each Poll call runs UpdateForm, which decodes six big-endian 16-bit values from each of
' three diagnostic uploads. The first Poll also runs Setupform to show only the controls for the
' configured cylinder count. blnActive marks an update in progress so FormClosing can cancel a
' close that arrives during it, and Tag "1" stops later polls. SizeChanged rescales the layout
' from a 725 by 349 base.
Option Strict Off
Option Explicit On

Public Class frmOBKnock
    Dim blnActive As Boolean
    Dim blnFirstTime As Boolean
    Dim ARProgBar() As ProgressBar
    Dim txtRefLvl() As TextBox
    Dim lblCylnum() As Label
    Private fntScaled As System.Drawing.Font

    Public Sub Setupform()
        Dim x As Integer
        ' Shows the first varNumCyl sets of controls; Val gives 0 for non-numeric text, so nothing
        ' is shown.
        For x = 0 To Val(ffrmConnect.oFam.varNumCyl) - 1
            ARProgBar(x).Visible = True
            lblCylnum(x).Visible = True
            ' Reference-level boxes are only made visible when License.blnAuthLevel(4) is set.
            If License.blnAuthLevel(4) Then txtRefLvl(x).Visible() = True
        Next x
        ' Starts from the value x keeps after the first loop ends, so with 4 cylinders x is 4 and
        ' only indices 4 and 5 are hidden.
        For x = x To 5
            ARProgBar(x).Visible = False
            lblCylnum(x).Visible = False
            txtRefLvl(x).Visible = False
        Next x
    End Sub

    Public Sub Poll()
        ' Skips the update while the form is closing (Tag "1") or minimized.
        If Not Tag = "1" And WindowState <> FormWindowState.Minimized Then
            blnActive = True
            If blnFirstTime Then
                Setupform()
                blnFirstTime = False
            End If
            UpdateForm()
            blnActive = False
        End If
    End Sub

    Private Sub UpdateForm()
        Dim Buffer() As Byte
        Dim x As Long
        Dim temp As Integer

        Buffer = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(249, 12, 0, 0, 2, 0, False)
        ' If an upload returns nothing, the rest of the update is skipped and the controls keep
        ' their previous values.
        If Not IsArrayAllocated(Buffer) Then Exit Sub
        For temp = 0 To 5
            ' High byte times 256 plus low byte, times 4, clamped at 100: bytes 0 and 20 give 80,
            ' bytes 0 and 26 give 104, which is shown as 100.
            x = (CLng(Buffer(temp * 2)) * 256 + Buffer(temp * 2 + 1)) * 4
            If x > 100 Then
                ARProgBar(temp).Value = 100
            Else
                ARProgBar(temp).Value = CInt(x)
            End If
        Next temp
        Buffer = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(250, 12, 0, 0, 2, 0, False)
        If Not IsArrayAllocated(Buffer) Then Exit Sub
        For temp = 0 To 5
            ' Same decode without scaling, banded by value: 1060 is above 1050 but not 1100, so
            ' the bar is OrangeRed on Yellow.
            x = CLng(Buffer(temp * 2)) * 256 + Buffer(temp * 2 + 1)
            If x > 1100 Then
                ARProgBar(temp).ForeColor = Color.Red
                ARProgBar(temp).BackColor = Color.OrangeRed
            ElseIf x > 1050 Then
                ARProgBar(temp).ForeColor = Color.OrangeRed
                ARProgBar(temp).BackColor = Color.Yellow
            ElseIf x > 1000 Then
                ARProgBar(temp).ForeColor = Color.Yellow
                ARProgBar(temp).BackColor = Color.Green
            Else
                ARProgBar(temp).ForeColor = Color.Green
                ARProgBar(temp).BackColor = SystemColors.Window
            End If
        Next temp
        Buffer = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(248, 12, 0, 0, 2, 0, False)
        If Not IsArrayAllocated(Buffer) Then Exit Sub
        For temp = 0 To 5
            ' Writes all six raw values, including those in hidden boxes.
            txtRefLvl(temp).Text() = CStr(CLng(Buffer(temp * 2)) * 256 + Buffer(temp * 2 + 1))
        Next temp
    End Sub



    Public Sub New()
        InitializeComponent()

        Call ModMain.SetFormFonts(Me)

        ' Array index matches the control suffix, which every loop uses as the cylinder index.
        ARProgBar = New ProgressBar() {ARProgBar_0, ARProgBar_1, ARProgBar_2, ARProgBar_3, ARProgBar_4, ARProgBar_5}
        txtRefLvl = New TextBox() {txtRefLvl_0, txtRefLvl_1, txtRefLvl_2, txtRefLvl_3, txtRefLvl_4, txtRefLvl_5}
        lblCylnum = New Label() {lblCylnum_0, lblCylnum_1, lblCylnum_2, lblCylnum_3, lblCylnum_4, lblCylnum_5}

        blnFirstTime = True
    End Sub
    Private Sub frmOBKnock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub
    Private Sub frmOBKnock_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the bounds only on the first close attempt and not while minimized.
        If Me.Tag = 0 And Me.WindowState <> FormWindowState.Minimized Then
            SaveSetting(My.Application.Info.Title, "Settings", "OBKnockLeft", CStr(Me.Left))
            SaveSetting(My.Application.Info.Title, "Settings", "OBKnockTop", CStr(Me.Top))
            SaveSetting(My.Application.Info.Title, "Settings", "OBKnockWidth", CStr(Me.Width))
            SaveSetting(My.Application.Info.Title, "Settings", "OBKnockHeight", CStr(Me.Height))
        End If
        Me.Tag = 1
        ' A close during an update is cancelled once. Tag stays 1, so later polls do nothing and
        ' the next close goes through.
        If blnActive Then
            blnActive = False
            e.Cancel = True
        End If
    End Sub
    Private Sub frmOBKnock_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        Dim newfontsize As Integer
        Dim scaler As Double
        Dim sw As Double
        Dim sh As Double
        Dim fntOld As System.Drawing.Font
        ' Uses the smaller ratio so the layout fits both ways: 1450 by 1047 gives 2 and 3, so
        ' scaler is 2 and the font is 24.
        sw = (Me.Width / 725)
        sh = (Me.Height / 349)
        If sw < sh Then scaler = sw Else scaler = sh
        newfontsize = CInt(12 * scaler)
        If newfontsize < 1 Then newfontsize = 1
        ' fntOld receives the font being replaced. It is disposed only at the end, after every
        ' control has switched to the new one.
        fntScaled = ScaledFont(fntScaled, newfontsize, fntOld)
        Me.Font = fntScaled
        Label1.Font = fntScaled
        Label1.Left = CInt(scaler * 12)
        Label1.Top = CInt(scaler * 258)
        Label1.Width = CInt(scaler * 685)
        Label1.Height = CInt(41 * scaler)
        ' Guards against SizeChanged running before the constructor has filled the control arrays.
        If Not lblCylnum Is Nothing Then
            Dim x As Integer
            ' Even indices go in the right column and odd ones in the left, three rows 74 units
            ' apart. For x = 1, bar 2 sits at top 86 and bar 3 at top 123, both times scaler.
            For x = 0 To 2
                lblCylnum(x * 2).Font = fntScaled
                lblCylnum(x * 2).Left = CInt(620 * scaler)
                lblCylnum(x * 2).Top = CInt((74 * x + 12) * scaler)
                txtRefLvl(x * 2).Font = fntScaled
                txtRefLvl(x * 2).Left = CInt(514 * scaler)
                txtRefLvl(x * 2).Top = CInt((74 * x + 41) * scaler)
                txtRefLvl(x * 2).Width = CInt(100 * scaler)
                ARProgBar(x * 2).Left = CInt(514 * scaler)
                ARProgBar(x * 2).Top = CInt((74 * x + 12) * scaler)
                ARProgBar(x * 2).Width = CInt(100 * scaler)
                ARProgBar(x * 2).Height = CInt(23 * scaler)

                lblCylnum(x * 2 + 1).Font = fntScaled
                lblCylnum(x * 2 + 1).Left = CInt(28 * scaler)
                lblCylnum(x * 2 + 1).Top = CInt((74 * x + 49) * scaler)

                txtRefLvl(x * 2 + 1).Font = fntScaled
                txtRefLvl(x * 2 + 1).Left = CInt(91 * scaler)
                txtRefLvl(x * 2 + 1).Top = CInt((74 * x + 77) * scaler)
                txtRefLvl(x * 2 + 1).Width = CInt(100 * scaler)
                ARProgBar(x * 2 + 1).Left = CInt(91 * scaler)
                ARProgBar(x * 2 + 1).Top = CInt((74 * x + 49) * scaler)
                ARProgBar(x * 2 + 1).Width = CInt(100 * scaler)
                ARProgBar(x * 2 + 1).Height = CInt(23 * scaler)

            Next x
        End If
        If fntOld IsNot Nothing Then fntOld.Dispose()
    End Sub
End Class
