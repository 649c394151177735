' Runs the later pages of a setup wizard: vessel and sensor data, pneumatic layout, interface and
' simulation mode, driver check, CAN device choice, the user table and the rights table. Show_
' routines set myTab, fill the page's controls from the shared tmp fields and call Refresh_Panels.
' Get_ routines copy the controls back into those fields and return whether the page may be left.
' Grid rows map to 1-based arrays: grid row r holds tmpUser(r + 1), and rights row r holds
' tmpAR(column - 1, r + 1).
Imports System.Windows.Forms.DataGridView
Partial Friend Class K_SETT
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Reads page 4 into the tmp fields and validates it. Messages are collected in price_str, and
	''' a later one overwrites an earlier one, so at most one is shown. Sensor A's range message
	''' replaces sensor B's, and the required-field checks at the end replace both. Returns True
	''' only when nothing was collected.
	''' </summary>
	Private Function Get_Setup4() As Boolean
		Dim price_str As String
		Dim s_len, ind As Integer
		price_str = ""
		On Error Resume Next
		' A combo with no selection (SelectedIndex -1) keeps the type stored in K_USER.
		tmpVessel_type = K_USER.Vessel_type
		If CboVessel.SelectedIndex >= 0 Then
			tmpVessel_type = CboVessel.SelectedIndex
		End If

		tmpVessel_sn = TxtVessel_serial.Text.Trim
		' Splits the serial text at its first "/", else ".", else ",", else space. "1234/5" gives
		' serial 1234 and unit 5. With 3 characters or fewer, ind stays 0 and the whole text is
		' the serial, so "1/2" is not split. "123/" has nothing after the separator, so it also
		' takes the Else branch.
		With tmpVessel_sn
			s_len = .Length
			If s_len > 3 Then ind = .IndexOf("/")
			If ind < 0 Then ind = .IndexOf(".")
			If ind < 0 Then ind = .IndexOf(",")
			If ind < 0 Then ind = .IndexOf(" ")
			If ind > 0 And s_len > ind + 1 Then
				tmpVessel_serial = GetInteger(.Substring(0, ind))
				tmpVessel_unit = GetInteger(.Substring(ind + 1))
			Else
				tmpVessel_serial = GetInteger(tmpVessel_sn)
				tmpVessel_unit = 0
			End If
		End With

		' Nozzle index 3 and igniter index 2 take free text from the text box instead of the combo
		' text.
		tmpNozzle_type = CboNozzle.SelectedIndex
		If tmpNozzle_type = 3 Then
			tmpNozzle = TxtNozzle.Text.Trim
		Else
			tmpNozzle = CboNozzle.Text.Trim
		End If

		tmpIgniters_type = CboIgniters.SelectedIndex
		If tmpIgniters_type = 2 Then
			tmpIgniters = TxtIgniters.Text.Trim
		Else
			tmpIgniters = CboIgniters.Text.Trim
		End If

		tmpAltitude_type = K_USER.Altitude_type
		If CboAltitude.SelectedIndex >= 0 Then
			tmpAltitude_type = CboAltitude.SelectedIndex
		End If
		' Type 0 keeps the value as typed. Other types multiply by the feet-to-metre factor, so
		' 1000 becomes 304.8. The later check rejects results under 1, so 3 typed with the factor
		' gives 0.9144 and fails.
		If tmpAltitude_type = 0 Then
			tmpAltitude = GetSingle(TxtAltitude.Text)
		Else
			tmpAltitude = 0.3048 * GetSingle(TxtAltitude.Text)
		End If

		tmpSensorA_type = K_USER.SensorA_type
		If CboSensor_A.SelectedIndex >= 0 Then
			tmpSensorA_type = CboSensor_A.SelectedIndex
		End If

		tmpSensorB_type = K_USER.SensorB_type
		If CboSensor_B.SelectedIndex >= 0 Then
			tmpSensorB_type = CboSensor_B.SelectedIndex
		End If

		' Sensitivities are stored as negatives whatever sign is typed, so "35" and "-35" both
		' give -35.
		tmpSensitivity_A = -Math.Abs(GetSingle(TxtSensitivity_A.Text))
		tmpSensitivity_B = -Math.Abs(GetSingle(TxtSensitivity_B.Text))

		' Allowed range by sensor type: type 0 from -44.4 to -29.6, type 1 from -96 to -64, any
		' other type from -200 to -10. For example, -35 passes type 0 but fails type 1 because it
		' is above -64.
		If tmpSensorB_type = 0 Then
			If tmpSensitivity_B > -29.6 Or tmpSensitivity_B < -44.4 Then price_str = "B: " & K_TRANS.xInfo(559)
		ElseIf tmpSensorB_type = 1 Then
			If tmpSensitivity_B > -64 Or tmpSensitivity_B < -96 Then price_str = "B: " & K_TRANS.xInfo(560)
		Else
			If tmpSensitivity_B > -10 Or tmpSensitivity_B < -200 Then price_str = "B: " & K_TRANS.xInfo(153)
		End If

		If tmpSensorA_type = 0 Then
			If tmpSensitivity_A > -29.6 Or tmpSensitivity_A < -44.4 Then price_str = "A: " & K_TRANS.xInfo(559)
		ElseIf tmpSensorA_type = 1 Then
			If tmpSensitivity_A > -64 Or tmpSensitivity_A < -96 Then price_str = "A: " & K_TRANS.xInfo(560)
		Else
			If tmpSensitivity_A > -10 Or tmpSensitivity_A < -200 Then price_str = "A: " & K_TRANS.xInfo(153)
		End If

		' Only the first missing required entry is reported, and it replaces any sensitivity
		' message.
		If tmpVessel_sn = "" Then
			price_str = K_TRANS.xInfo(155)
		ElseIf tmpNozzle_type = 3 And tmpNozzle = "" Then
			price_str = K_TRANS.xInfo(500)
		ElseIf tmpIgniters_type = 2 And tmpIgniters = "" Then
			price_str = K_TRANS.xInfo(499)
		ElseIf tmpAltitude < 1 Then
			price_str = K_TRANS.xInfo(147)
		End If

		If price_str = "" Then
			Get_Setup4 = True
			Exit Function
		End If

		MsgBox(price_str, MsgBoxStyle.Information)
		Get_Setup4 = False
	End Function

	''' <summary>
	''' Vessel type 0 offers two pneumatic choices (0 or 1), so a stored 2 is turned into 1. Other
	''' vessel types set code 2 and hide the choice.
	''' </summary>
	Private Sub Show_Setup5()
		myTab = 5
		On Error Resume Next
		If tmpVessel_type = 0 Then
			If tmpPnType = 2 Then
				tmpPnType = 1
			End If
			Opt310.Checked = (tmpPnType = 0)
			Opt311.Checked = (tmpPnType = 1)
			LbPneum.Visible = True
			Opt310.Visible = True
			Opt311.Visible = True
		Else
			tmpPnType = 2
			LbPneum.Visible = False
			Opt310.Visible = False
			Opt311.Visible = False
		End If
		Show_Settings5()
		Refresh_Panels(5)
	End Sub

	''' <summary>
	''' Shows one of three panels. Vessel type 1 returns before SetCode, so it keeps code 2. For any
	''' other vessel type, SetCode rewrites tmpPnType to 0 or 1 from the panel shown, so a 2
	''' arriving here leaves as 0.
	''' </summary>
	Private Sub Show_Settings5()
		On Error Resume Next
		If tmpVessel_type = 1 Then
			tmpPnType = 2
			PnlSetup5_310.Visible = False
			PnlSetup5_311.Visible = False
			PnlSetup5_1m3.Visible = True
			PnlSetup5_1m3.BringToFront()
			Exit Sub
		End If
		PnlSetup5_1m3.Visible = False
		If tmpPnType = 1 Then
			PnlSetup5_310.Visible = False
			PnlSetup5_311.Visible = True
			PnlSetup5_311.BringToFront()
			SetCode(PnlSetup5_311)
		Else
			PnlSetup5_311.Visible = False
			PnlSetup5_310.Visible = True
			PnlSetup5_310.BringToFront()
			SetCode(PnlSetup5_310)
		End If
	End Sub

	' Sets the pneumatic code that the shown panel stands for: 1 for the 311 panel, else 0.
	Private Sub SetCode(ByVal pnl As Panel)
		tmpPnType = If(pnl Is PnlSetup5_311, 1, 0)
	End Sub

	''' <summary>
	''' Reacts only for vessel type 0 while page 5 is visible. Changes made to Checked from code
	''' while the page is hidden do not alter tmpPnType.
	''' </summary>
	Private Sub Opt310_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Opt310.CheckedChanged
		On Error Resume Next
		If tmpVessel_type <> 0 Then
			Exit Sub
		End If
		If Not PnlSetup5.Visible Then
			Exit Sub
		End If
		tmpPnType = 0
		Show_Settings5()
	End Sub

	Private Sub Opt311_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Opt311.CheckedChanged
		On Error Resume Next
		If tmpVessel_type <> 0 Then
			Exit Sub
		End If
		If Not PnlSetup5.Visible Then
			Exit Sub
		End If
		tmpPnType = 1
		Show_Settings5()
	End Sub

	''' <summary>
	''' Always returns True. For vessel type 0 the code is taken again from the radio buttons; if
	''' neither is checked, tmpPnType keeps its value.
	''' </summary>
	Private Function Get_Setup5() As Boolean
		Get_Setup5 = True
		On Error Resume Next
		If tmpVessel_type = 0 Then
			If Opt311.Checked Then
				tmpPnType = 1
			ElseIf Opt310.Checked Then
				tmpPnType = 0
			End If
		End If
	End Function

	''' <summary>
	''' Both options are enabled again here, whatever was set elsewhere.
	''' </summary>
	Private Sub Show_Setup6()
		myTab = 6
		On Error Resume Next
		Opt_TELTEFEN.Enabled = True
		Opt_TELTEFEN_simulated.Enabled = True
		' 333 is the only value this form assigns. For any other tmpTELTEFEN, neither option is
		' changed here.
		If tmpTELTEFEN = 333 And tmpSimulated Then
			Opt_TELTEFEN_simulated.Checked = True
		ElseIf tmpTELTEFEN = 333 And Not tmpSimulated Then
			Opt_TELTEFEN.Checked = True
		End If
		Show_Settings6()
		Refresh_Panels(6)
	End Sub

	''' <summary>
	''' When going forward outside step_by_step mode, the real-interface choice sets tmpStatus to 70
	''' when no valid driver is found. Otherwise it sets 80 and takes the chosen CAN device through
	''' Get_CAN. Simulation sets 90. Going back, or step_by_step mode, records only the choice. The
	''' three check boxes are copied in every case, and the function always returns True.
	''' </summary>
	Private Function Get_Setup6(ByVal goBack As Boolean) As Boolean
		On Error Resume Next
		If Not goBack And Not step_by_step Then
			If Opt_TELTEFEN.Checked Then
				tmpTELTEFEN = 333
				' Check_Peak runs only when the driver is not yet marked valid. The flag is read
				' again right after, so the status follows the result of that check.
				If Not K_USER.Peak_valid Then pVersion = Check_Peak()
				If Not K_USER.Peak_valid Then
					tmpStatus = 70
				Else
					tmpStatus = 80
					Get_CAN()
				End If
				tmpSimulated = False
			Else
				tmpSimulated = True
				tmpTELTEFEN = 333
				tmpStatus = 90
			End If
		Else
			If Opt_TELTEFEN.Checked Then
				tmpTELTEFEN = 333
				tmpSimulated = False
			Else
				tmpSimulated = True
				tmpTELTEFEN = 333
			End If
		End If
		tmpAdvSettings = Chk_electronic.Checked
		tmpAutoLogin = Chk_autologin.Checked
		tmpMaster = Chk_master.Checked
		Get_Setup6 = True
	End Function

	Private Sub Show_Settings6()
		Chk_master.Checked = tmpMaster
		Chk_autologin.Checked = tmpAutoLogin
		Chk_electronic.Checked = tmpAdvSettings
	End Sub

	''' <summary>
	''' Cancel is the default button, so pressing Enter leaves the settings unchanged. On OK the
	''' three defaults are pushed into the check boxes and the user record is flagged as modified.
	''' </summary>
	Private Sub CmdDefaultSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdDefaultSettings.Click
		Dim result As MsgBoxResult
		result = MsgBox(K_TRANS.xInfo(119) & "?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.OkCancel + MsgBoxStyle.Question)
		If result = MsgBoxResult.Ok Then
			tmpAdvSettings = False
			tmpAutoLogin = True
			tmpMaster = True
			Show_Settings6()
			K_USER.User_modified = True
		End If
	End Sub

	''' <summary>
	''' Every driver control is hidden first, then one group is shown: the simulation note, the
	''' installed driver version, or the install instructions with their buttons. Check_Peak runs
	''' each time this page opens in real mode, which refreshes pVersion.
	''' </summary>
	Private Sub Show_Driver()
		myTab = 7
		On Error Resume Next
		LbC_1.Visible = False
		LbC_3.Visible = False
		LbWin.Visible = False
		LbSep.Visible = False
		OS64.Visible = False
		OS32.Visible = False
		LbPeak.Visible = False
		CmdPeakCancel.Visible = False
		CmdPeakInstall.Visible = False
		If tmpSimulated Then
			LbPeak.Text = K_TRANS.xInfo(134)
			LbPeak.Visible = True
			LbPeak.BringToFront()
		Else

			pVersion = Check_Peak()
			If K_USER.Peak_valid Then
				LbPeak.Text = K_TRANS.xInfo(132) & "  " & pVersion
				LbPeak.Visible = True
				LbPeak.BringToFront()
			Else
				LbC_1.Visible = True
				LbC_3.Visible = True
				LbWin.Visible = True
				LbSep.Visible = True
				OS64.Visible = True
				OS32.Visible = True
				CmdPeakCancel.Visible = True
				CmdPeakInstall.Visible = True
				CmdPeakInstall.Enabled = True
			End If
		End If
		Refresh_Panels(7)
	End Sub

	''' <summary>
	''' In real mode, lists the devices found by Peak_Search, preselects the one whose ID equals
	''' tmpDevice_ID and falls back to the first. When nothing is found, the combo and CmdID are
	''' replaced by LbCAN. In simulation mode only the explanatory text is shown.
	''' </summary>
	Private Sub Show_CANID()
		myTab = 8
		On Error Resume Next
		PnlCAN0.Visible = False
		PnlCANID.Visible = True
		PnlCANID.BringToFront()
		If Not tmpSimulated Then
			PnlCAN0.Visible = False
			PicWait.Visible = True
			' Paints the wait image before the search blocks the UI thread.
			PicWait.Refresh()
			CboDevice.Items.Clear()
			CAN_cnt = 0
			CAN_cnt = Peak_Search(CAN_cnt)
			' Caps the count at the array's upper bound so cboDevice_ID(k) stays in range. With a
			' bound of 8 and 10 devices found, only the first 8 are listed.
			If CAN_cnt > UBound(cboDevice_ID) Then
				CAN_cnt = UBound(cboDevice_ID)
			End If
			If CAN_cnt > 0 Then
				Dim k, dd As Integer
				For k = 1 To CAN_cnt
					dd = CAN_search(k).uniqueID
					cboDevice_ID(k) = dd
					CboDevice.Items.Add("      " & dd)
				Next
			End If
			Dim found As Boolean = False
			If CAN_cnt > 0 Then
				Dim k As Integer
				For k = 1 To CAN_cnt

					If cboDevice_ID(k) = tmpDevice_ID Then
						' The combo is 0-based while cboDevice_ID starts at 1, hence k - 1. The
						' loop does not stop on a match, so with duplicate IDs the last match is
						' selected.
						CboDevice.SelectedIndex = k - 1
						found = True
					End If
				Next
				If Not found Then CboDevice.SelectedIndex = 0
				LbCAN.Visible = False
				CboDevice.Visible = True
				CmdID.Visible = True

			Else
				CboDevice.Visible = False
				CmdID.Visible = False
				LbCAN.Visible = True
			End If
			PicWait.Visible = False
			PnlCAN0.Visible = True
		Else
			PicWait.Visible = False
			LbCAN.Text = K_TRANS.xInfo(261)
			CboDevice.Visible = False
			CmdID.Visible = False
			LbCAN.Visible = True
			PnlCAN0.Visible = True
		End If
		Refresh_Panels(8)
	End Sub

	''' <summary>
	''' Maps the combo selection back through cboDevice_ID(index). With no selection, index is 0,
	''' tmpDevice_ID is kept and the result is False. A hidden combo means no device was listed, so
	''' the code switches to simulation and reports success.
	''' </summary>
	Private Function Get_CAN() As Boolean
		Dim index As Integer
		On Error Resume Next
		Get_CAN = False
		If Not tmpSimulated Then
			If CboDevice.Visible Then
				index = CboDevice.SelectedIndex + 1
				If index > 0 Then
					tmpDevice_ID = cboDevice_ID(index)
					Get_CAN = True
				End If
			Else
				tmpSimulated = True
				Get_CAN = True
			End If
		Else
			Get_CAN = True
		End If
	End Function

	Private Sub Show_Users()
		myTab = 9
		Show_all_Users()
		Refresh_Panels(9)
	End Sub

	''' <summary>
	''' Combo item order sets the role codes used elsewhere: index 1 to 4 stand for power 15, 20, 30
	''' and 40, and index 0 for none. Column widths sum to 497, so they scale to the panel; a
	''' 994-wide panel doubles each one. Row 0 is read-only, rows 1 to 8 are editable, and row 9 is
	''' a blank gray filler.
	''' </summary>
	Private Sub Init_Users()
		On Error Resume Next
		CboSelect.Visible = False
		CboSelect.Items.Clear()
		CboSelect.Items.Add("-")
		CboSelect.Items.Add(K_TRANS.xInfo(342))
		CboSelect.Items.Add(K_TRANS.xInfo(505))
		CboSelect.Items.Add(K_TRANS.xInfo(475))
		CboSelect.Items.Add(K_TRANS.xInfo(8))

		Dim k, i As Integer
		Dim reduct As Double
		With FgUser
			reduct = PnlUsers.Width / 497
			.SuspendLayout()
			.Rows.Clear()
			' Rows 0 to 9 are addressed below, so 10 rows are added.
			.Rows.Add(10)
			.Columns(0).Width = 30 * reduct
			.Columns(1).Width = 75 * reduct
			.Columns(2).Width = 142 * reduct
			.Columns(3).Width = 100 * reduct
			.Columns(4).Width = 65 * reduct
			.Columns(5).Width = 85 * reduct
			.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
			.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
			.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
			.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
			.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
			.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
			CfgUser_1.HeaderText = K_TRANS.xInfo(571)
			CfgUser_2.HeaderText = K_TRANS.xInfo(492)
			CfgUser_3.HeaderText = K_TRANS.xInfo(25)
			CfgUser_4.HeaderText = K_TRANS.xInfo(145)
			CfgUser_5.HeaderText = K_TRANS.xInfo(503)

			.Rows(0).Height = row_height
			.Rows(0).Cells(0).Value = "1"
			.Rows(0).Cells(0).Style = Style_empty_gray
			.Rows(0).Cells(1).Style = Style_sBlue_left
			.Rows(0).Cells(1).ReadOnly = True
			.Rows(0).Cells(2).Style = Style_sBlue_left
			.Rows(0).Cells(2).ReadOnly = True
			.Rows(0).Cells(3).Style = Style_sBlue_left
			.Rows(0).Cells(3).ReadOnly = True
			.Rows(0).Cells(4).Style = Style_sBlue
			.Rows(0).Cells(4).ReadOnly = True
			.Rows(0).Cells(4).Value = vbNullString
			.Rows(0).Cells(4).Style.NullValue = vbNullString
			.Rows(0).Cells(5).Style = Style_sBlue

			For i = 1 To 8
				.Rows(i).Height = row_height
				.Rows(i).Cells(0).Value = CStr(i + 1)
				.Rows(i).Cells(0).Style = Style_empty_gray
				.Rows(i).Cells(1).Style = Style_white_left
				.Rows(i).Cells(2).Style = Style_white_left
				.Rows(i).Cells(3).Style = Style_white_left
				.Rows(i).Cells(4).Value = vbNullString
				.Rows(i).Cells(4).Style.NullValue = vbNullString
				.Rows(i).Cells(5).Style = Style_sBlue
			Next

			For k = 0 To 5
				.Rows(9).Height = row_height
				.Rows(9).Cells(k).Style = Style_empty_gray
				.Rows(9).Cells(k).ReadOnly = True
				.Rows(9).Cells(k).Value = ""
			Next
			.Rows(9).Cells(4).Value = vbNullString
			.Rows(9).Cells(4).Style.NullValue = vbNullString
			' The height fits only 9 data rows, so row 9 stays below the visible area. The Scroll
			' handler keeps the view pinned to row 0.
			.Height = 9 * row_height + .ColumnHeadersHeight + 2
			.FirstDisplayedCell = .Rows(0).Cells(0)
			.ResumeLayout()
			.Visible = True
		End With
	End Sub

	''' <summary>
	''' User slot i, from 1 to 9, is drawn in grid row i - 1.
	''' </summary>
	Private Sub Show_all_Users()
		Dim k, i As Integer
		For i = 1 To 9
			k = i
			Show_User_row(k)
		Next
	End Sub

	''' <summary>
	''' A role name is shown only for power 15 or more. Activation appears as the "OK" or "Empty"
	''' image, and the status column text is chosen from the status code.
	''' </summary>
	Private Sub Show_User_row(ByVal ii As Integer)
		Dim i As Integer
		i = ii - 1
		On Error Resume Next
		With FgUser
			.SuspendLayout()
			.Rows(i).Cells(1).Value = tmpUser(ii).username
			.Rows(i).Cells(2).Value = tmpUser(ii).signature
			If tmpUser(ii).power >= 15 Then
				.Rows(i).Cells(3).Value = " " & GetAuthorizationName(tmpUser(ii).power)
			Else
				.Rows(i).Cells(3).Value = ""
			End If
			If tmpUser(ii).activated Then
				.Rows(i).Cells(4).Value = ImlSign.Images.Item("OK")
			Else
				.Rows(i).Cells(4).Value = ImlSign.Images.Item("Empty")
			End If
			Select Case (tmpUser(ii).status)
				Case cUserNew
					If tmpUser(ii).activated Then
						.Rows(i).Cells(5).Value = K_TRANS.xInfo(309)
					Else
						.Rows(i).Cells(5).Value = K_TRANS.xInfo(247)
					End If
				Case 20
					.Rows(i).Cells(5).Value = K_TRANS.xInfo(6)
				Case 30
					.Rows(i).Cells(5).Value = K_TRANS.xInfo(247)
				Case 50
					.Rows(i).Cells(5).Value = K_TRANS.xInfo(293)
				Case Else
					.Rows(i).Cells(5).Value = ""
			End Select
			.ResumeLayout()
		End With
	End Sub

	''' <summary>
	''' Copies grid row ii - 1 back into tmpUser(ii) and recomputes its status. Row 0 is always
	''' given power 40.
	''' </summary>
	Private Sub Read_User_row(ByVal ii As Integer)
		Dim tmp_status As Boolean
		Dim i As Integer
		On Error Resume Next
		i = ii - 1
		' The role combo counts only while it is open on this row. Index 0 restores the saved
		' power from allUser.
		If CboSelect.Visible And cbo_row = i Then
			Select Case (CboSelect.SelectedIndex)
				Case 4
					tmpUser(ii).power = 40
				Case 3
					tmpUser(ii).power = 30
				Case 2
					tmpUser(ii).power = 20
				Case 1
					tmpUser(ii).power = 15
				Case Else
					tmpUser(ii).power = allUser(ii).power
			End Select
		End If
		With FgUser
			tmpUser(ii).username = Fg_ReadString(.Rows(i).Cells(1).Value).Trim
			tmpUser(ii).signature = Fg_ReadString(.Rows(i).Cells(2).Value).Trim
			If i < 1 Then tmpUser(ii).power = 40
		End With
		tmp_status = True
		If tmpUser(ii).username = "" Then tmp_status = False
		If tmpUser(ii).signature = "" Then tmp_status = False
		If tmpUser(ii).power < 15 Then tmp_status = False
		' Status rules in order: missing name or signature, or power under 15, gives 0. A changed
		' name gives cUserNew with the password cleared and a new setup date. Status 50 is kept
		' when activated and becomes 30 when not. An empty password gives cUserNew, otherwise
		' status is 20 when activated and 30 when not. For example, an unchanged activated user
		' with a password gets 20.
		If Not tmp_status Then
			tmpUser(ii).status = 0
		ElseIf tmpUser(ii).username <> allUser(ii).username Then
			tmpUser(ii).status = cUserNew
			tmpUser(ii).password = ""
			tmpUser(ii).date_setup = Now
			tmpUser(ii).automatic = True
		ElseIf tmpUser(ii).status = 50 And tmpUser(ii).activated Then
		ElseIf tmpUser(ii).status = 50 And Not tmpUser(ii).activated Then
			tmpUser(ii).status = 30
		ElseIf tmpUser(ii).password = "" Then
			tmpUser(ii).status = cUserNew
		ElseIf Not tmpUser(ii).activated Then
			tmpUser(ii).status = 30
		ElseIf tmpUser(ii).activated Then
			tmpUser(ii).status = 20
		End If

	End Sub

	''' <summary>
	''' Ignores column 5, row 0 and rows 9 and up. An open role combo is committed to its user
	''' first, and there index 0 gives power 0 rather than the saved value. The combo is then
	''' hidden, so Read_User_row does not apply it again.
	''' </summary>
	Private Sub FgUser_CellEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles FgUser.CellEnter
		Dim row, col As Integer
		Dim rc, cc As Integer
		If Not FormLoaded Then Exit Sub
		If eventArgs.ColumnIndex > 4 Then Exit Sub
		rc = eventArgs.RowIndex : cc = eventArgs.ColumnIndex
		row = rc
		col = cc
		If row = 0 Then Exit Sub
		If row >= 9 Then Exit Sub

		On Error Resume Next
		If CboSelect.Visible Then
			Select Case (CboSelect.SelectedIndex)
				Case 4
					tmpUser(cbo_row + 1).power = 40
				Case 3
					tmpUser(cbo_row + 1).power = 30
				Case 2
					tmpUser(cbo_row + 1).power = 20
				Case 1
					tmpUser(cbo_row + 1).power = 15
				Case Else
					tmpUser(cbo_row + 1).power = 0
			End Select
			CboSelect.Visible = False
		End If

		Dim i As Integer
		' Rereads and redraws editable grid rows 1 to 8 (user slots 2 to 9) so that typed edits
		' update status.
		For i = 2 To 9
			Read_User_row(i)
			Show_User_row(i)
		Next i

		With FgUser
			If col = 3 Then
				cbo_row = row
				' Places the combo over column 3 of the entered row. Its top is the grid top plus
				' row * row_height plus the header height, minus 2. With row 2, row_height 20 and
				' a header of 25, it sits 63 below the grid top.
				CboSelect.Left = .Left + .Columns(0).Width + .Columns(1).Width + .Columns(2).Width
				CboSelect.Width = .Columns(3).Width + row_height
				CboSelect.Top = .Top + (row * row_height) + .ColumnHeadersHeight - 2
				Select Case (tmpUser(row + 1).power)
					Case 40
						CboSelect.SelectedIndex = 4
					Case 30
						CboSelect.SelectedIndex = 3
					Case 20
						CboSelect.SelectedIndex = 2
					Case 15
						CboSelect.SelectedIndex = 1
					Case Else
						CboSelect.SelectedIndex = 0
				End Select
				CboSelect.Visible = True
				CboSelect.Focus()
			Else
				.Focus()
			End If
		End With

	End Sub

	''' <summary>
	''' Keeps the view on the first cell whenever the grid is scrolled.
	''' </summary>
	Private Sub FgUser_Scroll(ByVal eventSender As Object, ByVal eventArgs As ScrollEventArgs) Handles FgUser.Scroll
		On Error Resume Next
		FgUser.FirstDisplayedCell = FgUser.Rows(0).Cells(0)
	End Sub

	''' <summary>
	''' Clicking column 4 on rows 1 to 8 toggles activation and recomputes status. Row 0 cannot be
	''' toggled this way.
	''' </summary>
	Private Sub FgUser_CellClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles FgUser.CellClick
		Dim ii, row, col As Integer
		Dim rc, cc As Integer
		On Error Resume Next
		If Not FormLoaded Then Exit Sub
		If eventArgs.ColumnIndex <> 4 Then Exit Sub
		rc = eventArgs.RowIndex : cc = eventArgs.ColumnIndex
		row = rc
		col = cc
		If row < 1 Then Exit Sub
		If row >= 9 Then Exit Sub
		ii = row + 1
		tmpUser(ii).activated = Not tmpUser(ii).activated
		Read_User_row(ii)
		Show_User_row(ii)
	End Sub

	''' <summary>
	''' Reads user slots 2 to 9; slot 1 comes from the read-only row 0 and is not read. Always
	''' returns True.
	''' </summary>
	Private Function Get_Users() As Boolean
		Dim i As Integer
		On Error Resume Next
		For i = 2 To 9
			Read_User_row(i)
		Next i
		Get_Users = True
	End Function

	Private Sub Show_Rights()
		myTab = cRights
		Show_all_Rights()
		Refresh_Panels(cRights)
	End Sub

	''' <summary>
	''' Column widths sum to 592 and scale to PnlRights. There are six rights rows. Columns 3 to 5
	''' are white except in row 5, which matches the rows and columns that the click handler
	''' accepts.
	''' </summary>
	Private Sub Init_Rights()
		On Error Resume Next
		Dim j, i As Integer
		Dim reduct As Double
		With FgRights
			reduct = PnlRights.Width / 592
			.SuspendLayout()
			.Rows.Clear()
			.Rows.Add(6)
			.Columns(0).Width = 30 * reduct
			.Columns(1).Width = 222 * reduct
			.Columns(2).Width = 85 * reduct
			.Columns(3).Width = 85 * reduct
			.Columns(4).Width = 85 * reduct
			.Columns(5).Width = 85 * reduct
			.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
			.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
			.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
			.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
			.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
			.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
			CellfgR_2.HeaderText = K_TRANS.xInfo(8)
			CellfgR_3.HeaderText = K_TRANS.xInfo(475)
			CellfgR_4.HeaderText = K_TRANS.xInfo(505)
			CellfgR_5.HeaderText = K_TRANS.xInfo(342)
			For i = 0 To 5
				.Rows(i).Height = row_height
				.Rows(i).Cells(0).Value = CStr(i + 1)
				.Rows(i).Cells(0).Style = Style_empty_gray
				.Rows(i).Cells(1).Style = Style_sBlue_left
				.Rows(i).Cells(2).Style = Style_sBlue
				.Rows(i).Cells(3).Style = Style_sBlue
				For j = 3 To 5
					.Rows(i).Cells(j).Style = Style_white
					.Rows(i).Cells(j).Value = vbNullString
					.Rows(i).Cells(j).Style.NullValue = vbNullString
				Next
			Next i
			For j = 3 To 5
				.Rows(5).Cells(j).Style = Style_sBlue
			Next j

			.Rows(0).Cells(1).Value = "  " & K_TRANS.xInfo(313)
			.Rows(1).Cells(1).Value = "  " & K_TRANS.xInfo(190)
			.Rows(2).Cells(1).Value = "  " & K_TRANS.xInfo(514)
			.Rows(3).Cells(1).Value = "  " & K_TRANS.xInfo(526)
			.Rows(4).Cells(1).Value = "  " & K_TRANS.xInfo(506)
			.Rows(5).Cells(1).Value = "  " & K_TRANS.xInfo(507)
			.Height = 6 * row_height + .ColumnHeadersHeight + 2
			.FirstDisplayedCell = .Rows(0).Cells(0)
			.ResumeLayout()
			.Visible = True
		End With
	End Sub

	''' <summary>
	''' tmpAR(i, j + 1) is drawn at row j, column i + 1, for i from 1 to 4. For example, tmpAR(2, 3)
	''' appears at row 2, column 3.
	''' </summary>
	Private Sub Show_all_Rights()
		Dim i, j, col, tmp As Integer
		On Error Resume Next
		With FgRights
			For i = 1 To 4
				col = i
				For j = 0 To 5
					tmp = j + 1
					If tmpAR(i, tmp) Then
						.Rows(j).Cells(col + 1).Value = ImlSign.Images.Item("OK")
					Else
						.Rows(j).Cells(col + 1).Value = ImlSign.Images.Item("Empty")
					End If
				Next j
			Next i
		End With
	End Sub

	Private Sub FgRights_Scroll(ByVal eventSender As Object, ByVal eventArgs As ScrollEventArgs) Handles FgRights.Scroll
		On Error Resume Next
		FgRights.FirstDisplayedCell = FgRights.Rows(0).Cells(0)
	End Sub

	''' <summary>
	''' Only columns 3 to 5 on rows 0 to 4 toggle a right. Column 2, which is tmpAR(1, ...), and row
	''' 5, which is index 6, cannot be changed here. Clicking row 0, column 3 toggles tmpAR(2, 1).
	''' </summary>
	Private Sub FgRights_CellClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles FgRights.CellClick
		Dim row, col As Integer
		Dim rc, cc As Integer
		If Not FormLoaded Then Exit Sub
		On Error Resume Next
		rc = eventArgs.RowIndex : cc = eventArgs.ColumnIndex
		col = cc
		row = rc
		If col < 3 Then Exit Sub
		If col > 5 Then Exit Sub
		If row > 4 Then Exit Sub
		If row < 0 Then Exit Sub
		tmpAR(col - 1, row + 1) = Not tmpAR(col - 1, row + 1)
		If tmpAR(col - 1, row + 1) Then
			FgRights.Rows(row).Cells(col).Value = ImlSign.Images.Item("OK")
		Else
			FgRights.Rows(row).Cells(col).Value = ImlSign.Images.Item("Empty")
		End If

	End Sub

End Class
