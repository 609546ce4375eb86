<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScan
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScan))
        Me.lblScan = New System.Windows.Forms.Label
        Me.txtEntry = New System.Windows.Forms.TextBox
        Me.txtResponse = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblScan
        '
        Me.lblScan.Location = New System.Drawing.Point(12, 9)
        Me.lblScan.Name = "lblScan"
        Me.lblScan.Size = New System.Drawing.Size(248, 75)
        Me.lblScan.TabIndex = 0
        Me.lblScan.Text = "Scan label"
        Me.lblScan.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtEntry
        '
        Me.txtEntry.Location = New System.Drawing.Point(15, 114)
        Me.txtEntry.Name = "txtEntry"
        Me.txtEntry.Size = New System.Drawing.Size(245, 20)
        Me.txtEntry.TabIndex = 1
        '
        'txtResponse
        '
        Me.txtResponse.Location = New System.Drawing.Point(15, 140)
        Me.txtResponse.Name = "txtResponse"
        Me.txtResponse.Size = New System.Drawing.Size(245, 20)
        Me.txtResponse.TabIndex = 2
        '
        'frmScan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(284, 170)
        Me.Controls.Add(Me.txtResponse)
        Me.Controls.Add(Me.txtEntry)
        Me.Controls.Add(Me.lblScan)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmScan"
        Me.Text = "Scanner"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblScan As System.Windows.Forms.Label
    Friend WithEvents txtEntry As System.Windows.Forms.TextBox
    Friend WithEvents txtResponse As System.Windows.Forms.TextBox
End Class
