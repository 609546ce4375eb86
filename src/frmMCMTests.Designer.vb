<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMCMTests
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMCMTests))
        Me.fraTest = New System.Windows.Forms.Panel()
        Me.cmdTest_19 = New System.Windows.Forms.Button()
        Me.cmdTest_18 = New System.Windows.Forms.Button()
        Me.cmdTest_17 = New System.Windows.Forms.Button()
        Me.cmdTest_16 = New System.Windows.Forms.Button()
        Me.cmdTest_15 = New System.Windows.Forms.Button()
        Me.cmdTest_14 = New System.Windows.Forms.Button()
        Me.cmdTest_13 = New System.Windows.Forms.Button()
        Me.cmdTest_12 = New System.Windows.Forms.Button()
        Me.cmdTest_11 = New System.Windows.Forms.Button()
        Me.cmdTest_10 = New System.Windows.Forms.Button()
        Me.cmdTest_9 = New System.Windows.Forms.Button()
        Me.cmdTest_8 = New System.Windows.Forms.Button()
        Me.cmdTest_7 = New System.Windows.Forms.Button()
        Me.cmdTest_6 = New System.Windows.Forms.Button()
        Me.cmdTest_5 = New System.Windows.Forms.Button()
        Me.cmdTest_4 = New System.Windows.Forms.Button()
        Me.cmdTest_3 = New System.Windows.Forms.Button()
        Me.cmdTest_2 = New System.Windows.Forms.Button()
        Me.cmdTest_1 = New System.Windows.Forms.Button()
        Me.cmdTest_0 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fraTest.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraTest
        '
        Me.fraTest.Controls.Add(Me.cmdTest_19)
        Me.fraTest.Controls.Add(Me.cmdTest_18)
        Me.fraTest.Controls.Add(Me.cmdTest_17)
        Me.fraTest.Controls.Add(Me.cmdTest_16)
        Me.fraTest.Controls.Add(Me.cmdTest_15)
        Me.fraTest.Controls.Add(Me.cmdTest_14)
        Me.fraTest.Controls.Add(Me.cmdTest_13)
        Me.fraTest.Controls.Add(Me.cmdTest_12)
        Me.fraTest.Controls.Add(Me.cmdTest_11)
        Me.fraTest.Controls.Add(Me.cmdTest_10)
        Me.fraTest.Controls.Add(Me.cmdTest_9)
        Me.fraTest.Controls.Add(Me.cmdTest_8)
        Me.fraTest.Controls.Add(Me.cmdTest_7)
        Me.fraTest.Controls.Add(Me.cmdTest_6)
        Me.fraTest.Controls.Add(Me.cmdTest_5)
        Me.fraTest.Controls.Add(Me.cmdTest_4)
        Me.fraTest.Controls.Add(Me.cmdTest_3)
        Me.fraTest.Controls.Add(Me.cmdTest_2)
        Me.fraTest.Controls.Add(Me.cmdTest_1)
        Me.fraTest.Controls.Add(Me.cmdTest_0)
        Me.fraTest.Controls.Add(Me.Label1)
        Me.fraTest.Location = New System.Drawing.Point(13, 13)
        Me.fraTest.Name = "fraTest"
        Me.fraTest.Size = New System.Drawing.Size(330, 288)
        Me.fraTest.TabIndex = 0
        '
        'cmdTest_19
        '
        Me.cmdTest_19.Location = New System.Drawing.Point(246, 234)
        Me.cmdTest_19.Name = "cmdTest_19"
        Me.cmdTest_19.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_19.TabIndex = 20
        Me.cmdTest_19.Text = "Unused"
        Me.cmdTest_19.UseVisualStyleBackColor = True
        '
        'cmdTest_18
        '
        Me.cmdTest_18.Location = New System.Drawing.Point(165, 234)
        Me.cmdTest_18.Name = "cmdTest_18"
        Me.cmdTest_18.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_18.TabIndex = 19
        Me.cmdTest_18.Text = "Unused"
        Me.cmdTest_18.UseVisualStyleBackColor = True
        '
        'cmdTest_17
        '
        Me.cmdTest_17.Location = New System.Drawing.Point(84, 234)
        Me.cmdTest_17.Name = "cmdTest_17"
        Me.cmdTest_17.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_17.TabIndex = 18
        Me.cmdTest_17.Text = "Unused"
        Me.cmdTest_17.UseVisualStyleBackColor = True
        '
        'cmdTest_16
        '
        Me.cmdTest_16.Location = New System.Drawing.Point(3, 234)
        Me.cmdTest_16.Name = "cmdTest_16"
        Me.cmdTest_16.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_16.TabIndex = 17
        Me.cmdTest_16.Text = "Unused"
        Me.cmdTest_16.UseVisualStyleBackColor = True
        '
        'cmdTest_15
        '
        Me.cmdTest_15.Location = New System.Drawing.Point(246, 182)
        Me.cmdTest_15.Name = "cmdTest_15"
        Me.cmdTest_15.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_15.TabIndex = 16
        Me.cmdTest_15.Text = "Unused"
        Me.cmdTest_15.UseVisualStyleBackColor = True
        '
        'cmdTest_14
        '
        Me.cmdTest_14.Location = New System.Drawing.Point(165, 182)
        Me.cmdTest_14.Name = "cmdTest_14"
        Me.cmdTest_14.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_14.TabIndex = 15
        Me.cmdTest_14.Text = "Unused"
        Me.cmdTest_14.UseVisualStyleBackColor = True
        '
        'cmdTest_13
        '
        Me.cmdTest_13.Location = New System.Drawing.Point(84, 182)
        Me.cmdTest_13.Name = "cmdTest_13"
        Me.cmdTest_13.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_13.TabIndex = 14
        Me.cmdTest_13.Text = "Unused"
        Me.cmdTest_13.UseVisualStyleBackColor = True
        '
        'cmdTest_12
        '
        Me.cmdTest_12.Location = New System.Drawing.Point(3, 182)
        Me.cmdTest_12.Name = "cmdTest_12"
        Me.cmdTest_12.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_12.TabIndex = 13
        Me.cmdTest_12.Text = "Unused"
        Me.cmdTest_12.UseVisualStyleBackColor = True
        '
        'cmdTest_11
        '
        Me.cmdTest_11.Location = New System.Drawing.Point(246, 130)
        Me.cmdTest_11.Name = "cmdTest_11"
        Me.cmdTest_11.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_11.TabIndex = 12
        Me.cmdTest_11.Text = "Unused"
        Me.cmdTest_11.UseVisualStyleBackColor = True
        '
        'cmdTest_10
        '
        Me.cmdTest_10.Location = New System.Drawing.Point(165, 130)
        Me.cmdTest_10.Name = "cmdTest_10"
        Me.cmdTest_10.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_10.TabIndex = 11
        Me.cmdTest_10.Text = "Unused"
        Me.cmdTest_10.UseVisualStyleBackColor = True
        '
        'cmdTest_9
        '
        Me.cmdTest_9.Location = New System.Drawing.Point(84, 130)
        Me.cmdTest_9.Name = "cmdTest_9"
        Me.cmdTest_9.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_9.TabIndex = 10
        Me.cmdTest_9.Text = "Unused"
        Me.cmdTest_9.UseVisualStyleBackColor = True
        '
        'cmdTest_8
        '
        Me.cmdTest_8.Location = New System.Drawing.Point(3, 130)
        Me.cmdTest_8.Name = "cmdTest_8"
        Me.cmdTest_8.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_8.TabIndex = 9
        Me.cmdTest_8.Text = "Unused"
        Me.cmdTest_8.UseVisualStyleBackColor = True
        '
        'cmdTest_7
        '
        Me.cmdTest_7.Location = New System.Drawing.Point(246, 78)
        Me.cmdTest_7.Name = "cmdTest_7"
        Me.cmdTest_7.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_7.TabIndex = 8
        Me.cmdTest_7.Text = "Unused"
        Me.cmdTest_7.UseVisualStyleBackColor = True
        '
        'cmdTest_6
        '
        Me.cmdTest_6.Location = New System.Drawing.Point(165, 78)
        Me.cmdTest_6.Name = "cmdTest_6"
        Me.cmdTest_6.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_6.TabIndex = 7
        Me.cmdTest_6.Text = "Unused"
        Me.cmdTest_6.UseVisualStyleBackColor = True
        '
        'cmdTest_5
        '
        Me.cmdTest_5.Location = New System.Drawing.Point(84, 78)
        Me.cmdTest_5.Name = "cmdTest_5"
        Me.cmdTest_5.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_5.TabIndex = 6
        Me.cmdTest_5.Text = "Trim Position"
        Me.cmdTest_5.UseVisualStyleBackColor = True
        '
        'cmdTest_4
        '
        Me.cmdTest_4.Location = New System.Drawing.Point(3, 78)
        Me.cmdTest_4.Name = "cmdTest_4"
        Me.cmdTest_4.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_4.TabIndex = 5
        Me.cmdTest_4.Text = "Tach"
        Me.cmdTest_4.UseVisualStyleBackColor = True
        '
        'cmdTest_3
        '
        Me.cmdTest_3.Location = New System.Drawing.Point(246, 26)
        Me.cmdTest_3.Name = "cmdTest_3"
        Me.cmdTest_3.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_3.TabIndex = 4
        Me.cmdTest_3.Text = "Check Engine"
        Me.cmdTest_3.UseVisualStyleBackColor = True
        '
        'cmdTest_2
        '
        Me.cmdTest_2.Location = New System.Drawing.Point(165, 26)
        Me.cmdTest_2.Name = "cmdTest_2"
        Me.cmdTest_2.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_2.TabIndex = 3
        Me.cmdTest_2.Text = "Overheat"
        Me.cmdTest_2.UseVisualStyleBackColor = True
        '
        'cmdTest_1
        '
        Me.cmdTest_1.Location = New System.Drawing.Point(84, 26)
        Me.cmdTest_1.Name = "cmdTest_1"
        Me.cmdTest_1.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_1.TabIndex = 2
        Me.cmdTest_1.Text = "No Oil"
        Me.cmdTest_1.UseVisualStyleBackColor = True
        '
        'cmdTest_0
        '
        Me.cmdTest_0.Location = New System.Drawing.Point(3, 26)
        Me.cmdTest_0.Name = "cmdTest_0"
        Me.cmdTest_0.Size = New System.Drawing.Size(75, 46)
        Me.cmdTest_0.TabIndex = 1
        Me.cmdTest_0.Text = "Low Oil"
        Me.cmdTest_0.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Peripherals"
        '
        'frmMCMTests
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(346, 304)
        Me.Controls.Add(Me.fraTest)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMCMTests"
        Me.Text = "Tests"
        Me.fraTest.ResumeLayout(False)
        Me.fraTest.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraTest As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdTest_19 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_18 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_17 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_16 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_15 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_14 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_13 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_12 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_11 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_10 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_9 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_8 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_7 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_6 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_5 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_4 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_3 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_2 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_1 As System.Windows.Forms.Button
    Friend WithEvents cmdTest_0 As System.Windows.Forms.Button
End Class
