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
    Private Const cReadStates As Integer = 1
    Private Const cWriteStates As Integer = 2
    Private Const cWriteOutputs As Integer = 3
    Private Const cReadOutputs As Integer = 4
    Private Const cShowButtons As Integer = cReadOutputs + 1

    Private Const cCAN_export As Short = to_one_modul
    Private Const cExit_request As Integer = cmd_reset
    Private Const cLV_demand As Integer = cmd_LV_cali
    Private Const cNo_Data As Integer = no_data
    Private Const cLV_offset As Byte = api_read_status_LV_reset
    Private Const cLV_gain As Byte = api_read_status_LV_operate

    Private Const cSTATUS As Integer = FUN_txstatus
    Private Const cTORDAVEX_STATUS As Integer = FUN_status_tordavex
    Private Const cLEAK_DETECT As Integer = FUN_tx_errno
    Private Const cSERIAL_number As Integer = FUN_K333_serial
    Private Const cUNIT_id As Integer = FUN_K333_unit
    Private Const cDATE_setup As Integer = FUN_K333_setup_date
    Private Const cNAME_setup As Integer = FUN_K333_setup_name
    Private Const cDATE_calibration As Integer = FUN_K333_cali_date
    Private Const cNAME_calibration As Integer = FUN_K333_cali_name
    Private Const cPCB_rev As Integer = FUN_pcb_rev
    Private Const cPCB_number As Integer = FUN_pcb_nr
    Private Const cRTD_cali_access As Integer = FUN_RTD_cali
    Private Const cRTD_gain As Integer = FUN_RTD_gain
    Private Const cRTD_offset As Integer = FUN_RTD_offset
    Private Const cRTDhigh As Integer = FUN_RTD
    Private Const cALL_raw_adc As Integer = FUN_RTD_raw
    Private Const cVREF_cali_access As Integer = FUN_VREF_cali
    Private Const cVREF_gain As Integer = FUN_VREF_gain
    Private Const cTORDAVEX_STATE_OUT As Integer = FUN_StateOut
    Private Const cLV_A_cali As Integer = FUN_LVA_cali
    Private Const cLV_B_cali As Integer = FUN_LVB_cali
    Private Const cLV_A_OFFSET As Integer = FUN_LVA_offset
    Private Const cLV_B_OFFSET As Integer = FUN_LVB_offset
    Private Const cLV_A_GAIN As Integer = FUN_LVA_gain
    Private Const cLV_B_GAIN As Integer = FUN_LVB_gain
    Private Const cLV_A_SENS_IMPULSE As Integer = FUN_LVA_sens_impulse
    Private Const cLV_B_SENS_IMPULSE As Integer = FUN_LVB_sens_impulse
    Private Const cLV_A_SENSITIV As Integer = FUN_LVA_sens_set
    Private Const cLV_B_SENSITIV As Integer = FUN_LVB_sens_set
    Private Const cLV_A_adc As Integer = FUN_LVA_anraw
    Private Const cLV_B_adc As Integer = FUN_LVB_anraw
    Private Const cLV_A_RAW As Integer = FUN_LVA_ioraw
    Private Const cLV_B_RAW As Integer = FUN_LVB_ioraw
    Private Const cLV_A_LEV As Integer = FUN_CA_anraw
    Private Const cLV_B_LEV As Integer = FUN_CB_anraw
    Private Const cLV_CNTR As Integer = &H2560
    Private Const cTEMP_control As Integer = FUN_TempSett
    Private Const cTW_sett As Integer = FUN_TwSett
    Private Const cTW_OffTime As Integer = FUN_ThSett
    Private Const cLV_ACCES_support As Integer = FUN_service
    Private Const cLIMIT_check As Integer = FUN_SyncStat
    Private Const cCAN_save_param As Integer = FUN_default_para
    Private Const cWriteSupport As Integer = 1
    Private Const cWriteNosupport As Integer = 0

    Private Const cSetupRunning As Integer = bit_test
    Private Const cTORDAVEX_Luft_fuer_LD As Integer = bit_error
    Private Const cBU1 As Integer = bit_BU1
    Private Const cBU2 As Integer = bit_BU2
    Private Const cBU3 As Integer = bit_BU3
    Private Const cIne As Integer = bit_SES
    Private Const cZBL As Integer = bit_FBLEFT
    Private Const cZBR As Integer = bit_FBRIGHT
    Private Const cZGU As Integer = bit_FBZG
    Private Const cFB_TB As Integer = bit_FBIO
    Private Const cRelay As Integer = bit_RELAY
    Private Const cEv As Integer = bit_EV
    Private Const cAv As Integer = bit_AV
    Private Const cZgo As Integer = bit_ZG
    Private Const cMz As Integer = bit_MZ
    Private Const cVac As Integer = bit_VAC
    Private Const cAir As Integer = bit_AIR
    Private Const cIgas As Integer = bit_IGAS
    Private Const cTemp As Integer = bit_TEMP

    Private Const cFullCalib As Byte = 3
    Private Const cCali_temp_step As Integer = 10
    Private Const cSingleType As Integer = FUN_F
    Private Const cCommOK As Integer = ok
    Private Const cMaxMnemo As Integer = Param_max
    Private Const I_SAFE As Short = psw_tordavex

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
