Imports System.IO
''' <summary>
''' Form for viewing and editing the per-cylinder coefficients of one CInjector, and for replacing
''' an injector. Replacement backs up the current device values to an encrypted file, then loads new
''' values from a barcode scan or from an encrypted replacement file. Most user actions take two
''' steps: the UI event arms a control by setting its Tag to 1, and Poll later runs the armed
''' action.
''' </summary>
Public Class frmVCLU
    ''' <summary>
    ''' Set by CheckDigit and by the serial-type check in the scan branch of cmdExecute_Click, so
    ''' its value depends on whichever of them ran last.
    ''' </summary>
    Private blnValid As Boolean ' result of checkdigit if used
    ''' <summary>
    ''' Created in New before Check1 is restored from settings. Check1_CheckedChanged tests it for
    ''' Nothing, so any change events raised before that point are ignored.
    ''' </summary>
    Private CHK As clsChkDigit ' checkdigit class
    ''' <summary>
    ''' Button that started the current cmdExecute_Click run. Its Tag is reset to 0 at the end so
    ''' the next click arms it again instead of running at once.
    ''' </summary>
    Private cntl As Control ' generic control
    ''' <summary>
    ''' One-based cylinder number, set from lstCylSelect.SelectedIndex + 1. With no selection,
    ''' SelectedIndex is -1, so this becomes 0.
    ''' </summary>
    Private intCylinder As Integer ' cylinder index selected
    ''' <summary>
    ''' Exists only inside OldInjector. It is built from the device there and set back to Nothing on
    ''' both the normal and the error exit.
    ''' </summary>
    Private OLDINJ As CInjector
    ''' <summary>
    ''' Decrypted text of a replacement file, built by NewInjector and then handed to ParameterData.
    ''' </summary>
    Private strFileData As String
    ''' <summary>
    ''' Declared WithEvents so its errorMsg and ProgressPercent events reach the handlers below.
    ''' Created in New and released in FormClosing.
    ''' </summary>
    Private WithEvents INJECTOR As CInjector
    ''' <summary>
    ''' True while Poll or cmdExecute_Click is working. FormClosing cancels one close request while
    ''' it is set.
    ''' </summary>
    Private blnActive As Boolean ' prevents closing DLLs when active
    ''' <summary>
    ''' Makes Poll call Setup once, on the first pass in which the form is neither closing nor
    ''' minimized.
    ''' </summary>
    Private FirstTime As Boolean

    ''' <summary>
    ''' Code type copied in Setup. "2" means 8 cubic rows and "3" means 12. Any other value leaves
    ''' the cubic rows untouched in From_TXTBOX.
    ''' </summary>
    Private varInjType As Object
    ''' <summary>
    ''' Kept so the replacement file can be deleted after a successful write when chk2 is unchecked.
    ''' </summary>
    Private strNewFileName As String ' name of file being read for replacement

    ''' <summary>
    ''' The text-box arrays are filled in New, so that loops can address the designer text boxes by
    ''' index. Index 0 is the first box of each group.
    ''' </summary>
    Public txtCubic() As TextBox
    Public txtCoeff1() As TextBox
    Public txtPW() As TextBox
    Public txtD2() As TextBox
    Public txtA() As TextBox
    Public txtB() As TextBox
    Private cmdExecute() As Button
    Private lblVCLU() As Label
    ''' <summary>
    ''' Replaced on every resize through ScaledFont. Each scaled control shares this one instance.
    ''' </summary>
    Private fntScaled As System.Drawing.Font
    '=================================

    Private Sub Form_QueryUnload(ByVal Cancel As Integer, _
    ByVal UnloadMode As Integer)
        ' Marks the form as closing, which makes Poll skip all work.
        Me.Tag = 1
        If blnActive Then ' if communicating
            blnActive = False
            Cancel = 1 ' cancel closing until finished
        End If
    End Sub

    ''' <summary>
    ''' Fills the cylinder list with 1 to the family's cylinder count, sets control enabling by code
    ''' type and licence level, and sizes the cubic rows for the injector type.
    ''' </summary>
    Public Sub Setup()
        Dim X As Object, Y As Integer
        lstCylSelect.Items.Clear()
        ' Val of the cylinder count; a count of 0 leaves the list empty.
        For Y = 1 To Val(ffrmConnect.oFam.varNumCyl)
            lstCylSelect.Items.Add(Y)
        Next Y
        ' The loops below set Enabled through a late-bound Object, and errors are skipped for any
        ' control that raises one.
        On Error Resume Next
        If ffrmConnect.oFam.varCodeType = "0" Then
            For Each X In Controls
                X.Enabled = False
            Next
        ElseIf License.blnAuthLevel(4) Then ' Special, view all
            For Each X In Controls
                X.Enabled = True
            Next
            cmdExecute(0).Enabled = False
            cmdExecute(1).Enabled = False
        Else
            ' Other users can only pick a cylinder and view its values, and the Save button is
            ' hidden.
            For Each X In Controls
                X.Enabled = False
            Next
            lstCylSelect.Enabled = True
            cmdExecute(0).Visible = False

        End If
        varInjType = ffrmConnect.oFam.varCodeType

        'Cubic
        If varInjType = "2" Then
            For Y = 0 To 7
                txtCubic(Y).MaxLength = 2
                txtCubic(Y).Visible = True
                txtCoeff1(Y).Visible = True
            Next
            For Y = 8 To 11
                txtCubic(Y).Visible = False
                txtCoeff1(Y).Visible = False
            Next
        ElseIf varInjType = "3" Then
            For Y = 0 To 11
                txtCubic(Y).MaxLength = 7
                txtCubic(Y).Visible = True
                txtCoeff1(Y).Visible = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs the actions that UI events armed. lstCylSelect_Click and cmdExecute_Click only set Tag
    ''' to 1 on their first call, and this method calls them again, so the real work happens here.
    ''' </summary>
    Public Sub Poll()
        ' Tag "1" is set when the form is closing, and a minimized form does no device work.
        If Not Tag = "1" And Not WindowState = FormWindowState.Minimized Then
            blnActive = True ' don't allow Dlls to be closed
            ' initialize
            If FirstTime Then ' one time initialization
                Setup()
                FirstTime = False
            End If
            ' The second call finds Tag = 1, does the load, and resets Tag to 0.
            If lstCylSelect.Tag = 1 Then lstCylSelect_Click()
            ' PerformClick goes through cmdExecute_0_Click into cmdExecute_Click, which now sees
            ' Tag = 1 and runs.
            If cmdExecute_0.Tag = 1 Then
                cmdExecute_0.PerformClick()
            End If
            If cmdExecute_1.Tag = 1 Then
                cmdExecute_1.PerformClick()
            End If
        End If
        ' Cleared even when nothing ran, so closing is never blocked after a poll.
        blnActive = False
    End Sub
    ''' <summary>
    ''' Index 0 saves the edited boxes to the selected cylinder. Index 1 replaces the cylinder's
    ''' injector data from a scan or a file.
    ''' </summary>
    Private Sub cmdExecute_Click(ByVal Index As Integer)
        Dim varTmp2 As Integer, X As Integer
        Dim Y As Object
        Dim varRet As Integer
        Dim mMousePointer As New cMouse
        ' First call only arms the button, and Poll makes the second call.
        If cmdExecute(Index).Tag <> 1 Then
            cmdExecute(Index).Tag = 1
            Exit Sub
        End If
        blnActive = True ' do not allow Dlls to close
        cntl = cmdExecute(Index)
        Select Case Index
            Case 0 ' save data
                ' Checks are tried in order: ascending values first, then the engine must report
                ' rpm "0", then the receive-buffer flag. When that flag is set, the boxes are
                ' reloaded from the device instead of saving.
                If Not Validate_Form() Then
                    MsgBoxEx("Cubics, P widths, & Delay2 P widths must be" _
                        & " in ascending order.", 2, vbCritical, _
                        "Store Injector Coefficients")
                ElseIf ffrmConnect.oPARAMS.rpm <> "0" Then ' Engine must be off
                    MsgBoxEx(My.Resources.Snipe_Diagnostics._2004, 1, _
                        vbCritical, "Save Injector Coefficients")
                ElseIf g_blnRxBufferMT Then
                    INJECTOR.From_EMM(intCylinder, False)
                    To_TXTBOX()
                Else
                    ' Both buttons and the list stay disabled while writing. The cleanup at the
                    ' end re-enables only the list, so Save waits for the next text edit.
                    For X = 0 To 1
                        cmdExecute(X).Enabled = False
                    Next X
                    lstCylSelect.Enabled = False
                    mMousePointer.SetPointer(Cursors.WaitCursor)
                    ' From_TXTBOX writes RAM then EEPROM. On failure the injector variables are
                    ' reloaded from the device, and the user chooses to keep the edited boxes for
                    ' correction or to show the stored values again.
                    If From_TXTBOX(intCylinder) Then
                        CheckDigit(1)
                    Else
                        INJECTOR.From_EMM(intCylinder, False) ' restore original values to variables
                        varTmp2 = MsgBox("Do you wish to retain the data entered and attempt to" & _
                            " correct the error?", vbOKCancel, "Manual Injector data entry")
                        If varTmp2 <> MsgBoxResult.Ok Then
                            To_TXTBOX() ' return to last stored injector data
                        Else
                            ' leave entered data, allow modifying values
                        End If
                    End If
                End If

            Case 1 ' Replace with new injector

                ' From here on, errors in this procedure are skipped and execution continues with
                ' the next statement.
                On Error Resume Next
                For X = 0 To 1
                    cmdExecute(X).Enabled = False
                Next
                lstCylSelect.Enabled = False
                ' When a scanner is present and scanner use is set, the scanner is used without
                ' asking. When only a scanner is present, the user is asked. Otherwise the file
                ' route is taken.
                If blnScannerPresent And blnUseScanner Then
                    varRet = vbYes
                ElseIf blnScannerPresent Then
                    varRet = MsgBox("Do you wish to use the barcode scanner?", _
                        vbYesNoCancel, "Injector Replacement")
                Else : varRet = vbNo
                End If
                Select Case varRet
                    Case vbCancel
                        ' Do nothing
                    Case vbYes
                        ' After the scan dialog closes, strSN must be 14 characters, and
                        ' characters 12 and 13 as a number must equal an entry of the type list
                        ' for this code type. For example, "12345678901234" gives Mid(…, 12, 2) =
                        ' "23", so 23 must be in the list.
                        frmScan.ShowDialog()
                        blnValid = False
                        Select Case ffrmConnect.oFam.varCodeType
                            Case 2
                                For Each Y In LUVC_PDS_TYPE
                                    If Len(strSN) = 14 And Val(Mid(strSN, 12, 2)) = Y Then
                                        blnValid = True
                                    End If
                                Next Y
                            Case 3
                                For Each Y In MULT_PT_LUVC_PDS_TYPE
                                    If Len(strSN) = 14 And Val(Mid(strSN, 12, 2)) = Y Then
                                        blnValid = True
                                    End If
                                Next Y
                        End Select
                        ' Save to backup
                        If blnValid Then
                            ' Order matters here. The old data is backed up first. Then To_Inj
                            ' loads the new values, CheckDigit(0) corrects the injector serial,
                            ' To_TXTBOX shows the result, and CheckDigit(1) checks the shown
                            ' serial before To_EMM writes the cylinder.
                            If OldInjector() Then ' successful save
                                To_Inj()
                                CheckDigit(0)
                                To_TXTBOX() ' get it back out for CheckDigit
                                CheckDigit(1)
                                If INJECTOR.To_EMM(intCylinder, True) Then

                                Else
                                    ' When the write fails, the device values are reloaded and
                                    ' Save is disabled.
                                    INJECTOR.From_EMM(intCylinder, False)
                                    cmdExecute(0).Enabled = False
                                End If
                            Else
                                ' When the backup was not written, nothing is replaced and the
                                ' boxes show the device values again.
                                INJECTOR.From_EMM(intCylinder, False)
                                To_TXTBOX()
                                ' return data still in EMM
                            End If
                        Else
                            MsgBoxEx("S/N indicates this injector is not valid" _
                                & " for this application" & vbCrLf _
                                & "Scan aborted", 2, vbCritical, "Scan Injector")
                        End If
                        frmScan.Dispose()

                    Case vbNo
                        ' The dialog starts in the last folder saved under "InjReplace", or in the
                        ' PDS_data folder under App_Path by default.
                        If Not OpenFile(ffrmMain.dlgOpen, 4, GetSetting( _
                            My.Application.Info.Title, "Dialog", "InjReplace", App_Path & "PDS_data"), ".dat", _
                            "Select replacement file", "", 0, False) Then
                            Me.Focus() : Me.BringToFront()
                        ElseIf Not Strings.Right(ffrmMain.dlgOpen.FileName, 3) = "dat" And _
                            Not Strings.Right(ffrmMain.dlgOpen.FileName, 3) = "inj" Then
                        Else
                            Dim varPos As Object
                            Dim strPath As String

                            ' InStr finds where the bare file name starts, and Left keeps
                            ' everything before its separator. For "C:\data\x.dat", InStr gives 9
                            ' and Left(…, 7) gives "C:\data".
                            varPos = InStr(ffrmMain.dlgOpen.FileName, IO.Path.GetFileName(ffrmMain.dlgOpen.FileName))
                            strPath = Strings.Left(ffrmMain.dlgOpen.FileName, varPos - 2)
                            SaveSetting(My.Application.Info.Title, "Dialog", "InjReplace", strPath)
                            strNewFileName = ffrmMain.dlgOpen.FileName
                            ' NewInjector must decrypt the file and accept its type code, and
                            ' ParameterData must accept the decrypted text, before the old
                            ' injector is backed up and replaced.
                            If NewInjector(ffrmMain.dlgOpen.FileName) Then
                                If ParameterData(strFileData) Then
                                    If OldInjector() Then
                                        To_Inj()
                                        CheckDigit(0)
                                        To_TXTBOX() ' get it back out for CheckDigit
                                        CheckDigit(1)
                                        If INJECTOR.To_EMM(intCylinder, True) Then
                                            ' The replacement file is deleted only after a
                                            ' successful write and only when chk2 is unchecked.
                                            ' New forces chk2 on for users below licence level 4,
                                            ' so their files are kept.
                                            If Not chk2.Checked Then Kill(strNewFileName)
                                        Else
                                            INJECTOR.From_EMM(intCylinder, False)
                                            cmdExecute(0).Enabled = False
                                        End If
                                    Else
                                        INJECTOR.From_EMM(intCylinder, False)
                                        To_TXTBOX()
                                        ' return data still in EMM
                                    End If
                                End If
                            End If
                        End If
                End Select

            Case Else
        End Select
        ' Common cleanup for both branches. Replace stays disabled until a cylinder is chosen
        ' again, the progress display is reset, and the main poll timer is switched on.
        cmdExecute(1).Enabled = False
        lstCylSelect.Enabled = True
        frmScan.Close()
        ffrmMain.ToolStripProgressBar1.Value = 0
        ffrmMain.sbStatusBar.Items(0).Text = "Status"

        ffrmMain.tmrPoll.Enabled = True
        blnActive = False ' done communicating
        ' Disarms the button, so its next click only arms it again.
        If Not cntl Is Nothing Then
            cntl.Tag = 0 ' Clear Tag
        End If
    End Sub ' cmdExecute
    '==============================================

    Private Function From_TXTBOX(ByVal Cyl_instance As Integer) As Boolean
        Dim Y As Integer
        From_TXTBOX = False ' bail out value
        With Me
            Select Case varInjType
                Case "2"
                    For Y = 1 To 8
                        INJECTOR.F(Y) = .txtCubic(Y - 1).Text
                        INJECTOR.PW(Y) = .txtCoeff1(Y - 1).Text
                    Next Y
                Case "3"
                    For Y = 1 To 12
                        ' Type 3 boxes show the value divided by 250, and multiplying here
                        ' restores the stored value. For example, "1.200" becomes 300.
                        INJECTOR.F(Y) = Val(.txtCubic(Y - 1).Text) * 250
                        INJECTOR.PW(Y) = .txtCoeff1(Y - 1).Text
                    Next Y
            End Select

            ' Four entries each, indexed 1 to 4, while the A and b entries use indexes 0 to 2.
            For Y = 1 To 4
                INJECTOR.PWD(Y) = .txtPW(Y - 1).Text
                INJECTOR.DLY2(Y) = .txtD2(Y - 1).Text
            Next Y
            For Y = 0 To 2
                INJECTOR.A(Y) = .txtA(Y).Text
                INJECTOR.b(Y) = .txtB(Y).Text
            Next Y
            INJECTOR.OFF = .txtCoeffHP.Text
            INJECTOR.DLY = .txtCoeffDelay.Text
            INJECTOR.Cyc_count = .txtCoeffCyCount.Text
            INJECTOR.Serial = .txtSN.Text
        End With
        If Not INJECTOR.Save_RAM(Cyl_instance) Then Exit Function
        If Not INJECTOR.Save_EEPROM(Cyl_instance, True) Then Exit Function
        From_TXTBOX = True ' success
    End Function
    '====================================================================
    Private Sub INJECTOR_Error(ByVal message As String) Handles INJECTOR.errorMsg
        MsgBoxEx(message, 2, vbCritical, "cInjector")
    End Sub

    ''' <summary>
    ''' Status text is a resource prefix followed by the cylinder number, and the bar takes the
    ''' percent as given.
    ''' </summary>
    Private Sub INJECTOR_ProgressPercent(ByVal CurrPercent As Integer, ByVal CylNum As Integer) Handles INJECTOR.ProgressPercent
        ffrmMain.sbStatusBar.Items(0).Text = My.Resources.Snipe_Diagnostics._2021 & CylNum
        ffrmMain.ToolStripProgressBar1.Value = CurrPercent
    End Sub

    ''' <summary>
    ''' Clears yellow error marks on every call, including the arming call. The load itself runs
    ''' only on the second call, when Tag is 1.
    ''' </summary>
    Public Sub lstCylSelect_Click()
        Dim X As Control, Y As Integer
        ' Errors are skipped, both for controls whose BackColor cannot be read and in the load
        ' steps below.
        On Error Resume Next
        With Me
            For Each X In .Controls
                If X.BackColor = Color.Yellow Then X.BackColor = SystemColors.Window
            Next X
        End With
        If lstCylSelect.Tag <> 1 Then lstCylSelect.Tag = 1 : Exit Sub

        intCylinder = lstCylSelect.SelectedIndex + 1
        lblVCLU(1).Text = "Cyl. # " & lstCylSelect.SelectedIndex + 1
        cmdExecute(1).Enabled = True
        ' Loading the boxes fires TextChanged, which enables Save. CheckDigit(1) then disables
        ' Save again if the serial is valid while Check1 is on.
        INJECTOR.From_EMM(intCylinder, False)
        To_TXTBOX() ' reload device data into menu
        CheckDigit(1) ' display to TXTBOX
        lstCylSelect.Tag = 0
    End Sub ' lstCylSelect_Click
    ''' <summary>
    ''' Shows a family error with an information icon. No Handles clause is attached to it.
    ''' </summary>
    Private Sub LUFAMILY_FamError(ByVal message As String)
        MsgBoxEx(message, 2, vbInformation, "cFamily")
    End Sub ' LUFAMILY_FamError

    ''' <summary>
    ''' Returns True when the file decrypts to text whose characters 12 and 13 match an entry of the
    ''' type list for the current code type. The decrypted text is left in strFileData.
    ''' </summary>
    Function NewInjector(ByVal filename As String) As Boolean
        ' Open replacement injector file & load strFileData string
        Dim Y As Integer, X, Z As Object
        NewInjector = False ' assume failure
        Dim intFileNr As Integer = FreeFile() ' get next available number
        FileOpen(intFileNr, filename, OpenMode.Binary, OpenAccess.Read)
        ' When Err.Number is set after the open, the file is closed and deleted, an error message
        ' is shown, and the function returns False.
        If Err.Number Then ' open failed?
            FileClose(intFileNr)
            Kill(filename)
            MessageBox.Show(My.Resources.Snipe_Diagnostics._2011, "Open Injector File", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            NewInjector = False : Exit Function
        End If
        SetKey(1) ' Set the key to new injector
        strFileData = vbNullString
        ' Reads fixed blocks until the position reaches the file length. Each block is decrypted
        ' in place in bData with the key chosen by SetKey(1).
        While Seek(intFileNr) < LOF(intFileNr)
            FileGet(intFileNr, bData)
            ProcessDES()
            For Y = 0 To 7
                ' Keeps only codes 43 to 57, which are "+", ",", "-", ".", "/" and the digits, and
                ' stops the block at the first other byte. The "*" padding that OldInjector writes
                ' is code 42, so it ends a block.
                If bData(Y) > 42 And bData(Y) < 58 Then
                    strFileData = strFileData & Chr(bData(Y))
                Else : Exit For
                End If
            Next Y
        End While
        FileClose(intFileNr)
        Select Case ffrmConnect.oFam.varCodeType
            Case "2"
                For Each X In LUVC_PDS_TYPE
                    If Mid(strFileData, 12, 2) = X Then
                        NewInjector = True
                        Exit For
                    End If
                Next X
            Case "3"
                For Each Z In MULT_PT_LUVC_PDS_TYPE
                    If Mid(strFileData, 12, 2) = Z Then
                        NewInjector = True
                        Exit For
                    End If
                Next Z
        End Select 'varCodeType
        If NewInjector = False Then
            MsgBoxEx("The selected replacement file is not valid for this EMM software", 2, vbExclamation, "Replace injector")
        End If
    End Function

    ''' <summary>
    ''' Reads the selected cylinder from the device, builds a comma-separated record, encrypts it,
    ''' and writes it to a file the user picks. Returns True once the file is written, or at once
    ''' for level-4 users with chk2 unchecked. Returns False if the save dialog is declined.
    ''' </summary>
    Function OldInjector() As Boolean
        ' creates OLDINJ from EMM & saves to file
        If License.blnAuthLevel(4) And chk2.Checked = 0 Then
            ' The file is already written & can't be deleted
            OldInjector = True : Exit Function
        End If
        Dim intFileNr As Integer, Y As Integer, X As Integer
        OldInjector = False 'assume failure
        OLDINJ = New CInjector
        ' Uses the list text, which matches intCylinder because the list items are the numbers 1
        ' to N.
        OLDINJ.From_EMM(Val(lstCylSelect.Text), True)

        ' With check digits on, the backed-up serial keeps its first 13 characters and gets a
        ' fresh check digit from CHK.
        If Check1.Checked Then
            OLDINJ.Serial = Strings.Left(OLDINJ.Serial, 13)
            OLDINJ.Serial = CHK.AddCheck(OLDINJ.Serial)
        End If
        SetKey(0) ' Set the key to old injector

        On Error GoTo ErrExit

        ' The record order is the layout of the saved file: Serial, the PW entries, DLY, OFF,
        ' A(0), b(0), A(1), b(1), DLY2(1 to 4), A(2), b(2), the F entries, PWD(1 to 4), Cyc_count.
        Dim ltmp As String = OLDINJ.Serial

        ' Inj_type "LUVC" writes 8 PW and 8 F entries, and any other type writes 12 of each.
        If OLDINJ.Inj_type = "LUVC" Then
            For Y = 1 To 8
                ltmp = ltmp & "," & OLDINJ.PW(Y)
            Next Y
        Else
            For Y = 1 To 12
                ltmp = ltmp & "," & OLDINJ.PW(Y)
            Next Y
        End If
        ltmp = ltmp & "," & OLDINJ.DLY
        ltmp = ltmp & "," & OLDINJ.OFF
        For Y = 0 To 1
            ltmp = ltmp & "," & OLDINJ.A(Y)
            ltmp = ltmp & "," & OLDINJ.b(Y)
        Next Y
        For Y = 1 To 4
            ltmp = ltmp & "," & OLDINJ.DLY2(Y)
        Next Y
        ltmp = ltmp & "," & OLDINJ.A(2)
        ltmp = ltmp & "," & OLDINJ.b(2)

        If OLDINJ.Inj_type = "LUVC" Then
            For Y = 1 To 8
                ltmp = ltmp & "," & OLDINJ.F(Y)
            Next Y
        Else
            For Y = 1 To 12
                ltmp = ltmp & "," & OLDINJ.F(Y)
            Next Y
        End If
        For Y = 1 To 4
            ltmp = ltmp & "," & OLDINJ.PWD(Y)
        Next Y
        ltmp = ltmp & "," & OLDINJ.Cyc_count

        Dim filename As String
        Dim strPath As String

        ' The suggested file name is the serial plus ".dat", placed in the last folder saved under
        ' "InjReplace".
        If SaveFile(ffrmMain.dlgSave, 3, GetSetting(My.Application.Info.Title, "Dialog", "InjReplace", _
            App_Path & "PDS_data\"), ".dat", _
            "Save old Injector data", OLDINJ.Serial & ".dat", 0, True) Then
            Dim varPos As Object
            ' LastIndexOf is zero-based, so Left keeps the folder without its trailing separator.
            ' For "C:\data\x.dat", the index is 7 and the result is "C:\data".
            varPos = ffrmMain.dlgSave.FileName.LastIndexOf(IO.Path.DirectorySeparatorChar)

            strPath = Strings.Left(ffrmMain.dlgSave.FileName, varPos)
            SaveSetting(My.Application.Info.Title, "Dialog", "InjReplace", strPath)
            filename = ffrmMain.dlgSave.FileName ' to be killed later
            intFileNr = FreeFile()
            FileOpen(intFileNr, ffrmMain.dlgSave.FileName, OpenMode.Binary)
            ' Packs the record into 8-byte blocks and pads the last block with "*". For example, a
            ' 20-character record gives 3 blocks, the last one holding 4 characters and 4 padding
            ' bytes. Each block is encrypted before it is written.
            Y = 1
            While Y <= Len(ltmp)
                For X = 0 To 7
                    If Y <= Len(ltmp) Then
                        bData(X) = Asc(Mid(ltmp, Y, 1))
                    Else : bData(X) = Asc("*")
                    End If
                    Y = Y + 1
                Next X
                ProcessDES()
                FilePut(intFileNr, bData)
            End While
            FileClose(intFileNr)
            OldInjector = True
        End If
        OLDINJ = Nothing
        Exit Function
' Closes the file, releases OLDINJ, reports the error number and text, deletes the file, and
' returns False.
ErrExit:
        FileClose(intFileNr)
        OLDINJ = Nothing
        MsgBoxEx("Error obtaining or writing old injector" & _
            " coefficients" & vbCrLf & "Error # " & Err.Number & _
            "  -" & Err.Description, 5, vbCritical, _
            "Replace LUVC injector")
        Kill(filename)
        Exit Function
    End Function
    ''' <summary>
    ''' Reads the module-level str* values, not the text boxes, and converts each with Val. Type 2
    ''' fills 8 F and PW entries, type 3 fills 12, and F is stored as given, without the 250 factor
    ''' that From_TXTBOX applies.
    ''' </summary>
    Public Sub To_Inj()
        ' Put TXTBOX data into Injector class

        Dim X As Integer

        Select Case varInjType
            Case "2"
                For X = 0 To 7
                    INJECTOR.F(X + 1) = Val(strF(X))
                    INJECTOR.PW(X + 1) = Val(strPW(X))
                Next X
            Case "3"
                For X = 0 To 11
                    INJECTOR.F(X + 1) = Val(strF(X))
                    INJECTOR.PW(X + 1) = Val(strPW(X))
                Next X
        End Select
        For X = 0 To 3
            INJECTOR.DLY2(X + 1) = Val(strDLY(X))
            INJECTOR.PWD(X + 1) = Val(strPWD(X))
        Next X
        For X = 0 To 2
            INJECTOR.A(X) = Val(strA(X))
            INJECTOR.b(X) = Val(strB(X))
        Next X
        INJECTOR.Serial = strSN
        INJECTOR.DLY = Val(strDelay)
        INJECTOR.OFF = Val(strPress)
        INJECTOR.Cyc_count = Val(strCycCount)
    End Sub

    ''' <summary>
    ''' Picks the row layout from INJECTOR.Inj_type, not from varInjType. CStr(Val(…)) turns
    ''' non-numeric stored text into "0".
    ''' </summary>
    Private Sub To_TXTBOX()
        Dim X As Integer
        With Me
            Select Case INJECTOR.Inj_type
                Case Is = "LUVC"
                    For X = 0 To 7
                        .txtCubic(X).Text = CStr(Val(INJECTOR.F(X + 1)))
                        .txtCoeff1(X).Text = CStr(Val(INJECTOR.PW(X + 1)))
                    Next X
                Case Is = "mult_LUVC"
                    For X = 0 To 11
                        ' Shows the stored value divided by 250 with three decimals. For example,
                        ' 300 shows as "1.200".
                        .txtCubic(X).Text = Format(Val(INJECTOR.F(X + 1) / 250), "##0.000")
                        .txtCoeff1(X).Text = CStr(Val(INJECTOR.PW(X + 1)))
                    Next X
                ' Unknown types clear all 12 cubic and PW boxes.
                Case Else
                    For X = 0 To 11
                        .txtCubic(X).Text = Nothing
                        .txtCoeff1(X).Text = Nothing
                    Next X
            End Select

            For X = 0 To 3
                .txtPW(X).Text = CStr(Val(INJECTOR.PWD(X + 1)))
                .txtD2(X).Text = CStr(Val(INJECTOR.DLY2(X + 1)))
            Next X
            For X = 0 To 2
                .txtA(X).Text = CStr(Val(INJECTOR.A(X)))
                .txtB(X).Text = CStr(Val(INJECTOR.b(X)))
            Next X
            .txtSN.Text = INJECTOR.Serial
            .txtCoeffDelay.Text = CStr(Val(INJECTOR.DLY))
            .txtCoeffHP.Text = CStr(Val(INJECTOR.OFF))
            .txtCoeffCyCount.Text = CStr(Val(INJECTOR.Cyc_count))
        End With
    End Sub

    ''' <summary>
    ''' Returns True when the row boxes are in order, and colours the first failing box yellow and
    ''' stops there. Type 2 requires boxes 0 to 7 to be strictly ascending. Type 3 allows equal
    ''' neighbouring cubic values but needs txtCoeff1 strictly ascending. For example, cubics 1.000
    ''' and 1.000 pass, while coefficients 300 and 300 fail.
    ''' </summary>
    Private Function Validate_Form() As Boolean
        ' Check for yellow background. Return True if no conflict.
        Dim varTmp1, Y, Z As Integer
        On Error Resume Next
        Dim X As Object
        ' clear check for invalid entries
        For Each X In Controls
            If X.BackColor = Color.Yellow Then
                X.BackColor = SystemColors.Window
            End If
        Next X
        Validate_Form = False
        ' Any code type other than "2" or "3" shows a message and returns False.
        If ffrmConnect.oFam.varCodeType = "2" Then
            varTmp1 = 6
            Z = 8
        ElseIf ffrmConnect.oFam.varCodeType = "3" Then
            varTmp1 = 10
            Z = 12
        Else
            MsgBox("Unhandled error", vbCritical, "FrmVCLU, Validate form")
            Exit Function
        End If

        ' varTmp1 is the last pair index, so pairs (0,1) through (6,7) or (0,1) through (10,11)
        ' are compared.
        For Y = 0 To varTmp1
            Select Case Z
                Case Is = 8 ' Cubics
                    If Val(txtCubic(Y + 1).Text) <= Val(txtCubic(Y).Text) Then
                        txtCubic(Y + 1).BackColor = Color.Yellow
                        Exit Function
                    Else
                        txtCubic(Y + 1).BackColor = SystemColors.Window
                    End If
                Case 12 ' optional tbxCubic(0)
                    If Val(txtCubic(Y + 1).Text) < Val(txtCubic(Y).Text) Then
                        txtCubic(Y + 1).BackColor = Color.Yellow
                        Exit Function
                    Else
                        txtCubic(Y + 1).BackColor = SystemColors.Window
                    End If
                Case Else
            End Select
            If Val(txtCoeff1(Y + 1).Text) <= Val(txtCoeff1(Y).Text) Then
                txtCoeff1(Y + 1).BackColor = Color.Yellow
                Exit Function
            Else : txtCoeff1(Y + 1).BackColor = SystemColors.Window
            End If
        Next Y
        ' PWD Checks
        If ffrmConnect.oFam.EmmType = "cSnowEtec" Then
            For Y = 0 To 2
                If Val(txtPW(Y + 1).Text) <= Val(txtPW(Y).Text) Then
                    txtPW(Y + 1).BackColor = Color.Yellow
                    Exit Function
                Else
                    txtPW(Y + 1).BackColor = SystemColors.Window
                End If
            Next Y
        Else
            ' no checks performed
            For Y = 0 To 3 : txtPW(Y).BackColor = SystemColors.Window : Next
        End If
        Validate_Form = True
    End Function

    ''' <summary>
    ''' Does nothing unless Check1 is checked. Place 0 works on INJECTOR.Serial and place 1 on
    ''' txtSN. An invalid serial keeps its first 13 characters and gets a new check digit from
    ''' CHK.AddCheck.
    ''' </summary>
    Private Sub CheckDigit(ByVal place As Integer)
        If Check1.Checked Then
            Select Case place
                Case Is = 0
                    blnValid = CHK.Validate(CStr(INJECTOR.Serial))
                    If Not blnValid Then ' convert to DIGIT 16
                        lblValid.Text = "checkdigit NOT VALID"
                        lblValid.Visible = True
                        INJECTOR.Serial = Strings.Left(INJECTOR.Serial, 13)
                        INJECTOR.Serial = CHK.AddCheck(CStr(INJECTOR.Serial))
                    End If
                Case Is = 1
                    blnValid = CHK.Validate(txtSN.Text)
                    If blnValid Then
                        lblValid.Text = "checkdigit VALID"
                        lblValid.Visible = True
                        ' A valid serial that was just loaded needs no save, so Save is disabled.
                        cmdExecute(0).Enabled = False
                    Else ' convert to DIGIT 16 version
                        lblValid.Text = "checkdigit NOT VALID"
                        lblValid.Visible = True
                        txtSN.Text = Strings.Left(txtSN.Text, 13)
                        txtSN.Text = CHK.AddCheck(txtSN.Text)
                        lblValid.Text = "checkdigit now VALID"
                        ' The serial was rewritten, so Save is enabled to let the corrected value
                        ' be stored.
                        cmdExecute(0).Enabled = True
                    End If
                Case Else
                    MsgBox("Unhandled error frmVCLU, checkdigit", vbCritical, "Fix me")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Saves the choice to settings. Turning it on re-runs CheckDigit(1), which may rewrite txtSN.
    ''' </summary>
    Private Sub Check1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check1.CheckedChanged
        If Not CHK Is Nothing Then
            SaveSetting(My.Application.Info.Title, "Options", "Chkdigit", Check1.Checked)
            If Not Check1.Checked Then
                lblValid.Visible = False
            Else
                CheckDigit(1)
                lblValid.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the retain-file choice for the next session; New reads it back only for licence level
    ''' 4.
    ''' </summary>
    Private Sub chk2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk2.CheckedChanged
        SaveSetting(My.Application.Info.Title, "Options", "RetainDAT", chk2.Checked)
    End Sub

    Private Sub frmVCLU_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Geometry is saved only on the first close request, when Tag is still 0, and only when the
    ''' form is not minimized. Setting Tag to 1 stops Poll. A close that comes during device work is
    ''' cancelled once and clears blnActive.
    ''' </summary>
    Private Sub frmVCLU_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        INJECTOR = Nothing
        OLDINJ = Nothing

        If Me.Tag = 0 Then
            If WindowState <> FormWindowState.Minimized Then
                SaveSetting(My.Application.Info.Title, "Settings", _
                    "VCLULeft", Me.Left)
                SaveSetting(My.Application.Info.Title, "Settings", _
                    "VCLUTop", Me.Top)
                SaveSetting(My.Application.Info.Title, "Settings", _
                    "VCLUWidth", Me.Width)
                SaveSetting(My.Application.Info.Title, "Settings", _
                    "VCLUHeight", Me.Height)
            End If
        End If
        Me.Tag = 1
        If blnActive Then
            blnActive = False ' allow closing
            e.Cancel = True ' cancel closing until finished
        End If
    End Sub

    ''' <summary>
    ''' Re-runs the ordering check so error marks are refreshed; its result is not used here.
    ''' </summary>
    Private Sub frmVCLU_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        Validate_Form()
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, and getIndex maps the sender to its position in cmdExecute.
    ''' </summary>
    Private Sub cmdExecute_0_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles cmdExecute_1.Click, _
        cmdExecute_0.Click
        cmdExecute_Click(getIndex(sender, cmdExecute))
    End Sub

    ''' <summary>
    ''' The control arrays are filled after InitializeComponent. SizeChanged tests lblVCLU and txtPW
    ''' for Nothing, so resize events raised before they exist skip those parts.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtA = New TextBox() {txtA_0, txtA_1, txtA_2}
        txtCubic = New TextBox() {txtCubic0_0, txtCubic0_1, txtCubic0_2, _
            txtCubic0_3, txtCubic0_4, txtCubic0_5, txtCubic0_6, txtCubic0_7, _
            txtCubic0_8, txtCubic0_9, txtCubic0_10, txtCubic0_11}
        txtCoeff1 = New TextBox() {txtCoeff1_0, txtCoeff1_1, txtCoeff1_2, _
        txtCoeff1_3, txtCoeff1_4, txtCoeff1_5, txtCoeff1_6, txtCoeff1_7, _
        txtCoeff1_8, txtCoeff1_9, txtCoeff1_10, txtCoeff1_11}
        txtPW = New TextBox() {txtPW_0, txtPW_1, txtPW_2, txtPW_3}
        txtD2 = New TextBox() {txtD2_0, txtD2_1, txtD2_2, txtD2_3}
        txtB = New TextBox() {txtB_0, txtB_1, txtB_2}
        SetFormFonts(Me)
        cmdExecute = New Button() {cmdExecute_0, cmdExecute_1}
        lblVCLU = New Label() {lblVCLU_0, lblVCLU_1, lblVCLU_2, lblVCLU_3, _
            lblVCLU_4, lblVCLU_5, lblVCLU_6, lblVCLU_7, lblVCLU_8, lblVCLU_9, _
            lblVCLU_10, lblVCLU_11, lblVCLU_12, lblVCLU_13, lblVCLU_14, lblVCLU_15}
        FirstTime = True
        INJECTOR = New CInjector
        CHK = New clsChkDigit
        ' Restored from settings, defaulting to on. Family 3 always turns it off.
        Check1.Checked = GetSetting(My.Application.Info.Title, _
        "Options", "Chkdigit", 1)
        If ffrmConnect.varEmmFamily = 3 Then
            Check1.Checked = False
        End If
        ' Only licence level 4 sees chk2. Everyone else has it forced on, so their replacement
        ' files are kept.
        If License.blnAuthLevel(4) Then
            chk2.Visible = True
            chk2.Checked = GetSetting(My.Application.Info.Title, _
                "Options", "RetainDAT", 0)
        Else
            chk2.Visible = False
            chk2.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Routes selection changes into the two-step load that Poll completes.
    ''' </summary>
    Private Sub lstCylSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCylSelect.SelectedIndexChanged
        lstCylSelect_Click()
    End Sub

    Private Sub txtA_0_GotFocus(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.EventArgs) _
                                        Handles txtD2_0.GotFocus, _
                                            txtCoeffDelay.GotFocus, txtCoeffCyCount.GotFocus, _
                                            txtCoeffHP.GotFocus, txtPW_0.GotFocus, _
                                            txtPW_1.GotFocus, txtPW_2.GotFocus, txtPW_3.GotFocus, _
                                            txtA_0.GotFocus, txtA_1.GotFocus, txtA_2.GotFocus, _
                                            txtB_0.GotFocus, txtB_1.GotFocus, txtB_2.GotFocus, _
                                            txtCubic0_0.GotFocus, txtCubic0_1.GotFocus, txtCubic0_2.GotFocus, _
                                            txtCubic0_3.GotFocus, txtCubic0_4.GotFocus, txtCubic0_5.GotFocus, _
                                            txtCubic0_6.GotFocus, txtCubic0_7.GotFocus, txtCubic0_8.GotFocus, _
                                            txtCubic0_9.GotFocus, txtCubic0_10.GotFocus, txtCubic0_11.GotFocus, _
                                            txtCoeff1_0.GotFocus, txtCoeff1_1.GotFocus, txtCoeff1_2.GotFocus, _
                                            txtCoeff1_3.GotFocus, txtCoeff1_4.GotFocus, txtCoeff1_5.GotFocus, _
                                            txtCoeff1_6.GotFocus, txtCoeff1_7.GotFocus, txtCoeff1_8.GotFocus, _
                                            txtCoeff1_9.GotFocus, _
                                            txtCoeff1_10.GotFocus, txtCoeff1_11.GotFocus, _
                                            txtD2_1.GotFocus, txtD2_2.GotFocus, txtD2_3.GotFocus

        ' Extends the selection by the whole text length from the current start. With the caret at
        ' the start, this selects all of the text.
        sender.SelectionLength = sender.TextLength
    End Sub


    Private Sub txtA_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                        Handles txtCoeffHP.TextChanged, txtCoeffDelay.TextChanged, _
                                            txtSN.TextChanged, txtCoeffCyCount.TextChanged, _
                                            txtCubic0_0.TextChanged, txtCubic0_1.TextChanged, _
                                            txtCubic0_2.TextChanged, txtCubic0_3.TextChanged, txtCubic0_4.TextChanged, _
                                            txtCubic0_5.TextChanged, _
                                            txtCubic0_6.TextChanged, txtCubic0_7.TextChanged, txtCubic0_8.TextChanged, _
                                            txtCubic0_9.TextChanged, txtCubic0_10.TextChanged, txtCubic0_11.TextChanged, _
                                            txtCoeff1_0.TextChanged, txtCoeff1_1.TextChanged, txtCoeff1_2.TextChanged, _
                                            txtCoeff1_3.TextChanged, txtCoeff1_4.TextChanged, txtCoeff1_5.TextChanged, _
                                            txtCoeff1_6.TextChanged, txtCoeff1_7.TextChanged, txtCoeff1_8.TextChanged, _
                                            txtCoeff1_9.TextChanged, txtCoeff1_10.TextChanged, txtCoeff1_11.TextChanged, _
                                            txtD2_0.TextChanged, txtD2_1.TextChanged, txtD2_2.TextChanged, _
                                            txtD2_3.TextChanged, txtA_0.TextChanged, txtA_1.TextChanged, txtA_2.TextChanged, _
                                            txtPW_0.TextChanged, txtPW_1.TextChanged, txtPW_2.TextChanged, txtPW_3.TextChanged, _
                                            txtB_0.TextChanged, txtB_1.TextChanged, txtB_2.TextChanged

        ' Any change, including loads made by To_TXTBOX, enables Save. Later checks can disable it
        ' again.
        cmdExecute(0).Enabled = True
    End Sub

    ''' <summary>
    ''' Yellow marks a box whose text fails CheckNumeric with both flags False, and Save is
    ''' disabled. A passing box is cleared and Save is enabled.
    ''' </summary>
    Private Sub txtA_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
                                        Handles txtCoeffDelay.Validating, txtCoeffCyCount.Validating, _
                                            txtPW_0.Validating, txtPW_1.Validating, txtPW_2.Validating, _
                                            txtPW_3.Validating, _
                                            txtA_0.Validating, txtA_1.Validating, txtA_2.Validating, _
                                            txtB_0.Validating, txtB_1.Validating, txtB_2.Validating
        ' Text contains float
        If Not CheckNumeric(sender.Text, False, False) Then
            sender.BackColor = Color.Yellow
            cmdExecute(0).Enabled = False
        Else
            cmdExecute(0).Enabled = True
            sender.BackColor = SystemColors.Window
        End If
    End Sub

    Private Sub txtCoeff1_Validating(ByVal sender As Object, _
                                         ByVal e As System.ComponentModel.CancelEventArgs) _
                                         Handles txtCoeff1_0.Validating, txtCoeff1_1.Validating, txtCoeff1_2.Validating, _
                                            txtCoeff1_3.Validating, txtCoeff1_4.Validating, txtCoeff1_5.Validating, _
                                            txtCoeff1_6.Validating, txtCoeff1_7.Validating, txtCoeff1_8.Validating, _
                                            txtCoeff1_9.Validating, _
                                            txtCoeff1_10.Validating, txtCoeff1_11.Validating
        ' Text contains float
        If Not CheckNumeric(sender.Text, False, False) Then
            sender.BackColor = Color.Yellow : cmdExecute(0).Enabled = False
        ElseIf Val(sender.Text) > 249 And Val(sender.Text) < 6001 Then
            sender.BackColor = SystemColors.Window : cmdExecute(0).Enabled = True
        Else
            sender.BackColor = Color.Yellow : cmdExecute(0).Enabled = False
        End If
    End Sub

    Private Sub txtCoeffHP_Validating(ByVal sender As Object, _
        ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles txtCoeffHP.Validating
        ' allow for negative value for local vacuum
        If CheckNumeric(txtCoeffHP.Text, False, True) Then
            ' With the third CheckNumeric flag set, the accepted range is -127 to 127 inclusive.
            If Val(txtCoeffHP.Text) > 127 Or Val(txtCoeffHP.Text) < -127 Then
                txtCoeffHP.BackColor = Color.Yellow
                cmdExecute(0).Enabled = False
            Else
                cmdExecute(0).Enabled = True
                txtCoeffHP.BackColor = SystemColors.Window
            End If
        Else
            txtCoeffHP.BackColor = Color.Yellow
            cmdExecute(0).Enabled = False
        End If
    End Sub

    Private Sub txtSN_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
                                        Handles txtSN.Validating
        ' Text contains integer & check digit
        If CheckNumeric(txtSN.Text, False, False) Then
            If Check1.Checked Then
                lblValid.Text = Nothing
                lblValid.Visible = True
                ' With check digits on, a 13- or 14-character serial keeps its first 13 characters
                ' and gets a new check digit. CheckDigit(1) then finds it valid and disables Save,
                ' and the next line enables Save again. Other lengths are marked yellow.
                Select Case Len(txtSN.Text)
                    Case 13, 14 ' compatible with EMMwin: remove existing Chk digit, re-add
                        txtSN.Text = CHK.AddCheck(Strings.Left(txtSN.Text, 13))
                        CheckDigit(1) ' Checks validity & sets indicator on display
                        cmdExecute(0).Enabled = True
                        txtSN.BackColor = SystemColors.Window
                    Case Else
                        txtSN.BackColor = Color.Yellow : cmdExecute(0).Enabled = False
                End Select
            Else
                lblValid.Visible = False
                ' Without check digits, the serial must be exactly 14 characters.
                If Len(txtSN.Text) <> 14 Then
                    txtSN.BackColor = Color.Yellow : cmdExecute(0).Enabled = False
                Else
                    cmdExecute(0).Enabled = True
                    txtSN.BackColor = SystemColors.Window
                End If
            End If
        Else
            txtSN.BackColor = Color.Yellow
            cmdExecute(0).Enabled = False
        End If
    End Sub

    Private Sub txtCubic_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
                                        Handles txtCubic0_0.Validating, txtCubic0_1.Validating, txtCubic0_2.Validating, _
                                        txtCubic0_3.Validating, _
                                        txtCubic0_4.Validating, txtCubic0_5.Validating, txtCubic0_6.Validating, _
                                        txtCubic0_7.Validating, txtCubic0_8.Validating, txtCubic0_9.Validating, _
                                        txtCubic0_10.Validating, txtCubic0_11.Validating
        ' Text contains floating point but do not know conversion yet
        If varInjType = "3" Then
            If Not CheckNumeric(sender.Text, True, False) Then
                sender.BackColor = Color.Yellow : cmdExecute(0).Enabled = False
            Else
                cmdExecute(0).Enabled = True : sender.BackColor = SystemColors.Window
            End If
            ' A type 3 value above 55 is treated as a stored value and divided by 250. For
            ' example, 300 becomes 1.2. Setting Text fires TextChanged, which enables Save.
            If Val(sender.Text) > 55 Then sender.Text = Val(sender.Text) / 250
        ElseIf varInjType = "2" Then
            If Not CheckNumeric(sender.Text, False, False) Then
                sender.BackColor = Color.Yellow : cmdExecute(0).Enabled = False
            Else
                cmdExecute(0).Enabled = True : sender.BackColor = SystemColors.Window
            End If
        End If
    End Sub

    Private Sub txtD2_0_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
                                        Handles txtD2_0.Validating, txtD2_1.Validating, txtD2_2.Validating, _
                                            txtD2_3.Validating
        ' Text contains integer
        If Not CheckNumeric(sender.Text, False, False) Then
            sender.BackColor = Color.Yellow : cmdExecute(0).Enabled = False
        Else : cmdExecute(0).Enabled = True : sender.BackColor = SystemColors.Window
        End If
    End Sub

    ''' <summary>
    ''' Scales fonts and positions from a base client size of 549 by 511, using the smaller of the
    ''' width and height ratios.
    ''' </summary>
    Private Sub frmVCLU_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim x_Ratio As Double
        Dim y_Ratio As Double
        Dim SmallestRatio As Double
        Dim newFontSize As Integer
        Dim fntOld As System.Drawing.Font
        x_Ratio = Me.Width / (533 + 16)
        y_Ratio = Me.Height / (473 + 38)
        'use the smaller of x_Ratio, y_Ratio as the smallestRatio
        If x_Ratio < y_Ratio Then
            SmallestRatio = x_Ratio
        Else
            SmallestRatio = y_Ratio
        End If
        ' Assigning to an Integer rounds the result. For example, a form of 1098 by 767 gives
        ' ratios 2 and 1.5, so the font size is 18.
        newFontSize = 12 * SmallestRatio
        If newFontSize < 1 Then newFontSize = 1
        fntScaled = ScaledFont(fntScaled, newFontSize, fntOld)
        Me.Font = fntScaled
        With Me
            If Not lblVCLU Is Nothing Then
                Dim X As Integer
                ' Sixteen labels, and the cubic and coefficient rows are stacked 33 base units
                ' apart, starting at 22.
                For X = 0 To 15
                    lblVCLU(X).Font = fntScaled
                Next
                For X = 0 To 11
                    txtCubic(X).Font = fntScaled
                    txtCubic(X).Left = 3 * SmallestRatio
                    txtCubic(X).Top = (22 + 33 * X) * SmallestRatio
                    txtCubic(X).Width = 66 * SmallestRatio
                    txtCoeff1(X).Font = fntScaled
                    txtCoeff1(X).Left = 95 * SmallestRatio
                    txtCoeff1(X).Top = (22 + 33 * X) * SmallestRatio
                    txtCoeff1(X).Width = 66 * SmallestRatio
                Next
            End If
            lblVCLU_0.Left = 11 * SmallestRatio
            lblVCLU_2.Left = 91 * SmallestRatio
            Me.Panel1.Width = 171 * SmallestRatio
            Me.Panel1.Height = 422 * SmallestRatio
            Me.Panel1.Left = 4 * SmallestRatio
            Me.Panel1.Top = 33 * SmallestRatio
            Me.Panel2.Width = 161 * SmallestRatio
            Me.Panel2.Height = 161 * SmallestRatio
            Me.Panel2.Left = 181 * SmallestRatio
            Me.Panel2.Top = 33 * SmallestRatio
            lblVCLU_3.Left = 4 * SmallestRatio
            lblVCLU_4.Left = 76 * SmallestRatio
            Me.Panel3.Width = 161 * SmallestRatio
            Me.Panel3.Height = 161 * SmallestRatio
            Me.Panel3.Left = 181 * SmallestRatio
            Me.Panel3.Top = 201 * SmallestRatio
            If Not txtPW Is Nothing Then
                Dim X As Integer
                For X = 0 To 3
                    txtPW(X).Font = fntScaled
                    txtPW(X).Left = 8 * SmallestRatio
                    txtPW(X).Top = (22 + 33 * X) * SmallestRatio
                    txtPW(X).Width = 66 * SmallestRatio
                    txtD2(X).Font = fntScaled
                    txtD2(X).Left = 80 * SmallestRatio
                    txtD2(X).Top = (22 + 33 * X) * SmallestRatio
                    txtD2(X).Width = 66 * SmallestRatio
                Next
                For X = 0 To 2
                    txtA(X).Font = fntScaled
                    txtA(X).Left = 9 * SmallestRatio
                    txtA(X).Top = (22 + 52 * X) * SmallestRatio
                    txtA(X).Width = 66 * SmallestRatio
                    txtB(X).Font = fntScaled
                    txtB(X).Left = 81 * SmallestRatio
                    txtB(X).Top = (22 + 52 * X) * SmallestRatio
                    txtB(X).Width = 66 * SmallestRatio
                Next
                lblVCLU_5.Left = 23 * SmallestRatio
                lblVCLU_7.Left = 23 * SmallestRatio
                lblVCLU_7.Top = 52 * SmallestRatio
                lblVCLU_9.Left = 23 * SmallestRatio
                lblVCLU_9.Top = 104 * SmallestRatio
                lblVCLU_6.Left = 105 * SmallestRatio
                lblVCLU_8.Left = 105 * SmallestRatio
                lblVCLU_8.Top = 52 * SmallestRatio
                lblVCLU_10.Left = 105 * SmallestRatio
                lblVCLU_10.Top = 104 * SmallestRatio
                chk2.Font = fntScaled
                chk2.Left = 181 * SmallestRatio
                chk2.Top = 386 * SmallestRatio
                For X = 0 To 1
                    cmdExecute(X).Font = fntScaled
                    cmdExecute(X).Top = 415 * SmallestRatio
                    cmdExecute(X).Width = 80 * SmallestRatio
                    cmdExecute(X).Height = 40 * SmallestRatio
                Next
                cmdExecute_0.Left = 307 * SmallestRatio
                cmdExecute_1.Left = 181 * SmallestRatio
            End If
            lblVCLU_11.Left = 353 * SmallestRatio
            lblVCLU_11.Top = 33 * SmallestRatio
            lstCylSelect.Left = 357 * SmallestRatio
            lstCylSelect.Top = 55 * SmallestRatio
            lstCylSelect.Font = fntScaled
            lstCylSelect.Width = 99 * SmallestRatio
            lstCylSelect.Height = 118 * SmallestRatio
            lblVCLU_15.Left = 349 * SmallestRatio
            lblVCLU_15.Top = 187 * SmallestRatio
            txtSN.Font = fntScaled
            txtSN.Width = 162 * SmallestRatio
            txtSN.Left = 352 * SmallestRatio
            txtSN.Top = 209 * SmallestRatio
            lblValid.Font = fntScaled
            lblValid.Left = 349 * SmallestRatio
            lblValid.Top = 240 * SmallestRatio
            Check1.Font = fntScaled
            Check1.Left = 352 * SmallestRatio
            Check1.Top = 262 * SmallestRatio
            lblVCLU_12.Left = 348 * SmallestRatio
            lblVCLU_12.Top = 293 * SmallestRatio
            lblVCLU_13.Left = 348 * SmallestRatio
            lblVCLU_13.Top = 326 * SmallestRatio
            lblVCLU_14.Left = 348 * SmallestRatio
            lblVCLU_14.Top = 359 * SmallestRatio
            txtCoeffHP.Font = fntScaled
            txtCoeffHP.Left = 448 * SmallestRatio
            txtCoeffHP.Width = 66 * SmallestRatio
            txtCoeffHP.Top = 290 * SmallestRatio
            txtCoeffDelay.Font = fntScaled
            txtCoeffDelay.Left = 448 * SmallestRatio
            txtCoeffDelay.Width = 66 * SmallestRatio
            txtCoeffDelay.Top = 323 * SmallestRatio
            txtCoeffCyCount.Font = fntScaled
            txtCoeffCyCount.Left = 448 * SmallestRatio
            txtCoeffCyCount.Width = 66 * SmallestRatio
            txtCoeffCyCount.Top = 356 * SmallestRatio
        End With
        ' The old font, when ScaledFont returns one in fntOld, is disposed only after every
        ' control has switched to the new font.
        If fntOld IsNot Nothing Then fntOld.Dispose()
    End Sub

End Class
