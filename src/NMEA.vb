Option Strict Off
Option Explicit On
Module NMEA

    'NMEA messages
    Public Const Source As String = "00"
    ''' <summary>
    ''' ID prefix for priority 6 and PGN 59904 (ISO Request); destination and source bytes follow.
    ''' </summary>
    Public Const ISO_REQUEST As String = "18EA"
    Public Const GLOBAL_DEST As String = "FF" 'Global destination address (all devices use this)
    Public Const CCP As String = "18EF"


    ' Performs an NMEA 2000 address claim for the program.

    Function AddressClaim() As Boolean
        Dim tstAddr As ULong
        Dim rv As Integer
        Dim rdata() As Byte
        Dim i As Integer
        Dim rstatus As Byte
        Dim Claim_Address As ULong

        ' Every call restarts the search at address 00.
        g_strSource = Source

        Post_Messages("Claiming Address", "", 0.0#)

        g_msg(0) = &HFF
        g_msg(1) = &HFF
        g_msg(2) = &H7F
        g_msg(3) = &H14S
        g_msg(4) = &H0S
        g_msg(5) = &H82
        g_msg(6) = &H20
        g_msg(7) = &HC0
        'Extract ID from CAN ID
        Claim_Address = 0
        For i = (7) To 0 Step -1
            Claim_Address = (Claim_Address << 8) Or CULng(g_msg(i))
        Next i

        ' Claim_Address holds the 64-bit NAME, with g_msg(7) as the most significant byte.


ADDRESS_CLAIM:
        g_blnRxBufferMT = False
        'Send addr claim
        rv = ffrmConnect.oComm.NMEAsend("18EE", GLOBAL_DEST, g_strSource, g_msg, 8)
        ' A send failure returns False at once without trying another address.
        If rv <> 1 Then
            Post_Messages("*", "Error - Message Tx. Closing bus connection", 2.0#)
            AddressClaim = False
            Exit Function
        End If
        Application.DoEvents()
        ' The pause lets contending nodes answer with their own claim before the queue is checked;
        ' J1939 uses 250 ms for this.
        Delay(0.25)

        'Read the Q until it is empty
        g_blnRxBufferMT = True
        rstatus = ffrmConnect.oVCI.VCI_ReadQueStatus(g_intBoardHdl, g_lngInitRxHdl)
        g_intRxStatus = rstatus
        Do While g_intRxStatus <> 0 'Some objects in queue
            rdata = ffrmConnect.oComm.NMEArecv(False, 2.0#)
            'If ADDRESS CLAIM TAKE PLACE.
            If Hex(g_lngCanId) = "18EEFF" & g_strSource Then
                ' The received claim is read the same way, so both sides compare as 64-bit NAMEs.
                tstAddr = 0
                For i = (UBound(rdata)) To (LBound(rdata)) Step -1
                    tstAddr = (tstAddr << 8) Or CULng(rdata(i))
                Next i
                'Compare to claimed address
                If tstAddr > Claim_Address Then
                    'Original destination address is maintained.  Try again
                    GoTo ADDRESS_CLAIM
                Else
                    'Original destination is taken up.
                    g_strSource = Hex(Val("&H" & g_strSource) + 1)
                    'Check for single byte Hex address
                    If Val("&H" & g_strSource) < 16 Then g_strSource = "0" & g_strSource
                    ' Addresses 00 through FD are tried. FE (254) is the J1939 null address for a
                    ' node that cannot claim, so reaching it returns False.
                    If g_strSource <> "FE" Then GoTo ADDRESS_CLAIM 'try again.
                    AddressClaim = False
                    Exit Function
                End If
            End If
        Loop
        Post_Messages("", "Claimed address " & g_strSource, 1.0#)
        AddressClaim = True
    End Function

    Public Function ISOAddress(ByVal mdata() As Byte, ByVal Header As Long) As String
        'Service is to find Mfg and device info for device with address in "Header" (last byte = address)
        'mdata is array of data read from ISO address claim message
        'Hex NAME from claim is encoded into Binary stream, converted to decimal and parsed into proper values
        'Hex source address from Header is converted to decimal and shown as HEX on form

        Dim Device_Class, Device_Function As Integer
        Dim Industry_Group As Integer
        Dim Instance As Integer
        Dim ID_Number As Long
        Dim iadr As Byte
        Dim Output As String = ""
        Dim Labels As String
        Dim Man As String
        Dim Class_Name As String
        Dim Dev_Str As String
        Dim binstr As String
        Dim tstr As String = ""
        Dim indx As Integer

        tstr = vbNullString
        ' NAME bytes arrive low byte first. Walking 7 down to 0 makes tstr a 64-character bit
        ' string with NAME bit 63 at position 1, so NAME bit b sits at position 64 - b. The
        ' offsets below need each Bin result to be exactly eight characters, and mdata needs
        ' indices 0 to 7.
        For indx = (7) To (0) Step -1
            binstr = Bin(mdata(indx), 8)
            tstr = tstr & binstr
        Next indx

        ' Positions 33 to 43 are all of mdata(3) followed by the top three bits of mdata(2). For
        ' example mdata(3) = &H1C and mdata(2) = &HA0 give 28*8 + 5 = 229, listed below as Garmin.
        Industry_Group = BinToDec(Mid(tstr, 33, 11))
        ' Positions 9 to 15 are mdata(6) without its lowest bit, i.e. mdata(6) \ 2, so &H78 gives
        ' 60.
        Device_Class = BinToDec(Mid(tstr, 9, 7))
        ' This is exactly mdata(5). Together with Device_Class it picks the text, e.g. class 60
        ' with 145 gives "Ownship Position (GNSS) ".
        Device_Function = BinToDec(Mid(tstr, 17, 8))
        ' Positions 30 to 32 are the low three bits of mdata(4), so Instance runs 0 to 7.
        Instance = BinToDec(Mid(tstr, 30, 3))
        Labels = " Instance: " & Hex(Instance)

        ID_Number = BinToDec(Mid(tstr, 44, 21))

        ' The low byte of the 29-bit CAN ID is the sender's source address.
        iadr = Header And &HFF

        Select Case Industry_Group
            Case 78 '&H4E   
                Man = "FW Murphy " '= US automotive shutdown
            Case 80 '&H50 
                Man = "Twin Disc " '= US propulsion transmissions
            Case 85 '&H55 
                Man = "Kohler Power Systems " '= US power systems (not Marine Engines)
            Case 135 '&H87
                Man = "Airmar "
            Case 137 '&H89 
                Man = "Maretron "
            Case 140 '&H8C 
                Man = "Lowrance "
            Case 144 '&H90 
                Man = "Mercury Marine "
            Case 147 '&H93 
                Man = "Nautibus Electronic GMBH "
            Case 148 '&H94 
                Man = "Blue Water Systems "
            Case 161 '&HA1 
                Man = "Offshore Systems "
            Case 163 '&HA3 
                Man = "BRP "
            Case 165 '&HA5
                Man = "Volvo "
            Case 168 '&HA8 
                Man = "Xantrex Technology "
            Case 172 '&HAC
                Man = "Yanmar "
            Case 174 '&HAE 
                Man = "AB Volvo "
            Case 176 '&HB0 
                Man = "Carling Technologies "
            Case 185 '&HB9 
                Man = "Beede Electrical "
            Case 192 '&HC0 
                Man = "Floscan "
            Case 228 '&HE4 
                Man = "ZF Marine "
            Case 229 '&HE5 
                Man = "Garmin "
            Case 257 '&H101 
                Man = "Honda Motor "
            Case 275 '&H113 
                Man = "Navico " '(Brand includes Simrad/  B&G/  C-Tech/  Broadband)
            Case 315 '&H13B
                Man = "ICOM "
            Case 328 '&H148 
                Man = "Parker Hannifin "
            Case 378 '&H17A 
                Man = "Glendinning "
            Case 400 '&H190 
                Man = "Livorsi "
            Case 431 '&H1AF 
                Man = "Tohatsu "
            Case 440 '&H1B8 
                Man = "Cummins "
            Case 466 '&H1D2 
                Man = "Veethree "
            Case 467 '&H1D3 
                Man = "Hummingbird "
            Case 502 '&H1F6 
                Man = "Attwood Marine "
            Case 529 '&H211
                Man = "National Instruments "
            Case 1850 '&H73A 
                Man = "Teleflex "
            Case 1851 '&H73B 
                Man = "RayMarine "
            Case 1852 '&H73C 
                Man = "Navionics "
            Case 1853 '&H73D
                Man = "JRC "
            Case 1854 '&H73E
                Man = "Northstar "
            Case 1855 '&H73F 
                Man = "Furino "
            Case 1856 '&H740 
                Man = "Trimble "
            Case 1857 '&H741
                Man = "Simrad "
            Case 1858 '&H742 
                Man = "Litton "
            Case 1859 '&H743 
                Man = "Kvaser "
            Case 1860 '&H744 
                Man = "Metalmarine "
            Case 1861 '&H745 
                Man = "Vector Cantech "
            Case 1862 '&H746
                Man = "Yamaha "
            Case 1863 '&H747
                Man = "Faria "
            Case Else
                Man = "unknown Mfg. "
        End Select

        Select Case Device_Class 'SAE list of devices in Marine Bus

            Case 10 '&HA
                Class_Name = "System Tools "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "Diagnostic "
                    Case 140  '&H8C 
                        Output = "Bus Traffic Logger "
                    Case Else
                        Output = "unknown System Tool function "
                End Select
            Case 20  '&H14
                Class_Name = "Safety Systems "
                Select Case Device_Function
                    Case 110  '&H6E
                        Output = "Alarm Enunciator "
                    Case 130  '&H82
                        Output = "Emergency Beacon Indicating Radio "
                    Case 135  '&H87
                        Output = "Man Overboard "
                    Case 140  '&H8C
                        Output = "Voyage Data Recorder "
                    Case 150  '&H96
                        Output = "Camera "
                    Case Else
                        Output = "unknown Safety System function "
                End Select
            Case 25  '&H19
                Class_Name = "Internetwork Devices "
                Select Case Device_Function
                    Case 130  '&H82 
                        Output = "PC Gateway "
                    Case 131  '&H83
                        Output = "NMEA 2000 to Analog Gateway "
                    Case 132  '&H84 
                        Output = "Analog to NMEA 2000 Gateway "
                    Case 135  '&H87
                        Output = "NMEA 0183 Gateway "
                    Case 140  '&H8C
                        Output = "Router "
                    Case 150  '&H96
                        Output = "Bridge "
                    Case 160  '&HA0 
                        Output = "Repeater "
                    Case Else
                        Output = "unknown Internetwork function "
                End Select
            Case 30  '&H1E
                Class_Name = "Electrical Distribution "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "Binary Event Monitor "
                    Case 140  '&H8C
                        Output = "Load Controller "
                    Case 141  '&H8D
                        Output = "AC/DC Input "
                    Case 150  '&H96
                        Output = "Function Controller "
                    Case Else
                        Output = "unknown Electrical Distribution function"
                End Select
            Case 35  '&H23
                Class_Name = "Electrical Generation "
                Select Case Device_Function
                    Case 140  '&H8C
                        Output = "Engine "
                    Case 141  '&H8D
                        Output = "DC Generator/Alternator "
                    Case 142  '&H8E
                        Output = "Solar Panel "
                    Case 143  '&H8F
                        Output = "Wind Generator (DC) "
                    Case 144  '&H90
                        Output = "Fuel Cell "
                    Case 145  '&H91
                        Output = "Network Power Supply "
                    Case 151  '&H97
                        Output = "AC Generator "
                    Case 152  '&H98
                        Output = "AC Bus "
                    Case 153  '&H99
                        Output = "AC Mains (Utility/Shore) "
                    Case 154  '&H9A
                        Output = "AC Output "
                    Case 160  '&HA0
                        Output = "Power Converter - Battery Charger "
                    Case 161  '&HA1
                        Output = "Power Converter - Battery Charger + Inverter "
                    Case 162  '&HA2
                        Output = "Power Converter - Inverter "
                    Case 163  '&HA3
                        Output = "Power Converter - DC "
                    Case 170  '&HAA
                        Output = "Battery "
                    Case 180  '&HB4
                        Output = "Engine Gateway "
                    Case Else
                        Output = "unknown Electrical Generation function "
                End Select
            Case 40  '&H28
                Class_Name = "Steering/Control Surfaces "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "Follow-up Controller "
                    Case 140  '&H8C
                        Output = "Mode Controller "
                    Case 150  '&H96
                        Output = "Autopilot "
                    Case 155  '&H9B
                        Output = "Rudder "
                    Case 160  '&HA0
                        Output = "Heading Sensor "
                    Case 170  '&HAA
                        Output = "Trim Tabs/Interceptors "
                    Case 180  '&HB4
                        Output = "Attitude Control "
                    Case Else
                        Output = "unknown Steering/Control Surfaces system "
                End Select
            Case 50  '&H32 
                Class_Name = "Propulsion System "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "Engineroom monitoring "
                    Case 140  '&H8C
                        Output = "Engine (EMM) "
                    Case 141  '&H8D
                        Output = "DC Generator/Alternator "
                    Case 150  '&H96
                        Output = "engine controller (EMM) "
                    Case 151  '&H97
                        Output = "AC Generator "
                    Case 155  '&H9B
                        Output = "Motor "
                    Case 160  '&HA0 
                        Output = "Engine Gateway "
                    Case 165  '&HA5
                        Output = "Transmission "
                    Case 170  '&HAA
                        Output = "Throttle/Shift Control "
                    Case 180  '&HB4
                        Output = "Actuator "
                    Case 190  '&HBE
                        Output = "Gauge Interface "
                    Case 200  '&HC8
                        Output = "Large Gauge "
                    Case 210  '&HD2
                        Output = "Small Gauge "
                    Case Else
                        Output = "unknown Propulsion System "
                End Select
            Case 60  '&H3C
                Class_Name = "Navigation system "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "Bottom Depth "
                    Case 135  '&H87
                        Output = "Bottom Depth/Speed "
                    Case 140  '&H8C
                        Output = "Ownship Attitude "
                    Case 145  '&H91
                        Output = "Ownship Position (GNSS) "
                    Case 150  '&H96
                        Output = "Ownship Position (Loran C) "
                    Case 155  '&H9B
                        Output = "Speed "
                    Case 160  '&HA0
                        Output = "Turn Rate Indicator "
                    Case 170  '&HAA
                        Output = "Integrated Navigation "
                    Case 175  '&HAF
                        Output = "Integrated Navigation System "
                    Case 190  '&HBE
                        Output = "Navigation Management "
                    Case 195  '&HC3
                        Output = "Automatic Identification System "
                    Case 200  '&HC8
                        Output = "Radar "
                    Case 201  '&HC9
                        Output = "Infrared Imaging "
                    Case 205  '&HCD
                        Output = "ECDIS "
                    Case 210  '&HD2
                        Output = "ECS "
                    Case 220  '&HDC
                        Output = "Direction Finder "
                    Case 230  '&HE6
                        Output = "Voyage Status "
                    Case Else
                        Output = "unknown Navigation System "
                End Select
            Case 70  '&H46
                Class_Name = "Communication system "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "EPIB "
                    Case 140  '&H8C
                        Output = "AIS "
                    Case 150  '&H96
                        Output = "Digital Selective Calling "
                    Case 160  '&HA0
                        Output = "Data receiver/Transceiver "
                    Case 170  '&HAA
                        Output = "satellite "
                    Case 180  '&HB4
                        Output = "Radio-Telephone (MF/HF) "
                    Case 190  '&HBE
                        Output = "Radio-Telephone (VHF) "
                    Case Else
                        Output = "unknown Comm system "
                End Select
            Case 75  '&H4B
                Class_Name = "Sensor Communication interface "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "Temperature "
                    Case 140  '&H8C
                        Output = "Pressure "
                    Case 150  '&H96
                        Output = "Fluid Level "
                    Case 160  '&HA0
                        Output = "Flow "
                    Case 170  '&HAA
                        Output = "Humidity "
                    Case Else
                        Output = "unknown Sensor Comm interface "
                End Select
            Case 80  '&H50
                Class_Name = "Instrumentation "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "Time/date System "
                    Case 140  '&H8C
                        Output = "Voyage Data Recorder "
                    Case 150  '&H96
                        Output = "Integrated Instrumentation "
                    Case 160  '&HA0
                        Output = "General Purpose Display "
                    Case 170  '&HAA
                        Output = "General Sensor Box "
                    Case 180  '&HB4
                        Output = "Weather Instrument "
                    Case 190  '&HBE
                        Output = "Transducer/General "
                    Case 200  '&HC8
                        Output = "NMEA 0183 Converter "
                    Case Else
                        Output = "unknown instrumentation "
                End Select
            Case 85  '&H55
                Class_Name = "External Environment "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "Atmospheric "
                    Case 160  '&HA0
                        Output = "Aquatic "
                    Case Else
                        Output = "unknown External Environment "
                End Select
            Case 90  '&H5A 
                Class_Name = "Internal Environment "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "HVAC "
                    Case Else
                        Output = "unknown Internal Environment "
                End Select
            Case 100  '&H64
                Class_Name = "Deck, Cargo & Fishing Equipment "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "Scale (Catch) "
                    Case Else
                        Output = "Unknown Deck, Cargo & Fishing Equipment "
                End Select
            Case 120  '&H78 
                Class_Name = "Display "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "Display "
                    Case 140  '&H8C
                        Output = "Alarm Enunciator "
                    Case Else
                        Output = "Unknown Display "
                End Select
            Case 125  '&H7D
                Class_Name = "Entertainment "
                Select Case Device_Function
                    Case 130  '&H82
                        Output = "Multimedia Player "
                    Case 140  '&H8C
                        Output = "Multimedia Controller "
                    Case Else
                        Output = "unknown Entertainment system "
                End Select
            Case Else
                Output = "unknown device class "
        End Select
        ' Each piece ends in a space, so the parts join without separators. Hex(iadr) is not
        ' padded, e.g. "Garmin Ownship Position (GNSS)  Instance: 0, Address: 0x3".
        Dev_Str = Man & Output & Labels & ", Address: 0x" & Hex(iadr)
        ISOAddress = Dev_Str
    End Function

    Public Function Prod_Info(ByVal destination As String) As String()
        ' queries a remote node for NMEA string identification, intended for
        ' debugging during development, but probably should be left in.
        ' Synopsis: Function Prod_Info(destination as String) as String()
        ' Parameters:
        '   (in) destination as String: CAN addr. of the destination node
        '   If the request fails or times out, an array holding one
        '   empty string is returned.
        '
        '  (out) Product_Info() as string: list of product information strings 
        '      0 = NMEA version number
        ' Add the following from product information message:
        '      1 = Product code, 
        '      2 = model ID string, 
        '      3 = second model ID string
        '      4 = SW code string
        '      5 = model serial code string
        '      6 = load equiv. string
        '      7 = byte following the load equiv.
        '  Return codes: no return codes
        Dim nmea_vers As String = vbNullString
        Dim return_buff() As Byte
        Dim recv_buff() As Byte
        Dim cnt As Integer
        Dim indx As Integer
        Dim rc As Integer
        Dim Model_Str As String = ""
        Dim sw_Str As String = ""
        Dim pi() As String
        Dim Version_Num As String
        Dim Prod_Num As String
        Dim SerNum As String = ""
        Dim Load_Eq As String
        Dim Next_Byte As String
        Dim tstr As String = ""

        ReDim pi(7)
        ' 257 bytes, of which the 20 frames use indices 0 to 159.
        ReDim return_buff(256)
        indx = 0
        cnt = 0
        g_msg = Nothing
        ' ReDim without Preserve gives a fresh zeroed array of 9 bytes, of which only the first 8
        ' are sent.
        ReDim g_msg(8)
        'NMEA 2000 group function for product information request
        g_msg(0) = &H14S
        g_msg(1) = &HF0
        g_msg(2) = &H1S
        g_blnRxBufferMT = False

        ' The filter ID is priority 6, PGN 126996 (Product Information). The mask leaves the low
        ' byte open, so frames from any source address pass.
        rc = ffrmConnect.oVCI.VCI_AssignRxQueObj(g_intBoardHdl, g_lngInitRxHdl, &H1, &H19F01400, &HFFFFFF00) 'setup two Rx messages
        rc = ffrmConnect.oComm.NMEAsend(ISO_REQUEST, destination, g_strSource, g_msg, 8)
        If rc <> 1 Then
            Post_Messages("*", "Error - Message Tx - get product info", 2.0#)
            Prod_Info = New String(0) {""}
            Clear_Messages()
            Exit Function
        End If
        ' Twenty frames carry 6 + 19*7 = 139 data bytes. That covers the 134 bytes read below,
        ' whose last data byte, 133, lands at return_buff(154).
        For cnt = (0) To (19)
            recv_buff = ffrmConnect.oComm.NMEArecv(False, 2.0#)
            ' One empty read ends the whole request, so partial data is never returned.
            If g_blnRxBufferMT Then
                ffrmConnect.lblResponse.Text = "No response from device - address: 0x" & destination
                Delay(1.0!)
                Prod_Info = New String(0) {""}
                Clear_Messages()
                Exit Function
            End If
            For indx = (0) To (7)
                ' Frame n fills return_buff(n*8) to n*8+7. So every index divisible by 8 holds a
                ' fast-packet sequence byte, index 1 holds the total length, and field data starts
                ' at index 2. Frames are stored in arrival order and the sequence byte is not
                ' checked.
                return_buff(cnt * 8 + indx) = recv_buff(indx)
            Next indx
        Next cnt

        ' Bytes 3 and 2 form a low-byte-first 16-bit value, turned into decimal text. For example
        ' 0x08 and 0x34 give &H834 = 2100. Right pads the low byte so 0x05 stays "05".
        Version_Num = "&H" & Hex(return_buff(3)) & Right("0" & Hex(return_buff(2)), 2)
        Version_Num = CStr(Val(Version_Num))

        ' Option Strict Off lets the string compare with the number. When both version bytes are
        ' zero the text is "0" and the reply is rejected.
        If Version_Num = 0 Then ' if =0 then NO REAL DATA
            ffrmConnect.lblResponse.Text = "Garbage response from device - address: 0x" & destination
            Delay(1.0!)
            Prod_Info = New String(0) {""}
            Clear_Messages()
            Exit Function
        End If

        Version_Num = Version_Num.PadLeft(4, "0"c)
        Dim slen As Integer = Len(Version_Num)

        ' The last three digits become the fraction, so "2100" reads "2.100".
        Version_Num = Left(Version_Num, slen - 3) & "." & Right(Version_Num, 3)
        nmea_vers = Version_Num
        pi(0) = nmea_vers

        ' Same byte order as the version: byte 4 = 0x05 and byte 5 = 0x12 give "0x1205". The high
        ' byte is not padded.
        Prod_Num = "0x" & Hex(return_buff(5)) & Right("0" & Hex(return_buff(4)), 2)
        pi(1) = Prod_Num

        'Model Id max len = 32
        For indx = (6) To (42)
            If (indx Mod 8) <> 0 Then
                If return_buff(indx) <> &HFFS Then
                    Model_Str = Model_Str & Chr(return_buff(indx))
                End If
            End If
        Next indx
        pi(2) = Model_Str

        'Get second model string (J1587 and J1939)
        For indx = (43) To (78)
            If ((indx Mod 8) <> 0) Then
                If (return_buff(indx)) <> &HFFS Then
                    tstr = tstr & Chr(return_buff(indx))
                End If
            End If
        Next indx
        pi(3) = tstr

        'Get sw revision string
        For indx = (79) To (115)
            If ((indx Mod 8) <> 0) Then
                If (return_buff(indx)) <> &HFFS Then
                    sw_Str = sw_Str & Chr(return_buff(indx))
                End If
            End If
        Next indx
        pi(4) = sw_Str

        ' 36 positions less 4 sequence bytes (120 to 144) give the 32-byte serial field.
        For indx = (116) To (151)
            If ((indx Mod 8) <> 0) Then
                If (return_buff(indx)) <> &HFFS Then
                    SerNum = SerNum & Chr(return_buff(indx))
                End If
            End If
        Next indx
        pi(5) = SerNum

        ' return_buff(152) is the sequence byte of the last frame, so the load equivalency sits at
        ' 153 and is shown in decimal.
        Load_Eq = CStr(return_buff(153))
        pi(6) = Load_Eq

        Next_Byte = CStr(return_buff(154))
        pi(7) = Next_Byte

        Prod_Info = pi

        Clear_Messages()
    End Function

End Module
