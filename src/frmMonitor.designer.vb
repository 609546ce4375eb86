Partial Class frmMonitor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonitor))
        Me.lblMon_39 = New System.Windows.Forms.Label()
        Me.lblMon_0 = New System.Windows.Forms.Label()
        Me.lblMon_1 = New System.Windows.Forms.Label()
        Me.lblMon_2 = New System.Windows.Forms.Label()
        Me.lblMon_3 = New System.Windows.Forms.Label()
        Me.lblMon_4 = New System.Windows.Forms.Label()
        Me.lblMon_29 = New System.Windows.Forms.Label()
        Me.lblMon_46 = New System.Windows.Forms.Label()
        Me.lblMon_9 = New System.Windows.Forms.Label()
        Me.lblMon_7 = New System.Windows.Forms.Label()
        Me.lblMon_8 = New System.Windows.Forms.Label()
        Me.lblMon_30 = New System.Windows.Forms.Label()
        Me.lblMon_52 = New System.Windows.Forms.Label()
        Me.txtMon_39 = New System.Windows.Forms.TextBox()
        Me.txtMon_0 = New System.Windows.Forms.TextBox()
        Me.txtMon_1 = New System.Windows.Forms.TextBox()
        Me.txtMon_2 = New System.Windows.Forms.TextBox()
        Me.txtMon_3 = New System.Windows.Forms.TextBox()
        Me.txtMon_4 = New System.Windows.Forms.TextBox()
        Me.txtMon_29 = New System.Windows.Forms.TextBox()
        Me.txtMon_46 = New System.Windows.Forms.TextBox()
        Me.txtMon_9 = New System.Windows.Forms.TextBox()
        Me.txtMon_7 = New System.Windows.Forms.TextBox()
        Me.txtMon_8 = New System.Windows.Forms.TextBox()
        Me.txtMon_30 = New System.Windows.Forms.TextBox()
        Me.txtMon_52 = New System.Windows.Forms.TextBox()
        Me.txtMon_40 = New System.Windows.Forms.TextBox()
        Me.lblMon_40 = New System.Windows.Forms.Label()
        Me.txtMon_41 = New System.Windows.Forms.TextBox()
        Me.lblMon_41 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtMon_35 = New System.Windows.Forms.TextBox()
        Me.lblMon_35 = New System.Windows.Forms.Label()
        Me.txtMon_34 = New System.Windows.Forms.TextBox()
        Me.lblMon_34 = New System.Windows.Forms.Label()
        Me.txtMon_36 = New System.Windows.Forms.TextBox()
        Me.lblMon_36 = New System.Windows.Forms.Label()
        Me.txtMon_21 = New System.Windows.Forms.TextBox()
        Me.lblMon_21 = New System.Windows.Forms.Label()
        Me.txtMon_53 = New System.Windows.Forms.TextBox()
        Me.lblMon_53 = New System.Windows.Forms.Label()
        Me.txtMon_27 = New System.Windows.Forms.TextBox()
        Me.txtMon_51 = New System.Windows.Forms.TextBox()
        Me.lblMon_51 = New System.Windows.Forms.Label()
        Me.txtMon_22 = New System.Windows.Forms.TextBox()
        Me.lblMon_22 = New System.Windows.Forms.Label()
        Me.txtMon_50 = New System.Windows.Forms.TextBox()
        Me.lblMon_50 = New System.Windows.Forms.Label()
        Me.txtMon_20 = New System.Windows.Forms.TextBox()
        Me.lblMon_20 = New System.Windows.Forms.Label()
        Me.txtMon_45 = New System.Windows.Forms.TextBox()
        Me.lblMon_45 = New System.Windows.Forms.Label()
        Me.txtMon_23 = New System.Windows.Forms.TextBox()
        Me.lblMon_23 = New System.Windows.Forms.Label()
        Me.txtMon_44 = New System.Windows.Forms.TextBox()
        Me.lblMon_44 = New System.Windows.Forms.Label()
        Me.txtMon_33 = New System.Windows.Forms.TextBox()
        Me.lblMon_33 = New System.Windows.Forms.Label()
        Me.txtMon_24 = New System.Windows.Forms.TextBox()
        Me.lblMon_24 = New System.Windows.Forms.Label()
        Me.txtMon_43 = New System.Windows.Forms.TextBox()
        Me.lblMon_43 = New System.Windows.Forms.Label()
        Me.txtMon_19 = New System.Windows.Forms.TextBox()
        Me.lblMon_19 = New System.Windows.Forms.Label()
        Me.lblMon_27 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CombustionModeLbl = New System.Windows.Forms.Label()
        Me.lblMon_37 = New System.Windows.Forms.Label()
        Me.lblMon_38 = New System.Windows.Forms.Label()
        Me.txtMon_13 = New System.Windows.Forms.TextBox()
        Me.lblMon_13 = New System.Windows.Forms.Label()
        Me.txtMon_17 = New System.Windows.Forms.TextBox()
        Me.lblMon_17 = New System.Windows.Forms.Label()
        Me.txtMon_38 = New System.Windows.Forms.TextBox()
        Me.txtMon_16 = New System.Windows.Forms.TextBox()
        Me.lblMon_16 = New System.Windows.Forms.Label()
        Me.txtMon_15 = New System.Windows.Forms.TextBox()
        Me.lblMon_15 = New System.Windows.Forms.Label()
        Me.txtMon_14 = New System.Windows.Forms.TextBox()
        Me.lblMon_14 = New System.Windows.Forms.Label()
        Me.txtMon_37 = New System.Windows.Forms.TextBox()
        Me.txtMon_12 = New System.Windows.Forms.TextBox()
        Me.lblMon_12 = New System.Windows.Forms.Label()
        Me.txtMon_11 = New System.Windows.Forms.TextBox()
        Me.lblMon_11 = New System.Windows.Forms.Label()
        Me.txtMon_10 = New System.Windows.Forms.TextBox()
        Me.lblCombMode_5 = New System.Windows.Forms.Label()
        Me.lblMon_10 = New System.Windows.Forms.Label()
        Me.txtCombMode_5 = New System.Windows.Forms.TextBox()
        Me.lblCombMode_4 = New System.Windows.Forms.Label()
        Me.txtCombMode_4 = New System.Windows.Forms.TextBox()
        Me.lblCombMode_3 = New System.Windows.Forms.Label()
        Me.txtCombMode_3 = New System.Windows.Forms.TextBox()
        Me.lblCombMode_2 = New System.Windows.Forms.Label()
        Me.txtCombMode_2 = New System.Windows.Forms.TextBox()
        Me.lblCombMode_1 = New System.Windows.Forms.Label()
        Me.txtCombMode_1 = New System.Windows.Forms.TextBox()
        Me.lblCombMode_0 = New System.Windows.Forms.Label()
        Me.txtCombMode_0 = New System.Windows.Forms.TextBox()
        Me.fraDinputs = New System.Windows.Forms.Panel()
        Me.txtMon_60 = New System.Windows.Forms.TextBox()
        Me.txtMon_58 = New System.Windows.Forms.TextBox()
        Me.lblMon_58 = New System.Windows.Forms.Label()
        Me.txtMon_59 = New System.Windows.Forms.TextBox()
        Me.lblMon_59 = New System.Windows.Forms.Label()
        Me.txtMon_57 = New System.Windows.Forms.TextBox()
        Me.lblMon_57 = New System.Windows.Forms.Label()
        Me.txtMon_56 = New System.Windows.Forms.TextBox()
        Me.lblMon_56 = New System.Windows.Forms.Label()
        Me.txtMon_55 = New System.Windows.Forms.TextBox()
        Me.lblMon_55 = New System.Windows.Forms.Label()
        Me.txtMon_54 = New System.Windows.Forms.TextBox()
        Me.lblMon_54 = New System.Windows.Forms.Label()
        Me.lblMon_60 = New System.Windows.Forms.Label()
        Me.txtMon_42 = New System.Windows.Forms.TextBox()
        Me.lblMon_42 = New System.Windows.Forms.Label()
        Me.txtMon_25 = New System.Windows.Forms.TextBox()
        Me.lblMon_25 = New System.Windows.Forms.Label()
        Me.txtMon_31 = New System.Windows.Forms.TextBox()
        Me.lblMon_31 = New System.Windows.Forms.Label()
        Me.txtMon_6 = New System.Windows.Forms.TextBox()
        Me.lblMon_6 = New System.Windows.Forms.Label()
        Me.txtMon_5 = New System.Windows.Forms.TextBox()
        Me.lblMon_5 = New System.Windows.Forms.Label()
        Me.txtMon_49 = New System.Windows.Forms.TextBox()
        Me.lblMon_49 = New System.Windows.Forms.Label()
        Me.txtMon_61 = New System.Windows.Forms.TextBox()
        Me.txtMon_62 = New System.Windows.Forms.TextBox()
        Me.lblMon_62 = New System.Windows.Forms.Label()
        Me.txtMon_18 = New System.Windows.Forms.TextBox()
        Me.lblMon_18 = New System.Windows.Forms.Label()
        Me.txtMon_48 = New System.Windows.Forms.TextBox()
        Me.lblMon_48 = New System.Windows.Forms.Label()
        Me.txtMon_47 = New System.Windows.Forms.TextBox()
        Me.lblMon_47 = New System.Windows.Forms.Label()
        Me.txtMon_32 = New System.Windows.Forms.TextBox()
        Me.lblMon_32 = New System.Windows.Forms.Label()
        Me.txtMon_28 = New System.Windows.Forms.TextBox()
        Me.lblMon_28 = New System.Windows.Forms.Label()
        Me.lblMon_61 = New System.Windows.Forms.Label()
        Me.lblMon_26 = New System.Windows.Forms.Label()
        Me.txtMon_26 = New System.Windows.Forms.TextBox()
        Me.Unitlbl = New System.Windows.Forms.Label()
        Me.unitOpt0 = New System.Windows.Forms.RadioButton()
        Me.unitOpt1 = New System.Windows.Forms.RadioButton()
        Me.LblMon_6_Unit = New System.Windows.Forms.Label()
        Me.LblMon_5_Unit = New System.Windows.Forms.Label()
        Me.LblMon_32_Unit = New System.Windows.Forms.Label()
        Me.LblMon_3_Unit = New System.Windows.Forms.Label()
        Me.LblMon_46_Unit = New System.Windows.Forms.Label()
        Me.LblMon_9_Unit = New System.Windows.Forms.Label()
        Me.LblMon_4_Unit = New System.Windows.Forms.Label()
        Me.LblMon_29_Unit = New System.Windows.Forms.Label()
        Me.txtMon_63 = New System.Windows.Forms.TextBox()
        Me.lblMon_63 = New System.Windows.Forms.Label()
        Me.LblMon_63_Unit = New System.Windows.Forms.Label()
        Me.txtMon_64 = New System.Windows.Forms.TextBox()
        Me.lblMon_64 = New System.Windows.Forms.Label()
        Me.KillBTN = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.fraDinputs.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMon_39
        '
        Me.lblMon_39.AutoSize = True
        Me.lblMon_39.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_39.Location = New System.Drawing.Point(0, 4)
        Me.lblMon_39.Name = "lblMon_39"
        Me.lblMon_39.Size = New System.Drawing.Size(107, 19)
        Me.lblMon_39.TabIndex = 0
        Me.lblMon_39.Text = "Key On Hours"
        '
        'lblMon_0
        '
        Me.lblMon_0.AutoSize = True
        Me.lblMon_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_0.Location = New System.Drawing.Point(0, 37)
        Me.lblMon_0.Name = "lblMon_0"
        Me.lblMon_0.Size = New System.Drawing.Size(46, 19)
        Me.lblMon_0.TabIndex = 1
        Me.lblMon_0.Text = "RPM"
        '
        'lblMon_1
        '
        Me.lblMon_1.AutoSize = True
        Me.lblMon_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_1.Location = New System.Drawing.Point(0, 70)
        Me.lblMon_1.Name = "lblMon_1"
        Me.lblMon_1.Size = New System.Drawing.Size(58, 19)
        Me.lblMon_1.TabIndex = 2
        Me.lblMon_1.Text = "TPS %"
        '
        'lblMon_2
        '
        Me.lblMon_2.AutoSize = True
        Me.lblMon_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_2.Location = New System.Drawing.Point(0, 103)
        Me.lblMon_2.Name = "lblMon_2"
        Me.lblMon_2.Size = New System.Drawing.Size(95, 19)
        Me.lblMon_2.TabIndex = 3
        Me.lblMon_2.Text = "TPS Voltage"
        '
        'lblMon_3
        '
        Me.lblMon_3.AutoSize = True
        Me.lblMon_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_3.Location = New System.Drawing.Point(0, 136)
        Me.lblMon_3.Name = "lblMon_3"
        Me.lblMon_3.Size = New System.Drawing.Size(76, 19)
        Me.lblMon_3.TabIndex = 4
        Me.lblMon_3.Text = "Air Temp"
        '
        'lblMon_4
        '
        Me.lblMon_4.AutoSize = True
        Me.lblMon_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_4.Location = New System.Drawing.Point(0, 169)
        Me.lblMon_4.Name = "lblMon_4"
        Me.lblMon_4.Size = New System.Drawing.Size(125, 19)
        Me.lblMon_4.TabIndex = 5
        Me.lblMon_4.Text = "Port Head Temp"
        '
        'lblMon_29
        '
        Me.lblMon_29.AutoSize = True
        Me.lblMon_29.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_29.Location = New System.Drawing.Point(0, 202)
        Me.lblMon_29.Name = "lblMon_29"
        Me.lblMon_29.Size = New System.Drawing.Size(128, 19)
        Me.lblMon_29.TabIndex = 6
        Me.lblMon_29.Text = "Stbd.Head Temp"
        '
        'lblMon_46
        '
        Me.lblMon_46.AutoSize = True
        Me.lblMon_46.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_46.Location = New System.Drawing.Point(0, 235)
        Me.lblMon_46.Name = "lblMon_46"
        Me.lblMon_46.Size = New System.Drawing.Size(85, 19)
        Me.lblMon_46.TabIndex = 7
        Me.lblMon_46.Text = "Pipe Temp"
        '
        'lblMon_9
        '
        Me.lblMon_9.AutoSize = True
        Me.lblMon_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_9.Location = New System.Drawing.Point(0, 268)
        Me.lblMon_9.Name = "lblMon_9"
        Me.lblMon_9.Size = New System.Drawing.Size(88, 19)
        Me.lblMon_9.TabIndex = 8
        Me.lblMon_9.Text = "EMM Temp"
        '
        'lblMon_7
        '
        Me.lblMon_7.AutoSize = True
        Me.lblMon_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_7.Location = New System.Drawing.Point(0, 301)
        Me.lblMon_7.Name = "lblMon_7"
        Me.lblMon_7.Size = New System.Drawing.Size(118, 19)
        Me.lblMon_7.TabIndex = 9
        Me.lblMon_7.Text = "System Voltage"
        '
        'lblMon_8
        '
        Me.lblMon_8.AutoSize = True
        Me.lblMon_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_8.Location = New System.Drawing.Point(0, 334)
        Me.lblMon_8.Name = "lblMon_8"
        Me.lblMon_8.Size = New System.Drawing.Size(116, 19)
        Me.lblMon_8.TabIndex = 10
        Me.lblMon_8.Text = "Battery Voltage"
        '
        'lblMon_30
        '
        Me.lblMon_30.AutoSize = True
        Me.lblMon_30.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_30.Location = New System.Drawing.Point(0, 367)
        Me.lblMon_30.Name = "lblMon_30"
        Me.lblMon_30.Size = New System.Drawing.Size(149, 19)
        Me.lblMon_30.TabIndex = 11
        Me.lblMon_30.Text = "Aux Battery Voltage"
        '
        'lblMon_52
        '
        Me.lblMon_52.AutoSize = True
        Me.lblMon_52.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_52.Location = New System.Drawing.Point(0, 400)
        Me.lblMon_52.Name = "lblMon_52"
        Me.lblMon_52.Size = New System.Drawing.Size(117, 19)
        Me.lblMon_52.TabIndex = 12
        Me.lblMon_52.Text = "Analog Voltage"
        '
        'txtMon_39
        '
        Me.txtMon_39.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_39.Location = New System.Drawing.Point(113, 0)
        Me.txtMon_39.Name = "txtMon_39"
        Me.txtMon_39.Size = New System.Drawing.Size(105, 27)
        Me.txtMon_39.TabIndex = 13
        Me.txtMon_39.Text = "39"
        '
        'txtMon_0
        '
        Me.txtMon_0.BackColor = System.Drawing.SystemColors.Window
        Me.txtMon_0.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_0.Location = New System.Drawing.Point(150, 33)
        Me.txtMon_0.Name = "txtMon_0"
        Me.txtMon_0.Size = New System.Drawing.Size(60, 28)
        Me.txtMon_0.TabIndex = 14
        Me.txtMon_0.Text = "0"
        '
        'txtMon_1
        '
        Me.txtMon_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_1.Location = New System.Drawing.Point(150, 66)
        Me.txtMon_1.Name = "txtMon_1"
        Me.txtMon_1.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_1.TabIndex = 15
        Me.txtMon_1.Text = "1"
        '
        'txtMon_2
        '
        Me.txtMon_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_2.Location = New System.Drawing.Point(150, 99)
        Me.txtMon_2.Name = "txtMon_2"
        Me.txtMon_2.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_2.TabIndex = 16
        Me.txtMon_2.Text = "2"
        '
        'txtMon_3
        '
        Me.txtMon_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_3.Location = New System.Drawing.Point(150, 132)
        Me.txtMon_3.Name = "txtMon_3"
        Me.txtMon_3.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_3.TabIndex = 17
        Me.txtMon_3.Text = "3"
        '
        'txtMon_4
        '
        Me.txtMon_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_4.Location = New System.Drawing.Point(150, 165)
        Me.txtMon_4.Name = "txtMon_4"
        Me.txtMon_4.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_4.TabIndex = 18
        Me.txtMon_4.Text = "4"
        '
        'txtMon_29
        '
        Me.txtMon_29.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_29.Location = New System.Drawing.Point(150, 198)
        Me.txtMon_29.Name = "txtMon_29"
        Me.txtMon_29.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_29.TabIndex = 19
        Me.txtMon_29.Text = "29"
        '
        'txtMon_46
        '
        Me.txtMon_46.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_46.Location = New System.Drawing.Point(150, 231)
        Me.txtMon_46.Name = "txtMon_46"
        Me.txtMon_46.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_46.TabIndex = 20
        Me.txtMon_46.Text = "46"
        '
        'txtMon_9
        '
        Me.txtMon_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_9.Location = New System.Drawing.Point(150, 264)
        Me.txtMon_9.Name = "txtMon_9"
        Me.txtMon_9.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_9.TabIndex = 21
        Me.txtMon_9.Text = "9"
        '
        'txtMon_7
        '
        Me.txtMon_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_7.Location = New System.Drawing.Point(150, 297)
        Me.txtMon_7.Name = "txtMon_7"
        Me.txtMon_7.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_7.TabIndex = 22
        Me.txtMon_7.Text = "7"
        '
        'txtMon_8
        '
        Me.txtMon_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_8.Location = New System.Drawing.Point(150, 330)
        Me.txtMon_8.Name = "txtMon_8"
        Me.txtMon_8.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_8.TabIndex = 23
        Me.txtMon_8.Text = "8"
        '
        'txtMon_30
        '
        Me.txtMon_30.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_30.Location = New System.Drawing.Point(150, 363)
        Me.txtMon_30.Name = "txtMon_30"
        Me.txtMon_30.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_30.TabIndex = 24
        Me.txtMon_30.Text = "30"
        '
        'txtMon_52
        '
        Me.txtMon_52.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_52.Location = New System.Drawing.Point(150, 396)
        Me.txtMon_52.Name = "txtMon_52"
        Me.txtMon_52.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_52.TabIndex = 25
        Me.txtMon_52.Text = "52"
        '
        'txtMon_40
        '
        Me.txtMon_40.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_40.Location = New System.Drawing.Point(339, 0)
        Me.txtMon_40.Name = "txtMon_40"
        Me.txtMon_40.Size = New System.Drawing.Size(105, 27)
        Me.txtMon_40.TabIndex = 27
        Me.txtMon_40.Text = "40"
        '
        'lblMon_40
        '
        Me.lblMon_40.AutoSize = True
        Me.lblMon_40.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_40.Location = New System.Drawing.Point(232, 4)
        Me.lblMon_40.Name = "lblMon_40"
        Me.lblMon_40.Size = New System.Drawing.Size(104, 19)
        Me.lblMon_40.TabIndex = 26
        Me.lblMon_40.Text = "Engine Hours"
        '
        'txtMon_41
        '
        Me.txtMon_41.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_41.Location = New System.Drawing.Point(545, 0)
        Me.txtMon_41.Name = "txtMon_41"
        Me.txtMon_41.Size = New System.Drawing.Size(101, 27)
        Me.txtMon_41.TabIndex = 29
        Me.txtMon_41.Text = "41"
        '
        'lblMon_41
        '
        Me.lblMon_41.AutoSize = True
        Me.lblMon_41.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_41.Location = New System.Drawing.Point(450, 4)
        Me.lblMon_41.Name = "lblMon_41"
        Me.lblMon_41.Size = New System.Drawing.Size(89, 19)
        Me.lblMon_41.TabIndex = 28
        Me.lblMon_41.Text = "EMM Hours"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtMon_35)
        Me.Panel1.Controls.Add(Me.lblMon_35)
        Me.Panel1.Controls.Add(Me.txtMon_34)
        Me.Panel1.Controls.Add(Me.lblMon_34)
        Me.Panel1.Controls.Add(Me.txtMon_36)
        Me.Panel1.Controls.Add(Me.lblMon_36)
        Me.Panel1.Controls.Add(Me.txtMon_21)
        Me.Panel1.Controls.Add(Me.lblMon_21)
        Me.Panel1.Controls.Add(Me.txtMon_53)
        Me.Panel1.Controls.Add(Me.lblMon_53)
        Me.Panel1.Controls.Add(Me.txtMon_27)
        Me.Panel1.Controls.Add(Me.txtMon_51)
        Me.Panel1.Controls.Add(Me.lblMon_51)
        Me.Panel1.Controls.Add(Me.txtMon_22)
        Me.Panel1.Controls.Add(Me.lblMon_22)
        Me.Panel1.Controls.Add(Me.txtMon_50)
        Me.Panel1.Controls.Add(Me.lblMon_50)
        Me.Panel1.Controls.Add(Me.txtMon_20)
        Me.Panel1.Controls.Add(Me.lblMon_20)
        Me.Panel1.Controls.Add(Me.txtMon_45)
        Me.Panel1.Controls.Add(Me.lblMon_45)
        Me.Panel1.Controls.Add(Me.txtMon_23)
        Me.Panel1.Controls.Add(Me.lblMon_23)
        Me.Panel1.Controls.Add(Me.txtMon_44)
        Me.Panel1.Controls.Add(Me.lblMon_44)
        Me.Panel1.Controls.Add(Me.txtMon_33)
        Me.Panel1.Controls.Add(Me.lblMon_33)
        Me.Panel1.Controls.Add(Me.txtMon_24)
        Me.Panel1.Controls.Add(Me.lblMon_24)
        Me.Panel1.Controls.Add(Me.txtMon_43)
        Me.Panel1.Controls.Add(Me.lblMon_43)
        Me.Panel1.Controls.Add(Me.txtMon_19)
        Me.Panel1.Controls.Add(Me.lblMon_19)
        Me.Panel1.Controls.Add(Me.lblMon_27)
        Me.Panel1.Location = New System.Drawing.Point(536, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(410, 299)
        Me.Panel1.TabIndex = 30
        '
        'txtMon_35
        '
        Me.txtMon_35.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_35.Location = New System.Drawing.Point(226, 265)
        Me.txtMon_35.Name = "txtMon_35"
        Me.txtMon_35.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_35.TabIndex = 89
        Me.txtMon_35.Text = "35"
        '
        'lblMon_35
        '
        Me.lblMon_35.AutoSize = True
        Me.lblMon_35.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_35.Location = New System.Drawing.Point(295, 268)
        Me.lblMon_35.Name = "lblMon_35"
        Me.lblMon_35.Size = New System.Drawing.Size(68, 19)
        Me.lblMon_35.TabIndex = 88
        Me.lblMon_35.Text = "% Open"
        Me.lblMon_35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_34
        '
        Me.txtMon_34.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_34.Location = New System.Drawing.Point(160, 265)
        Me.txtMon_34.Name = "txtMon_34"
        Me.txtMon_34.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_34.TabIndex = 87
        Me.txtMon_34.Text = "34"
        '
        'lblMon_34
        '
        Me.lblMon_34.AutoSize = True
        Me.lblMon_34.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_34.Location = New System.Drawing.Point(0, 268)
        Me.lblMon_34.Name = "lblMon_34"
        Me.lblMon_34.Size = New System.Drawing.Size(135, 19)
        Me.lblMon_34.TabIndex = 86
        Me.lblMon_34.Text = "Ex. Valve Position"
        Me.lblMon_34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMon_36
        '
        Me.txtMon_36.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_36.Location = New System.Drawing.Point(226, 232)
        Me.txtMon_36.Name = "txtMon_36"
        Me.txtMon_36.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_36.TabIndex = 85
        Me.txtMon_36.Text = "36"
        '
        'lblMon_36
        '
        Me.lblMon_36.AutoSize = True
        Me.lblMon_36.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_36.Location = New System.Drawing.Point(295, 236)
        Me.lblMon_36.Name = "lblMon_36"
        Me.lblMon_36.Size = New System.Drawing.Size(72, 19)
        Me.lblMon_36.TabIndex = 84
        Me.lblMon_36.Text = "Fuel Map"
        Me.lblMon_36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_21
        '
        Me.txtMon_21.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_21.Location = New System.Drawing.Point(160, 232)
        Me.txtMon_21.Name = "txtMon_21"
        Me.txtMon_21.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_21.TabIndex = 83
        Me.txtMon_21.Text = "21"
        '
        'lblMon_21
        '
        Me.lblMon_21.AutoSize = True
        Me.lblMon_21.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_21.Location = New System.Drawing.Point(0, 235)
        Me.lblMon_21.Name = "lblMon_21"
        Me.lblMon_21.Size = New System.Drawing.Size(150, 19)
        Me.lblMon_21.TabIndex = 82
        Me.lblMon_21.Text = "Aux Charge Current"
        Me.lblMon_21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMon_53
        '
        Me.txtMon_53.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_53.Location = New System.Drawing.Point(226, 199)
        Me.txtMon_53.Name = "txtMon_53"
        Me.txtMon_53.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_53.TabIndex = 81
        Me.txtMon_53.Text = "53"
        '
        'lblMon_53
        '
        Me.lblMon_53.AutoSize = True
        Me.lblMon_53.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_53.Location = New System.Drawing.Point(295, 203)
        Me.lblMon_53.Name = "lblMon_53"
        Me.lblMon_53.Size = New System.Drawing.Size(96, 19)
        Me.lblMon_53.TabIndex = 80
        Me.lblMon_53.Text = "Onboard Oil"
        Me.lblMon_53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_27
        '
        Me.txtMon_27.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_27.Location = New System.Drawing.Point(160, 199)
        Me.txtMon_27.Name = "txtMon_27"
        Me.txtMon_27.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_27.TabIndex = 79
        Me.txtMon_27.Text = "27"
        '
        'txtMon_51
        '
        Me.txtMon_51.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_51.Location = New System.Drawing.Point(226, 166)
        Me.txtMon_51.Name = "txtMon_51"
        Me.txtMon_51.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_51.TabIndex = 77
        Me.txtMon_51.Text = "51"
        '
        'lblMon_51
        '
        Me.lblMon_51.AutoSize = True
        Me.lblMon_51.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_51.Location = New System.Drawing.Point(295, 169)
        Me.lblMon_51.Name = "lblMon_51"
        Me.lblMon_51.Size = New System.Drawing.Size(98, 19)
        Me.lblMon_51.TabIndex = 76
        Me.lblMon_51.Text = "CPS Position"
        Me.lblMon_51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_22
        '
        Me.txtMon_22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_22.Location = New System.Drawing.Point(160, 166)
        Me.txtMon_22.Name = "txtMon_22"
        Me.txtMon_22.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_22.TabIndex = 75
        Me.txtMon_22.Text = "22"
        '
        'lblMon_22
        '
        Me.lblMon_22.AutoSize = True
        Me.lblMon_22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_22.Location = New System.Drawing.Point(0, 174)
        Me.lblMon_22.Name = "lblMon_22"
        Me.lblMon_22.Size = New System.Drawing.Size(102, 19)
        Me.lblMon_22.TabIndex = 74
        Me.lblMon_22.Text = "Water in Fuel"
        Me.lblMon_22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMon_50
        '
        Me.txtMon_50.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_50.Location = New System.Drawing.Point(226, 133)
        Me.txtMon_50.Name = "txtMon_50"
        Me.txtMon_50.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_50.TabIndex = 73
        Me.txtMon_50.Text = "50"
        '
        'lblMon_50
        '
        Me.lblMon_50.AutoSize = True
        Me.lblMon_50.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_50.Location = New System.Drawing.Point(295, 136)
        Me.lblMon_50.Name = "lblMon_50"
        Me.lblMon_50.Size = New System.Drawing.Size(71, 19)
        Me.lblMon_50.TabIndex = 72
        Me.lblMon_50.Text = "Shift Pos"
        Me.lblMon_50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_20
        '
        Me.txtMon_20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_20.Location = New System.Drawing.Point(160, 133)
        Me.txtMon_20.Name = "txtMon_20"
        Me.txtMon_20.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_20.TabIndex = 71
        Me.txtMon_20.Text = "20"
        '
        'lblMon_20
        '
        Me.lblMon_20.AutoSize = True
        Me.lblMon_20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_20.Location = New System.Drawing.Point(0, 136)
        Me.lblMon_20.Name = "lblMon_20"
        Me.lblMon_20.Size = New System.Drawing.Size(94, 19)
        Me.lblMon_20.TabIndex = 70
        Me.lblMon_20.Text = "Oil Pressure"
        Me.lblMon_20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMon_45
        '
        Me.txtMon_45.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_45.Location = New System.Drawing.Point(226, 100)
        Me.txtMon_45.Name = "txtMon_45"
        Me.txtMon_45.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_45.TabIndex = 69
        Me.txtMon_45.Text = "45"
        '
        'lblMon_45
        '
        Me.lblMon_45.AutoSize = True
        Me.lblMon_45.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_45.Location = New System.Drawing.Point(295, 103)
        Me.lblMon_45.Name = "lblMon_45"
        Me.lblMon_45.Size = New System.Drawing.Size(83, 19)
        Me.lblMon_45.TabIndex = 68
        Me.lblMon_45.Text = "Idle Offset"
        Me.lblMon_45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_23
        '
        Me.txtMon_23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_23.Location = New System.Drawing.Point(160, 100)
        Me.txtMon_23.Name = "txtMon_23"
        Me.txtMon_23.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_23.TabIndex = 67
        Me.txtMon_23.Text = "23"
        '
        'lblMon_23
        '
        Me.lblMon_23.AutoSize = True
        Me.lblMon_23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_23.Location = New System.Drawing.Point(0, 103)
        Me.lblMon_23.Name = "lblMon_23"
        Me.lblMon_23.Size = New System.Drawing.Size(41, 19)
        Me.lblMon_23.TabIndex = 66
        Me.lblMon_23.Text = "Stop"
        Me.lblMon_23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMon_44
        '
        Me.txtMon_44.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_44.Location = New System.Drawing.Point(226, 67)
        Me.txtMon_44.Name = "txtMon_44"
        Me.txtMon_44.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_44.TabIndex = 65
        Me.txtMon_44.Text = "44"
        '
        'lblMon_44
        '
        Me.lblMon_44.AutoSize = True
        Me.lblMon_44.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_44.Location = New System.Drawing.Point(295, 70)
        Me.lblMon_44.Name = "lblMon_44"
        Me.lblMon_44.Size = New System.Drawing.Size(91, 19)
        Me.lblMon_44.TabIndex = 64
        Me.lblMon_44.Text = "Touch Troll"
        Me.lblMon_44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_33
        '
        Me.txtMon_33.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_33.Location = New System.Drawing.Point(160, 1)
        Me.txtMon_33.Name = "txtMon_33"
        Me.txtMon_33.Size = New System.Drawing.Size(125, 27)
        Me.txtMon_33.TabIndex = 63
        Me.txtMon_33.Text = "33"
        '
        'lblMon_33
        '
        Me.lblMon_33.AutoSize = True
        Me.lblMon_33.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_33.Location = New System.Drawing.Point(0, 2)
        Me.lblMon_33.Name = "lblMon_33"
        Me.lblMon_33.Size = New System.Drawing.Size(50, 19)
        Me.lblMon_33.TabIndex = 62
        Me.lblMon_33.Text = "Faults"
        Me.lblMon_33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMon_24
        '
        Me.txtMon_24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_24.Location = New System.Drawing.Point(160, 67)
        Me.txtMon_24.Name = "txtMon_24"
        Me.txtMon_24.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_24.TabIndex = 61
        Me.txtMon_24.Text = "24"
        '
        'lblMon_24
        '
        Me.lblMon_24.AutoSize = True
        Me.lblMon_24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_24.Location = New System.Drawing.Point(0, 70)
        Me.lblMon_24.Name = "lblMon_24"
        Me.lblMon_24.Size = New System.Drawing.Size(76, 19)
        Me.lblMon_24.TabIndex = 60
        Me.lblMon_24.Text = "Bootstrap"
        Me.lblMon_24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMon_43
        '
        Me.txtMon_43.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_43.Location = New System.Drawing.Point(226, 34)
        Me.txtMon_43.Name = "txtMon_43"
        Me.txtMon_43.Size = New System.Drawing.Size(59, 27)
        Me.txtMon_43.TabIndex = 59
        Me.txtMon_43.Text = "43"
        '
        'lblMon_43
        '
        Me.lblMon_43.AutoSize = True
        Me.lblMon_43.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_43.Location = New System.Drawing.Point(295, 40)
        Me.lblMon_43.Name = "lblMon_43"
        Me.lblMon_43.Size = New System.Drawing.Size(63, 19)
        Me.lblMon_43.TabIndex = 58
        Me.lblMon_43.Text = "Low Oil"
        Me.lblMon_43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_19
        '
        Me.txtMon_19.BackColor = System.Drawing.Color.Lime
        Me.txtMon_19.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_19.Location = New System.Drawing.Point(160, 34)
        Me.txtMon_19.Name = "txtMon_19"
        Me.txtMon_19.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_19.TabIndex = 57
        Me.txtMon_19.Text = "19"
        '
        'lblMon_19
        '
        Me.lblMon_19.AutoSize = True
        Me.lblMon_19.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_19.Location = New System.Drawing.Point(0, 35)
        Me.lblMon_19.Name = "lblMon_19"
        Me.lblMon_19.Size = New System.Drawing.Size(67, 19)
        Me.lblMon_19.TabIndex = 56
        Me.lblMon_19.Text = "Break-in"
        Me.lblMon_19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMon_27
        '
        Me.lblMon_27.AutoSize = True
        Me.lblMon_27.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_27.Location = New System.Drawing.Point(0, 203)
        Me.lblMon_27.Name = "lblMon_27"
        Me.lblMon_27.Size = New System.Drawing.Size(131, 19)
        Me.lblMon_27.TabIndex = 78
        Me.lblMon_27.Text = "Charging Current"
        Me.lblMon_27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.CombustionModeLbl)
        Me.Panel2.Controls.Add(Me.lblMon_37)
        Me.Panel2.Controls.Add(Me.lblMon_38)
        Me.Panel2.Controls.Add(Me.txtMon_13)
        Me.Panel2.Controls.Add(Me.lblMon_13)
        Me.Panel2.Controls.Add(Me.txtMon_17)
        Me.Panel2.Controls.Add(Me.lblMon_17)
        Me.Panel2.Controls.Add(Me.txtMon_38)
        Me.Panel2.Controls.Add(Me.txtMon_16)
        Me.Panel2.Controls.Add(Me.lblMon_16)
        Me.Panel2.Controls.Add(Me.txtMon_15)
        Me.Panel2.Controls.Add(Me.lblMon_15)
        Me.Panel2.Controls.Add(Me.txtMon_14)
        Me.Panel2.Controls.Add(Me.lblMon_14)
        Me.Panel2.Controls.Add(Me.txtMon_37)
        Me.Panel2.Controls.Add(Me.txtMon_12)
        Me.Panel2.Controls.Add(Me.lblMon_12)
        Me.Panel2.Controls.Add(Me.txtMon_11)
        Me.Panel2.Controls.Add(Me.lblMon_11)
        Me.Panel2.Controls.Add(Me.txtMon_10)
        Me.Panel2.Controls.Add(Me.lblCombMode_5)
        Me.Panel2.Controls.Add(Me.lblMon_10)
        Me.Panel2.Controls.Add(Me.txtCombMode_5)
        Me.Panel2.Controls.Add(Me.lblCombMode_4)
        Me.Panel2.Controls.Add(Me.txtCombMode_4)
        Me.Panel2.Controls.Add(Me.lblCombMode_3)
        Me.Panel2.Controls.Add(Me.txtCombMode_3)
        Me.Panel2.Controls.Add(Me.lblCombMode_2)
        Me.Panel2.Controls.Add(Me.txtCombMode_2)
        Me.Panel2.Controls.Add(Me.lblCombMode_1)
        Me.Panel2.Controls.Add(Me.txtCombMode_1)
        Me.Panel2.Controls.Add(Me.lblCombMode_0)
        Me.Panel2.Controls.Add(Me.txtCombMode_0)
        Me.Panel2.Location = New System.Drawing.Point(952, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(272, 452)
        Me.Panel2.TabIndex = 31
        '
        'CombustionModeLbl
        '
        Me.CombustionModeLbl.AutoSize = True
        Me.CombustionModeLbl.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombustionModeLbl.Location = New System.Drawing.Point(7, 17)
        Me.CombustionModeLbl.Name = "CombustionModeLbl"
        Me.CombustionModeLbl.Size = New System.Drawing.Size(247, 38)
        Me.CombustionModeLbl.TabIndex = 62
        Me.CombustionModeLbl.Text = "Combustion Mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(S = Stratified H = Homogenous)"
        Me.CombustionModeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMon_37
        '
        Me.lblMon_37.AutoSize = True
        Me.lblMon_37.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_37.Location = New System.Drawing.Point(106, 127)
        Me.lblMon_37.Name = "lblMon_37"
        Me.lblMon_37.Size = New System.Drawing.Size(27, 19)
        Me.lblMon_37.TabIndex = 61
        Me.lblMon_37.Text = "37"
        Me.lblMon_37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMon_38
        '
        Me.lblMon_38.AutoSize = True
        Me.lblMon_38.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_38.Location = New System.Drawing.Point(106, 259)
        Me.lblMon_38.Name = "lblMon_38"
        Me.lblMon_38.Size = New System.Drawing.Size(27, 19)
        Me.lblMon_38.TabIndex = 60
        Me.lblMon_38.Text = "38"
        Me.lblMon_38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_13
        '
        Me.txtMon_13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_13.Location = New System.Drawing.Point(134, 420)
        Me.txtMon_13.Name = "txtMon_13"
        Me.txtMon_13.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_13.TabIndex = 59
        Me.txtMon_13.Text = "13"
        '
        'lblMon_13
        '
        Me.lblMon_13.AutoSize = True
        Me.lblMon_13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_13.Location = New System.Drawing.Point(0, 423)
        Me.lblMon_13.Name = "lblMon_13"
        Me.lblMon_13.Size = New System.Drawing.Size(130, 19)
        Me.lblMon_13.TabIndex = 58
        Me.lblMon_13.Text = "Ignition Duration"
        Me.lblMon_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_17
        '
        Me.txtMon_17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_17.Location = New System.Drawing.Point(134, 387)
        Me.txtMon_17.Name = "txtMon_17"
        Me.txtMon_17.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_17.TabIndex = 57
        Me.txtMon_17.Text = "17"
        '
        'lblMon_17
        '
        Me.lblMon_17.AutoSize = True
        Me.lblMon_17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_17.Location = New System.Drawing.Point(0, 390)
        Me.lblMon_17.Name = "lblMon_17"
        Me.lblMon_17.Size = New System.Drawing.Size(88, 19)
        Me.lblMon_17.TabIndex = 56
        Me.lblMon_17.Text = "Rate Shape"
        Me.lblMon_17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_38
        '
        Me.txtMon_38.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_38.Location = New System.Drawing.Point(200, 355)
        Me.txtMon_38.Name = "txtMon_38"
        Me.txtMon_38.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_38.TabIndex = 55
        Me.txtMon_38.Text = "38"
        '
        'txtMon_16
        '
        Me.txtMon_16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_16.Location = New System.Drawing.Point(134, 355)
        Me.txtMon_16.Name = "txtMon_16"
        Me.txtMon_16.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_16.TabIndex = 54
        Me.txtMon_16.Text = "16"
        '
        'lblMon_16
        '
        Me.lblMon_16.AutoSize = True
        Me.lblMon_16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_16.Location = New System.Drawing.Point(0, 358)
        Me.lblMon_16.Name = "lblMon_16"
        Me.lblMon_16.Size = New System.Drawing.Size(108, 19)
        Me.lblMon_16.TabIndex = 53
        Me.lblMon_16.Text = "Ignition Delay"
        Me.lblMon_16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_15
        '
        Me.txtMon_15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_15.Location = New System.Drawing.Point(134, 322)
        Me.txtMon_15.Name = "txtMon_15"
        Me.txtMon_15.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_15.TabIndex = 52
        Me.txtMon_15.Text = "15"
        '
        'lblMon_15
        '
        Me.lblMon_15.AutoSize = True
        Me.lblMon_15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_15.Location = New System.Drawing.Point(0, 325)
        Me.lblMon_15.Name = "lblMon_15"
        Me.lblMon_15.Size = New System.Drawing.Size(94, 19)
        Me.lblMon_15.TabIndex = 51
        Me.lblMon_15.Text = "Ignition Qty"
        Me.lblMon_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_14
        '
        Me.txtMon_14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_14.Location = New System.Drawing.Point(134, 289)
        Me.txtMon_14.Name = "txtMon_14"
        Me.txtMon_14.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_14.TabIndex = 50
        Me.txtMon_14.Text = "14"
        '
        'lblMon_14
        '
        Me.lblMon_14.AutoSize = True
        Me.lblMon_14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_14.Location = New System.Drawing.Point(0, 292)
        Me.lblMon_14.Name = "lblMon_14"
        Me.lblMon_14.Size = New System.Drawing.Size(110, 19)
        Me.lblMon_14.TabIndex = 49
        Me.lblMon_14.Text = "Injector Angle"
        Me.lblMon_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_37
        '
        Me.txtMon_37.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_37.Location = New System.Drawing.Point(200, 222)
        Me.txtMon_37.Name = "txtMon_37"
        Me.txtMon_37.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_37.TabIndex = 48
        Me.txtMon_37.Text = "37"
        '
        'txtMon_12
        '
        Me.txtMon_12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_12.Location = New System.Drawing.Point(134, 222)
        Me.txtMon_12.Name = "txtMon_12"
        Me.txtMon_12.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_12.TabIndex = 47
        Me.txtMon_12.Text = "12"
        '
        'lblMon_12
        '
        Me.lblMon_12.AutoSize = True
        Me.lblMon_12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_12.Location = New System.Drawing.Point(0, 225)
        Me.lblMon_12.Name = "lblMon_12"
        Me.lblMon_12.Size = New System.Drawing.Size(108, 19)
        Me.lblMon_12.TabIndex = 46
        Me.lblMon_12.Text = "Ignition Delay"
        Me.lblMon_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_11
        '
        Me.txtMon_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_11.Location = New System.Drawing.Point(134, 189)
        Me.txtMon_11.Name = "txtMon_11"
        Me.txtMon_11.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_11.TabIndex = 45
        Me.txtMon_11.Text = "11"
        '
        'lblMon_11
        '
        Me.lblMon_11.AutoSize = True
        Me.lblMon_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_11.Location = New System.Drawing.Point(0, 192)
        Me.lblMon_11.Name = "lblMon_11"
        Me.lblMon_11.Size = New System.Drawing.Size(94, 19)
        Me.lblMon_11.TabIndex = 44
        Me.lblMon_11.Text = "Ignition Qty"
        Me.lblMon_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_10
        '
        Me.txtMon_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_10.Location = New System.Drawing.Point(134, 156)
        Me.txtMon_10.Name = "txtMon_10"
        Me.txtMon_10.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_10.TabIndex = 43
        Me.txtMon_10.Text = "10"
        '
        'lblCombMode_5
        '
        Me.lblCombMode_5.AutoSize = True
        Me.lblCombMode_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombMode_5.Location = New System.Drawing.Point(167, 64)
        Me.lblCombMode_5.Name = "lblCombMode_5"
        Me.lblCombMode_5.Size = New System.Drawing.Size(30, 19)
        Me.lblCombMode_5.TabIndex = 11
        Me.lblCombMode_5.Text = "#6"
        '
        'lblMon_10
        '
        Me.lblMon_10.AutoSize = True
        Me.lblMon_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_10.Location = New System.Drawing.Point(0, 159)
        Me.lblMon_10.Name = "lblMon_10"
        Me.lblMon_10.Size = New System.Drawing.Size(110, 19)
        Me.lblMon_10.TabIndex = 42
        Me.lblMon_10.Text = "Injector Angle"
        Me.lblMon_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCombMode_5
        '
        Me.txtCombMode_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCombMode_5.Location = New System.Drawing.Point(171, 87)
        Me.txtCombMode_5.Name = "txtCombMode_5"
        Me.txtCombMode_5.Size = New System.Drawing.Size(26, 27)
        Me.txtCombMode_5.TabIndex = 10
        '
        'lblCombMode_4
        '
        Me.lblCombMode_4.AutoSize = True
        Me.lblCombMode_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombMode_4.Location = New System.Drawing.Point(135, 64)
        Me.lblCombMode_4.Name = "lblCombMode_4"
        Me.lblCombMode_4.Size = New System.Drawing.Size(30, 19)
        Me.lblCombMode_4.TabIndex = 9
        Me.lblCombMode_4.Text = "#5"
        '
        'txtCombMode_4
        '
        Me.txtCombMode_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCombMode_4.Location = New System.Drawing.Point(139, 87)
        Me.txtCombMode_4.Name = "txtCombMode_4"
        Me.txtCombMode_4.Size = New System.Drawing.Size(26, 27)
        Me.txtCombMode_4.TabIndex = 8
        '
        'lblCombMode_3
        '
        Me.lblCombMode_3.AutoSize = True
        Me.lblCombMode_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombMode_3.Location = New System.Drawing.Point(103, 64)
        Me.lblCombMode_3.Name = "lblCombMode_3"
        Me.lblCombMode_3.Size = New System.Drawing.Size(30, 19)
        Me.lblCombMode_3.TabIndex = 7
        Me.lblCombMode_3.Text = "#4"
        '
        'txtCombMode_3
        '
        Me.txtCombMode_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCombMode_3.Location = New System.Drawing.Point(107, 87)
        Me.txtCombMode_3.Name = "txtCombMode_3"
        Me.txtCombMode_3.Size = New System.Drawing.Size(26, 27)
        Me.txtCombMode_3.TabIndex = 6
        '
        'lblCombMode_2
        '
        Me.lblCombMode_2.AutoSize = True
        Me.lblCombMode_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombMode_2.Location = New System.Drawing.Point(71, 64)
        Me.lblCombMode_2.Name = "lblCombMode_2"
        Me.lblCombMode_2.Size = New System.Drawing.Size(30, 19)
        Me.lblCombMode_2.TabIndex = 5
        Me.lblCombMode_2.Text = "#3"
        '
        'txtCombMode_2
        '
        Me.txtCombMode_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCombMode_2.Location = New System.Drawing.Point(75, 87)
        Me.txtCombMode_2.Name = "txtCombMode_2"
        Me.txtCombMode_2.Size = New System.Drawing.Size(26, 27)
        Me.txtCombMode_2.TabIndex = 4
        '
        'lblCombMode_1
        '
        Me.lblCombMode_1.AutoSize = True
        Me.lblCombMode_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombMode_1.Location = New System.Drawing.Point(39, 64)
        Me.lblCombMode_1.Name = "lblCombMode_1"
        Me.lblCombMode_1.Size = New System.Drawing.Size(30, 19)
        Me.lblCombMode_1.TabIndex = 3
        Me.lblCombMode_1.Text = "#2"
        '
        'txtCombMode_1
        '
        Me.txtCombMode_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCombMode_1.Location = New System.Drawing.Point(43, 87)
        Me.txtCombMode_1.Name = "txtCombMode_1"
        Me.txtCombMode_1.Size = New System.Drawing.Size(26, 27)
        Me.txtCombMode_1.TabIndex = 2
        '
        'lblCombMode_0
        '
        Me.lblCombMode_0.AutoSize = True
        Me.lblCombMode_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombMode_0.Location = New System.Drawing.Point(7, 64)
        Me.lblCombMode_0.Name = "lblCombMode_0"
        Me.lblCombMode_0.Size = New System.Drawing.Size(30, 19)
        Me.lblCombMode_0.TabIndex = 1
        Me.lblCombMode_0.Text = "#1"
        '
        'txtCombMode_0
        '
        Me.txtCombMode_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCombMode_0.Location = New System.Drawing.Point(11, 87)
        Me.txtCombMode_0.Name = "txtCombMode_0"
        Me.txtCombMode_0.Size = New System.Drawing.Size(26, 27)
        Me.txtCombMode_0.TabIndex = 0
        '
        'fraDinputs
        '
        Me.fraDinputs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fraDinputs.Controls.Add(Me.txtMon_60)
        Me.fraDinputs.Controls.Add(Me.txtMon_58)
        Me.fraDinputs.Controls.Add(Me.lblMon_58)
        Me.fraDinputs.Controls.Add(Me.txtMon_59)
        Me.fraDinputs.Controls.Add(Me.lblMon_59)
        Me.fraDinputs.Controls.Add(Me.txtMon_57)
        Me.fraDinputs.Controls.Add(Me.lblMon_57)
        Me.fraDinputs.Controls.Add(Me.txtMon_56)
        Me.fraDinputs.Controls.Add(Me.lblMon_56)
        Me.fraDinputs.Controls.Add(Me.txtMon_55)
        Me.fraDinputs.Controls.Add(Me.lblMon_55)
        Me.fraDinputs.Controls.Add(Me.txtMon_54)
        Me.fraDinputs.Controls.Add(Me.lblMon_54)
        Me.fraDinputs.Controls.Add(Me.lblMon_60)
        Me.fraDinputs.Location = New System.Drawing.Point(4, 462)
        Me.fraDinputs.Name = "fraDinputs"
        Me.fraDinputs.Size = New System.Drawing.Size(1220, 37)
        Me.fraDinputs.TabIndex = 31
        '
        'txtMon_60
        '
        Me.txtMon_60.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_60.Location = New System.Drawing.Point(1102, 3)
        Me.txtMon_60.Name = "txtMon_60"
        Me.txtMon_60.Size = New System.Drawing.Size(65, 27)
        Me.txtMon_60.TabIndex = 53
        Me.txtMon_60.Text = "Inactive"
        '
        'txtMon_58
        '
        Me.txtMon_58.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_58.Location = New System.Drawing.Point(939, 3)
        Me.txtMon_58.Name = "txtMon_58"
        Me.txtMon_58.Size = New System.Drawing.Size(65, 27)
        Me.txtMon_58.TabIndex = 51
        Me.txtMon_58.Text = "58"
        '
        'lblMon_58
        '
        Me.lblMon_58.AutoSize = True
        Me.lblMon_58.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_58.Location = New System.Drawing.Point(842, 6)
        Me.lblMon_58.Name = "lblMon_58"
        Me.lblMon_58.Size = New System.Drawing.Size(89, 19)
        Me.lblMon_58.TabIndex = 50
        Me.lblMon_58.Text = "Down Trim"
        Me.lblMon_58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMon_59
        '
        Me.txtMon_59.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_59.Location = New System.Drawing.Point(771, 3)
        Me.txtMon_59.Name = "txtMon_59"
        Me.txtMon_59.Size = New System.Drawing.Size(65, 27)
        Me.txtMon_59.TabIndex = 49
        Me.txtMon_59.Text = "59"
        '
        'lblMon_59
        '
        Me.lblMon_59.AutoSize = True
        Me.lblMon_59.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_59.Location = New System.Drawing.Point(674, 6)
        Me.lblMon_59.Name = "lblMon_59"
        Me.lblMon_59.Size = New System.Drawing.Size(91, 19)
        Me.lblMon_59.TabIndex = 48
        Me.lblMon_59.Text = "Upper Trim"
        Me.lblMon_59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_57
        '
        Me.txtMon_57.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_57.Location = New System.Drawing.Point(603, 3)
        Me.txtMon_57.Name = "txtMon_57"
        Me.txtMon_57.Size = New System.Drawing.Size(65, 27)
        Me.txtMon_57.TabIndex = 47
        Me.txtMon_57.Text = "57"
        '
        'lblMon_57
        '
        Me.lblMon_57.AutoSize = True
        Me.lblMon_57.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_57.Location = New System.Drawing.Point(511, 6)
        Me.lblMon_57.Name = "lblMon_57"
        Me.lblMon_57.Size = New System.Drawing.Size(86, 19)
        Me.lblMon_57.TabIndex = 46
        Me.lblMon_57.Text = "Lower Fuel"
        Me.lblMon_57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMon_56
        '
        Me.txtMon_56.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_56.Location = New System.Drawing.Point(266, 3)
        Me.txtMon_56.Name = "txtMon_56"
        Me.txtMon_56.Size = New System.Drawing.Size(65, 27)
        Me.txtMon_56.TabIndex = 45
        Me.txtMon_56.Text = "56"
        '
        'lblMon_56
        '
        Me.lblMon_56.AutoSize = True
        Me.lblMon_56.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_56.Location = New System.Drawing.Point(174, 6)
        Me.lblMon_56.Name = "lblMon_56"
        Me.lblMon_56.Size = New System.Drawing.Size(86, 19)
        Me.lblMon_56.TabIndex = 44
        Me.lblMon_56.Text = "Upper Fuel"
        Me.lblMon_56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_55
        '
        Me.txtMon_55.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_55.Location = New System.Drawing.Point(429, 3)
        Me.txtMon_55.Name = "txtMon_55"
        Me.txtMon_55.Size = New System.Drawing.Size(65, 27)
        Me.txtMon_55.TabIndex = 43
        Me.txtMon_55.Text = "55"
        '
        'lblMon_55
        '
        Me.lblMon_55.AutoSize = True
        Me.lblMon_55.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_55.Location = New System.Drawing.Point(337, 6)
        Me.lblMon_55.Name = "lblMon_55"
        Me.lblMon_55.Size = New System.Drawing.Size(86, 19)
        Me.lblMon_55.TabIndex = 42
        Me.lblMon_55.Text = "Lower Fuel"
        Me.lblMon_55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMon_54
        '
        Me.txtMon_54.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_54.Location = New System.Drawing.Point(92, 3)
        Me.txtMon_54.Name = "txtMon_54"
        Me.txtMon_54.Size = New System.Drawing.Size(65, 27)
        Me.txtMon_54.TabIndex = 41
        Me.txtMon_54.Text = "54"
        '
        'lblMon_54
        '
        Me.lblMon_54.AutoSize = True
        Me.lblMon_54.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_54.Location = New System.Drawing.Point(0, 6)
        Me.lblMon_54.Name = "lblMon_54"
        Me.lblMon_54.Size = New System.Drawing.Size(86, 19)
        Me.lblMon_54.TabIndex = 40
        Me.lblMon_54.Text = "Upper Fuel"
        Me.lblMon_54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMon_60
        '
        Me.lblMon_60.AutoSize = True
        Me.lblMon_60.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_60.Location = New System.Drawing.Point(1010, 6)
        Me.lblMon_60.Name = "lblMon_60"
        Me.lblMon_60.Size = New System.Drawing.Size(51, 19)
        Me.lblMon_60.TabIndex = 52
        Me.lblMon_60.Text = "Aux 3"
        Me.lblMon_60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMon_42
        '
        Me.txtMon_42.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_42.Location = New System.Drawing.Point(766, 0)
        Me.txtMon_42.Name = "txtMon_42"
        Me.txtMon_42.Size = New System.Drawing.Size(105, 27)
        Me.txtMon_42.TabIndex = 33
        Me.txtMon_42.Text = "42"
        '
        'lblMon_42
        '
        Me.lblMon_42.AutoSize = True
        Me.lblMon_42.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_42.Location = New System.Drawing.Point(652, 3)
        Me.lblMon_42.Name = "lblMon_42"
        Me.lblMon_42.Size = New System.Drawing.Size(108, 19)
        Me.lblMon_42.TabIndex = 32
        Me.lblMon_42.Text = "JP5 Run Time"
        '
        'txtMon_25
        '
        Me.txtMon_25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_25.Location = New System.Drawing.Point(418, 34)
        Me.txtMon_25.Name = "txtMon_25"
        Me.txtMon_25.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_25.TabIndex = 35
        Me.txtMon_25.Text = "25"
        '
        'lblMon_25
        '
        Me.lblMon_25.AutoSize = True
        Me.lblMon_25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_25.Location = New System.Drawing.Point(268, 38)
        Me.lblMon_25.Name = "lblMon_25"
        Me.lblMon_25.Size = New System.Drawing.Size(122, 19)
        Me.lblMon_25.TabIndex = 34
        Me.lblMon_25.Text = "Ignition Voltage"
        Me.lblMon_25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_31
        '
        Me.txtMon_31.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_31.Location = New System.Drawing.Point(418, 166)
        Me.txtMon_31.Name = "txtMon_31"
        Me.txtMon_31.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_31.TabIndex = 37
        Me.txtMon_31.Text = "31"
        '
        'lblMon_31
        '
        Me.lblMon_31.AutoSize = True
        Me.lblMon_31.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_31.Location = New System.Drawing.Point(268, 170)
        Me.lblMon_31.Name = "lblMon_31"
        Me.lblMon_31.Size = New System.Drawing.Size(76, 19)
        Me.lblMon_31.TabIndex = 36
        Me.lblMon_31.Text = "Fuel Flow"
        Me.lblMon_31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_6
        '
        Me.txtMon_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_6.Location = New System.Drawing.Point(418, 67)
        Me.txtMon_6.Name = "txtMon_6"
        Me.txtMon_6.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_6.TabIndex = 39
        Me.txtMon_6.Text = "6"
        '
        'lblMon_6
        '
        Me.lblMon_6.AutoSize = True
        Me.lblMon_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_6.Location = New System.Drawing.Point(268, 71)
        Me.lblMon_6.Name = "lblMon_6"
        Me.lblMon_6.Size = New System.Drawing.Size(150, 19)
        Me.lblMon_6.TabIndex = 38
        Me.lblMon_6.Text = "Barometric Pressure"
        Me.lblMon_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_5
        '
        Me.txtMon_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_5.Location = New System.Drawing.Point(418, 100)
        Me.txtMon_5.Name = "txtMon_5"
        Me.txtMon_5.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_5.TabIndex = 41
        Me.txtMon_5.Text = "5"
        '
        'lblMon_5
        '
        Me.lblMon_5.AutoSize = True
        Me.lblMon_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_5.Location = New System.Drawing.Point(268, 104)
        Me.lblMon_5.Name = "lblMon_5"
        Me.lblMon_5.Size = New System.Drawing.Size(129, 19)
        Me.lblMon_5.TabIndex = 40
        Me.lblMon_5.Text = "Exhaust Pressure"
        Me.lblMon_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_49
        '
        Me.txtMon_49.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_49.Location = New System.Drawing.Point(418, 133)
        Me.txtMon_49.Name = "txtMon_49"
        Me.txtMon_49.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_49.TabIndex = 43
        Me.txtMon_49.Text = "49"
        '
        'lblMon_49
        '
        Me.lblMon_49.AutoSize = True
        Me.lblMon_49.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_49.Location = New System.Drawing.Point(268, 137)
        Me.lblMon_49.Name = "lblMon_49"
        Me.lblMon_49.Size = New System.Drawing.Size(97, 19)
        Me.lblMon_49.TabIndex = 42
        Me.lblMon_49.Text = "Base Torque"
        Me.lblMon_49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_61
        '
        Me.txtMon_61.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_61.Location = New System.Drawing.Point(150, 429)
        Me.txtMon_61.Name = "txtMon_61"
        Me.txtMon_61.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_61.TabIndex = 45
        Me.txtMon_61.Text = "61"
        '
        'txtMon_62
        '
        Me.txtMon_62.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_62.Location = New System.Drawing.Point(418, 397)
        Me.txtMon_62.Name = "txtMon_62"
        Me.txtMon_62.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_62.TabIndex = 47
        Me.txtMon_62.Text = "62"
        '
        'lblMon_62
        '
        Me.lblMon_62.AutoSize = True
        Me.lblMon_62.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_62.Location = New System.Drawing.Point(268, 401)
        Me.lblMon_62.Name = "lblMon_62"
        Me.lblMon_62.Size = New System.Drawing.Size(138, 19)
        Me.lblMon_62.TabIndex = 46
        Me.lblMon_62.Text = "Correction Torque"
        Me.lblMon_62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_18
        '
        Me.txtMon_18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_18.Location = New System.Drawing.Point(418, 199)
        Me.txtMon_18.Name = "txtMon_18"
        Me.txtMon_18.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_18.TabIndex = 49
        Me.txtMon_18.Text = "18"
        '
        'lblMon_18
        '
        Me.lblMon_18.AutoSize = True
        Me.lblMon_18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_18.Location = New System.Drawing.Point(268, 203)
        Me.lblMon_18.Name = "lblMon_18"
        Me.lblMon_18.Size = New System.Drawing.Size(65, 19)
        Me.lblMon_18.TabIndex = 48
        Me.lblMon_18.Text = "Oil Rate"
        Me.lblMon_18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_48
        '
        Me.txtMon_48.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_48.Location = New System.Drawing.Point(418, 298)
        Me.txtMon_48.Name = "txtMon_48"
        Me.txtMon_48.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_48.TabIndex = 51
        Me.txtMon_48.Text = "48"
        '
        'lblMon_48
        '
        Me.lblMon_48.AutoSize = True
        Me.lblMon_48.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_48.Location = New System.Drawing.Point(268, 302)
        Me.lblMon_48.Name = "lblMon_48"
        Me.lblMon_48.Size = New System.Drawing.Size(110, 19)
        Me.lblMon_48.TabIndex = 50
        Me.lblMon_48.Text = "RAVE Oil Rate"
        Me.lblMon_48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_47
        '
        Me.txtMon_47.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_47.Location = New System.Drawing.Point(418, 331)
        Me.txtMon_47.Name = "txtMon_47"
        Me.txtMon_47.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_47.TabIndex = 53
        Me.txtMon_47.Text = "47"
        '
        'lblMon_47
        '
        Me.lblMon_47.AutoSize = True
        Me.lblMon_47.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_47.Location = New System.Drawing.Point(268, 335)
        Me.lblMon_47.Name = "lblMon_47"
        Me.lblMon_47.Size = New System.Drawing.Size(97, 19)
        Me.lblMon_47.TabIndex = 52
        Me.lblMon_47.Text = "Cyl. Oil Rate"
        Me.lblMon_47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_32
        '
        Me.txtMon_32.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_32.Location = New System.Drawing.Point(418, 232)
        Me.txtMon_32.Name = "txtMon_32"
        Me.txtMon_32.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_32.TabIndex = 57
        Me.txtMon_32.Text = "32"
        '
        'lblMon_32
        '
        Me.lblMon_32.AutoSize = True
        Me.lblMon_32.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_32.Location = New System.Drawing.Point(268, 236)
        Me.lblMon_32.Name = "lblMon_32"
        Me.lblMon_32.Size = New System.Drawing.Size(94, 19)
        Me.lblMon_32.TabIndex = 56
        Me.lblMon_32.Text = "Oil Pressure"
        Me.lblMon_32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_28
        '
        Me.txtMon_28.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_28.Location = New System.Drawing.Point(418, 364)
        Me.txtMon_28.Name = "txtMon_28"
        Me.txtMon_28.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_28.TabIndex = 59
        Me.txtMon_28.Text = "28"
        '
        'lblMon_28
        '
        Me.lblMon_28.AutoSize = True
        Me.lblMon_28.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_28.Location = New System.Drawing.Point(268, 368)
        Me.lblMon_28.Name = "lblMon_28"
        Me.lblMon_28.Size = New System.Drawing.Size(112, 19)
        Me.lblMon_28.TabIndex = 58
        Me.lblMon_28.Text = "Low Oil Pulses"
        Me.lblMon_28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMon_61
        '
        Me.lblMon_61.AutoSize = True
        Me.lblMon_61.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_61.Location = New System.Drawing.Point(0, 433)
        Me.lblMon_61.Name = "lblMon_61"
        Me.lblMon_61.Size = New System.Drawing.Size(130, 19)
        Me.lblMon_61.TabIndex = 44
        Me.lblMon_61.Text = "Correction Factor"
        Me.lblMon_61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMon_26
        '
        Me.lblMon_26.AutoSize = True
        Me.lblMon_26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_26.Location = New System.Drawing.Point(268, 269)
        Me.lblMon_26.Name = "lblMon_26"
        Me.lblMon_26.Size = New System.Drawing.Size(117, 19)
        Me.lblMon_26.TabIndex = 54
        Me.lblMon_26.Text = "Oil Pulse Width"
        Me.lblMon_26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMon_26
        '
        Me.txtMon_26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_26.Location = New System.Drawing.Point(418, 265)
        Me.txtMon_26.Name = "txtMon_26"
        Me.txtMon_26.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_26.TabIndex = 55
        Me.txtMon_26.Text = "26"
        '
        'Unitlbl
        '
        Me.Unitlbl.AutoSize = True
        Me.Unitlbl.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unitlbl.Location = New System.Drawing.Point(646, 372)
        Me.Unitlbl.Name = "Unitlbl"
        Me.Unitlbl.Size = New System.Drawing.Size(51, 19)
        Me.Unitlbl.TabIndex = 60
        Me.Unitlbl.Text = "Units:"
        '
        'unitOpt0
        '
        Me.unitOpt0.AutoSize = True
        Me.unitOpt0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.unitOpt0.Location = New System.Drawing.Point(703, 370)
        Me.unitOpt0.Name = "unitOpt0"
        Me.unitOpt0.Size = New System.Drawing.Size(69, 23)
        Me.unitOpt0.TabIndex = 61
        Me.unitOpt0.TabStop = True
        Me.unitOpt0.Text = "Metric"
        Me.unitOpt0.UseVisualStyleBackColor = True
        '
        'unitOpt1
        '
        Me.unitOpt1.AutoSize = True
        Me.unitOpt1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.unitOpt1.Location = New System.Drawing.Point(778, 370)
        Me.unitOpt1.Name = "unitOpt1"
        Me.unitOpt1.Size = New System.Drawing.Size(47, 23)
        Me.unitOpt1.TabIndex = 62
        Me.unitOpt1.TabStop = True
        Me.unitOpt1.Text = "US"
        Me.unitOpt1.UseVisualStyleBackColor = True
        '
        'LblMon_6_Unit
        '
        Me.LblMon_6_Unit.AutoSize = True
        Me.LblMon_6_Unit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMon_6_Unit.Location = New System.Drawing.Point(484, 71)
        Me.LblMon_6_Unit.Name = "LblMon_6_Unit"
        Me.LblMon_6_Unit.Size = New System.Drawing.Size(38, 19)
        Me.LblMon_6_Unit.TabIndex = 63
        Me.LblMon_6_Unit.Text = "KPA"
        '
        'LblMon_5_Unit
        '
        Me.LblMon_5_Unit.AutoSize = True
        Me.LblMon_5_Unit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMon_5_Unit.Location = New System.Drawing.Point(484, 103)
        Me.LblMon_5_Unit.Name = "LblMon_5_Unit"
        Me.LblMon_5_Unit.Size = New System.Drawing.Size(38, 19)
        Me.LblMon_5_Unit.TabIndex = 64
        Me.LblMon_5_Unit.Text = "KPA"
        '
        'LblMon_32_Unit
        '
        Me.LblMon_32_Unit.AutoSize = True
        Me.LblMon_32_Unit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMon_32_Unit.Location = New System.Drawing.Point(484, 236)
        Me.LblMon_32_Unit.Name = "LblMon_32_Unit"
        Me.LblMon_32_Unit.Size = New System.Drawing.Size(38, 19)
        Me.LblMon_32_Unit.TabIndex = 65
        Me.LblMon_32_Unit.Text = "KPA"
        '
        'LblMon_3_Unit
        '
        Me.LblMon_3_Unit.AutoSize = True
        Me.LblMon_3_Unit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMon_3_Unit.Location = New System.Drawing.Point(216, 136)
        Me.LblMon_3_Unit.Name = "LblMon_3_Unit"
        Me.LblMon_3_Unit.Size = New System.Drawing.Size(38, 19)
        Me.LblMon_3_Unit.TabIndex = 66
        Me.LblMon_3_Unit.Text = "KPA"
        '
        'LblMon_46_Unit
        '
        Me.LblMon_46_Unit.AutoSize = True
        Me.LblMon_46_Unit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMon_46_Unit.Location = New System.Drawing.Point(216, 235)
        Me.LblMon_46_Unit.Name = "LblMon_46_Unit"
        Me.LblMon_46_Unit.Size = New System.Drawing.Size(38, 19)
        Me.LblMon_46_Unit.TabIndex = 67
        Me.LblMon_46_Unit.Text = "KPA"
        '
        'LblMon_9_Unit
        '
        Me.LblMon_9_Unit.AutoSize = True
        Me.LblMon_9_Unit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMon_9_Unit.Location = New System.Drawing.Point(216, 267)
        Me.LblMon_9_Unit.Name = "LblMon_9_Unit"
        Me.LblMon_9_Unit.Size = New System.Drawing.Size(38, 19)
        Me.LblMon_9_Unit.TabIndex = 68
        Me.LblMon_9_Unit.Text = "KPA"
        '
        'LblMon_4_Unit
        '
        Me.LblMon_4_Unit.AutoSize = True
        Me.LblMon_4_Unit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMon_4_Unit.Location = New System.Drawing.Point(216, 169)
        Me.LblMon_4_Unit.Name = "LblMon_4_Unit"
        Me.LblMon_4_Unit.Size = New System.Drawing.Size(38, 19)
        Me.LblMon_4_Unit.TabIndex = 69
        Me.LblMon_4_Unit.Text = "KPA"
        '
        'LblMon_29_Unit
        '
        Me.LblMon_29_Unit.AutoSize = True
        Me.LblMon_29_Unit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMon_29_Unit.Location = New System.Drawing.Point(216, 202)
        Me.LblMon_29_Unit.Name = "LblMon_29_Unit"
        Me.LblMon_29_Unit.Size = New System.Drawing.Size(38, 19)
        Me.LblMon_29_Unit.TabIndex = 70
        Me.LblMon_29_Unit.Text = "KPA"
        '
        'txtMon_63
        '
        Me.txtMon_63.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_63.Location = New System.Drawing.Point(418, 430)
        Me.txtMon_63.Name = "txtMon_63"
        Me.txtMon_63.Size = New System.Drawing.Size(60, 27)
        Me.txtMon_63.TabIndex = 72
        Me.txtMon_63.Text = "63"
        '
        'lblMon_63
        '
        Me.lblMon_63.AutoSize = True
        Me.lblMon_63.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_63.Location = New System.Drawing.Point(268, 434)
        Me.lblMon_63.Name = "lblMon_63"
        Me.lblMon_63.Size = New System.Drawing.Size(115, 19)
        Me.lblMon_63.TabIndex = 71
        Me.lblMon_63.Text = "Water Pressure"
        Me.lblMon_63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMon_63_Unit
        '
        Me.LblMon_63_Unit.AutoSize = True
        Me.LblMon_63_Unit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMon_63_Unit.Location = New System.Drawing.Point(484, 434)
        Me.LblMon_63_Unit.Name = "LblMon_63_Unit"
        Me.LblMon_63_Unit.Size = New System.Drawing.Size(38, 19)
        Me.LblMon_63_Unit.TabIndex = 73
        Me.LblMon_63_Unit.Text = "KPA"
        '
        'txtMon_64
        '
        Me.txtMon_64.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMon_64.Location = New System.Drawing.Point(694, 429)
        Me.txtMon_64.Name = "txtMon_64"
        Me.txtMon_64.Size = New System.Drawing.Size(198, 27)
        Me.txtMon_64.TabIndex = 75
        Me.txtMon_64.Text = "64"
        '
        'lblMon_64
        '
        Me.lblMon_64.AutoSize = True
        Me.lblMon_64.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon_64.Location = New System.Drawing.Point(579, 432)
        Me.lblMon_64.Name = "lblMon_64"
        Me.lblMon_64.Size = New System.Drawing.Size(108, 19)
        Me.lblMon_64.TabIndex = 74
        Me.lblMon_64.Text = "Lever Position"
        Me.lblMon_64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KillBTN
        '
        Me.KillBTN.BackColor = System.Drawing.Color.Red
        Me.KillBTN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KillBTN.ForeColor = System.Drawing.Color.White
        Me.KillBTN.Location = New System.Drawing.Point(852, 339)
        Me.KillBTN.Name = "KillBTN"
        Me.KillBTN.Size = New System.Drawing.Size(95, 60)
        Me.KillBTN.TabIndex = 76
        Me.KillBTN.Text = "STOP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Engine"
        Me.KillBTN.UseVisualStyleBackColor = False
        '
        'frmMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1229, 498)
        Me.Controls.Add(Me.KillBTN)
        Me.Controls.Add(Me.txtMon_64)
        Me.Controls.Add(Me.lblMon_64)
        Me.Controls.Add(Me.LblMon_63_Unit)
        Me.Controls.Add(Me.txtMon_63)
        Me.Controls.Add(Me.lblMon_63)
        Me.Controls.Add(Me.LblMon_29_Unit)
        Me.Controls.Add(Me.LblMon_4_Unit)
        Me.Controls.Add(Me.LblMon_9_Unit)
        Me.Controls.Add(Me.LblMon_46_Unit)
        Me.Controls.Add(Me.LblMon_3_Unit)
        Me.Controls.Add(Me.LblMon_32_Unit)
        Me.Controls.Add(Me.LblMon_5_Unit)
        Me.Controls.Add(Me.LblMon_6_Unit)
        Me.Controls.Add(Me.unitOpt1)
        Me.Controls.Add(Me.unitOpt0)
        Me.Controls.Add(Me.Unitlbl)
        Me.Controls.Add(Me.txtMon_28)
        Me.Controls.Add(Me.lblMon_28)
        Me.Controls.Add(Me.txtMon_32)
        Me.Controls.Add(Me.lblMon_32)
        Me.Controls.Add(Me.txtMon_26)
        Me.Controls.Add(Me.lblMon_26)
        Me.Controls.Add(Me.txtMon_47)
        Me.Controls.Add(Me.lblMon_47)
        Me.Controls.Add(Me.txtMon_48)
        Me.Controls.Add(Me.lblMon_48)
        Me.Controls.Add(Me.txtMon_18)
        Me.Controls.Add(Me.lblMon_18)
        Me.Controls.Add(Me.txtMon_62)
        Me.Controls.Add(Me.lblMon_62)
        Me.Controls.Add(Me.txtMon_61)
        Me.Controls.Add(Me.lblMon_61)
        Me.Controls.Add(Me.txtMon_49)
        Me.Controls.Add(Me.lblMon_49)
        Me.Controls.Add(Me.txtMon_5)
        Me.Controls.Add(Me.lblMon_5)
        Me.Controls.Add(Me.txtMon_6)
        Me.Controls.Add(Me.lblMon_6)
        Me.Controls.Add(Me.txtMon_31)
        Me.Controls.Add(Me.lblMon_31)
        Me.Controls.Add(Me.txtMon_25)
        Me.Controls.Add(Me.lblMon_25)
        Me.Controls.Add(Me.txtMon_42)
        Me.Controls.Add(Me.lblMon_42)
        Me.Controls.Add(Me.fraDinputs)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtMon_41)
        Me.Controls.Add(Me.lblMon_41)
        Me.Controls.Add(Me.txtMon_40)
        Me.Controls.Add(Me.txtMon_52)
        Me.Controls.Add(Me.txtMon_30)
        Me.Controls.Add(Me.txtMon_8)
        Me.Controls.Add(Me.txtMon_7)
        Me.Controls.Add(Me.txtMon_9)
        Me.Controls.Add(Me.txtMon_46)
        Me.Controls.Add(Me.txtMon_29)
        Me.Controls.Add(Me.txtMon_4)
        Me.Controls.Add(Me.txtMon_3)
        Me.Controls.Add(Me.txtMon_2)
        Me.Controls.Add(Me.txtMon_1)
        Me.Controls.Add(Me.txtMon_0)
        Me.Controls.Add(Me.txtMon_39)
        Me.Controls.Add(Me.lblMon_52)
        Me.Controls.Add(Me.lblMon_8)
        Me.Controls.Add(Me.lblMon_7)
        Me.Controls.Add(Me.lblMon_9)
        Me.Controls.Add(Me.lblMon_46)
        Me.Controls.Add(Me.lblMon_29)
        Me.Controls.Add(Me.lblMon_4)
        Me.Controls.Add(Me.lblMon_3)
        Me.Controls.Add(Me.lblMon_2)
        Me.Controls.Add(Me.lblMon_1)
        Me.Controls.Add(Me.lblMon_0)
        Me.Controls.Add(Me.lblMon_39)
        Me.Controls.Add(Me.lblMon_30)
        Me.Controls.Add(Me.lblMon_40)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMonitor"
        Me.Text = "Engine Monitor"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.fraDinputs.ResumeLayout(False)
        Me.fraDinputs.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
