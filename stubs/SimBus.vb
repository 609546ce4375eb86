' Stand-in for the CAN bus and the modules on it (engine management module, control head, motor
' control module), which cannot be had here. The nodes and all they hold are read from devices.txt
' in the program's folder; they answer the J1939 / NMEA 2000 / CCP traffic the program sends (NMEA.vb,
' frmConnect.vb, Ccomm.vb, CCP_Lib.vb). Writes change what they hold for the rest of the run.
Imports System.IO

Namespace VCIWRAPPERLib

    ''' <summary>
    ''' One CAN frame: 29-bit identifier and data bytes.
    ''' </summary>
    Friend Class SimFrame
        Public ID As Long
        Public Data() As Byte

        Public Sub New(ByVal lngID As Long, ByVal bytData() As Byte)
            ID = lngID
            Data = bytData
        End Sub
    End Class

    ''' <summary>
    ''' One simulated module. Its contents live in one sparse byte space: memory as addressed by
    ''' SET_MTA (extension in the top bits), table-0 objects by index, other tables by byte offset
    ''' and the EXCHANGE_ID strings, each in a region of its own unless devices.txt places an object
    ''' or table at a memory address (so the program can reach it both ways). Unwritten bytes read 0.
    ''' </summary>
    Friend Class SimNode
        Private Const OBJ_SPACE As Long = 256L << 32        'table-0 objects, &H1000 bytes each
        Private Const TAB_SPACE As Long = 257L << 32        'tables 1-255, &H100000 bytes each
        Private Const ID_SPACE As Long = 258L << 32         'EXCHANGE_ID strings, &H100 bytes each
        Private Const PAGE As Integer = 256

        Public Title As String
        Public Address As Byte
        Public Name(7) As Byte
        Public PI_Version As Integer
        Public PI_ProductCode As Integer
        Public PI_ModelID As String = ""
        Public PI_SwCode As String = ""
        Public PI_ModelVersion As String = ""
        Public PI_Serial As String = ""
        Public PI_CertLevel As Byte
        Public PI_LoadEq As Byte
        Public ByteChecksum As Boolean      'BUILD_CHKSUM adds bytes instead of 16-bit words
        Public PagedFlash As Boolean        'SET_MTA reads S12X paged addresses as global ones

        Private m_Pages As New Dictionary(Of Long, Byte())
        Private m_ObjAddr As New Dictionary(Of Integer, Long)
        Private m_ObjLen As New Dictionary(Of Integer, Integer)
        Private m_TabAddr As New Dictionary(Of Integer, Long)
        Private m_IdLen As New Dictionary(Of Integer, Integer)
        Private m_Actions As New Dictionary(Of Integer, List(Of KeyValuePair(Of Long, Byte())))
        Private m_MTA(1) As Long
        Private m_Steps As New List(Of Stepper)
        Private m_Downloads As New Dictionary(Of Integer, Integer)
        Private m_DownloadTable As Integer = -1
        Private m_Received As New Dictionary(Of Integer, Byte())

        ''' <summary>
        ''' Values that an action starts handing out one after another: into memory or byte 3 of
        ''' the replies, one more at each action After, or (After -1) one more at each read of the
        ''' object at Address. The sequence ends with its last value.
        ''' </summary>
        Private Class Stepper
            Public Start As Integer
            Public After As Integer = -1
            Public Reply As Boolean
            Public Address As Long
            Public Values As New List(Of Byte())
            Public NextValue As Integer = -1       'index of the value to hand out next; -1 before the start
        End Class

        Public Function ReadByte(ByVal lngAddr As Long) As Byte
            Dim pg() As Byte = Nothing
            If m_Pages.TryGetValue(lngAddr \ PAGE, pg) Then Return pg(CInt(lngAddr Mod PAGE))
            Return 0
        End Function

        Public Sub WriteByte(ByVal lngAddr As Long, ByVal bytValue As Byte)
            Dim pg() As Byte = Nothing
            If Not m_Pages.TryGetValue(lngAddr \ PAGE, pg) Then
                pg = New Byte(PAGE - 1) {}
                m_Pages.Add(lngAddr \ PAGE, pg)
            End If
            pg(CInt(lngAddr Mod PAGE)) = bytValue
        End Sub

        Public Sub WriteBytes(ByVal lngAddr As Long, ByVal bytData() As Byte)
            For i As Integer = 0 To bytData.Length - 1
                WriteByte(lngAddr + i, bytData(i))
            Next
        End Sub

        Public Sub SetObject(ByVal intIndex As Integer, ByVal lngAddr As Long)
            m_ObjAddr(intIndex) = lngAddr
        End Sub

        Public Sub SetObjectLength(ByVal intIndex As Integer, ByVal intLen As Integer)
            m_ObjLen(intIndex) = intLen
        End Sub

        Public Sub SetTable(ByVal intTable As Integer, ByVal lngAddr As Long)
            m_TabAddr(intTable) = lngAddr
        End Sub

        Public Sub SetExchangeID(ByVal intPtr As Integer, ByVal bytData() As Byte)
            m_IdLen(intPtr) = Math.Min(bytData.Length, 255)
            WriteBytes(ID_SPACE + intPtr * &H100L, bytData)
        End Sub

        ''' <summary>
        ''' What ACTION_SERVICE code intCode writes, besides completing at once.
        ''' </summary>
        Public Sub AddActionWrite(ByVal intCode As Integer, ByVal lngAddr As Long, ByVal bytData() As Byte)
            If Not m_Actions.ContainsKey(intCode) Then m_Actions.Add(intCode, New List(Of KeyValuePair(Of Long, Byte())))
            m_Actions(intCode).Add(New KeyValuePair(Of Long, Byte())(lngAddr, bytData))
        End Sub

        ''' <summary>
        ''' Values that action intStart hands out in turn (see Stepper); lngAddr is unused for replies.
        ''' </summary>
        Public Sub AddStep(ByVal intStart As Integer, ByVal intAfter As Integer, ByVal blnReply As Boolean, ByVal lngAddr As Long, ByVal values As List(Of Byte()))
            m_Steps.Add(New Stepper With {.Start = intStart, .After = intAfter, .Reply = blnReply, .Address = lngAddr, .Values = values})
        End Sub

        ''' <summary>
        ''' Action intCode starts a firmware download to a co-processor through table intTable.
        ''' </summary>
        Public Sub AddDownload(ByVal intCode As Integer, ByVal intTable As Integer)
            m_Downloads(intCode) = intTable
        End Sub

        Public Function ObjectAddress(ByVal intIndex As Integer) As Long
            Dim lngAddr As Long
            If m_ObjAddr.TryGetValue(intIndex, lngAddr) Then Return lngAddr
            Return OBJ_SPACE + intIndex * &H1000L
        End Function

        ''' <summary>
        ''' Where DIAG_SERVICE points: table 0 by object index, other tables by byte offset.
        ''' </summary>
        Public Function TableAddress(ByVal intTable As Integer, ByVal intOffset As Integer) As Long
            Dim lngBase As Long
            If intTable = 0 Then Return ObjectAddress(intOffset)
            If Not m_TabAddr.TryGetValue(intTable, lngBase) Then lngBase = TAB_SPACE + intTable * &H100000L
            Return lngBase + intOffset
        End Function

        ''' <summary>
        ''' NAME as claimed on the bus (PGN 60928), low byte first.
        ''' </summary>
        Public Function ClaimFrame() As SimFrame
            Return New SimFrame(&H18EEFF00L Or Address, CType(Name.Clone(), Byte()))
        End Function

        ''' <summary>
        ''' Product information (PGN 126996) as a 134-byte fast packet in 20 frames: NMEA 2000
        ''' version and product code low byte first, four 32-character fields padded with &amp;HFF,
        ''' certification level and load equivalency.
        ''' </summary>
        Public Function ProductInfoFrames() As List(Of SimFrame)
            Dim payload As New List(Of Byte)
            payload.Add(CByte(PI_Version And &HFF)) : payload.Add(CByte((PI_Version >> 8) And &HFF))
            payload.Add(CByte(PI_ProductCode And &HFF)) : payload.Add(CByte((PI_ProductCode >> 8) And &HFF))
            For Each strField As String In New String() {PI_ModelID, PI_SwCode, PI_ModelVersion, PI_Serial}
                For i As Integer = 0 To 31
                    If i < strField.Length Then payload.Add(CByte(AscW(strField(i)) And &HFF)) Else payload.Add(&HFF)
                Next
            Next
            payload.Add(PI_CertLevel)
            payload.Add(PI_LoadEq)

            Dim frames As New List(Of SimFrame)
            Dim intPos As Integer = 0
            For intFrame As Integer = 0 To 19
                Dim d(7) As Byte
                Dim intFirst As Integer = 1
                d(0) = CByte(intFrame)
                If intFrame = 0 Then
                    d(1) = CByte(payload.Count)
                    intFirst = 2
                End If
                For j As Integer = intFirst To 7
                    If intPos < payload.Count Then d(j) = payload(intPos) Else d(j) = &HFF
                    intPos += 1
                Next
                frames.Add(New SimFrame(&H19F01400L Or Address, d))
            Next
            Return frames
        End Function

        ''' <summary>
        ''' Answers one CCP command with one 8-byte reply: byte 0 &amp;HFF, byte 1 the return code
        ''' (0), byte 2 the counter sent, bytes 3-7 the command's data.
        ''' </summary>
        Public Function Ccp(ByVal d() As Byte) As Byte()
            Dim r(7) As Byte
            Dim i As Integer
            Dim lngSize As Long
            r(0) = &HFF
            r(1) = 0
            r(2) = d(1)
            Select Case d(0)
                Case 1, 5, 7        'CONNECT, TEST, DISCONNECT
                Case &H17           'EXCHANGE_ID: length of the ID in byte 3, MTA0 at the ID
                    Dim intLen As Integer = 0
                    m_IdLen.TryGetValue(d(2), intLen)
                    m_MTA(0) = ID_SPACE + d(2) * &H100L
                    r(3) = CByte(intLen)
                    r(5) = &H43     'CAL, DAQ and PGM available
                    r(6) = 0        'none of them protected
                Case &H12           'GET_SEED: protection status 0, no key needed
                    r(3) = 0
                Case &H13           'UN_LOCK: privilege status
                    r(3) = &H43
                Case 2              'SET_MTA
                    m_MTA(d(2) And 1) = (CLng(d(3)) << 32) Or (CLng(d(4)) << 24) Or (CLng(d(5)) << 16) Or (CLng(d(6)) << 8) Or d(7)
                    lngSize = m_MTA(d(2) And 1) And &HFFFF
                    If PagedFlash AndAlso m_MTA(d(2) And 1) < &H1000000L AndAlso lngSize >= &H8000 AndAlso lngSize < &HC000 Then
                        'PPAGE and an address in the &H8000-&HBFFF window: flash is linear across pages
                        m_MTA(d(2) And 1) = &H400000L + (m_MTA(d(2) And 1) >> 16) * &H4000L + lngSize - &H8000
                    End If
                Case 4              'UPLOAD
                    For i = 0 To Math.Min(CInt(d(2)), 5) - 1
                        r(3 + i) = ReadByte(m_MTA(0) + i)
                    Next
                    For Each s As Stepper In m_Steps
                        If s.After = -1 AndAlso s.NextValue >= 0 AndAlso s.Address = m_MTA(0) Then PutStep(s, r)
                    Next
                    m_MTA(0) += d(2)
                Case 3, &H18        'DNLOAD, PROGRAM: size in byte 2, data from byte 3
                    If d(0) = &H18 And d(2) = 0 And m_DownloadTable >= 0 Then
                        'the co-processor takes the block at the start of the table: memory,
                        'address high and low, length, data
                        Dim lngBlock As Long = TableAddress(m_DownloadTable, 0)
                        Dim bytData(ReadByte(lngBlock + 3) - 1) As Byte
                        For i = 0 To bytData.Length - 1
                            bytData(i) = ReadByte(lngBlock + 4 + i)
                        Next
                        m_Received(CInt(ReadByte(lngBlock)) << 16 Or CInt(ReadByte(lngBlock + 1)) << 8 Or ReadByte(lngBlock + 2)) = bytData
                    End If
                    For i = 0 To Math.Min(CInt(d(2)), 5) - 1
                        WriteByte(m_MTA(0) + i, d(3 + i))
                    Next
                    m_MTA(0) += d(2)
                    PutMTA(r)
                Case &H23, &H22     'DNLOAD_6, PROGRAM_6: six data bytes from byte 2
                    For i = 0 To 5
                        WriteByte(m_MTA(0) + i, d(2 + i))
                    Next
                    m_MTA(0) += 6
                    PutMTA(r)
                Case &H10           'CLEAR_MEMORY: erased flash reads &HFF
                    lngSize = (CLng(d(2)) << 24) Or (CLng(d(3)) << 16) Or (CLng(d(4)) << 8) Or d(5)
                    For n As Long = 0 To lngSize - 1
                        WriteByte(m_MTA(0) + n, &HFF)
                    Next
                Case &HE            'BUILD_CHKSUM: sum of 16-bit big-endian words (or of bytes, see ByteChecksum)
                    lngSize = (CLng(d(2)) << 24) Or (CLng(d(3)) << 16) Or (CLng(d(4)) << 8) Or d(5)
                    Dim lngSum As Long = 0
                    If m_DownloadTable >= 0 AndAlso m_MTA(0) = TableAddress(m_DownloadTable, 0) Then
                        'the co-processor checks the image it received, and the download ends
                        For Each bytData() As Byte In m_Received.Values
                            For n As Integer = 0 To bytData.Length - 2 Step 2
                                lngSum = (lngSum + CLng(bytData(n)) * 256 + bytData(n + 1)) And &HFFFF
                            Next
                        Next
                        m_DownloadTable = -1
                        WriteByte(ObjectAddress(103), 0)
                        lngSize = 0
                    End If
                    For n As Long = 0 To lngSize - 1 Step If(ByteChecksum, 1, 2)
                        If ByteChecksum Then
                            lngSum += ReadByte(m_MTA(0) + n)
                        Else
                            lngSum += CLng(ReadByte(m_MTA(0) + n)) * 256
                            If n + 1 < lngSize Then lngSum += ReadByte(m_MTA(0) + n + 1)
                        End If
                        lngSum = lngSum And &HFFFF
                    Next
                    r(3) = 2
                    r(4) = CByte(lngSum >> 8)
                    r(5) = CByte(lngSum And &HFF)
                Case &H20           'DIAG_SERVICE: service, table, index/offset; service 0 points MTA0 there
                    Dim intService As Integer = d(2) * 256 + d(3)
                    Dim intIndex As Integer = d(5) * 256 + d(6)
                    If intService = 0 Then
                        m_MTA(0) = TableAddress(d(4), intIndex)
                        Dim intLen As Integer = 0
                        If d(4) = 0 Then m_ObjLen.TryGetValue(intIndex, intLen)
                        r(3) = CByte(Math.Min(intLen, 255))
                    End If
                Case &H21           'ACTION_SERVICE: done at once (object 103, Ready, keeps reading 0) but for a download
                    Dim intCode As Integer = d(2) * 256 + d(3)
                    Dim writes As List(Of KeyValuePair(Of Long, Byte())) = Nothing
                    If m_Actions.TryGetValue(intCode, writes) Then
                        For Each w As KeyValuePair(Of Long, Byte()) In writes
                            WriteBytes(w.Key, w.Value)
                        Next
                    End If
                    For Each s As Stepper In m_Steps
                        If s.NextValue >= 0 AndAlso s.After = intCode Then PutStep(s, r)
                        If s.Start = intCode Then
                            s.NextValue = 0
                            If s.After = -1 Then PutStep(s, r)
                        End If
                    Next
                    Dim intTable As Integer
                    If m_Downloads.TryGetValue(intCode, intTable) Then
                        m_DownloadTable = intTable
                        m_Received.Clear()
                        WriteByte(ObjectAddress(103), 2)    'busy until the image is checked
                    End If
                Case Else
                    r(1) = &H30     'unknown command
            End Select
            Return r
        End Function

        ' Hands out the next value of a sequence.
        Private Sub PutStep(ByVal s As Stepper, ByVal r() As Byte)
            If s.Reply Then r(3) = s.Values(s.NextValue)(0) Else WriteBytes(s.Address, s.Values(s.NextValue))
            s.NextValue += 1
            If s.NextValue = s.Values.Count Then s.NextValue = -1
        End Sub

        Private Sub PutMTA(ByVal r() As Byte)
            r(3) = CByte((m_MTA(0) >> 32) And &HFF)
            r(4) = CByte((m_MTA(0) >> 24) And &HFF)
            r(5) = CByte((m_MTA(0) >> 16) And &HFF)
            r(6) = CByte((m_MTA(0) >> 8) And &HFF)
            r(7) = CByte(m_MTA(0) And &HFF)
        End Sub
    End Class

    ''' <summary>
    ''' The bus: hands each transmitted frame to the nodes and returns their answers.
    ''' </summary>
    Friend NotInheritable Class SimBus
        Public Const DEVICE_FILE As String = "devices.txt"
        Private Shared m_Nodes As List(Of SimNode)

        ''' <summary>
        ''' The nodes of devices.txt beside the program, read once per run. No file means an empty
        ''' bus.
        ''' </summary>
        Public Shared ReadOnly Property Nodes() As List(Of SimNode)
            Get
                If m_Nodes Is Nothing Then
                    Dim strFile As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, DEVICE_FILE)
                    If File.Exists(strFile) Then
                        m_Nodes = Load(File.ReadAllLines(strFile), strFile)
                    Else
                        m_Nodes = New List(Of SimNode)
                    End If
                End If
                Return m_Nodes
            End Get
        End Property

        Public Shared Function Transmit(ByVal lngID As Long, ByVal bytData() As Byte) As List(Of SimFrame)
            Dim replies As New List(Of SimFrame)
            Dim intPF As Integer = CInt((lngID >> 16) And &HFF)
            Dim intPS As Integer = CInt((lngID >> 8) And &HFF)
            Dim intSA As Integer = CInt(lngID And &HFF)
            Dim d(7) As Byte
            Array.Copy(bytData, d, Math.Min(bytData.Length, 8))

            For Each node As SimNode In Nodes
                Select Case intPF
                    Case &HEA       'ISO request: PGN low byte first in bytes 0-2
                        If intPS = &HFF Or intPS = node.Address Then
                            Select Case d(0) Or (CInt(d(1)) << 8) Or (CInt(d(2)) << 16)
                                Case &HEE00     'address claim
                                    replies.Add(node.ClaimFrame())
                                Case &H1F014    'product information
                                    replies.AddRange(node.ProductInfoFrames())
                            End Select
                        End If
                    Case &HEE       'someone claims this node's address: the node claims it back
                        If intSA = node.Address Then replies.Add(node.ClaimFrame())
                    Case &HEF       'CCP to this node; the answer goes back to the sender
                        If intPS = node.Address Then
                            replies.Add(New SimFrame(&H18EF0000L Or (CLng(intSA) << 8) Or node.Address, node.Ccp(d)))
                        End If
                End Select
            Next
            Return replies
        End Function

        ''' <summary>
        ''' Reads devices.txt; its header tells the format.
        ''' </summary>
        Private Shared Function Load(ByVal strLines() As String, ByVal strFile As String) As List(Of SimNode)
            Dim nodes As New List(Of SimNode)
            Dim node As SimNode = Nothing
            For intLine As Integer = 0 To strLines.Length - 1
                Dim strLine As String = StripComment(strLines(intLine)).Trim()
                If strLine = "" Then Continue For
                Try
                    If strLine.StartsWith("[") And strLine.EndsWith("]") Then
                        node = New SimNode
                        node.Title = strLine.Substring(1, strLine.Length - 2).Trim()
                        nodes.Add(node)
                        Continue For
                    End If
                    If node Is Nothing Then Throw New InvalidDataException("no [node] heading above")

                    Dim strLeft As String = strLine
                    Dim strRight As String = Nothing
                    Dim intEq As Integer = EqualsPos(strLine)
                    If intEq >= 0 Then
                        strLeft = strLine.Substring(0, intEq).Trim()
                        strRight = strLine.Substring(intEq + 1).Trim()
                    End If
                    Dim strWords() As String = strLeft.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)

                    Select Case strWords(0).ToLowerInvariant()
                        Case "address"
                            node.Address = CByte(Number(strRight))
                        Case "name"
                            Dim bytName() As Byte = Values(strRight)
                            If bytName.Length <> 8 Then Throw New InvalidDataException("NAME must be 8 bytes")
                            node.Name = bytName
                        Case "pi.version" : node.PI_Version = CInt(Number(strRight))
                        Case "pi.product_code" : node.PI_ProductCode = CInt(Number(strRight))
                        Case "pi.model_id" : node.PI_ModelID = Text(strRight)
                        Case "pi.sw_code" : node.PI_SwCode = Text(strRight)
                        Case "pi.model_version" : node.PI_ModelVersion = Text(strRight)
                        Case "pi.serial" : node.PI_Serial = Text(strRight)
                        Case "pi.cert_level" : node.PI_CertLevel = CByte(Number(strRight))
                        Case "pi.load_eq" : node.PI_LoadEq = CByte(Number(strRight))
                        Case "checksum" : node.ByteChecksum = (strRight.ToLowerInvariant() = "bytes")
                        Case "flash" : node.PagedFlash = (strRight.ToLowerInvariant() = "paged")
                        Case "download"     'download N table T
                            If strWords(2).ToLowerInvariant() <> "table" Then Throw New InvalidDataException("download goes through a table")
                            node.AddDownload(CInt(Number(strWords(1))), CInt(Number(strWords(3))))
                        Case "step"         'step N [after M] obj K | mem ADDR | reply = value / value ...
                            Dim intAfter As Integer = -1
                            Dim intAt As Integer = 2
                            If strWords(2).ToLowerInvariant() = "after" Then
                                intAfter = CInt(Number(strWords(3)))
                                intAt = 4
                            End If
                            Dim lngAddr As Long
                            Select Case strWords(intAt).ToLowerInvariant()
                                Case "obj" : lngAddr = node.ObjectAddress(CInt(Number(strWords(intAt + 1))))
                                Case "mem" : lngAddr = HexAddress(strWords(intAt + 1))
                                Case "reply"
                                Case Else : Throw New InvalidDataException("step writes obj, mem or reply")
                            End Select
                            If intAfter = -1 And strWords(intAt).ToLowerInvariant() <> "obj" Then Throw New InvalidDataException("step without after needs an obj")
                            Dim lstValues As New List(Of Byte())
                            For Each strValue As String In strRight.Split("/"c)
                                lstValues.Add(Values(strValue))
                            Next
                            node.AddStep(CInt(Number(strWords(1))), intAfter, strWords(intAt).ToLowerInvariant() = "reply", lngAddr, lstValues)
                        Case "id"           'id N = value: EXCHANGE_ID string N
                            node.SetExchangeID(CInt(Number(strWords(1))), Values(strRight))
                        Case "obj"          'obj N [@ADDR] [= value]
                            Dim intIndex As Integer = CInt(Number(strWords(1)))
                            If strWords.Length > 2 Then node.SetObject(intIndex, HexAddress(strWords(2)))
                            If strRight IsNot Nothing Then
                                Dim bytData() As Byte = Values(strRight)
                                node.SetObjectLength(intIndex, bytData.Length)
                                node.WriteBytes(node.ObjectAddress(intIndex), bytData)
                            End If
                        Case "table"        'table N [@ADDR] [= value from offset 0]
                            Dim intTable As Integer = CInt(Number(strWords(1)))
                            If strWords.Length > 2 Then node.SetTable(intTable, HexAddress(strWords(2)))
                            If strRight IsNot Nothing Then node.WriteBytes(node.TableAddress(intTable, 0), Values(strRight))
                        Case "mem"          'mem ADDR = value
                            node.WriteBytes(HexAddress(strWords(1)), Values(strRight))
                        Case "action"       'action N obj M = value, action N mem ADDR = value
                            Dim lngAddr As Long
                            Select Case strWords(2).ToLowerInvariant()
                                Case "obj" : lngAddr = node.ObjectAddress(CInt(Number(strWords(3))))
                                Case "mem" : lngAddr = HexAddress(strWords(3))
                                Case Else : Throw New InvalidDataException("action writes obj or mem")
                            End Select
                            node.AddActionWrite(CInt(Number(strWords(1))), lngAddr, Values(strRight))
                        Case Else
                            Throw New InvalidDataException("unknown entry '" & strWords(0) & "'")
                    End Select
                Catch ex As Exception
                    Throw New InvalidDataException(strFile & " line " & (intLine + 1) & ": " & ex.Message, ex)
                End Try
            Next
            Return nodes
        End Function

        ' Drops a # comment that is not inside quotes.
        Private Shared Function StripComment(ByVal strLine As String) As String
            Dim blnQuote As Boolean = False
            For i As Integer = 0 To strLine.Length - 1
                If strLine(i) = """"c Then blnQuote = Not blnQuote
                If strLine(i) = "#"c And Not blnQuote Then Return strLine.Substring(0, i)
            Next
            Return strLine
        End Function

        Private Shared Function EqualsPos(ByVal strLine As String) As Integer
            Dim blnQuote As Boolean = False
            For i As Integer = 0 To strLine.Length - 1
                If strLine(i) = """"c Then blnQuote = Not blnQuote
                If strLine(i) = "="c And Not blnQuote Then Return i
            Next
            Return -1
        End Function

        ' Decimal, or hexadecimal after 0x.
        Private Shared Function Number(ByVal strText As String) As Long
            strText = strText.Trim()
            If strText.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return Convert.ToInt64(strText.Substring(2), 16)
            Return Long.Parse(strText, Globalization.CultureInfo.InvariantCulture)
        End Function

        ' An address in hexadecimal, with or without a leading @.
        Private Shared Function HexAddress(ByVal strText As String) As Long
            Return Convert.ToInt64(strText.TrimStart("@"c), 16)
        End Function

        Private Shared Function Text(ByVal strText As String) As String
            Dim bytData() As Byte = Values(strText)
            Dim s As New System.Text.StringBuilder
            For Each b As Byte In bytData
                s.Append(ChrW(b))
            Next
            Return s.ToString()
        End Function

        ''' <summary>
        ''' Bytes from space-separated items: "text" (its characters), HH (one byte in hex),
        ''' b:N w:N t:N l:N (N in 1, 2, 3 or 4 bytes, big-endian, negative as two's complement).
        ''' Any item followed by *N is repeated N times.
        ''' </summary>
        Private Shared Function Values(ByVal strText As String) As Byte()
            Dim result As New List(Of Byte)
            Dim i As Integer = 0
            strText = strText.Trim()
            Do While i < strText.Length
                If Char.IsWhiteSpace(strText(i)) Then i += 1 : Continue Do
                Dim intStart As Integer = i
                If strText(i) = """"c Then
                    i = strText.IndexOf(""""c, i + 1)
                    If i < 0 Then Throw New InvalidDataException("missing closing quote")
                    i += 1
                End If
                Do While i < strText.Length AndAlso Not Char.IsWhiteSpace(strText(i))
                    i += 1
                Loop
                Dim strItem As String = strText.Substring(intStart, i - intStart)
                Dim intRepeat As Integer = 1
                Dim intStar As Integer = strItem.LastIndexOf("*"c)
                If intStar > strItem.LastIndexOf(""""c) Then
                    intRepeat = CInt(Number(strItem.Substring(intStar + 1)))
                    strItem = strItem.Substring(0, intStar)
                End If
                Dim bytItem() As Byte = Item(strItem)
                For n As Integer = 1 To intRepeat
                    result.AddRange(bytItem)
                Next
            Loop
            Return result.ToArray()
        End Function

        Private Shared Function Item(ByVal strItem As String) As Byte()
            If strItem.StartsWith("""") Then
                Dim strInner As String = strItem.Substring(1, strItem.Length - 2)
                Dim b(strInner.Length - 1) As Byte
                For i As Integer = 0 To strInner.Length - 1
                    b(i) = CByte(AscW(strInner(i)) And &HFF)
                Next
                Return b
            End If
            Dim intColon As Integer = strItem.IndexOf(":"c)
            If intColon < 0 Then
                If strItem.Length <> 2 Then Throw New InvalidDataException("'" & strItem & "' is not a hex byte")
                Return New Byte() {Convert.ToByte(strItem, 16)}
            End If
            Dim intBytes As Integer
            Select Case strItem.Substring(0, intColon).ToLowerInvariant()
                Case "b" : intBytes = 1
                Case "w" : intBytes = 2
                Case "t" : intBytes = 3
                Case "l" : intBytes = 4
                Case Else : Throw New InvalidDataException("unknown item '" & strItem & "'")
            End Select
            Dim lngValue As Long = Number(strItem.Substring(intColon + 1))
            Dim bytOut(intBytes - 1) As Byte
            For i As Integer = 0 To intBytes - 1
                bytOut(intBytes - 1 - i) = CByte((lngValue >> (8 * i)) And &HFF)
            Next
            Return bytOut
        End Function
    End Class

End Namespace
