<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMCM_Config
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
        Me.fraCalibrate = New System.Windows.Forms.Panel()
        Me.cmdInitCal = New System.Windows.Forms.Button()
        Me.lblCalStatus = New System.Windows.Forms.Label()
        Me.imgCalPos = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdClrTime = New System.Windows.Forms.Button()
        Me.cmdClrCount = New System.Windows.Forms.Button()
        Me.fraCalibrate.SuspendLayout()
        CType(Me.imgCalPos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraCalibrate
        '
        Me.fraCalibrate.Controls.Add(Me.cmdClrCount)
        Me.fraCalibrate.Controls.Add(Me.cmdClrTime)
        Me.fraCalibrate.Controls.Add(Me.cmdInitCal)
        Me.fraCalibrate.Controls.Add(Me.lblCalStatus)
        Me.fraCalibrate.Controls.Add(Me.imgCalPos)
        Me.fraCalibrate.Controls.Add(Me.Label1)
        Me.fraCalibrate.Location = New System.Drawing.Point(3, 3)
        Me.fraCalibrate.Name = "fraCalibrate"
        Me.fraCalibrate.Size = New System.Drawing.Size(387, 450)
        Me.fraCalibrate.TabIndex = 0
        '
        'cmdInitCal
        '
        Me.cmdInitCal.Location = New System.Drawing.Point(142, 346)
        Me.cmdInitCal.Name = "cmdInitCal"
        Me.cmdInitCal.Size = New System.Drawing.Size(91, 44)
        Me.cmdInitCal.TabIndex = 3
        Me.cmdInitCal.Text = "Initiate Calibration"
        Me.cmdInitCal.UseVisualStyleBackColor = True
        '
        'lblCalStatus
        '
        Me.lblCalStatus.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalStatus.Location = New System.Drawing.Point(29, 286)
        Me.lblCalStatus.Name = "lblCalStatus"
        Me.lblCalStatus.Size = New System.Drawing.Size(321, 57)
        Me.lblCalStatus.TabIndex = 2
        Me.lblCalStatus.Text = "Status"
        Me.lblCalStatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgCalPos
        '
        Me.imgCalPos.Location = New System.Drawing.Point(32, 33)
        Me.imgCalPos.Name = "imgCalPos"
        Me.imgCalPos.Size = New System.Drawing.Size(318, 237)
        Me.imgCalPos.TabIndex = 1
        Me.imgCalPos.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lever Calibration"
        '
        'cmdClrTime
        '
        Me.cmdClrTime.Location = New System.Drawing.Point(32, 346)
        Me.cmdClrTime.Name = "cmdClrTime"
        Me.cmdClrTime.Size = New System.Drawing.Size(91, 44)
        Me.cmdClrTime.TabIndex = 4
        Me.cmdClrTime.Text = "Clear Power On Time"
        Me.cmdClrTime.UseVisualStyleBackColor = True
        '
        'cmdClrCount
        '
        Me.cmdClrCount.Location = New System.Drawing.Point(259, 346)
        Me.cmdClrCount.Name = "cmdClrCount"
        Me.cmdClrCount.Size = New System.Drawing.Size(91, 44)
        Me.cmdClrCount.TabIndex = 5
        Me.cmdClrCount.Text = "Clear Key On Cycle counts"
        Me.cmdClrCount.UseVisualStyleBackColor = True
        '
        'frmMCM_Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(394, 454)
        Me.Controls.Add(Me.fraCalibrate)
        Me.Name = "frmMCM_Config"
        Me.Text = "MCM Configuration"
        Me.fraCalibrate.ResumeLayout(False)
        Me.fraCalibrate.PerformLayout()
        CType(Me.imgCalPos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraCalibrate As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCalStatus As System.Windows.Forms.Label
    Friend WithEvents imgCalPos As System.Windows.Forms.PictureBox
    Friend WithEvents cmdInitCal As System.Windows.Forms.Button
    Friend WithEvents cmdClrCount As System.Windows.Forms.Button
    Friend WithEvents cmdClrTime As System.Windows.Forms.Button
End Class
