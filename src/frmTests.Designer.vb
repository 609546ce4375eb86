<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTests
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTests))
        Me.fraTest_0 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdTest_5 = New System.Windows.Forms.Button()
        Me.cmdTest_4 = New System.Windows.Forms.Button()
        Me.cmdTest_3 = New System.Windows.Forms.Button()
        Me.cmdTest_2 = New System.Windows.Forms.Button()
        Me.cmdTest_1 = New System.Windows.Forms.Button()
        Me.cmdTest_0 = New System.Windows.Forms.Button()
        Me.fraTest_0_Label = New System.Windows.Forms.Label()
        Me.fraTest_3 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdTest_24 = New System.Windows.Forms.Button()
        Me.cmdTest_19 = New System.Windows.Forms.Button()
        Me.cmdTest_33 = New System.Windows.Forms.Button()
        Me.cmdTest_23 = New System.Windows.Forms.Button()
        Me.cmdTest_27 = New System.Windows.Forms.Button()
        Me.cmdTest_40 = New System.Windows.Forms.Button()
        Me.cmdTest_31 = New System.Windows.Forms.Button()
        Me.cmdTest_21 = New System.Windows.Forms.Button()
        Me.cmdTest_32 = New System.Windows.Forms.Button()
        Me.cmdTest_22 = New System.Windows.Forms.Button()
        Me.cmdTest_39 = New System.Windows.Forms.Button()
        Me.cmdTest_25 = New System.Windows.Forms.Button()
        Me.cmdTest_17 = New System.Windows.Forms.Button()
        Me.cmdTest_30 = New System.Windows.Forms.Button()
        Me.cmdTest_18 = New System.Windows.Forms.Button()
        Me.cmdTest_34 = New System.Windows.Forms.Button()
        Me.cmdTest_16 = New System.Windows.Forms.Button()
        Me.cmdTest_20 = New System.Windows.Forms.Button()
        Me.cmdTest_26 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.fraTest_1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmdTest_11 = New System.Windows.Forms.Button()
        Me.cmdTest_10 = New System.Windows.Forms.Button()
        Me.cmdTest_9 = New System.Windows.Forms.Button()
        Me.cmdTest_8 = New System.Windows.Forms.Button()
        Me.cmdTest_7 = New System.Windows.Forms.Button()
        Me.cmdTest_6 = New System.Windows.Forms.Button()
        Me.fraTest_1_Label = New System.Windows.Forms.Label()
        Me.fraTest_6 = New System.Windows.Forms.Panel()
        Me.cmdTest_37 = New System.Windows.Forms.Button()
        Me.cmdTest_38 = New System.Windows.Forms.Button()
        Me.cmdTest_35 = New System.Windows.Forms.Button()
        Me.cmdTest_36 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.fraTest_2 = New System.Windows.Forms.Panel()
        Me.cmdTest_13 = New System.Windows.Forms.Button()
        Me.cmdTest_15 = New System.Windows.Forms.Button()
        Me.cmdTest_12 = New System.Windows.Forms.Button()
        Me.cmdTest_14 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.fraTest_4 = New System.Windows.Forms.Panel()
        Me.txtTest_2 = New System.Windows.Forms.TextBox()
        Me.cmdTest_28 = New System.Windows.Forms.Button()
        Me.cmdTest_29 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.fraTest_5 = New System.Windows.Forms.Panel()
        Me.txtTest_1 = New System.Windows.Forms.TextBox()
        Me.txtTest_0 = New System.Windows.Forms.TextBox()
        Me.cmdTest_Ind_1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdTest_Ind_0 = New System.Windows.Forms.Button()
        Me.KillBTN = New System.Windows.Forms.Button()
        Me.ftrim = New System.Windows.Forms.Button()
        Me.fraTest_0.SuspendLayout()
        Me.fraTest_3.SuspendLayout()
        Me.fraTest_1.SuspendLayout()
        Me.fraTest_6.SuspendLayout()
        Me.fraTest_2.SuspendLayout()
        Me.fraTest_4.SuspendLayout()
        Me.fraTest_5.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraTest_0
        '
        Me.fraTest_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fraTest_0.Controls.Add(Me.Label3)
        Me.fraTest_0.Controls.Add(Me.cmdTest_5)
        Me.fraTest_0.Controls.Add(Me.cmdTest_4)
        Me.fraTest_0.Controls.Add(Me.cmdTest_3)
        Me.fraTest_0.Controls.Add(Me.cmdTest_2)
        Me.fraTest_0.Controls.Add(Me.cmdTest_1)
        Me.fraTest_0.Controls.Add(Me.cmdTest_0)
        Me.fraTest_0.Controls.Add(Me.fraTest_0_Label)
        Me.fraTest_0.Location = New System.Drawing.Point(0, 58)
        Me.fraTest_0.Name = "fraTest_0"
        Me.fraTest_0.Size = New System.Drawing.Size(95, 279)
        Me.fraTest_0.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Injector"
        '
        'cmdTest_5
        '
        Me.cmdTest_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_5.Location = New System.Drawing.Point(13, 236)
        Me.cmdTest_5.Name = "cmdTest_5"
        Me.cmdTest_5.Size = New System.Drawing.Size(65, 33)
        Me.cmdTest_5.TabIndex = 6
        Me.cmdTest_5.Text = "6"
        Me.cmdTest_5.UseVisualStyleBackColor = True
        '
        'cmdTest_4
        '
        Me.cmdTest_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_4.Location = New System.Drawing.Point(13, 197)
        Me.cmdTest_4.Name = "cmdTest_4"
        Me.cmdTest_4.Size = New System.Drawing.Size(65, 33)
        Me.cmdTest_4.TabIndex = 5
        Me.cmdTest_4.Text = "5"
        Me.cmdTest_4.UseVisualStyleBackColor = True
        '
        'cmdTest_3
        '
        Me.cmdTest_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_3.Location = New System.Drawing.Point(13, 158)
        Me.cmdTest_3.Name = "cmdTest_3"
        Me.cmdTest_3.Size = New System.Drawing.Size(65, 33)
        Me.cmdTest_3.TabIndex = 4
        Me.cmdTest_3.Text = "4"
        Me.cmdTest_3.UseVisualStyleBackColor = True
        '
        'cmdTest_2
        '
        Me.cmdTest_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_2.Location = New System.Drawing.Point(13, 119)
        Me.cmdTest_2.Name = "cmdTest_2"
        Me.cmdTest_2.Size = New System.Drawing.Size(65, 33)
        Me.cmdTest_2.TabIndex = 3
        Me.cmdTest_2.Text = "3"
        Me.cmdTest_2.UseVisualStyleBackColor = True
        '
        'cmdTest_1
        '
        Me.cmdTest_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_1.Location = New System.Drawing.Point(13, 80)
        Me.cmdTest_1.Name = "cmdTest_1"
        Me.cmdTest_1.Size = New System.Drawing.Size(65, 33)
        Me.cmdTest_1.TabIndex = 2
        Me.cmdTest_1.Text = "2"
        Me.cmdTest_1.UseVisualStyleBackColor = True
        '
        'cmdTest_0
        '
        Me.cmdTest_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_0.Location = New System.Drawing.Point(13, 41)
        Me.cmdTest_0.Name = "cmdTest_0"
        Me.cmdTest_0.Size = New System.Drawing.Size(65, 33)
        Me.cmdTest_0.TabIndex = 1
        Me.cmdTest_0.Text = "1"
        Me.cmdTest_0.UseVisualStyleBackColor = True
        '
        'fraTest_0_Label
        '
        Me.fraTest_0_Label.AutoSize = True
        Me.fraTest_0_Label.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraTest_0_Label.Location = New System.Drawing.Point(0, 0)
        Me.fraTest_0_Label.Name = "fraTest_0_Label"
        Me.fraTest_0_Label.Size = New System.Drawing.Size(65, 19)
        Me.fraTest_0_Label.TabIndex = 0
        Me.fraTest_0_Label.Text = "Activate"
        '
        'fraTest_3
        '
        Me.fraTest_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fraTest_3.Controls.Add(Me.Label10)
        Me.fraTest_3.Controls.Add(Me.Label9)
        Me.fraTest_3.Controls.Add(Me.Label1)
        Me.fraTest_3.Controls.Add(Me.cmdTest_24)
        Me.fraTest_3.Controls.Add(Me.cmdTest_19)
        Me.fraTest_3.Controls.Add(Me.cmdTest_33)
        Me.fraTest_3.Controls.Add(Me.cmdTest_23)
        Me.fraTest_3.Controls.Add(Me.cmdTest_27)
        Me.fraTest_3.Controls.Add(Me.cmdTest_40)
        Me.fraTest_3.Controls.Add(Me.cmdTest_31)
        Me.fraTest_3.Controls.Add(Me.cmdTest_21)
        Me.fraTest_3.Controls.Add(Me.cmdTest_32)
        Me.fraTest_3.Controls.Add(Me.cmdTest_22)
        Me.fraTest_3.Controls.Add(Me.cmdTest_39)
        Me.fraTest_3.Controls.Add(Me.cmdTest_25)
        Me.fraTest_3.Controls.Add(Me.cmdTest_17)
        Me.fraTest_3.Controls.Add(Me.cmdTest_30)
        Me.fraTest_3.Controls.Add(Me.cmdTest_18)
        Me.fraTest_3.Controls.Add(Me.cmdTest_34)
        Me.fraTest_3.Controls.Add(Me.cmdTest_16)
        Me.fraTest_3.Controls.Add(Me.cmdTest_20)
        Me.fraTest_3.Controls.Add(Me.cmdTest_26)
        Me.fraTest_3.Controls.Add(Me.Label2)
        Me.fraTest_3.Controls.Add(Me.ShapeContainer1)
        Me.fraTest_3.Location = New System.Drawing.Point(101, 58)
        Me.fraTest_3.Name = "fraTest_3"
        Me.fraTest_3.Size = New System.Drawing.Size(460, 419)
        Me.fraTest_3.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 165)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(133, 19)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Component Tests"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(449, 66)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 196)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(361, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Press a button to activate a test. Press the button again to stop the test."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdTest_24
        '
        Me.cmdTest_24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_24.Location = New System.Drawing.Point(10, 348)
        Me.cmdTest_24.Name = "cmdTest_24"
        Me.cmdTest_24.Size = New System.Drawing.Size(104, 60)
        Me.cmdTest_24.TabIndex = 20
        Me.cmdTest_24.Text = "Start Solenoid"
        Me.cmdTest_24.UseVisualStyleBackColor = True
        Me.cmdTest_24.Visible = False
        '
        'cmdTest_19
        '
        Me.cmdTest_19.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_19.Location = New System.Drawing.Point(339, 216)
        Me.cmdTest_19.Name = "cmdTest_19"
        Me.cmdTest_19.Size = New System.Drawing.Size(104, 60)
        Me.cmdTest_19.TabIndex = 19
        Me.cmdTest_19.Text = "Remote Oiler"
        Me.cmdTest_19.UseVisualStyleBackColor = True
        Me.cmdTest_19.Visible = False
        '
        'cmdTest_33
        '
        Me.cmdTest_33.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_33.Location = New System.Drawing.Point(340, 282)
        Me.cmdTest_33.Name = "cmdTest_33"
        Me.cmdTest_33.Size = New System.Drawing.Size(104, 60)
        Me.cmdTest_33.TabIndex = 18
        Me.cmdTest_33.Text = "RAVE valve"
        Me.cmdTest_33.UseVisualStyleBackColor = True
        Me.cmdTest_33.Visible = False
        '
        'cmdTest_23
        '
        Me.cmdTest_23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_23.Location = New System.Drawing.Point(9, 102)
        Me.cmdTest_23.Name = "cmdTest_23"
        Me.cmdTest_23.Size = New System.Drawing.Size(100, 50)
        Me.cmdTest_23.TabIndex = 17
        Me.cmdTest_23.Text = "Prime All"
        Me.cmdTest_23.UseVisualStyleBackColor = True
        Me.cmdTest_23.Visible = False
        '
        'cmdTest_27
        '
        Me.cmdTest_27.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_27.Location = New System.Drawing.Point(230, 414)
        Me.cmdTest_27.Name = "cmdTest_27"
        Me.cmdTest_27.Size = New System.Drawing.Size(100, 50)
        Me.cmdTest_27.TabIndex = 16
        Me.cmdTest_27.Text = "unused"
        Me.cmdTest_27.UseVisualStyleBackColor = True
        Me.cmdTest_27.Visible = False
        '
        'cmdTest_40
        '
        Me.cmdTest_40.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_40.Location = New System.Drawing.Point(10, 282)
        Me.cmdTest_40.Name = "cmdTest_40"
        Me.cmdTest_40.Size = New System.Drawing.Size(104, 60)
        Me.cmdTest_40.TabIndex = 15
        Me.cmdTest_40.Text = "Fuel Lift Pump"
        Me.cmdTest_40.UseVisualStyleBackColor = True
        Me.cmdTest_40.Visible = False
        '
        'cmdTest_31
        '
        Me.cmdTest_31.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_31.Location = New System.Drawing.Point(229, 216)
        Me.cmdTest_31.Name = "cmdTest_31"
        Me.cmdTest_31.Size = New System.Drawing.Size(104, 60)
        Me.cmdTest_31.TabIndex = 14
        Me.cmdTest_31.Text = "RAVE Pump"
        Me.cmdTest_31.UseVisualStyleBackColor = True
        Me.cmdTest_31.Visible = False
        '
        'cmdTest_21
        '
        Me.cmdTest_21.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_21.Location = New System.Drawing.Point(120, 348)
        Me.cmdTest_21.Name = "cmdTest_21"
        Me.cmdTest_21.Size = New System.Drawing.Size(104, 60)
        Me.cmdTest_21.TabIndex = 13
        Me.cmdTest_21.Text = "Water Valve"
        Me.cmdTest_21.UseVisualStyleBackColor = True
        Me.cmdTest_21.Visible = False
        '
        'cmdTest_32
        '
        Me.cmdTest_32.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_32.Location = New System.Drawing.Point(339, 102)
        Me.cmdTest_32.Name = "cmdTest_32"
        Me.cmdTest_32.Size = New System.Drawing.Size(100, 50)
        Me.cmdTest_32.TabIndex = 12
        Me.cmdTest_32.Text = "RAVE Pump"
        Me.cmdTest_32.UseVisualStyleBackColor = True
        Me.cmdTest_32.Visible = False
        '
        'cmdTest_22
        '
        Me.cmdTest_22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_22.Location = New System.Drawing.Point(120, 414)
        Me.cmdTest_22.Name = "cmdTest_22"
        Me.cmdTest_22.Size = New System.Drawing.Size(100, 50)
        Me.cmdTest_22.TabIndex = 11
        Me.cmdTest_22.Text = "unused"
        Me.cmdTest_22.UseVisualStyleBackColor = True
        Me.cmdTest_22.Visible = False
        '
        'cmdTest_39
        '
        Me.cmdTest_39.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_39.Location = New System.Drawing.Point(230, 348)
        Me.cmdTest_39.Name = "cmdTest_39"
        Me.cmdTest_39.Size = New System.Drawing.Size(104, 60)
        Me.cmdTest_39.TabIndex = 10
        Me.cmdTest_39.Text = "Remote Oil pump"
        Me.cmdTest_39.UseVisualStyleBackColor = True
        Me.cmdTest_39.Visible = False
        '
        'cmdTest_25
        '
        Me.cmdTest_25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_25.Location = New System.Drawing.Point(119, 216)
        Me.cmdTest_25.Name = "cmdTest_25"
        Me.cmdTest_25.Size = New System.Drawing.Size(104, 60)
        Me.cmdTest_25.TabIndex = 9
        Me.cmdTest_25.Text = "Cylinder Pump"
        Me.cmdTest_25.UseVisualStyleBackColor = True
        Me.cmdTest_25.Visible = False
        '
        'cmdTest_17
        '
        Me.cmdTest_17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_17.Location = New System.Drawing.Point(120, 282)
        Me.cmdTest_17.Name = "cmdTest_17"
        Me.cmdTest_17.Size = New System.Drawing.Size(104, 60)
        Me.cmdTest_17.TabIndex = 8
        Me.cmdTest_17.Text = "Fuel High Press. Pump"
        Me.cmdTest_17.UseVisualStyleBackColor = True
        Me.cmdTest_17.Visible = False
        '
        'cmdTest_30
        '
        Me.cmdTest_30.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_30.Location = New System.Drawing.Point(229, 102)
        Me.cmdTest_30.Name = "cmdTest_30"
        Me.cmdTest_30.Size = New System.Drawing.Size(100, 50)
        Me.cmdTest_30.TabIndex = 7
        Me.cmdTest_30.Text = "Cylinder Pump"
        Me.cmdTest_30.UseVisualStyleBackColor = True
        Me.cmdTest_30.Visible = False
        '
        'cmdTest_18
        '
        Me.cmdTest_18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_18.Location = New System.Drawing.Point(10, 414)
        Me.cmdTest_18.Name = "cmdTest_18"
        Me.cmdTest_18.Size = New System.Drawing.Size(100, 50)
        Me.cmdTest_18.TabIndex = 6
        Me.cmdTest_18.Text = "unused"
        Me.cmdTest_18.UseVisualStyleBackColor = True
        Me.cmdTest_18.Visible = False
        '
        'cmdTest_34
        '
        Me.cmdTest_34.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_34.Location = New System.Drawing.Point(230, 282)
        Me.cmdTest_34.Name = "cmdTest_34"
        Me.cmdTest_34.Size = New System.Drawing.Size(104, 60)
        Me.cmdTest_34.TabIndex = 5
        Me.cmdTest_34.Text = "Vapor Separator"
        Me.cmdTest_34.UseVisualStyleBackColor = True
        Me.cmdTest_34.Visible = False
        '
        'cmdTest_16
        '
        Me.cmdTest_16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_16.Location = New System.Drawing.Point(9, 216)
        Me.cmdTest_16.Name = "cmdTest_16"
        Me.cmdTest_16.Size = New System.Drawing.Size(104, 60)
        Me.cmdTest_16.TabIndex = 4
        Me.cmdTest_16.Text = "Crankcase Pump"
        Me.cmdTest_16.UseVisualStyleBackColor = True
        Me.cmdTest_16.Visible = False
        '
        'cmdTest_20
        '
        Me.cmdTest_20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_20.Location = New System.Drawing.Point(340, 348)
        Me.cmdTest_20.Name = "cmdTest_20"
        Me.cmdTest_20.Size = New System.Drawing.Size(104, 60)
        Me.cmdTest_20.TabIndex = 3
        Me.cmdTest_20.Text = "Tach"
        Me.cmdTest_20.UseVisualStyleBackColor = True
        Me.cmdTest_20.Visible = False
        '
        'cmdTest_26
        '
        Me.cmdTest_26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_26.Location = New System.Drawing.Point(119, 102)
        Me.cmdTest_26.Name = "cmdTest_26"
        Me.cmdTest_26.Size = New System.Drawing.Size(100, 50)
        Me.cmdTest_26.TabIndex = 2
        Me.cmdTest_26.Text = "Crankcase Pump"
        Me.cmdTest_26.UseVisualStyleBackColor = True
        Me.cmdTest_26.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 19)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Prime Oil Pumps"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(456, 415)
        Me.ShapeContainer1.TabIndex = 26
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 10
        Me.LineShape3.X2 = 446
        Me.LineShape3.Y1 = 190
        Me.LineShape3.Y2 = 190
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 10
        Me.LineShape2.X2 = 446
        Me.LineShape2.Y1 = 156
        Me.LineShape2.Y2 = 156
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 9
        Me.LineShape1.X2 = 445
        Me.LineShape1.Y1 = 26
        Me.LineShape1.Y2 = 26
        '
        'fraTest_1
        '
        Me.fraTest_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fraTest_1.Controls.Add(Me.Label8)
        Me.fraTest_1.Controls.Add(Me.cmdTest_11)
        Me.fraTest_1.Controls.Add(Me.cmdTest_10)
        Me.fraTest_1.Controls.Add(Me.cmdTest_9)
        Me.fraTest_1.Controls.Add(Me.cmdTest_8)
        Me.fraTest_1.Controls.Add(Me.cmdTest_7)
        Me.fraTest_1.Controls.Add(Me.cmdTest_6)
        Me.fraTest_1.Controls.Add(Me.fraTest_1_Label)
        Me.fraTest_1.Location = New System.Drawing.Point(567, 58)
        Me.fraTest_1.Name = "fraTest_1"
        Me.fraTest_1.Size = New System.Drawing.Size(95, 279)
        Me.fraTest_1.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 19)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Ignition"
        '
        'cmdTest_11
        '
        Me.cmdTest_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_11.Location = New System.Drawing.Point(13, 236)
        Me.cmdTest_11.Name = "cmdTest_11"
        Me.cmdTest_11.Size = New System.Drawing.Size(65, 33)
        Me.cmdTest_11.TabIndex = 6
        Me.cmdTest_11.Text = "6"
        Me.cmdTest_11.UseVisualStyleBackColor = True
        '
        'cmdTest_10
        '
        Me.cmdTest_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_10.Location = New System.Drawing.Point(13, 197)
        Me.cmdTest_10.Name = "cmdTest_10"
        Me.cmdTest_10.Size = New System.Drawing.Size(65, 33)
        Me.cmdTest_10.TabIndex = 5
        Me.cmdTest_10.Text = "5"
        Me.cmdTest_10.UseVisualStyleBackColor = True
        '
        'cmdTest_9
        '
        Me.cmdTest_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_9.Location = New System.Drawing.Point(13, 158)
        Me.cmdTest_9.Name = "cmdTest_9"
        Me.cmdTest_9.Size = New System.Drawing.Size(65, 33)
        Me.cmdTest_9.TabIndex = 4
        Me.cmdTest_9.Text = "4"
        Me.cmdTest_9.UseVisualStyleBackColor = True
        '
        'cmdTest_8
        '
        Me.cmdTest_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_8.Location = New System.Drawing.Point(13, 119)
        Me.cmdTest_8.Name = "cmdTest_8"
        Me.cmdTest_8.Size = New System.Drawing.Size(65, 33)
        Me.cmdTest_8.TabIndex = 3
        Me.cmdTest_8.Text = "3"
        Me.cmdTest_8.UseVisualStyleBackColor = True
        '
        'cmdTest_7
        '
        Me.cmdTest_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_7.Location = New System.Drawing.Point(13, 80)
        Me.cmdTest_7.Name = "cmdTest_7"
        Me.cmdTest_7.Size = New System.Drawing.Size(65, 33)
        Me.cmdTest_7.TabIndex = 2
        Me.cmdTest_7.Text = "2"
        Me.cmdTest_7.UseVisualStyleBackColor = True
        '
        'cmdTest_6
        '
        Me.cmdTest_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_6.Location = New System.Drawing.Point(13, 41)
        Me.cmdTest_6.Name = "cmdTest_6"
        Me.cmdTest_6.Size = New System.Drawing.Size(65, 33)
        Me.cmdTest_6.TabIndex = 1
        Me.cmdTest_6.Text = "1"
        Me.cmdTest_6.UseVisualStyleBackColor = True
        '
        'fraTest_1_Label
        '
        Me.fraTest_1_Label.AutoSize = True
        Me.fraTest_1_Label.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraTest_1_Label.Location = New System.Drawing.Point(0, 0)
        Me.fraTest_1_Label.Name = "fraTest_1_Label"
        Me.fraTest_1_Label.Size = New System.Drawing.Size(65, 19)
        Me.fraTest_1_Label.TabIndex = 0
        Me.fraTest_1_Label.Text = "Activate"
        '
        'fraTest_6
        '
        Me.fraTest_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fraTest_6.Controls.Add(Me.cmdTest_37)
        Me.fraTest_6.Controls.Add(Me.cmdTest_38)
        Me.fraTest_6.Controls.Add(Me.cmdTest_35)
        Me.fraTest_6.Controls.Add(Me.cmdTest_36)
        Me.fraTest_6.Controls.Add(Me.Label4)
        Me.fraTest_6.Location = New System.Drawing.Point(165, 481)
        Me.fraTest_6.Name = "fraTest_6"
        Me.fraTest_6.Size = New System.Drawing.Size(176, 143)
        Me.fraTest_6.TabIndex = 21
        '
        'cmdTest_37
        '
        Me.cmdTest_37.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_37.Location = New System.Drawing.Point(85, 20)
        Me.cmdTest_37.Name = "cmdTest_37"
        Me.cmdTest_37.Size = New System.Drawing.Size(76, 49)
        Me.cmdTest_37.TabIndex = 9
        Me.cmdTest_37.Text = "Shift Fwd"
        Me.cmdTest_37.UseVisualStyleBackColor = True
        '
        'cmdTest_38
        '
        Me.cmdTest_38.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_38.Location = New System.Drawing.Point(85, 76)
        Me.cmdTest_38.Name = "cmdTest_38"
        Me.cmdTest_38.Size = New System.Drawing.Size(76, 49)
        Me.cmdTest_38.TabIndex = 7
        Me.cmdTest_38.Text = "Shift Rev"
        Me.cmdTest_38.UseVisualStyleBackColor = True
        '
        'cmdTest_35
        '
        Me.cmdTest_35.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_35.Location = New System.Drawing.Point(3, 20)
        Me.cmdTest_35.Name = "cmdTest_35"
        Me.cmdTest_35.Size = New System.Drawing.Size(76, 49)
        Me.cmdTest_35.TabIndex = 4
        Me.cmdTest_35.Text = "Open Throttle"
        Me.cmdTest_35.UseVisualStyleBackColor = True
        '
        'cmdTest_36
        '
        Me.cmdTest_36.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_36.Location = New System.Drawing.Point(3, 75)
        Me.cmdTest_36.Name = "cmdTest_36"
        Me.cmdTest_36.Size = New System.Drawing.Size(76, 49)
        Me.cmdTest_36.TabIndex = 2
        Me.cmdTest_36.Text = "Close Throttle"
        Me.cmdTest_36.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 19)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Actuators"
        '
        'fraTest_2
        '
        Me.fraTest_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fraTest_2.Controls.Add(Me.cmdTest_13)
        Me.fraTest_2.Controls.Add(Me.cmdTest_15)
        Me.fraTest_2.Controls.Add(Me.cmdTest_12)
        Me.fraTest_2.Controls.Add(Me.cmdTest_14)
        Me.fraTest_2.Controls.Add(Me.Label5)
        Me.fraTest_2.Location = New System.Drawing.Point(140, 0)
        Me.fraTest_2.Name = "fraTest_2"
        Me.fraTest_2.Size = New System.Drawing.Size(261, 52)
        Me.fraTest_2.TabIndex = 22
        Me.fraTest_2.Visible = False
        '
        'cmdTest_13
        '
        Me.cmdTest_13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_13.Location = New System.Drawing.Point(136, 9)
        Me.cmdTest_13.Name = "cmdTest_13"
        Me.cmdTest_13.Size = New System.Drawing.Size(35, 30)
        Me.cmdTest_13.TabIndex = 9
        Me.cmdTest_13.Text = "1"
        Me.cmdTest_13.UseVisualStyleBackColor = True
        '
        'cmdTest_15
        '
        Me.cmdTest_15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_15.Location = New System.Drawing.Point(218, 9)
        Me.cmdTest_15.Name = "cmdTest_15"
        Me.cmdTest_15.Size = New System.Drawing.Size(35, 30)
        Me.cmdTest_15.TabIndex = 7
        Me.cmdTest_15.Text = "3"
        Me.cmdTest_15.UseVisualStyleBackColor = True
        '
        'cmdTest_12
        '
        Me.cmdTest_12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_12.Location = New System.Drawing.Point(95, 9)
        Me.cmdTest_12.Name = "cmdTest_12"
        Me.cmdTest_12.Size = New System.Drawing.Size(35, 30)
        Me.cmdTest_12.TabIndex = 4
        Me.cmdTest_12.Text = "0"
        Me.cmdTest_12.UseVisualStyleBackColor = True
        '
        'cmdTest_14
        '
        Me.cmdTest_14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_14.Location = New System.Drawing.Point(177, 9)
        Me.cmdTest_14.Name = "cmdTest_14"
        Me.cmdTest_14.Size = New System.Drawing.Size(35, 30)
        Me.cmdTest_14.TabIndex = 2
        Me.cmdTest_14.Text = "2"
        Me.cmdTest_14.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 19)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "EMM Lights"
        '
        'fraTest_4
        '
        Me.fraTest_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fraTest_4.Controls.Add(Me.txtTest_2)
        Me.fraTest_4.Controls.Add(Me.cmdTest_28)
        Me.fraTest_4.Controls.Add(Me.cmdTest_29)
        Me.fraTest_4.Controls.Add(Me.Label6)
        Me.fraTest_4.Location = New System.Drawing.Point(0, 343)
        Me.fraTest_4.Name = "fraTest_4"
        Me.fraTest_4.Size = New System.Drawing.Size(95, 166)
        Me.fraTest_4.TabIndex = 22
        '
        'txtTest_2
        '
        Me.txtTest_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTest_2.Location = New System.Drawing.Point(10, 128)
        Me.txtTest_2.Name = "txtTest_2"
        Me.txtTest_2.Size = New System.Drawing.Size(67, 27)
        Me.txtTest_2.TabIndex = 5
        Me.txtTest_2.Text = "Knock"
        '
        'cmdTest_28
        '
        Me.cmdTest_28.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_28.Location = New System.Drawing.Point(7, 22)
        Me.cmdTest_28.Name = "cmdTest_28"
        Me.cmdTest_28.Size = New System.Drawing.Size(76, 47)
        Me.cmdTest_28.TabIndex = 4
        Me.cmdTest_28.Text = "Port Channel"
        Me.cmdTest_28.UseVisualStyleBackColor = True
        '
        'cmdTest_29
        '
        Me.cmdTest_29.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_29.Location = New System.Drawing.Point(7, 75)
        Me.cmdTest_29.Name = "cmdTest_29"
        Me.cmdTest_29.Size = New System.Drawing.Size(76, 47)
        Me.cmdTest_29.TabIndex = 2
        Me.cmdTest_29.Text = "Stbd Channel"
        Me.cmdTest_29.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 19)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Knock Test"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraTest_5
        '
        Me.fraTest_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fraTest_5.Controls.Add(Me.txtTest_1)
        Me.fraTest_5.Controls.Add(Me.txtTest_0)
        Me.fraTest_5.Controls.Add(Me.cmdTest_Ind_1)
        Me.fraTest_5.Controls.Add(Me.Label7)
        Me.fraTest_5.Location = New System.Drawing.Point(347, 481)
        Me.fraTest_5.Name = "fraTest_5"
        Me.fraTest_5.Size = New System.Drawing.Size(114, 144)
        Me.fraTest_5.TabIndex = 23
        '
        'txtTest_1
        '
        Me.txtTest_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTest_1.Location = New System.Drawing.Point(20, 55)
        Me.txtTest_1.Name = "txtTest_1"
        Me.txtTest_1.Size = New System.Drawing.Size(67, 27)
        Me.txtTest_1.TabIndex = 6
        Me.txtTest_1.Text = "Text"
        '
        'txtTest_0
        '
        Me.txtTest_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTest_0.Location = New System.Drawing.Point(20, 22)
        Me.txtTest_0.Name = "txtTest_0"
        Me.txtTest_0.Size = New System.Drawing.Size(67, 27)
        Me.txtTest_0.TabIndex = 5
        Me.txtTest_0.Text = "Text"
        '
        'cmdTest_Ind_1
        '
        Me.cmdTest_Ind_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_Ind_1.Location = New System.Drawing.Point(4, 88)
        Me.cmdTest_Ind_1.Name = "cmdTest_Ind_1"
        Me.cmdTest_Ind_1.Size = New System.Drawing.Size(95, 49)
        Me.cmdTest_Ind_1.TabIndex = 4
        Me.cmdTest_Ind_1.Text = "Status"
        Me.cmdTest_Ind_1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 19)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Idle Controller"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdTest_Ind_0
        '
        Me.cmdTest_Ind_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest_Ind_0.Location = New System.Drawing.Point(567, 409)
        Me.cmdTest_Ind_0.Name = "cmdTest_Ind_0"
        Me.cmdTest_Ind_0.Size = New System.Drawing.Size(95, 55)
        Me.cmdTest_Ind_0.TabIndex = 2
        Me.cmdTest_Ind_0.Text = "Disable S.A.F.E."
        Me.cmdTest_Ind_0.UseVisualStyleBackColor = True
        '
        'KillBTN
        '
        Me.KillBTN.BackColor = System.Drawing.Color.Red
        Me.KillBTN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KillBTN.ForeColor = System.Drawing.Color.White
        Me.KillBTN.Location = New System.Drawing.Point(567, 343)
        Me.KillBTN.Name = "KillBTN"
        Me.KillBTN.Size = New System.Drawing.Size(95, 60)
        Me.KillBTN.TabIndex = 24
        Me.KillBTN.Text = "STOP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Engine"
        Me.KillBTN.UseVisualStyleBackColor = False
        '
        'ftrim
        '
        Me.ftrim.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ftrim.Image = CType(resources.GetObject("ftrim.Image"), System.Drawing.Image)
        Me.ftrim.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ftrim.Location = New System.Drawing.Point(0, 0)
        Me.ftrim.Name = "ftrim"
        Me.ftrim.Size = New System.Drawing.Size(134, 52)
        Me.ftrim.TabIndex = 25
        Me.ftrim.Text = "Fuel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Adjustment"
        Me.ftrim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ftrim.UseVisualStyleBackColor = True
        Me.ftrim.Visible = False
        '
        'frmTests
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(665, 616)
        Me.Controls.Add(Me.ftrim)
        Me.Controls.Add(Me.KillBTN)
        Me.Controls.Add(Me.fraTest_5)
        Me.Controls.Add(Me.fraTest_4)
        Me.Controls.Add(Me.cmdTest_Ind_0)
        Me.Controls.Add(Me.fraTest_2)
        Me.Controls.Add(Me.fraTest_6)
        Me.Controls.Add(Me.fraTest_1)
        Me.Controls.Add(Me.fraTest_3)
        Me.Controls.Add(Me.fraTest_0)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTests"
        Me.Text = "Tests"
        Me.fraTest_0.ResumeLayout(False)
        Me.fraTest_0.PerformLayout()
        Me.fraTest_3.ResumeLayout(False)
        Me.fraTest_3.PerformLayout()
        Me.fraTest_1.ResumeLayout(False)
        Me.fraTest_1.PerformLayout()
        Me.fraTest_6.ResumeLayout(False)
        Me.fraTest_6.PerformLayout()
        Me.fraTest_2.ResumeLayout(False)
        Me.fraTest_2.PerformLayout()
        Me.fraTest_4.ResumeLayout(False)
        Me.fraTest_4.PerformLayout()
        Me.fraTest_5.ResumeLayout(False)
        Me.fraTest_5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraTest_0 As System.Windows.Forms.Panel
    Friend WithEvents cmdTest_5 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_4 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_3 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_2 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_1 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_0 As System.Windows.Forms.Button
    Friend WithEvents fraTest_0_Label As System.Windows.Forms.Label
    Friend WithEvents fraTest_3 As System.Windows.Forms.Panel
    Friend WithEvents cmdTest_24 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_19 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_33 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_23 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_27 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_40 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_31 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_21 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_32 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_22 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_39 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_25 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_17 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_30 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_18 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_34 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_16 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_20 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_26 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents fraTest_1 As System.Windows.Forms.Panel
    Friend WithEvents cmdTest_11 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_10 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_9 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_8 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_7 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_6 As System.Windows.Forms.Button
    Friend WithEvents fraTest_1_Label As System.Windows.Forms.Label
    Friend WithEvents fraTest_6 As System.Windows.Forms.Panel
    Friend WithEvents cmdTest_37 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_38 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_35 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_36 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents fraTest_2 As System.Windows.Forms.Panel
    Friend WithEvents cmdTest_13 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_15 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_12 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_14 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents fraTest_4 As System.Windows.Forms.Panel
    Friend WithEvents cmdTest_28 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_29 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTest_2 As System.Windows.Forms.TextBox
    Friend WithEvents fraTest_5 As System.Windows.Forms.Panel
    Friend WithEvents txtTest_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTest_0 As System.Windows.Forms.TextBox
    Friend WithEvents cmdTest_Ind_1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdTest_Ind_0 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents KillBTN As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ftrim As System.Windows.Forms.Button
End Class
