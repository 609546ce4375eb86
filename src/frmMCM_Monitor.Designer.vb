<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMCM_Monitor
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpKey_4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpKey_2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpKey_1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpKey_0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpPower_2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPower_0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpGpos_2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGpos_1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGpos_0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpMT_0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpMT_1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.fraCalParams = New System.Windows.Forms.Panel()
        Me.txtCal_10 = New System.Windows.Forms.TextBox()
        Me.lblCal_10 = New System.Windows.Forms.Label()
        Me.txtCal_9 = New System.Windows.Forms.TextBox()
        Me.lblCal_9 = New System.Windows.Forms.Label()
        Me.txtCal_8 = New System.Windows.Forms.TextBox()
        Me.lblCal_8 = New System.Windows.Forms.Label()
        Me.txtCal_7 = New System.Windows.Forms.TextBox()
        Me.lblCal_7 = New System.Windows.Forms.Label()
        Me.txtCal_6 = New System.Windows.Forms.TextBox()
        Me.lblCal_6 = New System.Windows.Forms.Label()
        Me.txtCal_5 = New System.Windows.Forms.TextBox()
        Me.lblCal_5 = New System.Windows.Forms.Label()
        Me.txtCal_4 = New System.Windows.Forms.TextBox()
        Me.lblCal_4 = New System.Windows.Forms.Label()
        Me.txtCal_3 = New System.Windows.Forms.TextBox()
        Me.lblCal_3 = New System.Windows.Forms.Label()
        Me.txtCal_2 = New System.Windows.Forms.TextBox()
        Me.lblCal_2 = New System.Windows.Forms.Label()
        Me.txtCal_1 = New System.Windows.Forms.TextBox()
        Me.lblCal_1 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtCal_0 = New System.Windows.Forms.TextBox()
        Me.lblCal_0 = New System.Windows.Forms.Label()
        Me.txtParam_1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtParam_0 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtParam_6 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtParam_2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtParam_3 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtParam_4 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtParam_5 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtParam_7 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.fraCalParams.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ShapeContainer1)
        Me.Panel1.Location = New System.Drawing.Point(13, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 154)
        Me.Panel1.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(42, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "On"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(42, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Start"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(42, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "E Stop"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(42, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "WakeupEMM"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Key Switch"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpKey_4, Me.shpKey_2, Me.shpKey_1, Me.shpKey_0})
        Me.ShapeContainer1.Size = New System.Drawing.Size(200, 154)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpKey_4
        '
        Me.shpKey_4.FillColor = System.Drawing.Color.Lime
        Me.shpKey_4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpKey_4.Location = New System.Drawing.Point(11, 112)
        Me.shpKey_4.Name = "shpKey_4"
        Me.shpKey_4.Size = New System.Drawing.Size(23, 23)
        '
        'shpKey_2
        '
        Me.shpKey_2.FillColor = System.Drawing.Color.Yellow
        Me.shpKey_2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpKey_2.Location = New System.Drawing.Point(11, 82)
        Me.shpKey_2.Name = "shpKey_2"
        Me.shpKey_2.Size = New System.Drawing.Size(23, 23)
        '
        'shpKey_1
        '
        Me.shpKey_1.FillColor = System.Drawing.Color.Lime
        Me.shpKey_1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpKey_1.Location = New System.Drawing.Point(11, 53)
        Me.shpKey_1.Name = "shpKey_1"
        Me.shpKey_1.Size = New System.Drawing.Size(23, 23)
        '
        'shpKey_0
        '
        Me.shpKey_0.FillColor = System.Drawing.Color.Lime
        Me.shpKey_0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpKey_0.Location = New System.Drawing.Point(11, 23)
        Me.shpKey_0.Name = "shpKey_0"
        Me.shpKey_0.Size = New System.Drawing.Size(23, 23)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.ShapeContainer2)
        Me.Panel2.Location = New System.Drawing.Point(13, 173)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 92)
        Me.Panel2.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(42, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Priv CAN Fault"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(42, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Analog V"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Power/Comm"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpPower_2, Me.shpPower_0})
        Me.ShapeContainer2.Size = New System.Drawing.Size(200, 92)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        '
        'shpPower_2
        '
        Me.shpPower_2.FillColor = System.Drawing.Color.Lime
        Me.shpPower_2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPower_2.Location = New System.Drawing.Point(11, 53)
        Me.shpPower_2.Name = "shpPower_2"
        Me.shpPower_2.Size = New System.Drawing.Size(23, 23)
        '
        'shpPower_0
        '
        Me.shpPower_0.FillColor = System.Drawing.Color.Red
        Me.shpPower_0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPower_0.Location = New System.Drawing.Point(11, 23)
        Me.shpPower_0.Name = "shpPower_0"
        Me.shpPower_0.Size = New System.Drawing.Size(23, 23)
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.ShapeContainer3)
        Me.Panel3.Location = New System.Drawing.Point(219, 13)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(147, 125)
        Me.Panel3.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(42, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "FWD"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(42, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "NEUT"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(42, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "REV"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(129, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Requested Lever Position"
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpGpos_2, Me.shpGpos_1, Me.shpGpos_0})
        Me.ShapeContainer3.Size = New System.Drawing.Size(147, 125)
        Me.ShapeContainer3.TabIndex = 0
        Me.ShapeContainer3.TabStop = False
        '
        'shpGpos_2
        '
        Me.shpGpos_2.FillColor = System.Drawing.Color.Blue
        Me.shpGpos_2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGpos_2.Location = New System.Drawing.Point(11, 82)
        Me.shpGpos_2.Name = "shpGpos_2"
        Me.shpGpos_2.Size = New System.Drawing.Size(23, 23)
        '
        'shpGpos_1
        '
        Me.shpGpos_1.FillColor = System.Drawing.Color.Lime
        Me.shpGpos_1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGpos_1.Location = New System.Drawing.Point(11, 53)
        Me.shpGpos_1.Name = "shpGpos_1"
        Me.shpGpos_1.Size = New System.Drawing.Size(23, 23)
        '
        'shpGpos_0
        '
        Me.shpGpos_0.FillColor = System.Drawing.Color.Blue
        Me.shpGpos_0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGpos_0.Location = New System.Drawing.Point(11, 23)
        Me.shpGpos_0.Name = "shpGpos_0"
        Me.shpGpos_0.Size = New System.Drawing.Size(23, 23)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.ShapeContainer4)
        Me.Panel4.Location = New System.Drawing.Point(219, 173)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(147, 92)
        Me.Panel4.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(97, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Down"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Up"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(54, 57)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 13)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Trim"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(11, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Handle Trim"
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpMT_0, Me.shpMT_1})
        Me.ShapeContainer4.Size = New System.Drawing.Size(147, 92)
        Me.ShapeContainer4.TabIndex = 0
        Me.ShapeContainer4.TabStop = False
        '
        'shpMT_0
        '
        Me.shpMT_0.FillColor = System.Drawing.Color.Blue
        Me.shpMT_0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpMT_0.Location = New System.Drawing.Point(11, 56)
        Me.shpMT_0.Name = "shpMT_0"
        Me.shpMT_0.Size = New System.Drawing.Size(23, 23)
        '
        'shpMT_1
        '
        Me.shpMT_1.FillColor = System.Drawing.Color.Lime
        Me.shpMT_1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpMT_1.Location = New System.Drawing.Point(99, 57)
        Me.shpMT_1.Name = "shpMT_1"
        Me.shpMT_1.Size = New System.Drawing.Size(23, 23)
        '
        'fraCalParams
        '
        Me.fraCalParams.Controls.Add(Me.txtCal_10)
        Me.fraCalParams.Controls.Add(Me.lblCal_10)
        Me.fraCalParams.Controls.Add(Me.txtCal_9)
        Me.fraCalParams.Controls.Add(Me.lblCal_9)
        Me.fraCalParams.Controls.Add(Me.txtCal_8)
        Me.fraCalParams.Controls.Add(Me.lblCal_8)
        Me.fraCalParams.Controls.Add(Me.txtCal_7)
        Me.fraCalParams.Controls.Add(Me.lblCal_7)
        Me.fraCalParams.Controls.Add(Me.txtCal_6)
        Me.fraCalParams.Controls.Add(Me.lblCal_6)
        Me.fraCalParams.Controls.Add(Me.txtCal_5)
        Me.fraCalParams.Controls.Add(Me.lblCal_5)
        Me.fraCalParams.Controls.Add(Me.txtCal_4)
        Me.fraCalParams.Controls.Add(Me.lblCal_4)
        Me.fraCalParams.Controls.Add(Me.txtCal_3)
        Me.fraCalParams.Controls.Add(Me.lblCal_3)
        Me.fraCalParams.Controls.Add(Me.txtCal_2)
        Me.fraCalParams.Controls.Add(Me.lblCal_2)
        Me.fraCalParams.Controls.Add(Me.txtCal_1)
        Me.fraCalParams.Controls.Add(Me.lblCal_1)
        Me.fraCalParams.Controls.Add(Me.Label18)
        Me.fraCalParams.Controls.Add(Me.txtCal_0)
        Me.fraCalParams.Controls.Add(Me.lblCal_0)
        Me.fraCalParams.Location = New System.Drawing.Point(558, 13)
        Me.fraCalParams.Name = "fraCalParams"
        Me.fraCalParams.Size = New System.Drawing.Size(200, 316)
        Me.fraCalParams.TabIndex = 8
        '
        'txtCal_10
        '
        Me.txtCal_10.Location = New System.Drawing.Point(3, 286)
        Me.txtCal_10.Name = "txtCal_10"
        Me.txtCal_10.Size = New System.Drawing.Size(100, 20)
        Me.txtCal_10.TabIndex = 22
        '
        'lblCal_10
        '
        Me.lblCal_10.AutoSize = True
        Me.lblCal_10.Location = New System.Drawing.Point(109, 289)
        Me.lblCal_10.Name = "lblCal_10"
        Me.lblCal_10.Size = New System.Drawing.Size(61, 13)
        Me.lblCal_10.TabIndex = 21
        Me.lblCal_10.Text = "SPS B Rev"
        '
        'txtCal_9
        '
        Me.txtCal_9.Location = New System.Drawing.Point(3, 260)
        Me.txtCal_9.Name = "txtCal_9"
        Me.txtCal_9.Size = New System.Drawing.Size(100, 20)
        Me.txtCal_9.TabIndex = 20
        '
        'lblCal_9
        '
        Me.lblCal_9.AutoSize = True
        Me.lblCal_9.Location = New System.Drawing.Point(109, 263)
        Me.lblCal_9.Name = "lblCal_9"
        Me.lblCal_9.Size = New System.Drawing.Size(54, 13)
        Me.lblCal_9.TabIndex = 19
        Me.lblCal_9.Text = "SPS B Ntl"
        '
        'txtCal_8
        '
        Me.txtCal_8.Location = New System.Drawing.Point(3, 234)
        Me.txtCal_8.Name = "txtCal_8"
        Me.txtCal_8.Size = New System.Drawing.Size(100, 20)
        Me.txtCal_8.TabIndex = 18
        '
        'lblCal_8
        '
        Me.lblCal_8.AutoSize = True
        Me.lblCal_8.Location = New System.Drawing.Point(109, 237)
        Me.lblCal_8.Name = "lblCal_8"
        Me.lblCal_8.Size = New System.Drawing.Size(61, 13)
        Me.lblCal_8.TabIndex = 17
        Me.lblCal_8.Text = "SPS B Fwd"
        '
        'txtCal_7
        '
        Me.txtCal_7.Location = New System.Drawing.Point(3, 208)
        Me.txtCal_7.Name = "txtCal_7"
        Me.txtCal_7.Size = New System.Drawing.Size(100, 20)
        Me.txtCal_7.TabIndex = 16
        '
        'lblCal_7
        '
        Me.lblCal_7.AutoSize = True
        Me.lblCal_7.Location = New System.Drawing.Point(109, 211)
        Me.lblCal_7.Name = "lblCal_7"
        Me.lblCal_7.Size = New System.Drawing.Size(61, 13)
        Me.lblCal_7.TabIndex = 15
        Me.lblCal_7.Text = "SPS A Rev"
        '
        'txtCal_6
        '
        Me.txtCal_6.Location = New System.Drawing.Point(3, 182)
        Me.txtCal_6.Name = "txtCal_6"
        Me.txtCal_6.Size = New System.Drawing.Size(100, 20)
        Me.txtCal_6.TabIndex = 14
        '
        'lblCal_6
        '
        Me.lblCal_6.AutoSize = True
        Me.lblCal_6.Location = New System.Drawing.Point(109, 185)
        Me.lblCal_6.Name = "lblCal_6"
        Me.lblCal_6.Size = New System.Drawing.Size(54, 13)
        Me.lblCal_6.TabIndex = 13
        Me.lblCal_6.Text = "SPS A Ntl"
        '
        'txtCal_5
        '
        Me.txtCal_5.Location = New System.Drawing.Point(3, 156)
        Me.txtCal_5.Name = "txtCal_5"
        Me.txtCal_5.Size = New System.Drawing.Size(100, 20)
        Me.txtCal_5.TabIndex = 12
        '
        'lblCal_5
        '
        Me.lblCal_5.AutoSize = True
        Me.lblCal_5.Location = New System.Drawing.Point(109, 159)
        Me.lblCal_5.Name = "lblCal_5"
        Me.lblCal_5.Size = New System.Drawing.Size(61, 13)
        Me.lblCal_5.TabIndex = 11
        Me.lblCal_5.Text = "SPS A Fwd"
        '
        'txtCal_4
        '
        Me.txtCal_4.Location = New System.Drawing.Point(3, 130)
        Me.txtCal_4.Name = "txtCal_4"
        Me.txtCal_4.Size = New System.Drawing.Size(100, 20)
        Me.txtCal_4.TabIndex = 10
        '
        'lblCal_4
        '
        Me.lblCal_4.AutoSize = True
        Me.lblCal_4.Location = New System.Drawing.Point(109, 133)
        Me.lblCal_4.Name = "lblCal_4"
        Me.lblCal_4.Size = New System.Drawing.Size(67, 13)
        Me.lblCal_4.TabIndex = 9
        Me.lblCal_4.Text = "TPS B WOT"
        '
        'txtCal_3
        '
        Me.txtCal_3.Location = New System.Drawing.Point(3, 104)
        Me.txtCal_3.Name = "txtCal_3"
        Me.txtCal_3.Size = New System.Drawing.Size(100, 20)
        Me.txtCal_3.TabIndex = 8
        '
        'lblCal_3
        '
        Me.lblCal_3.AutoSize = True
        Me.lblCal_3.Location = New System.Drawing.Point(109, 107)
        Me.lblCal_3.Name = "lblCal_3"
        Me.lblCal_3.Size = New System.Drawing.Size(58, 13)
        Me.lblCal_3.TabIndex = 7
        Me.lblCal_3.Text = "TPS B Idle"
        '
        'txtCal_2
        '
        Me.txtCal_2.Location = New System.Drawing.Point(3, 78)
        Me.txtCal_2.Name = "txtCal_2"
        Me.txtCal_2.Size = New System.Drawing.Size(100, 20)
        Me.txtCal_2.TabIndex = 6
        '
        'lblCal_2
        '
        Me.lblCal_2.AutoSize = True
        Me.lblCal_2.Location = New System.Drawing.Point(109, 81)
        Me.lblCal_2.Name = "lblCal_2"
        Me.lblCal_2.Size = New System.Drawing.Size(67, 13)
        Me.lblCal_2.TabIndex = 5
        Me.lblCal_2.Text = "TPS A WOT"
        '
        'txtCal_1
        '
        Me.txtCal_1.Location = New System.Drawing.Point(3, 53)
        Me.txtCal_1.Name = "txtCal_1"
        Me.txtCal_1.Size = New System.Drawing.Size(100, 20)
        Me.txtCal_1.TabIndex = 4
        '
        'lblCal_1
        '
        Me.lblCal_1.AutoSize = True
        Me.lblCal_1.Location = New System.Drawing.Point(109, 56)
        Me.lblCal_1.Name = "lblCal_1"
        Me.lblCal_1.Size = New System.Drawing.Size(58, 13)
        Me.lblCal_1.TabIndex = 3
        Me.lblCal_1.Text = "TPS A Idle"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(111, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Calibration parameters"
        '
        'txtCal_0
        '
        Me.txtCal_0.Location = New System.Drawing.Point(3, 27)
        Me.txtCal_0.Name = "txtCal_0"
        Me.txtCal_0.Size = New System.Drawing.Size(100, 20)
        Me.txtCal_0.TabIndex = 1
        '
        'lblCal_0
        '
        Me.lblCal_0.AutoSize = True
        Me.lblCal_0.Location = New System.Drawing.Point(109, 30)
        Me.lblCal_0.Name = "lblCal_0"
        Me.lblCal_0.Size = New System.Drawing.Size(54, 13)
        Me.lblCal_0.TabIndex = 0
        Me.lblCal_0.Text = "Calibrated"
        '
        'txtParam_1
        '
        Me.txtParam_1.Location = New System.Drawing.Point(12, 299)
        Me.txtParam_1.Name = "txtParam_1"
        Me.txtParam_1.Size = New System.Drawing.Size(100, 20)
        Me.txtParam_1.TabIndex = 24
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(118, 302)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(68, 13)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "Module Time"
        '
        'txtParam_0
        '
        Me.txtParam_0.Location = New System.Drawing.Point(193, 295)
        Me.txtParam_0.Name = "txtParam_0"
        Me.txtParam_0.Size = New System.Drawing.Size(100, 20)
        Me.txtParam_0.TabIndex = 26
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(299, 298)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 13)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Key On Time"
        '
        'txtParam_6
        '
        Me.txtParam_6.Location = New System.Drawing.Point(372, 14)
        Me.txtParam_6.Name = "txtParam_6"
        Me.txtParam_6.Size = New System.Drawing.Size(100, 20)
        Me.txtParam_6.TabIndex = 28
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(478, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(78, 13)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Cmd Throttle %"
        '
        'txtParam_2
        '
        Me.txtParam_2.Location = New System.Drawing.Point(372, 40)
        Me.txtParam_2.Name = "txtParam_2"
        Me.txtParam_2.Size = New System.Drawing.Size(100, 20)
        Me.txtParam_2.TabIndex = 30
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(478, 43)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 13)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "TPS A"
        '
        'txtParam_3
        '
        Me.txtParam_3.Location = New System.Drawing.Point(372, 66)
        Me.txtParam_3.Name = "txtParam_3"
        Me.txtParam_3.Size = New System.Drawing.Size(100, 20)
        Me.txtParam_3.TabIndex = 32
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(478, 69)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 13)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "TPS B"
        '
        'txtParam_4
        '
        Me.txtParam_4.Location = New System.Drawing.Point(372, 92)
        Me.txtParam_4.Name = "txtParam_4"
        Me.txtParam_4.Size = New System.Drawing.Size(100, 20)
        Me.txtParam_4.TabIndex = 34
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(478, 95)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 13)
        Me.Label23.TabIndex = 33
        Me.Label23.Text = "SPS A"
        '
        'txtParam_5
        '
        Me.txtParam_5.Location = New System.Drawing.Point(372, 118)
        Me.txtParam_5.Name = "txtParam_5"
        Me.txtParam_5.Size = New System.Drawing.Size(100, 20)
        Me.txtParam_5.TabIndex = 36
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(478, 121)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(38, 13)
        Me.Label24.TabIndex = 35
        Me.Label24.Text = "SPS B"
        '
        'txtParam_7
        '
        Me.txtParam_7.Location = New System.Drawing.Point(372, 144)
        Me.txtParam_7.Name = "txtParam_7"
        Me.txtParam_7.Size = New System.Drawing.Size(100, 20)
        Me.txtParam_7.TabIndex = 38
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(478, 147)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 13)
        Me.Label25.TabIndex = 37
        Me.Label25.Text = "Module V In"
        '
        'frmMCM_Monitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(772, 335)
        Me.Controls.Add(Me.txtParam_7)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtParam_5)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtParam_4)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtParam_3)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtParam_2)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtParam_6)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtParam_0)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtParam_1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.fraCalParams)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmMCM_Monitor"
        Me.Text = "Mechanical Control Module Monitor"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.fraCalParams.ResumeLayout(False)
        Me.fraCalParams.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpKey_4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpKey_2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpKey_1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpKey_0 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpPower_2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPower_0 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpGpos_2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGpos_1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGpos_0 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpMT_0 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpMT_1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents fraCalParams As System.Windows.Forms.Panel
    Friend WithEvents txtCal_10 As System.Windows.Forms.TextBox
    Friend WithEvents lblCal_10 As System.Windows.Forms.Label
    Friend WithEvents txtCal_9 As System.Windows.Forms.TextBox
    Friend WithEvents lblCal_9 As System.Windows.Forms.Label
    Friend WithEvents txtCal_8 As System.Windows.Forms.TextBox
    Friend WithEvents lblCal_8 As System.Windows.Forms.Label
    Friend WithEvents txtCal_7 As System.Windows.Forms.TextBox
    Friend WithEvents lblCal_7 As System.Windows.Forms.Label
    Friend WithEvents txtCal_6 As System.Windows.Forms.TextBox
    Friend WithEvents lblCal_6 As System.Windows.Forms.Label
    Friend WithEvents txtCal_5 As System.Windows.Forms.TextBox
    Friend WithEvents lblCal_5 As System.Windows.Forms.Label
    Friend WithEvents txtCal_4 As System.Windows.Forms.TextBox
    Friend WithEvents lblCal_4 As System.Windows.Forms.Label
    Friend WithEvents txtCal_3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCal_3 As System.Windows.Forms.Label
    Friend WithEvents txtCal_2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCal_2 As System.Windows.Forms.Label
    Friend WithEvents txtCal_1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCal_1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtCal_0 As System.Windows.Forms.TextBox
    Friend WithEvents lblCal_0 As System.Windows.Forms.Label
    Friend WithEvents txtParam_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtParam_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtParam_6 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtParam_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtParam_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtParam_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtParam_5 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtParam_7 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
