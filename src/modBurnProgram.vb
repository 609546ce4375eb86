' Programs firmware from an already opened S-record file into several target modules, with one
' public function per target, all talking to the device through ffrmConnect.oComm. Each function
' reads S1 and S2 records and checks each record's checksum. It places the data into an image
' buffer prefilled with 0xFF: three functions use a page image of 64-byte pages with a map of
' touched pages, and BurnCheadProg uses one flat 120 KB array. The image is then erased or
' prepared and written page by page or block by block, with progress reported through the two
' module fields. The written flash is checked against a checksum before 1 is returned; 0 and 2
' mark failures, and which failure gives which value differs per function.
Option Strict Off
Option Explicit On
Module modBurnProgram
    ''' <summary>
    ''' Denominator of the progress fraction passed to Prog_Update. It is the number of marked pages
    ''' counted after loading, or a fixed 120 blocks in BurnCheadProg, and each burn function resets
    ''' it before use.
    ''' </summary>
    Private lngBar_Factor As Long
    ''' <summary>
    ''' Numerator of the progress fraction, advanced once per page or block sent. Prog_Update
    ''' receives lngBar_Count / lngBar_Factor scaled to 100.
    ''' </summary>
    Private lngBar_Count As Long
    ''' <summary>
    ''' sfilenum must be an open file number positioned at the start of the S-record text. Returns 1
    ''' on success; 2 when no page was programmed or when a program step fails and the zero-length
    ''' recovery command also fails; 0 on a checksum, page or erase error, on a checksum mismatch,
    ''' or when recovery succeeds.
    ''' </summary>
    Public Function BurnXgateProg(ByVal sfilenum As Integer) As Integer
        ' *****************************************************************************************
        ' This function is used to program XGATE FLASH module
        ' It does not clear any EEPROM memory
        ' *****************************************************************************************
        Dim CCP_Status As Byte
        Dim iCmd_Status As Integer
        Dim bTap As Boolean
        ' Marks which 64-byte pages hold record data. The first index is the memory slot and the
        ' second is the zero-based page inside a 16384-byte window (256 pages of 64 bytes). Only
        ' marked pages are sent to the device.
        Dim bBinaryProgMap(32, 256) As Boolean
        ' Image buffer indexed as memory, page, byte. Every byte starts as 0xFF, so gaps inside a
        ' marked page are written as 0xFF and unmarked pages add 0xFF words to the expected
        ' checksum.
        Dim jProgData(,,) As Byte
        Dim jSingleBlock() As Byte
        Dim lngAddress As Long
        Dim lngMemory As Integer
        Dim lngPage As Integer
        Dim lngByteCount As Integer
        Dim ichksum1 As Object
        Dim lFlash_Block As Long
        Dim strCurrentLine As String = ""
        Dim lngBase_Address As Integer
        Dim srecfile As Integer
        Dim lngLine1_Address As Long
        Dim lngX_Byte As Integer
        ' Data bytes of the current record, zero-based. It holds up to 65 values, enough for the
        ' 64-byte records the page logic is built around.
        Dim iLine_X(64) As Integer
        Dim lngY_Byte As Integer
        Dim lngCount As Integer
        Dim lngPage_Address As Integer
        Dim lngBank_Num As Long
        Dim lngBase_Offset As Integer
        Dim lngTotal_Bytes As Integer
        Dim Checksum As Integer
        Dim lAddr1 As Long
        Dim CheckSum_line As Integer
        Dim nXGATE_Memory As Integer
        Dim nXGATE_X_Memory As Integer
        Dim nXGATE_Y_Memory As Integer
        Dim j As Integer

        ' Number of memory slots and the accepted range of the S2 high address byte. High bytes
        ' 224 to 255 map to memory indices 0 to 31.
        nXGATE_Memory = 32
        nXGATE_X_Memory = 224
        nXGATE_Y_Memory = 255
        BurnXgateProg = 0
        ' VB upper bounds are inclusive, so each dimension gets one slot beyond the zero-based
        ' indices used here.
        ReDim jProgData(nXGATE_Memory, 256, 64)
        'Init arrays
        ffrmMain.sbStatusBar.Items(0).Text = "Initializing Arrays"
        For lngMemory = 1 To nXGATE_Memory
            For lngPage = 1 To 256
                bBinaryProgMap(lngMemory - 1, lngPage - 1) = False
                For lngByteCount = 1 To 64
                    jProgData((lngMemory - 1), lngPage - 1, lngByteCount - 1) = &HFF
                Next
            Next
        Next
        srecfile = sfilenum
        ffrmMain.sbStatusBar.Items(0).Text = "Loading Arrays"
        ' Reads the next record each pass. Only records starting with S2 or S1 are used; any other
        ' record type is ignored.
        While Not EOF(srecfile)
            Input(srecfile, strCurrentLine)
            If Left(strCurrentLine, 2) = "S2" Then
                ' An S2 record carries a 24-bit address, so the count byte minus three address
                ' bytes and one checksum byte gives the data length. The running sum starts with
                ' the count byte because the checksum covers count, address and data.
                lngTotal_Bytes = Val("&H" & Mid(strCurrentLine, 3, 2)) - 4
                Checksum = lngTotal_Bytes + 4
                ' The high address byte selects the memory slot. lngBank_Num and lngBase_Offset
                ' are the middle and low address bytes, which together give the 16-bit address
                ' inside that slot.
                lngX_Byte = Val("&H" & Mid(strCurrentLine, 5, 2))
                Checksum = Checksum + lngX_Byte
                lngBank_Num = Val("&H" & Mid(strCurrentLine, 7, 2))
                Checksum = Checksum + lngBank_Num
                lngBase_Offset = Val("&H" & Mid(strCurrentLine, 9, 2))
                Checksum = Checksum + lngBase_Offset
                ' Data begins at character 11. After the loop lngY_Byte equals lngTotal_Bytes + 1,
                ' so the same formula lands on the checksum field; for example, 16 data bytes put
                ' the checksum at character 9 + 2 × 17 = 43.
                For lngY_Byte = 1 To lngTotal_Bytes
                    iLine_X(lngY_Byte - 1) = Val("&H" & Mid(strCurrentLine, 9 + 2 * (lngY_Byte), 2))
                    Checksum = Checksum + iLine_X(lngY_Byte - 1)
                Next
                CheckSum_line = Val("&H" & Mid(strCurrentLine, 9 + 2 * (lngY_Byte), 2))
                ' A record is valid when its checksum byte equals the one's complement of the low
                ' byte of the running sum. For example, a sum of 0x2D4 needs a checksum of 0x2B. A
                ' bad record aborts the whole burn with return 0 before anything is erased.
                If Not CheckSum_line = ((Not Checksum) And 255) Then
                    MsgBox("Checksum Error!")
                    GoTo BurnExit
                ElseIf lngX_Byte < nXGATE_X_Memory Or lngX_Byte > nXGATE_Y_Memory Then
                    MsgBox("Page Fault")
                    GoTo BurnExit
                Else
                    lAddr1 = 32768
                    ' Makes the address relative to 32768 and derives the page and in-page offset.
                    ' Example: address bytes E2 81 48 give 129 × 256 + 72 − 32768 = 328. That is
                    ' memory 226 − 224 = 2, page Int(328 / 64) + 1 = 6 (array index 5), and offset
                    ' 72 And 63 = 8.
                    lngLine1_Address = lngBank_Num * 256 + lngBase_Offset - lAddr1
                    lngX_Byte = lngX_Byte - nXGATE_X_Memory
                    ' lngPage_Address is one-based, so every array access subtracts one. Because
                    ' 256 is a multiple of 64, the low address byte And 63 equals the offset
                    ' inside the page.
                    lngPage_Address = Int(lngLine1_Address / 64) + 1
                    lngBase_Address = lngBase_Offset And 63
                    ' A record that runs past byte 63 of its page is split across two pages, and
                    ' the second page is also marked. The first 64 − offset bytes fill the end of
                    ' this page and the rest start at byte 0 of the next page. Example: offset 56
                    ' with 16 bytes writes bytes 56..63 here and 0..7 in the next page.
                    If (lngBase_Offset And 63) + lngTotal_Bytes > 64 Then
                        lngPage = 64 - (lngBase_Offset And 63)
                        bBinaryProgMap((lngX_Byte), lngPage_Address - 1) = True
                        For lngCount = 1 To lngPage
                            ' And &HFF keeps each value within Byte range before it is stored in
                            ' the image.
                            jProgData((lngX_Byte), lngPage_Address - 1, lngBase_Address + lngCount - 1) = iLine_X(lngCount - 1) And &HFF
                        Next
                        bBinaryProgMap(lngX_Byte, lngPage_Address) = True
                        ' j restarts at the first byte of the following page while lngCount
                        ' continues through the record data.
                        j = 1
                        For lngCount = lngPage + 1 To lngTotal_Bytes
                            jProgData((lngX_Byte), lngPage_Address, j - 1) = iLine_X(lngCount - 1) And &HFF
                            j = j + 1
                        Next
                    Else
                        bBinaryProgMap((lngX_Byte), (lngPage_Address - 1)) = True
                        For lngCount = 1 To lngTotal_Bytes
                            jProgData((lngX_Byte), lngPage_Address - 1, lngBase_Address + lngCount - 1) = iLine_X(lngCount - 1) And &HFF
                        Next
                    End If
                End If
                'End Of the loop for the program region
            ElseIf Left(strCurrentLine, 2) = "S1" Then
                'Calculate total data bytes in line
                lngTotal_Bytes = Val("&H" & Mid(strCurrentLine, 3, 2)) - 3
                ' S1 records have a 16-bit address, so only two address bytes and the checksum
                ' byte are subtracted from the count.
                Checksum = lngTotal_Bytes + 3
                lngBank_Num = Val("&H" & Mid(strCurrentLine, 5, 2))
                Checksum = Checksum + lngBank_Num
                lngBase_Offset = Val("&H" & Mid(strCurrentLine, 7, 2))
                ' The high address byte chooses the memory slot and window base. Bytes 64..127 go
                ' to index 29 with base 16384, and 192..255 go to index 31 with base 49152. The
                ' other two ranges get index 32, which the check below rejects, so only those two
                ' windows of S1 data are accepted.
                Checksum = Checksum + lngBase_Offset
                'Convert line physical address to flash bank number
                If lngBank_Num < 64 Then
                    lngX_Byte = nXGATE_Memory
                ElseIf lngBank_Num < 128 Then
                    lngX_Byte = nXGATE_Memory - 3
                    lAddr1 = 16384
                ElseIf lngBank_Num < 192 Then
                    lngX_Byte = nXGATE_Memory
                Else
                    lngX_Byte = nXGATE_Memory - 1
                    lAddr1 = 49152
                End If
                ' S1 data begins at character 9. As with S2, the loop leaves lngY_Byte one past
                ' the data, pointing the checksum read at the last field.
                For lngY_Byte = 1 To lngTotal_Bytes
                    iLine_X(lngY_Byte - 1) = Val("&H" & Mid(strCurrentLine, 7 + 2 * (lngY_Byte), 2))
                    Checksum = Checksum + iLine_X(lngY_Byte - 1)
                Next
                CheckSum_line = Val("&H" & Mid(strCurrentLine, 7 + 2 * (lngY_Byte), 2))
                ' The record is rejected when its checksum fails or when it was given slot 32.
                ' Either case ends the burn with return 0.
                If Not CheckSum_line = ((Not Checksum) And 255) Or lngX_Byte > nXGATE_Memory - 1 Then
                    MsgBox("Page Fault or Checksum Error!")
                    GoTo BurnExit
                Else
                    ' Subtracting the window base maps either window onto pages 1..256 of its
                    ' slot. Example: bank 192 with offset 64 gives 49216 − 49152 = 64, which is
                    ' page 2 at offset 0.
                    lngLine1_Address = lngBank_Num * 256 + lngBase_Offset - lAddr1
                    lngPage_Address = Int(lngLine1_Address / 64) + 1
                    lngBase_Address = lngBase_Offset And 63
                    If (lngBase_Offset And 63) + lngTotal_Bytes > 64 Then
                        'optional code  - computer tries to read beyond end of a page
                        lngPage = 64 - (lngBase_Offset And 63)
                        bBinaryProgMap(lngX_Byte, lngPage_Address - 1) = True
                        For lngCount = 1 To lngPage
                            jProgData(lngX_Byte, lngPage_Address - 1, lngBase_Address + lngCount - 1) = iLine_X(lngCount - 1) And &HFF
                        Next
                        bBinaryProgMap(lngX_Byte, lngPage_Address) = True
                        j = 1
                        For lngCount = lngPage + 1 To lngTotal_Bytes
                            jProgData(lngX_Byte, lngPage_Address, j - 1) = iLine_X(lngCount - 1) And &HFF
                            j = j + 1
                        Next
                    Else
                        bBinaryProgMap(lngX_Byte, lngPage_Address - 1) = True
                        For lngCount = 1 To lngTotal_Bytes
                            jProgData(lngX_Byte, lngPage_Address - 1, lngBase_Address + lngCount - 1) = iLine_X(lngCount - 1) And &HFF
                        Next
                    End If
                End If
            End If
        End While
        'Count the number of pages to be programmed
        lngBar_Factor = 0
        ' Counts marked pages as the progress denominator. A page touched by several records is
        ' counted once.
        For lngMemory = 1 To nXGATE_Memory
            For lngPage = 1 To 256
                If bBinaryProgMap((lngMemory - 1), (lngPage - 1)) = True Then
                    lngBar_Factor = lngBar_Factor + 1
                End If
            Next
        Next
        FileClose(srecfile)
        ' The expected checksum is a 16-bit sum of big-endian 16-bit words over the whole image,
        ' not just marked pages. It therefore models the full flash contents after erase and
        ' programming.
        lFlash_Block = 0
        For lngMemory = 1 To nXGATE_Memory
            For lngPage = 1 To 256
                ' Pages 193..256 of the last slot are left out of the expected checksum.
                If lngMemory = nXGATE_Memory And lngPage > (256 - 64) Then Exit For
                For lngByteCount = 1 To 63 Step 2
                    ' Each step adds byte n × 256 plus byte n+1 and masks the total to 16 bits.
                    ' Example: bytes 0x12 and 0x34 add 0x1234, and an untouched pair adds 0xFFFF.
                    lFlash_Block = (lFlash_Block + (jProgData(lngMemory - 1, (lngPage - 1), (lngByteCount - 1)) * 256) + (jProgData(lngMemory - 1, (lngPage - 1), (lngByteCount))) And 65535)
                Next
            Next
        Next
        'Erase FLASH on Xgate processor
        ffrmMain.sbStatusBar.Items(0).Text = "Erasing FLASH"
        ' The flash area is erased in one command before any page is written. A failed erase
        ' returns 0 with nothing programmed.
        iCmd_Status = ffrmConnect.oComm.CCP_CLEAR_MEMORY(14712832, 520192, 2, 0, 0) 'XGATE flash block erase
        If iCmd_Status <> 1 Then
            MsgBoxEx("EMM failed Erase Memory command", 1, vbOKOnly, "CAN Diagnostics")
            GoTo BurnExit
        End If
        ffrmMain.sbStatusBar.Items(0).Text = "Load Program"
        lngAddress = 14712832
        lngBar_Count = 0
        ReDim jSingleBlock(5)
        ' bTap is true when the next marked page must set the transfer address itself. It is reset
        ' at the start of each slot and after every unmarked page, so only the first page of an
        ' unbroken run of marked pages sends CCP_SET_MTA. Later pages in the run rely on the
        ' address carrying on from the previous write.
        bTap = True
        For lngMemory = 1 To nXGATE_Memory
            bTap = True
            For lngPage = 1 To 256
                'Check mapping to see if we need to download this page
                If bBinaryProgMap(lngMemory - 1, lngPage - 1) = True Then
                    lngBar_Count = lngBar_Count + 1
                    ' Device address of the page, with 65536 bytes per slot and 64 per page.
                    ' Example: slot 2, page 3 gives 14712832 + 65536 + 128 = 14778496.
                    lAddr1 = lngAddress + 65536 * (lngMemory - 1) + 64 * (lngPage - 1)
                    If bTap = True Then
                        iCmd_Status = ffrmConnect.oComm.CCP_SET_MTA(lAddr1, 2, 0, 0)
                        If iCmd_Status <> 1 Then
                            MsgBoxEx("EMM failed Set_MTA command", 2, vbOKOnly, "CAN Diagnostics")
                            GoTo BurnExit
                        Else
                            bTap = False
                        End If
                    End If
                    ' Sends bytes 0..59 as ten 6-byte blocks. The 4-byte block below then sends
                    ' bytes 60..63, so all 64 bytes of the page are written in order.
                    For lngByteCount = 1 To 60 Step 6
                        For j = 0 To 5
                            jSingleBlock(j) = jProgData(lngMemory - 1, (lngPage - 1), (lngByteCount - 1) + j)
                        Next
                        ' Any failed block jumps to recovery, leaving the loop counters at the
                        ' failing position for the error message.
                        CCP_Status = ffrmConnect.oComm.CCP_PROGRAM_6(jSingleBlock, 2)
                        If CCP_Status <> 1 Then
                            GoTo BurnRecovery
                        End If
                    Next
                    ' Setting the counter to 61 makes both the tail copy and a possible recovery
                    ' message refer to offset 60.
                    lngByteCount = 61
                    For j = 0 To 3
                        jSingleBlock(j) = jProgData(lngMemory - 1, (lngPage - 1), (lngByteCount - 1) + j)
                    Next
                    CCP_Status = ffrmConnect.oComm.CCP_PROGRAM(4, jSingleBlock, 2)
                    If CCP_Status <> 1 Then
                        GoTo BurnRecovery
                    End If
                    ' Once a marked page numbered 192 or higher in the last slot has been written,
                    ' the rest of that slot is not programmed.
                    If lngMemory = nXGATE_Memory And lngPage >= (256 - 64) Then Exit For
                Else
                    'make tap flag equal true so that at the end of the bank, we put in a new siv address
                    bTap = True
                End If
                If lngPage Mod 10 = 0 Then
                    'only update progress bar every 10 pages to optimize speed
                    Prog_Update(lngBar_Count / lngBar_Factor, 100)
                    ' DoEvents lets the form repaint and handle input during the long loop, and
                    ' runs only with the progress update every tenth page.
                    System.Windows.Forms.Application.DoEvents()
                End If
            Next
        Next
        ' calculate checksum of the flash memory
        If CCP_Status <> 1 Then
            BurnXgateProg = 2
            GoTo BurnExit
        End If
        ' Asks the device for checksums of fixed regions and adds them modulo 65536. Four extra 64
        ' KB regions are included only when g_strDeviceType is EMM, and the total is compared with
        ' lFlash_Block.
        ichksum1 = 0
        ichksum1 = (ichksum1 + ffrmConnect.oComm.CCP_BUILD_CHKSUM(14712832, 65536, 2, False, 0, 0, True)) And 65535
        ichksum1 = (ichksum1 + ffrmConnect.oComm.CCP_BUILD_CHKSUM(14974976, 65536, 2, False, 0, 0, True)) And 65535
        If (g_strDeviceType = "EMM") Then
            ichksum1 = (ichksum1 + ffrmConnect.oComm.CCP_BUILD_CHKSUM(15237120, 65536, 2, False, 0, 0, True)) And 65535
            ichksum1 = (ichksum1 + ffrmConnect.oComm.CCP_BUILD_CHKSUM(15499264, 65536, 2, False, 0, 0, True)) And 65535
            ichksum1 = (ichksum1 + ffrmConnect.oComm.CCP_BUILD_CHKSUM(15761408, 65536, 2, False, 0, 0, True)) And 65535
            ichksum1 = (ichksum1 + ffrmConnect.oComm.CCP_BUILD_CHKSUM(16023552, 65536, 2, False, 0, 0, True)) And 65535
        End If
        ichksum1 = (ichksum1 + ffrmConnect.oComm.CCP_BUILD_CHKSUM(16285696, 65536, 2, False, 0, 0, True)) And 65535
        ' The final region is 61440 bytes rather than 65536.
        ichksum1 = (ichksum1 + ffrmConnect.oComm.CCP_BUILD_CHKSUM(16547840, 61440, 2, False, 0, 0, True)) And 65535
        ' For an UNKNOWN device type the comparison is skipped after a warning and the function
        ' still returns 1. A mismatch for any other type returns 0.
        If g_strDeviceType = "UNKNOWN" Then
            MsgBoxEx("Checksum can't be verified due to unknown device type" + vbCrLf + "Device will enter Bootloader mode if programming failed", 3, MsgBoxStyle.Critical, "Load Program")
        ElseIf ichksum1 <> lFlash_Block Then
            MsgBoxEx("Checksums do not match.  Error loading firmware" + vbCrLf + "Device will enter Bootloader mode", 3, MsgBoxStyle.Critical, "Load Program")
            GoTo BurnExit
        End If
        BurnXgateProg = 1
        Exit Function
' Reached when a program command fails mid-page. It reports the address built from the current
' slot, page and byte counter, then sends a zero-length program command; the result stays 0 if
' that succeeds and becomes 2 if it fails.
BurnRecovery:
        MsgBoxEx("Program data block at 0x" & Hex(lngAddress + 65536 * (lngMemory - 1) + 64 * (lngPage - 1) + lngByteCount) & " failed to download to EMM", 3, vbOKOnly, "CAN Diagnostics")
        CCP_Status = ffrmConnect.oComm.CCP_PROGRAM(0, jSingleBlock, 2)
        If CCP_Status <> 1 Then 'This command failed, put module back into reset mode
            MsgBoxEx("PROGRAMMING FAILED" & vbCrLf & "You must reboot EMM prior to attempting programming again", 2, vbOKOnly, "CAN Diagnostics")
            BurnXgateProg = 2
        End If
BurnExit:
    End Function
    ''' <summary>
    ''' Loads S2 records into a flat 120 KB image, erases, then writes it in 1 KB blocks. It
    ''' verifies the write by comparing a 16-bit byte sum with device checksums, then sends two
    ''' action service requests. Returns 0 for a bad record, a failed erase or a failed first action
    ''' request; 2 for failed programming or verification; and 1 otherwise.
    ''' </summary>
    Public Function BurnCheadProg(ByVal sfilenum As Integer) As Integer

        Dim CCP_Status As Integer
        Dim i As Long
        Dim jReply() As Byte
        Dim jRam() As Byte
        Dim jdata() As Byte
        Dim lngAddress As Long
        Dim lChksum As Integer
        Dim strCurrentLine As String = ""
        Dim srecfile As Integer
        Dim lngLine1_Address As Integer
        Dim lngX_Byte As Integer
        Dim lngBank_Num As Integer
        Dim lngTotal_Bytes As Integer
        Dim lngChksumTest As Integer
        Dim lChksum2 As Long
        Dim lChksumTest As Long
        Dim lSAddress As Long
        ' Data bytes of the current record, zero-based, up to 64 entries.
        Dim jRead_Array(63) As Integer
        Dim j As Integer
        ' Fixed progress denominator: 122880 / 1024 = 120 blocks.
        lngBar_Factor = 120
        ' jdata(0) corresponds to record address 7864320. The 0xFF fill leaves bytes not covered
        ' by any record as 0xFF in both the write and the expected sum.
        ReDim jdata(122880 - 1) 'Read 120k bytes of data
        For lngAddress = 0 To 122880 - 1
            jdata(lngAddress) = &HFF
        Next
        srecfile = sfilenum
        ffrmMain.sbStatusBar.Items(0).Text = "Loading Array"
        While Not EOF(sfilenum)
            Input(srecfile, strCurrentLine)
            ' Only S2 records are used; S1 and all other record types are skipped here.
            If Left(strCurrentLine, 2) = "S2" Then
                'Calculate total data bytes in line
                lngTotal_Bytes = Val("&H" & Mid(strCurrentLine, 3, 2)) - 4
                ' The checksum sum starts from the count byte. The address bytes are added in
                ' whatever order they are read, which does not change the sum.
                lChksum = lngTotal_Bytes + 4
                lngLine1_Address = Val("&H" & Mid(strCurrentLine, 7, 2))
                lChksum = lChksum + lngLine1_Address
                lngX_Byte = Val("&H" & Mid(strCurrentLine, 5, 2))
                lChksum = lChksum + lngX_Byte
                lngBank_Num = Val("&H" & Mid(strCurrentLine, 9, 2))
                lChksum = lChksum + lngBank_Num
                For lngAddress = 0 To lngTotal_Bytes - 1
                    ' Data starts at character 11. After the loop lngAddress equals the data
                    ' count, so the checksum read lands just past the last data byte.
                    jRead_Array(lngAddress) = Val("&H" & Mid(strCurrentLine, 11 + 2 * (lngAddress), 2))
                    lChksum = lChksum + jRead_Array(lngAddress)
                Next
                lngChksumTest = Val("&H" & Mid(strCurrentLine, 11 + 2 * (lngAddress), 2))
                ' The three address bytes are joined into one 24-bit hex value, used for the range
                ' check and for placing the data.
                lSAddress = Val("&H" & Mid(strCurrentLine, 5, 2) & Mid(strCurrentLine, 7, 2) & Mid(strCurrentLine, 9, 2))
                ' Rejects the record when the checksum fails or when the start address lies
                ' outside 7864320..7987199. That range is exactly the 122880-byte span of jdata.
                If lngChksumTest <> ((Not lChksum) And 255) Or lSAddress < 7864320 Or lSAddress > 7987199 Then
                    MsgBox("Page Fault or Checksum Error!")
                    BurnCheadProg = 0
                    GoTo BurnExit
                End If
                For lngAddress = 0 To lngTotal_Bytes - 1
                    ' Example: a record starting at 7864320 + 2048 fills jdata(2048) onward.
                    jdata(lSAddress - 7864320 + lngAddress) = jRead_Array(lngAddress)
                Next
            End If
        End While
        ffrmMain.sbStatusBar.Items(0).Text = "Erasing Flash"
        ' Erases 131072 bytes from address 0, more than the 122880 bytes written. A failure
        ' returns 0.
        CCP_Status = ffrmConnect.oComm.CCP_CLEAR_MEMORY(0, 131072, 2, 0, 2)
        If CCP_Status <> 1 Then
            BurnCheadProg = 0
            GoTo BurnExit
        End If
        ffrmMain.sbStatusBar.Items(0).Text = "Programming Flash"
        ReDim jRam(1023)
        ' Each of the 120 blocks sets the transfer address to i, sends 1024 bytes in one
        ' block-program call, then sends a zero-length program command; any failed step returns 2.
        ' Device address i receives jdata(i), so the image is written starting at address 0.
        For i = 0 To 122880 - 1 Step 1024
            ' The progress value is the number of blocks already finished, so block 0 shows 0/120.
            lngBar_Count = i / 1024
            CCP_Status = ffrmConnect.oComm.CCP_SET_MTA(i, 2, 0, 2)
            If CCP_Status <> 1 Then
                BurnCheadProg = 2
                GoTo BurnExit
            End If
            For j = 0 To 1023
                jRam(j) = jdata(i + j)
            Next
            CCP_Status = ffrmConnect.oComm.CCP_BLOCK_PROGRAM(1024, jRam, 2)
            If CCP_Status <> 1 Then
                BurnCheadProg = 2
                GoTo BurnExit
            End If
            CCP_Status = ffrmConnect.oComm.CCP_PROGRAM(0, jRam, 2)
            If CCP_Status <> 1 Then
                BurnCheadProg = 2
                GoTo BurnExit
            End If
            Prog_Update(lngBar_Count / lngBar_Factor, 100)
            System.Windows.Forms.Application.DoEvents()
        Next

        ffrmMain.sbStatusBar.Items(0).Text = "Verifying data"
        lChksum2 = 0
        ' The transfer address is set back to 0 before verification; a failure returns 2.
        CCP_Status = ffrmConnect.oComm.CCP_SET_MTA(0, 2, 0, 2)
        If CCP_Status <> 1 Then
            BurnCheadProg = 2
            GoTo BurnExit
        End If
        ' Sums the device checksum of each 1 KB block modulo 65536. An Empty reply returns 2.
        For i = 0 To 122880 - 1 Step 1024
            Dim vbuf
            vbuf = ffrmConnect.oComm.CCP_BUILD_CHKSUM(i, 1024, 2, False, 0, 2, True)
            If vbuf = vbEmpty Then
                BurnCheadProg = 2
                GoTo BurnExit
            End If
            lChksum2 = (lChksum2 + vbuf) And 65535
        Next
        lChksumTest = 0
        ' The expected value is the plain sum of all 122880 image bytes modulo 65536, including
        ' the 0xFF fill.
        For i = 0 To 122880 - 1
            lChksumTest = (lChksumTest + jdata(i)) And 65535
        Next
        If lChksum2 <> lChksumTest Then
            BurnCheadProg = 2
            MsgBoxEx("Checksums differ. Programming aborted.", 4, MsgBoxStyle.Critical, "Program Control Head")
        Else
            ' Success is set before the restart requests. Action service 8 must return an
            ' allocated array or the result falls back to 0; the reply to the following action
            ' service 0 is not checked.
            BurnCheadProg = 1
            ffrmMain.sbStatusBar.Items(0).Text = "Rebooting control head"
            MessageBox.Show("Control head will now reboot.")
            jReply = ffrmConnect.oComm.CCP_ACTION_SERVICE(8, 2, 0, 0, 0, 0)
            If IsArrayAllocated(jReply) = False Then
                MsgBoxEx("Change Application error", 2, MsgBoxStyle.Exclamation, "Program control head")
                BurnCheadProg = 0
                GoTo BurnExit
            End If
            jReply = ffrmConnect.oComm.CCP_ACTION_SERVICE(0, 2, 0, 0, 0, 0)

        End If
BurnExit:
    End Function
    ''' <summary>
    ''' Loads S1 and S2 records into an eight-slot page image and starts an action code on the
    ''' target. It polls for the erase result, then sends each marked page as a 68-byte diagnostic
    ''' download followed by a program confirmation, and finally requires a device checksum of 0.
    ''' Returns 1 on success; 2 when the action code, the abort request, a page transfer or the
    ''' final checksum fails; and 0 on a bad record or when the target reports it could not start.
    ''' </summary>
    Public Function BurnP64Prog(ByVal sfilenum As Integer) As Integer
        Dim lAddr1 As Long
        Dim lngLine1_Address As Long
        Dim iStatus As Byte
        Dim iLine_X(64) As Integer
        Dim jReply() As Byte = Nothing
        Dim bBinaryProgMap(8, 256) As Boolean
        Dim jProgData(,,) As Byte
        Dim lngMemory As Integer
        Dim lngBank_Num As Integer
        Dim lngBase_Offset As Integer
        Dim Checksum As Integer
        Dim j As Integer
        Dim lngY_Byte As Integer
        Dim lngCount As Integer
        Dim CheckSum_line As Integer
        Dim srecfile As Integer
        Dim lngPage_Address As Integer
        Dim lngX_Byte As Integer
        Dim lngBase_Address As Integer
        Dim lngTotal_Bytes As Integer
        Dim lngPage As Integer
        Dim lngByteCount As Integer
        Dim iRetry As Integer
        Dim vChecksum As Object
        Dim strCurrentLine As String = ""
        ' Download block layout: slot byte, address high byte, address low byte, length 64, then
        ' the 64 page bytes.
        Dim jDataBlock(67) As Byte
        BurnP64Prog = 0
        ReDim jProgData(8, 256, 64)
        ffrmMain.sbStatusBar.Items(0).Text = "Initializing Arrays"
        For lngMemory = 0 To 7
            For lngPage = 0 To 255
                bBinaryProgMap(lngMemory, lngPage) = False
                For lngByteCount = 0 To 63
                    jProgData(lngMemory, lngPage, lngByteCount) = &HFF
                Next
            Next
        Next
        srecfile = sfilenum
        ffrmMain.sbStatusBar.Items(0).Text = "Loading Arrays"
        While Not EOF(sfilenum)
            Input(srecfile, strCurrentLine)
            If Left(strCurrentLine, 2) = "S2" Then
                lngTotal_Bytes = Val("&H" & Mid(strCurrentLine, 3, 2)) - 4
                Checksum = lngTotal_Bytes + 4
                ' The high address byte must be 8..15 and selects slot 0..7 after subtracting 8.
                lngX_Byte = Val("&H" & Mid(strCurrentLine, 5, 2))
                Checksum = Checksum + lngX_Byte
                lngBank_Num = Val("&H" & Mid(strCurrentLine, 7, 2))
                Checksum = Checksum + lngBank_Num
                lngBase_Offset = Val("&H" & Mid(strCurrentLine, 9, 2))
                Checksum = Checksum + lngBase_Offset
                For lngY_Byte = 1 To lngTotal_Bytes
                    iLine_X(lngY_Byte - 1) = Val("&H" & Mid(strCurrentLine, 9 + 2 * (lngY_Byte), 2))
                    Checksum = Checksum + iLine_X(lngY_Byte - 1)
                Next
                CheckSum_line = Val("&H" & Mid(strCurrentLine, 9 + 2 * (lngY_Byte), 2))
                If Not CheckSum_line = ((Not Checksum) And 255) Or lngX_Byte < 8 Or lngX_Byte > 15 Then
                    MsgBox("Page Fault or Checksum Error!")
                    GoTo BurnExit
                End If
                lAddr1 = 32768
                ' Same page arithmetic as the XGATE loader. Example: bank 0x81 with offset 0x48
                ' gives 328, which is page 6 (index 5) at offset 8.
                lngLine1_Address = lngBank_Num * 256 + lngBase_Offset - lAddr1
                lngX_Byte = lngX_Byte - 8
                lngPage_Address = Int(lngLine1_Address / 64) + 1
                lngBase_Address = lngBase_Offset And 63
                ' A record crossing a 64-byte boundary is split between this page and the next,
                ' and both pages are marked.
                If (lngBase_Offset And 63) + lngTotal_Bytes > 64 Then
                    lngPage = 64 - (lngBase_Offset And 63)
                    bBinaryProgMap(lngX_Byte, lngPage_Address - 1) = True
                    For lngCount = 1 To lngPage
                        jProgData(lngX_Byte, lngPage_Address - 1, lngBase_Address + lngCount - 1) = iLine_X(lngCount - 1) And &HFF
                    Next
                    bBinaryProgMap(lngX_Byte, lngPage_Address) = True
                    j = 1
                    For lngCount = lngPage + 1 To lngTotal_Bytes
                        jProgData(lngX_Byte, lngPage_Address, j - 1) = iLine_X(lngCount - 1) And &HFF
                        j = j + 1
                    Next
                Else
                    bBinaryProgMap(lngX_Byte, lngPage_Address - 1) = True
                    For lngCount = 1 To lngTotal_Bytes
                        jProgData(lngX_Byte, lngPage_Address - 1, lngBase_Address + lngCount - 1) = iLine_X(lngCount - 1) And &HFF
                    Next
                End If
            ElseIf Left(strCurrentLine, 2) = "S1" Then
                'Calculate total data bytes in line
                lngTotal_Bytes = Val("&H" & Mid(strCurrentLine, 3, 2)) - 3
                Checksum = lngTotal_Bytes + 3
                lngBank_Num = Val("&H" & Mid(strCurrentLine, 5, 2))
                Checksum = Checksum + lngBank_Num
                lngBase_Offset = Val("&H" & Mid(strCurrentLine, 7, 2))
                ' S1 windows: high byte 64..127 goes to slot 6 with base 16384, and 192..255 goes
                ' to slot 7 with base 49152. The other ranges get 8 and are rejected below.
                Checksum = Checksum + lngBase_Offset
                'Convert line physical address to flash bank number
                If lngBank_Num < 64 Then
                    lngX_Byte = 8
                ElseIf lngBank_Num < 128 Then
                    lngX_Byte = 6
                    lAddr1 = 16384
                ElseIf lngBank_Num < 192 Then
                    lngX_Byte = 8
                Else
                    lngX_Byte = 7
                    lAddr1 = 49152
                End If
                ' S1 data begins at character 9, and the checksum follows the last data byte.
                For lngY_Byte = 1 To lngTotal_Bytes
                    iLine_X(lngY_Byte - 1) = Val("&H" & Mid(strCurrentLine, 7 + 2 * (lngY_Byte), 2))
                    Checksum = Checksum + iLine_X(lngY_Byte - 1)
                Next
                CheckSum_line = Val("&H" & Mid(strCurrentLine, 7 + 2 * (lngY_Byte), 2))
                If Not CheckSum_line = ((Not Checksum) And 255) Or lngX_Byte > 7 Then
                    MsgBox("Page Fault or Checksum Error!")
                    GoTo BurnExit
                End If
                lngLine1_Address = lngBank_Num * 256 + lngBase_Offset - lAddr1
                lngPage_Address = Int(lngLine1_Address / 64) + 1
                lngBase_Address = lngBase_Offset And 63
                If (lngBase_Offset And 63) + lngTotal_Bytes > 64 Then
                    lngPage = 64 - (lngBase_Offset And 63)
                    bBinaryProgMap(lngX_Byte, lngPage_Address - 1) = True
                    For lngCount = 1 To lngPage
                        jProgData(lngX_Byte, lngPage_Address - 1, lngBase_Address + lngCount - 1) = iLine_X(lngCount - 1) And &HFF
                    Next
                    bBinaryProgMap(lngX_Byte, lngPage_Address) = True
                    j = 1
                    For lngCount = lngPage + 1 To lngTotal_Bytes
                        jProgData(lngX_Byte, lngPage_Address, j - 1) = iLine_X(lngCount - 1) And &HFF
                        j = j + 1
                    Next
                Else
                    bBinaryProgMap(lngX_Byte, lngPage_Address - 1) = True
                    For lngCount = 1 To lngTotal_Bytes
                        jProgData(lngX_Byte, lngPage_Address - 1, lngBase_Address + lngCount - 1) = iLine_X(lngCount - 1) And &HFF
                    Next
                End If
            End If
        End While
        'Count the number of pages to be programmed
        lngBar_Factor = 0
        ' Counts marked pages for the progress denominator.
        For lngMemory = 1 To 8
            For lngPage = 1 To 256
                If bBinaryProgMap(lngMemory - 1, lngPage - 1) = True Then
                    lngBar_Factor = lngBar_Factor + 1
                End If
            Next
        Next
        FileClose(srecfile)
        ffrmMain.sbStatusBar.Items(0).Text = "Initiating Action Code"
        ' InitActionCode must return 1 before any erase polling; otherwise the result is 2.
        iStatus = InitActionCode(200, False, False, False)
        If iStatus <> 1 Then
            MsgBoxEx("Action code failed to initiate. Programming Co-Processor failed", 2, MsgBoxStyle.Critical, "Program Co-Processor")
            BurnP64Prog = 2
            GoTo BurnExit
        End If
        ffrmMain.sbStatusBar.Items(0).Text = "Erasing Flash"
        ' Polls up to ten times with Delay(0.5) between requests. A reply whose first byte is 0
        ' ends the burn with result 0, and a missing reply leaves the loop at once so loading
        ' continues. Any other value keeps polling.
        For iRetry = 1 To 10
            Delay(0.5)
            jReply = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(103, 1, 0, 0, 2, 0, False)
            If IsArrayAllocated(jReply) = False Then Exit For
            If jReply(0) = 0 Then
                ffrmMain.sbStatusBar.Items(0).Text = vbNullString
                MsgBoxEx("EMM failed to initiate Action Code." & vbCrLf & "Programming Co-Processor failed", 2, MsgBoxStyle.Critical, "Program Co-Processor")
                GoTo BurnExit
            End If
        Next
        ' If the last reply is 1, a download request carrying a single 0 byte is sent and the
        ' failure is reported; the result becomes 2 only if that request also fails. Any other
        ' last reply, or none, goes on to loading.
        If IsArrayAllocated(jReply) AndAlso jReply(0) = 1 Then
            g_SendData(0) = 0
            iStatus = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(102, 1, g_SendData, 0, 0, 2, 0)
            ffrmMain.sbStatusBar.Items(0).Text = vbNullString
            MsgBoxEx("EMM failed programming procedure." & vbCrLf & "Programming Co-Processor failed", 2, MsgBoxStyle.Exclamation, "Program Co-Processor")
            If iStatus <> 1 Then
                BurnP64Prog = 2
            End If
            GoTo BurnExit
        End If
        ffrmMain.sbStatusBar.Items(0).Text = "Loading firmware"
        ' lAddr1 is set again because S1 parsing may have left it at another window base.
        lAddr1 = 32768
        lngBar_Count = 0
        For lngMemory = 1 To 8
            For lngPage = 1 To 256
                If bBinaryProgMap(lngMemory - 1, lngPage - 1) = True Then
                    lngBar_Count = lngBar_Count + 1
                    ' Byte 0 rebuilds the S2 high byte the slot came from: slot index m − 1 came
                    ' from high byte (m − 1) + 8 = 7 + m.
                    jDataBlock(0) = 7 + lngMemory
                    ' Example: slot 1, page 3 gives 32768 + 128 = 32896. It is sent as high byte
                    ' 32896 \ 256 = 128 and low byte 32896 Mod 256 = 128.
                    lngLine1_Address = lAddr1 + 64 * (lngPage - 1)
                    jDataBlock(1) = lngLine1_Address \ 256
                    jDataBlock(2) = lngLine1_Address Mod 256
                    jDataBlock(3) = 64
                    For lngByteCount = 1 To 64
                        jDataBlock(3 + lngByteCount) = jProgData(lngMemory - 1, lngPage - 1, lngByteCount - 1)
                    Next
                    ' Downloads all 68 bytes, then a zero-length program command confirms the
                    ' block. Failure of either step returns 2 through BurnFailed, which reports
                    ' lngLine1_Address.
                    iStatus = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(0, 68, jDataBlock, 0, 0, 2, 16)
                    If iStatus <> 1 Then
                        BurnP64Prog = 2
                        GoTo BurnFailed
                    End If
                    iStatus = ffrmConnect.oComm.CCP_PROGRAM(0, jDataBlock, 2)
                    If iStatus <> 1 Then
                        BurnP64Prog = 2
                        GoTo BurnFailed
                    End If
                    ' Once a marked page numbered 192 or higher in slot 8 has been sent, loading
                    ' stops.
                    If lngMemory = 8 And lngPage >= 192 Then Exit For
                End If
                If lngPage Mod 10 = 0 Then
                    'only update progress bar every 10 pages to optimize speed
                    Prog_Update(lngBar_Count / lngBar_Factor, 100)
                    System.Windows.Forms.Application.DoEvents()
                End If
            Next
        Next
        ' The device checksum request must return 0; any other value is shown to the user and
        ' gives result 2.
        vChecksum = ffrmConnect.oComm.CCP_BUILD_CHKSUM(16, 65536, 2, True, 0, 0, True)
        If vChecksum <> 0 Then
            BurnP64Prog = 2
            MsgBoxEx("Wrong checksum of co-processor after update" & vbCrLf & "calculated value = 0x" & vChecksum, 3, MsgBoxStyle.Critical, "Burn Co-processor")
            GoTo BurnExit
        End If
        BurnP64Prog = 1
        ffrmMain.sbStatusBar.Items(0).Text = "Programming Complete"
        GoTo BurnExit
