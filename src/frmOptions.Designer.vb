<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.chkProfData = New System.Windows.Forms.CheckBox()
        Me.chkIgnoreScanner = New System.Windows.Forms.CheckBox()
        Me.chkScanner = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.unitOpt1 = New System.Windows.Forms.RadioButton()
        Me.unitOpt0 = New System.Windows.Forms.RadioButton()
        Me.Unitlbl = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(24, 157)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(105, 157)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdApply
        '
        Me.cmdApply.Location = New System.Drawing.Point(186, 157)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(75, 23)
        Me.cmdApply.TabIndex = 6
        Me.cmdApply.Text = "&Apply"
        Me.cmdApply.UseVisualStyleBackColor = True
        '
        'chkProfData
        '
        Me.chkProfData.AutoSize = True
        Me.chkProfData.Location = New System.Drawing.Point(24, 58)
        Me.chkProfData.Name = "chkProfData"
        Me.chkProfData.Size = New System.Drawing.Size(92, 17)
        Me.chkProfData.TabIndex = 9
        Me.chkProfData.Text = "All profile data"
        Me.chkProfData.UseVisualStyleBackColor = True
        '
        'chkIgnoreScanner
        '
        Me.chkIgnoreScanner.AutoSize = True
        Me.chkIgnoreScanner.Location = New System.Drawing.Point(24, 35)
        Me.chkIgnoreScanner.Name = "chkIgnoreScanner"
        Me.chkIgnoreScanner.Size = New System.Drawing.Size(145, 17)
        Me.chkIgnoreScanner.TabIndex = 8
        Me.chkIgnoreScanner.Text = "Assume Scanner Present"
        Me.chkIgnoreScanner.UseVisualStyleBackColor = True
        '
        'chkScanner
        '
        Me.chkScanner.AutoSize = True
        Me.chkScanner.Checked = True
        Me.chkScanner.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkScanner.Location = New System.Drawing.Point(24, 12)
        Me.chkScanner.Name = "chkScanner"
        Me.chkScanner.Size = New System.Drawing.Size(145, 17)
        Me.chkScanner.TabIndex = 7
        Me.chkScanner.Text = "Use Scanner for injectors"
        Me.chkScanner.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Check for Updates"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(24, 96)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(76, 17)
        Me.RadioButton1.TabIndex = 12
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "On Startup"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(106, 96)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(48, 17)
        Me.RadioButton2.TabIndex = 13
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Daily"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(160, 96)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(94, 17)
        Me.RadioButton3.TabIndex = 14
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Every 30 Days"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.unitOpt1)
        Me.Panel1.Controls.Add(Me.unitOpt0)
        Me.Panel1.Controls.Add(Me.Unitlbl)
        Me.Panel1.Location = New System.Drawing.Point(24, 119)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(230, 32)
        Me.Panel1.TabIndex = 67
        '
        'unitOpt1
        '
        Me.unitOpt1.AutoSize = True
        Me.unitOpt1.Location = New System.Drawing.Point(103, 7)
        Me.unitOpt1.Name = "unitOpt1"
        Me.unitOpt1.Size = New System.Drawing.Size(40, 17)
        Me.unitOpt1.TabIndex = 68
        Me.unitOpt1.TabStop = True
        Me.unitOpt1.Text = "US"
        Me.unitOpt1.UseVisualStyleBackColor = True
        '
        'unitOpt0
        '
        Me.unitOpt0.AutoSize = True
        Me.unitOpt0.Location = New System.Drawing.Point(43, 7)
        Me.unitOpt0.Name = "unitOpt0"
        Me.unitOpt0.Size = New System.Drawing.Size(54, 17)
        Me.unitOpt0.TabIndex = 67
        Me.unitOpt0.TabStop = True
        Me.unitOpt0.Text = "Metric"
        Me.unitOpt0.UseVisualStyleBackColor = True
        '
        'Unitlbl
        '
        Me.Unitlbl.AutoSize = True
        Me.Unitlbl.Location = New System.Drawing.Point(3, 9)
        Me.Unitlbl.Name = "Unitlbl"
        Me.Unitlbl.Size = New System.Drawing.Size(34, 13)
        Me.Unitlbl.TabIndex = 66
        Me.Unitlbl.Text = "Units:"
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(276, 189)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkProfData)
        Me.Controls.Add(Me.chkIgnoreScanner)
        Me.Controls.Add(Me.chkScanner)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOptions"
        Me.Text = "Options"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdApply As System.Windows.Forms.Button
    Friend WithEvents chkProfData As System.Windows.Forms.CheckBox
    Friend WithEvents chkIgnoreScanner As System.Windows.Forms.CheckBox
    Friend WithEvents chkScanner As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents unitOpt1 As System.Windows.Forms.RadioButton
    Friend WithEvents unitOpt0 As System.Windows.Forms.RadioButton
    Friend WithEvents Unitlbl As System.Windows.Forms.Label
End Class
