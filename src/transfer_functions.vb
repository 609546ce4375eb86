Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Cryptography
Imports System.Diagnostics
Imports System.Runtime
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.ServiceModel.Description
Imports System.ServiceModel.Security.Tokens


''' <summary>
''' Moves engine-module data between an EMM and a flat 513-slot Object array, and saves or restores
''' that array. EXTRACT_DATA fills the shared Extracted array in a fixed order from the connection
''' objects and injector reads. EMBED_DATA reads the array back in the same order, writes the values
''' to the EMM and runs a series of action codes. Create_EDF serializes the array with
''' BinaryFormatter, encrypts it and writes an .edf file. Get_EDF_Map decrypts such a file with the
''' same key and returns the two version slots. Because the array has no field names, the read order
''' in EMBED_DATA must match the write order in EXTRACT_DATA slot for slot.
''' </summary>
Module transfer_functions

#Region "  Constants and data declarations"

  ''' <summary>
  ''' Shared transfer image with indices 0 to 512. Slots 0 to 5 hold the header, then the injector
  ''' blocks, the engine parameters and any uploaded bytes follow in order. Create_EDF puts Soft_Ver
  ''' and Soft_Rev in 510 and 511. EXTRACT_DATA replaces the array on each call, so any slot it does
  ''' not fill is Nothing.
  ''' </summary>
  Private Extracted(512) As Object
  ''' <summary>
  ''' Indices 0 to 6, used from 1 upward, so a cylinder count above 6 raises a subscript error that
  ''' goes to ErrHandler. Entries are created per transfer and set to Nothing afterwards.
  ''' </summary>
  Private INJECTOR(6) As CInjector

  ' Convert an object into a byte array
  Public Function ObjectToByteArray(ByVal _Object As Object) As Byte()
    ' Serializes the whole object graph with BinaryFormatter. Create_EDF uses it to turn Extracted
    ' into the bytes it encrypts.
    Try
      ' Create a memory stream
      Dim a_memstream As New System.IO.MemoryStream()
      ' Create a Binary Formatter
      Dim a_binformatter As New BinaryFormatter

      ' Serialize object into the memory stream
      a_binformatter.Serialize(a_memstream, _Object)

      ' Return that stream as a byte array
      Return a_memstream.ToArray()

    Catch e As Exception
      ' The exception is only written to the console, so the function falls through and returns
      ' Nothing.
      Console.WriteLine("Exception caught in process: {0}", e.ToString())
    End Try

  End Function

  ' Limits data file content to plain value types and arrays of them
  Private NotInheritable Class EdfTypeBinder
    Inherits SerializationBinder
    ''' <summary>
    ''' Ignores assemblyName and resolves typeName only in the assembly that defines Object. A type
    ''' from any other assembly therefore resolves to Nothing and is rejected.
    ''' </summary>
    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
      Dim t As Type = GetType(Object).Assembly.GetType(typeName)
      Dim e As Type = t
      ' Strips every array level down to the element type. For example, "System.Int32[][]" reduces
      ' to Int32 and is accepted, while "System.Collections.ArrayList" is not an array and fails
      ' the check below.
      While e IsNot Nothing AndAlso e.IsArray
        e = e.GetElementType()
      End While
      ' Accepted element types are primitives, String, Decimal, DateTime and Object, which covers
      ' the Object() array that Create_EDF writes and the values stored in it.
      If e Is Nothing OrElse Not (e.IsPrimitive OrElse e Is GetType(String) OrElse e Is GetType(Decimal) OrElse e Is GetType(DateTime) OrElse e Is GetType(Object)) Then
        Throw New SerializationException("Unexpected type in data file: " & typeName)
      End If
      Return t
    End Function
  End Class

  ' Convert a byte array to an Object
  Public Function ByteArrayToObject(ByVal _ByteArray() As Byte) As Object
    ' Reverses ObjectToByteArray, with a binder that limits which types the stream may name. A
    ' rejected type or a corrupt stream ends up in the Catch block.
    Try
      ' Create a Memory Stream with _ByteArray
      Dim a_memstream As New MemoryStream(_ByteArray)

      ' Create a Binary Formatter
      Dim a_binformatter As New BinaryFormatter
      ' The binder must be set before Deserialize runs so that each type named in the stream
      ' passes through BindToType.
      a_binformatter.Binder = New EdfTypeBinder

      ' Rewind the stream
      a_memstream.Position = 0

      ' Deserialize object from the stream
      Return a_binformatter.Deserialize(a_memstream)

    Catch e As Exception
      ' As in ObjectToByteArray, the exception is only logged and Nothing is returned. Get_EDF_Map
      ' checks for that Nothing.
      Console.WriteLine("Exception caught in process: {0}", e.ToString())
    End Try
  End Function

  ''' <summary>
  ''' Reads an .edf file written by Create_EDF and returns the two version values stored at slots
  ''' 510 and 511. A missing file raises from ReadAllBytes, and an unreadable payload raises
  ''' InvalidDataException.
  ''' </summary>
  Public Function Get_EDF_Map(ByVal filename As String) As String()

    Dim buffer() As Byte
    buffer = File.ReadAllBytes(filename)

    ' Decrypt it again
    Dim key As Byte() = {&H0, &H0, &H0, &H0, &H0,
                         &H0, &H0, &H0, &H0, &H0,
                         &H0, &H0, &H0, &H0, &H0,
                         &H0, &H0, &H0, &H0, &H0}
    ' The key must be byte for byte the same as the one in Create_EDF, or the decrypted bytes will
    ' not deserialize.
    blf_KeyInit(key)
    blf_DecryptBytes(buffer)

    ' Convert from bytes to original object
    Dim tempmapping() As Object
    ' The result is implicitly cast to Object(). A payload that deserializes to something other
    ' than an array raises an InvalidCastException here.
    tempmapping = ByteArrayToObject(buffer)
    If tempmapping Is Nothing Then
      Throw New InvalidDataException("EDF file could not be read: " & filename)
    End If

    ' These are the values Create_EDF placed in Extracted(510) and Extracted(511): Soft_Ver first,
    ' then Soft_Rev.
    Get_EDF_Map = {tempmapping(510), tempmapping(511)}

  End Function

  Public Sub Load_EDF(ByVal filename As String)

  End Sub


