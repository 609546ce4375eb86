<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLog))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblLog_1 = New System.Windows.Forms.Label()
        Me.sldInterval = New System.Windows.Forms.TrackBar()
        Me.sldPeriod = New System.Windows.Forms.TrackBar()
        Me.cmdSelection_1 = New System.Windows.Forms.Button()
        Me.cmdSelection_0 = New System.Windows.Forms.Button()
        Me.cmdAbort = New System.Windows.Forms.Button()
        Me.cmdSample = New System.Windows.Forms.Button()
        Me.chkParam_38 = New System.Windows.Forms.CheckBox()
        Me.chkParam_35 = New System.Windows.Forms.CheckBox()
        Me.chkParam_33 = New System.Windows.Forms.CheckBox()
        Me.chkParam_34 = New System.Windows.Forms.CheckBox()
        Me.chkParam_36 = New System.Windows.Forms.CheckBox()
        Me.chkParam_32 = New System.Windows.Forms.CheckBox()
        Me.chkParam_22 = New System.Windows.Forms.CheckBox()
        Me.chkParam_17 = New System.Windows.Forms.CheckBox()
        Me.txtAddr_3 = New System.Windows.Forms.TextBox()
        Me.txtAddr_2 = New System.Windows.Forms.TextBox()
        Me.txtBytes_1 = New System.Windows.Forms.TextBox()
        Me.txtBytes_2 = New System.Windows.Forms.TextBox()
        Me.txtBytes_3 = New System.Windows.Forms.TextBox()
        Me.txtAddr_1 = New System.Windows.Forms.TextBox()
        Me.chkDrt_1 = New System.Windows.Forms.CheckBox()
        Me.chkDrt_2 = New System.Windows.Forms.CheckBox()
        Me.chkDrt_3 = New System.Windows.Forms.CheckBox()
        Me.chkParam_39 = New System.Windows.Forms.CheckBox()
        Me.chkParam_40 = New System.Windows.Forms.CheckBox()
        Me.chkParam_41 = New System.Windows.Forms.CheckBox()
        Me.chkParam_37 = New System.Windows.Forms.CheckBox()
        Me.chkParam_31 = New System.Windows.Forms.CheckBox()
        Me.chkParam_30 = New System.Windows.Forms.CheckBox()
        Me.chkParam_7 = New System.Windows.Forms.CheckBox()
        Me.chkParam_5 = New System.Windows.Forms.CheckBox()
        Me.chkParam_27 = New System.Windows.Forms.CheckBox()
        Me.chkParam_28 = New System.Windows.Forms.CheckBox()
        Me.chkParam_25 = New System.Windows.Forms.CheckBox()
        Me.chkParam_0 = New System.Windows.Forms.CheckBox()
        Me.chkParam_24 = New System.Windows.Forms.CheckBox()
        Me.chkParam_3 = New System.Windows.Forms.CheckBox()
        Me.chkParam_19 = New System.Windows.Forms.CheckBox()
        Me.chkParam_20 = New System.Windows.Forms.CheckBox()
        Me.chkParam_14 = New System.Windows.Forms.CheckBox()
        Me.chkParam_11 = New System.Windows.Forms.CheckBox()
        Me.chkParam_9 = New System.Windows.Forms.CheckBox()
        Me.chkParam_1 = New System.Windows.Forms.CheckBox()
        Me.chkParam_6 = New System.Windows.Forms.CheckBox()
        Me.chkParam_4 = New System.Windows.Forms.CheckBox()
        Me.chkParam_29 = New System.Windows.Forms.CheckBox()
        Me.chkParam_26 = New System.Windows.Forms.CheckBox()
        Me.chkParam_16 = New System.Windows.Forms.CheckBox()
        Me.chkParam_12 = New System.Windows.Forms.CheckBox()
        Me.chkParam_23 = New System.Windows.Forms.CheckBox()
        Me.chkParam_21 = New System.Windows.Forms.CheckBox()
        Me.chkParam_18 = New System.Windows.Forms.CheckBox()
        Me.chkParam_15 = New System.Windows.Forms.CheckBox()
        Me.chkParam_13 = New System.Windows.Forms.CheckBox()
        Me.chkParam_10 = New System.Windows.Forms.CheckBox()
        Me.chkParam_8 = New System.Windows.Forms.CheckBox()
        Me.chkParam_2 = New System.Windows.Forms.CheckBox()
        Me.tmrSample = New System.Windows.Forms.Timer(Me.components)
        Me.CurrentIntervalMS = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.chkParam_50 = New System.Windows.Forms.CheckBox()
        Me.chkParam_47 = New System.Windows.Forms.CheckBox()
        Me.chkParam_48 = New System.Windows.Forms.CheckBox()
        Me.chkParam_49 = New System.Windows.Forms.CheckBox()
        Me.chkParam_45 = New System.Windows.Forms.CheckBox()
        Me.chkParam_46 = New System.Windows.Forms.CheckBox()
        Me.chkParam_43 = New System.Windows.Forms.CheckBox()
        Me.chkParam_44 = New System.Windows.Forms.CheckBox()
        Me.chkParam_42 = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.chkParam_63 = New System.Windows.Forms.CheckBox()
        Me.chkParam_62 = New System.Windows.Forms.CheckBox()
        Me.chkParam_61 = New System.Windows.Forms.CheckBox()
        Me.chkParam_60 = New System.Windows.Forms.CheckBox()
        Me.chkParam_59 = New System.Windows.Forms.CheckBox()
        Me.chkParam_58 = New System.Windows.Forms.CheckBox()
        Me.chkParam_56 = New System.Windows.Forms.CheckBox()
        Me.chkParam_57 = New System.Windows.Forms.CheckBox()
        Me.chkParam_55 = New System.Windows.Forms.CheckBox()
        Me.chkParam_54 = New System.Windows.Forms.CheckBox()
        Me.chkParam_53 = New System.Windows.Forms.CheckBox()
        Me.chkParam_52 = New System.Windows.Forms.CheckBox()
        Me.chkParam_51 = New System.Windows.Forms.CheckBox()
        CType(Me.sldInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(835, 417)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 62)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Sample Period (Seconds)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLog_1
        '
        Me.lblLog_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLog_1.Location = New System.Drawing.Point(715, 0)
        Me.lblLog_1.Name = "lblLog_1"
        Me.lblLog_1.Size = New System.Drawing.Size(267, 42)
        Me.lblLog_1.TabIndex = 16
        Me.lblLog_1.Text = "Sample Interval" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(100 milliSeconds x value)"
        Me.lblLog_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'sldInterval
        '
        Me.sldInterval.LargeChange = 1
        Me.sldInterval.Location = New System.Drawing.Point(715, 45)
        Me.sldInterval.Minimum = 2
        Me.sldInterval.Name = "sldInterval"
        Me.sldInterval.Size = New System.Drawing.Size(267, 45)
        Me.sldInterval.TabIndex = 15
        Me.sldInterval.Value = 5
        '
        'sldPeriod
        '
        Me.sldPeriod.LargeChange = 10
        Me.sldPeriod.Location = New System.Drawing.Point(891, 126)
        Me.sldPeriod.Maximum = 900
        Me.sldPeriod.Minimum = 60
        Me.sldPeriod.Name = "sldPeriod"
        Me.sldPeriod.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sldPeriod.Size = New System.Drawing.Size(45, 288)
        Me.sldPeriod.SmallChange = 10
        Me.sldPeriod.TabIndex = 14
        Me.sldPeriod.TickFrequency = 10
        Me.sldPeriod.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.sldPeriod.Value = 60
        '
        'cmdSelection_1
        '
        Me.cmdSelection_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelection_1.Location = New System.Drawing.Point(715, 367)
        Me.cmdSelection_1.Name = "cmdSelection_1"
        Me.cmdSelection_1.Size = New System.Drawing.Size(114, 54)
        Me.cmdSelection_1.TabIndex = 13
        Me.cmdSelection_1.Text = "Select None"
        Me.cmdSelection_1.UseVisualStyleBackColor = True
        '
        'cmdSelection_0
        '
        Me.cmdSelection_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelection_0.Location = New System.Drawing.Point(715, 305)
        Me.cmdSelection_0.Name = "cmdSelection_0"
        Me.cmdSelection_0.Size = New System.Drawing.Size(114, 54)
        Me.cmdSelection_0.TabIndex = 12
        Me.cmdSelection_0.Text = "Select All"
        Me.cmdSelection_0.UseVisualStyleBackColor = True
        '
        'cmdAbort
        '
        Me.cmdAbort.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAbort.Location = New System.Drawing.Point(715, 242)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(114, 54)
        Me.cmdAbort.TabIndex = 11
        Me.cmdAbort.Text = "Abort"
        Me.cmdAbort.UseVisualStyleBackColor = True
        '
        'cmdSample
        '
        Me.cmdSample.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSample.Location = New System.Drawing.Point(715, 182)
        Me.cmdSample.Name = "cmdSample"
        Me.cmdSample.Size = New System.Drawing.Size(114, 54)
        Me.cmdSample.TabIndex = 10
        Me.cmdSample.Text = "Begin Logging"
        Me.cmdSample.UseVisualStyleBackColor = True
        '
        'chkParam_38
        '
        Me.chkParam_38.AutoSize = True
        Me.chkParam_38.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_38.Location = New System.Drawing.Point(483, 298)
        Me.chkParam_38.Name = "chkParam_38"
        Me.chkParam_38.Size = New System.Drawing.Size(157, 23)
        Me.chkParam_38.TabIndex = 52
        Me.chkParam_38.Text = "Correction Torque"
        Me.chkParam_38.UseVisualStyleBackColor = True
        '
        'chkParam_35
        '
        Me.chkParam_35.AutoSize = True
        Me.chkParam_35.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_35.Location = New System.Drawing.Point(483, 211)
        Me.chkParam_35.Name = "chkParam_35"
        Me.chkParam_35.Size = New System.Drawing.Size(131, 23)
        Me.chkParam_35.TabIndex = 51
        Me.chkParam_35.Text = "Low Oil Pulses"
        Me.chkParam_35.UseVisualStyleBackColor = True
        '
        'chkParam_33
        '
        Me.chkParam_33.AutoSize = True
        Me.chkParam_33.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_33.Location = New System.Drawing.Point(483, 150)
        Me.chkParam_33.Name = "chkParam_33"
        Me.chkParam_33.Size = New System.Drawing.Size(116, 23)
        Me.chkParam_33.TabIndex = 50
        Me.chkParam_33.Text = "Cyl. Oil Rate"
        Me.chkParam_33.UseVisualStyleBackColor = True
        '
        'chkParam_34
        '
        Me.chkParam_34.AutoSize = True
        Me.chkParam_34.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_34.Location = New System.Drawing.Point(483, 179)
        Me.chkParam_34.Name = "chkParam_34"
        Me.chkParam_34.Size = New System.Drawing.Size(129, 23)
        Me.chkParam_34.TabIndex = 49
        Me.chkParam_34.Text = "RAVE Oil Rate"
        Me.chkParam_34.UseVisualStyleBackColor = True
        '
        'chkParam_36
        '
        Me.chkParam_36.AutoSize = True
        Me.chkParam_36.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_36.Location = New System.Drawing.Point(483, 240)
        Me.chkParam_36.Name = "chkParam_36"
        Me.chkParam_36.Size = New System.Drawing.Size(136, 23)
        Me.chkParam_36.TabIndex = 48
        Me.chkParam_36.Text = "Oil Pulse Width"
        Me.chkParam_36.UseVisualStyleBackColor = True
        '
        'chkParam_32
        '
        Me.chkParam_32.AutoSize = True
        Me.chkParam_32.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_32.Location = New System.Drawing.Point(483, 121)
        Me.chkParam_32.Name = "chkParam_32"
        Me.chkParam_32.Size = New System.Drawing.Size(84, 23)
        Me.chkParam_32.TabIndex = 46
        Me.chkParam_32.Text = "Oil Rate"
        Me.chkParam_32.UseVisualStyleBackColor = True
        '
        'chkParam_22
        '
        Me.chkParam_22.AutoSize = True
        Me.chkParam_22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_22.Location = New System.Drawing.Point(248, 239)
        Me.chkParam_22.Name = "chkParam_22"
        Me.chkParam_22.Size = New System.Drawing.Size(136, 23)
        Me.chkParam_22.TabIndex = 44
        Me.chkParam_22.Text = "Analog Voltage"
        Me.chkParam_22.UseVisualStyleBackColor = True
        '
        'chkParam_17
        '
        Me.chkParam_17.AutoSize = True
        Me.chkParam_17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_17.Location = New System.Drawing.Point(248, 95)
        Me.chkParam_17.Name = "chkParam_17"
        Me.chkParam_17.Size = New System.Drawing.Size(107, 23)
        Me.chkParam_17.TabIndex = 43
        Me.chkParam_17.Text = "EMM Temp"
        Me.chkParam_17.UseVisualStyleBackColor = True
        '
        'txtAddr_3
        '
        Me.txtAddr_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr_3.Location = New System.Drawing.Point(561, 393)
        Me.txtAddr_3.Name = "txtAddr_3"
        Me.txtAddr_3.Size = New System.Drawing.Size(58, 27)
        Me.txtAddr_3.TabIndex = 41
        '
        'txtAddr_2
        '
        Me.txtAddr_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr_2.Location = New System.Drawing.Point(561, 360)
        Me.txtAddr_2.Name = "txtAddr_2"
        Me.txtAddr_2.Size = New System.Drawing.Size(58, 27)
        Me.txtAddr_2.TabIndex = 39
        '
        'txtBytes_1
        '
        Me.txtBytes_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBytes_1.Location = New System.Drawing.Point(625, 327)
        Me.txtBytes_1.Name = "txtBytes_1"
        Me.txtBytes_1.Size = New System.Drawing.Size(58, 27)
        Me.txtBytes_1.TabIndex = 38
        '
        'txtBytes_2
        '
        Me.txtBytes_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBytes_2.Location = New System.Drawing.Point(625, 360)
        Me.txtBytes_2.Name = "txtBytes_2"
        Me.txtBytes_2.Size = New System.Drawing.Size(58, 27)
        Me.txtBytes_2.TabIndex = 40
        '
        'txtBytes_3
        '
        Me.txtBytes_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBytes_3.Location = New System.Drawing.Point(625, 393)
        Me.txtBytes_3.Name = "txtBytes_3"
        Me.txtBytes_3.Size = New System.Drawing.Size(58, 27)
        Me.txtBytes_3.TabIndex = 42
        '
        'txtAddr_1
        '
        Me.txtAddr_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr_1.Location = New System.Drawing.Point(561, 327)
        Me.txtAddr_1.Name = "txtAddr_1"
        Me.txtAddr_1.Size = New System.Drawing.Size(58, 27)
        Me.txtAddr_1.TabIndex = 37
        '
        'chkDrt_1
        '
        Me.chkDrt_1.AutoSize = True
        Me.chkDrt_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDrt_1.Location = New System.Drawing.Point(496, 329)
        Me.chkDrt_1.Name = "chkDrt_1"
        Me.chkDrt_1.Size = New System.Drawing.Size(59, 23)
        Me.chkDrt_1.TabIndex = 34
        Me.chkDrt_1.Text = "DRT"
        Me.chkDrt_1.UseVisualStyleBackColor = True
        '
        'chkDrt_2
        '
        Me.chkDrt_2.AutoSize = True
        Me.chkDrt_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDrt_2.Location = New System.Drawing.Point(496, 362)
        Me.chkDrt_2.Name = "chkDrt_2"
        Me.chkDrt_2.Size = New System.Drawing.Size(59, 23)
        Me.chkDrt_2.TabIndex = 35
        Me.chkDrt_2.Text = "DRT"
        Me.chkDrt_2.UseVisualStyleBackColor = True
        '
        'chkDrt_3
        '
        Me.chkDrt_3.AutoSize = True
        Me.chkDrt_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDrt_3.Location = New System.Drawing.Point(496, 395)
        Me.chkDrt_3.Name = "chkDrt_3"
        Me.chkDrt_3.Size = New System.Drawing.Size(59, 23)
        Me.chkDrt_3.TabIndex = 36
        Me.chkDrt_3.Text = "DRT"
        Me.chkDrt_3.UseVisualStyleBackColor = True
        '
        'chkParam_39
        '
        Me.chkParam_39.AutoSize = True
        Me.chkParam_39.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_39.Location = New System.Drawing.Point(421, 329)
        Me.chkParam_39.Name = "chkParam_39"
        Me.chkParam_39.Size = New System.Drawing.Size(69, 23)
        Me.chkParam_39.TabIndex = 31
        Me.chkParam_39.Text = "User1"
        Me.chkParam_39.UseVisualStyleBackColor = True
        '
        'chkParam_40
        '
        Me.chkParam_40.AutoSize = True
        Me.chkParam_40.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_40.Location = New System.Drawing.Point(421, 362)
        Me.chkParam_40.Name = "chkParam_40"
        Me.chkParam_40.Size = New System.Drawing.Size(69, 23)
        Me.chkParam_40.TabIndex = 32
        Me.chkParam_40.Text = "User2"
        Me.chkParam_40.UseVisualStyleBackColor = True
        '
        'chkParam_41
        '
        Me.chkParam_41.AutoSize = True
        Me.chkParam_41.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_41.Location = New System.Drawing.Point(421, 395)
        Me.chkParam_41.Name = "chkParam_41"
        Me.chkParam_41.Size = New System.Drawing.Size(69, 23)
        Me.chkParam_41.TabIndex = 33
        Me.chkParam_41.Text = "User3"
        Me.chkParam_41.UseVisualStyleBackColor = True
        '
        'chkParam_37
        '
        Me.chkParam_37.AutoSize = True
        Me.chkParam_37.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_37.Location = New System.Drawing.Point(483, 269)
        Me.chkParam_37.Name = "chkParam_37"
        Me.chkParam_37.Size = New System.Drawing.Size(116, 23)
        Me.chkParam_37.TabIndex = 30
        Me.chkParam_37.Text = "Base Torque"
        Me.chkParam_37.UseVisualStyleBackColor = True
        '
        'chkParam_31
        '
        Me.chkParam_31.AutoSize = True
        Me.chkParam_31.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_31.Location = New System.Drawing.Point(483, 93)
        Me.chkParam_31.Name = "chkParam_31"
        Me.chkParam_31.Size = New System.Drawing.Size(148, 23)
        Me.chkParam_31.TabIndex = 29
        Me.chkParam_31.Text = "Exhaust Pressure"
        Me.chkParam_31.UseVisualStyleBackColor = True
        '
        'chkParam_30
        '
        Me.chkParam_30.AutoSize = True
        Me.chkParam_30.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_30.Location = New System.Drawing.Point(483, 64)
        Me.chkParam_30.Name = "chkParam_30"
        Me.chkParam_30.Size = New System.Drawing.Size(169, 23)
        Me.chkParam_30.TabIndex = 28
        Me.chkParam_30.Text = "Barometric Pressure"
        Me.chkParam_30.UseVisualStyleBackColor = True
        '
        'chkParam_7
        '
        Me.chkParam_7.AutoSize = True
        Me.chkParam_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_7.Location = New System.Drawing.Point(6, 208)
        Me.chkParam_7.Name = "chkParam_7"
        Me.chkParam_7.Size = New System.Drawing.Size(132, 23)
        Me.chkParam_7.TabIndex = 27
        Me.chkParam_7.Text = "ETC duty cycle"
        Me.chkParam_7.UseVisualStyleBackColor = True
        '
        'chkParam_5
        '
        Me.chkParam_5.AutoSize = True
        Me.chkParam_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_5.Location = New System.Drawing.Point(6, 150)
        Me.chkParam_5.Name = "chkParam_5"
        Me.chkParam_5.Size = New System.Drawing.Size(194, 23)
        Me.chkParam_5.TabIndex = 26
        Me.chkParam_5.Text = "Actual Throttle Position"
        Me.chkParam_5.UseVisualStyleBackColor = True
        '
        'chkParam_27
        '
        Me.chkParam_27.AutoSize = True
        Me.chkParam_27.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_27.Location = New System.Drawing.Point(248, 384)
        Me.chkParam_27.Name = "chkParam_27"
        Me.chkParam_27.Size = New System.Drawing.Size(123, 23)
        Me.chkParam_27.TabIndex = 25
        Me.chkParam_27.Text = "Shift Pos A/D"
        Me.chkParam_27.UseVisualStyleBackColor = True
        '
        'chkParam_28
        '
        Me.chkParam_28.AutoSize = True
        Me.chkParam_28.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_28.Location = New System.Drawing.Point(483, 6)
        Me.chkParam_28.Name = "chkParam_28"
        Me.chkParam_28.Size = New System.Drawing.Size(143, 23)
        Me.chkParam_28.TabIndex = 24
        Me.chkParam_28.Text = "Shift Control DC"
        Me.chkParam_28.UseVisualStyleBackColor = True
        '
        'chkParam_25
        '
        Me.chkParam_25.AutoSize = True
        Me.chkParam_25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_25.Location = New System.Drawing.Point(248, 326)
        Me.chkParam_25.Name = "chkParam_25"
        Me.chkParam_25.Size = New System.Drawing.Size(123, 23)
        Me.chkParam_25.TabIndex = 23
        Me.chkParam_25.Text = "Trim Position"
        Me.chkParam_25.UseVisualStyleBackColor = True
        '
        'chkParam_0
        '
        Me.chkParam_0.AutoSize = True
        Me.chkParam_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_0.Location = New System.Drawing.Point(6, 6)
        Me.chkParam_0.Name = "chkParam_0"
        Me.chkParam_0.Size = New System.Drawing.Size(121, 23)
        Me.chkParam_0.TabIndex = 22
        Me.chkParam_0.Text = "Key-On Time"
        Me.chkParam_0.UseVisualStyleBackColor = True
        '
        'chkParam_24
        '
        Me.chkParam_24.AutoSize = True
        Me.chkParam_24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_24.Location = New System.Drawing.Point(248, 297)
        Me.chkParam_24.Name = "chkParam_24"
        Me.chkParam_24.Size = New System.Drawing.Size(174, 23)
        Me.chkParam_24.TabIndex = 21
        Me.chkParam_24.Text = "Main Charge Current"
        Me.chkParam_24.UseVisualStyleBackColor = True
        '
        'chkParam_3
        '
        Me.chkParam_3.AutoSize = True
        Me.chkParam_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_3.Location = New System.Drawing.Point(6, 92)
        Me.chkParam_3.Name = "chkParam_3"
        Me.chkParam_3.Size = New System.Drawing.Size(94, 23)
        Me.chkParam_3.TabIndex = 20
        Me.chkParam_3.Text = "TPS volts"
        Me.chkParam_3.UseVisualStyleBackColor = True
        '
        'chkParam_19
        '
        Me.chkParam_19.AutoSize = True
        Me.chkParam_19.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_19.Location = New System.Drawing.Point(248, 153)
        Me.chkParam_19.Name = "chkParam_19"
        Me.chkParam_19.Size = New System.Drawing.Size(147, 23)
        Me.chkParam_19.TabIndex = 19
        Me.chkParam_19.Text = "Stbd Head Temp"
        Me.chkParam_19.UseVisualStyleBackColor = True
        '
        'chkParam_20
        '
        Me.chkParam_20.AutoSize = True
        Me.chkParam_20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_20.Location = New System.Drawing.Point(248, 182)
        Me.chkParam_20.Name = "chkParam_20"
        Me.chkParam_20.Size = New System.Drawing.Size(134, 23)
        Me.chkParam_20.TabIndex = 18
        Me.chkParam_20.Text = "Water Pressure"
        Me.chkParam_20.UseVisualStyleBackColor = True
        '
        'chkParam_14
        '
        Me.chkParam_14.AutoSize = True
        Me.chkParam_14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_14.Location = New System.Drawing.Point(248, 6)
        Me.chkParam_14.Name = "chkParam_14"
        Me.chkParam_14.Size = New System.Drawing.Size(229, 23)
        Me.chkParam_14.TabIndex = 17
        Me.chkParam_14.Text = "Ignition Angle  -angle based"
        Me.chkParam_14.UseVisualStyleBackColor = True
        '
        'chkParam_11
        '
        Me.chkParam_11.AutoSize = True
        Me.chkParam_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_11.Location = New System.Drawing.Point(6, 324)
        Me.chkParam_11.Name = "chkParam_11"
        Me.chkParam_11.Size = New System.Drawing.Size(220, 23)
        Me.chkParam_11.TabIndex = 16
        Me.chkParam_11.Text = "Injection Qty - angle based"
        Me.chkParam_11.UseVisualStyleBackColor = True
        '
        'chkParam_9
        '
        Me.chkParam_9.AutoSize = True
        Me.chkParam_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_9.Location = New System.Drawing.Point(6, 266)
        Me.chkParam_9.Name = "chkParam_9"
        Me.chkParam_9.Size = New System.Drawing.Size(236, 23)
        Me.chkParam_9.TabIndex = 15
        Me.chkParam_9.Text = "Injection Angle  -angle based"
        Me.chkParam_9.UseVisualStyleBackColor = True
        '
        'chkParam_1
        '
        Me.chkParam_1.AutoSize = True
        Me.chkParam_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_1.Location = New System.Drawing.Point(6, 35)
        Me.chkParam_1.Name = "chkParam_1"
        Me.chkParam_1.Size = New System.Drawing.Size(59, 23)
        Me.chkParam_1.TabIndex = 14
        Me.chkParam_1.Text = "RPM"
        Me.chkParam_1.UseVisualStyleBackColor = True
        '
        'chkParam_6
        '
        Me.chkParam_6.AutoSize = True
        Me.chkParam_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_6.Location = New System.Drawing.Point(6, 179)
        Me.chkParam_6.Name = "chkParam_6"
        Me.chkParam_6.Size = New System.Drawing.Size(187, 23)
        Me.chkParam_6.TabIndex = 13
        Me.chkParam_6.Text = "Requested throttle pos"
        Me.chkParam_6.UseVisualStyleBackColor = True
        '
        'chkParam_4
        '
        Me.chkParam_4.AutoSize = True
        Me.chkParam_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_4.Location = New System.Drawing.Point(6, 121)
        Me.chkParam_4.Name = "chkParam_4"
        Me.chkParam_4.Size = New System.Drawing.Size(153, 23)
        Me.chkParam_4.TabIndex = 12
        Me.chkParam_4.Text = "Throttle lever pos"
        Me.chkParam_4.UseVisualStyleBackColor = True
        '
        'chkParam_29
        '
        Me.chkParam_29.AutoSize = True
        Me.chkParam_29.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_29.Location = New System.Drawing.Point(484, 35)
        Me.chkParam_29.Name = "chkParam_29"
        Me.chkParam_29.Size = New System.Drawing.Size(127, 23)
        Me.chkParam_29.TabIndex = 11
        Me.chkParam_29.Text = "Req. Shift Pos"
        Me.chkParam_29.UseVisualStyleBackColor = True
        '
        'chkParam_26
        '
        Me.chkParam_26.AutoSize = True
        Me.chkParam_26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_26.Location = New System.Drawing.Point(248, 355)
        Me.chkParam_26.Name = "chkParam_26"
        Me.chkParam_26.Size = New System.Drawing.Size(121, 23)
        Me.chkParam_26.TabIndex = 10
        Me.chkParam_26.Text = "Shift Position"
        Me.chkParam_26.UseVisualStyleBackColor = True
        '
        'chkParam_16
        '
        Me.chkParam_16.AutoSize = True
        Me.chkParam_16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_16.Location = New System.Drawing.Point(248, 66)
        Me.chkParam_16.Name = "chkParam_16"
        Me.chkParam_16.Size = New System.Drawing.Size(118, 23)
        Me.chkParam_16.TabIndex = 9
        Me.chkParam_16.Text = "Muffler temp"
        Me.chkParam_16.UseVisualStyleBackColor = True
        '
        'chkParam_12
        '
        Me.chkParam_12.AutoSize = True
        Me.chkParam_12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_12.Location = New System.Drawing.Point(6, 353)
        Me.chkParam_12.Name = "chkParam_12"
        Me.chkParam_12.Size = New System.Drawing.Size(95, 23)
        Me.chkParam_12.TabIndex = 8
        Me.chkParam_12.Text = "Fuel Flow"
        Me.chkParam_12.UseVisualStyleBackColor = True
        '
        'chkParam_23
        '
        Me.chkParam_23.AutoSize = True
        Me.chkParam_23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_23.Location = New System.Drawing.Point(248, 268)
        Me.chkParam_23.Name = "chkParam_23"
        Me.chkParam_23.Size = New System.Drawing.Size(173, 23)
        Me.chkParam_23.TabIndex = 7
        Me.chkParam_23.Text = "Main Battery Voltage"
        Me.chkParam_23.UseVisualStyleBackColor = True
        '
        'chkParam_21
        '
        Me.chkParam_21.AutoSize = True
        Me.chkParam_21.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_21.Location = New System.Drawing.Point(248, 211)
        Me.chkParam_21.Name = "chkParam_21"
        Me.chkParam_21.Size = New System.Drawing.Size(137, 23)
        Me.chkParam_21.TabIndex = 6
        Me.chkParam_21.Text = "System Voltage"
        Me.chkParam_21.UseVisualStyleBackColor = True
        '
        'chkParam_18
        '
        Me.chkParam_18.AutoSize = True
        Me.chkParam_18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_18.Location = New System.Drawing.Point(248, 124)
        Me.chkParam_18.Name = "chkParam_18"
        Me.chkParam_18.Size = New System.Drawing.Size(144, 23)
        Me.chkParam_18.TabIndex = 5
        Me.chkParam_18.Text = "Port Head Temp"
        Me.chkParam_18.UseVisualStyleBackColor = True
        '
        'chkParam_15
        '
        Me.chkParam_15.AutoSize = True
        Me.chkParam_15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_15.Location = New System.Drawing.Point(248, 35)
        Me.chkParam_15.Name = "chkParam_15"
        Me.chkParam_15.Size = New System.Drawing.Size(95, 23)
        Me.chkParam_15.TabIndex = 4
        Me.chkParam_15.Text = "Air Temp"
        Me.chkParam_15.UseVisualStyleBackColor = True
        '
        'chkParam_13
        '
        Me.chkParam_13.AutoSize = True
        Me.chkParam_13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_13.Location = New System.Drawing.Point(6, 381)
        Me.chkParam_13.Name = "chkParam_13"
        Me.chkParam_13.Size = New System.Drawing.Size(222, 23)
        Me.chkParam_13.TabIndex = 3
        Me.chkParam_13.Text = "Ignition Angle  -time based"
        Me.chkParam_13.UseVisualStyleBackColor = True
        '
        'chkParam_10
        '
        Me.chkParam_10.AutoSize = True
        Me.chkParam_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_10.Location = New System.Drawing.Point(6, 295)
        Me.chkParam_10.Name = "chkParam_10"
        Me.chkParam_10.Size = New System.Drawing.Size(213, 23)
        Me.chkParam_10.TabIndex = 2
        Me.chkParam_10.Text = "Injection Qty - time based"
        Me.chkParam_10.UseVisualStyleBackColor = True
        '
        'chkParam_8
        '
        Me.chkParam_8.AutoSize = True
        Me.chkParam_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_8.Location = New System.Drawing.Point(6, 237)
        Me.chkParam_8.Name = "chkParam_8"
        Me.chkParam_8.Size = New System.Drawing.Size(220, 23)
        Me.chkParam_8.TabIndex = 1
        Me.chkParam_8.Text = "Injection Angle  -time base"
        Me.chkParam_8.UseVisualStyleBackColor = True
        '
        'chkParam_2
        '
        Me.chkParam_2.AutoSize = True
        Me.chkParam_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_2.Location = New System.Drawing.Point(6, 64)
        Me.chkParam_2.Name = "chkParam_2"
        Me.chkParam_2.Size = New System.Drawing.Size(77, 23)
        Me.chkParam_2.TabIndex = 0
        Me.chkParam_2.Text = "TPS %"
        Me.chkParam_2.UseVisualStyleBackColor = True
        '
        'tmrSample
        '
        Me.tmrSample.Interval = 250
        '
        'CurrentIntervalMS
        '
        Me.CurrentIntervalMS.AutoSize = True
        Me.CurrentIntervalMS.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentIntervalMS.Location = New System.Drawing.Point(817, 93)
        Me.CurrentIntervalMS.Name = "CurrentIntervalMS"
        Me.CurrentIntervalMS.Size = New System.Drawing.Size(55, 19)
        Me.CurrentIntervalMS.TabIndex = 18
        Me.CurrentIntervalMS.Text = "Label1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(57, 479)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(861, 19)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "IMPORTANT: All other screen functions will be inactive while the Data Logging scr" & _
    "een is open, or during data collection."
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(706, 458)
        Me.TabControl1.TabIndex = 20
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkParam_35)
        Me.TabPage1.Controls.Add(Me.chkParam_17)
        Me.TabPage1.Controls.Add(Me.txtAddr_3)
        Me.TabPage1.Controls.Add(Me.chkParam_0)
        Me.TabPage1.Controls.Add(Me.txtBytes_3)
        Me.TabPage1.Controls.Add(Me.chkDrt_3)
        Me.TabPage1.Controls.Add(Me.chkParam_1)
        Me.TabPage1.Controls.Add(Me.chkParam_41)
        Me.TabPage1.Controls.Add(Me.chkParam_36)
        Me.TabPage1.Controls.Add(Me.chkParam_18)
        Me.TabPage1.Controls.Add(Me.chkParam_33)
        Me.TabPage1.Controls.Add(Me.chkParam_21)
        Me.TabPage1.Controls.Add(Me.chkParam_34)
        Me.TabPage1.Controls.Add(Me.chkParam_32)
        Me.TabPage1.Controls.Add(Me.chkParam_20)
        Me.TabPage1.Controls.Add(Me.chkParam_19)
        Me.TabPage1.Controls.Add(Me.txtAddr_2)
        Me.TabPage1.Controls.Add(Me.txtBytes_1)
        Me.TabPage1.Controls.Add(Me.chkParam_37)
        Me.TabPage1.Controls.Add(Me.txtBytes_2)
        Me.TabPage1.Controls.Add(Me.chkParam_38)
        Me.TabPage1.Controls.Add(Me.txtAddr_1)
        Me.TabPage1.Controls.Add(Me.chkDrt_1)
        Me.TabPage1.Controls.Add(Me.chkDrt_2)
        Me.TabPage1.Controls.Add(Me.chkParam_2)
        Me.TabPage1.Controls.Add(Me.chkParam_3)
        Me.TabPage1.Controls.Add(Me.chkParam_39)
        Me.TabPage1.Controls.Add(Me.chkParam_4)
        Me.TabPage1.Controls.Add(Me.chkParam_40)
        Me.TabPage1.Controls.Add(Me.chkParam_23)
        Me.TabPage1.Controls.Add(Me.chkParam_22)
        Me.TabPage1.Controls.Add(Me.chkParam_31)
        Me.TabPage1.Controls.Add(Me.chkParam_6)
        Me.TabPage1.Controls.Add(Me.chkParam_30)
        Me.TabPage1.Controls.Add(Me.chkParam_24)
        Me.TabPage1.Controls.Add(Me.chkParam_28)
        Me.TabPage1.Controls.Add(Me.chkParam_5)
        Me.TabPage1.Controls.Add(Me.chkParam_14)
        Me.TabPage1.Controls.Add(Me.chkParam_7)
        Me.TabPage1.Controls.Add(Me.chkParam_11)
        Me.TabPage1.Controls.Add(Me.chkParam_8)
        Me.TabPage1.Controls.Add(Me.chkParam_29)
        Me.TabPage1.Controls.Add(Me.chkParam_26)
        Me.TabPage1.Controls.Add(Me.chkParam_16)
        Me.TabPage1.Controls.Add(Me.chkParam_9)
        Me.TabPage1.Controls.Add(Me.chkParam_12)
        Me.TabPage1.Controls.Add(Me.chkParam_25)
        Me.TabPage1.Controls.Add(Me.chkParam_15)
        Me.TabPage1.Controls.Add(Me.chkParam_27)
        Me.TabPage1.Controls.Add(Me.chkParam_13)
        Me.TabPage1.Controls.Add(Me.chkParam_10)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(698, 432)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.chkParam_50)
        Me.TabPage2.Controls.Add(Me.chkParam_47)
        Me.TabPage2.Controls.Add(Me.chkParam_48)
        Me.TabPage2.Controls.Add(Me.chkParam_49)
        Me.TabPage2.Controls.Add(Me.chkParam_45)
        Me.TabPage2.Controls.Add(Me.chkParam_46)
        Me.TabPage2.Controls.Add(Me.chkParam_43)
        Me.TabPage2.Controls.Add(Me.chkParam_44)
        Me.TabPage2.Controls.Add(Me.chkParam_42)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(698, 432)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "IPS"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'chkParam_50
        '
        Me.chkParam_50.AutoSize = True
        Me.chkParam_50.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_50.Location = New System.Drawing.Point(8, 238)
        Me.chkParam_50.Name = "chkParam_50"
        Me.chkParam_50.Size = New System.Drawing.Size(103, 23)
        Me.chkParam_50.TabIndex = 62
        Me.chkParam_50.Text = "Pk Current"
        Me.chkParam_50.UseVisualStyleBackColor = True
        '
        'chkParam_47
        '
        Me.chkParam_47.AutoSize = True
        Me.chkParam_47.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_47.Location = New System.Drawing.Point(8, 151)
        Me.chkParam_47.Name = "chkParam_47"
        Me.chkParam_47.Size = New System.Drawing.Size(154, 23)
        Me.chkParam_47.TabIndex = 61
        Me.chkParam_47.Text = "IPS Module Temp"
        Me.chkParam_47.UseVisualStyleBackColor = True
        '
        'chkParam_48
        '
        Me.chkParam_48.AutoSize = True
        Me.chkParam_48.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_48.Location = New System.Drawing.Point(8, 180)
        Me.chkParam_48.Name = "chkParam_48"
        Me.chkParam_48.Size = New System.Drawing.Size(157, 23)
        Me.chkParam_48.TabIndex = 59
        Me.chkParam_48.Text = "Current Integrator"
        Me.chkParam_48.UseVisualStyleBackColor = True
        '
        'chkParam_49
        '
        Me.chkParam_49.AutoSize = True
        Me.chkParam_49.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_49.Location = New System.Drawing.Point(8, 209)
        Me.chkParam_49.Name = "chkParam_49"
        Me.chkParam_49.Size = New System.Drawing.Size(107, 23)
        Me.chkParam_49.TabIndex = 58
        Me.chkParam_49.Text = "Boat Speed"
        Me.chkParam_49.UseVisualStyleBackColor = True
        '
        'chkParam_45
        '
        Me.chkParam_45.AutoSize = True
        Me.chkParam_45.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_45.Location = New System.Drawing.Point(8, 93)
        Me.chkParam_45.Name = "chkParam_45"
        Me.chkParam_45.Size = New System.Drawing.Size(127, 23)
        Me.chkParam_45.TabIndex = 57
        Me.chkParam_45.Text = "Pump Current"
        Me.chkParam_45.UseVisualStyleBackColor = True
        '
        'chkParam_46
        '
        Me.chkParam_46.AutoSize = True
        Me.chkParam_46.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_46.Location = New System.Drawing.Point(8, 122)
        Me.chkParam_46.Name = "chkParam_46"
        Me.chkParam_46.Size = New System.Drawing.Size(132, 23)
        Me.chkParam_46.TabIndex = 56
        Me.chkParam_46.Text = "IPS Duty Cycle"
        Me.chkParam_46.UseVisualStyleBackColor = True
        '
        'chkParam_43
        '
        Me.chkParam_43.AutoSize = True
        Me.chkParam_43.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_43.Location = New System.Drawing.Point(8, 35)
        Me.chkParam_43.Name = "chkParam_43"
        Me.chkParam_43.Size = New System.Drawing.Size(134, 23)
        Me.chkParam_43.TabIndex = 55
        Me.chkParam_43.Text = "Pump Pressure"
        Me.chkParam_43.UseVisualStyleBackColor = True
        '
        'chkParam_44
        '
        Me.chkParam_44.AutoSize = True
        Me.chkParam_44.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_44.Location = New System.Drawing.Point(8, 64)
        Me.chkParam_44.Name = "chkParam_44"
        Me.chkParam_44.Size = New System.Drawing.Size(67, 23)
        Me.chkParam_44.TabIndex = 54
        Me.chkParam_44.Text = "Effort"
        Me.chkParam_44.UseVisualStyleBackColor = True
        '
        'chkParam_42
        '
        Me.chkParam_42.AutoSize = True
        Me.chkParam_42.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_42.Location = New System.Drawing.Point(8, 6)
        Me.chkParam_42.Name = "chkParam_42"
        Me.chkParam_42.Size = New System.Drawing.Size(130, 23)
        Me.chkParam_42.TabIndex = 53
        Me.chkParam_42.Text = "Helm Pressure"
        Me.chkParam_42.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.chkParam_63)
        Me.TabPage3.Controls.Add(Me.chkParam_62)
        Me.TabPage3.Controls.Add(Me.chkParam_61)
        Me.TabPage3.Controls.Add(Me.chkParam_60)
        Me.TabPage3.Controls.Add(Me.chkParam_59)
        Me.TabPage3.Controls.Add(Me.chkParam_58)
        Me.TabPage3.Controls.Add(Me.chkParam_56)
        Me.TabPage3.Controls.Add(Me.chkParam_57)
        Me.TabPage3.Controls.Add(Me.chkParam_55)
        Me.TabPage3.Controls.Add(Me.chkParam_54)
        Me.TabPage3.Controls.Add(Me.chkParam_53)
        Me.TabPage3.Controls.Add(Me.chkParam_52)
        Me.TabPage3.Controls.Add(Me.chkParam_51)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(698, 432)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Shift & Throttle"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'chkParam_63
        '
        Me.chkParam_63.AutoSize = True
        Me.chkParam_63.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_63.Location = New System.Drawing.Point(288, 148)
        Me.chkParam_63.Name = "chkParam_63"
        Me.chkParam_63.Size = New System.Drawing.Size(65, 23)
        Me.chkParam_63.TabIndex = 74
        Me.chkParam_63.Text = "B Pot"
        Me.chkParam_63.UseVisualStyleBackColor = True
        '
        'chkParam_62
        '
        Me.chkParam_62.AutoSize = True
        Me.chkParam_62.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_62.Location = New System.Drawing.Point(288, 119)
        Me.chkParam_62.Name = "chkParam_62"
        Me.chkParam_62.Size = New System.Drawing.Size(67, 23)
        Me.chkParam_62.TabIndex = 73
        Me.chkParam_62.Text = "A Pot"
        Me.chkParam_62.UseVisualStyleBackColor = True
        '
        'chkParam_61
        '
        Me.chkParam_61.AutoSize = True
        Me.chkParam_61.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_61.Location = New System.Drawing.Point(288, 90)
        Me.chkParam_61.Name = "chkParam_61"
        Me.chkParam_61.Size = New System.Drawing.Size(102, 23)
        Me.chkParam_61.TabIndex = 72
        Me.chkParam_61.Text = "B Zero Ref"
        Me.chkParam_61.UseVisualStyleBackColor = True
        '
        'chkParam_60
        '
        Me.chkParam_60.AutoSize = True
        Me.chkParam_60.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_60.Location = New System.Drawing.Point(288, 61)
        Me.chkParam_60.Name = "chkParam_60"
        Me.chkParam_60.Size = New System.Drawing.Size(104, 23)
        Me.chkParam_60.TabIndex = 71
        Me.chkParam_60.Text = "A Zero Ref"
        Me.chkParam_60.UseVisualStyleBackColor = True
        '
        'chkParam_59
        '
        Me.chkParam_59.AutoSize = True
        Me.chkParam_59.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_59.Location = New System.Drawing.Point(288, 32)
        Me.chkParam_59.Name = "chkParam_59"
        Me.chkParam_59.Size = New System.Drawing.Size(76, 23)
        Me.chkParam_59.TabIndex = 69
        Me.chkParam_59.Text = "Drive I"
        Me.chkParam_59.UseVisualStyleBackColor = True
        '
        'chkParam_58
        '
        Me.chkParam_58.AutoSize = True
        Me.chkParam_58.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_58.Location = New System.Drawing.Point(288, 3)
        Me.chkParam_58.Name = "chkParam_58"
        Me.chkParam_58.Size = New System.Drawing.Size(171, 23)
        Me.chkParam_58.TabIndex = 65
        Me.chkParam_58.Text = "N switch Fault count"
        Me.chkParam_58.UseVisualStyleBackColor = True
        '
        'chkParam_56
        '
        Me.chkParam_56.AutoSize = True
        Me.chkParam_56.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_56.Location = New System.Drawing.Point(3, 148)
        Me.chkParam_56.Name = "chkParam_56"
        Me.chkParam_56.Size = New System.Drawing.Size(114, 23)
        Me.chkParam_56.TabIndex = 64
        Me.chkParam_56.Text = "C Transition"
        Me.chkParam_56.UseVisualStyleBackColor = True
        '
        'chkParam_57
        '
        Me.chkParam_57.AutoSize = True
        Me.chkParam_57.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_57.Location = New System.Drawing.Point(3, 177)
        Me.chkParam_57.Name = "chkParam_57"
        Me.chkParam_57.Size = New System.Drawing.Size(115, 23)
        Me.chkParam_57.TabIndex = 63
        Me.chkParam_57.Text = "D Transition"
        Me.chkParam_57.UseVisualStyleBackColor = True
        '
        'chkParam_55
        '
        Me.chkParam_55.AutoSize = True
        Me.chkParam_55.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_55.Location = New System.Drawing.Point(3, 119)
        Me.chkParam_55.Name = "chkParam_55"
        Me.chkParam_55.Size = New System.Drawing.Size(113, 23)
        Me.chkParam_55.TabIndex = 62
        Me.chkParam_55.Text = "B Transition"
        Me.chkParam_55.UseVisualStyleBackColor = True
        '
        'chkParam_54
        '
        Me.chkParam_54.AutoSize = True
        Me.chkParam_54.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_54.Location = New System.Drawing.Point(3, 90)
        Me.chkParam_54.Name = "chkParam_54"
        Me.chkParam_54.Size = New System.Drawing.Size(115, 23)
        Me.chkParam_54.TabIndex = 61
        Me.chkParam_54.Text = "A Transition"
        Me.chkParam_54.UseVisualStyleBackColor = True
        '
        'chkParam_53
        '
        Me.chkParam_53.AutoSize = True
        Me.chkParam_53.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_53.Location = New System.Drawing.Point(3, 61)
        Me.chkParam_53.Name = "chkParam_53"
        Me.chkParam_53.Size = New System.Drawing.Size(123, 23)
        Me.chkParam_53.TabIndex = 60
        Me.chkParam_53.Text = "Reverse Limit"
        Me.chkParam_53.UseVisualStyleBackColor = True
        '
        'chkParam_52
        '
        Me.chkParam_52.AutoSize = True
        Me.chkParam_52.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_52.Location = New System.Drawing.Point(3, 32)
        Me.chkParam_52.Name = "chkParam_52"
        Me.chkParam_52.Size = New System.Drawing.Size(126, 23)
        Me.chkParam_52.TabIndex = 59
        Me.chkParam_52.Text = "Forward Limit"
        Me.chkParam_52.UseVisualStyleBackColor = True
        '
        'chkParam_51
        '
        Me.chkParam_51.AutoSize = True
        Me.chkParam_51.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParam_51.Location = New System.Drawing.Point(3, 3)
        Me.chkParam_51.Name = "chkParam_51"
        Me.chkParam_51.Size = New System.Drawing.Size(203, 23)
        Me.chkParam_51.TabIndex = 58
        Me.chkParam_51.Text = "Actuator Controller State"
        Me.chkParam_51.UseVisualStyleBackColor = True
        '
        'frmLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(985, 507)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CurrentIntervalMS)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblLog_1)
        Me.Controls.Add(Me.sldInterval)
        Me.Controls.Add(Me.sldPeriod)
        Me.Controls.Add(Me.cmdSelection_1)
        Me.Controls.Add(Me.cmdSelection_0)
        Me.Controls.Add(Me.cmdAbort)
        Me.Controls.Add(Me.cmdSample)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLog"
        Me.Text = "Data Logging"
        CType(Me.sldInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblLog_1 As System.Windows.Forms.Label
    Friend WithEvents sldInterval As System.Windows.Forms.TrackBar
    Friend WithEvents sldPeriod As System.Windows.Forms.TrackBar
    Friend WithEvents cmdSelection_1 As System.Windows.Forms.Button
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents cmdSample As System.Windows.Forms.Button
    Friend WithEvents tmrSample As System.Windows.Forms.Timer
    Friend WithEvents cmdSelection_0 As System.Windows.Forms.Button
    Friend WithEvents chkParam_39 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_40 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_41 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDrt_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDrt_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDrt_3 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAddr_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddr_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBytes_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtBytes_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddr_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBytes_3 As System.Windows.Forms.TextBox
    Friend WithEvents chkParam_37 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_31 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_30 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_27 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_28 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_25 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_24 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_19 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_20 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_29 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_26 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_23 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_21 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_18 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CurrentIntervalMS As System.Windows.Forms.Label
    Friend WithEvents chkParam_17 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_22 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_36 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_32 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_38 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_35 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_33 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_34 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents chkParam_42 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_45 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_46 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_43 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_44 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_50 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_47 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_48 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_49 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents chkParam_57 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_55 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_54 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_53 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_52 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_51 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_56 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_63 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_62 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_61 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_60 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_59 As System.Windows.Forms.CheckBox
    Friend WithEvents chkParam_58 As System.Windows.Forms.CheckBox

End Class
