<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKnockProfile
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKnockProfile))
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Me.txtProfile = New System.Windows.Forms.RichTextBox
        Me.lblBinWarn = New System.Windows.Forms.Label
        Me.txtTime = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdClrProf = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.OptDisplayMode_0 = New System.Windows.Forms.RadioButton
        Me.OptDisplayMode_1 = New System.Windows.Forms.RadioButton
        Me.chtProfile = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Panel1.SuspendLayout()
        CType(Me.chtProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtProfile
        '
        Me.txtProfile.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfile.Location = New System.Drawing.Point(0, 0)
        Me.txtProfile.Name = "txtProfile"
        Me.txtProfile.Size = New System.Drawing.Size(506, 285)
        Me.txtProfile.TabIndex = 0
        Me.txtProfile.Text = ""
        '
        'lblBinWarn
        '
        Me.lblBinWarn.AutoSize = True
        Me.lblBinWarn.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBinWarn.Location = New System.Drawing.Point(0, 288)
        Me.lblBinWarn.Name = "lblBinWarn"
        Me.lblBinWarn.Size = New System.Drawing.Size(55, 19)
        Me.lblBinWarn.TabIndex = 1
        Me.lblBinWarn.Text = "Label1"
        '
        'txtTime
        '
        Me.txtTime.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTime.Location = New System.Drawing.Point(527, 22)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(91, 27)
        Me.txtTime.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(523, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 19)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Profile Time"
        '
        'cmdClrProf
        '
        Me.cmdClrProf.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClrProf.Location = New System.Drawing.Point(515, 55)
        Me.cmdClrProf.Name = "cmdClrProf"
        Me.cmdClrProf.Size = New System.Drawing.Size(114, 38)
        Me.cmdClrProf.TabIndex = 4
        Me.cmdClrProf.Text = "Clear &Profile"
        Me.cmdClrProf.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.OptDisplayMode_0)
        Me.Panel1.Controls.Add(Me.OptDisplayMode_1)
        Me.Panel1.Location = New System.Drawing.Point(515, 202)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(114, 80)
        Me.Panel1.TabIndex = 5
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
        'chtProfile
        '
        ChartArea1.Area3DStyle.Enable3D = True
        ChartArea1.Area3DStyle.Inclination = 20
        ChartArea1.Area3DStyle.Rotation = 7
        ChartArea1.Name = "ChartArea1"
        Me.chtProfile.ChartAreas.Add(ChartArea1)
        Me.chtProfile.Location = New System.Drawing.Point(0, 0)
        Me.chtProfile.Margin = New System.Windows.Forms.Padding(6, 1, 6, 1)
        Me.chtProfile.Name = "chtProfile"
        Series1.ChartArea = "ChartArea1"
        Series1.Name = "Series1"
        Me.chtProfile.Series.Add(Series1)
        Me.chtProfile.Size = New System.Drawing.Size(503, 282)
        Me.chtProfile.TabIndex = 6
        Me.chtProfile.Text = "Chart1"
        '
        'frmKnockProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(647, 312)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdClrProf)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.lblBinWarn)
        Me.Controls.Add(Me.chtProfile)
        Me.Controls.Add(Me.txtProfile)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmKnockProfile"
        Me.Text = "Knock Control"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chtProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtProfile As System.Windows.Forms.RichTextBox
    Friend WithEvents lblBinWarn As System.Windows.Forms.Label
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdClrProf As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OptDisplayMode_0 As System.Windows.Forms.RadioButton
    Friend WithEvents OptDisplayMode_1 As System.Windows.Forms.RadioButton
    Friend WithEvents chtProfile As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
