' Reads a delimited calibration file of breakpoint vectors and 16-bit tables, and packs them high
' byte first into a 64 KB image of 4 banks × 256 sectors × 64 bytes. It then erases the target
' flash, writes the image to the connected module through the CCP calls on ffrmConnect.oComm, and
' verifies it. BurnXgate does everything in one pass: check the file's map type against the
' module, read the file in a fixed order, fill the image with &HFF, place each table at a fixed
' sector and byte offset, compute a 16-bit word checksum, then erase, program and compare
' checksums. The module-level image, counters and checksum are used only by that routine, which
' resets them at its start.
Option Explicit On

Module modBurnMap
    ''' <summary>
    ''' Image to be programmed, indexed (bank 0-3, sector 0-255, byte 0-63). Bank b, sector s, byte
    ''' k becomes offset b*16384 + s*64 + k of the download buffer.
    ''' </summary>
    Dim bytFlashData(,,) As Byte
    Dim bytcount, bytCownt, bytKount As Byte
    Dim intByte, intCount, intSector, K, j, intUpper As Integer
    Dim i As Long
    Dim intFileNumber As Integer
    Dim intMapType As Integer
    ''' <summary>
    ''' lngCount counts the 6-byte blocks sent and lngBar_Factor is the total number of such blocks,
    ''' so their ratio runs from 0 to 1 for the progress bar.
    ''' </summary>
    Dim lngCount, lngBar_Factor As Long
    ''' <summary>
    ''' 16-bit sum of the image's words, compared with the checksum the module reports after
    ''' programming.
    ''' </summary>
    Dim lngChksum As Long
    ''' <summary>
    ''' File name up to its first dot, padded with spaces to at least 16 characters so that the
    ''' header code can take characters 1 to 16 without running past the end.
    ''' </summary>
    Dim strMapName As String

    ''' <summary>
    ''' Returns 1 only when the module's checksum matches the image; every error path leaves the
    ''' result at 0. sfilenum must be open for sequential input and positioned at the map type
    ''' value.
    ''' </summary>
    Public Function BurnXgate(ByVal sfilenum As Integer) As Integer
        Dim bytRtn As Byte
        Dim Rtn As Integer
        Dim bytRec() As Byte
        Dim bytData() As Byte
        Dim bytDnrec() As Byte
        Dim intMapInfo(5) As Integer
        Dim bytDimm(5) As Byte
        Dim bytIgpm(1) As Byte
        Dim bytMapRows, bytMapCols, bytRpmDim, bytLoadDim, bytOfstDim, bytFuelDim, bytEnergyDim As Byte
        Dim bytTakeRows, bytTakeCols, bytTakeoffRows, bytTakeoffCols As Byte
        Dim bytI, bytJ, bytK As Byte
        Dim intRow, intCol, intJ, intK As Integer
        Dim lngI, lngPos As Long
        Dim temp As Integer
        Dim intMaps As Integer
        Dim objChksum As Object
        Dim puMxIgMsk1(5, 15) As Long
        Dim puMxIgMsk2(5, 7, 15) As Long
        Dim puMainIgMSd(15) As Long
        Dim puIgSlewedMainIgMSd(15) As Long
        Dim puAirlflowBps(15, 15) As Long
        Dim bigden(15) As Long
        Dim fbLineSelectSsHi(15) As Long
        Dim taMainIgMOfstMinTa(15) As Long
        Dim puMainIgMOfstMinTa(15) As Long
        Dim hrpulstord(15) As Long
        Dim pcentdimmomSsWarmup(1, 15) As Long
        Dim pcentdimmomSsHotHp(1, 5, 15) As Long
        Dim puFltTrqRqstLimMn(31) As Long
        Dim puFltTrqRqstLimMx(31) As Long
        ' Room for up to 45 main maps of up to 32 × 32 words; intMaps decides how many are
        ' actually read.
        Dim lustdmotlachireg(44, 31, 31) As Long
        Dim hirsta(1, 31, 31) As Long
        Dim llegrmqShutdwnMafCar(15) As Long
        Dim llinjshutdwnma(7, 15) As Long
        Dim puinjshutdwnmaf(31) As Long
        Dim lltimePrSA_AD(15) As Long
        Dim lltimePrDA_SA(15) As Long
        Dim lltimePrSD(15) As Long
        Dim lltimePrDS(15) As Long
        Dim loadUpluHi(15) As Long
        Dim pclodDeadbandUplHi(15) As Long
        Dim pcloadDeadbandUplLo(15) As Long
        Dim fbMafDeadbandUplHi(31) As Long
        Dim taMainIgOfstMinTa(15, 15) As Long
        BurnXgate = 0

        ' A fresh 65536-byte image on every call, so nothing from an earlier download carries
        ' over.
        ReDim bytFlashData(3, 255, 63)
        lngCount = 0
        ' 10922 is the number of 6-byte blocks the download loop sends (lngPos 0, 6, ..., 65526),
        ' so lngCount / lngBar_Factor reaches 1 at the last block.
        lngBar_Factor = 10922
        intFileNumber = sfilenum
        ' The first value in the file selects the layout: how many main maps are read and which
        ' optional sections follow.
        Input(intFileNumber, intMapType)

        ' Only types 500, 501 and 502 are accepted, giving 39, 43 or 45 main maps; any other type
        ' shows a message and returns 0.
        Select Case intMapType
            Case 500        '500 = EV13 1000 hp
                intMaps = 39
            Case 501        '501 = EV13 from 1000hp to 1600hp
                intMaps = 43
            Case 502        '502 = EV14
                intMaps = 45
            Case Else
                TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2027, 2, MsgBoxStyle.OkOnly, "Load Calibration")
                Exit Function
        End Select
        'Read the EMM map type and compare against the file's map type to confirm it is OK to download
        bytRec = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(3, 2, 0, 0, 2, 0, False) 'function returns 2 bytes
        ' An unallocated result means the read failed; flash has not been erased yet at this
        ' point.
        If IsArrayAllocated(bytRec) = False Then
            TimedMsgBox.MsgBoxEx("Unable to determine map type in EMM", 2, MsgBoxStyle.OkOnly, "Load Calibration")
            Exit Function
        End If

        ' Byte2 joins the two returned bytes into the module's current map type; a file of any
        ' other type is refused before the flash is touched.
        If intMapType <> Byte2(bytRec(0), bytRec(1), False) Then
            TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2028, 2, MsgBoxStyle.OkOnly, "Load Calibration")
            Exit Function
        End If
        ffrmMain.sbStatusBar.Items(0).Text = "Reading map data"
        Prog_Update(1, 1)
        Dim strFileName As String
        'Figure out short file name and extract the calibration name
        strFileName = System.IO.Path.GetFileName(ffrmMain.dlgOpen.FileName)
        strMapName = Mid$(strFileName, 1, InStr(strFileName, ".") - 1)
        ' Pads with spaces to 16 characters, e.g. "ABC" gets 13 spaces; longer names are left as
        ' they are, and only their first 16 (or 8) characters reach the header.
        For intJ = Len(strMapName) + 1 To 16
            strMapName = strMapName & " "
        Next
        ' From here every value is read in exactly the order the file stores it; a missing or
        ' extra value shifts all the tables that follow.
        Input(intFileNumber, bytMapRows)
        ' Each dimension is checked before it becomes a loop bound, because an index past the
        ' fixed array's upper bound would throw. A failing check jumps to Bad_Dimensions.
        If bytMapRows > UBound(puinjshutdwnmaf) + 1 Then GoTo Bad_Dimensions
        For bytI = 0 To bytMapRows - 1
            Input(intFileNumber, puinjshutdwnmaf(bytI))
            ' Maps negative inputs from -65536 to -1 onto their unsigned 16-bit form (for example,
            ' -1 becomes 65535) and leaves 0 to 65535 unchanged. Every table value goes through
            ' the same step, so the later \ 256 and Mod 256 give bytes in 0 to 255.
            puinjshutdwnmaf(bytI) = (puinjshutdwnmaf(bytI) + 65536) Mod 65536
        Next
        Input(intFileNumber, bytMapCols)
        'each main map occupies 1024 bytes of flash (512 words)
        If bytMapCols > UBound(fbMafDeadbandUplHi) + 1 OrElse CInt(bytMapRows) * bytMapCols > 512 Then GoTo Bad_Dimensions
        For bytI = 0 To bytMapCols - 1
            Input(intFileNumber, fbMafDeadbandUplHi(bytI))
            fbMafDeadbandUplHi(bytI) = (fbMafDeadbandUplHi(bytI) + 65536) Mod 65536
        Next
        ' Main maps follow one after another, each stored as rows × columns values, row by row.
        For bytI = 0 To intMaps - 1
            For bytJ = 0 To bytMapRows - 1
                For bytK = 0 To bytMapCols - 1
                    Input(intFileNumber, lustdmotlachireg(bytI, bytJ, bytK))
                    lustdmotlachireg(bytI, bytJ, bytK) = (lustdmotlachireg(bytI, bytJ, bytK) + 65536) Mod 65536
                Next
            Next
        Next

        ' Six groups, each with its own length bytDimm(i) of at most 16: a vector of that length
        ' followed by eight rows of the same length.
        For bytI = 0 To 5
            Input(intFileNumber, bytDimm(bytI))
            If bytDimm(bytI) > UBound(puMxIgMsk1, 2) + 1 Then GoTo Bad_Dimensions
            For bytK = 0 To bytDimm(bytI) - 1
                Input(intFileNumber, puMxIgMsk1(bytI, bytK))
                puMxIgMsk1(bytI, bytK) = (puMxIgMsk1(bytI, bytK) + 65536) Mod 65536
            Next

            For bytJ = 0 To 7
                For bytK = 0 To bytDimm(bytI) - 1
                    Input(intFileNumber, puMxIgMsk2(bytI, bytJ, bytK))
                    puMxIgMsk2(bytI, bytJ, bytK) = (puMxIgMsk2(bytI, bytJ, bytK) + 65536) Mod 65536
                Next
            Next
        Next

        ' Two groups, with lengths bytIgpm(0) and bytIgpm(1), each made of a vector followed by
        ' six rows.
        For bytI = 0 To 1
            Input(intFileNumber, bytIgpm(bytI))
            If bytIgpm(bytI) > UBound(pcentdimmomSsWarmup, 2) + 1 Then GoTo Bad_Dimensions
            For bytK = 0 To bytIgpm(bytI) - 1
                Input(intFileNumber, pcentdimmomSsWarmup(bytI, bytK))
                pcentdimmomSsWarmup(bytI, bytK) = (pcentdimmomSsWarmup(bytI, bytK) + 65536) Mod 65536
            Next
            For bytJ = 0 To 5
                For bytK = 0 To bytIgpm(bytI) - 1
                    Input(intFileNumber, pcentdimmomSsHotHp(bytI, bytJ, bytK))
                    pcentdimmomSsHotHp(bytI, bytJ, bytK) = (pcentdimmomSsHotHp(bytI, bytJ, bytK) + 65536) Mod 65536
                Next
            Next
        Next

        ' One length is shared by a vector and eight rows.
        Input(intFileNumber, bytRpmDim)
        If bytRpmDim > UBound(llegrmqShutdwnMafCar) + 1 Then GoTo Bad_Dimensions
        For bytI = 0 To bytRpmDim - 1
            Input(intFileNumber, llegrmqShutdwnMafCar(bytI))
            llegrmqShutdwnMafCar(bytI) = (llegrmqShutdwnMafCar(bytI) + 65536) Mod 65536
        Next
        For bytJ = 0 To 7
            For bytK = 0 To bytRpmDim - 1
                Input(intFileNumber, llinjshutdwnma(bytJ, bytK))
                llinjshutdwnma(bytJ, bytK) = (llinjshutdwnma(bytJ, bytK) + 65536) Mod 65536
            Next
        Next

        ' bytLoadDim is shared by two vectors.
        Input(intFileNumber, bytLoadDim)
        If bytLoadDim > UBound(bigden) + 1 Then GoTo Bad_Dimensions
        For bytI = 0 To bytLoadDim - 1
            Input(intFileNumber, bigden(bytI))
            bigden(bytI) = (bigden(bytI) + 65536) Mod 65536
        Next
        For bytI = 0 To bytLoadDim - 1
            Input(intFileNumber, fbLineSelectSsHi(bytI))
            fbLineSelectSsHi(bytI) = (fbLineSelectSsHi(bytI) + 65536) Mod 65536
        Next

        ' bytOfstDim is shared by four vectors here, and by four more for type 502.
        Input(intFileNumber, bytOfstDim)
        If bytOfstDim > UBound(lltimePrSA_AD) + 1 Then GoTo Bad_Dimensions
        For bytI = 0 To bytOfstDim - 1
            Input(intFileNumber, lltimePrSA_AD(bytI))
            lltimePrSA_AD(bytI) = (lltimePrSA_AD(bytI) + 65536) Mod 65536
        Next
        For bytI = 0 To bytOfstDim - 1
            Input(intFileNumber, lltimePrDS(bytI))
            lltimePrDS(bytI) = (lltimePrDS(bytI) + 65536) Mod 65536
        Next
        For bytI = 0 To bytOfstDim - 1
            Input(intFileNumber, loadUpluHi(bytI))
            loadUpluHi(bytI) = (loadUpluHi(bytI) + 65536) Mod 65536
        Next
        For bytI = 0 To bytOfstDim - 1
            Input(intFileNumber, lltimePrDA_SA(bytI))
            lltimePrDA_SA(bytI) = (lltimePrDA_SA(bytI) + 65536) Mod 65536
        Next

        ' Only type 502 files contain these four extra vectors; reading them for older types would
        ' consume the next dimension as data.
        If intMapType >= 502 Then
            For bytI = 0 To bytOfstDim - 1
                Input(intFileNumber, lltimePrSD(bytI))
                lltimePrSD(bytI) = (lltimePrSD(bytI) + 65536) Mod 65536
            Next
            For bytI = 0 To bytOfstDim - 1
                Input(intFileNumber, puMainIgMOfstMinTa(bytI))
                puMainIgMOfstMinTa(bytI) = (puMainIgMOfstMinTa(bytI) + 65536) Mod 65536
            Next
            For bytI = 0 To bytOfstDim - 1
                Input(intFileNumber, hrpulstord(bytI))
                hrpulstord(bytI) = (hrpulstord(bytI) + 65536) Mod 65536
            Next
            For bytI = 0 To bytOfstDim - 1
                Input(intFileNumber, taMainIgMOfstMinTa(bytI))
                taMainIgMOfstMinTa(bytI) = (taMainIgMOfstMinTa(bytI) + 65536) Mod 65536
            Next
        End If

        ' The 2-D table below is bytFuelDim rows by bytEnergyDim columns, each at most 16, so it
        ' holds at most 256 words.
        Input(intFileNumber, bytFuelDim)
        If bytFuelDim > UBound(puIgSlewedMainIgMSd) + 1 Then GoTo Bad_Dimensions
        For bytI = 0 To bytFuelDim - 1
            Input(intFileNumber, puIgSlewedMainIgMSd(bytI))
            puIgSlewedMainIgMSd(bytI) = (puIgSlewedMainIgMSd(bytI) + 65536) Mod 65536
        Next
        Input(intFileNumber, bytEnergyDim)
        If bytEnergyDim > UBound(puMainIgMSd) + 1 Then GoTo Bad_Dimensions
        For bytI = 0 To bytEnergyDim - 1
            Input(intFileNumber, puMainIgMSd(bytI))
            puMainIgMSd(bytI) = (puMainIgMSd(bytI) + 65536) Mod 65536
        Next
        For bytI = 0 To bytFuelDim - 1
            For bytJ = 0 To bytEnergyDim - 1
                Input(intFileNumber, puAirlflowBps(bytI, bytJ))
                puAirlflowBps(bytI, bytJ) = (puAirlflowBps(bytI, bytJ) + 65536) Mod 65536
            Next
        Next
        ' Types 501 and 502 carry the take table, with at most 12 rows and 12 columns.
        If intMapType >= 501 Then       'megajector fusing
            Input(intFileNumber, bytTakeRows)
            'take table breakpoints each have 24 bytes (12 words) in flash sector 192
            If bytTakeRows > 12 Then GoTo Bad_Dimensions
            For intRow = 0 To bytTakeRows - 1
                Input(intFileNumber, pclodDeadbandUplHi(intRow))
                pclodDeadbandUplHi(intRow) = (pclodDeadbandUplHi(intRow) + 65536) Mod 65536
            Next
            Input(intFileNumber, bytTakeCols)
            ' Column breakpoints start at byte 40 of sector 192, so 12 words end exactly at byte
            ' 63. Row breakpoints start at byte 16 and end at byte 39 under the same limit.
            ' In 502 files the table must end within sectors 193 to 195, before the takeoff data
            ' at sector 196, which leaves room for 96 words.
            If bytTakeCols > 12 OrElse (intMapType >= 502 AndAlso CInt(bytTakeRows) * bytTakeCols > 96) Then GoTo Bad_Dimensions
            For intCol = 0 To bytTakeCols - 1
                Input(intFileNumber, pcloadDeadbandUplLo(intCol))
                pcloadDeadbandUplLo(intCol) = (pcloadDeadbandUplLo(intCol) + 65536) Mod 65536
            Next
            For intRow = 0 To bytTakeRows - 1
                For intCol = 0 To bytTakeCols - 1
                    Input(intFileNumber, taMainIgOfstMinTa(intRow, intCol))
                    taMainIgOfstMinTa(intRow, intCol) = (taMainIgOfstMinTa(intRow, intCol) + 65536) Mod 65536
                Next
            Next
        End If
        ' Only type 502 carries the two takeoff tables, which share one pair of breakpoint vectors
        ' and dimensions.
        If intMapType >= 502 Then       'EV14 takeoff maps
            Input(intFileNumber, bytTakeoffRows)
            If bytTakeoffRows > UBound(puFltTrqRqstLimMn) + 1 Then GoTo Bad_Dimensions
            For intRow = 0 To bytTakeoffRows - 1
                Input(intFileNumber, puFltTrqRqstLimMn(intRow))
                puFltTrqRqstLimMn(intRow) = (puFltTrqRqstLimMn(intRow) + 65536) Mod 65536
            Next
            Input(intFileNumber, bytTakeoffCols)
            'each takeoff map occupies 16 sectors of flash (512 words)
            If bytTakeoffCols > UBound(puFltTrqRqstLimMx) + 1 OrElse CInt(bytTakeoffRows) * bytTakeoffCols > 512 Then GoTo Bad_Dimensions
            For intCol = 0 To bytTakeoffCols - 1
                Input(intFileNumber, puFltTrqRqstLimMx(intCol))
                puFltTrqRqstLimMx(intCol) = (puFltTrqRqstLimMx(intCol) + 65536) Mod 65536
            Next
            For intRow = 0 To bytTakeoffRows - 1
                For intCol = 0 To bytTakeoffCols - 1
                    Input(intFileNumber, hirsta(0, intRow, intCol))
                    hirsta(0, intRow, intCol) = (hirsta(0, intRow, intCol) + 65536) Mod 65536
                Next
            Next
            For intRow = 0 To bytTakeoffRows - 1
                For intCol = 0 To bytTakeoffCols - 1
                    Input(intFileNumber, hirsta(1, intRow, intCol))
                    hirsta(1, intRow, intCol) = (hirsta(1, intRow, intCol) + 65536) Mod 65536
                Next
            Next
        End If
        ' Six header words, copied unchanged into bytes 32 to 43 of sector 183.
        For bytI = 0 To 5
            Input(intFileNumber, intMapInfo(bytI))
            intMapInfo(bytI) = (intMapInfo(bytI) + 65536) Mod 65536
        Next
        ' All input is read at this point, so the file is closed before the slow flash work
        ' begins.
        FileClose(intFileNumber)

        Prog_Update(2, 1)                   'Notify that time consuming data 
        ffrmMain.sbStatusBar.Items(0).Text = "Initialize arrays" 'is being loaded
        'Initialize the array with dummy data (FF)
        For lngI = 0 To 3
            For intJ = 0 To 255
                For intK = 0 To 63
                    bytFlashData(lngI, intJ, intK) = &HFF
                Next intK
            Next intJ
        Next lngI
        'Load Calibration data into array
        'Map1: Main Ignitiion Load vs RPM and Stability Opt
        For lngI = 0 To 15
            intCount = 0
            ' Maps 0 to 15 go to bank 0 at 16 sectors (1024 bytes) each, so map lngI starts at
            ' sector 16*lngI. intCount is the byte offset inside the map, giving sector = start +
            ' intCount \ 64 and byte = intCount Mod 64; for example, map 3, word 40 gives intCount
            ' 80, which is sector 49, byte 16.
            intSector = 1024 * lngI \ 64
            intByte = 0
            For intJ = 0 To bytMapRows - 1
                For intK = 0 To bytMapCols - 1
                    ' The high byte goes first, so each word is stored big-endian; for example,
                    ' 4660 (&H1234) becomes &H12 followed by &H34.
                    bytFlashData(0, intSector + intCount \ 64, intByte) = lustdmotlachireg(lngI, intJ, intK) \ 256
                    bytFlashData(0, intSector + intCount \ 64, intByte + 1) = lustdmotlachireg(lngI, intJ, intK) Mod 256
                    intCount = intCount + 2
                    intByte = intCount Mod 64
                Next
            Next
        Next
        ' With the accepted types intMaps is 39, 43 or 45, so intUpper is 31 and bank 2 holds maps
        ' 16 to 31.
        If intMaps > 32 Then
            intUpper = 31
        Else
            intUpper = intMaps - 1
        End If

        For lngI = 16 To intUpper
            intCount = 0
            intSector = 1024 * (lngI - 16) \ 64
            intByte = 0
            For intJ = 0 To bytMapRows - 1
                For intK = 0 To bytMapCols - 1
                    bytFlashData(2, intSector + intCount \ 64, intByte) = lustdmotlachireg(lngI, intJ, intK) \ 256
                    bytFlashData(2, intSector + intCount \ 64, intByte + 1) = lustdmotlachireg(lngI, intJ, intK) Mod 256
                    intCount = intCount + 2
                    intByte = intCount Mod 64
                Next
            Next
        Next
        ' The remaining maps, 32 to intMaps-1 (7, 11 or 13 of them), go to bank 3 with the same
        ' 16-sector stride.
        For lngI = 32 To intMaps - 1
            intCount = 0
            intSector = 1024 * (lngI - 32) \ 64
            intByte = 0
            For intJ = 0 To bytMapRows - 1
                For intK = 0 To bytMapCols - 1
                    bytFlashData(3, intSector + intCount \ 64, intByte) = lustdmotlachireg(lngI, intJ, intK) \ 256
                    bytFlashData(3, intSector + intCount \ 64, intByte + 1) = lustdmotlachireg(lngI, intJ, intK) Mod 256
                    intCount = intCount + 2
                    intByte = intCount Mod 64
                Next
            Next
        Next

        'Map 2: Main Ignition Offset vs RPM and Stability Opt
        For lngI = 0 To 5
            For intJ = 0 To 7
                intCount = 0
                ' Bank 1 from sector 128 uses four sectors per group and two rows per sector, in
                ' bytes 0-31 and 32-63. A row has at most 16 words, so it never spills into the
                ' other half; for example, group 5, row 7 lands in sector 151 at byte 32.
                intSector = 128 + lngI * 4 + intJ \ 2
                intByte = (intJ Mod 2) * 32
                For intK = 0 To bytDimm(lngI) - 1
                    bytFlashData(1, intSector, intByte + intCount) = puMxIgMsk2(lngI, intJ, intK) \ 256
                    bytFlashData(1, intSector, intByte + intCount + 1) = puMxIgMsk2(lngI, intJ, intK) Mod 256
                    intCount = intCount + 2
                Next
            Next
        Next

        For lngI = 0 To 1
            For intJ = 0 To 5
                intCount = 0
                ' The same half-sector packing starts at 156: group 0 uses sectors 156 to 158 and
                ' group 1 uses 160 to 162, so sectors 159 and 163 stay &HFF.
                intSector = 156 + lngI * 4 + intJ \ 2
                intByte = (intJ Mod 2) * 32
                For intK = 0 To bytIgpm(lngI) - 1
                    bytFlashData(1, intSector, intByte + intCount) = pcentdimmomSsHotHp(lngI, intJ, intK) \ 256
                    bytFlashData(1, intSector, intByte + intCount + 1) = pcentdimmomSsHotHp(lngI, intJ, intK) Mod 256
                    intCount = intCount + 2
                Next
            Next
        Next

        'Map 3: puFbl_line_select_7 vs RPM
        For intJ = 0 To 7
            intCount = 0
            ' The eight rows fill sectors 168 to 171, two rows per sector.
            intSector = 168 + intJ \ 2
            intByte = (intJ Mod 2) * 32
            For intK = 0 To bytRpmDim - 1
                bytFlashData(1, intSector, intByte + intCount) = llinjshutdwnma(intJ, intK) \ 256
                bytFlashData(1, intSector, intByte + intCount + 1) = llinjshutdwnma(intJ, intK) Mod 256
                intCount = intCount + 2
            Next
        Next
        'Map 4: Main Ignitiion Offset vs Breakplints
        intCount = 0
        ' Sectors 152 to 155 each hold two vectors of up to 16 words, one per half; sectors 154
        ' and 155 are filled only for type 502.
        intSector = 152
        intByte = 0
        For intJ = 0 To bytLoadDim - 1
            bytFlashData(1, intSector, intByte + intCount) = fbLineSelectSsHi(intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = fbLineSelectSsHi(intJ) Mod 256
            intCount = intCount + 2
        Next

        intCount = 0
        intSector = 152
        intByte = 32
        For intJ = 0 To bytOfstDim - 1
            bytFlashData(1, intSector, intByte + intCount) = lltimePrDS(intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = lltimePrDS(intJ) Mod 256
            intCount = intCount + 2
        Next

        intCount = 0
        intSector = 153
        intByte = 0
        For intJ = 0 To bytOfstDim - 1
            bytFlashData(1, intSector, intByte + intCount) = loadUpluHi(intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = loadUpluHi(intJ) Mod 256
            intCount = intCount + 2
        Next

        intCount = 0
        intSector = 153
        intByte = 32
        For intJ = 0 To bytOfstDim - 1
            bytFlashData(1, intSector, intByte + intCount) = lltimePrDA_SA(intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = lltimePrDA_SA(intJ) Mod 256
            intCount = intCount + 2
        Next

        'megajector fusing two new maps
        If intMapType >= 502 Then
            intCount = 0
            intSector = 154
            intByte = 0
            For intJ = 0 To bytOfstDim - 1
                bytFlashData(1, intSector, intByte + intCount) = lltimePrSD(intJ) \ 256
                bytFlashData(1, intSector, intByte + intCount + 1) = lltimePrSD(intJ) Mod 256
                intCount = intCount + 2
            Next

            intCount = 0
            intSector = 154
            intByte = 32
            For intJ = 0 To bytOfstDim - 1
                bytFlashData(1, intSector, intByte + intCount) = puMainIgMOfstMinTa(intJ) \ 256
                bytFlashData(1, intSector, intByte + intCount + 1) = puMainIgMOfstMinTa(intJ) Mod 256
                intCount = intCount + 2
            Next
            intCount = 0
            intSector = 155
            intByte = 0
            For intJ = 0 To bytOfstDim - 1
                bytFlashData(1, intSector, intByte + intCount) = hrpulstord(intJ) \ 256
                bytFlashData(1, intSector, intByte + intCount + 1) = hrpulstord(intJ) Mod 256
                intCount = intCount + 2
            Next
            intCount = 0
            intSector = 155
            intByte = 32
            For intJ = 0 To bytOfstDim - 1
                bytFlashData(1, intSector, intByte + intCount) = taMainIgMOfstMinTa(intJ) \ 256
                bytFlashData(1, intSector, intByte + intCount + 1) = taMainIgMOfstMinTa(intJ) Mod 256
                intCount = intCount + 2
            Next
        End If
        'Map 5: Main Ignition Load Slewed vs Elite_fgm_airflow_BPs
        intCount = 0
        ' These vectors may have up to 32 words, which fill a whole sector, so each gets its own
        ' sector (172 and 173).
        intSector = 172
        intByte = 0
        For intJ = 0 To bytMapRows - 1
            bytFlashData(1, intSector, intByte + intCount) = puinjshutdwnmaf(intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = puinjshutdwnmaf(intJ) Mod 256
            intCount = intCount + 2
        Next
        intCount = 0
        intSector = 173
        intByte = 0
        For intJ = 0 To bytMapCols - 1
            bytFlashData(1, intSector, intByte + intCount) = fbMafDeadbandUplHi(intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = fbMafDeadbandUplHi(intJ) Mod 256
            intCount = intCount + 2
        Next
        For intJ = 0 To 5
            intCount = 0
            ' Six vectors of lengths bytDimm(0) to bytDimm(5), two per sector, in sectors 174 to
            ' 176.
            intSector = 174 + intJ \ 2
            intByte = (intJ Mod 2) * 32
            For intK = 0 To bytDimm(intJ) - 1
                bytFlashData(1, intSector, intByte + intCount) = puMxIgMsk1(intJ, intK) \ 256
                bytFlashData(1, intSector, intByte + intCount + 1) = puMxIgMsk1(intJ, intK) Mod 256
                intCount = intCount + 2
            Next
        Next

        intCount = 0
        intSector = 177
        intByte = 0
        For intJ = 0 To bytLoadDim - 1
            bytFlashData(1, intSector, intByte + intCount) = bigden(intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = bigden(intJ) Mod 256
            intCount = intCount + 2
        Next
        intCount = 0
        intSector = 177
        intByte = 32
        For intJ = 0 To bytIgpm(0) - 1
            bytFlashData(1, intSector, intByte + intCount) = pcentdimmomSsWarmup(0, intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = pcentdimmomSsWarmup(0, intJ) Mod 256
            intCount = intCount + 2
        Next
        intCount = 0
        intSector = 178
        intByte = 0
        For intJ = 0 To bytIgpm(1) - 1
            bytFlashData(1, intSector, intByte + intCount) = pcentdimmomSsWarmup(1, intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = pcentdimmomSsWarmup(1, intJ) Mod 256
            intCount = intCount + 2
        Next
        intCount = 0
        intSector = 179
        intByte = 0
        For intJ = 0 To bytRpmDim - 1
            bytFlashData(1, intSector, intByte + intCount) = llegrmqShutdwnMafCar(intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = llegrmqShutdwnMafCar(intJ) Mod 256
            intCount = intCount + 2
        Next
        intCount = 0
        intSector = 179
        intByte = 32
        For intJ = 0 To bytOfstDim - 1
            bytFlashData(1, intSector, intByte + intCount) = lltimePrSA_AD(intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = lltimePrSA_AD(intJ) Mod 256
            intCount = intCount + 2
        Next
        intCount = 0
        intSector = 180
        intByte = 0
        For intJ = 0 To bytFuelDim - 1
            bytFlashData(1, intSector, intByte + intCount) = puIgSlewedMainIgMSd(intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = puIgSlewedMainIgMSd(intJ) Mod 256
            intCount = intCount + 2
        Next
        intCount = 0
        intSector = 180
        intByte = 32
        For intJ = 0 To bytEnergyDim - 1
            bytFlashData(1, intSector, intByte + intCount) = puMainIgMSd(intJ) \ 256
            bytFlashData(1, intSector, intByte + intCount + 1) = puMainIgMSd(intJ) Mod 256
            intCount = intCount + 2
        Next
        intCount = 0
        ' At most 16 × 16 words, which is 512 bytes, written row by row across sectors 184 to 191
        ' with the same sector/byte split as the main maps.
        intSector = 184
        intByte = 0
        For intJ = 0 To bytFuelDim - 1
            For intK = 0 To bytEnergyDim - 1
                bytFlashData(1, intSector + intCount \ 64, intByte) = puAirlflowBps(intJ, intK) \ 256
                bytFlashData(1, intSector + intCount \ 64, intByte + 1) = puAirlflowBps(intJ, intK) Mod 256
                intCount = intCount + 2
                intByte = intCount Mod 64
            Next
        Next
        'megajector only new map
        If intMapType >= 501 Then
            'Map 7a: Take table fuel
            intSector = 192
            ' Sector 192 starts with the take table dimensions as words at bytes 0 to 3; the
            ' dimensions are Bytes, so each high byte is 0.
            bytFlashData(1, intSector, 0) = bytTakeRows \ 256
            bytFlashData(1, intSector, 1) = bytTakeRows Mod 256
            bytFlashData(1, intSector, 2) = bytTakeCols \ 256
            bytFlashData(1, intSector, 3) = bytTakeCols Mod 256
            intCount = 0
            intSector = 192
            ' Row breakpoints occupy bytes 16 to at most 39.
            intByte = 16
            For intJ = 0 To bytTakeRows - 1
                bytFlashData(1, intSector, intByte + intCount) = pclodDeadbandUplHi(intJ) \ 256
                bytFlashData(1, intSector, intByte + intCount + 1) = pclodDeadbandUplHi(intJ) Mod 256
                intCount = intCount + 2
            Next
            intCount = 0
            intSector = 192
            intByte = 40
            For intJ = 0 To bytTakeCols - 1
                bytFlashData(1, intSector, intByte + intCount) = pcloadDeadbandUplLo(intJ) \ 256
                bytFlashData(1, intSector, intByte + intCount + 1) = pcloadDeadbandUplLo(intJ) Mod 256
                intCount = intCount + 2
            Next
            intCount = 0
            ' The table starts at sector 193. For type 501 the 12 × 12 limit allows 288 bytes,
            ' reaching into sector 197, and nothing else is written there for that type. Type 502
            ' is held to 96 words, so its table ends by sector 195.
            intSector = 193
            intByte = 0
            For intJ = 0 To bytTakeRows - 1
                For intK = 0 To bytTakeCols - 1
                    bytFlashData(1, intSector + intCount \ 64, intByte) = taMainIgOfstMinTa(intJ, intK) \ 256
                    bytFlashData(1, intSector + intCount \ 64, intByte + 1) = taMainIgOfstMinTa(intJ, intK) Mod 256
                    intCount = intCount + 2
                    intByte = intCount Mod 64
                Next
            Next

        End If

        If intMapType >= 502 Then
            'New takeoff maps
            intSector = 196
            ' Sector 196 holds the takeoff dimensions in the same form as the take table header.
            bytFlashData(1, intSector, 0) = bytTakeoffRows \ 256
            bytFlashData(1, intSector, 1) = bytTakeoffRows Mod 256
            bytFlashData(1, intSector, 2) = bytTakeoffCols \ 256
            bytFlashData(1, intSector, 3) = bytTakeoffCols Mod 256
            intCount = 0
            ' Row breakpoints go in sector 197 and column breakpoints in 198, each up to 32 words,
            ' which is one full sector; sector 199 stays &HFF.
            intSector = 197
            intByte = 0
            For intJ = 0 To bytTakeoffRows - 1
                bytFlashData(1, intSector, intByte + intCount) = puFltTrqRqstLimMn(intJ) \ 256
                bytFlashData(1, intSector, intByte + intCount + 1) = puFltTrqRqstLimMn(intJ) Mod 256
                intCount = intCount + 2
            Next
            intCount = 0
            intSector = 198
            intByte = 0
            For intJ = 0 To bytTakeoffCols - 1
                bytFlashData(1, intSector, intByte + intCount) = puFltTrqRqstLimMx(intJ) \ 256
                bytFlashData(1, intSector, intByte + intCount + 1) = puFltTrqRqstLimMx(intJ) Mod 256
                intCount = intCount + 2
            Next
            intCount = 0
            ' The first takeoff table has at most 512 words and fills at most the 16 sectors from
            ' 200 to 215.
            intSector = 200
            intByte = 0
            For intJ = 0 To bytTakeoffRows - 1
                For intK = 0 To bytTakeoffCols - 1
                    bytFlashData(1, intSector + intCount \ 64, intByte) = hirsta(0, intJ, intK) \ 256
                    bytFlashData(1, intSector + intCount \ 64, intByte + 1) = hirsta(0, intJ, intK) Mod 256
                    intCount = intCount + 2
                    intByte = intCount Mod 64
                Next
            Next
            'New Fuel EnergyMAp
            intCount = 0
            ' The second takeoff table follows in sectors 216 to 231 with the same dimensions.
            intSector = 216
            intByte = 0
            For intJ = 0 To bytTakeoffRows - 1
                For intK = 0 To bytTakeoffCols - 1
                    bytFlashData(1, intSector + intCount \ 64, intByte) = hirsta(1, intJ, intK) \ 256
                    bytFlashData(1, intSector + intCount \ 64, intByte + 1) = hirsta(1, intJ, intK) Mod 256
                    intCount = intCount + 2
                    intByte = intCount Mod 64
                Next
            Next
        End If

        ' Sector 183 is the header: every dimension as a big-endian word, then the six info words,
        ' then the map type and name. Bytes 22 and 23 are never written and stay &HFF.
        intSector = 183
        bytFlashData(1, intSector, 0) = bytMapRows \ 256
        bytFlashData(1, intSector, 1) = bytMapRows Mod 256
        bytFlashData(1, intSector, 2) = bytMapCols \ 256
        bytFlashData(1, intSector, 3) = bytMapCols Mod 256
        bytFlashData(1, intSector, 4) = bytDimm(0) \ 256
        bytFlashData(1, intSector, 5) = bytDimm(0) Mod 256
        bytFlashData(1, intSector, 6) = bytDimm(1) \ 256
        bytFlashData(1, intSector, 7) = bytDimm(1) Mod 256
        bytFlashData(1, intSector, 8) = bytDimm(2) \ 256
        bytFlashData(1, intSector, 9) = bytDimm(2) Mod 256
        bytFlashData(1, intSector, 10) = bytDimm(3) \ 256
        bytFlashData(1, intSector, 11) = bytDimm(3) Mod 256
        bytFlashData(1, intSector, 12) = bytDimm(4) \ 256
        bytFlashData(1, intSector, 13) = bytDimm(4) Mod 256
        bytFlashData(1, intSector, 14) = bytDimm(5) \ 256
        bytFlashData(1, intSector, 15) = bytDimm(5) Mod 256
        bytFlashData(1, intSector, 16) = bytLoadDim \ 256
        bytFlashData(1, intSector, 17) = bytLoadDim Mod 256
        bytFlashData(1, intSector, 18) = bytIgpm(0) \ 256
        bytFlashData(1, intSector, 19) = bytIgpm(0) Mod 256
        bytFlashData(1, intSector, 20) = bytIgpm(1) \ 256
        bytFlashData(1, intSector, 21) = bytIgpm(1) Mod 256
        bytFlashData(1, intSector, 24) = bytRpmDim \ 256
        bytFlashData(1, intSector, 25) = bytRpmDim Mod 256
        bytFlashData(1, intSector, 26) = bytFuelDim \ 256
        bytFlashData(1, intSector, 27) = bytFuelDim Mod 256
        bytFlashData(1, intSector, 28) = bytEnergyDim \ 256
        bytFlashData(1, intSector, 29) = bytEnergyDim Mod 256
        bytFlashData(1, intSector, 30) = bytOfstDim \ 256
        bytFlashData(1, intSector, 31) = bytOfstDim Mod 256
        bytFlashData(1, intSector, 32) = intMapInfo(0) \ 256
        bytFlashData(1, intSector, 33) = intMapInfo(0) Mod 256
        bytFlashData(1, intSector, 34) = intMapInfo(1) \ 256
        bytFlashData(1, intSector, 35) = intMapInfo(1) Mod 256
        bytFlashData(1, intSector, 36) = intMapInfo(2) \ 256
        bytFlashData(1, intSector, 37) = intMapInfo(2) Mod 256
        bytFlashData(1, intSector, 38) = intMapInfo(3) \ 256
        bytFlashData(1, intSector, 39) = intMapInfo(3) Mod 256
        bytFlashData(1, intSector, 40) = intMapInfo(4) \ 256
        bytFlashData(1, intSector, 41) = intMapInfo(4) Mod 256
        bytFlashData(1, intSector, 42) = intMapInfo(5) \ 256
        bytFlashData(1, intSector, 43) = intMapInfo(5) Mod 256
        'begin new code for megajector branch
        If intMapType >= 501 Then
            ' For types 501 and 502 the map type goes in bytes 44-45 and the first 16 name
            ' characters in bytes 48-63.
            bytFlashData(1, intSector, 44) = intMapType \ 256
            bytFlashData(1, intSector, 45) = intMapType Mod 256
            ' The padding earlier guarantees that characters 1 to 16 exist.
            bytFlashData(1, intSector, 48) = Asc(Mid(strMapName, 1, 1))
            bytFlashData(1, intSector, 49) = Asc(Mid(strMapName, 2, 1))
            bytFlashData(1, intSector, 50) = Asc(Mid(strMapName, 3, 1))
            bytFlashData(1, intSector, 51) = Asc(Mid(strMapName, 4, 1))
            bytFlashData(1, intSector, 52) = Asc(Mid(strMapName, 5, 1))
            bytFlashData(1, intSector, 53) = Asc(Mid(strMapName, 6, 1))
            bytFlashData(1, intSector, 54) = Asc(Mid(strMapName, 7, 1))
            bytFlashData(1, intSector, 55) = Asc(Mid(strMapName, 8, 1))
            bytFlashData(1, intSector, 56) = Asc(Mid(strMapName, 9, 1))
            bytFlashData(1, intSector, 57) = Asc(Mid(strMapName, 10, 1))
            bytFlashData(1, intSector, 58) = Asc(Mid(strMapName, 11, 1))
            bytFlashData(1, intSector, 59) = Asc(Mid(strMapName, 12, 1))
            bytFlashData(1, intSector, 60) = Asc(Mid(strMapName, 13, 1))
            bytFlashData(1, intSector, 61) = Asc(Mid(strMapName, 14, 1))
            bytFlashData(1, intSector, 62) = Asc(Mid(strMapName, 15, 1))
            bytFlashData(1, intSector, 63) = Asc(Mid(strMapName, 16, 1))
        Else            'The EV13 1000hp map
            ' For type 500 the map type goes in bytes 48-49 and only the first 8 name characters
            ' in bytes 56-63; bytes 44-47 and 50-55 stay &HFF.
            bytFlashData(1, intSector, 48) = intMapType \ 256
            bytFlashData(1, intSector, 49) = intMapType Mod 256
            bytFlashData(1, intSector, 56) = Asc(Mid(strMapName, 1, 1))
            bytFlashData(1, intSector, 57) = Asc(Mid(strMapName, 2, 1))
            bytFlashData(1, intSector, 58) = Asc(Mid(strMapName, 3, 1))
            bytFlashData(1, intSector, 59) = Asc(Mid(strMapName, 4, 1))
            bytFlashData(1, intSector, 60) = Asc(Mid(strMapName, 5, 1))
            bytFlashData(1, intSector, 61) = Asc(Mid(strMapName, 6, 1))
            bytFlashData(1, intSector, 62) = Asc(Mid(strMapName, 7, 1))
            bytFlashData(1, intSector, 63) = Asc(Mid(strMapName, 8, 1))
        End If

        ffrmMain.sbStatusBar.Items(0).Text = "Initiating calibration file download"
        Prog_Update(3, 1)
        'compute a saved checksum for comparison with the EMM calculated checksum
        lngChksum = 0
        ' Sums all 32768 big-endian words and keeps the result to 16 bits after each addition; for
        ' example, &HFFFF plus &H0002 gives &H0001. It is computed before the download, so it
        ' covers exactly the image being sent.
        For lngI = 0 To 3
            For intJ = 0 To 255
                For intK = 0 To 63 Step 2
                    ' Multiplying by the Long &H100& widens the value first, so the high-byte
                    ' product cannot overflow the Byte type.
                    lngChksum = (lngChksum + bytFlashData(lngI, intJ, intK) * &H100& + bytFlashData(lngI, intJ, intK + 1)) And &HFFFF&
                Next intK
            Next intJ
        Next lngI
        Prog_Update(4, 1)
        ffrmMain.sbStatusBar.Items(0).Text = "Erasing flash"
        ' The erase is issued only after the file and image are fully prepared, so a bad file or a
        ' type mismatch never leaves the flash erased. Any result other than 1 returns 0 before
        ' anything is written.
        Rtn = ffrmConnect.oComm.CCP_CLEAR_MEMORY(&HE88000, &H20000, 2, 0, 0)
        If Rtn <> 1 Then
            TimedMsgBox.MsgBoxEx("EMM failed Erase Memory command", 1, vbOKOnly, "CAN Diagnostics")
            Exit Function
        End If

        Prog_Update(5, 1)
        ffrmMain.sbStatusBar.Items(0).Text = "Upload records"
        ' Flattens the image into one 65536-byte buffer in bank, sector, byte order, so bank b
        ' starts at offset b*16384.
        ReDim bytDnrec(65535)
        For lngI = 0 To 3
            For intJ = 0 To 255
                For intK = 0 To 63
                    bytDnrec(lngI * 16384 + intJ * 64 + intK) = bytFlashData(lngI, intJ, intK)
                Next intK
            Next intJ
        Next lngI

        ReDim bytData(5)
        ' Sends 10922 blocks of 6 bytes from offset 0 to 65526, covering bytes 0 to 65531. On exit
        ' the loop leaves lngPos at 65532, the start of the last 4 bytes.
        For lngPos = 0 To 65530 Step 6
            bytData(0) = bytDnrec(lngPos)
            bytData(1) = bytDnrec(lngPos + 1)
            bytData(2) = bytDnrec(lngPos + 2)
            bytData(3) = bytDnrec(lngPos + 3)
            bytData(4) = bytDnrec(lngPos + 4)
            bytData(5) = bytDnrec(lngPos + 5)
            lngCount = lngCount + 1
            ' Any result other than 1 aborts through Exit_Here, so the programming sequence is
            ' still ended.
            bytRtn = ffrmConnect.oComm.CCP_PROGRAM_6(bytData, 2)
            If bytRtn <> 1 Then
                TimedMsgBox.MsgBoxEx("Calibration data block" & lngPos \ 6 & "failed to download to EMM", 1, vbOKOnly, "CAN Diagnostics")
                GoTo Exit_Here
            End If
            ' lngPos is always a multiple of 6, so this is true every 768 bytes (every 128
            ' blocks). DoEvents there keeps the window responsive during the long transfer.
            If lngPos Mod 256 = 0 Then
                Prog_Update(lngCount / lngBar_Factor, 100)
                System.Windows.Forms.Application.DoEvents()
            End If
        Next lngPos

        temp = 0
        ' The end bound is fixed at 65535 when the loop starts, so bytes 65532 to 65535 go into
        ' bytData(0) to bytData(3). bytData(4) and bytData(5) keep the previous block's values,
        ' but only 4 bytes are sent.
        For lngPos = lngPos To lngPos + 3
            bytData(temp) = bytDnrec(lngPos)
            temp = temp + 1
        Next lngPos

        ' Writes the last 4 bytes, completing all 65536.
        bytRtn = ffrmConnect.oComm.CCP_PROGRAM(4, bytData, 2)
        If bytRtn <> 1 Then
            TimedMsgBox.MsgBoxEx("Calibration data block" & lngPos \ 6 + 1 & "failed to download to EMM", 1, vbOKOnly, "CAN Diagnostics")
            GoTo Exit_Here
        End If

        ' A zero-length program call ends the programming sequence; the success path needs it just
        ' as Exit_Here does.
        bytRtn = ffrmConnect.oComm.CCP_PROGRAM(0, bytData, 2)
        If bytRtn <> 1 Then
            TimedMsgBox.MsgBoxEx("EMM failed to complete the calibration file programming", 1, vbOKOnly, "CAN Diagnostics")
            GoTo Exit_Here
        End If
        'Compare the saved checksum against the checksum returned from the EMM
        objChksum = ffrmConnect.oComm.CCP_BUILD_CHKSUM(&HE88000, &H10000, 2, False, 0, 0, True)
        ' objChksum is an Object, so this comparison is resolved at run time.
        If objChksum <> lngChksum Then
            TimedMsgBox.MsgBoxEx("Checksums do not match.  Error loading calibration file", 3, MsgBoxStyle.Critical, "Load Calibration file")
            Exit Function
        Else
            BurnXgate = 1
        End If
        Exit Function
' Reached after a failed write once programming has begun. It tries to end the sequence; if even
' that fails, the module has to be restarted before another attempt. The result stays 0.
Exit_Here:
        bytRtn = ffrmConnect.oComm.CCP_PROGRAM(0, bytData, 2)
        If bytRtn <> 1 Then
            TimedMsgBox.MsgBoxEx("You must reboot EMM prior to attempting programming again", 1, vbOKOnly, "CAN Diagnostics")
        End If
        Exit Function
' Reached from any failed dimension check. The file is closed here because the normal close was
' skipped, and flash has not been touched yet; the result stays 0.
Bad_Dimensions:
        FileClose(intFileNumber)
        TimedMsgBox.MsgBoxEx("Calibration file table dimensions do not fit the map layout", 2, MsgBoxStyle.OkOnly, "Load Calibration")
    End Function

End Module
