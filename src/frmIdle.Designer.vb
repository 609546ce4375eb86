<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIdle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIdle))
        Me.Label1 = New System.Windows.Forms.Label
        Me.rpm_setpoint0 = New System.Windows.Forms.TextBox
        Me.lblTempAxis1 = New System.Windows.Forms.Label
        Me.lblTempAxis2 = New System.Windows.Forms.Label
        Me.rpm_setpoint1 = New System.Windows.Forms.TextBox
        Me.lblTempAxis3 = New System.Windows.Forms.Label
        Me.rpm_setpoint2 = New System.Windows.Forms.TextBox
        Me.lblTempAxis4 = New System.Windows.Forms.Label
        Me.rpm_setpoint3 = New System.Windows.Forms.TextBox
        Me.lblTempAxis5 = New System.Windows.Forms.Label
        Me.rpm_setpoint4 = New System.Windows.Forms.TextBox
        Me.lblTempAxis8 = New System.Windows.Forms.Label
        Me.rpm_setpoint7 = New System.Windows.Forms.TextBox
        Me.lblTempAxis7 = New System.Windows.Forms.Label
        Me.rpm_setpoint6 = New System.Windows.Forms.TextBox
        Me.lblTempAxis6 = New System.Windows.Forms.Label
        Me.rpm_setpoint5 = New System.Windows.Forms.TextBox
        Me.fraIdle = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.entrance_offset7 = New System.Windows.Forms.TextBox
        Me.entrance_offset6 = New System.Windows.Forms.TextBox
        Me.entrance_offset5 = New System.Windows.Forms.TextBox
        Me.entrance_offset4 = New System.Windows.Forms.TextBox
        Me.entrance_offset3 = New System.Windows.Forms.TextBox
        Me.entrance_offset2 = New System.Windows.Forms.TextBox
        Me.entrance_offset1 = New System.Windows.Forms.TextBox
        Me.entrance_offset0 = New System.Windows.Forms.TextBox
        Me.txtEntranceAxis_7 = New System.Windows.Forms.TextBox
        Me.txtEntranceAxis_6 = New System.Windows.Forms.TextBox
        Me.txtEntranceAxis_5 = New System.Windows.Forms.TextBox
        Me.txtEntranceAxis_4 = New System.Windows.Forms.TextBox
        Me.txtEntranceAxis_3 = New System.Windows.Forms.TextBox
        Me.txtEntranceAxis_2 = New System.Windows.Forms.TextBox
        Me.txtEntranceAxis_1 = New System.Windows.Forms.TextBox
        Me.txtEntranceAxis_0 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.fraBump = New System.Windows.Forms.Panel
        Me.txtOffset = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtBumpDecay = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtBumpOffset = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtBumpSpeed = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdUpdateForm = New System.Windows.Forms.Button
        Me.lblPgain = New System.Windows.Forms.Label
        Me.txtPgain = New System.Windows.Forms.TextBox
        Me.txtIgain = New System.Windows.Forms.TextBox
        Me.lblIgain = New System.Windows.Forms.Label
        Me.txtDgain = New System.Windows.Forms.TextBox
        Me.lblDgain = New System.Windows.Forms.Label
        Me.txtAngleScalar = New System.Windows.Forms.TextBox
        Me.lblAngleScalar = New System.Windows.Forms.Label
        Me.txtQuantityScalar = New System.Windows.Forms.TextBox
        Me.lblQuantityScalar = New System.Windows.Forms.Label
        Me.txtIdleController = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdController = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDOutputTerm = New System.Windows.Forms.TextBox
        Me.lblDOutputTerm = New System.Windows.Forms.Label
        Me.txtIOutputTerm = New System.Windows.Forms.TextBox
        Me.lblIOutputTerm = New System.Windows.Forms.Label
        Me.txtPOutputTerm = New System.Windows.Forms.TextBox
        Me.lblPOutputTerm = New System.Windows.Forms.Label
        Me.txtIdlePeriods = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtPeriods = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtTachPulses = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtIdleSpeed = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.the_tps = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.the_rpm = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.inj_quantity = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.inj_angle = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.previous_error = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.accum_error = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.current_error = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.idle_state = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtTargetSpeed = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtQuantityOutput = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtAvgQuantityOutput = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtAvgAngleOutput = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtAngleOutput = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.fraIdle.SuspendLayout()
        Me.fraBump.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Base RPM Setpoint"
        '
        'rpm_setpoint0
        '
        Me.rpm_setpoint0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpm_setpoint0.Location = New System.Drawing.Point(158, 47)
        Me.rpm_setpoint0.Name = "rpm_setpoint0"
        Me.rpm_setpoint0.Size = New System.Drawing.Size(55, 27)
        Me.rpm_setpoint0.TabIndex = 1
        '
        'lblTempAxis1
        '
        Me.lblTempAxis1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempAxis1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempAxis1.Location = New System.Drawing.Point(158, 21)
        Me.lblTempAxis1.Name = "lblTempAxis1"
        Me.lblTempAxis1.Size = New System.Drawing.Size(62, 21)
        Me.lblTempAxis1.TabIndex = 2
        '
        'lblTempAxis2
        '
        Me.lblTempAxis2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempAxis2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempAxis2.Location = New System.Drawing.Point(221, 21)
        Me.lblTempAxis2.Name = "lblTempAxis2"
        Me.lblTempAxis2.Size = New System.Drawing.Size(62, 21)
        Me.lblTempAxis2.TabIndex = 4
        '
        'rpm_setpoint1
        '
        Me.rpm_setpoint1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpm_setpoint1.Location = New System.Drawing.Point(221, 47)
        Me.rpm_setpoint1.Name = "rpm_setpoint1"
        Me.rpm_setpoint1.Size = New System.Drawing.Size(55, 27)
        Me.rpm_setpoint1.TabIndex = 3
        '
        'lblTempAxis3
        '
        Me.lblTempAxis3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempAxis3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempAxis3.Location = New System.Drawing.Point(284, 22)
        Me.lblTempAxis3.Name = "lblTempAxis3"
        Me.lblTempAxis3.Size = New System.Drawing.Size(62, 21)
        Me.lblTempAxis3.TabIndex = 6
        '
        'rpm_setpoint2
        '
        Me.rpm_setpoint2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpm_setpoint2.Location = New System.Drawing.Point(284, 48)
        Me.rpm_setpoint2.Name = "rpm_setpoint2"
        Me.rpm_setpoint2.Size = New System.Drawing.Size(55, 27)
        Me.rpm_setpoint2.TabIndex = 5
        '
        'lblTempAxis4
        '
        Me.lblTempAxis4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempAxis4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempAxis4.Location = New System.Drawing.Point(347, 22)
        Me.lblTempAxis4.Name = "lblTempAxis4"
        Me.lblTempAxis4.Size = New System.Drawing.Size(62, 21)
        Me.lblTempAxis4.TabIndex = 8
        '
        'rpm_setpoint3
        '
        Me.rpm_setpoint3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpm_setpoint3.Location = New System.Drawing.Point(347, 48)
        Me.rpm_setpoint3.Name = "rpm_setpoint3"
        Me.rpm_setpoint3.Size = New System.Drawing.Size(55, 27)
        Me.rpm_setpoint3.TabIndex = 7
        '
        'lblTempAxis5
        '
        Me.lblTempAxis5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempAxis5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempAxis5.Location = New System.Drawing.Point(410, 22)
        Me.lblTempAxis5.Name = "lblTempAxis5"
        Me.lblTempAxis5.Size = New System.Drawing.Size(62, 21)
        Me.lblTempAxis5.TabIndex = 10
        '
        'rpm_setpoint4
        '
        Me.rpm_setpoint4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpm_setpoint4.Location = New System.Drawing.Point(410, 48)
        Me.rpm_setpoint4.Name = "rpm_setpoint4"
        Me.rpm_setpoint4.Size = New System.Drawing.Size(55, 27)
        Me.rpm_setpoint4.TabIndex = 9
        '
        'lblTempAxis8
        '
        Me.lblTempAxis8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempAxis8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempAxis8.Location = New System.Drawing.Point(599, 22)
        Me.lblTempAxis8.Name = "lblTempAxis8"
        Me.lblTempAxis8.Size = New System.Drawing.Size(62, 21)
        Me.lblTempAxis8.TabIndex = 16
        '
        'rpm_setpoint7
        '
        Me.rpm_setpoint7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpm_setpoint7.Location = New System.Drawing.Point(599, 48)
        Me.rpm_setpoint7.Name = "rpm_setpoint7"
        Me.rpm_setpoint7.Size = New System.Drawing.Size(55, 27)
        Me.rpm_setpoint7.TabIndex = 15
        '
        'lblTempAxis7
        '
        Me.lblTempAxis7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempAxis7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempAxis7.Location = New System.Drawing.Point(536, 22)
        Me.lblTempAxis7.Name = "lblTempAxis7"
        Me.lblTempAxis7.Size = New System.Drawing.Size(62, 21)
        Me.lblTempAxis7.TabIndex = 14
        '
        'rpm_setpoint6
        '
        Me.rpm_setpoint6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpm_setpoint6.Location = New System.Drawing.Point(536, 48)
        Me.rpm_setpoint6.Name = "rpm_setpoint6"
        Me.rpm_setpoint6.Size = New System.Drawing.Size(55, 27)
        Me.rpm_setpoint6.TabIndex = 13
        '
        'lblTempAxis6
        '
        Me.lblTempAxis6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempAxis6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempAxis6.Location = New System.Drawing.Point(473, 22)
        Me.lblTempAxis6.Name = "lblTempAxis6"
        Me.lblTempAxis6.Size = New System.Drawing.Size(62, 21)
        Me.lblTempAxis6.TabIndex = 12
        '
        'rpm_setpoint5
        '
        Me.rpm_setpoint5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpm_setpoint5.Location = New System.Drawing.Point(473, 48)
        Me.rpm_setpoint5.Name = "rpm_setpoint5"
        Me.rpm_setpoint5.Size = New System.Drawing.Size(55, 27)
        Me.rpm_setpoint5.TabIndex = 11
        '
        'fraIdle
        '
        Me.fraIdle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fraIdle.Controls.Add(Me.Label5)
        Me.fraIdle.Controls.Add(Me.entrance_offset7)
        Me.fraIdle.Controls.Add(Me.entrance_offset6)
        Me.fraIdle.Controls.Add(Me.entrance_offset5)
        Me.fraIdle.Controls.Add(Me.entrance_offset4)
        Me.fraIdle.Controls.Add(Me.entrance_offset3)
        Me.fraIdle.Controls.Add(Me.entrance_offset2)
        Me.fraIdle.Controls.Add(Me.entrance_offset1)
        Me.fraIdle.Controls.Add(Me.entrance_offset0)
        Me.fraIdle.Controls.Add(Me.txtEntranceAxis_7)
        Me.fraIdle.Controls.Add(Me.txtEntranceAxis_6)
        Me.fraIdle.Controls.Add(Me.txtEntranceAxis_5)
        Me.fraIdle.Controls.Add(Me.txtEntranceAxis_4)
        Me.fraIdle.Controls.Add(Me.txtEntranceAxis_3)
        Me.fraIdle.Controls.Add(Me.txtEntranceAxis_2)
        Me.fraIdle.Controls.Add(Me.txtEntranceAxis_1)
        Me.fraIdle.Controls.Add(Me.txtEntranceAxis_0)
        Me.fraIdle.Controls.Add(Me.Label3)
        Me.fraIdle.Location = New System.Drawing.Point(12, 96)
        Me.fraIdle.Name = "fraIdle"
        Me.fraIdle.Size = New System.Drawing.Size(613, 100)
        Me.fraIdle.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(247, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(259, 19)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "RPM Delta From Base Setpoint"
        '
        'entrance_offset7
        '
        Me.entrance_offset7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entrance_offset7.Location = New System.Drawing.Point(543, 59)
        Me.entrance_offset7.Name = "entrance_offset7"
        Me.entrance_offset7.Size = New System.Drawing.Size(55, 27)
        Me.entrance_offset7.TabIndex = 31
        '
        'entrance_offset6
        '
        Me.entrance_offset6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entrance_offset6.Location = New System.Drawing.Point(482, 59)
        Me.entrance_offset6.Name = "entrance_offset6"
        Me.entrance_offset6.Size = New System.Drawing.Size(55, 27)
        Me.entrance_offset6.TabIndex = 30
        '
        'entrance_offset5
        '
        Me.entrance_offset5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entrance_offset5.Location = New System.Drawing.Point(421, 59)
        Me.entrance_offset5.Name = "entrance_offset5"
        Me.entrance_offset5.Size = New System.Drawing.Size(55, 27)
        Me.entrance_offset5.TabIndex = 29
        '
        'entrance_offset4
        '
        Me.entrance_offset4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entrance_offset4.Location = New System.Drawing.Point(360, 59)
        Me.entrance_offset4.Name = "entrance_offset4"
        Me.entrance_offset4.Size = New System.Drawing.Size(55, 27)
        Me.entrance_offset4.TabIndex = 28
        '
        'entrance_offset3
        '
        Me.entrance_offset3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entrance_offset3.Location = New System.Drawing.Point(299, 59)
        Me.entrance_offset3.Name = "entrance_offset3"
        Me.entrance_offset3.Size = New System.Drawing.Size(55, 27)
        Me.entrance_offset3.TabIndex = 27
        '
        'entrance_offset2
        '
        Me.entrance_offset2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entrance_offset2.Location = New System.Drawing.Point(238, 59)
        Me.entrance_offset2.Name = "entrance_offset2"
        Me.entrance_offset2.Size = New System.Drawing.Size(55, 27)
        Me.entrance_offset2.TabIndex = 26
        '
        'entrance_offset1
        '
        Me.entrance_offset1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entrance_offset1.Location = New System.Drawing.Point(177, 59)
        Me.entrance_offset1.Name = "entrance_offset1"
        Me.entrance_offset1.Size = New System.Drawing.Size(55, 27)
        Me.entrance_offset1.TabIndex = 25
        '
        'entrance_offset0
        '
        Me.entrance_offset0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entrance_offset0.Location = New System.Drawing.Point(116, 59)
        Me.entrance_offset0.Name = "entrance_offset0"
        Me.entrance_offset0.Size = New System.Drawing.Size(55, 27)
        Me.entrance_offset0.TabIndex = 24
        '
        'txtEntranceAxis_7
        '
        Me.txtEntranceAxis_7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntranceAxis_7.Location = New System.Drawing.Point(543, 26)
        Me.txtEntranceAxis_7.Name = "txtEntranceAxis_7"
        Me.txtEntranceAxis_7.Size = New System.Drawing.Size(55, 27)
        Me.txtEntranceAxis_7.TabIndex = 23
        '
        'txtEntranceAxis_6
        '
        Me.txtEntranceAxis_6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntranceAxis_6.Location = New System.Drawing.Point(482, 26)
        Me.txtEntranceAxis_6.Name = "txtEntranceAxis_6"
        Me.txtEntranceAxis_6.Size = New System.Drawing.Size(55, 27)
        Me.txtEntranceAxis_6.TabIndex = 22
        '
        'txtEntranceAxis_5
        '
        Me.txtEntranceAxis_5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntranceAxis_5.Location = New System.Drawing.Point(421, 26)
        Me.txtEntranceAxis_5.Name = "txtEntranceAxis_5"
        Me.txtEntranceAxis_5.Size = New System.Drawing.Size(55, 27)
        Me.txtEntranceAxis_5.TabIndex = 21
        '
        'txtEntranceAxis_4
        '
        Me.txtEntranceAxis_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntranceAxis_4.Location = New System.Drawing.Point(360, 26)
        Me.txtEntranceAxis_4.Name = "txtEntranceAxis_4"
        Me.txtEntranceAxis_4.Size = New System.Drawing.Size(55, 27)
        Me.txtEntranceAxis_4.TabIndex = 20
        '
        'txtEntranceAxis_3
        '
        Me.txtEntranceAxis_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntranceAxis_3.Location = New System.Drawing.Point(299, 26)
        Me.txtEntranceAxis_3.Name = "txtEntranceAxis_3"
        Me.txtEntranceAxis_3.Size = New System.Drawing.Size(55, 27)
        Me.txtEntranceAxis_3.TabIndex = 19
        '
        'txtEntranceAxis_2
        '
        Me.txtEntranceAxis_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntranceAxis_2.Location = New System.Drawing.Point(238, 26)
        Me.txtEntranceAxis_2.Name = "txtEntranceAxis_2"
        Me.txtEntranceAxis_2.Size = New System.Drawing.Size(55, 27)
        Me.txtEntranceAxis_2.TabIndex = 18
        '
        'txtEntranceAxis_1
        '
        Me.txtEntranceAxis_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntranceAxis_1.Location = New System.Drawing.Point(177, 26)
        Me.txtEntranceAxis_1.Name = "txtEntranceAxis_1"
        Me.txtEntranceAxis_1.Size = New System.Drawing.Size(55, 27)
        Me.txtEntranceAxis_1.TabIndex = 17
        '
        'txtEntranceAxis_0
        '
        Me.txtEntranceAxis_0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntranceAxis_0.Location = New System.Drawing.Point(116, 26)
        Me.txtEntranceAxis_0.Name = "txtEntranceAxis_0"
        Me.txtEntranceAxis_0.Size = New System.Drawing.Size(55, 27)
        Me.txtEntranceAxis_0.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 47)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Idle Entrance RPM Setpoint Offset"
        '
        'fraBump
        '
        Me.fraBump.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fraBump.Controls.Add(Me.txtOffset)
        Me.fraBump.Controls.Add(Me.Label10)
        Me.fraBump.Controls.Add(Me.txtBumpDecay)
        Me.fraBump.Controls.Add(Me.Label9)
        Me.fraBump.Controls.Add(Me.txtBumpOffset)
        Me.fraBump.Controls.Add(Me.Label8)
        Me.fraBump.Controls.Add(Me.txtBumpSpeed)
        Me.fraBump.Controls.Add(Me.Label7)
        Me.fraBump.Controls.Add(Me.Label6)
        Me.fraBump.Location = New System.Drawing.Point(131, 221)
        Me.fraBump.Name = "fraBump"
        Me.fraBump.Size = New System.Drawing.Size(258, 132)
        Me.fraBump.TabIndex = 18
        '
        'txtOffset
        '
        Me.txtOffset.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOffset.Location = New System.Drawing.Point(155, 84)
        Me.txtOffset.Name = "txtOffset"
        Me.txtOffset.Size = New System.Drawing.Size(67, 27)
        Me.txtOffset.TabIndex = 41
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(131, 19)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Idle Speed Offset"
        '
        'txtBumpDecay
        '
        Me.txtBumpDecay.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBumpDecay.Location = New System.Drawing.Point(169, 46)
        Me.txtBumpDecay.Name = "txtBumpDecay"
        Me.txtBumpDecay.Size = New System.Drawing.Size(67, 27)
        Me.txtBumpDecay.TabIndex = 39
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(172, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 19)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "Decay"
        '
        'txtBumpOffset
        '
        Me.txtBumpOffset.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBumpOffset.Location = New System.Drawing.Point(88, 46)
        Me.txtBumpOffset.Name = "txtBumpOffset"
        Me.txtBumpOffset.Size = New System.Drawing.Size(67, 27)
        Me.txtBumpOffset.TabIndex = 37
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(84, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 19)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "Offset"
        '
        'txtBumpSpeed
        '
        Me.txtBumpSpeed.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBumpSpeed.Location = New System.Drawing.Point(7, 46)
        Me.txtBumpSpeed.Name = "txtBumpSpeed"
        Me.txtBumpSpeed.Size = New System.Drawing.Size(67, 27)
        Me.txtBumpSpeed.TabIndex = 35
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 19)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Speed"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 19)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Idle Bump"
        '
        'cmdUpdateForm
        '
        Me.cmdUpdateForm.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdateForm.Location = New System.Drawing.Point(12, 221)
        Me.cmdUpdateForm.Name = "cmdUpdateForm"
        Me.cmdUpdateForm.Size = New System.Drawing.Size(99, 54)
        Me.cmdUpdateForm.TabIndex = 19
        Me.cmdUpdateForm.Text = "&Update Variables"
        Me.cmdUpdateForm.UseVisualStyleBackColor = True
        '
        'lblPgain
        '
        Me.lblPgain.AutoSize = True
        Me.lblPgain.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPgain.Location = New System.Drawing.Point(158, 403)
        Me.lblPgain.Name = "lblPgain"
        Me.lblPgain.Size = New System.Drawing.Size(61, 19)
        Me.lblPgain.TabIndex = 20
        Me.lblPgain.Text = "P Gain:"
        '
        'txtPgain
        '
        Me.txtPgain.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPgain.Location = New System.Drawing.Point(228, 400)
        Me.txtPgain.Name = "txtPgain"
        Me.txtPgain.Size = New System.Drawing.Size(66, 27)
        Me.txtPgain.TabIndex = 21
        '
        'txtIgain
        '
        Me.txtIgain.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIgain.Location = New System.Drawing.Point(228, 433)
        Me.txtIgain.Name = "txtIgain"
        Me.txtIgain.Size = New System.Drawing.Size(66, 27)
        Me.txtIgain.TabIndex = 23
        '
        'lblIgain
        '
        Me.lblIgain.AutoSize = True
        Me.lblIgain.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIgain.Location = New System.Drawing.Point(158, 436)
        Me.lblIgain.Name = "lblIgain"
        Me.lblIgain.Size = New System.Drawing.Size(58, 19)
        Me.lblIgain.TabIndex = 22
        Me.lblIgain.Text = "I Gain:"
        '
        'txtDgain
        '
        Me.txtDgain.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDgain.Location = New System.Drawing.Point(228, 466)
        Me.txtDgain.Name = "txtDgain"
        Me.txtDgain.Size = New System.Drawing.Size(66, 27)
        Me.txtDgain.TabIndex = 25
        '
        'lblDgain
        '
        Me.lblDgain.AutoSize = True
        Me.lblDgain.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDgain.Location = New System.Drawing.Point(158, 469)
        Me.lblDgain.Name = "lblDgain"
        Me.lblDgain.Size = New System.Drawing.Size(63, 19)
        Me.lblDgain.TabIndex = 24
        Me.lblDgain.Text = "D Gain:"
        '
        'txtAngleScalar
        '
        Me.txtAngleScalar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAngleScalar.Location = New System.Drawing.Point(228, 532)
        Me.txtAngleScalar.Name = "txtAngleScalar"
        Me.txtAngleScalar.Size = New System.Drawing.Size(66, 27)
        Me.txtAngleScalar.TabIndex = 29
        '
        'lblAngleScalar
        '
        Me.lblAngleScalar.AutoSize = True
        Me.lblAngleScalar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAngleScalar.Location = New System.Drawing.Point(67, 535)
        Me.lblAngleScalar.Name = "lblAngleScalar"
        Me.lblAngleScalar.Size = New System.Drawing.Size(133, 19)
        Me.lblAngleScalar.TabIndex = 28
        Me.lblAngleScalar.Text = "Inj. Angle Scalar:"
        '
        'txtQuantityScalar
        '
        Me.txtQuantityScalar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantityScalar.Location = New System.Drawing.Point(228, 499)
        Me.txtQuantityScalar.Name = "txtQuantityScalar"
        Me.txtQuantityScalar.Size = New System.Drawing.Size(66, 27)
        Me.txtQuantityScalar.TabIndex = 27
        '
        'lblQuantityScalar
        '
        Me.lblQuantityScalar.AutoSize = True
        Me.lblQuantityScalar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantityScalar.Location = New System.Drawing.Point(67, 502)
        Me.lblQuantityScalar.Name = "lblQuantityScalar"
        Me.lblQuantityScalar.Size = New System.Drawing.Size(152, 19)
        Me.lblQuantityScalar.TabIndex = 26
        Me.lblQuantityScalar.Text = "Inj. Quantity Scalar:"
        '
        'txtIdleController
        '
        Me.txtIdleController.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdleController.Location = New System.Drawing.Point(26, 393)
        Me.txtIdleController.Name = "txtIdleController"
        Me.txtIdleController.Size = New System.Drawing.Size(67, 27)
        Me.txtIdleController.TabIndex = 31
        Me.txtIdleController.Text = "--------"
        Me.txtIdleController.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 370)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 19)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Idle Controller"
        '
        'cmdController
        '
        Me.cmdController.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdController.Location = New System.Drawing.Point(12, 426)
        Me.cmdController.Name = "cmdController"
        Me.cmdController.Size = New System.Drawing.Size(99, 54)
        Me.cmdController.TabIndex = 32
        Me.cmdController.Text = "&STATUS"
        Me.cmdController.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(308, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 19)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Engine Temperature °C"
        '
        'txtDOutputTerm
        '
        Me.txtDOutputTerm.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOutputTerm.Location = New System.Drawing.Point(507, 466)
        Me.txtDOutputTerm.Name = "txtDOutputTerm"
        Me.txtDOutputTerm.Size = New System.Drawing.Size(66, 27)
        Me.txtDOutputTerm.TabIndex = 39
        '
        'lblDOutputTerm
        '
        Me.lblDOutputTerm.AutoSize = True
        Me.lblDOutputTerm.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOutputTerm.Location = New System.Drawing.Point(388, 469)
        Me.lblDOutputTerm.Name = "lblDOutputTerm"
        Me.lblDOutputTerm.Size = New System.Drawing.Size(115, 19)
        Me.lblDOutputTerm.TabIndex = 38
        Me.lblDOutputTerm.Text = "D output term:"
        '
        'txtIOutputTerm
        '
        Me.txtIOutputTerm.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIOutputTerm.Location = New System.Drawing.Point(507, 433)
        Me.txtIOutputTerm.Name = "txtIOutputTerm"
        Me.txtIOutputTerm.Size = New System.Drawing.Size(66, 27)
        Me.txtIOutputTerm.TabIndex = 37
        '
        'lblIOutputTerm
        '
        Me.lblIOutputTerm.AutoSize = True
        Me.lblIOutputTerm.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIOutputTerm.Location = New System.Drawing.Point(388, 436)
        Me.lblIOutputTerm.Name = "lblIOutputTerm"
        Me.lblIOutputTerm.Size = New System.Drawing.Size(110, 19)
        Me.lblIOutputTerm.TabIndex = 36
        Me.lblIOutputTerm.Text = "I output term:"
        '
        'txtPOutputTerm
        '
        Me.txtPOutputTerm.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOutputTerm.Location = New System.Drawing.Point(507, 400)
        Me.txtPOutputTerm.Name = "txtPOutputTerm"
        Me.txtPOutputTerm.Size = New System.Drawing.Size(66, 27)
        Me.txtPOutputTerm.TabIndex = 35
        '
        'lblPOutputTerm
        '
        Me.lblPOutputTerm.AutoSize = True
        Me.lblPOutputTerm.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPOutputTerm.Location = New System.Drawing.Point(388, 403)
        Me.lblPOutputTerm.Name = "lblPOutputTerm"
        Me.lblPOutputTerm.Size = New System.Drawing.Size(113, 19)
        Me.lblPOutputTerm.TabIndex = 34
        Me.lblPOutputTerm.Text = "P output term:"
        '
        'txtIdlePeriods
        '
        Me.txtIdlePeriods.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdlePeriods.Location = New System.Drawing.Point(435, 286)
        Me.txtIdlePeriods.Name = "txtIdlePeriods"
        Me.txtIdlePeriods.Size = New System.Drawing.Size(67, 27)
        Me.txtIdlePeriods.TabIndex = 45
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(507, 290)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 19)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "Idle terms averaged"
        '
        'txtPeriods
        '
        Me.txtPeriods.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeriods.Location = New System.Drawing.Point(435, 253)
        Me.txtPeriods.Name = "txtPeriods"
        Me.txtPeriods.Size = New System.Drawing.Size(67, 27)
        Me.txtPeriods.TabIndex = 43
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(507, 256)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(201, 19)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "# teeth for RPM calculation"
        '
        'txtTachPulses
        '
        Me.txtTachPulses.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTachPulses.Location = New System.Drawing.Point(435, 220)
        Me.txtTachPulses.Name = "txtTachPulses"
        Me.txtTachPulses.Size = New System.Drawing.Size(67, 27)
        Me.txtTachPulses.TabIndex = 41
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(507, 225)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(231, 19)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "# 1/6 revs per call to controller"
        '
        'txtIdleSpeed
        '
        Me.txtIdleSpeed.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdleSpeed.Location = New System.Drawing.Point(435, 319)
        Me.txtIdleSpeed.Name = "txtIdleSpeed"
        Me.txtIdleSpeed.Size = New System.Drawing.Size(67, 27)
        Me.txtIdleSpeed.TabIndex = 47
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(507, 323)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 19)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "Idle speed"
        '
        'the_tps
        '
        Me.the_tps.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.the_tps.Location = New System.Drawing.Point(680, 20)
        Me.the_tps.Name = "the_tps"
        Me.the_tps.Size = New System.Drawing.Size(67, 27)
        Me.the_tps.TabIndex = 48
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(676, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 19)
        Me.Label15.TabIndex = 49
        Me.Label15.Text = "TPS"
        '
        'the_rpm
        '
        Me.the_rpm.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.the_rpm.Location = New System.Drawing.Point(753, 20)
        Me.the_rpm.Name = "the_rpm"
        Me.the_rpm.Size = New System.Drawing.Size(67, 27)
        Me.the_rpm.TabIndex = 50
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(749, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 19)
        Me.Label16.TabIndex = 51
        Me.Label16.Text = "RPM"
        '
        'inj_quantity
        '
        Me.inj_quantity.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inj_quantity.Location = New System.Drawing.Point(862, 20)
        Me.inj_quantity.Name = "inj_quantity"
        Me.inj_quantity.Size = New System.Drawing.Size(67, 27)
        Me.inj_quantity.TabIndex = 52
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(858, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 19)
        Me.Label17.TabIndex = 53
        Me.Label17.Text = "Inj Quantity"
        '
        'inj_angle
        '
        Me.inj_angle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inj_angle.Location = New System.Drawing.Point(965, 20)
        Me.inj_angle.Name = "inj_angle"
        Me.inj_angle.Size = New System.Drawing.Size(67, 27)
        Me.inj_angle.TabIndex = 54
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(961, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 19)
        Me.Label18.TabIndex = 55
        Me.Label18.Text = "Inj Angle"
        '
        'previous_error
        '
        Me.previous_error.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previous_error.Location = New System.Drawing.Point(965, 71)
        Me.previous_error.Name = "previous_error"
        Me.previous_error.Size = New System.Drawing.Size(67, 27)
        Me.previous_error.TabIndex = 62
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(961, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(109, 19)
        Me.Label19.TabIndex = 63
        Me.Label19.Text = "Previous error"
        '
        'accum_error
        '
        Me.accum_error.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.accum_error.Location = New System.Drawing.Point(862, 71)
        Me.accum_error.Name = "accum_error"
        Me.accum_error.Size = New System.Drawing.Size(67, 27)
        Me.accum_error.TabIndex = 60
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(858, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 19)
        Me.Label20.TabIndex = 61
        Me.Label20.Text = "Accum error"
        '
        'current_error
        '
        Me.current_error.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.current_error.Location = New System.Drawing.Point(753, 71)
        Me.current_error.Name = "current_error"
        Me.current_error.Size = New System.Drawing.Size(67, 27)
        Me.current_error.TabIndex = 58
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(749, 49)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(103, 19)
        Me.Label21.TabIndex = 59
        Me.Label21.Text = "Current Error"
        '
        'idle_state
        '
        Me.idle_state.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idle_state.Location = New System.Drawing.Point(680, 71)
        Me.idle_state.Name = "idle_state"
        Me.idle_state.Size = New System.Drawing.Size(67, 27)
        Me.idle_state.TabIndex = 56
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(676, 49)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 19)
        Me.Label22.TabIndex = 57
        Me.Label22.Text = "State"
        '
        'txtTargetSpeed
        '
        Me.txtTargetSpeed.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTargetSpeed.Location = New System.Drawing.Point(810, 247)
        Me.txtTargetSpeed.Name = "txtTargetSpeed"
        Me.txtTargetSpeed.Size = New System.Drawing.Size(67, 27)
        Me.txtTargetSpeed.TabIndex = 64
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(806, 225)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(103, 19)
        Me.Label23.TabIndex = 65
        Me.Label23.Text = "Target Speed"
        '
        'txtQuantityOutput
        '
        Me.txtQuantityOutput.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantityOutput.Location = New System.Drawing.Point(810, 329)
        Me.txtQuantityOutput.Name = "txtQuantityOutput"
        Me.txtQuantityOutput.Size = New System.Drawing.Size(67, 27)
        Me.txtQuantityOutput.TabIndex = 66
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(806, 307)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(157, 19)
        Me.Label24.TabIndex = 67
        Me.Label24.Text = "Injection Quantity"
        '
        'txtAvgQuantityOutput
        '
        Me.txtAvgQuantityOutput.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvgQuantityOutput.Location = New System.Drawing.Point(810, 381)
        Me.txtAvgQuantityOutput.Name = "txtAvgQuantityOutput"
        Me.txtAvgQuantityOutput.Size = New System.Drawing.Size(67, 27)
        Me.txtAvgQuantityOutput.TabIndex = 68
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(806, 359)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(73, 19)
        Me.Label25.TabIndex = 69
        Me.Label25.Text = "Average:"
        '
        'txtAvgAngleOutput
        '
        Me.txtAvgAngleOutput.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvgAngleOutput.Location = New System.Drawing.Point(810, 499)
        Me.txtAvgAngleOutput.Name = "txtAvgAngleOutput"
        Me.txtAvgAngleOutput.Size = New System.Drawing.Size(67, 27)
        Me.txtAvgAngleOutput.TabIndex = 72
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(806, 477)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(73, 19)
        Me.Label26.TabIndex = 73
        Me.Label26.Text = "Average:"
        '
        'txtAngleOutput
        '
        Me.txtAngleOutput.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAngleOutput.Location = New System.Drawing.Point(810, 447)
        Me.txtAngleOutput.Name = "txtAngleOutput"
        Me.txtAngleOutput.Size = New System.Drawing.Size(67, 27)
        Me.txtAngleOutput.TabIndex = 70
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(806, 425)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(134, 19)
        Me.Label27.TabIndex = 71
        Me.Label27.Text = "Injection Angle"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(158, 370)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(168, 19)
        Me.Label28.TabIndex = 74
        Me.Label28.Text = "Idle Control PID Gains"
        '
        'frmIdle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1071, 576)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.txtAvgAngleOutput)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtAngleOutput)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtAvgQuantityOutput)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtQuantityOutput)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtTargetSpeed)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.previous_error)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.accum_error)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.current_error)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.idle_state)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.inj_angle)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.inj_quantity)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.the_rpm)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.the_tps)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtIdleSpeed)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtIdlePeriods)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtPeriods)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtTachPulses)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtDOutputTerm)
        Me.Controls.Add(Me.lblDOutputTerm)
        Me.Controls.Add(Me.txtIOutputTerm)
        Me.Controls.Add(Me.lblIOutputTerm)
        Me.Controls.Add(Me.txtPOutputTerm)
        Me.Controls.Add(Me.lblPOutputTerm)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmdController)
        Me.Controls.Add(Me.txtIdleController)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtAngleScalar)
        Me.Controls.Add(Me.lblAngleScalar)
        Me.Controls.Add(Me.txtQuantityScalar)
        Me.Controls.Add(Me.lblQuantityScalar)
        Me.Controls.Add(Me.txtDgain)
        Me.Controls.Add(Me.lblDgain)
        Me.Controls.Add(Me.txtIgain)
        Me.Controls.Add(Me.lblIgain)
        Me.Controls.Add(Me.txtPgain)
        Me.Controls.Add(Me.lblPgain)
        Me.Controls.Add(Me.cmdUpdateForm)
        Me.Controls.Add(Me.fraBump)
        Me.Controls.Add(Me.fraIdle)
        Me.Controls.Add(Me.lblTempAxis8)
        Me.Controls.Add(Me.rpm_setpoint7)
        Me.Controls.Add(Me.lblTempAxis7)
        Me.Controls.Add(Me.rpm_setpoint6)
        Me.Controls.Add(Me.lblTempAxis6)
        Me.Controls.Add(Me.rpm_setpoint5)
        Me.Controls.Add(Me.lblTempAxis5)
        Me.Controls.Add(Me.rpm_setpoint4)
        Me.Controls.Add(Me.lblTempAxis4)
        Me.Controls.Add(Me.rpm_setpoint3)
        Me.Controls.Add(Me.lblTempAxis3)
        Me.Controls.Add(Me.rpm_setpoint2)
        Me.Controls.Add(Me.lblTempAxis2)
        Me.Controls.Add(Me.rpm_setpoint1)
        Me.Controls.Add(Me.lblTempAxis1)
        Me.Controls.Add(Me.rpm_setpoint0)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmIdle"
        Me.Text = "Idle Controller"
        Me.fraIdle.ResumeLayout(False)
        Me.fraIdle.PerformLayout()
        Me.fraBump.ResumeLayout(False)
        Me.fraBump.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rpm_setpoint0 As System.Windows.Forms.TextBox
    Friend WithEvents lblTempAxis1 As System.Windows.Forms.Label
    Friend WithEvents lblTempAxis2 As System.Windows.Forms.Label
    Friend WithEvents rpm_setpoint1 As System.Windows.Forms.TextBox
    Friend WithEvents lblTempAxis3 As System.Windows.Forms.Label
    Friend WithEvents rpm_setpoint2 As System.Windows.Forms.TextBox
    Friend WithEvents lblTempAxis4 As System.Windows.Forms.Label
    Friend WithEvents rpm_setpoint3 As System.Windows.Forms.TextBox
    Friend WithEvents lblTempAxis5 As System.Windows.Forms.Label
    Friend WithEvents rpm_setpoint4 As System.Windows.Forms.TextBox
    Friend WithEvents lblTempAxis8 As System.Windows.Forms.Label
    Friend WithEvents rpm_setpoint7 As System.Windows.Forms.TextBox
    Friend WithEvents lblTempAxis7 As System.Windows.Forms.Label
    Friend WithEvents rpm_setpoint6 As System.Windows.Forms.TextBox
    Friend WithEvents lblTempAxis6 As System.Windows.Forms.Label
    Friend WithEvents rpm_setpoint5 As System.Windows.Forms.TextBox
    Friend WithEvents fraIdle As System.Windows.Forms.Panel
    Friend WithEvents fraBump As System.Windows.Forms.Panel
    Friend WithEvents cmdUpdateForm As System.Windows.Forms.Button
    Friend WithEvents lblPgain As System.Windows.Forms.Label
    Friend WithEvents txtPgain As System.Windows.Forms.TextBox
    Friend WithEvents txtIgain As System.Windows.Forms.TextBox
    Friend WithEvents lblIgain As System.Windows.Forms.Label
    Friend WithEvents txtDgain As System.Windows.Forms.TextBox
    Friend WithEvents lblDgain As System.Windows.Forms.Label
    Friend WithEvents txtAngleScalar As System.Windows.Forms.TextBox
    Friend WithEvents lblAngleScalar As System.Windows.Forms.Label
    Friend WithEvents txtQuantityScalar As System.Windows.Forms.TextBox
    Friend WithEvents lblQuantityScalar As System.Windows.Forms.Label
    Friend WithEvents txtIdleController As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdController As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents entrance_offset7 As System.Windows.Forms.TextBox
    Friend WithEvents entrance_offset6 As System.Windows.Forms.TextBox
    Friend WithEvents entrance_offset5 As System.Windows.Forms.TextBox
    Friend WithEvents entrance_offset4 As System.Windows.Forms.TextBox
    Friend WithEvents entrance_offset3 As System.Windows.Forms.TextBox
    Friend WithEvents entrance_offset2 As System.Windows.Forms.TextBox
    Friend WithEvents entrance_offset1 As System.Windows.Forms.TextBox
    Friend WithEvents entrance_offset0 As System.Windows.Forms.TextBox
    Friend WithEvents txtEntranceAxis_7 As System.Windows.Forms.TextBox
    Friend WithEvents txtEntranceAxis_6 As System.Windows.Forms.TextBox
    Friend WithEvents txtEntranceAxis_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtEntranceAxis_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtEntranceAxis_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtEntranceAxis_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEntranceAxis_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEntranceAxis_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDOutputTerm As System.Windows.Forms.TextBox
    Friend WithEvents lblDOutputTerm As System.Windows.Forms.Label
    Friend WithEvents txtIOutputTerm As System.Windows.Forms.TextBox
    Friend WithEvents lblIOutputTerm As System.Windows.Forms.Label
    Friend WithEvents txtPOutputTerm As System.Windows.Forms.TextBox
    Friend WithEvents lblPOutputTerm As System.Windows.Forms.Label
    Friend WithEvents txtOffset As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBumpDecay As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBumpOffset As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBumpSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtIdlePeriods As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPeriods As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtTachPulses As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtIdleSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents the_tps As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents the_rpm As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents inj_quantity As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents inj_angle As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents previous_error As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents accum_error As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents current_error As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents idle_state As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtTargetSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtQuantityOutput As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtAvgQuantityOutput As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtAvgAngleOutput As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtAngleOutput As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
End Class
