' Declares a Windows Forms window holding thirty labels, four text boxes and two buttons as
' fields. The class is Friend, so only code in its own assembly can reach it, yet every control
' field is Public.
Partial Friend Class C_TORDAVEX
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each control field is declared WithEvents, so methods can bind to its events with Handles
    ''' clauses, and Public, so any code with the form instance can read or replace the control.
    ''' </summary>
    Public WithEvents Lb12c As System.Windows.Forms.Label
    Public WithEvents Lb12 As System.Windows.Forms.Label
    Public WithEvents LbB As System.Windows.Forms.Label
    Public WithEvents LbA As System.Windows.Forms.Label
    ''' <summary>
    ''' Txt_B, Txt_A, TxtDAC and TxtUpTo are the only text boxes here.
    ''' </summary>
    Public WithEvents Txt_B As System.Windows.Forms.TextBox
    Public WithEvents LbC As System.Windows.Forms.Label
    Public WithEvents Txt_A As System.Windows.Forms.TextBox
    Public WithEvents Lb_RTD As System.Windows.Forms.Label
    Public WithEvents CmdWriteTELTEFEN As System.Windows.Forms.Button
    Public WithEvents TxtDAC As System.Windows.Forms.TextBox
    Public WithEvents LbRTD As System.Windows.Forms.Label
    Public WithEvents LbAddress As System.Windows.Forms.Label
    Public WithEvents LbErr As System.Windows.Forms.Label
    Public WithEvents LbLVB_Px As System.Windows.Forms.Label
    Public WithEvents LbLVA_Px As System.Windows.Forms.Label
    Public WithEvents LbDAC2 As System.Windows.Forms.Label
    Public WithEvents LbS3 As System.Windows.Forms.Label
    Public WithEvents LbS2 As System.Windows.Forms.Label
    Public WithEvents TxtUpTo As System.Windows.Forms.TextBox
    Public WithEvents LbLVB_offset As System.Windows.Forms.Label
    Public WithEvents LbLVA_offset As System.Windows.Forms.Label
    Public WithEvents LbCnt As System.Windows.Forms.Label
    Public WithEvents LbLVB_adc As System.Windows.Forms.Label
    Public WithEvents LbLVA_adc As System.Windows.Forms.Label
    Public WithEvents LbLV2 As System.Windows.Forms.Label
    Public WithEvents LbLV1 As System.Windows.Forms.Label
    Public WithEvents LbLV3 As System.Windows.Forms.Label
    Public WithEvents LbLV4 As System.Windows.Forms.Label
    Public WithEvents LbLVB_gain As System.Windows.Forms.Label
    Public WithEvents LbLVA_gain As System.Windows.Forms.Label
    Public WithEvents LbLV5 As System.Windows.Forms.Label
    Public WithEvents LbLVB_sens_impulse As System.Windows.Forms.Label
    Public WithEvents LbLVA_sens_impulse As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a new button to this WithEvents field moves any Handles-bound handlers from the
    ''' old instance to the new one.
    ''' </summary>
    Public WithEvents CmdLVcali_save As System.Windows.Forms.Button
    Public WithEvents LbLVB As System.Windows.Forms.Label
    Public WithEvents LbLVA As System.Windows.Forms.Label
End Class
