''' <summary>
''' Shows a standard message box that closes itself after a given number of seconds. MsgBoxEx starts
''' a WinForms timer whose tick closes the open modal form with the box's title and flags the
''' timeout, and returns 0 in that case. The Win32 callbacks below share the module fields: a CBT
''' hook records the message box handle, one timer callback closes it, and another shows an elapsed
''' count in its caption.
''' </summary>
Module TimedMsgBox

    Private Declare Function SetTimer Lib "user32" _
   (ByVal hWnd As Long, ByVal nIDEvent As Long, _
   ByVal uElapse As Long, ByVal lpTimerFunc As Long) As Long

    Private Declare Function KillTimer Lib "user32" _
      (ByVal hWnd As Long, ByVal nIDEvent As Long) As Long

    Private Declare Function GetCurrentThreadId Lib "kernel32" () As Long

    ''' <summary>
    ''' WH_CBT selects a computer-based-training hook; HCBT_ACTIVATE is the code that hook receives
    ''' when a window is about to be activated.
    ''' </summary>
    Private Const WH_CBT As Integer = 5
    Private Const HCBT_ACTIVATE As Integer = 5

    Private Declare Function UnhookWindowsHookEx Lib "user32" _
   (ByVal hHook As Long) As Long

    Private Declare Function SetWindowsHookEx Lib "user32" Alias "SetWindowsHookExA" _
   (ByVal idHook As Long, ByVal lpfn As Long, _
   ByVal hmod As Long, ByVal dwThreadId As Long) As Long

    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" _
   (ByVal hWnd As Long, ByVal wMsg As Long, _
   ByVal wParam As Long, ByVal lParam As Object) As Long

    Private Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" _
   (ByVal hWnd As Long, ByVal lpString As String, _
   ByVal cch As Long) As Long

    Private Declare Function SetWindowText Lib "user32" Alias "SetWindowTextA" _
   (ByVal hWnd As Long, ByVal lpString As String) As Long

    Public Const WM_CLOSE As Integer = &H10
    Private m_lMsgHandle As Long
    Private m_lhHook As Long


    Private bTimedOut As Boolean
    Private sMsgText As String
    Private lCount As Long

    ''' <summary>
    ''' On activation this keeps the window handle from wParam and removes the hook, so only the
    ''' first activated window is captured; returning 0 lets the activation proceed.
    ''' </summary>
    Private Function GetMessageBoxHandle _
    (ByVal lMsg As Long, ByVal wParam As Long, ByVal lParam As Long) _
    As Long

        If lMsg = HCBT_ACTIVATE Then
            m_lMsgHandle = wParam
            UnhookWindowsHookEx(m_lhHook)
            m_lhHook = 0
        End If

        GetMessageBoxHandle = 0

    End Function

    Private Sub MessageBoxTimerEvent _
   (ByVal hWnd As Long, ByVal uiMsg As Long, _
    ByVal idEvent As Long, ByVal dwTime As Long)

        ' Clearing the handle afterwards makes MessageBoxTimerUpdateEvent return early instead of
        ' touching a closed window.
        SendMessage(m_lMsgHandle, WM_CLOSE, 0, 0)
        m_lMsgHandle = 0
        bTimedOut = True

    End Sub

    Private Sub MessageBoxTimerUpdateEvent _
    (ByVal hWnd As Long, _
     ByVal uiMsg As Long, _
     ByVal idEvent As Long, _
     ByVal dwTime As Long)

        Dim lRet As Long
        Dim sTemp As String

        If m_lMsgHandle = 0 Then Exit Sub
        lCount = lCount + 1

        ' The original caption is read once and cached, so each tick rebuilds from it instead of
        ' piling up suffixes; GetWindowText returns the copied length, which trims the 255-space
        ' buffer.
        If sMsgText = vbNullString Then
            sTemp = Space(255)
            lRet = GetWindowText(m_lMsgHandle, sTemp, 255)
            sTemp = Left(sTemp, CInt(lRet))
            sMsgText = sTemp
        End If

        ' For example, caption "Wait" on the third tick becomes "Wait (Time elapsed:3)".
        sTemp = sMsgText + " (Time elapsed:" + CStr(lCount) + ")"
        SetWindowText(m_lMsgHandle, sTemp)

    End Sub

    Public Function MsgBoxEx(sMsgText As String, dwWait As Long, Optional Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional sTitle As String = "CAN Diagnostics") As MsgBoxResult

        bTimedOut = False
        ' After dwWait seconds the timer closes the box, the open modal window with this title.
        Dim closer As New System.Windows.Forms.Timer With {.Interval = CInt(Math.Max(1, dwWait * 1000))}
        AddHandler closer.Tick, Sub()
                                    ' Stopping first means the tick acts once; if no modal form
                                    ' has the title, the box stays open.
                                    closer.Stop()
                                    For Each box As Form In Application.OpenForms
                                        If box.Modal AndAlso box.Text = sTitle Then bTimedOut = True : box.Close() : Exit For
                                    Next
                                End Sub
        closer.Start()
        MsgBoxEx = MsgBox(sMsgText, Buttons, sTitle)
        closer.Dispose()

        ' This assigns the parameter, which hides the module field of the same name.
        sMsgText = Nothing
        lCount = 0

        ' 0 matches no MsgBoxResult button value, so callers can tell a timeout from a user's
        ' choice.
        If (bTimedOut = True) Then MsgBoxEx = 0

    End Function
End Module
