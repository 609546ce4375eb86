' Reads and writes named controller parameters through ffrmConnect.oComm, turning raw bytes into
' display text and display text back into bytes. The constructor fills m_Pcollect with {number,
' name} pairs keyed by name. Each getter looks up its pair, passes the number and a byte count to
' CCP_DIAG_SVC_UPLOAD, and scales or maps the reply. Most setters fill the shared g_SendData
' buffer, send it with CCP_DIAG_SVC_DNLOAD, then call InitActionCode, and treat any result other
' than 1 as failure. Getters with a _bColor partner cache a colour that the partner returns, so
' the getter must run first; QueryAll runs every reachable getter.
Option Explicit On

Imports System.Drawing
Imports System.ComponentModel


Public Class cParameters
    '
    ' Usage:   Dim Parameters As New cParameters (Class)
    '
    Event ParamError(ByVal message As String)

    ''' <summary>
    ''' Holds one Object() pair per parameter. Element 0 is the Int32 number handed to the upload
    ''' and download calls, and element 1 is the name. Getters index a pair with (0), so a key that
    ''' is not present makes the lookup itself throw; it does not yield Nothing.
    ''' </summary>
    Dim m_Pcollect As New Collection
    ''' <summary>
    ''' Identity object created with this instance and never replaced. Its Boot_Ver decides the
    ''' address used by the EMM_Offset getter, and its EMM_Brd_Rev decides how Oil_Level_Low is
    ''' read.
    ''' </summary>
    Dim IDENTITY As New cIdentity

    ''' <summary>
    ''' Stores the pair {newItem, KeyName} under the string form of Key. The Collection throws when
    ''' a key is already present, so each name can be added only once. Numbers may repeat: 17, 28,
    ''' 56, 59 and 279 are each registered under two names.
    ''' </summary>
    Public Sub Add(newItem As Int32, KeyName As String, Optional Key As Object = Nothing)
        Me.m_Pcollect.Add(New Object() {newItem, KeyName}, CStr(Key))
    End Sub

    ''' <summary>
    ''' Registers 112 parameters, each with its name as both key and KeyName, so a getter's
    ''' m_Pcollect("Name")(0) returns the number given here. Collection keys are compared without
    ''' regard to case, so lookups spelled "Ign_ang" or "ETC_A_Val" still find "Ign_Ang" and
    ''' "ETC_A_VAL".
    ''' </summary>
    Public Sub New()
        Add(8, "Can_Count", "Can_Count")
        Add(9, "Software_Options", "Software_Options")
        Add(10, "Fuel_Flow", "Fuel_Flow")
        Add(11, "clock_JP5", "clock_JP5")
        Add(12, "clock_breakin", "clock_breakin")
        Add(13, "Drv_Cyc", "Drv_Cyc")
        Add(14, "Oil_Type", "Oil_Type")
        Add(15, "Cycle_Items", "Cycle_Items")
        Add(16, "SAFE_Enable", "SAFE_Enable")
        Add(17, "DESS_status", "DESS_status")
        Add(17, "Shift_Int", "Shift_Int")
        Add(18, "SAFE", "SAFE")
        Add(19, "NumDESSKeys", "NumDESSKeys")
        Add(20, "comb_mode", "comb_mode")
        Add(22, "Oil_Level_Low", "Oil_Level_Low")
        Add(23, "RAVE_Pos_Act", "RAVE_Pos_Act")
        Add(26, "Oil_Breakin", "Oil_Breakin")
        Add(27, "Sync_Count", "Sync_Count")
        Add(28, "Analog_voltage", "Analog_voltage")
        Add(28, "Knock_Test", "Knock_Test")
        Add(29, "AUX_IN_LO", "AUX_IN_LO")
        Add(30, "AUX_IN_HI", "AUX_IN_HI")
        Add(31, "TPS_AD", "TPS_AD")
        Add(35, "RAVE_pos_AD", "RAVE_pos_AD")
        Add(41, "Fuel_H2o", "Fuel_H2o")
        Add(42, "RPM", "RPM")
        Add(44, "Torque_CF", "Torque_CF")
        Add(45, "Torque_Corrected", "Torque_Corrected")
        Add(46, "Torque", "Torque")
        Add(47, "Oil_Flow", "Oil_Flow")
        Add(48, "Injquan_AngBase", "Injquan_AngBase")
        Add(49, "Injang_AngBase", "Injang_AngBase")
        Add(51, "Injquan_TimeBase", "Injquan_TimeBase")
        Add(52, "Rate_shape", "Rate_shape")
        Add(53, "Ign_Ang", "Ign_Ang")
        Add(54, "Ign_Dur", "Ign_Dur")
        Add(55, "MAIN_OIL_PERIOD", "MAIN_OIL_PERIOD")
        Add(56, "Exh_Valve", "Exh_Valve")
        Add(56, "Water_Valve", "Water_Valve")
        Add(57, "Ign_Dly", "Ign_Dly")
        Add(58, "Injang_TimeBase", "Injang_TimeBase")
        Add(59, "RAVE_Pos_Cmd", "RAVE_Pos_Cmd")
        Add(59, "Temp_Muff_OB", "Temp_Muff_OB")
        Add(60, "RAVE_duty_cyc", "RAVE_duty_cyc")
        Add(62, "Press_exh", "Press_exh")
        Add(63, "Press_baro", "Press_baro")
        Add(64, "Temp_air", "Temp_air")
        Add(65, "Temp_port", "Temp_port")
        Add(66, "TPS_pct", "TPS_pct")
        Add(67, "Volt_bat_main", "Volt_bat_main")
        Add(68, "Volt_sys", "Volt_sys")
        Add(69, "Temp_EMM", "Temp_EMM")
        Add(70, "Trim_Pos", "Trim_Pos")
        Add(71, "Onboard_oil_level", "Onboard_oil_level")
        Add(72, "Shift_Pos", "Shift_Pos")
        Add(73, "Temp_Stbd", "Temp_Stbd")
        Add(74, "Volt_bat_aux", "Volt_bat_aux")
        Add(75, "Press_water", "Press_water")
        Add(76, "Current_Main", "Current_Main")
        Add(77, "Current_Iso", "Current_Iso")
        Add(78, "Ign_Offset", "Ign_Offset")
        Add(79, "Ign_Ang_Locked", "Ign_Ang_Locked")
        Add(81, "RPM_Max", "RPM_Max")
        Add(82, "CAN_Instance", "CAN_Instance")
        Add(83, "Temp_Port_Max", "Temp_Port_Max")
        Add(84, "Water_Xducer", "Water_Xducer")
        Add(85, "Temp_EMM_Max", "Temp_EMM_Max")
        Add(89, "Trim_Cals", "Trim_Cals")
        Add(90, "clock_eng", "clock_eng")
        Add(94, "clock_PO", "clock_PO")
        Add(101, "bootstrap_status", "bootstrap_status")
        Add(104, "clock_emm", "clock_emm")
        Add(108, "Temp_Stbd_Max", "Temp_Stbd_Max")
        Add(118, "Faults", "Faults")
        Add(120, "CPS_Offset", "CPS_Offset")
        Add(121, "Oil_Since_Low", "Oil_Since_Low")
        Add(144, "Baro_Offset", "Baro_Offset")
        Add(153, "MAIN_OIL_FREQ", "MAIN_OIL_FREQ")
        Add(157, "Cyl_Oil_Freq", "Cyl_Oil_Freq")
        Add(158, "RAVE_Oil_Freq", "RAVE_Oil_Freq")
        Add(159, "Oil_Pw", "Oil_Pw")
        Add(169, "trim_assist", "trim_assist")
        Add(181, "EMM_Offset", "EMM_Offset")
        Add(189, "No_Oil_Runtime", "No_Oil_Runtime")
        Add(190, "GC_Direction", "GC_Direction")
        Add(199, "Idle_Offset", "Idle_Offset")
        Add(200, "TTroll_Offset", "TTroll_Offset")
        Add(216, "Idle_Cont_Enab", "Idle_Cont_Enab")
        Add(220, "Gov_Load", "Gov_Load")
        Add(259, "ETC_A_VAL", "ETC_A_VAL")
        Add(260, "ETC_B_VAL", "ETC_B_VAL")
        Add(267, "ETC_Commanded", "ETC_Commanded")
        Add(268, "ETC_Setpoint", "ETC_Setpoint")
        Add(269, "ETC_Position", "ETC_Position")
        Add(270, "ETC_Checked", "ETC_Checked")
        Add(271, "Shift_Pos_Req", "Shift_Pos_Req")
        Add(272, "Shift_Pos_AD", "Shift_Pos_AD")
        Add(273, "Shift_Pos_DC", "Shift_Pos_DC")
        Add(274, "Shift_Pos_Cntl_State", "Shift_Pos_Cntl_State")
        Add(278, "SHT_Fwd_Lim", "SHT_Fwd_Lim")
        Add(279, "SHT_Rev_Lim", "SHT_Rev_Lim")
        Add(279, "Shift_Limits", "Shift_Limits")
        Add(282, "ETC_A_REF", "ETC_A_REF")
        Add(283, "ETC_B_REF", "ETC_B_REF")
        Add(284, "NSWITCH_POS_A", "NSWITCH_POS_A")
        Add(285, "NSWITCH_POS_B", "NSWITCH_POS_B")
        Add(286, "NSWITCH_FAULT_COUNT", "NSWITCH_FAULT_COUNT")
        Add(287, "NEUTRAL_SW_FLAG", "NEUTRAL_SW_FLAG")
        Add(288, "NSWITCH_POS_C", "NSWITCH_POS_C")
        Add(289, "NSWITCH_POS_D", "NSWITCH_POS_D")
        Add(290, "ClutchDog", "ClutchDog")
        Add(297, "Throttle_Current", "Throttle_Current")
    End Sub

    ''' <summary>
    ''' Replaces the collection instead of removing entries one by one. Afterwards count is zero and
    ''' every getter's key lookup throws until Add registers the names again. An enumerator obtained
    ''' earlier from NewEnum keeps walking the old collection.
    ''' </summary>
    Public Sub Clear()
        Me.m_Pcollect = New Collection
    End Sub

    ''' <summary>
    ''' Shared failure path for the setters. It forwards the message, the time value (2 unless the
    ''' caller passes another) and the header to TimedMsgBox.MsgBoxEx with the exclamation style. It
    ''' neither throws nor raises ParamError, so each caller follows it with Exit Property itself.
    ''' </summary>
    Private Sub Err_Handle(ByVal Msg As String, ByVal Hdr As String, Optional ByVal time As Long = 2)
        TimedMsgBox.MsgBoxEx(Msg, time, MsgBoxStyle.Exclamation, Hdr)
    End Sub


    ''' <summary>
    ''' Touches every registered entry in insertion order by calling, through CallByName, the
    ''' property whose name equals the entry's KeyName. Each call performs a device read and
    ''' refreshes the cached colour fields as a side effect. EMM_Offset is indexed by cylinder, so
    ''' it is called with cylinder 1.
    ''' </summary>
    Public Sub QueryAll()

        Dim Dx, DataPnt As Object
        Dim t1 As Double

        t1 = Timer()

        For Each DataPnt In Me.m_Pcollect                                   ' Re-read all data
            Try
                ' The indexed properties other than EMM_Offset (AUX_IN_HI, AUX_IN_LO, CYCLE_ITEMS,
                ' SHIFT_LIMITS, TRIM_CALS) have no parameterless form, so their calls land in the
                ' Catch. Names such as Can_Count that match no property end the same way.
                If DataPnt(1) = "EMM_Offset" Then
                    Dx = CallByName(Me, CStr(DataPnt(1)), CallType.Get, 1)
                Else
                    Dx = CallByName(Me, CStr(DataPnt(1)), CallType.Get)
                End If
            Catch ex As Exception
                ' Names without a matching parameterless getter are skipped.
            End Try
        Next

    End Sub


    ''' <summary>
    ''' Removes by key string or by 1-based position, as Collection.Remove does. Removing a name
    ''' that a getter or setter uses makes that member throw on its lookup.
    ''' </summary>
    Public Sub Remove(ByVal Index As Object)
        Me.m_Pcollect.Remove(Index)
    End Sub

    ''' <summary>
    ''' Parses "h:mm:ss" text into seconds. Hours are everything before the first colon, minutes are
    ''' the two characters after it, and seconds are the last two characters, so "1:02:03" gives
    ''' 3600 + 120 + 3 = 3723. Text without a colon makes InStr return 0, and the negative length
    ''' then makes the hours Mid call throw.
    ''' </summary>
    Public Function HMS_Sec(ByVal strTime As String) As Long
        Dim hrs As Integer = CInt(Mid(strTime, 1, InStr(strTime, ":") - 1))
        Dim mins As Integer = CInt(Mid(strTime, InStr(strTime, ":") + 1, 2))
        Dim secs As Integer = CInt(Right(strTime, 2))

        HMS_Sec = hrs * 3600L + mins * 60 + secs

    End Function
    ''' <summary>
    ''' Looks up Index(entry) in the collection, so Index must itself be indexable, for example an
    ''' array of keys or positions. The result is the stored {number, name} pair, not a value read
    ''' from the device.
    ''' </summary>
    Public Function item(ByVal Index As Object, ByVal entry As Int32) As Object
        item = Me.m_Pcollect.Item(Index(entry))
    End Function

    ''' <summary>
    ''' Exposes the collection's enumerator so callers can walk the {number, name} pairs in
    ''' insertion order with For Each.
    ''' </summary>
    Public Function NewEnum() As Object


        NewEnum = Me.m_Pcollect.GetEnumerator

    End Function

    ''' <summary>
    ''' Combines two bytes as a signed 16-bit value and returns it as text. When msb exceeds 127 the
    ''' top bit is set and 65536 is subtracted: msb 255 with lsb 246 gives 65526 - 65536 = -10,
    ''' while msb 3 with lsb 232 gives 1000.
    ''' </summary>
    Private Function Sign(ByVal msb As Integer, ByVal lsb As Integer) As String

        If msb > 127 Then
            Sign = Format((msb * 256L + lsb - 65536), "")
        Else
            Sign = Format((msb * 256L + lsb), "")
        End If

    End Function

    ''' <summary>
    ''' Number of registered entries, 112 right after construction.
    ''' </summary>
    ReadOnly Property count() As Long
        Get
            count = Me.m_Pcollect.Count
        End Get
    End Property

    ''' <summary>
    ''' Converts the two bytes with Byte2 and scales by 2 / 1023 * 5. A converted value of 512 gives
    ''' 1024 / 1023 * 5 = 5.0049, shown as "5.005". The field first holds the number and then its
    ''' formatted text.
    ''' </summary>
    ReadOnly Property Analog_voltage() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Analog_voltage")(0), 2, 0, 0, 2, 0, False)
            ' A failed upload returns "ERR" before any scaling. Nearly every getter below performs
            ' this same check right after its upload.
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarAnalog_voltage = Byte2(Bytes(0), Bytes(1), 0)
            mvarAnalog_voltage = Format((mvarAnalog_voltage * 2 / 1023 * 5.0), "0.000")
            Return Me.mvarAnalog_voltage
        End Get
    End Property

    ''' <summary>
    ''' Reads the 32-byte block registered as Faults and reports only bit 0 of byte 7. A failed read
    ''' also returns False, so it looks the same as a clear bit.
    ''' </summary>
    ReadOnly Property ATAC() As Boolean
        Get
            ATAC = False
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Faults")(0), 32, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return False
            ATAC = False
            'Testing bit 0 of Fault byte 7
            If Bytes(7) <> 0 Then
                If (Bytes(7) And 1) = 1 Then ATAC = True
            End If
        End Get
    End Property

    ''' <summary>
    ''' Only the second of the two bytes decides: 1 reads Active with green, and any other value
    ''' reads Inactive with yellow. A failed read returns "ERR" and leaves the previous colour in
    ''' place.
    ''' </summary>
    ReadOnly Property NEUTRAL_SW_FLAG() As String
        Get
            Dim Cmd() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("NEUTRAL_SW_FLAG")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Cmd) Then Return "ERR"

            If Cmd(1) = 1 Then
                NEUTRAL_SW_FLAG = "Active"
                Me.mvarNEUTRAL_SW_FLAG_bcolor = Color.Green
            Else
                NEUTRAL_SW_FLAG = "Inactive"
                Me.mvarNEUTRAL_SW_FLAG_bcolor = Color.Yellow
            End If

        End Get
    End Property

    ''' <summary>
    ''' Returns the colour left by the last successful NEUTRAL_SW_FLAG read, or Nothing before the
    ''' first one.
    ''' </summary>
    ReadOnly Property NEUTRAL_SW_FLAG_bcolor() As Object
        Get
            NEUTRAL_SW_FLAG_bcolor = Me.mvarNEUTRAL_SW_FLAG_bcolor
        End Get
    End Property

    Private mvarNEUTRAL_SW_FLAG_bcolor
    Private mvarNEUTRAL_SW_FLAG
    ''' <summary>
    ''' Default indexed property, so an indexed expression on an instance, such as params(4), reads
    ''' this input. Index is a bit mask applied to the single byte read. With a byte of &amp;H05,
    ''' mask 4 gives Active and green, while mask 2 gives Inactive and yellow.
    ''' </summary>
    Default Public ReadOnly Property AUX_IN_HI(ByVal Index As Byte) As String
        Get
            'UPGRADE_WARNING: Couldn't resolve default property of object m_Pcollect().
            Dim Cmd() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("AUX_IN_HI")(0), 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Cmd) Then Return "ERR"
            If (Cmd(0) And Index) <> 0 Then
                AUX_IN_HI = "Active"
                Me.mvarAUX_IN_HI_bcolor = Color.Green
            Else
                AUX_IN_HI = "Inactive"
                Me.mvarAUX_IN_HI_bcolor = Color.Yellow
            End If
        End Get
    End Property
    ReadOnly Property AUX_IN_HI_bcolor() As Object
        Get
            AUX_IN_HI_bcolor = Me.mvarAUX_IN_HI_bcolor
        End Get
    End Property
    Private mvarAUX_IN_HI_bcolor
    ''' <summary>
    ''' Uses the same bit-mask test as AUX_IN_HI with the colours reversed: a set bit reads Closed
    ''' with yellow, and a clear bit reads Open with green.
    ''' </summary>
    ReadOnly Property AUX_IN_LO(ByVal Index As Byte) As String
        Get
            'UPGRADE_WARNING: Couldn't resolve default property of object m_Pcollect().
            Dim Cmd() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("AUX_IN_LO")(0), 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Cmd) Then Return "ERR"
            If (Cmd(0) And Index) <> 0 Then
                AUX_IN_LO = "Closed"
                Me.mvarAUX_IN_LO_bcolor = Color.Yellow
            Else
                AUX_IN_LO = "Open"
                Me.mvarAUX_IN_LO_bcolor = Color.Green
            End If
        End Get
    End Property
    ReadOnly Property AUX_IN_LO_bcolor() As Object
        Get
            AUX_IN_LO_bcolor = Me.mvarAUX_IN_LO_bcolor
        End Get
    End Property
    Private mvarAUX_IN_LO_bcolor

    ''' <summary>
    ''' Reads the byte registered as bootstrap_status, and any nonzero value reads Closed. The
    ''' colour field then receives an RGB integer, and otherwise a SystemColors colour, so
    ''' Bootstrap_bColor can return either type.
    ''' </summary>
    ReadOnly Property Bootstrap() As String
        Get
            'UPGRADE_WARNING: Couldn't resolve default property of object m_Pcollect().
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("bootstrap_status")(0), 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            If (Bytes(0) <> 0) Then
                Bootstrap = "Closed"
                Me.mvarBootstrap_bColor = RGB(255, 255, 0)
            Else
                Bootstrap = "Open"
                Me.mvarBootstrap_bColor = SystemColors.Window
            End If
        End Get
    End Property
    ReadOnly Property Bootstrap_bColor() As Object
        Get
            Bootstrap_bColor = Me.mvarBootstrap_bColor
        End Get
    End Property
    Private mvarBootstrap_bColor

    ''' <summary>
    ''' Only the second byte is used. Values 0 to 3 are returned as the byte itself and anything
    ''' else as "N/A", so callers may receive either a Byte or a String.
    ''' </summary>
    Property CAN_Instance() As Object
        Get
            Dim Cmd() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("CAN_Instance")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Cmd) Then Return "ERR"

            Select Case Cmd(1)
                Case 0 To 3
                    mvarCAN_Instance = Cmd(1)
                Case Else
                    mvarCAN_Instance = "N/A"
            End Select

            Return Me.mvarCAN_Instance

        End Get

        Set(ByVal value As Object) 'Ok
            ' The first byte is always 0 and the second carries the instance. "N/A" is written as
            ' 255, a value the getter maps back to "N/A". A number above 255 makes CByte throw
            ' before anything is sent.
            g_SendData(0) = 0
            If value.ToString = "N/A" Then
                g_SendData(1) = 255
            Else
                g_SendData(1) = CByte(value)
            End If
            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("CAN_Instance")(0), 2, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then
                Err_Handle("RAM write error", "EMM Instance", 2) : Exit Property
            End If
            ' Action code 179 runs only after a successful RAM write; Idle_Offset and Water_Xducer
            ' commit with the same code.
            Cmd = InitActionCode(179, False, True, False)
            If Cmd <> 1 Then
                Err_Handle("EEPROM write error", "EMM Instance", 2)
            End If
        End Set
    End Property
    Private mvarCAN_Instance

    Property clock_breakin() As String
        Get
            ' Byte2's result is taken as seconds and printed as h:mm:ss. TimeSpan.Hours drops
            ' whole days, so only values below 86400 print their full hour count; 7530, for
            ' example, prints "2:05:30".
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("clock_breakin")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Dim TS As System.TimeSpan = TimeSpan.FromSeconds(Byte2(Bytes(0), Bytes(1), False))

            Dim h As String = TS.Hours.ToString()
            Dim m As String = TS.Minutes.ToString().PadLeft(2, "0"c)
            Dim s As String = TS.Seconds.ToString().PadLeft(2, "0"c)

            ' Format in h:mm:ss format.
            Return (h + ":" + m + ":" + s)
        End Get
        Set(ByVal value As String)

            ' The seconds are kept as text in mvarclock_breakin and turned back into a number with
            ' Val for the byte split. For example, "2:05:30" becomes 7530 and is sent as 29 and
            ' 106, since 29 * 256 + 106 = 7530.
            mvarclock_breakin = CStr(HMS_Sec(value))

            ' Ready() is checked after parsing but before any write. A not-ready controller
            ' therefore leaves mvarclock_breakin updated while nothing is sent.
            If Not Ready() Then
                TimedMsgBox.MsgBoxEx("EMM not ready for action code. Please try again.", 2, MsgBoxStyle.Exclamation, "Let clock_breakin") : Exit Property
            End If

            g_SendData(0) = CByte(Val(mvarclock_breakin) \ 256)
            g_SendData(1) = CByte(Val(mvarclock_breakin) Mod 256)

            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("clock_breakin")(0), 2, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Break-in Clock", 2) : Exit Property
            ' Action code 5 commits this write; RPM_Max, Temp_Port_Max and Temp_Stbd_Max use the
            ' same code.
            Cmd = InitActionCode(5, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "Break-in Clock", 2) : Exit Property

        End Set
    End Property
    Private mvarclock_breakin As String

    Property clock_emm() As Object
        Get
            ' Reads four bytes. The first two give hours through Byte2, and the next two are
            ' minutes and seconds printed with two digits each, so hours 1234 with bytes 5 and 7
            ' print "1234:05:07". A failed read returns Nothing rather than "ERR".
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("clock_emm")(0), 4, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return Nothing
            Dim tempstr As String = Format(Byte2(Bytes(0), Bytes(1), 0), "###0")
            tempstr &= ":" & Format(Bytes(2), "00")
            tempstr &= ":" & Format(Bytes(3), "00")

            Return tempstr

        End Get

        Set(ByVal value As Object)
            Dim Cmd As Byte
            ' Parsing follows HMS_Sec: hours are the text before the first colon, minutes the two
            ' characters after it, and seconds the last two characters.
            Dim tempHrs As String = Mid(CStr(value), 1, InStr(CStr(value), ":") - 1)
            Dim tempMins As String = Mid(CStr(value), InStr(CStr(value), ":") + 1, 2)
            Dim tempSecs As String = Right(CStr(value), 2)

            g_SendData(0) = CByte(Val(tempHrs) \ 256)
            g_SendData(1) = CByte(Val(tempHrs) Mod 256)

            ' These writes use the fixed numbers &H68, &H69 and &H6A rather than a collection
            ' lookup. &H68 is 104, the number registered for clock_emm, and the next two numbers
            ' carry minutes and seconds as one byte each.
            Cmd = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(&H68, 2, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "EMM Clock hours", 2) : Exit Property

            g_SendData(0) = CByte(Val(tempMins))
            Cmd = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(&H69, 1, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "EMM Clock mins", 2) : Exit Property

            g_SendData(0) = CByte(Val(tempSecs))
            Cmd = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(&H6A, 1, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "EMM Clock secs", 2) : Exit Property

            ' Each failed write stops the sequence, so a failed minutes write leaves the hours
            ' already changed. Action code 87 runs only after all three writes succeed.
            Cmd = InitActionCode(87, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "EMM Clock", 2) : Exit Property

            ' The cached text is updated only when every step has succeeded.
            mvarclock_emm = value
        End Set
    End Property
    Private mvarclock_emm

    Property clock_eng() As String
        Get
            ' Uses the same four-byte hours:mm:ss layout as clock_emm. Its setter writes the fixed
            ' numbers &H5A, &H5B and &H5C, where &H5A is 90, the number registered for clock_eng,
            ' and then commits with action code 81.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("clock_eng")(0), 4, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return Nothing
            Dim tempstr As String = Format(Byte2(Bytes(0), Bytes(1), 0), "###0")
            tempstr &= ":" & Format(Bytes(2), "00")
            tempstr &= ":" & Format(Bytes(3), "00")

            Return tempstr

        End Get
        Set(ByVal value As String)
            Dim Cmd As Byte
            Dim tempHrs As String = Mid(value, 1, InStr(value, ":") - 1)
            Dim tempMins As String = Mid(value, InStr(value, ":") + 1, 2)
            Dim tempSecs As String = Right(value, 2)
            g_SendData(0) = CByte(Val(tempHrs) \ 256)
            g_SendData(1) = CByte(Val(tempHrs) Mod 256)

            Cmd = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(&H5A, 2, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Engine Clock hours", 2) : Exit Property

            g_SendData(0) = CByte(Val(tempMins))
            Cmd = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(&H5B, 1, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Engine Clock mins", 2) : Exit Property

            g_SendData(0) = CByte(Val(tempSecs))
            Cmd = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(&H5C, 1, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Engine Clock secs", 2) : Exit Property

            Cmd = InitActionCode(81, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "Engine Clock", 2) : Exit Property

            mvarclock_eng = value
        End Set
    End Property
    Private mvarclock_eng As String

    ReadOnly Property clock_PO() As Object
        Get
            ' Read-only counterpart that uses the four-byte hours:mm:ss layout of clock_emm on the
            ' clock_PO pair.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("clock_PO")(0), 4, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return Nothing
            Dim tempstr As String = Format(Byte2(Bytes(0), Bytes(1), 0), "###0")
            tempstr &= ":" & Format(Bytes(2), "00")
            tempstr &= ":" & Format(Bytes(3), "00")

            Return tempstr

        End Get
    End Property
    Private mvarclock_PO As String


    Property Clutch_obstruct() As String
        Get
            ' Reads the pair registered as ClutchDog and returns Byte2's result as text.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("ClutchDog")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarClutch_obstruct = Byte2(Bytes(0), Bytes(1), 0)
            Return CStr(mvarClutch_obstruct)
        End Get
        Set(value As String)

            '0xFFFF default value. Value is in milliseconds.
            g_SendData(0) = CByte(Val(value) \ 256)
            g_SendData(1) = CByte(Val(value) Mod 256)

            ' The value is split into high and low bytes, so 1500 is sent as 5 and 220, followed
            ' by action code 247. A value above 65535 makes CByte throw before the write.
            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("ClutchDog")(0), 2, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Clutchdog Obstructs", 2) : Exit Property
            Cmd = InitActionCode(247, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "Clutchdog Obstructs", 2)

        End Set
    End Property
    Private mvarClutch_obstruct

    ''' <summary>
    ''' Builds a six-letter string from six bytes, one letter per byte in order: 1 gives "S" and
    ''' anything else gives "H", so {1,0,0,1,1,0} yields "SHHSSH". A failed read returns Nothing.
    ''' </summary>
    ReadOnly Property comb_mode() As String        'Gemini is modified for ZT35
        Get
            Dim Bytes() As Byte
            Dim comb_tmp As String = ""
            Bytes = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("comb_mode")(0), 6, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return Nothing

            For i As Integer = 0 To 5
                If Bytes(i) = 1 Then
                    comb_tmp = comb_tmp & "S"
                Else
                    comb_tmp = comb_tmp & "H"
                End If
            Next

            Return comb_tmp
        End Get
    End Property
    Private mvarcomb_mode As String

    Property CPS_Offset() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("CPS_Offset")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Sign returns the signed value as text, and the integer division by 10 truncates
            ' toward zero, so a raw -125 becomes -12 and 1234 becomes 123.
            mvarCPS_Offset = Sign(Bytes(0), Bytes(1)) \ 10
            Return mvarCPS_Offset
        End Get
        Set(ByVal value As String)
            Dim cycarray As New Collection
            ' These three action codes run in this order after a successful RAM write;
            ' GC_Direction runs the same three.
            cycarray.Add(17) : cycarray.Add(228) : cycarray.Add(238)
            ' The write is refused unless rpm reads exactly "0", so a failed RPM read, which
            ' returns "ERR", also blocks it.
            If rpm <> "0" Then TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2004, 3, MsgBoxStyle.Information, "Crank Sensor Offset") : Exit Property

            ' Only family values 1 to 5 are handled. For any other family the device is left
            ' untouched and no message is shown.
            Select Case ffrmConnect.oFam.varFamily
                Case 1, 2, 3, 4, 5   ' Modified for integration of ZT35 EMM.
                    ' Accepts 0 up to, but not including, 360 degrees and sends tenths, so 123.4
                    ' becomes 1234 and is sent as 4 and 210.
                    If Val(value) >= 0 And Val(value) < 360 Then
                        g_SendData(0) = CByte(Val(value) * 10 \ 256)
                        g_SendData(1) = CByte(Val(value) * 10 Mod 256)

                        Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("CPS_Offset")(0), 2, g_SendData, 0, 0, 2, 0)
                        If Cmd <> 1 Then Err_Handle("RAM write error", "CPS Offset", 2) : Exit Property
                        Dim i As Object
                        ' The loop stops at the first action code that does not return 1, so the
                        ' later codes are not attempted.
                        For Each i In cycarray
                            Cmd = InitActionCode(i, False, True, False)
                            If Cmd <> 1 Then Err_Handle("EEPROM write error", "CPS Offset", 2) : Exit Property
                        Next

                    Else : MsgBox("Value must be between 0 and 359 degrees!!", MsgBoxStyle.OkOnly, "Invalid Entry...") : mvarCPS_Offset = vbNullString
                    End If
            End Select

        End Set
    End Property
    Private mvarCPS_Offset As String

    ReadOnly Property Critical_Oil() As String
        Get
            ' Reads the same pair as No_Oil_Runtime but returns the plain number rather than
            ' h:mm:ss.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("No_Oil_Runtime")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarCritical_Oil = Format(Byte2(Bytes(0), Bytes(1), 0), "####0")
            Return mvarCritical_Oil
        End Get
    End Property
    Private mvarCritical_Oil As String

    ReadOnly Property Current_Iso() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Current_Iso")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Divides by 25.6 and shows one decimal, so a converted 256 gives "10.0"; Current_Main
            ' uses the same scale.
            mvarCurrent_Iso = Byte2(Bytes(0), Bytes(1)) / 25.6
            Return FormatNumber(mvarCurrent_Iso, 1)
        End Get
    End Property
    Private mvarCurrent_Iso As String
    ReadOnly Property Current_Main() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Current_Main")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarCurrent_Main = Byte2(Bytes(0), Bytes(1)) / 25.6
            Return FormatNumber(mvarCurrent_Main, 1)
        End Get
    End Property
    Private mvarCurrent_Main As String
    ''' <summary>
    ''' Indexed view of a 10-byte block that holds five 16-bit counters, high byte first. Item n
    ''' uses bytes 2n and 2n+1, so item 2 with bytes 1 and 44 gives 1 * 256 + 44 = 300. An item
    ''' outside 0 to 4, or a failed read, shows a timed message and returns "ERR".
    ''' </summary>
    Property CYCLE_ITEMS(ByVal item As Integer) As Object 'Ok              ' OK
        Get
            Dim high, low As Byte
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Cycle_Items")(0), 10, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then
                CYCLE_ITEMS = "ERR"
                TimedMsgBox.MsgBoxEx("Failure reading EMM data" & vbCrLf & "Aborting procedure", 2, MsgBoxStyle.Critical, "Cycle_Items property")
                Exit Property
            End If
            Select Case item
                Case 0
                    high = Bytes(0)
                    low = Bytes(1)
                Case 1
                    high = Bytes(2)
                    low = Bytes(3)

                Case 2
                    high = Bytes(4)
                    low = Bytes(5)

                Case 3
                    high = Bytes(6)
                    low = Bytes(7)

                Case 4
                    high = Bytes(8)
                    low = Bytes(9)

                Case Else
                    TimedMsgBox.MsgBoxEx("Requested parameter is unknown", 2, MsgBoxStyle.Critical, "Cycle_Items property")
                    Return "ERR"
            End Select

            mvarCYCLE_ITEMS = high * 256L + low

            Return mvarCYCLE_ITEMS

        End Get

        Set(ByVal Value As Object)
            Dim II As Integer
            ' Value must be between 0 and 65535, because a larger value overflows the Byte high
            ' part and throws.
            Dim high As Byte = Value \ 256
            Dim low As Byte = Value Mod 256

            ' Read-modify-write: the whole block is read and copied into g_SendData first, so the
            ' four counters that are not being changed are written back unchanged.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Cycle_Items")(0), 10, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then
                Err_Handle("Failure reading EMM data" & vbCrLf & "Aborting procedure", "Cycle_Items Let")
                Exit Property
            End If

            For II = 0 To 9 : g_SendData(II) = Bytes(II) : Next
            Select Case item
                Case 0 : g_SendData(0) = high : g_SendData(1) = low
                Case 1 : g_SendData(2) = high : g_SendData(3) = low
                Case 2 : g_SendData(4) = high : g_SendData(5) = low
                Case 3 : g_SendData(6) = high : g_SendData(7) = low
                Case 4 : g_SendData(8) = high : g_SendData(9) = low
                Case 255   'This is to support the CLEAR cycles option
                    ' Item 255 writes the same high byte into every even position and the same low
                    ' byte into every odd position, giving all five counters one value.
                    For II = 0 To 8 Step 2 : g_SendData(II) = high : Next
                    For II = 1 To 9 Step 2 : g_SendData(II) = low : Next
                Case Else
                    Err_Handle("Parameter is not defined", "CYCLE_ITEMS Let") : Exit Property
            End Select

            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Cycle_Items")(0), 10, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("Failure writing RAM data", "Cycle Items") : Exit Property

            ' Action code 29 runs only after the full 10-byte RAM write has succeeded.
            Cmd = InitActionCode(29, False, True, False)
            If Cmd <> 1 Then Err_Handle("Failure writing EEPROM", "Cycle Items") : Exit Property

        End Set
    End Property
    Private mvarCYCLE_ITEMS

    ReadOnly Property CYL_OIL_FREQ() As String

        Get

            Dim Bytes() As Byte
            Dim RaveOilFreq As Single

            ' Only family "2" has a conversion factor; any other family gets a message box and
            ' "ERR" before the read. The raw value times 0.03906 is shown with up to two decimals,
            ' so 1000 gives "39.06".
            Select Case ffrmConnect.oFam.varFamily      ' Freq conversion value changed to 0.03906 from 0.039063
                Case "2"
                    RaveOilFreq = 0.03906
                Case Else
                    MsgBox("This EMM family is not supported.", MsgBoxStyle.Exclamation, "RAVE oil frequency")
                    Return "ERR"
            End Select

            Bytes = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Cyl_Oil_Freq")(0), 2, 0, 0, 2, 0, False)

            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Err.Number = 0
            ' Resume Next lets the getter continue past a runtime error, and error number 11
            ' (division by zero) then turns the result into "ERR".
            On Error Resume Next

            Dim OilTemp As Single = Byte2(Bytes(0), Bytes(1)) * RaveOilFreq
            CYL_OIL_FREQ = Format(OilTemp, "##0.0#")
            If Err.Number = 11 Then CYL_OIL_FREQ = "ERR"

        End Get

    End Property

    ''' <summary>
    ''' Decodes one status byte into text and a colour. The byte table depends on oFam.Rev_Key:
    ''' without it, 0 to 3 mean Normal, Learning 1, Learning 2 and Factory; with it, the same states
    ''' sit at 1 to 4. Values 85, 90 and 165 mean the same in both tables, and unknown values show
    ''' dashes with the window colour.
    ''' </summary>
    ReadOnly Property DESS_status() As String
        Get


            DESS_status = ""
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("DESS_status")(0), 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Select Case ffrmConnect.oFam.Rev_Key
                Case False
                    Select Case Bytes(0)
                        Case 0
                            DESS_status = "Normal"
                            Me.mvarDESS_status_bColor = Color.Green
                        Case 1
                            DESS_status = "Learning 1"
                            Me.mvarDESS_status_bColor = Color.Blue
                        Case 2
                            DESS_status = "Learning 2"
                            Me.mvarDESS_status_bColor = Color.Blue
                        Case 3
                            DESS_status = "Factory"
                            Me.mvarDESS_status_bColor = Color.Yellow
                        Case 85
                            DESS_status = "INVALID"
                            Me.mvarDESS_status_bColor = Color.Magenta
                        Case 90
                            DESS_status = "Not present"
                            Me.mvarDESS_status_bColor = Color.Cyan
                        Case 165
                            DESS_status = "FAULT"
                            Me.mvarDESS_status_bColor = Color.Red
                        Case Else
                            DESS_status = "--------"
                            Me.mvarDESS_status_bColor = SystemColors.Window
                    End Select
                Case True                                                       ' Integrated Reverse Key version
                    ' NumDESSKeys as shown returns Nothing, so this comparison is False and the
                    ' byte table below decides.
                    If NumDESSKeys = "DISABLED" Then                            ' Color code shows sensors present, or not in EMM memory
                        Me.mvarDESS_status_bColor = SystemColors.Window
                        DESS_status = "DISABLED"
                    Else                                                        ' Integrated Reverse Key version
                        Select Case Bytes(0)
                            Case 1
                                DESS_status = "Normal"
                                Me.mvarDESS_status_bColor = Color.Green
                            Case 2
                                DESS_status = "Learning 1"
                                Me.mvarDESS_status_bColor = Color.Blue
                            Case 3
                                DESS_status = "Learning 2"
                                Me.mvarDESS_status_bColor = Color.Blue
                            Case 4
                                DESS_status = "Factory"
                                Me.mvarDESS_status_bColor = Color.Yellow
                            Case 85
                                DESS_status = "INVALID"
                                Me.mvarDESS_status_bColor = Color.Magenta
                            Case 90
                                DESS_status = "Not present"
                                Me.mvarDESS_status_bColor = Color.Cyan
                            Case 165
                                DESS_status = "FAULT"
                                Me.mvarDESS_status_bColor = Color.Red
                            Case Else
                                DESS_status = "--------"
                                Me.mvarDESS_status_bColor = SystemColors.Window
                        End Select
                    End If
            End Select

        End Get
    End Property
    ReadOnly Property DESS_status_bColor() As Object
        Get
            DESS_status_bColor = Me.mvarDESS_status_bColor
        End Get
    End Property

    Private mvarDESS_status As String
    Private mvarDESS_status_bColor
    ReadOnly Property ETC_A_Ref() As Object
        Get
            ' Returns Byte2's result unscaled. ETC_A_Val, ETC_B_Ref, ETC_B_Val and the NSWITCH
            ' getters follow the same pattern on their own keys.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("ETC_A_Ref")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarETC_A_Ref = Byte2(Bytes(0), Bytes(1))
            Return mvarETC_A_Ref
        End Get
    End Property
    Private mvarETC_A_Ref

    ReadOnly Property ETC_A_Val() As Object 'Ok                                  ' VeRIFIED
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("ETC_A_Val")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarETC_A_Val = Byte2(Bytes(0), Bytes(1))
            Return mvarETC_A_Val
        End Get
    End Property

    Private mvarETC_A_Val

    ReadOnly Property ETC_B_Ref() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("ETC_B_Ref")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarETC_B_Ref = Byte2(Bytes(0), Bytes(1))
            Return mvarETC_B_Ref
        End Get
    End Property
    Private mvarETC_B_Ref

    ReadOnly Property ETC_B_Val() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("ETC_B_Val")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarETC_B_Val = Byte2(Bytes(0), Bytes(1))
            Return mvarETC_B_Val
        End Get
    End Property
    Private mvarETC_B_Val

    ''' <summary>
    ''' The getter reads one cylinder's signed offset through CCP_SET_MTA and CCP_UPLOAD instead of
    ''' the diagnostic upload. Only family "2" with boot version "4.00" or "5.00" is supported, both
    ''' with base &amp;H100300. Each cylinder takes two bytes, so cyl 3 reads from &amp;H100306.
    ''' Unsupported combinations show a resource message and return Nothing.
    ''' </summary>
    Property EMM_Offset(ByVal cyl As Int32) As Object 'Ok
        Get

            Dim address As Long
            EMM_Offset = Nothing

            Select Case ffrmConnect.oFam.varFamily
                Case "2"
                    Select Case IDENTITY.Boot_Ver       ' Need boot version to get memory location
                        Case "4.00"
                            address = &H100300
                        Case "5.00"
                            address = &H100300

                        Case Else
                            TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2018, 2, MsgBoxStyle.OkOnly, "EMM Offset values")
                            Exit Property
                    End Select

                Case Else
                    TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2018, 2, MsgBoxStyle.OkOnly, "EMM Offset values")
                    Exit Property
            End Select

            ' CCP_UPLOAD is issued only after CCP_SET_MTA returns 1. A good reply goes through
            ' Sign, so bytes 255 and 236 give -20. Any failure along this path returns "ERR".
            Dim Cmd As Integer = ffrmConnect.oComm.CCP_SET_MTA(address + (cyl * 2), 2, 0, 0)
            If Cmd = 1 Then

                Dim Bytes() As Byte = ffrmConnect.oComm.CCP_UPLOAD(2, 2)
                If IsArrayAllocated(Bytes) Then

                    EMM_Offset = Sign(Bytes(0), Bytes(1))
                    Exit Property
                End If
            End If

            EMM_Offset = "ERR"

        End Get

        Set(ByVal ofset As Object)
            ' The setter uses the diagnostic download instead, at the number registered for
            ' EMM_Offset plus cyl itself rather than cyl * 2. Negative offsets are sent in two's
            ' complement, so -5 becomes 65531, bytes 255 and 251. Action code 20 then commits.
            Dim tempByte As Integer
            tempByte = cyl
            If Val(ofset) < 0 Then
                g_SendData(0) = CByte((Val(ofset + 65536)) \ 256)
                g_SendData(1) = CByte((Val(ofset + 65536)) Mod 256)
            Else
                g_SendData(0) = CByte((Val(ofset)) \ 256)
                g_SendData(1) = CByte((Val(ofset)) Mod 256)
            End If

            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("EMM_Offset")(0) + tempByte, 2, g_SendData, 0, 0, 2, 0)

            If Cmd <> 1 Then Err_Handle("RAM write error", "EMM Offset") : Exit Property
            Cmd = InitActionCode(20, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "EMM Offset")

        End Set

    End Property

    Private mvarEMM_Offset

    ReadOnly Property ETC_Checked() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("ETC_Checked")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Signed tenths: bytes 3 and 232 give 1000 and "100.0", while bytes 255 and 156 give
            ' -100 and "-10.0". ETC_Commanded, ETC_position and ETC_Setpoint use the same
            ' conversion.
            mvarETC_Checked = Format(Sign(Bytes(0), Bytes(1)) / 10, "##0.0")
            Return mvarETC_Checked
        End Get
    End Property
    Private mvarETC_Checked

    ReadOnly Property ETC_Commanded() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("ETC_Commanded")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Return Format(Sign(Bytes(0), Bytes(1)) / 10, "##0.0")
        End Get
    End Property
    Private mvarETC_Commanded
    ReadOnly Property ETC_position() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("ETC_position")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarETC_position = Format(Sign(Bytes(0), Bytes(1)) / 10, "##0.0")
            Return mvarETC_position
        End Get
    End Property
    Private mvarETC_position

    ReadOnly Property ETC_Setpoint() As Object

        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("ETC_Setpoint")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Return Format(Sign(Bytes(0), Bytes(1)) / 10, "##0.0")

        End Get
    End Property
    Private mvarETC_Setpoint

    ''' <summary>
    ''' Summarises the 32-byte fault block as a colour. It returns red as soon as any byte is
    ''' nonzero, except that byte 1 holding exactly &amp;H40 is ignored: byte 1 = &amp;H40 on its
    ''' own gives the control colour, while &amp;H41 gives red. A missing oComm or a failed read
    ''' also gives the control colour.
    ''' </summary>
    ReadOnly Property Faults() As Color

        Get

            Dim Bytes() As Byte = Nothing
            Dim i As Int32

            If Not ffrmConnect.oComm Is Nothing Then Bytes = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Faults")(0), 32, 0, 0, 2, 0, False)
            If IsArrayAllocated(Bytes) Then

                For i = 0 To 31
                    ' The Or of the two Nots is true unless i is 1 and the byte is &H40 at the
                    ' same time, which is what exempts that single value.
                    If Bytes(i) <> 0 AndAlso (Not (i = 1) Or Not (Bytes(i) = &H40)) Then
                        Faults = Color.Red : Exit Property
                    End If
                Next

            End If

            Faults = SystemColors.Control

        End Get
    End Property

    Private mvarFaults


    ReadOnly Property FUEL_FLOW() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Fuel_Flow")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Divides by 25.6 and keeps two decimals below 1 and one decimal otherwise. A
            ' converted 20 gives 0.78125, shown as "0.78", and 512 gives 20, shown as "20.0".
            mvarFuel_Flow = Byte2(Bytes(0), Bytes(1)) / 25.6
            If mvarFuel_Flow < 1 Then Return FormatNumber(mvarFuel_Flow, 2)
            Return FormatNumber(mvarFuel_Flow, 1)
        End Get
    End Property
    Private mvarFuel_Flow As String
    ReadOnly Property Fuel_H2o() As String
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Fuel_H2o")(0), 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Any nonzero byte reads as Water, and the colour field then holds an RGB integer;
            ' otherwise it holds a SystemColors colour.
            If Bytes(0) Then

                Fuel_H2o = "Water"
                Me.mvarFuel_H2o_bColor = RGB(255, 128, 0)
            Else
                Fuel_H2o = "OK"
                Me.mvarFuel_H2o_bColor = SystemColors.Window
            End If

        End Get
    End Property
    ReadOnly Property Fuel_H2o_bColor() As Object
        Get
            Fuel_H2o_bColor = Me.mvarFuel_H2o_bColor
        End Get
    End Property
    Private mvarFuel_H2o As String
    Private mvarFuel_H2o_bColor
    'Faults
    Property GC_Direction() As Object
        Get
            ' Maps the two-byte pattern to a direction name. 65535 (bytes 255 and 255) is NORM,
            ' and 21930 (85 * 256 + 170) is CORO, matching what the setter writes. Any other value
            ' is MISMATCH, and a failed read returns "ERROR" with the control colour.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("GC_Direction")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then
                GC_Direction = "ERROR"
                Me.mvarGC_Direction_bColor = SystemColors.Control
                Exit Property
            End If

            mvarGC_Direction = Byte2(Bytes(0), Bytes(1), 0)
            Select Case mvarGC_Direction
                Case 65535
                    GC_Direction = "NORM"
                    Me.mvarGC_Direction_bColor = Color.Green
                Case 21930
                    GC_Direction = "CORO"
                    Me.mvarGC_Direction_bColor = Color.Red
                Case Else
                    GC_Direction = "MISMATCH"
                    Me.mvarGC_Direction_bColor = Color.White
            End Select

        End Get

        Set(ByVal value As Object)
            Dim Cmd As Byte
            Dim cycarray As New Collection

            ' Only the exact texts "NORM" and "CORO" are accepted; anything else shows a message
            ' and nothing is sent.
            Select Case value
                Case "NORM"
                    g_SendData(0) = 255
                    g_SendData(1) = 255

                Case "CORO"
                    g_SendData(0) = 85
                    g_SendData(1) = 170

                Case Else
                    Err_Handle("Unhandled Error", "GC Direction Set") : Exit Property
            End Select

            Cmd = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("GC_Direction")(0), 2, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "GC Direction Set") : Exit Property

            ' After the RAM write, the same three action codes as CPS_Offset run in order,
            ' stopping at the first failure.
            cycarray.Add(17) : cycarray.Add(228) : cycarray.Add(238)
            Dim i As Object
            For Each i In cycarray
                Cmd = InitActionCode(i, False, True, False)
                If Cmd <> 1 Then Err_Handle("EEPROM write error", "GC Direction Set") : Exit Property
            Next

        End Set
    End Property

    ReadOnly Property GC_Direction_bColor() As Object
        Get
            GC_Direction_bColor = Me.mvarGC_Direction_bColor
        End Get
    End Property
    Private mvarGC_Direction_bColor
    Private mvarGC_Direction
    ReadOnly Property Gov_Load() As Object
        Get
            ' Reads eight bytes but uses only bytes 2 and 3, through SignInt. Str puts a leading
            ' space before a non-negative number, so 42 returns " 42".
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Gov_Load")(0), 8, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERROR"
            mvarGov_Load = Str(SignInt(Bytes(2), Bytes(3)))

            Return Me.mvarGov_Load

        End Get
    End Property

    Private mvarGov_Load
    ''' <summary>
    ''' The getter returns the single byte as read. The setter writes one byte through CByte, so
    ''' values above 255 throw, and it runs no action code after the RAM write.
    ''' </summary>
    Property Idle_Controller_Status() As Object
        Get
            Dim Cmd() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Idle_Cont_Enab")(0), 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Cmd) Then Return "ERR"
            Idle_Controller_Status = Cmd(0)

        End Get

        Set(ByVal value As Object)
            g_SendData(0) = CByte(value)
            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Idle_Cont_Enab")(0), 1, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Idle Controller") : Exit Property

        End Set
    End Property
    'Idle_offset
    Property Idle_Offset() As String
        Get

            ' Reads a signed value through SignInt and formats it as a whole number, returning
            ' "ERROR" rather than "ERR" on a failed read.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Idle_Offset")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERROR"
            mvarIdle_Offset = Format(SignInt(Bytes(0), Bytes(1)), "###0")
            Return mvarIdle_Offset

        End Get

        Set(ByVal value As String)

            ' Negative values are sent as value + 65536, so -50 becomes 65486, bytes 255 and 206.
            ' Non-negative values are split directly.
            If Val(value) >= 0 Then
                g_SendData(0) = CByte(Val(value) \ 256)
                g_SendData(1) = CByte(Val(value) Mod 256)
            Else
                g_SendData(0) = CByte((Val(value) + 65536) \ 256)
                g_SendData(1) = CByte((Val(value) + 65536) Mod 256)
            End If

            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Idle_Offset")(0), 2, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Idle Offset") : Exit Property
            Cmd = InitActionCode(179, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "Idle Offset")
        End Set
    End Property
    Private mvarIdle_Offset

    ReadOnly Property Ign_Ang() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Ign_ang")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Reports 3600 minus the raw value, in tenths: a raw 3400 gives 200 and "20.0", and a
            ' raw value above 3600 gives a negative angle. Injang_AngBase and Injang_TimeBase use
            ' the same conversion.
            mvarIgn_Ang = Format(((3600 - Byte2(Bytes(0), Bytes(1), 0)) / 10), "##0.0")
            Return mvarIgn_Ang
        End Get

    End Property
    Private mvarIgn_Ang As String

    ReadOnly Property IGN_DLY() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("IGN_DLY")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Divides by 1000 and shows three decimals, so 1500 gives "1.500".
            Return Format((Byte2(Bytes(0), Bytes(1), 0) / 1000), "#0.000")
        End Get

    End Property
    Private mvarIgn_Dly As String
    Private mvarIgn_Dur As String

    ReadOnly Property Ign_Ang_Locked() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Ign_Ang_Locked")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Folds the raw value into 1 to 3600 tenths as 3600 minus (raw mod 3600). A result up
            ' to 1800 prints result / 10 with BTDC, and a larger one prints (3600 - result) / 10
            ' with ATDC. Raw 3400 gives 200, labelled 20 BTDC; raw 100 gives 3500, labelled 10
            ' ATDC; raw 0 gives 3600, labelled 0 ATDC.
            mvarIgn_Ang_Locked = 3600L - (Bytes(0) * 256L + Bytes(1)) Mod 3600
            If mvarIgn_Ang_Locked <= 1800 Then
                ' Str adds a leading space to the non-negative number, and Chr(176) sits between
                ' it and the label.
                Ign_Ang_Locked = Str(mvarIgn_Ang_Locked / 10) & " " & Chr(176) & " BTDC"
            Else
                Ign_Ang_Locked = Str((3600 - mvarIgn_Ang_Locked) / 10) & " " & Chr(176) & " ATDC"
            End If
            Return Ign_Ang_Locked
        End Get
    End Property
    Private mvarIgn_Ang_Locked As String

    ''' <summary>
    ''' Makes three separate reads, and any failed read returns "ERR": an angle (3600 minus the
    ''' Injang_TimeBase raw value), RPM, and the Ign_Dly value. It subtracts CInt(30 * rpm * delay /
    ''' 500000) tenths, so angle 3400 at 3000 rpm with delay 1000 gives 3400 - 180 = 3220, shown as
    ''' "322.0".
    ''' </summary>
    ReadOnly Property Ign_Equiv_Ang() As String

        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Injang_TimeBase")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Dim tempVar1 As Long = 3600 - Byte2(Bytes(0), Bytes(1), 0)

            Bytes = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("RPM")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Dim tempVar2 As Integer = Byte2(Bytes(0), Bytes(1), 0)

            Bytes = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Ign_Dly")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Dim tempVar3 As Long = Byte2(Bytes(0), Bytes(1), 0)
            Ign_Equiv_Ang = Format((tempVar1 - CInt(30L * tempVar2 * tempVar3 / 500000)) / 10, "###0.0")

        End Get
    End Property
    Private mvarIgn_Equiv_Ang As String

    ReadOnly Property Ign_Equiv_Dly() As String

        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("RPM")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Dim tempVar As Integer = Byte2(Bytes(0), Bytes(1), 0)

            ' Zero RPM returns "N/A" instead of dividing. Otherwise the Ign_Ang text is subtracted
            ' from the Injang_AngBase text as numbers, scaled by 16.666666666667 and divided by
            ' RPM, so "30.0" and "20.0" at 1000 rpm give "0.167". Both inner getters perform their
            ' own reads.
            If tempVar > 0 Then

                Ign_Equiv_Dly = Format(((Injang_AngBase - Ign_Ang) * 16.666666666667) / tempVar, "#0.000")

            Else
                Ign_Equiv_Dly = "N/A"
            End If

        End Get

    End Property
    Private mvarIgn_Equiv_Dly As String

    Property Ign_Offset() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Ign_Offset")(0), 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' A signed byte in tenths: a byte above 127 is taken as value - 256, so 241 reads as
            ' -15 and shows "-1.5".
            If Bytes(0) > 127 Then mvarIgn_Offset = Bytes(0) - 256 Else mvarIgn_Offset = Bytes(0)
            Return Format(mvarIgn_Offset / 10, "#0.0#")
        End Get

        Set(ByVal value As String)

            ' The setter reverses this: -1.5 becomes 256 - 15 = 241 and 2.3 becomes 23. A result
            ' outside 0 to 255 makes CByte throw before anything is sent.
            If value < 0 Then
                g_SendData(0) = CByte(256 + 10 * CSng(value))
            Else
                g_SendData(0) = CByte(10 * CSng(value))
            End If

            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Ign_Offset")(0), 1, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Ignition Offset") : Exit Property
            ' The three action codes 4, 227 and 237 each run even when an earlier one failed, and
            ' every failure shows its own message.
            Cmd = InitActionCode(4, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "EMM_Brd_PN")
            Cmd = InitActionCode(227, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "EMM_Brd_PN")
            Cmd = InitActionCode(237, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "EMM_Brd_PN")


        End Set

    End Property
    Private mvarIgn_Offset As String

    ReadOnly Property Injang_AngBase() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Injang_AngBase")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Return Format(((3600 - Byte2(Bytes(0), Bytes(1), 0)) / 10), "##0.0")
        End Get
    End Property
    Private mvarInjang_AngBase As String

    ReadOnly Property Injang_TimeBase() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Injang_TimeBase")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Return Format(((3600 - Byte2(Bytes(0), Bytes(1), 0)) / 10), "##0.0")
        End Get
    End Property
    Private mvarInjang_TimeBase As String

    ReadOnly Property Injquan_AngBase() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Injquan_AngBase")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Divides by 250 with one decimal, so 5000 gives "20.0"; Injquan_TimeBase is identical
            ' apart from its key.
            Return Format(Byte2(Bytes(0), Bytes(1)) / 250, "##0.0")
        End Get
    End Property
    Private mvarInjquan_AngBase As String

    ReadOnly Property Injquan_TimeBase() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Injquan_TimeBase")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Return Format(Byte2(Bytes(0), Bytes(1)) / 250, "##0.0")
        End Get
    End Property
    Private mvarInjquan_TimeBase As String

    ReadOnly Property Knock_Test() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Knock_Test")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Returns Byte2's result unformatted, as an Object.
            Return Byte2(Bytes(0), Bytes(1), False)
        End Get
    End Property

    ReadOnly Property MAIN_OIL_FREQ() As String
        Get


            Dim Bytes() As Byte
            ' Uses the factor 0.039063 with no family check, so 1000 gives 39.063, shown as
            ' "39.06". The cylinder and RAVE oil-frequency getters instead use 0.03906 and accept
            ' only family "2".
            Dim MainOilFreq As Single = 0.039063
            Err.Number = 0
            On Error Resume Next

            Bytes = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("MAIN_OIL_FREQ")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"


            mvarMAIN_OIL_FREQ = Format(Byte2(Bytes(0), Bytes(1)) * MainOilFreq, "##0.0#")
            If Err.Number = 11 Then mvarMAIN_OIL_FREQ = "ERR"
            Return mvarMAIN_OIL_FREQ

        End Get

    End Property
    Private mvarMAIN_OIL_FREQ
    ReadOnly Property MAIN_OIL_PERIOD() As String

        Get

            Dim Bytes() As Byte
            ' Converts the raw count to a per-minute rate as 60 / (raw * 0.002), so raw 500 gives
            ' "60.0" and raw 1000 gives "30.0". A zero raw value returns "ERR" before the
            ' division.
            Dim MainOilTime As Single = 0.002

            On Error Resume Next

            Bytes = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("MAIN_OIL_PERIOD")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"


            If Byte2(Bytes(0), Bytes(1)) = 0 Then Return "ERR"
            mvarMAIN_OIL_PERIOD = Format(1 / (Byte2(Bytes(0), Bytes(1)) * MainOilTime) * 60, "##0.0#")
            If Err.Number = 11 Then mvarMAIN_OIL_PERIOD = "ERR"

            Return mvarMAIN_OIL_PERIOD

        End Get

    End Property
    Private mvarMAIN_OIL_PERIOD As String

    ReadOnly Property NSWITCH_POS_B() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("NSWITCH_POS_B")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarNSWITCH_POS_B = Byte2(Bytes(0), Bytes(1))
            Return mvarNSWITCH_POS_B
        End Get
    End Property
    ReadOnly Property NSWITCH_POS_C() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("NSWITCH_POS_C")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarNSWITCH_POS_C = Byte2(Bytes(0), Bytes(1))
            Return mvarNSWITCH_POS_C
        End Get
    End Property
    ReadOnly Property NSWITCH_POS_D() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("NSWITCH_POS_D")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarNSWITCH_POS_D = Byte2(Bytes(0), Bytes(1))
            Return mvarNSWITCH_POS_D
        End Get
    End Property
    ReadOnly Property NSWITCH_FAULT_COUNT() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("NSWITCH_FAULT_COUNT")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarNSWITCH_FAULT_COUNT = Byte2(Bytes(0), Bytes(1))
            Return mvarNSWITCH_FAULT_COUNT
        End Get
    End Property
    Property No_Oil_Runtime() As String
        Get
            ' Shows the seconds count as h:mm:ss in the same way as clock_breakin, and a failed
            ' read also shows a timed message.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("No_Oil_Runtime")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then
                No_Oil_Runtime = "ERR"
                TimedMsgBox.MsgBoxEx("Failure reading EMM data" & vbCrLf & "Aborting procedure", 2, MsgBoxStyle.Critical, "No_Oil_Runtime property")
                Exit Property
            End If
            Dim TS As System.TimeSpan = TimeSpan.FromSeconds(Byte2(Bytes(0), Bytes(1), False))

            Dim h As String = TS.Hours.ToString()
            Dim m As String = TS.Minutes.ToString().PadLeft(2, "0"c)
            Dim s As String = TS.Seconds.ToString().PadLeft(2, "0"c)

            ' Format in h:mm:ss format.
            Return (h + ":" + m + ":" + s)

        End Get

        Set(ByVal Value As String)
            ' Parses with HMS_Sec and sends the seconds as two bytes, then runs action code 30.
            ' The text is cached only after both steps succeed.
            Dim HMS_Val As Long = HMS_Sec(Value)
            g_SendData(0) = HMS_Val \ 256
            g_SendData(1) = HMS_Val Mod 256
            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("No_Oil_Runtime")(0), 2, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "No Oil Runtime") : Exit Property

            Cmd = InitActionCode(30, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "No Oil Runtime") : Exit Property
            mvarNo_Oil_Runtime = Value
        End Set

    End Property

    Private mvarNo_Oil_Runtime As String
    ''' <summary>
    ''' Always returns Nothing; DESS_status compares this value with "DISABLED".
    ''' </summary>
    ReadOnly Property NumDESSKeys
        Get
            NumDESSKeys = Nothing
        End Get
    End Property
    Property Oil_Breakin() As String
        Get

            ' The getter maps byte 1 to Active with green and any other value to Inactive. The
            ' setter only stores the text locally and sends nothing to the device.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Oil_Breakin")(0), 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            If Bytes(0) = 1 Then

                Oil_Breakin = "Active"
                mvarOil_Breakin_bColor = Color.Green
            Else
                Oil_Breakin = "Inactive"
                mvarOil_Breakin_bColor = SystemColors.Window
            End If

        End Get


        Set(ByVal value As String)

            mvarOil_Breakin = value

        End Set

    End Property
    Private mvarOil_Breakin As String

    ReadOnly Property Oil_Breakin_bColor() As Object
        Get
            Oil_Breakin_bColor = Me.mvarOil_Breakin_bColor
        End Get
    End Property
    Private mvarOil_Breakin_bColor

    ReadOnly Property ONBOARD_OIL_LEVEL() As String

        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Onboard_oil_level")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            ONBOARD_OIL_LEVEL = Format(Byte2(Bytes(0), Bytes(1), 0) / 10, "##0.0")

        End Get

    End Property


    ReadOnly Property Oil_Level_Low()
        Get
            Dim Bytes() As Byte
            Dim Oil_Level As Integer
            ' Board revisions 3 and 4 derive the low-oil flag from the onboard level reading: 250
            ' or less counts as low (1), and 251 or more as OK (0). Other revisions read the
            ' single Oil_Level_Low byte directly, and any value other than 0 or 1 displays "ERR"
            ' in yellow.
            Select Case IDENTITY.EMM_Brd_Rev                                                    ' New EMM digital Inputs coding for board rev  3, 4
                Case 3, 4

                    Bytes = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Onboard_oil_level")(0), 2, 0, 0, 2, 0, False)
                    If Not IsArrayAllocated(Bytes) Then Return "ERR"

                    Oil_Level = Byte2(Bytes(0), Bytes(1))                                       ' Convert to oil level contact closure information
                    If Oil_Level <= 250 Then
                        Oil_Level = 1
                    Else
                        Oil_Level = 0
                    End If

                Case Else

                    Bytes = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Oil_Level_Low")(0), 1, 0, 0, 2, 0, False)
                    If Not IsArrayAllocated(Bytes) Then Return "ERR"

                    Oil_Level = Bytes(0)

            End Select

            Select Case Oil_Level
                Case 1
                    mvarOil_Level_Low = "LOW"
                    mvarOil_Level_Low_bColor = Color.Red
                Case 0
                    mvarOil_Level_Low = "OK"
                    mvarOil_Level_Low_bColor = SystemColors.Window
                Case Else                                  ' Display ERR is anything other than 0 or 1 is returned
                    mvarOil_Level_Low = "ERR"
                    mvarOil_Level_Low_bColor = Color.Yellow
            End Select

            Oil_Level_Low = mvarOil_Level_Low

        End Get
    End Property
    ReadOnly Property Oil_Level_Low_bColor()
        Get
            Oil_Level_Low_bColor = Me.mvarOil_Level_Low_bColor
        End Get
    End Property
    Private mvarOil_Level_Low_bColor
    Private mvarOil_Level_Low
    ReadOnly Property Oil_Pw() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Oil_Pw")(0), 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Doubles the byte and shows two decimals, so 37 gives "74.00".
            mvarOil_Pw = Bytes(0)
            Return Format(mvarOil_Pw * 2, "##0.00")
        End Get
    End Property
    Private mvarOil_Pw As String
    Property Oil_Since_Low()
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Oil_Since_Low")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Builds the value from the two bytes directly. The setter splits it again, so 300 is
            ' sent as 1 and 44, and then runs action code 242.
            mvarOil_Since_Low = Val(Bytes(0) * 256 + Bytes(1))
            If mvarOil_Since_Low > 65535 Then Return "ERR"
            Return mvarOil_Since_Low
        End Get

        Set(ByVal value)

            g_SendData(0) = CByte(Val(value) \ 256)
            g_SendData(1) = CByte(Val(value) Mod 256)

            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Oil_Since_Low")(0), 2, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Oil Since Low") : Exit Property

            Cmd = InitActionCode(242, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "Oil Since Low") : Exit Property

        End Set


    End Property

    Private mvarOil_Since_Low

    Property Oil_type() As String
        Get 'Gemini test passed 05/06/2015
            ' A zero byte selects the first oil-type text and any other value the second.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Oil_Type")(0), 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            If Bytes(0) = 0 Then
                Oil_type = "Using XD-100"
            Else
                Oil_type = "Using TC-W3"
            End If

        End Get

        Set(ByVal value As String)
            Dim cmd_array As New Collection
            Dim II As Object
            Dim Cmd As Byte
            Dim OilTypeValue As Byte
            ' Matches the end of the given text with Like. The matching type's three action codes
            ' run first, and only then is 255 or 0 written to RAM, the reverse of the order the
            ' other setters use. Text that matches neither type sends nothing.
            If value Like "*TC-W3" Then
                cmd_array.Add(48) : cmd_array.Add(230) : cmd_array.Add(240)
                For Each II In cmd_array
                    Cmd = InitActionCode(II, False, True, False)
                    If Cmd <> 1 Then Err_Handle("EEPROM write error", "Oil Type") : Exit Property
                Next
                OilTypeValue = 255 'This is TCW3 value
            ElseIf value Like "*XD-100" Then
                cmd_array.Add(47) : cmd_array.Add(229) : cmd_array.Add(239)
                For Each II In cmd_array
                    Cmd = InitActionCode(II, False, True, False)
                    If Cmd <> 1 Then Err_Handle("EEPROM write error", "Oil Type") : Exit Property
                Next
                OilTypeValue = 0 'This is XD100 value
            Else
                Err_Handle("Unknown oil type", "Oil Type") : Exit Property
            End If

            g_SendData(0) = OilTypeValue

            Cmd = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Oil_Type")(0), 1, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Oil Type") : Exit Property

        End Set

    End Property
    Private mvarOil_Type As String

    ReadOnly Property Press_baro() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Press_baro")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Divides by 25.6, so a converted 2560 gives "100.0".
            Return Format(Byte2(Bytes(0), Bytes(1)) / 25.6, "###.0")
        End Get
    End Property
    Private mvarPress_baro As String
    ReadOnly Property Press_exh() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Press_exh")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Divides by 6.370304 and shows two decimals.
            Return Format(Byte2(Bytes(0), Bytes(1), 1) / 6.370304, "##0.00")
        End Get

    End Property
    Private mvarPress_exh As String

    'next
    ReadOnly Property press_water() As Object
        Get
            ' Divides by 25.6, then caches and returns the formatted text.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Press_water")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            mvarpress_water = Format(((Byte2(Bytes(0), Bytes(1), 0)) / 25.6), "#0.0")
            Return Me.mvarpress_water
        End Get
    End Property

    ReadOnly Property Rate_shape() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Rate_shape")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Multiplies by 0.01220703125, so a raw 8192 gives exactly 100, shown as "100.000".
            Return Format(Byte2(Bytes(0), Bytes(1)) * 0.01220703125, "#0.000")
        End Get
    End Property
    Private mvarRate_shape As String

    ReadOnly Property RAVE_duty_cyc() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("RAVE_duty_cyc")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Integer division by 10 drops the last digit, so 457 gives 45.
            Return Byte2(Bytes(0), Bytes(1)) \ 10
        End Get
    End Property
    Private mvarRAVE_duty_cyc
    ReadOnly Property RAVE_Oil_Freq() As String
        Get

            Dim Bytes() As Byte
            Dim RaveOilFreq As Single

            ' Uses the same family check, factor and error-11 handling as CYL_OIL_FREQ, on its own
            ' key.
            Select Case ffrmConnect.oFam.varFamily

                Case "2"
                    RaveOilFreq = 0.03906
                Case Else
                    MsgBox("This EMM family is not supported.", MsgBoxStyle.Exclamation, "RAVE oil frequency")
                    Return "ERR"
            End Select

            Bytes = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("RAVE_Oil_Freq")(0), 2, 0, 0, 2, 0, False)

            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Err.Number = 0
            On Error Resume Next

            Dim OilTemp As Single = Byte2(Bytes(0), Bytes(1)) * RaveOilFreq
            RAVE_Oil_Freq = Format(OilTemp, "##0.0#")
            If Err.Number = 11 Then RAVE_Oil_Freq = "ERR"

        End Get

    End Property

    ReadOnly Property RAVE_Pos_Act() As Object
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("RAVE_Pos_Act")(0), 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Byte 0 means Down with green and 2 means Up with blue. Byte 1 and every other value
            ' show ERROR with the window colour, stored in the field that RAVE_bColor returns.
            Select Case Bytes(0)
                Case 0
                    RAVE_Pos_Act = "Down"
                    Me.mvarRAVE_bColor = Color.Green
                Case 2
                    RAVE_Pos_Act = "Up"
                    Me.mvarRAVE_bColor = Color.Blue
                Case Else
                    RAVE_Pos_Act = "ERROR"
                    Me.mvarRAVE_bColor = SystemColors.Window
            End Select

        End Get

    End Property
    ReadOnly Property RAVE_bColor() As Object
        Get
            RAVE_bColor = Me.mvarRAVE_bColor
        End Get
    End Property
    Private mvarRAVE_bColor
    Private mvarRAVE_Pos_Act
    Private mvarRAVE_pos_AD
    Private mvarRAVE_Pos_Cmd
    Private mvarRave_pos_pct

    ReadOnly Property rpm() As String        'Ok
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("RPM")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Returns Byte2's result as text; the CPS_Offset setter requires this text to be
            ' exactly "0" before it writes.
            Return Byte2(Bytes(0), Bytes(1))
        End Get
    End Property
    Private mvarRPM As String
    Property RPM_Max() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("RPM_Max")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Return Format(Byte2(Bytes(0), Bytes(1)), "####0")
        End Get

        Set(ByVal value As String)
            Dim Cmd As Byte
            Dim max_temp As Integer
            ' Clamps the value to 0 to 10000 before splitting, so 12000 is sent as 10000, bytes 39
            ' and 16, followed by action code 5.
            If Val(value) > 10000 Then
                max_temp = 10000
            ElseIf Val(value) < 0 Then
                max_temp = 0
            Else
                max_temp = Val(value)
            End If

            g_SendData(0) = max_temp \ 256
            g_SendData(1) = max_temp Mod 256

            Cmd = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("RPM_Max")(0), 2, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Max RPM") : Exit Property

            Cmd = InitActionCode(5, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "Max RPM")

        End Set
    End Property
    Private mvarRPM_Max As String

    ReadOnly Property SAFE() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("SAFE")(0), 1, 0, 0, 2, 0, False)
            Dim answer As String

            ' Byte value 1 reads Yes and any other value No; a failed read gives "ERR".
            If Not IsArrayAllocated(Bytes) Then
                answer = "ERR"
            ElseIf Bytes(0) = 1 Then
                answer = "Yes"
            Else
                answer = "No"
            End If
            Return answer


        End Get

    End Property
    Private mvarSAFE As String

    Property SAFE_Enable()
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("SAFE_Enable")(0), 1, 0, 0, 2, 0, False)
            Dim answer As String

            If Not IsArrayAllocated(Bytes) Then
                answer = "ERR"
            ElseIf Bytes(0) = 1 Then
                answer = "Yes"
            Else : answer = "No"
            End If
            Return answer
        End Get

        Set(ByVal value)
            ' Sends 1 only for the exact text "Yes" and 0 for anything else, with no action code
            ' after the RAM write.
            If value = "Yes" Then
                g_SendData(0) = 1
            Else
                g_SendData(0) = 0
            End If
            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("SAFE_Enable")(0), 1, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "SAFE Enable") : Exit Property
        End Set

    End Property
    Private mvarSAFE_Enable

    WriteOnly Property Shift_cycles() As String  'Gemini is modified for ZT35

        Set(ByVal value As String)

            ' Sends a four-byte counter, most significant byte first. For example, 100000 goes out
            ' as 0, 1, 134 and 160, since 65536 + 134 * 256 + 160 = 100000. Action code 10 then
            ' commits.
            g_SendData(0) = CByte(Val(value) \ 16777216)
            g_SendData(1) = CByte((Val(value) Mod 16777216) \ 65536)
            g_SendData(2) = CByte((Val(value) Mod 65536) \ 256)
            g_SendData(3) = CByte((Val(value) Mod 256))

            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Shift_cycles")(0), 4, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Shift Cycles") : Exit Property

            Cmd = InitActionCode(10, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "Shift Cycles") : Exit Property

        End Set

    End Property

    ReadOnly Property Shift_Int() As String 'ok
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Shift_Int")(0), 1, 0, 0, 2, 0, False)
            ' Any nonzero byte reads Closed, with an RGB yellow integer as the colour. A failed
            ' read returns "ERR" without touching the colour.
            If Not IsArrayAllocated(Bytes) Then
                Shift_Int = "ERR"
            ElseIf Bytes(0) Then
                Shift_Int = "Closed"
                Me.mvarShift_Int_bColor = RGB(255, 255, 0)
            Else
                Shift_Int = "Open"
                Me.mvarShift_Int_bColor = SystemColors.Window

            End If

        End Get

    End Property
    Private mvarShift_Int As String
    ReadOnly Property Shift_Int_bColor() As Object
        Get
            Shift_Int_bColor = Me.mvarShift_Int_bColor

        End Get

    End Property
    Private mvarShift_Int_bColor

    ''' <summary>
    ''' Two 16-bit limits in a 4-byte block: item 0 at bytes 0 and 1, item 1 at bytes 2 and 3. The
    ''' setter reads the block first so that the other limit is preserved, accepts item 255 to give
    ''' both limits one value, and commits with action code 115, shared with TRIM_CALS.
    ''' </summary>
    Property SHIFT_LIMITS(ByVal item As Integer) As Object             ' GEMINI OK
        Get
            Dim high, low As Byte
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Shift_Limits")(0), 4, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then
                SHIFT_LIMITS = "ERR"
                TimedMsgBox.MsgBoxEx("Failure reading EMM data", 2, MsgBoxStyle.Critical, "Get Shift_Limits")
                Exit Property
            End If

            Select Case item
                Case 0
                    high = Bytes(0)
                    low = Bytes(1)
                Case 1
                    high = Bytes(2)
                    low = Bytes(3)

                Case Else
                    TimedMsgBox.MsgBoxEx("Requested parameter is unknown", 2, MsgBoxStyle.Critical, "Get Shift_Limits")
                    Return "ERR"
            End Select

            mvarSHIFT_LIMITS = high * 256L + low
            Return mvarSHIFT_LIMITS

        End Get

        Set(ByVal Value As Object)

            Dim newhigh, newlow As Byte
            Dim II As Integer

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Shift_Limits")(0), 4, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then
                Err_Handle("Failure reading EMM data" & vbCrLf & "Aborting procedure", "Shift_Limits Let")
                Exit Property
            End If

            newhigh = Value \ 256
            newlow = Value Mod 256

            For II = 0 To 3 : g_SendData(II) = Bytes(II) : Next

            Select Case item
                Case 0
                    g_SendData(0) = newhigh
                    g_SendData(1) = newlow
                Case 1
                    g_SendData(2) = newhigh
                    g_SendData(3) = newlow
                Case 255
                    g_SendData(0) = newhigh
                    g_SendData(1) = newlow
                    g_SendData(2) = newhigh
                    g_SendData(3) = newlow
                Case Else
                    Err_Handle("Parameter is not defined", "Shift_Limits Let") : Exit Property
            End Select

            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Shift_Limits")(0), 4, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("Failure writing RAM data", "Shift_Limits Let") : Exit Property

            Cmd = InitActionCode(115, False, True, False)
            If Cmd <> 1 Then Err_Handle("Failure writing EEPROM", "let Shift_Limits") : Exit Property

        End Set
    End Property
    Private mvarSHIFT_LIMITS

    'ok
    ReadOnly Property Shift_Pos() As Object 'ok
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Shift_Pos")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            ' Formats the value in tenths, then picks a colour by comparing that text as a number:
            ' 0 to 5 gives yellow, 47.5 to 52.5 green and 90 to 100 blue. Values in the gaps, such
            ' as 20.0 or 60.0, get the window colour.
            mvarShift_Pos = Format(Byte2(Bytes(0), Bytes(1), 0) / 10, "##0.0")
            Select Case mvarShift_Pos
                Case 0 To 5
                    Me.mvarShift_Pos_bcolor = Color.Yellow
                Case 47.5 To 52.5
                    Me.mvarShift_Pos_bcolor = Color.Green
                Case 90 To 100
                    Me.mvarShift_Pos_bcolor = Color.Blue
                Case Else
                    Me.mvarShift_Pos_bcolor = SystemColors.Window
            End Select
            Return Me.mvarShift_Pos
        End Get
    End Property
    Private mvarShift_Pos

    'PROPERTY SHIFT_POS (_ Added 2017-06-26
    ReadOnly Property Shift_Pos_AD() As Object 'Ok
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Shift_Pos_AD")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Return Byte2(Bytes(0), Bytes(1))
        End Get
    End Property
    ReadOnly Property Shift_Pos_bcolor()
        Get

            Return Me.mvarShift_Pos_bcolor
        End Get
    End Property
    Private mvarShift_Pos_bcolor
    ReadOnly Property Shift_Pos_Cntl_State() As Object          ' GEMINI TESTED VERIFIED OK
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Shift_Pos_Cntl_State")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            ' Maps the 16-bit state to text: 0 to 2 name positions, 10 to 13 moves between them,
            ' and 111 and 112 compare against the setpoint. Any other value, including 3 or 4,
            ' reads "ERR".
            Select Case Byte2(Bytes(0), Bytes(1))
                Case 0
                    Shift_Pos_Cntl_State = "NEUTRAL"
                Case 1
                    Shift_Pos_Cntl_State = "FWD"
                Case 2
                    Shift_Pos_Cntl_State = "REV"
                Case 5
                    Shift_Pos_Cntl_State = "UNKNOWN - ACTUATOR PARKED"
                Case 10
                    Shift_Pos_Cntl_State = "NEUT>FWD"
                Case 11
                    Shift_Pos_Cntl_State = "FWD>NEUT"
                Case 12
                    Shift_Pos_Cntl_State = "NEUT>REV"
                Case 13
                    Shift_Pos_Cntl_State = "REV>NEUT"
                Case 111
                    Shift_Pos_Cntl_State = ">SETPOINT"
                Case 112
                    Shift_Pos_Cntl_State = "<SETPOINT"
                Case Else
                    Shift_Pos_Cntl_State = "ERR"
            End Select
        End Get

    End Property

    ReadOnly Property Shift_Pos_DC() As Object 'Ok
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Shift_Pos_DC")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarShift_Pos_DC = Format((Byte2(Bytes(0), Bytes(1), 1) / 10), "##0.0")
            Return Me.mvarShift_Pos_DC

        End Get

    End Property

    Private mvarShift_Pos_DC

    ReadOnly Property Shift_Pos_Req() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Shift_Pos_Req")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            ' The outer range check limits the inner mapping to 0, 1 and 2, and every other value
            ' reads "ERR".
            Select Case Byte2(Bytes(0), Bytes(1))
                Case 0 To 2
                    Select Case Byte2(Bytes(0), Bytes(1))
                        Case 0
                            Shift_Pos_Req = "NEUTRAL"
                        Case 1
                            Shift_Pos_Req = "FWD"
                        Case 2
                            Shift_Pos_Req = "REV"
                    End Select
                Case Else
                    Shift_Pos_Req = "ERR"
            End Select
        End Get
    End Property
    Private mvarShift_Pos_Req
    ReadOnly Property SHT_Fwd_Lim() As Object

        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("SHT_Fwd_Lim")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarSHT_Fwd_Lim = Byte2(Bytes(0), Bytes(1))
            Return mvarSHT_Fwd_Lim

        End Get


    End Property
    Private mvarSHT_Fwd_Lim
    ReadOnly Property SHT_Rev_Lim() As Object

        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("SHT_Rev_Lim")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            mvarSHT_Rev_Lim = Byte2(Bytes(0), Bytes(1))
            Return mvarSHT_Rev_Lim

        End Get



    End Property


    Private mvarSHT_Rev_Lim
    Property Soft_Options() As String
        Get
            ' Reads four bytes, inverts each with Not and appends its eight-character Bin text,
            ' giving a 32-character string with byte 0 first. A failed read returns Nothing. The
            ' setter reverses both steps and commits with action code 148.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Software_Options")(0), 4, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return Nothing
            mvarSoft_Options = Bin(Not Bytes(0), 8) : mvarSoft_Options &= Bin(Not Bytes(1), 8) : mvarSoft_Options &= Bin(Not Bytes(2), 8)
            mvarSoft_Options &= Bin(Not Bytes(3), 8)
            Return mvarSoft_Options
        End Get

        Set(ByVal value As String)

            Dim II As Integer
            For II = 0 To 3
                ' Each 8-character group is inverted back, matching the getter. value needs at
                ' least 32 characters, and group II starts at position II*8 + 1.
                g_SendData(II) = Not CByte(BinToDec(Mid(value, (II * 8) + 1, 8)))
            Next
            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Software_Options")(0), 4, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Software Options") : Exit Property
            Cmd = InitActionCode(148, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "Software Options") : Exit Property

        End Set

    End Property

    Private mvarSoft_Options As String

    ReadOnly Property Sync_Count() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Sync_Count")(0), 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Returns the byte value itself.
            mvarSync_Count = Bytes(0)
            Return Me.mvarSync_Count
        End Get
    End Property
    Private mvarSync_Count

    ReadOnly Property Temp_air() As String
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Temp_air")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Divides by 25.6 with one decimal, so a converted 2560 gives "100.0". Temp_EMM,
            ' Temp_EMM_Max, Temp_Muff_OB, Temp_port, Temp_Port_Max, Temp_Stbd and Temp_Stbd_Max
            ' share this conversion.
            Temp_air = Format(Byte2(Bytes(0), Bytes(1), 1) / 25.6, "##0.0")

        End Get
    End Property

    ReadOnly Property Temp_EMM() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Temp_EMM")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Temp_EMM = Format(Byte2(Bytes(0), Bytes(1), 1) / 25.6, "##0.0")
        End Get

    End Property

    ReadOnly Property Temp_EMM_Max() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Temp_EMM_Max")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Temp_EMM_Max = Format(Byte2(Bytes(0), Bytes(1), 1) / 25.6, "##0.0")
        End Get

    End Property


    ReadOnly Property Temp_Muff_OB() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Temp_Muff_OB")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Temp_Muff_OB = Format(Byte2(Bytes(0), Bytes(1), 1) / 25.6, "##0.0")
        End Get

    End Property

    ReadOnly Property Temp_port() As String
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Temp_port")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Temp_port = Format(Byte2(Bytes(0), Bytes(1), 1) / 25.6, "##0.0")

        End Get

    End Property
    Property Temp_Port_Max() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Temp_Port_Max")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Temp_Port_Max = Format(Byte2(Bytes(0), Bytes(1), 1) / 25.6, "##0.0")
        End Get

        Set(ByVal value As String)

            Dim Cmd As Byte
            Dim value_temp As Integer

            ' Clamps to -60 to 200, scales by 25.6 and sends negative results as value + 65536.
            ' For example, 100 becomes 2560, bytes 10 and 0, and -40 becomes -1024 + 65536 =
            ' 64512, bytes 252 and 0. Action code 5 then commits.
            If Val(value) > 200 Then
                value_temp = 200
            ElseIf Val(value) < -60 Then
                value_temp = -60
            Else
                value_temp = Val(value)
            End If

            If value_temp >= 0 Then
                g_SendData(0) = (value_temp * 25.6) \ 256
                g_SendData(1) = (value_temp * 25.6) Mod 256
            Else
                g_SendData(0) = (value_temp * 25.6 + 65536) \ 256
                g_SendData(1) = (value_temp * 25.6 + 65536) Mod 256
            End If

            Cmd = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Temp_Port_Max")(0), 2, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Port Max Temp") : Exit Property

            Cmd = InitActionCode(5, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "Port Max Temp") : Exit Property

        End Set
    End Property

    Private mvarTemp_Port_Max As String

    ReadOnly Property Temp_Stbd() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Temp_Stbd")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Temp_Stbd = Format(Byte2(Bytes(0), Bytes(1), 1) / 25.6, "##0.0")
        End Get

    End Property

    Private mvarTemp_Stbd As String
    Property Temp_Stbd_Max() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Temp_Stbd_Max")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Temp_Stbd_Max = Format(Byte2(Bytes(0), Bytes(1), 1) / 25.6, "##0.0")

        End Get

        Set(ByVal value As String)

            Dim Cmd As Byte
            Dim value_temp As Integer

            ' Uses the same clamp, scaling and action code as the Temp_Port_Max setter, on its own
            ' key.
            If Val(value) > 200 Then
                value_temp = 200
            ElseIf Val(value) < -60 Then
                value_temp = -60
            Else
                value_temp = Val(value)
            End If

            If value_temp >= 0 Then
                g_SendData(0) = (value_temp * 25.6) \ 256
                g_SendData(1) = (value_temp * 25.6) Mod 256
            Else
                g_SendData(0) = (value_temp * 25.6 + 65536) \ 256
                g_SendData(1) = (value_temp * 25.6 + 65536) Mod 256

            End If

            Cmd = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Temp_Stbd_Max")(0), 2, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("RAM write error", "Stbd Max Temp") : Exit Property

            Cmd = InitActionCode(5, False, True, False)
            If Cmd <> 1 Then Err_Handle("EEPROM write error", "Stbd Max Temp") : Exit Property

        End Set
    End Property

    ReadOnly Property TORQUE() As String
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Torque")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Err.Number = 0
            On Error Resume Next

            ' Tenths with one decimal, where error 11 during the conversion yields "ERR".
            ' Torque_CF and Torque_Corrected are identical apart from their keys.
            Dim TorqueErr As String = Format(Byte2(Bytes(0), Bytes(1), 1) / 10, "###0.0")
            If Err.Number = 11 Then TorqueErr = "ERR"

            Return TorqueErr
        End Get

    End Property
    ReadOnly Property Torque_CF() As String
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Torque_CF")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Err.Number = 0
            On Error Resume Next

            Dim TorqueErr As String = Format(Byte2(Bytes(0), Bytes(1), 1) / 10, "###0.0")
            If Err.Number = 11 Then TorqueErr = "ERR"

            Return TorqueErr
        End Get

    End Property

    ReadOnly Property Torque_Corrected() As String
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Torque_Corrected")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Err.Number = 0
            On Error Resume Next

            Dim TorqueErr As String = Format(Byte2(Bytes(0), Bytes(1), 1) / 10, "###0.0")
            If Err.Number = 11 Then TorqueErr = "ERR"

            Return TorqueErr
        End Get

    End Property

    ReadOnly Property Helm_Pressure() As String

        Get

            ' Reads a 26-byte block at the fixed number 167 and returns bytes 0 and 1 divided by
            ' 10 with integer division. Pump_Pressure, IPS_Effort, IPS_Current, IPS_Duty_Cycle and
            ' IPS_Temperature use the following pairs, from 2-3 up to 10-11, each with its own
            ' full upload.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(167, 26, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Err.Number = 0
            On Error Resume Next
            Return CStr(Byte2(Bytes(0), Bytes(1)) \ 10)

        End Get

    End Property

    ReadOnly Property Pump_Pressure() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(167, 26, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Err.Number = 0
            On Error Resume Next
            Return CStr(Byte2(Bytes(2), Bytes(3)) \ 10)
        End Get

    End Property

    ReadOnly Property IPS_Effort() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(167, 26, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Err.Number = 0
            On Error Resume Next
            Return CStr(Byte2(Bytes(4), Bytes(5)) \ 10)
        End Get

    End Property

    ReadOnly Property IPS_Current() As String
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(167, 26, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Err.Number = 0
            On Error Resume Next
            Return CStr(Byte2(Bytes(6), Bytes(7)) \ 10)
        End Get

    End Property

    ReadOnly Property IPS_Duty_Cycle() As String
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(167, 26, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Err.Number = 0
            On Error Resume Next
            Return CStr(Byte2(Bytes(8), Bytes(9)) \ 10)
        End Get

    End Property

    ReadOnly Property IPS_Temperature() As String
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(167, 26, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Err.Number = 0
            On Error Resume Next
            Return CStr(Byte2(Bytes(10), Bytes(11)) \ 10)

        End Get

    End Property

    ReadOnly Property Boat_Speed() As String

        Get

            ' Reads two bytes at the fixed number 43 and passes them to MPStoMPH, formatted with
            ' three decimals.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(43, 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Err.Number = 0
            On Error Resume Next
            Return Format(MPStoMPH(Bytes(0), Bytes(1)), "0.000")

        End Get

    End Property


    ReadOnly Property IPS_PK_Current() As String
        Get

            ' Uses the last four bytes of the 26-byte block, 22 to 25, through Byte4_FP and
            ' Sci_Notn; IPS_Current_Integrator uses bytes 18 to 21 in the same way.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(167, 26, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Err.Number = 0
            On Error Resume Next
            Return Sci_Notn(Byte4_FP(Bytes(22), Bytes(23), Bytes(24), Bytes(25)))


        End Get

    End Property

    ReadOnly Property IPS_Current_Integrator() As String
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(167, 26, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Err.Number = 0
            On Error Resume Next
            Return Sci_Notn(Byte4_FP(Bytes(18), Bytes(19), Bytes(20), Bytes(21)))


        End Get

    End Property

    ReadOnly Property TPS_AD() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("TPS_AD")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Scales by 5 / 1023, so 1023 gives "5.00" and 512 gives "2.50".
            Return Format(Byte2(Bytes(0), Bytes(1)) * 5 / 1023, "#0.00")
        End Get
    End Property
    Private mvarTPS_AD As String
    ReadOnly Property TPS_pct() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("TPS_pct")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Tenths with one decimal, so 456 gives "45.6".
            Return Format(Byte2(Bytes(0), Bytes(1)) / 10, "##0.0")
        End Get
    End Property
    Private mvarTPS_pct As String
    ''' <summary>
    ''' Returns the armed flag cached by the last Trim_Assist_Status call, which is False before any
    ''' call; Trim_Assist_Enabled returns the enabled flag the same way.
    ''' </summary>
    ReadOnly Property Trim_Assist_Armed() As Boolean
        Get
            Trim_Assist_Armed = Me.mvarTrim_Assist_Armed
        End Get
    End Property
    ReadOnly Property Trim_Assist_Armed_bcolor() As Object
        Get
            Trim_Assist_Armed_bcolor = Me.mvarTrim_Assist_Armed_bcolor
        End Get
    End Property
    Private mvarTrim_Assist_Enabled As Boolean
    Private mvarTrim_Assist_Armed As Boolean

    Private mvarTrim_Assist_Armed_bcolor
    ReadOnly Property Trim_Assist_Enabled() As Boolean
        Get
            Trim_Assist_Enabled = Me.mvarTrim_Assist_Enabled
        End Get
    End Property

    ReadOnly Property Trim_Assist_Status() As Boolean

        Get

            ' Reads two bytes: byte 0 is the enabled flag and byte 1 the armed flag, each valid
            ' only as 0 or 1. It returns True only when both are valid. The enabled flag is stored
            ' before byte 1 is checked, so an invalid armed byte still leaves the enabled flag
            ' updated.
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("trim_assist")(0), 2, 0, 0, 2, 0, False)

            If Not IsArrayAllocated(Bytes) Then GoTo x

            Select Case Bytes(0)
                Case 0
                    mvarTrim_Assist_Enabled = False
                Case 1
                    mvarTrim_Assist_Enabled = True
                Case Else
                    GoTo x
            End Select

            Select Case Bytes(1)
                Case 0
                    mvarTrim_Assist_Armed = False
                    mvarTrim_Assist_Armed_bcolor = SystemColors.Control
                Case 1
                    mvarTrim_Assist_Armed = True
                    mvarTrim_Assist_Armed_bcolor = Color.Green
                Case Else
                    GoTo x
            End Select

            Trim_Assist_Status = True

            Exit Property
' Single exit for every failed read and invalid byte reached through GoTo x.
x:          Trim_Assist_Status = False

        End Get

    End Property

    ''' <summary>
    ''' Three 16-bit values in a 6-byte block, item n at bytes 2n and 2n+1. The setter reads the
    ''' block first to preserve the other two values, has no all-items case, and commits with action
    ''' code 115.
    ''' </summary>
    Property TRIM_CALS(ByVal item As Integer) As Object
        Get
            Dim high, low As Byte
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Trim_Cals")(0), 6, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            Select Case item
                Case 0
                    high = Bytes(0)
                    low = Bytes(1)
                Case 1
                    high = Bytes(2)
                    low = Bytes(3)
                Case 2
                    high = Bytes(4)
                    low = Bytes(5)
                Case Else
                    TimedMsgBox.MsgBoxEx("Requested parameter is unknown", 2, MsgBoxStyle.Critical, "Get Trim_Cals")
                    Return "ERR"
            End Select

            mvarTRIM_CALS = high * 256L + low
            Return mvarTRIM_CALS
        End Get
        Set(ByVal value)

            Dim high As Byte = value \ 256
            Dim low As Byte = value Mod 256
            Dim II As Integer

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Trim_Cals")(0), 6, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then
                Err_Handle("Failure reading EMM data" & vbCrLf & "Aborting procedure", "Trim_Cals Let")
                Exit Property
            End If

            For II = 0 To 5 : g_SendData(II) = Bytes(II) : Next

            Select Case item
                Case 0
                    g_SendData(0) = high
                    g_SendData(1) = low
                Case 1
                    g_SendData(2) = high
                    g_SendData(3) = low
                Case 2
                    g_SendData(4) = high
                    g_SendData(5) = low
                Case Else
                    Err_Handle("Parameter is not defined", "Trim_Cals Let") : Exit Property
            End Select

            Dim Cmd As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Trim_Cals")(0), 6, g_SendData, 0, 0, 2, 0)
            If Cmd <> 1 Then Err_Handle("Failure writing RAM data", "Trim Calibrations") : Exit Property

            Cmd = InitActionCode(115, False, True, False)
            If Cmd <> 1 Then Err_Handle("Failure writing EEPROM", "Trim Calibrations") : Exit Property

        End Set
    End Property
    Private mvarTRIM_CALS

    ReadOnly Property Trim_Pos() As String
        Get

            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Trim_Pos")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Tenths with one decimal, cached before returning.
            mvarTrim_Pos = Format(Byte2(Bytes(0), Bytes(1), 0) / 10, "##0.0")
            Return mvarTrim_Pos

        End Get

    End Property

    Private mvarTrim_Pos
    Private mvarVPP_Pos
    ReadOnly Property Throttle_Current() As Object
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Throttle_Current")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Divides by 132.7104 and shows up to two decimals.
            Throttle_Current = Format(Byte2(Bytes(0), Bytes(1), 0) / 132.7104, "##0.0#")
        End Get
    End Property
    ReadOnly Property NSWITCH_POS_A() As Object                     'GEMINI OK
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("NSWITCH_POS_A")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarNSWITCH_POS_A = Byte2(Bytes(0), Bytes(1))
            Return mvarNSWITCH_POS_A
        End Get
    End Property

    ReadOnly Property Volt_bat_aux() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Volt_bat_aux")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            ' Divides by 51.2, so 640 gives "12.5"; Volt_bat_main is identical, and Volt_sys
            ' divides by 25.6 instead.
            Return Format(Byte2(Bytes(0), Bytes(1), 0) / 51.2, "#0.0")
        End Get

    End Property
    ReadOnly Property Volt_bat_main() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Volt_bat_main")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            Return Format(Byte2(Bytes(0), Bytes(1), 0) / 51.2, "#0.0")
        End Get

    End Property

    ReadOnly Property Volt_sys() As String
        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Volt_sys")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"
            mvarVolt_sys = Format(Byte2(Bytes(0), Bytes(1), 0) / 25.6, "#0.0")
            Return mvarVolt_sys
        End Get
    End Property
    Private mvarVolt_sys As String

    Property Water_Xducer() As Object

        Get
            Dim Bytes() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(m_Pcollect("Water_Xducer")(0), 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(Bytes) Then Return "ERR"

            ' Only the second byte decides: &HFF reads Not Installed, 0 Installed 30 and 1
            ' Installed 50. Any other value shows a message box and returns "ERR".
            Select Case Bytes(1)
                Case &HFF
                    mvarWater_Xducer = "Not Installed"
                Case 0
                    mvarWater_Xducer = "Installed 30"
                Case 1
                    mvarWater_Xducer = "Installed 50"
                Case Else
                    MsgBox("H2O pressure sensor configuration is unknown", MsgBoxStyle.Exclamation, "CAN H2O flag")
                    mvarWater_Xducer = "ERR"
            End Select
            Return Me.mvarWater_Xducer
        End Get

        Set(ByVal Value As Object)

            Dim Cmd As Byte

            ' Writes only for the two EMM types listed below; every other type gets a message and
            ' nothing is sent. Each choice accepts either a digit "0", "1" or "2" or the getter's
            ' own text, and anything else is written as 255, 255, the Not Installed pattern.
            ' Action code 179 then commits.
            Select Case ffrmConnect.oFam.EmmType

                Case "SSR Golden Eagle", "SSR Bat"

                    Select Case Value.ToString

                        Case "0", "Not Installed"
                            g_SendData(0) = 255
                            g_SendData(1) = 255

                        Case "1", "Installed 30"
                            g_SendData(0) = 0
                            g_SendData(1) = 0

                        Case "2", "Installed 50"
                            g_SendData(0) = 0
                            g_SendData(1) = 1

                        Case Else
                            g_SendData(0) = 255
                            g_SendData(1) = 255

                    End Select


                    Cmd = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(m_Pcollect("Water_Xducer")(0), 2, g_SendData, 0, 0, 2, 0)

                    If Cmd <> 1 Then Err_Handle("Failure writing RAM data", "Water Transducer") : Exit Property

                    Cmd = InitActionCode(179, False, True, False)
                    If Cmd <> 1 Then Err_Handle("Failure writing EEPROM", "Water Transducer") : Exit Property

                Case Else
                    Err_Handle("This engine family is not supported", "Water Transducer")

            End Select


        End Set
    End Property


    Private mvarWater_Xducer


    Private mvarpress_water




    Private mvarTemp_air As String
    Private mvarTemp_EMM As String
    Private mvarTemp_Stbd_Max As String
    Private mvarTemp_port As String
    Private mvarTemp_EMM_Max As String
    Private mvarTemp_RTD_Muffler As String
    Private mvarAnalog_voltage

    Private mvarNeut As String
    Private mvarNeut_bColor
    Private mvarStart_Cyc As String
    Private mvarVolt_bat_aux As String
    Private mvarVolt_bat_main As String

    Private mvarNSWITCH_POS_A
    Private mvarNSWITCH_POS_B
    Private mvarNSWITCH_POS_C
    Private mvarNSWITCH_POS_D
    Private mvarNSWITCH_FAULT_COUNT
End Class
