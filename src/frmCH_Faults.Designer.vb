<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCH_Faults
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
        Me.flexFaults = New System.Windows.Forms.DataGridView()
        Me.colCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCycleCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCHHour = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEngHour = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVbat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNTW = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colThrottle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCycleLast = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.flexFaults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'flexFaults
        '
        Me.flexFaults.AllowUserToAddRows = False
        Me.flexFaults.AllowUserToDeleteRows = False
        Me.flexFaults.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.flexFaults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.flexFaults.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCode, Me.colStatus, Me.colDescription, Me.colCount, Me.colCycleCount, Me.colCHHour, Me.colEngHour, Me.colVbat, Me.colNTW, Me.colThrottle, Me.colGear, Me.colCycleLast})
        Me.flexFaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flexFaults.Location = New System.Drawing.Point(0, 0)
        Me.flexFaults.Name = "flexFaults"
        Me.flexFaults.ReadOnly = True
        Me.flexFaults.RowHeadersVisible = False
        Me.flexFaults.Size = New System.Drawing.Size(900, 280)
        Me.flexFaults.TabIndex = 0
        '
        'colCode
        '
        Me.colCode.HeaderText = "Code"
        Me.colCode.Name = "colCode"
        Me.colCode.ReadOnly = True
        Me.colCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colStatus
        '
        Me.colStatus.HeaderText = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.ReadOnly = True
        Me.colStatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colDescription
        '
        Me.colDescription.HeaderText = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.ReadOnly = True
        Me.colDescription.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colCount
        '
        Me.colCount.HeaderText = "Count"
        Me.colCount.Name = "colCount"
        Me.colCount.ReadOnly = True
        Me.colCount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colCycleCount
        '
        Me.colCycleCount.HeaderText = "Cycle Count"
        Me.colCycleCount.Name = "colCycleCount"
        Me.colCycleCount.ReadOnly = True
        Me.colCycleCount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colCHHour
        '
        Me.colCHHour.HeaderText = "CH Hour"
        Me.colCHHour.Name = "colCHHour"
        Me.colCHHour.ReadOnly = True
        Me.colCHHour.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colEngHour
        '
        Me.colEngHour.HeaderText = "Eng Hour"
        Me.colEngHour.Name = "colEngHour"
        Me.colEngHour.ReadOnly = True
        Me.colEngHour.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colVbat
        '
        Me.colVbat.HeaderText = "Vbat"
        Me.colVbat.Name = "colVbat"
        Me.colVbat.ReadOnly = True
        Me.colVbat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colNTW
        '
        Me.colNTW.HeaderText = "NTW"
        Me.colNTW.Name = "colNTW"
        Me.colNTW.ReadOnly = True
        Me.colNTW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colThrottle
        '
        Me.colThrottle.HeaderText = "Throttle %"
        Me.colThrottle.Name = "colThrottle"
        Me.colThrottle.ReadOnly = True
        Me.colThrottle.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colGear
        '
        Me.colGear.HeaderText = "Gear"
        Me.colGear.Name = "colGear"
        Me.colGear.ReadOnly = True
        Me.colGear.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colCycleLast
        '
        Me.colCycleLast.HeaderText = "Cycle Last"
        Me.colCycleLast.Name = "colCycleLast"
        Me.colCycleLast.ReadOnly = True
        Me.colCycleLast.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmCH_Faults
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(900, 280)
        Me.Controls.Add(Me.flexFaults)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCH_Faults"
        Me.Text = "Control Head Faults"
        CType(Me.flexFaults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents flexFaults As System.Windows.Forms.DataGridView
    Friend WithEvents colCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCycleCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCHHour As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEngHour As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVbat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNTW As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colThrottle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGear As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCycleLast As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
