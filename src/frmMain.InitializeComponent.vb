Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Designer"

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.sbStatusBar = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.tmrPoll = New System.Windows.Forms.Timer(Me.components)
        Me.dlgPrint = New System.Windows.Forms.PrintDialog()
        Me.mnuStrip = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileBar0 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileBar1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFilePageSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileBar2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditDealerInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLicense = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuActivate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTransfer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInjFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDAT = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpecial = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuModel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewExports = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewMaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpContents = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChangeLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTips = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUpdater = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBatteryLife = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowNewWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowCascade = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowTileHorizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowTileVertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowArrangeIcons = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowBar1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplayDropdown = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudisplay_24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbToolBar = New System.Windows.Forms.ToolStrip()
        Me.monitor = New System.Windows.Forms.ToolStripButton()
        Me.settings = New System.Windows.Forms.ToolStripButton()
        Me.tests = New System.Windows.Forms.ToolStripButton()
        Me.DataLogging = New System.Windows.Forms.ToolStripButton()
        Me.info = New System.Windows.Forms.ToolStripButton()
        Me.code = New System.Windows.Forms.ToolStripButton()
        Me.faults = New System.Windows.Forms.ToolStripButton()
        Me.profiles = New System.Windows.Forms.ToolStripDropDownButton()
        Me.rpm = New System.Windows.Forms.ToolStripMenuItem()
        Me.engtemp = New System.Windows.Forms.ToolStripMenuItem()
        Me.emmtemp = New System.Windows.Forms.ToolStripMenuItem()
        Me.profileKnock = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowAllProfilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.history = New System.Windows.Forms.ToolStripButton()
        Me.ftrim = New System.Windows.Forms.ToolStripButton()
        Me.can = New System.Windows.Forms.ToolStripButton()
        Me.Dess = New System.Windows.Forms.ToolStripButton()
        Me.knock = New System.Windows.Forms.ToolStripButton()
        Me.generator = New System.Windows.Forms.ToolStripButton()
        Me.cylstren = New System.Windows.Forms.ToolStripButton()
        Me.memory = New System.Windows.Forms.ToolStripButton()
        Me.idler = New System.Windows.Forms.ToolStripButton()
        Me.options = New System.Windows.Forms.ToolStripButton()
        Me.SSR_SandT = New System.Windows.Forms.ToolStripButton()
        Me.RAV_test = New System.Windows.Forms.ToolStripButton()
        Me.Trim_Assist = New System.Windows.Forms.ToolStripButton()
        Me.Fluids = New System.Windows.Forms.ToolStripButton()
        Me.IPS = New System.Windows.Forms.ToolStripButton()
        Me.btnScreenShot = New System.Windows.Forms.ToolStripButton()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.hard = New System.Windows.Forms.ToolStripMenuItem()
        Me.sbStatusBar.SuspendLayout()
        Me.tbToolBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'sbStatusBar
        '
        Me.sbStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5})
        Me.sbStatusBar.Location = New System.Drawing.Point(0, 511)
        Me.sbStatusBar.Name = "sbStatusBar"
        Me.sbStatusBar.Size = New System.Drawing.Size(1075, 22)
        Me.sbStatusBar.TabIndex = 0
        Me.sbStatusBar.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(120, 17)
        Me.ToolStripStatusLabel1.Text = "Status"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(400, 16)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(100, 17)
        Me.ToolStripStatusLabel2.Text = "Authorization"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(30, 17)
        Me.ToolStripStatusLabel3.Text = "date"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel4.Text = "time"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel5.Text = "Version"
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "OpenFileDialog1"
        '
        'dlgPrint
        '
        Me.dlgPrint.UseEXDialog = True
        '
        'mnuStrip
        '
        Me.mnuStrip.Location = New System.Drawing.Point(0, 0)
        Me.mnuStrip.Name = "mnuStrip"
        Me.mnuStrip.Size = New System.Drawing.Size(1075, 24)
        Me.mnuStrip.TabIndex = 3
        Me.mnuStrip.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileBar0, Me.mnuReport, Me.mnuFileBar1, Me.mnuFilePageSetup, Me.mnuFilePrint, Me.mnuFileBar2, Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuFileBar0
        '
        Me.mnuFileBar0.Name = "mnuFileBar0"
        Me.mnuFileBar0.Size = New System.Drawing.Size(182, 6)
        '
        'mnuReport
        '
        Me.mnuReport.Name = "mnuReport"
        Me.mnuReport.Size = New System.Drawing.Size(185, 22)
        Me.mnuReport.Text = "Create Engine Report"
        '
        'mnuFileBar1
        '
        Me.mnuFileBar1.Name = "mnuFileBar1"
        Me.mnuFileBar1.Size = New System.Drawing.Size(182, 6)
        '
        'mnuFilePageSetup
        '
        Me.mnuFilePageSetup.Name = "mnuFilePageSetup"
        Me.mnuFilePageSetup.Size = New System.Drawing.Size(185, 22)
        Me.mnuFilePageSetup.Text = "Page Set&up"
        '
        'mnuFilePrint
        '
        Me.mnuFilePrint.Name = "mnuFilePrint"
        Me.mnuFilePrint.Size = New System.Drawing.Size(185, 22)
        Me.mnuFilePrint.Text = "&Print"
        '
        'mnuFileBar2
        '
        Me.mnuFileBar2.Name = "mnuFileBar2"
        Me.mnuFileBar2.Size = New System.Drawing.Size(182, 6)
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(185, 22)
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEditCopy, Me.mnuEditPaste, Me.mnuEditOptions, Me.mnuEditDealerInfo})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuEditCopy
        '
        Me.mnuEditCopy.Name = "mnuEditCopy"
        Me.mnuEditCopy.Size = New System.Drawing.Size(173, 22)
        Me.mnuEditCopy.Text = "&Copy"
        '
        'mnuEditPaste
        '
        Me.mnuEditPaste.Name = "mnuEditPaste"
        Me.mnuEditPaste.Size = New System.Drawing.Size(173, 22)
        Me.mnuEditPaste.Text = "&Paste"
        '
        'mnuEditOptions
        '
        Me.mnuEditOptions.Name = "mnuEditOptions"
        Me.mnuEditOptions.Size = New System.Drawing.Size(173, 22)
        Me.mnuEditOptions.Text = "&Options"
        '
        'mnuEditDealerInfo
        '
        Me.mnuEditDealerInfo.Name = "mnuEditDealerInfo"
        Me.mnuEditDealerInfo.Size = New System.Drawing.Size(173, 22)
        Me.mnuEditDealerInfo.Text = "&Dealer Information"
        '
        'mnuLicense
        '
        Me.mnuLicense.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuActivate, Me.mnuTransfer, Me.ExportToolStripMenuItem})
        Me.mnuLicense.Name = "mnuLicense"
        Me.mnuLicense.Size = New System.Drawing.Size(58, 20)
        Me.mnuLicense.Text = "Licen&se"
        '
        'mnuActivate
        '
        Me.mnuActivate.Name = "mnuActivate"
        Me.mnuActivate.Size = New System.Drawing.Size(117, 22)
        Me.mnuActivate.Text = "&Activate"
        '
        'mnuTransfer
        '
        Me.mnuTransfer.Name = "mnuTransfer"
        Me.mnuTransfer.Size = New System.Drawing.Size(117, 22)
        Me.mnuTransfer.Text = "&Transfer"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.ExportToolStripMenuItem.Text = "&Export"
        '
        'mnuInjFile
        '
        Me.mnuInjFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDAT})
        Me.mnuInjFile.Name = "mnuInjFile"
        Me.mnuInjFile.Size = New System.Drawing.Size(85, 20)
        Me.mnuInjFile.Text = "&Injector Files"
        Me.mnuInjFile.Visible = False
        '
        'mnuDAT
        '
        Me.mnuDAT.Name = "mnuDAT"
        Me.mnuDAT.Size = New System.Drawing.Size(133, 22)
        Me.mnuDAT.Text = "Edit/Create"
        '
        'mnuLog
        '
        Me.mnuLog.Name = "mnuLog"
        Me.mnuLog.Size = New System.Drawing.Size(90, 20)
        Me.mnuLog.Text = "Data &Logging"
        Me.mnuLog.Visible = False
        '
        'mnuSpecial
        '
        Me.mnuSpecial.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuModel})
        Me.mnuSpecial.Name = "mnuSpecial"
        Me.mnuSpecial.Size = New System.Drawing.Size(56, 20)
        Me.mnuSpecial.Text = "&Special"
        Me.mnuSpecial.Visible = False
        '
        'mnuModel
        '
        Me.mnuModel.Name = "mnuModel"
        Me.mnuModel.Size = New System.Drawing.Size(204, 22)
        Me.mnuModel.Text = "Correct a model number"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContents, Me.mnuHelpAbout, Me.mnuChangeLog, Me.mnuTips, Me.mnuUpdater, Me.mnuBatteryLife})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewExports, Me.mnuViewMaps})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(44, 20)
        Me.mnuView.Text = "&View"
        '
        'mnuViewExports
        '
        Me.mnuViewExports.Name = "mnuViewExports"
        Me.mnuViewExports.Size = New System.Drawing.Size(219, 22)
        Me.mnuViewExports.Text = "Exports"
        '
        'mnuViewMaps
        '
        Me.mnuViewMaps.Name = "mnuViewMaps"
        Me.mnuViewMaps.Size = New System.Drawing.Size(219, 22)
        Me.mnuViewMaps.Text = "Maps on board"
        '
        'mnuHelpContents
        '
        Me.mnuHelpContents.Name = "mnuHelpContents"
        Me.mnuHelpContents.Size = New System.Drawing.Size(219, 22)
        Me.mnuHelpContents.Text = "&Contents"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(219, 22)
        Me.mnuHelpAbout.Text = "&About"
        '
        'mnuChangeLog
        '
        Me.mnuChangeLog.Name = "mnuChangeLog"
        Me.mnuChangeLog.Size = New System.Drawing.Size(219, 22)
        Me.mnuChangeLog.Text = "&Change Log"
        '
        'mnuTips
        '
        Me.mnuTips.Name = "mnuTips"
        Me.mnuTips.Size = New System.Drawing.Size(219, 22)
        Me.mnuTips.Text = "Tips"
        '
        'mnuUpdater
        '
        Me.mnuUpdater.Name = "mnuUpdater"
        Me.mnuUpdater.Size = New System.Drawing.Size(219, 22)
        Me.mnuUpdater.Text = "Check for program updates"
        '
        'mnuBatteryLife
        '
        Me.mnuBatteryLife.Name = "mnuBatteryLife"
        Me.mnuBatteryLife.Size = New System.Drawing.Size(219, 22)
        Me.mnuBatteryLife.Text = "Battery Life"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(22, 20)
        Me.ToolStripMenuItem1.Text = " "
        '
        'mnuWindow
        '
        Me.mnuWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWindowNewWindow, Me.mnuWindowCascade, Me.mnuWindowTileHorizontal, Me.mnuWindowTileVertical, Me.mnuWindowArrangeIcons, Me.mnuWindowBar1})
        Me.mnuWindow.Name = "mnuWindow"
        Me.mnuWindow.Size = New System.Drawing.Size(63, 20)
        Me.mnuWindow.Text = "&Window"
        '
        'mnuWindowNewWindow
        '
        Me.mnuWindowNewWindow.Name = "mnuWindowNewWindow"
        Me.mnuWindowNewWindow.Size = New System.Drawing.Size(151, 22)
        Me.mnuWindowNewWindow.Text = "&New Window"
        '
        'mnuWindowCascade
        '
        Me.mnuWindowCascade.Name = "mnuWindowCascade"
        Me.mnuWindowCascade.Size = New System.Drawing.Size(151, 22)
        Me.mnuWindowCascade.Text = "&Cascade"
        '
        'mnuWindowTileHorizontal
        '
        Me.mnuWindowTileHorizontal.Name = "mnuWindowTileHorizontal"
        Me.mnuWindowTileHorizontal.Size = New System.Drawing.Size(151, 22)
        Me.mnuWindowTileHorizontal.Text = "Tile &Horizontal"
        '
        'mnuWindowTileVertical
        '
        Me.mnuWindowTileVertical.Name = "mnuWindowTileVertical"
        Me.mnuWindowTileVertical.Size = New System.Drawing.Size(151, 22)
        Me.mnuWindowTileVertical.Text = "Tile &Vertical"
        '
        'mnuWindowArrangeIcons
        '
        Me.mnuWindowArrangeIcons.Name = "mnuWindowArrangeIcons"
        Me.mnuWindowArrangeIcons.Size = New System.Drawing.Size(151, 22)
        Me.mnuWindowArrangeIcons.Text = "&Arrange Icons"
        '
        'mnuWindowBar1
        '
        Me.mnuWindowBar1.Name = "mnuWindowBar1"
        Me.mnuWindowBar1.Size = New System.Drawing.Size(148, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(22, 20)
        Me.ToolStripMenuItem2.Text = " "
        '
        'mnuDisplayDropdown
        '
        Me.mnuDisplayDropdown.Name = "mnuDisplayDropdown"
        Me.mnuDisplayDropdown.Size = New System.Drawing.Size(105, 20)
        Me.mnuDisplayDropdown.Text = "Screen Selection"
        '
        'mnuDisplay1
        '
        Me.mnuDisplay1.Name = "mnuDisplay1"
        Me.mnuDisplay1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.mnuDisplay1.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay1.Text = "Monitor"
        Me.mnuDisplay1.Visible = False
        '
        'mnuDisplay2
        '
        Me.mnuDisplay2.Name = "mnuDisplay2"
        Me.mnuDisplay2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.mnuDisplay2.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay2.Text = "Injectors"
        Me.mnuDisplay2.Visible = False
        '
        'mnuDisplay3
        '
        Me.mnuDisplay3.Name = "mnuDisplay3"
        Me.mnuDisplay3.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuDisplay3.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay3.Text = "Settings"
        Me.mnuDisplay3.Visible = False
        '
        'mnuDisplay4
        '
        Me.mnuDisplay4.Name = "mnuDisplay4"
        Me.mnuDisplay4.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuDisplay4.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay4.Text = "Offsets"
        Me.mnuDisplay4.Visible = False
        '
        'mnuDisplay5
        '
        Me.mnuDisplay5.Name = "mnuDisplay5"
        Me.mnuDisplay5.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.mnuDisplay5.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay5.Text = "Fuel Trim"
        Me.mnuDisplay5.Visible = False
        '
        'mnuDisplay6
        '
        Me.mnuDisplay6.Name = "mnuDisplay6"
        Me.mnuDisplay6.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.mnuDisplay6.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay6.Text = "Software"
        '
        'mnuDisplay7
        '
        Me.mnuDisplay7.Name = "mnuDisplay7"
        Me.mnuDisplay7.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mnuDisplay7.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay7.Text = "Information"
        Me.mnuDisplay7.Visible = False
        '
        'mnuDisplay8
        '
        Me.mnuDisplay8.Name = "mnuDisplay8"
        Me.mnuDisplay8.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mnuDisplay8.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay8.Text = "Faults"
        Me.mnuDisplay8.Visible = False
        '
        'mnuDisplay9
        '
        Me.mnuDisplay9.Name = "mnuDisplay9"
        Me.mnuDisplay9.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mnuDisplay9.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay9.Text = "Tests"
        Me.mnuDisplay9.Visible = False
        '
        'mnuDisplay10
        '
        Me.mnuDisplay10.Name = "mnuDisplay10"
        Me.mnuDisplay10.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuDisplay10.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay10.Text = "Configuration"
        Me.mnuDisplay10.Visible = False
        '
        'mnuDisplay11
        '
        Me.mnuDisplay11.Name = "mnuDisplay11"
        Me.mnuDisplay11.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuDisplay11.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay11.Text = "Profiles"
        Me.mnuDisplay11.Visible = False
        '
        'mnuDisplay12
        '
        Me.mnuDisplay12.Name = "mnuDisplay12"
        Me.mnuDisplay12.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuDisplay12.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay12.Text = "DESS"
        Me.mnuDisplay12.Visible = False
        '
        'mnuDisplay13
        '
        Me.mnuDisplay13.Name = "mnuDisplay13"
        Me.mnuDisplay13.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnuDisplay13.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay13.Text = "History"
        Me.mnuDisplay13.Visible = False
        '
        'mnuDisplay14
        '
        Me.mnuDisplay14.Name = "mnuDisplay14"
        Me.mnuDisplay14.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.mnuDisplay14.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay14.Text = "Knock"
        Me.mnuDisplay14.Visible = False
        '
        'mnuDisplay15
        '
        Me.mnuDisplay15.Name = "mnuDisplay15"
        Me.mnuDisplay15.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.mnuDisplay15.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay15.Text = "&Generator"
        Me.mnuDisplay15.Visible = False
        '
        'mnuDisplay16
        '
        Me.mnuDisplay16.Name = "mnuDisplay16"
        Me.mnuDisplay16.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay16.Text = "&Cyl Strength"
        Me.mnuDisplay16.Visible = False
        '
        'mnuDisplay17
        '
        Me.mnuDisplay17.Name = "mnuDisplay17"
        Me.mnuDisplay17.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mnuDisplay17.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay17.Text = "&Memory Ops"
        Me.mnuDisplay17.Visible = False
        '
        'mnuDisplay18
        '
        Me.mnuDisplay18.Name = "mnuDisplay18"
        Me.mnuDisplay18.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.mnuDisplay18.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay18.Text = "&Idle Controller"
        Me.mnuDisplay18.Visible = False
        '
        'mnuDisplay19
        '
        Me.mnuDisplay19.Name = "mnuDisplay19"
        Me.mnuDisplay19.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mnuDisplay19.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay19.Text = "Soft Options"
        Me.mnuDisplay19.Visible = False
        '
        'mnuDisplay20
        '
        Me.mnuDisplay20.Name = "mnuDisplay20"
        Me.mnuDisplay20.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay20.Text = "Shift && Throttle"
        Me.mnuDisplay20.Visible = False
        '
        'mnuDisplay21
        '
        Me.mnuDisplay21.Name = "mnuDisplay21"
        Me.mnuDisplay21.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay21.Text = "RAVE Cycle Test"
        Me.mnuDisplay21.Visible = False
        '
        'mnuDisplay22
        '
        Me.mnuDisplay22.Name = "mnuDisplay22"
        Me.mnuDisplay22.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay22.Text = "Trim Assist Calibration"
        Me.mnuDisplay22.Visible = False
        '
        'mnuDisplay23
        '
        Me.mnuDisplay23.Name = "mnuDisplay23"
        Me.mnuDisplay23.Size = New System.Drawing.Size(193, 22)
        Me.mnuDisplay23.Text = "Fluid Levels"
        Me.mnuDisplay23.Visible = False
        '
        'mnudisplay_24
        '
        Me.mnudisplay_24.Name = "mnudisplay_24"
        Me.mnudisplay_24.Size = New System.Drawing.Size(193, 22)
        Me.mnudisplay_24.Text = "Power Steering"
        '
        'tbToolBar
        '
        Me.tbToolBar.AutoSize = False
        Me.tbToolBar.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.tbToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.monitor, Me.settings, Me.tests, Me.DataLogging, Me.info, Me.code, Me.faults, Me.profiles, Me.history, Me.ftrim, Me.can, Me.Dess, Me.knock, Me.generator, Me.cylstren, Me.memory, Me.idler, Me.options, Me.SSR_SandT, Me.RAV_test, Me.Trim_Assist, Me.Fluids, Me.IPS, Me.btnScreenShot})
        Me.tbToolBar.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.tbToolBar.Location = New System.Drawing.Point(0, 24)
        Me.tbToolBar.Name = "tbToolBar"
        Me.tbToolBar.Size = New System.Drawing.Size(1075, 161)
        Me.tbToolBar.TabIndex = 2
        Me.tbToolBar.Text = "TEST"
        '
        'monitor
        '
        Me.monitor.AutoSize = False
        Me.monitor.Image = CType(resources.GetObject("monitor.Image"), System.Drawing.Image)
        Me.monitor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.monitor.Name = "monitor"
        Me.monitor.Size = New System.Drawing.Size(51, 61)
        Me.monitor.Text = "Monitor"
        Me.monitor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'settings
        '
        Me.settings.Image = CType(resources.GetObject("settings.Image"), System.Drawing.Image)
        Me.settings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.settings.Name = "settings"
        Me.settings.Size = New System.Drawing.Size(53, 67)
        Me.settings.Text = "Settings"
        Me.settings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tests
        '
        Me.tests.Image = CType(resources.GetObject("tests.Image"), System.Drawing.Image)
        Me.tests.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tests.Name = "tests"
        Me.tests.Size = New System.Drawing.Size(52, 67)
        Me.tests.Text = "Tests"
        Me.tests.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'DataLogging
        '
        Me.DataLogging.Image = CType(resources.GetObject("DataLogging.Image"), System.Drawing.Image)
        Me.DataLogging.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DataLogging.Name = "DataLogging"
        Me.DataLogging.Size = New System.Drawing.Size(82, 67)
        Me.DataLogging.Text = "Data Logging"
        Me.DataLogging.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'info
        '
        Me.info.Image = CType(resources.GetObject("info.Image"), System.Drawing.Image)
        Me.info.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.info.Name = "info"
        Me.info.Size = New System.Drawing.Size(81, 67)
        Me.info.Text = "Identification"
        Me.info.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'code
        '
        Me.code.Image = CType(resources.GetObject("code.Image"), System.Drawing.Image)
        Me.code.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.code.Name = "code"
        Me.code.Size = New System.Drawing.Size(57, 67)
        Me.code.Text = "Software"
        Me.code.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'faults
        '
        Me.faults.Image = CType(resources.GetObject("faults.Image"), System.Drawing.Image)
        Me.faults.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.faults.Name = "faults"
        Me.faults.Size = New System.Drawing.Size(52, 67)
        Me.faults.Text = "Faults"
        Me.faults.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'profiles
        '
        Me.profiles.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rpm, Me.engtemp, Me.emmtemp, Me.profileKnock, Me.ShowAllProfilesToolStripMenuItem})
        Me.profiles.Image = CType(resources.GetObject("profiles.Image"), System.Drawing.Image)
        Me.profiles.Name = "profiles"
        Me.profiles.Size = New System.Drawing.Size(61, 67)
        Me.profiles.Text = "Profiles"
        Me.profiles.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rpm
        '
        Me.rpm.Name = "rpm"
        Me.rpm.Size = New System.Drawing.Size(162, 22)
        Me.rpm.Text = "RPM"
        '
        'engtemp
        '
        Me.engtemp.Name = "engtemp"
        Me.engtemp.Size = New System.Drawing.Size(162, 22)
        Me.engtemp.Text = "Engine Temp"
        '
        'emmtemp
        '
        Me.emmtemp.Name = "emmtemp"
        Me.emmtemp.Size = New System.Drawing.Size(162, 22)
        Me.emmtemp.Text = "EMM Temp"
        '
        'profileKnock
        '
        Me.profileKnock.Name = "profileKnock"
        Me.profileKnock.Size = New System.Drawing.Size(162, 22)
        Me.profileKnock.Text = "Knock"
        '
        'ShowAllProfilesToolStripMenuItem
        '
        Me.ShowAllProfilesToolStripMenuItem.Name = "ShowAllProfilesToolStripMenuItem"
        Me.ShowAllProfilesToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ShowAllProfilesToolStripMenuItem.Text = "Show All Profiles"
        '
        'history
        '
        Me.history.Image = CType(resources.GetObject("history.Image"), System.Drawing.Image)
        Me.history.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.history.Name = "history"
        Me.history.Size = New System.Drawing.Size(88, 67)
        Me.history.Text = "Engine History"
        Me.history.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ftrim
        '
        Me.ftrim.Image = CType(resources.GetObject("ftrim.Image"), System.Drawing.Image)
        Me.ftrim.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ftrim.Name = "ftrim"
        Me.ftrim.Size = New System.Drawing.Size(73, 82)
        Me.ftrim.Text = "Fuel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Adjustment"
        Me.ftrim.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ftrim.Visible = False
        '
        'can
        '
        Me.can.Image = CType(resources.GetObject("can.Image"), System.Drawing.Image)
        Me.can.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.can.Name = "can"
        Me.can.Size = New System.Drawing.Size(85, 67)
        Me.can.Text = "Configuration"
        Me.can.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Dess
        '
        Me.Dess.Image = CType(resources.GetObject("Dess.Image"), System.Drawing.Image)
        Me.Dess.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Dess.Name = "Dess"
        Me.Dess.Size = New System.Drawing.Size(52, 67)
        Me.Dess.Text = "DESS"
        Me.Dess.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'knock
        '
        Me.knock.Image = CType(resources.GetObject("knock.Image"), System.Drawing.Image)
        Me.knock.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.knock.Name = "knock"
        Me.knock.Size = New System.Drawing.Size(52, 67)
        Me.knock.Text = "Knock"
        Me.knock.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'generator
        '
        Me.generator.Image = CType(resources.GetObject("generator.Image"), System.Drawing.Image)
        Me.generator.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.generator.Name = "generator"
        Me.generator.Size = New System.Drawing.Size(63, 67)
        Me.generator.Text = "Generator"
        Me.generator.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cylstren
        '
        Me.cylstren.Image = CType(resources.GetObject("cylstren.Image"), System.Drawing.Image)
        Me.cylstren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cylstren.Name = "cylstren"
        Me.cylstren.Size = New System.Drawing.Size(76, 67)
        Me.cylstren.Text = "Cyl Strength"
        Me.cylstren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'memory
        '
        Me.memory.Image = CType(resources.GetObject("memory.Image"), System.Drawing.Image)
        Me.memory.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.memory.Name = "memory"
        Me.memory.Size = New System.Drawing.Size(80, 67)
        Me.memory.Text = "Memory Ops"
        Me.memory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'idler
        '
        Me.idler.Image = CType(resources.GetObject("idler.Image"), System.Drawing.Image)
        Me.idler.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.idler.Name = "idler"
        Me.idler.Size = New System.Drawing.Size(86, 67)
        Me.idler.Text = "Idle Controller"
        Me.idler.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'options
        '
        Me.options.Image = CType(resources.GetObject("options.Image"), System.Drawing.Image)
        Me.options.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.options.Name = "options"
        Me.options.Size = New System.Drawing.Size(77, 67)
        Me.options.Text = "Soft Options"
        Me.options.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SSR_SandT
        '
        Me.SSR_SandT.Image = CType(resources.GetObject("SSR_SandT.Image"), System.Drawing.Image)
        Me.SSR_SandT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SSR_SandT.Name = "SSR_SandT"
        Me.SSR_SandT.Size = New System.Drawing.Size(83, 67)
        Me.SSR_SandT.Text = "Shift && Throttle"
        Me.SSR_SandT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'RAV_test
        '
        Me.RAV_test.Image = CType(resources.GetObject("RAV_test.Image"), System.Drawing.Image)
        Me.RAV_test.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RAV_test.Name = "RAV_test"
        Me.RAV_test.Size = New System.Drawing.Size(61, 67)
        Me.RAV_test.Text = "RAVE test"
        Me.RAV_test.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Trim_Assist
        '
        Me.Trim_Assist.Image = CType(resources.GetObject("Trim_Assist.Image"), System.Drawing.Image)
        Me.Trim_Assist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Trim_Assist.Name = "Trim_Assist"
        Me.Trim_Assist.Size = New System.Drawing.Size(69, 67)
        Me.Trim_Assist.Text = "Trim Assist"
        Me.Trim_Assist.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Fluids
        '
        Me.Fluids.Image = CType(resources.GetObject("Fluids.Image"), System.Drawing.Image)
        Me.Fluids.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Fluids.Name = "Fluids"
        Me.Fluids.Size = New System.Drawing.Size(72, 67)
        Me.Fluids.Text = "Fluid Levels"
        Me.Fluids.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Fluids.ToolTipText = "Analog Fluid Level Sender calibration"
        '
        'IPS
        '
        Me.IPS.Image = CType(resources.GetObject("IPS.Image"), System.Drawing.Image)
        Me.IPS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.IPS.Name = "IPS"
        Me.IPS.Size = New System.Drawing.Size(90, 67)
        Me.IPS.Text = "Power Steering"
        Me.IPS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.IPS.ToolTipText = "Integrated Power Steering"
        '
        'btnScreenShot
        '
        Me.btnScreenShot.Image = CType(resources.GetObject("btnScreenShot.Image"), System.Drawing.Image)
        Me.btnScreenShot.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnScreenShot.Name = "btnScreenShot"
        Me.btnScreenShot.Size = New System.Drawing.Size(96, 67)
        Me.btnScreenShot.Text = "Save Screenshot"
        Me.btnScreenShot.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 23)
        '
        'hard
        '
        Me.hard.Name = "hard"
        Me.hard.Size = New System.Drawing.Size(152, 22)
        Me.hard.Text = "Active"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1075, 533)
        Me.Controls.Add(Me.tbToolBar)
        Me.Controls.Add(Me.sbStatusBar)
        Me.Controls.Add(Me.mnuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.mnuStrip
        Me.Name = "frmMain"
        Me.Text = "Norrinia Diagnostics"
        Me.TransparencyKey = System.Drawing.Color.White
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.sbStatusBar.ResumeLayout(False)
        Me.sbStatusBar.PerformLayout()
        Me.tbToolBar.ResumeLayout(False)
        Me.tbToolBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
