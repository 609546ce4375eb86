Partial Class frmCH_Monitor
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCH_Monitor))
        Me.fraKey = New System.Windows.Forms.Panel()
        Me.lblKey_4 = New System.Windows.Forms.Label()
        Me.lblKey_3 = New System.Windows.Forms.Label()
        Me.lblKey_2 = New System.Windows.Forms.Label()
        Me.lblKey_1 = New System.Windows.Forms.Label()
        Me.lblKey_0 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpKey_4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpKey_3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpKey_2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpKey_1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpKey_0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.fraCH_LED = New System.Windows.Forms.Panel()
        Me.lblRev = New System.Windows.Forms.Label()
        Me.lblSync = New System.Windows.Forms.Label()
        Me.lblNeut = New System.Windows.Forms.Label()
        Me.lblFwd = New System.Windows.Forms.Label()
        Me.lblSide_1 = New System.Windows.Forms.Label()
        Me.lblSide_0 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpCHsync = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpCHshift_5 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpCHshift_2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpCHshift_4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpCHshift_1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpCHshift_3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpCHshift_0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.fraCHButtons = New System.Windows.Forms.Panel()
        Me.lblCHbuttons_4 = New System.Windows.Forms.Label()
        Me.lblDn = New System.Windows.Forms.Label()
        Me.lblUp = New System.Windows.Forms.Label()
        Me.lblCHbuttons_3 = New System.Windows.Forms.Label()
        Me.lblCHbuttons_2 = New System.Windows.Forms.Label()
        Me.lblCHbuttons_5 = New System.Windows.Forms.Label()
        Me.lblCHbuttons_1 = New System.Windows.Forms.Label()
        Me.lblCHbuttons_0 = New System.Windows.Forms.Label()
        Me.lblStbd = New System.Windows.Forms.Label()
        Me.lblPort = New System.Windows.Forms.Label()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpButton_7 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpButton_6 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpButton_5 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpButton_4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpButton_10 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpButton_9 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpButton_8 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpButton_3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpButton_2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpButton_1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpButton_0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.fraCSMPanel = New System.Windows.Forms.Panel()
        Me.lblCSMPanel_1 = New System.Windows.Forms.Label()
        Me.lblCSMPanel_0 = New System.Windows.Forms.Label()
        Me.lblCSMPanel_3 = New System.Windows.Forms.Label()
        Me.lblCSMPanel_2 = New System.Windows.Forms.Label()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpCSMPanel_0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpCSMPanel_2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpCSMPanel_1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.fraPower = New System.Windows.Forms.Panel()
        Me.lblPower_5 = New System.Windows.Forms.Label()
        Me.lblPower_4 = New System.Windows.Forms.Label()
        Me.lblPower_3 = New System.Windows.Forms.Label()
        Me.lblPower_2 = New System.Windows.Forms.Label()
        Me.lblPower_1 = New System.Windows.Forms.Label()
        Me.lblPower_0 = New System.Windows.Forms.Label()
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpPower_5 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPower_4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPower_3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPower_2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPower_1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPower_0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.fraMTrim = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ShapeContainer6 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpMT_1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpMT_0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.fraGearPos = New System.Windows.Forms.Panel()
        Me.lblGpos_2 = New System.Windows.Forms.Label()
        Me.lblGpos_1 = New System.Windows.Forms.Label()
        Me.lblGpos_0 = New System.Windows.Forms.Label()
        Me.ShapeContainer7 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpGpos_2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGpos_1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGpos_0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.fraPanelButtons = New System.Windows.Forms.Panel()
        Me.lblPanel_7 = New System.Windows.Forms.Label()
        Me.lblPanel_6 = New System.Windows.Forms.Label()
        Me.lblPanel_4 = New System.Windows.Forms.Label()
        Me.lblStop = New System.Windows.Forms.Label()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.lblPanel_3 = New System.Windows.Forms.Label()
        Me.lblPanel_2 = New System.Windows.Forms.Label()
        Me.lblPanel_5 = New System.Windows.Forms.Label()
        Me.lblPanel_1 = New System.Windows.Forms.Label()
        Me.lblPanel_0 = New System.Windows.Forms.Label()
        Me.lblpDn = New System.Windows.Forms.Label()
        Me.lblpUp = New System.Windows.Forms.Label()
        Me.ShapeContainer8 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shp_Panel_15 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_14 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_13 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_12 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_11 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_7 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_6 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_5 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_10 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_9 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_8 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shp_Panel_0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.fraKey.SuspendLayout()
        Me.fraCH_LED.SuspendLayout()
        Me.fraCHButtons.SuspendLayout()
        Me.fraCSMPanel.SuspendLayout()
        Me.fraPower.SuspendLayout()
        Me.fraMTrim.SuspendLayout()
        Me.fraGearPos.SuspendLayout()
        Me.fraPanelButtons.SuspendLayout()
        Me.SuspendLayout()
        'fraKey
        Me.fraKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraKey.Controls.Add(Me.lblKey_4)
        Me.fraKey.Controls.Add(Me.lblKey_3)
        Me.fraKey.Controls.Add(Me.lblKey_2)
        Me.fraKey.Controls.Add(Me.lblKey_1)
        Me.fraKey.Controls.Add(Me.lblKey_0)
        Me.fraKey.Controls.Add(Me.ShapeContainer2)
        Me.fraKey.Location = New System.Drawing.Point(0, 0)
        Me.fraKey.Name = "fraKey"
        Me.fraKey.Size = New System.Drawing.Size(163, 150)
        Me.fraKey.TabIndex = 0
        'lblKey_4
        Me.lblKey_4.AutoSize = True
        Me.lblKey_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKey_4.Location = New System.Drawing.Point(36, 117)
        Me.lblKey_4.Name = "lblKey_4"
        Me.lblKey_4.Size = New System.Drawing.Size(103, 19)
        Me.lblKey_4.TabIndex = 6
        Me.lblKey_4.Text = "Wakeup EMM"
        'lblKey_3
        Me.lblKey_3.AutoSize = True
        Me.lblKey_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKey_3.Location = New System.Drawing.Point(36, 89)
        Me.lblKey_3.Name = "lblKey_3"
        Me.lblKey_3.Size = New System.Drawing.Size(111, 19)
        Me.lblKey_3.TabIndex = 5
        Me.lblKey_3.Text = "Wakeup Sense"
        'lblKey_2
        Me.lblKey_2.AutoSize = True
        Me.lblKey_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKey_2.Location = New System.Drawing.Point(36, 61)
        Me.lblKey_2.Name = "lblKey_2"
        Me.lblKey_2.Size = New System.Drawing.Size(124, 19)
        Me.lblKey_2.TabIndex = 4
        Me.lblKey_2.Text = "Emergency Stop"
        'lblKey_1
        Me.lblKey_1.AutoSize = True
        Me.lblKey_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKey_1.Location = New System.Drawing.Point(36, 33)
        Me.lblKey_1.Name = "lblKey_1"
        Me.lblKey_1.Size = New System.Drawing.Size(42, 19)
        Me.lblKey_1.TabIndex = 3
        Me.lblKey_1.Text = "Start"
        'lblKey_0
        Me.lblKey_0.AutoSize = True
        Me.lblKey_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKey_0.Location = New System.Drawing.Point(36, 5)
        Me.lblKey_0.Name = "lblKey_0"
        Me.lblKey_0.Size = New System.Drawing.Size(30, 19)
        Me.lblKey_0.TabIndex = 2
        Me.lblKey_0.Text = "On"
        'ShapeContainer2
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpKey_4, Me.shpKey_3, Me.shpKey_2, Me.shpKey_1, Me.shpKey_0})
        Me.ShapeContainer2.Size = New System.Drawing.Size(161, 148)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        'shpKey_4
        Me.shpKey_4.FillColor = System.Drawing.Color.Green
        Me.shpKey_4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpKey_4.Location = New System.Drawing.Point(6, 117)
        Me.shpKey_4.Name = "shpKey_4"
        Me.shpKey_4.Size = New System.Drawing.Size(23, 23)
        'shpKey_3
        Me.shpKey_3.FillColor = System.Drawing.Color.Green
        Me.shpKey_3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpKey_3.Location = New System.Drawing.Point(6, 89)
        Me.shpKey_3.Name = "shpKey_3"
        Me.shpKey_3.Size = New System.Drawing.Size(23, 23)
        'shpKey_2
        Me.shpKey_2.FillColor = System.Drawing.Color.Yellow
        Me.shpKey_2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpKey_2.Location = New System.Drawing.Point(6, 61)
        Me.shpKey_2.Name = "shpKey_2"
        Me.shpKey_2.SelectionColor = System.Drawing.SystemColors.HighlightText
        Me.shpKey_2.Size = New System.Drawing.Size(23, 23)
        'shpKey_1
        Me.shpKey_1.FillColor = System.Drawing.Color.Green
        Me.shpKey_1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpKey_1.Location = New System.Drawing.Point(6, 33)
        Me.shpKey_1.Name = "shpKey_1"
        Me.shpKey_1.Size = New System.Drawing.Size(23, 23)
        'shpKey_0
        Me.shpKey_0.FillColor = System.Drawing.Color.Green
        Me.shpKey_0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpKey_0.Location = New System.Drawing.Point(6, 5)
        Me.shpKey_0.Name = "shpKey_0"
        Me.shpKey_0.Size = New System.Drawing.Size(23, 23)
        'fraCH_LED
        Me.fraCH_LED.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraCH_LED.Controls.Add(Me.lblRev)
        Me.fraCH_LED.Controls.Add(Me.lblSync)
        Me.fraCH_LED.Controls.Add(Me.lblNeut)
        Me.fraCH_LED.Controls.Add(Me.lblFwd)
        Me.fraCH_LED.Controls.Add(Me.lblSide_1)
        Me.fraCH_LED.Controls.Add(Me.lblSide_0)
        Me.fraCH_LED.Controls.Add(Me.ShapeContainer1)
        Me.fraCH_LED.Location = New System.Drawing.Point(0, 161)
        Me.fraCH_LED.Name = "fraCH_LED"
        Me.fraCH_LED.Size = New System.Drawing.Size(163, 175)
        Me.fraCH_LED.TabIndex = 7
        'lblRev
        Me.lblRev.AutoSize = True
        Me.lblRev.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRev.Location = New System.Drawing.Point(60, 87)
        Me.lblRev.Name = "lblRev"
        Me.lblRev.Size = New System.Drawing.Size(38, 19)
        Me.lblRev.TabIndex = 7
        Me.lblRev.Text = "REV"
        'lblSync
        Me.lblSync.AutoSize = True
        Me.lblSync.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSync.Location = New System.Drawing.Point(52, 143)
        Me.lblSync.Name = "lblSync"
        Me.lblSync.Size = New System.Drawing.Size(49, 19)
        Me.lblSync.TabIndex = 6
        Me.lblSync.Text = "SYNC"
        'lblNeut
        Me.lblNeut.AutoSize = True
        Me.lblNeut.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNeut.Location = New System.Drawing.Point(56, 57)
        Me.lblNeut.Name = "lblNeut"
        Me.lblNeut.Size = New System.Drawing.Size(50, 19)
        Me.lblNeut.TabIndex = 5
        Me.lblNeut.Text = "NEUT"
        'lblFwd
        Me.lblFwd.AutoSize = True
        Me.lblFwd.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFwd.Location = New System.Drawing.Point(60, 28)
        Me.lblFwd.Name = "lblFwd"
        Me.lblFwd.Size = New System.Drawing.Size(42, 19)
        Me.lblFwd.TabIndex = 4
        Me.lblFwd.Text = "FWD"
        'lblSide_1
        Me.lblSide_1.AutoSize = True
        Me.lblSide_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSide_1.Location = New System.Drawing.Point(111, 0)
        Me.lblSide_1.Name = "lblSide_1"
        Me.lblSide_1.Size = New System.Drawing.Size(48, 19)
        Me.lblSide_1.TabIndex = 3
        Me.lblSide_1.Text = "STBD"
        'lblSide_0
        Me.lblSide_0.AutoSize = True
        Me.lblSide_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSide_0.Location = New System.Drawing.Point(0, 0)
        Me.lblSide_0.Name = "lblSide_0"
        Me.lblSide_0.Size = New System.Drawing.Size(50, 19)
        Me.lblSide_0.TabIndex = 2
        Me.lblSide_0.Text = "PORT"
        'ShapeContainer1
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpCHsync, Me.shpCHshift_5, Me.shpCHshift_2, Me.shpCHshift_4, Me.shpCHshift_1, Me.shpCHshift_3, Me.shpCHshift_0})
        Me.ShapeContainer1.Size = New System.Drawing.Size(161, 173)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        'shpCHsync
        Me.shpCHsync.FillColor = System.Drawing.Color.Blue
        Me.shpCHsync.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpCHsync.Location = New System.Drawing.Point(65, 112)
        Me.shpCHsync.Name = "shpCHsync"
        Me.shpCHsync.Size = New System.Drawing.Size(23, 23)
        'shpCHshift_5
        Me.shpCHshift_5.FillColor = System.Drawing.Color.Blue
        Me.shpCHshift_5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpCHshift_5.Location = New System.Drawing.Point(134, 84)
        Me.shpCHshift_5.Name = "shpCHshift_5"
        Me.shpCHshift_5.Size = New System.Drawing.Size(23, 23)
        'shpCHshift_2
        Me.shpCHshift_2.FillColor = System.Drawing.Color.Blue
        Me.shpCHshift_2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpCHshift_2.Location = New System.Drawing.Point(6, 84)
        Me.shpCHshift_2.Name = "shpCHshift_2"
        Me.shpCHshift_2.Size = New System.Drawing.Size(23, 23)
        'shpCHshift_4
        Me.shpCHshift_4.FillColor = System.Drawing.Color.Green
        Me.shpCHshift_4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpCHshift_4.Location = New System.Drawing.Point(134, 56)
        Me.shpCHshift_4.Name = "shpCHshift_4"
        Me.shpCHshift_4.Size = New System.Drawing.Size(23, 23)
        'shpCHshift_1
        Me.shpCHshift_1.FillColor = System.Drawing.Color.Green
        Me.shpCHshift_1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpCHshift_1.Location = New System.Drawing.Point(6, 56)
        Me.shpCHshift_1.Name = "shpCHshift_1"
        Me.shpCHshift_1.Size = New System.Drawing.Size(23, 23)
        'shpCHshift_3
        Me.shpCHshift_3.FillColor = System.Drawing.Color.Blue
        Me.shpCHshift_3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpCHshift_3.Location = New System.Drawing.Point(134, 28)
        Me.shpCHshift_3.Name = "shpCHshift_3"
        Me.shpCHshift_3.Size = New System.Drawing.Size(23, 23)
        'shpCHshift_0
        Me.shpCHshift_0.FillColor = System.Drawing.Color.Blue
        Me.shpCHshift_0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpCHshift_0.Location = New System.Drawing.Point(6, 28)
        Me.shpCHshift_0.Name = "shpCHshift_0"
        Me.shpCHshift_0.Size = New System.Drawing.Size(23, 23)
        'fraCHButtons
        Me.fraCHButtons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraCHButtons.Controls.Add(Me.lblCHbuttons_4)
        Me.fraCHButtons.Controls.Add(Me.lblDn)
        Me.fraCHButtons.Controls.Add(Me.lblUp)
        Me.fraCHButtons.Controls.Add(Me.lblCHbuttons_3)
        Me.fraCHButtons.Controls.Add(Me.lblCHbuttons_2)
        Me.fraCHButtons.Controls.Add(Me.lblCHbuttons_5)
        Me.fraCHButtons.Controls.Add(Me.lblCHbuttons_1)
        Me.fraCHButtons.Controls.Add(Me.lblCHbuttons_0)
        Me.fraCHButtons.Controls.Add(Me.lblStbd)
        Me.fraCHButtons.Controls.Add(Me.lblPort)
        Me.fraCHButtons.Controls.Add(Me.ShapeContainer3)
        Me.fraCHButtons.Location = New System.Drawing.Point(170, 0)
        Me.fraCHButtons.Name = "fraCHButtons"
        Me.fraCHButtons.Size = New System.Drawing.Size(175, 253)
        Me.fraCHButtons.TabIndex = 8
        'lblCHbuttons_4
        Me.lblCHbuttons_4.AutoSize = True
        Me.lblCHbuttons_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHbuttons_4.Location = New System.Drawing.Point(58, 182)
        Me.lblCHbuttons_4.Name = "lblCHbuttons_4"
        Me.lblCHbuttons_4.Size = New System.Drawing.Size(60, 19)
        Me.lblCHbuttons_4.TabIndex = 11
        Me.lblCHbuttons_4.Text = "Neutral"
        'lblDn
        Me.lblDn.AutoSize = True
        Me.lblDn.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDn.Location = New System.Drawing.Point(118, 7)
        Me.lblDn.Name = "lblDn"
        Me.lblDn.Size = New System.Drawing.Size(50, 19)
        Me.lblDn.TabIndex = 10
        Me.lblDn.Text = "Down"
        'lblUp
        Me.lblUp.AutoSize = True
        Me.lblUp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUp.Location = New System.Drawing.Point(5, 7)
        Me.lblUp.Name = "lblUp"
        Me.lblUp.Size = New System.Drawing.Size(29, 19)
        Me.lblUp.TabIndex = 9
        Me.lblUp.Text = "Up"
        'lblCHbuttons_3
        Me.lblCHbuttons_3.AutoSize = True
        Me.lblCHbuttons_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHbuttons_3.Location = New System.Drawing.Point(33, 112)
        Me.lblCHbuttons_3.Name = "lblCHbuttons_3"
        Me.lblCHbuttons_3.Size = New System.Drawing.Size(70, 19)
        Me.lblCHbuttons_3.TabIndex = 8
        Me.lblCHbuttons_3.Text = "RPM Adj"
        'lblCHbuttons_2
        Me.lblCHbuttons_2.AutoSize = True
        Me.lblCHbuttons_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHbuttons_2.Location = New System.Drawing.Point(33, 84)
        Me.lblCHbuttons_2.Name = "lblCHbuttons_2"
        Me.lblCHbuttons_2.Size = New System.Drawing.Size(80, 19)
        Me.lblCHbuttons_2.TabIndex = 7
        Me.lblCHbuttons_2.Text = "Stbd Trim"
        'lblCHbuttons_5
        Me.lblCHbuttons_5.AutoSize = True
        Me.lblCHbuttons_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHbuttons_5.Location = New System.Drawing.Point(106, 221)
        Me.lblCHbuttons_5.Name = "lblCHbuttons_5"
        Me.lblCHbuttons_5.Size = New System.Drawing.Size(49, 19)
        Me.lblCHbuttons_5.TabIndex = 6
        Me.lblCHbuttons_5.Text = "SYNC"
        'lblCHbuttons_1
        Me.lblCHbuttons_1.AutoSize = True
        Me.lblCHbuttons_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHbuttons_1.Location = New System.Drawing.Point(33, 56)
        Me.lblCHbuttons_1.Name = "lblCHbuttons_1"
        Me.lblCHbuttons_1.Size = New System.Drawing.Size(77, 19)
        Me.lblCHbuttons_1.TabIndex = 5
        Me.lblCHbuttons_1.Text = "Port Trim"
        'lblCHbuttons_0
        Me.lblCHbuttons_0.AutoSize = True
        Me.lblCHbuttons_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHbuttons_0.Location = New System.Drawing.Point(33, 28)
        Me.lblCHbuttons_0.Name = "lblCHbuttons_0"
        Me.lblCHbuttons_0.Size = New System.Drawing.Size(94, 19)
        Me.lblCHbuttons_0.TabIndex = 4
        Me.lblCHbuttons_0.Text = "Master Trim"
        'lblStbd
        Me.lblStbd.AutoSize = True
        Me.lblStbd.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStbd.Location = New System.Drawing.Point(122, 161)
        Me.lblStbd.Name = "lblStbd"
        Me.lblStbd.Size = New System.Drawing.Size(48, 19)
        Me.lblStbd.TabIndex = 3
        Me.lblStbd.Text = "STBD"
        'lblPort
        Me.lblPort.AutoSize = True
        Me.lblPort.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPort.Location = New System.Drawing.Point(0, 162)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(50, 19)
        Me.lblPort.TabIndex = 2
        Me.lblPort.Text = "PORT"
        'ShapeContainer3
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpButton_7, Me.shpButton_6, Me.shpButton_5, Me.shpButton_4, Me.shpButton_10, Me.shpButton_9, Me.shpButton_8, Me.shpButton_3, Me.shpButton_2, Me.shpButton_1, Me.shpButton_0})
        Me.ShapeContainer3.Size = New System.Drawing.Size(173, 251)
        Me.ShapeContainer3.TabIndex = 0
        Me.ShapeContainer3.TabStop = False
        'shpButton_7
        Me.shpButton_7.FillColor = System.Drawing.Color.Green
        Me.shpButton_7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpButton_7.Location = New System.Drawing.Point(146, 112)
        Me.shpButton_7.Name = "shpButton_7"
        Me.shpButton_7.Size = New System.Drawing.Size(23, 23)
        'shpButton_6
        Me.shpButton_6.FillColor = System.Drawing.Color.Blue
        Me.shpButton_6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpButton_6.Location = New System.Drawing.Point(6, 112)
        Me.shpButton_6.Name = "shpButton_6"
        Me.shpButton_6.Size = New System.Drawing.Size(23, 23)
        'shpButton_5
        Me.shpButton_5.FillColor = System.Drawing.Color.Green
        Me.shpButton_5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpButton_5.Location = New System.Drawing.Point(146, 84)
        Me.shpButton_5.Name = "shpButton_5"
        Me.shpButton_5.Size = New System.Drawing.Size(23, 23)
        'shpButton_4
        Me.shpButton_4.FillColor = System.Drawing.Color.Blue
        Me.shpButton_4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpButton_4.Location = New System.Drawing.Point(6, 84)
        Me.shpButton_4.Name = "shpButton_4"
        Me.shpButton_4.Size = New System.Drawing.Size(23, 23)
        'shpButton_10
        Me.shpButton_10.FillColor = System.Drawing.Color.Green
        Me.shpButton_10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpButton_10.Location = New System.Drawing.Point(72, 218)
        Me.shpButton_10.Name = "shpButton_10"
        Me.shpButton_10.Size = New System.Drawing.Size(23, 23)
        'shpButton_9
        Me.shpButton_9.FillColor = System.Drawing.Color.Green
        Me.shpButton_9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpButton_9.Location = New System.Drawing.Point(146, 181)
        Me.shpButton_9.Name = "shpButton_9"
        Me.shpButton_9.Size = New System.Drawing.Size(23, 23)
        'shpButton_8
        Me.shpButton_8.FillColor = System.Drawing.Color.Green
        Me.shpButton_8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpButton_8.Location = New System.Drawing.Point(6, 183)
        Me.shpButton_8.Name = "shpButton_8"
        Me.shpButton_8.Size = New System.Drawing.Size(23, 23)
        'shpButton_3
        Me.shpButton_3.FillColor = System.Drawing.Color.Green
        Me.shpButton_3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpButton_3.Location = New System.Drawing.Point(146, 56)
        Me.shpButton_3.Name = "shpButton_3"
        Me.shpButton_3.Size = New System.Drawing.Size(23, 23)
        'shpButton_2
        Me.shpButton_2.FillColor = System.Drawing.Color.Blue
        Me.shpButton_2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpButton_2.Location = New System.Drawing.Point(6, 56)
        Me.shpButton_2.Name = "shpButton_2"
        Me.shpButton_2.Size = New System.Drawing.Size(23, 23)
        'shpButton_1
        Me.shpButton_1.FillColor = System.Drawing.Color.Green
        Me.shpButton_1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpButton_1.Location = New System.Drawing.Point(146, 28)
        Me.shpButton_1.Name = "shpButton_1"
        Me.shpButton_1.Size = New System.Drawing.Size(23, 23)
        'shpButton_0
        Me.shpButton_0.FillColor = System.Drawing.Color.Blue
        Me.shpButton_0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpButton_0.Location = New System.Drawing.Point(6, 28)
        Me.shpButton_0.Name = "shpButton_0"
        Me.shpButton_0.Size = New System.Drawing.Size(23, 23)
        'fraCSMPanel
        Me.fraCSMPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraCSMPanel.Controls.Add(Me.lblCSMPanel_1)
        Me.fraCSMPanel.Controls.Add(Me.lblCSMPanel_0)
        Me.fraCSMPanel.Controls.Add(Me.lblCSMPanel_3)
        Me.fraCSMPanel.Controls.Add(Me.lblCSMPanel_2)
        Me.fraCSMPanel.Controls.Add(Me.ShapeContainer4)
        Me.fraCSMPanel.Location = New System.Drawing.Point(170, 255)
        Me.fraCSMPanel.Name = "fraCSMPanel"
        Me.fraCSMPanel.Size = New System.Drawing.Size(175, 81)
        Me.fraCSMPanel.TabIndex = 12
        'lblCSMPanel_1
        Me.lblCSMPanel_1.AutoSize = True
        Me.lblCSMPanel_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSMPanel_1.Location = New System.Drawing.Point(47, 55)
        Me.lblCSMPanel_1.Name = "lblCSMPanel_1"
        Me.lblCSMPanel_1.Size = New System.Drawing.Size(70, 19)
        Me.lblCSMPanel_1.TabIndex = 11
        Me.lblCSMPanel_1.Text = "RPM Adj"
        'lblCSMPanel_0
        Me.lblCSMPanel_0.AutoSize = True
        Me.lblCSMPanel_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSMPanel_0.Location = New System.Drawing.Point(37, 5)
        Me.lblCSMPanel_0.Name = "lblCSMPanel_0"
        Me.lblCSMPanel_0.Size = New System.Drawing.Size(60, 19)
        Me.lblCSMPanel_0.TabIndex = 8
        Me.lblCSMPanel_0.Text = "Neutral"
        'lblCSMPanel_3
        Me.lblCSMPanel_3.AutoSize = True
        Me.lblCSMPanel_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSMPanel_3.Location = New System.Drawing.Point(151, 30)
        Me.lblCSMPanel_3.Name = "lblCSMPanel_3"
        Me.lblCSMPanel_3.Size = New System.Drawing.Size(15, 19)
        Me.lblCSMPanel_3.TabIndex = 3
        Me.lblCSMPanel_3.Text = "-"
        'lblCSMPanel_2
        Me.lblCSMPanel_2.AutoSize = True
        Me.lblCSMPanel_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSMPanel_2.Location = New System.Drawing.Point(7, 30)
        Me.lblCSMPanel_2.Name = "lblCSMPanel_2"
        Me.lblCSMPanel_2.Size = New System.Drawing.Size(21, 19)
        Me.lblCSMPanel_2.TabIndex = 2
        Me.lblCSMPanel_2.Text = "+"
        'ShapeContainer4
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpCSMPanel_0, Me.shpCSMPanel_2, Me.shpCSMPanel_1})
        Me.ShapeContainer4.Size = New System.Drawing.Size(173, 79)
        Me.ShapeContainer4.TabIndex = 0
        Me.ShapeContainer4.TabStop = False
        'shpCSMPanel_0
        Me.shpCSMPanel_0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpCSMPanel_0.Location = New System.Drawing.Point(6, 5)
        Me.shpCSMPanel_0.Name = "shpCSMPanel_0"
        Me.shpCSMPanel_0.Size = New System.Drawing.Size(23, 23)
        'shpCSMPanel_2
        Me.shpCSMPanel_2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpCSMPanel_2.Location = New System.Drawing.Point(146, 52)
        Me.shpCSMPanel_2.Name = "shpCSMPanel_2"
        Me.shpCSMPanel_2.Size = New System.Drawing.Size(23, 23)
        'shpCSMPanel_1
        Me.shpCSMPanel_1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpCSMPanel_1.Location = New System.Drawing.Point(6, 52)
        Me.shpCSMPanel_1.Name = "shpCSMPanel_1"
        Me.shpCSMPanel_1.Size = New System.Drawing.Size(23, 23)
        'fraPower
        Me.fraPower.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraPower.Controls.Add(Me.lblPower_5)
        Me.fraPower.Controls.Add(Me.lblPower_4)
        Me.fraPower.Controls.Add(Me.lblPower_3)
        Me.fraPower.Controls.Add(Me.lblPower_2)
        Me.fraPower.Controls.Add(Me.lblPower_1)
        Me.fraPower.Controls.Add(Me.lblPower_0)
        Me.fraPower.Controls.Add(Me.ShapeContainer5)
        Me.fraPower.Location = New System.Drawing.Point(351, 0)
        Me.fraPower.Name = "fraPower"
        Me.fraPower.Size = New System.Drawing.Size(219, 181)
        Me.fraPower.TabIndex = 7
        'lblPower_5
        Me.lblPower_5.AutoSize = True
        Me.lblPower_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower_5.Location = New System.Drawing.Point(36, 145)
        Me.lblPower_5.Name = "lblPower_5"
        Me.lblPower_5.Size = New System.Drawing.Size(159, 19)
        Me.lblPower_5.TabIndex = 7
        Me.lblPower_5.Text = "Accessory Power Out"
        'lblPower_4
        Me.lblPower_4.AutoSize = True
        Me.lblPower_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower_4.Location = New System.Drawing.Point(36, 117)
        Me.lblPower_4.Name = "lblPower_4"
        Me.lblPower_4.Size = New System.Drawing.Size(148, 19)
        Me.lblPower_4.TabIndex = 6
        Me.lblPower_4.Text = "Accessory Power In"
        'lblPower_3
        Me.lblPower_3.AutoSize = True
        Me.lblPower_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower_3.Location = New System.Drawing.Point(36, 89)
        Me.lblPower_3.Name = "lblPower_3"
        Me.lblPower_3.Size = New System.Drawing.Size(80, 19)
        Me.lblPower_3.TabIndex = 5
        Me.lblPower_3.Text = "CAN Fault"
        'lblPower_2
        Me.lblPower_2.AutoSize = True
        Me.lblPower_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower_2.Location = New System.Drawing.Point(36, 61)
        Me.lblPower_2.Name = "lblPower_2"
        Me.lblPower_2.Size = New System.Drawing.Size(176, 19)
        Me.lblPower_2.TabIndex = 4
        Me.lblPower_2.Text = "Accessory Ground Fault"
        'lblPower_1
        Me.lblPower_1.AutoSize = True
        Me.lblPower_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower_1.Location = New System.Drawing.Point(36, 33)
        Me.lblPower_1.Name = "lblPower_1"
        Me.lblPower_1.Size = New System.Drawing.Size(77, 19)
        Me.lblPower_1.TabIndex = 3
        Me.lblPower_1.Text = "Gnd Fault"
        'lblPower_0
        Me.lblPower_0.AutoSize = True
        Me.lblPower_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower_0.Location = New System.Drawing.Point(36, 5)
        Me.lblPower_0.Name = "lblPower_0"
        Me.lblPower_0.Size = New System.Drawing.Size(130, 19)
        Me.lblPower_0.TabIndex = 2
        Me.lblPower_0.Text = "Main Power Fault"
        'ShapeContainer5
        Me.ShapeContainer5.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpPower_5, Me.shpPower_4, Me.shpPower_3, Me.shpPower_2, Me.shpPower_1, Me.shpPower_0})
        Me.ShapeContainer5.Size = New System.Drawing.Size(217, 179)
        Me.ShapeContainer5.TabIndex = 0
        Me.ShapeContainer5.TabStop = False
        'shpPower_5
        Me.shpPower_5.FillColor = System.Drawing.Color.Green
        Me.shpPower_5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPower_5.Location = New System.Drawing.Point(6, 145)
        Me.shpPower_5.Name = "shpPower_5"
        Me.shpPower_5.Size = New System.Drawing.Size(23, 23)
        'shpPower_4
        Me.shpPower_4.FillColor = System.Drawing.Color.Green
        Me.shpPower_4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPower_4.Location = New System.Drawing.Point(6, 117)
        Me.shpPower_4.Name = "shpPower_4"
        Me.shpPower_4.Size = New System.Drawing.Size(23, 23)
        'shpPower_3
        Me.shpPower_3.FillColor = System.Drawing.Color.Red
        Me.shpPower_3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPower_3.Location = New System.Drawing.Point(6, 89)
        Me.shpPower_3.Name = "shpPower_3"
        Me.shpPower_3.Size = New System.Drawing.Size(23, 23)
        'shpPower_2
        Me.shpPower_2.FillColor = System.Drawing.Color.Red
        Me.shpPower_2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPower_2.Location = New System.Drawing.Point(6, 61)
        Me.shpPower_2.Name = "shpPower_2"
        Me.shpPower_2.Size = New System.Drawing.Size(23, 23)
        'shpPower_1
        Me.shpPower_1.FillColor = System.Drawing.Color.Red
        Me.shpPower_1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPower_1.Location = New System.Drawing.Point(6, 33)
        Me.shpPower_1.Name = "shpPower_1"
        Me.shpPower_1.Size = New System.Drawing.Size(23, 23)
        'shpPower_0
        Me.shpPower_0.FillColor = System.Drawing.Color.Red
        Me.shpPower_0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPower_0.Location = New System.Drawing.Point(6, 5)
        Me.shpPower_0.Name = "shpPower_0"
        Me.shpPower_0.Size = New System.Drawing.Size(23, 23)
        'fraMTrim
        Me.fraMTrim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraMTrim.Controls.Add(Me.Label1)
        Me.fraMTrim.Controls.Add(Me.Label4)
        Me.fraMTrim.Controls.Add(Me.Label5)
        Me.fraMTrim.Controls.Add(Me.ShapeContainer6)
        Me.fraMTrim.Location = New System.Drawing.Point(351, 279)
        Me.fraMTrim.Name = "fraMTrim"
        Me.fraMTrim.Size = New System.Drawing.Size(219, 57)
        Me.fraMTrim.TabIndex = 13
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(76, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 19)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Trim"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(164, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 19)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Down"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 19)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Up"
        'ShapeContainer6
        Me.ShapeContainer6.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer6.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer6.Name = "ShapeContainer6"
        Me.ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpMT_1, Me.shpMT_0})
        Me.ShapeContainer6.Size = New System.Drawing.Size(217, 55)
        Me.ShapeContainer6.TabIndex = 0
        Me.ShapeContainer6.TabStop = False
        'shpMT_1
        Me.shpMT_1.FillColor = System.Drawing.Color.Green
        Me.shpMT_1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpMT_1.Location = New System.Drawing.Point(185, 24)
        Me.shpMT_1.Name = "shpMT_1"
        Me.shpMT_1.Size = New System.Drawing.Size(23, 23)
        'shpMT_0
        Me.shpMT_0.FillColor = System.Drawing.Color.Blue
        Me.shpMT_0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpMT_0.Location = New System.Drawing.Point(6, 24)
        Me.shpMT_0.Name = "shpMT_0"
        Me.shpMT_0.Size = New System.Drawing.Size(23, 23)
        'fraGearPos
        Me.fraGearPos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraGearPos.Controls.Add(Me.lblGpos_2)
        Me.fraGearPos.Controls.Add(Me.lblGpos_1)
        Me.fraGearPos.Controls.Add(Me.lblGpos_0)
        Me.fraGearPos.Controls.Add(Me.ShapeContainer7)
        Me.fraGearPos.Location = New System.Drawing.Point(351, 183)
        Me.fraGearPos.Name = "fraGearPos"
        Me.fraGearPos.Size = New System.Drawing.Size(219, 90)
        Me.fraGearPos.TabIndex = 8
        'lblGpos_2
        Me.lblGpos_2.AutoSize = True
        Me.lblGpos_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGpos_2.Location = New System.Drawing.Point(36, 61)
        Me.lblGpos_2.Name = "lblGpos_2"
        Me.lblGpos_2.Size = New System.Drawing.Size(38, 19)
        Me.lblGpos_2.TabIndex = 4
        Me.lblGpos_2.Text = "REV"
        'lblGpos_1
        Me.lblGpos_1.AutoSize = True
        Me.lblGpos_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGpos_1.Location = New System.Drawing.Point(36, 33)
        Me.lblGpos_1.Name = "lblGpos_1"
        Me.lblGpos_1.Size = New System.Drawing.Size(50, 19)
        Me.lblGpos_1.TabIndex = 3
        Me.lblGpos_1.Text = "NEUT"
        'lblGpos_0
        Me.lblGpos_0.AutoSize = True
        Me.lblGpos_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGpos_0.Location = New System.Drawing.Point(36, 5)
        Me.lblGpos_0.Name = "lblGpos_0"
        Me.lblGpos_0.Size = New System.Drawing.Size(42, 19)
        Me.lblGpos_0.TabIndex = 2
        Me.lblGpos_0.Text = "FWD"
        'ShapeContainer7
        Me.ShapeContainer7.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer7.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer7.Name = "ShapeContainer7"
        Me.ShapeContainer7.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpGpos_2, Me.shpGpos_1, Me.shpGpos_0})
        Me.ShapeContainer7.Size = New System.Drawing.Size(217, 88)
        Me.ShapeContainer7.TabIndex = 0
        Me.ShapeContainer7.TabStop = False
        'shpGpos_2
        Me.shpGpos_2.FillColor = System.Drawing.Color.Blue
        Me.shpGpos_2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGpos_2.Location = New System.Drawing.Point(6, 61)
        Me.shpGpos_2.Name = "shpGpos_2"
        Me.shpGpos_2.Size = New System.Drawing.Size(23, 23)
        'shpGpos_1
        Me.shpGpos_1.FillColor = System.Drawing.Color.Green
        Me.shpGpos_1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGpos_1.Location = New System.Drawing.Point(6, 33)
        Me.shpGpos_1.Name = "shpGpos_1"
        Me.shpGpos_1.Size = New System.Drawing.Size(23, 23)
        'shpGpos_0
        Me.shpGpos_0.FillColor = System.Drawing.Color.Blue
        Me.shpGpos_0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGpos_0.Location = New System.Drawing.Point(6, 5)
        Me.shpGpos_0.Name = "shpGpos_0"
        Me.shpGpos_0.Size = New System.Drawing.Size(23, 23)
        'fraPanelButtons
        Me.fraPanelButtons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraPanelButtons.Controls.Add(Me.lblPanel_7)
        Me.fraPanelButtons.Controls.Add(Me.lblPanel_6)
        Me.fraPanelButtons.Controls.Add(Me.lblPanel_4)
        Me.fraPanelButtons.Controls.Add(Me.lblStop)
        Me.fraPanelButtons.Controls.Add(Me.lblStart)
        Me.fraPanelButtons.Controls.Add(Me.lblPanel_3)
        Me.fraPanelButtons.Controls.Add(Me.lblPanel_2)
        Me.fraPanelButtons.Controls.Add(Me.lblPanel_5)
        Me.fraPanelButtons.Controls.Add(Me.lblPanel_1)
        Me.fraPanelButtons.Controls.Add(Me.lblPanel_0)
        Me.fraPanelButtons.Controls.Add(Me.lblpDn)
        Me.fraPanelButtons.Controls.Add(Me.lblpUp)
        Me.fraPanelButtons.Controls.Add(Me.ShapeContainer8)
        Me.fraPanelButtons.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraPanelButtons.Location = New System.Drawing.Point(576, 0)
        Me.fraPanelButtons.Name = "fraPanelButtons"
        Me.fraPanelButtons.Size = New System.Drawing.Size(151, 336)
        Me.fraPanelButtons.TabIndex = 12
        'lblPanel_7
        Me.lblPanel_7.AutoSize = True
        Me.lblPanel_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanel_7.Location = New System.Drawing.Point(45, 284)
        Me.lblPanel_7.Name = "lblPanel_7"
        Me.lblPanel_7.Size = New System.Drawing.Size(57, 19)
        Me.lblPanel_7.TabIndex = 13
        Me.lblPanel_7.Text = "Trim 3"
        'lblPanel_6
        Me.lblPanel_6.AutoSize = True
        Me.lblPanel_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanel_6.Location = New System.Drawing.Point(45, 256)
        Me.lblPanel_6.Name = "lblPanel_6"
        Me.lblPanel_6.Size = New System.Drawing.Size(57, 19)
        Me.lblPanel_6.TabIndex = 12
        Me.lblPanel_6.Text = "Trim 2"
        'lblPanel_4
        Me.lblPanel_4.AutoSize = True
        Me.lblPanel_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanel_4.Location = New System.Drawing.Point(45, 200)
        Me.lblPanel_4.Name = "lblPanel_4"
        Me.lblPanel_4.Size = New System.Drawing.Size(57, 19)
        Me.lblPanel_4.TabIndex = 11
        Me.lblPanel_4.Text = "Trim 0"
        'lblStop
        Me.lblStop.AutoSize = True
        Me.lblStop.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStop.Location = New System.Drawing.Point(106, 0)
        Me.lblStop.Name = "lblStop"
        Me.lblStop.Size = New System.Drawing.Size(41, 19)
        Me.lblStop.TabIndex = 10
        Me.lblStop.Text = "Stop"
        'lblStart
        Me.lblStart.AutoSize = True
        Me.lblStart.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStart.Location = New System.Drawing.Point(0, 0)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(42, 19)
        Me.lblStart.TabIndex = 9
        Me.lblStart.Text = "Start"
        'lblPanel_3
        Me.lblPanel_3.AutoSize = True
        Me.lblPanel_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanel_3.Location = New System.Drawing.Point(52, 112)
        Me.lblPanel_3.Name = "lblPanel_3"
        Me.lblPanel_3.Size = New System.Drawing.Size(50, 19)
        Me.lblPanel_3.TabIndex = 8
        Me.lblPanel_3.Text = "Eng 3"
        'lblPanel_2
        Me.lblPanel_2.AutoSize = True
        Me.lblPanel_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanel_2.Location = New System.Drawing.Point(51, 84)
        Me.lblPanel_2.Name = "lblPanel_2"
        Me.lblPanel_2.Size = New System.Drawing.Size(50, 19)
        Me.lblPanel_2.TabIndex = 7
        Me.lblPanel_2.Text = "Eng 2"
        'lblPanel_5
        Me.lblPanel_5.AutoSize = True
        Me.lblPanel_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanel_5.Location = New System.Drawing.Point(45, 228)
        Me.lblPanel_5.Name = "lblPanel_5"
        Me.lblPanel_5.Size = New System.Drawing.Size(57, 19)
        Me.lblPanel_5.TabIndex = 6
        Me.lblPanel_5.Text = "Trim 1"
        'lblPanel_1
        Me.lblPanel_1.AutoSize = True
        Me.lblPanel_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanel_1.Location = New System.Drawing.Point(50, 56)
        Me.lblPanel_1.Name = "lblPanel_1"
        Me.lblPanel_1.Size = New System.Drawing.Size(50, 19)
        Me.lblPanel_1.TabIndex = 5
        Me.lblPanel_1.Text = "Eng 1"
        'lblPanel_0
        Me.lblPanel_0.AutoSize = True
        Me.lblPanel_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanel_0.Location = New System.Drawing.Point(50, 28)
        Me.lblPanel_0.Name = "lblPanel_0"
        Me.lblPanel_0.Size = New System.Drawing.Size(50, 19)
        Me.lblPanel_0.TabIndex = 4
        Me.lblPanel_0.Text = "Eng 0"
        'lblpDn
        Me.lblpDn.AutoSize = True
        Me.lblpDn.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpDn.Location = New System.Drawing.Point(98, 177)
        Me.lblpDn.Name = "lblpDn"
        Me.lblpDn.Size = New System.Drawing.Size(50, 19)
        Me.lblpDn.TabIndex = 3
        Me.lblpDn.Text = "Down"
        'lblpUp
        Me.lblpUp.AutoSize = True
        Me.lblpUp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpUp.Location = New System.Drawing.Point(0, 177)
        Me.lblpUp.Name = "lblpUp"
        Me.lblpUp.Size = New System.Drawing.Size(29, 19)
        Me.lblpUp.TabIndex = 2
        Me.lblpUp.Text = "Up"
        'ShapeContainer8
        Me.ShapeContainer8.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer8.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer8.Name = "ShapeContainer8"
        Me.ShapeContainer8.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shp_Panel_15, Me.shp_Panel_14, Me.shp_Panel_13, Me.shp_Panel_12, Me.shp_Panel_11, Me.shp_Panel_7, Me.shp_Panel_6, Me.shp_Panel_5, Me.shp_Panel_4, Me.shp_Panel_10, Me.shp_Panel_9, Me.shp_Panel_8, Me.shp_Panel_3, Me.shp_Panel_2, Me.shp_Panel_1, Me.shp_Panel_0})
        Me.ShapeContainer8.Size = New System.Drawing.Size(149, 334)
        Me.ShapeContainer8.TabIndex = 0
        Me.ShapeContainer8.TabStop = False
        'shp_Panel_15
        Me.shp_Panel_15.FillColor = System.Drawing.Color.Green
        Me.shp_Panel_15.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_15.Location = New System.Drawing.Point(119, 284)
        Me.shp_Panel_15.Name = "shp_Panel_15"
        Me.shp_Panel_15.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_14
        Me.shp_Panel_14.FillColor = System.Drawing.Color.Blue
        Me.shp_Panel_14.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_14.Location = New System.Drawing.Point(5, 284)
        Me.shp_Panel_14.Name = "shp_Panel_14"
        Me.shp_Panel_14.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_13
        Me.shp_Panel_13.FillColor = System.Drawing.Color.Green
        Me.shp_Panel_13.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_13.Location = New System.Drawing.Point(119, 256)
        Me.shp_Panel_13.Name = "shp_Panel_13"
        Me.shp_Panel_13.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_12
        Me.shp_Panel_12.FillColor = System.Drawing.Color.Blue
        Me.shp_Panel_12.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_12.Location = New System.Drawing.Point(5, 256)
        Me.shp_Panel_12.Name = "shp_Panel_12"
        Me.shp_Panel_12.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_11
        Me.shp_Panel_11.FillColor = System.Drawing.Color.Green
        Me.shp_Panel_11.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_11.Location = New System.Drawing.Point(119, 228)
        Me.shp_Panel_11.Name = "shp_Panel_11"
        Me.shp_Panel_11.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_7
        Me.shp_Panel_7.FillColor = System.Drawing.Color.Green
        Me.shp_Panel_7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_7.Location = New System.Drawing.Point(119, 112)
        Me.shp_Panel_7.Name = "shp_Panel_7"
        Me.shp_Panel_7.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_6
        Me.shp_Panel_6.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shp_Panel_6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_6.Location = New System.Drawing.Point(6, 112)
        Me.shp_Panel_6.Name = "shp_Panel_6"
        Me.shp_Panel_6.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_5
        Me.shp_Panel_5.FillColor = System.Drawing.Color.Green
        Me.shp_Panel_5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_5.Location = New System.Drawing.Point(119, 84)
        Me.shp_Panel_5.Name = "shp_Panel_5"
        Me.shp_Panel_5.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_4
        Me.shp_Panel_4.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shp_Panel_4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_4.Location = New System.Drawing.Point(6, 84)
        Me.shp_Panel_4.Name = "shp_Panel_4"
        Me.shp_Panel_4.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_10
        Me.shp_Panel_10.FillColor = System.Drawing.Color.Blue
        Me.shp_Panel_10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_10.Location = New System.Drawing.Point(5, 228)
        Me.shp_Panel_10.Name = "shp_Panel_10"
        Me.shp_Panel_10.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_9
        Me.shp_Panel_9.FillColor = System.Drawing.Color.Green
        Me.shp_Panel_9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_9.Location = New System.Drawing.Point(119, 200)
        Me.shp_Panel_9.Name = "shp_Panel_9"
        Me.shp_Panel_9.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_8
        Me.shp_Panel_8.FillColor = System.Drawing.Color.Blue
        Me.shp_Panel_8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_8.Location = New System.Drawing.Point(5, 200)
        Me.shp_Panel_8.Name = "shp_Panel_8"
        Me.shp_Panel_8.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_3
        Me.shp_Panel_3.FillColor = System.Drawing.Color.Green
        Me.shp_Panel_3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_3.Location = New System.Drawing.Point(119, 56)
        Me.shp_Panel_3.Name = "shp_Panel_3"
        Me.shp_Panel_3.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_2
        Me.shp_Panel_2.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shp_Panel_2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_2.Location = New System.Drawing.Point(6, 56)
        Me.shp_Panel_2.Name = "shp_Panel_2"
        Me.shp_Panel_2.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_1
        Me.shp_Panel_1.FillColor = System.Drawing.Color.Green
        Me.shp_Panel_1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_1.Location = New System.Drawing.Point(119, 28)
        Me.shp_Panel_1.Name = "shp_Panel_1"
        Me.shp_Panel_1.Size = New System.Drawing.Size(23, 23)
        'shp_Panel_0
        Me.shp_Panel_0.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shp_Panel_0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp_Panel_0.Location = New System.Drawing.Point(6, 28)
        Me.shp_Panel_0.Name = "shp_Panel_0"
        Me.shp_Panel_0.Size = New System.Drawing.Size(23, 23)
        'frmCH_Monitor
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(728, 337)
        Me.Controls.Add(Me.fraPanelButtons)
        Me.Controls.Add(Me.fraGearPos)
        Me.Controls.Add(Me.fraMTrim)
        Me.Controls.Add(Me.fraPower)
        Me.Controls.Add(Me.fraCSMPanel)
        Me.Controls.Add(Me.fraCHButtons)
        Me.Controls.Add(Me.fraCH_LED)
        Me.Controls.Add(Me.fraKey)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCH_Monitor"
        Me.Text = "Control Head Monitor"
        Me.fraKey.ResumeLayout(False)
        Me.fraKey.PerformLayout()
        Me.fraCH_LED.ResumeLayout(False)
        Me.fraCH_LED.PerformLayout()
        Me.fraCHButtons.ResumeLayout(False)
        Me.fraCHButtons.PerformLayout()
        Me.fraCSMPanel.ResumeLayout(False)
        Me.fraCSMPanel.PerformLayout()
        Me.fraPower.ResumeLayout(False)
        Me.fraPower.PerformLayout()
        Me.fraMTrim.ResumeLayout(False)
        Me.fraMTrim.PerformLayout()
        Me.fraGearPos.ResumeLayout(False)
        Me.fraGearPos.PerformLayout()
        Me.fraPanelButtons.ResumeLayout(False)
        Me.fraPanelButtons.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
