Imports PritaNia.DESSupport

Module modECTupdate
    Public strUpdateFileChoice As String
    Dim FileNum As Integer

    Private i As Long
    Private lngTempCount As Integer
    Private tempfilenum As Integer
    Private IDENTITY As cIdentity
    Public Sub ECT_Update()
        Dim SoftwareFileSize As Long
        Dim DecodedSoftwareFileBuffer(0 To 512000) As Byte
        Dim strMapEquip As String
        Dim blnLookForCompatibility As Boolean
        Dim intHeaderByte As Integer
        If g_blnBootloader = True Then
            strUpdateFileChoice = App_Path() & "coldtest.dll"
            g_strDevicePN = ffrmConnect.oIDENT.DEVICE_PN
            ' Load Program runs on the window frmMain shows, with the file chosen above.
            ffrmLdSoft.CmdBurn_Common(0)
            Exit Sub
        End If

        IDENTITY = New cIdentity
        If IDENTITY.Soft_Ver = vbNullString Or IDENTITY.Soft_Rev = vbNullString Then
            Exit Sub
        End If

        lngTempCount = 0
        blnLookForCompatibility = False
        DESSupport.strSoftwareFileName = ffrmMain.dlgOpen.FileName

        EMMDecrypt()
        ffrmMain.sbStatusBar.Items.Item(0).Text = "Verify Compatibility"
        FileNum = FreeFile()
        FileOpen(FileNum, DESSupport.strSoftwareFileName & ".dec", OpenMode.Binary)
        If Err.Number <> 0 Then
            MsgBoxEx("Error reading file. Unable to open EMM software file", 1, vbInformation, "Read ECT File")
            GoTo FileOpen_Exit
        End If

        SoftwareFileSize = LOF(FileNum)
        If SoftwareFileSize < 50000 Then
            MsgBoxEx("Error reading file. File appears corrupt!", 1, vbInformation, "Read ECT File")
            GoTo FileOpen_Exit
        Else
            strMapEquip = UCase(IDENTITY.Cal_Map)
            Select Case strMapEquip
                Case "COLDTEST"
                    If blnAuthLevel(3) Then 'technician or above level
                        blnLookForCompatibility = True
                        ' Nothing is matched, but the header is counted as ECXMatch counts it, so that
                        ' it is still stripped: the horsepower block, the blocks up to the part
                        ' number, then the PCN blocks up to one that ends in a zero PCN.
                        Dim aryHeaders(0 To 15) As Byte
                        Do
                            For intHeaderByte = 0 To 15 : FileGet(FileNum, aryHeaders(intHeaderByte)) : Next
                            lngTempCount = lngTempCount + 1
                        Loop Until lngTempCount > 1 And aryHeaders(0) >= Asc("0") And aryHeaders(0) <= Asc("9")
                        Do
                            For intHeaderByte = 0 To 15 : FileGet(FileNum, aryHeaders(intHeaderByte)) : Next
                            lngTempCount = lngTempCount + 1
                        Loop Until aryHeaders(12) = 0 And aryHeaders(13) = 0 And aryHeaders(14) = 0 And aryHeaders(15) = 0
                    Else
                        blnLookForCompatibility = ECXMatch(False)
                    End If
                Case Else
                    blnLookForCompatibility = ECXMatch(True)
            End Select
        End If

        FileClose(FileNum)
        If Not blnLookForCompatibility Then GoTo FileOpen_Exit
        'A valid ECT file was chosen
        FileNum = FreeFile()
        FileOpen(FileNum, DESSupport.strSoftwareFileName & ".dec", OpenMode.Binary)
        If Err.Number <> 0 Then
            MsgBoxEx("Error reading file. Unable to open EMM software file", 1, vbExclamation, "Read ECT File")
            GoTo FileOpen_Exit
        End If

        tempfilenum = FreeFile()
        FileOpen(tempfilenum, App_Path() & "Calibration_files\Engine_Software\temp.tmp", OpenMode.Binary)

        If Err.Number <> 0 Then
            MsgBoxEx("Error reading file. Unable to open EMM software file", 1, vbExclamation, "CAN Diagnostics")
            FileClose(tempfilenum)
            Kill(App_Path() & "Calibration_files\Engine_Software\temp.tmp")
            GoTo FileOpen_Exit
        End If

        For intHeaderByte = 0 To (lngTempCount * 16 - 1)
            FileGet(FileNum, DecodedSoftwareFileBuffer(intHeaderByte)) ' remove the header of the file
        Next intHeaderByte

        ReDim DecodedSoftwareFileBuffer(0 To LOF(FileNum)) ' clear out the header

        i = 0
        Do Until EOF(FileNum)
            FileGet(FileNum, DecodedSoftwareFileBuffer(i))
            FilePut(tempfilenum, DecodedSoftwareFileBuffer(i))
            i = i + 1
        Loop
        FileClose(FileNum)
        FileClose(tempfilenum)
        Kill(DESSupport.strSoftwareFileName & ".dec")
        strUpdateFileChoice = App_Path() & "Calibration_files\Engine_Software\temp.tmp"
        g_strDevicePN = ffrmConnect.oIDENT.DEVICE_PN
        ' Load Program runs on the window frmMain shows, with the file chosen above.
        ffrmLdSoft.CmdBurn_Common(0)
        Kill(App_Path() & "Calibration_files\Engine_Software\temp.tmp")
        strUpdateFileChoice = Nothing
        Exit Sub
