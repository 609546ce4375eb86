<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInformation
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
        Me.lblInfo0 = New System.Windows.Forms.Label()
        Me.txtInfo0 = New System.Windows.Forms.TextBox()
        Me.lblInfo1 = New System.Windows.Forms.Label()
        Me.txtInfo1 = New System.Windows.Forms.TextBox()
        Me.lblInfo2 = New System.Windows.Forms.Label()
        Me.txtInfo2 = New System.Windows.Forms.TextBox()
        Me.lblInfo3 = New System.Windows.Forms.Label()
        Me.txtInfo3 = New System.Windows.Forms.TextBox()
        Me.lblInfo4 = New System.Windows.Forms.Label()
        Me.txtInfo4 = New System.Windows.Forms.TextBox()
        Me.lblInfo5 = New System.Windows.Forms.Label()
        Me.txtInfo5 = New System.Windows.Forms.TextBox()
        Me.lblInfo6 = New System.Windows.Forms.Label()
        Me.txtInfo6 = New System.Windows.Forms.TextBox()
        Me.lblInfo7 = New System.Windows.Forms.Label()
        Me.txtInfo7 = New System.Windows.Forms.TextBox()
        Me.lblInfo8 = New System.Windows.Forms.Label()
        Me.txtInfo8 = New System.Windows.Forms.TextBox()
        Me.lblInfo9 = New System.Windows.Forms.Label()
        Me.txtInfo9 = New System.Windows.Forms.TextBox()
        Me.lblInfo10 = New System.Windows.Forms.Label()
        Me.txtInfo10 = New System.Windows.Forms.TextBox()
        Me.lblInfo11 = New System.Windows.Forms.Label()
        Me.txtInfo11 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblInfo0
        '
        Me.lblInfo0.AutoSize = True
        Me.lblInfo0.Location = New System.Drawing.Point(8, 11)
        Me.lblInfo0.Name = "lblInfo0"
        Me.lblInfo0.Size = New System.Drawing.Size(150, 19)
        Me.lblInfo0.TabIndex = 0
        Me.lblInfo0.Text = "Model"
        '
        'txtInfo0
        '
        Me.txtInfo0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInfo0.Location = New System.Drawing.Point(190, 8)
        Me.txtInfo0.Name = "txtInfo0"
        Me.txtInfo0.ReadOnly = True
        Me.txtInfo0.Size = New System.Drawing.Size(300, 27)
        Me.txtInfo0.TabIndex = 1
        '
        'lblInfo1
        '
        Me.lblInfo1.AutoSize = True
        Me.lblInfo1.Location = New System.Drawing.Point(8, 44)
        Me.lblInfo1.Name = "lblInfo1"
        Me.lblInfo1.Size = New System.Drawing.Size(150, 19)
        Me.lblInfo1.TabIndex = 2
        Me.lblInfo1.Text = "Engine S/N"
        '
        'txtInfo1
        '
        Me.txtInfo1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInfo1.Location = New System.Drawing.Point(190, 41)
        Me.txtInfo1.Name = "txtInfo1"
        Me.txtInfo1.ReadOnly = True
        Me.txtInfo1.Size = New System.Drawing.Size(300, 27)
        Me.txtInfo1.TabIndex = 3
        '
        'lblInfo2
        '
        Me.lblInfo2.AutoSize = True
        Me.lblInfo2.Location = New System.Drawing.Point(8, 77)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(150, 19)
        Me.lblInfo2.TabIndex = 4
        Me.lblInfo2.Text = "EMM S/N"
        '
        'txtInfo2
        '
        Me.txtInfo2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInfo2.Location = New System.Drawing.Point(190, 74)
        Me.txtInfo2.Name = "txtInfo2"
        Me.txtInfo2.ReadOnly = True
        Me.txtInfo2.Size = New System.Drawing.Size(300, 27)
        Me.txtInfo2.TabIndex = 5
        '
        'lblInfo3
        '
        Me.lblInfo3.AutoSize = True
        Me.lblInfo3.Location = New System.Drawing.Point(8, 110)
        Me.lblInfo3.Name = "lblInfo3"
        Me.lblInfo3.Size = New System.Drawing.Size(150, 19)
        Me.lblInfo3.TabIndex = 6
        Me.lblInfo3.Text = "EMM Assembly P/N"
        '
        'txtInfo3
        '
        Me.txtInfo3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInfo3.Location = New System.Drawing.Point(190, 107)
        Me.txtInfo3.Name = "txtInfo3"
        Me.txtInfo3.ReadOnly = True
        Me.txtInfo3.Size = New System.Drawing.Size(300, 27)
        Me.txtInfo3.TabIndex = 7
        '
        'lblInfo4
        '
        Me.lblInfo4.AutoSize = True
        Me.lblInfo4.Location = New System.Drawing.Point(8, 143)
        Me.lblInfo4.Name = "lblInfo4"
        Me.lblInfo4.Size = New System.Drawing.Size(150, 19)
        Me.lblInfo4.TabIndex = 8
        Me.lblInfo4.Text = "EMM Board P/N"
        '
        'txtInfo4
        '
        Me.txtInfo4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInfo4.Location = New System.Drawing.Point(190, 140)
        Me.txtInfo4.Name = "txtInfo4"
        Me.txtInfo4.ReadOnly = True
        Me.txtInfo4.Size = New System.Drawing.Size(300, 27)
        Me.txtInfo4.TabIndex = 9
        '
        'lblInfo5
        '
        Me.lblInfo5.AutoSize = True
        Me.lblInfo5.Location = New System.Drawing.Point(8, 176)
        Me.lblInfo5.Name = "lblInfo5"
        Me.lblInfo5.Size = New System.Drawing.Size(150, 19)
        Me.lblInfo5.TabIndex = 10
        Me.lblInfo5.Text = "Software Version"
        '
        'txtInfo5
        '
        Me.txtInfo5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInfo5.Location = New System.Drawing.Point(190, 173)
        Me.txtInfo5.Name = "txtInfo5"
        Me.txtInfo5.ReadOnly = True
        Me.txtInfo5.Size = New System.Drawing.Size(300, 27)
        Me.txtInfo5.TabIndex = 11
        '
        'lblInfo6
        '
        Me.lblInfo6.AutoSize = True
        Me.lblInfo6.Location = New System.Drawing.Point(8, 209)
        Me.lblInfo6.Name = "lblInfo6"
        Me.lblInfo6.Size = New System.Drawing.Size(150, 19)
        Me.lblInfo6.TabIndex = 12
        Me.lblInfo6.Text = "Software Revision"
        '
        'txtInfo6
        '
        Me.txtInfo6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInfo6.Location = New System.Drawing.Point(190, 206)
        Me.txtInfo6.Name = "txtInfo6"
        Me.txtInfo6.ReadOnly = True
        Me.txtInfo6.Size = New System.Drawing.Size(300, 27)
        Me.txtInfo6.TabIndex = 13
        '
        'lblInfo7
        '
        Me.lblInfo7.AutoSize = True
        Me.lblInfo7.Location = New System.Drawing.Point(8, 242)
        Me.lblInfo7.Name = "lblInfo7"
        Me.lblInfo7.Size = New System.Drawing.Size(150, 19)
        Me.lblInfo7.TabIndex = 14
        Me.lblInfo7.Text = "Boot Version"
        '
        'txtInfo7
        '
        Me.txtInfo7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInfo7.Location = New System.Drawing.Point(190, 239)
        Me.txtInfo7.Name = "txtInfo7"
        Me.txtInfo7.ReadOnly = True
        Me.txtInfo7.Size = New System.Drawing.Size(300, 27)
        Me.txtInfo7.TabIndex = 15
        '
        'lblInfo8
        '
        Me.lblInfo8.AutoSize = True
        Me.lblInfo8.Location = New System.Drawing.Point(8, 275)
        Me.lblInfo8.Name = "lblInfo8"
        Me.lblInfo8.Size = New System.Drawing.Size(150, 19)
        Me.lblInfo8.TabIndex = 16
        Me.lblInfo8.Text = "Coprocessor Rev"
        '
        'txtInfo8
        '
        Me.txtInfo8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInfo8.Location = New System.Drawing.Point(190, 272)
        Me.txtInfo8.Name = "txtInfo8"
        Me.txtInfo8.ReadOnly = True
        Me.txtInfo8.Size = New System.Drawing.Size(300, 27)
        Me.txtInfo8.TabIndex = 17
        '
        'lblInfo9
        '
        Me.lblInfo9.AutoSize = True
        Me.lblInfo9.Location = New System.Drawing.Point(8, 308)
        Me.lblInfo9.Name = "lblInfo9"
        Me.lblInfo9.Size = New System.Drawing.Size(150, 19)
        Me.lblInfo9.TabIndex = 18
        Me.lblInfo9.Text = "Calibration Map"
        '
        'txtInfo9
        '
        Me.txtInfo9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInfo9.Location = New System.Drawing.Point(190, 305)
        Me.txtInfo9.Name = "txtInfo9"
        Me.txtInfo9.ReadOnly = True
        Me.txtInfo9.Size = New System.Drawing.Size(300, 27)
        Me.txtInfo9.TabIndex = 19
        '
        'lblInfo10
        '
        Me.lblInfo10.AutoSize = True
        Me.lblInfo10.Location = New System.Drawing.Point(8, 341)
        Me.lblInfo10.Name = "lblInfo10"
        Me.lblInfo10.Size = New System.Drawing.Size(150, 19)
        Me.lblInfo10.TabIndex = 20
        Me.lblInfo10.Text = "Cal Checksum"
        '
        'txtInfo10
        '
        Me.txtInfo10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInfo10.Location = New System.Drawing.Point(190, 338)
        Me.txtInfo10.Name = "txtInfo10"
        Me.txtInfo10.ReadOnly = True
        Me.txtInfo10.Size = New System.Drawing.Size(300, 27)
        Me.txtInfo10.TabIndex = 21
        '
        'lblInfo11
        '
        Me.lblInfo11.AutoSize = True
        Me.lblInfo11.Location = New System.Drawing.Point(8, 374)
        Me.lblInfo11.Name = "lblInfo11"
        Me.lblInfo11.Size = New System.Drawing.Size(150, 19)
        Me.lblInfo11.TabIndex = 22
        Me.lblInfo11.Text = "Date Code"
        '
        'txtInfo11
        '
        Me.txtInfo11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInfo11.Location = New System.Drawing.Point(190, 371)
        Me.txtInfo11.Name = "txtInfo11"
        Me.txtInfo11.ReadOnly = True
        Me.txtInfo11.Size = New System.Drawing.Size(300, 27)
        Me.txtInfo11.TabIndex = 23
        '
        'frmInformation
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(500, 410)
        Me.Controls.Add(Me.txtInfo0)
        Me.Controls.Add(Me.lblInfo0)
        Me.Controls.Add(Me.txtInfo1)
        Me.Controls.Add(Me.lblInfo1)
        Me.Controls.Add(Me.txtInfo2)
        Me.Controls.Add(Me.lblInfo2)
        Me.Controls.Add(Me.txtInfo3)
        Me.Controls.Add(Me.lblInfo3)
        Me.Controls.Add(Me.txtInfo4)
        Me.Controls.Add(Me.lblInfo4)
        Me.Controls.Add(Me.txtInfo5)
        Me.Controls.Add(Me.lblInfo5)
        Me.Controls.Add(Me.txtInfo6)
        Me.Controls.Add(Me.lblInfo6)
        Me.Controls.Add(Me.txtInfo7)
        Me.Controls.Add(Me.lblInfo7)
        Me.Controls.Add(Me.txtInfo8)
        Me.Controls.Add(Me.lblInfo8)
        Me.Controls.Add(Me.txtInfo9)
        Me.Controls.Add(Me.lblInfo9)
        Me.Controls.Add(Me.txtInfo10)
        Me.Controls.Add(Me.lblInfo10)
        Me.Controls.Add(Me.txtInfo11)
        Me.Controls.Add(Me.lblInfo11)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmInformation"
        Me.Text = "EMM Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInfo0 As System.Windows.Forms.Label
    Friend WithEvents txtInfo0 As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo1 As System.Windows.Forms.Label
    Friend WithEvents txtInfo1 As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents txtInfo2 As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo3 As System.Windows.Forms.Label
    Friend WithEvents txtInfo3 As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo4 As System.Windows.Forms.Label
    Friend WithEvents txtInfo4 As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo5 As System.Windows.Forms.Label
    Friend WithEvents txtInfo5 As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo6 As System.Windows.Forms.Label
    Friend WithEvents txtInfo6 As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo7 As System.Windows.Forms.Label
    Friend WithEvents txtInfo7 As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo8 As System.Windows.Forms.Label
    Friend WithEvents txtInfo8 As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo9 As System.Windows.Forms.Label
    Friend WithEvents txtInfo9 As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo10 As System.Windows.Forms.Label
    Friend WithEvents txtInfo10 As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo11 As System.Windows.Forms.Label
    Friend WithEvents txtInfo11 As System.Windows.Forms.TextBox

End Class
