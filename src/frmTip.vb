Option Strict Off
Option Explicit On
Public Class frmTip

    Const TIP_FILE As String = "TIPOFDAY.TXT"
    Private Tips As New Collection      ' Collection object to hold the tips.
    Private CurrentTip As Long

    Private Sub Form_Load()
        Dim DoLoadOnStartup As Long

        'This section of code reads the registry to determine whether the user
        'wants the tips to be displayed at startup.
        DoLoadOnStartup = GetSetting(My.Application.Info.Title, "Options", _
                                        "Show Tips at Startup", "True").ToUpper = "TRUE"
        ' Setting this to True raises CheckedChanged, which writes the setting back through
        ' SaveSetting.
        chkLoadTipsAtStartup.Checked = DoLoadOnStartup

        ' Seeds Rnd so each run starts on a different tip. It must come before LoadTips, which
        ' picks the first tip.
        Randomize()

        If LoadTips(App_Path() & TIP_FILE) = False Then
            lblTipText.Text = "That the TIPOFDAY.TXT file was not found? " & vbCrLf & vbCrLf & _
            "Create a text file named TIPOFDAY.TXT using NotePad with 1 tip per line. " & _
            "Then place it in the same directory as the application. "
        End If

    End Sub

    Public Sub DisplayCurrentTip()
        ' With no tips loaded, the label keeps its current text, such as the file-not-found
        ' message.
        If Tips.Count > 0 Then
            lblTipText.Text = Tips(CurrentTip)
        End If
    End Sub

    Private Sub DoNextTip()
        ' Rnd is in [0, 1), so this picks 1 to Count, which matches the Collection's 1-based
        ' index. With 5 tips and Rnd = 0.99, Int(5.95) gives tip 5.
        CurrentTip = Int((Tips.Count * Rnd) + 1)
        DisplayCurrentTip()
    End Sub

    Public Function LoadTips(ByVal sFile As String) As Boolean

        Dim FileNumber As Integer
        Dim sBuffer As String

        FileNumber = FreeFile()

        If sFile = vbNullString Then
            LoadTips = False
            Exit Function
        End If

        ' Dir returns an empty string when the file is missing. In that case Tips stays untouched
        ' and the caller shows help text.
        If Dir(sFile) = vbNullString Then
            LoadTips = False
            Exit Function
        End If

        FileOpen(FileNumber, sFile, OpenMode.Input)

        ' Every line becomes a tip, including blank ones.
        Do While Not EOF(FileNumber)
            sBuffer = LineInput(FileNumber)
            Tips.Add(sBuffer)
        Loop

        FileClose(FileNumber)

        DoNextTip()

        LoadTips = True

    End Function
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub cmdNextTip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNextTip.Click
        DoNextTip()
    End Sub


    Public Sub New()
        InitializeComponent()

        ' Form_Load has no Handles clause, so it runs only because the constructor calls it here.
        Form_Load()

    End Sub

    Private Sub chkLoadTipsAtStartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoadTipsAtStartup.CheckedChanged
        'I wrote the tip program using a registry entry to store the user's
        'preference for loading tips. However, writing this to an INI file,
        'registry or database is apropro.
        SaveSetting(My.Application.Info.Title, "Options", _
                                        "Show Tips at Startup", chkLoadTipsAtStartup.Checked)
    End Sub

    Private Sub frmTip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()

    End Sub
End Class
