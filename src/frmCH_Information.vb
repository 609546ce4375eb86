' Shows a connected unit's identity fields in a resizable form. Poll fills the text boxes once
' from ffrmConnect.oCH_IDENT and splits ModuleID into year, day and sequence. SizeChanged rescales
' fonts and positions from a fixed 819 by 234 layout. Tag and blnActive together decide whether a
' close request is cancelled.
Option Explicit On
Imports VB = Microsoft.VisualBasic

Public Class frmCH_Information
    ''' <summary>
    ''' Indexed to match the txtInfo controls. Slot 9 is Nothing, so code that loops over this array
    ''' must skip that index.
    ''' </summary>
    Public txtInfo() As TextBox

    ''' <summary>
    ''' Set by each Poll that passes its Tag and minimized checks, and cleared by FormClosing. While
    ''' it is True, the next close request is cancelled.
    ''' </summary>
    Private blnActive As Boolean
    ''' <summary>
    ''' True from construction until the first Poll that passes its checks, so the identity fields
    ''' are filled only once.
    ''' </summary>
    Private FirstTime As Boolean
    ' Font created by the last SizeChanged and shared by the scaled controls.
    Private fntScaled As System.Drawing.Font

    ''' <summary>
    ''' Does nothing while Tag is "1" (set by FormClosing) or while the form is minimized. Later
    ''' calls only refresh blnActive.
    ''' </summary>
    PUBLIC SUB Poll()
        If Not Tag = "1" And Not WindowState = FormWindowState.Minimized Then
            blnActive = True

            If FirstTime Then
                Dim strBin As String = ""
                With ffrmConnect.oCH_IDENT
                    txtInfo(0).Text = .ProductPN
                    txtInfo(1).Text = .FirmwarePN
                    txtInfo(2).Text = .SN
                    txtInfo(3).Text = .BloaderPN
                    txtInfo(4).Text = .MfgDate
                    txtInfo(5).Text = .MfgName
                    txtInfo(6).Text = .CustPN
                    txtInfo(7).Text = .CustCalPN
                    txtInfo(8).Text = .ProdDesc
                    txtInfo(10).Text = Hex(.ModuleID)


                    ' The 32-character string from Bin is read by character position. Positions
                    ' 1–4 are skipped. Positions 5–15 (11 characters) give the year, 16–24 (9) the
                    ' day and 25–32 (8) the sequence. The largest values these widths allow are
                    ' 2047, 511 and 255.
                    strBin = Bin(.ModuleID, 32)
                    txtYear.Text = CStr(BinToDec(Mid(strBin, 5, 11)))
                    txtDay.Text = CStr(BinToDec(Mid(strBin, 16, 9)))
                    txtSequence.Text = CStr(BinToDec(Mid(strBin, 25, 8)))
                End With

                FirstTime = False
            End If
        End If
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtInfo = New TextBox() {txtInfo0, txtInfo1, txtInfo2, txtInfo3, txtInfo4, txtInfo5, txtInfo6, txtInfo7, txtInfo8, Nothing, txtInfo10}
        ' g_strDeviceType values other than "CH" and "MCM" keep the title set by the designer.
        SetFormFonts(Me)
        FirstTime = True
        Select Case g_strDeviceType
            Case "CH"
                Me.Text = "Control Head Information"
            Case "MCM"
                Me.Text = "MCM Information"
        End Select

        Dim ToolTip2 As New ToolTip
        ToolTip2.SetToolTip(Me.txtYear, "Year built (0-2048)")

        Dim ToolTip1 As New ToolTip
        ToolTip1.SetToolTip(Me.txtDay, "Day built (0-366)")

        Dim ToolTip3 As New ToolTip
        ToolTip3.SetToolTip(Me.txtSequence, "Sequence (0-255)")

    End Sub

    ''' <summary>
    ''' Handles both Click and Move, so dragging the form also brings it to the front.
    ''' </summary>
    Private Sub frmCH_Information_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, Me.Move
        Me.Focus()
        Me.BringToFront()
    End Sub


    Private Sub frmCH_Information_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Position and size are saved only for a normal close, not for a minimized window.
        If Tag = 0 AndAlso Not WindowState = FormWindowState.Minimized Then
            SaveSetting(My.Application.Info.Title, "Settings", "CH_infoLeft", CStr(Left))
            SaveSetting(My.Application.Info.Title, "Settings", "CH_infoTop", CStr(Top))
            SaveSetting(My.Application.Info.Title, "Settings", "CH_infoWidth", CStr(Width))
            SaveSetting(My.Application.Info.Title, "Settings", "CH_infoHeight", CStr(Height))
        End If

        ' Once Tag is 1, Poll no longer sets blnActive. A first close after polling is cancelled
        ' and clears the flag, so the next close succeeds.
        Tag = 1
        If blnActive Then
            blnActive = False
            e.Cancel = True
        End If
    End Sub

    Private Sub frmCH_Information_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim fh As Integer ' font height
        Dim rh As Double ' Height scale difference
        Dim rw As Double ' witdh scale difference
        Dim scale As Double ' new scale

        ' The scale is the smaller of the width and height ratios, so the layout keeps its
        ' proportions and fits both ways. Example: 1638 by 351 gives rw 2 and rh 1.5, so scale is
        ' 1.5. That makes fh 18, and each 265-wide box becomes CInt(397.5) = 398.
        rw = Width / 819
        rh = Height / 234

        If rw < rh Then
            scale = rw
        Else
            scale = rh
        End If

        ' Clamped to 1 so a very small window still gets a usable font size.
        fh = CInt(12 * scale) : If fh < 1 Then fh = 1
        Dim fntOld As System.Drawing.Font = Nothing
        fntScaled = ScaledFont(fntScaled, fh, fntOld)
        Font = fntScaled

        txtInfo0.Font = fntScaled
        txtInfo0.Width = CInt(265 * scale)
        lblInfo0.Font = fntScaled
        lblInfo0.Top = CInt(36 * scale)

        txtInfo1.Font = fntScaled
        txtInfo1.Width = CInt(265 * scale)
        lblInfo1.Font = fntScaled
        lblInfo1.Top = CInt(102 * scale)

        txtInfo2.Font = fntScaled
        txtInfo2.Width = CInt(265 * scale)
        lblInfo2.Font = fntScaled
        lblInfo2.Top = CInt(36 * scale)
        lblInfo2.Left = CInt(425 * scale)

        txtInfo3.Font = fntScaled
        txtInfo3.Width = CInt(265 * scale)
        lblInfo3.Font = fntScaled
        lblInfo3.Top = CInt(135 * scale)

        txtInfo4.Font = fntScaled
        txtInfo4.Width = CInt(265 * scale)
        lblInfo4.Font = fntScaled
        lblInfo4.Top = CInt(69 * scale)

        txtInfo5.Font = fntScaled
        txtInfo5.Width = CInt(265 * scale)
        lblInfo5.Font = fntScaled
        lblInfo5.Top = CInt(3 * scale)

        txtInfo6.Font = fntScaled
        txtInfo6.Width = CInt(265 * scale)
        lblInfo6.Font = fntScaled
        lblInfo6.Top = CInt(3 * scale)
        lblInfo6.Left = CInt(425 * scale)

        txtInfo7.Font = fntScaled
        txtInfo7.Width = CInt(265 * scale)
        lblInfo7.Font = fntScaled
        lblInfo7.Top = CInt(168 * scale)

        txtInfo8.Font = fntScaled
        txtInfo8.Width = CInt(265 * scale)
        txtInfo8.Height = CInt(44 * scale)
        lblInfo8.Font = fntScaled
        lblInfo8.Top = CInt(74 * scale)
        lblInfo8.Left = CInt(425 * scale)

        txtInfo10.Font = fntScaled
        txtInfo10.Width = CInt(265 * scale)
        lblInfo10.Font = fntScaled
        lblInfo10.Top = CInt(119 * scale)
        lblInfo10.Left = CInt(425 * scale)

        ' Left column: boxes at x=123 and labels 3 units below each box top. Rows start at 3 and
        ' step by 33.
        txtInfo5.Left = CInt(123 * scale)
        lblInfo5.Top = CInt(3 * scale)

        txtInfo0.Left = CInt(123 * scale)
        txtInfo0.Top = CInt(33 * scale)
        lblInfo0.Top = CInt(36 * scale)

        txtInfo4.Left = CInt(123 * scale)
        txtInfo4.Top = CInt(66 * scale)
        lblInfo4.Top = CInt(69 * scale)

        txtInfo1.Left = CInt(123 * scale)
        txtInfo1.Top = CInt(99 * scale)
        lblInfo1.Top = CInt(102 * scale)

        txtInfo3.Left = CInt(123 * scale)
        txtInfo3.Top = CInt(132 * scale)
        lblInfo3.Top = CInt(135 * scale)

        txtInfo7.Left = CInt(123 * scale)
        txtInfo7.Top = CInt(165 * scale)
        lblInfo7.Top = CInt(168 * scale)

        ' Right column: labels at x=425 and boxes at x=532.
        txtInfo6.Left = CInt(532 * scale)
        lblInfo6.Left = CInt(425 * scale)
        lblInfo6.Top = CInt(3 * scale)

        txtInfo2.Left = CInt(532 * scale)
        txtInfo2.Top = CInt(33 * scale)
        lblInfo2.Left = CInt(425 * scale)
        lblInfo2.Top = CInt(36 * scale)

        txtInfo8.Left = CInt(532 * scale)
        txtInfo8.Top = CInt(66 * scale)
        lblInfo8.Left = CInt(425 * scale)
        lblInfo8.Top = CInt(74 * scale)

        txtInfo10.Left = CInt(532 * scale)
        txtInfo10.Top = CInt(116 * scale)
        lblInfo10.Left = CInt(425 * scale)
        lblInfo10.Top = CInt(119 * scale)

        txtYear.Font = fntScaled
        txtDay.Font = fntScaled
        txtSequence.Font = fntScaled
        ' Year, day and sequence share one row at y=149, each 57 units wide.
        txtYear.Top = CInt(149 * scale)
        txtDay.Top = CInt(149 * scale)
        txtSequence.Top = CInt(149 * scale)
        txtDay.Width = CInt(57 * scale)
        txtSequence.Width = CInt(57 * scale)
        txtYear.Width = CInt(57 * scale)

        txtYear.Left = CInt(532 * scale)
        txtDay.Left = CInt(597 * scale)
        txtSequence.Left = CInt(660 * scale)

        ' The old font is disposed last, after every control has moved to fntScaled. It is skipped
        ' when ScaledFont returned the same object, so the font in use is not disposed.
        If fntOld IsNot Nothing AndAlso fntOld IsNot fntScaled Then fntOld.Dispose()
    End Sub

End Class
