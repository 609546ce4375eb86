' Holds one injector's calibration values for a single cylinder and moves them between this object
' and a device through ffrmConnect.oComm upload and download calls. From_EMM clears the object,
' reads the serial number, lets the Inj_type getter classify it, and decodes big-endian byte
' blocks into the fields for that type. Save_RAM encodes the same fields back into the same block
' layouts, Save_EEPROM triggers action codes to commit them and can reboot and re-read to verify,
' and To_EMM runs those two in that order. DoubleCheck compares the values with the text boxes of
' frmVCLU. The type string in mvarInj_type is shared state that picks the layout in every path,
' and problems are reported through the errorMsg event and False returns rather than exceptions.
Option Strict Off
Option Explicit On

Imports System.Math

''' <summary>
''' One instance holds at most one cylinder's values at a time; From_EMM starts by wiping
''' everything, so values set before it runs are lost.
''' </summary>
Public Class CInjector
    ''' <summary>
    ''' Fourteen-digit text built from six device bytes as two seven-digit halves; Inj_type
    ''' classifies by its digits 12 and 13, and Save_RAM splits it back at the middle.
    ''' </summary>
    Private mvarSerial
    Private mvarCA
    Private mvarCB
    Private mvarCC
    Private mvarCD
    ''' <summary>
    ''' Save_RAM raises this at 0 and 100, and Save_EEPROM at 0, 33, 67 and 100, each time with the
    ''' cylinder number.
    ''' </summary>
    Public Event ProgressPercent(ByVal CurrPercent As Integer, ByVal CylNum As Integer)
    ''' <summary>
    ''' Communication failures and most warnings reach the caller only through this event, so a
    ''' caller that does not handle it sees just a False return or cleared values.
    ''' </summary>
    Public Event errorMsg(ByVal message As String)
    Private mvarDLY
    ''' <summary>
    ''' Signed offset kept as text after a read; the write paths clamp it to ±125 for the
    ''' single-byte layouts or ±127 for the two-byte LUVC layout, and they store the clamped text
    ''' back here.
    ''' </summary>
    Private mvarOFF
    ''' <summary>
    ''' The upper bound is 12, so there are 13 slots; PW and F reach slots 0 to 11 through Index-1,
    ''' and the last slot is not used by the reads or writes.
    ''' </summary>
    Private mvarPW(12)  'local copy
    ''' <summary>
    ''' Zero-based: a and b are indexed 0 to 2 directly, unlike the other arrays, which take
    ''' one-based indices.
    ''' </summary>
    Private mvarA(2)  'local copy
    Private mvarB(2)  'local copy
    ''' <summary>
    ''' DLY2 and PWD use indices 1 to 4, mapped to slots 0 to 3.
    ''' </summary>
    Private mvarDLY2(4)  'local copy
    Private mvarF(12)  'local copy
    Private mvarPWD(4)  'local copy
    ''' <summary>
    ''' Type string that selects the byte layout in DoubleCheck and Save_RAM; every read of the
    ''' Inj_type getter overwrites it.
    ''' </summary>
    Private mvarInj_type 'local copy
    Private mvarCyc_count
    Private mvarCyl_num
    ''' <summary>
    ''' Raw 13-byte VC block filled one byte at a time through HexCoeff and decoded by
    ''' VCcoeff_FromHex; Cleardata does not reset it.
    ''' </summary>
    Private mvarHexCoeff(12) As Byte

    ''' <summary>
    ''' Default member, so obj(i) reads a(i). The setter raises error 9 for indices outside 0 to 2;
    ''' the getter has no check and lets the array index fail on its own.
    ''' </summary>
    Default Public Property a(ByVal Index As Integer) As Object
        Get
            a = mvarA(Index)
        End Get
        Set(ByVal vData As Object)
            If Index < LBound(mvarA) Or Index > UBound(mvarA) Then
                Err.Raise(9)
            End If
            mvarA(Index) = vData
        End Set
    End Property
    ''' <summary>
    ''' Same bounds rule as a, over its own three zero-based slots.
    ''' </summary>
    Public Property b(ByVal Index As Integer) As Object
        Get
            b = mvarB(Index)
        End Get
        Set(ByVal vData As Object)
            If Index < LBound(mvarB) Or Index > UBound(mvarB) Then
                Err.Raise(9)
            End If
            mvarB(Index) = vData
        End Set
    End Property

    ''' <summary>
    ''' CA, cb, CC and CD hold signed 16-bit VC coefficients decoded by Sign; Save_RAM writes
    ''' negative values as value plus 65536.
    ''' </summary>
    Public Property CA() As Object
        Get
            CA = mvarCA
        End Get
        Set(ByVal vData As Object)
            mvarCA = vData
        End Set
    End Property

    Public Property cb() As Object
        Get
            cb = mvarCB
        End Get
        Set(ByVal vData As Object)
            mvarCB = vData
        End Set
    End Property

    Public Property CC() As Object
        Get
            CC = mvarCC
        End Get
        Set(ByVal vData As Object)
            mvarCC = vData
        End Set
    End Property

    Public Property CD() As Object
        Get
            CD = mvarCD
        End Get
        Set(ByVal vData As Object)
            mvarCD = vData
        End Set
    End Property
    ''' <summary>
    ''' Resets every decoded value to Nothing so that a failed or partial read never leaves another
    ''' cylinder's values behind. The HexCoeff bytes and mvarTrim are left as they are. The array
    ''' loops go through the property setters, so the loop ranges must stay inside the setters'
    ''' bounds or error 9 is raised.
    ''' </summary>
    Private Sub Cleardata()
        mvarSerial = Nothing
        Dim i As Integer
        For i = 1 To 12
            PW(i) = Nothing
            F(i) = Nothing
        Next
        For i = 0 To 2
            a(i) = Nothing
            b(i) = Nothing
        Next i
        For i = 1 To 4
            DLY2(i) = Nothing
            PWD(i) = Nothing
        Next
        mvarDLY = Nothing
        mvarOFF = Nothing
        mvarCyc_count = Nothing
        mvarInj_type = Nothing
        mvarCA = Nothing
        mvarCB = Nothing
        mvarCC = Nothing
        mvarCD = Nothing
        mvarCyl_num = Nothing
    End Sub
    Public Property Cyc_count() As Object
        Get
            Cyc_count = mvarCyc_count
        End Get
        Set(ByVal vData As Object)
            mvarCyc_count = vData
        End Set
    End Property
    Public Property Cyl_num() As Object
        Get
            Cyl_num = mvarCyl_num
        End Get
        Set(ByVal vData As Object)
            ' Val lets text and numbers compare numerically. Anything below 1 or above the
            ' family's cylinder count stores Nothing, which From_EMM treats as a signal to stop;
            ' for example, with 6 cylinders, 7 is rejected.
            If Val(vData) < 1 Or Val(vData) > Val(ffrmConnect.oFam.varNumCyl) Then
                mvarCyl_num = Nothing
            Else
                mvarCyl_num = vData
            End If
        End Set
    End Property

    Public Property DLY() As Object
        Get
            DLY = mvarDLY
        End Get
        Set(ByVal vData As Object)
            mvarDLY = vData
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts indices 1 through 5 because the array's upper bound is 4; the reads and
    ''' writes here use only 1 to 4.
    ''' </summary>
    Public Property DLY2(ByVal Index As Integer) As Object
        Get
            DLY2 = mvarDLY2(Index - 1)
        End Get
        Set(ByVal vData As Object)
            If Index - 1 < LBound(mvarDLY2) Or Index - 1 > UBound(mvarDLY2) Then
                Err.Raise(9)
            End If
            mvarDLY2(Index - 1) = vData
        End Set
    End Property

    ''' <summary>
    ''' Compares each stored value with its text box on frmVCLU. Mismatches are painted yellow and
    ''' matches are set back to the window colour, and the checks continue after a mismatch so that
    ''' every wrong field is marked. The type comes from mvarInj_type as left by the last Inj_type
    ''' read, not from a fresh query. For the two look-up types frmVCLU must be open and every box
    ''' must hold text CDbl can parse. Counts adds the cycle-count box, and Warn_Message controls
    ''' whether a failure raises errorMsg.
    ''' </summary>
    Public Function DoubleCheck(Optional ByVal Counts As Boolean = False, Optional ByVal Warn_Message As Boolean = True) As Boolean
        Dim result As Boolean = True
        Dim i As Integer
        Select Case mvarInj_type

            ' Twelve-point variant: F holds the raw device word here, so it is divided by 250
            ' before the comparison; a stored 5000 must show as 20.
            Case "mult_LUVC"
                With CType(Application.OpenForms("frmVCLU"), frmVCLU)
                    For i = 1 To 12
                        If CDbl(.txtCubic(i - 1).Text) <> Val(F(i) / 250) Then
                            .txtCubic(i - 1).BackColor = Color.Yellow
                            result = False
                        Else
                            .txtCubic(i - 1).BackColor = SystemColors.Window
                        End If
                        If CDbl(.txtCoeff1(i - 1).Text) <> Val(PW(i)) Then
                            .txtCoeff1(i - 1).BackColor = Color.Yellow
                            result = False
                        Else
                            .txtCoeff1(i - 1).BackColor = SystemColors.Window
                        End If
                    Next i
                    For i = 1 To 4
                        If CDbl(.txtPW(i - 1).Text) <> Val(PWD(i)) Then
                            .txtPW(i - 1).BackColor = Color.Yellow
                            result = False
                        Else
                            .txtPW(i - 1).BackColor = SystemColors.Window
                        End If
                        If CDbl(.txtD2(i - 1).Text) <> Val(DLY2(i)) Then
                            .txtD2(i - 1).BackColor = Color.Yellow
                            result = False
                        Else
                            .txtD2(i - 1).BackColor = SystemColors.Window
                        End If
                    Next
                    For i = 0 To 2
                        If CDbl(.txtA(i).Text) <> Val(a(i)) Then
                            .txtA(i).BackColor = Color.Yellow
                            result = False
                        Else
                            .txtA(i).BackColor = SystemColors.Window
                        End If
                        If CDbl(.txtB(i).Text) <> Val(b(i)) Then
                            .txtB(i).BackColor = Color.Yellow
                            result = False
                        Else
                            .txtB(i).BackColor = SystemColors.Window
                        End If
                    Next i
                    If CDbl(.txtCoeffDelay.Text) <> Val(DLY) Then
                        .txtCoeffDelay.BackColor = Color.Yellow
                        result = False
                    Else
                        .txtCoeffDelay.BackColor = SystemColors.Window
                    End If
                    If CDbl(.txtCoeffHP.Text) <> Val(OFF) Then
                        .txtCoeffHP.BackColor = Color.Yellow
                        result = False
                    Else
                        .txtCoeffHP.BackColor = SystemColors.Window
                    End If
                    ' The serial is compared as text, so leading zeros must match too.
                    If .txtSN.Text <> Serial Then
                        .txtSN.BackColor = Color.Yellow
                        result = False
                    Else
                        .txtSN.BackColor = SystemColors.Window
                    End If
                    If Counts Then
                        If CDbl(.txtCoeffCyCount.Text) <> Val(Cyc_count) Then
                            .txtCoeffCyCount.BackColor = Color.Yellow
                            result = False
                        Else
                            .txtCoeffCyCount.BackColor = SystemColors.Window
                        End If
                    End If
                End With
            ' Eight-point variant: From_EMM has already divided F by 250, so it is compared
            ' directly, and boxes 9 to 12 are not checked.
            Case "LUVC"
                With CType(Application.OpenForms("frmVCLU"), frmVCLU)
                    For i = 1 To 8
                        If CDbl(.txtCubic(i - 1).Text) <> Val(F(i)) Then
                            .txtCubic(i - 1).BackColor = Color.Yellow
                            result = False
                        Else
                            .txtCubic(i - 1).BackColor = SystemColors.Window
                        End If
                        If CDbl(.txtCoeff1(i - 1).Text) <> Val(PW(i)) Then
                            .txtCoeff1(i - 1).BackColor = Color.Yellow
                            result = False
                        Else
                            .txtCoeff1(i - 1).BackColor = SystemColors.Window
                        End If
                    Next i
                    For i = 1 To 4
                        If CDbl(.txtPW(i - 1).Text) <> Val(PWD(i)) Then
                            .txtPW(i - 1).BackColor = Color.Yellow
                            result = False
                        Else
                            .txtPW(i - 1).BackColor = SystemColors.Window
                        End If
                        If CDbl(.txtD2(i - 1).Text) <> Val(DLY2(i)) Then
                            .txtD2(i - 1).BackColor = Color.Yellow
                            result = False
                        Else
                            .txtD2(i - 1).BackColor = SystemColors.Window
                        End If
                    Next
                    For i = 0 To 2
                        If CDbl(.txtA(i).Text) <> Val(a(i)) Then
                            .txtA(i).BackColor = Color.Yellow
                            result = False
                        Else
                            .txtA(i).BackColor = SystemColors.Window
                        End If
                        If CDbl(.txtB(i).Text) <> Val(b(i)) Then
                            .txtB(i).BackColor = Color.Yellow
                            result = False
                        Else
                            .txtB(i).BackColor = SystemColors.Window
                        End If
                    Next i
                    If CDbl(.txtCoeffDelay.Text) <> Val(DLY) Then
                        .txtCoeffDelay.BackColor = Color.Yellow
                        result = False
                    Else
                        .txtCoeffDelay.BackColor = SystemColors.Window
                    End If
                    If CDbl(.txtCoeffHP.Text) <> Val(OFF) Then
                        .txtCoeffHP.BackColor = Color.Yellow
                        result = False
                    Else
                        .txtCoeffHP.BackColor = SystemColors.Window
                    End If
                    If .txtSN.Text <> Serial Then
                        .txtSN.BackColor = Color.Yellow
                        result = False
                    Else
                        .txtSN.BackColor = SystemColors.Window
                    End If
                    If Counts Then
                        If CDbl(.txtCoeffCyCount.Text) <> Val(Cyc_count) Then
                            .txtCoeffCyCount.BackColor = Color.Yellow
                            result = False
                        Else
                            .txtCoeffCyCount.BackColor = SystemColors.Window
                        End If
                    End If
                End With
            ' These types have no form fields to compare, so the result stays True, while NONE,
            ' DEFAULT and UNKNOWN always fail. Any value that matches no case, Nothing included,
            ' also leaves the result True.
            Case "VC"
            Case "OEM"
            Case "DI"
            Case "IGNORE"
            Case "NONE" : result = False
            Case "DEFAULT"
                result = False
            Case "UNKNOWN"
                result = False
        End Select
        ' The message goes out only when the caller asks for warnings, whatever the cause of the
        ' mismatch.
        If Warn_Message = True Then
            If result = False Then
                RaiseEvent errorMsg("Coefficients do not match! Error storing in EEPROM")
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' One-based index mapped to slot Index-1; the setter accepts 1 through 13 because the array's
    ''' upper bound is 12.
    ''' </summary>
    Public Property F(ByVal Index As Integer) As Object
        Get
            F = mvarF(Index - 1)
        End Get
        Set(ByVal vData As Object)
            If Index - 1 < LBound(mvarF) Or Index - 1 > UBound(mvarF) Then
                Err.Raise(9)
            End If
            mvarF(Index - 1) = vData
        End Set
    End Property
    ''' <summary>
    ''' Loads one cylinder's values from the device. It clears the object, validates the cylinder,
    ''' reads the serial, then lets the Inj_type getter choose which blocks to read and how to
    ''' decode them. A failed block read clears the object again and returns without an event, so
    ''' callers find that failure from Nothing values. Silent suppresses the input box and the
    ''' default-coefficient notices for unattended runs.
    ''' </summary>
    Public Sub From_EMM(ByVal Cyl_instance As Integer, Optional ByVal Silent As Boolean = False)
        Dim i As Integer
        Dim temp() As Byte, temp2 As String = "", temp3 As String = ""

        ' Clearing first means nothing survives from an earlier cylinder, even on an early exit.
        Cleardata()

        Cyl_num = Cyl_instance

        ' Cyl_num becomes Nothing when the cylinder is out of range, so the method stops here
        ' before any device traffic.
        If Cyl_num = Nothing Then
            Exit Sub
        End If

        ' The block at 160 plus the cylinder begins with six serial bytes, and only those six are
        ' read here.
        temp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(160 + Cyl_num, 6, 0, 0, 2, 0, False)
        If IsArrayAllocated(temp) = False Then
            Serial = Nothing
            RaiseEvent errorMsg("Comm error" & vbCrLf & "Unable to read Injector " & Cyl_num & " Serial Number")
        Else
            ' Bytes 0-2 and 3-5 each form a big-endian 24-bit number formatted to at least seven
            ' digits; for example, bytes 0, 1, 2 give 258, written "0000258". The serial must be
            ' set before Inj_type is read on the next line, because the getter classifies by it.
            Serial = Format(temp(0) * 65536 + temp(1) * 256 + temp(2), "0000000") & Format(temp(3) * 65536 + temp(4) * 256 + temp(5), "0000000")
            ' Reading Inj_type here does another device upload and resets mvarInj_type before
            ' choosing the case.
            Select Case Inj_type
                Case "mult_LUVC" 'read 12 pt lookup table voice coil type injector
