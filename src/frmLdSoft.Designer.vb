<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLdSoft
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLdSoft))
        Me.cboEmmType = New System.Windows.Forms.ComboBox()
        Me.CmdBurn_3 = New System.Windows.Forms.Button()
        Me.CmdBurn_2 = New System.Windows.Forms.Button()
        Me.CmdBurn_5 = New System.Windows.Forms.Button()
        Me.CmdBurn_0 = New System.Windows.Forms.Button()
        Me.CmdBurn_1 = New System.Windows.Forms.Button()
        Me.CmdBurn_4 = New System.Windows.Forms.Button()
        Me.chkFromDataFile = New System.Windows.Forms.CheckBox()
        Me.rtfInstruct = New System.Windows.Forms.TextBox()
        Me.CmdBurn_6 = New System.Windows.Forms.Button()
        Me.BtnPrepEMM = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cboEmmType
        '
        Me.cboEmmType.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmmType.FormattingEnabled = True
        Me.cboEmmType.Location = New System.Drawing.Point(0, 247)
        Me.cboEmmType.Name = "cboEmmType"
        Me.cboEmmType.Size = New System.Drawing.Size(422, 27)
        Me.cboEmmType.TabIndex = 0
        Me.cboEmmType.Text = "Select EMM/Coldtest option"
        '
        'CmdBurn_3
        '
        Me.CmdBurn_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBurn_3.Location = New System.Drawing.Point(0, 0)
        Me.CmdBurn_3.Name = "CmdBurn_3"
        Me.CmdBurn_3.Size = New System.Drawing.Size(174, 49)
        Me.CmdBurn_3.TabIndex = 1
        Me.CmdBurn_3.Text = "Transfer EMM Data"
        Me.CmdBurn_3.UseVisualStyleBackColor = True
        '
        'CmdBurn_2
        '
        Me.CmdBurn_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBurn_2.Location = New System.Drawing.Point(248, 0)
        Me.CmdBurn_2.Name = "CmdBurn_2"
        Me.CmdBurn_2.Size = New System.Drawing.Size(174, 49)
        Me.CmdBurn_2.TabIndex = 2
        Me.CmdBurn_2.Text = "Update EMM"
        Me.CmdBurn_2.UseVisualStyleBackColor = True
        '
        'CmdBurn_5
        '
        Me.CmdBurn_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBurn_5.Location = New System.Drawing.Point(248, 139)
        Me.CmdBurn_5.Name = "CmdBurn_5"
        Me.CmdBurn_5.Size = New System.Drawing.Size(174, 49)
        Me.CmdBurn_5.TabIndex = 6
        Me.CmdBurn_5.Text = "Load Co-processor firmware"
        Me.CmdBurn_5.UseVisualStyleBackColor = True
        '
        'CmdBurn_0
        '
        Me.CmdBurn_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBurn_0.Location = New System.Drawing.Point(248, 84)
        Me.CmdBurn_0.Name = "CmdBurn_0"
        Me.CmdBurn_0.Size = New System.Drawing.Size(174, 49)
        Me.CmdBurn_0.TabIndex = 4
        Me.CmdBurn_0.Text = "Load Program"
        Me.CmdBurn_0.UseVisualStyleBackColor = True
        '
        'CmdBurn_1
        '
        Me.CmdBurn_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBurn_1.Location = New System.Drawing.Point(0, 84)
        Me.CmdBurn_1.Name = "CmdBurn_1"
        Me.CmdBurn_1.Size = New System.Drawing.Size(174, 49)
        Me.CmdBurn_1.TabIndex = 3
        Me.CmdBurn_1.Text = "Load Calibration"
        Me.CmdBurn_1.UseVisualStyleBackColor = True
        '
        'CmdBurn_4
        '
        Me.CmdBurn_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBurn_4.Location = New System.Drawing.Point(0, 139)
        Me.CmdBurn_4.Name = "CmdBurn_4"
        Me.CmdBurn_4.Size = New System.Drawing.Size(174, 49)
        Me.CmdBurn_4.TabIndex = 5
        Me.CmdBurn_4.Text = "Extract Map"
        Me.CmdBurn_4.UseVisualStyleBackColor = True
        '
        'chkFromDataFile
        '
        Me.chkFromDataFile.AutoSize = True
        Me.chkFromDataFile.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFromDataFile.Location = New System.Drawing.Point(0, 55)
        Me.chkFromDataFile.Name = "chkFromDataFile"
        Me.chkFromDataFile.Size = New System.Drawing.Size(185, 23)
        Me.chkFromDataFile.TabIndex = 7
        Me.chkFromDataFile.Text = "Embed From Data File"
        Me.chkFromDataFile.UseVisualStyleBackColor = True
        '
        'rtfInstruct
        '
        Me.rtfInstruct.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfInstruct.Location = New System.Drawing.Point(0, 278)
        Me.rtfInstruct.Multiline = True
        Me.rtfInstruct.Name = "rtfInstruct"
        Me.rtfInstruct.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.rtfInstruct.Size = New System.Drawing.Size(422, 257)
        Me.rtfInstruct.TabIndex = 8
        '
        'CmdBurn_6
        '
        Me.CmdBurn_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBurn_6.Location = New System.Drawing.Point(248, 194)
        Me.CmdBurn_6.Name = "CmdBurn_6"
        Me.CmdBurn_6.Size = New System.Drawing.Size(174, 49)
        Me.CmdBurn_6.TabIndex = 9
        Me.CmdBurn_6.Text = "Load Steering firmware"
        Me.CmdBurn_6.UseVisualStyleBackColor = True
        '
        'BtnPrepEMM
        '
        Me.BtnPrepEMM.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrepEMM.Location = New System.Drawing.Point(0, 195)
        Me.BtnPrepEMM.Name = "BtnPrepEMM"
        Me.BtnPrepEMM.Size = New System.Drawing.Size(174, 46)
        Me.BtnPrepEMM.TabIndex = 10
        Me.BtnPrepEMM.Text = "Prep EMM"
        Me.BtnPrepEMM.UseVisualStyleBackColor = True
        '
        'frmLdSoft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(422, 547)
        Me.Controls.Add(Me.BtnPrepEMM)
        Me.Controls.Add(Me.CmdBurn_6)
        Me.Controls.Add(Me.rtfInstruct)
        Me.Controls.Add(Me.CmdBurn_5)
        Me.Controls.Add(Me.CmdBurn_2)
        Me.Controls.Add(Me.CmdBurn_3)
        Me.Controls.Add(Me.cboEmmType)
        Me.Controls.Add(Me.CmdBurn_0)
        Me.Controls.Add(Me.CmdBurn_1)
        Me.Controls.Add(Me.CmdBurn_4)
        Me.Controls.Add(Me.chkFromDataFile)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLdSoft"
        Me.Text = "Software"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboEmmType As System.Windows.Forms.ComboBox
    Friend WithEvents CmdBurn_3 As System.Windows.Forms.Button
    Friend WithEvents CmdBurn_2 As System.Windows.Forms.Button
    Friend WithEvents CmdBurn_0 As System.Windows.Forms.Button
    Friend WithEvents CmdBurn_1 As System.Windows.Forms.Button
    Friend WithEvents CmdBurn_4 As System.Windows.Forms.Button
    Friend WithEvents CmdBurn_5 As System.Windows.Forms.Button
    Friend WithEvents chkFromDataFile As System.Windows.Forms.CheckBox
    Friend WithEvents rtfInstruct As System.Windows.Forms.TextBox
    Friend WithEvents CmdBurn_6 As System.Windows.Forms.Button
    Friend WithEvents BtnPrepEMM As System.Windows.Forms.Button
End Class
