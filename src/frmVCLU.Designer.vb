<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVCLU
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVCLU))
        Me.txtCubic0_0 = New System.Windows.Forms.TextBox
        Me.txtCubic0_1 = New System.Windows.Forms.TextBox
        Me.txtCubic0_2 = New System.Windows.Forms.TextBox
        Me.txtCubic0_3 = New System.Windows.Forms.TextBox
        Me.txtCubic0_4 = New System.Windows.Forms.TextBox
        Me.txtCubic0_5 = New System.Windows.Forms.TextBox
        Me.txtCubic0_6 = New System.Windows.Forms.TextBox
        Me.txtCubic0_7 = New System.Windows.Forms.TextBox
        Me.txtCubic0_8 = New System.Windows.Forms.TextBox
        Me.txtCubic0_9 = New System.Windows.Forms.TextBox
        Me.txtCubic0_10 = New System.Windows.Forms.TextBox
        Me.txtCubic0_11 = New System.Windows.Forms.TextBox
        Me.txtCoeff1_11 = New System.Windows.Forms.TextBox
        Me.txtCoeff1_10 = New System.Windows.Forms.TextBox
        Me.txtCoeff1_9 = New System.Windows.Forms.TextBox
        Me.txtCoeff1_8 = New System.Windows.Forms.TextBox
        Me.txtCoeff1_7 = New System.Windows.Forms.TextBox
        Me.txtCoeff1_6 = New System.Windows.Forms.TextBox
        Me.txtCoeff1_5 = New System.Windows.Forms.TextBox
        Me.txtCoeff1_4 = New System.Windows.Forms.TextBox
        Me.txtCoeff1_3 = New System.Windows.Forms.TextBox
        Me.txtCoeff1_2 = New System.Windows.Forms.TextBox
        Me.txtCoeff1_1 = New System.Windows.Forms.TextBox
        Me.txtCoeff1_0 = New System.Windows.Forms.TextBox
        Me.lblVCLU_0 = New System.Windows.Forms.Label
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.lblVCLU_15 = New System.Windows.Forms.Label
        Me.lblVCLU_12 = New System.Windows.Forms.Label
        Me.txtCoeffHP = New System.Windows.Forms.TextBox
        Me.lblVCLU_13 = New System.Windows.Forms.Label
        Me.txtCoeffDelay = New System.Windows.Forms.TextBox
        Me.lblVCLU_14 = New System.Windows.Forms.Label
        Me.txtCoeffCyCount = New System.Windows.Forms.TextBox
        Me.lblVCLU_2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblVCLU_4 = New System.Windows.Forms.Label
        Me.lblVCLU_3 = New System.Windows.Forms.Label
        Me.txtD2_3 = New System.Windows.Forms.TextBox
        Me.txtD2_2 = New System.Windows.Forms.TextBox
        Me.txtD2_1 = New System.Windows.Forms.TextBox
        Me.txtD2_0 = New System.Windows.Forms.TextBox
        Me.txtPW_3 = New System.Windows.Forms.TextBox
        Me.txtPW_2 = New System.Windows.Forms.TextBox
        Me.txtPW_1 = New System.Windows.Forms.TextBox
        Me.txtPW_0 = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblVCLU_10 = New System.Windows.Forms.Label
        Me.lblVCLU_9 = New System.Windows.Forms.Label
        Me.lblVCLU_8 = New System.Windows.Forms.Label
        Me.lblVCLU_7 = New System.Windows.Forms.Label
        Me.lblVCLU_6 = New System.Windows.Forms.Label
        Me.lblVCLU_5 = New System.Windows.Forms.Label
        Me.txtB_2 = New System.Windows.Forms.TextBox
        Me.txtB_1 = New System.Windows.Forms.TextBox
        Me.txtB_0 = New System.Windows.Forms.TextBox
        Me.txtA_2 = New System.Windows.Forms.TextBox
        Me.txtA_1 = New System.Windows.Forms.TextBox
        Me.txtA_0 = New System.Windows.Forms.TextBox
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.chk2 = New System.Windows.Forms.CheckBox
        Me.cmdExecute_1 = New System.Windows.Forms.Button
        Me.cmdExecute_0 = New System.Windows.Forms.Button
        Me.lblValid = New System.Windows.Forms.Label
        Me.lstCylSelect = New System.Windows.Forms.ListBox
        Me.lblVCLU_1 = New System.Windows.Forms.Label
        Me.lblVCLU_11 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCubic0_0
        '
        Me.txtCubic0_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic0_0.Location = New System.Drawing.Point(3, 22)
        Me.txtCubic0_0.Name = "txtCubic0_0"
        Me.txtCubic0_0.Size = New System.Drawing.Size(66, 27)
        Me.txtCubic0_0.TabIndex = 0
        '
        'txtCubic0_1
        '
        Me.txtCubic0_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic0_1.Location = New System.Drawing.Point(3, 55)
        Me.txtCubic0_1.Name = "txtCubic0_1"
        Me.txtCubic0_1.Size = New System.Drawing.Size(66, 27)
        Me.txtCubic0_1.TabIndex = 1
        '
        'txtCubic0_2
        '
        Me.txtCubic0_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic0_2.Location = New System.Drawing.Point(3, 88)
        Me.txtCubic0_2.Name = "txtCubic0_2"
        Me.txtCubic0_2.Size = New System.Drawing.Size(66, 27)
        Me.txtCubic0_2.TabIndex = 2
        '
        'txtCubic0_3
        '
        Me.txtCubic0_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic0_3.Location = New System.Drawing.Point(3, 121)
        Me.txtCubic0_3.Name = "txtCubic0_3"
        Me.txtCubic0_3.Size = New System.Drawing.Size(66, 27)
        Me.txtCubic0_3.TabIndex = 3
        '
        'txtCubic0_4
        '
        Me.txtCubic0_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic0_4.Location = New System.Drawing.Point(3, 154)
        Me.txtCubic0_4.Name = "txtCubic0_4"
        Me.txtCubic0_4.Size = New System.Drawing.Size(66, 27)
        Me.txtCubic0_4.TabIndex = 4
        '
        'txtCubic0_5
        '
        Me.txtCubic0_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic0_5.Location = New System.Drawing.Point(3, 187)
        Me.txtCubic0_5.Name = "txtCubic0_5"
        Me.txtCubic0_5.Size = New System.Drawing.Size(66, 27)
        Me.txtCubic0_5.TabIndex = 5
        '
        'txtCubic0_6
        '
        Me.txtCubic0_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic0_6.Location = New System.Drawing.Point(3, 220)
        Me.txtCubic0_6.Name = "txtCubic0_6"
        Me.txtCubic0_6.Size = New System.Drawing.Size(66, 27)
        Me.txtCubic0_6.TabIndex = 6
        '
        'txtCubic0_7
        '
        Me.txtCubic0_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic0_7.Location = New System.Drawing.Point(3, 253)
        Me.txtCubic0_7.Name = "txtCubic0_7"
        Me.txtCubic0_7.Size = New System.Drawing.Size(66, 27)
        Me.txtCubic0_7.TabIndex = 7
        '
        'txtCubic0_8
        '
        Me.txtCubic0_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic0_8.Location = New System.Drawing.Point(3, 286)
        Me.txtCubic0_8.Name = "txtCubic0_8"
        Me.txtCubic0_8.Size = New System.Drawing.Size(66, 27)
        Me.txtCubic0_8.TabIndex = 8
        '
        'txtCubic0_9
        '
        Me.txtCubic0_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic0_9.Location = New System.Drawing.Point(3, 319)
        Me.txtCubic0_9.Name = "txtCubic0_9"
        Me.txtCubic0_9.Size = New System.Drawing.Size(66, 27)
        Me.txtCubic0_9.TabIndex = 9
        '
        'txtCubic0_10
        '
        Me.txtCubic0_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic0_10.Location = New System.Drawing.Point(3, 352)
        Me.txtCubic0_10.Name = "txtCubic0_10"
        Me.txtCubic0_10.Size = New System.Drawing.Size(66, 27)
        Me.txtCubic0_10.TabIndex = 10
        '
        'txtCubic0_11
        '
        Me.txtCubic0_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic0_11.Location = New System.Drawing.Point(3, 385)
        Me.txtCubic0_11.Name = "txtCubic0_11"
        Me.txtCubic0_11.Size = New System.Drawing.Size(66, 27)
        Me.txtCubic0_11.TabIndex = 11
        '
        'txtCoeff1_11
        '
        Me.txtCoeff1_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_11.Location = New System.Drawing.Point(95, 385)
        Me.txtCoeff1_11.Name = "txtCoeff1_11"
        Me.txtCoeff1_11.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeff1_11.TabIndex = 24
        '
        'txtCoeff1_10
        '
        Me.txtCoeff1_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_10.Location = New System.Drawing.Point(95, 352)
        Me.txtCoeff1_10.Name = "txtCoeff1_10"
        Me.txtCoeff1_10.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeff1_10.TabIndex = 23
        '
        'txtCoeff1_9
        '
        Me.txtCoeff1_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_9.Location = New System.Drawing.Point(95, 319)
        Me.txtCoeff1_9.Name = "txtCoeff1_9"
        Me.txtCoeff1_9.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeff1_9.TabIndex = 22
        '
        'txtCoeff1_8
        '
        Me.txtCoeff1_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_8.Location = New System.Drawing.Point(95, 286)
        Me.txtCoeff1_8.Name = "txtCoeff1_8"
        Me.txtCoeff1_8.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeff1_8.TabIndex = 21
        '
        'txtCoeff1_7
        '
        Me.txtCoeff1_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_7.Location = New System.Drawing.Point(95, 253)
        Me.txtCoeff1_7.Name = "txtCoeff1_7"
        Me.txtCoeff1_7.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeff1_7.TabIndex = 20
        '
        'txtCoeff1_6
        '
        Me.txtCoeff1_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_6.Location = New System.Drawing.Point(95, 220)
        Me.txtCoeff1_6.Name = "txtCoeff1_6"
        Me.txtCoeff1_6.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeff1_6.TabIndex = 19
        '
        'txtCoeff1_5
        '
        Me.txtCoeff1_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_5.Location = New System.Drawing.Point(95, 187)
        Me.txtCoeff1_5.Name = "txtCoeff1_5"
        Me.txtCoeff1_5.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeff1_5.TabIndex = 18
        '
        'txtCoeff1_4
        '
        Me.txtCoeff1_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_4.Location = New System.Drawing.Point(95, 154)
        Me.txtCoeff1_4.Name = "txtCoeff1_4"
        Me.txtCoeff1_4.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeff1_4.TabIndex = 17
        '
        'txtCoeff1_3
        '
        Me.txtCoeff1_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_3.Location = New System.Drawing.Point(95, 121)
        Me.txtCoeff1_3.Name = "txtCoeff1_3"
        Me.txtCoeff1_3.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeff1_3.TabIndex = 16
        '
        'txtCoeff1_2
        '
        Me.txtCoeff1_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_2.Location = New System.Drawing.Point(95, 88)
        Me.txtCoeff1_2.Name = "txtCoeff1_2"
        Me.txtCoeff1_2.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeff1_2.TabIndex = 15
        '
        'txtCoeff1_1
        '
        Me.txtCoeff1_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_1.Location = New System.Drawing.Point(95, 55)
        Me.txtCoeff1_1.Name = "txtCoeff1_1"
        Me.txtCoeff1_1.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeff1_1.TabIndex = 14
        '
        'txtCoeff1_0
        '
        Me.txtCoeff1_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_0.Location = New System.Drawing.Point(95, 22)
        Me.txtCoeff1_0.Name = "txtCoeff1_0"
        Me.txtCoeff1_0.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeff1_0.TabIndex = 13
        '
        'lblVCLU_0
        '
        Me.lblVCLU_0.AutoSize = True
        Me.lblVCLU_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_0.Location = New System.Drawing.Point(11, 0)
        Me.lblVCLU_0.Name = "lblVCLU_0"
        Me.lblVCLU_0.Size = New System.Drawing.Size(45, 19)
        Me.lblVCLU_0.TabIndex = 25
        Me.lblVCLU_0.Text = "mm³"
        '
        'txtSN
        '
        Me.txtSN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN.Location = New System.Drawing.Point(352, 209)
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(162, 27)
        Me.txtSN.TabIndex = 26
        '
        'lblVCLU_15
        '
        Me.lblVCLU_15.AutoSize = True
        Me.lblVCLU_15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_15.Location = New System.Drawing.Point(349, 187)
        Me.lblVCLU_15.Name = "lblVCLU_15"
        Me.lblVCLU_15.Size = New System.Drawing.Size(110, 19)
        Me.lblVCLU_15.TabIndex = 27
        Me.lblVCLU_15.Text = "Serial Number"
        '
        'lblVCLU_12
        '
        Me.lblVCLU_12.AutoSize = True
        Me.lblVCLU_12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_12.Location = New System.Drawing.Point(348, 293)
        Me.lblVCLU_12.Name = "lblVCLU_12"
        Me.lblVCLU_12.Size = New System.Drawing.Size(69, 19)
        Me.lblVCLU_12.TabIndex = 29
        Me.lblVCLU_12.Text = "Pressure"
        '
        'txtCoeffHP
        '
        Me.txtCoeffHP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeffHP.Location = New System.Drawing.Point(448, 290)
        Me.txtCoeffHP.Name = "txtCoeffHP"
        Me.txtCoeffHP.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeffHP.TabIndex = 28
        '
        'lblVCLU_13
        '
        Me.lblVCLU_13.AutoSize = True
        Me.lblVCLU_13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_13.Location = New System.Drawing.Point(349, 326)
        Me.lblVCLU_13.Name = "lblVCLU_13"
        Me.lblVCLU_13.Size = New System.Drawing.Size(48, 19)
        Me.lblVCLU_13.TabIndex = 31
        Me.lblVCLU_13.Text = "Delay"
        '
        'txtCoeffDelay
        '
        Me.txtCoeffDelay.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeffDelay.Location = New System.Drawing.Point(448, 323)
        Me.txtCoeffDelay.Name = "txtCoeffDelay"
        Me.txtCoeffDelay.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeffDelay.TabIndex = 30
        '
        'lblVCLU_14
        '
        Me.lblVCLU_14.AutoSize = True
        Me.lblVCLU_14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_14.Location = New System.Drawing.Point(348, 359)
        Me.lblVCLU_14.Name = "lblVCLU_14"
        Me.lblVCLU_14.Size = New System.Drawing.Size(93, 19)
        Me.lblVCLU_14.TabIndex = 33
        Me.lblVCLU_14.Text = "Cycle Count"
        '
        'txtCoeffCyCount
        '
        Me.txtCoeffCyCount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeffCyCount.Location = New System.Drawing.Point(448, 356)
        Me.txtCoeffCyCount.Name = "txtCoeffCyCount"
        Me.txtCoeffCyCount.Size = New System.Drawing.Size(66, 27)
        Me.txtCoeffCyCount.TabIndex = 32
        '
        'lblVCLU_2
        '
        Me.lblVCLU_2.AutoSize = True
        Me.lblVCLU_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_2.Location = New System.Drawing.Point(91, 0)
        Me.lblVCLU_2.Name = "lblVCLU_2"
        Me.lblVCLU_2.Size = New System.Drawing.Size(53, 19)
        Me.lblVCLU_2.TabIndex = 34
        Me.lblVCLU_2.Text = "PW us"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblVCLU_2)
        Me.Panel1.Controls.Add(Me.lblVCLU_0)
        Me.Panel1.Controls.Add(Me.txtCoeff1_11)
        Me.Panel1.Controls.Add(Me.txtCoeff1_10)
        Me.Panel1.Controls.Add(Me.txtCoeff1_9)
        Me.Panel1.Controls.Add(Me.txtCoeff1_8)
        Me.Panel1.Controls.Add(Me.txtCoeff1_7)
        Me.Panel1.Controls.Add(Me.txtCoeff1_6)
        Me.Panel1.Controls.Add(Me.txtCoeff1_5)
        Me.Panel1.Controls.Add(Me.txtCoeff1_4)
        Me.Panel1.Controls.Add(Me.txtCoeff1_3)
        Me.Panel1.Controls.Add(Me.txtCoeff1_2)
        Me.Panel1.Controls.Add(Me.txtCoeff1_1)
        Me.Panel1.Controls.Add(Me.txtCoeff1_0)
        Me.Panel1.Controls.Add(Me.txtCubic0_11)
        Me.Panel1.Controls.Add(Me.txtCubic0_10)
        Me.Panel1.Controls.Add(Me.txtCubic0_9)
        Me.Panel1.Controls.Add(Me.txtCubic0_8)
        Me.Panel1.Controls.Add(Me.txtCubic0_7)
        Me.Panel1.Controls.Add(Me.txtCubic0_6)
        Me.Panel1.Controls.Add(Me.txtCubic0_5)
        Me.Panel1.Controls.Add(Me.txtCubic0_4)
        Me.Panel1.Controls.Add(Me.txtCubic0_3)
        Me.Panel1.Controls.Add(Me.txtCubic0_2)
        Me.Panel1.Controls.Add(Me.txtCubic0_1)
        Me.Panel1.Controls.Add(Me.txtCubic0_0)
        Me.Panel1.Location = New System.Drawing.Point(4, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(171, 422)
        Me.Panel1.TabIndex = 35
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblVCLU_4)
        Me.Panel2.Controls.Add(Me.lblVCLU_3)
        Me.Panel2.Controls.Add(Me.txtD2_3)
        Me.Panel2.Controls.Add(Me.txtD2_2)
        Me.Panel2.Controls.Add(Me.txtD2_1)
        Me.Panel2.Controls.Add(Me.txtD2_0)
        Me.Panel2.Controls.Add(Me.txtPW_3)
        Me.Panel2.Controls.Add(Me.txtPW_2)
        Me.Panel2.Controls.Add(Me.txtPW_1)
        Me.Panel2.Controls.Add(Me.txtPW_0)
        Me.Panel2.Location = New System.Drawing.Point(181, 33)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(161, 161)
        Me.Panel2.TabIndex = 36
        '
        'lblVCLU_4
        '
        Me.lblVCLU_4.AutoSize = True
        Me.lblVCLU_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_4.Location = New System.Drawing.Point(76, 0)
        Me.lblVCLU_4.Name = "lblVCLU_4"
        Me.lblVCLU_4.Size = New System.Drawing.Size(83, 19)
        Me.lblVCLU_4.TabIndex = 34
        Me.lblVCLU_4.Text = "Delay 2 us"
        '
        'lblVCLU_3
        '
        Me.lblVCLU_3.AutoSize = True
        Me.lblVCLU_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_3.Location = New System.Drawing.Point(4, 0)
        Me.lblVCLU_3.Name = "lblVCLU_3"
        Me.lblVCLU_3.Size = New System.Drawing.Size(53, 19)
        Me.lblVCLU_3.TabIndex = 25
        Me.lblVCLU_3.Text = "PW us"
        '
        'txtD2_3
        '
        Me.txtD2_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD2_3.Location = New System.Drawing.Point(80, 121)
        Me.txtD2_3.Name = "txtD2_3"
        Me.txtD2_3.Size = New System.Drawing.Size(66, 27)
        Me.txtD2_3.TabIndex = 16
        '
        'txtD2_2
        '
        Me.txtD2_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD2_2.Location = New System.Drawing.Point(80, 88)
        Me.txtD2_2.Name = "txtD2_2"
        Me.txtD2_2.Size = New System.Drawing.Size(66, 27)
        Me.txtD2_2.TabIndex = 15
        '
        'txtD2_1
        '
        Me.txtD2_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD2_1.Location = New System.Drawing.Point(80, 55)
        Me.txtD2_1.Name = "txtD2_1"
        Me.txtD2_1.Size = New System.Drawing.Size(66, 27)
        Me.txtD2_1.TabIndex = 14
        '
        'txtD2_0
        '
        Me.txtD2_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD2_0.Location = New System.Drawing.Point(80, 22)
        Me.txtD2_0.Name = "txtD2_0"
        Me.txtD2_0.Size = New System.Drawing.Size(66, 27)
        Me.txtD2_0.TabIndex = 13
        '
        'txtPW_3
        '
        Me.txtPW_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPW_3.Location = New System.Drawing.Point(8, 121)
        Me.txtPW_3.Name = "txtPW_3"
        Me.txtPW_3.Size = New System.Drawing.Size(66, 27)
        Me.txtPW_3.TabIndex = 3
        '
        'txtPW_2
        '
        Me.txtPW_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPW_2.Location = New System.Drawing.Point(8, 88)
        Me.txtPW_2.Name = "txtPW_2"
        Me.txtPW_2.Size = New System.Drawing.Size(66, 27)
        Me.txtPW_2.TabIndex = 2
        '
        'txtPW_1
        '
        Me.txtPW_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPW_1.Location = New System.Drawing.Point(8, 55)
        Me.txtPW_1.Name = "txtPW_1"
        Me.txtPW_1.Size = New System.Drawing.Size(66, 27)
        Me.txtPW_1.TabIndex = 1
        '
        'txtPW_0
        '
        Me.txtPW_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPW_0.Location = New System.Drawing.Point(8, 22)
        Me.txtPW_0.Name = "txtPW_0"
        Me.txtPW_0.Size = New System.Drawing.Size(66, 27)
        Me.txtPW_0.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblVCLU_10)
        Me.Panel3.Controls.Add(Me.lblVCLU_9)
        Me.Panel3.Controls.Add(Me.lblVCLU_8)
        Me.Panel3.Controls.Add(Me.lblVCLU_7)
        Me.Panel3.Controls.Add(Me.lblVCLU_6)
        Me.Panel3.Controls.Add(Me.lblVCLU_5)
        Me.Panel3.Controls.Add(Me.txtB_2)
        Me.Panel3.Controls.Add(Me.txtB_1)
        Me.Panel3.Controls.Add(Me.txtB_0)
        Me.Panel3.Controls.Add(Me.txtA_2)
        Me.Panel3.Controls.Add(Me.txtA_1)
        Me.Panel3.Controls.Add(Me.txtA_0)
        Me.Panel3.Location = New System.Drawing.Point(181, 200)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(161, 161)
        Me.Panel3.TabIndex = 37
        '
        'lblVCLU_10
        '
        Me.lblVCLU_10.AutoSize = True
        Me.lblVCLU_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_10.Location = New System.Drawing.Point(105, 104)
        Me.lblVCLU_10.Name = "lblVCLU_10"
        Me.lblVCLU_10.Size = New System.Drawing.Size(27, 19)
        Me.lblVCLU_10.TabIndex = 38
        Me.lblVCLU_10.Text = "B2"
        '
        'lblVCLU_9
        '
        Me.lblVCLU_9.AutoSize = True
        Me.lblVCLU_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_9.Location = New System.Drawing.Point(22, 104)
        Me.lblVCLU_9.Name = "lblVCLU_9"
        Me.lblVCLU_9.Size = New System.Drawing.Size(29, 19)
        Me.lblVCLU_9.TabIndex = 37
        Me.lblVCLU_9.Text = "A2"
        '
        'lblVCLU_8
        '
        Me.lblVCLU_8.AutoSize = True
        Me.lblVCLU_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_8.Location = New System.Drawing.Point(105, 52)
        Me.lblVCLU_8.Name = "lblVCLU_8"
        Me.lblVCLU_8.Size = New System.Drawing.Size(27, 19)
        Me.lblVCLU_8.TabIndex = 36
        Me.lblVCLU_8.Text = "B1"
        '
        'lblVCLU_7
        '
        Me.lblVCLU_7.AutoSize = True
        Me.lblVCLU_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_7.Location = New System.Drawing.Point(22, 52)
        Me.lblVCLU_7.Name = "lblVCLU_7"
        Me.lblVCLU_7.Size = New System.Drawing.Size(29, 19)
        Me.lblVCLU_7.TabIndex = 35
        Me.lblVCLU_7.Text = "A1"
        '
        'lblVCLU_6
        '
        Me.lblVCLU_6.AutoSize = True
        Me.lblVCLU_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_6.Location = New System.Drawing.Point(105, 0)
        Me.lblVCLU_6.Name = "lblVCLU_6"
        Me.lblVCLU_6.Size = New System.Drawing.Size(27, 19)
        Me.lblVCLU_6.TabIndex = 34
        Me.lblVCLU_6.Text = "B0"
        '
        'lblVCLU_5
        '
        Me.lblVCLU_5.AutoSize = True
        Me.lblVCLU_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_5.Location = New System.Drawing.Point(23, 0)
        Me.lblVCLU_5.Name = "lblVCLU_5"
        Me.lblVCLU_5.Size = New System.Drawing.Size(29, 19)
        Me.lblVCLU_5.TabIndex = 25
        Me.lblVCLU_5.Text = "A0"
        '
        'txtB_2
        '
        Me.txtB_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtB_2.Location = New System.Drawing.Point(81, 126)
        Me.txtB_2.Name = "txtB_2"
        Me.txtB_2.Size = New System.Drawing.Size(66, 27)
        Me.txtB_2.TabIndex = 15
        '
        'txtB_1
        '
        Me.txtB_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtB_1.Location = New System.Drawing.Point(81, 74)
        Me.txtB_1.Name = "txtB_1"
        Me.txtB_1.Size = New System.Drawing.Size(66, 27)
        Me.txtB_1.TabIndex = 14
        '
        'txtB_0
        '
        Me.txtB_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtB_0.Location = New System.Drawing.Point(81, 22)
        Me.txtB_0.Name = "txtB_0"
        Me.txtB_0.Size = New System.Drawing.Size(66, 27)
        Me.txtB_0.TabIndex = 13
        '
        'txtA_2
        '
        Me.txtA_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA_2.Location = New System.Drawing.Point(9, 126)
        Me.txtA_2.Name = "txtA_2"
        Me.txtA_2.Size = New System.Drawing.Size(66, 27)
        Me.txtA_2.TabIndex = 2
        '
        'txtA_1
        '
        Me.txtA_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA_1.Location = New System.Drawing.Point(9, 74)
        Me.txtA_1.Name = "txtA_1"
        Me.txtA_1.Size = New System.Drawing.Size(66, 27)
        Me.txtA_1.TabIndex = 1
        '
        'txtA_0
        '
        Me.txtA_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA_0.Location = New System.Drawing.Point(9, 22)
        Me.txtA_0.Name = "txtA_0"
        Me.txtA_0.Size = New System.Drawing.Size(66, 27)
        Me.txtA_0.TabIndex = 0
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.Checked = True
        Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check1.Location = New System.Drawing.Point(352, 262)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(139, 23)
        Me.Check1.TabIndex = 38
        Me.Check1.Text = "Use &Check Digit"
        Me.Check1.UseVisualStyleBackColor = True
        '
        'chk2
        '
        Me.chk2.AutoSize = True
        Me.chk2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk2.Location = New System.Drawing.Point(181, 386)
        Me.chk2.Name = "chk2"
        Me.chk2.Size = New System.Drawing.Size(206, 23)
        Me.chk2.TabIndex = 39
        Me.chk2.Text = "Retain replaced &DAT files"
        Me.chk2.UseVisualStyleBackColor = True
        '
        'cmdExecute_1
        '
        Me.cmdExecute_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExecute_1.Location = New System.Drawing.Point(181, 415)
        Me.cmdExecute_1.Name = "cmdExecute_1"
        Me.cmdExecute_1.Size = New System.Drawing.Size(80, 40)
        Me.cmdExecute_1.TabIndex = 40
        Me.cmdExecute_1.Text = "&Replace"
        Me.cmdExecute_1.UseVisualStyleBackColor = True
        '
        'cmdExecute_0
        '
        Me.cmdExecute_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExecute_0.Location = New System.Drawing.Point(307, 415)
        Me.cmdExecute_0.Name = "cmdExecute_0"
        Me.cmdExecute_0.Size = New System.Drawing.Size(80, 40)
        Me.cmdExecute_0.TabIndex = 41
        Me.cmdExecute_0.Text = "&Save"
        Me.cmdExecute_0.UseVisualStyleBackColor = True
        '
        'lblValid
        '
        Me.lblValid.AutoSize = True
        Me.lblValid.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValid.Location = New System.Drawing.Point(349, 240)
        Me.lblValid.Name = "lblValid"
        Me.lblValid.Size = New System.Drawing.Size(85, 19)
        Me.lblValid.TabIndex = 39
        Me.lblValid.Text = "Not VALID"
        '
        'lstCylSelect
        '
        Me.lstCylSelect.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCylSelect.FormattingEnabled = True
        Me.lstCylSelect.ItemHeight = 19
        Me.lstCylSelect.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.lstCylSelect.Location = New System.Drawing.Point(357, 55)
        Me.lstCylSelect.Name = "lstCylSelect"
        Me.lstCylSelect.Size = New System.Drawing.Size(99, 118)
        Me.lstCylSelect.TabIndex = 42
        '
        'lblVCLU_1
        '
        Me.lblVCLU_1.AutoSize = True
        Me.lblVCLU_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_1.Location = New System.Drawing.Point(0, 0)
        Me.lblVCLU_1.Name = "lblVCLU_1"
        Me.lblVCLU_1.Size = New System.Drawing.Size(85, 19)
        Me.lblVCLU_1.TabIndex = 43
        Me.lblVCLU_1.Text = "Not VALID"
        '
        'lblVCLU_11
        '
        Me.lblVCLU_11.AutoSize = True
        Me.lblVCLU_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVCLU_11.Location = New System.Drawing.Point(353, 33)
        Me.lblVCLU_11.Name = "lblVCLU_11"
        Me.lblVCLU_11.Size = New System.Drawing.Size(103, 19)
        Me.lblVCLU_11.TabIndex = 44
        Me.lblVCLU_11.Text = "View Injector"
        '
        'frmVCLU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(533, 473)
        Me.Controls.Add(Me.lblVCLU_11)
        Me.Controls.Add(Me.lblVCLU_1)
        Me.Controls.Add(Me.lstCylSelect)
        Me.Controls.Add(Me.lblValid)
        Me.Controls.Add(Me.cmdExecute_0)
        Me.Controls.Add(Me.cmdExecute_1)
        Me.Controls.Add(Me.chk2)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblVCLU_14)
        Me.Controls.Add(Me.txtCoeffCyCount)
        Me.Controls.Add(Me.lblVCLU_13)
        Me.Controls.Add(Me.txtCoeffDelay)
        Me.Controls.Add(Me.lblVCLU_12)
        Me.Controls.Add(Me.txtCoeffHP)
        Me.Controls.Add(Me.lblVCLU_15)
        Me.Controls.Add(Me.txtSN)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVCLU"
        Me.Text = "Injector Information"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtCubic0_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic0_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic0_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic0_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic0_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic0_6 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic0_7 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic0_8 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic0_9 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic0_10 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic0_11 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoeff1_11 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoeff1_10 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoeff1_9 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoeff1_8 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoeff1_7 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoeff1_6 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoeff1_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoeff1_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoeff1_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoeff1_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoeff1_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoeff1_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic0_1 As System.Windows.Forms.TextBox
    Friend WithEvents lblVCLU_0 As System.Windows.Forms.Label
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents lblVCLU_15 As System.Windows.Forms.Label
    Friend WithEvents lblVCLU_12 As System.Windows.Forms.Label
    Friend WithEvents txtCoeffHP As System.Windows.Forms.TextBox
    Friend WithEvents lblVCLU_13 As System.Windows.Forms.Label
    Friend WithEvents txtCoeffDelay As System.Windows.Forms.TextBox
    Friend WithEvents lblVCLU_14 As System.Windows.Forms.Label
    Friend WithEvents txtCoeffCyCount As System.Windows.Forms.TextBox
    Friend WithEvents lblVCLU_2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblVCLU_4 As System.Windows.Forms.Label
    Friend WithEvents lblVCLU_3 As System.Windows.Forms.Label
    Friend WithEvents txtD2_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtD2_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD2_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtD2_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtPW_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPW_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPW_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPW_0 As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblVCLU_10 As System.Windows.Forms.Label
    Friend WithEvents lblVCLU_9 As System.Windows.Forms.Label
    Friend WithEvents lblVCLU_8 As System.Windows.Forms.Label
    Friend WithEvents lblVCLU_7 As System.Windows.Forms.Label
    Friend WithEvents lblVCLU_6 As System.Windows.Forms.Label
    Friend WithEvents lblVCLU_5 As System.Windows.Forms.Label
    Friend WithEvents txtB_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtB_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtB_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtA_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtA_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtA_0 As System.Windows.Forms.TextBox
    Friend WithEvents Check1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk2 As System.Windows.Forms.CheckBox
    Friend WithEvents cmdExecute_1 As System.Windows.Forms.Button
    Friend WithEvents cmdExecute_0 As System.Windows.Forms.Button
    Friend WithEvents lblValid As System.Windows.Forms.Label
    Friend WithEvents lstCylSelect As System.Windows.Forms.ListBox
    Friend WithEvents lblVCLU_1 As System.Windows.Forms.Label
    Friend WithEvents lblVCLU_11 As System.Windows.Forms.Label
End Class