FileOpen_Exit:
        FileClose(FileNum)
        Kill(DESSupport.strSoftwareFileName & ".dec")
    End Sub

    Public Sub EMMDecrypt()
        Dim counter As Long
        Dim count As Long
        Dim countin As Integer
        Dim InbyteX() As Byte
        Dim bytE2(0 To 8) As Byte
        Dim bytE3 As Byte
        'DES key bytes (placeholder)
        bKey(7) = 0
        bKey(3) = 0
        bKey(1) = 0
        bKey(5) = 0
        bKey(0) = 0
        bKey(2) = 0
        bKey(6) = 0
        bKey(4) = 0

        Dim filenumbert As Integer
        'first determine our byte count - cant really use this to read though

        filenumbert = FreeFile()
        counter = 0
        FileOpen(filenumbert, DESSupport.strSoftwareFileName, OpenMode.Binary, OpenAccess.Read)
        If EOF(filenumbert) Then
            FileClose(filenumbert)
            'if files missing warn and start over
            MsgBox("File is empty!")
            Exit Sub
        End If
        Do Until EOF(filenumbert)
            counter = counter + 1
            ReDim Preserve InbyteX(counter)
            FileGet(filenumbert, InbyteX(counter))
        Loop
        counter = counter - 1
        FileClose(filenumbert)
        filenumbert = FreeFile()
        FileOpen(filenumbert, DESSupport.strSoftwareFileName & ".dec", OpenMode.Binary, OpenAccess.Write)
        DESKey(lKeySched, bKey, 1)
        For count = 1 To counter Step 8
            For countin = 0 To 7
                bytE2(countin) = InbyteX(count + countin)
            Next countin
            DESEncrypt(lKeySched, bytE2)
            For countin = 0 To 7
                bytE3 = bytE2(countin)
                FilePut(filenumbert, bytE3)
            Next countin
        Next count
        FileClose(filenumbert)
    End Sub
    Private Function ECXMatch(ByVal Full As Boolean) As Boolean

        Dim aryHeaders(0 To 15) As Byte                       'array that keeps the header data
        Dim varModSuffix As Object                             'variable to keep the DDT Model Suffix for calibration map filter
        Dim varPartNumber As Object                            'varaible to keep the DDT part number for calibration map filter
        Dim HPBin As String
        Dim lngPCN As Long
        Dim i As Integer



        'initialize the return valure to false
        ECXMatch = False

        'initialize the temp counter used to compute the header length
        lngTempCount = 0

        For i = 0 To 15
            FileGet(FileNum, aryHeaders(i))
            If Err.Number <> 0 Then
                MsgBoxEx("Error reading header info.  EMM software file is corrupt.", 3, vbInformation, "CAN Diagnostics")
                GoTo ECXMatch_Error
            End If
        Next i

        lngTempCount = lngTempCount + 1


        'read horsepower
        HPBin = CStr(aryHeaders(0) * 256 + aryHeaders(1))

        If CDbl(HPBin) <> ffrmConnect.oFam.HP Then
            MsgBoxEx("Software is not compatible for update." & vbCrLf & "Horsepower doesn't match!", 3, vbInformation, "Program Update")
            Exit Function ' return compatibility check failed!
        End If

        'initialize model suffix and part number variables
        varModSuffix = Nothing
        varPartNumber = Nothing
        Err.Number = 0
        'loop until the part number variable is no longer empty
        Do While varPartNumber = Nothing
            'read file in chunks of 16 bytes (128 bits)
            'bits represent 16 alphanumeric chars of part number
            For i = 0 To 15
                FileGet(FileNum, aryHeaders(i))
                If Err.Number <> 0 Then
                    MsgBoxEx("Error reading header info." & vbCrLf & _
                            "software file is corrupt.", 3, vbInformation, "Program Update")
                    GoTo ECXMatch_Error
                End If
            Next i

            'increment the temp counter
            lngTempCount = lngTempCount + 1

            'check for numeric values between 0 and 9
            If aryHeaders(0) >= Asc("0") And aryHeaders(0) <= Asc("9") Then
                'loop thru bytes to build part number
                For i = 0 To 15
                    varPartNumber = varPartNumber & Chr(aryHeaders(i))
                Next i

                'finally, strip the excess 0xFF Chars off the end of the PN
                varPartNumber = Left(varPartNumber, 7)

                'upon completion of the part number, exit the loop
                Exit Do
            Else
                varModSuffix = Nothing

                'loop thru bytes to build model suffix
                For i = 0 To 2
                    varModSuffix = varModSuffix & UCase(Chr(aryHeaders(i)))
                Next i

                'compare model suffix from ECT against DDT Model suffix
                'check to make sure this model suffix isn't the same as the previous one
                'on some software files, there are several modelsuffixs listed in the dataheaders.. of course, none of these
                'modelsuffixs will match the machine model param stored in the DDT.. the match really only needs to be made
                'on the calibration malp parts on these files.
                If (varModSuffix = ffrmConnect.oFam.Mod_suffix) Then
                    ECXMatch = True
                End If
            End If
        Loop

        'first test to see if model suffix match if no then tell the user it doesnt match then exit
        If ECXMatch = False Then
            MsgBoxEx("EMM update software is not compatible. Model suffix mismatch!", 3, vbInformation, "Program Update")
            Exit Function ' return compatibility check failed!
        End If
        'next test to see if software part number match

        If ((varPartNumber = (IDENTITY.Soft_Ver)) Or (varPartNumber <> (IDENTITY.Soft_Ver)) And (Full = False)) Then
            ECXMatch = True
        Else
            MsgBoxEx("EMM update software is not compatible. Software P/N mismatch!", 3, vbInformation, "Program Update")
            GoTo ECXMatch_Error ' return compatibility check failed!
        End If
        'next test PCN
        lngPCN = 1
        If Full = True Then
            ECXMatch = False
        End If

        While lngPCN <> 0
            For i = 0 To 15
                FileGet(FileNum, aryHeaders(i))
                If Err.Number <> 0 Then
                    MsgBoxEx("Error reading header info.  EMM software file is corrupt.", 3, vbExclamation, "Program Update")
                    GoTo ECXMatch_Error ' return compatibility check failed!
                End If
            Next i

            'increment the temp counter
            lngTempCount = lngTempCount + 1

            For i = 0 To 12 Step 4
                lngPCN = aryHeaders(i) * 16777216 + aryHeaders(i + 1) * 65536 + aryHeaders(i + 2) * 256 + aryHeaders(i + 3)
                If lngPCN = Val(IDENTITY.Soft_Rev) Then
                    ECXMatch = True
                End If
            Next i
        End While
        If Full = True And ECXMatch = False Then
            MsgBoxEx("PCN number does not match!", 3, vbExclamation, "Program Update")
        End If
        Exit Function
ECXMatch_Error:
        ECXMatch = False
    End Function
End Module
