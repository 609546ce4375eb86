''' <summary>
''' Shows the throttle lever calibration state read from the module and lets the user start a
''' calibration or reset the power-on clock and key cycle count. Poll is the driver and is called
''' regularly. It runs Setup once, replays any button requests, then refreshes the status label
''' through GetStatus, which also enables controls and picks the lever image. Each button click only
''' sets its Tag to 1, and the next Poll calls PerformClick so the real action runs inside the poll.
''' FormClosing sets the form's Tag to stop further polling.
''' </summary>
Public Class frmMCM_Config

    ''' <summary>
    ''' True only while a Poll body is running; FormClosing reads it to spot a close raised during
    ''' Poll's DoEvents.
    ''' </summary>
    Dim blnActive As Boolean
    ''' <summary>
    ''' Set in New and cleared after the first active Poll, so Setup runs once and only when the
    ''' form is actually polled.
    ''' </summary>
    Dim FirstTime As Boolean

    Private Function GetStatus() As String
        Dim bytData() As Byte
        Dim strMsg As String
        Dim strStatus As String
        strStatus = ""
        'start trace
        Dim trc As New cTracer

        trc.Enter("frmMCM_Config_GetStatus")

        ' Byte 0 of the returned block is the calibration state code used in the Select below.
        bytData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(72, 1, 0, 0, 2, 0, False)

        ' no data returned
        If Not IsArrayAllocated(bytData) Then
            ' With no data the button is disabled and an empty status string is returned.
            GoTo lblException
        End If

        '*******************************
        '* retrieve diagnostic data
        '*******************************
        Select Case bytData(0)

            Case 0
                ' Status: LC_STATUS_INIT
                strStatus = "Ready to initiate calibration procedure"
                imgCalPos.Visible = False
                cmdInitCal.Enabled = True

            Case 1
                ' Status: LC_STATUS_SUCCESS
                strStatus = "Calibration successful"
                imgCalPos.Visible = False
                cmdInitCal.Enabled = True

            Case 10, 11, 12, 13, 14, 15, 16
                ' Status: LC_STATUS_POSCC_ST0, LC_STATUS_POSCC_ST0B, LC_STATUS_POSCC_ST2, LC_STATUS_POSCC_ST3, LC_STATUS_POSCC_ST4, LC_STATUS_POSCC_ST4B, LC_STATUS_POSCC_ST6
                strStatus = "Move throttle lever to indicated position and press trim button"
                ' Each read of a My.Resources image creates a new Bitmap, so the previous one is
                ' kept and disposed after the swap to avoid leaking one per poll.
                Dim imgOld As Image = imgCalPos.Image
                Select Case bytData(0)
                    Case 10, 12
                        imgCalPos.Image = My.Resources.bmp101
                    Case 11, 16
                        imgCalPos.Image = My.Resources.bmp105
                    Case 13
                        imgCalPos.Image = My.Resources.bmp102
                    Case 14
                        imgCalPos.Image = My.Resources.bmp103
                    Case 15
                        imgCalPos.Image = My.Resources.bmp104
                End Select
                If imgOld IsNot Nothing AndAlso imgOld IsNot imgCalPos.Image Then imgOld.Dispose()
                imgCalPos.Visible = True

            ' Leaves the status empty and the controls as they were.
            Case 19
                ' Status: LC_STATUS_INIT_ERR, LC_STATUS_DEACTIVATE

            Case 20
                ' Status: LC_STATUS_FAILED
                strStatus = "Calibration failure"
                imgCalPos.Visible = False
                cmdInitCal.Enabled = True

            ' Any unlisted code, such as 2 or 17, disables calibration start.
            Case Else
                ' undefined state
                strStatus = "Unknown throttle lever calibration state"
                imgCalPos.Visible = False
                cmdInitCal.Enabled = False

        End Select

        Return strStatus

        '**************************************************
        '* exception handling
        '**************************************************
