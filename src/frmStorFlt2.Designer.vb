<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmStorFlt2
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
        Me.imgcboFaults = New System.Windows.Forms.ComboBox()
        Me.chkHidden = New System.Windows.Forms.CheckBox()
        Me.cmdClrStored = New System.Windows.Forms.Button()
        Me.cmdClrHidden = New System.Windows.Forms.Button()
        Me.msgFaults = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.msgData = New System.Windows.Forms.DataGridView()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtStoredFaults = New System.Windows.Forms.TextBox()
        CType(Me.msgFaults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.msgData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgcboFaults
        '
        Me.imgcboFaults.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imgcboFaults.FormattingEnabled = True
        Me.imgcboFaults.Location = New System.Drawing.Point(0, 0)
        Me.imgcboFaults.Name = "imgcboFaults"
        Me.imgcboFaults.Size = New System.Drawing.Size(413, 27)
        Me.imgcboFaults.TabIndex = 0
        '
        'chkHidden
        '
        Me.chkHidden.AutoSize = True
        Me.chkHidden.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHidden.Location = New System.Drawing.Point(504, 80)
        Me.chkHidden.Name = "chkHidden"
        Me.chkHidden.Size = New System.Drawing.Size(163, 23)
        Me.chkHidden.TabIndex = 1
        Me.chkHidden.Text = "View Hidden Faults"
        Me.chkHidden.UseVisualStyleBackColor = True
        '
        'cmdClrStored
        '
        Me.cmdClrStored.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClrStored.Location = New System.Drawing.Point(498, 12)
        Me.cmdClrStored.Name = "cmdClrStored"
        Me.cmdClrStored.Size = New System.Drawing.Size(129, 57)
        Me.cmdClrStored.TabIndex = 2
        Me.cmdClrStored.Text = "Clear Occurred Faults"
        Me.cmdClrStored.UseVisualStyleBackColor = True
        '
        'cmdClrHidden
        '
        Me.cmdClrHidden.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClrHidden.Location = New System.Drawing.Point(633, 12)
        Me.cmdClrHidden.Name = "cmdClrHidden"
        Me.cmdClrHidden.Size = New System.Drawing.Size(129, 57)
        Me.cmdClrHidden.TabIndex = 3
        Me.cmdClrHidden.Text = "Clear Historical Faults"
        Me.cmdClrHidden.UseVisualStyleBackColor = True
        Me.cmdClrHidden.Visible = False
        '
        'msgFaults
        '
        Me.msgFaults.AllowUserToAddRows = False
        Me.msgFaults.AllowUserToDeleteRows = False
        Me.msgFaults.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.msgFaults.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.msgFaults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.msgFaults.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.msgFaults.Location = New System.Drawing.Point(0, 33)
        Me.msgFaults.Name = "msgFaults"
        Me.msgFaults.Size = New System.Drawing.Size(492, 88)
        Me.msgFaults.TabIndex = 5
        '
        'Column1
        '
        Me.Column1.HeaderText = "First Instance(HHH:mm)"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 132
        '
        'Column2
        '
        Me.Column2.HeaderText = "Last Instance(HHH:mm)"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 132
        '
        'Column3
        '
        Me.Column3.HeaderText = "# of occurances"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 101
        '
        'msgData
        '
        Me.msgData.AllowUserToAddRows = False
        Me.msgData.AllowUserToDeleteRows = False
        Me.msgData.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.msgData.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.msgData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.msgData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13})
        Me.msgData.Location = New System.Drawing.Point(0, 127)
        Me.msgData.Name = "msgData"
        Me.msgData.Size = New System.Drawing.Size(857, 88)
        Me.msgData.TabIndex = 6
        '
        'Column4
        '
        Me.Column4.HeaderText = "Time (MCM)"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 89
        '
        'Column5
        '
        Me.Column5.HeaderText = "Time(ENG)"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 84
        '
        'Column6
        '
        Me.Column6.HeaderText = "+5 Ref"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 64
        '
        'Column7
        '
        Me.Column7.HeaderText = "Batt'y V"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 68
        '
        'Column8
        '
        Me.Column8.HeaderText = "TPS A"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 63
        '
        'Column9
        '
        Me.Column9.HeaderText = "TPS B"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 63
        '
        'Column10
        '
        Me.Column10.HeaderText = "SPS A"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 63
        '
        'Column11
        '
        Me.Column11.HeaderText = "SPS B"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 63
        '
        'Column12
        '
        Me.Column12.HeaderText = "Throttle %"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 79
        '
        'Column13
        '
        Me.Column13.HeaderText = "Gear"
        Me.Column13.Name = "Column13"
        Me.Column13.Width = 55
        '
        'txtStoredFaults
        '
        Me.txtStoredFaults.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStoredFaults.Location = New System.Drawing.Point(673, 73)
        Me.txtStoredFaults.Multiline = True
        Me.txtStoredFaults.Name = "txtStoredFaults"
        Me.txtStoredFaults.Size = New System.Drawing.Size(109, 31)
        Me.txtStoredFaults.TabIndex = 7
        Me.txtStoredFaults.Visible = False
        '
        'frmStorFlt2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(859, 217)
        Me.Controls.Add(Me.txtStoredFaults)
        Me.Controls.Add(Me.msgData)
        Me.Controls.Add(Me.msgFaults)
        Me.Controls.Add(Me.cmdClrHidden)
        Me.Controls.Add(Me.cmdClrStored)
        Me.Controls.Add(Me.chkHidden)
        Me.Controls.Add(Me.imgcboFaults)
        Me.Name = "frmStorFlt2"
        Me.Text = "Stored Fault Codes"
        CType(Me.msgFaults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.msgData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgcboFaults As System.Windows.Forms.ComboBox
    Friend WithEvents chkHidden As System.Windows.Forms.CheckBox
    Friend WithEvents cmdClrStored As System.Windows.Forms.Button
    Friend WithEvents cmdClrHidden As System.Windows.Forms.Button
    Friend WithEvents msgFaults As System.Windows.Forms.DataGridView
    Friend WithEvents msgData As System.Windows.Forms.DataGridView
    Friend WithEvents txtStoredFaults As System.Windows.Forms.TextBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
