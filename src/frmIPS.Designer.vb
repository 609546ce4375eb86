<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIPS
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
        Me.lblParam_0 = New System.Windows.Forms.Label
        Me.lblParam_1 = New System.Windows.Forms.Label
        Me.lblParam_7 = New System.Windows.Forms.Label
        Me.lblParam_4 = New System.Windows.Forms.Label
        Me.lblParam_3 = New System.Windows.Forms.Label
        Me.lblParam_2 = New System.Windows.Forms.Label
        Me.lblParam_5 = New System.Windows.Forms.Label
        Me.lblParam_6 = New System.Windows.Forms.Label
        Me.txtParam_0 = New System.Windows.Forms.TextBox
        Me.txtParam_1 = New System.Windows.Forms.TextBox
        Me.txtParam_7 = New System.Windows.Forms.TextBox
        Me.txtParam_4 = New System.Windows.Forms.TextBox
        Me.txtParam_3 = New System.Windows.Forms.TextBox
        Me.txtParam_2 = New System.Windows.Forms.TextBox
        Me.txtParam_5 = New System.Windows.Forms.TextBox
        Me.chkManual = New System.Windows.Forms.CheckBox
        Me.lblParam_8 = New System.Windows.Forms.Label
        Me.txtParam_8 = New System.Windows.Forms.TextBox
        Me.txtParam_6 = New System.Windows.Forms.TextBox
        Me.txtParam_10 = New System.Windows.Forms.TextBox
        Me.txtParam_9 = New System.Windows.Forms.TextBox
        Me.lblParam_10 = New System.Windows.Forms.Label
        Me.lblParam_9 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblParam_0
        '
        Me.lblParam_0.AutoSize = True
        Me.lblParam_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam_0.Location = New System.Drawing.Point(0, 0)
        Me.lblParam_0.Name = "lblParam_0"
        Me.lblParam_0.Size = New System.Drawing.Size(111, 19)
        Me.lblParam_0.TabIndex = 1
        Me.lblParam_0.Text = "Helm Pressure"
        '
        'lblParam_1
        '
        Me.lblParam_1.AutoSize = True
        Me.lblParam_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam_1.Location = New System.Drawing.Point(117, 0)
        Me.lblParam_1.Name = "lblParam_1"
        Me.lblParam_1.Size = New System.Drawing.Size(115, 19)
        Me.lblParam_1.TabIndex = 2
        Me.lblParam_1.Text = "Pump Pressure"
        '
        'lblParam_7
        '
        Me.lblParam_7.AutoSize = True
        Me.lblParam_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam_7.Location = New System.Drawing.Point(253, 0)
        Me.lblParam_7.Name = "lblParam_7"
        Me.lblParam_7.Size = New System.Drawing.Size(48, 19)
        Me.lblParam_7.TabIndex = 3
        Me.lblParam_7.Text = "Effort"
        '
        'lblParam_4
        '
        Me.lblParam_4.AutoSize = True
        Me.lblParam_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam_4.Location = New System.Drawing.Point(253, 52)
        Me.lblParam_4.Name = "lblParam_4"
        Me.lblParam_4.Size = New System.Drawing.Size(111, 19)
        Me.lblParam_4.TabIndex = 6
        Me.lblParam_4.Text = "Module Temp."
        '
        'lblParam_3
        '
        Me.lblParam_3.AutoSize = True
        Me.lblParam_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam_3.Location = New System.Drawing.Point(117, 52)
        Me.lblParam_3.Name = "lblParam_3"
        Me.lblParam_3.Size = New System.Drawing.Size(84, 19)
        Me.lblParam_3.TabIndex = 5
        Me.lblParam_3.Text = "Duty Cycle"
        '
        'lblParam_2
        '
        Me.lblParam_2.AutoSize = True
        Me.lblParam_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam_2.Location = New System.Drawing.Point(0, 52)
        Me.lblParam_2.Name = "lblParam_2"
        Me.lblParam_2.Size = New System.Drawing.Size(108, 19)
        Me.lblParam_2.TabIndex = 4
        Me.lblParam_2.Text = "Pump Current"
        '
        'lblParam_5
        '
        Me.lblParam_5.AutoSize = True
        Me.lblParam_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam_5.Location = New System.Drawing.Point(0, 104)
        Me.lblParam_5.Name = "lblParam_5"
        Me.lblParam_5.Size = New System.Drawing.Size(57, 38)
        Me.lblParam_5.TabIndex = 7
        Me.lblParam_5.Text = "Engine" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Speed"
        '
        'lblParam_6
        '
        Me.lblParam_6.AutoSize = True
        Me.lblParam_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam_6.Location = New System.Drawing.Point(0, 175)
        Me.lblParam_6.Name = "lblParam_6"
        Me.lblParam_6.Size = New System.Drawing.Size(88, 19)
        Me.lblParam_6.TabIndex = 8
        Me.lblParam_6.Text = "Boat Speed"
        '
        'txtParam_0
        '
        Me.txtParam_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam_0.Location = New System.Drawing.Point(4, 22)
        Me.txtParam_0.Name = "txtParam_0"
        Me.txtParam_0.Size = New System.Drawing.Size(75, 27)
        Me.txtParam_0.TabIndex = 10
        '
        'txtParam_1
        '
        Me.txtParam_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam_1.Location = New System.Drawing.Point(121, 22)
        Me.txtParam_1.Name = "txtParam_1"
        Me.txtParam_1.Size = New System.Drawing.Size(75, 27)
        Me.txtParam_1.TabIndex = 11
        '
        'txtParam_7
        '
        Me.txtParam_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam_7.Location = New System.Drawing.Point(257, 22)
        Me.txtParam_7.Name = "txtParam_7"
        Me.txtParam_7.Size = New System.Drawing.Size(75, 27)
        Me.txtParam_7.TabIndex = 12
        '
        'txtParam_4
        '
        Me.txtParam_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam_4.Location = New System.Drawing.Point(257, 74)
        Me.txtParam_4.Name = "txtParam_4"
        Me.txtParam_4.Size = New System.Drawing.Size(75, 27)
        Me.txtParam_4.TabIndex = 15
        '
        'txtParam_3
        '
        Me.txtParam_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam_3.Location = New System.Drawing.Point(121, 74)
        Me.txtParam_3.Name = "txtParam_3"
        Me.txtParam_3.Size = New System.Drawing.Size(75, 27)
        Me.txtParam_3.TabIndex = 14
        '
        'txtParam_2
        '
        Me.txtParam_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam_2.Location = New System.Drawing.Point(4, 74)
        Me.txtParam_2.Name = "txtParam_2"
        Me.txtParam_2.Size = New System.Drawing.Size(75, 27)
        Me.txtParam_2.TabIndex = 13
        '
        'txtParam_5
        '
        Me.txtParam_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam_5.Location = New System.Drawing.Point(4, 145)
        Me.txtParam_5.Name = "txtParam_5"
        Me.txtParam_5.Size = New System.Drawing.Size(75, 27)
        Me.txtParam_5.TabIndex = 16
        '
        'chkManual
        '
        Me.chkManual.AutoSize = True
        Me.chkManual.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkManual.Location = New System.Drawing.Point(257, 116)
        Me.chkManual.Name = "chkManual"
        Me.chkManual.Size = New System.Drawing.Size(110, 42)
        Me.chkManual.TabIndex = 0
        Me.chkManual.Text = "Constant" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Effort Mode"
        Me.chkManual.UseVisualStyleBackColor = True
        '
        'lblParam_8
        '
        Me.lblParam_8.AutoSize = True
        Me.lblParam_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam_8.Location = New System.Drawing.Point(253, 175)
        Me.lblParam_8.Name = "lblParam_8"
        Me.lblParam_8.Size = New System.Drawing.Size(48, 19)
        Me.lblParam_8.TabIndex = 9
        Me.lblParam_8.Text = "Effort"
        '
        'txtParam_8
        '
        Me.txtParam_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam_8.Location = New System.Drawing.Point(257, 197)
        Me.txtParam_8.MaxLength = 3
        Me.txtParam_8.Name = "txtParam_8"
        Me.txtParam_8.Size = New System.Drawing.Size(75, 27)
        Me.txtParam_8.TabIndex = 17
        '
        'txtParam_6
        '
        Me.txtParam_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam_6.Location = New System.Drawing.Point(4, 197)
        Me.txtParam_6.Name = "txtParam_6"
        Me.txtParam_6.Size = New System.Drawing.Size(75, 27)
        Me.txtParam_6.TabIndex = 18
        '
        'txtParam_10
        '
        Me.txtParam_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam_10.Location = New System.Drawing.Point(121, 197)
        Me.txtParam_10.Name = "txtParam_10"
        Me.txtParam_10.Size = New System.Drawing.Size(75, 27)
        Me.txtParam_10.TabIndex = 22
        '
        'txtParam_9
        '
        Me.txtParam_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam_9.Location = New System.Drawing.Point(121, 145)
        Me.txtParam_9.Name = "txtParam_9"
        Me.txtParam_9.Size = New System.Drawing.Size(75, 27)
        Me.txtParam_9.TabIndex = 21
        '
        'lblParam_10
        '
        Me.lblParam_10.AutoSize = True
        Me.lblParam_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam_10.Location = New System.Drawing.Point(117, 175)
        Me.lblParam_10.Name = "lblParam_10"
        Me.lblParam_10.Size = New System.Drawing.Size(84, 19)
        Me.lblParam_10.TabIndex = 20
        Me.lblParam_10.Text = "Pk Current"
        '
        'lblParam_9
        '
        Me.lblParam_9.AutoSize = True
        Me.lblParam_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam_9.Location = New System.Drawing.Point(117, 104)
        Me.lblParam_9.Name = "lblParam_9"
        Me.lblParam_9.Size = New System.Drawing.Size(80, 38)
        Me.lblParam_9.TabIndex = 19
        Me.lblParam_9.Text = "Current" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Integrator"
        '
        'frmIPS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(389, 227)
        Me.Controls.Add(Me.txtParam_10)
        Me.Controls.Add(Me.txtParam_9)
        Me.Controls.Add(Me.lblParam_10)
        Me.Controls.Add(Me.lblParam_9)
        Me.Controls.Add(Me.txtParam_6)
        Me.Controls.Add(Me.txtParam_8)
        Me.Controls.Add(Me.lblParam_8)
        Me.Controls.Add(Me.chkManual)
        Me.Controls.Add(Me.txtParam_5)
        Me.Controls.Add(Me.txtParam_4)
        Me.Controls.Add(Me.txtParam_3)
        Me.Controls.Add(Me.txtParam_2)
        Me.Controls.Add(Me.txtParam_7)
        Me.Controls.Add(Me.txtParam_1)
        Me.Controls.Add(Me.txtParam_0)
        Me.Controls.Add(Me.lblParam_6)
        Me.Controls.Add(Me.lblParam_5)
        Me.Controls.Add(Me.lblParam_4)
        Me.Controls.Add(Me.lblParam_3)
        Me.Controls.Add(Me.lblParam_2)
        Me.Controls.Add(Me.lblParam_7)
        Me.Controls.Add(Me.lblParam_1)
        Me.Controls.Add(Me.lblParam_0)
        Me.Name = "frmIPS"
        Me.Text = "Power Steering"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblParam_0 As System.Windows.Forms.Label
    Friend WithEvents lblParam_1 As System.Windows.Forms.Label
    Friend WithEvents lblParam_7 As System.Windows.Forms.Label
    Friend WithEvents lblParam_4 As System.Windows.Forms.Label
    Friend WithEvents lblParam_3 As System.Windows.Forms.Label
    Friend WithEvents lblParam_2 As System.Windows.Forms.Label
    Friend WithEvents lblParam_5 As System.Windows.Forms.Label
    Friend WithEvents lblParam_6 As System.Windows.Forms.Label
    Friend WithEvents txtParam_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam_7 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam_5 As System.Windows.Forms.TextBox
    Friend WithEvents chkManual As System.Windows.Forms.CheckBox
    Friend WithEvents lblParam_8 As System.Windows.Forms.Label
    Friend WithEvents txtParam_8 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam_6 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam_10 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam_9 As System.Windows.Forms.TextBox
    Friend WithEvents lblParam_10 As System.Windows.Forms.Label
    Friend WithEvents lblParam_9 As System.Windows.Forms.Label
End Class
