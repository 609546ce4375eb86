<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmConnect
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents TreeDevices As System.Windows.Forms.TreeView
	Friend WithEvents lblRequest As System.Windows.Forms.Label
	Friend WithEvents lblResponse As System.Windows.Forms.Label
	Friend WithEvents cmdDisconnectDevice As System.Windows.Forms.Button
	Friend WithEvents cmdConnectBus As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TreeDevices = New System.Windows.Forms.TreeView
        Me.lblRequest = New System.Windows.Forms.Label
        Me.lblResponse = New System.Windows.Forms.Label
        Me.cmdDisconnectDevice = New System.Windows.Forms.Button
        Me.cmdConnectBus = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TreeDevices
        '
        Me.TreeDevices.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeDevices.Location = New System.Drawing.Point(0, 56)
        Me.TreeDevices.Name = "TreeDevices"
        Me.TreeDevices.Size = New System.Drawing.Size(685, 245)
        Me.TreeDevices.TabIndex = 0
        '
        'lblRequest
        '
        Me.lblRequest.AutoSize = True
        Me.lblRequest.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRequest.Location = New System.Drawing.Point(0, 312)
        Me.lblRequest.Name = "lblRequest"
        Me.lblRequest.Size = New System.Drawing.Size(65, 19)
        Me.lblRequest.TabIndex = 1
        Me.lblRequest.Text = "Request"
        '
        'lblResponse
        '
        Me.lblResponse.AutoSize = True
        Me.lblResponse.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResponse.Location = New System.Drawing.Point(0, 339)
        Me.lblResponse.Name = "lblResponse"
        Me.lblResponse.Size = New System.Drawing.Size(76, 19)
        Me.lblResponse.TabIndex = 2
        Me.lblResponse.Text = "Response"
        '
        'cmdDisconnectDevice
        '
        Me.cmdDisconnectDevice.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDisconnectDevice.Enabled = False
        Me.cmdDisconnectDevice.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDisconnectDevice.Location = New System.Drawing.Point(468, 12)
        Me.cmdDisconnectDevice.Name = "cmdDisconnectDevice"
        Me.cmdDisconnectDevice.Size = New System.Drawing.Size(209, 38)
        Me.cmdDisconnectDevice.TabIndex = 3
        Me.cmdDisconnectDevice.Text = "&Disconnect Device"
        Me.cmdDisconnectDevice.UseVisualStyleBackColor = True
        '
        'cmdConnectBus
        '
        Me.cmdConnectBus.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdConnectBus.Enabled = False
        Me.cmdConnectBus.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConnectBus.Location = New System.Drawing.Point(4, 12)
        Me.cmdConnectBus.Name = "cmdConnectBus"
        Me.cmdConnectBus.Size = New System.Drawing.Size(209, 38)
        Me.cmdConnectBus.TabIndex = 4
        Me.cmdConnectBus.Text = "&Connect to Network"
        Me.cmdConnectBus.UseVisualStyleBackColor = True
        '
        'frmConnect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(685, 367)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdConnectBus)
        Me.Controls.Add(Me.cmdDisconnectDevice)
        Me.Controls.Add(Me.lblResponse)
        Me.Controls.Add(Me.lblRequest)
        Me.Controls.Add(Me.TreeDevices)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConnect"
        Me.Text = "Network Diagnostics"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
