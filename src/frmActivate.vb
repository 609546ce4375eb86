Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class frmActivate
    Private x As Long, intTries As Integer
    ''' <summary>
    ''' Created in the constructor and set to Nothing in FormClosing, so it is usable only while the
    ''' form is open.
    ''' </summary>
    Private CRC As clsCRC

    ''' <summary>
    ''' Shared by the Enter button and the Read Activation File button, so both paths register a
    ''' code the same way.
    ''' </summary>
    Private Sub cmdEnter_Click_Code()
        Dim CodeGiven As String
        Dim intReturn As Integer

        CodeGiven = txtActivation.Text

        ' An empty box becomes the placeholder "0-0-0-0-0-0", so SetActivationCode never receives
        ' an empty string.
        If VB.Len(CodeGiven) = 0 Then
            CodeGiven = "0-0-0-0-0-0"
        End If

        intReturn = SetActivationCode(CodeGiven)
        ' Only a return of 1 counts as success; it disables Enter so the same code cannot be
        ' submitted twice. Any other value leaves Enter enabled for another try.
        If intReturn = 1 Then
            cmdEnter.Enabled = False
        Else
            MsgBox("Please enter your Activation code again. An error occurred during entry", MsgBoxStyle.Exclamation, Application.ProductName)
        End If

    End Sub

    Private Sub instructions()

        ' Each line appends to the previous Text, so the first assignment must stay first to clear
        ' any older instructions.
        txtInstructions.Text = "You must submit the Serialization code and receive an Activation code in return before using this program." & vbCrLf & vbCrLf & "There are several choices available:" & vbCrLf
        txtInstructions.Text = txtInstructions.Text & vbCrLf & "1.  If available, press the Internet Activation button for fully automated licensing."
        txtInstructions.Text = txtInstructions.Text & vbCrLf & "2.  Press the Write Serialization Code File button and use the automated E-mail option."
        txtInstructions.Text = txtInstructions.Text & vbCrLf & "3.  Press the Write Serialization Code File button & attach the file serial.txt located in " & App_Path() & " to an E-mail manually."
        txtInstructions.Text = txtInstructions.Text & vbCrLf & "4.  Cut & Paste the Serialization Codes into an E-mail to " & Application.CompanyName & " at activation@northwind.example"
        txtInstructions.Text = txtInstructions.Text & vbCrLf & vbCrLf & "When you receive the Activation Code file activate.txt, place it in the " & App_Path() & " folder. Then press the Read Activation Code File button to complete the process."

    End Sub

    ''' <summary>
    ''' Sends serial.txt as an attachment over Gmail SMTP with the user's own credentials; any CDO
    ''' failure surfaces as an exception to the caller.
    ''' </summary>
    Private Sub sendMail(ByVal strName As String, ByVal strPasswd As String)
        Dim objMSG As Object
        Dim objFields As Object, objMailConfig As Object
        objMSG = CreateObject("CDO.Message")
        objMailConfig = CreateObject("CDO.Configuration")
        ' Load(-1) starts from CDO's default settings before the fields below override them;
        ' .Update() must run after the last field or the changes are not applied.
        objMailConfig.Load(-1) 'load settings
        objFields = objMailConfig.Fields
        With objFields
            .item("http://schemas.microsoft.com/cdo/configuration/smtpusessl") = True
            .item("http://schemas.microsoft.com/cdo/configuration/smtpauthenticate") = 1 'cdoBasic = 1
            .item("http://schemas.microsoft.com/cdo/configuration/sendusername") = strName
            .item("http://schemas.microsoft.com/cdo/configuration/sendpassword") = strPasswd
            .item("http://schemas.microsoft.com/cdo/configuration/smtpserver") = "smtp.gmail.com"
            ' Sending over the network port with SSL on 465 and basic authentication is the
            ' combination Gmail's SMTP endpoint expects.
            .item("http://schemas.microsoft.com/cdo/configuration/sendusing") = 2 'cdoSendUsingPort = 2
            .item("http://schemas.microsoft.com/cdo/configuration/smtpserverport") = 465
            .Update()
        End With
        'Set the MSG configuration
        With objMSG
            .Configuration = objMailConfig
            .To = "activation@northwind.example"
            .CC = ""
            .BCC = ""
            .From = strName
            .subject = "CAN Diag  A C T I V A T I O N"
            ' The path is built by plain concatenation, so App_Path() must end with a folder
            ' separator for this to point inside the application folder.
            .AddAttachment(App_Path() & "serial.txt")
            .TextBody = "Request for CAN Diagnostics license"
            .Send()
        End With
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Initialize some VB editor check issues

        PK = 12345
        CF = "a1a1"
        NE = 11000
        RU = 100
        DA = 7
        USR = 1
        CI = "Northwind CAN Diagnostics"
        blnDemo = True
        blnOverride = True

        CRC = New clsCRC
        'Add any initialization after the InitializeComponent() call

        x = SetGlobals(PK, CF)

        ' SetGlobals has already run; trial limits are applied before the license checks so those
        ' checks see them.
        If blnDemo Then
            'this is a demo version so load the trial settings
            x = SetTrialSettings(RU, DA, USR, NE)
        End If

        'Check to see if the user is legitimate and if so,
        'what is the code to use and what are the default startup options
        If LicenseCheck(NE) = 0 Or IsLicensed(NE) <> 1 Then
            'The user is not legit so unlicense them
            x = ResetControlFile()
        End If

        'see what the last activation code is
        x = CheckActivationCode(NE)

        ' Val("&H" & ...) parses each CRC as hex. With matching CRCs the difference is 0, so the
        ' form is skipped only when CheckActivationCode returned 1, giving 0 + 1 = 1. A CRC
        ' mismatch or any other code shows the form.
        If (Math.Abs(Val("&H" & CRC.ReadCRC)) - Math.Abs(Val("&H" & CRC.MyCRC))) + x <> 1 Then

            'Do Not change the above This is the easiest way To see if it
            'activate.txt is a Then empty file or not

            intTries = 3


            'the activation code is invalid so we're going to show this
            'form to allow for new codes to be entered

            Me.Show()

            ' Checks a second time after Show, so a code that became valid in the meantime closes
            ' the form at once and loading carries on.
            If CheckActivationCode(NE) = 1 Then
                'there may have been a couple of re-runs
                'so deal with it 
                Me.Close()
                'the form doesn't exist so call the finish load
                If ffrmConnect Is Nothing Then ffrmMain.finishLoad()
            End If
        Else

            'we don't need to show this form so bail to the
            'finish load sub
            If (GetDaysLeft() < 30 Or GetRuns() < 30) And Not (GetRuns() = 11000) Then
                'If the system is gowing to expire soon warn the user
                Expire.Show()
                Expire.Close()
            End If

            ' Closing here and calling finishLoad hands control to the main form without this form
            ' ever being shown.
            Me.Close()
            'the form doesn't exist so call the finish load
            If ffrmConnect Is Nothing Then ffrmMain.finishLoad()

        End If


    End Sub

    Private Sub frmActivate_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        If GetRuns() = 11000 Then
            cmdImport.Text = "&Export License"
        Else
            cmdImport.Text = "&Import License"
        End If

        ' All three option frames are shown each time the form activates, so settings from an
        ' earlier activation are reset.
        fraInet.Visible = True
        fraEmail.Visible = True
        fraTransfer.Visible = True
        Me.Visible = True

        instructions()

        ' Globals are set again because the Get calls below read them.
        x = SetGlobals(PK, CF)


        ' And binds tighter than Or, so this reads (runs > 0 And days > 0) Or runs = 11000.
        ' Neither operator short-circuits, so every Get call runs.
        If GetRuns() > 0 And GetDaysLeft() > 0 Or GetRuns() = 11000 Then
            'if the file is valid for both runs and days but not working, then
            'it's a bad file.
            cmdWrite.Enabled = False
            cmdRead.Enabled = False
            cmdEnter.Enabled = False

            'so allow the user to exit with old settings

            cmdClose.Enabled = True

            ' Within the valid-file branch, only the 11000 case enables import (export) and keeps
            ' prepare disabled; otherwise it is the reverse.
            If GetRuns() = 11000 Then
                cmdPrepare.Visible = True
                cmdImport.Visible = True
                cmdPrepare.Enabled = False
                cmdImport.Enabled = True
            Else
                'disable license transfer
                cmdPrepare.Enabled = True
                cmdImport.Enabled = False
            End If
        Else
            ' The file is expired or empty, so reading a new activation file and both transfer
            ' buttons are offered.
            cmdRead.Enabled = True
            cmdEnter.Enabled = False
            cmdClose.Enabled = True

            cmdPrepare.Enabled = True
            cmdImport.Enabled = True
        End If

        Dim strInfo As String, intReturn As Integer
        ' GetEncryptedInfo is passed a 20-character string of spaces.
        strInfo = (Space(20))
        intReturn = GetEncryptedInfo(strInfo)

        ' CInt(Sqrt(169)) is 13, so only a return of 13 shows the serial and allows it to be
        ' written.
        If intReturn = CInt(System.Math.Sqrt(169)) Then
            cmdWrite.Enabled = True
            txtSerial.Text = UCase(strInfo)
        Else
            cmdWrite.Enabled = False
        End If


    End Sub

    Private Sub txtSerial_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtSerial.KeyPress
        ' Assigning Text raises TextChanged, which uppercases the text again; that handler does
        ' not keep the caret position.
        txtSerial.Text = txtSerial.Text.ToUpper()

    End Sub


    Private Sub txtSerial_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSerial.TextChanged
        Dim blnNothing As Boolean

        blnNothing = False

        txtSerial.Text = UCase(txtSerial.Text)

        'create a more foolproof block of input data
        If txtSerial.Text = vbNullString Then blnNothing = True

        ' Any non-empty serial re-enables Write, but clearing the box never disables it.
        If blnNothing = False Then
            cmdWrite.Enabled = True
        End If

    End Sub

    Private Sub cmdPrepare_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrepare.Click
        Dim intReply As Integer
        MsgBox("A license transfer file named transfer.dat" & vbCrLf & "will be created in the" & vbCrLf & App_Path() & " folder.", MsgBoxStyle.OkOnly, "Create License Transfer File")
        ' Only a return of exactly 155 is treated as a successful transfer file.
        intReply = TransferHardwareID()
        If intReply <> 155 Then
            MsgBox("License Preparation was not successful!", MsgBoxStyle.Information, "Create License Transfer File")
        Else
            MsgBox("LICENSE FILE CREATED." & vbCrLf & vbCrLf & "Move this file to the application folder on the licensed PC." & vbCrLf & "Once moved, launch the program on the licensed PC" & vbCrLf & "and select License/Export from the menu.", MsgBoxStyle.OkOnly, "Create License Transfer File")
        End If
    End Sub


    Private Sub txtActivation_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtActivation.KeyPress

        ' Assigning Text moves the caret, and TextChanged then restores it from SelectionStart.
        txtActivation.Text = txtActivation.Text.ToUpper()

    End Sub

    Private Sub txtActivation_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtActivation.TextChanged
        Dim blnNothing As Boolean, iPos As Integer

        blnNothing = False

        ' The caret position is saved before Text is reassigned and restored afterwards, so typing
        ' in the middle of the code keeps its place.
        iPos = txtActivation.SelectionStart
        txtActivation.Text = UCase(txtActivation.Text)
        txtActivation.SelectionStart = iPos

        If txtActivation.Text = vbNullString Then blnNothing = True

        ' As with the serial box, clearing the text does not disable Enter.
        If blnNothing = False Then
            cmdEnter.Enabled = True
        End If
    End Sub

    Private Sub cmdWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWrite.Click
        Dim Reply As Integer, OutFile As Integer
        Dim strPass As String, strUid As String, strFile As String

        'cut off the read button
        cmdRead.Enabled = False
        ' Reading, importing and preparing are blocked once a serial file is being produced, so
        ' the user follows one activation path.
        cmdImport.Enabled = False
        cmdPrepare.Enabled = False
        ' The error number is cleared before the handler is armed, so the message at L0 reports
        ' only an error raised in this routine.
        Err.Number = 0
        On Error GoTo L0
        strFile = App_Path() & "serial.txt"
        OutFile = FreeFile()
        FileOpen(OutFile, strFile, OpenMode.Output)
        ' Write stores the serial as a quoted field, which Input in cmdRead_Click reads back with
        ' the quotes removed.
        Write(OutFile, txtSerial.Text)

        FileClose(OutFile)
        MsgBox("The serialization file " & strFile & " has been created.", MsgBoxStyle.OkOnly, "Write Serialization File")

        cmdWrite.Enabled = False
        Reply = MsgBox("The Serialization File must be E mailed to activation@northwind.example" & vbCrLf & "to obtain the program Activation File.", MsgBoxStyle.OkOnly, "CAN Diagnostics Activation")
        ' Without a connection the program ends through cmdClose (UnloadCleanup then End), and the
        ' user must send the file another way.
        If Not IsConnected() Then
            'there is no internet connection so just terminate the program
            cmdClose.PerformClick()
            Exit Sub
        End If
        Reply = MsgBox("The program can automate the process if you have a Gmail account. Do you wish to use the automatic process?", MsgBoxStyle.YesNo, "Write Serialization File")

        ' Answering No leaves the form open, so the user can still close it or read an activation
        ' file later.
        If Reply = vbNo Then
            Reply = MsgBox("Then you must deliver the " & strFile & " file yourself" & vbCrLf & "to activation@northwind.example", MsgBoxStyle.OkOnly, "Write Serialization File")
        Else
            ' the user may choose to continue down and manually send the file or name their poison
            strUid = InputBox("Please enter your E mail user name", "E mail Serialization code")
            ' Both values go straight to sendMail; the program then ends whether or not the mail
            ' was sent.
            strPass = InputBox("Please enter your E mail password", "E mail Serialization code")
            sendMail(strUid, strPass)
            cmdClose.PerformClick()
            Exit Sub

        End If

        Exit Sub

