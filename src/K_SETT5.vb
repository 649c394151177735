' A settings dialog that lets the user edit shared settings held in K_USER and ALL_GBL on copies,
' then writes them back and saves them. On load, Assign_to_tmp copies every stored value into tmp
' fields, and the pages shown by Show_SetupN fill their controls from those fields. Get_SetupN
' reads the controls back and validates them. Settings_modified compares the copies with the
' stored values so that closing can ask before edits are lost. Assign_and_Save writes the copies
' back, forces fixed values for user slots 0 and 1 and for parts of AR, then calls
' USER_Write_File. K_GBL.psw is set to 110 for as long as the form is open, and the previous value
' is restored on close.
Partial Friend Class K_SETT
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Shared Property DefInstance() As K_SETT
		Get
			' Creates the shared instance lazily and creates a new one if the old form was
			' disposed, so closing the form and opening it again gives a fresh instance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag is True only while the constructor runs through this property.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New K_SETT()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As K_SETT)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	
	' ##########################################
	' #### FORM OPERATION
	' ##########################################
	
	Private Sub K_SETT_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error Resume Next
		
        ' The previous value is kept so that FormClosed can restore it, which means 110 holds only
        ' while this form is open.
        prev_psw = K_GBL.psw
		K_GBL.psw = 110
		
		FormLoaded = False
		
		' Any status other than 100 is replaced by 10. Status 100 is the only value that
		' turns off step-by-step mode below.
		tmpStatus = K_USER.datStatus
		' After this line tmpStatus is only ever 100 or 10.
		If tmpStatus <> 100 Then tmpStatus = 10
		
		Top = ALL_GBL.ParentTop
		' Centres the form horizontally over the parent using integer division. For example,
		' ParentLeft 100, ParentWidth 800 and Width 400 give 100 + 400 - 200 = 300.
		Left = ALL_GBL.ParentLeft + ALL_GBL.ParentWidth \ 2 - Width \ 2
		
		BackColor = ALL_GBL.cSettForm
		ALL_GBL.Init_Panel_Color(PnlMe, ALL_GBL.cSettMe, ALL_GBL.cSettMeEnd, 4)
		
		' Keeps the exit button right-aligned inside PnlMe with a 6-pixel margin.
		CmdExit.Left = PnlMe.Width - CmdExit.Width - 6
		
		CmdExit.Visible = True
		
		CmdBack.Visible = False
		CmdNext.Visible = False
		CmdInfo.Visible = False
		
		PicWait.Visible = False
		ALL_GBL.Make_transparent(PicWait)
		
		Dim CompInfo As New Microsoft.VisualBasic.Devices.ComputerInfo
		LbHeadOS.Text = CompInfo.OSFullName
		
		Dim Ci As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
		LbOS.Text = Ci.DisplayName
		
		' The copies must be filled before the pages read them. Init_Languages may rewrite
		' K_USER.InfoWIN3 when no translation matches it.
		Assign_to_tmp()
		Init_Languages()
		Translate_Form()
		
		' A status other than 100 runs the step-by-step path. Status 100 opens straight on the
		' first settings page.
		step_by_step = tmpStatus <> 100
		myTab = 0
		
		If Not step_by_step Then
			Show_Setup1()
		End If
		
		' IntPtr.Size is 4 in a 32-bit process, so this reflects the bitness of the running
		' process rather than of the OS.
		If IntPtr.Size * 8 = 32 Then
			OS32.Checked = True
		Else
			OS64.Checked = True
		End If
		
		Show_Status()
	End Sub
	
	Private Sub K_SETT_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		On Error Resume Next
		
		' exit_check is False only after CmdOK has saved, so that close skips every prompt.
		' FormClosed sets it back to True.
		If exit_check Then
			If Not step_by_step Then
				If Settings_modified() Then
					' Answering No keeps the form open. Answering Yes closes without saving the
					' copies; only the translations are reloaded when needed.
					Dim reply As Microsoft.VisualBasic.MsgBoxResult = MsgBox(K_TRANS.xInfo(481), MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
					If reply = MsgBoxResult.No Then
						e.Cancel = True
					Else
						Dim ID As Integer = K_TRANS.Get_ID(K_USER.InfoWIN3)
						' The translations are reloaded only when the entry found for InfoWIN3
						' does not carry that same file code.
						If K_TRANS.myTrans(ID).FileWIN3 <> K_USER.InfoWIN3 Then
							K_TRANS.Translate_Info(K_USER.InfoWIN3)
							K_TRANS.Translate_Repo(K_USER.RepoWIN3)
							K_TRANS.Setup_Info_Culture(K_USER.InfoForm)
							K_TRANS.Setup_Repo_Culture(K_USER.RepoForm)
						End If
					End If
				End If
			Else
				Dim reply As Microsoft.VisualBasic.MsgBoxResult = MsgBox(K_TRANS.xInfo(490), MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
				If reply = MsgBoxResult.No Then
					e.Cancel = True
				Else
					' In step-by-step mode, Yes writes K_USER as it stands. Edits held in the tmp
					' fields are not applied first.
					K_USER.USER_Write_File()
				End If
			End If
		End If
	End Sub
	
	Private Sub K_SETT_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		FormLoaded = False
		exit_check = True
        ' Restores the psw value saved in Load and resets the flags, ready for the next time the
        ' form opens.
        K_GBL.psw = prev_psw
	End Sub
	
	Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
		Select Case kea.KeyCode
			Case System.Windows.Forms.Keys.Escape
				' Esc prompts only when something changed. Close then raises FormClosing, which in
				' normal mode can ask a second time.
				If Settings_modified() Then
					Dim reply As Microsoft.VisualBasic.MsgBoxResult = MsgBox(K_TRANS.xInfo(481), MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
					If reply = MsgBoxResult.No Then Exit Sub
				End If
				
				Me.Close()
		End Select
	End Sub
	
	' #####################################################
	' #### CONTROL BUTTONS
	' #####################################################
	
	Private Sub CmdHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdHelp.Click
		' Uses tmpManu, so the manual opens in the language selected on the page even before it is
		' saved.
		K_TRANS.HelpManual(tmpManu)
	End Sub

	Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdOK.Click
		' In normal mode, a failed Get_and_proceed stops the save and leaves the form open. On
		' success the status becomes 100.
		If Not step_by_step Then
			If Get_and_proceed() = False Then Exit Sub
			tmpStatus = 100
		End If
		
		Settings_modified()
		Assign_and_Save()
		
		' Clearing exit_check tells FormClosing that the data is already saved, so no confirmation
		' is shown.
		exit_check = False
		Me.Close()
	End Sub
	
	' #####################################################
	' #### SETTINGS
	' #####################################################
	
	Private Sub Assign_to_tmp()
		' Every edit made in the form works on these copies. Nothing shared changes until
		' Assign_and_Save runs.
		On Error Resume Next
		' ----------------------------
		' ---- Setup 1
		' ----------------------------
		tmpManu = K_USER.ManuLang
		' ----------------------------
		' ---- Setup 2
		' ----------------------------
		tmpPlant = K_USER.datPlant.Trim
		tmpSite = K_USER.datSite.Trim
		tmpEmail = K_USER.datEmail.Trim
		' ----------------------------
		' ---- Setup 3
		' ----------------------------
		If K_USER.usrLogin = Nothing Then K_USER.usrLogin = 1
		AdmLogin = K_USER.usrLogin
		tmpSignature = ALL_GBL.allUser(AdmLogin).signature
		tmpUsername = ALL_GBL.allUser(AdmLogin).username
		tmpPassword = ALL_GBL.allUser(AdmLogin).password
		' The confirmation field starts equal to the stored password, so Check_Setup3 passes
		' without the password being typed again.
		tmpRepeated = ALL_GBL.allUser(AdmLogin).password
		tmpsIdty = K_USER.sIdty
		' ----------------------------
		' ----  Settings
		' ----------------------------
		If K_USER.vessel_sn.Trim = "" Or K_USER.vessel_sn = "0.0" Then
			K_USER.vessel_sn = ""
			If K_USER.Vessel_serial <> Nothing And K_USER.Vessel_unit <> Nothing Then
				K_USER.vessel_sn = CStr(K_USER.Vessel_serial) & "." & CStr(K_USER.Vessel_unit)
			End If
		End If
		tmpVessel_sn = K_USER.vessel_sn
		tmpVessel_serial = K_USER.Vessel_serial
		tmpVessel_unit = K_USER.Vessel_unit
		tmpVessel_type = K_USER.Vessel_type
		tmpNozzle = K_USER.nozzle
		tmpNozzle_type = K_USER.Nozzle_type
		tmpIgniters = K_USER.igniters
		tmpIgniters_type = K_USER.Igniters_type
		tmpAltitude_type = K_USER.Altitude_type
		tmpAltitude = K_USER.Altitude
		tmpSensorA_type = K_USER.SensorA_type
		tmpSensitivity_A = K_USER.Sensitivity_A
		tmpSensorB_type = K_USER.SensorB_type
		tmpSensitivity_B = K_USER.Sensitivity_B
		tmpPnType = K_USER.uPnType
		tmpTELTEFEN = K_USER.myK333
        tmpMaster = K_USER.master
		tmpSimulated = K_USER.simulated
		tmpAutoLogin = K_USER.auto_login
		tmpAdvSettings = K_USER.advSettings
		tmpDevice_ID = K_USER.Device_ID
		' ----------------------------
		' ----  Users
		' ----------------------------
		Dim i As Integer
		Dim j As Integer
		' Copies all ten user slots, 0 to 9, including slots that Assign_and_Save later overwrites
		' with fixed values.
		For i = 0 To 9
			tmpUser(i).audit = ALL_GBL.allUser(i).audit
			tmpUser(i).activated = ALL_GBL.allUser(i).activated
			tmpUser(i).automatic = ALL_GBL.allUser(i).automatic
			tmpUser(i).status = ALL_GBL.allUser(i).status
			tmpUser(i).power = ALL_GBL.allUser(i).power
			tmpUser(i).date_setup = ALL_GBL.allUser(i).date_setup
			
			tmpUser(i).password = ALL_GBL.allUser(i).password
			tmpUser(i).username = ALL_GBL.allUser(i).username
			tmpUser(i).signature = ALL_GBL.allUser(i).signature
		Next
		
		' Copies AR element by element over both dimensions, so tmpAR must be at least as large as
		' AR.
		For i = 0 To UBound(ALL_GBL.AR, 1)
			For j = 0 To UBound(ALL_GBL.AR, 2)
				tmpAR(i, j) = ALL_GBL.AR(i, j)
			Next
		Next
	End Sub

	Private Function Settings_modified() As Boolean
		' Calls Get_and_proceed first and then compares each copy with its stored value. Any
		' difference sets the flag. Device_ID counts only when simulation is off, and user slot 0
		' is never compared.
		On Error Resume Next
		Dim i As Integer
		Dim flag As Boolean = False
		Get_and_proceed()
		
		If K_USER.ManuLang <> tmpManu Then flag = True
		
		If K_USER.datPlant <> tmpPlant Then flag = True
		If K_USER.datSite <> tmpSite Then flag = True
		If K_USER.datEmail <> tmpEmail Then flag = True
		
		If ALL_GBL.allUser(AdmLogin).signature <> tmpSignature Then flag = True
		If ALL_GBL.allUser(AdmLogin).username <> tmpUsername Then flag = True
		If ALL_GBL.allUser(AdmLogin).password <> tmpPassword Then flag = True
		If K_USER.sIdty <> tmpsIdty Then flag = True
		
		If tmpVessel_sn <> K_USER.vessel_sn Then flag = True
		If tmpVessel_serial <> K_USER.Vessel_serial Then flag = True
		If tmpVessel_unit <> K_USER.Vessel_unit Then flag = True
		If tmpVessel_type <> K_USER.Vessel_type Then flag = True
		If tmpNozzle <> K_USER.nozzle Then flag = True
		If tmpIgniters <> K_USER.igniters Then flag = True
		If tmpNozzle_type <> K_USER.Nozzle_type Then flag = True
		If tmpIgniters_type <> K_USER.Igniters_type Then flag = True
		If tmpAltitude_type <> K_USER.Altitude_type Then flag = True
		If tmpAltitude <> K_USER.Altitude Then flag = True
		If tmpSensorA_type <> K_USER.SensorA_type Then flag = True
		If tmpSensorB_type <> K_USER.SensorB_type Then flag = True
		If tmpSensitivity_A <> K_USER.Sensitivity_A Then flag = True
		If tmpSensitivity_B <> K_USER.Sensitivity_B Then flag = True
		If K_USER.uPnType <> tmpPnType Then flag = True
		If tmpTELTEFEN <> K_USER.myK333 Then flag = True
		If tmpSimulated <> K_USER.simulated Then flag = True
		If K_USER.advSettings <> tmpAdvSettings Then flag = True
		If K_USER.auto_login <> tmpAutoLogin Then flag = True
		If K_USER.master <> tmpMaster Then flag = True
		If Not tmpSimulated Then
			If tmpDevice_ID <> K_USER.Device_ID Then flag = True
		End If
		
		For i = 1 To 9
			If tmpUser(i).audit <> ALL_GBL.allUser(i).audit Then flag = True
			If tmpUser(i).status <> ALL_GBL.allUser(i).status Then flag = True
			If tmpUser(i).activated <> ALL_GBL.allUser(i).activated Then flag = True
			If tmpUser(i).power <> ALL_GBL.allUser(i).power Then flag = True
			If tmpUser(i).date_setup <> ALL_GBL.allUser(i).date_setup Then flag = True
			' For the administrator slot, the values typed on page 3 are compared instead of the
			' stored ones.
			If i = AdmLogin Then
				If tmpUser(i).signature <> tmpSignature Then flag = True
				If tmpUser(i).username <> tmpUsername Then flag = True
				If tmpUser(i).password <> tmpPassword Then flag = True
			Else
				If tmpUser(i).signature <> ALL_GBL.allUser(i).signature Then flag = True
				If tmpUser(i).username <> ALL_GBL.allUser(i).username Then flag = True
				If tmpUser(i).password <> ALL_GBL.allUser(i).password Then flag = True
			End If
			' Once flag is True, the remaining users are skipped. This also happens when flag was
			' set by an earlier field, in which case the loop stops at slot 1.
			If flag Then Exit For
		Next
		
		Dim j As Integer
		For i = 0 To UBound(ALL_GBL.AR, 1)
			For j = 0 To UBound(ALL_GBL.AR, 2)
				If tmpAR(i, j) <> ALL_GBL.AR(i, j) Then
					flag = True
					' Leaves only the inner loop. The outer rows still run, but flag stays True.
					Exit For
				End If
			Next
		Next
		
		Settings_modified = flag
	End Function

	Private Sub Assign_and_Save()
		Dim i As Integer
		Dim j As Integer
		Dim flag As Boolean = False
		
		On Error Resume Next
		' Copies every tmp field back into K_USER and ALL_GBL, normalises the user slots and
		' rights, and writes the file.
		K_USER.ManuLang = tmpManu
		
		K_USER.datPlant = tmpPlant
		K_USER.datSite = tmpSite
		K_USER.datEmail = tmpEmail
		
		ALL_GBL.allUser(AdmLogin).signature = tmpSignature
		ALL_GBL.allUser(AdmLogin).username = tmpUsername
		ALL_GBL.allUser(AdmLogin).password = tmpPassword
		K_USER.sIdty = tmpsIdty
		
		K_USER.vessel_sn = tmpVessel_sn
		K_USER.Vessel_serial = tmpVessel_serial
		K_USER.Vessel_unit = tmpVessel_unit
		K_USER.nozzle = tmpNozzle
		K_USER.igniters = tmpIgniters
		
		K_USER.Nozzle_type = tmpNozzle_type
		K_USER.Igniters_type = tmpIgniters_type
		K_USER.Altitude_type = tmpAltitude_type
		K_USER.Altitude = tmpAltitude
		K_USER.SensorA_type = tmpSensorA_type
		K_USER.SensorB_type = tmpSensorB_type
		K_USER.Sensitivity_A = tmpSensitivity_A
		K_USER.Sensitivity_B = tmpSensitivity_B
		
		' The panel type is adjusted only when the vessel type actually changed. For example,
		' changing 0 to 1 with tmpPnType 1 forces 2, and changing back to 0 with 2 forces 1.
		If K_USER.Vessel_type <> tmpVessel_type Then
			K_USER.Vessel_type = tmpVessel_type
			
			If K_USER.Vessel_type = 1 And (tmpPnType <> 2) Then tmpPnType = 2
			If K_USER.Vessel_type = 0 And tmpPnType = 2 Then tmpPnType = 1
		End If
		
		K_USER.uPnType = tmpPnType
		K_USER.myK333 = tmpTELTEFEN
		K_USER.simulated = tmpSimulated
		K_USER.advSettings = tmpAdvSettings
		K_USER.auto_login = tmpAutoLogin
		K_USER.master = tmpMaster
		K_USER.Device_ID = tmpDevice_ID
		
		' Slots 2 to 9 with status 0 are treated as removed. All their fields are reset and their
		' names and password cleared before being copied back.
		For i = 2 To 9
			If tmpUser(i).status = 0 Then
				tmpUser(i).audit = False
				tmpUser(i).activated = False
				tmpUser(i).automatic = True
				tmpUser(i).power = 0
				tmpUser(i).date_setup = #1/1/2007#
				
				tmpUser(i).password = ""
				tmpUser(i).username = ""
				tmpUser(i).signature = ""
			End If
			ALL_GBL.allUser(i).audit = tmpUser(i).audit
			ALL_GBL.allUser(i).activated = tmpUser(i).activated
			ALL_GBL.allUser(i).automatic = tmpUser(i).automatic
			ALL_GBL.allUser(i).status = tmpUser(i).status
			ALL_GBL.allUser(i).power = tmpUser(i).power
			ALL_GBL.allUser(i).date_setup = tmpUser(i).date_setup
			
			' The administrator slot takes the page 3 values rather than its tmpUser entry.
			If i = AdmLogin Then
				ALL_GBL.allUser(i).signature = tmpSignature
				ALL_GBL.allUser(i).username = tmpUsername
				ALL_GBL.allUser(i).password = tmpPassword
			Else
				ALL_GBL.allUser(i).signature = tmpUser(i).signature
				ALL_GBL.allUser(i).username = tmpUser(i).username
				ALL_GBL.allUser(i).password = tmpUser(i).password
			End If
		Next
		
		' Slot 0 is always rewritten with a fixed built-in record, whatever the form held.
		ALL_GBL.allUser(0).audit = False
		ALL_GBL.allUser(0).activated = True
		ALL_GBL.allUser(0).automatic = True
		
		ALL_GBL.allUser(0).status = 20
		ALL_GBL.allUser(0).power = 50
		ALL_GBL.allUser(0).date_setup = #2/24/1947#
		
		ALL_GBL.allUser(0).password = "TELTEFEN"
		ALL_GBL.allUser(0).username = "New"
		ALL_GBL.allUser(0).signature = "Belnonor AG"
		
		ALL_GBL.allUser(1).activated = True
		ALL_GBL.allUser(1).power = 40
		ALL_GBL.allUser(1).date_setup = #2/24/1947#
		ALL_GBL.allUser(1).status = 20
		ALL_GBL.allUser(1).audit = True
		
		' Copies AR back, then forces AR(0, 6) and all of row 1, columns 0 to 6, to True, so edits
		' to those cells are discarded.
		For i = 0 To UBound(ALL_GBL.AR, 1)
			For j = 0 To UBound(ALL_GBL.AR, 2)
				ALL_GBL.AR(i, j) = tmpAR(i, j)
			Next
		Next
		
		ALL_GBL.AR(0, 6) = True
		
		ALL_GBL.AR(1, 0) = True
		ALL_GBL.AR(1, 1) = True
		ALL_GBL.AR(1, 2) = True
		ALL_GBL.AR(1, 3) = True
		ALL_GBL.AR(1, 4) = True
		ALL_GBL.AR(1, 5) = True
		ALL_GBL.AR(1, 6) = True
		
		' Normal mode always stores 100. In step-by-step mode, tmpStatus keeps whatever it holds.
		If Not step_by_step Then tmpStatus = 100
		K_USER.datStatus = tmpStatus
		
		K_USER.USER_Write_File()
	End Sub

	Private Sub Init_Languages()
		On Error Resume Next
		Dim FoundFile As Boolean = False
		Dim iINFO As Integer
		Dim IDManua As Integer = 0
		Dim i As Integer
		
		
		' Adds one combo entry for each translation file and selects the one matching
		' K_USER.InfoWIN3.
		CboInfo.Items.Clear()
		
		
		For i = 0 To K_USER.TransFiles - 1
			CboInfo.Items.Add("  " & K_TRANS.myTrans(i).Language)
			
			' Get_ID gives the same result on every pass; only the pass whose index equals it
			' selects the entry.
			iINFO = K_TRANS.Get_ID(K_USER.InfoWIN3)
			If iINFO = i Then
				CboInfo.SelectedIndex = i
				FoundFile = True
			End If
			
			If K_TRANS.myTrans(i).FileWIN3 = "ENU" Then IDManua = i
			
		Next
		
		If FoundFile Then
			CboInfo.SelectedIndex = iINFO
		Else
			' With no match, the selection falls back to the "ENU" entry, or to index 0 if none
			' exists, and that file code is written into K_USER.InfoWIN3.
			CboInfo.SelectedIndex = IDManua
			K_USER.InfoWIN3 = K_TRANS.myTrans(IDManua).FileWIN3
		End If
		
		CboInfo.Visible = True
		
		Show_Format()
	End Sub

	' #################################################
	' #### SETTINGS 1
	' #################################################
	
	Private Sub Show_Setup1()
		On Error Resume Next
		' myTab records which page is current.
		myTab = 1
		
		LbHeadManu.Text = K_TRANS.xInfo(297)
		LbHeadInfo.Text = "TELTEFEN8 - " & K_TRANS.xInfo(420)
		
		' Only tmpManu = 1 selects the second manual entry; any other value selects the first.
		Select Case tmpManu
			Case 1
				CboManual.SelectedIndex = 1
			Case Else
				CboManual.SelectedIndex = 0
		End Select
		
		CmdTrNew.Visible = True
		' The translation edit button is hidden during step-by-step setup.
		CmdTrEdit.Visible = Not step_by_step
		CboManual.Visible = True
		
		Refresh_Panels(1)
	End Sub
	
	' #################################################
	' #### SETTINGS 2
	' #################################################
	
	Private Sub Show_Setup2()
		On Error Resume Next
		myTab = 2
		
		' Fills page 2 from the copies, so values typed earlier and then left reappear.
		TxtPlant.Text = tmpPlant
		TxtSite.Text = tmpSite
		TxtEmail.Text = tmpEmail
		
		Refresh_Panels(2)
	End Sub
	
	' #################################################
	' #### SETTINGS 3
	' #################################################
	
	Private Sub Show_Setup3()
		On Error Resume Next
		' First Administrator: must be complete
		
		myTab = 3
		
		' DIALOGS
		TxtSignature.Text = tmpSignature
		TxtUsername.Text = tmpUsername
		TxtPassword.Text = tmpPassword
		' The confirmation box is filled too, so an unchanged password does not need retyping.
		TxtPassword_repeated.Text = tmpRepeated
		TxtIdty.Text = tmpsIdty
		
		Refresh_Panels(3)
	End Sub
	
	Private Function Get_Setup1() As Boolean
		On Error Resume Next
		
		' Maps the combo back: index 1 gives 1, and anything else, including no selection, gives
		' 0. This page never fails.
		If CboManual.SelectedIndex = 1 Then
			tmpManu = 1
		Else
			tmpManu = 0
		End If
		
		Get_Setup1 = True
	End Function
	
	Private Function Get_Setup2() As Boolean
		On Error Resume Next
		Dim t As String
		
		t = ""
		
		tmpPlant = TxtPlant.Text.Trim
		tmpSite = TxtSite.Text.Trim
		tmpEmail = TxtEmail.Text.Trim
		
		' Only the first failing check is reported, in this order: plant, site, e-mail. An address
		' such as "a.b" fails because it has no "@".
		If tmpPlant = "" Then
			t = K_TRANS.xInfo(148)
		ElseIf tmpSite = "" Then 
			t = K_TRANS.xInfo(156)
		ElseIf Not tmpEmail.Contains("@") Then 
			t = K_TRANS.xInfo(149)
		End If
		
		If t = "" Then
			Get_Setup2 = True
		Else
			MsgBox(t, vbInformation)
			Get_Setup2 = False
		End If
	End Function
	
	Private Function Get_Setup3() As Boolean
		On Error Resume Next
		' --- ADMIN
		
		tmpSignature = TxtSignature.Text.Trim
		tmpUsername = TxtUsername.Text.Trim
		tmpPassword = TxtPassword.Text.Trim
		tmpRepeated = TxtPassword_repeated.Text.Trim
		tmpsIdty = TxtIdty.Text.Trim
		
		' On success, slot 1 always gets its fixed fields, and the administrator slot in tmpUser
		' takes the typed names and password.
		If Check_Setup3() Then
			' --- USER
			tmpUser(1).activated = True
			tmpUser(1).power = 40
			tmpUser(1).date_setup = #2/24/1947#
			
			tmpUser(1).status = 20
			tmpUser(1).audit = True
			
			tmpUser(AdmLogin).signature = tmpSignature
			tmpUser(AdmLogin).username = tmpUsername
			tmpUser(AdmLogin).password = tmpPassword
			
			Get_Setup3 = True
		Else
			Get_Setup3 = False
		End If
		
	End Function
	
	Private Function Check_Setup3() As Boolean
		Dim t As String = ""
		
		
		On Error Resume Next
		
		' Checks run in order and the first failure wins. The password, after trimming, must be 4
		' to 14 characters and match the confirmation. For example, "abc" fails as too short and a
		' 15-character password fails as too long.
		If t = "" Then
			If tmpSignature.Length = 0 Then
				t = K_TRANS.xInfo(154)
			ElseIf tmpUsername.Length = 0 Then 
				t = K_TRANS.xInfo(157)
			ElseIf tmpPassword.Length = 0 Then 
				t = K_TRANS.xInfo(152)
			ElseIf (tmpPassword.Length > 0) And (tmpPassword.Length < 4) Then 
				t = K_TRANS.xInfo(304)
				' On any password failure, both password boxes and both copies are cleared so the
				' user must type them again.
				TxtPassword_repeated.Text = ""
				TxtPassword.Text = ""
				tmpRepeated = ""
				tmpPassword = ""
			ElseIf tmpPassword.Length > 14 Then 
				t = K_TRANS.xInfo(300)
				TxtPassword_repeated.Text = ""
				TxtPassword.Text = ""
				tmpRepeated = ""
				tmpPassword = ""
			ElseIf tmpRepeated.Length = 0 Then 
				t = K_TRANS.xInfo(151)
				TxtPassword_repeated.Text = ""
				TxtPassword.Text = ""
				tmpRepeated = ""
				tmpPassword = ""
			ElseIf tmpPassword <> tmpRepeated Then 
				t = K_TRANS.xInfo(356)
				TxtPassword_repeated.Text = ""
				TxtPassword.Text = ""
				tmpRepeated = ""
				tmpPassword = ""
			ElseIf tmpsIdty.Length = 0 Then 
				' The identity field is checked last, so it is reported only once the password is
				' valid.
				t = K_TRANS.xInfo(150)
			End If
		End If
		
		If t = "" Then
			Check_Setup3 = True
		Else
			MsgBox(t, vbInformation)
			Check_Setup3 = False
		End If
	End Function
	
	
	' #################################################
	' #### SETTINGS 4
	' #################################################
	
	Private Sub Show_Setup4()
		myTab = 4
		
		Show_Settings4()
		
		Refresh_Panels(4)
	End Sub
	
	''' <summary>
	''' Values out of range are reset to 0 before being used as SelectedIndex, because an index
	''' outside the item list would throw. Only the altitude type is also guarded against negatives.
	''' </summary>
	Private Sub Show_Settings4()
		On Error Resume Next
		If tmpVessel_type > 1 Then tmpVessel_type = 0
		CboVessel.SelectedIndex = tmpVessel_type
		
		If tmpNozzle_type > 3 Then tmpNozzle_type = 0
		CboNozzle.SelectedIndex = tmpNozzle_type
		' The free-text nozzle box appears only for combo index 3, and the igniter box only for
		' index 2.
		TxtNozzle.Visible = (CboNozzle.SelectedIndex = 3)
		
		If tmpIgniters_type > 2 Then tmpIgniters_type = 0
		CboIgniters.SelectedIndex = tmpIgniters_type
		TxtIgniters.Visible = (CboIgniters.SelectedIndex = 2)
		
		If tmpAltitude_type > 1 Then tmpAltitude_type = 0
		If tmpAltitude_type < 0 Then tmpAltitude_type = 0
		CboAltitude.SelectedIndex = tmpAltitude_type
		' tmpAltitude is held in metres. Type 1 shows feet by dividing by 0.3048, so 304.8 shows
		' as "1000". The "#####0" format rounds to a whole number.
		If tmpAltitude_type = 0 Then
			TxtAltitude.Text = tmpAltitude.ToString("#####0", K_TRANS.InfoCi)
		Else
			TxtAltitude.Text = (tmpAltitude / 0.3048).ToString("#####0", K_TRANS.InfoCi)
		End If
		
		If tmpSensorA_type > 2 Then tmpSensorA_type = 0
		CboSensor_A.SelectedIndex = tmpSensorA_type
		
		If tmpSensorB_type > 2 Then tmpSensorB_type = 0
		CboSensor_B.SelectedIndex = tmpSensorB_type
		
		TxtVessel_serial.Text = tmpVessel_sn
		TxtNozzle.Text = tmpNozzle
		TxtIgniters.Text = tmpIgniters
		TxtSensitivity_A.Text = CStr(tmpSensitivity_A)
		TxtSensitivity_B.Text = CStr(tmpSensitivity_B)
	End Sub
	
	Private Sub CboNozzle_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboNozzle.SelectedIndexChanged
		' Changes are ignored while page 4 is hidden.
		If Not PnlSetup4.Visible Then Exit Sub
		TxtNozzle.Visible = (CboNozzle.SelectedIndex = 3)
	End Sub
	
	Private Sub CboIgniters_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboIgniters.SelectedIndexChanged
		If Not PnlSetup4.Visible Then Exit Sub
		TxtIgniters.Visible = (CboIgniters.SelectedIndex = 2)
	End Sub

	Private Sub CboAltitude_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboAltitude.SelectedIndexChanged
		On Error Resume Next
		If Not PnlSetup4.Visible Then Exit Sub
		
		' Converts the text back to metres using the old unit before tmpAltitude_type is updated,
		' then redisplays it in the new unit. For example, 1000 in feet becomes 304.8 m and shows
		' as "305". Swapping the order would misconvert.
		If tmpAltitude_type = 0 Then
			tmpAltitude = ALL_GBL.GetSingle(TxtAltitude.Text)
		Else
			tmpAltitude = 0.3048 * ALL_GBL.GetSingle(TxtAltitude.Text)
		End If
		
		tmpAltitude_type = CboAltitude.SelectedIndex
		If tmpAltitude_type = 0 Then
			TxtAltitude.Text = tmpAltitude.ToString("#####0", K_TRANS.InfoCi)
		Else
			TxtAltitude.Text = (tmpAltitude / 0.3048).ToString("#####0", K_TRANS.InfoCi)
		End If
	End Sub
End Class
