<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCH_Information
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCH_Information))
        Me.lblInfo5 = New System.Windows.Forms.Label()
        Me.lblInfo0 = New System.Windows.Forms.Label()
        Me.lblInfo4 = New System.Windows.Forms.Label()
        Me.lblInfo1 = New System.Windows.Forms.Label()
        Me.lblInfo3 = New System.Windows.Forms.Label()
        Me.lblInfo7 = New System.Windows.Forms.Label()
        Me.lblInfo6 = New System.Windows.Forms.Label()
        Me.lblInfo2 = New System.Windows.Forms.Label()
        Me.lblInfo8 = New System.Windows.Forms.Label()
        Me.lblInfo10 = New System.Windows.Forms.Label()
        Me.txtInfo5 = New System.Windows.Forms.TextBox()
        Me.txtInfo0 = New System.Windows.Forms.TextBox()
        Me.txtInfo4 = New System.Windows.Forms.TextBox()
        Me.txtInfo1 = New System.Windows.Forms.TextBox()
        Me.txtInfo3 = New System.Windows.Forms.TextBox()
        Me.txtInfo7 = New System.Windows.Forms.TextBox()
        Me.txtInfo6 = New System.Windows.Forms.TextBox()
        Me.txtInfo2 = New System.Windows.Forms.TextBox()
        Me.txtInfo8 = New System.Windows.Forms.TextBox()
        Me.txtInfo10 = New System.Windows.Forms.TextBox()
        Me.txtDay = New System.Windows.Forms.TextBox()
        Me.txtSequence = New System.Windows.Forms.TextBox()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblInfo5
        '
        Me.lblInfo5.AutoSize = True
        Me.lblInfo5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo5.Location = New System.Drawing.Point(0, 3)
        Me.lblInfo5.Name = "lblInfo5"
        Me.lblInfo5.Size = New System.Drawing.Size(32, 19)
        Me.lblInfo5.TabIndex = 0
        Me.lblInfo5.Text = "Mfr"
        '
        'lblInfo0
        '
        Me.lblInfo0.AutoSize = True
        Me.lblInfo0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo0.Location = New System.Drawing.Point(0, 36)
        Me.lblInfo0.Name = "lblInfo0"
        Me.lblInfo0.Size = New System.Drawing.Size(63, 19)
        Me.lblInfo0.TabIndex = 1
        Me.lblInfo0.Text = "Mfr P/N"
        '
        'lblInfo4
        '
        Me.lblInfo4.AutoSize = True
        Me.lblInfo4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo4.Location = New System.Drawing.Point(0, 69)
        Me.lblInfo4.Name = "lblInfo4"
        Me.lblInfo4.Size = New System.Drawing.Size(72, 19)
        Me.lblInfo4.TabIndex = 2
        Me.lblInfo4.Text = "Mfg Date"
        '
        'lblInfo1
        '
        Me.lblInfo1.AutoSize = True
        Me.lblInfo1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo1.Location = New System.Drawing.Point(0, 102)
        Me.lblInfo1.Name = "lblInfo1"
        Me.lblInfo1.Size = New System.Drawing.Size(106, 19)
        Me.lblInfo1.TabIndex = 3
        Me.lblInfo1.Text = "Firmware P/N"
        Me.lblInfo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInfo3
        '
        Me.lblInfo3.AutoSize = True
        Me.lblInfo3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo3.Location = New System.Drawing.Point(0, 135)
        Me.lblInfo3.Name = "lblInfo3"
        Me.lblInfo3.Size = New System.Drawing.Size(116, 19)
        Me.lblInfo3.TabIndex = 4
        Me.lblInfo3.Text = "Bootloader P/N"
        Me.lblInfo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInfo7
        '
        Me.lblInfo7.AutoSize = True
        Me.lblInfo7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo7.Location = New System.Drawing.Point(0, 168)
        Me.lblInfo7.Name = "lblInfo7"
        Me.lblInfo7.Size = New System.Drawing.Size(62, 19)
        Me.lblInfo7.TabIndex = 5
        Me.lblInfo7.Text = "Cal P/N"
        '
        'lblInfo6
        '
        Me.lblInfo6.AutoSize = True
        Me.lblInfo6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo6.Location = New System.Drawing.Point(425, 3)
        Me.lblInfo6.Name = "lblInfo6"
        Me.lblInfo6.Size = New System.Drawing.Size(68, 19)
        Me.lblInfo6.TabIndex = 6
        Me.lblInfo6.Text = "LANBEREX P/N"
        Me.lblInfo6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInfo2
        '
        Me.lblInfo2.AutoSize = True
        Me.lblInfo2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo2.Location = New System.Drawing.Point(425, 36)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(35, 19)
        Me.lblInfo2.TabIndex = 7
        Me.lblInfo2.Text = "S/N"
        Me.lblInfo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInfo8
        '
        Me.lblInfo8.AutoSize = True
        Me.lblInfo8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo8.Location = New System.Drawing.Point(425, 74)
        Me.lblInfo8.Name = "lblInfo8"
        Me.lblInfo8.Size = New System.Drawing.Size(101, 19)
        Me.lblInfo8.TabIndex = 8
        Me.lblInfo8.Text = "Product Desc"
        '
        'lblInfo10
        '
        Me.lblInfo10.AutoSize = True
        Me.lblInfo10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo10.Location = New System.Drawing.Point(425, 119)
        Me.lblInfo10.Name = "lblInfo10"
        Me.lblInfo10.Size = New System.Drawing.Size(81, 19)
        Me.lblInfo10.TabIndex = 9
        Me.lblInfo10.Text = "Unique ID"
        '
        'txtInfo5
        '
        Me.txtInfo5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo5.Location = New System.Drawing.Point(123, 0)
        Me.txtInfo5.Name = "txtInfo5"
        Me.txtInfo5.Size = New System.Drawing.Size(265, 27)
        Me.txtInfo5.TabIndex = 10
        '
        'txtInfo0
        '
        Me.txtInfo0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo0.Location = New System.Drawing.Point(123, 33)
        Me.txtInfo0.Name = "txtInfo0"
        Me.txtInfo0.Size = New System.Drawing.Size(265, 27)
        Me.txtInfo0.TabIndex = 11
        '
        'txtInfo4
        '
        Me.txtInfo4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo4.Location = New System.Drawing.Point(123, 66)
        Me.txtInfo4.Name = "txtInfo4"
        Me.txtInfo4.Size = New System.Drawing.Size(265, 27)
        Me.txtInfo4.TabIndex = 12
        '
        'txtInfo1
        '
        Me.txtInfo1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo1.Location = New System.Drawing.Point(123, 99)
        Me.txtInfo1.Name = "txtInfo1"
        Me.txtInfo1.Size = New System.Drawing.Size(265, 27)
        Me.txtInfo1.TabIndex = 13
        '
        'txtInfo3
        '
        Me.txtInfo3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo3.Location = New System.Drawing.Point(123, 132)
        Me.txtInfo3.Name = "txtInfo3"
        Me.txtInfo3.Size = New System.Drawing.Size(265, 27)
        Me.txtInfo3.TabIndex = 14
        '
        'txtInfo7
        '
        Me.txtInfo7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo7.Location = New System.Drawing.Point(123, 165)
        Me.txtInfo7.Name = "txtInfo7"
        Me.txtInfo7.Size = New System.Drawing.Size(265, 27)
        Me.txtInfo7.TabIndex = 15
        '
        'txtInfo6
        '
        Me.txtInfo6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo6.Location = New System.Drawing.Point(532, 0)
        Me.txtInfo6.Name = "txtInfo6"
        Me.txtInfo6.Size = New System.Drawing.Size(265, 27)
        Me.txtInfo6.TabIndex = 16
        '
        'txtInfo2
        '
        Me.txtInfo2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo2.Location = New System.Drawing.Point(532, 33)
        Me.txtInfo2.Name = "txtInfo2"
        Me.txtInfo2.Size = New System.Drawing.Size(265, 27)
        Me.txtInfo2.TabIndex = 17
        '
        'txtInfo8
        '
        Me.txtInfo8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo8.Location = New System.Drawing.Point(532, 66)
        Me.txtInfo8.Multiline = True
        Me.txtInfo8.Name = "txtInfo8"
        Me.txtInfo8.Size = New System.Drawing.Size(265, 44)
        Me.txtInfo8.TabIndex = 18
        '
        'txtInfo10
        '
        Me.txtInfo10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo10.Location = New System.Drawing.Point(532, 116)
        Me.txtInfo10.Name = "txtInfo10"
        Me.txtInfo10.Size = New System.Drawing.Size(265, 27)
        Me.txtInfo10.TabIndex = 19
        '
        'txtDay
        '
        Me.txtDay.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDay.Location = New System.Drawing.Point(597, 149)
        Me.txtDay.Name = "txtDay"
        Me.txtDay.Size = New System.Drawing.Size(57, 27)
        Me.txtDay.TabIndex = 21
        '
        'txtSequence
        '
        Me.txtSequence.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSequence.Location = New System.Drawing.Point(660, 149)
        Me.txtSequence.Name = "txtSequence"
        Me.txtSequence.Size = New System.Drawing.Size(57, 27)
        Me.txtSequence.TabIndex = 22
        '
        'txtYear
        '
        Me.txtYear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYear.Location = New System.Drawing.Point(532, 149)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(57, 27)
        Me.txtYear.TabIndex = 20
        '
        'frmCH_Information
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(803, 196)
        Me.Controls.Add(Me.txtSequence)
        Me.Controls.Add(Me.txtDay)
        Me.Controls.Add(Me.txtYear)
        Me.Controls.Add(Me.txtInfo10)
        Me.Controls.Add(Me.txtInfo8)
        Me.Controls.Add(Me.txtInfo2)
        Me.Controls.Add(Me.txtInfo6)
        Me.Controls.Add(Me.txtInfo7)
        Me.Controls.Add(Me.txtInfo3)
        Me.Controls.Add(Me.txtInfo1)
        Me.Controls.Add(Me.txtInfo4)
        Me.Controls.Add(Me.txtInfo0)
        Me.Controls.Add(Me.txtInfo5)
        Me.Controls.Add(Me.lblInfo10)
        Me.Controls.Add(Me.lblInfo8)
        Me.Controls.Add(Me.lblInfo2)
        Me.Controls.Add(Me.lblInfo6)
        Me.Controls.Add(Me.lblInfo7)
        Me.Controls.Add(Me.lblInfo3)
        Me.Controls.Add(Me.lblInfo1)
        Me.Controls.Add(Me.lblInfo4)
        Me.Controls.Add(Me.lblInfo0)
        Me.Controls.Add(Me.lblInfo5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCH_Information"
        Me.Text = "Control Head Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInfo5 As System.Windows.Forms.Label
    Friend WithEvents lblInfo0 As System.Windows.Forms.Label
    Friend WithEvents lblInfo4 As System.Windows.Forms.Label
    Friend WithEvents lblInfo1 As System.Windows.Forms.Label
    Friend WithEvents lblInfo3 As System.Windows.Forms.Label
    Friend WithEvents lblInfo7 As System.Windows.Forms.Label
    Friend WithEvents lblInfo6 As System.Windows.Forms.Label
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents lblInfo8 As System.Windows.Forms.Label
    Friend WithEvents lblInfo10 As System.Windows.Forms.Label
    Friend WithEvents txtInfo5 As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo0 As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo4 As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo1 As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo3 As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo7 As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo6 As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo8 As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo10 As System.Windows.Forms.TextBox
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents txtDay As System.Windows.Forms.TextBox
    Friend WithEvents txtSequence As System.Windows.Forms.TextBox

End Class
