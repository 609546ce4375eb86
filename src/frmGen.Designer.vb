<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGen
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
        Me.components = New System.ComponentModel.Container
        Me.cmdStartStop = New System.Windows.Forms.Button
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Label2_0 = New System.Windows.Forms.Label
        Me.chkMode_1 = New System.Windows.Forms.CheckBox
        Me.chkMode_2 = New System.Windows.Forms.CheckBox
        Me.chkMode_3 = New System.Windows.Forms.CheckBox
        Me.optMode_0 = New System.Windows.Forms.RadioButton
        Me.optMode_1 = New System.Windows.Forms.RadioButton
        Me.optMode_2 = New System.Windows.Forms.RadioButton
        Me.chkD2Corr = New System.Windows.Forms.CheckBox
        Me.text1_0 = New System.Windows.Forms.TextBox
        Me.text1_16 = New System.Windows.Forms.TextBox
        Me.Label2_1 = New System.Windows.Forms.Label
        Me.text1_32 = New System.Windows.Forms.TextBox
        Me.Label2_2 = New System.Windows.Forms.Label
        Me.text1_33 = New System.Windows.Forms.TextBox
        Me.text1_17 = New System.Windows.Forms.TextBox
        Me.text1_1 = New System.Windows.Forms.TextBox
        Me.text1_34 = New System.Windows.Forms.TextBox
        Me.text1_18 = New System.Windows.Forms.TextBox
        Me.text1_2 = New System.Windows.Forms.TextBox
        Me.text1_35 = New System.Windows.Forms.TextBox
        Me.text1_19 = New System.Windows.Forms.TextBox
        Me.text1_3 = New System.Windows.Forms.TextBox
        Me.text1_36 = New System.Windows.Forms.TextBox
        Me.text1_20 = New System.Windows.Forms.TextBox
        Me.text1_4 = New System.Windows.Forms.TextBox
        Me.Label1_0 = New System.Windows.Forms.Label
        Me.Label1_1 = New System.Windows.Forms.Label
        Me.Label1_2 = New System.Windows.Forms.Label
        Me.Label1_3 = New System.Windows.Forms.Label
        Me.Label1_4 = New System.Windows.Forms.Label
        Me.Label1_14 = New System.Windows.Forms.Label
        Me.Label1_8 = New System.Windows.Forms.Label
        Me.Label1_9 = New System.Windows.Forms.Label
        Me.Label1_5 = New System.Windows.Forms.Label
        Me.lblFuelTemp = New System.Windows.Forms.Label
        Me.text1_15 = New System.Windows.Forms.TextBox
        Me.text1_5 = New System.Windows.Forms.TextBox
        Me.text1_9 = New System.Windows.Forms.TextBox
        Me.text1_8 = New System.Windows.Forms.TextBox
        Me.text1_14 = New System.Windows.Forms.TextBox
        Me.chkMode_0 = New System.Windows.Forms.CheckBox
        Me.chkMode_5 = New System.Windows.Forms.CheckBox
        Me.chkMode_4 = New System.Windows.Forms.CheckBox
        Me.lblSSupply = New System.Windows.Forms.Label
        Me.cmdSSupply_1 = New System.Windows.Forms.Button
        Me.cmdSSupply_0 = New System.Windows.Forms.Button
        Me.Label1_6 = New System.Windows.Forms.Label
        Me.Text1_6 = New System.Windows.Forms.TextBox
        Me.Label1_12 = New System.Windows.Forms.Label
        Me.Text1_12 = New System.Windows.Forms.TextBox
        Me.Label1_10 = New System.Windows.Forms.Label
        Me.Text1_10 = New System.Windows.Forms.TextBox
        Me.Label1_11 = New System.Windows.Forms.Label
        Me.Text1_11 = New System.Windows.Forms.TextBox
        Me.Label1_13 = New System.Windows.Forms.Label
        Me.Text1_13 = New System.Windows.Forms.TextBox
        Me.Label1_7 = New System.Windows.Forms.Label
        Me.Text1_7 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'cmdStartStop
        '
        Me.cmdStartStop.Location = New System.Drawing.Point(12, 38)
        Me.cmdStartStop.Name = "cmdStartStop"
        Me.cmdStartStop.Size = New System.Drawing.Size(100, 32)
        Me.cmdStartStop.TabIndex = 0
        Me.cmdStartStop.Text = "&Start/Stop"
        Me.cmdStartStop.UseVisualStyleBackColor = True
        '
        'Text2
        '
        Me.Text2.Enabled = False
        Me.Text2.Location = New System.Drawing.Point(12, 12)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(100, 20)
        Me.Text2.TabIndex = 1
        Me.Text2.Text = """Initializing ..."""
        '
        'Label2_0
        '
        Me.Label2_0.Location = New System.Drawing.Point(300, 106)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.Size = New System.Drawing.Size(52, 23)
        Me.Label2_0.TabIndex = 2
        Me.Label2_0.Text = "Cyl#"
        '
        'chkMode_1
        '
        Me.chkMode_1.AutoSize = True
        Me.chkMode_1.Location = New System.Drawing.Point(156, 14)
        Me.chkMode_1.Name = "chkMode_1"
        Me.chkMode_1.Size = New System.Drawing.Size(142, 17)
        Me.chkMode_1.TabIndex = 3
        Me.chkMode_1.Text = "&Reverse Pulses Enabled"
        Me.chkMode_1.UseVisualStyleBackColor = True
        '
        'chkMode_2
        '
        Me.chkMode_2.AutoSize = True
        Me.chkMode_2.Location = New System.Drawing.Point(156, 38)
        Me.chkMode_2.Name = "chkMode_2"
        Me.chkMode_2.Size = New System.Drawing.Size(102, 17)
        Me.chkMode_2.TabIndex = 4
        Me.chkMode_2.Text = "&2 Cylinder Mode"
        Me.chkMode_2.UseVisualStyleBackColor = True
        '
        'chkMode_3
        '
        Me.chkMode_3.AutoSize = True
        Me.chkMode_3.Location = New System.Drawing.Point(156, 61)
        Me.chkMode_3.Name = "chkMode_3"
        Me.chkMode_3.Size = New System.Drawing.Size(132, 17)
        Me.chkMode_3.TabIndex = 5
        Me.chkMode_3.Text = "2 &Forward Pulse Mode"
        Me.chkMode_3.UseVisualStyleBackColor = True
        '
        'optMode_0
        '
        Me.optMode_0.AutoSize = True
        Me.optMode_0.Location = New System.Drawing.Point(308, 12)
        Me.optMode_0.Name = "optMode_0"
        Me.optMode_0.Size = New System.Drawing.Size(98, 17)
        Me.optMode_0.TabIndex = 6
        Me.optMode_0.TabStop = True
        Me.optMode_0.Text = "Manual (Group)"
        Me.optMode_0.UseVisualStyleBackColor = True
        '
        'optMode_1
        '
        Me.optMode_1.AutoSize = True
        Me.optMode_1.Location = New System.Drawing.Point(308, 35)
        Me.optMode_1.Name = "optMode_1"
        Me.optMode_1.Size = New System.Drawing.Size(83, 17)
        Me.optMode_1.TabIndex = 7
        Me.optMode_1.TabStop = True
        Me.optMode_1.Text = "Coeff Based"
        Me.optMode_1.UseVisualStyleBackColor = True
        '
        'optMode_2
        '
        Me.optMode_2.AutoSize = True
        Me.optMode_2.Location = New System.Drawing.Point(308, 58)
        Me.optMode_2.Name = "optMode_2"
        Me.optMode_2.Size = New System.Drawing.Size(123, 17)
        Me.optMode_2.TabIndex = 8
        Me.optMode_2.TabStop = True
        Me.optMode_2.Text = "ÜBER ALLES (Indiv)"
        Me.optMode_2.UseVisualStyleBackColor = True
        '
        'chkD2Corr
        '
        Me.chkD2Corr.AutoSize = True
        Me.chkD2Corr.Location = New System.Drawing.Point(441, 12)
        Me.chkD2Corr.Name = "chkD2Corr"
        Me.chkD2Corr.Size = New System.Drawing.Size(112, 17)
        Me.chkD2Corr.TabIndex = 9
        Me.chkD2Corr.Text = "Delay 2 correction"
        Me.chkD2Corr.UseVisualStyleBackColor = True
        '
        'text1_0
        '
        Me.text1_0.Location = New System.Drawing.Point(298, 123)
        Me.text1_0.Name = "text1_0"
        Me.text1_0.Size = New System.Drawing.Size(54, 20)
        Me.text1_0.TabIndex = 12
        '
        'text1_16
        '
        Me.text1_16.Location = New System.Drawing.Point(366, 123)
        Me.text1_16.Name = "text1_16"
        Me.text1_16.Size = New System.Drawing.Size(54, 20)
        Me.text1_16.TabIndex = 14
        '
        'Label2_1
        '
        Me.Label2_1.Location = New System.Drawing.Point(368, 106)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.Size = New System.Drawing.Size(52, 23)
        Me.Label2_1.TabIndex = 13
        Me.Label2_1.Text = "Cyl#"
        '
        'text1_32
        '
        Me.text1_32.Location = New System.Drawing.Point(433, 123)
        Me.text1_32.Name = "text1_32"
        Me.text1_32.Size = New System.Drawing.Size(54, 20)
        Me.text1_32.TabIndex = 16
        '
        'Label2_2
        '
        Me.Label2_2.Location = New System.Drawing.Point(435, 106)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.Size = New System.Drawing.Size(52, 23)
        Me.Label2_2.TabIndex = 15
        Me.Label2_2.Text = "Cyl#"
        '
        'text1_33
        '
        Me.text1_33.Location = New System.Drawing.Point(433, 158)
        Me.text1_33.Name = "text1_33"
        Me.text1_33.Size = New System.Drawing.Size(54, 20)
        Me.text1_33.TabIndex = 19
        '
        'text1_17
        '
        Me.text1_17.Location = New System.Drawing.Point(366, 158)
        Me.text1_17.Name = "text1_17"
        Me.text1_17.Size = New System.Drawing.Size(54, 20)
        Me.text1_17.TabIndex = 18
        '
        'text1_1
        '
        Me.text1_1.Location = New System.Drawing.Point(298, 158)
        Me.text1_1.Name = "text1_1"
        Me.text1_1.Size = New System.Drawing.Size(54, 20)
        Me.text1_1.TabIndex = 17
        '
        'text1_34
        '
        Me.text1_34.Location = New System.Drawing.Point(433, 193)
        Me.text1_34.Name = "text1_34"
        Me.text1_34.Size = New System.Drawing.Size(54, 20)
        Me.text1_34.TabIndex = 22
        '
        'text1_18
        '
        Me.text1_18.Location = New System.Drawing.Point(366, 193)
        Me.text1_18.Name = "text1_18"
        Me.text1_18.Size = New System.Drawing.Size(54, 20)
        Me.text1_18.TabIndex = 21
        '
        'text1_2
        '
        Me.text1_2.Location = New System.Drawing.Point(298, 193)
        Me.text1_2.Name = "text1_2"
        Me.text1_2.Size = New System.Drawing.Size(54, 20)
        Me.text1_2.TabIndex = 20
        '
        'text1_35
        '
        Me.text1_35.Location = New System.Drawing.Point(433, 228)
        Me.text1_35.Name = "text1_35"
        Me.text1_35.Size = New System.Drawing.Size(54, 20)
        Me.text1_35.TabIndex = 25
        '
        'text1_19
        '
        Me.text1_19.Location = New System.Drawing.Point(366, 228)
        Me.text1_19.Name = "text1_19"
        Me.text1_19.Size = New System.Drawing.Size(54, 20)
        Me.text1_19.TabIndex = 24
        '
        'text1_3
        '
        Me.text1_3.Location = New System.Drawing.Point(298, 228)
        Me.text1_3.Name = "text1_3"
        Me.text1_3.Size = New System.Drawing.Size(54, 20)
        Me.text1_3.TabIndex = 23
        '
        'text1_36
        '
        Me.text1_36.Location = New System.Drawing.Point(433, 263)
        Me.text1_36.Name = "text1_36"
        Me.text1_36.Size = New System.Drawing.Size(54, 20)
        Me.text1_36.TabIndex = 28
        '
        'text1_20
        '
        Me.text1_20.Location = New System.Drawing.Point(366, 263)
        Me.text1_20.Name = "text1_20"
        Me.text1_20.Size = New System.Drawing.Size(54, 20)
        Me.text1_20.TabIndex = 27
        '
        'text1_4
        '
        Me.text1_4.Location = New System.Drawing.Point(298, 263)
        Me.text1_4.Name = "text1_4"
        Me.text1_4.Size = New System.Drawing.Size(54, 20)
        Me.text1_4.TabIndex = 26
        '
        'Label1_0
        '
        Me.Label1_0.AutoSize = True
        Me.Label1_0.Location = New System.Drawing.Point(214, 126)
        Me.Label1_0.Name = "Label1_0"
        Me.Label1_0.Size = New System.Drawing.Size(78, 13)
        Me.Label1_0.TabIndex = 29
        Me.Label1_0.Text = "Inj Pulse Width"
        '
        'Label1_1
        '
        Me.Label1_1.AutoSize = True
        Me.Label1_1.Location = New System.Drawing.Point(235, 158)
        Me.Label1_1.Name = "Label1_1"
        Me.Label1_1.Size = New System.Drawing.Size(57, 13)
        Me.Label1_1.TabIndex = 30
        Me.Label1_1.Text = "Inj Delay 1"
        '
        'Label1_2
        '
        Me.Label1_2.AutoSize = True
        Me.Label1_2.Location = New System.Drawing.Point(218, 193)
        Me.Label1_2.Name = "Label1_2"
        Me.Label1_2.Size = New System.Drawing.Size(74, 13)
        Me.Label1_2.TabIndex = 31
        Me.Label1_2.Text = "Inj rev Pulse 1"
        '
        'Label1_3
        '
        Me.Label1_3.AutoSize = True
        Me.Label1_3.Location = New System.Drawing.Point(221, 228)
        Me.Label1_3.Name = "Label1_3"
        Me.Label1_3.Size = New System.Drawing.Size(57, 13)
        Me.Label1_3.TabIndex = 32
        Me.Label1_3.Text = "Inj Delay 2"
        '
        'Label1_4
        '
        Me.Label1_4.AutoSize = True
        Me.Label1_4.Location = New System.Drawing.Point(221, 263)
        Me.Label1_4.Name = "Label1_4"
        Me.Label1_4.Size = New System.Drawing.Size(56, 13)
        Me.Label1_4.TabIndex = 33
        Me.Label1_4.Text = "Inj Pulse 2"
        '
        'Label1_14
        '
        Me.Label1_14.AutoSize = True
        Me.Label1_14.Location = New System.Drawing.Point(23, 158)
        Me.Label1_14.Name = "Label1_14"
        Me.Label1_14.Size = New System.Drawing.Size(52, 13)
        Me.Label1_14.TabIndex = 34
        Me.Label1_14.Text = "Fuel Flow"
        '
        'Label1_8
        '
        Me.Label1_8.AutoSize = True
        Me.Label1_8.Location = New System.Drawing.Point(20, 193)
        Me.Label1_8.Name = "Label1_8"
        Me.Label1_8.Size = New System.Drawing.Size(61, 13)
        Me.Label1_8.TabIndex = 35
        Me.Label1_8.Text = "Gen Speed"
        '
        'Label1_9
        '
        Me.Label1_9.AutoSize = True
        Me.Label1_9.Location = New System.Drawing.Point(20, 228)
        Me.Label1_9.Name = "Label1_9"
        Me.Label1_9.Size = New System.Drawing.Size(61, 13)
        Me.Label1_9.TabIndex = 36
        Me.Label1_9.Text = "Gen Cycles"
        '
        'Label1_5
        '
        Me.Label1_5.AutoSize = True
        Me.Label1_5.Location = New System.Drawing.Point(17, 263)
        Me.Label1_5.Name = "Label1_5"
        Me.Label1_5.Size = New System.Drawing.Size(64, 13)
        Me.Label1_5.TabIndex = 37
        Me.Label1_5.Text = "Rate Shape"
        '
        'lblFuelTemp
        '
        Me.lblFuelTemp.AutoSize = True
        Me.lblFuelTemp.Location = New System.Drawing.Point(23, 298)
        Me.lblFuelTemp.Name = "lblFuelTemp"
        Me.lblFuelTemp.Size = New System.Drawing.Size(57, 13)
        Me.lblFuelTemp.TabIndex = 38
        Me.lblFuelTemp.Text = "Fuel Temp"
        '
        'text1_15
        '
        Me.text1_15.Location = New System.Drawing.Point(83, 295)
        Me.text1_15.Name = "text1_15"
        Me.text1_15.Size = New System.Drawing.Size(54, 20)
        Me.text1_15.TabIndex = 44
        '
        'text1_5
        '
        Me.text1_5.Location = New System.Drawing.Point(83, 260)
        Me.text1_5.Name = "text1_5"
        Me.text1_5.Size = New System.Drawing.Size(54, 20)
        Me.text1_5.TabIndex = 43
        '
        'text1_9
        '
        Me.text1_9.Location = New System.Drawing.Point(83, 225)
        Me.text1_9.Name = "text1_9"
        Me.text1_9.Size = New System.Drawing.Size(54, 20)
        Me.text1_9.TabIndex = 42
        '
        'text1_8
        '
        Me.text1_8.Location = New System.Drawing.Point(83, 190)
        Me.text1_8.Name = "text1_8"
        Me.text1_8.Size = New System.Drawing.Size(54, 20)
        Me.text1_8.TabIndex = 41
        '
        'text1_14
        '
        Me.text1_14.Location = New System.Drawing.Point(83, 155)
        Me.text1_14.Name = "text1_14"
        Me.text1_14.Size = New System.Drawing.Size(54, 20)
        Me.text1_14.TabIndex = 40
        '
        'chkMode_0
        '
        Me.chkMode_0.AutoSize = True
        Me.chkMode_0.Location = New System.Drawing.Point(45, 335)
        Me.chkMode_0.Name = "chkMode_0"
        Me.chkMode_0.Size = New System.Drawing.Size(83, 17)
        Me.chkMode_0.TabIndex = 45
        Me.chkMode_0.Text = "&Ign Enabled"
        Me.chkMode_0.UseVisualStyleBackColor = True
        '
        'chkMode_5
        '
        Me.chkMode_5.AutoSize = True
        Me.chkMode_5.Location = New System.Drawing.Point(174, 335)
        Me.chkMode_5.Name = "chkMode_5"
        Me.chkMode_5.Size = New System.Drawing.Size(146, 17)
        Me.chkMode_5.TabIndex = 46
        Me.chkMode_5.Text = "&Battery Charging Enabled"
        Me.chkMode_5.UseVisualStyleBackColor = True
        '
        'chkMode_4
        '
        Me.chkMode_4.AutoSize = True
        Me.chkMode_4.Location = New System.Drawing.Point(359, 335)
        Me.chkMode_4.Name = "chkMode_4"
        Me.chkMode_4.Size = New System.Drawing.Size(89, 17)
        Me.chkMode_4.TabIndex = 47
        Me.chkMode_4.Text = "SA&C Enabled"
        Me.chkMode_4.UseVisualStyleBackColor = True
        '
        'lblSSupply
        '
        Me.lblSSupply.Location = New System.Drawing.Point(466, 336)
        Me.lblSSupply.Name = "lblSSupply"
        Me.lblSSupply.Size = New System.Drawing.Size(88, 16)
        Me.lblSSupply.TabIndex = 48
        Me.lblSSupply.Text = "Safety Supply"
        '
        'cmdSSupply_1
        '
        Me.cmdSSupply_1.Location = New System.Drawing.Point(451, 359)
        Me.cmdSSupply_1.Name = "cmdSSupply_1"
        Me.cmdSSupply_1.Size = New System.Drawing.Size(48, 32)
        Me.cmdSSupply_1.TabIndex = 49
        Me.cmdSSupply_1.Text = "Off"
        Me.cmdSSupply_1.UseVisualStyleBackColor = True
        '
        'cmdSSupply_0
        '
        Me.cmdSSupply_0.Location = New System.Drawing.Point(505, 359)
        Me.cmdSSupply_0.Name = "cmdSSupply_0"
        Me.cmdSSupply_0.Size = New System.Drawing.Size(49, 32)
        Me.cmdSSupply_0.TabIndex = 50
        Me.cmdSSupply_0.Text = "On"
        Me.cmdSSupply_0.UseVisualStyleBackColor = True
        '
        'Label1_6
        '
        Me.Label1_6.AutoSize = True
        Me.Label1_6.Location = New System.Drawing.Point(15, 371)
        Me.Label1_6.Name = "Label1_6"
        Me.Label1_6.Size = New System.Drawing.Size(52, 13)
        Me.Label1_6.TabIndex = 52
        Me.Label1_6.Text = "Ign Delay"
        '
        'Text1_6
        '
        Me.Text1_6.Location = New System.Drawing.Point(92, 371)
        Me.Text1_6.Name = "Text1_6"
        Me.Text1_6.Size = New System.Drawing.Size(54, 20)
        Me.Text1_6.TabIndex = 51
        '
        'Label1_12
        '
        Me.Label1_12.AutoSize = True
        Me.Label1_12.Location = New System.Drawing.Point(157, 371)
        Me.Label1_12.Name = "Label1_12"
        Me.Label1_12.Size = New System.Drawing.Size(75, 13)
        Me.Label1_12.TabIndex = 54
        Me.Label1_12.Text = "Charging Volts"
        '
        'Text1_12
        '
        Me.Text1_12.Location = New System.Drawing.Point(234, 371)
        Me.Text1_12.Name = "Text1_12"
        Me.Text1_12.Size = New System.Drawing.Size(54, 20)
        Me.Text1_12.TabIndex = 53
        '
        'Label1_10
        '
        Me.Label1_10.AutoSize = True
        Me.Label1_10.Location = New System.Drawing.Point(300, 366)
        Me.Label1_10.Name = "Label1_10"
        Me.Label1_10.Size = New System.Drawing.Size(81, 13)
        Me.Label1_10.TabIndex = 56
        Me.Label1_10.Text = "Oiler Frequency"
        '
        'Text1_10
        '
        Me.Text1_10.Location = New System.Drawing.Point(377, 366)
        Me.Text1_10.Name = "Text1_10"
        Me.Text1_10.Size = New System.Drawing.Size(54, 20)
        Me.Text1_10.TabIndex = 55
        '
        'Label1_11
        '
        Me.Label1_11.AutoSize = True
        Me.Label1_11.Location = New System.Drawing.Point(300, 411)
        Me.Label1_11.Name = "Label1_11"
        Me.Label1_11.Size = New System.Drawing.Size(88, 13)
        Me.Label1_11.TabIndex = 62
        Me.Label1_11.Text = "Oiler Pulse Width"
        '
        'Text1_11
        '
        Me.Text1_11.Location = New System.Drawing.Point(395, 406)
        Me.Text1_11.Name = "Text1_11"
        Me.Text1_11.Size = New System.Drawing.Size(54, 20)
        Me.Text1_11.TabIndex = 61
        '
        'Label1_13
        '
        Me.Label1_13.AutoSize = True
        Me.Label1_13.Location = New System.Drawing.Point(157, 411)
        Me.Label1_13.Name = "Label1_13"
        Me.Label1_13.Size = New System.Drawing.Size(78, 13)
        Me.Label1_13.TabIndex = 60
        Me.Label1_13.Text = "Charging Amps"
        '
        'Text1_13
        '
        Me.Text1_13.Location = New System.Drawing.Point(234, 408)
        Me.Text1_13.Name = "Text1_13"
        Me.Text1_13.Size = New System.Drawing.Size(54, 20)
        Me.Text1_13.TabIndex = 59
        '
        'Label1_7
        '
        Me.Label1_7.AutoSize = True
        Me.Label1_7.Location = New System.Drawing.Point(15, 409)
        Me.Label1_7.Name = "Label1_7"
        Me.Label1_7.Size = New System.Drawing.Size(65, 13)
        Me.Label1_7.TabIndex = 58
        Me.Label1_7.Text = "Ign Duration"
        '
        'Text1_7
        '
        Me.Text1_7.Location = New System.Drawing.Point(92, 406)
        Me.Text1_7.Name = "Text1_7"
        Me.Text1_7.Size = New System.Drawing.Size(54, 20)
        Me.Text1_7.TabIndex = 57
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(154, 434)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 13)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "(Main and Isolated)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(300, 434)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Missing Pressure Pulses Detected!"
        '
        'Timer1
        '
        '
        'frmGen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(560, 455)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1_11)
        Me.Controls.Add(Me.Text1_11)
        Me.Controls.Add(Me.Label1_13)
        Me.Controls.Add(Me.Text1_13)
        Me.Controls.Add(Me.Label1_7)
        Me.Controls.Add(Me.Text1_7)
        Me.Controls.Add(Me.Label1_10)
        Me.Controls.Add(Me.Text1_10)
        Me.Controls.Add(Me.Label1_12)
        Me.Controls.Add(Me.Text1_12)
        Me.Controls.Add(Me.Label1_6)
        Me.Controls.Add(Me.Text1_6)
        Me.Controls.Add(Me.cmdSSupply_0)
        Me.Controls.Add(Me.cmdSSupply_1)
        Me.Controls.Add(Me.lblSSupply)
        Me.Controls.Add(Me.chkMode_4)
        Me.Controls.Add(Me.chkMode_5)
        Me.Controls.Add(Me.chkMode_0)
        Me.Controls.Add(Me.text1_15)
        Me.Controls.Add(Me.text1_5)
        Me.Controls.Add(Me.text1_9)
        Me.Controls.Add(Me.text1_8)
        Me.Controls.Add(Me.text1_14)
        Me.Controls.Add(Me.lblFuelTemp)
        Me.Controls.Add(Me.Label1_5)
        Me.Controls.Add(Me.Label1_9)
        Me.Controls.Add(Me.Label1_8)
        Me.Controls.Add(Me.Label1_14)
        Me.Controls.Add(Me.Label1_4)
        Me.Controls.Add(Me.Label1_3)
        Me.Controls.Add(Me.Label1_2)
        Me.Controls.Add(Me.Label1_1)
        Me.Controls.Add(Me.Label1_0)
        Me.Controls.Add(Me.text1_36)
        Me.Controls.Add(Me.text1_20)
        Me.Controls.Add(Me.text1_4)
        Me.Controls.Add(Me.text1_35)
        Me.Controls.Add(Me.text1_19)
        Me.Controls.Add(Me.text1_3)
        Me.Controls.Add(Me.text1_34)
        Me.Controls.Add(Me.text1_18)
        Me.Controls.Add(Me.text1_2)
        Me.Controls.Add(Me.text1_33)
        Me.Controls.Add(Me.text1_17)
        Me.Controls.Add(Me.text1_1)
        Me.Controls.Add(Me.text1_32)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.text1_16)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.text1_0)
        Me.Controls.Add(Me.chkD2Corr)
        Me.Controls.Add(Me.optMode_2)
        Me.Controls.Add(Me.optMode_1)
        Me.Controls.Add(Me.optMode_0)
        Me.Controls.Add(Me.chkMode_3)
        Me.Controls.Add(Me.chkMode_2)
        Me.Controls.Add(Me.chkMode_1)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.cmdStartStop)
        Me.Name = "frmGen"
        Me.Text = "Generator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdStartStop As System.Windows.Forms.Button
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2_0 As System.Windows.Forms.Label
    Friend WithEvents chkMode_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMode_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMode_3 As System.Windows.Forms.CheckBox
    Friend WithEvents optMode_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optMode_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optMode_2 As System.Windows.Forms.RadioButton
    Friend WithEvents chkD2Corr As System.Windows.Forms.CheckBox
    Friend WithEvents text1_0 As System.Windows.Forms.TextBox
    Friend WithEvents text1_16 As System.Windows.Forms.TextBox
    Friend WithEvents Label2_1 As System.Windows.Forms.Label
    Friend WithEvents text1_32 As System.Windows.Forms.TextBox
    Friend WithEvents Label2_2 As System.Windows.Forms.Label
    Friend WithEvents text1_33 As System.Windows.Forms.TextBox
    Friend WithEvents text1_17 As System.Windows.Forms.TextBox
    Friend WithEvents text1_1 As System.Windows.Forms.TextBox
    Friend WithEvents text1_34 As System.Windows.Forms.TextBox
    Friend WithEvents text1_18 As System.Windows.Forms.TextBox
    Friend WithEvents text1_2 As System.Windows.Forms.TextBox
    Friend WithEvents text1_35 As System.Windows.Forms.TextBox
    Friend WithEvents text1_19 As System.Windows.Forms.TextBox
    Friend WithEvents text1_3 As System.Windows.Forms.TextBox
    Friend WithEvents text1_36 As System.Windows.Forms.TextBox
    Friend WithEvents text1_20 As System.Windows.Forms.TextBox
    Friend WithEvents text1_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_0 As System.Windows.Forms.Label
    Friend WithEvents Label1_1 As System.Windows.Forms.Label
    Friend WithEvents Label1_2 As System.Windows.Forms.Label
    Friend WithEvents Label1_3 As System.Windows.Forms.Label
    Friend WithEvents Label1_4 As System.Windows.Forms.Label
    Friend WithEvents Label1_14 As System.Windows.Forms.Label
    Friend WithEvents Label1_8 As System.Windows.Forms.Label
    Friend WithEvents Label1_9 As System.Windows.Forms.Label
    Friend WithEvents Label1_5 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTemp As System.Windows.Forms.Label
    Friend WithEvents text1_15 As System.Windows.Forms.TextBox
    Friend WithEvents text1_5 As System.Windows.Forms.TextBox
    Friend WithEvents text1_9 As System.Windows.Forms.TextBox
    Friend WithEvents text1_8 As System.Windows.Forms.TextBox
    Friend WithEvents text1_14 As System.Windows.Forms.TextBox
    Friend WithEvents chkMode_0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMode_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMode_4 As System.Windows.Forms.CheckBox
    Friend WithEvents lblSSupply As System.Windows.Forms.Label
    Friend WithEvents cmdSSupply_1 As System.Windows.Forms.Button
    Friend WithEvents cmdSSupply_0 As System.Windows.Forms.Button
    Friend WithEvents Label1_6 As System.Windows.Forms.Label
    Friend WithEvents Text1_6 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_12 As System.Windows.Forms.Label
    Friend WithEvents Text1_12 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_10 As System.Windows.Forms.Label
    Friend WithEvents Text1_10 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_11 As System.Windows.Forms.Label
    Friend WithEvents Text1_11 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_13 As System.Windows.Forms.Label
    Friend WithEvents Text1_13 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_7 As System.Windows.Forms.Label
    Friend WithEvents Text1_7 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
