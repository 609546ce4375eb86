<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivate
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtActivation = New System.Windows.Forms.TextBox
        Me.txtSerial = New System.Windows.Forms.TextBox
        Me.txtInstructions = New System.Windows.Forms.TextBox
        Me.fraEmail = New System.Windows.Forms.Panel
        Me.cmdRead = New System.Windows.Forms.Button
        Me.cmdWrite = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.fraInet = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPword = New System.Windows.Forms.TextBox
        Me.cmdInetActivate = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.fraTransfer = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmdImport = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmdPrepare = New System.Windows.Forms.Button
        Me.cmdEnter = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.fraEmail.SuspendLayout()
        Me.fraInet.SuspendLayout()
        Me.fraTransfer.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(96, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(298, 46)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PLEASE SUBMIT YOUR SERIALIZATION CODE TO ACTIVATE THIS SOFTWARE!"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtActivation)
        Me.Panel1.Controls.Add(Me.txtSerial)
        Me.Panel1.Location = New System.Drawing.Point(11, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(477, 118)
        Me.Panel1.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(175, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "ACTIVATION CODE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "SERIALIZATION CODE"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(245, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(214, 50)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "If you are manually entering codes, Please cut and paste serialization key and ac" & _
            "tivation key values to avoid entry errors"
        '
        'txtActivation
        '
        Me.txtActivation.Location = New System.Drawing.Point(9, 67)
        Me.txtActivation.Name = "txtActivation"
        Me.txtActivation.Size = New System.Drawing.Size(450, 20)
        Me.txtActivation.TabIndex = 1
        '
        'txtSerial
        '
        Me.txtSerial.Location = New System.Drawing.Point(9, 14)
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Size = New System.Drawing.Size(230, 20)
        Me.txtSerial.TabIndex = 0
        '
        'txtInstructions
        '
        Me.txtInstructions.Location = New System.Drawing.Point(11, 175)
        Me.txtInstructions.Multiline = True
        Me.txtInstructions.Name = "txtInstructions"
        Me.txtInstructions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInstructions.Size = New System.Drawing.Size(477, 72)
        Me.txtInstructions.TabIndex = 2
        '
        'fraEmail
        '
        Me.fraEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraEmail.Controls.Add(Me.cmdRead)
        Me.fraEmail.Controls.Add(Me.cmdWrite)
        Me.fraEmail.Controls.Add(Me.Label5)
        Me.fraEmail.Location = New System.Drawing.Point(11, 253)
        Me.fraEmail.Name = "fraEmail"
        Me.fraEmail.Size = New System.Drawing.Size(138, 100)
        Me.fraEmail.TabIndex = 3
        '
        'cmdRead
        '
        Me.cmdRead.Location = New System.Drawing.Point(9, 56)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.Size = New System.Drawing.Size(100, 39)
        Me.cmdRead.TabIndex = 12
        Me.cmdRead.Text = "&Read Activation Code file"
        Me.cmdRead.UseVisualStyleBackColor = True
        '
        'cmdWrite
        '
        Me.cmdWrite.Location = New System.Drawing.Point(10, 14)
        Me.cmdWrite.Name = "cmdWrite"
        Me.cmdWrite.Size = New System.Drawing.Size(99, 36)
        Me.cmdWrite.TabIndex = 11
        Me.cmdWrite.Text = "&Write Serialization Code file"
        Me.cmdWrite.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Email"
        '
        'fraInet
        '
        Me.fraInet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraInet.Controls.Add(Me.Label9)
        Me.fraInet.Controls.Add(Me.txtPword)
        Me.fraInet.Controls.Add(Me.cmdInetActivate)
        Me.fraInet.Controls.Add(Me.Label6)
        Me.fraInet.Location = New System.Drawing.Point(168, 253)
        Me.fraInet.Name = "fraInet"
        Me.fraInet.Size = New System.Drawing.Size(138, 100)
        Me.fraInet.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Password"
        '
        'txtPword
        '
        Me.txtPword.Location = New System.Drawing.Point(8, 75)
        Me.txtPword.Name = "txtPword"
        Me.txtPword.Size = New System.Drawing.Size(117, 20)
        Me.txtPword.TabIndex = 5
        '
        'cmdInetActivate
        '
        Me.cmdInetActivate.Location = New System.Drawing.Point(21, 15)
        Me.cmdInetActivate.Name = "cmdInetActivate"
        Me.cmdInetActivate.Size = New System.Drawing.Size(89, 35)
        Me.cmdInetActivate.TabIndex = 13
        Me.cmdInetActivate.Text = "Internet &Activation"
        Me.cmdInetActivate.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Internet"
        '
        'fraTransfer
        '
        Me.fraTransfer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraTransfer.Controls.Add(Me.Label8)
        Me.fraTransfer.Controls.Add(Me.cmdImport)
        Me.fraTransfer.Controls.Add(Me.Label7)
        Me.fraTransfer.Controls.Add(Me.cmdPrepare)
        Me.fraTransfer.Location = New System.Drawing.Point(11, 359)
        Me.fraTransfer.Name = "fraTransfer"
        Me.fraTransfer.Size = New System.Drawing.Size(477, 61)
        Me.fraTransfer.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(245, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(175, 37)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Use this option to move a valid license from another PC to this PC"
        '
        'cmdImport
        '
        Me.cmdImport.Location = New System.Drawing.Point(115, 14)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(99, 42)
        Me.cmdImport.TabIndex = 17
        Me.cmdImport.Text = "&Import  License"
        Me.cmdImport.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "License Transfer"
        '
        'cmdPrepare
        '
        Me.cmdPrepare.Location = New System.Drawing.Point(10, 14)
        Me.cmdPrepare.Name = "cmdPrepare"
        Me.cmdPrepare.Size = New System.Drawing.Size(99, 42)
        Me.cmdPrepare.TabIndex = 16
        Me.cmdPrepare.Text = "Create &License Transfer File"
        Me.cmdPrepare.UseVisualStyleBackColor = True
        '
        'cmdEnter
        '
        Me.cmdEnter.Location = New System.Drawing.Point(347, 263)
        Me.cmdEnter.Name = "cmdEnter"
        Me.cmdEnter.Size = New System.Drawing.Size(105, 41)
        Me.cmdEnter.TabIndex = 14
        Me.cmdEnter.Text = "&Enter Activation Code"
        Me.cmdEnter.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Lime
        Me.cmdClose.Location = New System.Drawing.Point(336, 317)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(135, 23)
        Me.cmdClose.TabIndex = 15
        Me.cmdClose.Text = "&Close Without Changes"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'frmActivate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(501, 433)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdEnter)
        Me.Controls.Add(Me.fraTransfer)
        Me.Controls.Add(Me.fraEmail)
        Me.Controls.Add(Me.txtInstructions)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fraInet)
        Me.Name = "frmActivate"
        Me.Text = "Program Activation"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.fraEmail.ResumeLayout(False)
        Me.fraEmail.PerformLayout()
        Me.fraInet.ResumeLayout(False)
        Me.fraInet.PerformLayout()
        Me.fraTransfer.ResumeLayout(False)
        Me.fraTransfer.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtActivation As System.Windows.Forms.TextBox
    Friend WithEvents txtSerial As System.Windows.Forms.TextBox
    Friend WithEvents txtInstructions As System.Windows.Forms.TextBox
    Friend WithEvents fraEmail As System.Windows.Forms.Panel
    Friend WithEvents fraInet As System.Windows.Forms.Panel
    Friend WithEvents fraTransfer As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdRead As System.Windows.Forms.Button
    Friend WithEvents cmdWrite As System.Windows.Forms.Button
    Friend WithEvents cmdInetActivate As System.Windows.Forms.Button
    Friend WithEvents cmdImport As System.Windows.Forms.Button
    Friend WithEvents cmdPrepare As System.Windows.Forms.Button
    Friend WithEvents cmdEnter As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPword As System.Windows.Forms.TextBox
End Class
