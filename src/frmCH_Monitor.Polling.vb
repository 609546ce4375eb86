Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class frmCH_Monitor
    Inherits System.Windows.Forms.Form

    ' Added for CH LED
    ' following 2 arrays used for both single and dual lists (added 0's where necessary to match)
    ' following 2 arrays used for dual SYNC LEDs (Senna)

	Public Sub ConfigForm()
        'configure the form to display the appropriate labels for the CH monitor
        Dim vData() As Byte
        Dim i As Integer

        ' The part number picks the layout. An unlisted number changes nothing, leaving visibility
        ' as it already is.
        Select Case CLng(ffrmConnect.oCH_IDENT.CustPN)
            Case 5009378, 5008400 'Senna dual CH 5/12/10 - 1/22/14
                ' read # of instances and get ready to roll
                vData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(0, 6, 0, 0, 2, 13, False)
                ' The engine instance count is the third byte of the reply. A failed upload returns
                ' no reply and leaves the count as it was.
                If IsArrayAllocated(vData) Then bytInstances = vData(2)
                fraKey.Visible = True
                fraCHButtons.Visible = True
                fraPower.Visible = True
                fraCH_LED.Visible = True
                fraPanelButtons.Visible = True
                fraCSMPanel.Visible = False
                fraMTrim.Visible = False
                fraGearPos.Visible = False
                ' set Key lights
                For i = 0 To UBound(shpKey) : shpKey(i).Visible = True : Next
                For i = 0 To UBound(lblKey) : lblKey(i).Visible = True : Next
                'remove OFF column (not used on Senna)
                shpKey(1).Visible = False
                lblKey(1).Visible = False
                ' set CH buttons
                For i = 0 To UBound(shpButton) : shpButton(i).Visible = True : Next
                For i = 0 To UBound(lblCHButtons) : lblCHButtons(i).Visible = True : Next
                fraMTrim.Visible = False
                ' set CH sync columns (OFF,SYNC,RESET)
                For i = 0 To UBound(shpCHShift) : shpCHShift(i).Visible = True : Next
                For i = 0 To UBound(lblSide) : lblSide(i).Visible = True : Next
                shpCHsync.Visible = True
                lblSync.Visible = True
                ' set PNL buttons
                lblSide_1.Visible = True
                lblSide_0.Visible = True
                lblPort.Visible = True
                lblStbd.Visible = True
                ' initially show all
                For i = 0 To UBound(shp_Panel) : shp_Panel(i).Visible = True : Next
                For i = 0 To UBound(lblPanel) : lblPanel(i).Visible = True : Next
                lblpDn.Visible = True
                lblpUp.Visible = True
                ' now hide what we don't need...
                '   port side (tags 0-7 and lblPanel(0,1,4,5)) (tags 8-15, lblPanel(2,3,6,7))
                For i = (bytInstances * 2) To 7 : shp_Panel(i).Visible = False : Next
                For i = bytInstances To 3 : lblPanel(i).Visible = False : Next
                For i = ((bytInstances * 2 + 8)) To UBound(shp_Panel) : shp_Panel(i).Visible = False : Next
                For i = (bytInstances * 2 + (bytInstances \ 2)) To UBound(lblPanel) : lblPanel(i).Visible = False : Next
                'special case for Senna HG with 2 instances (gray PNL1 and PNL3,Up and Dn)(0X-3X only)
                Select Case bytInstances
                    Case 2
                        For i = 8 To 15 : shp_Panel(i).Visible = False : Next
                        For i = (4) To 7 : lblPanel(i).Visible = False : Next
                        lblpUp.Visible = False
                        lblpDn.Visible = False
                        fraPanelButtons.Visible = True
                    Case 3, 4
                        fraPanelButtons.Visible = True
                    Case Else
                        TimedMsgBox.MsgBoxEx("Invalid # of engine instances", 2, vbCritical, "CAN Diagnostics")
                End Select

            Case 5009377, 5008401 'Senna single CH 5/12/10 - 1/22/14
                fraKey.Visible = True
                fraCHButtons.Visible = True
                fraGearPos.Visible = False
                fraPower.Visible = True
                fraCH_LED.Visible = True
                fraPanelButtons.Visible = False
                fraCSMPanel.Visible = False
                fraMTrim.Visible = False

                ' set CH buttons
                For i = 0 To UBound(shpButton) : shpButton(i).Visible = True : Next
                ' Shows every button before hiding the unused ones, so the hides must follow this
                ' loop.
                For i = 2 To 5 : shpButton(i).Visible = False : Next 'not Altitude or Vert Speed
                shpButton(9).Visible = False   ' not PANEL ON for SINGLEs
                lblPort.Visible = False
                lblStbd.Visible = False
                shpButton(10).Visible = False  ' not NAV 1-4
                lblCHButtons(5).Visible = False  ' no ATTD
                For i = 0 To UBound(lblCHButtons) : lblCHButtons(i).Visible = True : Next
                For i = 1 To 2 : lblCHButtons(i).Visible = False : Next 'not ALT or VS
                lblCHButtons(5).Visible = False 'not NAV
                shpButton(10).Visible = False
                ' set CH sync columns (OFF,SYNC,RESET)
                For i = 0 To UBound(shpCHShift) : shpCHShift(i).Visible = True : Next
                ' Hides sync indices 3 to 5, so shpCHShift needs at least 6 entries.
                For i = 3 To 5 : shpCHShift(i).Visible = False : Next
                ' set PNL buttons
                lblSide_1.Visible = False
                lblSide_0.Visible = False
                shpCHsync.Visible = False
                lblSync.Visible = False

            Case 5008402
                'Condor HP (M-Sys)
                fraKey.Visible = True
                fraCHButtons.Visible = False
                fraMTrim.Visible = True
                fraPower.Visible = True
                fraCH_LED.Visible = False
                fraPanelButtons.Visible = False
                fraCSMPanel.Visible = False
                fraGearPos.Visible = True

            Case 5008403
                'Condor HP (S-Sys)
                fraKey.Visible = True
                fraCHButtons.Visible = False
                fraMTrim.Visible = True
                fraPower.Visible = True
                fraCH_LED.Visible = False
                fraPanelButtons.Visible = False
                fraCSMPanel.Visible = True
                fraGearPos.Visible = True

            Case Else

        End Select

    End Sub

    Public Sub Poll()
        Dim vData As Byte

        '   only if window is visible; tag=1 when unloading window
        If (Not (Me.Tag = "1")) And Not (Me.WindowState = System.Windows.Forms.FormWindowState.Minimized) Then
            blnActive = True

            ' The layout is built only on a poll where FirstTime is True. It is then cleared so
            ' later polls skip ConfigForm.
            If FirstTime = True Then
                ConfigForm()    'for new models, set all variables contextually
            End If
            FirstTime = False
            'send a 0 outputState to count as a test present message, show that the device is still connected
            vData = ffrmConnect.oComm.CCP_DIAG_SERVICE(3, 0, 0, 2)

            If vData <> 1 Then
                'a message will be logged in the Failed_Comm message if the device has been disconnected
            Else

                'select way of polling
                Select Case CLng(ffrmConnect.oCH_IDENT.CustPN)
                    ' Dual part numbers read the longer status block and fill the dual layout. All
                    ' others use the short block.
                    Case 5009378, 5008400 'Senna dual (DTM)
                        vData = GetParams(True)
                        If vData = CByte(1) Then FillDualForm()
                    Case Else
                        vData = GetParams(False)
                        If vData = CByte(1) Then FillSingleForm()
                End Select

            End If
        Else
            Me.Close()
        End If
        ' Cleared on every exit path, including when the window was closed above.
        blnActive = False
    End Sub
    '  set up for shortmsg for DTM, which is CCPRCVLEN=8 with 2 extra bytes
    Function GetParams(ByVal DTM As Boolean) As Byte
        Dim vData() As Byte     ' return values from upload
        Dim retval As Byte

        Dim i, j As Integer, end0 As Integer

        ' init return 
        retval = CByte(0)
        ' init array length
        If DTM Then
            end0 = 59
        Else
            end0 = 26
        End If

        ' Reads in 5-byte chunks into bParams(i * 5 + j). For DTM, end0 = 59 gives 12 uploads (i =
        ' 0 to 11) that fill bParams(0 to 59). Otherwise end0 = 26 gives 6 uploads that fill
        ' bParams(0 to 29). bParams must be at least that long.
        For i = 0 To end0 \ 5
            vData = ffrmConnect.oComm.CCP_UPLOAD(5, 2)
            ' A failed upload leaves the function returning 0, so Poll does not redraw. Chunks
            ' already stored stay in bParams.
            If Not IsArrayAllocated(vData) Then
                Exit Function
            End If
            For j = 0 To 4
                bParams(i * 5 + j) = vData(j)
            Next j
            ' Lets other window messages, including a close request, be handled between uploads.
            Application.DoEvents()
        Next i
        If end0 Mod 5 Then
            vData = ffrmConnect.oComm.CCP_UPLOAD(CByte(end0 Mod 5), 2)
            If Not IsArrayAllocated(vData) Then
                Exit Function
            End If
            ' The loop has left i at the next chunk's slot.
            For j = 0 To CInt(end0 Mod 5) - 1
                bParams(i * 5 + j) = vData(j)
            Next j
        End If
        '   Change 0 setting to 1 because TIG says: 
        '  Upload bytes 7-32 of Controller’s active status returning: status list a table below.
        For i = LBound(bParams) To UBound(bParams)
            If bParams(i) = CByte(1) Then
                bParams(i) = CByte(0)
            Else
                bParams(i) = CByte(1)
            End If
        Next i
        ' Reached only when every upload succeeded. Poll fills the form only on a return of 1.
        retval = CByte(1)
        GetParams = retval

    End Function

End Class
