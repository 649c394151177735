' A Windows form that keeps one shared default instance and rebuilds it when it is missing or
' disposed. On load it saves the global psw and sets it to I_SAFE. It also places itself against
' the main window, resets the calibration and SRAM displays and the write flags, and marks comm
' active and FormLoaded. Closing restores psw unless exitmode is set while comm is active.
Option Strict Off
Option Explicit On
Partial Friend Class C_TORDAVEX
	Inherits System.Windows.Forms.Form

	Public Shared Property DefInstance() As C_TORDAVEX
		Get
			' A disposed form cannot be shown again, so a new one is built in that case;
			' m_InitializingDefInstance is true only while the constructor runs.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New C_TORDAVEX()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As C_TORDAVEX)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Private Sub C_TORDAVEX_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Any failing statement below is skipped, so the remaining setup still runs.
		On Error Resume Next
		
		prev_psw = psw
		psw = I_SAFE
		
		ll = Clay '0=^; 160=>
		mm = 10 'I_CAN
		' With mm = 10, mi = 80 + ll; this value picks the name and revision shown in LbMe.
		mi = 8 * mm + ll
		
		Top = MainTop
		' Aligns the form's right edge with MainRight.
		Left = MainRight - Width
		
		Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4) '4 vertical; 1 horizontal
		Init_Panel_Color(PnlCmd, cSettMe, cSettMeEnd, 7) '4 vertical; 1 horizontal
		CmdExit.Left = PnlMe.Width - CmdExit.Width - 6
		CmdExit.Visible = True
		LbMe.Text = GetModuleName(mi) & "  " & GetModuleRev(mi)
		Make_transparent(ComIcon)
		
		param_loaded = False
		write_pcb = False
		write_TELTEFEN = False
		write_param = False
		
		Show_buttons()
		Panels_enabled(False)
		PnlDAC.Visible = CAG_rights
		PnlSRAM.Visible = CAG_rights
		
		LbLVA.BackColor = System.Drawing.Color.Transparent
		LbLVB.BackColor = System.Drawing.Color.Transparent
		CmdLVcali_save.Visible = False
		CmdLVcali_start.Text = "start"
		LbLVA_offset.BackColor = System.Drawing.Color.WhiteSmoke
		LbLVB_offset.BackColor = System.Drawing.Color.WhiteSmoke
		LbLVA_gain.BackColor = System.Drawing.Color.WhiteSmoke
		LbLVB_gain.BackColor = System.Drawing.Color.WhiteSmoke
		LbLVA_offset.Text = "-"
		LbLVB_offset.Text = "-"
		LbLVA_gain.Text = "-"
		LbLVB_gain.Text = "-"
		LbLVA_adc.Text = "-"
		LbLVB_adc.Text = "-"
		LbLVA_Px.Text = "-"
		LbLVB_Px.Text = "-"
		LbCnt.Text = ""
		TxtUpTo.Text = "15000"
		LbAddress.Text = ""
		LbErr.Text = ""
		
		CmdSRAM.Text = "start"
		SRAM_step = 0
		Tstep = 1
		TriggerBusy = False
		trigger_time = Now.Ticks
		AV_on_time = Now.Ticks
		AV_on_flag = False
		
		Sstep = 1 'setup status activity sequence
		Tstep = 0 'Triggered Transition status activity sequence
		
		comm = 1 'comm active
		
		FormLoaded = True

	End Sub
	
	Private Sub C_TORDAVEX_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' While exitmode is set and comm is 1, the close is cancelled and reset_request is raised,
		' so psw is not restored yet.
		If exitmode And comm = 1 Then
			reset_request = True
			e.Cancel = True
		Else
			FormLoaded = False
			exitmode = False
			psw = prev_psw
		End If
	End Sub
	
	''' <summary>
	''' Escape goes through Close, so the FormClosing rules apply; Enter is matched but does
	''' nothing.
	''' </summary>
	Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
		Select Case kea.KeyCode
			Case System.Windows.Forms.Keys.Escape
				Call Me.Close()
			Case System.Windows.Forms.Keys.Enter
		End Select
	End Sub
End Class
