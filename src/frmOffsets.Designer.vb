<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOffsets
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
        Me.lblIgnOffset = New System.Windows.Forms.Label()
        Me.txtIgnOffset = New System.Windows.Forms.TextBox()
        Me.lblCPSOffset = New System.Windows.Forms.Label()
        Me.txtCPSOffset = New System.Windows.Forms.TextBox()
        Me.lblIdleOffset = New System.Windows.Forms.Label()
        Me.txtIdleOffset = New System.Windows.Forms.TextBox()
        Me.lblCyl0 = New System.Windows.Forms.Label()
        Me.txtOffset0 = New System.Windows.Forms.TextBox()
        Me.lblCyl1 = New System.Windows.Forms.Label()
        Me.txtOffset1 = New System.Windows.Forms.TextBox()
        Me.lblCyl2 = New System.Windows.Forms.Label()
        Me.txtOffset2 = New System.Windows.Forms.TextBox()
        Me.lblCyl3 = New System.Windows.Forms.Label()
        Me.txtOffset3 = New System.Windows.Forms.TextBox()
        Me.lblCyl4 = New System.Windows.Forms.Label()
        Me.txtOffset4 = New System.Windows.Forms.TextBox()
        Me.lblCyl5 = New System.Windows.Forms.Label()
        Me.txtOffset5 = New System.Windows.Forms.TextBox()
        Me.lblCylinders = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblIgnOffset
        '
        Me.lblIgnOffset.AutoSize = True
        Me.lblIgnOffset.Location = New System.Drawing.Point(8, 11)
        Me.lblIgnOffset.Name = "lblIgnOffset"
        Me.lblIgnOffset.Size = New System.Drawing.Size(200, 19)
        Me.lblIgnOffset.TabIndex = 0
        Me.lblIgnOffset.Text = "Ignition offset (deg)"
        '
        'txtIgnOffset
        '
        Me.txtIgnOffset.Location = New System.Drawing.Point(240, 8)
        Me.txtIgnOffset.Name = "txtIgnOffset"
        Me.txtIgnOffset.Size = New System.Drawing.Size(120, 27)
        Me.txtIgnOffset.TabIndex = 1
        '
        'lblCPSOffset
        '
        Me.lblCPSOffset.AutoSize = True
        Me.lblCPSOffset.Location = New System.Drawing.Point(8, 44)
        Me.lblCPSOffset.Name = "lblCPSOffset"
        Me.lblCPSOffset.Size = New System.Drawing.Size(200, 19)
        Me.lblCPSOffset.TabIndex = 2
        Me.lblCPSOffset.Text = "Crank sensor offset (deg)"
        '
        'txtCPSOffset
        '
        Me.txtCPSOffset.Location = New System.Drawing.Point(240, 41)
        Me.txtCPSOffset.Name = "txtCPSOffset"
        Me.txtCPSOffset.Size = New System.Drawing.Size(120, 27)
        Me.txtCPSOffset.TabIndex = 3
        '
        'lblIdleOffset
        '
        Me.lblIdleOffset.AutoSize = True
        Me.lblIdleOffset.Location = New System.Drawing.Point(8, 77)
        Me.lblIdleOffset.Name = "lblIdleOffset"
        Me.lblIdleOffset.Size = New System.Drawing.Size(200, 19)
        Me.lblIdleOffset.TabIndex = 4
        Me.lblIdleOffset.Text = "Idle offset"
        '
        'txtIdleOffset
        '
        Me.txtIdleOffset.Location = New System.Drawing.Point(240, 74)
        Me.txtIdleOffset.Name = "txtIdleOffset"
        Me.txtIdleOffset.Size = New System.Drawing.Size(120, 27)
        Me.txtIdleOffset.TabIndex = 5
        '
        'lblCylinders
        '
        Me.lblCylinders.AutoSize = True
        Me.lblCylinders.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCylinders.Location = New System.Drawing.Point(8, 113)
        Me.lblCylinders.Name = "lblCylinders"
        Me.lblCylinders.Size = New System.Drawing.Size(150, 19)
        Me.lblCylinders.TabIndex = 6
        Me.lblCylinders.Text = "Cylinder offsets"
        '
        'lblCyl0
        '
        Me.lblCyl0.AutoSize = True
        Me.lblCyl0.Location = New System.Drawing.Point(8, 143)
        Me.lblCyl0.Name = "lblCyl0"
        Me.lblCyl0.Size = New System.Drawing.Size(200, 19)
        Me.lblCyl0.TabIndex = 7
        Me.lblCyl0.Text = "Cylinder 1"
        '
        'txtOffset0
        '
        Me.txtOffset0.Location = New System.Drawing.Point(240, 140)
        Me.txtOffset0.Name = "txtOffset0"
        Me.txtOffset0.Size = New System.Drawing.Size(120, 27)
        Me.txtOffset0.TabIndex = 8
        '
        'lblCyl1
        '
        Me.lblCyl1.AutoSize = True
        Me.lblCyl1.Location = New System.Drawing.Point(8, 176)
        Me.lblCyl1.Name = "lblCyl1"
        Me.lblCyl1.Size = New System.Drawing.Size(200, 19)
        Me.lblCyl1.TabIndex = 9
        Me.lblCyl1.Text = "Cylinder 2"
        '
        'txtOffset1
        '
        Me.txtOffset1.Location = New System.Drawing.Point(240, 173)
        Me.txtOffset1.Name = "txtOffset1"
        Me.txtOffset1.Size = New System.Drawing.Size(120, 27)
        Me.txtOffset1.TabIndex = 10
        '
        'lblCyl2
        '
        Me.lblCyl2.AutoSize = True
        Me.lblCyl2.Location = New System.Drawing.Point(8, 209)
        Me.lblCyl2.Name = "lblCyl2"
        Me.lblCyl2.Size = New System.Drawing.Size(200, 19)
        Me.lblCyl2.TabIndex = 11
        Me.lblCyl2.Text = "Cylinder 3"
        '
        'txtOffset2
        '
        Me.txtOffset2.Location = New System.Drawing.Point(240, 206)
        Me.txtOffset2.Name = "txtOffset2"
        Me.txtOffset2.Size = New System.Drawing.Size(120, 27)
        Me.txtOffset2.TabIndex = 12
        '
        'lblCyl3
        '
        Me.lblCyl3.AutoSize = True
        Me.lblCyl3.Location = New System.Drawing.Point(8, 242)
        Me.lblCyl3.Name = "lblCyl3"
        Me.lblCyl3.Size = New System.Drawing.Size(200, 19)
        Me.lblCyl3.TabIndex = 13
        Me.lblCyl3.Text = "Cylinder 4"
        '
        'txtOffset3
        '
        Me.txtOffset3.Location = New System.Drawing.Point(240, 239)
        Me.txtOffset3.Name = "txtOffset3"
        Me.txtOffset3.Size = New System.Drawing.Size(120, 27)
        Me.txtOffset3.TabIndex = 14
        '
        'lblCyl4
        '
        Me.lblCyl4.AutoSize = True
        Me.lblCyl4.Location = New System.Drawing.Point(8, 275)
        Me.lblCyl4.Name = "lblCyl4"
        Me.lblCyl4.Size = New System.Drawing.Size(200, 19)
        Me.lblCyl4.TabIndex = 15
        Me.lblCyl4.Text = "Cylinder 5"
        '
        'txtOffset4
        '
        Me.txtOffset4.Location = New System.Drawing.Point(240, 272)
        Me.txtOffset4.Name = "txtOffset4"
        Me.txtOffset4.Size = New System.Drawing.Size(120, 27)
        Me.txtOffset4.TabIndex = 16
        '
        'lblCyl5
        '
        Me.lblCyl5.AutoSize = True
        Me.lblCyl5.Location = New System.Drawing.Point(8, 308)
        Me.lblCyl5.Name = "lblCyl5"
        Me.lblCyl5.Size = New System.Drawing.Size(200, 19)
        Me.lblCyl5.TabIndex = 17
        Me.lblCyl5.Text = "Cylinder 6"
        '
        'txtOffset5
        '
        Me.txtOffset5.Location = New System.Drawing.Point(240, 305)
        Me.txtOffset5.Name = "txtOffset5"
        Me.txtOffset5.Size = New System.Drawing.Size(120, 27)
        Me.txtOffset5.TabIndex = 18
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(190, 344)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(170, 32)
        Me.cmdSave.TabIndex = 19
        Me.cmdSave.Text = "&Save Changes"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'frmOffsets
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(370, 384)
        Me.Controls.Add(Me.txtIgnOffset)
        Me.Controls.Add(Me.lblIgnOffset)
        Me.Controls.Add(Me.txtCPSOffset)
        Me.Controls.Add(Me.lblCPSOffset)
        Me.Controls.Add(Me.txtIdleOffset)
        Me.Controls.Add(Me.lblIdleOffset)
        Me.Controls.Add(Me.lblCylinders)
        Me.Controls.Add(Me.txtOffset0)
        Me.Controls.Add(Me.lblCyl0)
        Me.Controls.Add(Me.txtOffset1)
        Me.Controls.Add(Me.lblCyl1)
        Me.Controls.Add(Me.txtOffset2)
        Me.Controls.Add(Me.lblCyl2)
        Me.Controls.Add(Me.txtOffset3)
        Me.Controls.Add(Me.lblCyl3)
        Me.Controls.Add(Me.txtOffset4)
        Me.Controls.Add(Me.lblCyl4)
        Me.Controls.Add(Me.txtOffset5)
        Me.Controls.Add(Me.lblCyl5)
        Me.Controls.Add(Me.cmdSave)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmOffsets"
        Me.Text = "EMM Offsets"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblIgnOffset As System.Windows.Forms.Label
    Friend WithEvents txtIgnOffset As System.Windows.Forms.TextBox
    Friend WithEvents lblCPSOffset As System.Windows.Forms.Label
    Friend WithEvents txtCPSOffset As System.Windows.Forms.TextBox
    Friend WithEvents lblIdleOffset As System.Windows.Forms.Label
    Friend WithEvents txtIdleOffset As System.Windows.Forms.TextBox
    Friend WithEvents lblCyl0 As System.Windows.Forms.Label
    Friend WithEvents txtOffset0 As System.Windows.Forms.TextBox
    Friend WithEvents lblCyl1 As System.Windows.Forms.Label
    Friend WithEvents txtOffset1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCyl2 As System.Windows.Forms.Label
    Friend WithEvents txtOffset2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCyl3 As System.Windows.Forms.Label
    Friend WithEvents txtOffset3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCyl4 As System.Windows.Forms.Label
    Friend WithEvents txtOffset4 As System.Windows.Forms.TextBox
    Friend WithEvents lblCyl5 As System.Windows.Forms.Label
    Friend WithEvents txtOffset5 As System.Windows.Forms.TextBox
    Friend WithEvents lblCylinders As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button

End Class
