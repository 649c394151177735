' Runs a test as step machines: each call runs one step, and the step counter advances only when
' the I_CAN send or read returns true, so a failed transfer is retried on the next call.
' Proc_Testing uses ProcStep as an offset from PS_testing. It computes leak rates, aligns
' transducer sensitivities, switches the apparatus, reads the measured values into Ktests(ni),
' sends the setup curves and then moves to PS_checkPi, PS_clean310, PS_clean311 or PS_exit.
' Proc_CheckPi tests cA_Pex and cB_Pex against 0.55. Proc_Automatic_PzMix runs its own sequence on
' PzMixStep.
Imports System.Math

Partial Friend Class K_NEXT
	Inherits System.Windows.Forms.Form
	' ________________________________________________________________
	'
	'	K_NEXT    TESTING PHASE
	' _______________________________________________________________

	'___ On_Line Procedures -------------------------------

	'____ OK wait mode
	'___Packet definition
	'___Proc_Testing

	'___ Proc_Testing and Proc_K1004
	'___Proc_Testing + SetInputCurve
	'_____ Proc_Check_Pi

	Private Sub Proc_Automatic_PzMix()

		' Steps 0 to 4 write the mix settings to module 80 one at a time. Step 5 polls function
		' 5495 until it reports 20. Steps 8 and 9 reset 5495 and then 5493 to 0, the reverse of
		' the order they were set in.
		Select Case PzMixStep
			Case 0
				Show_PZ_image(True, 5, 0)
				' The entered value is scaled by 1000 before sending, so an entry of 1.5 is sent
				' as 1500.
				Pz_setpoint = 1000 * GetSingle(LPZ_setpoint.Text)
				If I_CAN.SendFunTask(80, 17773, Pz_setpoint) Then PzMixStep = PzMixStep + 1
			Case 1
				If I_CAN.SendFunTask(80, 5493, CUShort(5)) Then PzMixStep = PzMixStep + 1
			Case 2
				If I_CAN.SendFunTask(80, 5495, 1) Then PzMixStep = PzMixStep + 1
			Case 3
				If I_CAN.SendFunTask(80, 5448, CUShort(2)) Then PzMixStep = PzMixStep + 1
			Case 4
				If I_CAN.SendFunTask(80, 5453, CUShort(2)) Then PzMixStep = PzMixStep + 1
			Case 5
				If I_CAN.ReadFunTask(80, 5495) Then
					If I_CAN.comByte = 20 Then
						Show_PZ_image(True, 5, 1)
						MixWait = RealTime(OKwait)
						PzMixStep = PzMixStep + 1
					End If
				End If
			Case 6
				Wait_Break(2, 3, 2, 1, 5, PzMixStep + 1)
			Case 7
				PzMixOK = True
				Dim mixReady As Boolean = False
				' For any IO_remote value other than 11 or 12, mixReady stays False and the
				' sequence stays at step 7.
				Select Case IO_remote
					Case 11 'Pv open, inlet Pz
						mixReady = PvVacOK
					Case 12 'mCAG open
						mixReady = True
				End Select
				If mixReady Then PzMixStep = PzMixStep + 1
			Case 8
				If I_CAN.SendFunTask(80, 5495, 0) Then PzMixStep = PzMixStep + 1
			Case 9
				If I_CAN.SendFunTask(80, 5493, 0) Then PzMixStep = PzMixStep + 1
			Case 10
				Ktests(ni).PzEffMix = PAz
				autoMixOK = True
				' No Case handles 20, so further calls do nothing until PzMixStep is reset
				' elsewhere.
				PzMixStep = 20
		End Select
	End Sub

	Private Sub Proc_Testing()
		On Error Resume Next
		' When FsType is 2, Check_Break is skipped. In the first two steps it is called with
		' different arguments from the later steps.
		If Ktests(ni).FsType <> 2 Then
			If ProcStep - PS_testing < 2 Then
				Check_Break(2, 0, 2, 0, 0, ProcStep)
			Else
				Check_Break(2, 0, 2, 2, 0, ProcStep)
			End If
		End If

		PnlCAG.Visible = False

		Select Case ProcStep - PS_testing
			Case 0
				If Bu1.Text.Trim = "" Then
					doOK = False
					Show_Remote(20)
					Show_Status(9)
				End If
				Wait_Cmd(2, 3, 2, 0, 0, ProcStep + 1, ProcStep + 2)

			Case 1
				If Not Show_FBright(2) Then
					Show_Remote(19)
					Show_Status(0)
				Else
					ProcStep = PS_testing
				End If
			Case 2 'Save and calculate leakage
				' Ticks count 100 ns units, so dividing by 10,000,000 gives seconds. A drop of 2
				' over 40,000,000 ticks (4 s) gives 0.5 per second.
				Ktests(ni).leak_sphere = (Pv_closed - Pv_open) / ((tv_closed - tv_open) / 10000000)
				With Ktests(ni)
					.leak_vacuum = (PBv - Pv_closed) / ((Now.Ticks - tv_closed) / 10000000)
				End With
				Pss_start = Now.Ticks()
				Pss_final = RealTime(12)
				Show_Remote(19)
				Dim i As Integer
				' Only the first ten Kuser entries are searched. If no username matches,
				' myUser_index keeps its previous value.
				For i = 0 To 9
					If Kuser(i).username = myUser.username Then
						myUser_index = i
						Exit For
					End If
				Next i
				'____ @10.6.2011
				Ktests(ni).valid = False
				Ktests(ni).Proc_No = fs
				Ktests(ni).with_curve = False
				Ktests(ni).modified = False
				Ktests(ni).Calculation = True
				Ktests(ni).user_index = myUser_index
				Ktests(ni).ConcType = Kproc(fs).ConcType
				Ktests(ni).XParType = Kproc(fs).XParType
				Ktests(ni).XParMax = Kproc(fs).XParMax
				If Ktests(ni).Evaluation > 2 Then Ktests(ni).Evaluation = 0
				Ktests(ni).XParMax = Kproc(fs).XParMax
				Show_Status(3)
				Beep()
				'___Set transducer sensitivity
				Dim tv_temp As Single
				' When NextFunction is 1, the 17765/17766 functions are used with a fixed value of
				' 60. Otherwise the 17506/17530 functions are used with tvSet. With Simex and a
				' tvSet of 60, the value sent is 65 and tv_adjusted is set, so step 25 can take
				' the 5 off tz again.
				Select Case NextFunction
					Case 1
						LVA_FUN = 17765
						LVB_FUN = 17766
						tv_temp = 60
					Case Else
						LVA_FUN = 17506
						LVB_FUN = 17530
						tv_temp = Ktests(ni).tvSet
						If Simex And tv_temp = 60 Then
							tv_adjusted = True
							tv_temp = tv_temp + 5
						Else
							tv_adjusted = False
						End If
				End Select
				If I_CAN.SendFunTask(80, 17727, tv_temp) Then
					SyncStat = 0
					ProcStep += 1
				End If
			Case 3
				' A zero function code skips the channel A steps and jumps straight to absolute
				' step 807.
				If LVA_FUN <> 0 Then
					If I_CAN.ReadFunTask(80, LVA_FUN) Then
						LVA_sens = I_CAN.comSingle
						ProcStep += 1
					End If
				Else
					ProcStep = 807
				End If
			Case 4
				' Only NextFunction 0 pushes Sensitivity_A to the module, and only when it differs
				' from the value read back.
				If NextFunction = 0 Then
					If LVA_sens <> Sensitivity_A Then
						LVA_sens = Sensitivity_A
						If I_CAN.SendFunTask(80, 17506, LVA_sens) Then ProcStep += 1
					Else
						ProcStep += 1
					End If
				Else
					ProcStep += 1
				End If
			Case 5
				If Read_ISDU_API(80, 2, &H100, &H7) Then
					LVA_sens_api = API_float
					ProcStep += 1
				End If
			Case 6
				' Writes the sensitivity through the API only when it differs from the value read
				' there. The 20 ms pause comes before the next read.
				If LVA_sens_api <> LVA_sens Then
					If Write_ISDU_API(80, 2, &H100, &H7, LVA_sens) Then
						Wait_ms(20)
						ProcStep += 1
					End If
				Else
					ProcStep += 1
				End If
			Case 7
				If LVB_FUN <> 0 Then
					If I_CAN.ReadFunTask(80, LVB_FUN) Then
						LVB_sens = I_CAN.comSingle
						ProcStep += 1
					End If
				Else
					ProcStep = 811
				End If
			Case 8
				If NextFunction = 0 Then
					If LVB_sens <> Sensitivity_B Then
						LVB_sens = Sensitivity_B
						If I_CAN.SendFunTask(80, 17530, LVB_sens) Then ProcStep += 1
					Else
						ProcStep += 1
					End If
				Else
					ProcStep += 1
				End If
			Case 9
				If Read_ISDU_API(80, 0, &H100, &H7) Then
					LVB_sens_api = API_float
					ProcStep += 1
				End If
			Case 10
				If LVB_sens_api <> LVB_sens Then
					If Write_ISDU_API(80, 0, &H100, &H7, LVB_sens) Then
						Wait_ms(20)
						ProcStep += 1
					End If
				Else
					ProcStep += 1
				End If

			Case 11 'Filter
				' The filter function is switched on for dust, uPnType 2 or FsType 1, and off in
				' every other case.
				If with_dust Or uPnType = 2 Or Ktests(ni).FsType = 1 Then
					If I_CAN.SendFunTask(80, 5497, CShort(1)) Then ProcStep += 1
				Else
					If I_CAN.SendFunTask(80, 5497, CShort(0)) Then ProcStep += 1
				End If
			Case 12 'Look for IgnType
				' Any failed condition simply moves on, so the control value is sent to module 88
				' only for IgnSource 4, with the module present and valid, and IE from 100 to
				' 2500.
				If NextFunction = 1 Then
					ProcStep += 1
				ElseIf Ktests(ni).IgnSource <> 4 Then
					ProcStep += 1
				ElseIf Not I_CAN.CanMod(88).modul_exists Then
					ProcStep += 1
				ElseIf Not I_CAN.CanMod(88).valid Then
					ProcStep += 1
				ElseIf Ktests(ni).IE < 100 Then
					ProcStep += 1
				ElseIf Ktests(ni).IE > 2500 Then
					ProcStep += 1
				Else
					' For IE = 1000: 2 × 1000 / 0.00505 ≈ 396,040, whose square root gives about
					' 629.3.
					kxw_Vctrl = Sqrt(2 * Ktests(ni).IE / 0.00505)
					If I_CAN.SendFunTask(88, 17829, kxw_Vctrl) Then
						ProcStep += 1
					End If
				End If
			Case 13 ' Disconnect sphere and ignition system
				Dim kswiType As Short
				' The switch code is picked in priority order: NextFunction 1 gives 845, FsType 1
				' gives 844, Vessel_type 1 gives 843 and anything else gives 842. The sphere and
				' storage pressures are recorded only when NextFunction is not 1.
				If NextFunction = 1 Then
					kswiType = 845
				Else
					If Ktests(ni).FsType = 1 Then
						kswiType = 844
					ElseIf Vessel_type = 1 Then
						kswiType = 843
					Else
						kswiType = 842
					End If
					Ktests(ni).PvSphere = PBv
					Ktests(ni).PzStorage = PAz
				End If
				' With commState 0, no switch command is sent. A simulated curve is chosen by
				' vessel and procedure type, both pressures are set to 1013, and the machine jumps
				' to absolute step 862.
				If I_CAN.commState = 0 Then
					If Vessel_type = 1 Then
						Adapt_simulated_curve(4)
					ElseIf Kproc(fs).Ptype = Proc_Dust_PmaxKmax Or Kproc(fs).Ptype = Proc_Hybrid_PmaxKmax Or Kproc(fs).Ptype = Proc_Dust_LEL Or Kproc(fs).Ptype = Proc_Dust_LOC Then
						If Ktests(ni).Conc = 0 Then
							Adapt_simulated_curve(1)
						Else
							Adapt_simulated_curve(2)
						End If
					ElseIf Kproc(fs).Ptype = Proc_Gas_PmaxKmax Then
						Adapt_simulated_curve(3)
					Else
						Adapt_simulated_curve(0)
					End If
					txs = Now.Ticks()
					txe = RealTime(2)
					Adjustments()

					PBv = 1013 : I_CAN.refresh_Pv = True : Pv_status_valid = True
					I_CAN.refresh_Pz = True : PAz = 1013 : Pz_status_valid = True

					ProcStep = 862
				ElseIf I_CAN.SendFunTask(80, 8497, kswiType) Then
					txs = Now.Ticks()
					txe = RealTime(4)
					ProcStep += 1
				End If
			Case 14
				' Step 14 polls function 5447 only after the 4 s deadline set in step 13 has
				' passed.
				If Now.Ticks > txe Then
					If I_CAN.ReadFunTask(80, 5447) Then
						If I_CAN.comByte = 1 Then ProcStep += 1
					End If
				End If
			Case 15
				If I_CAN.ReadFunTask(80, 5448) Then
					' FsType 2 continues even when 5448 does not report 1. Any other failure ends
					' the run through PS_break with iUser as the text.
					If (I_CAN.comShort = 1) Or (Ktests(ni).FsType = 2) Then
						txs = Now.Ticks()
						txe = RealTime(0.4)
						ProcStep = 820
					Else
						BreakText = iUser
						ProcStep = PS_break
					End If
				End If
			Case 20
				If Now.Ticks > txe Then ProcStep += 1
			Case 21 '  Get test description
				txs = Now.Ticks()
				txe = RealTime(4)
				ProcStep += 1
			Case 22
				If I_CAN.ReadFunTask(80, 9538) Then
					Ktests(ni).Resolution = I_CAN.comShort
					' A resolution below 200 is raised to 200.
					If Ktests(ni).Resolution < 200 Then Ktests(ni).Resolution = 200
					ProcStep += 1
				End If

			Case 23
				If I_CAN.ReadFunTask(80, 17709) Then
					Ktests(ni).cA_td = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 24
				If I_CAN.ReadFunTask(80, 17710) Then
					Ktests(ni).cB_td = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 25
				If I_CAN.ReadFunTask(80, 17729) Then
					Ktests(ni).tz = I_CAN.comSingle
					' Takes back the 5 added in step 2, so a reported 62 becomes 57. The zero
					' check keeps tz at least 1, so tz_ptr in step 60 is never zero.
					If tv_adjusted And Ktests(ni).tz >= 55 Then Ktests(ni).tz -= 5
					If Ktests(ni).tz = 0 Then Ktests(ni).tz = 1
					ProcStep += 1
				End If
			Case 26
				If I_CAN.ReadFunTask(80, 17719) Then
					Ktests(ni).cA_Pex = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 27
				If I_CAN.ReadFunTask(80, 17720) Then
					Ktests(ni).cB_Pex = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 28
				If I_CAN.ReadFunTask(80, 17721) Then
					Ktests(ni).cA_tp = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 29
				If I_CAN.ReadFunTask(80, 17722) Then
					Ktests(ni).cB_tp = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 30
				If I_CAN.ReadFunTask(80, 17703) Then
					Ktests(ni).cA_Pa = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 31
				If I_CAN.ReadFunTask(80, 17704) Then
					Ktests(ni).cB_Pa = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 32
				If I_CAN.ReadFunTask(80, 17705) Then
					Ktests(ni).cA_Pz = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 33
				If I_CAN.ReadFunTask(80, 17706) Then
					Ktests(ni).cB_Pz = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 34
				Ktests(ni).Pz = 0 'Logbook @22.06.2011
				' Pz is cleared first and set only for Vessel_type 1 without FsType 2. It becomes
				' the mean of the two Pa values (for example, 7.2 and 7.4 give 7.3), and the Pa
				' values are copied into the Pz fields.
				If Ktests(ni).FsType <> 2 And Vessel_type = 1 Then 'Explosion Pressure without sphere
					Ktests(ni).Pz = Ktests(ni).cA_Pa / 2 + Ktests(ni).cB_Pa / 2
					'@Adjustments and ShowProcResult: use cX_pz or PzEffAir
					Ktests(ni).cA_Pz = Ktests(ni).cA_Pa
					Ktests(ni).cB_Pz = Ktests(ni).cB_Pa
				End If
				ProcStep += 1
			Case 35
				If I_CAN.ReadFunTask(80, 17723) Then
					Ktests(ni).cA_dPdta = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 36
				If I_CAN.ReadFunTask(80, 17724) Then
					Ktests(ni).cB_dPdta = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 37
				If I_CAN.ReadFunTask(80, 17725) Then
					Ktests(ni).cA_dPdtb = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 38
				If I_CAN.ReadFunTask(80, 17726) Then
					Ktests(ni).cB_dPdtb = I_CAN.comSingle
					ProcStep += 1
				End If

			Case 39
				If I_CAN.ReadFunTask(80, 17711) Then
					Ktests(ni).cA_wpxa = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 40
				If I_CAN.ReadFunTask(80, 17712) Then
					Ktests(ni).cB_wpxa = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 41
				If I_CAN.ReadFunTask(80, 17713) Then
					Ktests(ni).cA_wpxb = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 42
				If I_CAN.ReadFunTask(80, 17714) Then
					Ktests(ni).cB_wpxb = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 43
				If I_CAN.ReadFunTask(80, 17715) Then
					Ktests(ni).cA_wpya = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 44
				If I_CAN.ReadFunTask(80, 17716) Then
					Ktests(ni).cB_wpya = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 45
				If I_CAN.ReadFunTask(80, 17717) Then
					Ktests(ni).cA_wpyb = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 46
				If I_CAN.ReadFunTask(80, 17718) Then
					Ktests(ni).cB_wpyb = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 47
				If I_CAN.ReadFunTask(80, 17727) Then
					Ktests(ni).tvSet = I_CAN.comSingle
					ProcStep += 1
				End If
			Case 48
				' Unlike the other reads, a failed read does not retry: Av_on falls back to 90 and
				' the step advances anyway.
				If I_CAN.ReadFunTask(80, 9541) Then
					Ktests(ni).Av_on = I_CAN.comShort
				Else
					Ktests(ni).Av_on = 90
				End If
				ProcStep += 1
			Case 49
				Adjustments()
				ProcStep = 860


			Case 60 ' Transmit setup curves
				cptr = 1
				BreakText = iUser
				' Function 5453 is set to 1 here and back to 0 in step 63, which brackets the
				' curve transmission.
				If I_CAN.SendFunTask(80, 5453, CUShort(1)) Then
					Show_Status(4)
					Wait_ms(500)
					tz_ptr = 5 * Ktests(ni).tz
					' The Pz values are scaled by 1000 for transmission, so 0.85 becomes 850.
					Pd1 = 1000 * Ktests(ni).cA_Pz
					Pd2 = 1000 * Ktests(ni).cB_Pz
					tvIgn1 = 0
					tvIgn2 = 0
					PacketNo = 0
					ProcStep += 1
				End If

			Case 61
				' Packets 0 to PacketMax − 1 are sent in turn. The step advances only after the
				' last packet is accepted.
				If PacketNo < PacketMax Then
					Transmission_of_curves(PacketNo)
					If I_CAN.comm = 1 Then
						' Progress runs 0..100; packet 5 of 20 shows 25. PacketNo advances only
						' when comm = 1, so a failed packet is sent again.
						PssValue(CDbl(100 * PacketNo) / CDbl(PacketMax))
						PacketNo += 1
					End If
				Else
					ProcStep += 1
				End If
			Case 62
				With Ktests(ni)
					'_____Partial Pressure and parameters
					Select Case .CalcType
						Case 0
							.PiEff = 0
						Case 4
							' PvEffVac is first shifted by PvSphere − PvEffFuel. With PvEffFuel
							' 100, PvEffVac 50 and PvSphere 100, the shift is 0 and Conc = 100 ×
							' 50 / 100 = 50.
							.PiEff = .PvSphere
							.PvEffVac += (.PvSphere - .PvEffFuel)
							Dim XParValue As Single = 100 * (.PvEffFuel - .PvEffVac) / .PiEff

							' A result within 0.09 of the set value is replaced by the set value,
							' so a set value of 10 with 10.05 computed stores 10.
							If Abs(.ConcSet - XParValue) < 0.09 Then XParValue = .ConcSet

							.Conc = XParValue
						Case 5 ' XPar = Conc (Mixture between Tank and Spheres)
							.PvEffVac += (.PvSphere - .PvEffFuel)
							' PiEff is the volume-weighted mean of the sphere and storage
							' pressures. With equal volumes it is their plain average.
							.PiEff = (.PvSphere * VolSphere + .PzStorage * VolStorage) / (VolSphere + VolStorage)
							Dim XParValue As Single = 100 * (.PvEffFuel - .PvEffVac) / .PiEff

							If Abs(.XParSet - XParValue) < 0.09 Then XParValue = .XParSet

							.XPar = XParValue

						Case 3
							.InertOxy = InertOxy
							.PiEff = (.PvSphere * VolSphere + .PzStorage * VolStorage) / (VolSphere + VolStorage)
							' CalcType = cFlow is not possible for Spheres,
							' therefore Ipe is not used within the equation.
							Dim oxy_v As Single = (20.94 * .PvEffVac + InertOxy * (.PvEffIgas - .PvEffVac)) / .PvEffIgas
							' oxy_v and oxy_z each blend 20.94 and InertOxy by partial pressures.
							' With PvEffVac 200, PvEffIgas 1000 and InertOxy 0, oxy_v = 20.94 ×
							' 200 / 1000 = 4.188. XPar then weights both by volume and pressure
							' over the mixed pressure.
							Dim oxy_z As Single = (20.94 * (.PzEffAir0 + .PzStorage - .PzEffMix) + InertOxy * (.PzEffMix - .PzEffAir0)) / .PzStorage
							Dim XParValue As Single = (VolStorage * oxy_z * .PzStorage + VolSphere * oxy_v * .PvEffIgas) / ((VolSphere + VolStorage) * .PiEff)

							If Abs(.XParSet - XParValue) < 0.09 Then XParValue = .XParSet

							.XPar = XParValue
						Case Else
							.PiEff = (.PvSphere * VolSphere + .PzStorage * VolStorage) / (VolSphere + VolStorage)
					End Select
					' Maps the combo index to the IgnSource code stored with the test. Indexes 1
					' to 4 map to 1, 4, 3 and 2, and any other index maps to 0.
					Select Case CboSource.SelectedIndex
						Case 1 '->2000
							.IgnSource = 1
						Case 2 '->1020Kst
							.IgnSource = 4
						Case 3 '->1074MHT
							.IgnSource = 3
						Case 4 '->1170
							.IgnSource = 2
						Case Else 'Sphere itself
							.IgnSource = 0
					End Select
				End With
				ProcStep += 1 '@ 29.06.2011
			Case 63
				Kequipm.Vessel_type = Vessel_type
				If I_CAN.SendFunTask(80, 5453, CUShort(0)) Then
					Ktests(ni).test_date = Now

					Ktests(ni).valid = True
					Ktests(ni).with_curve = True

					Ktests(ni).comment = ""
					' With commState 0, Resolution is forced to 200 whatever was read in step 22.
					If I_CAN.commState = 0 Then Ktests(ni).Resolution = 200
					SyncStat = 1
					Show_Status(0)
					' FsType takes precedence over uPnType. Only the uPnType 0 and 1 routes clear
					' doBreak before cleaning.
					If Ktests(ni).FsType = 2 Then
						ProcStep = PS_exit 'Close sphere only
					ElseIf Ktests(ni).FsType = 1 Then 'Closing sphere &  ignition coils
						ProcStep = PS_checkPi
					ElseIf uPnType = 0 Then
						doBreak = False
						ProcStep = PS_clean310
					ElseIf uPnType = 1 Then
						doBreak = False
						ProcStep = PS_clean311
					Else
						ProcStep = PS_exit
					End If
				End If
		End Select
		' Shows the elapsed part of the span from Pss_start to Pss_final as a percentage. A
		' quarter of the span shows 25.
		If FloodTimer Then PssValue(100 * (Now.Ticks - Pss_start) / (Pss_final - Pss_start))
	End Sub

	Private Sub Proc_CheckPi()
		On Error Resume Next
		' uPnType 0 shows pass or fail and exits in both cases. Other types branch on the two Pex
		' values: a pass waits for the operator and then cleans via PS_clean311, and a fail exits.
		If uPnType = 0 Then
			Select Case ProcStep - PS_checkPi
				Case 0
					' Each branch first writes 0 to function 9300 and retries until the send
					' succeeds.
					TORDAVEX_StateOut = 0
					If I_CAN.SendFunTask(80, 9300, TORDAVEX_StateOut) Then ProcStep += 1
				Case 1 '@27.02.2011
					' Passing needs both cA_Pex and cB_Pex below 0.55. One value at 0.55 or above
					' shows iPiFail.
					If Ktests(ni).cA_Pex < 0.55 And Ktests(ni).cB_Pex < 0.55 Then
						Show_Status(5)
					Else
						Show_Status(iPiFail)
					End If
					ProcStep += 1
				Case 2
					Check_Cond(2, 0, 1, 2, 0, PS_exit)

			End Select
		ElseIf Ktests(ni).cA_Pex < 0.55 And Ktests(ni).cB_Pex < 0.55 Then
			Select Case ProcStep - PS_checkPi
				Case 0
					TORDAVEX_StateOut = 0
					If I_CAN.SendFunTask(80, 9300, TORDAVEX_StateOut) Then ProcStep += 1
				Case 1
					Show_Status(5)
					Show_PV_image(False, 0, 0)
					Show_PZ_image(False, 0, 0)
					ProcStep += 1
				Case 2
					Check_Cond(2, 0, 2, 1, 0, ProcStep + 1)
				Case 3
					' doOK is cleared before the remote prompt, so step 4 waits for a fresh
					' confirmation.
					doOK = False
					Show_Remote(20)
					ProcStep += 1
				Case 4
					If doOK Then
						Show_Remote(19)
						doBreak = True
						ProcStep = PS_clean311
					End If
			End Select
		Else
			Select Case ProcStep - PS_checkPi
				Case 0
					TORDAVEX_StateOut = 0
					If I_CAN.SendFunTask(80, 9300, TORDAVEX_StateOut) Then ProcStep += 1
				Case 1
					Show_Status(iPiFail)
					Show_PV_image(False, 0, 0)
					Show_PZ_image(False, 0, 0)
					ProcStep += 1
				Case 2
					Check_Cond(2, 0, 1, 2, 0, PS_exit)
			End Select
		End If
	End Sub

End Class