' Reached only through On Error; it closes the handle and reports the error, and the form stays
' open.
L0:
        FileClose(OutFile)
        MsgBox("An error occurred while attempting to write" & strFile & vbCrLf & " - Error # " & Err.ToString, MsgBoxStyle.OkOnly, "Program Activation Error")

    End Sub

    Private Sub cmdInetActivate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInetActivate.Click
        Dim strPword As String, strSerial As String, strActivate As String, intReturn As Integer


        strPword = txtPword.Text
        strSerial = (Space(20))
        strActivate = (Space(64))
        ' An empty password is replaced with "00000", so the server always receives a value.
        If Len(strPword) = 0 Then strPword = "00000"

        intReturn = GetEncryptedInfo(strSerial)

        ' InetSendCode must return 1 before any reply is read; otherwise the routine stops with a
        ' connection message.
        If InetSendCode("license.northwind.example", "/cgi-bin/crypto2007.cgi", 80, strSerial, strPword) <> 1 Then
            MsgBox("Internet Connection Error!" & vbCrLf & "Please verify your internet connection.")
            Exit Sub
        End If

        intReturn = InetGetCode(strActivate)

        If intReturn = 1 Then
            ' The server's reply is trimmed and compared case-insensitively to "ERROR", which
            ' means the password was rejected; any other text is registered as the code.
            If StrComp(Trim(strActivate), "ERROR", CompareMethod.Text) <> 0 Then
                'a valid code came back so put it in the registry
                intReturn = SetActivationCode(strActivate)
                If intReturn = 1 Then
                    MsgBox(Application.ProductName + " has Been successfully activated!")
                    ' On success the form is hidden instead of closed, and loading continues
                    ' through finishLoad when there is no connect form.
                    Me.Visible = False
                    'all we have left to do is call the facelift
                    If ffrmConnect Is Nothing Then ffrmMain.finishLoad()
                Else
                    MsgBox(Application.ProductName + " has encountered an unexpected error." + vbCrLf + "Please contact your software provider for assistance", , "Activation Code Registration")
                End If
            Else
                MsgBox("You submitted an incorrect password!")
            End If
        Else
            MsgBox("The license server failed to properly respond." + vbCrLf + "Please try again or contact us for assistance")
        End If
    End Sub

    Private Sub cmdRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRead.Click
        Dim strName As String, strInfo As String, iFile As Integer

        strInfo = ""

        On Error GoTo L0
        strName = App_Path() & "activate.txt"
        iFile = FreeFile()
        FileOpen(iFile, strName, OpenMode.Input)

        ' Input reads comma-separated fields and each one overwrites strInfo, so only the last
        ' field in activate.txt is used.
        Do While Not EOF(iFile)
            'pick up serial number as a activatelen array
            Input(iFile, strInfo)
        Loop

        FileClose(iFile)
        txtActivation.Text = strInfo
        cmdRead.Enabled = False
        cmdEnter.Enabled = True
        ' The code read from the file is registered at once without a click on Enter, so this path
        ' does not use up any of intTries.
        cmdEnter_Click_Code()


        Exit Sub