' This label is reached either through the matching case or by a GoTo from the UNKNOWN branch.
mult_LUVC:
                    'read the 12 point coefficients
                    temp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(160 + Cyl_instance, 30, 0, 0, 2, 0, False)
                    If IsArrayAllocated(temp) = False Then
                        Cleardata()
                        Exit Sub
                    End If
                    ' The 30-byte block repeats the serial in bytes 0-5, and twelve unscaled
                    ' big-endian words from byte 6 go into F. i runs 1, 3, …, 23, so i=1 reads
                    ' bytes 6 and 7 into F(1) and i=23 reads bytes 28 and 29 into F(12).
                    For i = 1 To 24 Step 2
                        F((i + 1) \ 2) = temp(i + 5) * 256 + temp(i + 6)
                    Next i
                    temp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(170 + Cyl_instance, 24, 0, 0, 2, 0, False)
                    If IsArrayAllocated(temp) = False Then
                        Cleardata()
                        Exit Sub
                    End If
                    For i = 1 To 24 Step 2
                        ' Twelve words from byte 0: i=1 reads bytes 0 and 1 into PW(1), and i=23
                        ' reads bytes 22 and 23 into PW(12).
                        PW((i + 1) \ 2) = temp(i - 1) * 256 + temp(i)
                    Next i
                    'read the cubic coefficients
                    temp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(250 + Cyl_instance, 32, 0, 0, 2, 0, False)
                    If IsArrayAllocated(temp) = False Then
                        Cleardata()
                        Exit Sub
                    End If
                    ' The 32-byte block at 250 plus the cylinder is laid out as PWD in bytes 0-7,
                    ' a in 8-13, b in 14-19, DLY2 in 20-27, DLY in 28-29 and the offset in 30-31;
                    ' Save_RAM writes in the same order.
                    For i = 1 To 4
                        PWD(i) = temp(i * 2 - 2) * 256 + temp(i * 2 - 1)
                    Next i
                    For i = 0 To 2
                        a(i) = temp(i * 2 + 8) * 256 + temp(i * 2 + 9)
                    Next i
                    For i = 0 To 2
                        ' i*2+14: i=0 reads bytes 14 and 15.
                        b(i) = (temp(i * 2 + 6 + 8) * 256 + temp(i * 2 + 7 + 8))
                    Next i
                    For i = 1 To 4
                        ' i*2+18: i=1 reads bytes 20 and 21, and i=4 reads 26 and 27.
                        DLY2(i) = (temp(i * 2 + 14 + 4) * 256 + temp(i * 2 + 15 + 4))
                    Next i
                    DLY = (temp(28) * 256 + temp(29))

                    ' Only byte 31 is used for this type, as a signed byte: 253 becomes -3.
                    ' Save_RAM writes 0 into byte 30 for this type.
                    If temp(31) > 127 Then
                        OFF = Format(temp(31) - 256, "")
                    Else
                        OFF = Format(temp(31), "")
                    End If
                    temp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(240 + Cyl_instance, 2, 0, 0, 2, 0, False)
                    If IsArrayAllocated(temp) = False Then
                        Cleardata()
                        Exit Sub
                    End If
                    ' The cycle count is a separate two-byte block at 240 plus the cylinder.
                    Cyc_count = (temp(0) * 256 + temp(1))

                Case "LUVC" 'read lookup table voice coil type injector
