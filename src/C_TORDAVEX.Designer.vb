Partial Friend Class C_TORDAVEX
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Trigger As System.Windows.Forms.Label
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Friend WithEvents PnlIO As System.Windows.Forms.Panel
    Friend WithEvents PnlIO1 As System.Windows.Forms.Panel
    Friend WithEvents PnlTELTEFEN As System.Windows.Forms.Panel
    Friend WithEvents PnlTELTEFEN1 As System.Windows.Forms.Panel
    Friend WithEvents LbTELTEFEN As System.Windows.Forms.Label
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Friend WithEvents PnlTELTEFENCmds As System.Windows.Forms.Panel
    Friend WithEvents PnlParamCmds As System.Windows.Forms.Panel
    Friend WithEvents PnlParam As System.Windows.Forms.Panel
    Friend WithEvents PnlParam1 As System.Windows.Forms.Panel
    Friend WithEvents LbPara As System.Windows.Forms.Label
    Friend WithEvents LbTORDAVEX As System.Windows.Forms.Label
    Friend WithEvents Lbrev As System.Windows.Forms.Label
    Friend WithEvents Txt_nr As System.Windows.Forms.TextBox
    Friend WithEvents Lbnr As System.Windows.Forms.Label
    Friend WithEvents PicIO As System.Windows.Forms.PictureBox
    Friend WithEvents Pnl_BU2 As System.Windows.Forms.Panel
    Friend WithEvents PnlPic As System.Windows.Forms.Panel
    Friend WithEvents Pnl_FB_LEFT As System.Windows.Forms.Panel
    Friend WithEvents Pnl_BU3 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_BU1 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_IGAS As System.Windows.Forms.Panel
    Friend WithEvents Pnl_AIR As System.Windows.Forms.Panel
    Friend WithEvents Pnl_PUMP As System.Windows.Forms.Panel
    Friend WithEvents Pnl_VAC As System.Windows.Forms.Panel
    Friend WithEvents Pnl_MIX As System.Windows.Forms.Panel
    Friend WithEvents Pnl_EV As System.Windows.Forms.Panel
    Friend WithEvents Pnl_MZ As System.Windows.Forms.Panel
    Friend WithEvents Pnl_AV_SUC As System.Windows.Forms.Panel
    Friend WithEvents Pnl_AV As System.Windows.Forms.Panel
    Friend WithEvents Pnl_ZG As System.Windows.Forms.Panel
    Friend WithEvents Pnl_I_SES As System.Windows.Forms.Panel
    Friend WithEvents Pnl_FB_ZG As System.Windows.Forms.Panel
    Friend WithEvents Pnl_RELAY As System.Windows.Forms.Panel
    Friend WithEvents Pnl_FB_IO As System.Windows.Forms.Panel
    Friend WithEvents Pnl_FB_RIGHT As System.Windows.Forms.Panel
    Friend WithEvents Pnl_TEMP As System.Windows.Forms.Panel
    Friend WithEvents Chk_Relay As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_AV As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_ZG As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_TEMP As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IGAS As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_AIR As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_PUMP As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_VAC As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_MIX As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_EV As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_MZ As System.Windows.Forms.CheckBox
    Friend WithEvents PnlCaliRTD As System.Windows.Forms.Panel
    Friend WithEvents PnlCaliRTD1 As System.Windows.Forms.Panel
    Friend WithEvents Cali_RTD As System.Windows.Forms.Button
    Friend WithEvents LbCali As System.Windows.Forms.Label
    Friend WithEvents CmdDAC As System.Windows.Forms.Button
    Friend WithEvents PnlDAC As System.Windows.Forms.Panel
    Friend WithEvents PnlDAC1 As System.Windows.Forms.Panel
    Friend WithEvents LbDAC1 As System.Windows.Forms.Label
    Friend WithEvents PnlSRAM As System.Windows.Forms.Panel
    Friend WithEvents PnlSRAM1 As System.Windows.Forms.Panel
    Friend WithEvents LbS1 As System.Windows.Forms.Label
    Friend WithEvents CmdSRAM As System.Windows.Forms.Button
    Friend WithEvents Txt_rev As System.Windows.Forms.TextBox
    Friend WithEvents PnlLVcali As System.Windows.Forms.Panel
    Friend WithEvents PnlLVcali1 As System.Windows.Forms.Panel
    Friend WithEvents CmdLVcali_start As System.Windows.Forms.Button
    Friend WithEvents LbLVcali As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LbMe As System.Windows.Forms.Label

    Private Shared m_vb6FormDefInstance As C_TORDAVEX
    Private Shared m_InitializingDefInstance As Boolean
    Private CurrentPosition As System.Drawing.Point = New System.Drawing.Point()
    Private MouseButton As System.Windows.Forms.MouseButtons = System.Windows.Forms.MouseButtons.None
    Private prev_psw As Integer
    Private exitmode As Boolean = False
    Private reset_request As Boolean = False
    Private FormLoaded As Boolean = False
    Private TriggerBusy As Boolean = False
    Private ll As Integer
    Private mm As Integer
    Private mi As Integer
    Private Sstep As Integer
    Private Tstep As Integer
    Private TORDAVEX_status As Byte
    Private trigger_time As Long
    Private RTD As Single
    Private RTD_collect As Single
    Private RTD_raw As Integer
    Private RTD_gain As Single
    Private RTD_offset As Single
    Private RTD_cali As Byte
    Private tmp_RTD_cali As Integer
    Private RTD_cnt As Integer
    Private RTD_raw_A As Short
    Private RTD_raw_B As Short
    Private tmp_cal_A As Single
    Private tmp_cal_B As Single
    Private VREF As Single
    Private VREF_collect As Single
    Private VREF_raw As Integer
    Private VREF_gain As Single
    Private VREF_cali As Byte
    Private tmp_cal As Single
    Private tmp_VREF_cali As Integer
    Private VREF_cnt As Integer
    Private LVA_sens_impulse As Single
    Private LVB_sens_impulse As Single
    Private LVA_sens_cali As Single
    Private LVB_sens_cali As Single
    Private LVA_sens_set As Single
    Private LVB_sens_set As Single
    Private LVA_adc As Long
    Private LVB_adc As Long
    Private LVA_anraw As Long
    Private LVB_anraw As Long
    Private LVA_ioraw As Long
    Private LVB_ioraw As Long
    Private LVA_ioP As Single
    Private LVB_ioP As Single
    Private LVA_gain As Single
    Private LVB_gain As Single
    Private LVA_offset As Single
    Private LVB_offset As Single
    Private LVA_status_1 As Byte
    Private LVB_status_1 As Byte
    Private LVA_cali As Byte
    Private LVB_cali As Byte
    Private LVA_valid As Boolean
    Private LVB_valid As Boolean
    Private LV_step As Integer
    Private LV_cnt As Integer
    Private IOL_command As Byte
    Private SRAM_step As Integer
    Private SRAM_UpTo As Integer
    Private param_loaded As Boolean = False
    Private write_pcb As Boolean = False
    Private write_TELTEFEN As Boolean = False
    Private write_param As Boolean = False
    Private IO_valid As Integer
    Private AV_on_flag As Boolean
    Private AV_on_time As Long

    Private Const cReset As Integer = 50
    Private Const cCali_temp As Integer = 200
    Private Const cCali_vref As Integer = 300
    Private Const cCali_LV As Integer = 400
    Private Const cCali_LV_Save As Integer = 500
    Private Const cSRAM_test As Integer = 600
    Private Const cWrite_Setup As Integer = 800
    Private Const cWrite_Pcb As Integer = 900
    Private Const cLoad_Param As Integer = 1000
    Private Const cSave_Param As Integer = 4000

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch e As System.Exception
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
