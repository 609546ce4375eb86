' Stand-in for VCIWRAPPERLib, the ActiveX wrapper of the USB-CAN adapter driver, which cannot be had
' here. It offers one simulated adapter whose bus is SimBus (stubs/SimBus.vb): what the program
' transmits goes to the simulated modules, and their answers land in the receive queue when they pass
' the filters set with VCI_AssignRxQueObj. Only the members frmConnect.vb, Ccomm.vb and NMEA.vb call.
Namespace VCIWRAPPERLib

    ''' <summary>
    ''' One adapter as BoardCollection lists it.
    ''' </summary>
    Public Class Board
        Public ReadOnly Property Index() As Long
            Get
                Return 0
            End Get
        End Property
        Public ReadOnly Property Type() As Long
            Get
                Return 1
            End Get
        End Property
        Public ReadOnly Property Name() As String
            Get
                Return "Simulated USB-CAN"
            End Get
        End Property
        Public ReadOnly Property Manufacturer() As String
            Get
                Return "Simulation"
            End Get
        End Property
        Public ReadOnly Property Info() As String
            Get
                Return "Simulated CAN bus (devices.txt)"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The adapters found: always the one simulated board.
    ''' </summary>
    Public Class BoardCollection
        Private ReadOnly m_Board As New Board

        Public ReadOnly Property Count() As Integer
            Get
                Return 1
            End Get
        End Property

        Public ReadOnly Property DefaultBoard() As Board
            Get
                Return m_Board
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The adapter. Calls return 1 on success. Queue handles: 1 transmit, 2 receive.
    ''' </summary>
    Public Class CVCIWrap
        Private Const TX_QUEUE As Long = 1
        Private Const RX_QUEUE As Long = 2
        ' Serial within the range frmConnect accepts (above 100000000, up to 100010000).
        Private Const SERIAL As String = "SIM100004711"

        Private m_blnStarted As Boolean
        Private m_intRxSize As Integer = 40
        Private ReadOnly m_RxQueue As New Queue(Of SimFrame)
        Private ReadOnly m_Filters As New List(Of Long())   '{id, mask}: a frame passes when id and mask agree
        Private m_lngCount As Long

        Public Function VCI_SelectHardware(ByRef lngBoardNum As Long, ByRef lngBoardType As Long, ByRef strBoardName As String, _
                                           ByRef strManufacturer As String, ByRef strBoardInfo As String, ByRef strAddInfo As String) As Integer
            Dim b As New Board
            lngBoardNum = b.Index
            lngBoardType = b.Type
            strBoardName = b.Name
            strManufacturer = b.Manufacturer
            strBoardInfo = b.Info
            strAddInfo = "Not initialized"
            Return 1
        End Function

        ''' <summary>
        ''' Opens the board and returns its handle (-1 when there is none).
        ''' </summary>
        Public Function VCI2_PrepareBoard(ByVal lngBoardType As Long, ByVal lngBoardNum As Long, ByVal strAddInfo As String) As Integer
            m_blnStarted = False
            m_RxQueue.Clear()
            m_Filters.Clear()
            Return 0
        End Function

        Public Function VCI_CancelBoard(ByVal intBoardHdl As Integer) As Integer
            m_blnStarted = False
            m_RxQueue.Clear()
            Return 1
        End Function

        Public Function VCI_ReadBoardInfo(ByVal intBoardHdl As Integer, ByRef lngHW_Version As Long, ByRef lngFW_Version As Long, ByRef lngDD_Version As Long, _
                                          ByRef lngSW_Version As Long, ByRef bytCan_Num As Byte, ByRef lngTime_Stamp As Long, ByRef lngTimeout_res As Long, _
                                          ByRef lngMem_Pool_Size As Long, ByRef bytIRQ_Num As Byte, ByRef lngBoard_Seg As Long, ByRef strSerial_Number As String, _
                                          ByRef strHW_Type As String) As Integer
            lngHW_Version = 1
            lngFW_Version = 1
            lngDD_Version = 1
            lngSW_Version = 1
            bytCan_Num = 1
            lngTime_Stamp = 1
            lngTimeout_res = 1
            lngMem_Pool_Size = 0
            bytIRQ_Num = 0
            lngBoard_Seg = 0
            strSerial_Number = SERIAL
            strHW_Type = "Simulated USB-CAN"
            Return 1
        End Function

        Public Function VCI_InitCan(ByVal intBoardHdl As Integer, ByVal intCanNum As Integer, ByVal intBt0 As Integer, ByVal intBt1 As Integer, ByVal intMode As Integer) As Integer
            Return 1
        End Function

        ''' <summary>
        ''' Queue type 0 is transmit, 1 receive; the handle comes back in lngQueHdl.
        ''' </summary>
        Public Function VCI_ConfigQueue(ByVal intBoardHdl As Integer, ByVal intCanNum As Integer, ByVal intQueType As Integer, ByVal intQueSize As Integer, _
                                        ByVal intLimit As Integer, ByVal intUpdateTime As Integer, ByVal intTsRes As Integer, ByRef lngQueHdl As Long) As Integer
            If intQueType = 1 Then
                m_intRxSize = intQueSize
                lngQueHdl = RX_QUEUE
            Else
                lngQueHdl = TX_QUEUE
            End If
            Return 1
        End Function

        ''' <summary>
        ''' Mode 1 adds an acceptance filter: a frame passes when its identifier agrees with lngID
        ''' in every bit set in lngMask.
        ''' </summary>
        Public Function VCI_AssignRxQueObj(ByVal intBoardHdl As Integer, ByVal lngQueHdl As Long, ByVal intMode As Integer, ByVal lngID As Long, ByVal lngMask As Long) As Integer
            If intMode = 1 Then m_Filters.Add(New Long() {lngID And &HFFFFFFFFL, lngMask And &HFFFFFFFFL})
            Return 1
        End Function

        Public Function VCI_StartCan(ByVal intBoardHdl As Integer, ByVal intCanNum As Integer) As Integer
            m_blnStarted = True
            Return 1
        End Function

        ''' <summary>
        ''' Takes the adapter off the bus and empties the receive queue.
        ''' </summary>
        Public Function VCI_ResetCan(ByVal intBoardHdl As Integer, ByVal intCanNum As Integer) As Integer
            m_blnStarted = False
            m_RxQueue.Clear()
            Return 1
        End Function

        ''' <summary>
        ''' Sends one frame (29-bit identifier). The simulated nodes answer at once; the answers are
        ''' queued when they pass a filter and the queue has room. The tool's own frame is not echoed.
        ''' </summary>
        Public Function VCI_TransmitObj(ByVal intBoardHdl As Integer, ByVal lngQueHdl As Long, ByVal lngID As Long, ByVal intLength As Integer, ByVal Data As Object) As Integer
            If Not m_blnStarted Then Return 0
            Dim bytData(7) As Byte
            Dim src() As Byte = CType(Data, Byte())
            Array.Copy(src, bytData, Math.Min(Math.Min(intLength, 8), src.Length))
            For Each frame As SimFrame In SimBus.Transmit(lngID And &H1FFFFFFFL, bytData)
                If Accepted(frame.ID) AndAlso m_RxQueue.Count < m_intRxSize Then m_RxQueue.Enqueue(frame)
            Next
            Return 1
        End Function

        ''' <summary>
        ''' Number of frames waiting in the receive queue.
        ''' </summary>
        Public Function VCI_ReadQueStatus(ByVal intBoardHdl As Integer, ByVal lngQueHdl As Long) As Integer
            Return Math.Min(m_RxQueue.Count, 255)
        End Function

        ''' <summary>
        ''' Takes the oldest frame from the receive queue: its running number, identifier, remote
        ''' flag (0, data frame), extended-frame flag and data. Returns the number of frames read.
        ''' </summary>
        Public Function VCI_ReadQueObj(ByVal intBoardHdl As Integer, ByVal lngQueHdl As Long, ByRef lngMsgNum As Long, ByRef lngID As Long, _
                                       ByRef bytRemote As Byte, ByRef blnExtended As Boolean, ByRef Data As Object, ByVal intCount As Integer) As Integer
            If m_RxQueue.Count = 0 Then Return 0
            Dim frame As SimFrame = m_RxQueue.Dequeue()
            m_lngCount += 1
            lngMsgNum = m_lngCount
            lngID = frame.ID
            bytRemote = 0
            blnExtended = True
            Data = frame.Data.Clone()
            Return 1
        End Function

        Private Function Accepted(ByVal lngID As Long) As Boolean
            For Each f As Long() In m_Filters
                If (lngID And f(1)) = (f(0) And f(1)) Then Return True
            Next
            Return False
        End Function
    End Class

End Namespace
