<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRAVEtest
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
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.lblCycleTime = New System.Windows.Forms.Label()
        Me.txtCycleTime = New System.Windows.Forms.TextBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpUp = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpDn = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.txtCyc_Totl = New System.Windows.Forms.TextBox()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblUpper = New System.Windows.Forms.Label()
        Me.lblLower = New System.Windows.Forms.Label()
        Me.txtUp_Missed = New System.Windows.Forms.TextBox()
        Me.lblUpmissed = New System.Windows.Forms.Label()
        Me.txtDn_Missed = New System.Windows.Forms.TextBox()
        Me.lblDnmissed = New System.Windows.Forms.Label()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdStart
        '
        Me.cmdStart.Location = New System.Drawing.Point(182, 194)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(75, 23)
        Me.cmdStart.TabIndex = 0
        Me.cmdStart.Text = "Start"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'lblCycleTime
        '
        Me.lblCycleTime.AutoSize = True
        Me.lblCycleTime.Location = New System.Drawing.Point(179, 12)
        Me.lblCycleTime.Name = "lblCycleTime"
        Me.lblCycleTime.Size = New System.Drawing.Size(93, 13)
        Me.lblCycleTime.TabIndex = 1
        Me.lblCycleTime.Text = "Cycle Time setting"
        '
        'txtCycleTime
        '
        Me.txtCycleTime.Location = New System.Drawing.Point(182, 38)
        Me.txtCycleTime.Name = "txtCycleTime"
        Me.txtCycleTime.Size = New System.Drawing.Size(90, 20)
        Me.txtCycleTime.TabIndex = 2
        '
        'Image1
        '
        Me.Image1.Location = New System.Drawing.Point(182, 64)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(100, 124)
        Me.Image1.TabIndex = 3
        Me.Image1.TabStop = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpDn, Me.shpUp})
        Me.ShapeContainer1.Size = New System.Drawing.Size(441, 262)
        Me.ShapeContainer1.TabIndex = 4
        Me.ShapeContainer1.TabStop = False
        '
        'shpUp
        '
        Me.shpUp.Location = New System.Drawing.Point(4, 5)
        Me.shpUp.Name = "shpUp"
        Me.shpUp.Size = New System.Drawing.Size(75, 75)
        '
        'shpDn
        '
        Me.shpDn.Location = New System.Drawing.Point(4, 90)
        Me.shpDn.Name = "shpDn"
        Me.shpDn.Size = New System.Drawing.Size(75, 75)
        '
        'txtCyc_Totl
        '
        Me.txtCyc_Totl.Location = New System.Drawing.Point(15, 230)
        Me.txtCyc_Totl.Name = "txtCyc_Totl"
        Me.txtCyc_Totl.Size = New System.Drawing.Size(90, 20)
        Me.txtCyc_Totl.TabIndex = 6
        Me.txtCyc_Totl.Text = "---"
        Me.txtCyc_Totl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Location = New System.Drawing.Point(15, 214)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(65, 13)
        Me.lblTotal.TabIndex = 5
        Me.lblTotal.Text = "Total Cycles"
        '
        'lblUpper
        '
        Me.lblUpper.AutoSize = True
        Me.lblUpper.Location = New System.Drawing.Point(96, 38)
        Me.lblUpper.Name = "lblUpper"
        Me.lblUpper.Size = New System.Drawing.Size(56, 13)
        Me.lblUpper.TabIndex = 7
        Me.lblUpper.Text = "Up Switch"
        '
        'lblLower
        '
        Me.lblLower.AutoSize = True
        Me.lblLower.Location = New System.Drawing.Point(96, 122)
        Me.lblLower.Name = "lblLower"
        Me.lblLower.Size = New System.Drawing.Size(70, 13)
        Me.lblLower.TabIndex = 8
        Me.lblLower.Text = "Down Switch"
        '
        'txtUp_Missed
        '
        Me.txtUp_Missed.Location = New System.Drawing.Point(346, 80)
        Me.txtUp_Missed.Name = "txtUp_Missed"
        Me.txtUp_Missed.Size = New System.Drawing.Size(90, 20)
        Me.txtUp_Missed.TabIndex = 10
        Me.txtUp_Missed.Text = "---"
        Me.txtUp_Missed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblUpmissed
        '
        Me.lblUpmissed.AutoSize = True
        Me.lblUpmissed.Location = New System.Drawing.Point(346, 64)
        Me.lblUpmissed.Name = "lblUpmissed"
        Me.lblUpmissed.Size = New System.Drawing.Size(91, 13)
        Me.lblUpmissed.TabIndex = 9
        Me.lblUpmissed.Text = "Missed Up Opens"
        '
        'txtDn_Missed
        '
        Me.txtDn_Missed.Location = New System.Drawing.Point(343, 138)
        Me.txtDn_Missed.Name = "txtDn_Missed"
        Me.txtDn_Missed.Size = New System.Drawing.Size(90, 20)
        Me.txtDn_Missed.TabIndex = 12
        Me.txtDn_Missed.Text = "---"
        Me.txtDn_Missed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDnmissed
        '
        Me.lblDnmissed.AutoSize = True
        Me.lblDnmissed.Location = New System.Drawing.Point(343, 122)
        Me.lblDnmissed.Name = "lblDnmissed"
        Me.lblDnmissed.Size = New System.Drawing.Size(91, 13)
        Me.lblDnmissed.TabIndex = 11
        Me.lblDnmissed.Text = "Missed Dn Opens"
        '
        'frmRAVEtest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(441, 262)
        Me.Controls.Add(Me.txtDn_Missed)
        Me.Controls.Add(Me.lblDnmissed)
        Me.Controls.Add(Me.txtUp_Missed)
        Me.Controls.Add(Me.lblUpmissed)
        Me.Controls.Add(Me.lblLower)
        Me.Controls.Add(Me.lblUpper)
        Me.Controls.Add(Me.txtCyc_Totl)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.txtCycleTime)
        Me.Controls.Add(Me.lblCycleTime)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "frmRAVEtest"
        Me.Text = "frmRAVEtest"
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents lblCycleTime As System.Windows.Forms.Label
    Friend WithEvents txtCycleTime As System.Windows.Forms.TextBox
    Friend WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpDn As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpUp As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents txtCyc_Totl As System.Windows.Forms.TextBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblUpper As System.Windows.Forms.Label
    Friend WithEvents lblLower As System.Windows.Forms.Label
    Friend WithEvents txtUp_Missed As System.Windows.Forms.TextBox
    Friend WithEvents lblUpmissed As System.Windows.Forms.Label
    Friend WithEvents txtDn_Missed As System.Windows.Forms.TextBox
    Friend WithEvents lblDnmissed As System.Windows.Forms.Label
End Class
