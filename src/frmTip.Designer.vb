<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTip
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
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdNextTip = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTipText = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkLoadTipsAtStartup = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(344, 12)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(86, 37)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdNextTip
        '
        Me.cmdNextTip.Location = New System.Drawing.Point(344, 55)
        Me.cmdNextTip.Name = "cmdNextTip"
        Me.cmdNextTip.Size = New System.Drawing.Size(86, 37)
        Me.cmdNextTip.TabIndex = 1
        Me.cmdNextTip.Text = "&Next Tip"
        Me.cmdNextTip.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Did you know..."
        '
        'lblTipText
        '
        Me.lblTipText.Location = New System.Drawing.Point(27, 43)
        Me.lblTipText.Name = "lblTipText"
        Me.lblTipText.Size = New System.Drawing.Size(253, 161)
        Me.lblTipText.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lblTipText)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(17, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(299, 213)
        Me.Panel1.TabIndex = 4
        '
        'chkLoadTipsAtStartup
        '
        Me.chkLoadTipsAtStartup.AutoSize = True
        Me.chkLoadTipsAtStartup.Location = New System.Drawing.Point(17, 233)
        Me.chkLoadTipsAtStartup.Name = "chkLoadTipsAtStartup"
        Me.chkLoadTipsAtStartup.Size = New System.Drawing.Size(125, 17)
        Me.chkLoadTipsAtStartup.TabIndex = 5
        Me.chkLoadTipsAtStartup.Text = "&Show Tips at Startup"
        Me.chkLoadTipsAtStartup.UseVisualStyleBackColor = True
        '
        'frmTip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(442, 262)
        Me.Controls.Add(Me.chkLoadTipsAtStartup)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdNextTip)
        Me.Controls.Add(Me.cmdOK)
        Me.Name = "frmTip"
        Me.Text = "Tip of the Day"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdNextTip As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTipText As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkLoadTipsAtStartup As System.Windows.Forms.CheckBox
End Class