lblException:
        cmdInitCal.Enabled = False
        Return strStatus

    End Function

    Private Sub cmdClrCount_Click() Handles cmdClrCount.Click

        ' First pass only flags the request, and Poll's PerformClick makes the second pass with
        ' Tag 1. Tag is reset to 0 before acting so the request is not repeated.
        If cmdClrCount.Tag <> 1 Then
            cmdClrCount.Tag = 1
            Exit Sub
        End If
        cmdClrCount.Tag = 0

        ' disable button (in order to disable further button press)
        cmdClrCount.Enabled = False

        ' set MCM config state action code
        Dim bytTestRes As Byte
        ' A return of 1 means the action code was accepted; anything else shows a timed warning.
        bytTestRes = InitActionCode(4, False, True, False)
        If bytTestRes <> 1 Then
            Call TimedMsgBox.MsgBoxEx("Failure setting Key On Cycle count", 2, vbExclamation, "Reset Key Cycle Count")
        End If

        ' Unlike calibration start, this button is re-enabled at once whatever the result.
        cmdClrCount.Enabled = True

    End Sub

    Private Sub cmdClrTime_Click() Handles cmdClrTime.Click

        If cmdClrTime.Tag <> 1 Then
            cmdClrTime.Tag = 1
            Exit Sub
        End If
        cmdClrTime.Tag = 0


        ' disable button (in order to disable further button press)
        cmdClrTime.Enabled = False

        ' set MCM config state action code
        Dim bytTestRes As Byte
        bytTestRes = InitActionCode(3, False, True, False)
        If bytTestRes <> 1 Then
            Call TimedMsgBox.MsgBoxEx("Failure setting Power On Clock", 2, vbExclamation, "Reset MCM Time")
        End If

        cmdClrTime.Enabled = True


    End Sub


    Public Sub Poll()
        ' called regularly to update the calibration status

        Dim frm As Form

        ' start trace
        Dim trc As New cTracer

        trc.Enter("frmMCM_Config_Poll")


        ' Form Tag "1" means the form is closing; minimized forms are not refreshed.
        If Not (Me.Tag = "1") And Not (Me.WindowState = FormWindowState.Minimized) Then

            blnActive = True

            ' perform setup of controls if this is the first time
            If FirstTime Then
                ' setup controls
                Call Setup()

                FirstTime = False
            End If

            frm = Me

            ' process form requests
            If cmdInitCal.Tag = 1 Then
                cmdInitCal.PerformClick()
            End If
            If cmdClrCount.Tag = 1 Then cmdClrCount.PerformClick()
            If cmdClrTime.Tag = 1 Then cmdClrTime.PerformClick()

            ' Pending UI messages run here, including a possible close, which FormClosing handles
            ' through blnActive.
            Application.DoEvents()

            ' Refreshed every poll, so the button enable state and image follow the module's
            ' reported state.
            lblCalStatus.Text = GetStatus()
        End If

        ' Cleared even when the body was skipped.
        blnActive = False
    End Sub

    Private Sub cmdInitCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInitCal.Click


        If cmdInitCal.Tag <> 1 Then
            cmdInitCal.Tag = 1
            Exit Sub
        End If
        cmdInitCal.Tag = 0


        ' disable button (in order to disable further button press, button will be re-enabled in case of error or in Poll)
        cmdInitCal.Enabled = False

        ' set MCM config state action code
        Dim bytTestRes As Byte
        ' On success the button stays disabled until GetStatus sees state 0, 1 or 20.
        bytTestRes = InitActionCode(130, False, True, False)
        If bytTestRes <> 1 Then
            Call TimedMsgBox.MsgBoxEx("Calibration initializing error", 2, vbExclamation, "Lever Calibration")
            cmdInitCal.Enabled = True
        End If

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' set font type and size
        SetFormFonts(Me)
        FirstTime = True

    End Sub


    Private Sub frmMCM_Config_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.Focus()
    End Sub

    Private Sub frmMCM_Config_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Stops subsequent Poll calls from doing any work.
        Me.Tag = 1

        ' Window geometry is stored only when the form is not minimized.
        If Me.WindowState <> FormWindowState.Minimized Then
            ' save window coordinates
            SaveSetting(My.Application.Info.Title, "Settings", "MCM_ConfigLeft", Me.Left)
            SaveSetting(My.Application.Info.Title, "Settings", "MCM_ConfigTop", Me.Top)
            SaveSetting(My.Application.Info.Title, "Settings", "MCM_ConfigWidth", Me.Width)
            SaveSetting(My.Application.Info.Title, "Settings", "MCM_ConfigHeight", Me.Height)
        End If

        ' hide form
        If blnActive Then
            blnActive = False
            ' A close raised while Poll is running is cancelled once, and the flag is cleared so
            ' the next close attempt goes through.
            e.Cancel = True
        End If

    End Sub

    Private Sub Setup()
        ' controls setup

        If License.blnAuthLevel(5) Then
            cmdClrTime.Visible = True
            cmdClrCount.Visible = True
        Else
            cmdClrTime.Visible = False
            cmdClrCount.Visible = False
        End If

    End Sub

End Class
