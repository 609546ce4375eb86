''' <summary>
''' Polls a connected device for IPS values and shows them in text boxes whose layout and font scale
''' with the window. The constructor gathers the designer's numbered boxes and labels into index
''' arrays, leaving slot 8 empty. Poll reads the IPS status once, then uploads two data pages and
''' fills the boxes, while SizeChanged rescales fonts and positions. Poll and FormClosing share
''' blnActive and Tag: closing sets Tag to 1 so later polls do nothing, and it cancels one close
''' while a poll is running.
''' </summary>
Public Class frmIPS
    Private cntl As Control 'current control object
    ''' <summary>
    ''' Stays True until the status read succeeds, so a failed read is retried on the next Poll.
    ''' </summary>
    Private FirstTime As Boolean
    Private blnActive As Boolean
    Private lblParam() As Label
    Private txtParam() As TextBox
    Private paramFont As System.Drawing.Font

    Public Sub Poll()
        Dim oTrace As New cTracer : Call oTrace.Enter("frmMCM_Config_Poll")

        ' Tag becomes 1 once FormClosing has run, which stops polling. A minimized form is not
        ' polled.
        If Me.Tag <> "1" And Not Me.WindowState = FormWindowState.Minimized Then
            blnActive = True

            'Read the IPS Status
            If FirstTime Then
                Dim strStatus() As String
                strStatus = ffrmConnect.oIDENT.IPS_Status
                If Not IsArrayAllocated(strStatus) Then
                    TimedMsgBox.MsgBoxEx("Unable to read IPS MODE", 2, MsgBoxStyle.Exclamation, "IPS parameters")
                    ' Exit Sub skips the reset at the end of the method, so blnActive is cleared
                    ' here. FirstTime stays True.
                    blnActive = False
                    Exit Sub
                End If
                FirstTime = False
            End If

            ' Pending window messages, such as a close request, are handled here before the
            ' uploads.
            System.Windows.Forms.Application.DoEvents()

            'Page 0
            Dim tmpData() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&HA7, &H1A, 0, 0, 2, 0, False)
            If IsArrayAllocated(tmpData) Then
                ' Each value joins two bytes with Byte2 and then integer-divides the result. For
                ' example, raw 1234 \ 10 gives 123, and for box 3, raw 160 \ 16 gives 10. Box 7
                ' takes bytes 4-5 and box 2 takes bytes 6-7, so boxes are not filled in index
                ' order.
                txtParam(0).Text = Byte2(tmpData(0), tmpData(1), False) \ 10
                txtParam(1).Text = Byte2(tmpData(2), tmpData(3), False) \ 10
                txtParam(7).Text = Byte2(tmpData(4), tmpData(5), False) \ 10
                txtParam(2).Text = Byte2(tmpData(6), tmpData(7), False) \ 10
                txtParam(3).Text = Byte2(tmpData(8), tmpData(9), False) \ 16
                txtParam(4).Text = Byte2(tmpData(10), tmpData(11), False) \ 10
                txtParam(9).Text = Sci_Notn(Byte4_FP(tmpData(18), tmpData(19), tmpData(20), tmpData(21)))
                txtParam(10).Text = Sci_Notn(Byte4_FP(tmpData(22), tmpData(23), tmpData(24), tmpData(25)))
                ' Box 5 comes from the rpm property of oPARAMS, not from the uploaded page.
                txtParam(5).Text = ffrmConnect.oPARAMS.rpm

                'page 2
                tmpData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&H2B, &H2, 0, 0, 2, 0, False)
                If IsArrayAllocated(tmpData) Then
                    txtParam(6).Text = Format(MPStoMPH(tmpData(0), tmpData(1)), "0.000")
                End If
            End If
        End If
        blnActive = False
    End Sub
    Private Sub Err_Handle(ByVal Msg As String, ByVal Hdr As String, Optional ByVal time As Long = 1)
        TimedMsgBox.MsgBoxEx(Msg, time, MsgBoxStyle.OkOnly, Hdr)
    End Sub
    Private Sub frmIPS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub

    Private Sub frmIPS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Settings are saved only when Tag is 0 and the form is not minimized.
        If Me.Tag = 0 AndAlso Not Me.WindowState = FormWindowState.Minimized Then
            SaveSetting(My.Application.Info.Title, ("Settings"), ("IPSLeft"), (CStr(Me.Left)))
            SaveSetting(My.Application.Info.Title, ("Settings"), ("IPSTop"), (CStr(Me.Top)))
            SaveSetting(My.Application.Info.Title, ("Settings"), ("IPSWidth"), (CStr(Me.Width)))
            SaveSetting(My.Application.Info.Title, ("Settings"), ("IPSHeight"), (CStr(Me.Height)))
        End If
        ' Setting Tag to 1 makes any later Poll call skip all work.
        Me.Tag = 1
        If blnActive = True Then
            blnActive = False
            ' Cancelling lets a running poll finish. The flag is cleared, and Poll will not set it
            ' again because Tag is 1, so the next close goes through.
            e.Cancel = True
        End If
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        SetFormFonts(Me)

        FirstTime = True

        ' Both arrays use index 0..10 to match the designer numbering. Slot 8 is Nothing, so any
        ' loop over them must test each entry.
        ReDim txtParam(10)
        txtParam(0) = txtParam_0
        txtParam(1) = txtParam_1
        txtParam(2) = txtParam_2
        txtParam(3) = txtParam_3
        txtParam(4) = txtParam_4
        txtParam(5) = txtParam_5
        txtParam(6) = txtParam_6
        txtParam(7) = txtParam_7
        txtParam(8) = Nothing
        txtParam(9) = txtParam_9
        txtParam(10) = txtParam_10

        ReDim lblParam(10)
        lblParam(0) = lblParam_0
        lblParam(1) = lblParam_1
        lblParam(2) = lblParam_2
        lblParam(3) = lblParam_3
        lblParam(4) = lblParam_4
        lblParam(5) = lblParam_5
        lblParam(6) = lblParam_6
        lblParam(7) = lblParam_7
        lblParam(8) = Nothing
        lblParam(9) = lblParam_9
        lblParam(10) = lblParam_10

        Me.txtParam_8 = Nothing
        Me.lblParam_8 = Nothing
        Me.chkManual = Nothing
        'Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmIPS_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim newFontSize As Integer, newMult, newMultX, newMultY As Double
        Dim xIndex As Integer
        ' The design size is 367x251. The smaller ratio is used so the layout still fits: a
        ' 734x251 form gives X=2 and Y=1, so newMult is 1 and the font is 12 point.
        newMultX = Me.Width / 367  'original form width
        newMultY = Me.Height / 251   'original form height

        If newMultX < newMultY Then
            newMult = newMultX
        Else
            newMult = newMultY
        End If

        newFontSize = CInt(12 * newMult) 'single = base point size of font in design
        ' A very small window could round the size to 0, so it is clamped to 1.
        If newFontSize < 1 Then newFontSize = 1

        Dim oldFont As System.Drawing.Font = Nothing
        ' Before the constructor fills the arrays only the form uses paramFont, so the early exit
        ' below just skips the dispose.
        paramFont = ScaledFont(paramFont, newFontSize, oldFont)
        Me.Font = paramFont ' Set the global font for new created controls

        ' Each position is its design coordinate times newMult. With newMult 1.5, txtParam_0 gets
        ' Left 6 and Top 33.
        txtParam_0.Left = CInt(4 * newMult)
        txtParam_0.Top = CInt(22 * newMult)
        txtParam_0.Width = CInt(75 * newMult)

        lblParam_1.Left = CInt(117 * newMult)

        txtParam_1.Left = CInt(121 * newMult)
        txtParam_1.Top = CInt(22 * newMult)
        txtParam_1.Width = CInt(75 * newMult)

        lblParam_7.Left = CInt(238 * newMult)

        txtParam_7.Left = CInt(242 * newMult)
        txtParam_7.Top = CInt(22 * newMult)
        txtParam_7.Width = CInt(75 * newMult)

        lblParam_2.Top = CInt(52 * newMult)

        txtParam_2.Left = CInt(4 * newMult)
        txtParam_2.Top = CInt(74 * newMult)
        txtParam_2.Width = CInt(75 * newMult)

        lblParam_3.Left = CInt(117 * newMult)
        lblParam_3.Top = CInt(52 * newMult)

        txtParam_3.Left = CInt(121 * newMult)
        txtParam_3.Top = CInt(74 * newMult)
        txtParam_3.Width = CInt(75 * newMult)

        lblParam_4.Left = CInt(238 * newMult)
        lblParam_4.Top = CInt(52 * newMult)

        txtParam_4.Left = CInt(242 * newMult)
        txtParam_4.Top = CInt(74 * newMult)
        txtParam_4.Width = CInt(75 * newMult)

        lblParam_5.Top = CInt(104 * newMult)

        txtParam_5.Left = CInt(4 * newMult)
        txtParam_5.Top = CInt(145 * newMult)
        txtParam_5.Width = CInt(75 * newMult)

        lblParam_6.Top = CInt(175 * newMult)

        txtParam_6.Left = CInt(4 * newMult)
        txtParam_6.Top = CInt(197 * newMult)
        txtParam_6.Width = CInt(75 * newMult)

        ' The arrays are still Nothing when this event fires inside InitializeComponent, before
        ' the constructor fills them.
        If lblParam Is Nothing Then Exit Sub
        For xIndex = 0 To UBound(lblParam)
            If lblParam(xIndex) IsNot Nothing Then lblParam(xIndex).Font = paramFont ' Set the global font for new created controls
            ' txtParam is indexed with lblParam's bounds, so it relies on both arrays being sized
            ' 10.
            If txtParam(xIndex) IsNot Nothing Then txtParam(xIndex).Font = paramFont ' Set the global font for new created controls
        Next
        ' The old font is disposed only after every control has been switched to the new one.
        If oldFont IsNot Nothing Then oldFont.Dispose()

    End Sub
End Class
