<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCylStrength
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
        Me.sldAIsize = New System.Windows.Forms.TrackBar()
        Me.txtRPM = New System.Windows.Forms.TextBox()
        Me.txtThrot = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rtbComments = New System.Windows.Forms.TextBox()
        Me.cmdIdleAI = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        CType(Me.sldAIsize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sldAIsize
        '
        Me.sldAIsize.Location = New System.Drawing.Point(136, 22)
        Me.sldAIsize.Minimum = 1
        Me.sldAIsize.Name = "sldAIsize"
        Me.sldAIsize.Size = New System.Drawing.Size(238, 45)
        Me.sldAIsize.TabIndex = 0
        Me.sldAIsize.Value = 1
        '
        'txtRPM
        '
        Me.txtRPM.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRPM.Location = New System.Drawing.Point(4, 22)
        Me.txtRPM.Name = "txtRPM"
        Me.txtRPM.Size = New System.Drawing.Size(62, 27)
        Me.txtRPM.TabIndex = 1
        '
        'txtThrot
        '
        Me.txtThrot.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThrot.Location = New System.Drawing.Point(4, 85)
        Me.txtThrot.Name = "txtThrot"
        Me.txtThrot.Size = New System.Drawing.Size(62, 27)
        Me.txtThrot.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 19)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "RPM"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 19)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Throttle %"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(132, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(246, 19)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Sample Size (Engine Revolutions)"
        '
        'rtbComments
        '
        Me.rtbComments.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbComments.Location = New System.Drawing.Point(136, 119)
        Me.rtbComments.Multiline = True
        Me.rtbComments.Name = "rtbComments"
        Me.rtbComments.Size = New System.Drawing.Size(249, 117)
        Me.rtbComments.TabIndex = 6
        Me.rtbComments.Text = "COMMENTS"
        '
        'cmdIdleAI
        '
        Me.cmdIdleAI.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIdleAI.Location = New System.Drawing.Point(136, 63)
        Me.cmdIdleAI.Name = "cmdIdleAI"
        Me.cmdIdleAI.Size = New System.Drawing.Size(106, 40)
        Me.cmdIdleAI.TabIndex = 7
        Me.cmdIdleAI.Text = "Sample Data"
        Me.cmdIdleAI.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(4, 196)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(106, 40)
        Me.cmdSave.TabIndex = 8
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'frmCylStrength
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(390, 239)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdIdleAI)
        Me.Controls.Add(Me.rtbComments)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtThrot)
        Me.Controls.Add(Me.txtRPM)
        Me.Controls.Add(Me.sldAIsize)
        Me.Name = "frmCylStrength"
        Me.Text = "AI Data Sampling"
        CType(Me.sldAIsize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents sldAIsize As System.Windows.Forms.TrackBar
    Friend WithEvents txtRPM As System.Windows.Forms.TextBox
    Friend WithEvents txtThrot As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rtbComments As System.Windows.Forms.TextBox
    Friend WithEvents cmdIdleAI As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
End Class
