<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRPMProf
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
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRPMProf))
        Me.txtProfile = New System.Windows.Forms.RichTextBox()
        Me.lblBinWarn = New System.Windows.Forms.Label()
        Me.lblBinWarnJp5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.OptDisplayMode_0 = New System.Windows.Forms.RadioButton()
        Me.OptDisplayMode_1 = New System.Windows.Forms.RadioButton()
        Me.cmdClrMax = New System.Windows.Forms.Button()
        Me.txtMax = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdClrProf = New System.Windows.Forms.Button()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.lblTime_1 = New System.Windows.Forms.Label()
        Me.txtTimeJP = New System.Windows.Forms.TextBox()
        Me.txtEngineRevs = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chtProfile = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel1.SuspendLayout()
        CType(Me.chtProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtProfile
        '
        Me.txtProfile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfile.Location = New System.Drawing.Point(0, 0)
        Me.txtProfile.Name = "txtProfile"
        Me.txtProfile.Size = New System.Drawing.Size(576, 322)
        Me.txtProfile.TabIndex = 0
        Me.txtProfile.Text = ""
        '
        'lblBinWarn
        '
        Me.lblBinWarn.AutoSize = True
        Me.lblBinWarn.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBinWarn.Location = New System.Drawing.Point(0, 325)
        Me.lblBinWarn.Name = "lblBinWarn"
        Me.lblBinWarn.Size = New System.Drawing.Size(55, 19)
        Me.lblBinWarn.TabIndex = 1
        Me.lblBinWarn.Text = "Label1"
        '
        'lblBinWarnJp5
        '
        Me.lblBinWarnJp5.AutoSize = True
        Me.lblBinWarnJp5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBinWarnJp5.Location = New System.Drawing.Point(0, 344)
        Me.lblBinWarnJp5.Name = "lblBinWarnJp5"
        Me.lblBinWarnJp5.Size = New System.Drawing.Size(55, 19)
        Me.lblBinWarnJp5.TabIndex = 2
        Me.lblBinWarnJp5.Text = "Label2"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.OptDisplayMode_0)
        Me.Panel1.Controls.Add(Me.OptDisplayMode_1)
        Me.Panel1.Location = New System.Drawing.Point(594, 266)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(118, 78)
        Me.Panel1.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Display Type"
        '
        'OptDisplayMode_0
        '
        Me.OptDisplayMode_0.AutoSize = True
        Me.OptDisplayMode_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptDisplayMode_0.Location = New System.Drawing.Point(15, 51)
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
        Me.OptDisplayMode_1.Location = New System.Drawing.Point(15, 22)
        Me.OptDisplayMode_1.Name = "OptDisplayMode_1"
        Me.OptDisplayMode_1.Size = New System.Drawing.Size(58, 23)
        Me.OptDisplayMode_1.TabIndex = 0
        Me.OptDisplayMode_1.TabStop = True
        Me.OptDisplayMode_1.Text = "Text"
        Me.OptDisplayMode_1.UseVisualStyleBackColor = True
        '
        'cmdClrMax
        '
        Me.cmdClrMax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClrMax.Location = New System.Drawing.Point(595, 208)
        Me.cmdClrMax.Name = "cmdClrMax"
        Me.cmdClrMax.Size = New System.Drawing.Size(100, 52)
        Me.cmdClrMax.TabIndex = 16
        Me.cmdClrMax.Text = "Clear &Max RPM"
        Me.cmdClrMax.UseVisualStyleBackColor = True
        Me.cmdClrMax.Visible = False
        '
        'txtMax
        '
        Me.txtMax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMax.Location = New System.Drawing.Point(595, 168)
        Me.txtMax.Name = "txtMax"
        Me.txtMax.Size = New System.Drawing.Size(100, 27)
        Me.txtMax.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(594, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 19)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Maximum"
        '
        'cmdClrProf
        '
        Me.cmdClrProf.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClrProf.Location = New System.Drawing.Point(595, 87)
        Me.cmdClrProf.Name = "cmdClrProf"
        Me.cmdClrProf.Size = New System.Drawing.Size(100, 52)
        Me.cmdClrProf.TabIndex = 13
        Me.cmdClrProf.Text = "Clear &Profile"
        Me.cmdClrProf.UseVisualStyleBackColor = True
        '
        'txtTime
        '
        Me.txtTime.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTime.Location = New System.Drawing.Point(595, 21)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(100, 27)
        Me.txtTime.TabIndex = 12
        '
        'lblTime_1
        '
        Me.lblTime_1.AutoSize = True
        Me.lblTime_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime_1.Location = New System.Drawing.Point(590, 0)
        Me.lblTime_1.Name = "lblTime_1"
        Me.lblTime_1.Size = New System.Drawing.Size(95, 19)
        Me.lblTime_1.TabIndex = 11
        Me.lblTime_1.Text = "Profile Time"
        '
        'txtTimeJP
        '
        Me.txtTimeJP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimeJP.Location = New System.Drawing.Point(595, 54)
        Me.txtTimeJP.Name = "txtTimeJP"
        Me.txtTimeJP.Size = New System.Drawing.Size(100, 27)
        Me.txtTimeJP.TabIndex = 17
        '
        'txtEngineRevs
        '
        Me.txtEngineRevs.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEngineRevs.Location = New System.Drawing.Point(595, 391)
        Me.txtEngineRevs.Name = "txtEngineRevs"
        Me.txtEngineRevs.Size = New System.Drawing.Size(100, 27)
        Me.txtEngineRevs.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(572, 347)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 41)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Estimated engine revolutions (millions)"
        '
        'chtProfile
        '
        ChartArea4.Area3DStyle.Enable3D = True
        ChartArea4.Area3DStyle.Rotation = 8
        ChartArea4.Name = "ChartArea1"
        Me.chtProfile.ChartAreas.Add(ChartArea4)
        Me.chtProfile.Location = New System.Drawing.Point(0, 0)
        Me.chtProfile.Margin = New System.Windows.Forms.Padding(16, 2, 16, 2)
        Me.chtProfile.Name = "chtProfile"
        Series4.ChartArea = "ChartArea1"
        Series4.Name = "Series1"
        Me.chtProfile.Series.Add(Series4)
        Me.chtProfile.Size = New System.Drawing.Size(576, 322)
        Me.chtProfile.TabIndex = 22
        Me.chtProfile.Text = "Chart1"
        '
        'frmRPMProf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(731, 432)
        Me.Controls.Add(Me.chtProfile)
        Me.Controls.Add(Me.txtEngineRevs)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTimeJP)
        Me.Controls.Add(Me.cmdClrMax)
        Me.Controls.Add(Me.txtMax)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdClrProf)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.lblTime_1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblBinWarnJp5)
        Me.Controls.Add(Me.lblBinWarn)
        Me.Controls.Add(Me.txtProfile)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRPMProf"
        Me.Text = "Engine RPM"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chtProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtProfile As System.Windows.Forms.RichTextBox
    Friend WithEvents lblBinWarn As System.Windows.Forms.Label
    Friend WithEvents lblBinWarnJp5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents OptDisplayMode_0 As System.Windows.Forms.RadioButton
    Friend WithEvents OptDisplayMode_1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdClrMax As System.Windows.Forms.Button
    Friend WithEvents txtMax As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdClrProf As System.Windows.Forms.Button
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents lblTime_1 As System.Windows.Forms.Label
    Friend WithEvents txtTimeJP As System.Windows.Forms.TextBox
    Friend WithEvents txtEngineRevs As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chtProfile As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