BurnFailed:
        MsgBoxEx("EMM failed confirmation of data block programming" & vbCrLf & "beginning at 0x" & lngLine1_Address, 4, MsgBoxStyle.Critical, "Program Co-processor")
BurnExit:
    End Function
    ''' <summary>
    ''' Follows the same flow as BurnP64Prog with action code 149, and its return values have the
    ''' same meaning. Its arrays are indexed from 1: slot, page, byte and record-data indices run
    ''' 1..8, 1..256, 1..64 and 1..count, leaving index 0 of each dimension unused.
    ''' </summary>
    Public Function BurnIPSprog(ByVal sfilenum As Integer) As Integer
        Dim lAddr1 As Long
        Dim iStatus As Byte
        Dim iLine_X(64) As Integer
        ' Declared with inclusive upper bounds 8, 256 and 64 so the one-based indices used below
        ' fit.
        Dim jProgData(8, 256, 64) As Byte
        Dim jReply() As Byte = Nothing
        Dim bBinaryProgMap(8, 256) As Boolean
        Dim lngMemory As Integer
        Dim lngBank_Num As Integer
        Dim lngBase_Offset As Integer
        Dim Checksum As Integer
        Dim j As Integer
        Dim lngY_Byte As Integer
        Dim lngCount As Integer
        Dim CheckSum_line As Integer
        Dim srecfile As Integer
        Dim lngPage_Address As Integer
        Dim lngX_Byte As Integer
        Dim lngBase_Address As Integer
        Dim lngTotal_Bytes As Integer
        Dim lngPage As Integer
        Dim lngByteCount As Integer
        Dim lngLine1_Address As Long
        Dim iRetry As Integer
        Dim vChecksum As Object
        Dim strCurrentLine As String = ""
        Dim jDataBlock(67) As Byte
        BurnIPSprog = 0
        ffrmMain.sbStatusBar.Items(0).Text = "Initializing Arrays"
        ' Initializes only the one-based slots. Index-0 entries keep their default value and are
        ' never read by the loading or sending loops.
        For lngMemory = 1 To 8
            For lngPage = 1 To 256
                bBinaryProgMap(lngMemory, lngPage) = False
                For lngByteCount = 1 To 64
                    jProgData(lngMemory, lngPage, lngByteCount) = &HFF
                Next
            Next
        Next
        srecfile = sfilenum
        ffrmMain.sbStatusBar.Items(0).Text = "Loading Arrays"
        While Not EOF(sfilenum)
            Input(srecfile, strCurrentLine)
            If Left(strCurrentLine, 2) = "S2" Then
                lngTotal_Bytes = Val("&H" & Mid(strCurrentLine, 3, 2)) - 4
                Checksum = lngTotal_Bytes + 4
                lngX_Byte = Val("&H" & Mid(strCurrentLine, 5, 2))
                Checksum = Checksum + lngX_Byte
                lngBank_Num = Val("&H" & Mid(strCurrentLine, 7, 2))
                Checksum = Checksum + lngBank_Num
                lngBase_Offset = Val("&H" & Mid(strCurrentLine, 9, 2))
                Checksum = Checksum + lngBase_Offset
                For lngY_Byte = 1 To lngTotal_Bytes
                    ' Record data is stored from iLine_X(1). The checksum field is still found by
                    ' the loop variable ending one past the count.
                    iLine_X(lngY_Byte) = Val("&H" & Mid(strCurrentLine, 9 + 2 * (lngY_Byte), 2))
                    Checksum = Checksum + iLine_X(lngY_Byte)
                Next
                CheckSum_line = Val("&H" & Mid(strCurrentLine, 9 + 2 * (lngY_Byte), 2))
                If Not CheckSum_line = ((Not Checksum) And 255) Or lngX_Byte < 8 Or lngX_Byte > 15 Then
                    MsgBox("Page Fault or Checksum Error!")
                    GoTo BurnExit
                End If
                lAddr1 = 32768
                lngLine1_Address = lngBank_Num * 256 + lngBase_Offset - lAddr1
                lngX_Byte = lngX_Byte - 8
                lngPage_Address = Int(lngLine1_Address / 64) + 1
                lngBase_Address = lngBase_Offset And 63
                If (lngBase_Offset And 63) + lngTotal_Bytes > 64 Then
                    lngPage = 64 - (lngBase_Offset And 63)
                    ' lngX_Byte + 1 shifts slots 0..7 to 1..8. lngPage_Address is used directly
                    ' because it is already one-based.
                    bBinaryProgMap(lngX_Byte + 1, lngPage_Address) = True
                    For lngCount = 1 To lngPage
                        ' The in-page index is base + count, so in-page offset 0 lands at byte
                        ' index 1.
                        jProgData(lngX_Byte + 1, lngPage_Address, lngBase_Address + lngCount) = iLine_X(lngCount) And &HFF
                    Next
                    bBinaryProgMap(lngX_Byte + 1, lngPage_Address + 1) = True
                    j = 1
                    For lngCount = lngPage + 1 To lngTotal_Bytes
                        ' The overflow part of a split record starts at byte index 1 of the next
                        ' page.
                        jProgData(lngX_Byte + 1, lngPage_Address + 1, j) = iLine_X(lngCount) And &HFF
                        j = j + 1
                    Next
                Else
                    bBinaryProgMap(lngX_Byte + 1, lngPage_Address) = True
                    For lngCount = 1 To lngTotal_Bytes
                        jProgData(lngX_Byte + 1, lngPage_Address, lngBase_Address + lngCount) = iLine_X(lngCount) And &HFF
                    Next
                End If
            ElseIf Left(strCurrentLine, 2) = "S1" Then
                'Calculate total data bytes in line
                lngTotal_Bytes = Val("&H" & Mid(strCurrentLine, 3, 2)) - 3
                Checksum = lngTotal_Bytes + 3
                lngBank_Num = Val("&H" & Mid(strCurrentLine, 5, 2))
                Checksum = Checksum + lngBank_Num
                lngBase_Offset = Val("&H" & Mid(strCurrentLine, 7, 2))
                ' S1 windows match BurnP64Prog: high byte 64..127 goes to slot 6 with base 16384,
                ' and 192..255 to slot 7 with base 49152. The other ranges are rejected, and
                ' accepted slots are then shifted by one for storage.
                Checksum = Checksum + lngBase_Offset
                'Convert line physical address to flash bank number
                If lngBank_Num < 64 Then
                    lngX_Byte = 8
                ElseIf lngBank_Num < 128 Then
                    lngX_Byte = 6
                    lAddr1 = 16384
                ElseIf lngBank_Num < 192 Then
                    lngX_Byte = 8
                Else
                    lngX_Byte = 7
                    lAddr1 = 49152
                End If
                For lngY_Byte = 1 To lngTotal_Bytes
                    iLine_X(lngY_Byte) = Val("&H" & Mid(strCurrentLine, 7 + 2 * (lngY_Byte), 2))
                    Checksum = Checksum + iLine_X(lngY_Byte)
                Next
                CheckSum_line = Val("&H" & Mid(strCurrentLine, 7 + 2 * (lngY_Byte), 2))
                If Not CheckSum_line = ((Not Checksum) And 255) Or lngX_Byte > 7 Then
                    MsgBox("Page Fault or Checksum Error!")
                    GoTo BurnExit
                End If
                lngLine1_Address = lngBank_Num * 256 + lngBase_Offset - lAddr1
                lngPage_Address = Int(lngLine1_Address / 64) + 1
                lngBase_Address = lngBase_Offset And 63
                If (lngBase_Offset And 63) + lngTotal_Bytes > 64 Then
                    lngPage = 64 - (lngBase_Offset And 63)
                    bBinaryProgMap(lngX_Byte + 1, lngPage_Address) = True
                    For lngCount = 1 To lngPage
                        jProgData(lngX_Byte + 1, lngPage_Address, lngBase_Address + lngCount) = iLine_X(lngCount) And &HFF
                    Next
                    bBinaryProgMap(lngX_Byte + 1, lngPage_Address + 1) = True
                    j = 1
                    For lngCount = lngPage + 1 To lngTotal_Bytes
                        jProgData(lngX_Byte + 1, lngPage_Address + 1, j) = iLine_X(lngCount) And &HFF
                        j = j + 1
                    Next
                Else
                    bBinaryProgMap(lngX_Byte + 1, lngPage_Address) = True
                    For lngCount = 1 To lngTotal_Bytes
                        jProgData(lngX_Byte + 1, lngPage_Address, lngBase_Address + lngCount) = iLine_X(lngCount) And &HFF
                    Next
                End If
            End If
        End While
        'Count the number of pages to be programmed
        lngBar_Factor = 0
        For lngMemory = 1 To 8
            For lngPage = 1 To 256
                ' Counts marked pages over the one-based map for the progress denominator.
                If bBinaryProgMap(lngMemory, lngPage) = True Then
                    lngBar_Factor = lngBar_Factor + 1
                End If
            Next
        Next
        FileClose(srecfile)
        ffrmMain.sbStatusBar.Items(0).Text = "Initiating Action Code"
        ' Starts action code 149; anything other than 1 gives result 2.
        iStatus = InitActionCode(149, False, False, False)
        If iStatus <> 1 Then
            MsgBoxEx("Action code failed to initiate. Programming Power Steering failed", 2, MsgBoxStyle.Critical, "Program Power Steering module")
            BurnIPSprog = 2
            GoTo BurnExit
        End If
        ffrmMain.sbStatusBar.Items(0).Text = "Erasing Flash"
        ' Same polling rules as BurnP64Prog: a first byte of 0 aborts with 0, and a missing reply
        ' continues to loading.
        For iRetry = 1 To 10
            Delay(0.5)
            jReply = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(103, 1, 0, 0, 2, 0, False)
            If IsArrayAllocated(jReply) = False Then Exit For
            If jReply(0) = 0 Then
                ffrmMain.sbStatusBar.Items(0).Text = vbNullString
                MsgBoxEx("EMM failed to initiate Action Code." & vbCrLf & "Programming Power Steering failed", 2, MsgBoxStyle.Critical, "Program Power Steering module")
                GoTo BurnExit
            End If
        Next
        If IsArrayAllocated(jReply) AndAlso jReply(0) = 1 Then
            g_SendData(0) = 0
            iStatus = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(102, 1, g_SendData, 0, 0, 2, 0)
            ffrmMain.sbStatusBar.Items(0).Text = vbNullString
            MsgBoxEx("EMM failed programming procedure." & vbCrLf & "Programming Power Steering failed", 2, MsgBoxStyle.Exclamation, "Program Power Steering module")
            If iStatus <> 1 Then
                BurnIPSprog = 2
            End If
            GoTo BurnExit
        End If
        ffrmMain.sbStatusBar.Items(0).Text = "Loading firmware"
        lAddr1 = 32768
        lngBar_Count = 0
        For lngMemory = 1 To 8
            For lngPage = 1 To 256
                If bBinaryProgMap(lngMemory, lngPage) = True Then
                    lngBar_Count = lngBar_Count + 1
                    ' 7 + lngMemory restores the S2 high byte 8..15 for one-based slots 1..8.
                    jDataBlock(0) = 7 + lngMemory
                    lngLine1_Address = lAddr1 + 64 * (lngPage - 1)
                    jDataBlock(1) = lngLine1_Address \ 256
                    jDataBlock(2) = lngLine1_Address Mod 256
                    jDataBlock(3) = 64
                    For lngByteCount = 1 To 64
                        ' Copies page bytes 1..64 into block positions 4..67.
                        jDataBlock(3 + lngByteCount) = jProgData(lngMemory, lngPage, lngByteCount)
                    Next
                    iStatus = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(0, 68, jDataBlock, 0, 0, 2, 16)
                    If iStatus <> 1 Then
                        BurnIPSprog = 2
                        GoTo BurnFailed
                    End If
                    iStatus = ffrmConnect.oComm.CCP_PROGRAM(0, jDataBlock, 2)
                    If iStatus <> 1 Then
                        BurnIPSprog = 2
                        GoTo BurnFailed
                    End If
                    ' Loading stops after a marked page numbered 192 or higher in slot 8.
                    If lngMemory = 8 And lngPage >= 192 Then Exit For
                End If
                If lngPage Mod 10 = 0 Then
                    'only update progress bar every 10 pages to optimize speed
                    Prog_Update(lngBar_Count / lngBar_Factor, 100)
                    System.Windows.Forms.Application.DoEvents()
                End If
            Next
        Next
        ' The device checksum request must return 0 or the result is 2.
        vChecksum = ffrmConnect.oComm.CCP_BUILD_CHKSUM(16, 65536, 2, True, 0, 0, True)
        If vChecksum <> 0 Then
            BurnIPSprog = 2
            MsgBoxEx("Wrong checksum of co-processor after update" & vbCrLf & "calculated value = 0x" & vChecksum, 3, MsgBoxStyle.Critical, "Burn Co-processor")
            GoTo BurnExit
        End If
        BurnIPSprog = 1
        ffrmMain.sbStatusBar.Items(0).Text = "Programming Complete"
        GoTo BurnExit
' Reached when a page download or its confirmation fails. The result has already been set to 2.
BurnFailed:
        MsgBoxEx("EMM failed confirmation of data block programming" & vbCrLf & "beginning at 0x" & lngLine1_Address, 5, MsgBoxStyle.Critical, "Program Power Steering module")
BurnExit:
    End Function

End Module
