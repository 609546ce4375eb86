Partial Class frmMonitor
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtMon_21 As System.Windows.Forms.TextBox
    Friend WithEvents lblMon_21 As System.Windows.Forms.Label
    Friend WithEvents lblMon_37 As System.Windows.Forms.Label
    Friend WithEvents lblMon_38 As System.Windows.Forms.Label
    Friend WithEvents txtMon_57 As System.Windows.Forms.TextBox
    Friend WithEvents lblMon_57 As System.Windows.Forms.Label
    Friend WithEvents txtMon_56 As System.Windows.Forms.TextBox
    Friend WithEvents lblMon_56 As System.Windows.Forms.Label
    Friend WithEvents txtMon_55 As System.Windows.Forms.TextBox
    Friend WithEvents lblMon_55 As System.Windows.Forms.Label
    Friend WithEvents txtMon_54 As System.Windows.Forms.TextBox
    Friend WithEvents lblMon_54 As System.Windows.Forms.Label
    Friend WithEvents txtMon_60 As System.Windows.Forms.TextBox
    Friend WithEvents lblMon_60 As System.Windows.Forms.Label
    Friend WithEvents txtMon_58 As System.Windows.Forms.TextBox
    Friend WithEvents lblMon_58 As System.Windows.Forms.Label
    Friend WithEvents txtMon_59 As System.Windows.Forms.TextBox
    Friend WithEvents lblMon_59 As System.Windows.Forms.Label
    Friend WithEvents lblMon_61 As System.Windows.Forms.Label
    Friend WithEvents lblMon_26 As System.Windows.Forms.Label
    Friend WithEvents txtMon_26 As System.Windows.Forms.TextBox
    Friend WithEvents Unitlbl As System.Windows.Forms.Label
    Friend WithEvents unitOpt0 As System.Windows.Forms.RadioButton
    Friend WithEvents unitOpt1 As System.Windows.Forms.RadioButton
    Friend WithEvents CombustionModeLbl As System.Windows.Forms.Label
    Friend WithEvents LblMon_6_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMon_5_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMon_32_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMon_3_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMon_46_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMon_9_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMon_4_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMon_29_Unit As System.Windows.Forms.Label
    Friend WithEvents txtMon_63 As System.Windows.Forms.TextBox
    Friend WithEvents lblMon_63 As System.Windows.Forms.Label
    Friend WithEvents LblMon_63_Unit As System.Windows.Forms.Label
    Friend WithEvents txtMon_64 As System.Windows.Forms.TextBox
    Friend WithEvents lblMon_64 As System.Windows.Forms.Label
    Friend WithEvents KillBTN As System.Windows.Forms.Button

End Class
