<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrimAssist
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
        Me.grdCalData = New System.Windows.Forms.DataGridView()
        Me.cmdSaveCal = New System.Windows.Forms.Button()
        Me.cmdErase = New System.Windows.Forms.Button()
        Me.chkAxisEdit = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optLoad_1 = New System.Windows.Forms.RadioButton()
        Me.optLoad_0 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.optSave_1 = New System.Windows.Forms.RadioButton()
        Me.optSave_0 = New System.Windows.Forms.RadioButton()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.txtCellEditor = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdLoadCal = New System.Windows.Forms.Button()
        Me.lblArmed = New System.Windows.Forms.Label()
        CType(Me.grdCalData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdCalData
        '
        Me.grdCalData.AllowUserToAddRows = False
        Me.grdCalData.AllowUserToDeleteRows = False
        Me.grdCalData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCalData.ColumnHeadersVisible = False
        Me.grdCalData.Location = New System.Drawing.Point(13, 13)
        Me.grdCalData.MultiSelect = False
        Me.grdCalData.Name = "grdCalData"
        Me.grdCalData.Size = New System.Drawing.Size(611, 216)
        Me.grdCalData.TabIndex = 0
        '
        'cmdSaveCal
        '
        Me.cmdSaveCal.Location = New System.Drawing.Point(140, 245)
        Me.cmdSaveCal.Name = "cmdSaveCal"
        Me.cmdSaveCal.Size = New System.Drawing.Size(109, 37)
        Me.cmdSaveCal.TabIndex = 2
        Me.cmdSaveCal.Text = "Save Calibration"
        Me.cmdSaveCal.UseVisualStyleBackColor = True
        '
        'cmdErase
        '
        Me.cmdErase.Location = New System.Drawing.Point(444, 245)
        Me.cmdErase.Name = "cmdErase"
        Me.cmdErase.Size = New System.Drawing.Size(109, 37)
        Me.cmdErase.TabIndex = 3
        Me.cmdErase.Text = "Erase EMM Cal file"
        Me.cmdErase.UseVisualStyleBackColor = True
        '
        'chkAxisEdit
        '
        Me.chkAxisEdit.AutoSize = True
        Me.chkAxisEdit.Location = New System.Drawing.Point(255, 256)
        Me.chkAxisEdit.Name = "chkAxisEdit"
        Me.chkAxisEdit.Size = New System.Drawing.Size(116, 17)
        Me.chkAxisEdit.TabIndex = 4
        Me.chkAxisEdit.Text = "Enable Axis Editing"
        Me.chkAxisEdit.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optLoad_1)
        Me.Panel1.Controls.Add(Me.optLoad_0)
        Me.Panel1.Location = New System.Drawing.Point(13, 295)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(108, 50)
        Me.Panel1.TabIndex = 5
        '
        'optLoad_1
        '
        Me.optLoad_1.AutoSize = True
        Me.optLoad_1.Location = New System.Drawing.Point(4, 27)
        Me.optLoad_1.Name = "optLoad_1"
        Me.optLoad_1.Size = New System.Drawing.Size(76, 17)
        Me.optLoad_1.TabIndex = 1
        Me.optLoad_1.TabStop = True
        Me.optLoad_1.Text = "From EMM"
        Me.optLoad_1.UseVisualStyleBackColor = True
        '
        'optLoad_0
        '
        Me.optLoad_0.AutoSize = True
        Me.optLoad_0.Location = New System.Drawing.Point(4, 4)
        Me.optLoad_0.Name = "optLoad_0"
        Me.optLoad_0.Size = New System.Drawing.Size(67, 17)
        Me.optLoad_0.TabIndex = 0
        Me.optLoad_0.TabStop = True
        Me.optLoad_0.Text = "From File"
        Me.optLoad_0.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.optSave_1)
        Me.Panel2.Controls.Add(Me.optSave_0)
        Me.Panel2.Location = New System.Drawing.Point(140, 295)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(108, 50)
        Me.Panel2.TabIndex = 6
        '
        'optSave_1
        '
        Me.optSave_1.AutoSize = True
        Me.optSave_1.Location = New System.Drawing.Point(4, 27)
        Me.optSave_1.Name = "optSave_1"
        Me.optSave_1.Size = New System.Drawing.Size(66, 17)
        Me.optSave_1.TabIndex = 1
        Me.optSave_1.TabStop = True
        Me.optSave_1.Text = "To EMM"
        Me.optSave_1.UseVisualStyleBackColor = True
        '
        'optSave_0
        '
        Me.optSave_0.AutoSize = True
        Me.optSave_0.Location = New System.Drawing.Point(4, 4)
        Me.optSave_0.Name = "optSave_0"
        Me.optSave_0.Size = New System.Drawing.Size(57, 17)
        Me.optSave_0.TabIndex = 0
        Me.optSave_0.TabStop = True
        Me.optSave_0.Text = "To File"
        Me.optSave_0.UseVisualStyleBackColor = True
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(255, 295)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(68, 20)
        Me.Text1.TabIndex = 7
        Me.Text1.Text = "Text1"
        '
        'txtCellEditor
        '
        Me.txtCellEditor.Location = New System.Drawing.Point(329, 287)
        Me.txtCellEditor.Multiline = True
        Me.txtCellEditor.Name = "txtCellEditor"
        Me.txtCellEditor.Size = New System.Drawing.Size(68, 37)
        Me.txtCellEditor.TabIndex = 8
        Me.txtCellEditor.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(255, 322)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 44)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Checksum Byte"
        '
        'cmdLoadCal
        '
        Me.cmdLoadCal.Location = New System.Drawing.Point(12, 245)
        Me.cmdLoadCal.Name = "cmdLoadCal"
        Me.cmdLoadCal.Size = New System.Drawing.Size(108, 37)
        Me.cmdLoadCal.TabIndex = 10
        Me.cmdLoadCal.Text = "Load Calibration"
        Me.cmdLoadCal.UseVisualStyleBackColor = True
        '
        'lblArmed
        '
        Me.lblArmed.Location = New System.Drawing.Point(441, 295)
        Me.lblArmed.Name = "lblArmed"
        Me.lblArmed.Size = New System.Drawing.Size(112, 44)
        Me.lblArmed.TabIndex = 11
        Me.lblArmed.Text = "ARMED"
        Me.lblArmed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmTrimAssist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(639, 366)
        Me.Controls.Add(Me.lblArmed)
        Me.Controls.Add(Me.cmdLoadCal)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCellEditor)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkAxisEdit)
        Me.Controls.Add(Me.cmdErase)
        Me.Controls.Add(Me.cmdSaveCal)
        Me.Controls.Add(Me.grdCalData)
        Me.Name = "frmTrimAssist"
        Me.Text = "Trim Assist Calibration"
        CType(Me.grdCalData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdCalData As System.Windows.Forms.DataGridView
    Friend WithEvents cmdSaveCal As System.Windows.Forms.Button
    Friend WithEvents cmdErase As System.Windows.Forms.Button
    Friend WithEvents chkAxisEdit As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optLoad_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optLoad_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents optSave_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optSave_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCellEditor As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdLoadCal As System.Windows.Forms.Button
    Friend WithEvents lblArmed As System.Windows.Forms.Label
End Class
