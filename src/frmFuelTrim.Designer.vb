<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFuelTrim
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFuelTrim))
        Me.txtFuelControl_0 = New System.Windows.Forms.TextBox()
        Me.lblFuelTrim_12 = New System.Windows.Forms.Label()
        Me.lblFuelTrim_11 = New System.Windows.Forms.Label()
        Me.txtFuelControl_1 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblFuelTrim_5 = New System.Windows.Forms.Label()
        Me.lblFuelTrim_6 = New System.Windows.Forms.Label()
        Me.lblFuelTrim_3 = New System.Windows.Forms.Label()
        Me.lblFuelTrim_4 = New System.Windows.Forms.Label()
        Me.lblFuelTrim_1 = New System.Windows.Forms.Label()
        Me.lblFuelTrim_2 = New System.Windows.Forms.Label()
        Me.lblFuelTrim_7 = New System.Windows.Forms.Label()
        Me.lblFuelTrim_8 = New System.Windows.Forms.Label()
        Me.lblFuelTrim_9 = New System.Windows.Forms.Label()
        Me.lblFuelTrim_0 = New System.Windows.Forms.Label()
        Me.sldFuelTrim_5 = New System.Windows.Forms.TrackBar()
        Me.sldFuelTrim_6 = New System.Windows.Forms.TrackBar()
        Me.sldFuelTrim_3 = New System.Windows.Forms.TrackBar()
        Me.sldFuelTrim_4 = New System.Windows.Forms.TrackBar()
        Me.sldFuelTrim_1 = New System.Windows.Forms.TrackBar()
        Me.sldFuelTrim_2 = New System.Windows.Forms.TrackBar()
        Me.sldFuelTrim_0 = New System.Windows.Forms.TrackBar()
        Me.lblFuelTrim_20 = New System.Windows.Forms.Label()
        Me.lblFuelTrim_21 = New System.Windows.Forms.Label()
        Me.txtFuelControl_21 = New System.Windows.Forms.TextBox()
        Me.txtFuelControl_22 = New System.Windows.Forms.TextBox()
        Me.lblFuelTrim_22 = New System.Windows.Forms.Label()
        Me.txtFuelControl_23 = New System.Windows.Forms.TextBox()
        Me.lblFuelTrim_23 = New System.Windows.Forms.Label()
        Me.txtFuelControl_24 = New System.Windows.Forms.TextBox()
        Me.lblFuelTrim_24 = New System.Windows.Forms.Label()
        Me.txtFuelControl_25 = New System.Windows.Forms.TextBox()
        Me.lblFuelTrim_25 = New System.Windows.Forms.Label()
        Me.txtFuelControl_26 = New System.Windows.Forms.TextBox()
        Me.lblFuelTrim_26 = New System.Windows.Forms.Label()
        Me.cmdGovCntl = New System.Windows.Forms.Button()
        Me.lblFuelTrim_10 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.sldFuelTrim_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldFuelTrim_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldFuelTrim_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldFuelTrim_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldFuelTrim_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldFuelTrim_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldFuelTrim_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtFuelControl_0
        '
        Me.txtFuelControl_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuelControl_0.Location = New System.Drawing.Point(3, 22)
        Me.txtFuelControl_0.Name = "txtFuelControl_0"
        Me.txtFuelControl_0.Size = New System.Drawing.Size(55, 27)
        Me.txtFuelControl_0.TabIndex = 0
        '
        'lblFuelTrim_12
        '
        Me.lblFuelTrim_12.AutoSize = True
        Me.lblFuelTrim_12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_12.Location = New System.Drawing.Point(0, 0)
        Me.lblFuelTrim_12.Name = "lblFuelTrim_12"
        Me.lblFuelTrim_12.Size = New System.Drawing.Size(93, 19)
        Me.lblFuelTrim_12.TabIndex = 1
        Me.lblFuelTrim_12.Text = "Engine RPM"
        '
        'lblFuelTrim_11
        '
        Me.lblFuelTrim_11.AutoSize = True
        Me.lblFuelTrim_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_11.Location = New System.Drawing.Point(146, 0)
        Me.lblFuelTrim_11.Name = "lblFuelTrim_11"
        Me.lblFuelTrim_11.Size = New System.Drawing.Size(118, 19)
        Me.lblFuelTrim_11.TabIndex = 3
        Me.lblFuelTrim_11.Text = "Controller Load"
        '
        'txtFuelControl_1
        '
        Me.txtFuelControl_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuelControl_1.Location = New System.Drawing.Point(150, 22)
        Me.txtFuelControl_1.Name = "txtFuelControl_1"
        Me.txtFuelControl_1.Size = New System.Drawing.Size(55, 27)
        Me.txtFuelControl_1.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblFuelTrim_5)
        Me.Panel1.Controls.Add(Me.lblFuelTrim_6)
        Me.Panel1.Controls.Add(Me.lblFuelTrim_3)
        Me.Panel1.Controls.Add(Me.lblFuelTrim_4)
        Me.Panel1.Controls.Add(Me.lblFuelTrim_1)
        Me.Panel1.Controls.Add(Me.lblFuelTrim_2)
        Me.Panel1.Controls.Add(Me.lblFuelTrim_7)
        Me.Panel1.Controls.Add(Me.lblFuelTrim_8)
        Me.Panel1.Controls.Add(Me.lblFuelTrim_9)
        Me.Panel1.Controls.Add(Me.lblFuelTrim_0)
        Me.Panel1.Controls.Add(Me.sldFuelTrim_5)
        Me.Panel1.Controls.Add(Me.sldFuelTrim_6)
        Me.Panel1.Controls.Add(Me.sldFuelTrim_3)
        Me.Panel1.Controls.Add(Me.sldFuelTrim_4)
        Me.Panel1.Controls.Add(Me.sldFuelTrim_1)
        Me.Panel1.Controls.Add(Me.sldFuelTrim_2)
        Me.Panel1.Controls.Add(Me.sldFuelTrim_0)
        Me.Panel1.Location = New System.Drawing.Point(3, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(345, 274)
        Me.Panel1.TabIndex = 4
        '
        'lblFuelTrim_5
        '
        Me.lblFuelTrim_5.AutoSize = True
        Me.lblFuelTrim_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_5.Location = New System.Drawing.Point(279, 211)
        Me.lblFuelTrim_5.Name = "lblFuelTrim_5"
        Me.lblFuelTrim_5.Size = New System.Drawing.Size(57, 19)
        Me.lblFuelTrim_5.TabIndex = 29
        Me.lblFuelTrim_5.Text = "Cyl #5"
        '
        'lblFuelTrim_6
        '
        Me.lblFuelTrim_6.AutoSize = True
        Me.lblFuelTrim_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_6.Location = New System.Drawing.Point(5, 211)
        Me.lblFuelTrim_6.Name = "lblFuelTrim_6"
        Me.lblFuelTrim_6.Size = New System.Drawing.Size(57, 19)
        Me.lblFuelTrim_6.TabIndex = 28
        Me.lblFuelTrim_6.Text = "Cyl #6"
        '
        'lblFuelTrim_3
        '
        Me.lblFuelTrim_3.AutoSize = True
        Me.lblFuelTrim_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_3.Location = New System.Drawing.Point(279, 160)
        Me.lblFuelTrim_3.Name = "lblFuelTrim_3"
        Me.lblFuelTrim_3.Size = New System.Drawing.Size(57, 19)
        Me.lblFuelTrim_3.TabIndex = 27
        Me.lblFuelTrim_3.Text = "Cyl #3"
        '
        'lblFuelTrim_4
        '
        Me.lblFuelTrim_4.AutoSize = True
        Me.lblFuelTrim_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_4.Location = New System.Drawing.Point(5, 160)
        Me.lblFuelTrim_4.Name = "lblFuelTrim_4"
        Me.lblFuelTrim_4.Size = New System.Drawing.Size(57, 19)
        Me.lblFuelTrim_4.TabIndex = 26
        Me.lblFuelTrim_4.Text = "Cyl #4"
        '
        'lblFuelTrim_1
        '
        Me.lblFuelTrim_1.AutoSize = True
        Me.lblFuelTrim_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_1.Location = New System.Drawing.Point(279, 109)
        Me.lblFuelTrim_1.Name = "lblFuelTrim_1"
        Me.lblFuelTrim_1.Size = New System.Drawing.Size(57, 19)
        Me.lblFuelTrim_1.TabIndex = 25
        Me.lblFuelTrim_1.Text = "Cyl #1"
        '
        'lblFuelTrim_2
        '
        Me.lblFuelTrim_2.AutoSize = True
        Me.lblFuelTrim_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_2.Location = New System.Drawing.Point(5, 109)
        Me.lblFuelTrim_2.Name = "lblFuelTrim_2"
        Me.lblFuelTrim_2.Size = New System.Drawing.Size(57, 19)
        Me.lblFuelTrim_2.TabIndex = 24
        Me.lblFuelTrim_2.Text = "Cyl #2"
        '
        'lblFuelTrim_7
        '
        Me.lblFuelTrim_7.AutoSize = True
        Me.lblFuelTrim_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_7.Location = New System.Drawing.Point(242, 77)
        Me.lblFuelTrim_7.Name = "lblFuelTrim_7"
        Me.lblFuelTrim_7.Size = New System.Drawing.Size(39, 19)
        Me.lblFuelTrim_7.TabIndex = 23
        Me.lblFuelTrim_7.Text = "Rich"
        '
        'lblFuelTrim_8
        '
        Me.lblFuelTrim_8.AutoSize = True
        Me.lblFuelTrim_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_8.Location = New System.Drawing.Point(50, 77)
        Me.lblFuelTrim_8.Name = "lblFuelTrim_8"
        Me.lblFuelTrim_8.Size = New System.Drawing.Size(42, 19)
        Me.lblFuelTrim_8.TabIndex = 22
        Me.lblFuelTrim_8.Text = "Lean"
        '
        'lblFuelTrim_9
        '
        Me.lblFuelTrim_9.AutoSize = True
        Me.lblFuelTrim_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_9.Location = New System.Drawing.Point(50, 29)
        Me.lblFuelTrim_9.Name = "lblFuelTrim_9"
        Me.lblFuelTrim_9.Size = New System.Drawing.Size(55, 19)
        Me.lblFuelTrim_9.TabIndex = 21
        Me.lblFuelTrim_9.Text = "Master"
        '
        'lblFuelTrim_0
        '
        Me.lblFuelTrim_0.AutoSize = True
        Me.lblFuelTrim_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_0.Location = New System.Drawing.Point(127, 10)
        Me.lblFuelTrim_0.Name = "lblFuelTrim_0"
        Me.lblFuelTrim_0.Size = New System.Drawing.Size(77, 19)
        Me.lblFuelTrim_0.TabIndex = 20
        Me.lblFuelTrim_0.Text = "Fuel Trim"
        '
        'sldFuelTrim_5
        '
        Me.sldFuelTrim_5.LargeChange = 2
        Me.sldFuelTrim_5.Location = New System.Drawing.Point(182, 211)
        Me.sldFuelTrim_5.Minimum = -10
        Me.sldFuelTrim_5.Name = "sldFuelTrim_5"
        Me.sldFuelTrim_5.Size = New System.Drawing.Size(91, 45)
        Me.sldFuelTrim_5.TabIndex = 6
        Me.sldFuelTrim_5.TickFrequency = 2
        '
        'sldFuelTrim_6
        '
        Me.sldFuelTrim_6.LargeChange = 2
        Me.sldFuelTrim_6.Location = New System.Drawing.Point(60, 211)
        Me.sldFuelTrim_6.Minimum = -10
        Me.sldFuelTrim_6.Name = "sldFuelTrim_6"
        Me.sldFuelTrim_6.Size = New System.Drawing.Size(91, 45)
        Me.sldFuelTrim_6.TabIndex = 5
        Me.sldFuelTrim_6.TickFrequency = 2
        '
        'sldFuelTrim_3
        '
        Me.sldFuelTrim_3.LargeChange = 2
        Me.sldFuelTrim_3.Location = New System.Drawing.Point(182, 160)
        Me.sldFuelTrim_3.Minimum = -10
        Me.sldFuelTrim_3.Name = "sldFuelTrim_3"
        Me.sldFuelTrim_3.Size = New System.Drawing.Size(91, 45)
        Me.sldFuelTrim_3.TabIndex = 4
        Me.sldFuelTrim_3.TickFrequency = 2
        '
        'sldFuelTrim_4
        '
        Me.sldFuelTrim_4.LargeChange = 2
        Me.sldFuelTrim_4.Location = New System.Drawing.Point(60, 160)
        Me.sldFuelTrim_4.Minimum = -10
        Me.sldFuelTrim_4.Name = "sldFuelTrim_4"
        Me.sldFuelTrim_4.Size = New System.Drawing.Size(91, 45)
        Me.sldFuelTrim_4.TabIndex = 3
        Me.sldFuelTrim_4.TickFrequency = 2
        '
        'sldFuelTrim_1
        '
        Me.sldFuelTrim_1.LargeChange = 2
        Me.sldFuelTrim_1.Location = New System.Drawing.Point(182, 109)
        Me.sldFuelTrim_1.Minimum = -10
        Me.sldFuelTrim_1.Name = "sldFuelTrim_1"
        Me.sldFuelTrim_1.Size = New System.Drawing.Size(91, 45)
        Me.sldFuelTrim_1.TabIndex = 2
        Me.sldFuelTrim_1.TickFrequency = 2
        '
        'sldFuelTrim_2
        '
        Me.sldFuelTrim_2.LargeChange = 2
        Me.sldFuelTrim_2.Location = New System.Drawing.Point(60, 109)
        Me.sldFuelTrim_2.Minimum = -10
        Me.sldFuelTrim_2.Name = "sldFuelTrim_2"
        Me.sldFuelTrim_2.Size = New System.Drawing.Size(91, 45)
        Me.sldFuelTrim_2.TabIndex = 1
        Me.sldFuelTrim_2.TickFrequency = 2
        '
        'sldFuelTrim_0
        '
        Me.sldFuelTrim_0.LargeChange = 2
        Me.sldFuelTrim_0.Location = New System.Drawing.Point(53, 45)
        Me.sldFuelTrim_0.Minimum = -10
        Me.sldFuelTrim_0.Name = "sldFuelTrim_0"
        Me.sldFuelTrim_0.Size = New System.Drawing.Size(220, 45)
        Me.sldFuelTrim_0.TabIndex = 0
        '
        'lblFuelTrim_20
        '
        Me.lblFuelTrim_20.AutoSize = True
        Me.lblFuelTrim_20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_20.Location = New System.Drawing.Point(377, 0)
        Me.lblFuelTrim_20.Name = "lblFuelTrim_20"
        Me.lblFuelTrim_20.Size = New System.Drawing.Size(77, 19)
        Me.lblFuelTrim_20.TabIndex = 5
        Me.lblFuelTrim_20.Text = "Fuel Trim"
        '
        'lblFuelTrim_21
        '
        Me.lblFuelTrim_21.AutoSize = True
        Me.lblFuelTrim_21.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_21.Location = New System.Drawing.Point(364, 25)
        Me.lblFuelTrim_21.Name = "lblFuelTrim_21"
        Me.lblFuelTrim_21.Size = New System.Drawing.Size(57, 19)
        Me.lblFuelTrim_21.TabIndex = 6
        Me.lblFuelTrim_21.Text = "Cyl #1"
        '
        'txtFuelControl_21
        '
        Me.txtFuelControl_21.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuelControl_21.Location = New System.Drawing.Point(422, 22)
        Me.txtFuelControl_21.Name = "txtFuelControl_21"
        Me.txtFuelControl_21.Size = New System.Drawing.Size(53, 27)
        Me.txtFuelControl_21.TabIndex = 7
        '
        'txtFuelControl_22
        '
        Me.txtFuelControl_22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuelControl_22.Location = New System.Drawing.Point(422, 55)
        Me.txtFuelControl_22.Name = "txtFuelControl_22"
        Me.txtFuelControl_22.Size = New System.Drawing.Size(53, 27)
        Me.txtFuelControl_22.TabIndex = 9
        '
        'lblFuelTrim_22
        '
        Me.lblFuelTrim_22.AutoSize = True
        Me.lblFuelTrim_22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_22.Location = New System.Drawing.Point(364, 58)
        Me.lblFuelTrim_22.Name = "lblFuelTrim_22"
        Me.lblFuelTrim_22.Size = New System.Drawing.Size(57, 19)
        Me.lblFuelTrim_22.TabIndex = 8
        Me.lblFuelTrim_22.Text = "Cyl #2"
        '
        'txtFuelControl_23
        '
        Me.txtFuelControl_23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuelControl_23.Location = New System.Drawing.Point(422, 88)
        Me.txtFuelControl_23.Name = "txtFuelControl_23"
        Me.txtFuelControl_23.Size = New System.Drawing.Size(53, 27)
        Me.txtFuelControl_23.TabIndex = 11
        '
        'lblFuelTrim_23
        '
        Me.lblFuelTrim_23.AutoSize = True
        Me.lblFuelTrim_23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_23.Location = New System.Drawing.Point(364, 91)
        Me.lblFuelTrim_23.Name = "lblFuelTrim_23"
        Me.lblFuelTrim_23.Size = New System.Drawing.Size(57, 19)
        Me.lblFuelTrim_23.TabIndex = 10
        Me.lblFuelTrim_23.Text = "Cyl #3"
        '
        'txtFuelControl_24
        '
        Me.txtFuelControl_24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuelControl_24.Location = New System.Drawing.Point(422, 121)
        Me.txtFuelControl_24.Name = "txtFuelControl_24"
        Me.txtFuelControl_24.Size = New System.Drawing.Size(53, 27)
        Me.txtFuelControl_24.TabIndex = 13
        '
        'lblFuelTrim_24
        '
        Me.lblFuelTrim_24.AutoSize = True
        Me.lblFuelTrim_24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_24.Location = New System.Drawing.Point(364, 124)
        Me.lblFuelTrim_24.Name = "lblFuelTrim_24"
        Me.lblFuelTrim_24.Size = New System.Drawing.Size(57, 19)
        Me.lblFuelTrim_24.TabIndex = 12
        Me.lblFuelTrim_24.Text = "Cyl #4"
        '
        'txtFuelControl_25
        '
        Me.txtFuelControl_25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuelControl_25.Location = New System.Drawing.Point(422, 154)
        Me.txtFuelControl_25.Name = "txtFuelControl_25"
        Me.txtFuelControl_25.Size = New System.Drawing.Size(53, 27)
        Me.txtFuelControl_25.TabIndex = 15
        '
        'lblFuelTrim_25
        '
        Me.lblFuelTrim_25.AutoSize = True
        Me.lblFuelTrim_25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_25.Location = New System.Drawing.Point(364, 157)
        Me.lblFuelTrim_25.Name = "lblFuelTrim_25"
        Me.lblFuelTrim_25.Size = New System.Drawing.Size(57, 19)
        Me.lblFuelTrim_25.TabIndex = 14
        Me.lblFuelTrim_25.Text = "Cyl #5"
        '
        'txtFuelControl_26
        '
        Me.txtFuelControl_26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuelControl_26.Location = New System.Drawing.Point(422, 187)
        Me.txtFuelControl_26.Name = "txtFuelControl_26"
        Me.txtFuelControl_26.Size = New System.Drawing.Size(53, 27)
        Me.txtFuelControl_26.TabIndex = 17
        '
        'lblFuelTrim_26
        '
        Me.lblFuelTrim_26.AutoSize = True
        Me.lblFuelTrim_26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_26.Location = New System.Drawing.Point(364, 190)
        Me.lblFuelTrim_26.Name = "lblFuelTrim_26"
        Me.lblFuelTrim_26.Size = New System.Drawing.Size(57, 19)
        Me.lblFuelTrim_26.TabIndex = 16
        Me.lblFuelTrim_26.Text = "Cyl #6"
        '
        'cmdGovCntl
        '
        Me.cmdGovCntl.BackColor = System.Drawing.Color.Lime
        Me.cmdGovCntl.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGovCntl.Location = New System.Drawing.Point(375, 289)
        Me.cmdGovCntl.Name = "cmdGovCntl"
        Me.cmdGovCntl.Size = New System.Drawing.Size(86, 34)
        Me.cmdGovCntl.TabIndex = 18
        Me.cmdGovCntl.Text = "Disable"
        Me.cmdGovCntl.UseVisualStyleBackColor = False
        '
        'lblFuelTrim_10
        '
        Me.lblFuelTrim_10.AutoSize = True
        Me.lblFuelTrim_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelTrim_10.Location = New System.Drawing.Point(363, 267)
        Me.lblFuelTrim_10.Name = "lblFuelTrim_10"
        Me.lblFuelTrim_10.Size = New System.Drawing.Size(111, 19)
        Me.lblFuelTrim_10.TabIndex = 19
        Me.lblFuelTrim_10.Text = "Idle Controller"
        '
        'frmFuelTrim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(484, 336)
        Me.Controls.Add(Me.lblFuelTrim_10)
        Me.Controls.Add(Me.cmdGovCntl)
        Me.Controls.Add(Me.txtFuelControl_26)
        Me.Controls.Add(Me.lblFuelTrim_26)
        Me.Controls.Add(Me.txtFuelControl_25)
        Me.Controls.Add(Me.lblFuelTrim_25)
        Me.Controls.Add(Me.txtFuelControl_24)
        Me.Controls.Add(Me.lblFuelTrim_24)
        Me.Controls.Add(Me.txtFuelControl_23)
        Me.Controls.Add(Me.lblFuelTrim_23)
        Me.Controls.Add(Me.txtFuelControl_22)
        Me.Controls.Add(Me.lblFuelTrim_22)
        Me.Controls.Add(Me.txtFuelControl_21)
        Me.Controls.Add(Me.lblFuelTrim_21)
        Me.Controls.Add(Me.lblFuelTrim_20)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblFuelTrim_11)
        Me.Controls.Add(Me.txtFuelControl_1)
        Me.Controls.Add(Me.lblFuelTrim_12)
        Me.Controls.Add(Me.txtFuelControl_0)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFuelTrim"
        Me.Text = "Fuel Adjustment"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.sldFuelTrim_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldFuelTrim_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldFuelTrim_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldFuelTrim_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldFuelTrim_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldFuelTrim_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldFuelTrim_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFuelControl_0 As System.Windows.Forms.TextBox
    Friend WithEvents lblFuelTrim_12 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTrim_11 As System.Windows.Forms.Label
    Friend WithEvents txtFuelControl_1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents sldFuelTrim_5 As System.Windows.Forms.TrackBar
    Friend WithEvents sldFuelTrim_6 As System.Windows.Forms.TrackBar
    Friend WithEvents sldFuelTrim_3 As System.Windows.Forms.TrackBar
    Friend WithEvents sldFuelTrim_4 As System.Windows.Forms.TrackBar
    Friend WithEvents sldFuelTrim_1 As System.Windows.Forms.TrackBar
    Friend WithEvents sldFuelTrim_2 As System.Windows.Forms.TrackBar
    Friend WithEvents sldFuelTrim_0 As System.Windows.Forms.TrackBar
    Friend WithEvents lblFuelTrim_20 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTrim_21 As System.Windows.Forms.Label
    Friend WithEvents txtFuelControl_21 As System.Windows.Forms.TextBox
    Friend WithEvents txtFuelControl_22 As System.Windows.Forms.TextBox
    Friend WithEvents lblFuelTrim_22 As System.Windows.Forms.Label
    Friend WithEvents txtFuelControl_23 As System.Windows.Forms.TextBox
    Friend WithEvents lblFuelTrim_23 As System.Windows.Forms.Label
    Friend WithEvents txtFuelControl_24 As System.Windows.Forms.TextBox
    Friend WithEvents lblFuelTrim_24 As System.Windows.Forms.Label
    Friend WithEvents txtFuelControl_25 As System.Windows.Forms.TextBox
    Friend WithEvents lblFuelTrim_25 As System.Windows.Forms.Label
    Friend WithEvents txtFuelControl_26 As System.Windows.Forms.TextBox
    Friend WithEvents lblFuelTrim_26 As System.Windows.Forms.Label
    Friend WithEvents cmdGovCntl As System.Windows.Forms.Button
    Friend WithEvents lblFuelTrim_10 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTrim_7 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTrim_8 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTrim_9 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTrim_0 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTrim_5 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTrim_6 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTrim_3 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTrim_4 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTrim_1 As System.Windows.Forms.Label
    Friend WithEvents lblFuelTrim_2 As System.Windows.Forms.Label
End Class
