Imports Microsoft.VisualBasic.FileIO.FileSystem

Imports PritaNia.clsCRC


Module modCRC
    Public Function CheckCRC(ByVal FilePath As String) As Integer
        Dim lngCRCStart As Long = 16
        Dim intCRCposi As Long
        Dim strCRC As String
        Dim intFileNum As Integer
        Dim bytR() As Byte
        Dim lng As Long
        Dim clsCRC32 As clsCRC
        Dim FoundCrc As Boolean
        Dim TestCRC As String = ""

        'check file exists
        If Dir(FilePath) = vbNullString Then Return 0

        intFileNum = FreeFile()
        FileOpen(intFileNum, FilePath, OpenMode.Binary, OpenAccess.Read)

        intCRCposi = LOF(intFileNum) - lngCRCStart ' find CRC bytes position
        ReDim bytR(0 To LOF(intFileNum) - 1)
        Do Until EOF(intFileNum)
            FileGet(intFileNum, bytR)    ' Load the file data into the bytR byte array
        Loop

        'check if blank (16 bytes of data)
        For lng = 0 To lngCRCStart - 1
            If bytR(intCRCposi + lng) <> 0 Then FoundCrc = True
        Next lng

        'blank CRC field. Return 0
        If FoundCrc = False Then
            FileClose(intFileNum)
            Return 0
        End If

        'a crc is written, if crcs dont match, file is corrupt...return 1
        'if they do match return 2

        'remove the CRC from file
        For lng = 0 To lngCRCStart - 1
            'strip the crc string now
            If bytR(intCRCposi + lng) <> 0 Then TestCRC = TestCRC + Chr(bytR(intCRCposi + lng))
            bytR(intCRCposi + lng) = 0 'setting these to 255 or 0 makes no difference as long as they are the same every time
        Next lng

        'get CRC of file
        clsCRC32 = New clsCRC
        clsCRC32.Algorithm = clsCRC.CRCAlgorithms.CRC32
        strCRC = Hex(clsCRC32.CalculateBytes(bytR))
        clsCRC32 = Nothing

        'compare the two
        If Trim(strCRC) <> Trim(TestCRC) Then
            CheckCRC = 1
        Else
            CheckCRC = 2
        End If
        FileClose(intFileNum)
    End Function

    Public Function IsIntegrityOk() As Integer
        Dim intCrc As Integer

        intCrc = CheckCRC(App_Path() & Process.GetCurrentProcess.ProcessName & ".exe")

        If intCrc = 0 Then 'no crc exists
            MsgBoxEx("No CRC signature found. Please update " & My.Application.Info.Title, 2, vbInformation, "CRC Check")
        ElseIf intCrc = 1 Then
            MsgBoxEx("CRC differs: " & Process.GetCurrentProcess.ProcessName & " is corrupt." & vbCrLf & _
                "Please reinstall the program.", 4, vbInformation, "CRC Check")
        ElseIf intCrc = 2 Then
        End If
        Return intCrc
    End Function
End Module
