<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDat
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
        Me.fraLUVC = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblCoeff_11 = New System.Windows.Forms.Label()
        Me.txtB_2 = New System.Windows.Forms.TextBox()
        Me.lblCoeff_8 = New System.Windows.Forms.Label()
        Me.txtA_2 = New System.Windows.Forms.TextBox()
        Me.lblCoeff_10 = New System.Windows.Forms.Label()
        Me.txtB_1 = New System.Windows.Forms.TextBox()
        Me.lblCoeff_7 = New System.Windows.Forms.Label()
        Me.txtA_1 = New System.Windows.Forms.TextBox()
        Me.lblCoeff_9 = New System.Windows.Forms.Label()
        Me.txtB_0 = New System.Windows.Forms.TextBox()
        Me.lblCoeff_6 = New System.Windows.Forms.Label()
        Me.txtA_0 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblCoeff_4 = New System.Windows.Forms.Label()
        Me.txtD2_3 = New System.Windows.Forms.TextBox()
        Me.lblCoeff_3 = New System.Windows.Forms.Label()
        Me.txtD2_2 = New System.Windows.Forms.TextBox()
        Me.txtD2_0 = New System.Windows.Forms.TextBox()
        Me.txtD2_1 = New System.Windows.Forms.TextBox()
        Me.txtPW_3 = New System.Windows.Forms.TextBox()
        Me.lblCoeff_2 = New System.Windows.Forms.Label()
        Me.txtPW_2 = New System.Windows.Forms.TextBox()
        Me.txtPW_0 = New System.Windows.Forms.TextBox()
        Me.txtPW_1 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtCoeff1_11 = New System.Windows.Forms.TextBox()
        Me.txtCoeff1_10 = New System.Windows.Forms.TextBox()
        Me.txtCoeff1_9 = New System.Windows.Forms.TextBox()
        Me.txtCoeff1_8 = New System.Windows.Forms.TextBox()
        Me.txtCoeff1_7 = New System.Windows.Forms.TextBox()
        Me.txtCoeff1_6 = New System.Windows.Forms.TextBox()
        Me.txtCoeff1_5 = New System.Windows.Forms.TextBox()
        Me.txtCoeff1_4 = New System.Windows.Forms.TextBox()
        Me.txtCoeff1_3 = New System.Windows.Forms.TextBox()
        Me.txtCoeff1_2 = New System.Windows.Forms.TextBox()
        Me.txtCoeff1_1 = New System.Windows.Forms.TextBox()
        Me.txtCoeff1_0 = New System.Windows.Forms.TextBox()
        Me.txtCubic_11 = New System.Windows.Forms.TextBox()
        Me.txtCubic_10 = New System.Windows.Forms.TextBox()
        Me.txtCubic_9 = New System.Windows.Forms.TextBox()
        Me.txtCubic_8 = New System.Windows.Forms.TextBox()
        Me.txtCubic_7 = New System.Windows.Forms.TextBox()
        Me.txtCubic_6 = New System.Windows.Forms.TextBox()
        Me.txtCubic_5 = New System.Windows.Forms.TextBox()
        Me.txtCubic_4 = New System.Windows.Forms.TextBox()
        Me.txtCubic_3 = New System.Windows.Forms.TextBox()
        Me.txtCubic_2 = New System.Windows.Forms.TextBox()
        Me.txtCubic_1 = New System.Windows.Forms.TextBox()
        Me.txtCubic_0 = New System.Windows.Forms.TextBox()
        Me.lblCoeff_1 = New System.Windows.Forms.Label()
        Me.lblCoeff_0 = New System.Windows.Forms.Label()
        Me.lblCoeff_5 = New System.Windows.Forms.Label()
        Me.lblCoefficient_4 = New System.Windows.Forms.Label()
        Me.lblValid = New System.Windows.Forms.Label()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.txtCoefficient_4 = New System.Windows.Forms.TextBox()
        Me.txtChkSum = New System.Windows.Forms.TextBox()
        Me.fraMfg = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtMfg_6 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMfg_5 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMfg_3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMfg_4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMfg_1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMfg_2 = New System.Windows.Forms.TextBox()
        Me.lblMfg_0 = New System.Windows.Forms.Label()
        Me.txtMfg_0 = New System.Windows.Forms.TextBox()
        Me.fraCommon = New System.Windows.Forms.Panel()
        Me.lblCoefficient_7 = New System.Windows.Forms.Label()
        Me.txtCoefficient_7 = New System.Windows.Forms.TextBox()
        Me.lblCoefficient_6 = New System.Windows.Forms.Label()
        Me.txtCoefficient_6 = New System.Windows.Forms.TextBox()
        Me.lblCoefficient_5 = New System.Windows.Forms.Label()
        Me.txtCoefficient_5 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtCoefficient_0 = New System.Windows.Forms.TextBox()
        Me.lblCoefficient_0 = New System.Windows.Forms.Label()
        Me.txtCoefficient_1 = New System.Windows.Forms.TextBox()
        Me.lblCoefficient_1 = New System.Windows.Forms.Label()
        Me.txtCoefficient_2 = New System.Windows.Forms.TextBox()
        Me.lblCoefficient_2 = New System.Windows.Forms.Label()
        Me.txtCoefficient_3 = New System.Windows.Forms.TextBox()
        Me.lblCoefficient_3 = New System.Windows.Forms.Label()
        Me.fraVC = New System.Windows.Forms.Panel()
        Me.fraLUVC.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.fraMfg.SuspendLayout()
        Me.fraCommon.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.fraVC.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraLUVC
        '
        Me.fraLUVC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fraLUVC.Controls.Add(Me.Panel3)
        Me.fraLUVC.Controls.Add(Me.Panel2)
        Me.fraLUVC.Controls.Add(Me.Panel1)
        Me.fraLUVC.Location = New System.Drawing.Point(0, 27)
        Me.fraLUVC.Name = "fraLUVC"
        Me.fraLUVC.Size = New System.Drawing.Size(326, 453)
        Me.fraLUVC.TabIndex = 0
        Me.fraLUVC.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblCoeff_11)
        Me.Panel3.Controls.Add(Me.txtB_2)
        Me.Panel3.Controls.Add(Me.lblCoeff_8)
        Me.Panel3.Controls.Add(Me.txtA_2)
        Me.Panel3.Controls.Add(Me.lblCoeff_10)
        Me.Panel3.Controls.Add(Me.txtB_1)
        Me.Panel3.Controls.Add(Me.lblCoeff_7)
        Me.Panel3.Controls.Add(Me.txtA_1)
        Me.Panel3.Controls.Add(Me.lblCoeff_9)
        Me.Panel3.Controls.Add(Me.txtB_0)
        Me.Panel3.Controls.Add(Me.lblCoeff_6)
        Me.Panel3.Controls.Add(Me.txtA_0)
        Me.Panel3.Location = New System.Drawing.Point(171, 191)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(147, 164)
        Me.Panel3.TabIndex = 3
        '
        'lblCoeff_11
        '
        Me.lblCoeff_11.AutoSize = True
        Me.lblCoeff_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoeff_11.Location = New System.Drawing.Point(82, 104)
        Me.lblCoeff_11.Name = "lblCoeff_11"
        Me.lblCoeff_11.Size = New System.Drawing.Size(27, 19)
        Me.lblCoeff_11.TabIndex = 49
        Me.lblCoeff_11.Text = "B2"
        '
        'txtB_2
        '
        Me.txtB_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtB_2.Location = New System.Drawing.Point(86, 126)
        Me.txtB_2.Name = "txtB_2"
        Me.txtB_2.Size = New System.Drawing.Size(51, 27)
        Me.txtB_2.TabIndex = 50
        '
        'lblCoeff_8
        '
        Me.lblCoeff_8.AutoSize = True
        Me.lblCoeff_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoeff_8.Location = New System.Drawing.Point(3, 104)
        Me.lblCoeff_8.Name = "lblCoeff_8"
        Me.lblCoeff_8.Size = New System.Drawing.Size(29, 19)
        Me.lblCoeff_8.TabIndex = 47
        Me.lblCoeff_8.Text = "A2"
        '
        'txtA_2
        '
        Me.txtA_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA_2.Location = New System.Drawing.Point(7, 126)
        Me.txtA_2.Name = "txtA_2"
        Me.txtA_2.Size = New System.Drawing.Size(51, 27)
        Me.txtA_2.TabIndex = 48
        '
        'lblCoeff_10
        '
        Me.lblCoeff_10.AutoSize = True
        Me.lblCoeff_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoeff_10.Location = New System.Drawing.Point(82, 52)
        Me.lblCoeff_10.Name = "lblCoeff_10"
        Me.lblCoeff_10.Size = New System.Drawing.Size(27, 19)
        Me.lblCoeff_10.TabIndex = 45
        Me.lblCoeff_10.Text = "B1"
        '
        'txtB_1
        '
        Me.txtB_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtB_1.Location = New System.Drawing.Point(85, 74)
        Me.txtB_1.Name = "txtB_1"
        Me.txtB_1.Size = New System.Drawing.Size(51, 27)
        Me.txtB_1.TabIndex = 46
        '
        'lblCoeff_7
        '
        Me.lblCoeff_7.AutoSize = True
        Me.lblCoeff_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoeff_7.Location = New System.Drawing.Point(3, 52)
        Me.lblCoeff_7.Name = "lblCoeff_7"
        Me.lblCoeff_7.Size = New System.Drawing.Size(29, 19)
        Me.lblCoeff_7.TabIndex = 43
        Me.lblCoeff_7.Text = "A1"
        '
        'txtA_1
        '
        Me.txtA_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA_1.Location = New System.Drawing.Point(6, 74)
        Me.txtA_1.Name = "txtA_1"
        Me.txtA_1.Size = New System.Drawing.Size(51, 27)
        Me.txtA_1.TabIndex = 44
        '
        'lblCoeff_9
        '
        Me.lblCoeff_9.AutoSize = True
        Me.lblCoeff_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoeff_9.Location = New System.Drawing.Point(82, 0)
        Me.lblCoeff_9.Name = "lblCoeff_9"
        Me.lblCoeff_9.Size = New System.Drawing.Size(27, 19)
        Me.lblCoeff_9.TabIndex = 41
        Me.lblCoeff_9.Text = "B0"
        '
        'txtB_0
        '
        Me.txtB_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtB_0.Location = New System.Drawing.Point(85, 22)
        Me.txtB_0.Name = "txtB_0"
        Me.txtB_0.Size = New System.Drawing.Size(51, 27)
        Me.txtB_0.TabIndex = 42
        '
        'lblCoeff_6
        '
        Me.lblCoeff_6.AutoSize = True
        Me.lblCoeff_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoeff_6.Location = New System.Drawing.Point(3, 0)
        Me.lblCoeff_6.Name = "lblCoeff_6"
        Me.lblCoeff_6.Size = New System.Drawing.Size(29, 19)
        Me.lblCoeff_6.TabIndex = 39
        Me.lblCoeff_6.Text = "A0"
        '
        'txtA_0
        '
        Me.txtA_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA_0.Location = New System.Drawing.Point(6, 22)
        Me.txtA_0.Name = "txtA_0"
        Me.txtA_0.Size = New System.Drawing.Size(51, 27)
        Me.txtA_0.TabIndex = 40
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblCoeff_4)
        Me.Panel2.Controls.Add(Me.txtD2_3)
        Me.Panel2.Controls.Add(Me.lblCoeff_3)
        Me.Panel2.Controls.Add(Me.txtD2_2)
        Me.Panel2.Controls.Add(Me.txtD2_0)
        Me.Panel2.Controls.Add(Me.txtD2_1)
        Me.Panel2.Controls.Add(Me.txtPW_3)
        Me.Panel2.Controls.Add(Me.lblCoeff_2)
        Me.Panel2.Controls.Add(Me.txtPW_2)
        Me.Panel2.Controls.Add(Me.txtPW_0)
        Me.Panel2.Controls.Add(Me.txtPW_1)
        Me.Panel2.Location = New System.Drawing.Point(171, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(147, 181)
        Me.Panel2.TabIndex = 2
        '
        'lblCoeff_4
        '
        Me.lblCoeff_4.AutoSize = True
        Me.lblCoeff_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoeff_4.Location = New System.Drawing.Point(46, 0)
        Me.lblCoeff_4.Name = "lblCoeff_4"
        Me.lblCoeff_4.Size = New System.Drawing.Size(62, 19)
        Me.lblCoeff_4.TabIndex = 32
        Me.lblCoeff_4.Text = "Delay 2"
        '
        'txtD2_3
        '
        Me.txtD2_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD2_3.Location = New System.Drawing.Point(86, 143)
        Me.txtD2_3.Name = "txtD2_3"
        Me.txtD2_3.Size = New System.Drawing.Size(51, 27)
        Me.txtD2_3.TabIndex = 41
        '
        'lblCoeff_3
        '
        Me.lblCoeff_3.AutoSize = True
        Me.lblCoeff_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoeff_3.Location = New System.Drawing.Point(81, 22)
        Me.lblCoeff_3.Name = "lblCoeff_3"
        Me.lblCoeff_3.Size = New System.Drawing.Size(25, 19)
        Me.lblCoeff_3.TabIndex = 37
        Me.lblCoeff_3.Text = "us"
        '
        'txtD2_2
        '
        Me.txtD2_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD2_2.Location = New System.Drawing.Point(86, 110)
        Me.txtD2_2.Name = "txtD2_2"
        Me.txtD2_2.Size = New System.Drawing.Size(51, 27)
        Me.txtD2_2.TabIndex = 40
        '
        'txtD2_0
        '
        Me.txtD2_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD2_0.Location = New System.Drawing.Point(85, 44)
        Me.txtD2_0.Name = "txtD2_0"
        Me.txtD2_0.Size = New System.Drawing.Size(51, 27)
        Me.txtD2_0.TabIndex = 38
        '
        'txtD2_1
        '
        Me.txtD2_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD2_1.Location = New System.Drawing.Point(86, 77)
        Me.txtD2_1.Name = "txtD2_1"
        Me.txtD2_1.Size = New System.Drawing.Size(51, 27)
        Me.txtD2_1.TabIndex = 39
        '
        'txtPW_3
        '
        Me.txtPW_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPW_3.Location = New System.Drawing.Point(8, 143)
        Me.txtPW_3.Name = "txtPW_3"
        Me.txtPW_3.Size = New System.Drawing.Size(51, 27)
        Me.txtPW_3.TabIndex = 36
        '
        'lblCoeff_2
        '
        Me.lblCoeff_2.AutoSize = True
        Me.lblCoeff_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoeff_2.Location = New System.Drawing.Point(3, 22)
        Me.lblCoeff_2.Name = "lblCoeff_2"
        Me.lblCoeff_2.Size = New System.Drawing.Size(54, 19)
        Me.lblCoeff_2.TabIndex = 32
        Me.lblCoeff_2.Text = "PW-us"
        '
        'txtPW_2
        '
        Me.txtPW_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPW_2.Location = New System.Drawing.Point(8, 110)
        Me.txtPW_2.Name = "txtPW_2"
        Me.txtPW_2.Size = New System.Drawing.Size(51, 27)
        Me.txtPW_2.TabIndex = 35
        '
        'txtPW_0
        '
        Me.txtPW_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPW_0.Location = New System.Drawing.Point(7, 44)
        Me.txtPW_0.Name = "txtPW_0"
        Me.txtPW_0.Size = New System.Drawing.Size(51, 27)
        Me.txtPW_0.TabIndex = 33
        '
        'txtPW_1
        '
        Me.txtPW_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPW_1.Location = New System.Drawing.Point(8, 77)
        Me.txtPW_1.Name = "txtPW_1"
        Me.txtPW_1.Size = New System.Drawing.Size(51, 27)
        Me.txtPW_1.TabIndex = 34
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.Panel1.Controls.Add(Me.txtCubic_11)
        Me.Panel1.Controls.Add(Me.txtCubic_10)
        Me.Panel1.Controls.Add(Me.txtCubic_9)
        Me.Panel1.Controls.Add(Me.txtCubic_8)
        Me.Panel1.Controls.Add(Me.txtCubic_7)
        Me.Panel1.Controls.Add(Me.txtCubic_6)
        Me.Panel1.Controls.Add(Me.txtCubic_5)
        Me.Panel1.Controls.Add(Me.txtCubic_4)
        Me.Panel1.Controls.Add(Me.txtCubic_3)
        Me.Panel1.Controls.Add(Me.txtCubic_2)
        Me.Panel1.Controls.Add(Me.txtCubic_1)
        Me.Panel1.Controls.Add(Me.txtCubic_0)
        Me.Panel1.Controls.Add(Me.lblCoeff_1)
        Me.Panel1.Controls.Add(Me.lblCoeff_0)
        Me.Panel1.Controls.Add(Me.lblCoeff_5)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(162, 439)
        Me.Panel1.TabIndex = 1
        '
        'txtCoeff1_11
        '
        Me.txtCoeff1_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_11.Location = New System.Drawing.Point(98, 407)
        Me.txtCoeff1_11.Name = "txtCoeff1_11"
        Me.txtCoeff1_11.Size = New System.Drawing.Size(51, 27)
        Me.txtCoeff1_11.TabIndex = 31
        '
        'txtCoeff1_10
        '
        Me.txtCoeff1_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_10.Location = New System.Drawing.Point(98, 374)
        Me.txtCoeff1_10.Name = "txtCoeff1_10"
        Me.txtCoeff1_10.Size = New System.Drawing.Size(51, 27)
        Me.txtCoeff1_10.TabIndex = 30
        '
        'txtCoeff1_9
        '
        Me.txtCoeff1_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_9.Location = New System.Drawing.Point(98, 341)
        Me.txtCoeff1_9.Name = "txtCoeff1_9"
        Me.txtCoeff1_9.Size = New System.Drawing.Size(51, 27)
        Me.txtCoeff1_9.TabIndex = 29
        '
        'txtCoeff1_8
        '
        Me.txtCoeff1_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_8.Location = New System.Drawing.Point(98, 308)
        Me.txtCoeff1_8.Name = "txtCoeff1_8"
        Me.txtCoeff1_8.Size = New System.Drawing.Size(51, 27)
        Me.txtCoeff1_8.TabIndex = 28
        '
        'txtCoeff1_7
        '
        Me.txtCoeff1_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_7.Location = New System.Drawing.Point(98, 275)
        Me.txtCoeff1_7.Name = "txtCoeff1_7"
        Me.txtCoeff1_7.Size = New System.Drawing.Size(51, 27)
        Me.txtCoeff1_7.TabIndex = 27
        '
        'txtCoeff1_6
        '
        Me.txtCoeff1_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_6.Location = New System.Drawing.Point(98, 242)
        Me.txtCoeff1_6.Name = "txtCoeff1_6"
        Me.txtCoeff1_6.Size = New System.Drawing.Size(51, 27)
        Me.txtCoeff1_6.TabIndex = 26
        '
        'txtCoeff1_5
        '
        Me.txtCoeff1_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_5.Location = New System.Drawing.Point(98, 209)
        Me.txtCoeff1_5.Name = "txtCoeff1_5"
        Me.txtCoeff1_5.Size = New System.Drawing.Size(51, 27)
        Me.txtCoeff1_5.TabIndex = 25
        '
        'txtCoeff1_4
        '
        Me.txtCoeff1_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_4.Location = New System.Drawing.Point(98, 176)
        Me.txtCoeff1_4.Name = "txtCoeff1_4"
        Me.txtCoeff1_4.Size = New System.Drawing.Size(51, 27)
        Me.txtCoeff1_4.TabIndex = 24
        '
        'txtCoeff1_3
        '
        Me.txtCoeff1_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_3.Location = New System.Drawing.Point(98, 143)
        Me.txtCoeff1_3.Name = "txtCoeff1_3"
        Me.txtCoeff1_3.Size = New System.Drawing.Size(51, 27)
        Me.txtCoeff1_3.TabIndex = 23
        '
        'txtCoeff1_2
        '
        Me.txtCoeff1_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_2.Location = New System.Drawing.Point(98, 110)
        Me.txtCoeff1_2.Name = "txtCoeff1_2"
        Me.txtCoeff1_2.Size = New System.Drawing.Size(51, 27)
        Me.txtCoeff1_2.TabIndex = 22
        '
        'txtCoeff1_1
        '
        Me.txtCoeff1_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_1.Location = New System.Drawing.Point(98, 77)
        Me.txtCoeff1_1.Name = "txtCoeff1_1"
        Me.txtCoeff1_1.Size = New System.Drawing.Size(51, 27)
        Me.txtCoeff1_1.TabIndex = 21
        '
        'txtCoeff1_0
        '
        Me.txtCoeff1_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoeff1_0.Location = New System.Drawing.Point(98, 44)
        Me.txtCoeff1_0.Name = "txtCoeff1_0"
        Me.txtCoeff1_0.Size = New System.Drawing.Size(51, 27)
        Me.txtCoeff1_0.TabIndex = 20
        '
        'txtCubic_11
        '
        Me.txtCubic_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic_11.Location = New System.Drawing.Point(3, 407)
        Me.txtCubic_11.Name = "txtCubic_11"
        Me.txtCubic_11.Size = New System.Drawing.Size(51, 27)
        Me.txtCubic_11.TabIndex = 19
        '
        'txtCubic_10
        '
        Me.txtCubic_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic_10.Location = New System.Drawing.Point(3, 374)
        Me.txtCubic_10.Name = "txtCubic_10"
        Me.txtCubic_10.Size = New System.Drawing.Size(51, 27)
        Me.txtCubic_10.TabIndex = 18
        '
        'txtCubic_9
        '
        Me.txtCubic_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic_9.Location = New System.Drawing.Point(3, 341)
        Me.txtCubic_9.Name = "txtCubic_9"
        Me.txtCubic_9.Size = New System.Drawing.Size(51, 27)
        Me.txtCubic_9.TabIndex = 17
        '
        'txtCubic_8
        '
        Me.txtCubic_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic_8.Location = New System.Drawing.Point(3, 308)
        Me.txtCubic_8.Name = "txtCubic_8"
        Me.txtCubic_8.Size = New System.Drawing.Size(51, 27)
        Me.txtCubic_8.TabIndex = 16
        '
        'txtCubic_7
        '
        Me.txtCubic_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic_7.Location = New System.Drawing.Point(3, 275)
        Me.txtCubic_7.Name = "txtCubic_7"
        Me.txtCubic_7.Size = New System.Drawing.Size(51, 27)
        Me.txtCubic_7.TabIndex = 15
        '
        'txtCubic_6
        '
        Me.txtCubic_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic_6.Location = New System.Drawing.Point(3, 242)
        Me.txtCubic_6.Name = "txtCubic_6"
        Me.txtCubic_6.Size = New System.Drawing.Size(51, 27)
        Me.txtCubic_6.TabIndex = 14
        '
        'txtCubic_5
        '
        Me.txtCubic_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic_5.Location = New System.Drawing.Point(3, 209)
        Me.txtCubic_5.Name = "txtCubic_5"
        Me.txtCubic_5.Size = New System.Drawing.Size(51, 27)
        Me.txtCubic_5.TabIndex = 13
        '
        'txtCubic_4
        '
        Me.txtCubic_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic_4.Location = New System.Drawing.Point(3, 176)
        Me.txtCubic_4.Name = "txtCubic_4"
        Me.txtCubic_4.Size = New System.Drawing.Size(51, 27)
        Me.txtCubic_4.TabIndex = 12
        '
        'txtCubic_3
        '
        Me.txtCubic_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic_3.Location = New System.Drawing.Point(3, 143)
        Me.txtCubic_3.Name = "txtCubic_3"
        Me.txtCubic_3.Size = New System.Drawing.Size(51, 27)
        Me.txtCubic_3.TabIndex = 11
        '
        'txtCubic_2
        '
        Me.txtCubic_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic_2.Location = New System.Drawing.Point(3, 110)
        Me.txtCubic_2.Name = "txtCubic_2"
        Me.txtCubic_2.Size = New System.Drawing.Size(51, 27)
        Me.txtCubic_2.TabIndex = 10
        '
        'txtCubic_1
        '
        Me.txtCubic_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic_1.Location = New System.Drawing.Point(3, 77)
        Me.txtCubic_1.Name = "txtCubic_1"
        Me.txtCubic_1.Size = New System.Drawing.Size(51, 27)
        Me.txtCubic_1.TabIndex = 9
        '
        'txtCubic_0
        '
        Me.txtCubic_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCubic_0.Location = New System.Drawing.Point(3, 44)
        Me.txtCubic_0.Name = "txtCubic_0"
        Me.txtCubic_0.Size = New System.Drawing.Size(51, 27)
        Me.txtCubic_0.TabIndex = 6
        '
        'lblCoeff_1
        '
        Me.lblCoeff_1.AutoSize = True
        Me.lblCoeff_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoeff_1.Location = New System.Drawing.Point(95, 22)
        Me.lblCoeff_1.Name = "lblCoeff_1"
        Me.lblCoeff_1.Size = New System.Drawing.Size(54, 19)
        Me.lblCoeff_1.TabIndex = 8
        Me.lblCoeff_1.Text = "PW-us"
        '
        'lblCoeff_0
        '
        Me.lblCoeff_0.AutoSize = True
        Me.lblCoeff_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoeff_0.Location = New System.Drawing.Point(3, 22)
        Me.lblCoeff_0.Name = "lblCoeff_0"
        Me.lblCoeff_0.Size = New System.Drawing.Size(45, 19)
        Me.lblCoeff_0.TabIndex = 7
        Me.lblCoeff_0.Text = "mm³"
        '
        'lblCoeff_5
        '
        Me.lblCoeff_5.AutoSize = True
        Me.lblCoeff_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoeff_5.Location = New System.Drawing.Point(50, 0)
        Me.lblCoeff_5.Name = "lblCoeff_5"
        Me.lblCoeff_5.Size = New System.Drawing.Size(48, 19)
        Me.lblCoeff_5.TabIndex = 6
        Me.lblCoeff_5.Text = "Table"
        '
        'lblCoefficient_4
        '
        Me.lblCoefficient_4.AutoSize = True
        Me.lblCoefficient_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoefficient_4.Location = New System.Drawing.Point(500, 27)
        Me.lblCoefficient_4.Name = "lblCoefficient_4"
        Me.lblCoefficient_4.Size = New System.Drawing.Size(110, 19)
        Me.lblCoefficient_4.TabIndex = 1
        Me.lblCoefficient_4.Text = "Serial Number"
        '
        'lblValid
        '
        Me.lblValid.AutoSize = True
        Me.lblValid.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValid.Location = New System.Drawing.Point(500, 108)
        Me.lblValid.Name = "lblValid"
        Me.lblValid.Size = New System.Drawing.Size(74, 19)
        Me.lblValid.TabIndex = 2
        Me.lblValid.Text = "Not Valid"
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check1.Location = New System.Drawing.Point(500, 82)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(139, 23)
        Me.Check1.TabIndex = 3
        Me.Check1.Text = "Use Check Digit"
        Me.Check1.UseVisualStyleBackColor = True
        '
        'txtCoefficient_4
        '
        Me.txtCoefficient_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoefficient_4.Location = New System.Drawing.Point(500, 49)
        Me.txtCoefficient_4.Name = "txtCoefficient_4"
        Me.txtCoefficient_4.Size = New System.Drawing.Size(137, 27)
        Me.txtCoefficient_4.TabIndex = 4
        '
        'txtChkSum
        '
        Me.txtChkSum.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChkSum.Location = New System.Drawing.Point(500, 130)
        Me.txtChkSum.Name = "txtChkSum"
        Me.txtChkSum.Size = New System.Drawing.Size(137, 27)
        Me.txtChkSum.TabIndex = 5
        Me.txtChkSum.Text = "Web Checksum"
        '
        'fraMfg
        '
        Me.fraMfg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraMfg.Controls.Add(Me.Label7)
        Me.fraMfg.Controls.Add(Me.Label6)
        Me.fraMfg.Controls.Add(Me.txtMfg_6)
        Me.fraMfg.Controls.Add(Me.Label1)
        Me.fraMfg.Controls.Add(Me.txtMfg_5)
        Me.fraMfg.Controls.Add(Me.Label2)
        Me.fraMfg.Controls.Add(Me.txtMfg_3)
        Me.fraMfg.Controls.Add(Me.Label3)
        Me.fraMfg.Controls.Add(Me.txtMfg_4)
        Me.fraMfg.Controls.Add(Me.Label4)
        Me.fraMfg.Controls.Add(Me.txtMfg_1)
        Me.fraMfg.Controls.Add(Me.Label5)
        Me.fraMfg.Controls.Add(Me.txtMfg_2)
        Me.fraMfg.Controls.Add(Me.lblMfg_0)
        Me.fraMfg.Controls.Add(Me.txtMfg_0)
        Me.fraMfg.Location = New System.Drawing.Point(332, 27)
        Me.fraMfg.Name = "fraMfg"
        Me.fraMfg.Size = New System.Drawing.Size(162, 242)
        Me.fraMfg.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 19)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "Mfg Data"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 183)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 19)
        Me.Label6.TabIndex = 63
        Me.Label6.Text = "Desc."
        '
        'txtMfg_6
        '
        Me.txtMfg_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMfg_6.Location = New System.Drawing.Point(17, 205)
        Me.txtMfg_6.Name = "txtMfg_6"
        Me.txtMfg_6.Size = New System.Drawing.Size(130, 27)
        Me.txtMfg_6.TabIndex = 64
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(91, 131)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 19)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "HP Flow"
        '
        'txtMfg_5
        '
        Me.txtMfg_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMfg_5.Location = New System.Drawing.Point(96, 153)
        Me.txtMfg_5.Name = "txtMfg_5"
        Me.txtMfg_5.Size = New System.Drawing.Size(51, 27)
        Me.txtMfg_5.TabIndex = 62
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 19)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "Counter"
        '
        'txtMfg_3
        '
        Me.txtMfg_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMfg_3.Location = New System.Drawing.Point(17, 153)
        Me.txtMfg_3.Name = "txtMfg_3"
        Me.txtMfg_3.Size = New System.Drawing.Size(51, 27)
        Me.txtMfg_3.TabIndex = 60
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(91, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 19)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "Type"
        '
        'txtMfg_4
        '
        Me.txtMfg_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMfg_4.Location = New System.Drawing.Point(96, 101)
        Me.txtMfg_4.Name = "txtMfg_4"
        Me.txtMfg_4.Size = New System.Drawing.Size(51, 27)
        Me.txtMfg_4.TabIndex = 58
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 19)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "Day"
        '
        'txtMfg_1
        '
        Me.txtMfg_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMfg_1.Location = New System.Drawing.Point(17, 101)
        Me.txtMfg_1.Name = "txtMfg_1"
        Me.txtMfg_1.Size = New System.Drawing.Size(51, 27)
        Me.txtMfg_1.TabIndex = 56
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(91, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 19)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Station"
        '
        'txtMfg_2
        '
        Me.txtMfg_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMfg_2.Location = New System.Drawing.Point(96, 49)
        Me.txtMfg_2.Name = "txtMfg_2"
        Me.txtMfg_2.Size = New System.Drawing.Size(51, 27)
        Me.txtMfg_2.TabIndex = 54
        '
        'lblMfg_0
        '
        Me.lblMfg_0.AutoSize = True
        Me.lblMfg_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMfg_0.Location = New System.Drawing.Point(12, 27)
        Me.lblMfg_0.Name = "lblMfg_0"
        Me.lblMfg_0.Size = New System.Drawing.Size(41, 19)
        Me.lblMfg_0.TabIndex = 51
        Me.lblMfg_0.Text = "Year"
        '
        'txtMfg_0
        '
        Me.txtMfg_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMfg_0.Location = New System.Drawing.Point(17, 49)
        Me.txtMfg_0.Name = "txtMfg_0"
        Me.txtMfg_0.Size = New System.Drawing.Size(51, 27)
        Me.txtMfg_0.TabIndex = 52
        '
        'fraCommon
        '
        Me.fraCommon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraCommon.Controls.Add(Me.lblCoefficient_7)
        Me.fraCommon.Controls.Add(Me.txtCoefficient_7)
        Me.fraCommon.Controls.Add(Me.lblCoefficient_6)
        Me.fraCommon.Controls.Add(Me.txtCoefficient_6)
        Me.fraCommon.Controls.Add(Me.lblCoefficient_5)
        Me.fraCommon.Controls.Add(Me.txtCoefficient_5)
        Me.fraCommon.Location = New System.Drawing.Point(333, 275)
        Me.fraCommon.Name = "fraCommon"
        Me.fraCommon.Size = New System.Drawing.Size(162, 162)
        Me.fraCommon.TabIndex = 5
        Me.fraCommon.Visible = False
        '
        'lblCoefficient_7
        '
        Me.lblCoefficient_7.AutoSize = True
        Me.lblCoefficient_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoefficient_7.Location = New System.Drawing.Point(21, 107)
        Me.lblCoefficient_7.Name = "lblCoefficient_7"
        Me.lblCoefficient_7.Size = New System.Drawing.Size(93, 19)
        Me.lblCoefficient_7.TabIndex = 53
        Me.lblCoefficient_7.Text = "Cycle Count"
        '
        'txtCoefficient_7
        '
        Me.txtCoefficient_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoefficient_7.Location = New System.Drawing.Point(21, 129)
        Me.txtCoefficient_7.Name = "txtCoefficient_7"
        Me.txtCoefficient_7.Size = New System.Drawing.Size(120, 27)
        Me.txtCoefficient_7.TabIndex = 54
        '
        'lblCoefficient_6
        '
        Me.lblCoefficient_6.AutoSize = True
        Me.lblCoefficient_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoefficient_6.Location = New System.Drawing.Point(21, 52)
        Me.lblCoefficient_6.Name = "lblCoefficient_6"
        Me.lblCoefficient_6.Size = New System.Drawing.Size(89, 19)
        Me.lblCoefficient_6.TabIndex = 51
        Me.lblCoefficient_6.Text = "Hi Pressure"
        '
        'txtCoefficient_6
        '
        Me.txtCoefficient_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoefficient_6.Location = New System.Drawing.Point(21, 77)
        Me.txtCoefficient_6.Name = "txtCoefficient_6"
        Me.txtCoefficient_6.Size = New System.Drawing.Size(120, 27)
        Me.txtCoefficient_6.TabIndex = 52
        '
        'lblCoefficient_5
        '
        Me.lblCoefficient_5.AutoSize = True
        Me.lblCoefficient_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoefficient_5.Location = New System.Drawing.Point(21, 0)
        Me.lblCoefficient_5.Name = "lblCoefficient_5"
        Me.lblCoefficient_5.Size = New System.Drawing.Size(48, 19)
        Me.lblCoefficient_5.TabIndex = 49
        Me.lblCoefficient_5.Text = "Delay"
        '
        'txtCoefficient_5
        '
        Me.txtCoefficient_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoefficient_5.Location = New System.Drawing.Point(21, 22)
        Me.txtCoefficient_5.Name = "txtCoefficient_5"
        Me.txtCoefficient_5.Size = New System.Drawing.Size(120, 27)
        Me.txtCoefficient_5.TabIndex = 50
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.MdiWindowListItem = Me.FileToolStripMenuItem
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(644, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ScanToolStripMenuItem, Me.ToolStripMenuItem1, Me.SaveToolStripMenuItem, Me.ToolStripMenuItem2, Me.PrintToolStripMenuItem, Me.PageSetupToolStripMenuItem, Me.ToolStripMenuItem4, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ScanToolStripMenuItem
        '
        Me.ScanToolStripMenuItem.Name = "ScanToolStripMenuItem"
        Me.ScanToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ScanToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ScanToolStripMenuItem.Text = "&Scan"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(149, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'PageSetupToolStripMenuItem
        '
        Me.PageSetupToolStripMenuItem.Name = "PageSetupToolStripMenuItem"
        Me.PageSetupToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PageSetupToolStripMenuItem.Text = "Page Setup"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(149, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'txtCoefficient_0
        '
        Me.txtCoefficient_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoefficient_0.Location = New System.Drawing.Point(0, 22)
        Me.txtCoefficient_0.Name = "txtCoefficient_0"
        Me.txtCoefficient_0.Size = New System.Drawing.Size(130, 27)
        Me.txtCoefficient_0.TabIndex = 52
        '
        'lblCoefficient_0
        '
        Me.lblCoefficient_0.AutoSize = True
        Me.lblCoefficient_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoefficient_0.Location = New System.Drawing.Point(0, 0)
        Me.lblCoefficient_0.Name = "lblCoefficient_0"
        Me.lblCoefficient_0.Size = New System.Drawing.Size(99, 19)
        Me.lblCoefficient_0.TabIndex = 51
        Me.lblCoefficient_0.Text = "A Coefficient"
        '
        'txtCoefficient_1
        '
        Me.txtCoefficient_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoefficient_1.Location = New System.Drawing.Point(0, 74)
        Me.txtCoefficient_1.Name = "txtCoefficient_1"
        Me.txtCoefficient_1.Size = New System.Drawing.Size(130, 27)
        Me.txtCoefficient_1.TabIndex = 56
        '
        'lblCoefficient_1
        '
        Me.lblCoefficient_1.AutoSize = True
        Me.lblCoefficient_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoefficient_1.Location = New System.Drawing.Point(0, 52)
        Me.lblCoefficient_1.Name = "lblCoefficient_1"
        Me.lblCoefficient_1.Size = New System.Drawing.Size(97, 19)
        Me.lblCoefficient_1.TabIndex = 55
        Me.lblCoefficient_1.Text = "B Coefficient"
        '
        'txtCoefficient_2
        '
        Me.txtCoefficient_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoefficient_2.Location = New System.Drawing.Point(0, 126)
        Me.txtCoefficient_2.Name = "txtCoefficient_2"
        Me.txtCoefficient_2.Size = New System.Drawing.Size(130, 27)
        Me.txtCoefficient_2.TabIndex = 60
        '
        'lblCoefficient_2
        '
        Me.lblCoefficient_2.AutoSize = True
        Me.lblCoefficient_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoefficient_2.Location = New System.Drawing.Point(0, 104)
        Me.lblCoefficient_2.Name = "lblCoefficient_2"
        Me.lblCoefficient_2.Size = New System.Drawing.Size(98, 19)
        Me.lblCoefficient_2.TabIndex = 59
        Me.lblCoefficient_2.Text = "C Coefficient"
        '
        'txtCoefficient_3
        '
        Me.txtCoefficient_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoefficient_3.Location = New System.Drawing.Point(0, 178)
        Me.txtCoefficient_3.Name = "txtCoefficient_3"
        Me.txtCoefficient_3.Size = New System.Drawing.Size(130, 27)
        Me.txtCoefficient_3.TabIndex = 64
        '
        'lblCoefficient_3
        '
        Me.lblCoefficient_3.AutoSize = True
        Me.lblCoefficient_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoefficient_3.Location = New System.Drawing.Point(0, 156)
        Me.lblCoefficient_3.Name = "lblCoefficient_3"
        Me.lblCoefficient_3.Size = New System.Drawing.Size(99, 19)
        Me.lblCoefficient_3.TabIndex = 63
        Me.lblCoefficient_3.Text = "D Coefficient"
        '
        'fraVC
        '
        Me.fraVC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraVC.Controls.Add(Me.lblCoefficient_3)
        Me.fraVC.Controls.Add(Me.txtCoefficient_3)
        Me.fraVC.Controls.Add(Me.lblCoefficient_2)
        Me.fraVC.Controls.Add(Me.txtCoefficient_2)
        Me.fraVC.Controls.Add(Me.lblCoefficient_1)
        Me.fraVC.Controls.Add(Me.txtCoefficient_1)
        Me.fraVC.Controls.Add(Me.lblCoefficient_0)
        Me.fraVC.Controls.Add(Me.txtCoefficient_0)
        Me.fraVC.Location = New System.Drawing.Point(500, 163)
        Me.fraVC.Name = "fraVC"
        Me.fraVC.Size = New System.Drawing.Size(137, 211)
        Me.fraVC.TabIndex = 65
        '
        'frmDat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(644, 482)
        Me.Controls.Add(Me.fraVC)
        Me.Controls.Add(Me.fraCommon)
        Me.Controls.Add(Me.fraMfg)
        Me.Controls.Add(Me.txtChkSum)
        Me.Controls.Add(Me.txtCoefficient_4)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.lblValid)
        Me.Controls.Add(Me.lblCoefficient_4)
        Me.Controls.Add(Me.fraLUVC)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmDat"
        Me.Text = "Fuel Injector Data"
        Me.fraLUVC.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.fraMfg.ResumeLayout(False)
        Me.fraMfg.PerformLayout()
        Me.fraCommon.ResumeLayout(False)
        Me.fraCommon.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.fraVC.ResumeLayout(False)
        Me.fraVC.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraLUVC As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblCoefficient_4 As System.Windows.Forms.Label
    Friend WithEvents lblValid As System.Windows.Forms.Label
    Friend WithEvents Check1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCoefficient_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtChkSum As System.Windows.Forms.TextBox
    Friend WithEvents fraMfg As System.Windows.Forms.Panel
    Friend WithEvents fraCommon As System.Windows.Forms.Panel
    Friend WithEvents lblCoeff_1 As System.Windows.Forms.Label
    Friend WithEvents lblCoeff_0 As System.Windows.Forms.Label
    Friend WithEvents lblCoeff_5 As System.Windows.Forms.Label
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
    Friend WithEvents txtCubic_11 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic_10 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic_9 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic_8 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic_7 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic_6 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCubic_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtD2_3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoeff_3 As System.Windows.Forms.Label
    Friend WithEvents txtD2_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD2_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtD2_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPW_3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoeff_2 As System.Windows.Forms.Label
    Friend WithEvents txtPW_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPW_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtPW_1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoeff_11 As System.Windows.Forms.Label
    Friend WithEvents txtB_2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoeff_8 As System.Windows.Forms.Label
    Friend WithEvents txtA_2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoeff_10 As System.Windows.Forms.Label
    Friend WithEvents txtB_1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoeff_7 As System.Windows.Forms.Label
    Friend WithEvents txtA_1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoeff_9 As System.Windows.Forms.Label
    Friend WithEvents txtB_0 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoeff_6 As System.Windows.Forms.Label
    Friend WithEvents txtA_0 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoeff_4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMfg_6 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMfg_5 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMfg_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMfg_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMfg_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMfg_2 As System.Windows.Forms.TextBox
    Friend WithEvents lblMfg_0 As System.Windows.Forms.Label
    Friend WithEvents txtMfg_0 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoefficient_7 As System.Windows.Forms.Label
    Friend WithEvents txtCoefficient_7 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoefficient_6 As System.Windows.Forms.Label
    Friend WithEvents txtCoefficient_6 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoefficient_5 As System.Windows.Forms.Label
    Friend WithEvents txtCoefficient_5 As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtCoefficient_0 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoefficient_0 As System.Windows.Forms.Label
    Friend WithEvents txtCoefficient_1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoefficient_1 As System.Windows.Forms.Label
    Friend WithEvents txtCoefficient_2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoefficient_2 As System.Windows.Forms.Label
    Friend WithEvents txtCoefficient_3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoefficient_3 As System.Windows.Forms.Label
    Friend WithEvents fraVC As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
