<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShift_Throt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShift_Throt))
        Me.fraShift = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAtransition = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCtransition = New System.Windows.Forms.TextBox()
        Me.txtBtransition = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtDtransition = New System.Windows.Forms.TextBox()
        Me.lblFeedback = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtNfaultCount = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtRevLimit = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtFwdLimit = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtShtCntlStat = New System.Windows.Forms.TextBox()
        Me.txtDutyCycle = New System.Windows.Forms.TextBox()
        Me.txtShtPos = New System.Windows.Forms.TextBox()
        Me.txtShtAD = New System.Windows.Forms.TextBox()
        Me.txtReqShtPos = New System.Windows.Forms.TextBox()
        Me.fraThrot = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtETCaRef = New System.Windows.Forms.TextBox()
        Me.txtETCBVal = New System.Windows.Forms.TextBox()
        Me.txtETCAVal = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtETCbRef = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtChecked = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtDriveCurrent = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtThrPos = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtEngLoad = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSetpoint = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtReqThrotPos = New System.Windows.Forms.TextBox()
        Me.flxFaults = New System.Windows.Forms.DataGridView()
        Me.cmdClear_Faults = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmdCalibrate = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmdSetRotation = New System.Windows.Forms.Button()
        Me.fraShift.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.fraThrot.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.flxFaults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraShift
        '
        Me.fraShift.Controls.Add(Me.Panel2)
        Me.fraShift.Controls.Add(Me.lblFeedback)
        Me.fraShift.Controls.Add(Me.Label12)
        Me.fraShift.Controls.Add(Me.txtNfaultCount)
        Me.fraShift.Controls.Add(Me.Label7)
        Me.fraShift.Controls.Add(Me.txtRevLimit)
        Me.fraShift.Controls.Add(Me.Label6)
        Me.fraShift.Controls.Add(Me.txtFwdLimit)
        Me.fraShift.Controls.Add(Me.Label5)
        Me.fraShift.Controls.Add(Me.Label4)
        Me.fraShift.Controls.Add(Me.Label3)
        Me.fraShift.Controls.Add(Me.Label2)
        Me.fraShift.Controls.Add(Me.Label1)
        Me.fraShift.Controls.Add(Me.txtShtCntlStat)
        Me.fraShift.Controls.Add(Me.txtDutyCycle)
        Me.fraShift.Controls.Add(Me.txtShtPos)
        Me.fraShift.Controls.Add(Me.txtShtAD)
        Me.fraShift.Controls.Add(Me.txtReqShtPos)
        Me.fraShift.Location = New System.Drawing.Point(0, 0)
        Me.fraShift.Name = "fraShift"
        Me.fraShift.Size = New System.Drawing.Size(312, 422)
        Me.fraShift.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.txtAtransition)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txtCtransition)
        Me.Panel2.Controls.Add(Me.txtBtransition)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.txtDtransition)
        Me.Panel2.Location = New System.Drawing.Point(23, 227)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(234, 129)
        Me.Panel2.TabIndex = 26
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(40, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(149, 19)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Actuator Duty Cycle"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(120, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 19)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "C Transition"
        '
        'txtAtransition
        '
        Me.txtAtransition.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAtransition.Location = New System.Drawing.Point(22, 46)
        Me.txtAtransition.Name = "txtAtransition"
        Me.txtAtransition.Size = New System.Drawing.Size(60, 27)
        Me.txtAtransition.TabIndex = 14
        Me.txtAtransition.Text = "A"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 19)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "A Transition"
        '
        'txtCtransition
        '
        Me.txtCtransition.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtransition.Location = New System.Drawing.Point(124, 46)
        Me.txtCtransition.Name = "txtCtransition"
        Me.txtCtransition.Size = New System.Drawing.Size(60, 27)
        Me.txtCtransition.TabIndex = 16
        Me.txtCtransition.Text = "C"
        '
        'txtBtransition
        '
        Me.txtBtransition.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBtransition.Location = New System.Drawing.Point(22, 98)
        Me.txtBtransition.Name = "txtBtransition"
        Me.txtBtransition.Size = New System.Drawing.Size(60, 27)
        Me.txtBtransition.TabIndex = 18
        Me.txtBtransition.Text = "B"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(120, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 19)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "D Transition"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(18, 76)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 19)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "B Transition"
        '
        'txtDtransition
        '
        Me.txtDtransition.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtransition.Location = New System.Drawing.Point(124, 98)
        Me.txtDtransition.Name = "txtDtransition"
        Me.txtDtransition.Size = New System.Drawing.Size(60, 27)
        Me.txtDtransition.TabIndex = 20
        Me.txtDtransition.Text = "D"
        '
        'lblFeedback
        '
        Me.lblFeedback.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeedback.Location = New System.Drawing.Point(19, 359)
        Me.lblFeedback.Name = "lblFeedback"
        Me.lblFeedback.Size = New System.Drawing.Size(247, 24)
        Me.lblFeedback.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(19, 389)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(149, 19)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "N switch fault count"
        '
        'txtNfaultCount
        '
        Me.txtNfaultCount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNfaultCount.Location = New System.Drawing.Point(176, 386)
        Me.txtNfaultCount.Name = "txtNfaultCount"
        Me.txtNfaultCount.Size = New System.Drawing.Size(100, 27)
        Me.txtNfaultCount.TabIndex = 22
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(196, 172)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 19)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Reverse Limit"
        '
        'txtRevLimit
        '
        Me.txtRevLimit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRevLimit.Location = New System.Drawing.Point(200, 194)
        Me.txtRevLimit.Name = "txtRevLimit"
        Me.txtRevLimit.Size = New System.Drawing.Size(100, 27)
        Me.txtRevLimit.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 19)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Forward Limit"
        '
        'txtFwdLimit
        '
        Me.txtFwdLimit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFwdLimit.Location = New System.Drawing.Point(14, 194)
        Me.txtFwdLimit.Name = "txtFwdLimit"
        Me.txtFwdLimit.Size = New System.Drawing.Size(100, 27)
        Me.txtFwdLimit.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(184, 19)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Actuator Controller State"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 19)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Actuator Duty Cycle"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Actuator Position"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 19)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Actuator Counts"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 19)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Req Shift Position"
        '
        'txtShtCntlStat
        '
        Me.txtShtCntlStat.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShtCntlStat.Location = New System.Drawing.Point(200, 142)
        Me.txtShtCntlStat.Name = "txtShtCntlStat"
        Me.txtShtCntlStat.Size = New System.Drawing.Size(100, 27)
        Me.txtShtCntlStat.TabIndex = 4
        '
        'txtDutyCycle
        '
        Me.txtDutyCycle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDutyCycle.Location = New System.Drawing.Point(200, 109)
        Me.txtDutyCycle.Name = "txtDutyCycle"
        Me.txtDutyCycle.Size = New System.Drawing.Size(100, 27)
        Me.txtDutyCycle.TabIndex = 3
        '
        'txtShtPos
        '
        Me.txtShtPos.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShtPos.Location = New System.Drawing.Point(200, 76)
        Me.txtShtPos.Name = "txtShtPos"
        Me.txtShtPos.Size = New System.Drawing.Size(100, 27)
        Me.txtShtPos.TabIndex = 2
        '
        'txtShtAD
        '
        Me.txtShtAD.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShtAD.Location = New System.Drawing.Point(200, 43)
        Me.txtShtAD.Name = "txtShtAD"
        Me.txtShtAD.Size = New System.Drawing.Size(100, 27)
        Me.txtShtAD.TabIndex = 1
        '
        'txtReqShtPos
        '
        Me.txtReqShtPos.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReqShtPos.Location = New System.Drawing.Point(200, 10)
        Me.txtReqShtPos.Name = "txtReqShtPos"
        Me.txtReqShtPos.Size = New System.Drawing.Size(100, 27)
        Me.txtReqShtPos.TabIndex = 0
        Me.txtReqShtPos.Text = "F-N-R"
        '
        'fraThrot
        '
        Me.fraThrot.Controls.Add(Me.Panel1)
        Me.fraThrot.Controls.Add(Me.Label17)
        Me.fraThrot.Controls.Add(Me.txtDriveCurrent)
        Me.fraThrot.Controls.Add(Me.Label18)
        Me.fraThrot.Controls.Add(Me.txtThrPos)
        Me.fraThrot.Controls.Add(Me.Label15)
        Me.fraThrot.Controls.Add(Me.txtEngLoad)
        Me.fraThrot.Controls.Add(Me.Label16)
        Me.fraThrot.Controls.Add(Me.txtSetpoint)
        Me.fraThrot.Controls.Add(Me.Label13)
        Me.fraThrot.Controls.Add(Me.txtReqThrotPos)
        Me.fraThrot.Location = New System.Drawing.Point(318, 0)
        Me.fraThrot.Name = "fraThrot"
        Me.fraThrot.Size = New System.Drawing.Size(404, 234)
        Me.fraThrot.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.txtETCaRef)
        Me.Panel1.Controls.Add(Me.txtETCBVal)
        Me.Panel1.Controls.Add(Me.txtETCAVal)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.txtETCbRef)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.txtChecked)
        Me.Panel1.Location = New System.Drawing.Point(61, 106)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(279, 122)
        Me.Panel1.TabIndex = 26
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(40, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(195, 19)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "Electronic Throttle Control"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(3, 27)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 19)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "A Zero Ref"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(163, 60)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 19)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "B pot"
        '
        'txtETCaRef
        '
        Me.txtETCaRef.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtETCaRef.Location = New System.Drawing.Point(94, 24)
        Me.txtETCaRef.Name = "txtETCaRef"
        Me.txtETCaRef.Size = New System.Drawing.Size(50, 27)
        Me.txtETCaRef.TabIndex = 18
        '
        'txtETCBVal
        '
        Me.txtETCBVal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtETCBVal.Location = New System.Drawing.Point(217, 57)
        Me.txtETCBVal.Name = "txtETCBVal"
        Me.txtETCBVal.Size = New System.Drawing.Size(50, 27)
        Me.txtETCBVal.TabIndex = 24
        '
        'txtETCAVal
        '
        Me.txtETCAVal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtETCAVal.Location = New System.Drawing.Point(217, 24)
        Me.txtETCAVal.Name = "txtETCAVal"
        Me.txtETCAVal.Size = New System.Drawing.Size(50, 27)
        Me.txtETCAVal.TabIndex = 20
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 60)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 19)
        Me.Label22.TabIndex = 23
        Me.Label22.Text = "B  Zero Ref"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(163, 27)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 19)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "A pot"
        '
        'txtETCbRef
        '
        Me.txtETCbRef.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtETCbRef.Location = New System.Drawing.Point(94, 57)
        Me.txtETCbRef.Name = "txtETCbRef"
        Me.txtETCbRef.Size = New System.Drawing.Size(50, 27)
        Me.txtETCbRef.TabIndex = 22
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 94)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 19)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Duty cycle"
        '
        'txtChecked
        '
        Me.txtChecked.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChecked.Location = New System.Drawing.Point(94, 90)
        Me.txtChecked.Name = "txtChecked"
        Me.txtChecked.Size = New System.Drawing.Size(50, 27)
        Me.txtChecked.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(244, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 19)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "Drive I"
        '
        'txtDriveCurrent
        '
        Me.txtDriveCurrent.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDriveCurrent.Location = New System.Drawing.Point(346, 39)
        Me.txtDriveCurrent.Name = "txtDriveCurrent"
        Me.txtDriveCurrent.Size = New System.Drawing.Size(50, 27)
        Me.txtDriveCurrent.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(7, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(175, 19)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Actual Throttle Position"
        '
        'txtThrPos
        '
        Me.txtThrPos.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThrPos.Location = New System.Drawing.Point(188, 73)
        Me.txtThrPos.Name = "txtThrPos"
        Me.txtThrPos.Size = New System.Drawing.Size(50, 27)
        Me.txtThrPos.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(244, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 19)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Engine Load"
        '
        'txtEngLoad
        '
        Me.txtEngLoad.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEngLoad.Location = New System.Drawing.Point(346, 5)
        Me.txtEngLoad.Name = "txtEngLoad"
        Me.txtEngLoad.Size = New System.Drawing.Size(50, 27)
        Me.txtEngLoad.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(7, 42)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(156, 19)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Requested Throt Pos"
        '
        'txtSetpoint
        '
        Me.txtSetpoint.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetpoint.Location = New System.Drawing.Point(188, 39)
        Me.txtSetpoint.Name = "txtSetpoint"
        Me.txtSetpoint.Size = New System.Drawing.Size(50, 27)
        Me.txtSetpoint.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(7, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(108, 19)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Lever Position"
        '
        'txtReqThrotPos
        '
        Me.txtReqThrotPos.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReqThrotPos.Location = New System.Drawing.Point(188, 6)
        Me.txtReqThrotPos.Name = "txtReqThrotPos"
        Me.txtReqThrotPos.Size = New System.Drawing.Size(50, 27)
        Me.txtReqThrotPos.TabIndex = 6
        '
        'flxFaults
        '
        Me.flxFaults.AllowUserToAddRows = False
        Me.flxFaults.AllowUserToDeleteRows = False
        Me.flxFaults.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.flxFaults.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.flxFaults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.flxFaults.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.flxFaults.Location = New System.Drawing.Point(728, 0)
        Me.flxFaults.Name = "flxFaults"
        Me.flxFaults.Size = New System.Drawing.Size(323, 461)
        Me.flxFaults.TabIndex = 2
        '
        'cmdClear_Faults
        '
        Me.cmdClear_Faults.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear_Faults.Location = New System.Drawing.Point(399, 427)
        Me.cmdClear_Faults.Name = "cmdClear_Faults"
        Me.cmdClear_Faults.Size = New System.Drawing.Size(238, 34)
        Me.cmdClear_Faults.TabIndex = 25
        Me.cmdClear_Faults.Text = "Clear Freeze Data"
        Me.cmdClear_Faults.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(318, 277)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(404, 145)
        Me.Label26.TabIndex = 29
        Me.Label26.Text = resources.GetString("Label26.Text")
        '
        'cmdCalibrate
        '
        Me.cmdCalibrate.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalibrate.Location = New System.Drawing.Point(399, 240)
        Me.cmdCalibrate.Name = "cmdCalibrate"
        Me.cmdCalibrate.Size = New System.Drawing.Size(238, 34)
        Me.cmdCalibrate.TabIndex = 28
        Me.cmdCalibrate.Text = "Calibrate Shift Actuator"
        Me.cmdCalibrate.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 435)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(136, 19)
        Me.Label25.TabIndex = 31
        Me.Label25.Text = "Gearcase Rotation"
        '
        'cmdSetRotation
        '
        Me.cmdSetRotation.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetRotation.Location = New System.Drawing.Point(163, 428)
        Me.cmdSetRotation.Name = "cmdSetRotation"
        Me.cmdSetRotation.Size = New System.Drawing.Size(118, 32)
        Me.cmdSetRotation.TabIndex = 30
        Me.cmdSetRotation.Text = "Set Rotation"
        Me.cmdSetRotation.UseVisualStyleBackColor = True
        '
        'frmShift_Throt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1056, 464)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.cmdSetRotation)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.cmdClear_Faults)
        Me.Controls.Add(Me.cmdCalibrate)
        Me.Controls.Add(Me.flxFaults)
        Me.Controls.Add(Me.fraThrot)
        Me.Controls.Add(Me.fraShift)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmShift_Throt"
        Me.Text = "Shift & Throttle"
        Me.fraShift.ResumeLayout(False)
        Me.fraShift.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.fraThrot.ResumeLayout(False)
        Me.fraThrot.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.flxFaults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraShift As System.Windows.Forms.Panel
    Friend WithEvents fraThrot As System.Windows.Forms.Panel
    Friend WithEvents flxFaults As System.Windows.Forms.DataGridView
    Friend WithEvents txtReqShtPos As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtShtCntlStat As System.Windows.Forms.TextBox
    Friend WithEvents txtDutyCycle As System.Windows.Forms.TextBox
    Friend WithEvents txtShtPos As System.Windows.Forms.TextBox
    Friend WithEvents txtShtAD As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtNfaultCount As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDtransition As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBtransition As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCtransition As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtAtransition As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtRevLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFwdLimit As System.Windows.Forms.TextBox
    Friend WithEvents cmdClear_Faults As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtETCBVal As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtETCbRef As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtETCAVal As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtETCaRef As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtDriveCurrent As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtThrPos As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtEngLoad As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSetpoint As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtChecked As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtReqThrotPos As System.Windows.Forms.TextBox
    Friend WithEvents lblFeedback As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cmdCalibrate As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmdSetRotation As System.Windows.Forms.Button
End Class
