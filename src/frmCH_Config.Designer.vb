<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCH_Config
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCH_Config))
        Me.fraConfig = New System.Windows.Forms.Panel()
        Me.lstParam3 = New System.Windows.Forms.ComboBox()
        Me.lstParam2 = New System.Windows.Forms.ComboBox()
        Me.lstParam1 = New System.Windows.Forms.ComboBox()
        Me.lstParam0 = New System.Windows.Forms.ComboBox()
        Me.cmdCommit = New System.Windows.Forms.Button()
        Me.lblPrompt = New System.Windows.Forms.Label()
        Me.lblConfig5 = New System.Windows.Forms.Label()
        Me.lblConfig4 = New System.Windows.Forms.Label()
        Me.lblConfig3 = New System.Windows.Forms.Label()
        Me.lblConfig2 = New System.Windows.Forms.Label()
        Me.lblConfig1 = New System.Windows.Forms.Label()
        Me.lblConfig0 = New System.Windows.Forms.Label()
        Me.txtParam1 = New System.Windows.Forms.TextBox()
        Me.txtParam0 = New System.Windows.Forms.TextBox()
        Me.shpLED1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.fraCal = New System.Windows.Forms.Panel()
        Me.lblLED1 = New System.Windows.Forms.Label()
        Me.lblLED2 = New System.Windows.Forms.Label()
        Me.lblLED0 = New System.Windows.Forms.Label()
        Me.txtInstruct = New System.Windows.Forms.TextBox()
        Me.cmdSet = New System.Windows.Forms.Button()
        Me.cmdInitCal = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpLED2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpLED0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.fraConfig.SuspendLayout()
        Me.fraCal.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraConfig
        '
        Me.fraConfig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraConfig.Controls.Add(Me.lstParam3)
        Me.fraConfig.Controls.Add(Me.lstParam2)
        Me.fraConfig.Controls.Add(Me.lstParam1)
        Me.fraConfig.Controls.Add(Me.lstParam0)
        Me.fraConfig.Controls.Add(Me.cmdCommit)
        Me.fraConfig.Controls.Add(Me.lblPrompt)
        Me.fraConfig.Controls.Add(Me.lblConfig5)
        Me.fraConfig.Controls.Add(Me.lblConfig4)
        Me.fraConfig.Controls.Add(Me.lblConfig3)
        Me.fraConfig.Controls.Add(Me.lblConfig2)
        Me.fraConfig.Controls.Add(Me.lblConfig1)
        Me.fraConfig.Controls.Add(Me.lblConfig0)
        Me.fraConfig.Controls.Add(Me.txtParam1)
        Me.fraConfig.Controls.Add(Me.txtParam0)
        Me.fraConfig.Location = New System.Drawing.Point(0, 0)
        Me.fraConfig.Name = "fraConfig"
        Me.fraConfig.Size = New System.Drawing.Size(290, 252)
        Me.fraConfig.TabIndex = 0
        '
        'lstParam3
        '
        Me.lstParam3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstParam3.FormattingEnabled = True
        Me.lstParam3.Location = New System.Drawing.Point(165, 155)
        Me.lstParam3.Name = "lstParam3"
        Me.lstParam3.Size = New System.Drawing.Size(120, 21)
        Me.lstParam3.TabIndex = 21
        '
        'lstParam2
        '
        Me.lstParam2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstParam2.FormattingEnabled = True
        Me.lstParam2.Location = New System.Drawing.Point(165, 125)
        Me.lstParam2.Name = "lstParam2"
        Me.lstParam2.Size = New System.Drawing.Size(120, 21)
        Me.lstParam2.TabIndex = 20
        '
        'lstParam1
        '
        Me.lstParam1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstParam1.FormattingEnabled = True
        Me.lstParam1.Location = New System.Drawing.Point(165, 65)
        Me.lstParam1.Name = "lstParam1"
        Me.lstParam1.Size = New System.Drawing.Size(120, 21)
        Me.lstParam1.TabIndex = 19
        '
        'lstParam0
        '
        Me.lstParam0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstParam0.FormattingEnabled = True
        Me.lstParam0.Location = New System.Drawing.Point(165, 35)
        Me.lstParam0.Name = "lstParam0"
        Me.lstParam0.Size = New System.Drawing.Size(120, 21)
        Me.lstParam0.TabIndex = 18
        '
        'cmdCommit
        '
        Me.cmdCommit.Enabled = False
        Me.cmdCommit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCommit.Location = New System.Drawing.Point(165, 183)
        Me.cmdCommit.Name = "cmdCommit"
        Me.cmdCommit.Size = New System.Drawing.Size(120, 59)
        Me.cmdCommit.TabIndex = 13
        Me.cmdCommit.Text = "Save Changes"
        Me.cmdCommit.UseVisualStyleBackColor = True
        '
        'lblPrompt
        '
        Me.lblPrompt.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrompt.Location = New System.Drawing.Point(3, 183)
        Me.lblPrompt.Name = "lblPrompt"
        Me.lblPrompt.Size = New System.Drawing.Size(136, 59)
        Me.lblPrompt.TabIndex = 12
        Me.lblPrompt.Text = "Turn key off then turn key on to finalize changes"
        Me.lblPrompt.Visible = False
        '
        'lblConfig5
        '
        Me.lblConfig5.AutoSize = True
        Me.lblConfig5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfig5.Location = New System.Drawing.Point(3, 153)
        Me.lblConfig5.Name = "lblConfig5"
        Me.lblConfig5.Size = New System.Drawing.Size(114, 19)
        Me.lblConfig5.TabIndex = 11
        Me.lblConfig5.Text = "Lamp Intensity"
        '
        'lblConfig4
        '
        Me.lblConfig4.AutoSize = True
        Me.lblConfig4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfig4.Location = New System.Drawing.Point(3, 123)
        Me.lblConfig4.Name = "lblConfig4"
        Me.lblConfig4.Size = New System.Drawing.Size(112, 19)
        Me.lblConfig4.TabIndex = 10
        Me.lblConfig4.Text = "Station Protect"
        '
        'lblConfig3
        '
        Me.lblConfig3.AutoSize = True
        Me.lblConfig3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfig3.Location = New System.Drawing.Point(3, 93)
        Me.lblConfig3.Name = "lblConfig3"
        Me.lblConfig3.Size = New System.Drawing.Size(176, 19)
        Me.lblConfig3.TabIndex = 9
        Me.lblConfig3.Text = "Neutral Throttle Scaling"
        '
        'lblConfig2
        '
        Me.lblConfig2.AutoSize = True
        Me.lblConfig2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfig2.Location = New System.Drawing.Point(3, 63)
        Me.lblConfig2.Name = "lblConfig2"
        Me.lblConfig2.Size = New System.Drawing.Size(122, 19)
        Me.lblConfig2.TabIndex = 8
        Me.lblConfig2.Text = "# Engines Total"
        '
        'lblConfig1
        '
        Me.lblConfig1.AutoSize = True
        Me.lblConfig1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfig1.Location = New System.Drawing.Point(3, 33)
        Me.lblConfig1.Name = "lblConfig1"
        Me.lblConfig1.Size = New System.Drawing.Size(68, 19)
        Me.lblConfig1.TabIndex = 7
        Me.lblConfig1.Text = "Instance"
        '
        'lblConfig0
        '
        Me.lblConfig0.AutoSize = True
        Me.lblConfig0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfig0.Location = New System.Drawing.Point(3, 3)
        Me.lblConfig0.Name = "lblConfig0"
        Me.lblConfig0.Size = New System.Drawing.Size(62, 19)
        Me.lblConfig0.TabIndex = 6
        Me.lblConfig0.Text = "Version"
        '
        'txtParam1
        '
        Me.txtParam1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam1.Location = New System.Drawing.Point(185, 90)
        Me.txtParam1.Name = "txtParam1"
        Me.txtParam1.Size = New System.Drawing.Size(100, 27)
        Me.txtParam1.TabIndex = 3
        '
        'txtParam0
        '
        Me.txtParam0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam0.Location = New System.Drawing.Point(165, 0)
        Me.txtParam0.Name = "txtParam0"
        Me.txtParam0.Size = New System.Drawing.Size(120, 27)
        Me.txtParam0.TabIndex = 0
        '
        'shpLED1
        '
        Me.shpLED1.FillColor = System.Drawing.SystemColors.ButtonFace
        Me.shpLED1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpLED1.Location = New System.Drawing.Point(17, 36)
        Me.shpLED1.Name = "shpLED1"
        Me.shpLED1.Size = New System.Drawing.Size(24, 23)
        '
        'fraCal
        '
        Me.fraCal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraCal.Controls.Add(Me.lblLED1)
        Me.fraCal.Controls.Add(Me.lblLED2)
        Me.fraCal.Controls.Add(Me.lblLED0)
        Me.fraCal.Controls.Add(Me.txtInstruct)
        Me.fraCal.Controls.Add(Me.cmdSet)
        Me.fraCal.Controls.Add(Me.cmdInitCal)
        Me.fraCal.Controls.Add(Me.ShapeContainer1)
        Me.fraCal.Location = New System.Drawing.Point(296, 0)
        Me.fraCal.Name = "fraCal"
        Me.fraCal.Size = New System.Drawing.Size(401, 252)
        Me.fraCal.TabIndex = 1
        '
        'lblLED1
        '
        Me.lblLED1.AutoSize = True
        Me.lblLED1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLED1.Location = New System.Drawing.Point(49, 38)
        Me.lblLED1.Name = "lblLED1"
        Me.lblLED1.Size = New System.Drawing.Size(60, 19)
        Me.lblLED1.TabIndex = 19
        Me.lblLED1.Text = "Neutral"
        '
        'lblLED2
        '
        Me.lblLED2.AutoSize = True
        Me.lblLED2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLED2.Location = New System.Drawing.Point(49, 64)
        Me.lblLED2.Name = "lblLED2"
        Me.lblLED2.Size = New System.Drawing.Size(35, 19)
        Me.lblLED2.TabIndex = 18
        Me.lblLED2.Text = "Rev"
        '
        'lblLED0
        '
        Me.lblLED0.AutoSize = True
        Me.lblLED0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLED0.Location = New System.Drawing.Point(49, 11)
        Me.lblLED0.Name = "lblLED0"
        Me.lblLED0.Size = New System.Drawing.Size(38, 19)
        Me.lblLED0.TabIndex = 17
        Me.lblLED0.Text = "Fwd"
        '
        'txtInstruct
        '
        Me.txtInstruct.Location = New System.Drawing.Point(6, 92)
        Me.txtInstruct.Multiline = True
        Me.txtInstruct.Name = "txtInstruct"
        Me.txtInstruct.Size = New System.Drawing.Size(386, 150)
        Me.txtInstruct.TabIndex = 16
        Me.txtInstruct.Visible = False
        '
        'cmdSet
        '
        Me.cmdSet.Enabled = False
        Me.cmdSet.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSet.Location = New System.Drawing.Point(275, 20)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.Size = New System.Drawing.Size(110, 44)
        Me.cmdSet.TabIndex = 15
        Me.cmdSet.Text = "&Set Position"
        Me.cmdSet.UseVisualStyleBackColor = True
        '
        'cmdInitCal
        '
        Me.cmdInitCal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInitCal.Location = New System.Drawing.Point(119, 20)
        Me.cmdInitCal.Name = "cmdInitCal"
        Me.cmdInitCal.Size = New System.Drawing.Size(150, 44)
        Me.cmdInitCal.TabIndex = 14
        Me.cmdInitCal.Text = "&Initiate Calibration"
        Me.cmdInitCal.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpLED2, Me.shpLED1, Me.shpLED0})
        Me.ShapeContainer1.Size = New System.Drawing.Size(399, 250)
        Me.ShapeContainer1.TabIndex = 20
        Me.ShapeContainer1.TabStop = False
        '
        'shpLED2
        '
        Me.shpLED2.FillColor = System.Drawing.SystemColors.ButtonFace
        Me.shpLED2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpLED2.Location = New System.Drawing.Point(17, 62)
        Me.shpLED2.Name = "shpLED2"
        Me.shpLED2.Size = New System.Drawing.Size(24, 23)
        '
        'shpLED0
        '
        Me.shpLED0.FillColor = System.Drawing.SystemColors.ButtonFace
        Me.shpLED0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpLED0.Location = New System.Drawing.Point(17, 9)
        Me.shpLED0.Name = "shpLED0"
        Me.shpLED0.Size = New System.Drawing.Size(24, 23)
        '
        'frmCH_Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(699, 253)
        Me.Controls.Add(Me.fraCal)
        Me.Controls.Add(Me.fraConfig)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCH_Config"
        Me.Text = "Control Head Configuration"
        Me.fraConfig.ResumeLayout(False)
        Me.fraConfig.PerformLayout()
        Me.fraCal.ResumeLayout(False)
        Me.fraCal.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraConfig As System.Windows.Forms.Panel
    Friend WithEvents fraCal As System.Windows.Forms.Panel
    Friend WithEvents lblPrompt As System.Windows.Forms.Label
    Friend WithEvents lblConfig5 As System.Windows.Forms.Label
    Friend WithEvents lblConfig4 As System.Windows.Forms.Label
    Friend WithEvents lblConfig3 As System.Windows.Forms.Label
    Friend WithEvents lblConfig2 As System.Windows.Forms.Label
    Friend WithEvents lblConfig1 As System.Windows.Forms.Label
    Friend WithEvents lblConfig0 As System.Windows.Forms.Label
    Friend WithEvents txtParam1 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam0 As System.Windows.Forms.TextBox
    Friend WithEvents cmdCommit As System.Windows.Forms.Button
    Friend WithEvents cmdSet As System.Windows.Forms.Button
    Friend WithEvents cmdInitCal As System.Windows.Forms.Button
    Friend WithEvents txtInstruct As System.Windows.Forms.TextBox
    Friend WithEvents lblLED1 As System.Windows.Forms.Label
    Friend WithEvents lblLED2 As System.Windows.Forms.Label
    Friend WithEvents lblLED0 As System.Windows.Forms.Label
    Friend WithEvents lstParam0 As System.Windows.Forms.ComboBox
    Private WithEvents shpLED1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents shpLED0 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Private WithEvents shpLED2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lstParam3 As System.Windows.Forms.ComboBox
    Friend WithEvents lstParam2 As System.Windows.Forms.ComboBox
    Friend WithEvents lstParam1 As System.Windows.Forms.ComboBox
End Class
