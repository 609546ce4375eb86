<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCAN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCAN))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fraH2OPressure = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtH2OPres = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.prgH2OPres = New System.Windows.Forms.ProgressBar()
        Me.optH2O2 = New System.Windows.Forms.RadioButton()
        Me.optH2O1 = New System.Windows.Forms.RadioButton()
        Me.optH2O0 = New System.Windows.Forms.RadioButton()
        Me.fraEngIdent = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lstEngTotal = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.optIdentify4 = New System.Windows.Forms.RadioButton()
        Me.optIdentify3 = New System.Windows.Forms.RadioButton()
        Me.optIdentify2 = New System.Windows.Forms.RadioButton()
        Me.optIdentify1 = New System.Windows.Forms.RadioButton()
        Me.optIdentify0 = New System.Windows.Forms.RadioButton()
        Me.txtCurrentID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.fraTrim = New System.Windows.Forms.Panel()
        Me.cmdTrim4 = New System.Windows.Forms.Button()
        Me.txtTrim = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.prgTrim = New System.Windows.Forms.ProgressBar()
        Me.cmdTrim3 = New System.Windows.Forms.Button()
        Me.cmdTrim0 = New System.Windows.Forms.Button()
        Me.cmdTrim1 = New System.Windows.Forms.Button()
        Me.cmdTrim2 = New System.Windows.Forms.Button()
        Me.fraBatVolt = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.optIso1 = New System.Windows.Forms.RadioButton()
        Me.optIso0 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optMain1 = New System.Windows.Forms.RadioButton()
        Me.optMain0 = New System.Windows.Forms.RadioButton()
        Me.optMainIso1 = New System.Windows.Forms.RadioButton()
        Me.optMainIso0 = New System.Windows.Forms.RadioButton()
        Me.fraTrmAssist = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.optTrim_1 = New System.Windows.Forms.RadioButton()
        Me.optTrim_0 = New System.Windows.Forms.RadioButton()
        Me.fraIPS = New System.Windows.Forms.Panel()
        Me.optIPS_3 = New System.Windows.Forms.RadioButton()
        Me.optIPS_2 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.optIPS_1 = New System.Windows.Forms.RadioButton()
        Me.optIPS_0 = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.fraH2OPressure.SuspendLayout()
        Me.fraEngIdent.SuspendLayout()
        Me.fraTrim.SuspendLayout()
        Me.fraBatVolt.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.fraTrmAssist.SuspendLayout()
        Me.fraIPS.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(219, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(211, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Engine Option Configuration"
        '
        'fraH2OPressure
        '
        Me.fraH2OPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraH2OPressure.Controls.Add(Me.Label8)
        Me.fraH2OPressure.Controls.Add(Me.txtH2OPres)
        Me.fraH2OPressure.Controls.Add(Me.Label4)
        Me.fraH2OPressure.Controls.Add(Me.prgH2OPres)
        Me.fraH2OPressure.Controls.Add(Me.optH2O2)
        Me.fraH2OPressure.Controls.Add(Me.optH2O1)
        Me.fraH2OPressure.Controls.Add(Me.optH2O0)
        Me.fraH2OPressure.Location = New System.Drawing.Point(0, 22)
        Me.fraH2OPressure.Name = "fraH2OPressure"
        Me.fraH2OPressure.Size = New System.Drawing.Size(182, 224)
        Me.fraH2OPressure.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 19)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Transducer"
        '
        'txtH2OPres
        '
        Me.txtH2OPres.AutoSize = True
        Me.txtH2OPres.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH2OPres.Location = New System.Drawing.Point(128, 146)
        Me.txtH2OPres.Name = "txtH2OPres"
        Me.txtH2OPres.Size = New System.Drawing.Size(27, 19)
        Me.txtH2OPres.TabIndex = 10
        Me.txtH2OPres.Text = "50"
        Me.txtH2OPres.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 19)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Water Presure"
        '
        'prgH2OPres
        '
        Me.prgH2OPres.Location = New System.Drawing.Point(3, 139)
        Me.prgH2OPres.Name = "prgH2OPres"
        Me.prgH2OPres.Size = New System.Drawing.Size(121, 30)
        Me.prgH2OPres.TabIndex = 8
        Me.prgH2OPres.Value = 50
        Me.prgH2OPres.Visible = False
        '
        'optH2O2
        '
        Me.optH2O2.AutoSize = True
        Me.optH2O2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optH2O2.Location = New System.Drawing.Point(19, 99)
        Me.optH2O2.Name = "optH2O2"
        Me.optH2O2.Size = New System.Drawing.Size(135, 23)
        Me.optH2O2.TabIndex = 7
        Me.optH2O2.TabStop = True
        Me.optH2O2.Text = "Installed 50 psi"
        Me.optH2O2.UseVisualStyleBackColor = True
        '
        'optH2O1
        '
        Me.optH2O1.AutoSize = True
        Me.optH2O1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optH2O1.Location = New System.Drawing.Point(19, 70)
        Me.optH2O1.Name = "optH2O1"
        Me.optH2O1.Size = New System.Drawing.Size(135, 23)
        Me.optH2O1.TabIndex = 6
        Me.optH2O1.TabStop = True
        Me.optH2O1.Text = "Installed 30 psi"
        Me.optH2O1.UseVisualStyleBackColor = True
        Me.optH2O1.Visible = False
        '
        'optH2O0
        '
        Me.optH2O0.AutoSize = True
        Me.optH2O0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optH2O0.Location = New System.Drawing.Point(19, 41)
        Me.optH2O0.Name = "optH2O0"
        Me.optH2O0.Size = New System.Drawing.Size(131, 23)
        Me.optH2O0.TabIndex = 5
        Me.optH2O0.TabStop = True
        Me.optH2O0.Text = "No Transducer"
        Me.optH2O0.UseVisualStyleBackColor = True
        '
        'fraEngIdent
        '
        Me.fraEngIdent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraEngIdent.Controls.Add(Me.Label5)
        Me.fraEngIdent.Controls.Add(Me.lstEngTotal)
        Me.fraEngIdent.Controls.Add(Me.Label3)
        Me.fraEngIdent.Controls.Add(Me.optIdentify4)
        Me.fraEngIdent.Controls.Add(Me.optIdentify3)
        Me.fraEngIdent.Controls.Add(Me.optIdentify2)
        Me.fraEngIdent.Controls.Add(Me.optIdentify1)
        Me.fraEngIdent.Controls.Add(Me.optIdentify0)
        Me.fraEngIdent.Controls.Add(Me.txtCurrentID)
        Me.fraEngIdent.Controls.Add(Me.Label2)
        Me.fraEngIdent.Location = New System.Drawing.Point(188, 22)
        Me.fraEngIdent.Name = "fraEngIdent"
        Me.fraEngIdent.Size = New System.Drawing.Size(290, 224)
        Me.fraEngIdent.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 19)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Engine Selection"
        '
        'lstEngTotal
        '
        Me.lstEngTotal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEngTotal.FormattingEnabled = True
        Me.lstEngTotal.ItemHeight = 19
        Me.lstEngTotal.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.lstEngTotal.Location = New System.Drawing.Point(190, 53)
        Me.lstEngTotal.Name = "lstEngTotal"
        Me.lstEngTotal.Size = New System.Drawing.Size(73, 99)
        Me.lstEngTotal.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(171, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Total Engines"
        '
        'optIdentify4
        '
        Me.optIdentify4.AutoSize = True
        Me.optIdentify4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIdentify4.Location = New System.Drawing.Point(13, 138)
        Me.optIdentify4.Name = "optIdentify4"
        Me.optIdentify4.Size = New System.Drawing.Size(96, 23)
        Me.optIdentify4.TabIndex = 13
        Me.optIdentify4.TabStop = True
        Me.optIdentify4.Text = "Starboard"
        Me.optIdentify4.UseVisualStyleBackColor = True
        '
        'optIdentify3
        '
        Me.optIdentify3.AutoSize = True
        Me.optIdentify3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIdentify3.Location = New System.Drawing.Point(13, 109)
        Me.optIdentify3.Name = "optIdentify3"
        Me.optIdentify3.Size = New System.Drawing.Size(147, 23)
        Me.optIdentify3.TabIndex = 12
        Me.optIdentify3.TabStop = True
        Me.optIdentify3.Text = "Starboard Center"
        Me.optIdentify3.UseVisualStyleBackColor = True
        '
        'optIdentify2
        '
        Me.optIdentify2.AutoSize = True
        Me.optIdentify2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIdentify2.Location = New System.Drawing.Point(13, 80)
        Me.optIdentify2.Name = "optIdentify2"
        Me.optIdentify2.Size = New System.Drawing.Size(73, 23)
        Me.optIdentify2.TabIndex = 11
        Me.optIdentify2.TabStop = True
        Me.optIdentify2.Text = "Center"
        Me.optIdentify2.UseVisualStyleBackColor = True
        '
        'optIdentify1
        '
        Me.optIdentify1.AutoSize = True
        Me.optIdentify1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIdentify1.Location = New System.Drawing.Point(13, 51)
        Me.optIdentify1.Name = "optIdentify1"
        Me.optIdentify1.Size = New System.Drawing.Size(107, 23)
        Me.optIdentify1.TabIndex = 10
        Me.optIdentify1.TabStop = True
        Me.optIdentify1.Text = "Port Center"
        Me.optIdentify1.UseVisualStyleBackColor = True
        '
        'optIdentify0
        '
        Me.optIdentify0.AutoSize = True
        Me.optIdentify0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIdentify0.Location = New System.Drawing.Point(13, 22)
        Me.optIdentify0.Name = "optIdentify0"
        Me.optIdentify0.Size = New System.Drawing.Size(124, 23)
        Me.optIdentify0.TabIndex = 9
        Me.optIdentify0.TabStop = True
        Me.optIdentify0.Text = "Port or Single"
        Me.optIdentify0.UseVisualStyleBackColor = True
        '
        'txtCurrentID
        '
        Me.txtCurrentID.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentID.Location = New System.Drawing.Point(157, 181)
        Me.txtCurrentID.Name = "txtCurrentID"
        Me.txtCurrentID.Size = New System.Drawing.Size(122, 27)
        Me.txtCurrentID.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 175)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 43)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Current Engine Identification"
        '
        'fraTrim
        '
        Me.fraTrim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraTrim.Controls.Add(Me.Label9)
        Me.fraTrim.Controls.Add(Me.cmdTrim4)
        Me.fraTrim.Controls.Add(Me.txtTrim)
        Me.fraTrim.Controls.Add(Me.Label6)
        Me.fraTrim.Controls.Add(Me.prgTrim)
        Me.fraTrim.Controls.Add(Me.cmdTrim3)
        Me.fraTrim.Controls.Add(Me.cmdTrim0)
        Me.fraTrim.Controls.Add(Me.cmdTrim1)
        Me.fraTrim.Controls.Add(Me.cmdTrim2)
        Me.fraTrim.Location = New System.Drawing.Point(484, 22)
        Me.fraTrim.Name = "fraTrim"
        Me.fraTrim.Size = New System.Drawing.Size(229, 276)
        Me.fraTrim.TabIndex = 2
        '
        'cmdTrim4
        '
        Me.cmdTrim4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTrim4.Location = New System.Drawing.Point(114, 177)
        Me.cmdTrim4.Name = "cmdTrim4"
        Me.cmdTrim4.Size = New System.Drawing.Size(104, 51)
        Me.cmdTrim4.TabIndex = 12
        Me.cmdTrim4.Text = "Clear Trim Up/Down"
        Me.cmdTrim4.UseVisualStyleBackColor = True
        '
        'txtTrim
        '
        Me.txtTrim.AutoSize = True
        Me.txtTrim.BackColor = System.Drawing.Color.Transparent
        Me.txtTrim.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrim.Location = New System.Drawing.Point(134, 240)
        Me.txtTrim.Name = "txtTrim"
        Me.txtTrim.Size = New System.Drawing.Size(27, 19)
        Me.txtTrim.TabIndex = 11
        Me.txtTrim.Text = "25"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 19)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Set Tilt Limit"
        '
        'prgTrim
        '
        Me.prgTrim.Location = New System.Drawing.Point(7, 234)
        Me.prgTrim.Name = "prgTrim"
        Me.prgTrim.Size = New System.Drawing.Size(121, 30)
        Me.prgTrim.TabIndex = 9
        Me.prgTrim.Value = 25
        '
        'cmdTrim3
        '
        Me.cmdTrim3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTrim3.Location = New System.Drawing.Point(114, 21)
        Me.cmdTrim3.Name = "cmdTrim3"
        Me.cmdTrim3.Size = New System.Drawing.Size(104, 52)
        Me.cmdTrim3.TabIndex = 3
        Me.cmdTrim3.Text = "Clear Tilt Limit"
        Me.cmdTrim3.UseVisualStyleBackColor = True
        '
        'cmdTrim0
        '
        Me.cmdTrim0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTrim0.Location = New System.Drawing.Point(114, 120)
        Me.cmdTrim0.Name = "cmdTrim0"
        Me.cmdTrim0.Size = New System.Drawing.Size(104, 51)
        Me.cmdTrim0.TabIndex = 2
        Me.cmdTrim0.Text = "Set Trim &Down"
        Me.cmdTrim0.UseVisualStyleBackColor = True
        '
        'cmdTrim1
        '
        Me.cmdTrim1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTrim1.Location = New System.Drawing.Point(4, 120)
        Me.cmdTrim1.Name = "cmdTrim1"
        Me.cmdTrim1.Size = New System.Drawing.Size(104, 51)
        Me.cmdTrim1.TabIndex = 1
        Me.cmdTrim1.Text = "Set Trim &Up"
        Me.cmdTrim1.UseVisualStyleBackColor = True
        '
        'cmdTrim2
        '
        Me.cmdTrim2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTrim2.Location = New System.Drawing.Point(4, 22)
        Me.cmdTrim2.Name = "cmdTrim2"
        Me.cmdTrim2.Size = New System.Drawing.Size(104, 51)
        Me.cmdTrim2.TabIndex = 0
        Me.cmdTrim2.Text = "Set Upper Tilt Limit"
        Me.cmdTrim2.UseVisualStyleBackColor = True
        '
        'fraBatVolt
        '
        Me.fraBatVolt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraBatVolt.Controls.Add(Me.Label7)
        Me.fraBatVolt.Controls.Add(Me.Panel2)
        Me.fraBatVolt.Controls.Add(Me.Panel1)
        Me.fraBatVolt.Controls.Add(Me.optMainIso1)
        Me.fraBatVolt.Controls.Add(Me.optMainIso0)
        Me.fraBatVolt.Location = New System.Drawing.Point(141, 252)
        Me.fraBatVolt.Name = "fraBatVolt"
        Me.fraBatVolt.Size = New System.Drawing.Size(327, 134)
        Me.fraBatVolt.TabIndex = 3
        Me.fraBatVolt.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 19)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Battery Selection"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.optIso1)
        Me.Panel2.Controls.Add(Me.optIso0)
        Me.Panel2.Location = New System.Drawing.Point(176, 54)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(142, 71)
        Me.Panel2.TabIndex = 12
        '
        'optIso1
        '
        Me.optIso1.AutoSize = True
        Me.optIso1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIso1.Location = New System.Drawing.Point(10, 32)
        Me.optIso1.Name = "optIso1"
        Me.optIso1.Size = New System.Drawing.Size(81, 23)
        Me.optIso1.TabIndex = 10
        Me.optIso1.TabStop = True
        Me.optIso1.Text = "Gel Cell"
        Me.optIso1.UseVisualStyleBackColor = True
        '
        'optIso0
        '
        Me.optIso0.AutoSize = True
        Me.optIso0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIso0.Location = New System.Drawing.Point(10, 3)
        Me.optIso0.Name = "optIso0"
        Me.optIso0.Size = New System.Drawing.Size(111, 23)
        Me.optIso0.TabIndex = 9
        Me.optIso0.TabStop = True
        Me.optIso0.Text = "Flooded cell"
        Me.optIso0.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.optMain1)
        Me.Panel1.Controls.Add(Me.optMain0)
        Me.Panel1.Location = New System.Drawing.Point(7, 54)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(142, 71)
        Me.Panel1.TabIndex = 11
        '
        'optMain1
        '
        Me.optMain1.AutoSize = True
        Me.optMain1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMain1.Location = New System.Drawing.Point(10, 32)
        Me.optMain1.Name = "optMain1"
        Me.optMain1.Size = New System.Drawing.Size(78, 23)
        Me.optMain1.TabIndex = 10
        Me.optMain1.TabStop = True
        Me.optMain1.Text = "Gel cell"
        Me.optMain1.UseVisualStyleBackColor = True
        '
        'optMain0
        '
        Me.optMain0.AutoSize = True
        Me.optMain0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMain0.Location = New System.Drawing.Point(10, 3)
        Me.optMain0.Name = "optMain0"
        Me.optMain0.Size = New System.Drawing.Size(111, 23)
        Me.optMain0.TabIndex = 9
        Me.optMain0.TabStop = True
        Me.optMain0.Text = "Flooded cell"
        Me.optMain0.UseVisualStyleBackColor = True
        '
        'optMainIso1
        '
        Me.optMainIso1.AutoSize = True
        Me.optMainIso1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMainIso1.Location = New System.Drawing.Point(176, 25)
        Me.optMainIso1.Name = "optMainIso1"
        Me.optMainIso1.Size = New System.Drawing.Size(138, 23)
        Me.optMainIso1.TabIndex = 10
        Me.optMainIso1.TabStop = True
        Me.optMainIso1.Text = "Main + Isolated"
        Me.optMainIso1.UseVisualStyleBackColor = True
        '
        'optMainIso0
        '
        Me.optMainIso0.AutoSize = True
        Me.optMainIso0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMainIso0.Location = New System.Drawing.Point(7, 25)
        Me.optMainIso0.Name = "optMainIso0"
        Me.optMainIso0.Size = New System.Drawing.Size(98, 23)
        Me.optMainIso0.TabIndex = 9
        Me.optMainIso0.TabStop = True
        Me.optMainIso0.Text = "Main Only"
        Me.optMainIso0.UseVisualStyleBackColor = True
        '
        'fraTrmAssist
        '
        Me.fraTrmAssist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraTrmAssist.Controls.Add(Me.Label11)
        Me.fraTrmAssist.Controls.Add(Me.optTrim_1)
        Me.fraTrmAssist.Controls.Add(Me.optTrim_0)
        Me.fraTrmAssist.Location = New System.Drawing.Point(484, 307)
        Me.fraTrmAssist.Name = "fraTrmAssist"
        Me.fraTrmAssist.Size = New System.Drawing.Size(104, 79)
        Me.fraTrmAssist.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 19)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Trim Assist"
        '
        'optTrim_1
        '
        Me.optTrim_1.AutoSize = True
        Me.optTrim_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrim_1.Location = New System.Drawing.Point(3, 51)
        Me.optTrim_1.Name = "optTrim_1"
        Me.optTrim_1.Size = New System.Drawing.Size(48, 23)
        Me.optTrim_1.TabIndex = 10
        Me.optTrim_1.TabStop = True
        Me.optTrim_1.Text = "On"
        Me.optTrim_1.UseVisualStyleBackColor = True
        '
        'optTrim_0
        '
        Me.optTrim_0.AutoSize = True
        Me.optTrim_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrim_0.Location = New System.Drawing.Point(3, 22)
        Me.optTrim_0.Name = "optTrim_0"
        Me.optTrim_0.Size = New System.Drawing.Size(49, 23)
        Me.optTrim_0.TabIndex = 9
        Me.optTrim_0.TabStop = True
        Me.optTrim_0.Text = "Off"
        Me.optTrim_0.UseVisualStyleBackColor = True
        '
        'fraIPS
        '
        Me.fraIPS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraIPS.Controls.Add(Me.optIPS_3)
        Me.fraIPS.Controls.Add(Me.optIPS_2)
        Me.fraIPS.Controls.Add(Me.Label12)
        Me.fraIPS.Controls.Add(Me.optIPS_1)
        Me.fraIPS.Controls.Add(Me.optIPS_0)
        Me.fraIPS.Location = New System.Drawing.Point(0, 252)
        Me.fraIPS.Name = "fraIPS"
        Me.fraIPS.Size = New System.Drawing.Size(125, 138)
        Me.fraIPS.TabIndex = 13
        '
        'optIPS_3
        '
        Me.optIPS_3.AutoSize = True
        Me.optIPS_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIPS_3.Location = New System.Drawing.Point(4, 109)
        Me.optIPS_3.Name = "optIPS_3"
        Me.optIPS_3.Size = New System.Drawing.Size(55, 23)
        Me.optIPS_3.TabIndex = 13
        Me.optIPS_3.TabStop = True
        Me.optIPS_3.Text = "Max"
        Me.optIPS_3.UseVisualStyleBackColor = True
        '
        'optIPS_2
        '
        Me.optIPS_2.AutoSize = True
        Me.optIPS_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIPS_2.Location = New System.Drawing.Point(4, 80)
        Me.optIPS_2.Name = "optIPS_2"
        Me.optIPS_2.Size = New System.Drawing.Size(56, 23)
        Me.optIPS_2.TabIndex = 12
        Me.optIPS_2.TabStop = True
        Me.optIPS_2.Text = "Med"
        Me.optIPS_2.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 19)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "DPS Assist"
        '
        'optIPS_1
        '
        Me.optIPS_1.AutoSize = True
        Me.optIPS_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIPS_1.Location = New System.Drawing.Point(3, 51)
        Me.optIPS_1.Name = "optIPS_1"
        Me.optIPS_1.Size = New System.Drawing.Size(52, 23)
        Me.optIPS_1.TabIndex = 10
        Me.optIPS_1.TabStop = True
        Me.optIPS_1.Text = "Min"
        Me.optIPS_1.UseVisualStyleBackColor = True
        '
        'optIPS_0
        '
        Me.optIPS_0.AutoSize = True
        Me.optIPS_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIPS_0.Location = New System.Drawing.Point(3, 22)
        Me.optIPS_0.Name = "optIPS_0"
        Me.optIPS_0.Size = New System.Drawing.Size(49, 23)
        Me.optIPS_0.TabIndex = 9
        Me.optIPS_0.TabStop = True
        Me.optIPS_0.Text = "Off"
        Me.optIPS_0.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(164, 19)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Calibrate Trim Sender"
        '
        'frmCAN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(716, 402)
        Me.Controls.Add(Me.fraIPS)
        Me.Controls.Add(Me.fraTrmAssist)
        Me.Controls.Add(Me.fraTrim)
        Me.Controls.Add(Me.fraEngIdent)
        Me.Controls.Add(Me.fraH2OPressure)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fraBatVolt)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCAN"
        Me.Text = "Configuration"
        Me.fraH2OPressure.ResumeLayout(False)
        Me.fraH2OPressure.PerformLayout()
        Me.fraEngIdent.ResumeLayout(False)
        Me.fraEngIdent.PerformLayout()
        Me.fraTrim.ResumeLayout(False)
        Me.fraTrim.PerformLayout()
        Me.fraBatVolt.ResumeLayout(False)
        Me.fraBatVolt.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.fraTrmAssist.ResumeLayout(False)
        Me.fraTrmAssist.PerformLayout()
        Me.fraIPS.ResumeLayout(False)
        Me.fraIPS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fraH2OPressure As System.Windows.Forms.Panel
    Friend WithEvents fraEngIdent As System.Windows.Forms.Panel
    Friend WithEvents fraTrim As System.Windows.Forms.Panel
    Friend WithEvents fraBatVolt As System.Windows.Forms.Panel
    Friend WithEvents optH2O2 As System.Windows.Forms.RadioButton
    Friend WithEvents optH2O1 As System.Windows.Forms.RadioButton
    Friend WithEvents optH2O0 As System.Windows.Forms.RadioButton
    Friend WithEvents prgH2OPres As System.Windows.Forms.ProgressBar
    Friend WithEvents prgTrim As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdTrim3 As System.Windows.Forms.Button
    Friend WithEvents cmdTrim0 As System.Windows.Forms.Button
    Friend WithEvents cmdTrim1 As System.Windows.Forms.Button
    Friend WithEvents cmdTrim2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCurrentID As System.Windows.Forms.TextBox
    Friend WithEvents optIdentify4 As System.Windows.Forms.RadioButton
    Friend WithEvents optIdentify3 As System.Windows.Forms.RadioButton
    Friend WithEvents optIdentify2 As System.Windows.Forms.RadioButton
    Friend WithEvents optIdentify1 As System.Windows.Forms.RadioButton
    Friend WithEvents optIdentify0 As System.Windows.Forms.RadioButton
    Friend WithEvents lstEngTotal As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents optIso1 As System.Windows.Forms.RadioButton
    Friend WithEvents optIso0 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optMain1 As System.Windows.Forms.RadioButton
    Friend WithEvents optMain0 As System.Windows.Forms.RadioButton
    Friend WithEvents optMainIso1 As System.Windows.Forms.RadioButton
    Friend WithEvents optMainIso0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTrim As System.Windows.Forms.Label
    Friend WithEvents txtH2OPres As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents fraTrmAssist As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents optTrim_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optTrim_0 As System.Windows.Forms.RadioButton
    Friend WithEvents fraIPS As System.Windows.Forms.Panel
    Friend WithEvents optIPS_2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents optIPS_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optIPS_0 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdTrim4 As System.Windows.Forms.Button
    Friend WithEvents optIPS_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
