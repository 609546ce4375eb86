<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReport))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.comments = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ownerNameCB = New System.Windows.Forms.ComboBox()
        Me.boatLengthCB = New System.Windows.Forms.ComboBox()
        Me.boatMaterialCB = New System.Windows.Forms.ComboBox()
        Me.hullTypeCB = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Owner Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 19)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Boat Length"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 19)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Boat Material"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 19)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Hull Type"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(245, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 93)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Create Report"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'comments
        '
        Me.comments.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comments.Location = New System.Drawing.Point(12, 174)
        Me.comments.MaxLength = 0
        Me.comments.Multiline = True
        Me.comments.Name = "comments"
        Me.comments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.comments.Size = New System.Drawing.Size(367, 181)
        Me.comments.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(135, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 19)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Comments"
        '
        'ownerNameCB
        '
        Me.ownerNameCB.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ownerNameCB.FormattingEnabled = True
        Me.ownerNameCB.Location = New System.Drawing.Point(116, 4)
        Me.ownerNameCB.Name = "ownerNameCB"
        Me.ownerNameCB.Size = New System.Drawing.Size(267, 27)
        Me.ownerNameCB.TabIndex = 14
        '
        'boatLengthCB
        '
        Me.boatLengthCB.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boatLengthCB.FormattingEnabled = True
        Me.boatLengthCB.Location = New System.Drawing.Point(116, 37)
        Me.boatLengthCB.MaxLength = 2
        Me.boatLengthCB.Name = "boatLengthCB"
        Me.boatLengthCB.Size = New System.Drawing.Size(123, 27)
        Me.boatLengthCB.TabIndex = 15
        '
        'boatMaterialCB
        '
        Me.boatMaterialCB.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boatMaterialCB.FormattingEnabled = True
        Me.boatMaterialCB.Location = New System.Drawing.Point(116, 70)
        Me.boatMaterialCB.Name = "boatMaterialCB"
        Me.boatMaterialCB.Size = New System.Drawing.Size(123, 27)
        Me.boatMaterialCB.TabIndex = 16
        '
        'hullTypeCB
        '
        Me.hullTypeCB.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hullTypeCB.FormattingEnabled = True
        Me.hullTypeCB.Location = New System.Drawing.Point(118, 103)
        Me.hullTypeCB.Name = "hullTypeCB"
        Me.hullTypeCB.Size = New System.Drawing.Size(121, 27)
        Me.hullTypeCB.TabIndex = 17
        '
        'frmReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(391, 358)
        Me.Controls.Add(Me.hullTypeCB)
        Me.Controls.Add(Me.boatMaterialCB)
        Me.Controls.Add(Me.boatLengthCB)
        Me.Controls.Add(Me.ownerNameCB)
        Me.Controls.Add(Me.comments)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReport"
        Me.Text = "Engine Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents comments As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ownerNameCB As System.Windows.Forms.ComboBox
    Friend WithEvents boatLengthCB As System.Windows.Forms.ComboBox
    Friend WithEvents boatMaterialCB As System.Windows.Forms.ComboBox
    Friend WithEvents hullTypeCB As System.Windows.Forms.ComboBox
End Class
