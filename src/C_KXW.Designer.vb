Partial Class C_KXW
    Inherits System.Windows.Forms.Form

    Public WithEvents CmdWriteK321 As System.Windows.Forms.Button
    Friend WithEvents Txt_rev As System.Windows.Forms.TextBox
    Public WithEvents I_SES2 As System.Windows.Forms.Label
    Friend WithEvents Chk_LED_HVGN As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_LED_HVYE As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_LED_WIRE As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_LED_SES As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_ENA As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_REL_CNO As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_GATE As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_REL_SNC As System.Windows.Forms.CheckBox
    Friend WithEvents pnlCali As System.Windows.Forms.Panel
    Friend WithEvents pnlCali1 As System.Windows.Forms.Panel
    Public WithEvents lbC_2 As System.Windows.Forms.Label
    Public WithEvents lbC_1 As System.Windows.Forms.Label
    Public WithEvents txt_new As System.Windows.Forms.TextBox
    Public WithEvents lb_current As System.Windows.Forms.Label
    Friend WithEvents lbCali As System.Windows.Forms.Label
    Public WithEvents CmdHV_OK As System.Windows.Forms.Button
    Public WithEvents CmdHV_cancel As System.Windows.Forms.Button
    Public WithEvents CmdHV_stop As System.Windows.Forms.Button
    Public WithEvents CmdHV_start As System.Windows.Forms.Button
    Public WithEvents I_WIRE As System.Windows.Forms.Label
    Public WithEvents I_SES3 As System.Windows.Forms.Label
    Public WithEvents I_MZ As System.Windows.Forms.Label
    Public WithEvents I_ZG As System.Windows.Forms.Label
    Public WithEvents CmdHV_default As System.Windows.Forms.Button
    Friend WithEvents PnlSpark As System.Windows.Forms.Panel
    Friend WithEvents PnlSpark1 As System.Windows.Forms.Panel
    Public WithEvents Cmd_Start As System.Windows.Forms.Button
    Public WithEvents CmdS_cancel As System.Windows.Forms.Button
    Public WithEvents Cmd_Spark As System.Windows.Forms.Button
    Public WithEvents Lbs_setpoint1 As System.Windows.Forms.Label
    Public WithEvents Lbs_percent_time1 As System.Windows.Forms.Label
    Public WithEvents Lbs_percent_time As System.Windows.Forms.Label
    Friend WithEvents LbSpark As System.Windows.Forms.Label
    Public WithEvents Cbo_energy As System.Windows.Forms.ComboBox
    Public WithEvents Lbs_setpoint As System.Windows.Forms.Label
    Public WithEvents Lbs_energy1 As System.Windows.Forms.Label
    Friend WithEvents Chk_simulated As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_LED_FAIL As System.Windows.Forms.CheckBox
    Friend WithEvents LbMe As System.Windows.Forms.Label
End Class
