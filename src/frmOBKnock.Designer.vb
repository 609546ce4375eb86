<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOBKnock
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOBKnock))
        Me.lblCylnum_1 = New System.Windows.Forms.Label()
        Me.txtRefLvl_1 = New System.Windows.Forms.TextBox()
        Me.ARProgBar_1 = New System.Windows.Forms.ProgressBar()
        Me.ARProgBar_3 = New System.Windows.Forms.ProgressBar()
        Me.txtRefLvl_3 = New System.Windows.Forms.TextBox()
        Me.lblCylnum_3 = New System.Windows.Forms.Label()
        Me.ARProgBar_5 = New System.Windows.Forms.ProgressBar()
        Me.txtRefLvl_5 = New System.Windows.Forms.TextBox()
        Me.lblCylnum_5 = New System.Windows.Forms.Label()
        Me.ARProgBar_0 = New System.Windows.Forms.ProgressBar()
        Me.txtRefLvl_0 = New System.Windows.Forms.TextBox()
        Me.lblCylnum_0 = New System.Windows.Forms.Label()
        Me.ARProgBar_2 = New System.Windows.Forms.ProgressBar()
        Me.txtRefLvl_2 = New System.Windows.Forms.TextBox()
        Me.lblCylnum_2 = New System.Windows.Forms.Label()
        Me.ARProgBar_4 = New System.Windows.Forms.ProgressBar()
        Me.txtRefLvl_4 = New System.Windows.Forms.TextBox()
        Me.lblCylnum_4 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCylnum_1
        '
        Me.lblCylnum_1.AutoSize = True
        Me.lblCylnum_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCylnum_1.Location = New System.Drawing.Point(28, 49)
        Me.lblCylnum_1.Name = "lblCylnum_1"
        Me.lblCylnum_1.Size = New System.Drawing.Size(57, 19)
        Me.lblCylnum_1.TabIndex = 0
        Me.lblCylnum_1.Text = "Cyl #2"
        '
        'txtRefLvl_1
        '
        Me.txtRefLvl_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefLvl_1.Location = New System.Drawing.Point(91, 78)
        Me.txtRefLvl_1.Name = "txtRefLvl_1"
        Me.txtRefLvl_1.Size = New System.Drawing.Size(100, 27)
        Me.txtRefLvl_1.TabIndex = 1
        '
        'ARProgBar_1
        '
        Me.ARProgBar_1.Location = New System.Drawing.Point(91, 49)
        Me.ARProgBar_1.Name = "ARProgBar_1"
        Me.ARProgBar_1.Size = New System.Drawing.Size(100, 23)
        Me.ARProgBar_1.TabIndex = 2
        '
        'ARProgBar_3
        '
        Me.ARProgBar_3.Location = New System.Drawing.Point(91, 123)
        Me.ARProgBar_3.Name = "ARProgBar_3"
        Me.ARProgBar_3.Size = New System.Drawing.Size(100, 23)
        Me.ARProgBar_3.TabIndex = 5
        '
        'txtRefLvl_3
        '
        Me.txtRefLvl_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefLvl_3.Location = New System.Drawing.Point(91, 152)
        Me.txtRefLvl_3.Name = "txtRefLvl_3"
        Me.txtRefLvl_3.Size = New System.Drawing.Size(100, 27)
        Me.txtRefLvl_3.TabIndex = 4
        '
        'lblCylnum_3
        '
        Me.lblCylnum_3.AutoSize = True
        Me.lblCylnum_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCylnum_3.Location = New System.Drawing.Point(28, 123)
        Me.lblCylnum_3.Name = "lblCylnum_3"
        Me.lblCylnum_3.Size = New System.Drawing.Size(57, 19)
        Me.lblCylnum_3.TabIndex = 3
        Me.lblCylnum_3.Text = "Cyl #4"
        '
        'ARProgBar_5
        '
        Me.ARProgBar_5.Location = New System.Drawing.Point(91, 197)
        Me.ARProgBar_5.Name = "ARProgBar_5"
        Me.ARProgBar_5.Size = New System.Drawing.Size(100, 23)
        Me.ARProgBar_5.TabIndex = 8
        '
        'txtRefLvl_5
        '
        Me.txtRefLvl_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefLvl_5.Location = New System.Drawing.Point(91, 226)
        Me.txtRefLvl_5.Name = "txtRefLvl_5"
        Me.txtRefLvl_5.Size = New System.Drawing.Size(100, 27)
        Me.txtRefLvl_5.TabIndex = 7
        '
        'lblCylnum_5
        '
        Me.lblCylnum_5.AutoSize = True
        Me.lblCylnum_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCylnum_5.Location = New System.Drawing.Point(28, 197)
        Me.lblCylnum_5.Name = "lblCylnum_5"
        Me.lblCylnum_5.Size = New System.Drawing.Size(57, 19)
        Me.lblCylnum_5.TabIndex = 6
        Me.lblCylnum_5.Text = "Cyl #6"
        '
        'ARProgBar_0
        '
        Me.ARProgBar_0.Location = New System.Drawing.Point(514, 12)
        Me.ARProgBar_0.Name = "ARProgBar_0"
        Me.ARProgBar_0.Size = New System.Drawing.Size(100, 23)
        Me.ARProgBar_0.TabIndex = 11
        '
        'txtRefLvl_0
        '
        Me.txtRefLvl_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefLvl_0.Location = New System.Drawing.Point(514, 41)
        Me.txtRefLvl_0.Name = "txtRefLvl_0"
        Me.txtRefLvl_0.Size = New System.Drawing.Size(100, 27)
        Me.txtRefLvl_0.TabIndex = 10
        '
        'lblCylnum_0
        '
        Me.lblCylnum_0.AutoSize = True
        Me.lblCylnum_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCylnum_0.Location = New System.Drawing.Point(620, 12)
        Me.lblCylnum_0.Name = "lblCylnum_0"
        Me.lblCylnum_0.Size = New System.Drawing.Size(57, 19)
        Me.lblCylnum_0.TabIndex = 9
        Me.lblCylnum_0.Text = "Cyl #1"
        '
        'ARProgBar_2
        '
        Me.ARProgBar_2.Location = New System.Drawing.Point(514, 86)
        Me.ARProgBar_2.Name = "ARProgBar_2"
        Me.ARProgBar_2.Size = New System.Drawing.Size(100, 23)
        Me.ARProgBar_2.TabIndex = 14
        '
        'txtRefLvl_2
        '
        Me.txtRefLvl_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefLvl_2.Location = New System.Drawing.Point(514, 115)
        Me.txtRefLvl_2.Name = "txtRefLvl_2"
        Me.txtRefLvl_2.Size = New System.Drawing.Size(100, 27)
        Me.txtRefLvl_2.TabIndex = 13
        '
        'lblCylnum_2
        '
        Me.lblCylnum_2.AutoSize = True
        Me.lblCylnum_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCylnum_2.Location = New System.Drawing.Point(620, 86)
        Me.lblCylnum_2.Name = "lblCylnum_2"
        Me.lblCylnum_2.Size = New System.Drawing.Size(57, 19)
        Me.lblCylnum_2.TabIndex = 12
        Me.lblCylnum_2.Text = "Cyl #3"
        '
        'ARProgBar_4
        '
        Me.ARProgBar_4.ForeColor = System.Drawing.Color.Red
        Me.ARProgBar_4.Location = New System.Drawing.Point(514, 160)
        Me.ARProgBar_4.Name = "ARProgBar_4"
        Me.ARProgBar_4.Size = New System.Drawing.Size(100, 23)
        Me.ARProgBar_4.TabIndex = 17
        Me.ARProgBar_4.Value = 40
        '
        'txtRefLvl_4
        '
        Me.txtRefLvl_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefLvl_4.Location = New System.Drawing.Point(514, 189)
        Me.txtRefLvl_4.Name = "txtRefLvl_4"
        Me.txtRefLvl_4.Size = New System.Drawing.Size(100, 27)
        Me.txtRefLvl_4.TabIndex = 16
        '
        'lblCylnum_4
        '
        Me.lblCylnum_4.AutoSize = True
        Me.lblCylnum_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCylnum_4.Location = New System.Drawing.Point(620, 160)
        Me.lblCylnum_4.Name = "lblCylnum_4"
        Me.lblCylnum_4.Size = New System.Drawing.Size(57, 19)
        Me.lblCylnum_4.TabIndex = 15
        Me.lblCylnum_4.Text = "Cyl #5"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(234, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(231, 258)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 268)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(685, 41)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "IMPORTANT: Check Occurred Faults. If an Excessive Knock Detected code (code 1 thro" & _
    "ugh 6) is NOT present, knock is effectively controlled and a problem does NOT ex" & _
    "ist."
        '
        'frmOBKnock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(709, 311)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ARProgBar_4)
        Me.Controls.Add(Me.txtRefLvl_4)
        Me.Controls.Add(Me.lblCylnum_4)
        Me.Controls.Add(Me.ARProgBar_2)
        Me.Controls.Add(Me.txtRefLvl_2)
        Me.Controls.Add(Me.lblCylnum_2)
        Me.Controls.Add(Me.ARProgBar_0)
        Me.Controls.Add(Me.txtRefLvl_0)
        Me.Controls.Add(Me.lblCylnum_0)
        Me.Controls.Add(Me.ARProgBar_5)
        Me.Controls.Add(Me.txtRefLvl_5)
        Me.Controls.Add(Me.lblCylnum_5)
        Me.Controls.Add(Me.ARProgBar_3)
        Me.Controls.Add(Me.txtRefLvl_3)
        Me.Controls.Add(Me.lblCylnum_3)
        Me.Controls.Add(Me.ARProgBar_1)
        Me.Controls.Add(Me.txtRefLvl_1)
        Me.Controls.Add(Me.lblCylnum_1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOBKnock"
        Me.Text = "Knock"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCylnum_1 As System.Windows.Forms.Label
    Friend WithEvents txtRefLvl_1 As System.Windows.Forms.TextBox
    Friend WithEvents ARProgBar_1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ARProgBar_3 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtRefLvl_3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCylnum_3 As System.Windows.Forms.Label
    Friend WithEvents ARProgBar_5 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtRefLvl_5 As System.Windows.Forms.TextBox
    Friend WithEvents lblCylnum_5 As System.Windows.Forms.Label
    Friend WithEvents ARProgBar_0 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtRefLvl_0 As System.Windows.Forms.TextBox
    Friend WithEvents lblCylnum_0 As System.Windows.Forms.Label
    Friend WithEvents ARProgBar_2 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtRefLvl_2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCylnum_2 As System.Windows.Forms.Label
    Friend WithEvents ARProgBar_4 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtRefLvl_4 As System.Windows.Forms.TextBox
    Friend WithEvents lblCylnum_4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
