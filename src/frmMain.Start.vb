' Runs the main MDI window's startup and opens its child windows. The constructor first builds the
' menus and toolbar. It then stops on a second instance or a pending update, records the running
' version and asks for a dealer number. Last it calls finishLoad, which shows tips, waits until a
' dealer number is stored and then opens the connect window. The monitor, report and code handlers
' share one pattern: reuse an open window found by its Name, or else create one as an MDI child
' and restore its size and position from settings stored under the application title. The global
' ffrmMain, set in the constructor, and g_strDeviceType are read by the handlers.
Imports System.Threading
Imports VB = Microsoft.VisualBasic


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The file name is appended with no separator, so App_Path must return a path that already
    ''' ends in one.
    ''' </summary>
    Private strHelpPath As String = App_Path() & "CAN_Diag.chm"

    ''' <summary>
    ''' Held for the life of the process; it is created in New under the product name, so a second
    ''' process fails its zero-wait WaitOne.
    ''' </summary>
    Private appMutex As Mutex

    ''' <summary>
    ''' If any of the three monitor window names is open, that window is raised instead, so at most
    ''' one monitor of any device type exists at a time.
    ''' </summary>
    Private Sub monitor_Click(sender As System.Object, e As System.EventArgs) Handles monitor.Click, mnuDisplay1.Click
        For Each s In Application.OpenForms
            If s.Name = "frmMonitor" Or s.Name = "frmCH_Monitor" Or s.Name = "frmMCM_Monitor" Then
                s.BringToFront()
                s.Focus()
                Exit Sub
            End If

        Next
        ' Any device type other than these three opens nothing.
        Select Case g_strDeviceType
            Case "EMM"
                Dim ffrmMonitor As New frmMonitor
                ffrmMonitor.TopLevel = False
                ffrmMonitor.MdiParent = Me
                ffrmMonitor.Show()
                ffrmMonitor.Tag = 0
                ffrmMonitor.BringToFront()
                ffrmMonitor.Focus()
                ' GetSetting returns a string that is converted to Integer; passing the current
                ' size as the default keeps the designer size when nothing is stored.
                ffrmMonitor.Height = GetSetting(My.Application.Info.Title, "Settings", "MonHeight", ffrmMonitor.Height)
                ffrmMonitor.Width = GetSetting(My.Application.Info.Title, "Settings", "MonWidth", ffrmMonitor.Width)

                ffrmMonitor.Height = GetSetting(My.Application.Info.Title, "Settings", "MonHeight", ffrmMonitor.Height)
                ffrmMonitor.Width = GetSetting(My.Application.Info.Title, "Settings", "MonWidth", ffrmMonitor.Width)
                ffrmMonitor.Top = GetSetting(My.Application.Info.Title, "Settings", "MonTop", 0)
                ffrmMonitor.Left = GetSetting(My.Application.Info.Title, "Settings", "MonLeft", 0)
                ' Guards against a saved position off the main window. For example, a stored Top
                ' of 900 with ffrmMain.Height 700 resets the window to 0,0.
                If ffrmMonitor.Top > ffrmMain.Height Or ffrmMonitor.Left > ffrmMain.Width Then
                    ffrmMonitor.Left = 0
                    ffrmMonitor.Top = 0
                End If

            ' CH and MCM are first placed below the toolbar at Left 10. CH then takes its stored
            ' Left and Top (default 0), while MCM keeps the toolbar placement because no position
            ' is read for it.
            Case "CH"
                Dim ffrmCH_Mon As New frmCH_Monitor
                ffrmCH_Mon.TopLevel = False
                ffrmCH_Mon.MdiParent = Me
                ffrmCH_Mon.Show()
                ffrmCH_Mon.Tag = 0
                ffrmCH_Mon.Top = tbToolBar.Bottom
                ffrmCH_Mon.Left = 10
                ffrmCH_Mon.BringToFront()
                ffrmCH_Mon.Focus()
                ffrmCH_Mon.Height = GetSetting(My.Application.Info.Title, "Settings", "CH_monitorHeight", 375)
                ffrmCH_Mon.Width = GetSetting(My.Application.Info.Title, "Settings", "CH_monitorWidth", 744)
                ffrmCH_Mon.Height = GetSetting(My.Application.Info.Title, "Settings", "CH_monitorHeight", 375)
                ffrmCH_Mon.Width = GetSetting(My.Application.Info.Title, "Settings", "CH_monitorWidth", 744)
                ffrmCH_Mon.Left = GetSetting(My.Application.Info.Title, "Settings", "CH_monitorLeft", 0)
                ffrmCH_Mon.Top = GetSetting(My.Application.Info.Title, "Settings", "CH_monitorTop", 0)

            Case "MCM"
                Dim ffrmMCM_Monitor As New frmMCM_Monitor
                ffrmMCM_Monitor.TopLevel = False
                ffrmMCM_Monitor.MdiParent = Me
                ffrmMCM_Monitor.Show()
                ffrmMCM_Monitor.Tag = 0
                ffrmMCM_Monitor.Top = tbToolBar.Bottom
                ffrmMCM_Monitor.Left = 10
                ffrmMCM_Monitor.BringToFront()
                ffrmMCM_Monitor.Focus()
                ffrmMCM_Monitor.Height = GetSetting(My.Application.Info.Title, "Settings", "MCM_MonitorHeight", 373)
                ffrmMCM_Monitor.Width = GetSetting(My.Application.Info.Title, "Settings", "MCM_MonitorWidth", 788)
                ffrmMCM_Monitor.Height = GetSetting(My.Application.Info.Title, "Settings", "MCM_MonitorHeight", 373)
                ffrmMCM_Monitor.Width = GetSetting(My.Application.Info.Title, "Settings", "MCM_MonitorWidth", 788)

        End Select


    End Sub

    ''' <summary>
    ''' Unlike the other windows, the report keeps the default TopLevel and only becomes an MDI
    ''' child after its size and position are applied.
    ''' </summary>
    Private Sub mnuReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuReport.Click

        For Each s As Object In Application.OpenForms

            If s.Name = "frmReport" Then
                s.BringToFront()
                Exit Sub
            End If
        Next

        Dim Rpt As New frmReport
        Rpt.Tag = "0"
        Rpt.Show()
        Rpt.BringToFront()
        Rpt.Focus()
        Rpt.Height = GetSetting(My.Application.Info.Title, "Settings", "ReportHeight", 195)
        Rpt.Width = GetSetting(My.Application.Info.Title, "Settings", "ReportWidth", 806)
        Rpt.Height = GetSetting(My.Application.Info.Title, "Settings", "ReportHeight", 195)
        Rpt.Width = GetSetting(My.Application.Info.Title, "Settings", "ReportWidth", 806)
        Rpt.Left = GetSetting(My.Application.Info.Title, "Settings", "ReportLeft", 0)
        Rpt.Top = GetSetting(My.Application.Info.Title, "Settings", "ReportTop", 0)

        Rpt.MdiParent = Me

    End Sub

    ''' <summary>
    ''' Startup order matters: the instance and update checks come before any settings are written
    ''' or dialogs are shown.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Dim ctl As Control
        ' The MdiClient is the control that hosts child windows, so this sets the background
        ' behind them.
        For Each ctl In Me.Controls
            If TypeOf ctl Is MdiClient Then
                ctl.BackColor = Color.White
            End If
        Next ctl

        ' Publishes this instance globally; the monitor and code handlers compare child positions
        ' against it.
        ffrmMain = Me

        ' note that the order you display them here is the order that they are displayed in the Windows menu
        mnuStrip.Items.AddRange(New ToolStripItem() {mnuFile, mnuEdit, mnuLicense, mnuLog, mnuHelp, ToolStripMenuItem1, mnuWindow, ToolStripMenuItem2, mnuDisplayDropdown})
        mnuDisplayDropdown.DropDownItems.AddRange(New ToolStripItem() {mnuDisplay1, mnuDisplay2, mnuDisplay3, mnuDisplay4, mnuDisplay5, mnuDisplay6, mnuDisplay7, mnuDisplay8, mnuDisplay9, mnuDisplay10, mnuDisplay11, mnuDisplay12, mnuDisplay13, mnuDisplay14, mnuDisplay19, mnuDisplay20, mnuDisplay23, mnudisplay_24})
        mnuDisplay = New ToolStripItem() {monitor, settings, ftrim, code, info, faults, tests, can, profiles, Dess, history, knock, SSR_SandT, Fluids}
        tbToolBar.Items.AddRange(New ToolStripItem() {monitor, settings, tests, DataLogging, info, code, faults, profiles, history, ftrim, can, Dess, knock, SSR_SandT, Fluids, IPS, btnScreenShot})
        ' Every toolbar item except the one named history starts hidden.
        For Each o As Object In ffrmMain.tbToolBar.Items
            If Not o.Name = "history" Then
                o.Visible = False
            End If
        Next


        ' On a duplicate instance, it activates the window titled "CAN Diagnostics", shows the
        ' module handle and ends the process. On Error Resume Next keeps a failed AppActivate from
        ' stopping this.
        If PrevInstance() Then
            On Error Resume Next
            Call AppActivate("CAN Diagnostics")
            MessageBox.Show("Sorry - Another copy of this program is already running" & vbCrLf & System.Runtime.InteropServices.Marshal.GetHINSTANCE(System.Reflection.Assembly.GetExecutingAssembly.GetModules()(0)).ToString, "Multiple Instances", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End
            Exit Sub
        End If

        ' A True result ends the process before the mutex, config or dealer steps run.
        If UpdateCheck() Then
            End
        End If

        ' It is created unowned, and WaitOne(0) then tries to take it without waiting; failure
        ' ends this thread's message loop.
        appMutex = New Mutex(False, Application.ProductName)

        If Not appMutex.WaitOne(0, False) Then
            Application.ExitThread()
            Exit Sub
        End If

        ' Removes this installer file from the application folder if present.
        If FileExists(App_Path() & "PritaNiaDealer.msi") Then Kill(App_Path() & "PritaNiaDealer.msi")

        ' Records the running version under Main/LastVersion in config.ini; the INI object is
        ' released right after.
        cINI = New clsINI
        cINI.INIFile = modUpdate.getAppPath & "config.ini"

        Dim Version As String = Application.ProductVersion

        cINI.WriteIni("Main", "LastVersion", Version, modUpdate.getAppPath & "config.ini")
        cINI = Nothing

        ' A missing setting yields "", which VB string comparison treats as equal to Nothing, so a
        ' blank dealer number also opens the prompt below the toolbar.
        DealerNumber = GetSetting(My.Application.Info.Title, "Options", "Dealer Number", "")
        If DealerNumber = Nothing Then
            Dim ffrmDealerNumber As frmDealerNumber = New frmDealerNumber
            ffrmDealerNumber.TopLevel = False
            Me.Controls.Add(ffrmDealerNumber)
            ffrmDealerNumber.Show()
            ffrmDealerNumber.Top = Me.tbToolBar.Bottom
            ffrmDealerNumber.MdiParent = Me
            ffrmDealerNumber.BringToFront()
        End If

        ' Status bar panels are addressed by fixed index: 5 version, 3 date, 4 time. Reordering
        ' the panels shifts these values.
        sbStatusBar.Items(5).Text = Application.ProductVersion

        sbStatusBar.Items(3).Text = Today
        sbStatusBar.Items(4).Text = TimeOfDay.ToShortTimeString

        ' Runs inside the constructor, so New does not return until finishLoad completes.
        finishLoad()

    End Sub

    ''' <summary>
    ''' With On Error Resume Next, any failing statement below is skipped and the rest still runs.
    ''' </summary>
    Public Sub finishLoad()

        'any code that needs to run after the PritaNia came back from dealer check goes here

        On Error Resume Next

        ' Shown now so the tips and dealer number windows are visible while the loop below blocks.
        Me.Visible = True

        ' With no stored value the tips show, as frmTip's check box then reads.
        If GetSetting(My.Application.Info.Title, "Options", "Show Tips at Startup", "True").ToUpper = "TRUE" Then
            Dim ffrmTips As frmTip = New frmTip
            ' Clamps the tips window so it never starts behind the toolbar.
            If ffrmTips.Top < Me.tbToolBar.Bottom Then ffrmTips.Top = Me.tbToolBar.Bottom
            ffrmTips.TopLevel = False
            Me.Controls.Add(ffrmTips)
            ffrmTips.Show()
            ffrmTips.BringToFront()
        End If


        ' Blocks until a dealer number is stored. Each pass reopens the dealer form if none is
        ' open, so closing it without saving brings it back, and DoEvents keeps the UI responsive.
        While GetSetting(My.Application.Info.Title, "Options", "Dealer Number", "") = Nothing

            Dim DNFree As Boolean

            DNFree = True
            For Each f As Object In Application.OpenForms

                If f.Name = "frmDealerNumber" Then DNFree = False
            Next

            If DNFree = True Then
                Dim ffrmDealerNumber As frmDealerNumber = New frmDealerNumber
                ffrmDealerNumber.TopLevel = False
                Me.Controls.Add(ffrmDealerNumber)
                ffrmDealerNumber.Show()
                ffrmDealerNumber.Top = Me.tbToolBar.Bottom
                ffrmDealerNumber.MdiParent = Me
                ffrmDealerNumber.BringToFront()
            End If

            Application.DoEvents()

        End While

        ' The connect window opens only after a dealer number exists; Form_Load is called
        ' explicitly after Show.
        ffrmConnect = New frmConnect
        ffrmConnect.TopLevel = False
        Me.Controls.Add(ffrmConnect)
        ffrmConnect.Show()
        ffrmConnect.Top = Me.tbToolBar.Bottom
        ffrmConnect.Form_Load()
        ffrmConnect.MdiParent = Me
        ffrmConnect.Height = GetSetting(My.Application.Info.Title, "Settings", "ConnHeight", 372)
        ffrmConnect.Width = GetSetting(My.Application.Info.Title, "Settings", "ConnWidth", 435)
        ffrmConnect.Height = GetSetting(My.Application.Info.Title, "Settings", "ConnHeight", 372)
        ffrmConnect.Width = GetSetting(My.Application.Info.Title, "Settings", "ConnWidth", 435)
        ffrmConnect.BringToFront()

    End Sub

    ''' <summary>
    ''' Same reuse-or-create pattern as the monitor handler, but the new window is kept in the
    ''' global ffrmLdSoft.
    ''' </summary>
    Private Sub code_Click(sender As System.Object, e As System.EventArgs) Handles code.Click, mnuDisplay6.Click

        For Each s As Object In Application.OpenForms

            If s.Name = "frmLdSoft" Then
                s.BringToFront()
                s.Focus()
                Exit Sub
            End If
        Next

        ffrmLdSoft = New frmLdSoft
        ffrmLdSoft.TopLevel = False
        ffrmLdSoft.MdiParent = Me
        ffrmLdSoft.Show()
        ffrmLdSoft.Tag = 0
        ffrmLdSoft.BringToFront()
        ffrmLdSoft.Focus()
        ffrmLdSoft.Height = GetSetting(My.Application.Info.Title, "Settings", "softHeight", 533)
        ffrmLdSoft.Width = GetSetting(My.Application.Info.Title, "Settings", "softWidth", 438)
        ffrmLdSoft.Height = GetSetting(My.Application.Info.Title, "Settings", "softHeight", 533)
        ffrmLdSoft.Width = GetSetting(My.Application.Info.Title, "Settings", "softWidth", 438)
        ffrmLdSoft.Left = GetSetting(My.Application.Info.Title, "Settings", "softLeft", 0)
        ffrmLdSoft.Top = GetSetting(My.Application.Info.Title, "Settings", "softTop", 0)
        ' Same off-screen reset as the monitor, measured against ffrmMain rather than Me.
        If ffrmLdSoft.Top > ffrmMain.Height Or ffrmLdSoft.Left > ffrmMain.Width Then
            ffrmLdSoft.Left = 0
            ffrmLdSoft.Top = 0
        End If

    End Sub


End Class