#End Region

#Region "  Create EDF   "

  ''' <summary>
  ''' Extracts the live EMM data, adds the software version, then serializes, encrypts and saves it.
  ''' The order is fixed: the array must be complete before it is serialized, and it must be
  ''' serialized before it is encrypted.
  ''' </summary>
  Public Sub Create_EDF()
    'load the object with data in a specific order and a specific length. See manual for mapping. 512 numbers

    ' get the EMM data          
    If Not EXTRACT_DATA(True) Then Exit Sub
    ' Passing True to EXTRACT_DATA above skips the .dat text export. Slots 510 and 511 lie past
    ' any data EXTRACT_DATA writes and are read back by Get_EDF_Map.
    Extracted(510) = ffrmConnect.oIDENT.Soft_Ver
    Extracted(511) = ffrmConnect.oIDENT.Soft_Rev

    'serialize values as a stream of bytes
    Dim data_by As Byte()
    ' The whole 513-slot array is serialized, including slots left as Nothing.
    data_by = ObjectToByteArray(Extracted)

    ' Encrypt it
    Dim key As Byte() = {&H0, &H0, &H0, &H0, &H0,
                         &H0, &H0, &H0, &H0, &H0,
                         &H0, &H0, &H0, &H0, &H0,
                         &H0, &H0, &H0, &H0, &H0}
    ' Uses the same key as Get_EDF_Map. The file name below has no directory, so the file lands in
    ' the current working directory, and slashes and colons in Now() are replaced. For example,
    ' 10:15:00 becomes 10_15_00.
    blf_KeyInit(key)
    blf_EncryptBytes(data_by)


    ' write the EMM data to a binary file
    File.WriteAllBytes(String.Concat(ffrmConnect.oIDENT.Eng_SN, " ", ffrmConnect.oFam.model, " ",
                                     Replace(Replace(Now(), "/", "_"), ":", "_"), ".edf"), data_by)
  End Sub

  ''' <summary>
  ''' Writes the contents of Extracted into the connected EMM, reading the slots in the order
  ''' EXTRACT_DATA wrote them. It returns True only when every write and action code succeeds. All
  ''' other exits go through ErrHandler and return False.
  ''' </summary>
  Public Function EMBED_DATA() As Boolean
    Dim cyl, total As Integer
    Dim result As Byte
    Dim oIdent As cIdentity
    Dim factor, answer As Integer
    Dim oMouse As New cMouse
    oIdent = New cIdentity
    EMBED_DATA = False
    Dim i As Integer
    Dim idx As Integer = 0
    Dim mismatch As Boolean
    ' Any runtime error from here on jumps to ErrHandler, which shows a message chosen by
    ' Err.Number.
    On Error GoTo ErrHandler

    ' The whole transfer runs only when Query() returns something other than 1. Otherwise control
    ' falls to ErrHandler with Err.Number 0, which sets the status to Failure and shows no
    ' message.
    If ffrmConnect.oFam.Query() <> 1 Then
      idx = 0

      ' check that donor and recipient are compatible
      mismatch = True
      ' Slots 0 and 1 hold the donor's DiagFamily and Boot_Ver as written by EXTRACT_DATA. The
      ' first mismatch found is the one reported.
      If Extracted(idx) <> ffrmConnect.oFam.DiagFamily Then
        TimedMsgBox.MsgBoxEx("Diagnostic family of the recipient is different from that of the donor." & vbCrLf & "Please load same code in both EMMs", 2, MsgBoxStyle.Exclamation, "Data transfer")
      ElseIf Extracted(idx + 1) <> oIdent.Boot_Ver Then
        TimedMsgBox.MsgBoxEx("Bootstrap version of the recipient is different from that of the donor." & vbCrLf & "Please load same code in both EMMs", 2, MsgBoxStyle.Exclamation, "Data transfer")
      Else
        mismatch = False
      End If

      If mismatch Then
        ' The user can override a mismatch. Declining re-enables the burn buttons and exits
        ' through ErrHandler without an error number.
        answer = MsgBox("If you are certain the data is compatible, you may proceed at your own risk" & vbCrLf & vbCrLf & "Continue the Data Transfer process?", MsgBoxStyle.YesNo, "Data Transfer Override")
        If answer <> MsgBoxResult.Yes Then
          My.Forms.frmLdSoft.EnableCmdBurnButtons(True)
          GoTo ErrHandler
        End If
      End If

      ' Progress denominator: 28 plus cylinders times a per-code-type factor. For example, 4
      ' cylinders with code type 2 gives 28 + 4 × 34 = 164. An SSR Golden Eagle adds 14 to make
      ' 178, and Map_Type 501 or above adds 126 to make 304.
      total = 28
      Select Case ffrmConnect.oFam.varCodeType
        Case 1
          factor = 8
        Case 2
          factor = 34
        Case 3
          factor = 42
        Case Else
          factor = 1
      End Select
      total = CInt(total + Val(ffrmConnect.oFam.varNumCyl) * factor)

      Select Case ffrmConnect.oFam.EmmType
        ' Adds the 14 extra progress steps that only these two EMM types perform.
        Case "SSR Golden Eagle", "SSR Bat"
          total += 14
      End Select

      If ffrmConnect.oIDENT.Map_Type >= 501 Then
        total += 126
      End If

      ' Val of varNumCyl is rounded by CInt. Counts above 6 overflow INJECTOR.
      For i = 1 To CInt(Val(ffrmConnect.oFam.varNumCyl))
        INJECTOR(i) = New CInjector
      Next

      oMouse.SetPointer(Cursors.WaitCursor)
      ffrmMain.sbStatusBar.Items(0).Text = "Embed data"
      ffrmMain.ToolStripProgressBar1.Value = 0
      ' Progress is shown as the fraction idx / total, so the steps counted into total set the
      ' scale.
      Prog_Update(idx / total, 100)

      ' Reading starts at slot 2 because slots 0 and 1 were used only for the compatibility check.
      idx = 2
      ffrmConnect.oFam.model = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)
      oIdent.Eng_SN = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)
      ffrmConnect.oPARAMS.clock_eng = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)
      ffrmConnect.oPARAMS.clock_breakin = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)

      ' Lets the UI process pending input partway through the transfer.
      If GetInputState() <> 0 Then
        Application.DoEvents()
      End If

      Select Case ffrmConnect.oFam.varCodeType
        Case 0
        Case Else
          For i = 1 To CInt(Val(ffrmConnect.oFam.varNumCyl))
            INJECTOR(i) = New CInjector
          Next
      End Select

      ' write the injector data
      Select Case ffrmConnect.oFam.varCodeType
        Case 0
        ' Each cylinder consumes a fixed block: 1 Serial, varCodeType × 4 PW, DLY, OFF, 4 values
        ' from the pair loop, 4 DLY2, 2, varCodeType × 4 F, 4 PWD and Cyc_count. For code type 2
        ' that is 34 slots, and for code type 3 it is 42, matching the factors used for total.
        Case 2, 3
          For cyl = 1 To CInt(Val(ffrmConnect.oFam.varNumCyl))
            INJECTOR(cyl).Serial = Extracted(idx)
            idx += 1
            Prog_Update(idx / total, 100)
            For i = 1 To ffrmConnect.oFam.varCodeType * 4
              INJECTOR(cyl).PW(i) = Extracted(idx)
              idx += 1
              Prog_Update(idx / total, 100)
            Next
            INJECTOR(cyl).DLY = Extracted(idx)
            idx += 1
            Prog_Update(idx / total, 100)
            INJECTOR(cyl).OFF = Extracted(idx)
            idx += 1
            Prog_Update(idx / total, 100)
            For i = 0 To 1
              INJECTOR(cyl)(i) = Extracted(idx)
              idx += 1
              Prog_Update(idx / total, 100)
              INJECTOR(cyl).b(i) = Extracted(idx)
              idx += 1
              Prog_Update(idx / total, 100)
            Next
            For i = 1 To 4
              INJECTOR(cyl).DLY2(i) = Extracted(idx)
              idx += 1
              Prog_Update(idx / total, 100)
            Next
            INJECTOR(cyl)(2) = Extracted(idx)
            idx += 1
            Prog_Update(idx / total, 100)
            INJECTOR(cyl).b(2) = Extracted(idx)
            idx += 1
            Prog_Update(idx / total, 100)
            For i = 1 To ffrmConnect.oFam.varCodeType * 4
              INJECTOR(cyl).F(i) = Extracted(idx)
              idx += 1
              Prog_Update(idx / total, 100)
            Next
            For i = 1 To 4
              INJECTOR(cyl).PWD(i) = Extracted(idx)
              idx += 1
              Prog_Update(idx / total, 100)
            Next
            INJECTOR(cyl).Cyc_count = Extracted(idx)
            idx += 1
            ' Each cylinder is written to the EMM as soon as its block is filled. Err.Number is
            ' not set here, so unless To_EMM raised an error, the handler shows only the Failure
            ' status.
            If Not INJECTOR(cyl).To_EMM(cyl, False) Then
              GoTo ErrHandler
            End If
          Next
        ' Code type 1 has a factor of 8 for total but no injector layout here, so it lands in this
        ' branch. Code type 0 consumes no injector slots.
        Case Else
          TimedMsgBox.MsgBoxEx("Unhandled code type encountered while attempting injector data transfer", 4, MsgBoxStyle.Critical, "CAN Diagnostics")
      End Select

      On Error GoTo ErrHandler
      For i = 1 To CInt(Val(ffrmConnect.oFam.varNumCyl))
        INJECTOR(i) = Nothing
      Next

      ' write the engine parameters
      ffrmConnect.oPARAMS.CPS_Offset = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)
      ffrmConnect.oPARAMS.Ign_Offset = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)
      ffrmConnect.oPARAMS.Oil_type = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)
      ' The slot is always consumed, even when Idle_Offset is not applied. This keeps every later
      ' field aligned with EXTRACT_DATA, which always writes it.
      If ffrmConnect.oFam.varFamily = 1 Then
        ffrmConnect.oPARAMS.Idle_Offset = Extracted(idx)
      End If
      idx += 1
      Prog_Update(idx / total, 100)
      ffrmConnect.oPARAMS.No_Oil_Runtime = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)
      ffrmConnect.oPARAMS.Oil_Since_Low = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)
      ffrmConnect.oPARAMS.Temp_Port_Max = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)
      ' Present only for 4 or more cylinders, matching the same condition in EXTRACT_DATA.
      If ffrmConnect.oFam.varNumCyl >= 4 Then
        ffrmConnect.oPARAMS.Temp_Stbd_Max = Extracted(idx)
        idx += 1
        Prog_Update(idx / total, 100)
      End If
      ffrmConnect.oPARAMS.RPM_Max = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)
      ffrmConnect.oPARAMS.CAN_Instance = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)
      ffrmConnect.oPARAMS.Water_Xducer = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)
      ffrmConnect.oPARAMS.CYCLE_ITEMS(1) = Extracted(idx)
      idx += 1
      Prog_Update(idx / total, 100)

      ' EXTRACT_DATA always writes these ten fields, but they are read back only for these two EMM
      ' types. For any other type, the slots are left unread.
      Select Case ffrmConnect.oFam.EmmType
        Case "SSR Golden Eagle", "SSR Bat"
          ffrmConnect.oPARAMS.CYCLE_ITEMS(0) = Extracted(idx)
          idx += 1
          Prog_Update(idx / total, 100)
          ffrmConnect.oPARAMS.CYCLE_ITEMS(2) = Extracted(idx)
          idx += 1
          Prog_Update(idx / total, 100)
          ffrmConnect.oPARAMS.CYCLE_ITEMS(3) = Extracted(idx)
          idx += 1
          Prog_Update(idx / total, 100)
          ffrmConnect.oPARAMS.CYCLE_ITEMS(4) = Extracted(idx)
          idx += 1
          Prog_Update(idx / total, 100)
          ffrmConnect.oPARAMS.TRIM_CALS(0) = Extracted(idx)
          idx += 1
          Prog_Update(idx / total, 100)
          ffrmConnect.oPARAMS.TRIM_CALS(1) = Extracted(idx)
          idx += 1
          Prog_Update(idx / total, 100)
          ffrmConnect.oPARAMS.TRIM_CALS(2) = Extracted(idx)
          idx += 1
          Prog_Update(idx / total, 100)
          ffrmConnect.oPARAMS.SHIFT_LIMITS(0) = Extracted(idx)
          idx += 1
          Prog_Update(idx / total, 100)
          ffrmConnect.oPARAMS.SHIFT_LIMITS(1) = Extracted(idx)
          idx += 1
          Prog_Update(idx / total, 100)
          ffrmConnect.oPARAMS.GC_Direction = Extracted(idx)
          idx += 1
          Prog_Update(idx / total, 100)

          ' For Map_Type 501 and above, the uploaded block that follows GC_Direction is sent back.
          ' A failed service or download sets Err.Number 1000, and a failed action code 247 sets
          ' 1001.
          If ffrmConnect.oIDENT.Map_Type >= 501 Then
            result = ffrmConnect.oComm.CCP_DIAG_SERVICE(17, 0, 0, 2)
            If result <> 1 Then
              Err.Number = 1000
              GoTo ErrHandler
            End If
            ' Copies slots idx through idx + 126 into g_SendData before CCP_DNLOAD is called.
            For i = 0 To 126
              g_SendData(i) = Extracted(idx)
              idx += 1
            Next
            result = ffrmConnect.oComm.CCP_DNLOAD(126, g_SendData, 2)
            If result <> 1 Then
              Err.Number = 1000
              GoTo ErrHandler
            End If
            result = InitActionCode(247, False, True, False)
            If result <> 1 Then
              Err.Number = 1001
              GoTo ErrHandler
            End If
          End If
      End Select

      ' store the data in the EMM
      result = InitActionCode(88, False, True, False)
      ' The EMM-side store runs as a fixed sequence of action codes. Each must return 1. The first
      ' one that does not jumps to ErrHandler without setting Err.Number. Each step advances idx
      ' for the progress display.
      If result <> 1 Then GoTo ErrHandler
      idx += 1
      Prog_Update(idx / total, 100)
      result = InitActionCode(2, False, True, False)
      If result <> 1 Then GoTo ErrHandler
      idx += 1
      Prog_Update(idx / total, 100)
      result = InitActionCode(205, False, True, False)
      If result <> 1 Then GoTo ErrHandler
      idx += 1
      Prog_Update(idx / total, 100)
      result = InitActionCode(97, False, True, False)
      If result <> 1 Then GoTo ErrHandler
      idx += 1
      Prog_Update(idx / total, 100)
      result = InitActionCode(98, False, True, False)
      If result <> 1 Then GoTo ErrHandler
      idx += 1
      Prog_Update(idx / total, 100)
      result = InitActionCode(79, False, True, False)
      If result <> 1 Then GoTo ErrHandler
      idx += 1
      Prog_Update(idx / total, 100)
      result = InitActionCode(108, False, True, False)
      If result <> 1 Then GoTo ErrHandler
      idx += 1
      Prog_Update(idx / total, 100)
      result = InitActionCode(89, False, True, False)
      If result <> 1 Then GoTo ErrHandler
      idx += 1
      Prog_Update(idx / total, 100)

      oMouse = Nothing
      ffrmMain.ToolStripProgressBar1.Value = 100
      ffrmMain.sbStatusBar.Items(0).Text = "Embed Complete"
      Delay(1)
      ' This is the only success path. It sets the result before leaving ahead of ErrHandler.
      EMBED_DATA = True
      Exit Function
    End If

