<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHrdFlt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHrdFlt))
        Me.txtHardFaultHeader = New System.Windows.Forms.Label()
        Me.ActiveFaultPnl = New System.Windows.Forms.Panel()
        Me.HrdFaultTime = New System.Windows.Forms.Label()
        Me.HrdFaultDisp = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ActiveInformationValue = New System.Windows.Forms.Label()
        Me.HrdFaultCodeVal = New System.Windows.Forms.Label()
        Me.lbHardFaults = New System.Windows.Forms.ListBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnClearFaults = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.OccurredFaultPanel = New System.Windows.Forms.Panel()
        Me.msgDataOccurred = New System.Windows.Forms.DataGridView()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OccurredInformationValue = New System.Windows.Forms.Label()
        Me.OccurredNumberValue = New System.Windows.Forms.Label()
        Me.lastInstanceOccurredValue = New System.Windows.Forms.Label()
        Me.firstInstanceOccurredValue = New System.Windows.Forms.Label()
        Me.OccurredFaultCodeVal = New System.Windows.Forms.Label()
        Me.lbOccurredFaults = New System.Windows.Forms.ListBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.HistoricFaultPanel = New System.Windows.Forms.Panel()
        Me.HistoricNumberValue = New System.Windows.Forms.Label()
        Me.lastInstanceHistoric = New System.Windows.Forms.Label()
        Me.HistoricalFaultCodeVal = New System.Windows.Forms.Label()
        Me.lbHistoricFaults = New System.Windows.Forms.ListBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.OccurredFaultDisp = New System.Windows.Forms.Label()
        Me.OccurredFaultTime = New System.Windows.Forms.Label()
        Me.ActiveFaultPnl.SuspendLayout()
        Me.OccurredFaultPanel.SuspendLayout()
        CType(Me.msgDataOccurred, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HistoricFaultPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtHardFaultHeader
        '
        Me.txtHardFaultHeader.AutoSize = True
        Me.txtHardFaultHeader.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHardFaultHeader.Location = New System.Drawing.Point(152, 0)
        Me.txtHardFaultHeader.Name = "txtHardFaultHeader"
        Me.txtHardFaultHeader.Size = New System.Drawing.Size(279, 19)
        Me.txtHardFaultHeader.TabIndex = 1
        Me.txtHardFaultHeader.Text = "No faults are currently being detected."
        '
        'ActiveFaultPnl
        '
        Me.ActiveFaultPnl.Controls.Add(Me.HrdFaultTime)
        Me.ActiveFaultPnl.Controls.Add(Me.HrdFaultDisp)
        Me.ActiveFaultPnl.Controls.Add(Me.Label1)
        Me.ActiveFaultPnl.Controls.Add(Me.ActiveInformationValue)
        Me.ActiveFaultPnl.Controls.Add(Me.HrdFaultCodeVal)
        Me.ActiveFaultPnl.Controls.Add(Me.lbHardFaults)
        Me.ActiveFaultPnl.Controls.Add(Me.Label7)
        Me.ActiveFaultPnl.Controls.Add(Me.Label6)
        Me.ActiveFaultPnl.Controls.Add(Me.Label5)
        Me.ActiveFaultPnl.Controls.Add(Me.Label4)
        Me.ActiveFaultPnl.Controls.Add(Me.Label3)
        Me.ActiveFaultPnl.Controls.Add(Me.Label2)
        Me.ActiveFaultPnl.Controls.Add(Me.txtHardFaultHeader)
        Me.ActiveFaultPnl.Location = New System.Drawing.Point(0, 55)
        Me.ActiveFaultPnl.Name = "ActiveFaultPnl"
        Me.ActiveFaultPnl.Size = New System.Drawing.Size(675, 440)
        Me.ActiveFaultPnl.TabIndex = 2
        '
        'HrdFaultTime
        '
        Me.HrdFaultTime.AutoSize = True
        Me.HrdFaultTime.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdFaultTime.Location = New System.Drawing.Point(135, 267)
        Me.HrdFaultTime.Name = "HrdFaultTime"
        Me.HrdFaultTime.Size = New System.Drawing.Size(0, 19)
        Me.HrdFaultTime.TabIndex = 19
        '
        'HrdFaultDisp
        '
        Me.HrdFaultDisp.AutoSize = True
        Me.HrdFaultDisp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdFaultDisp.Location = New System.Drawing.Point(135, 248)
        Me.HrdFaultDisp.Name = "HrdFaultDisp"
        Me.HrdFaultDisp.Size = New System.Drawing.Size(0, 19)
        Me.HrdFaultDisp.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(546, 32)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "An active fault is a service code that currently exists. Active faults become occu" & _
    "rred faults only" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "if the outboard is running. Select a fault from th" & _
    "e list to display the information for that fault" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ActiveInformationValue
        '
        Me.ActiveInformationValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ActiveInformationValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActiveInformationValue.Location = New System.Drawing.Point(108, 288)
        Me.ActiveInformationValue.Name = "ActiveInformationValue"
        Me.ActiveInformationValue.Size = New System.Drawing.Size(564, 76)
        Me.ActiveInformationValue.TabIndex = 16
        Me.ActiveInformationValue.Text = "information text"
        '
        'HrdFaultCodeVal
        '
        Me.HrdFaultCodeVal.AutoSize = True
        Me.HrdFaultCodeVal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdFaultCodeVal.Location = New System.Drawing.Point(135, 226)
        Me.HrdFaultCodeVal.Name = "HrdFaultCodeVal"
        Me.HrdFaultCodeVal.Size = New System.Drawing.Size(0, 19)
        Me.HrdFaultCodeVal.TabIndex = 10
        '
        'lbHardFaults
        '
        Me.lbHardFaults.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHardFaults.FormattingEnabled = True
        Me.lbHardFaults.Location = New System.Drawing.Point(3, 86)
        Me.lbHardFaults.Name = "lbHardFaults"
        Me.lbHardFaults.Size = New System.Drawing.Size(669, 118)
        Me.lbHardFaults.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 283)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 19)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Information:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 264)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 19)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Time to Activate:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 245)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 19)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Display / Gauge:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 226)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 19)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Fault Code:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 207)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Fault Information"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(146, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Active Fault List:"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(45, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 50)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Active Faults"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(157, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(106, 50)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Occurred Faults"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(269, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(106, 50)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Historical Faults"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btnClearFaults
        '
        Me.btnClearFaults.Enabled = False
        Me.btnClearFaults.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearFaults.Location = New System.Drawing.Point(381, 3)
        Me.btnClearFaults.Name = "btnClearFaults"
        Me.btnClearFaults.Size = New System.Drawing.Size(140, 50)
        Me.btnClearFaults.TabIndex = 6
        Me.btnClearFaults.Text = "Clear occurred Faults"
        Me.btnClearFaults.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(527, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(106, 50)
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "Service Code Chart"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'OccurredFaultPanel
        '
        Me.OccurredFaultPanel.Controls.Add(Me.OccurredFaultTime)
        Me.OccurredFaultPanel.Controls.Add(Me.OccurredFaultDisp)
        Me.OccurredFaultPanel.Controls.Add(Me.msgDataOccurred)
        Me.OccurredFaultPanel.Controls.Add(Me.OccurredInformationValue)
        Me.OccurredFaultPanel.Controls.Add(Me.OccurredNumberValue)
        Me.OccurredFaultPanel.Controls.Add(Me.lastInstanceOccurredValue)
        Me.OccurredFaultPanel.Controls.Add(Me.firstInstanceOccurredValue)
        Me.OccurredFaultPanel.Controls.Add(Me.OccurredFaultCodeVal)
        Me.OccurredFaultPanel.Controls.Add(Me.lbOccurredFaults)
        Me.OccurredFaultPanel.Controls.Add(Me.Label9)
        Me.OccurredFaultPanel.Controls.Add(Me.Label10)
        Me.OccurredFaultPanel.Controls.Add(Me.Label11)
        Me.OccurredFaultPanel.Controls.Add(Me.Label12)
        Me.OccurredFaultPanel.Controls.Add(Me.Label13)
        Me.OccurredFaultPanel.Controls.Add(Me.Label14)
        Me.OccurredFaultPanel.Controls.Add(Me.Label15)
        Me.OccurredFaultPanel.Location = New System.Drawing.Point(681, 55)
        Me.OccurredFaultPanel.Name = "OccurredFaultPanel"
        Me.OccurredFaultPanel.Size = New System.Drawing.Size(675, 440)
        Me.OccurredFaultPanel.TabIndex = 12
        Me.OccurredFaultPanel.Visible = False
        '
        'msgDataOccurred
        '
        Me.msgDataOccurred.AllowUserToAddRows = False
        Me.msgDataOccurred.AllowUserToDeleteRows = False
        Me.msgDataOccurred.AllowUserToResizeRows = False
        Me.msgDataOccurred.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.msgDataOccurred.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.msgDataOccurred.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.msgDataOccurred.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column1, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13})
        Me.msgDataOccurred.Location = New System.Drawing.Point(4, 338)
        Me.msgDataOccurred.Name = "msgDataOccurred"
        Me.msgDataOccurred.ReadOnly = True
        Me.msgDataOccurred.Size = New System.Drawing.Size(668, 91)
        Me.msgDataOccurred.TabIndex = 16
        '
        'Column4
        '
        Me.Column4.HeaderText = "RPM"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 56
        '
        'Column5
        '
        Me.Column5.HeaderText = "TPS%"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 61
        '
        'Column6
        '
        Me.Column6.HeaderText = "Baro kPa"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 70
        '
        'Column7
        '
        Me.Column7.HeaderText = "Air Temp °C"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 81
        '
        'Column1
        '
        Me.Column1.HeaderText = "Port Temp °C"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 78
        '
        'Column8
        '
        Me.Column8.HeaderText = "Stbd Temp °C"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 80
        '
        'Column9
        '
        Me.Column9.HeaderText = "EMM Temp °C"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 83
        '
        'Column10
        '
        Me.Column10.HeaderText = "Exh Pres ''H2O"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 95
        '
        'Column11
        '
        Me.Column11.HeaderText = "Water Pres"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 78
        '
        'Column12
        '
        Me.Column12.HeaderText = "Sys Volt"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 65
        '
        'Column13
        '
        Me.Column13.HeaderText = "Bat Volt"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 64
        '
        'OccurredInformationValue
        '
        Me.OccurredInformationValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OccurredInformationValue.Location = New System.Drawing.Point(108, 288)
        Me.OccurredInformationValue.Name = "OccurredInformationValue"
        Me.OccurredInformationValue.Size = New System.Drawing.Size(548, 31)
        Me.OccurredInformationValue.TabIndex = 15
        Me.OccurredInformationValue.Text = "information text"
        '
        'OccurredNumberValue
        '
        Me.OccurredNumberValue.AutoSize = True
        Me.OccurredNumberValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OccurredNumberValue.Location = New System.Drawing.Point(463, 319)
        Me.OccurredNumberValue.Name = "OccurredNumberValue"
        Me.OccurredNumberValue.Size = New System.Drawing.Size(143, 16)
        Me.OccurredNumberValue.TabIndex = 14
        Me.OccurredNumberValue.Text = "Number of Occurances:"
        '
        'lastInstanceOccurredValue
        '
        Me.lastInstanceOccurredValue.AutoSize = True
        Me.lastInstanceOccurredValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastInstanceOccurredValue.Location = New System.Drawing.Point(235, 319)
        Me.lastInstanceOccurredValue.Name = "lastInstanceOccurredValue"
        Me.lastInstanceOccurredValue.Size = New System.Drawing.Size(168, 16)
        Me.lastInstanceOccurredValue.TabIndex = 13
        Me.lastInstanceOccurredValue.Text = "Last Instance (HHH:mmm): "
        '
        'firstInstanceOccurredValue
        '
        Me.firstInstanceOccurredValue.AutoSize = True
        Me.firstInstanceOccurredValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstInstanceOccurredValue.Location = New System.Drawing.Point(5, 319)
        Me.firstInstanceOccurredValue.Name = "firstInstanceOccurredValue"
        Me.firstInstanceOccurredValue.Size = New System.Drawing.Size(170, 16)
        Me.firstInstanceOccurredValue.TabIndex = 12
        Me.firstInstanceOccurredValue.Text = "First Instance (HHH:mmm): "
        '
        'OccurredFaultCodeVal
        '
        Me.OccurredFaultCodeVal.AutoSize = True
        Me.OccurredFaultCodeVal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OccurredFaultCodeVal.Location = New System.Drawing.Point(145, 226)
        Me.OccurredFaultCodeVal.Name = "OccurredFaultCodeVal"
        Me.OccurredFaultCodeVal.Size = New System.Drawing.Size(0, 19)
        Me.OccurredFaultCodeVal.TabIndex = 10
        '
        'lbOccurredFaults
        '
        Me.lbOccurredFaults.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOccurredFaults.FormattingEnabled = True
        Me.lbOccurredFaults.Location = New System.Drawing.Point(4, 86)
        Me.lbOccurredFaults.Name = "lbOccurredFaults"
        Me.lbOccurredFaults.Size = New System.Drawing.Size(668, 118)
        Me.lbOccurredFaults.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 283)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 19)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Information:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 264)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(131, 19)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Time to Activate:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 245)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(127, 19)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Display / Gauge:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 226)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 19)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Fault Code:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 207)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(152, 19)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Fault Information"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(657, 64)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = resources.GetString("Label14.Text")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(167, 19)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Occurred Fault List:"
        '
        'HistoricFaultPanel
        '
        Me.HistoricFaultPanel.Controls.Add(Me.HistoricNumberValue)
        Me.HistoricFaultPanel.Controls.Add(Me.lastInstanceHistoric)
        Me.HistoricFaultPanel.Controls.Add(Me.HistoricalFaultCodeVal)
        Me.HistoricFaultPanel.Controls.Add(Me.lbHistoricFaults)
        Me.HistoricFaultPanel.Controls.Add(Me.Label23)
        Me.HistoricFaultPanel.Controls.Add(Me.Label24)
        Me.HistoricFaultPanel.Controls.Add(Me.Label25)
        Me.HistoricFaultPanel.Controls.Add(Me.Label26)
        Me.HistoricFaultPanel.Location = New System.Drawing.Point(1362, 55)
        Me.HistoricFaultPanel.Name = "HistoricFaultPanel"
        Me.HistoricFaultPanel.Size = New System.Drawing.Size(675, 440)
        Me.HistoricFaultPanel.TabIndex = 17
        Me.HistoricFaultPanel.Visible = False
        '
        'HistoricNumberValue
        '
        Me.HistoricNumberValue.AutoSize = True
        Me.HistoricNumberValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HistoricNumberValue.Location = New System.Drawing.Point(232, 248)
        Me.HistoricNumberValue.Name = "HistoricNumberValue"
        Me.HistoricNumberValue.Size = New System.Drawing.Size(143, 16)
        Me.HistoricNumberValue.TabIndex = 14
        Me.HistoricNumberValue.Text = "Number of Occurances:"
        '
        'lastInstanceHistoric
        '
        Me.lastInstanceHistoric.AutoSize = True
        Me.lastInstanceHistoric.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastInstanceHistoric.Location = New System.Drawing.Point(4, 248)
        Me.lastInstanceHistoric.Name = "lastInstanceHistoric"
        Me.lastInstanceHistoric.Size = New System.Drawing.Size(168, 16)
        Me.lastInstanceHistoric.TabIndex = 13
        Me.lastInstanceHistoric.Text = "Last Instance (HHH:mmm): "
        '
        'HistoricalFaultCodeVal
        '
        Me.HistoricalFaultCodeVal.AutoSize = True
        Me.HistoricalFaultCodeVal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HistoricalFaultCodeVal.Location = New System.Drawing.Point(145, 226)
        Me.HistoricalFaultCodeVal.Name = "HistoricalFaultCodeVal"
        Me.HistoricalFaultCodeVal.Size = New System.Drawing.Size(0, 19)
        Me.HistoricalFaultCodeVal.TabIndex = 10
        '
        'lbHistoricFaults
        '
        Me.lbHistoricFaults.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHistoricFaults.FormattingEnabled = True
        Me.lbHistoricFaults.Location = New System.Drawing.Point(4, 86)
        Me.lbHistoricFaults.Name = "lbHistoricFaults"
        Me.lbHistoricFaults.Size = New System.Drawing.Size(666, 118)
        Me.lbHistoricFaults.TabIndex = 9
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, 226)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(90, 19)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Fault Code:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(3, 207)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(152, 19)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Fault Information"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(3, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(657, 64)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = resources.GetString("Label25.Text")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(172, 19)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Historical Fault List:"
        '
        'OccurredFaultDisp
        '
        Me.OccurredFaultDisp.AutoSize = True
        Me.OccurredFaultDisp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OccurredFaultDisp.Location = New System.Drawing.Point(145, 245)
        Me.OccurredFaultDisp.Name = "OccurredFaultDisp"
        Me.OccurredFaultDisp.Size = New System.Drawing.Size(0, 19)
        Me.OccurredFaultDisp.TabIndex = 17
        '
        'OccurredFaultTime
        '
        Me.OccurredFaultTime.AutoSize = True
        Me.OccurredFaultTime.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OccurredFaultTime.Location = New System.Drawing.Point(145, 264)
        Me.OccurredFaultTime.Name = "OccurredFaultTime"
        Me.OccurredFaultTime.Size = New System.Drawing.Size(0, 19)
        Me.OccurredFaultTime.TabIndex = 18
        '
        'frmHrdFlt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(2042, 496)
        Me.Controls.Add(Me.HistoricFaultPanel)
        Me.Controls.Add(Me.OccurredFaultPanel)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.btnClearFaults)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ActiveFaultPnl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHrdFlt"
        Me.Text = "Faults"
        Me.ActiveFaultPnl.ResumeLayout(False)
        Me.ActiveFaultPnl.PerformLayout()
        Me.OccurredFaultPanel.ResumeLayout(False)
        Me.OccurredFaultPanel.PerformLayout()
        CType(Me.msgDataOccurred, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HistoricFaultPanel.ResumeLayout(False)
        Me.HistoricFaultPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtHardFaultHeader As System.Windows.Forms.Label
    Friend WithEvents ActiveFaultPnl As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnClearFaults As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbHardFaults As System.Windows.Forms.ListBox
    Friend WithEvents HrdFaultCodeVal As System.Windows.Forms.Label
    Friend WithEvents OccurredFaultPanel As System.Windows.Forms.Panel
    Friend WithEvents OccurredFaultCodeVal As System.Windows.Forms.Label
    Friend WithEvents lbOccurredFaults As System.Windows.Forms.ListBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents OccurredNumberValue As System.Windows.Forms.Label
    Friend WithEvents lastInstanceOccurredValue As System.Windows.Forms.Label
    Friend WithEvents firstInstanceOccurredValue As System.Windows.Forms.Label
    Friend WithEvents OccurredInformationValue As System.Windows.Forms.Label
    Friend WithEvents ActiveInformationValue As System.Windows.Forms.Label
    Friend WithEvents msgDataOccurred As System.Windows.Forms.DataGridView
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HistoricFaultPanel As System.Windows.Forms.Panel
    Friend WithEvents HistoricNumberValue As System.Windows.Forms.Label
    Friend WithEvents lastInstanceHistoric As System.Windows.Forms.Label
    Friend WithEvents HistoricalFaultCodeVal As System.Windows.Forms.Label
    Friend WithEvents lbHistoricFaults As System.Windows.Forms.ListBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents HrdFaultTime As System.Windows.Forms.Label
    Friend WithEvents HrdFaultDisp As System.Windows.Forms.Label
    Friend WithEvents OccurredFaultTime As System.Windows.Forms.Label
    Friend WithEvents OccurredFaultDisp As System.Windows.Forms.Label
End Class
