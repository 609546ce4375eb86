<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.lblOilType = New System.Windows.Forms.Label()
        Me.cboOilType = New System.Windows.Forms.ComboBox()
        Me.lblSetting0 = New System.Windows.Forms.Label()
        Me.txtSetting0 = New System.Windows.Forms.TextBox()
        Me.lblSetting1 = New System.Windows.Forms.Label()
        Me.txtSetting1 = New System.Windows.Forms.TextBox()
        Me.lblSetting2 = New System.Windows.Forms.Label()
        Me.txtSetting2 = New System.Windows.Forms.TextBox()
        Me.lblSetting3 = New System.Windows.Forms.Label()
        Me.txtSetting3 = New System.Windows.Forms.TextBox()
        Me.lblSetting4 = New System.Windows.Forms.Label()
        Me.txtSetting4 = New System.Windows.Forms.TextBox()
        Me.lblSetting5 = New System.Windows.Forms.Label()
        Me.txtSetting5 = New System.Windows.Forms.TextBox()
        Me.lblSetting6 = New System.Windows.Forms.Label()
        Me.txtSetting6 = New System.Windows.Forms.TextBox()
        Me.lblSetting7 = New System.Windows.Forms.Label()
        Me.txtSetting7 = New System.Windows.Forms.TextBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblOilType
        '
        Me.lblOilType.AutoSize = True
        Me.lblOilType.Location = New System.Drawing.Point(8, 11)
        Me.lblOilType.Name = "lblOilType"
        Me.lblOilType.Size = New System.Drawing.Size(70, 19)
        Me.lblOilType.TabIndex = 0
        Me.lblOilType.Text = "Oil type"
        '
        'cboOilType
        '
        Me.cboOilType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOilType.Items.AddRange(New Object() {"Using XD-100", "Using TC-W3"})
        Me.cboOilType.Location = New System.Drawing.Point(240, 8)
        Me.cboOilType.Name = "cboOilType"
        Me.cboOilType.Size = New System.Drawing.Size(170, 27)
        Me.cboOilType.TabIndex = 1
        '
        'lblSetting0
        '
        Me.lblSetting0.AutoSize = True
        Me.lblSetting0.Location = New System.Drawing.Point(8, 44)
        Me.lblSetting0.Name = "lblSetting0"
        Me.lblSetting0.Size = New System.Drawing.Size(200, 19)
        Me.lblSetting0.TabIndex = 2
        Me.lblSetting0.Text = "Break-in time (h:mm:ss)"
        '
        'txtSetting0
        '
        Me.txtSetting0.Location = New System.Drawing.Point(240, 41)
        Me.txtSetting0.Name = "txtSetting0"
        Me.txtSetting0.Size = New System.Drawing.Size(170, 27)
        Me.txtSetting0.TabIndex = 3
        '
        'lblSetting1
        '
        Me.lblSetting1.AutoSize = True
        Me.lblSetting1.Location = New System.Drawing.Point(8, 77)
        Me.lblSetting1.Name = "lblSetting1"
        Me.lblSetting1.Size = New System.Drawing.Size(200, 19)
        Me.lblSetting1.TabIndex = 4
        Me.lblSetting1.Text = "No-oil runtime (h:mm:ss)"
        '
        'txtSetting1
        '
        Me.txtSetting1.Location = New System.Drawing.Point(240, 74)
        Me.txtSetting1.Name = "txtSetting1"
        Me.txtSetting1.Size = New System.Drawing.Size(170, 27)
        Me.txtSetting1.TabIndex = 5
        '
        'lblSetting2
        '
        Me.lblSetting2.AutoSize = True
        Me.lblSetting2.Location = New System.Drawing.Point(8, 110)
        Me.lblSetting2.Name = "lblSetting2"
        Me.lblSetting2.Size = New System.Drawing.Size(200, 19)
        Me.lblSetting2.TabIndex = 6
        Me.lblSetting2.Text = "Clutch dog obstructs (ms)"
        '
        'txtSetting2
        '
        Me.txtSetting2.Location = New System.Drawing.Point(240, 107)
        Me.txtSetting2.Name = "txtSetting2"
        Me.txtSetting2.Size = New System.Drawing.Size(170, 27)
        Me.txtSetting2.TabIndex = 7
        '
        'lblSetting3
        '
        Me.lblSetting3.AutoSize = True
        Me.lblSetting3.Location = New System.Drawing.Point(8, 143)
        Me.lblSetting3.Name = "lblSetting3"
        Me.lblSetting3.Size = New System.Drawing.Size(200, 19)
        Me.lblSetting3.TabIndex = 8
        Me.lblSetting3.Text = "Start cycles"
        '
        'txtSetting3
        '
        Me.txtSetting3.Location = New System.Drawing.Point(240, 140)
        Me.txtSetting3.Name = "txtSetting3"
        Me.txtSetting3.Size = New System.Drawing.Size(170, 27)
        Me.txtSetting3.TabIndex = 9
        '
        'lblSetting4
        '
        Me.lblSetting4.AutoSize = True
        Me.lblSetting4.Location = New System.Drawing.Point(8, 176)
        Me.lblSetting4.Name = "lblSetting4"
        Me.lblSetting4.Size = New System.Drawing.Size(200, 19)
        Me.lblSetting4.TabIndex = 10
        Me.lblSetting4.Text = "Shift cycles"
        '
        'txtSetting4
        '
        Me.txtSetting4.Location = New System.Drawing.Point(240, 173)
        Me.txtSetting4.Name = "txtSetting4"
        Me.txtSetting4.Size = New System.Drawing.Size(170, 27)
        Me.txtSetting4.TabIndex = 11
        '
        'lblSetting5
        '
        Me.lblSetting5.AutoSize = True
        Me.lblSetting5.Location = New System.Drawing.Point(8, 209)
        Me.lblSetting5.Name = "lblSetting5"
        Me.lblSetting5.Size = New System.Drawing.Size(200, 19)
        Me.lblSetting5.TabIndex = 12
        Me.lblSetting5.Text = "RAVE cycles"
        '
        'txtSetting5
        '
        Me.txtSetting5.Location = New System.Drawing.Point(240, 206)
        Me.txtSetting5.Name = "txtSetting5"
        Me.txtSetting5.Size = New System.Drawing.Size(170, 27)
        Me.txtSetting5.TabIndex = 13
        '
        'lblSetting6
        '
        Me.lblSetting6.AutoSize = True
        Me.lblSetting6.Location = New System.Drawing.Point(8, 242)
        Me.lblSetting6.Name = "lblSetting6"
        Me.lblSetting6.Size = New System.Drawing.Size(200, 19)
        Me.lblSetting6.TabIndex = 14
        Me.lblSetting6.Text = "Cycle counter 3"
        '
        'txtSetting6
        '
        Me.txtSetting6.Location = New System.Drawing.Point(240, 239)
        Me.txtSetting6.Name = "txtSetting6"
        Me.txtSetting6.Size = New System.Drawing.Size(170, 27)
        Me.txtSetting6.TabIndex = 15
        '
        'lblSetting7
        '
        Me.lblSetting7.AutoSize = True
        Me.lblSetting7.Location = New System.Drawing.Point(8, 275)
        Me.lblSetting7.Name = "lblSetting7"
        Me.lblSetting7.Size = New System.Drawing.Size(200, 19)
        Me.lblSetting7.TabIndex = 16
        Me.lblSetting7.Text = "Cycle counter 4"
        '
        'txtSetting7
        '
        Me.txtSetting7.Location = New System.Drawing.Point(240, 272)
        Me.txtSetting7.Name = "txtSetting7"
        Me.txtSetting7.Size = New System.Drawing.Size(170, 27)
        Me.txtSetting7.TabIndex = 17
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(240, 311)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(170, 32)
        Me.cmdSave.TabIndex = 18
        Me.cmdSave.Text = "&Save Changes"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(420, 351)
        Me.Controls.Add(Me.cboOilType)
        Me.Controls.Add(Me.lblOilType)
        Me.Controls.Add(Me.txtSetting0)
        Me.Controls.Add(Me.lblSetting0)
        Me.Controls.Add(Me.txtSetting1)
        Me.Controls.Add(Me.lblSetting1)
        Me.Controls.Add(Me.txtSetting2)
        Me.Controls.Add(Me.lblSetting2)
        Me.Controls.Add(Me.txtSetting3)
        Me.Controls.Add(Me.lblSetting3)
        Me.Controls.Add(Me.txtSetting4)
        Me.Controls.Add(Me.lblSetting4)
        Me.Controls.Add(Me.txtSetting5)
        Me.Controls.Add(Me.lblSetting5)
        Me.Controls.Add(Me.txtSetting6)
        Me.Controls.Add(Me.lblSetting6)
        Me.Controls.Add(Me.txtSetting7)
        Me.Controls.Add(Me.lblSetting7)
        Me.Controls.Add(Me.cmdSave)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmSettings"
        Me.Text = "EMM Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOilType As System.Windows.Forms.Label
    Friend WithEvents cboOilType As System.Windows.Forms.ComboBox
    Friend WithEvents lblSetting0 As System.Windows.Forms.Label
    Friend WithEvents txtSetting0 As System.Windows.Forms.TextBox
    Friend WithEvents lblSetting1 As System.Windows.Forms.Label
    Friend WithEvents txtSetting1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSetting2 As System.Windows.Forms.Label
    Friend WithEvents txtSetting2 As System.Windows.Forms.TextBox
    Friend WithEvents lblSetting3 As System.Windows.Forms.Label
    Friend WithEvents txtSetting3 As System.Windows.Forms.TextBox
    Friend WithEvents lblSetting4 As System.Windows.Forms.Label
    Friend WithEvents txtSetting4 As System.Windows.Forms.TextBox
    Friend WithEvents lblSetting5 As System.Windows.Forms.Label
    Friend WithEvents txtSetting5 As System.Windows.Forms.TextBox
    Friend WithEvents lblSetting6 As System.Windows.Forms.Label
    Friend WithEvents txtSetting6 As System.Windows.Forms.TextBox
    Friend WithEvents lblSetting7 As System.Windows.Forms.Label
    Friend WithEvents txtSetting7 As System.Windows.Forms.TextBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button

End Class