' Reached by runtime errors, by explicit GoTo with Err.Number 1000 or 1001, and by the early exits
' with Err.Number 0. Err.Number 0 only sets the Failure status.
ErrHandler:
    oMouse = Nothing
    ffrmMain.sbStatusBar.Items(0).Text = "Failure"
    Select Case Err.Number
      Case 0
      Case 1000
        TimedMsgBox.MsgBoxEx("RAM read/write failure" & vbCrLf & Err.Description, 4, MsgBoxStyle.Critical, "Data transfer")
      Case 1001
        TimedMsgBox.MsgBoxEx("EEPROM write verify failure" & vbCrLf & Err.Description, 4, MsgBoxStyle.Critical, "Data transfer")
      Case 1002
        TimedMsgBox.MsgBoxEx("EMM not ready for action code" & vbCrLf & Err.Description, 4, MsgBoxStyle.Critical, "Data transfer")
      Case Else
        MessageBox.Show("Unhandled error" & vbCrLf & "Error # " & Err.Number & vbCrLf & Err.Description, "Data transfer", MessageBoxButtons.OK, MessageBoxIcon.Hand)
    End Select
  End Function

  ''' <summary>
  ''' Maps the listed Visual Basic runtime error numbers to text for the .dat export message. Any
  ''' other number returns an empty string.
  ''' </summary>
  Public Function DecodeError(ByVal err As Integer) As String
    DecodeError = ""
    Select Case err
      Case 6
        DecodeError = "Overflow"
      Case 9
        DecodeError = "Subscript out of range"
      Case 11
        DecodeError = "Division by zero"
      Case 13
        DecodeError = "Type mismatch"
      Case 52
        DecodeError = "Bad file name or number"
      Case 53
        DecodeError = "EMM data file not found"
      Case 76
        DecodeError = "Path not found."
      Case 100
        DecodeError = "EMM data file is empty (blank)"
    End Select
  End Function

