<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemOp2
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
        Me.fraData_0 = New System.Windows.Forms.Panel()
        Me.txtNote_0 = New System.Windows.Forms.TextBox()
        Me.fraResBase_0 = New System.Windows.Forms.Panel()
        Me.optResBase_1 = New System.Windows.Forms.RadioButton()
        Me.optResBase_0 = New System.Windows.Forms.RadioButton()
        Me.cmdClear_0 = New System.Windows.Forms.Button()
        Me.cmdWrite_0 = New System.Windows.Forms.Button()
        Me.cmdRead_0 = New System.Windows.Forms.Button()
        Me.txtResult_0 = New System.Windows.Forms.TextBox()
        Me.txtByte_0 = New System.Windows.Forms.TextBox()
        Me.txtAddr_0 = New System.Windows.Forms.TextBox()
        Me.resultLbl_0 = New System.Windows.Forms.Label()
        Me.chkSign_0 = New System.Windows.Forms.CheckBox()
        Me.lblNumByte_0 = New System.Windows.Forms.Label()
        Me.lblAddress_0 = New System.Windows.Forms.Label()
        Me.fraResForm_0 = New System.Windows.Forms.Panel()
        Me.optResFmt_1 = New System.Windows.Forms.RadioButton()
        Me.optResFmt_0 = New System.Windows.Forms.RadioButton()
        Me.FraAddr_0 = New System.Windows.Forms.Panel()
        Me.optAddrBase_1 = New System.Windows.Forms.RadioButton()
        Me.optAddrBase_0 = New System.Windows.Forms.RadioButton()
        Me.lblMode_0 = New System.Windows.Forms.Label()
        Me.FrameLbl_0 = New System.Windows.Forms.Label()
        Me.fraMode_0 = New System.Windows.Forms.Panel()
        Me.optAddrMode_1 = New System.Windows.Forms.RadioButton()
        Me.optAddrMode_0 = New System.Windows.Forms.RadioButton()
        Me.fraData_1 = New System.Windows.Forms.Panel()
        Me.txtNote_1 = New System.Windows.Forms.TextBox()
        Me.fraResBase_1 = New System.Windows.Forms.Panel()
        Me.optResBase_3 = New System.Windows.Forms.RadioButton()
        Me.optResBase_2 = New System.Windows.Forms.RadioButton()
        Me.cmdClear_1 = New System.Windows.Forms.Button()
        Me.cmdWrite_1 = New System.Windows.Forms.Button()
        Me.cmdRead_1 = New System.Windows.Forms.Button()
        Me.txtResult_1 = New System.Windows.Forms.TextBox()
        Me.txtByte_1 = New System.Windows.Forms.TextBox()
        Me.txtAddr_1 = New System.Windows.Forms.TextBox()
        Me.resultLbl_1 = New System.Windows.Forms.Label()
        Me.chkSign_1 = New System.Windows.Forms.CheckBox()
        Me.lblNumByte_1 = New System.Windows.Forms.Label()
        Me.lblAddress_1 = New System.Windows.Forms.Label()
        Me.fraResForm_1 = New System.Windows.Forms.Panel()
        Me.optResFmt_3 = New System.Windows.Forms.RadioButton()
        Me.optResFmt_2 = New System.Windows.Forms.RadioButton()
        Me.FraAddr_1 = New System.Windows.Forms.Panel()
        Me.optAddrBase_3 = New System.Windows.Forms.RadioButton()
        Me.optAddrBase_2 = New System.Windows.Forms.RadioButton()
        Me.lblMode_1 = New System.Windows.Forms.Label()
        Me.FrameLbl_1 = New System.Windows.Forms.Label()
        Me.fraMode_1 = New System.Windows.Forms.Panel()
        Me.optAddrMode_3 = New System.Windows.Forms.RadioButton()
        Me.optAddrMode_2 = New System.Windows.Forms.RadioButton()
        Me.fraData_2 = New System.Windows.Forms.Panel()
        Me.txtNote_2 = New System.Windows.Forms.TextBox()
        Me.fraResBase_2 = New System.Windows.Forms.Panel()
        Me.optResBase_5 = New System.Windows.Forms.RadioButton()
        Me.optResBase_4 = New System.Windows.Forms.RadioButton()
        Me.cmdClear_2 = New System.Windows.Forms.Button()
        Me.cmdWrite_2 = New System.Windows.Forms.Button()
        Me.cmdRead_2 = New System.Windows.Forms.Button()
        Me.txtResult_2 = New System.Windows.Forms.TextBox()
        Me.txtByte_2 = New System.Windows.Forms.TextBox()
        Me.txtAddr_2 = New System.Windows.Forms.TextBox()
        Me.resultLbl_2 = New System.Windows.Forms.Label()
        Me.chkSign_2 = New System.Windows.Forms.CheckBox()
        Me.lblNumByte_2 = New System.Windows.Forms.Label()
        Me.lblAddress_2 = New System.Windows.Forms.Label()
        Me.fraResForm_2 = New System.Windows.Forms.Panel()
        Me.optResFmt_5 = New System.Windows.Forms.RadioButton()
        Me.optResFmt_4 = New System.Windows.Forms.RadioButton()
        Me.FraAddr_2 = New System.Windows.Forms.Panel()
        Me.optAddrBase_5 = New System.Windows.Forms.RadioButton()
        Me.optAddrBase_4 = New System.Windows.Forms.RadioButton()
        Me.lblMode_2 = New System.Windows.Forms.Label()
        Me.FrameLbl_2 = New System.Windows.Forms.Label()
        Me.fraMode_2 = New System.Windows.Forms.Panel()
        Me.optAddrMode_5 = New System.Windows.Forms.RadioButton()
        Me.optAddrMode_4 = New System.Windows.Forms.RadioButton()
        Me.fraData_3 = New System.Windows.Forms.Panel()
        Me.txtNote_3 = New System.Windows.Forms.TextBox()
        Me.fraResBase_3 = New System.Windows.Forms.Panel()
        Me.optResBase_7 = New System.Windows.Forms.RadioButton()
        Me.optResBase_6 = New System.Windows.Forms.RadioButton()
        Me.cmdClear_3 = New System.Windows.Forms.Button()
        Me.cmdWrite_3 = New System.Windows.Forms.Button()
        Me.cmdRead_3 = New System.Windows.Forms.Button()
        Me.txtResult_3 = New System.Windows.Forms.TextBox()
        Me.txtByte_3 = New System.Windows.Forms.TextBox()
        Me.txtAddr_3 = New System.Windows.Forms.TextBox()
        Me.resultLbl_3 = New System.Windows.Forms.Label()
        Me.chkSign_3 = New System.Windows.Forms.CheckBox()
        Me.lblNumByte_3 = New System.Windows.Forms.Label()
        Me.lblAddress_3 = New System.Windows.Forms.Label()
        Me.fraResForm_3 = New System.Windows.Forms.Panel()
        Me.optResFmt_7 = New System.Windows.Forms.RadioButton()
        Me.optResFmt_6 = New System.Windows.Forms.RadioButton()
        Me.FraAddr_3 = New System.Windows.Forms.Panel()
        Me.optAddrBase_7 = New System.Windows.Forms.RadioButton()
        Me.optAddrBase_6 = New System.Windows.Forms.RadioButton()
        Me.lblMode_3 = New System.Windows.Forms.Label()
        Me.FrameLbl_3 = New System.Windows.Forms.Label()
        Me.fraMode_3 = New System.Windows.Forms.Panel()
        Me.optAddrMode_7 = New System.Windows.Forms.RadioButton()
        Me.optAddrMode_6 = New System.Windows.Forms.RadioButton()
        Me.fraData_4 = New System.Windows.Forms.Panel()
        Me.txtNote_4 = New System.Windows.Forms.TextBox()
        Me.fraResBase_4 = New System.Windows.Forms.Panel()
        Me.optResBase_9 = New System.Windows.Forms.RadioButton()
        Me.optResBase_8 = New System.Windows.Forms.RadioButton()
        Me.cmdClear_4 = New System.Windows.Forms.Button()
        Me.cmdWrite_4 = New System.Windows.Forms.Button()
        Me.cmdRead_4 = New System.Windows.Forms.Button()
        Me.txtResult_4 = New System.Windows.Forms.TextBox()
        Me.txtByte_4 = New System.Windows.Forms.TextBox()
        Me.txtAddr_4 = New System.Windows.Forms.TextBox()
        Me.resultLbl_4 = New System.Windows.Forms.Label()
        Me.chkSign_4 = New System.Windows.Forms.CheckBox()
        Me.lblNumByte_4 = New System.Windows.Forms.Label()
        Me.lblAddress_4 = New System.Windows.Forms.Label()
        Me.fraResForm_4 = New System.Windows.Forms.Panel()
        Me.optResFmt_9 = New System.Windows.Forms.RadioButton()
        Me.optResFmt_8 = New System.Windows.Forms.RadioButton()
        Me.FraAddr_4 = New System.Windows.Forms.Panel()
        Me.optAddrBase_9 = New System.Windows.Forms.RadioButton()
        Me.optAddrBase_8 = New System.Windows.Forms.RadioButton()
        Me.lblMode_4 = New System.Windows.Forms.Label()
        Me.FrameLbl_4 = New System.Windows.Forms.Label()
        Me.fraMode_4 = New System.Windows.Forms.Panel()
        Me.optAddrMode_9 = New System.Windows.Forms.RadioButton()
        Me.optAddrMode_8 = New System.Windows.Forms.RadioButton()
        Me.cmdReadAll = New System.Windows.Forms.Button()
        Me.cmdClearAll = New System.Windows.Forms.Button()
        Me.chkPoll = New System.Windows.Forms.CheckBox()
        Me.cmpExport = New System.Windows.Forms.Button()
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.fraData_0.SuspendLayout()
        Me.fraResBase_0.SuspendLayout()
        Me.fraResForm_0.SuspendLayout()
        Me.FraAddr_0.SuspendLayout()
        Me.fraMode_0.SuspendLayout()
        Me.fraData_1.SuspendLayout()
        Me.fraResBase_1.SuspendLayout()
        Me.fraResForm_1.SuspendLayout()
        Me.FraAddr_1.SuspendLayout()
        Me.fraMode_1.SuspendLayout()
        Me.fraData_2.SuspendLayout()
        Me.fraResBase_2.SuspendLayout()
        Me.fraResForm_2.SuspendLayout()
        Me.FraAddr_2.SuspendLayout()
        Me.fraMode_2.SuspendLayout()
        Me.fraData_3.SuspendLayout()
        Me.fraResBase_3.SuspendLayout()
        Me.fraResForm_3.SuspendLayout()
        Me.FraAddr_3.SuspendLayout()
        Me.fraMode_3.SuspendLayout()
        Me.fraData_4.SuspendLayout()
        Me.fraResBase_4.SuspendLayout()
        Me.fraResForm_4.SuspendLayout()
        Me.FraAddr_4.SuspendLayout()
        Me.fraMode_4.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraData_0
        '
        Me.fraData_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraData_0.Controls.Add(Me.txtNote_0)
        Me.fraData_0.Controls.Add(Me.fraResBase_0)
        Me.fraData_0.Controls.Add(Me.cmdClear_0)
        Me.fraData_0.Controls.Add(Me.cmdWrite_0)
        Me.fraData_0.Controls.Add(Me.cmdRead_0)
        Me.fraData_0.Controls.Add(Me.txtResult_0)
        Me.fraData_0.Controls.Add(Me.txtByte_0)
        Me.fraData_0.Controls.Add(Me.txtAddr_0)
        Me.fraData_0.Controls.Add(Me.resultLbl_0)
        Me.fraData_0.Controls.Add(Me.chkSign_0)
        Me.fraData_0.Controls.Add(Me.lblNumByte_0)
        Me.fraData_0.Controls.Add(Me.lblAddress_0)
        Me.fraData_0.Controls.Add(Me.fraResForm_0)
        Me.fraData_0.Controls.Add(Me.FraAddr_0)
        Me.fraData_0.Controls.Add(Me.lblMode_0)
        Me.fraData_0.Controls.Add(Me.FrameLbl_0)
        Me.fraData_0.Controls.Add(Me.fraMode_0)
        Me.fraData_0.Location = New System.Drawing.Point(0, 0)
        Me.fraData_0.Name = "fraData_0"
        Me.fraData_0.Size = New System.Drawing.Size(1029, 152)
        Me.fraData_0.TabIndex = 0
        '
        'txtNote_0
        '
        Me.txtNote_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote_0.Location = New System.Drawing.Point(873, 3)
        Me.txtNote_0.Multiline = True
        Me.txtNote_0.Name = "txtNote_0"
        Me.txtNote_0.Size = New System.Drawing.Size(151, 144)
        Me.txtNote_0.TabIndex = 14
        '
        'fraResBase_0
        '
        Me.fraResBase_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraResBase_0.Controls.Add(Me.optResBase_1)
        Me.fraResBase_0.Controls.Add(Me.optResBase_0)
        Me.fraResBase_0.Location = New System.Drawing.Point(384, 66)
        Me.fraResBase_0.Name = "fraResBase_0"
        Me.fraResBase_0.Size = New System.Drawing.Size(64, 62)
        Me.fraResBase_0.TabIndex = 3
        '
        'optResBase_1
        '
        Me.optResBase_1.AutoSize = True
        Me.optResBase_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResBase_1.Location = New System.Drawing.Point(4, 33)
        Me.optResBase_1.Name = "optResBase_1"
        Me.optResBase_1.Size = New System.Drawing.Size(53, 23)
        Me.optResBase_1.TabIndex = 1
        Me.optResBase_1.TabStop = True
        Me.optResBase_1.Text = "Dec"
        Me.optResBase_1.UseVisualStyleBackColor = True
        '
        'optResBase_0
        '
        Me.optResBase_0.AutoSize = True
        Me.optResBase_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResBase_0.Location = New System.Drawing.Point(4, 4)
        Me.optResBase_0.Name = "optResBase_0"
        Me.optResBase_0.Size = New System.Drawing.Size(54, 23)
        Me.optResBase_0.TabIndex = 0
        Me.optResBase_0.TabStop = True
        Me.optResBase_0.Text = "Hex"
        Me.optResBase_0.UseVisualStyleBackColor = True
        '
        'cmdClear_0
        '
        Me.cmdClear_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear_0.Location = New System.Drawing.Point(779, 96)
        Me.cmdClear_0.Name = "cmdClear_0"
        Me.cmdClear_0.Size = New System.Drawing.Size(88, 31)
        Me.cmdClear_0.TabIndex = 13
        Me.cmdClear_0.Text = "CLEAR"
        Me.cmdClear_0.UseVisualStyleBackColor = True
        '
        'cmdWrite_0
        '
        Me.cmdWrite_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWrite_0.Location = New System.Drawing.Point(779, 59)
        Me.cmdWrite_0.Name = "cmdWrite_0"
        Me.cmdWrite_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWrite_0.Size = New System.Drawing.Size(88, 31)
        Me.cmdWrite_0.TabIndex = 12
        Me.cmdWrite_0.Text = "WRITE"
        Me.cmdWrite_0.UseVisualStyleBackColor = True
        '
        'cmdRead_0
        '
        Me.cmdRead_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRead_0.Location = New System.Drawing.Point(779, 22)
        Me.cmdRead_0.Name = "cmdRead_0"
        Me.cmdRead_0.Size = New System.Drawing.Size(88, 31)
        Me.cmdRead_0.TabIndex = 11
        Me.cmdRead_0.Text = "READ"
        Me.cmdRead_0.UseVisualStyleBackColor = True
        '
        'txtResult_0
        '
        Me.txtResult_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResult_0.Location = New System.Drawing.Point(454, 41)
        Me.txtResult_0.Multiline = True
        Me.txtResult_0.Name = "txtResult_0"
        Me.txtResult_0.Size = New System.Drawing.Size(319, 86)
        Me.txtResult_0.TabIndex = 10
        '
        'txtByte_0
        '
        Me.txtByte_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtByte_0.Location = New System.Drawing.Point(231, 65)
        Me.txtByte_0.Name = "txtByte_0"
        Me.txtByte_0.Size = New System.Drawing.Size(70, 27)
        Me.txtByte_0.TabIndex = 9
        '
        'txtAddr_0
        '
        Me.txtAddr_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr_0.Location = New System.Drawing.Point(151, 65)
        Me.txtAddr_0.Name = "txtAddr_0"
        Me.txtAddr_0.Size = New System.Drawing.Size(70, 27)
        Me.txtAddr_0.TabIndex = 8
        '
        'resultLbl_0
        '
        Me.resultLbl_0.AutoSize = True
        Me.resultLbl_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.resultLbl_0.Location = New System.Drawing.Point(450, 19)
        Me.resultLbl_0.Name = "resultLbl_0"
        Me.resultLbl_0.Size = New System.Drawing.Size(66, 19)
        Me.resultLbl_0.TabIndex = 7
        Me.resultLbl_0.Text = "RESULT"
        '
        'chkSign_0
        '
        Me.chkSign_0.AutoSize = True
        Me.chkSign_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSign_0.Location = New System.Drawing.Point(325, 36)
        Me.chkSign_0.Name = "chkSign_0"
        Me.chkSign_0.Size = New System.Drawing.Size(76, 23)
        Me.chkSign_0.TabIndex = 6
        Me.chkSign_0.Text = "Signed"
        Me.chkSign_0.UseVisualStyleBackColor = True
        '
        'lblNumByte_0
        '
        Me.lblNumByte_0.AutoSize = True
        Me.lblNumByte_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumByte_0.Location = New System.Drawing.Point(227, 43)
        Me.lblNumByte_0.Name = "lblNumByte_0"
        Me.lblNumByte_0.Size = New System.Drawing.Size(92, 19)
        Me.lblNumByte_0.TabIndex = 5
        Me.lblNumByte_0.Text = "# of BYTES"
        '
        'lblAddress_0
        '
        Me.lblAddress_0.AutoSize = True
        Me.lblAddress_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress_0.Location = New System.Drawing.Point(147, 43)
        Me.lblAddress_0.Name = "lblAddress_0"
        Me.lblAddress_0.Size = New System.Drawing.Size(79, 19)
        Me.lblAddress_0.TabIndex = 4
        Me.lblAddress_0.Text = "ADDRESS"
        '
        'fraResForm_0
        '
        Me.fraResForm_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraResForm_0.Controls.Add(Me.optResFmt_1)
        Me.fraResForm_0.Controls.Add(Me.optResFmt_0)
        Me.fraResForm_0.Location = New System.Drawing.Point(314, 66)
        Me.fraResForm_0.Name = "fraResForm_0"
        Me.fraResForm_0.Size = New System.Drawing.Size(64, 62)
        Me.fraResForm_0.TabIndex = 3
        '
        'optResFmt_1
        '
        Me.optResFmt_1.AutoSize = True
        Me.optResFmt_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResFmt_1.Location = New System.Drawing.Point(4, 33)
        Me.optResFmt_1.Name = "optResFmt_1"
        Me.optResFmt_1.Size = New System.Drawing.Size(54, 23)
        Me.optResFmt_1.TabIndex = 1
        Me.optResFmt_1.TabStop = True
        Me.optResFmt_1.Text = "INT"
        Me.optResFmt_1.UseVisualStyleBackColor = True
        '
        'optResFmt_0
        '
        Me.optResFmt_0.AutoSize = True
        Me.optResFmt_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResFmt_0.Location = New System.Drawing.Point(4, 4)
        Me.optResFmt_0.Name = "optResFmt_0"
        Me.optResFmt_0.Size = New System.Drawing.Size(56, 23)
        Me.optResFmt_0.TabIndex = 0
        Me.optResFmt_0.TabStop = True
        Me.optResFmt_0.Text = "BYT"
        Me.optResFmt_0.UseVisualStyleBackColor = True
        '
        'FraAddr_0
        '
        Me.FraAddr_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FraAddr_0.Controls.Add(Me.optAddrBase_1)
        Me.FraAddr_0.Controls.Add(Me.optAddrBase_0)
        Me.FraAddr_0.Location = New System.Drawing.Point(80, 66)
        Me.FraAddr_0.Name = "FraAddr_0"
        Me.FraAddr_0.Size = New System.Drawing.Size(64, 62)
        Me.FraAddr_0.TabIndex = 2
        '
        'optAddrBase_1
        '
        Me.optAddrBase_1.AutoSize = True
        Me.optAddrBase_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrBase_1.Location = New System.Drawing.Point(4, 33)
        Me.optAddrBase_1.Name = "optAddrBase_1"
        Me.optAddrBase_1.Size = New System.Drawing.Size(53, 23)
        Me.optAddrBase_1.TabIndex = 1
        Me.optAddrBase_1.TabStop = True
        Me.optAddrBase_1.Text = "Dec"
        Me.optAddrBase_1.UseVisualStyleBackColor = True
        '
        'optAddrBase_0
        '
        Me.optAddrBase_0.AutoSize = True
        Me.optAddrBase_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrBase_0.Location = New System.Drawing.Point(4, 4)
        Me.optAddrBase_0.Name = "optAddrBase_0"
        Me.optAddrBase_0.Size = New System.Drawing.Size(54, 23)
        Me.optAddrBase_0.TabIndex = 0
        Me.optAddrBase_0.TabStop = True
        Me.optAddrBase_0.Text = "Hex"
        Me.optAddrBase_0.UseVisualStyleBackColor = True
        '
        'lblMode_0
        '
        Me.lblMode_0.AutoSize = True
        Me.lblMode_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode_0.Location = New System.Drawing.Point(10, 40)
        Me.lblMode_0.Name = "lblMode_0"
        Me.lblMode_0.Size = New System.Drawing.Size(53, 19)
        Me.lblMode_0.TabIndex = 2
        Me.lblMode_0.Text = "MODE"
        '
        'FrameLbl_0
        '
        Me.FrameLbl_0.AutoSize = True
        Me.FrameLbl_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameLbl_0.Location = New System.Drawing.Point(4, 4)
        Me.FrameLbl_0.Name = "FrameLbl_0"
        Me.FrameLbl_0.Size = New System.Drawing.Size(62, 19)
        Me.FrameLbl_0.TabIndex = 1
        Me.FrameLbl_0.Text = "Frame1"
        '
        'fraMode_0
        '
        Me.fraMode_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraMode_0.Controls.Add(Me.optAddrMode_1)
        Me.fraMode_0.Controls.Add(Me.optAddrMode_0)
        Me.fraMode_0.Location = New System.Drawing.Point(10, 66)
        Me.fraMode_0.Name = "fraMode_0"
        Me.fraMode_0.Size = New System.Drawing.Size(64, 62)
        Me.fraMode_0.TabIndex = 0
        '
        'optAddrMode_1
        '
        Me.optAddrMode_1.AutoSize = True
        Me.optAddrMode_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrMode_1.Location = New System.Drawing.Point(4, 33)
        Me.optAddrMode_1.Name = "optAddrMode_1"
        Me.optAddrMode_1.Size = New System.Drawing.Size(53, 23)
        Me.optAddrMode_1.TabIndex = 1
        Me.optAddrMode_1.TabStop = True
        Me.optAddrMode_1.Text = "IDX"
        Me.optAddrMode_1.UseVisualStyleBackColor = True
        '
        'optAddrMode_0
        '
        Me.optAddrMode_0.AutoSize = True
        Me.optAddrMode_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrMode_0.Location = New System.Drawing.Point(4, 4)
        Me.optAddrMode_0.Name = "optAddrMode_0"
        Me.optAddrMode_0.Size = New System.Drawing.Size(54, 23)
        Me.optAddrMode_0.TabIndex = 0
        Me.optAddrMode_0.TabStop = True
        Me.optAddrMode_0.Text = "DIR"
        Me.optAddrMode_0.UseVisualStyleBackColor = True
        '
        'fraData_1
        '
        Me.fraData_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraData_1.Controls.Add(Me.txtNote_1)
        Me.fraData_1.Controls.Add(Me.fraResBase_1)
        Me.fraData_1.Controls.Add(Me.cmdClear_1)
        Me.fraData_1.Controls.Add(Me.cmdWrite_1)
        Me.fraData_1.Controls.Add(Me.cmdRead_1)
        Me.fraData_1.Controls.Add(Me.txtResult_1)
        Me.fraData_1.Controls.Add(Me.txtByte_1)
        Me.fraData_1.Controls.Add(Me.txtAddr_1)
        Me.fraData_1.Controls.Add(Me.resultLbl_1)
        Me.fraData_1.Controls.Add(Me.chkSign_1)
        Me.fraData_1.Controls.Add(Me.lblNumByte_1)
        Me.fraData_1.Controls.Add(Me.lblAddress_1)
        Me.fraData_1.Controls.Add(Me.fraResForm_1)
        Me.fraData_1.Controls.Add(Me.FraAddr_1)
        Me.fraData_1.Controls.Add(Me.lblMode_1)
        Me.fraData_1.Controls.Add(Me.FrameLbl_1)
        Me.fraData_1.Controls.Add(Me.fraMode_1)
        Me.fraData_1.Location = New System.Drawing.Point(0, 158)
        Me.fraData_1.Name = "fraData_1"
        Me.fraData_1.Size = New System.Drawing.Size(1029, 152)
        Me.fraData_1.TabIndex = 14
        '
        'txtNote_1
        '
        Me.txtNote_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote_1.Location = New System.Drawing.Point(873, 3)
        Me.txtNote_1.Multiline = True
        Me.txtNote_1.Name = "txtNote_1"
        Me.txtNote_1.Size = New System.Drawing.Size(151, 144)
        Me.txtNote_1.TabIndex = 15
        '
        'fraResBase_1
        '
        Me.fraResBase_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraResBase_1.Controls.Add(Me.optResBase_3)
        Me.fraResBase_1.Controls.Add(Me.optResBase_2)
        Me.fraResBase_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraResBase_1.Location = New System.Drawing.Point(384, 66)
        Me.fraResBase_1.Name = "fraResBase_1"
        Me.fraResBase_1.Size = New System.Drawing.Size(64, 62)
        Me.fraResBase_1.TabIndex = 3
        '
        'optResBase_3
        '
        Me.optResBase_3.AutoSize = True
        Me.optResBase_3.Location = New System.Drawing.Point(4, 27)
        Me.optResBase_3.Name = "optResBase_3"
        Me.optResBase_3.Size = New System.Drawing.Size(53, 23)
        Me.optResBase_3.TabIndex = 1
        Me.optResBase_3.TabStop = True
        Me.optResBase_3.Text = "Dec"
        Me.optResBase_3.UseVisualStyleBackColor = True
        '
        'optResBase_2
        '
        Me.optResBase_2.AutoSize = True
        Me.optResBase_2.Location = New System.Drawing.Point(4, 4)
        Me.optResBase_2.Name = "optResBase_2"
        Me.optResBase_2.Size = New System.Drawing.Size(54, 23)
        Me.optResBase_2.TabIndex = 0
        Me.optResBase_2.TabStop = True
        Me.optResBase_2.Text = "Hex"
        Me.optResBase_2.UseVisualStyleBackColor = True
        '
        'cmdClear_1
        '
        Me.cmdClear_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear_1.Location = New System.Drawing.Point(779, 96)
        Me.cmdClear_1.Name = "cmdClear_1"
        Me.cmdClear_1.Size = New System.Drawing.Size(88, 31)
        Me.cmdClear_1.TabIndex = 13
        Me.cmdClear_1.Text = "CLEAR"
        Me.cmdClear_1.UseVisualStyleBackColor = True
        '
        'cmdWrite_1
        '
        Me.cmdWrite_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWrite_1.Location = New System.Drawing.Point(779, 59)
        Me.cmdWrite_1.Name = "cmdWrite_1"
        Me.cmdWrite_1.Size = New System.Drawing.Size(88, 31)
        Me.cmdWrite_1.TabIndex = 12
        Me.cmdWrite_1.Text = "WRITE"
        Me.cmdWrite_1.UseVisualStyleBackColor = True
        '
        'cmdRead_1
        '
        Me.cmdRead_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRead_1.Location = New System.Drawing.Point(779, 22)
        Me.cmdRead_1.Name = "cmdRead_1"
        Me.cmdRead_1.Size = New System.Drawing.Size(88, 31)
        Me.cmdRead_1.TabIndex = 11
        Me.cmdRead_1.Text = "READ"
        Me.cmdRead_1.UseVisualStyleBackColor = True
        '
        'txtResult_1
        '
        Me.txtResult_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResult_1.Location = New System.Drawing.Point(454, 41)
        Me.txtResult_1.Multiline = True
        Me.txtResult_1.Name = "txtResult_1"
        Me.txtResult_1.Size = New System.Drawing.Size(319, 86)
        Me.txtResult_1.TabIndex = 10
        '
        'txtByte_1
        '
        Me.txtByte_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtByte_1.Location = New System.Drawing.Point(231, 65)
        Me.txtByte_1.Name = "txtByte_1"
        Me.txtByte_1.Size = New System.Drawing.Size(70, 27)
        Me.txtByte_1.TabIndex = 9
        '
        'txtAddr_1
        '
        Me.txtAddr_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr_1.Location = New System.Drawing.Point(151, 65)
        Me.txtAddr_1.Name = "txtAddr_1"
        Me.txtAddr_1.Size = New System.Drawing.Size(70, 27)
        Me.txtAddr_1.TabIndex = 8
        '
        'resultLbl_1
        '
        Me.resultLbl_1.AutoSize = True
        Me.resultLbl_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.resultLbl_1.Location = New System.Drawing.Point(450, 19)
        Me.resultLbl_1.Name = "resultLbl_1"
        Me.resultLbl_1.Size = New System.Drawing.Size(66, 19)
        Me.resultLbl_1.TabIndex = 7
        Me.resultLbl_1.Text = "RESULT"
        '
        'chkSign_1
        '
        Me.chkSign_1.AutoSize = True
        Me.chkSign_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSign_1.Location = New System.Drawing.Point(325, 36)
        Me.chkSign_1.Name = "chkSign_1"
        Me.chkSign_1.Size = New System.Drawing.Size(76, 23)
        Me.chkSign_1.TabIndex = 6
        Me.chkSign_1.Text = "Signed"
        Me.chkSign_1.UseVisualStyleBackColor = True
        '
        'lblNumByte_1
        '
        Me.lblNumByte_1.AutoSize = True
        Me.lblNumByte_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumByte_1.Location = New System.Drawing.Point(227, 43)
        Me.lblNumByte_1.Name = "lblNumByte_1"
        Me.lblNumByte_1.Size = New System.Drawing.Size(92, 19)
        Me.lblNumByte_1.TabIndex = 5
        Me.lblNumByte_1.Text = "# of BYTES"
        '
        'lblAddress_1
        '
        Me.lblAddress_1.AutoSize = True
        Me.lblAddress_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress_1.Location = New System.Drawing.Point(147, 43)
        Me.lblAddress_1.Name = "lblAddress_1"
        Me.lblAddress_1.Size = New System.Drawing.Size(79, 19)
        Me.lblAddress_1.TabIndex = 4
        Me.lblAddress_1.Text = "ADDRESS"
        '
        'fraResForm_1
        '
        Me.fraResForm_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraResForm_1.Controls.Add(Me.optResFmt_3)
        Me.fraResForm_1.Controls.Add(Me.optResFmt_2)
        Me.fraResForm_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraResForm_1.Location = New System.Drawing.Point(314, 66)
        Me.fraResForm_1.Name = "fraResForm_1"
        Me.fraResForm_1.Size = New System.Drawing.Size(64, 62)
        Me.fraResForm_1.TabIndex = 3
        '
        'optResFmt_3
        '
        Me.optResFmt_3.AutoSize = True
        Me.optResFmt_3.Location = New System.Drawing.Point(4, 27)
        Me.optResFmt_3.Name = "optResFmt_3"
        Me.optResFmt_3.Size = New System.Drawing.Size(54, 23)
        Me.optResFmt_3.TabIndex = 1
        Me.optResFmt_3.TabStop = True
        Me.optResFmt_3.Text = "INT"
        Me.optResFmt_3.UseVisualStyleBackColor = True
        '
        'optResFmt_2
        '
        Me.optResFmt_2.AutoSize = True
        Me.optResFmt_2.Location = New System.Drawing.Point(4, 4)
        Me.optResFmt_2.Name = "optResFmt_2"
        Me.optResFmt_2.Size = New System.Drawing.Size(56, 23)
        Me.optResFmt_2.TabIndex = 0
        Me.optResFmt_2.TabStop = True
        Me.optResFmt_2.Text = "BYT"
        Me.optResFmt_2.UseVisualStyleBackColor = True
        '
        'FraAddr_1
        '
        Me.FraAddr_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FraAddr_1.Controls.Add(Me.optAddrBase_3)
        Me.FraAddr_1.Controls.Add(Me.optAddrBase_2)
        Me.FraAddr_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FraAddr_1.Location = New System.Drawing.Point(80, 66)
        Me.FraAddr_1.Name = "FraAddr_1"
        Me.FraAddr_1.Size = New System.Drawing.Size(64, 62)
        Me.FraAddr_1.TabIndex = 2
        '
        'optAddrBase_3
        '
        Me.optAddrBase_3.AutoSize = True
        Me.optAddrBase_3.Location = New System.Drawing.Point(4, 27)
        Me.optAddrBase_3.Name = "optAddrBase_3"
        Me.optAddrBase_3.Size = New System.Drawing.Size(53, 23)
        Me.optAddrBase_3.TabIndex = 1
        Me.optAddrBase_3.TabStop = True
        Me.optAddrBase_3.Text = "Dec"
        Me.optAddrBase_3.UseVisualStyleBackColor = True
        '
        'optAddrBase_2
        '
        Me.optAddrBase_2.AutoSize = True
        Me.optAddrBase_2.Location = New System.Drawing.Point(4, 4)
        Me.optAddrBase_2.Name = "optAddrBase_2"
        Me.optAddrBase_2.Size = New System.Drawing.Size(54, 23)
        Me.optAddrBase_2.TabIndex = 0
        Me.optAddrBase_2.TabStop = True
        Me.optAddrBase_2.Text = "Hex"
        Me.optAddrBase_2.UseVisualStyleBackColor = True
        '
        'lblMode_1
        '
        Me.lblMode_1.AutoSize = True
        Me.lblMode_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode_1.Location = New System.Drawing.Point(10, 40)
        Me.lblMode_1.Name = "lblMode_1"
        Me.lblMode_1.Size = New System.Drawing.Size(53, 19)
        Me.lblMode_1.TabIndex = 2
        Me.lblMode_1.Text = "MODE"
        '
        'FrameLbl_1
        '
        Me.FrameLbl_1.AutoSize = True
        Me.FrameLbl_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameLbl_1.Location = New System.Drawing.Point(4, 4)
        Me.FrameLbl_1.Name = "FrameLbl_1"
        Me.FrameLbl_1.Size = New System.Drawing.Size(62, 19)
        Me.FrameLbl_1.TabIndex = 1
        Me.FrameLbl_1.Text = "Frame2"
        '
        'fraMode_1
        '
        Me.fraMode_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraMode_1.Controls.Add(Me.optAddrMode_3)
        Me.fraMode_1.Controls.Add(Me.optAddrMode_2)
        Me.fraMode_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMode_1.Location = New System.Drawing.Point(10, 66)
        Me.fraMode_1.Name = "fraMode_1"
        Me.fraMode_1.Size = New System.Drawing.Size(64, 62)
        Me.fraMode_1.TabIndex = 0
        '
        'optAddrMode_3
        '
        Me.optAddrMode_3.AutoSize = True
        Me.optAddrMode_3.Location = New System.Drawing.Point(4, 27)
        Me.optAddrMode_3.Name = "optAddrMode_3"
        Me.optAddrMode_3.Size = New System.Drawing.Size(53, 23)
        Me.optAddrMode_3.TabIndex = 1
        Me.optAddrMode_3.TabStop = True
        Me.optAddrMode_3.Text = "IDX"
        Me.optAddrMode_3.UseVisualStyleBackColor = True
        '
        'optAddrMode_2
        '
        Me.optAddrMode_2.AutoSize = True
        Me.optAddrMode_2.Location = New System.Drawing.Point(4, 4)
        Me.optAddrMode_2.Name = "optAddrMode_2"
        Me.optAddrMode_2.Size = New System.Drawing.Size(54, 23)
        Me.optAddrMode_2.TabIndex = 0
        Me.optAddrMode_2.TabStop = True
        Me.optAddrMode_2.Text = "DIR"
        Me.optAddrMode_2.UseVisualStyleBackColor = True
        '
        'fraData_2
        '
        Me.fraData_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraData_2.Controls.Add(Me.txtNote_2)
        Me.fraData_2.Controls.Add(Me.fraResBase_2)
        Me.fraData_2.Controls.Add(Me.cmdClear_2)
        Me.fraData_2.Controls.Add(Me.cmdWrite_2)
        Me.fraData_2.Controls.Add(Me.cmdRead_2)
        Me.fraData_2.Controls.Add(Me.txtResult_2)
        Me.fraData_2.Controls.Add(Me.txtByte_2)
        Me.fraData_2.Controls.Add(Me.txtAddr_2)
        Me.fraData_2.Controls.Add(Me.resultLbl_2)
        Me.fraData_2.Controls.Add(Me.chkSign_2)
        Me.fraData_2.Controls.Add(Me.lblNumByte_2)
        Me.fraData_2.Controls.Add(Me.lblAddress_2)
        Me.fraData_2.Controls.Add(Me.fraResForm_2)
        Me.fraData_2.Controls.Add(Me.FraAddr_2)
        Me.fraData_2.Controls.Add(Me.lblMode_2)
        Me.fraData_2.Controls.Add(Me.FrameLbl_2)
        Me.fraData_2.Controls.Add(Me.fraMode_2)
        Me.fraData_2.Location = New System.Drawing.Point(0, 316)
        Me.fraData_2.Name = "fraData_2"
        Me.fraData_2.Size = New System.Drawing.Size(1029, 152)
        Me.fraData_2.TabIndex = 15
        '
        'txtNote_2
        '
        Me.txtNote_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote_2.Location = New System.Drawing.Point(873, 3)
        Me.txtNote_2.Multiline = True
        Me.txtNote_2.Name = "txtNote_2"
        Me.txtNote_2.Size = New System.Drawing.Size(151, 144)
        Me.txtNote_2.TabIndex = 16
        '
        'fraResBase_2
        '
        Me.fraResBase_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraResBase_2.Controls.Add(Me.optResBase_5)
        Me.fraResBase_2.Controls.Add(Me.optResBase_4)
        Me.fraResBase_2.Location = New System.Drawing.Point(384, 66)
        Me.fraResBase_2.Name = "fraResBase_2"
        Me.fraResBase_2.Size = New System.Drawing.Size(64, 62)
        Me.fraResBase_2.TabIndex = 3
        '
        'optResBase_5
        '
        Me.optResBase_5.AutoSize = True
        Me.optResBase_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResBase_5.Location = New System.Drawing.Point(4, 27)
        Me.optResBase_5.Name = "optResBase_5"
        Me.optResBase_5.Size = New System.Drawing.Size(53, 23)
        Me.optResBase_5.TabIndex = 1
        Me.optResBase_5.TabStop = True
        Me.optResBase_5.Text = "Dec"
        Me.optResBase_5.UseVisualStyleBackColor = True
        '
        'optResBase_4
        '
        Me.optResBase_4.AutoSize = True
        Me.optResBase_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResBase_4.Location = New System.Drawing.Point(4, 4)
        Me.optResBase_4.Name = "optResBase_4"
        Me.optResBase_4.Size = New System.Drawing.Size(54, 23)
        Me.optResBase_4.TabIndex = 0
        Me.optResBase_4.TabStop = True
        Me.optResBase_4.Text = "Hex"
        Me.optResBase_4.UseVisualStyleBackColor = True
        '
        'cmdClear_2
        '
        Me.cmdClear_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear_2.Location = New System.Drawing.Point(779, 96)
        Me.cmdClear_2.Name = "cmdClear_2"
        Me.cmdClear_2.Size = New System.Drawing.Size(88, 31)
        Me.cmdClear_2.TabIndex = 13
        Me.cmdClear_2.Text = "CLEAR"
        Me.cmdClear_2.UseVisualStyleBackColor = True
        '
        'cmdWrite_2
        '
        Me.cmdWrite_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWrite_2.Location = New System.Drawing.Point(779, 59)
        Me.cmdWrite_2.Name = "cmdWrite_2"
        Me.cmdWrite_2.Size = New System.Drawing.Size(88, 31)
        Me.cmdWrite_2.TabIndex = 12
        Me.cmdWrite_2.Text = "WRITE"
        Me.cmdWrite_2.UseVisualStyleBackColor = True
        '
        'cmdRead_2
        '
        Me.cmdRead_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRead_2.Location = New System.Drawing.Point(779, 22)
        Me.cmdRead_2.Name = "cmdRead_2"
        Me.cmdRead_2.Size = New System.Drawing.Size(88, 31)
        Me.cmdRead_2.TabIndex = 11
        Me.cmdRead_2.Text = "READ"
        Me.cmdRead_2.UseVisualStyleBackColor = True
        '
        'txtResult_2
        '
        Me.txtResult_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResult_2.Location = New System.Drawing.Point(454, 41)
        Me.txtResult_2.Multiline = True
        Me.txtResult_2.Name = "txtResult_2"
        Me.txtResult_2.Size = New System.Drawing.Size(319, 86)
        Me.txtResult_2.TabIndex = 10
        '
        'txtByte_2
        '
        Me.txtByte_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtByte_2.Location = New System.Drawing.Point(231, 65)
        Me.txtByte_2.Name = "txtByte_2"
        Me.txtByte_2.Size = New System.Drawing.Size(70, 27)
        Me.txtByte_2.TabIndex = 9
        '
        'txtAddr_2
        '
        Me.txtAddr_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr_2.Location = New System.Drawing.Point(151, 65)
        Me.txtAddr_2.Name = "txtAddr_2"
        Me.txtAddr_2.Size = New System.Drawing.Size(70, 27)
        Me.txtAddr_2.TabIndex = 8
        '
        'resultLbl_2
        '
        Me.resultLbl_2.AutoSize = True
        Me.resultLbl_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.resultLbl_2.Location = New System.Drawing.Point(450, 19)
        Me.resultLbl_2.Name = "resultLbl_2"
        Me.resultLbl_2.Size = New System.Drawing.Size(66, 19)
        Me.resultLbl_2.TabIndex = 7
        Me.resultLbl_2.Text = "RESULT"
        '
        'chkSign_2
        '
        Me.chkSign_2.AutoSize = True
        Me.chkSign_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSign_2.Location = New System.Drawing.Point(325, 36)
        Me.chkSign_2.Name = "chkSign_2"
        Me.chkSign_2.Size = New System.Drawing.Size(76, 23)
        Me.chkSign_2.TabIndex = 6
        Me.chkSign_2.Text = "Signed"
        Me.chkSign_2.UseVisualStyleBackColor = True
        '
        'lblNumByte_2
        '
        Me.lblNumByte_2.AutoSize = True
        Me.lblNumByte_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumByte_2.Location = New System.Drawing.Point(227, 43)
        Me.lblNumByte_2.Name = "lblNumByte_2"
        Me.lblNumByte_2.Size = New System.Drawing.Size(92, 19)
        Me.lblNumByte_2.TabIndex = 5
        Me.lblNumByte_2.Text = "# of BYTES"
        '
        'lblAddress_2
        '
        Me.lblAddress_2.AutoSize = True
        Me.lblAddress_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress_2.Location = New System.Drawing.Point(147, 43)
        Me.lblAddress_2.Name = "lblAddress_2"
        Me.lblAddress_2.Size = New System.Drawing.Size(79, 19)
        Me.lblAddress_2.TabIndex = 4
        Me.lblAddress_2.Text = "ADDRESS"
        '
        'fraResForm_2
        '
        Me.fraResForm_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraResForm_2.Controls.Add(Me.optResFmt_5)
        Me.fraResForm_2.Controls.Add(Me.optResFmt_4)
        Me.fraResForm_2.Location = New System.Drawing.Point(314, 66)
        Me.fraResForm_2.Name = "fraResForm_2"
        Me.fraResForm_2.Size = New System.Drawing.Size(64, 62)
        Me.fraResForm_2.TabIndex = 3
        '
        'optResFmt_5
        '
        Me.optResFmt_5.AutoSize = True
        Me.optResFmt_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResFmt_5.Location = New System.Drawing.Point(4, 27)
        Me.optResFmt_5.Name = "optResFmt_5"
        Me.optResFmt_5.Size = New System.Drawing.Size(54, 23)
        Me.optResFmt_5.TabIndex = 1
        Me.optResFmt_5.TabStop = True
        Me.optResFmt_5.Text = "INT"
        Me.optResFmt_5.UseVisualStyleBackColor = True
        '
        'optResFmt_4
        '
        Me.optResFmt_4.AutoSize = True
        Me.optResFmt_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResFmt_4.Location = New System.Drawing.Point(4, 4)
        Me.optResFmt_4.Name = "optResFmt_4"
        Me.optResFmt_4.Size = New System.Drawing.Size(56, 23)
        Me.optResFmt_4.TabIndex = 0
        Me.optResFmt_4.TabStop = True
        Me.optResFmt_4.Text = "BYT"
        Me.optResFmt_4.UseVisualStyleBackColor = True
        '
        'FraAddr_2
        '
        Me.FraAddr_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FraAddr_2.Controls.Add(Me.optAddrBase_5)
        Me.FraAddr_2.Controls.Add(Me.optAddrBase_4)
        Me.FraAddr_2.Location = New System.Drawing.Point(80, 66)
        Me.FraAddr_2.Name = "FraAddr_2"
        Me.FraAddr_2.Size = New System.Drawing.Size(64, 62)
        Me.FraAddr_2.TabIndex = 2
        '
        'optAddrBase_5
        '
        Me.optAddrBase_5.AutoSize = True
        Me.optAddrBase_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrBase_5.Location = New System.Drawing.Point(4, 27)
        Me.optAddrBase_5.Name = "optAddrBase_5"
        Me.optAddrBase_5.Size = New System.Drawing.Size(53, 23)
        Me.optAddrBase_5.TabIndex = 1
        Me.optAddrBase_5.TabStop = True
        Me.optAddrBase_5.Text = "Dec"
        Me.optAddrBase_5.UseVisualStyleBackColor = True
        '
        'optAddrBase_4
        '
        Me.optAddrBase_4.AutoSize = True
        Me.optAddrBase_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrBase_4.Location = New System.Drawing.Point(4, 4)
        Me.optAddrBase_4.Name = "optAddrBase_4"
        Me.optAddrBase_4.Size = New System.Drawing.Size(54, 23)
        Me.optAddrBase_4.TabIndex = 0
        Me.optAddrBase_4.TabStop = True
        Me.optAddrBase_4.Text = "Hex"
        Me.optAddrBase_4.UseVisualStyleBackColor = True
        '
        'lblMode_2
        '
        Me.lblMode_2.AutoSize = True
        Me.lblMode_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode_2.Location = New System.Drawing.Point(10, 40)
        Me.lblMode_2.Name = "lblMode_2"
        Me.lblMode_2.Size = New System.Drawing.Size(53, 19)
        Me.lblMode_2.TabIndex = 2
        Me.lblMode_2.Text = "MODE"
        '
        'FrameLbl_2
        '
        Me.FrameLbl_2.AutoSize = True
        Me.FrameLbl_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameLbl_2.Location = New System.Drawing.Point(4, 4)
        Me.FrameLbl_2.Name = "FrameLbl_2"
        Me.FrameLbl_2.Size = New System.Drawing.Size(62, 19)
        Me.FrameLbl_2.TabIndex = 1
        Me.FrameLbl_2.Text = "Frame3"
        '
        'fraMode_2
        '
        Me.fraMode_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraMode_2.Controls.Add(Me.optAddrMode_5)
        Me.fraMode_2.Controls.Add(Me.optAddrMode_4)
        Me.fraMode_2.Location = New System.Drawing.Point(10, 66)
        Me.fraMode_2.Name = "fraMode_2"
        Me.fraMode_2.Size = New System.Drawing.Size(64, 62)
        Me.fraMode_2.TabIndex = 0
        '
        'optAddrMode_5
        '
        Me.optAddrMode_5.AutoSize = True
        Me.optAddrMode_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrMode_5.Location = New System.Drawing.Point(4, 27)
        Me.optAddrMode_5.Name = "optAddrMode_5"
        Me.optAddrMode_5.Size = New System.Drawing.Size(53, 23)
        Me.optAddrMode_5.TabIndex = 1
        Me.optAddrMode_5.TabStop = True
        Me.optAddrMode_5.Text = "IDX"
        Me.optAddrMode_5.UseVisualStyleBackColor = True
        '
        'optAddrMode_4
        '
        Me.optAddrMode_4.AutoSize = True
        Me.optAddrMode_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrMode_4.Location = New System.Drawing.Point(4, 4)
        Me.optAddrMode_4.Name = "optAddrMode_4"
        Me.optAddrMode_4.Size = New System.Drawing.Size(54, 23)
        Me.optAddrMode_4.TabIndex = 0
        Me.optAddrMode_4.TabStop = True
        Me.optAddrMode_4.Text = "DIR"
        Me.optAddrMode_4.UseVisualStyleBackColor = True
        '
        'fraData_3
        '
        Me.fraData_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraData_3.Controls.Add(Me.txtNote_3)
        Me.fraData_3.Controls.Add(Me.fraResBase_3)
        Me.fraData_3.Controls.Add(Me.cmdClear_3)
        Me.fraData_3.Controls.Add(Me.cmdWrite_3)
        Me.fraData_3.Controls.Add(Me.cmdRead_3)
        Me.fraData_3.Controls.Add(Me.txtResult_3)
        Me.fraData_3.Controls.Add(Me.txtByte_3)
        Me.fraData_3.Controls.Add(Me.txtAddr_3)
        Me.fraData_3.Controls.Add(Me.resultLbl_3)
        Me.fraData_3.Controls.Add(Me.chkSign_3)
        Me.fraData_3.Controls.Add(Me.lblNumByte_3)
        Me.fraData_3.Controls.Add(Me.lblAddress_3)
        Me.fraData_3.Controls.Add(Me.fraResForm_3)
        Me.fraData_3.Controls.Add(Me.FraAddr_3)
        Me.fraData_3.Controls.Add(Me.lblMode_3)
        Me.fraData_3.Controls.Add(Me.FrameLbl_3)
        Me.fraData_3.Controls.Add(Me.fraMode_3)
        Me.fraData_3.Location = New System.Drawing.Point(0, 474)
        Me.fraData_3.Name = "fraData_3"
        Me.fraData_3.Size = New System.Drawing.Size(1029, 152)
        Me.fraData_3.TabIndex = 16
        '
        'txtNote_3
        '
        Me.txtNote_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote_3.Location = New System.Drawing.Point(873, 1)
        Me.txtNote_3.Multiline = True
        Me.txtNote_3.Name = "txtNote_3"
        Me.txtNote_3.Size = New System.Drawing.Size(151, 144)
        Me.txtNote_3.TabIndex = 16
        '
        'fraResBase_3
        '
        Me.fraResBase_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraResBase_3.Controls.Add(Me.optResBase_7)
        Me.fraResBase_3.Controls.Add(Me.optResBase_6)
        Me.fraResBase_3.Location = New System.Drawing.Point(384, 66)
        Me.fraResBase_3.Name = "fraResBase_3"
        Me.fraResBase_3.Size = New System.Drawing.Size(64, 62)
        Me.fraResBase_3.TabIndex = 3
        '
        'optResBase_7
        '
        Me.optResBase_7.AutoSize = True
        Me.optResBase_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResBase_7.Location = New System.Drawing.Point(4, 27)
        Me.optResBase_7.Name = "optResBase_7"
        Me.optResBase_7.Size = New System.Drawing.Size(53, 23)
        Me.optResBase_7.TabIndex = 1
        Me.optResBase_7.TabStop = True
        Me.optResBase_7.Text = "Dec"
        Me.optResBase_7.UseVisualStyleBackColor = True
        '
        'optResBase_6
        '
        Me.optResBase_6.AutoSize = True
        Me.optResBase_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResBase_6.Location = New System.Drawing.Point(4, 4)
        Me.optResBase_6.Name = "optResBase_6"
        Me.optResBase_6.Size = New System.Drawing.Size(54, 23)
        Me.optResBase_6.TabIndex = 0
        Me.optResBase_6.TabStop = True
        Me.optResBase_6.Text = "Hex"
        Me.optResBase_6.UseVisualStyleBackColor = True
        '
        'cmdClear_3
        '
        Me.cmdClear_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear_3.Location = New System.Drawing.Point(779, 96)
        Me.cmdClear_3.Name = "cmdClear_3"
        Me.cmdClear_3.Size = New System.Drawing.Size(88, 31)
        Me.cmdClear_3.TabIndex = 13
        Me.cmdClear_3.Text = "CLEAR"
        Me.cmdClear_3.UseVisualStyleBackColor = True
        '
        'cmdWrite_3
        '
        Me.cmdWrite_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWrite_3.Location = New System.Drawing.Point(779, 59)
        Me.cmdWrite_3.Name = "cmdWrite_3"
        Me.cmdWrite_3.Size = New System.Drawing.Size(88, 31)
        Me.cmdWrite_3.TabIndex = 12
        Me.cmdWrite_3.Text = "WRITE"
        Me.cmdWrite_3.UseVisualStyleBackColor = True
        '
        'cmdRead_3
        '
        Me.cmdRead_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRead_3.Location = New System.Drawing.Point(779, 22)
        Me.cmdRead_3.Name = "cmdRead_3"
        Me.cmdRead_3.Size = New System.Drawing.Size(88, 31)
        Me.cmdRead_3.TabIndex = 11
        Me.cmdRead_3.Text = "READ"
        Me.cmdRead_3.UseVisualStyleBackColor = True
        '
        'txtResult_3
        '
        Me.txtResult_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResult_3.Location = New System.Drawing.Point(454, 41)
        Me.txtResult_3.Multiline = True
        Me.txtResult_3.Name = "txtResult_3"
        Me.txtResult_3.Size = New System.Drawing.Size(319, 86)
        Me.txtResult_3.TabIndex = 10
        '
        'txtByte_3
        '
        Me.txtByte_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtByte_3.Location = New System.Drawing.Point(231, 65)
        Me.txtByte_3.Name = "txtByte_3"
        Me.txtByte_3.Size = New System.Drawing.Size(70, 27)
        Me.txtByte_3.TabIndex = 9
        '
        'txtAddr_3
        '
        Me.txtAddr_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr_3.Location = New System.Drawing.Point(151, 65)
        Me.txtAddr_3.Name = "txtAddr_3"
        Me.txtAddr_3.Size = New System.Drawing.Size(70, 27)
        Me.txtAddr_3.TabIndex = 8
        '
        'resultLbl_3
        '
        Me.resultLbl_3.AutoSize = True
        Me.resultLbl_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.resultLbl_3.Location = New System.Drawing.Point(450, 19)
        Me.resultLbl_3.Name = "resultLbl_3"
        Me.resultLbl_3.Size = New System.Drawing.Size(66, 19)
        Me.resultLbl_3.TabIndex = 7
        Me.resultLbl_3.Text = "RESULT"
        '
        'chkSign_3
        '
        Me.chkSign_3.AutoSize = True
        Me.chkSign_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSign_3.Location = New System.Drawing.Point(325, 36)
        Me.chkSign_3.Name = "chkSign_3"
        Me.chkSign_3.Size = New System.Drawing.Size(76, 23)
        Me.chkSign_3.TabIndex = 6
        Me.chkSign_3.Text = "Signed"
        Me.chkSign_3.UseVisualStyleBackColor = True
        '
        'lblNumByte_3
        '
        Me.lblNumByte_3.AutoSize = True
        Me.lblNumByte_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumByte_3.Location = New System.Drawing.Point(227, 43)
        Me.lblNumByte_3.Name = "lblNumByte_3"
        Me.lblNumByte_3.Size = New System.Drawing.Size(92, 19)
        Me.lblNumByte_3.TabIndex = 5
        Me.lblNumByte_3.Text = "# of BYTES"
        '
        'lblAddress_3
        '
        Me.lblAddress_3.AutoSize = True
        Me.lblAddress_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress_3.Location = New System.Drawing.Point(147, 43)
        Me.lblAddress_3.Name = "lblAddress_3"
        Me.lblAddress_3.Size = New System.Drawing.Size(79, 19)
        Me.lblAddress_3.TabIndex = 4
        Me.lblAddress_3.Text = "ADDRESS"
        '
        'fraResForm_3
        '
        Me.fraResForm_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraResForm_3.Controls.Add(Me.optResFmt_7)
        Me.fraResForm_3.Controls.Add(Me.optResFmt_6)
        Me.fraResForm_3.Location = New System.Drawing.Point(314, 66)
        Me.fraResForm_3.Name = "fraResForm_3"
        Me.fraResForm_3.Size = New System.Drawing.Size(64, 62)
        Me.fraResForm_3.TabIndex = 3
        '
        'optResFmt_7
        '
        Me.optResFmt_7.AutoSize = True
        Me.optResFmt_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResFmt_7.Location = New System.Drawing.Point(4, 27)
        Me.optResFmt_7.Name = "optResFmt_7"
        Me.optResFmt_7.Size = New System.Drawing.Size(54, 23)
        Me.optResFmt_7.TabIndex = 1
        Me.optResFmt_7.TabStop = True
        Me.optResFmt_7.Text = "INT"
        Me.optResFmt_7.UseVisualStyleBackColor = True
        '
        'optResFmt_6
        '
        Me.optResFmt_6.AutoSize = True
        Me.optResFmt_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResFmt_6.Location = New System.Drawing.Point(4, 4)
        Me.optResFmt_6.Name = "optResFmt_6"
        Me.optResFmt_6.Size = New System.Drawing.Size(56, 23)
        Me.optResFmt_6.TabIndex = 0
        Me.optResFmt_6.TabStop = True
        Me.optResFmt_6.Text = "BYT"
        Me.optResFmt_6.UseVisualStyleBackColor = True
        '
        'FraAddr_3
        '
        Me.FraAddr_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FraAddr_3.Controls.Add(Me.optAddrBase_7)
        Me.FraAddr_3.Controls.Add(Me.optAddrBase_6)
        Me.FraAddr_3.Location = New System.Drawing.Point(80, 66)
        Me.FraAddr_3.Name = "FraAddr_3"
        Me.FraAddr_3.Size = New System.Drawing.Size(64, 62)
        Me.FraAddr_3.TabIndex = 2
        '
        'optAddrBase_7
        '
        Me.optAddrBase_7.AutoSize = True
        Me.optAddrBase_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrBase_7.Location = New System.Drawing.Point(4, 27)
        Me.optAddrBase_7.Name = "optAddrBase_7"
        Me.optAddrBase_7.Size = New System.Drawing.Size(53, 23)
        Me.optAddrBase_7.TabIndex = 1
        Me.optAddrBase_7.TabStop = True
        Me.optAddrBase_7.Text = "Dec"
        Me.optAddrBase_7.UseVisualStyleBackColor = True
        '
        'optAddrBase_6
        '
        Me.optAddrBase_6.AutoSize = True
        Me.optAddrBase_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrBase_6.Location = New System.Drawing.Point(4, 4)
        Me.optAddrBase_6.Name = "optAddrBase_6"
        Me.optAddrBase_6.Size = New System.Drawing.Size(54, 23)
        Me.optAddrBase_6.TabIndex = 0
        Me.optAddrBase_6.TabStop = True
        Me.optAddrBase_6.Text = "Hex"
        Me.optAddrBase_6.UseVisualStyleBackColor = True
        '
        'lblMode_3
        '
        Me.lblMode_3.AutoSize = True
        Me.lblMode_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode_3.Location = New System.Drawing.Point(10, 40)
        Me.lblMode_3.Name = "lblMode_3"
        Me.lblMode_3.Size = New System.Drawing.Size(53, 19)
        Me.lblMode_3.TabIndex = 2
        Me.lblMode_3.Text = "MODE"
        '
        'FrameLbl_3
        '
        Me.FrameLbl_3.AutoSize = True
        Me.FrameLbl_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameLbl_3.Location = New System.Drawing.Point(4, 4)
        Me.FrameLbl_3.Name = "FrameLbl_3"
        Me.FrameLbl_3.Size = New System.Drawing.Size(62, 19)
        Me.FrameLbl_3.TabIndex = 1
        Me.FrameLbl_3.Text = "Frame4"
        '
        'fraMode_3
        '
        Me.fraMode_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraMode_3.Controls.Add(Me.optAddrMode_7)
        Me.fraMode_3.Controls.Add(Me.optAddrMode_6)
        Me.fraMode_3.Location = New System.Drawing.Point(10, 66)
        Me.fraMode_3.Name = "fraMode_3"
        Me.fraMode_3.Size = New System.Drawing.Size(64, 62)
        Me.fraMode_3.TabIndex = 0
        '
        'optAddrMode_7
        '
        Me.optAddrMode_7.AutoSize = True
        Me.optAddrMode_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrMode_7.Location = New System.Drawing.Point(4, 27)
        Me.optAddrMode_7.Name = "optAddrMode_7"
        Me.optAddrMode_7.Size = New System.Drawing.Size(53, 23)
        Me.optAddrMode_7.TabIndex = 1
        Me.optAddrMode_7.TabStop = True
        Me.optAddrMode_7.Text = "IDX"
        Me.optAddrMode_7.UseVisualStyleBackColor = True
        '
        'optAddrMode_6
        '
        Me.optAddrMode_6.AutoSize = True
        Me.optAddrMode_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrMode_6.Location = New System.Drawing.Point(4, 4)
        Me.optAddrMode_6.Name = "optAddrMode_6"
        Me.optAddrMode_6.Size = New System.Drawing.Size(54, 23)
        Me.optAddrMode_6.TabIndex = 0
        Me.optAddrMode_6.TabStop = True
        Me.optAddrMode_6.Text = "DIR"
        Me.optAddrMode_6.UseVisualStyleBackColor = True
        '
        'fraData_4
        '
        Me.fraData_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraData_4.Controls.Add(Me.txtNote_4)
        Me.fraData_4.Controls.Add(Me.fraResBase_4)
        Me.fraData_4.Controls.Add(Me.cmdClear_4)
        Me.fraData_4.Controls.Add(Me.cmdWrite_4)
        Me.fraData_4.Controls.Add(Me.cmdRead_4)
        Me.fraData_4.Controls.Add(Me.txtResult_4)
        Me.fraData_4.Controls.Add(Me.txtByte_4)
        Me.fraData_4.Controls.Add(Me.txtAddr_4)
        Me.fraData_4.Controls.Add(Me.resultLbl_4)
        Me.fraData_4.Controls.Add(Me.chkSign_4)
        Me.fraData_4.Controls.Add(Me.lblNumByte_4)
        Me.fraData_4.Controls.Add(Me.lblAddress_4)
        Me.fraData_4.Controls.Add(Me.fraResForm_4)
        Me.fraData_4.Controls.Add(Me.FraAddr_4)
        Me.fraData_4.Controls.Add(Me.lblMode_4)
        Me.fraData_4.Controls.Add(Me.FrameLbl_4)
        Me.fraData_4.Controls.Add(Me.fraMode_4)
        Me.fraData_4.Location = New System.Drawing.Point(0, 632)
        Me.fraData_4.Name = "fraData_4"
        Me.fraData_4.Size = New System.Drawing.Size(1029, 152)
        Me.fraData_4.TabIndex = 17
        '
        'txtNote_4
        '
        Me.txtNote_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote_4.Location = New System.Drawing.Point(873, 3)
        Me.txtNote_4.Multiline = True
        Me.txtNote_4.Name = "txtNote_4"
        Me.txtNote_4.Size = New System.Drawing.Size(151, 144)
        Me.txtNote_4.TabIndex = 16
        '
        'fraResBase_4
        '
        Me.fraResBase_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraResBase_4.Controls.Add(Me.optResBase_9)
        Me.fraResBase_4.Controls.Add(Me.optResBase_8)
        Me.fraResBase_4.Location = New System.Drawing.Point(384, 66)
        Me.fraResBase_4.Name = "fraResBase_4"
        Me.fraResBase_4.Size = New System.Drawing.Size(64, 62)
        Me.fraResBase_4.TabIndex = 3
        '
        'optResBase_9
        '
        Me.optResBase_9.AutoSize = True
        Me.optResBase_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResBase_9.Location = New System.Drawing.Point(4, 27)
        Me.optResBase_9.Name = "optResBase_9"
        Me.optResBase_9.Size = New System.Drawing.Size(53, 23)
        Me.optResBase_9.TabIndex = 1
        Me.optResBase_9.TabStop = True
        Me.optResBase_9.Text = "Dec"
        Me.optResBase_9.UseVisualStyleBackColor = True
        '
        'optResBase_8
        '
        Me.optResBase_8.AutoSize = True
        Me.optResBase_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResBase_8.Location = New System.Drawing.Point(4, 4)
        Me.optResBase_8.Name = "optResBase_8"
        Me.optResBase_8.Size = New System.Drawing.Size(54, 23)
        Me.optResBase_8.TabIndex = 0
        Me.optResBase_8.TabStop = True
        Me.optResBase_8.Text = "Hex"
        Me.optResBase_8.UseVisualStyleBackColor = True
        '
        'cmdClear_4
        '
        Me.cmdClear_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear_4.Location = New System.Drawing.Point(779, 96)
        Me.cmdClear_4.Name = "cmdClear_4"
        Me.cmdClear_4.Size = New System.Drawing.Size(88, 31)
        Me.cmdClear_4.TabIndex = 13
        Me.cmdClear_4.Text = "CLEAR"
        Me.cmdClear_4.UseVisualStyleBackColor = True
        '
        'cmdWrite_4
        '
        Me.cmdWrite_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWrite_4.Location = New System.Drawing.Point(779, 59)
        Me.cmdWrite_4.Name = "cmdWrite_4"
        Me.cmdWrite_4.Size = New System.Drawing.Size(88, 31)
        Me.cmdWrite_4.TabIndex = 12
        Me.cmdWrite_4.Text = "WRITE"
        Me.cmdWrite_4.UseVisualStyleBackColor = True
        '
        'cmdRead_4
        '
        Me.cmdRead_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRead_4.Location = New System.Drawing.Point(779, 22)
        Me.cmdRead_4.Name = "cmdRead_4"
        Me.cmdRead_4.Size = New System.Drawing.Size(88, 31)
        Me.cmdRead_4.TabIndex = 11
        Me.cmdRead_4.Text = "READ"
        Me.cmdRead_4.UseVisualStyleBackColor = True
        '
        'txtResult_4
        '
        Me.txtResult_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResult_4.Location = New System.Drawing.Point(454, 41)
        Me.txtResult_4.Multiline = True
        Me.txtResult_4.Name = "txtResult_4"
        Me.txtResult_4.Size = New System.Drawing.Size(319, 86)
        Me.txtResult_4.TabIndex = 10
        '
        'txtByte_4
        '
        Me.txtByte_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtByte_4.Location = New System.Drawing.Point(231, 65)
        Me.txtByte_4.Name = "txtByte_4"
        Me.txtByte_4.Size = New System.Drawing.Size(70, 27)
        Me.txtByte_4.TabIndex = 9
        '
        'txtAddr_4
        '
        Me.txtAddr_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr_4.Location = New System.Drawing.Point(151, 65)
        Me.txtAddr_4.Name = "txtAddr_4"
        Me.txtAddr_4.Size = New System.Drawing.Size(70, 27)
        Me.txtAddr_4.TabIndex = 8
        '
        'resultLbl_4
        '
        Me.resultLbl_4.AutoSize = True
        Me.resultLbl_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.resultLbl_4.Location = New System.Drawing.Point(450, 19)
        Me.resultLbl_4.Name = "resultLbl_4"
        Me.resultLbl_4.Size = New System.Drawing.Size(66, 19)
        Me.resultLbl_4.TabIndex = 7
        Me.resultLbl_4.Text = "RESULT"
        '
        'chkSign_4
        '
        Me.chkSign_4.AutoSize = True
        Me.chkSign_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSign_4.Location = New System.Drawing.Point(325, 36)
        Me.chkSign_4.Name = "chkSign_4"
        Me.chkSign_4.Size = New System.Drawing.Size(76, 23)
        Me.chkSign_4.TabIndex = 6
        Me.chkSign_4.Text = "Signed"
        Me.chkSign_4.UseVisualStyleBackColor = True
        '
        'lblNumByte_4
        '
        Me.lblNumByte_4.AutoSize = True
        Me.lblNumByte_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumByte_4.Location = New System.Drawing.Point(227, 43)
        Me.lblNumByte_4.Name = "lblNumByte_4"
        Me.lblNumByte_4.Size = New System.Drawing.Size(92, 19)
        Me.lblNumByte_4.TabIndex = 5
        Me.lblNumByte_4.Text = "# of BYTES"
        '
        'lblAddress_4
        '
        Me.lblAddress_4.AutoSize = True
        Me.lblAddress_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress_4.Location = New System.Drawing.Point(147, 43)
        Me.lblAddress_4.Name = "lblAddress_4"
        Me.lblAddress_4.Size = New System.Drawing.Size(79, 19)
        Me.lblAddress_4.TabIndex = 4
        Me.lblAddress_4.Text = "ADDRESS"
        '
        'fraResForm_4
        '
        Me.fraResForm_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraResForm_4.Controls.Add(Me.optResFmt_9)
        Me.fraResForm_4.Controls.Add(Me.optResFmt_8)
        Me.fraResForm_4.Location = New System.Drawing.Point(314, 66)
        Me.fraResForm_4.Name = "fraResForm_4"
        Me.fraResForm_4.Size = New System.Drawing.Size(64, 62)
        Me.fraResForm_4.TabIndex = 3
        '
        'optResFmt_9
        '
        Me.optResFmt_9.AutoSize = True
        Me.optResFmt_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResFmt_9.Location = New System.Drawing.Point(4, 27)
        Me.optResFmt_9.Name = "optResFmt_9"
        Me.optResFmt_9.Size = New System.Drawing.Size(54, 23)
        Me.optResFmt_9.TabIndex = 1
        Me.optResFmt_9.TabStop = True
        Me.optResFmt_9.Text = "INT"
        Me.optResFmt_9.UseVisualStyleBackColor = True
        '
        'optResFmt_8
        '
        Me.optResFmt_8.AutoSize = True
        Me.optResFmt_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResFmt_8.Location = New System.Drawing.Point(4, 4)
        Me.optResFmt_8.Name = "optResFmt_8"
        Me.optResFmt_8.Size = New System.Drawing.Size(56, 23)
        Me.optResFmt_8.TabIndex = 0
        Me.optResFmt_8.TabStop = True
        Me.optResFmt_8.Text = "BYT"
        Me.optResFmt_8.UseVisualStyleBackColor = True
        '
        'FraAddr_4
        '
        Me.FraAddr_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FraAddr_4.Controls.Add(Me.optAddrBase_9)
        Me.FraAddr_4.Controls.Add(Me.optAddrBase_8)
        Me.FraAddr_4.Location = New System.Drawing.Point(80, 66)
        Me.FraAddr_4.Name = "FraAddr_4"
        Me.FraAddr_4.Size = New System.Drawing.Size(64, 62)
        Me.FraAddr_4.TabIndex = 2
        '
        'optAddrBase_9
        '
        Me.optAddrBase_9.AutoSize = True
        Me.optAddrBase_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrBase_9.Location = New System.Drawing.Point(4, 27)
        Me.optAddrBase_9.Name = "optAddrBase_9"
        Me.optAddrBase_9.Size = New System.Drawing.Size(53, 23)
        Me.optAddrBase_9.TabIndex = 1
        Me.optAddrBase_9.TabStop = True
        Me.optAddrBase_9.Text = "Dec"
        Me.optAddrBase_9.UseVisualStyleBackColor = True
        '
        'optAddrBase_8
        '
        Me.optAddrBase_8.AutoSize = True
        Me.optAddrBase_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrBase_8.Location = New System.Drawing.Point(4, 4)
        Me.optAddrBase_8.Name = "optAddrBase_8"
        Me.optAddrBase_8.Size = New System.Drawing.Size(54, 23)
        Me.optAddrBase_8.TabIndex = 0
        Me.optAddrBase_8.TabStop = True
        Me.optAddrBase_8.Text = "Hex"
        Me.optAddrBase_8.UseVisualStyleBackColor = True
        '
        'lblMode_4
        '
        Me.lblMode_4.AutoSize = True
        Me.lblMode_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode_4.Location = New System.Drawing.Point(10, 40)
        Me.lblMode_4.Name = "lblMode_4"
        Me.lblMode_4.Size = New System.Drawing.Size(53, 19)
        Me.lblMode_4.TabIndex = 2
        Me.lblMode_4.Text = "MODE"
        '
        'FrameLbl_4
        '
        Me.FrameLbl_4.AutoSize = True
        Me.FrameLbl_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameLbl_4.Location = New System.Drawing.Point(4, 4)
        Me.FrameLbl_4.Name = "FrameLbl_4"
        Me.FrameLbl_4.Size = New System.Drawing.Size(62, 19)
        Me.FrameLbl_4.TabIndex = 1
        Me.FrameLbl_4.Text = "Frame5"
        '
        'fraMode_4
        '
        Me.fraMode_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraMode_4.Controls.Add(Me.optAddrMode_9)
        Me.fraMode_4.Controls.Add(Me.optAddrMode_8)
        Me.fraMode_4.Location = New System.Drawing.Point(10, 66)
        Me.fraMode_4.Name = "fraMode_4"
        Me.fraMode_4.Size = New System.Drawing.Size(64, 62)
        Me.fraMode_4.TabIndex = 0
        '
        'optAddrMode_9
        '
        Me.optAddrMode_9.AutoSize = True
        Me.optAddrMode_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrMode_9.Location = New System.Drawing.Point(4, 27)
        Me.optAddrMode_9.Name = "optAddrMode_9"
        Me.optAddrMode_9.Size = New System.Drawing.Size(53, 23)
        Me.optAddrMode_9.TabIndex = 1
        Me.optAddrMode_9.TabStop = True
        Me.optAddrMode_9.Text = "IDX"
        Me.optAddrMode_9.UseVisualStyleBackColor = True
        '
        'optAddrMode_8
        '
        Me.optAddrMode_8.AutoSize = True
        Me.optAddrMode_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddrMode_8.Location = New System.Drawing.Point(4, 4)
        Me.optAddrMode_8.Name = "optAddrMode_8"
        Me.optAddrMode_8.Size = New System.Drawing.Size(54, 23)
        Me.optAddrMode_8.TabIndex = 0
        Me.optAddrMode_8.TabStop = True
        Me.optAddrMode_8.Text = "DIR"
        Me.optAddrMode_8.UseVisualStyleBackColor = True
        '
        'cmdReadAll
        '
        Me.cmdReadAll.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReadAll.Location = New System.Drawing.Point(10, 791)
        Me.cmdReadAll.Name = "cmdReadAll"
        Me.cmdReadAll.Size = New System.Drawing.Size(118, 31)
        Me.cmdReadAll.TabIndex = 14
        Me.cmdReadAll.Text = "READ ALL"
        Me.cmdReadAll.UseVisualStyleBackColor = True
        '
        'cmdClearAll
        '
        Me.cmdClearAll.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClearAll.Location = New System.Drawing.Point(338, 791)
        Me.cmdClearAll.Name = "cmdClearAll"
        Me.cmdClearAll.Size = New System.Drawing.Size(118, 31)
        Me.cmdClearAll.TabIndex = 18
        Me.cmdClearAll.Text = "CLEAR ALL"
        Me.cmdClearAll.UseVisualStyleBackColor = True
        '
        'chkPoll
        '
        Me.chkPoll.AutoSize = True
        Me.chkPoll.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPoll.Location = New System.Drawing.Point(134, 796)
        Me.chkPoll.Name = "chkPoll"
        Me.chkPoll.Size = New System.Drawing.Size(65, 23)
        Me.chkPoll.TabIndex = 19
        Me.chkPoll.Text = "POLL"
        Me.chkPoll.UseVisualStyleBackColor = True
        '
        'cmpExport
        '
        Me.cmpExport.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpExport.Location = New System.Drawing.Point(214, 791)
        Me.cmpExport.Name = "cmpExport"
        Me.cmpExport.Size = New System.Drawing.Size(118, 31)
        Me.cmpExport.TabIndex = 20
        Me.cmpExport.Text = "EXPORT"
        Me.cmpExport.UseVisualStyleBackColor = True
        '
        'frmMemOp2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1035, 828)
        Me.Controls.Add(Me.cmpExport)
        Me.Controls.Add(Me.chkPoll)
        Me.Controls.Add(Me.cmdClearAll)
        Me.Controls.Add(Me.cmdReadAll)
        Me.Controls.Add(Me.fraData_4)
        Me.Controls.Add(Me.fraData_3)
        Me.Controls.Add(Me.fraData_2)
        Me.Controls.Add(Me.fraData_1)
        Me.Controls.Add(Me.fraData_0)
        Me.Name = "frmMemOp2"
        Me.Text = "Memory Operations"
        Me.fraData_0.ResumeLayout(False)
        Me.fraData_0.PerformLayout()
        Me.fraResBase_0.ResumeLayout(False)
        Me.fraResBase_0.PerformLayout()
        Me.fraResForm_0.ResumeLayout(False)
        Me.fraResForm_0.PerformLayout()
        Me.FraAddr_0.ResumeLayout(False)
        Me.FraAddr_0.PerformLayout()
        Me.fraMode_0.ResumeLayout(False)
        Me.fraMode_0.PerformLayout()
        Me.fraData_1.ResumeLayout(False)
        Me.fraData_1.PerformLayout()
        Me.fraResBase_1.ResumeLayout(False)
        Me.fraResBase_1.PerformLayout()
        Me.fraResForm_1.ResumeLayout(False)
        Me.fraResForm_1.PerformLayout()
        Me.FraAddr_1.ResumeLayout(False)
        Me.FraAddr_1.PerformLayout()
        Me.fraMode_1.ResumeLayout(False)
        Me.fraMode_1.PerformLayout()
        Me.fraData_2.ResumeLayout(False)
        Me.fraData_2.PerformLayout()
        Me.fraResBase_2.ResumeLayout(False)
        Me.fraResBase_2.PerformLayout()
        Me.fraResForm_2.ResumeLayout(False)
        Me.fraResForm_2.PerformLayout()
        Me.FraAddr_2.ResumeLayout(False)
        Me.FraAddr_2.PerformLayout()
        Me.fraMode_2.ResumeLayout(False)
        Me.fraMode_2.PerformLayout()
        Me.fraData_3.ResumeLayout(False)
        Me.fraData_3.PerformLayout()
        Me.fraResBase_3.ResumeLayout(False)
        Me.fraResBase_3.PerformLayout()
        Me.fraResForm_3.ResumeLayout(False)
        Me.fraResForm_3.PerformLayout()
        Me.FraAddr_3.ResumeLayout(False)
        Me.FraAddr_3.PerformLayout()
        Me.fraMode_3.ResumeLayout(False)
        Me.fraMode_3.PerformLayout()
        Me.fraData_4.ResumeLayout(False)
        Me.fraData_4.PerformLayout()
        Me.fraResBase_4.ResumeLayout(False)
        Me.fraResBase_4.PerformLayout()
        Me.fraResForm_4.ResumeLayout(False)
        Me.fraResForm_4.PerformLayout()
        Me.FraAddr_4.ResumeLayout(False)
        Me.FraAddr_4.PerformLayout()
        Me.fraMode_4.ResumeLayout(False)
        Me.fraMode_4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraData_0 As System.Windows.Forms.Panel
    Friend WithEvents fraResBase_0 As System.Windows.Forms.Panel
    Friend WithEvents optResBase_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optResBase_0 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdClear_0 As System.Windows.Forms.Button
    Friend WithEvents cmdWrite_0 As System.Windows.Forms.Button
    Friend WithEvents cmdRead_0 As System.Windows.Forms.Button
    Friend WithEvents txtResult_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtByte_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddr_0 As System.Windows.Forms.TextBox
    Friend WithEvents resultLbl_0 As System.Windows.Forms.Label
    Friend WithEvents chkSign_0 As System.Windows.Forms.CheckBox
    Friend WithEvents lblNumByte_0 As System.Windows.Forms.Label
    Friend WithEvents lblAddress_0 As System.Windows.Forms.Label
    Friend WithEvents fraResForm_0 As System.Windows.Forms.Panel
    Friend WithEvents optResFmt_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optResFmt_0 As System.Windows.Forms.RadioButton
    Friend WithEvents FraAddr_0 As System.Windows.Forms.Panel
    Friend WithEvents optAddrBase_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optAddrBase_0 As System.Windows.Forms.RadioButton
    Friend WithEvents lblMode_0 As System.Windows.Forms.Label
    Friend WithEvents FrameLbl_0 As System.Windows.Forms.Label
    Friend WithEvents fraMode_0 As System.Windows.Forms.Panel
    Friend WithEvents optAddrMode_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optAddrMode_0 As System.Windows.Forms.RadioButton
    Friend WithEvents fraData_1 As System.Windows.Forms.Panel
    Friend WithEvents fraResBase_1 As System.Windows.Forms.Panel
    Friend WithEvents optResBase_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optResBase_2 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdClear_1 As System.Windows.Forms.Button
    Friend WithEvents cmdWrite_1 As System.Windows.Forms.Button
    Friend WithEvents cmdRead_1 As System.Windows.Forms.Button
    Friend WithEvents txtResult_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtByte_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddr_1 As System.Windows.Forms.TextBox
    Friend WithEvents resultLbl_1 As System.Windows.Forms.Label
    Friend WithEvents chkSign_1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblNumByte_1 As System.Windows.Forms.Label
    Friend WithEvents lblAddress_1 As System.Windows.Forms.Label
    Friend WithEvents fraResForm_1 As System.Windows.Forms.Panel
    Friend WithEvents optResFmt_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optResFmt_2 As System.Windows.Forms.RadioButton
    Friend WithEvents FraAddr_1 As System.Windows.Forms.Panel
    Friend WithEvents optAddrBase_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optAddrBase_2 As System.Windows.Forms.RadioButton
    Friend WithEvents lblMode_1 As System.Windows.Forms.Label
    Friend WithEvents FrameLbl_1 As System.Windows.Forms.Label
    Friend WithEvents fraMode_1 As System.Windows.Forms.Panel
    Friend WithEvents optAddrMode_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optAddrMode_2 As System.Windows.Forms.RadioButton
    Friend WithEvents fraData_2 As System.Windows.Forms.Panel
    Friend WithEvents fraResBase_2 As System.Windows.Forms.Panel
    Friend WithEvents optResBase_5 As System.Windows.Forms.RadioButton
    Friend WithEvents optResBase_4 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdClear_2 As System.Windows.Forms.Button
    Friend WithEvents cmdWrite_2 As System.Windows.Forms.Button
    Friend WithEvents cmdRead_2 As System.Windows.Forms.Button
    Friend WithEvents txtResult_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtByte_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddr_2 As System.Windows.Forms.TextBox
    Friend WithEvents resultLbl_2 As System.Windows.Forms.Label
    Friend WithEvents chkSign_2 As System.Windows.Forms.CheckBox
    Friend WithEvents lblNumByte_2 As System.Windows.Forms.Label
    Friend WithEvents lblAddress_2 As System.Windows.Forms.Label
    Friend WithEvents fraResForm_2 As System.Windows.Forms.Panel
    Friend WithEvents optResFmt_5 As System.Windows.Forms.RadioButton
    Friend WithEvents optResFmt_4 As System.Windows.Forms.RadioButton
    Friend WithEvents FraAddr_2 As System.Windows.Forms.Panel
    Friend WithEvents optAddrBase_5 As System.Windows.Forms.RadioButton
    Friend WithEvents optAddrBase_4 As System.Windows.Forms.RadioButton
    Friend WithEvents lblMode_2 As System.Windows.Forms.Label
    Friend WithEvents FrameLbl_2 As System.Windows.Forms.Label
    Friend WithEvents fraMode_2 As System.Windows.Forms.Panel
    Friend WithEvents optAddrMode_5 As System.Windows.Forms.RadioButton
    Friend WithEvents optAddrMode_4 As System.Windows.Forms.RadioButton
    Friend WithEvents fraData_3 As System.Windows.Forms.Panel
    Friend WithEvents fraResBase_3 As System.Windows.Forms.Panel
    Friend WithEvents optResBase_7 As System.Windows.Forms.RadioButton
    Friend WithEvents optResBase_6 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdClear_3 As System.Windows.Forms.Button
    Friend WithEvents cmdWrite_3 As System.Windows.Forms.Button
    Friend WithEvents cmdRead_3 As System.Windows.Forms.Button
    Friend WithEvents txtResult_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtByte_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddr_3 As System.Windows.Forms.TextBox
    Friend WithEvents resultLbl_3 As System.Windows.Forms.Label
    Friend WithEvents chkSign_3 As System.Windows.Forms.CheckBox
    Friend WithEvents lblNumByte_3 As System.Windows.Forms.Label
    Friend WithEvents lblAddress_3 As System.Windows.Forms.Label
    Friend WithEvents fraResForm_3 As System.Windows.Forms.Panel
    Friend WithEvents optResFmt_7 As System.Windows.Forms.RadioButton
    Friend WithEvents optResFmt_6 As System.Windows.Forms.RadioButton
    Friend WithEvents FraAddr_3 As System.Windows.Forms.Panel
    Friend WithEvents optAddrBase_7 As System.Windows.Forms.RadioButton
    Friend WithEvents optAddrBase_6 As System.Windows.Forms.RadioButton
    Friend WithEvents lblMode_3 As System.Windows.Forms.Label
    Friend WithEvents FrameLbl_3 As System.Windows.Forms.Label
    Friend WithEvents fraMode_3 As System.Windows.Forms.Panel
    Friend WithEvents optAddrMode_7 As System.Windows.Forms.RadioButton
    Friend WithEvents optAddrMode_6 As System.Windows.Forms.RadioButton
    Friend WithEvents fraData_4 As System.Windows.Forms.Panel
    Friend WithEvents fraResBase_4 As System.Windows.Forms.Panel
    Friend WithEvents optResBase_9 As System.Windows.Forms.RadioButton
    Friend WithEvents optResBase_8 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdClear_4 As System.Windows.Forms.Button
    Friend WithEvents cmdWrite_4 As System.Windows.Forms.Button
    Friend WithEvents cmdRead_4 As System.Windows.Forms.Button
    Friend WithEvents txtResult_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtByte_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddr_4 As System.Windows.Forms.TextBox
    Friend WithEvents resultLbl_4 As System.Windows.Forms.Label
    Friend WithEvents chkSign_4 As System.Windows.Forms.CheckBox
    Friend WithEvents lblNumByte_4 As System.Windows.Forms.Label
    Friend WithEvents lblAddress_4 As System.Windows.Forms.Label
    Friend WithEvents fraResForm_4 As System.Windows.Forms.Panel
    Friend WithEvents optResFmt_9 As System.Windows.Forms.RadioButton
    Friend WithEvents optResFmt_8 As System.Windows.Forms.RadioButton
    Friend WithEvents FraAddr_4 As System.Windows.Forms.Panel
    Friend WithEvents optAddrBase_9 As System.Windows.Forms.RadioButton
    Friend WithEvents optAddrBase_8 As System.Windows.Forms.RadioButton
    Friend WithEvents lblMode_4 As System.Windows.Forms.Label
    Friend WithEvents FrameLbl_4 As System.Windows.Forms.Label
    Friend WithEvents fraMode_4 As System.Windows.Forms.Panel
    Friend WithEvents optAddrMode_9 As System.Windows.Forms.RadioButton
    Friend WithEvents optAddrMode_8 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdReadAll As System.Windows.Forms.Button
    Friend WithEvents cmdClearAll As System.Windows.Forms.Button
    Friend WithEvents chkPoll As System.Windows.Forms.CheckBox
    Friend WithEvents cmpExport As System.Windows.Forms.Button
    Friend WithEvents dlgSaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtNote_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote_4 As System.Windows.Forms.TextBox
End Class
