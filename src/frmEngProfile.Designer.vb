<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEngProfile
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEngProfile))
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.txtMaxPort = New System.Windows.Forms.TextBox()
        Me.txtMaxStbd = New System.Windows.Forms.TextBox()
        Me.lblBinWarnPort = New System.Windows.Forms.Label()
        Me.lblBinWarnStbd = New System.Windows.Forms.Label()
        Me.txtProfile = New System.Windows.Forms.RichTextBox()
        Me.lblPort = New System.Windows.Forms.Label()
        Me.lblStbd = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OptDisplayMode_0 = New System.Windows.Forms.RadioButton()
        Me.OptDisplayMode_1 = New System.Windows.Forms.RadioButton()
        Me.cmdClrProf = New System.Windows.Forms.Button()
        Me.cmdClrMax = New System.Windows.Forms.Button()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chtProf = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel1.SuspendLayout()
        CType(Me.chtProf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMaxPort
        '
        Me.txtMaxPort.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxPort.Location = New System.Drawing.Point(527, 85)
        Me.txtMaxPort.Name = "txtMaxPort"
        Me.txtMaxPort.Size = New System.Drawing.Size(78, 27)
        Me.txtMaxPort.TabIndex = 0
        '
        'txtMaxStbd
        '
        Me.txtMaxStbd.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxStbd.Location = New System.Drawing.Point(527, 118)
        Me.txtMaxStbd.Name = "txtMaxStbd"
        Me.txtMaxStbd.Size = New System.Drawing.Size(78, 27)
        Me.txtMaxStbd.TabIndex = 1
        '
        'lblBinWarnPort
        '
        Me.lblBinWarnPort.AutoSize = True
        Me.lblBinWarnPort.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBinWarnPort.Location = New System.Drawing.Point(0, 270)
        Me.lblBinWarnPort.Name = "lblBinWarnPort"
        Me.lblBinWarnPort.Size = New System.Drawing.Size(55, 19)
        Me.lblBinWarnPort.TabIndex = 2
        Me.lblBinWarnPort.Text = "Label1"
        '
        'lblBinWarnStbd
        '
        Me.lblBinWarnStbd.AutoSize = True
        Me.lblBinWarnStbd.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBinWarnStbd.Location = New System.Drawing.Point(0, 289)
        Me.lblBinWarnStbd.Name = "lblBinWarnStbd"
        Me.lblBinWarnStbd.Size = New System.Drawing.Size(55, 19)
        Me.lblBinWarnStbd.TabIndex = 3
        Me.lblBinWarnStbd.Text = "Label2"
        '
        'txtProfile
        '
        Me.txtProfile.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfile.Location = New System.Drawing.Point(0, 0)
        Me.txtProfile.Name = "txtProfile"
        Me.txtProfile.Size = New System.Drawing.Size(474, 267)
        Me.txtProfile.TabIndex = 4
        Me.txtProfile.Text = ""
        '
        'lblPort
        '
        Me.lblPort.AutoSize = True
        Me.lblPort.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPort.Location = New System.Drawing.Point(480, 88)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(38, 19)
        Me.lblPort.TabIndex = 5
        Me.lblPort.Text = "Port"
        '
        'lblStbd
        '
        Me.lblStbd.AutoSize = True
        Me.lblStbd.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStbd.Location = New System.Drawing.Point(480, 121)
        Me.lblStbd.Name = "lblStbd"
        Me.lblStbd.Size = New System.Drawing.Size(41, 19)
        Me.lblStbd.TabIndex = 6
        Me.lblStbd.Text = "Stbd"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.OptDisplayMode_0)
        Me.Panel1.Controls.Add(Me.OptDisplayMode_1)
        Me.Panel1.Location = New System.Drawing.Point(486, 203)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(113, 82)
        Me.Panel1.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Display Type"
        '
        'OptDisplayMode_0
        '
        Me.OptDisplayMode_0.AutoSize = True
        Me.OptDisplayMode_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptDisplayMode_0.Location = New System.Drawing.Point(10, 51)
        Me.OptDisplayMode_0.Name = "OptDisplayMode_0"
        Me.OptDisplayMode_0.Size = New System.Drawing.Size(65, 23)
        Me.OptDisplayMode_0.TabIndex = 1
        Me.OptDisplayMode_0.TabStop = True
        Me.OptDisplayMode_0.Text = "Chart"
        Me.OptDisplayMode_0.UseVisualStyleBackColor = True
        '
        'OptDisplayMode_1
        '
        Me.OptDisplayMode_1.AutoSize = True
        Me.OptDisplayMode_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptDisplayMode_1.Location = New System.Drawing.Point(10, 22)
        Me.OptDisplayMode_1.Name = "OptDisplayMode_1"
        Me.OptDisplayMode_1.Size = New System.Drawing.Size(58, 23)
        Me.OptDisplayMode_1.TabIndex = 0
        Me.OptDisplayMode_1.TabStop = True
        Me.OptDisplayMode_1.Text = "Text"
        Me.OptDisplayMode_1.UseVisualStyleBackColor = True
        '
        'cmdClrProf
        '
        Me.cmdClrProf.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClrProf.Location = New System.Drawing.Point(490, 55)
        Me.cmdClrProf.Name = "cmdClrProf"
        Me.cmdClrProf.Size = New System.Drawing.Size(114, 30)
        Me.cmdClrProf.TabIndex = 8
        Me.cmdClrProf.Text = "Clear &Profile"
        Me.cmdClrProf.UseVisualStyleBackColor = True
        '
        'cmdClrMax
        '
        Me.cmdClrMax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClrMax.Location = New System.Drawing.Point(490, 151)
        Me.cmdClrMax.Name = "cmdClrMax"
        Me.cmdClrMax.Size = New System.Drawing.Size(114, 30)
        Me.cmdClrMax.TabIndex = 9
        Me.cmdClrMax.Text = "Clear &Max Temp"
        Me.cmdClrMax.UseVisualStyleBackColor = True
        '
        'txtTime
        '
        Me.txtTime.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTime.Location = New System.Drawing.Point(497, 22)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(100, 27)
        Me.txtTime.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(493, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 19)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Profile Time"
        '
        'chtProf
        '
        ChartArea1.Area3DStyle.Enable3D = True
        ChartArea1.Area3DStyle.IsClustered = True
        ChartArea1.Area3DStyle.Rotation = 10
        ChartArea1.Name = "ChartArea1"
        Me.chtProf.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.chtProf.Legends.Add(Legend1)
        Me.chtProf.Location = New System.Drawing.Point(0, 0)
        Me.chtProf.Margin = New System.Windows.Forms.Padding(12, 2, 12, 2)
        Me.chtProf.Name = "chtProf"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.LegendText = "Port"
        Series1.Name = "Series1"
        Series2.ChartArea = "ChartArea1"
        Series2.Legend = "Legend1"
        Series2.LegendText = "Stbd"
        Series2.Name = "Series2"
        Me.chtProf.Series.Add(Series1)
        Me.chtProf.Series.Add(Series2)
        Me.chtProf.Size = New System.Drawing.Size(472, 267)
        Me.chtProf.TabIndex = 13
        Me.chtProf.Text = "Chart1"
        '
        'frmEngProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(643, 308)
        Me.Controls.Add(Me.chtProf)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.cmdClrMax)
        Me.Controls.Add(Me.cmdClrProf)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblStbd)
        Me.Controls.Add(Me.lblPort)
        Me.Controls.Add(Me.txtProfile)
        Me.Controls.Add(Me.lblBinWarnStbd)
        Me.Controls.Add(Me.lblBinWarnPort)
        Me.Controls.Add(Me.txtMaxStbd)
        Me.Controls.Add(Me.txtMaxPort)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEngProfile"
        Me.Text = "Engine Temperature"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chtProf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMaxPort As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxStbd As System.Windows.Forms.TextBox
    Friend WithEvents lblBinWarnPort As System.Windows.Forms.Label
    Friend WithEvents lblBinWarnStbd As System.Windows.Forms.Label
    Friend WithEvents txtProfile As System.Windows.Forms.RichTextBox
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents lblStbd As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OptDisplayMode_0 As System.Windows.Forms.RadioButton
    Friend WithEvents OptDisplayMode_1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdClrProf As System.Windows.Forms.Button
    Friend WithEvents cmdClrMax As System.Windows.Forms.Button
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chtProf As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