#End Region

#Region "  EXTRACT DATA "

  ''' <summary>
  ''' Reads the connected EMM's identity, injector and parameter data into Extracted in a fixed
  ''' order that EMBED_DATA replays. EDF = True suppresses the licensed .dat text export so
  ''' Create_EDF can save the array itself. It returns True once the array is filled.
  ''' </summary>
  Public Function EXTRACT_DATA(Optional ByVal EDF As Boolean = False) As Boolean
    Dim cyl, total As Integer
    Dim uploaded() As Byte
    Dim oIdent As cIdentity
    Dim factor, reply As Integer
    Dim oMouse As New cMouse
    oIdent = New cIdentity
    EXTRACT_DATA = False
    ' Starts from a fresh 513-slot array so that no value from a previous transfer survives in an
    ' unused slot.
    Extracted = Nothing
    ReDim Extracted(512)
    Dim i As Integer
    Dim errText, fileName As String
    Dim idx As Integer

    ' Nothing is extracted when g_blnRxBufferMT is True. Control falls to ErrHandler with
    ' Err.Number 0, which only re-enables the burn buttons and returns False.
    If Not g_blnRxBufferMT Then
      oMouse.SetPointer(Cursors.WaitCursor)
      ffrmMain.sbStatusBar.Items(0).Text = "Extracting EMM data"
      total = 28
      On Error GoTo ErrHandler

      Select Case ffrmConnect.oFam.varCodeType
        Case 1
          factor = 8
        Case 2
          factor = 34
        Case 3
          factor = 42
        Case 0
          factor = 1
        Case Else
          factor = 1
      End Select
      ' Same denominator as EMBED_DATA, but without the SSR +14. For example, 6 cylinders with
      ' code type 3 gives 28 + 6 × 42 = 280.
      total = CInt(total + Val(ffrmConnect.oFam.varNumCyl) * factor)

      If ffrmConnect.oIDENT.Map_Type >= 501 Then
        total += 126
      End If

      idx = 0
      ' Fixed header: DiagFamily, Boot_Ver, model, Eng_SN, clock_eng and clock_breakin occupy
      ' slots 0 to 5. The injector blocks start at slot 6.
      Extracted(idx) = ffrmConnect.oFam.DiagFamily
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = oIdent.Boot_Ver
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oFam.model
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = oIdent.Eng_SN
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.clock_eng
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.clock_breakin
      idx += 1
      Prog_Update(idx / total, 100)

      ' Every cylinder is loaded from the EMM first, and then copied into the array below.
      Select Case ffrmConnect.oFam.varCodeType
        Case 0
        Case Else
          For i = 1 To CInt(Val(ffrmConnect.oFam.varNumCyl))
            INJECTOR(i) = New CInjector
            INJECTOR(i).From_EMM(i, False)
          Next
      End Select

      ' read the injector data
      Select Case ffrmConnect.oFam.varCodeType
        Case 0
          ' Code type 0 only shows this notice and carries on. No injector slots are written, so
          ' the engine parameters start at slot 6.
          TimedMsgBox.MsgBoxEx("Injector data can not be transferred because this EMM currently has Coldtest loaded.", 4, MsgBoxStyle.Information, "Data transfer - extract")
        Case 2, 3
          ' Writes each cylinder's block in exactly the order EMBED_DATA reads it. With 4
          ' cylinders of code type 2, the blocks fill slots 6 to 141.
          For cyl = 1 To CInt(Val(ffrmConnect.oFam.varNumCyl))
            Extracted(idx) = INJECTOR(cyl).Serial
            idx += 1
            Prog_Update(idx / total, 100)
            For i = 1 To ffrmConnect.oFam.varCodeType * 4
              Extracted(idx) = INJECTOR(cyl).PW(i)
              idx += 1
              Prog_Update(idx / total, 100)
            Next
            Extracted(idx) = INJECTOR(cyl).DLY
            idx += 1
            Prog_Update(idx / total, 100)
            Extracted(idx) = INJECTOR(cyl).OFF
            idx += 1
            Prog_Update(idx / total, 100)
            For i = 0 To 1
              Extracted(idx) = INJECTOR(cyl)(i)
              idx += 1
              Prog_Update(idx / total, 100)
              Extracted(idx) = INJECTOR(cyl).b(i)
              idx += 1
              Prog_Update(idx / total, 100)
            Next
            For i = 1 To 4
              Extracted(idx) = INJECTOR(cyl).DLY2(i)
              idx += 1
              Prog_Update(idx / total, 100)
            Next
            Extracted(idx) = INJECTOR(cyl)(2)
            idx += 1
            Prog_Update(idx / total, 100)
            Extracted(idx) = INJECTOR(cyl).b(2)
            idx += 1
            Prog_Update(idx / total, 100)
            For i = 1 To ffrmConnect.oFam.varCodeType * 4
              Extracted(idx) = INJECTOR(cyl).F(i)
              idx += 1
              Prog_Update(idx / total, 100)
            Next
            For i = 1 To 4
              Extracted(idx) = INJECTOR(cyl).PWD(i)
              idx += 1
              Prog_Update(idx / total, 100)
            Next
            Extracted(idx) = INJECTOR(cyl).Cyc_count
            idx += 1
          Next
        ' Code type 1 and any other unlisted type end the extraction here with a False result.
        Case Else
          TimedMsgBox.MsgBoxEx("Unhandled code type encountered while attempting injector data transfer", 4, MsgBoxStyle.Critical, "CAN Diagnostics")
          Exit Function
      End Select

      ' Errors while releasing the injector objects are ignored, and then normal error handling
      ' resumes.
      On Error Resume Next
      For i = 1 To CInt(Val(ffrmConnect.oFam.varNumCyl))
        INJECTOR(i) = Nothing
      Next
      On Error GoTo ErrHandler

      ' read the engine parameters
      Extracted(idx) = ffrmConnect.oPARAMS.CPS_Offset
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.Ign_Offset
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.Oil_type
      idx += 1
      Prog_Update(idx / total, 100)
      ' Always written, whatever the family, because EMBED_DATA always skips this slot.
      Extracted(idx) = ffrmConnect.oPARAMS.Idle_Offset
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.No_Oil_Runtime
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.Oil_Since_Low
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.Temp_Port_Max
      idx += 1
      Prog_Update(idx / total, 100)
      ' A slot is used only for 4 or more cylinders, so the positions of all later fields depend
      ' on the cylinder count.
      If ffrmConnect.oFam.varNumCyl >= 4 Then
        Extracted(idx) = ffrmConnect.oPARAMS.Temp_Stbd_Max
        idx += 1
        Prog_Update(idx / total, 100)
      End If
      Extracted(idx) = ffrmConnect.oPARAMS.RPM_Max
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.CAN_Instance
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.Water_Xducer
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.CYCLE_ITEMS(1)
      idx += 1
      Prog_Update(idx / total, 100)
      ' Written for every EMM type, but EMBED_DATA reads these ten fields back only for SSR Golden
      ' Eagle and SSR Bat.
      Extracted(idx) = ffrmConnect.oPARAMS.CYCLE_ITEMS(0)
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.CYCLE_ITEMS(2)
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.CYCLE_ITEMS(3)
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.CYCLE_ITEMS(4)
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.TRIM_CALS(0)
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.TRIM_CALS(1)
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.TRIM_CALS(2)
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.SHIFT_LIMITS(0)
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.SHIFT_LIMITS(1)
      idx += 1
      Prog_Update(idx / total, 100)
      Extracted(idx) = ffrmConnect.oPARAMS.GC_Direction
      idx += 1
      Prog_Update(idx / total, 100)

      ' Sets the transfer address and uploads a 126-byte request. Either failure raises Err.Number
      ' 1000.
      If ffrmConnect.oIDENT.Map_Type >= 501 Then
        reply = ffrmConnect.oComm.CCP_SET_MTA(&H101800, 2, 0, 0)
        If reply <> 1 Then
          Err.Number = 1000
          GoTo ErrHandler
        End If
        uploaded = ffrmConnect.oComm.CCP_UPLOAD(126, 2)
        ' An unallocated array means the upload returned no data, which is treated as a read
        ' failure.
        If Not IsArrayAllocated(uploaded) Then
          Err.Number = 1000
          GoTo ErrHandler
        End If
        ' Each uploaded byte takes one slot directly after GC_Direction, and the number stored
        ' follows UBound of the returned array.
        For i = 0 To UBound(uploaded)
          Extracted(idx) = uploaded(i)
          idx += 1
        Next
        Prog_Update(idx / total, 100)
      End If

      ffrmMain.sbStatusBar.Items(0).Text = "Extract Complete"
      ffrmMain.ToolStripProgressBar1.Value = 100
      ' The result is already True here, so a failure in the optional file export below still
      ' reports success to the caller.
      EXTRACT_DATA = True

      ' write the EMM data to a text file
      If License.blnAuthLevel(4) And Not EDF Then
        ' Export requires license level 4 and runs only when the caller is not building an EDF.
        ' Errors are then checked inline through Err.Number instead of going to ErrHandler.
        Err.Number = 0
        On Error Resume Next
        i = FreeFile()
        ' The file is named after the module's Emm_SN inside an EMM_data folder. A missing folder,
        ' for example, shows error 76 with the text from DecodeError.
        fileName = App_Path() & "EMM_data\" & oIdent.Emm_SN & ".dat"
        FileOpen(i, fileName, OpenMode.Output)
        If Err.Number <> 0 Then
          errText = DecodeError(Err.Number)
          FileClose(i)
          MessageBox.Show("Error # - " & Err.Number & vbCrLf & errText, "EMM Data File Creation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
          Exit Function
        End If
        ' Writes slots 0 to 511 one value each, writing empty strings for Nothing slots so that
        ' every file has exactly 512 entries.
        For idx = 0 To 511
          If Extracted(idx) Is Nothing Then
            Write(i, "")
          Else
            Write(i, Extracted(idx))
          End If
        Next
        FileClose(i)
        TimedMsgBox.MsgBoxEx("EMM data file successfully created." & vbCrLf & fileName, 2, MsgBoxStyle.OkOnly, "EMM Data Transfer")
      End If

      ffrmMain.sbStatusBar.Items(0).Text = "File Created"
      ffrmMain.ToolStripProgressBar1.Value = 100
      Exit Function
    End If

' Shared exit for errors and for the g_blnRxBufferMT case. Codes 1000 to 1002 get specific
' messages, and 0 shows none.
ErrHandler:
    Select Case Err.Number
      Case 0
      Case 1000
        TimedMsgBox.MsgBoxEx("RAM read/write failure" & vbCrLf & Err.Description, 4, MsgBoxStyle.Critical, "Data transfer")
      Case 1001
        TimedMsgBox.MsgBoxEx("EEPROM write verify failure" & vbCrLf & Err.Description, 4, MsgBoxStyle.Critical, "Data transfer")
      Case 1002
        TimedMsgBox.MsgBoxEx("EMM not ready for action code" & vbCrLf & Err.Description, 4, MsgBoxStyle.Critical, "Data transfer")
      Case Else
        MessageBox.Show("Unhandled error" & vbCrLf & "Error # " & Err.Number & vbCrLf & Err.Description, "Data transfer", MessageBoxButtons.OK, MessageBoxIcon.Hand)
    End Select
    ' Every path that reaches the handler turns the burn buttons back on.
    My.Forms.frmLdSoft.EnableCmdBurnButtons(True)
  End Function

#End Region

End Module
