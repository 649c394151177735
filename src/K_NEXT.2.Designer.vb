Partial Class K_NEXT
    Inherits System.Windows.Forms.Form

    Public WithEvents PnlInfo As System.Windows.Forms.Panel
    Public WithEvents Lb_Msg As System.Windows.Forms.Label
    Public WithEvents Trigger As System.Windows.Forms.Label
    Public WithEvents Lbn_Xpar As System.Windows.Forms.Label
    Public WithEvents CboSeries As System.Windows.Forms.ComboBox
    Public WithEvents Lbn_series As System.Windows.Forms.Label
    Public WithEvents Lbn_g20 As System.Windows.Forms.Label
    Public WithEvents Cbogm3 As System.Windows.Forms.ComboBox
    Public WithEvents Lbn_conc As System.Windows.Forms.Label
    Public WithEvents Lbn_Tv As System.Windows.Forms.Label
    Public WithEvents CboChem As System.Windows.Forms.ComboBox
    Public WithEvents Lbn_IE As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As ToolTip
    Public WithEvents CmdExit As Button
    Public WithEvents LPZ_function As Label
    Public WithEvents Lbu_Pv As Label
    Public WithEvents Lbu_Pz As Label
    Public WithEvents LPV_function As Label
    Public WithEvents Lb1m3_SES As Label
    Public WithEvents Lb1m3_TuH As Label
    Public WithEvents Lb1m3_PuH As Label
    Public WithEvents Lbn_ignition As Label
End Class