' Label used both by the case and by GoTo from the UNKNOWN branch.
LUVC:
                    ' cubic coeffs
                    temp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(170 + Cyl_instance, 32, 0, 0, 2, 0, False)
                    If IsArrayAllocated(temp) = False Then
                        Cleardata()
                        Exit Sub
                    End If
                    ' Bytes 0-15 hold eight words divided by 250 with integer division, which
                    ' drops any remainder. A word of 5100 reads as 20, and Save_RAM later writes
                    ' 20 * 250 = 5000, so only multiples of 250 come back unchanged.
                    For i = 1 To 16 Step 2
                        F((i + 1) \ 2) = ((temp(i - 1) * 256 + temp(i)) \ 250)
                    Next i
                    ' Bytes 16-31 of the same block hold the eight PW words; i=1 reads bytes 16
                    ' and 17.
                    For i = 1 To 16 Step 2
                        PW((i + 1) \ 2) = (temp(i + 16 - 1) * 256 + temp(i + 16))
                    Next i
                    ' Same 32-byte layout as the twelve-point type except for the offset.
                    temp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(250 + Cyl_instance, 32, 0, 0, 2, 0, False)
                    If IsArrayAllocated(temp) = False Then
                        Cleardata()
                        Exit Sub
                    End If
                    For i = 1 To 4
                        PWD(i) = temp(i * 2 - 2) * 256 + temp(i * 2 - 1)
                    Next i
                    For i = 0 To 2
                        a(i) = temp(i * 2 + 8) * 256 + temp(i * 2 + 9)
                    Next i
                    For i = 0 To 2
                        b(i) = (temp(i * 2 + 6 + 8) * 256 + temp(i * 2 + 7 + 8))
                    Next i
                    For i = 1 To 4
                        DLY2(i) = (temp(i * 2 + 14 + 4) * 256 + temp(i * 2 + 15 + 4))
                    Next i
                    DLY = (temp(28) * 256 + temp(29))
                    ' For this type the offset is the full two-byte word at bytes 30-31, decoded
                    ' by SignInt.
                    OFF = SignInt(temp(30), temp(31))
                    temp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(240 + Cyl_instance, 2, 0, 0, 2, 0, False)
                    If IsArrayAllocated(temp) = False Then
                        Cleardata()
                        Exit Sub
                    End If
                    Cyc_count = (temp(0) * 256 + temp(1))

                Case "VC"
                    ' read voice coil coeffs