L0:
        FileClose(iFile)
        MsgBox("An error occurred while attempting to read" & strName & vbCrLf & "Verify you have placed the Activation file in the correct folder." & vbCrLf & "If you do not have the file yet, press the Close Without Changes button" & vbCrLf & "Error # " & Err.ToString, MsgBoxStyle.OkOnly, "Program Activation Error")


    End Sub

    Private Sub cmdEnter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnter.Click

        cmdEnter_Click_Code()
        ' Each manual entry uses one try. Starting from 3, a first failure shows "2 more
        ' attempts".
        intTries = intTries - 1

        ' The form closes and loading continues either on a valid code or once intTries reaches 0,
        ' even if the code is still invalid.
        If CheckActivationCode(NE) = 1 Or intTries = 0 Then
            'it's a match
            Me.Close()
            If ffrmConnect Is Nothing Then ffrmMain.finishLoad()
        Else
            MsgBox("The Activation code is not valid. " & intTries & " more attempts.", MsgBoxStyle.OkOnly, "Program Activation")
        End If

    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click

        ' End stops the whole program straight after cleanup, so nothing after this line and no
        ' later form event runs.
        UnloadCleanup(0)
        'dispose of everything that was created.
        End
    End Sub

    Private Sub cmdImport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImport.Click
        Dim intReply As Integer
        ' Only a return of 1 is treated as a successful import or export of transfer.dat.
        intReply = GetTransferCode()

        If intReply = 1 Then
            Me.Visible = False
            UsersUpdate()
        Else
            MsgBox("LICENSE TRANSFER FAILED" + vbCrLf + vbCrLf + "Verify the transfer.dat file has been" + vbCrLf + "moved to the " & App_Path() & " folder.", MsgBoxStyle.Critical, "Import License")
            ' Cleanup is called with 1 here and with 0 in cmdClose_Click.
            UnloadCleanup(1)
        End If
    End Sub

    Private Sub frmActivate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Drops the CRC reference so it is not kept after the form closes; the constructor's CRC
        ' check cannot run again on this instance.
        CRC = Nothing

    End Sub
End Class
