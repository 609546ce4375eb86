Partial Class frmFluidLevels
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.fraAlarmHi_0 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.optHiArm_1 = New System.Windows.Forms.RadioButton()
        Me.optHiArm_0 = New System.Windows.Forms.RadioButton()
        Me.txtHiLvl_0 = New System.Windows.Forms.TextBox()
        Me.cmdDefault_0 = New System.Windows.Forms.Button()
        Me.cmdSaveConfig_0 = New System.Windows.Forms.Button()
        Me.frmCal_0 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.optCalPts_1 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_3 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_0 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_2 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_4 = New System.Windows.Forms.RadioButton()
        Me.cmdSetLevel_0 = New System.Windows.Forms.Button()
        Me.optNumPts_2 = New System.Windows.Forms.RadioButton()
        Me.optNumPts_1 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.optNumPts_0 = New System.Windows.Forms.RadioButton()
        Me.lblPct_0 = New System.Windows.Forms.Label()
        Me.Text1_0 = New System.Windows.Forms.TextBox()
        Me.lblActLvl_0 = New System.Windows.Forms.Label()
        Me.fraAlarmLo_0 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.optLoArm_1 = New System.Windows.Forms.RadioButton()
        Me.optLoArm_0 = New System.Windows.Forms.RadioButton()
        Me.txtLoLvl_0 = New System.Windows.Forms.TextBox()
        Me.lblUnits_0 = New System.Windows.Forms.Label()
        Me.txtCapacity_0 = New System.Windows.Forms.TextBox()
        Me.lblCapacity_0 = New System.Windows.Forms.Label()
        Me.optType_1 = New System.Windows.Forms.RadioButton()
        Me.optType_0 = New System.Windows.Forms.RadioButton()
        Me.lblType_0 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmdDefault_1 = New System.Windows.Forms.Button()
        Me.cmdSaveConfig_1 = New System.Windows.Forms.Button()
        Me.frmCal_1 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.optCalPts_6 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_8 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_5 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_7 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_9 = New System.Windows.Forms.RadioButton()
        Me.cmdSetLevel_1 = New System.Windows.Forms.Button()
        Me.optNumPts_5 = New System.Windows.Forms.RadioButton()
        Me.optNumPts_4 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.optNumPts_3 = New System.Windows.Forms.RadioButton()
        Me.lblPct_1 = New System.Windows.Forms.Label()
        Me.Text1_1 = New System.Windows.Forms.TextBox()
        Me.lblActLvl_1 = New System.Windows.Forms.Label()
        Me.fraAlarmHi_1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.optHiArm_3 = New System.Windows.Forms.RadioButton()
        Me.optHiArm_2 = New System.Windows.Forms.RadioButton()
        Me.txtHiLvl_1 = New System.Windows.Forms.TextBox()
        Me.fraAlarmLo_1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.optLoArm_3 = New System.Windows.Forms.RadioButton()
        Me.optLoArm_2 = New System.Windows.Forms.RadioButton()
        Me.txtLoLvl_1 = New System.Windows.Forms.TextBox()
        Me.lblUnits_1 = New System.Windows.Forms.Label()
        Me.txtCapacity_1 = New System.Windows.Forms.TextBox()
        Me.lblCapacity_1 = New System.Windows.Forms.Label()
        Me.optType_3 = New System.Windows.Forms.RadioButton()
        Me.optType_2 = New System.Windows.Forms.RadioButton()
        Me.lblType_1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmdDefault_2 = New System.Windows.Forms.Button()
        Me.cmdSaveConfig_2 = New System.Windows.Forms.Button()
        Me.frmCal_2 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.optCalPts_11 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_13 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_10 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_12 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_14 = New System.Windows.Forms.RadioButton()
        Me.cmdSetLevel_2 = New System.Windows.Forms.Button()
        Me.optNumPts_8 = New System.Windows.Forms.RadioButton()
        Me.optNumPts_7 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.optNumPts_6 = New System.Windows.Forms.RadioButton()
        Me.lblPct_2 = New System.Windows.Forms.Label()
        Me.Text1_2 = New System.Windows.Forms.TextBox()
        Me.lblActLvl_2 = New System.Windows.Forms.Label()
        Me.fraAlarmHi_2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.optHiArm_5 = New System.Windows.Forms.RadioButton()
        Me.optHiArm_4 = New System.Windows.Forms.RadioButton()
        Me.txtHiLvl_2 = New System.Windows.Forms.TextBox()
        Me.fraAlarmLo_2 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.optLoArm_5 = New System.Windows.Forms.RadioButton()
        Me.optLoArm_4 = New System.Windows.Forms.RadioButton()
        Me.txtLoLvl_2 = New System.Windows.Forms.TextBox()
        Me.lblUnits_2 = New System.Windows.Forms.Label()
        Me.txtCapacity_2 = New System.Windows.Forms.TextBox()
        Me.lblCapacity_2 = New System.Windows.Forms.Label()
        Me.optType_5 = New System.Windows.Forms.RadioButton()
        Me.optType_4 = New System.Windows.Forms.RadioButton()
        Me.lblType_2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmdDefault_3 = New System.Windows.Forms.Button()
        Me.cmdSaveConfig_3 = New System.Windows.Forms.Button()
        Me.frmCal_3 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.optCalPts_16 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_18 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_15 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_17 = New System.Windows.Forms.RadioButton()
        Me.optCalPts_19 = New System.Windows.Forms.RadioButton()
        Me.cmdSetLevel_3 = New System.Windows.Forms.Button()
        Me.optNumPts_11 = New System.Windows.Forms.RadioButton()
        Me.optNumPts_10 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.optNumPts_9 = New System.Windows.Forms.RadioButton()
        Me.lblPct_3 = New System.Windows.Forms.Label()
        Me.Text1_3 = New System.Windows.Forms.TextBox()
        Me.lblActLvl_3 = New System.Windows.Forms.Label()
        Me.fraAlarmHi_3 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.optHiArm_7 = New System.Windows.Forms.RadioButton()
        Me.optHiArm_6 = New System.Windows.Forms.RadioButton()
        Me.txtHiLvl_3 = New System.Windows.Forms.TextBox()
        Me.fraAlarmLo_3 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.optLoArm_7 = New System.Windows.Forms.RadioButton()
        Me.optLoArm_6 = New System.Windows.Forms.RadioButton()
        Me.txtLoLvl_3 = New System.Windows.Forms.TextBox()
        Me.lblUnits_3 = New System.Windows.Forms.Label()
        Me.txtCapacity_3 = New System.Windows.Forms.TextBox()
        Me.lblCapacity_3 = New System.Windows.Forms.Label()
        Me.optType_7 = New System.Windows.Forms.RadioButton()
        Me.optType_6 = New System.Windows.Forms.RadioButton()
        Me.lblType_3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.fraAlarmHi_0.SuspendLayout()
        Me.frmCal_0.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.fraAlarmLo_0.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.frmCal_1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.fraAlarmHi_1.SuspendLayout()
        Me.fraAlarmLo_1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.frmCal_2.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.fraAlarmHi_2.SuspendLayout()
        Me.fraAlarmLo_2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.frmCal_3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.fraAlarmHi_3.SuspendLayout()
        Me.fraAlarmLo_3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.fraAlarmHi_0)
        Me.Panel1.Controls.Add(Me.cmdDefault_0)
        Me.Panel1.Controls.Add(Me.cmdSaveConfig_0)
        Me.Panel1.Controls.Add(Me.frmCal_0)
        Me.Panel1.Controls.Add(Me.lblPct_0)
        Me.Panel1.Controls.Add(Me.Text1_0)
        Me.Panel1.Controls.Add(Me.lblActLvl_0)
        Me.Panel1.Controls.Add(Me.fraAlarmLo_0)
        Me.Panel1.Controls.Add(Me.lblUnits_0)
        Me.Panel1.Controls.Add(Me.txtCapacity_0)
        Me.Panel1.Controls.Add(Me.lblCapacity_0)
        Me.Panel1.Controls.Add(Me.optType_1)
        Me.Panel1.Controls.Add(Me.optType_0)
        Me.Panel1.Controls.Add(Me.lblType_0)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(304, 491)
        Me.Panel1.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(119, 19)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Fluid Channel 0"
        '
        'fraAlarmHi_0
        '
        Me.fraAlarmHi_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraAlarmHi_0.Controls.Add(Me.Label2)
        Me.fraAlarmHi_0.Controls.Add(Me.optHiArm_1)
        Me.fraAlarmHi_0.Controls.Add(Me.optHiArm_0)
        Me.fraAlarmHi_0.Controls.Add(Me.txtHiLvl_0)
        Me.fraAlarmHi_0.Location = New System.Drawing.Point(153, 81)
        Me.fraAlarmHi_0.Name = "fraAlarmHi_0"
        Me.fraAlarmHi_0.Size = New System.Drawing.Size(140, 125)
        Me.fraAlarmHi_0.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 19)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "High Level Alarm"
        '
        'optHiArm_1
        '
        Me.optHiArm_1.AutoSize = True
        Me.optHiArm_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHiArm_1.Location = New System.Drawing.Point(20, 60)
        Me.optHiArm_1.Name = "optHiArm_1"
        Me.optHiArm_1.Size = New System.Drawing.Size(83, 23)
        Me.optHiArm_1.TabIndex = 9
        Me.optHiArm_1.TabStop = True
        Me.optHiArm_1.Text = "Enabled"
        Me.optHiArm_1.UseVisualStyleBackColor = True
        '
        'optHiArm_0
        '
        Me.optHiArm_0.AutoSize = True
        Me.optHiArm_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHiArm_0.Location = New System.Drawing.Point(20, 90)
        Me.optHiArm_0.Name = "optHiArm_0"
        Me.optHiArm_0.Size = New System.Drawing.Size(87, 23)
        Me.optHiArm_0.TabIndex = 8
        Me.optHiArm_0.TabStop = True
        Me.optHiArm_0.Text = "Disabled"
        Me.optHiArm_0.UseVisualStyleBackColor = True
        '
        'txtHiLvl_0
        '
        Me.txtHiLvl_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHiLvl_0.Location = New System.Drawing.Point(32, 28)
        Me.txtHiLvl_0.Name = "txtHiLvl_0"
        Me.txtHiLvl_0.Size = New System.Drawing.Size(70, 27)
        Me.txtHiLvl_0.TabIndex = 7
        '
        'cmdDefault_0
        '
        Me.cmdDefault_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDefault_0.Location = New System.Drawing.Point(153, 414)
        Me.cmdDefault_0.Name = "cmdDefault_0"
        Me.cmdDefault_0.Size = New System.Drawing.Size(140, 68)
        Me.cmdDefault_0.TabIndex = 14
        Me.cmdDefault_0.Text = "Factory Default"
        Me.cmdDefault_0.UseVisualStyleBackColor = True
        '
        'cmdSaveConfig_0
        '
        Me.cmdSaveConfig_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveConfig_0.Location = New System.Drawing.Point(7, 414)
        Me.cmdSaveConfig_0.Name = "cmdSaveConfig_0"
        Me.cmdSaveConfig_0.Size = New System.Drawing.Size(140, 68)
        Me.cmdSaveConfig_0.TabIndex = 12
        Me.cmdSaveConfig_0.Text = "Save Configuration"
        Me.cmdSaveConfig_0.UseVisualStyleBackColor = True
        '
        'frmCal_0
        '
        Me.frmCal_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.frmCal_0.Controls.Add(Me.Panel5)
        Me.frmCal_0.Controls.Add(Me.cmdSetLevel_0)
        Me.frmCal_0.Controls.Add(Me.optNumPts_2)
        Me.frmCal_0.Controls.Add(Me.optNumPts_1)
        Me.frmCal_0.Controls.Add(Me.Label3)
        Me.frmCal_0.Controls.Add(Me.optNumPts_0)
        Me.frmCal_0.Location = New System.Drawing.Point(49, 245)
        Me.frmCal_0.Name = "frmCal_0"
        Me.frmCal_0.Size = New System.Drawing.Size(199, 163)
        Me.frmCal_0.TabIndex = 11
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.optCalPts_1)
        Me.Panel5.Controls.Add(Me.optCalPts_3)
        Me.Panel5.Controls.Add(Me.optCalPts_0)
        Me.Panel5.Controls.Add(Me.optCalPts_2)
        Me.Panel5.Controls.Add(Me.optCalPts_4)
        Me.Panel5.Location = New System.Drawing.Point(11, 35)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(75, 119)
        Me.Panel5.TabIndex = 1
        '
        'optCalPts_1
        '
        Me.optCalPts_1.AutoSize = True
        Me.optCalPts_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_1.Location = New System.Drawing.Point(7, 72)
        Me.optCalPts_1.Name = "optCalPts_1"
        Me.optCalPts_1.Size = New System.Drawing.Size(61, 23)
        Me.optCalPts_1.TabIndex = 13
        Me.optCalPts_1.TabStop = True
        Me.optCalPts_1.Text = "25%"
        Me.optCalPts_1.UseVisualStyleBackColor = True
        '
        'optCalPts_3
        '
        Me.optCalPts_3.AutoSize = True
        Me.optCalPts_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_3.Location = New System.Drawing.Point(7, 26)
        Me.optCalPts_3.Name = "optCalPts_3"
        Me.optCalPts_3.Size = New System.Drawing.Size(61, 23)
        Me.optCalPts_3.TabIndex = 12
        Me.optCalPts_3.TabStop = True
        Me.optCalPts_3.Text = "75%"
        Me.optCalPts_3.UseVisualStyleBackColor = True
        '
        'optCalPts_0
        '
        Me.optCalPts_0.AutoSize = True
        Me.optCalPts_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_0.Location = New System.Drawing.Point(7, 95)
        Me.optCalPts_0.Name = "optCalPts_0"
        Me.optCalPts_0.Size = New System.Drawing.Size(52, 23)
        Me.optCalPts_0.TabIndex = 11
        Me.optCalPts_0.TabStop = True
        Me.optCalPts_0.Text = "0%"
        Me.optCalPts_0.UseVisualStyleBackColor = True
        '
        'optCalPts_2
        '
        Me.optCalPts_2.AutoSize = True
        Me.optCalPts_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_2.Location = New System.Drawing.Point(7, 49)
        Me.optCalPts_2.Name = "optCalPts_2"
        Me.optCalPts_2.Size = New System.Drawing.Size(61, 23)
        Me.optCalPts_2.TabIndex = 10
        Me.optCalPts_2.TabStop = True
        Me.optCalPts_2.Text = "50%"
        Me.optCalPts_2.UseVisualStyleBackColor = True
        '
        'optCalPts_4
        '
        Me.optCalPts_4.AutoSize = True
        Me.optCalPts_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_4.Location = New System.Drawing.Point(7, 3)
        Me.optCalPts_4.Name = "optCalPts_4"
        Me.optCalPts_4.Size = New System.Drawing.Size(70, 23)
        Me.optCalPts_4.TabIndex = 9
        Me.optCalPts_4.TabStop = True
        Me.optCalPts_4.Text = "100%"
        Me.optCalPts_4.UseVisualStyleBackColor = True
        '
        'cmdSetLevel_0
        '
        Me.cmdSetLevel_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetLevel_0.Location = New System.Drawing.Point(92, 123)
        Me.cmdSetLevel_0.Name = "cmdSetLevel_0"
        Me.cmdSetLevel_0.Size = New System.Drawing.Size(88, 31)
        Me.cmdSetLevel_0.TabIndex = 1
        Me.cmdSetLevel_0.Text = "Set Level"
        Me.cmdSetLevel_0.UseVisualStyleBackColor = True
        '
        'optNumPts_2
        '
        Me.optNumPts_2.AutoSize = True
        Me.optNumPts_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumPts_2.Location = New System.Drawing.Point(92, 96)
        Me.optNumPts_2.Name = "optNumPts_2"
        Me.optNumPts_2.Size = New System.Drawing.Size(55, 23)
        Me.optNumPts_2.TabIndex = 11
        Me.optNumPts_2.TabStop = True
        Me.optNumPts_2.Text = "5 pt"
        Me.optNumPts_2.UseVisualStyleBackColor = True
        '
        'optNumPts_1
        '
        Me.optNumPts_1.AutoSize = True
        Me.optNumPts_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumPts_1.Location = New System.Drawing.Point(92, 67)
        Me.optNumPts_1.Name = "optNumPts_1"
        Me.optNumPts_1.Size = New System.Drawing.Size(55, 23)
        Me.optNumPts_1.TabIndex = 10
        Me.optNumPts_1.TabStop = True
        Me.optNumPts_1.Text = "3 pt"
        Me.optNumPts_1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Level Calibration"
        '
        'optNumPts_0
        '
        Me.optNumPts_0.AutoSize = True
        Me.optNumPts_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumPts_0.Location = New System.Drawing.Point(92, 38)
        Me.optNumPts_0.Name = "optNumPts_0"
        Me.optNumPts_0.Size = New System.Drawing.Size(55, 23)
        Me.optNumPts_0.TabIndex = 8
        Me.optNumPts_0.TabStop = True
        Me.optNumPts_0.Text = "2 pt"
        Me.optNumPts_0.UseVisualStyleBackColor = True
        '
        'lblPct_0
        '
        Me.lblPct_0.AutoSize = True
        Me.lblPct_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPct_0.Location = New System.Drawing.Point(239, 215)
        Me.lblPct_0.Name = "lblPct_0"
        Me.lblPct_0.Size = New System.Drawing.Size(25, 19)
        Me.lblPct_0.TabIndex = 13
        Me.lblPct_0.Text = "%"
        '
        'Text1_0
        '
        Me.Text1_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1_0.Location = New System.Drawing.Point(156, 212)
        Me.Text1_0.Name = "Text1_0"
        Me.Text1_0.Size = New System.Drawing.Size(77, 27)
        Me.Text1_0.TabIndex = 12
        '
        'lblActLvl_0
        '
        Me.lblActLvl_0.AutoSize = True
        Me.lblActLvl_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActLvl_0.Location = New System.Drawing.Point(35, 215)
        Me.lblActLvl_0.Name = "lblActLvl_0"
        Me.lblActLvl_0.Size = New System.Drawing.Size(115, 19)
        Me.lblActLvl_0.TabIndex = 11
        Me.lblActLvl_0.Text = "Indicated Level"
        '
        'fraAlarmLo_0
        '
        Me.fraAlarmLo_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraAlarmLo_0.Controls.Add(Me.Label1)
        Me.fraAlarmLo_0.Controls.Add(Me.optLoArm_1)
        Me.fraAlarmLo_0.Controls.Add(Me.optLoArm_0)
        Me.fraAlarmLo_0.Controls.Add(Me.txtLoLvl_0)
        Me.fraAlarmLo_0.Location = New System.Drawing.Point(7, 81)
        Me.fraAlarmLo_0.Name = "fraAlarmLo_0"
        Me.fraAlarmLo_0.Size = New System.Drawing.Size(140, 125)
        Me.fraAlarmLo_0.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 19)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Low Level Alarm"
        '
        'optLoArm_1
        '
        Me.optLoArm_1.AutoSize = True
        Me.optLoArm_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoArm_1.Location = New System.Drawing.Point(20, 60)
        Me.optLoArm_1.Name = "optLoArm_1"
        Me.optLoArm_1.Size = New System.Drawing.Size(83, 23)
        Me.optLoArm_1.TabIndex = 9
        Me.optLoArm_1.TabStop = True
        Me.optLoArm_1.Text = "Enabled"
        Me.optLoArm_1.UseVisualStyleBackColor = True
        '
        'optLoArm_0
        '
        Me.optLoArm_0.AutoSize = True
        Me.optLoArm_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoArm_0.Location = New System.Drawing.Point(20, 90)
        Me.optLoArm_0.Name = "optLoArm_0"
        Me.optLoArm_0.Size = New System.Drawing.Size(87, 23)
        Me.optLoArm_0.TabIndex = 8
        Me.optLoArm_0.TabStop = True
        Me.optLoArm_0.Text = "Disabled"
        Me.optLoArm_0.UseVisualStyleBackColor = True
        '
        'txtLoLvl_0
        '
        Me.txtLoLvl_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoLvl_0.Location = New System.Drawing.Point(32, 28)
        Me.txtLoLvl_0.Name = "txtLoLvl_0"
        Me.txtLoLvl_0.Size = New System.Drawing.Size(70, 27)
        Me.txtLoLvl_0.TabIndex = 7
        '
        'lblUnits_0
        '
        Me.lblUnits_0.AutoSize = True
        Me.lblUnits_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits_0.Location = New System.Drawing.Point(194, 51)
        Me.lblUnits_0.Name = "lblUnits_0"
        Me.lblUnits_0.Size = New System.Drawing.Size(32, 19)
        Me.lblUnits_0.TabIndex = 5
        Me.lblUnits_0.Text = "Gal"
        '
        'txtCapacity_0
        '
        Me.txtCapacity_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapacity_0.Location = New System.Drawing.Point(118, 48)
        Me.txtCapacity_0.Name = "txtCapacity_0"
        Me.txtCapacity_0.Size = New System.Drawing.Size(70, 27)
        Me.txtCapacity_0.TabIndex = 4
        '
        'lblCapacity_0
        '
        Me.lblCapacity_0.AutoSize = True
        Me.lblCapacity_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapacity_0.Location = New System.Drawing.Point(44, 51)
        Me.lblCapacity_0.Name = "lblCapacity_0"
        Me.lblCapacity_0.Size = New System.Drawing.Size(68, 19)
        Me.lblCapacity_0.TabIndex = 3
        Me.lblCapacity_0.Text = "Capacity"
        '
        'optType_1
        '
        Me.optType_1.AutoSize = True
        Me.optType_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optType_1.Location = New System.Drawing.Point(208, 24)
        Me.optType_1.Name = "optType_1"
        Me.optType_1.Size = New System.Drawing.Size(47, 23)
        Me.optType_1.TabIndex = 2
        Me.optType_1.TabStop = True
        Me.optType_1.Text = "Oil"
        Me.optType_1.UseVisualStyleBackColor = True
        '
        'optType_0
        '
        Me.optType_0.AutoSize = True
        Me.optType_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optType_0.Location = New System.Drawing.Point(146, 24)
        Me.optType_0.Name = "optType_0"
        Me.optType_0.Size = New System.Drawing.Size(56, 23)
        Me.optType_0.TabIndex = 1
        Me.optType_0.TabStop = True
        Me.optType_0.Text = "Fuel"
        Me.optType_0.UseVisualStyleBackColor = True
        '
        'lblType_0
        '
        Me.lblType_0.AutoSize = True
        Me.lblType_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType_0.Location = New System.Drawing.Point(44, 26)
        Me.lblType_0.Name = "lblType_0"
        Me.lblType_0.Size = New System.Drawing.Size(96, 19)
        Me.lblType_0.TabIndex = 0
        Me.lblType_0.Text = "Select Type:"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.cmdDefault_1)
        Me.Panel2.Controls.Add(Me.cmdSaveConfig_1)
        Me.Panel2.Controls.Add(Me.frmCal_1)
        Me.Panel2.Controls.Add(Me.lblPct_1)
        Me.Panel2.Controls.Add(Me.Text1_1)
        Me.Panel2.Controls.Add(Me.lblActLvl_1)
        Me.Panel2.Controls.Add(Me.fraAlarmHi_1)
        Me.Panel2.Controls.Add(Me.fraAlarmLo_1)
        Me.Panel2.Controls.Add(Me.lblUnits_1)
        Me.Panel2.Controls.Add(Me.txtCapacity_1)
        Me.Panel2.Controls.Add(Me.lblCapacity_1)
        Me.Panel2.Controls.Add(Me.optType_3)
        Me.Panel2.Controls.Add(Me.optType_2)
        Me.Panel2.Controls.Add(Me.lblType_1)
        Me.Panel2.Location = New System.Drawing.Point(310, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(304, 491)
        Me.Panel2.TabIndex = 15
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(119, 19)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "Fluid Channel 1"
        '
        'cmdDefault_1
        '
        Me.cmdDefault_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDefault_1.Location = New System.Drawing.Point(153, 414)
        Me.cmdDefault_1.Name = "cmdDefault_1"
        Me.cmdDefault_1.Size = New System.Drawing.Size(140, 68)
        Me.cmdDefault_1.TabIndex = 14
        Me.cmdDefault_1.Text = "Factory Default"
        Me.cmdDefault_1.UseVisualStyleBackColor = True
        '
        'cmdSaveConfig_1
        '
        Me.cmdSaveConfig_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveConfig_1.Location = New System.Drawing.Point(7, 414)
        Me.cmdSaveConfig_1.Name = "cmdSaveConfig_1"
        Me.cmdSaveConfig_1.Size = New System.Drawing.Size(140, 68)
        Me.cmdSaveConfig_1.TabIndex = 12
        Me.cmdSaveConfig_1.Text = "Save Configuration"
        Me.cmdSaveConfig_1.UseVisualStyleBackColor = True
        '
        'frmCal_1
        '
        Me.frmCal_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.frmCal_1.Controls.Add(Me.Panel7)
        Me.frmCal_1.Controls.Add(Me.cmdSetLevel_1)
        Me.frmCal_1.Controls.Add(Me.optNumPts_5)
        Me.frmCal_1.Controls.Add(Me.optNumPts_4)
        Me.frmCal_1.Controls.Add(Me.Label4)
        Me.frmCal_1.Controls.Add(Me.optNumPts_3)
        Me.frmCal_1.Location = New System.Drawing.Point(49, 245)
        Me.frmCal_1.Name = "frmCal_1"
        Me.frmCal_1.Size = New System.Drawing.Size(199, 163)
        Me.frmCal_1.TabIndex = 11
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.optCalPts_6)
        Me.Panel7.Controls.Add(Me.optCalPts_8)
        Me.Panel7.Controls.Add(Me.optCalPts_5)
        Me.Panel7.Controls.Add(Me.optCalPts_7)
        Me.Panel7.Controls.Add(Me.optCalPts_9)
        Me.Panel7.Location = New System.Drawing.Point(11, 35)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(75, 119)
        Me.Panel7.TabIndex = 1
        '
        'optCalPts_6
        '
        Me.optCalPts_6.AutoSize = True
        Me.optCalPts_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_6.Location = New System.Drawing.Point(7, 72)
        Me.optCalPts_6.Name = "optCalPts_6"
        Me.optCalPts_6.Size = New System.Drawing.Size(61, 23)
        Me.optCalPts_6.TabIndex = 13
        Me.optCalPts_6.TabStop = True
        Me.optCalPts_6.Text = "25%"
        Me.optCalPts_6.UseVisualStyleBackColor = True
        '
        'optCalPts_8
        '
        Me.optCalPts_8.AutoSize = True
        Me.optCalPts_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_8.Location = New System.Drawing.Point(7, 26)
        Me.optCalPts_8.Name = "optCalPts_8"
        Me.optCalPts_8.Size = New System.Drawing.Size(61, 23)
        Me.optCalPts_8.TabIndex = 12
        Me.optCalPts_8.TabStop = True
        Me.optCalPts_8.Text = "75%"
        Me.optCalPts_8.UseVisualStyleBackColor = True
        '
        'optCalPts_5
        '
        Me.optCalPts_5.AutoSize = True
        Me.optCalPts_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_5.Location = New System.Drawing.Point(7, 95)
        Me.optCalPts_5.Name = "optCalPts_5"
        Me.optCalPts_5.Size = New System.Drawing.Size(52, 23)
        Me.optCalPts_5.TabIndex = 11
        Me.optCalPts_5.TabStop = True
        Me.optCalPts_5.Text = "0%"
        Me.optCalPts_5.UseVisualStyleBackColor = True
        '
        'optCalPts_7
        '
        Me.optCalPts_7.AutoSize = True
        Me.optCalPts_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_7.Location = New System.Drawing.Point(7, 49)
        Me.optCalPts_7.Name = "optCalPts_7"
        Me.optCalPts_7.Size = New System.Drawing.Size(61, 23)
        Me.optCalPts_7.TabIndex = 10
        Me.optCalPts_7.TabStop = True
        Me.optCalPts_7.Text = "50%"
        Me.optCalPts_7.UseVisualStyleBackColor = True
        '
        'optCalPts_9
        '
        Me.optCalPts_9.AutoSize = True
        Me.optCalPts_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_9.Location = New System.Drawing.Point(7, 3)
        Me.optCalPts_9.Name = "optCalPts_9"
        Me.optCalPts_9.Size = New System.Drawing.Size(70, 23)
        Me.optCalPts_9.TabIndex = 9
        Me.optCalPts_9.TabStop = True
        Me.optCalPts_9.Text = "100%"
        Me.optCalPts_9.UseVisualStyleBackColor = True
        '
        'cmdSetLevel_1
        '
        Me.cmdSetLevel_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetLevel_1.Location = New System.Drawing.Point(92, 123)
        Me.cmdSetLevel_1.Name = "cmdSetLevel_1"
        Me.cmdSetLevel_1.Size = New System.Drawing.Size(88, 31)
        Me.cmdSetLevel_1.TabIndex = 1
        Me.cmdSetLevel_1.Text = "Set Level"
        Me.cmdSetLevel_1.UseVisualStyleBackColor = True
        '
        'optNumPts_5
        '
        Me.optNumPts_5.AutoSize = True
        Me.optNumPts_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumPts_5.Location = New System.Drawing.Point(92, 96)
        Me.optNumPts_5.Name = "optNumPts_5"
        Me.optNumPts_5.Size = New System.Drawing.Size(55, 23)
        Me.optNumPts_5.TabIndex = 11
        Me.optNumPts_5.TabStop = True
        Me.optNumPts_5.Text = "5 pt"
        Me.optNumPts_5.UseVisualStyleBackColor = True
        '
        'optNumPts_4
        '
        Me.optNumPts_4.AutoSize = True
        Me.optNumPts_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumPts_4.Location = New System.Drawing.Point(92, 67)
        Me.optNumPts_4.Name = "optNumPts_4"
        Me.optNumPts_4.Size = New System.Drawing.Size(55, 23)
        Me.optNumPts_4.TabIndex = 10
        Me.optNumPts_4.TabStop = True
        Me.optNumPts_4.Text = "3 pt"
        Me.optNumPts_4.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 19)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Level Calibration"
        '
        'optNumPts_3
        '
        Me.optNumPts_3.AutoSize = True
        Me.optNumPts_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumPts_3.Location = New System.Drawing.Point(92, 38)
        Me.optNumPts_3.Name = "optNumPts_3"
        Me.optNumPts_3.Size = New System.Drawing.Size(55, 23)
        Me.optNumPts_3.TabIndex = 8
        Me.optNumPts_3.TabStop = True
        Me.optNumPts_3.Text = "2 pt"
        Me.optNumPts_3.UseVisualStyleBackColor = True
        '
        'lblPct_1
        '
        Me.lblPct_1.AutoSize = True
        Me.lblPct_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPct_1.Location = New System.Drawing.Point(239, 215)
        Me.lblPct_1.Name = "lblPct_1"
        Me.lblPct_1.Size = New System.Drawing.Size(25, 19)
        Me.lblPct_1.TabIndex = 13
        Me.lblPct_1.Text = "%"
        '
        'Text1_1
        '
        Me.Text1_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1_1.Location = New System.Drawing.Point(156, 212)
        Me.Text1_1.Name = "Text1_1"
        Me.Text1_1.Size = New System.Drawing.Size(77, 27)
        Me.Text1_1.TabIndex = 12
        '
        'lblActLvl_1
        '
        Me.lblActLvl_1.AutoSize = True
        Me.lblActLvl_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActLvl_1.Location = New System.Drawing.Point(35, 215)
        Me.lblActLvl_1.Name = "lblActLvl_1"
        Me.lblActLvl_1.Size = New System.Drawing.Size(115, 19)
        Me.lblActLvl_1.TabIndex = 11
        Me.lblActLvl_1.Text = "Indicated Level"
        '
        'fraAlarmHi_1
        '
        Me.fraAlarmHi_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraAlarmHi_1.Controls.Add(Me.Label7)
        Me.fraAlarmHi_1.Controls.Add(Me.optHiArm_3)
        Me.fraAlarmHi_1.Controls.Add(Me.optHiArm_2)
        Me.fraAlarmHi_1.Controls.Add(Me.txtHiLvl_1)
        Me.fraAlarmHi_1.Location = New System.Drawing.Point(153, 81)
        Me.fraAlarmHi_1.Name = "fraAlarmHi_1"
        Me.fraAlarmHi_1.Size = New System.Drawing.Size(140, 125)
        Me.fraAlarmHi_1.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 19)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "High Level Alarm"
        '
        'optHiArm_3
        '
        Me.optHiArm_3.AutoSize = True
        Me.optHiArm_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHiArm_3.Location = New System.Drawing.Point(20, 60)
        Me.optHiArm_3.Name = "optHiArm_3"
        Me.optHiArm_3.Size = New System.Drawing.Size(83, 23)
        Me.optHiArm_3.TabIndex = 9
        Me.optHiArm_3.TabStop = True
        Me.optHiArm_3.Text = "Enabled"
        Me.optHiArm_3.UseVisualStyleBackColor = True
        '
        'optHiArm_2
        '
        Me.optHiArm_2.AutoSize = True
        Me.optHiArm_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHiArm_2.Location = New System.Drawing.Point(20, 90)
        Me.optHiArm_2.Name = "optHiArm_2"
        Me.optHiArm_2.Size = New System.Drawing.Size(87, 23)
        Me.optHiArm_2.TabIndex = 8
        Me.optHiArm_2.TabStop = True
        Me.optHiArm_2.Text = "Disabled"
        Me.optHiArm_2.UseVisualStyleBackColor = True
        '
        'txtHiLvl_1
        '
        Me.txtHiLvl_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHiLvl_1.Location = New System.Drawing.Point(32, 28)
        Me.txtHiLvl_1.Name = "txtHiLvl_1"
        Me.txtHiLvl_1.Size = New System.Drawing.Size(70, 27)
        Me.txtHiLvl_1.TabIndex = 7
        '
        'fraAlarmLo_1
        '
        Me.fraAlarmLo_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraAlarmLo_1.Controls.Add(Me.Label8)
        Me.fraAlarmLo_1.Controls.Add(Me.optLoArm_3)
        Me.fraAlarmLo_1.Controls.Add(Me.optLoArm_2)
        Me.fraAlarmLo_1.Controls.Add(Me.txtLoLvl_1)
        Me.fraAlarmLo_1.Location = New System.Drawing.Point(7, 81)
        Me.fraAlarmLo_1.Name = "fraAlarmLo_1"
        Me.fraAlarmLo_1.Size = New System.Drawing.Size(140, 125)
        Me.fraAlarmLo_1.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(127, 19)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Low Level Alarm"
        '
        'optLoArm_3
        '
        Me.optLoArm_3.AutoSize = True
        Me.optLoArm_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoArm_3.Location = New System.Drawing.Point(20, 60)
        Me.optLoArm_3.Name = "optLoArm_3"
        Me.optLoArm_3.Size = New System.Drawing.Size(83, 23)
        Me.optLoArm_3.TabIndex = 9
        Me.optLoArm_3.TabStop = True
        Me.optLoArm_3.Text = "Enabled"
        Me.optLoArm_3.UseVisualStyleBackColor = True
        '
        'optLoArm_2
        '
        Me.optLoArm_2.AutoSize = True
        Me.optLoArm_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoArm_2.Location = New System.Drawing.Point(20, 90)
        Me.optLoArm_2.Name = "optLoArm_2"
        Me.optLoArm_2.Size = New System.Drawing.Size(87, 23)
        Me.optLoArm_2.TabIndex = 8
        Me.optLoArm_2.TabStop = True
        Me.optLoArm_2.Text = "Disabled"
        Me.optLoArm_2.UseVisualStyleBackColor = True
        '
        'txtLoLvl_1
        '
        Me.txtLoLvl_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoLvl_1.Location = New System.Drawing.Point(32, 28)
        Me.txtLoLvl_1.Name = "txtLoLvl_1"
        Me.txtLoLvl_1.Size = New System.Drawing.Size(70, 27)
        Me.txtLoLvl_1.TabIndex = 7
        '
        'lblUnits_1
        '
        Me.lblUnits_1.AutoSize = True
        Me.lblUnits_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits_1.Location = New System.Drawing.Point(194, 51)
        Me.lblUnits_1.Name = "lblUnits_1"
        Me.lblUnits_1.Size = New System.Drawing.Size(32, 19)
        Me.lblUnits_1.TabIndex = 5
        Me.lblUnits_1.Text = "Gal"
        '
        'txtCapacity_1
        '
        Me.txtCapacity_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapacity_1.Location = New System.Drawing.Point(118, 48)
        Me.txtCapacity_1.Name = "txtCapacity_1"
        Me.txtCapacity_1.Size = New System.Drawing.Size(70, 27)
        Me.txtCapacity_1.TabIndex = 4
        '
        'lblCapacity_1
        '
        Me.lblCapacity_1.AutoSize = True
        Me.lblCapacity_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapacity_1.Location = New System.Drawing.Point(44, 51)
        Me.lblCapacity_1.Name = "lblCapacity_1"
        Me.lblCapacity_1.Size = New System.Drawing.Size(68, 19)
        Me.lblCapacity_1.TabIndex = 3
        Me.lblCapacity_1.Text = "Capacity"
        '
        'optType_3
        '
        Me.optType_3.AutoSize = True
        Me.optType_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optType_3.Location = New System.Drawing.Point(208, 24)
        Me.optType_3.Name = "optType_3"
        Me.optType_3.Size = New System.Drawing.Size(47, 23)
        Me.optType_3.TabIndex = 2
        Me.optType_3.TabStop = True
        Me.optType_3.Text = "Oil"
        Me.optType_3.UseVisualStyleBackColor = True
        '
        'optType_2
        '
        Me.optType_2.AutoSize = True
        Me.optType_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optType_2.Location = New System.Drawing.Point(146, 24)
        Me.optType_2.Name = "optType_2"
        Me.optType_2.Size = New System.Drawing.Size(56, 23)
        Me.optType_2.TabIndex = 1
        Me.optType_2.TabStop = True
        Me.optType_2.Text = "Fuel"
        Me.optType_2.UseVisualStyleBackColor = True
        '
        'lblType_1
        '
        Me.lblType_1.AutoSize = True
        Me.lblType_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType_1.Location = New System.Drawing.Point(44, 26)
        Me.lblType_1.Name = "lblType_1"
        Me.lblType_1.Size = New System.Drawing.Size(96, 19)
        Me.lblType_1.TabIndex = 0
        Me.lblType_1.Text = "Select Type:"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.cmdDefault_2)
        Me.Panel3.Controls.Add(Me.cmdSaveConfig_2)
        Me.Panel3.Controls.Add(Me.frmCal_2)
        Me.Panel3.Controls.Add(Me.lblPct_2)
        Me.Panel3.Controls.Add(Me.Text1_2)
        Me.Panel3.Controls.Add(Me.lblActLvl_2)
        Me.Panel3.Controls.Add(Me.fraAlarmHi_2)
        Me.Panel3.Controls.Add(Me.fraAlarmLo_2)
        Me.Panel3.Controls.Add(Me.lblUnits_2)
        Me.Panel3.Controls.Add(Me.txtCapacity_2)
        Me.Panel3.Controls.Add(Me.lblCapacity_2)
        Me.Panel3.Controls.Add(Me.optType_5)
        Me.Panel3.Controls.Add(Me.optType_4)
        Me.Panel3.Controls.Add(Me.lblType_2)
        Me.Panel3.Location = New System.Drawing.Point(620, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(304, 491)
        Me.Panel3.TabIndex = 16
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(119, 19)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Fluid Channel 2"
        '
        'cmdDefault_2
        '
        Me.cmdDefault_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDefault_2.Location = New System.Drawing.Point(153, 414)
        Me.cmdDefault_2.Name = "cmdDefault_2"
        Me.cmdDefault_2.Size = New System.Drawing.Size(140, 68)
        Me.cmdDefault_2.TabIndex = 14
        Me.cmdDefault_2.Text = "Factory Default"
        Me.cmdDefault_2.UseVisualStyleBackColor = True
        '
        'cmdSaveConfig_2
        '
        Me.cmdSaveConfig_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveConfig_2.Location = New System.Drawing.Point(7, 414)
        Me.cmdSaveConfig_2.Name = "cmdSaveConfig_2"
        Me.cmdSaveConfig_2.Size = New System.Drawing.Size(140, 68)
        Me.cmdSaveConfig_2.TabIndex = 12
        Me.cmdSaveConfig_2.Text = "Save Configuration"
        Me.cmdSaveConfig_2.UseVisualStyleBackColor = True
        '
        'frmCal_2
        '
        Me.frmCal_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.frmCal_2.Controls.Add(Me.Panel12)
        Me.frmCal_2.Controls.Add(Me.cmdSetLevel_2)
        Me.frmCal_2.Controls.Add(Me.optNumPts_8)
        Me.frmCal_2.Controls.Add(Me.optNumPts_7)
        Me.frmCal_2.Controls.Add(Me.Label5)
        Me.frmCal_2.Controls.Add(Me.optNumPts_6)
        Me.frmCal_2.Location = New System.Drawing.Point(49, 245)
        Me.frmCal_2.Name = "frmCal_2"
        Me.frmCal_2.Size = New System.Drawing.Size(199, 163)
        Me.frmCal_2.TabIndex = 11
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.optCalPts_11)
        Me.Panel12.Controls.Add(Me.optCalPts_13)
        Me.Panel12.Controls.Add(Me.optCalPts_10)
        Me.Panel12.Controls.Add(Me.optCalPts_12)
        Me.Panel12.Controls.Add(Me.optCalPts_14)
        Me.Panel12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel12.Location = New System.Drawing.Point(11, 35)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(75, 119)
        Me.Panel12.TabIndex = 1
        '
        'optCalPts_11
        '
        Me.optCalPts_11.AutoSize = True
        Me.optCalPts_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_11.Location = New System.Drawing.Point(7, 72)
        Me.optCalPts_11.Name = "optCalPts_11"
        Me.optCalPts_11.Size = New System.Drawing.Size(61, 23)
        Me.optCalPts_11.TabIndex = 13
        Me.optCalPts_11.TabStop = True
        Me.optCalPts_11.Text = "25%"
        Me.optCalPts_11.UseVisualStyleBackColor = True
        '
        'optCalPts_13
        '
        Me.optCalPts_13.AutoSize = True
        Me.optCalPts_13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_13.Location = New System.Drawing.Point(7, 26)
        Me.optCalPts_13.Name = "optCalPts_13"
        Me.optCalPts_13.Size = New System.Drawing.Size(61, 23)
        Me.optCalPts_13.TabIndex = 12
        Me.optCalPts_13.TabStop = True
        Me.optCalPts_13.Text = "75%"
        Me.optCalPts_13.UseVisualStyleBackColor = True
        '
        'optCalPts_10
        '
        Me.optCalPts_10.AutoSize = True
        Me.optCalPts_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_10.Location = New System.Drawing.Point(7, 95)
        Me.optCalPts_10.Name = "optCalPts_10"
        Me.optCalPts_10.Size = New System.Drawing.Size(52, 23)
        Me.optCalPts_10.TabIndex = 11
        Me.optCalPts_10.TabStop = True
        Me.optCalPts_10.Text = "0%"
        Me.optCalPts_10.UseVisualStyleBackColor = True
        '
        'optCalPts_12
        '
        Me.optCalPts_12.AutoSize = True
        Me.optCalPts_12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_12.Location = New System.Drawing.Point(7, 49)
        Me.optCalPts_12.Name = "optCalPts_12"
        Me.optCalPts_12.Size = New System.Drawing.Size(61, 23)
        Me.optCalPts_12.TabIndex = 10
        Me.optCalPts_12.TabStop = True
        Me.optCalPts_12.Text = "50%"
        Me.optCalPts_12.UseVisualStyleBackColor = True
        '
        'optCalPts_14
        '
        Me.optCalPts_14.AutoSize = True
        Me.optCalPts_14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_14.Location = New System.Drawing.Point(7, 3)
        Me.optCalPts_14.Name = "optCalPts_14"
        Me.optCalPts_14.Size = New System.Drawing.Size(70, 23)
        Me.optCalPts_14.TabIndex = 9
        Me.optCalPts_14.TabStop = True
        Me.optCalPts_14.Text = "100%"
        Me.optCalPts_14.UseVisualStyleBackColor = True
        '
        'cmdSetLevel_2
        '
        Me.cmdSetLevel_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetLevel_2.Location = New System.Drawing.Point(92, 123)
        Me.cmdSetLevel_2.Name = "cmdSetLevel_2"
        Me.cmdSetLevel_2.Size = New System.Drawing.Size(88, 31)
        Me.cmdSetLevel_2.TabIndex = 1
        Me.cmdSetLevel_2.Text = "Set Level"
        Me.cmdSetLevel_2.UseVisualStyleBackColor = True
        '
        'optNumPts_8
        '
        Me.optNumPts_8.AutoSize = True
        Me.optNumPts_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumPts_8.Location = New System.Drawing.Point(92, 96)
        Me.optNumPts_8.Name = "optNumPts_8"
        Me.optNumPts_8.Size = New System.Drawing.Size(55, 23)
        Me.optNumPts_8.TabIndex = 11
        Me.optNumPts_8.TabStop = True
        Me.optNumPts_8.Text = "5 pt"
        Me.optNumPts_8.UseVisualStyleBackColor = True
        '
        'optNumPts_7
        '
        Me.optNumPts_7.AutoSize = True
        Me.optNumPts_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumPts_7.Location = New System.Drawing.Point(92, 67)
        Me.optNumPts_7.Name = "optNumPts_7"
        Me.optNumPts_7.Size = New System.Drawing.Size(55, 23)
        Me.optNumPts_7.TabIndex = 10
        Me.optNumPts_7.TabStop = True
        Me.optNumPts_7.Text = "3 pt"
        Me.optNumPts_7.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 19)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Level Calibration"
        '
        'optNumPts_6
        '
        Me.optNumPts_6.AutoSize = True
        Me.optNumPts_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumPts_6.Location = New System.Drawing.Point(92, 38)
        Me.optNumPts_6.Name = "optNumPts_6"
        Me.optNumPts_6.Size = New System.Drawing.Size(55, 23)
        Me.optNumPts_6.TabIndex = 8
        Me.optNumPts_6.TabStop = True
        Me.optNumPts_6.Text = "2 pt"
        Me.optNumPts_6.UseVisualStyleBackColor = True
        '
        'lblPct_2
        '
        Me.lblPct_2.AutoSize = True
        Me.lblPct_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPct_2.Location = New System.Drawing.Point(239, 215)
        Me.lblPct_2.Name = "lblPct_2"
        Me.lblPct_2.Size = New System.Drawing.Size(25, 19)
        Me.lblPct_2.TabIndex = 13
        Me.lblPct_2.Text = "%"
        '
        'Text1_2
        '
        Me.Text1_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1_2.Location = New System.Drawing.Point(156, 212)
        Me.Text1_2.Name = "Text1_2"
        Me.Text1_2.Size = New System.Drawing.Size(77, 27)
        Me.Text1_2.TabIndex = 12
        '
        'lblActLvl_2
        '
        Me.lblActLvl_2.AutoSize = True
        Me.lblActLvl_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActLvl_2.Location = New System.Drawing.Point(35, 215)
        Me.lblActLvl_2.Name = "lblActLvl_2"
        Me.lblActLvl_2.Size = New System.Drawing.Size(115, 19)
        Me.lblActLvl_2.TabIndex = 11
        Me.lblActLvl_2.Text = "Indicated Level"
        '
        'fraAlarmHi_2
        '
        Me.fraAlarmHi_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraAlarmHi_2.Controls.Add(Me.Label10)
        Me.fraAlarmHi_2.Controls.Add(Me.optHiArm_5)
        Me.fraAlarmHi_2.Controls.Add(Me.optHiArm_4)
        Me.fraAlarmHi_2.Controls.Add(Me.txtHiLvl_2)
        Me.fraAlarmHi_2.Location = New System.Drawing.Point(153, 81)
        Me.fraAlarmHi_2.Name = "fraAlarmHi_2"
        Me.fraAlarmHi_2.Size = New System.Drawing.Size(140, 125)
        Me.fraAlarmHi_2.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(131, 19)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "High Level Alarm"
        '
        'optHiArm_5
        '
        Me.optHiArm_5.AutoSize = True
        Me.optHiArm_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHiArm_5.Location = New System.Drawing.Point(20, 60)
        Me.optHiArm_5.Name = "optHiArm_5"
        Me.optHiArm_5.Size = New System.Drawing.Size(83, 23)
        Me.optHiArm_5.TabIndex = 9
        Me.optHiArm_5.TabStop = True
        Me.optHiArm_5.Text = "Enabled"
        Me.optHiArm_5.UseVisualStyleBackColor = True
        '
        'optHiArm_4
        '
        Me.optHiArm_4.AutoSize = True
        Me.optHiArm_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHiArm_4.Location = New System.Drawing.Point(20, 90)
        Me.optHiArm_4.Name = "optHiArm_4"
        Me.optHiArm_4.Size = New System.Drawing.Size(87, 23)
        Me.optHiArm_4.TabIndex = 8
        Me.optHiArm_4.TabStop = True
        Me.optHiArm_4.Text = "Disabled"
        Me.optHiArm_4.UseVisualStyleBackColor = True
        '
        'txtHiLvl_2
        '
        Me.txtHiLvl_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHiLvl_2.Location = New System.Drawing.Point(18, 28)
        Me.txtHiLvl_2.Name = "txtHiLvl_2"
        Me.txtHiLvl_2.Size = New System.Drawing.Size(70, 27)
        Me.txtHiLvl_2.TabIndex = 7
        '
        'fraAlarmLo_2
        '
        Me.fraAlarmLo_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraAlarmLo_2.Controls.Add(Me.Label11)
        Me.fraAlarmLo_2.Controls.Add(Me.optLoArm_5)
        Me.fraAlarmLo_2.Controls.Add(Me.optLoArm_4)
        Me.fraAlarmLo_2.Controls.Add(Me.txtLoLvl_2)
        Me.fraAlarmLo_2.Location = New System.Drawing.Point(7, 81)
        Me.fraAlarmLo_2.Name = "fraAlarmLo_2"
        Me.fraAlarmLo_2.Size = New System.Drawing.Size(140, 125)
        Me.fraAlarmLo_2.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(127, 19)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Low Level Alarm"
        '
        'optLoArm_5
        '
        Me.optLoArm_5.AutoSize = True
        Me.optLoArm_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoArm_5.Location = New System.Drawing.Point(20, 60)
        Me.optLoArm_5.Name = "optLoArm_5"
        Me.optLoArm_5.Size = New System.Drawing.Size(83, 23)
        Me.optLoArm_5.TabIndex = 9
        Me.optLoArm_5.TabStop = True
        Me.optLoArm_5.Text = "Enabled"
        Me.optLoArm_5.UseVisualStyleBackColor = True
        '
        'optLoArm_4
        '
        Me.optLoArm_4.AutoSize = True
        Me.optLoArm_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoArm_4.Location = New System.Drawing.Point(20, 90)
        Me.optLoArm_4.Name = "optLoArm_4"
        Me.optLoArm_4.Size = New System.Drawing.Size(87, 23)
        Me.optLoArm_4.TabIndex = 8
        Me.optLoArm_4.TabStop = True
        Me.optLoArm_4.Text = "Disabled"
        Me.optLoArm_4.UseVisualStyleBackColor = True
        '
        'txtLoLvl_2
        '
        Me.txtLoLvl_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoLvl_2.Location = New System.Drawing.Point(18, 28)
        Me.txtLoLvl_2.Name = "txtLoLvl_2"
        Me.txtLoLvl_2.Size = New System.Drawing.Size(70, 27)
        Me.txtLoLvl_2.TabIndex = 7
        '
        'lblUnits_2
        '
        Me.lblUnits_2.AutoSize = True
        Me.lblUnits_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits_2.Location = New System.Drawing.Point(194, 51)
        Me.lblUnits_2.Name = "lblUnits_2"
        Me.lblUnits_2.Size = New System.Drawing.Size(32, 19)
        Me.lblUnits_2.TabIndex = 5
        Me.lblUnits_2.Text = "Gal"
        '
        'txtCapacity_2
        '
        Me.txtCapacity_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapacity_2.Location = New System.Drawing.Point(118, 48)
        Me.txtCapacity_2.Name = "txtCapacity_2"
        Me.txtCapacity_2.Size = New System.Drawing.Size(70, 27)
        Me.txtCapacity_2.TabIndex = 4
        '
        'lblCapacity_2
        '
        Me.lblCapacity_2.AutoSize = True
        Me.lblCapacity_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapacity_2.Location = New System.Drawing.Point(44, 51)
        Me.lblCapacity_2.Name = "lblCapacity_2"
        Me.lblCapacity_2.Size = New System.Drawing.Size(68, 19)
        Me.lblCapacity_2.TabIndex = 3
        Me.lblCapacity_2.Text = "Capacity"
        '
        'optType_5
        '
        Me.optType_5.AutoSize = True
        Me.optType_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optType_5.Location = New System.Drawing.Point(208, 24)
        Me.optType_5.Name = "optType_5"
        Me.optType_5.Size = New System.Drawing.Size(47, 23)
        Me.optType_5.TabIndex = 2
        Me.optType_5.TabStop = True
        Me.optType_5.Text = "Oil"
        Me.optType_5.UseVisualStyleBackColor = True
        '
        'optType_4
        '
        Me.optType_4.AutoSize = True
        Me.optType_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optType_4.Location = New System.Drawing.Point(146, 24)
        Me.optType_4.Name = "optType_4"
        Me.optType_4.Size = New System.Drawing.Size(56, 23)
        Me.optType_4.TabIndex = 1
        Me.optType_4.TabStop = True
        Me.optType_4.Text = "Fuel"
        Me.optType_4.UseVisualStyleBackColor = True
        '
        'lblType_2
        '
        Me.lblType_2.AutoSize = True
        Me.lblType_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType_2.Location = New System.Drawing.Point(44, 26)
        Me.lblType_2.Name = "lblType_2"
        Me.lblType_2.Size = New System.Drawing.Size(96, 19)
        Me.lblType_2.TabIndex = 0
        Me.lblType_2.Text = "Select Type:"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.cmdDefault_3)
        Me.Panel4.Controls.Add(Me.cmdSaveConfig_3)
        Me.Panel4.Controls.Add(Me.frmCal_3)
        Me.Panel4.Controls.Add(Me.lblPct_3)
        Me.Panel4.Controls.Add(Me.Text1_3)
        Me.Panel4.Controls.Add(Me.lblActLvl_3)
        Me.Panel4.Controls.Add(Me.fraAlarmHi_3)
        Me.Panel4.Controls.Add(Me.fraAlarmLo_3)
        Me.Panel4.Controls.Add(Me.lblUnits_3)
        Me.Panel4.Controls.Add(Me.txtCapacity_3)
        Me.Panel4.Controls.Add(Me.lblCapacity_3)
        Me.Panel4.Controls.Add(Me.optType_7)
        Me.Panel4.Controls.Add(Me.optType_6)
        Me.Panel4.Controls.Add(Me.lblType_3)
        Me.Panel4.Location = New System.Drawing.Point(930, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(304, 491)
        Me.Panel4.TabIndex = 17
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(119, 19)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "Fluid Channel 3"
        '
        'cmdDefault_3
        '
        Me.cmdDefault_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDefault_3.Location = New System.Drawing.Point(153, 414)
        Me.cmdDefault_3.Name = "cmdDefault_3"
        Me.cmdDefault_3.Size = New System.Drawing.Size(140, 68)
        Me.cmdDefault_3.TabIndex = 14
        Me.cmdDefault_3.Text = "Factory Default"
        Me.cmdDefault_3.UseVisualStyleBackColor = True
        '
        'cmdSaveConfig_3
        '
        Me.cmdSaveConfig_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveConfig_3.Location = New System.Drawing.Point(7, 414)
        Me.cmdSaveConfig_3.Name = "cmdSaveConfig_3"
        Me.cmdSaveConfig_3.Size = New System.Drawing.Size(140, 68)
        Me.cmdSaveConfig_3.TabIndex = 12
        Me.cmdSaveConfig_3.Text = "Save Configuration"
        Me.cmdSaveConfig_3.UseVisualStyleBackColor = True
        '
        'frmCal_3
        '
        Me.frmCal_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.frmCal_3.Controls.Add(Me.Panel6)
        Me.frmCal_3.Controls.Add(Me.cmdSetLevel_3)
        Me.frmCal_3.Controls.Add(Me.optNumPts_11)
        Me.frmCal_3.Controls.Add(Me.optNumPts_10)
        Me.frmCal_3.Controls.Add(Me.Label6)
        Me.frmCal_3.Controls.Add(Me.optNumPts_9)
        Me.frmCal_3.Location = New System.Drawing.Point(49, 245)
        Me.frmCal_3.Name = "frmCal_3"
        Me.frmCal_3.Size = New System.Drawing.Size(199, 163)
        Me.frmCal_3.TabIndex = 11
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.optCalPts_16)
        Me.Panel6.Controls.Add(Me.optCalPts_18)
        Me.Panel6.Controls.Add(Me.optCalPts_15)
        Me.Panel6.Controls.Add(Me.optCalPts_17)
        Me.Panel6.Controls.Add(Me.optCalPts_19)
        Me.Panel6.Location = New System.Drawing.Point(11, 35)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(75, 119)
        Me.Panel6.TabIndex = 1
        '
        'optCalPts_16
        '
        Me.optCalPts_16.AutoSize = True
        Me.optCalPts_16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_16.Location = New System.Drawing.Point(7, 72)
        Me.optCalPts_16.Name = "optCalPts_16"
        Me.optCalPts_16.Size = New System.Drawing.Size(61, 23)
        Me.optCalPts_16.TabIndex = 13
        Me.optCalPts_16.TabStop = True
        Me.optCalPts_16.Text = "25%"
        Me.optCalPts_16.UseVisualStyleBackColor = True
        '
        'optCalPts_18
        '
        Me.optCalPts_18.AutoSize = True
        Me.optCalPts_18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_18.Location = New System.Drawing.Point(7, 26)
        Me.optCalPts_18.Name = "optCalPts_18"
        Me.optCalPts_18.Size = New System.Drawing.Size(61, 23)
        Me.optCalPts_18.TabIndex = 12
        Me.optCalPts_18.TabStop = True
        Me.optCalPts_18.Text = "75%"
        Me.optCalPts_18.UseVisualStyleBackColor = True
        '
        'optCalPts_15
        '
        Me.optCalPts_15.AutoSize = True
        Me.optCalPts_15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_15.Location = New System.Drawing.Point(7, 95)
        Me.optCalPts_15.Name = "optCalPts_15"
        Me.optCalPts_15.Size = New System.Drawing.Size(52, 23)
        Me.optCalPts_15.TabIndex = 11
        Me.optCalPts_15.TabStop = True
        Me.optCalPts_15.Text = "0%"
        Me.optCalPts_15.UseVisualStyleBackColor = True
        '
        'optCalPts_17
        '
        Me.optCalPts_17.AutoSize = True
        Me.optCalPts_17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_17.Location = New System.Drawing.Point(7, 49)
        Me.optCalPts_17.Name = "optCalPts_17"
        Me.optCalPts_17.Size = New System.Drawing.Size(61, 23)
        Me.optCalPts_17.TabIndex = 10
        Me.optCalPts_17.TabStop = True
        Me.optCalPts_17.Text = "50%"
        Me.optCalPts_17.UseVisualStyleBackColor = True
        '
        'optCalPts_19
        '
        Me.optCalPts_19.AutoSize = True
        Me.optCalPts_19.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalPts_19.Location = New System.Drawing.Point(7, 3)
        Me.optCalPts_19.Name = "optCalPts_19"
        Me.optCalPts_19.Size = New System.Drawing.Size(70, 23)
        Me.optCalPts_19.TabIndex = 9
        Me.optCalPts_19.TabStop = True
        Me.optCalPts_19.Text = "100%"
        Me.optCalPts_19.UseVisualStyleBackColor = True
        '
        'cmdSetLevel_3
        '
        Me.cmdSetLevel_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetLevel_3.Location = New System.Drawing.Point(92, 123)
        Me.cmdSetLevel_3.Name = "cmdSetLevel_3"
        Me.cmdSetLevel_3.Size = New System.Drawing.Size(88, 31)
        Me.cmdSetLevel_3.TabIndex = 1
        Me.cmdSetLevel_3.Text = "Set Level"
        Me.cmdSetLevel_3.UseVisualStyleBackColor = True
        '
        'optNumPts_11
        '
        Me.optNumPts_11.AutoSize = True
        Me.optNumPts_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumPts_11.Location = New System.Drawing.Point(92, 96)
        Me.optNumPts_11.Name = "optNumPts_11"
        Me.optNumPts_11.Size = New System.Drawing.Size(55, 23)
        Me.optNumPts_11.TabIndex = 11
        Me.optNumPts_11.TabStop = True
        Me.optNumPts_11.Text = "5 pt"
        Me.optNumPts_11.UseVisualStyleBackColor = True
        '
        'optNumPts_10
        '
        Me.optNumPts_10.AutoSize = True
        Me.optNumPts_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumPts_10.Location = New System.Drawing.Point(92, 67)
        Me.optNumPts_10.Name = "optNumPts_10"
        Me.optNumPts_10.Size = New System.Drawing.Size(55, 23)
        Me.optNumPts_10.TabIndex = 10
        Me.optNumPts_10.TabStop = True
        Me.optNumPts_10.Text = "3 pt"
        Me.optNumPts_10.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 19)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Level Calibration"
        '
        'optNumPts_9
        '
        Me.optNumPts_9.AutoSize = True
        Me.optNumPts_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumPts_9.Location = New System.Drawing.Point(92, 38)
        Me.optNumPts_9.Name = "optNumPts_9"
        Me.optNumPts_9.Size = New System.Drawing.Size(55, 23)
        Me.optNumPts_9.TabIndex = 8
        Me.optNumPts_9.TabStop = True
        Me.optNumPts_9.Text = "2 pt"
        Me.optNumPts_9.UseVisualStyleBackColor = True
        '
        'lblPct_3
        '
        Me.lblPct_3.AutoSize = True
        Me.lblPct_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPct_3.Location = New System.Drawing.Point(239, 215)
        Me.lblPct_3.Name = "lblPct_3"
        Me.lblPct_3.Size = New System.Drawing.Size(25, 19)
        Me.lblPct_3.TabIndex = 13
        Me.lblPct_3.Text = "%"
        '
        'Text1_3
        '
        Me.Text1_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1_3.Location = New System.Drawing.Point(156, 212)
        Me.Text1_3.Name = "Text1_3"
        Me.Text1_3.Size = New System.Drawing.Size(77, 27)
        Me.Text1_3.TabIndex = 12
        '
        'lblActLvl_3
        '
        Me.lblActLvl_3.AutoSize = True
        Me.lblActLvl_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActLvl_3.Location = New System.Drawing.Point(35, 215)
        Me.lblActLvl_3.Name = "lblActLvl_3"
        Me.lblActLvl_3.Size = New System.Drawing.Size(115, 19)
        Me.lblActLvl_3.TabIndex = 11
        Me.lblActLvl_3.Text = "Indicated Level"
        '
        'fraAlarmHi_3
        '
        Me.fraAlarmHi_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraAlarmHi_3.Controls.Add(Me.Label13)
        Me.fraAlarmHi_3.Controls.Add(Me.optHiArm_7)
        Me.fraAlarmHi_3.Controls.Add(Me.optHiArm_6)
        Me.fraAlarmHi_3.Controls.Add(Me.txtHiLvl_3)
        Me.fraAlarmHi_3.Location = New System.Drawing.Point(153, 81)
        Me.fraAlarmHi_3.Name = "fraAlarmHi_3"
        Me.fraAlarmHi_3.Size = New System.Drawing.Size(140, 125)
        Me.fraAlarmHi_3.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(131, 19)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "High Level Alarm"
        '
        'optHiArm_7
        '
        Me.optHiArm_7.AutoSize = True
        Me.optHiArm_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHiArm_7.Location = New System.Drawing.Point(20, 60)
        Me.optHiArm_7.Name = "optHiArm_7"
        Me.optHiArm_7.Size = New System.Drawing.Size(83, 23)
        Me.optHiArm_7.TabIndex = 9
        Me.optHiArm_7.TabStop = True
        Me.optHiArm_7.Text = "Enabled"
        Me.optHiArm_7.UseVisualStyleBackColor = True
        '
        'optHiArm_6
        '
        Me.optHiArm_6.AutoSize = True
        Me.optHiArm_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHiArm_6.Location = New System.Drawing.Point(20, 90)
        Me.optHiArm_6.Name = "optHiArm_6"
        Me.optHiArm_6.Size = New System.Drawing.Size(87, 23)
        Me.optHiArm_6.TabIndex = 8
        Me.optHiArm_6.TabStop = True
        Me.optHiArm_6.Text = "Disabled"
        Me.optHiArm_6.UseVisualStyleBackColor = True
        '
        'txtHiLvl_3
        '
        Me.txtHiLvl_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHiLvl_3.Location = New System.Drawing.Point(18, 28)
        Me.txtHiLvl_3.Name = "txtHiLvl_3"
        Me.txtHiLvl_3.Size = New System.Drawing.Size(70, 27)
        Me.txtHiLvl_3.TabIndex = 7
        '
        'fraAlarmLo_3
        '
        Me.fraAlarmLo_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraAlarmLo_3.Controls.Add(Me.Label14)
        Me.fraAlarmLo_3.Controls.Add(Me.optLoArm_7)
        Me.fraAlarmLo_3.Controls.Add(Me.optLoArm_6)
        Me.fraAlarmLo_3.Controls.Add(Me.txtLoLvl_3)
        Me.fraAlarmLo_3.Location = New System.Drawing.Point(7, 81)
        Me.fraAlarmLo_3.Name = "fraAlarmLo_3"
        Me.fraAlarmLo_3.Size = New System.Drawing.Size(140, 125)
        Me.fraAlarmLo_3.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(127, 19)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "Low Level Alarm"
        '
        'optLoArm_7
        '
        Me.optLoArm_7.AutoSize = True
        Me.optLoArm_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoArm_7.Location = New System.Drawing.Point(20, 60)
        Me.optLoArm_7.Name = "optLoArm_7"
        Me.optLoArm_7.Size = New System.Drawing.Size(83, 23)
        Me.optLoArm_7.TabIndex = 9
        Me.optLoArm_7.TabStop = True
        Me.optLoArm_7.Text = "Enabled"
        Me.optLoArm_7.UseVisualStyleBackColor = True
        '
        'optLoArm_6
        '
        Me.optLoArm_6.AutoSize = True
        Me.optLoArm_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoArm_6.Location = New System.Drawing.Point(20, 90)
        Me.optLoArm_6.Name = "optLoArm_6"
        Me.optLoArm_6.Size = New System.Drawing.Size(87, 23)
        Me.optLoArm_6.TabIndex = 8
        Me.optLoArm_6.TabStop = True
        Me.optLoArm_6.Text = "Disabled"
        Me.optLoArm_6.UseVisualStyleBackColor = True
        '
        'txtLoLvl_3
        '
        Me.txtLoLvl_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoLvl_3.Location = New System.Drawing.Point(18, 28)
        Me.txtLoLvl_3.Name = "txtLoLvl_3"
        Me.txtLoLvl_3.Size = New System.Drawing.Size(70, 27)
        Me.txtLoLvl_3.TabIndex = 7
        '
        'lblUnits_3
        '
        Me.lblUnits_3.AutoSize = True
        Me.lblUnits_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits_3.Location = New System.Drawing.Point(194, 51)
        Me.lblUnits_3.Name = "lblUnits_3"
        Me.lblUnits_3.Size = New System.Drawing.Size(32, 19)
        Me.lblUnits_3.TabIndex = 5
        Me.lblUnits_3.Text = "Gal"
        '
        'txtCapacity_3
        '
        Me.txtCapacity_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapacity_3.Location = New System.Drawing.Point(118, 48)
        Me.txtCapacity_3.Name = "txtCapacity_3"
        Me.txtCapacity_3.Size = New System.Drawing.Size(70, 27)
        Me.txtCapacity_3.TabIndex = 4
        '
        'lblCapacity_3
        '
        Me.lblCapacity_3.AutoSize = True
        Me.lblCapacity_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapacity_3.Location = New System.Drawing.Point(44, 51)
        Me.lblCapacity_3.Name = "lblCapacity_3"
        Me.lblCapacity_3.Size = New System.Drawing.Size(68, 19)
        Me.lblCapacity_3.TabIndex = 3
        Me.lblCapacity_3.Text = "Capacity"
        '
        'optType_7
        '
        Me.optType_7.AutoSize = True
        Me.optType_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optType_7.Location = New System.Drawing.Point(208, 24)
        Me.optType_7.Name = "optType_7"
        Me.optType_7.Size = New System.Drawing.Size(47, 23)
        Me.optType_7.TabIndex = 2
        Me.optType_7.TabStop = True
        Me.optType_7.Text = "Oil"
        Me.optType_7.UseVisualStyleBackColor = True
        '
        'optType_6
        '
        Me.optType_6.AutoSize = True
        Me.optType_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optType_6.Location = New System.Drawing.Point(146, 24)
        Me.optType_6.Name = "optType_6"
        Me.optType_6.Size = New System.Drawing.Size(56, 23)
        Me.optType_6.TabIndex = 1
        Me.optType_6.TabStop = True
        Me.optType_6.Text = "Fuel"
        Me.optType_6.UseVisualStyleBackColor = True
        '
        'lblType_3
        '
        Me.lblType_3.AutoSize = True
        Me.lblType_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType_3.Location = New System.Drawing.Point(44, 26)
        Me.lblType_3.Name = "lblType_3"
        Me.lblType_3.Size = New System.Drawing.Size(96, 19)
        Me.lblType_3.TabIndex = 0
        Me.lblType_3.Text = "Select Type:"
        '
        'frmFluidLevels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1236, 494)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmFluidLevels"
        Me.Text = "Fluid Level Configuration"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.fraAlarmHi_0.ResumeLayout(False)
        Me.fraAlarmHi_0.PerformLayout()
        Me.frmCal_0.ResumeLayout(False)
        Me.frmCal_0.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.fraAlarmLo_0.ResumeLayout(False)
        Me.fraAlarmLo_0.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.frmCal_1.ResumeLayout(False)
        Me.frmCal_1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.fraAlarmHi_1.ResumeLayout(False)
        Me.fraAlarmHi_1.PerformLayout()
        Me.fraAlarmLo_1.ResumeLayout(False)
        Me.fraAlarmLo_1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.frmCal_2.ResumeLayout(False)
        Me.frmCal_2.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.fraAlarmHi_2.ResumeLayout(False)
        Me.fraAlarmHi_2.PerformLayout()
        Me.fraAlarmLo_2.ResumeLayout(False)
        Me.fraAlarmLo_2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.frmCal_3.ResumeLayout(False)
        Me.frmCal_3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.fraAlarmHi_3.ResumeLayout(False)
        Me.fraAlarmHi_3.PerformLayout()
        Me.fraAlarmLo_3.ResumeLayout(False)
        Me.fraAlarmLo_3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