VC:
                    ' Thirteen-byte block at 170 plus the cylinder; the VC label above is also the
                    ' GoTo target from UNKNOWN, and VCcoeff_FromHex decodes the same layout.
                    temp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(170 + Cyl_instance, 13, 0, 0, 2, 0, False)
                    If IsArrayAllocated(temp) = False Then
                        Cleardata()
                        Exit Sub
                    End If
                    ' Four signed 16-bit coefficients in bytes 0-7; bytes 255 and 254 give -2.
                    CA = Sign(temp(0), temp(1))
                    cb = Sign(temp(2), temp(3))
                    CC = Sign(temp(4), temp(5))
                    CD = Sign(temp(6), temp(7))

                    ' Byte 8 is the offset as a signed byte: 200 becomes -56.
                    If temp(8) > 127 Then
                        OFF = Format(temp(8) - 256, "")
                    Else
                        OFF = Format(temp(8), "")
                    End If
                    DLY = Sign(temp(9), temp(10))
                    ' Bytes 9-10 are the signed delay and 11-12 the unsigned cycle count.
                    Cyc_count = Format(temp(11) * 256 + temp(12), "")
                    'check for zero coeffs
                    If CA + cb + CC = 0 Then
                        ' The check above tests the sum of CA, cb and CC, so any set that sums to
                        ' zero triggers it, not only all zeros. The warning is raised only below
                        ' authorization level 5.
                        If License.intLevelAuthorized < 5 Then
                            RaiseEvent errorMsg("Warning - One or more injector coefficients are out of range.")
                        End If
                    End If
                Case "DI"
                    ' Clearing here also discards the serial read above, so nothing is left for
                    ' these types.
                    Cleardata()
                    RaiseEvent errorMsg("DI Injector type not supported")
                Case "OEM"
                    Cleardata()
                    RaiseEvent errorMsg("OEM Injector type not supported")
                ' IGNORE keeps only the serial; NONE keeps it and reports.
                Case "IGNORE"
                Case "NONE"
                    RaiseEvent errorMsg("Unable to obtain cyl. # " & Cyl_instance & " coefficient information.")
                Case "UNKNOWN"
                    ' read test data to get fuel type
                    temp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(2, 5, 0, 0, 2, 0, False)
                    If IsArrayAllocated(temp) = False Then
                        Cleardata()
                        Exit Sub
                    End If
                    Select Case Val(Chr(temp(4)))
                        Case 1
                            temp2 = "VC"
                            temp3 = "VC"
                        Case 2
                            temp2 = "LUVC"
                            temp3 = "LUVC"
                        Case 3
                            temp2 = "mult_LUVC"
                            temp3 = "mult_LUVC"
                    End Select

                    ' get the info interactively if not silent run
                    If Not Silent Then
                        'ask the user
                        temp2 = UCase(InputBox("Cylinder # " & CStr(mvarCyl_num) & " Injector type is unknown. " & "Please describe." & vbCrLf & _
                            "VC = Voice Coil" & vbCrLf & _
                            "LUVC = Look-up table Voice Coil" & vbCrLf & _
                            "mult_LUVC = 12 pt. Look-up table Voice Coil", _
                            "Injector Type", temp3))
                    End If
                    ' The typed answer is upper-cased before matching. In a silent run the
                    ' suggestion from the test data is used directly. An answer that matches no
                    ' case falls to Case Else, which leaves only the serial set.
                    Select Case temp2
                        Case "VC"
                            ' make sure user can do this
                            If License.intLevelAuthorized < 4 Then
                                ' Users below level 4 get a timed notice of the valid codes but
                                ' are not stopped.
                                TimedMsgBox.MsgBoxEx("Valid Voice Coil types are 73 - 81 & 83 - 85.", 2, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Injector Type")
                            End If
                            ' GoTo jumps into the VC case body; when that body ends, control
                            ' leaves the Select, so no other case runs.
                            GoTo VC
                        Case "LUVC"
                            ' make sure user can do this
                            If License.intLevelAuthorized < 4 Then
                                TimedMsgBox.MsgBoxEx("Valid Look-up Table Voice Coil types are 71,72 & 82.", 2, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Injector Type")
                            End If
                            GoTo LUVC
                        Case "mult_LUVC"
                            ' make sure user can do this
                            If License.intLevelAuthorized < 4 Then
                                TimedMsgBox.MsgBoxEx("Valid 12 point compensation Look-up Table Voice Coil types are 86.", 2, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Injector Type")
                            End If
                            GoTo mult_LUVC
                        Case Else  ' invalid data - use default coeffs
                            If Not Silent Then
                                TimedMsgBox.MsgBoxEx("One or more coefficients are beyond acceptable range" & vbCrLf & _
                                    "The EMM is currently using default coefficient values", 2, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Injector Type")
                            End If
                    End Select
                Case "DEFAULT"  ' am using default coefficients
                    ' DEFAULT keeps the serial and only notifies; no coefficients are read.
                    If Not Silent Then
                        TimedMsgBox.MsgBoxEx("One or more coefficients are beyond acceptable range" & vbCrLf & _
                            "The EMM is currently using default coefficient values", 2, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Injector Type")
                    End If
                Case Else
                    ' Reached only when the getter returns a value outside the listed cases.
                    RaiseEvent errorMsg("Class error determining injector type")
            End Select
        End If
    End Sub
    ''' <summary>
    ''' No bounds check; indices 0 to 12 are valid, and VCcoeff_FromHex reads all of them.
    ''' </summary>
    Public Property HexCoeff(ByVal Index As Integer) As Byte
        Get
            HexCoeff = mvarHexCoeff(Index)
        End Get
        Set(ByVal vData As Byte)
            mvarHexCoeff(Index) = vData
        End Set
    End Property
    ''' <summary>
    ''' The getter never returns a cached value. Each read clears mvarInj_type, uploads the test
    ''' data and classifies the current serial, so it costs a device round trip and its result
    ''' follows Serial. The setter stores a value that the next getter read discards; this matters
    ''' because DoubleCheck and Save_RAM read mvarInj_type directly.
    ''' </summary>
    Public Property Inj_type() As Object
        Get
            Dim temp() As Byte
            Dim TestVar
            mvarInj_type = Nothing
            temp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(2, 5, 0, 0, 2, 0, False)
            If IsArrayAllocated(temp) = False Then
                ' A failed read, and the IGNORE case below, return a type without storing it, so
                ' mvarInj_type stays Nothing.
                Inj_type = "UNKNOWN"
                Exit Property
            End If
            ' see if we are in IG or noninvasive test (test data is all 0's)
            If Val(Chr(temp(4))) = 0 Then
                ' A byte that is not a digit character also gives Val 0, so it also counts as
                ' IGNORE.
                Inj_type = "IGNORE"
                Exit Property
            End If
            ' Special serials come first: no serial, or the text produced when all six serial
            ' bytes are 255 (16777215 twice), means NONE, and all zeros means DEFAULT.
            Select Case mvarSerial
                Case Nothing : mvarInj_type = "NONE"
                Case "1677721516777215" : mvarInj_type = "NONE"
                Case "00000000000000" : mvarInj_type = "DEFAULT"
            End Select

            ' Digits 12 and 13, the fifth and sixth digits of the second half, are a type code.
            ' This runs whatever the match above, so a code in these ranges replaces NONE or
            ' DEFAULT. For example, "00000010000990" gives 99 and so VC.
            Select Case Val(Mid(mvarSerial, 12, 2))
                Case 1 To 49 : mvarInj_type = "DI"
                Case 51 To 63 : mvarInj_type = "OEM"
                Case 99 : mvarInj_type = "VC"
            End Select


            ' check for luvc
            If mvarInj_type = Nothing Then
                ' The lists are tried in the order LUVC, VC, then twelve-point; the first list
                ' that holds the code wins, and later lists are skipped once a type is set.
                For Each TestVar In LUVC_PDS_TYPE
                    If Val(Mid(mvarSerial, 12, 2)) = TestVar Then
                        mvarInj_type = "LUVC"
                        Exit For
                    End If
                Next TestVar
            End If


            'check for voice coils
            If mvarInj_type = Nothing Then
                For Each TestVar In VC_PDS_TYPE
                    If Val(Mid(mvarSerial, 12, 2)) = TestVar Then
                        mvarInj_type = "VC"
                        Exit For
                    End If
                Next TestVar
            End If

            'check for mult_luvc
            If mvarInj_type = Nothing Then
                For Each TestVar In MULT_PT_LUVC_PDS_TYPE
                    If Val(Mid(mvarSerial, 12, 2)) = TestVar Then
                        mvarInj_type = "mult_LUVC"
                        Exit For
                    End If
                Next TestVar

                ' Only a code found in no list ends as UNKNOWN.
                If mvarInj_type = Nothing Then
                    mvarInj_type = "UNKNOWN" 'indicate unknown type of injector has been selected
                End If
            End If
            Inj_type = mvarInj_type
        End Get
        Set(ByVal vData As Object)
            mvarInj_type = vData
        End Set
    End Property
    Public Property OFF() As Object
        Get
            OFF = mvarOFF
        End Get
        Set(ByVal vData As Object)
            mvarOFF = vData
        End Set
    End Property
    ''' <summary>
    ''' One-based index mapped to slot Index-1, with the same accepted range as F.
    ''' </summary>
    Public Property PW(ByVal Index As Integer) As Object
        Get
            PW = mvarPW(Index - 1)
        End Get
        Set(ByVal vData As Object)
            If Index - 1 < LBound(mvarPW) Or Index - 1 > UBound(mvarPW) Then
                Err.Raise(9)
            End If
            mvarPW(Index - 1) = vData
        End Set
    End Property
    ''' <summary>
    ''' One-based index mapped to slot Index-1; the setter accepts 1 through 5.
    ''' </summary>
    Public Property PWD(ByVal Index As Integer) As Object
        Get
            PWD = mvarPWD(Index - 1)
        End Get
        Set(ByVal vData As Object)
            If Index - 1 < LBound(mvarPWD) Or Index - 1 > UBound(mvarPWD) Then
                Err.Raise(9)
            End If
            mvarPWD(Index - 1) = vData
        End Set
    End Property
    ''' <summary>
    ''' Commits values already sent by Save_RAM by triggering three action codes, 30, 220 and 230,
    ''' each plus the cylinder, in that order with half a second between them. The first result
    ''' other than 1 aborts with False. Progress is i/3*100 rounded, giving 33, 67 and 100. With
    ''' Reboot it restarts the device, reconnects, re-reads this cylinder into this object and
    ''' compares it with frmVCLU.
    ''' </summary>
    Public Function Save_EEPROM(ByVal Cyl_instance As Integer, Optional ByVal Reboot As Boolean = False) As Boolean
        Dim obj As Object
        Dim Inj_Addr As New Collection
        Dim result As Byte, i As Integer

        Inj_Addr.Add(30)
        Inj_Addr.Add(220)
        Inj_Addr.Add(230)

        ' Stored directly, so the range check in the Cyl_num setter is bypassed.
        mvarCyl_num = Cyl_instance

        RaiseEvent ProgressPercent(0, Cyl_num)
        i = 1
        For Each obj In Inj_Addr
            result = InitActionCode(obj + Cyl_instance, False, True, False)
            If result = 1 Then
                RaiseEvent ProgressPercent(CInt(i / Inj_Addr.Count * 100), Cyl_num)
                i = i + 1
                Delay(0.5)
            Else
                RaiseEvent errorMsg("Communication failure during EEPROM Write process.")
                Save_EEPROM = False
                Exit Function
            End If

        Next
        ' Set before the reboot path so that a plain save returns True; each reboot failure below
        ' overwrites it.
        Save_EEPROM = True  'initialize return

        ' check to see if we need to reboot
        If Reboot = True Then
            RaiseEvent errorMsg("Coefficients loaded. Rebooting EMM to verify")
            Delay(1)
            ' Action code 199 is the reboot request announced above, and the fixed waits give the
            ' device time before the reconnect.
            result = InitActionCode(199, False, False, False)
            If result <> 1 Then
                RaiseEvent errorMsg("Unable to reboot EMM")
                Save_EEPROM = False
                Exit Function
            End If
            ' need to reconnect and reseed-key with new timing
            Delay(3)
            ' And evaluates both operands, so Unlock_Device runs even when the connect call fails.
            If Not (ffrmConnect.oComm.CCP_CONNECT(2, 255, 255) = 1 And Unlock_Device(1)) Then
                RaiseEvent errorMsg("Unable to re-establish communications")
                Save_EEPROM = False
                Exit Function
            End If
            ' verify data matched
            Cyl_num = Cyl_instance
            ' From_EMM clears and reloads every value from the device, so DoubleCheck then
            ' compares the device's stored values, cycle count included, with what the form shows.
            From_EMM(Cyl_instance)
            If DoubleCheck(Counts:=True) = False Then
                Save_EEPROM = False
                Exit Function
            End If
        End If

        ' Reached on every successful path; after a reboot, CD is the value re-read from the
        ' device.
        origDcoeff(Cyl_instance) = CD

    End Function
    ''' <summary>
    ''' Encodes the current values into the device's block layouts and downloads them one block at a
    ''' time through the shared g_SendData buffer. Each block must return 1, or the function raises
    ''' errorMsg and returns False with the earlier blocks already written. Every word is split
    ''' big-endian as value \ 256 and value Mod 256, so 5000 becomes 19 and 136.
    ''' </summary>
    Public Function Save_RAM(ByVal Cyl_instance As Integer) As Boolean
        Dim i As Integer, obj As Object, result As Byte
        Dim F_new As New Collection, PW_new As New Collection, PWD_new As New Collection, a_b_Dly2_new As New Collection
        Dim CA_CB_CC_CD_new As New Collection
        ' make sure all coeffs are added to new collections
        F_new.Add(F(1))
        F_new.Add(F(2))
        F_new.Add(F(3))
        F_new.Add(F(4))
        F_new.Add(F(5))
        F_new.Add(F(6))
        F_new.Add(F(7))
        F_new.Add(F(8))
        ' Each Inj_type read here re-queries the device and overwrites mvarInj_type, which the
        ' Select below then uses, so a type set through the setter is replaced.
        If Inj_type = "mult_LUVC" Then
            F_new.Add(F(9))
            F_new.Add(F(10))
            F_new.Add(F(11))
            F_new.Add(F(12))
        End If
        PW_new.Add(PW(1))
        PW_new.Add(PW(2))
        PW_new.Add(PW(3))
        PW_new.Add(PW(4))
        PW_new.Add(PW(5))
        PW_new.Add(PW(6))
        PW_new.Add(PW(7))
        PW_new.Add(PW(8))
        If Inj_type = "mult_LUVC" Then
            PW_new.Add(PW(9))
            PW_new.Add(PW(10))
            PW_new.Add(PW(11))
            PW_new.Add(PW(12))
        End If

        PWD_new.Add(PWD(1))
        PWD_new.Add(PWD(2))
        PWD_new.Add(PWD(3))
        PWD_new.Add(PWD(4))

        a_b_Dly2_new.Add(a(0))
        a_b_Dly2_new.Add(a(1))
        a_b_Dly2_new.Add(a(2))
        a_b_Dly2_new.Add(b(0))
        a_b_Dly2_new.Add(b(1))
        a_b_Dly2_new.Add(b(2))
        a_b_Dly2_new.Add(DLY2(1))
        a_b_Dly2_new.Add(DLY2(2))
        a_b_Dly2_new.Add(DLY2(3))
        a_b_Dly2_new.Add(DLY2(4))
        a_b_Dly2_new.Add(DLY)

        CA_CB_CC_CD_new.Add(CA)
        CA_CB_CC_CD_new.Add(cb)
        CA_CB_CC_CD_new.Add(CC)
        CA_CB_CC_CD_new.Add(CD)

        mvarCyl_num = Cyl_instance
        RaiseEvent ProgressPercent(0, Cyl_num)

        Select Case mvarInj_type
            Case Is = "mult_LUVC"
                ' The twelve-point type needs exactly fourteen characters, whereas the other types
                ' pad a short serial with leading spaces, which Val skips.
                If Len(mvarSerial) <> 14 Then
                    RaiseEvent errorMsg("Serial number is not valid! Operation aborted")
                    Save_RAM = False
                    Exit Function
                End If
                ' Each seven-digit half goes back into three big-endian bytes, the reverse of
                ' From_EMM: "0000258" gives 0, 1, 2.
                g_SendData(0) = Val(Left$(mvarSerial, 7)) \ 65536
                g_SendData(1) = (Val(Left$(mvarSerial, 7)) Mod 65536) \ 256
                g_SendData(2) = Val(Left$(mvarSerial, 7)) Mod 256
                g_SendData(3) = Val(Right$(mvarSerial, 7)) \ 65536
                g_SendData(4) = (Val(Right$(mvarSerial, 7)) Mod 65536) \ 256
                g_SendData(5) = Val(Right$(mvarSerial, 7)) Mod 256
                i = 6
                ' F words fill bytes 6 to 29 after the serial, matching the 30-byte read.
                For Each obj In F_new
                    g_SendData(i) = Val(obj) \ 256
                    g_SendData(i + 1) = Val(obj) Mod 256
                    i = i + 2
                Next
                result = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(160 + Cyl_instance, 30, g_SendData, 0, 0, 2, 0)
                If result <> 1 Then
                    RaiseEvent errorMsg("Failure writing to RAM")
                    Save_RAM = False
                    Exit Function
                End If
                ' The buffer is reused, so i restarts at 0 for each block.
                i = 0
                For Each obj In PW_new
                    g_SendData(i) = Val(obj) \ 256
                    g_SendData(i + 1) = Val(obj) Mod 256
                    i = i + 2
                Next
                result = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(170 + Cyl_instance, 24, g_SendData, 0, 0, 2, 0)
                If result <> 1 Then
                    RaiseEvent errorMsg("Failure writing to RAM")
                    Save_RAM = False
                    Exit Function
                End If
                i = 0
                ' PWD fills bytes 0-7, then a, b, DLY2 and DLY continue from byte 8 to 29.
                For Each obj In PWD_new
                    g_SendData(i) = Val(obj) \ 256
                    g_SendData(i + 1) = Val(obj) Mod 256
                    i = i + 2
                Next
                For Each obj In a_b_Dly2_new
                    g_SendData(i) = Val(obj) \ 256
                    g_SendData(i + 1) = Val(obj) Mod 256
                    i = i + 2
                Next
                ' This layout keeps the offset in byte 31 only, so byte 30 is written as 0. The
                ' offset is clamped to ±125 and negatives are sent as value plus 256, so -3
                ' becomes 253.
                g_SendData(30) = 0
                If Val(OFF) < 0 Then
                    If Val(OFF) < -125 Then
                        OFF = "-125"
                    End If
                    g_SendData(31) = Val(OFF) + 256
                Else
                    If Val(OFF) > 125 Then
                        OFF = "125"
                    End If
                    g_SendData(31) = Val(OFF)
                End If

                result = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(250 + Cyl_instance, 32, g_SendData, 0, 0, 2, 0)
                If result <> 1 Then
                    RaiseEvent errorMsg("Failure writing to RAM")
                    Save_RAM = False
                    Exit Function
                End If

                ' Cycle count goes as its own two-byte block, matching the read.
                g_SendData(0) = Val(Cyc_count) \ 256
                g_SendData(1) = Val(Cyc_count) Mod 256
                result = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(240 + Cyl_instance, 2, g_SendData, 0, 0, 2, 0)
                If result <> 1 Then
                    RaiseEvent errorMsg("Failure writing to RAM")
                    Save_RAM = False
                    Exit Function
                End If
                RaiseEvent ProgressPercent(100, Cyl_num)

            Case Is = "LUVC"
                ' check serial number length
                If Len(mvarSerial) < 14 Then
                    ' pad out the array with spaces
                    Do Until Len(mvarSerial) = 14
                        mvarSerial = " " + mvarSerial
                    Loop
                End If
                ' Same serial split as the twelve-point case, sent as its own six-byte block.
                g_SendData(0) = Val(Left$(mvarSerial, 7)) \ 65536
                g_SendData(1) = (Val(Left$(mvarSerial, 7)) Mod 65536) \ 256
                g_SendData(2) = Val(Left$(mvarSerial, 7)) Mod 256
                g_SendData(3) = Val(Right$(mvarSerial, 7)) \ 65536
                g_SendData(4) = (Val(Right$(mvarSerial, 7)) Mod 65536) \ 256
                g_SendData(5) = Val(Right$(mvarSerial, 7)) Mod 256
                result = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(160 + Cyl_instance, 6, g_SendData, 0, 0, 2, 0)
                If result <> 1 Then
                    RaiseEvent errorMsg("Failure writing to RAM")
                    Save_RAM = False
                    Exit Function
                End If
                i = 0
                ' Multiplied back by 250 to undo the division in From_EMM; F fills bytes 0-15 and
                ' PW fills 16-31.
                For Each obj In F_new 'cubic eqn
                    g_SendData(i) = Val(obj * 250) \ 256
                    g_SendData(i + 1) = Val(obj * 250) Mod 256
                    i = i + 2
                Next obj
                For Each obj In PW_new 'cubic eqn
                    g_SendData(i) = Val(obj) \ 256
                    g_SendData(i + 1) = Val(obj) Mod 256
                    i = i + 2
                Next obj
                result = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(170 + Cyl_instance, 32, g_SendData, 0, 0, 2, 0)
                If result <> 1 Then
                    RaiseEvent errorMsg("Failure writing to RAM")
                    Save_RAM = False
                    Exit Function
                End If
                i = 0
                For Each obj In PWD_new ' linear eqn
                    g_SendData(i) = Val(obj) \ 256
                    g_SendData(i + 1) = Val(obj) Mod 256
                    i = i + 2
                Next obj
                For Each obj In a_b_Dly2_new 'linear eqn
                    g_SendData(i) = Val(obj) \ 256
                    g_SendData(i + 1) = Val(obj) Mod 256
                    i = i + 2
                Next obj
                ' Two-byte two's complement clamped to ±127: -5 + 65536 = 65531 gives 255 and 251.
                If Val(OFF) < 0 Then
                    If Val(OFF) < -127 Then
                        OFF = "-127"
                    End If
                    g_SendData(30) = (Val(OFF) + 65536) \ 256
                    g_SendData(31) = (Val(OFF) + 65536) Mod 256
                Else
                    If Val(OFF) > 127 Then
                        OFF = "127"
                    End If
                    g_SendData(30) = Val(OFF) \ 256
                    g_SendData(31) = Val(OFF) Mod 256
                End If

                result = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(250 + Cyl_instance, 32, g_SendData, 0, 0, 2, 0)
                If result <> 1 Then
                    RaiseEvent errorMsg("Failure writing to RAM")
                    Save_RAM = False
                    Exit Function
                End If
                g_SendData(0) = Val(Cyc_count) \ 256
                g_SendData(1) = Val(Cyc_count) Mod 256
                result = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(240 + Cyl_instance, 2, g_SendData, 0, 0, 2, 0)
                If result <> 1 Then
                    RaiseEvent errorMsg("Failure writing to RAM")
                    Save_RAM = False
                    Exit Function
                End If
                RaiseEvent ProgressPercent(100, Cyl_num)

            Case Is = "VC"
                ' check serial number length
                If Len(mvarSerial) < 14 Then
                    ' pad out the array with spaces
                    Do Until Len(mvarSerial) = 14
                        mvarSerial = " " + mvarSerial
                    Loop
                End If

                g_SendData(0) = Val(Left$(mvarSerial, 7)) \ 65536
                g_SendData(1) = (Val(Left$(mvarSerial, 7)) Mod 65536) \ 256
                g_SendData(2) = Val(Left$(mvarSerial, 7)) Mod 256
                g_SendData(3) = Val(Right$(mvarSerial, 7)) \ 65536
                g_SendData(4) = (Val(Right$(mvarSerial, 7)) Mod 65536) \ 256
                g_SendData(5) = Val(Right$(mvarSerial, 7)) Mod 256
                result = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(160 + Cyl_instance, 6, g_SendData, 0, 0, 2, 0)
                If result <> 1 Then
                    RaiseEvent errorMsg("Failure writing to RAM")
                    Save_RAM = False
                    Exit Function
                End If
                i = 0
                ' Negative coefficients use the same 65536 offset, the inverse of Sign.
                For Each obj In CA_CB_CC_CD_new
                    If Val(obj) < 0 Then
                        g_SendData(i) = (Val(obj) + 65536) \ 256
                        g_SendData(i + 1) = (Val(obj) + 65536) Mod 256
                    Else
                        g_SendData(i) = Val(obj) \ 256
                        g_SendData(i + 1) = Val(obj) Mod 256
                    End If
                    i = i + 2
                Next
                ' Byte 8 holds the offset as one signed byte, clamped to ±125.
                If Val(OFF) < 0 Then
                    If Val(OFF) < -125 Then
                        OFF = "-125"
                    End If
                    g_SendData(8) = Val(OFF) + 256
                Else
                    If Val(OFF) > 125 Then
                        OFF = "125"
                    End If
                    g_SendData(8) = Val(OFF)
                End If
                ' Delay and cycle count close the 13-byte block, matching the VC read.
                g_SendData(9) = Val(DLY) \ 256
                g_SendData(10) = Val(DLY) Mod 256
                g_SendData(11) = Val(Cyc_count) \ 256
                g_SendData(12) = Val(Cyc_count) Mod 256
                result = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(170 + Cyl_instance, 13, g_SendData, 0, 0, 2, 0)
                If result <> 1 Then
                    RaiseEvent errorMsg("Failure writing to RAM")
                    Save_RAM = False
                    Exit Function
                End If
                RaiseEvent ProgressPercent(100, Cyl_num)

            ' NONE fails with no message; DEFAULT, UNKNOWN, IGNORE, DI, OEM and Nothing reach Case
            ' Else.
            Case Is = "NONE"
                Save_RAM = False
                Exit Function
            Case Else
                RaiseEvent errorMsg("Serial number is not valid! Operation aborted")
                Save_RAM = False
                Exit Function
        End Select
        Save_RAM = True
        Exit Function
    End Function
    Public Property Serial() As Object
        Get
            Serial = mvarSerial
        End Get
        Set(ByVal vData As Object)
            mvarSerial = vData
        End Set
    End Property
    ''' <summary>
    ''' Writes RAM first, then EEPROM, since the EEPROM step commits what the RAM writes put in
    ''' place. Verify becomes Save_EEPROM's Reboot, so verification re-reads and overwrites this
    ''' object's values.
    ''' </summary>
    Public Function To_EMM(ByVal Cyl_instance As Integer, Optional ByVal Verify As Boolean = False) As Boolean
        To_EMM = False
        If Not Save_RAM(Cyl_instance) Then Exit Function
        If Not Save_EEPROM(Cyl_instance, Verify) Then Exit Function
        To_EMM = True
    End Function
    ''' <summary>
    ''' The getter reads one byte at 260 plus Cyl_num. Values above 120 count as negative in two's
    ''' complement, and the result is divided by 10, so 250 gives -6 and then -0.6. A failed read
    ''' returns 0.
    ''' </summary>
    Public Property Trim() As Single
        Get
            Dim Temp_trim As Single = 0.0#
            Dim result() As Byte
            result = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(260 + Cyl_num, 1, 0, 0, 2, 0, False)
            If IsArrayAllocated(result) = False Then
                Exit Property
            End If

            Temp_trim = result(0)
            If Temp_trim > 120 Then
                Temp_trim = Temp_trim - 256
            End If

            Temp_trim = Temp_trim / 10.0#
            Trim = Temp_trim

        End Get
        Set(ByVal Value As Single)

            ' clip hi/lo coeff values
            If Value > 120.0# Then Value = 120.0#
            ' The setter writes the value without scaling by 10, so callers pass tenths: 15 reads
            ' back as 1.5, and -5 is sent as 251 and reads back as -0.5. The ±120 clip keeps every
            ' written byte within 0-120 or 136-255, which the getter's >120 test splits correctly.
            If Value < -120.0# Then Value = -120.0#
            If Value < 0 Then Value = 256 + Value ' check for negative numbers
            ' CByte rounds a fractional value to the nearest integer, with midpoints going to the
            ' even one.
            mvarTrim = CByte(Value)
            g_SendData(0) = mvarTrim
            Dim result As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(260 + Cyl_num, 1, g_SendData, 0, 0, 2, 0)

        End Set
    End Property
    Private mvarTrim As Byte ' stored as (TrimValue x 10 )mod 256
    ''' <summary>
    ''' Decodes HexCoeff with the same 13-byte layout From_EMM uses for VC, so raw bytes entered
    ''' here end up in the same properties Save_RAM sends.
    ''' </summary>
    Public Sub VCcoeff_FromHex()
        ' convert from numeric to mathematical sign & value
        CA = Sign(mvarHexCoeff(0), mvarHexCoeff(1))
        cb = Sign(mvarHexCoeff(2), mvarHexCoeff(3))
        CC = Sign(mvarHexCoeff(4), mvarHexCoeff(5))
        CD = Sign(mvarHexCoeff(6), mvarHexCoeff(7))

        If mvarHexCoeff(8) > 127 Then
            OFF = Format(mvarHexCoeff(8) - 256, "")
        Else
            OFF = Format(mvarHexCoeff(8), "")
        End If

        DLY = Sign(mvarHexCoeff(9), _
                   mvarHexCoeff(10))
        Cyc_count = Format(mvarHexCoeff(11) * 256 + mvarHexCoeff(12), "")
    End Sub
    ''' <summary>
    ''' Two's complement of a big-endian 16-bit word: msb 255 and lsb 254 give 65534 - 65536 = -2,
    ''' while msb 1 and lsb 0 give 256.
    ''' </summary>
    Private Function Sign(ByVal msb As Integer, ByVal lsb As Integer) As Long
        If msb > 127 Then
            Return msb * 256 + lsb - 65536
        Else
            Return msb * 256 + lsb
        End If
    End Function


End Class
