Option Explicit On

''' <summary>
''' Lists the control head's fault records in flexFaults, read once by Poll over CCP. frmReport
''' also polls a hidden copy and prints every visible column.
'''
''' The project names no control-head fault object anywhere, so the records are read the way the
''' other control-head screens read a head's tables (frmCH_Config, frmFluidLevels: a diagnostic
''' upload by table and byte offset), from table CH_FAULT_TABLE laid out as follows:
'''   offset 0                 : number of fault records, N
'''   offset 1 + r * REC_LEN   : record r (r = 0 to N - 1), REC_LEN bytes:
'''     0      fault code
'''     1      status, 1 = active, any other value = inactive
'''     2      occurrence count
'''     3-4    key cycle count at the first occurrence (big-endian)
'''     5-6    control-head hours (big-endian)
'''     7-8    engine hours (big-endian)
'''     9      battery voltage in tenths of a volt
'''     10     NTW, shown as read
'''     11     throttle in percent
'''     12     gear, 0 = N, 1 = F, 2 = R
'''     13-14  key cycle count at the last occurrence (big-endian)
'''     15     not used
'''     16-31  description text, ASCII, ending at the first 0 or 255
''' </summary>
Public Class frmCH_Faults
    Private Const CH_FAULT_TABLE As Byte = 20
    Private Const REC_LEN As Integer = 32

    ''' <summary>
    ''' Set by each Poll while the form is open and cleared by FormClosing; while True, one close
    ''' request is cancelled.
    ''' </summary>
    Private blnActive As Boolean
    Private FirstTime As Boolean

    Public Sub Poll()
        ' Tag "1" marks a form that is closing, so it is neither refreshed nor marked active
        ' again.
        If Not Tag = "1" And Not WindowState = FormWindowState.Minimized Then
            blnActive = True

            ' The fault list is read only on the first poll.
            If FirstTime Then
                ReadFaults()
                FirstTime = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A failed read ends the list at the records already read.
    ''' </summary>
    Private Sub ReadFaults()
        Dim bytData() As Byte
        Dim intCount, r, i As Integer
        Dim strStatus, strGear, strDesc As String

        flexFaults.Rows.Clear()

        bytData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(0, 1, 0, 0, 2, CH_FAULT_TABLE, False)
        If Not IsArrayAllocated(bytData) Then Exit Sub
        intCount = bytData(0)

        For r = 0 To intCount - 1
            bytData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(1 + r * REC_LEN, REC_LEN, 0, 0, 2, CH_FAULT_TABLE, False)
            If Not IsArrayAllocated(bytData) Then Exit For

            If bytData(1) = 1 Then
                strStatus = "Active"
            Else
                strStatus = "Inactive"
            End If

            Select Case bytData(12)
                Case 0
                    strGear = "N"
                Case 1
                    strGear = "F"
                Case 2
                    strGear = "R"
                Case Else
                    strGear = CStr(bytData(12))
            End Select

            strDesc = ""
            For i = 16 To REC_LEN - 1
                If bytData(i) = 0 Or bytData(i) = 255 Then Exit For
                strDesc = strDesc & Chr(bytData(i))
            Next

            ' Every cell gets a string, since frmReport prints each with Value.ToString.
            flexFaults.Rows.Add(CStr(bytData(0)), strStatus, strDesc, CStr(bytData(2)), _
                                CStr(Byte2(bytData(3), bytData(4))), CStr(Byte2(bytData(5), bytData(6))), _
                                CStr(Byte2(bytData(7), bytData(8))), Format(bytData(9) / 10, "0.0"), _
                                CStr(bytData(10)), CStr(bytData(11)), strGear, CStr(Byte2(bytData(13), bytData(14))))
            ' Lets other window messages be handled between records.
            Application.DoEvents()
        Next r
        ' The columns are sized again to the rows just added.
        flexFaults.AutoResizeColumns()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetFormFonts(Me)
        FirstTime = True

    End Sub

    ''' <summary>
    ''' Also runs on Move, so dragging the window raises it as well.
    ''' </summary>
    Private Sub frmCH_Faults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, Me.Move
        Me.Focus()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' The keys are those frmMain reads when it opens the form.
    ''' </summary>
    Private Sub frmCH_Faults_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Tag = 0 AndAlso Not WindowState = FormWindowState.Minimized Then
            SaveSetting(My.Application.Info.Title, "Settings", "CH_FaultsLeft", CStr(Left))
            SaveSetting(My.Application.Info.Title, "Settings", "CH_FaultsTop", CStr(Top))
            SaveSetting(My.Application.Info.Title, "Settings", "CH_faultsWidth", CStr(Width))
            SaveSetting(My.Application.Info.Title, "Settings", "CH_faultsHeight", CStr(Height))
        End If

        Tag = 1
        If blnActive Then
            blnActive = False
            e.Cancel = True
        End If
    End Sub

End Class
