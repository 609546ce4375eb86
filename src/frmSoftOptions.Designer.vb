<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSoftOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSoftOptions))
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.chkOptions_0 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_1 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_2 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_3 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_7 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_6 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_5 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_4 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_15 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_14 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_13 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_12 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_11 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_10 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_9 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_8 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_23 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_22 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_21 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_20 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_19 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_18 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_17 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_16 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_31 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_30 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_29 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_28 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_27 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_26 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_25 = New System.Windows.Forms.CheckBox()
        Me.chkOptions_24 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(186, 252)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(162, 34)
        Me.cmdUpdate.TabIndex = 0
        Me.cmdUpdate.Text = "Update Selections"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'chkOptions_0
        '
        Me.chkOptions_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_0.Location = New System.Drawing.Point(0, 0)
        Me.chkOptions_0.Name = "chkOptions_0"
        Me.chkOptions_0.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_0.TabIndex = 1
        Me.chkOptions_0.Text = "N/A"
        Me.chkOptions_0.UseVisualStyleBackColor = True
        '
        'chkOptions_1
        '
        Me.chkOptions_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_1.Location = New System.Drawing.Point(0, 30)
        Me.chkOptions_1.Name = "chkOptions_1"
        Me.chkOptions_1.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_1.TabIndex = 2
        Me.chkOptions_1.Text = "N/A"
        Me.chkOptions_1.UseVisualStyleBackColor = True
        '
        'chkOptions_2
        '
        Me.chkOptions_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_2.Location = New System.Drawing.Point(0, 60)
        Me.chkOptions_2.Name = "chkOptions_2"
        Me.chkOptions_2.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_2.TabIndex = 3
        Me.chkOptions_2.Text = "N/A"
        Me.chkOptions_2.UseVisualStyleBackColor = True
        '
        'chkOptions_3
        '
        Me.chkOptions_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_3.Location = New System.Drawing.Point(0, 90)
        Me.chkOptions_3.Name = "chkOptions_3"
        Me.chkOptions_3.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_3.TabIndex = 4
        Me.chkOptions_3.Text = "N/A"
        Me.chkOptions_3.UseVisualStyleBackColor = True
        '
        'chkOptions_7
        '
        Me.chkOptions_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_7.Location = New System.Drawing.Point(0, 210)
        Me.chkOptions_7.Name = "chkOptions_7"
        Me.chkOptions_7.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_7.TabIndex = 8
        Me.chkOptions_7.Text = "N/A"
        Me.chkOptions_7.UseVisualStyleBackColor = True
        '
        'chkOptions_6
        '
        Me.chkOptions_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_6.Location = New System.Drawing.Point(0, 180)
        Me.chkOptions_6.Name = "chkOptions_6"
        Me.chkOptions_6.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_6.TabIndex = 7
        Me.chkOptions_6.Text = "N/A"
        Me.chkOptions_6.UseVisualStyleBackColor = True
        '
        'chkOptions_5
        '
        Me.chkOptions_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_5.Location = New System.Drawing.Point(0, 150)
        Me.chkOptions_5.Name = "chkOptions_5"
        Me.chkOptions_5.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_5.TabIndex = 6
        Me.chkOptions_5.Text = "N/A"
        Me.chkOptions_5.UseVisualStyleBackColor = True
        '
        'chkOptions_4
        '
        Me.chkOptions_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_4.Location = New System.Drawing.Point(0, 120)
        Me.chkOptions_4.Name = "chkOptions_4"
        Me.chkOptions_4.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_4.TabIndex = 5
        Me.chkOptions_4.Text = "N/A"
        Me.chkOptions_4.UseVisualStyleBackColor = True
        '
        'chkOptions_15
        '
        Me.chkOptions_15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_15.Location = New System.Drawing.Point(134, 210)
        Me.chkOptions_15.Name = "chkOptions_15"
        Me.chkOptions_15.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_15.TabIndex = 16
        Me.chkOptions_15.Text = "N/A"
        Me.chkOptions_15.UseVisualStyleBackColor = True
        '
        'chkOptions_14
        '
        Me.chkOptions_14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_14.Location = New System.Drawing.Point(134, 180)
        Me.chkOptions_14.Name = "chkOptions_14"
        Me.chkOptions_14.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_14.TabIndex = 15
        Me.chkOptions_14.Text = "N/A"
        Me.chkOptions_14.UseVisualStyleBackColor = True
        '
        'chkOptions_13
        '
        Me.chkOptions_13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_13.Location = New System.Drawing.Point(134, 150)
        Me.chkOptions_13.Name = "chkOptions_13"
        Me.chkOptions_13.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_13.TabIndex = 14
        Me.chkOptions_13.Text = "N/A"
        Me.chkOptions_13.UseVisualStyleBackColor = True
        '
        'chkOptions_12
        '
        Me.chkOptions_12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_12.Location = New System.Drawing.Point(134, 120)
        Me.chkOptions_12.Name = "chkOptions_12"
        Me.chkOptions_12.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_12.TabIndex = 13
        Me.chkOptions_12.Text = "N/A"
        Me.chkOptions_12.UseVisualStyleBackColor = True
        '
        'chkOptions_11
        '
        Me.chkOptions_11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_11.Location = New System.Drawing.Point(134, 90)
        Me.chkOptions_11.Name = "chkOptions_11"
        Me.chkOptions_11.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_11.TabIndex = 12
        Me.chkOptions_11.Text = "N/A"
        Me.chkOptions_11.UseVisualStyleBackColor = True
        '
        'chkOptions_10
        '
        Me.chkOptions_10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_10.Location = New System.Drawing.Point(134, 60)
        Me.chkOptions_10.Name = "chkOptions_10"
        Me.chkOptions_10.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_10.TabIndex = 11
        Me.chkOptions_10.Text = "N/A"
        Me.chkOptions_10.UseVisualStyleBackColor = True
        '
        'chkOptions_9
        '
        Me.chkOptions_9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_9.Location = New System.Drawing.Point(134, 30)
        Me.chkOptions_9.Name = "chkOptions_9"
        Me.chkOptions_9.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_9.TabIndex = 10
        Me.chkOptions_9.Text = "N/A"
        Me.chkOptions_9.UseVisualStyleBackColor = True
        '
        'chkOptions_8
        '
        Me.chkOptions_8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_8.Location = New System.Drawing.Point(134, 0)
        Me.chkOptions_8.Name = "chkOptions_8"
        Me.chkOptions_8.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_8.TabIndex = 9
        Me.chkOptions_8.Text = "N/A"
        Me.chkOptions_8.UseVisualStyleBackColor = True
        '
        'chkOptions_23
        '
        Me.chkOptions_23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_23.Location = New System.Drawing.Point(268, 210)
        Me.chkOptions_23.Name = "chkOptions_23"
        Me.chkOptions_23.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_23.TabIndex = 24
        Me.chkOptions_23.Text = "N/A"
        Me.chkOptions_23.UseVisualStyleBackColor = True
        '
        'chkOptions_22
        '
        Me.chkOptions_22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_22.Location = New System.Drawing.Point(268, 180)
        Me.chkOptions_22.Name = "chkOptions_22"
        Me.chkOptions_22.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_22.TabIndex = 23
        Me.chkOptions_22.Text = "N/A"
        Me.chkOptions_22.UseVisualStyleBackColor = True
        '
        'chkOptions_21
        '
        Me.chkOptions_21.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_21.Location = New System.Drawing.Point(268, 150)
        Me.chkOptions_21.Name = "chkOptions_21"
        Me.chkOptions_21.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_21.TabIndex = 22
        Me.chkOptions_21.Text = "N/A"
        Me.chkOptions_21.UseVisualStyleBackColor = True
        '
        'chkOptions_20
        '
        Me.chkOptions_20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_20.Location = New System.Drawing.Point(268, 120)
        Me.chkOptions_20.Name = "chkOptions_20"
        Me.chkOptions_20.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_20.TabIndex = 21
        Me.chkOptions_20.Text = "N/A"
        Me.chkOptions_20.UseVisualStyleBackColor = True
        '
        'chkOptions_19
        '
        Me.chkOptions_19.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_19.Location = New System.Drawing.Point(268, 90)
        Me.chkOptions_19.Name = "chkOptions_19"
        Me.chkOptions_19.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_19.TabIndex = 20
        Me.chkOptions_19.Text = "N/A"
        Me.chkOptions_19.UseVisualStyleBackColor = True
        '
        'chkOptions_18
        '
        Me.chkOptions_18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_18.Location = New System.Drawing.Point(268, 60)
        Me.chkOptions_18.Name = "chkOptions_18"
        Me.chkOptions_18.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_18.TabIndex = 19
        Me.chkOptions_18.Text = "N/A"
        Me.chkOptions_18.UseVisualStyleBackColor = True
        '
        'chkOptions_17
        '
        Me.chkOptions_17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_17.Location = New System.Drawing.Point(268, 30)
        Me.chkOptions_17.Name = "chkOptions_17"
        Me.chkOptions_17.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_17.TabIndex = 18
        Me.chkOptions_17.Text = "N/A"
        Me.chkOptions_17.UseVisualStyleBackColor = True
        '
        'chkOptions_16
        '
        Me.chkOptions_16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_16.Location = New System.Drawing.Point(268, 0)
        Me.chkOptions_16.Name = "chkOptions_16"
        Me.chkOptions_16.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_16.TabIndex = 17
        Me.chkOptions_16.Text = "N/A"
        Me.chkOptions_16.UseVisualStyleBackColor = True
        '
        'chkOptions_31
        '
        Me.chkOptions_31.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_31.Location = New System.Drawing.Point(402, 210)
        Me.chkOptions_31.Name = "chkOptions_31"
        Me.chkOptions_31.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_31.TabIndex = 32
        Me.chkOptions_31.Text = "N/A"
        Me.chkOptions_31.UseVisualStyleBackColor = True
        '
        'chkOptions_30
        '
        Me.chkOptions_30.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_30.Location = New System.Drawing.Point(402, 180)
        Me.chkOptions_30.Name = "chkOptions_30"
        Me.chkOptions_30.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_30.TabIndex = 31
        Me.chkOptions_30.Text = "N/A"
        Me.chkOptions_30.UseVisualStyleBackColor = True
        '
        'chkOptions_29
        '
        Me.chkOptions_29.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_29.Location = New System.Drawing.Point(402, 150)
        Me.chkOptions_29.Name = "chkOptions_29"
        Me.chkOptions_29.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_29.TabIndex = 30
        Me.chkOptions_29.Text = "N/A"
        Me.chkOptions_29.UseVisualStyleBackColor = True
        '
        'chkOptions_28
        '
        Me.chkOptions_28.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_28.Location = New System.Drawing.Point(402, 120)
        Me.chkOptions_28.Name = "chkOptions_28"
        Me.chkOptions_28.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_28.TabIndex = 29
        Me.chkOptions_28.Text = "N/A"
        Me.chkOptions_28.UseVisualStyleBackColor = True
        '
        'chkOptions_27
        '
        Me.chkOptions_27.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_27.Location = New System.Drawing.Point(402, 90)
        Me.chkOptions_27.Name = "chkOptions_27"
        Me.chkOptions_27.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_27.TabIndex = 28
        Me.chkOptions_27.Text = "N/A"
        Me.chkOptions_27.UseVisualStyleBackColor = True
        '
        'chkOptions_26
        '
        Me.chkOptions_26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_26.Location = New System.Drawing.Point(402, 60)
        Me.chkOptions_26.Name = "chkOptions_26"
        Me.chkOptions_26.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_26.TabIndex = 27
        Me.chkOptions_26.Text = "N/A"
        Me.chkOptions_26.UseVisualStyleBackColor = True
        '
        'chkOptions_25
        '
        Me.chkOptions_25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_25.Location = New System.Drawing.Point(402, 30)
        Me.chkOptions_25.Name = "chkOptions_25"
        Me.chkOptions_25.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_25.TabIndex = 26
        Me.chkOptions_25.Text = "N/A"
        Me.chkOptions_25.UseVisualStyleBackColor = True
        '
        'chkOptions_24
        '
        Me.chkOptions_24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions_24.Location = New System.Drawing.Point(402, 0)
        Me.chkOptions_24.Name = "chkOptions_24"
        Me.chkOptions_24.Size = New System.Drawing.Size(128, 24)
        Me.chkOptions_24.TabIndex = 25
        Me.chkOptions_24.Text = "N/A"
        Me.chkOptions_24.UseVisualStyleBackColor = True
        '
        'frmSoftOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(536, 298)
        Me.Controls.Add(Me.chkOptions_31)
        Me.Controls.Add(Me.chkOptions_30)
        Me.Controls.Add(Me.chkOptions_29)
        Me.Controls.Add(Me.chkOptions_28)
        Me.Controls.Add(Me.chkOptions_27)
        Me.Controls.Add(Me.chkOptions_26)
        Me.Controls.Add(Me.chkOptions_25)
        Me.Controls.Add(Me.chkOptions_24)
        Me.Controls.Add(Me.chkOptions_23)
        Me.Controls.Add(Me.chkOptions_22)
        Me.Controls.Add(Me.chkOptions_21)
        Me.Controls.Add(Me.chkOptions_20)
        Me.Controls.Add(Me.chkOptions_19)
        Me.Controls.Add(Me.chkOptions_18)
        Me.Controls.Add(Me.chkOptions_17)
        Me.Controls.Add(Me.chkOptions_16)
        Me.Controls.Add(Me.chkOptions_15)
        Me.Controls.Add(Me.chkOptions_14)
        Me.Controls.Add(Me.chkOptions_13)
        Me.Controls.Add(Me.chkOptions_12)
        Me.Controls.Add(Me.chkOptions_11)
        Me.Controls.Add(Me.chkOptions_10)
        Me.Controls.Add(Me.chkOptions_9)
        Me.Controls.Add(Me.chkOptions_8)
        Me.Controls.Add(Me.chkOptions_7)
        Me.Controls.Add(Me.chkOptions_6)
        Me.Controls.Add(Me.chkOptions_5)
        Me.Controls.Add(Me.chkOptions_4)
        Me.Controls.Add(Me.chkOptions_3)
        Me.Controls.Add(Me.chkOptions_2)
        Me.Controls.Add(Me.chkOptions_1)
        Me.Controls.Add(Me.chkOptions_0)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSoftOptions"
        Me.Text = "Configurable EMM Options"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents chkOptions_0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_23 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_22 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_21 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_20 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_19 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_18 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_17 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_31 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_30 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_29 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_28 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_27 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_26 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_25 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptions_24 As System.Windows.Forms.CheckBox
End Class
