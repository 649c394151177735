Partial Friend Class K_NEXT
    Inherits System.Windows.Forms.Form

    Private Sub Proc_K310()
        'main settings
        Select Case ProcStep - PS_K310
            Case 0  'dialog TEST-SETTINGS
                ' For FsType 2 no parameters are entered, and confirming goes straight to step
                ' 802.
                If K_FILE_8.Ktests(ni).FsType = 2 Then
                    If doOK Then
                        ProcStep = 802
                    Else
                        Show_Settings(True, False)
                        ' Cleared after the dialog is shown, so only a confirmation given
                        ' afterwards leads to step 802.
                        doOK = False
                        Show_Remote(20) '  Testing . . .
                        Show_Status(iImpuls) 'status: impulse test
                    End If
                Else
                    Show_Settings(True, True)
                    Show_Remote(0) '  NEXT: Enter parameters !
                    Get_new_parameters()
                    Check_Cond(2, 3, 2, 1, 0, ProcStep + 1) 'check for common break conditions
                End If

            Case 1  'settingsOK: yes/no
                If doOK Then
                    'store user modified variables
                    If K_USER.CleanSett <> ChkClean.Checked And ChkClean.Visible Then
                        K_USER.CleanSett = ChkClean.Checked
                        K_USER.User_modified = True
                    End If
                    Show_Settings(True, False)
                    Show_Remote(19) '  Testing . . .
                    If with_dust Then 'evacuate and prepare mix/fuelgas or mineral oil
                        ' 310 and 802 are absolute step numbers, not offsets from PS_K310.
                        ProcStep = 310
                        PicNoOutletValve.Visible = False
                    Else 'start immediately for evaporation->mixing or fuel gas ignitability
                        ProcStep = 802
                        PicNoOutletValve.Visible = True
                    End If
                Else
                    Select Case K_FILE_8.Ktests(ni).CalcType
                        Case 4 '  "fuel gas test: fuel gas"
                            with_dust = False : with_fuelgas = True
                        Case 5 '  "combustible dustcloud test: min.oil PtR"
                            with_dust = True : with_fuelgas = True
                        Case 3 '  "combustible dustcloud test: fuel gas"
                            with_dust = True : with_fuelgas = True
                        Case 1 '  "combustible dustcloud test: min.oil APc"
                            with_dust = True : with_fuelgas = False
                        Case Else '?shouldn't occur any way
                            with_dust = True : with_fuelgas = False
                    End Select
                    PicNoOutletValve.Visible = Not with_dust
                    Get_new_parameters()
                    If ErrParam = "" Then 'retrieved params within limits
                        'check accumulators
                        If Show_SES(2) And Show_Igniters(3) And Show_FBleft(2) Then 'SES, igniters ok && bottles near!
                            If BitisH(bit_FBRIGHT, TORDAVEX_StateIn) Then 'no more WAIT command
                                Show_FBright(0)
                                doOK = False
                                Show_Remote(19) '  Testing . . .
                                If with_fuelgas Then
                                    Show_Status(iPrep310) 'evacuate and prepare mix/fuelgas tank
                                Else
                                    Show_Status(iEvac310)
                                End If
                            ElseIf Bu1.Text.Trim = "" Then 'no action triggered yet
                                Show_FBright(2)
                                doOK = False
                                Show_Remote(20) '  Testing . . .
                                Show_Status(9) 'status: accumulators get charged
                            End If
                        Else 'return to settings
                            If BitisH(bit_FBLEFT, TORDAVEX_StateIn) Then
                                Show_Status(0)
                                doOK = False
                                Show_Remote(19) '  Testing . . .
                                ' Returns to step 0 so the settings dialog is shown again.
                                ' Otherwise this step keeps waiting.
                                ProcStep -= 1
                            Else
                                doOK = False
                                Show_Remote(19) '  Testing . . .
                                Show_Status(0)
                            End If
                        End If
                    Else 'invalid parameters
                        ErrText = ErrParam
                        doOK = False
                        Show_Remote(19) '  Testing . . .
                        Show_Status(iError)
                    End If
                End If

            Case 10  'all other: initiate VPO initialisation
                Show_Status(iDisp310)
                Show_Remote(19) '  Testing . . .
                ProcWait = RealTime(K_USER.tsSett)
                Set_valve_DIS(True, 0, ProcStep + 1)
                PssValue(0)
                PnlPssFrame.Visible = True

            Case 11  'wait for end of FLG 9
                Wait_Break(2, 3, 2, 2, 0, ProcStep + 1)
                ' Now.Ticks counts 100 ns, so dividing by 10^6 gives tenths of a second still to
                ' wait. With tsSett seconds left the bar reads 100 - 9.9*10 = 1, and it rises to
                ' 100 at the deadline. For example, tsSett 5 with 2.5 s left gives 100 - 1.98*25 =
                ' 50.5.
                tdiff = 100 - (9.9 / K_USER.tsSett * (ProcWait - Now.Ticks) / 10 ^ 6)
                PssValue(tdiff)

            Case 12 'close outlet valve
                Set_valve_DIS(False, 0, ProcStep + 1)
                PnlPssFrame.Visible = False

            Case 13 'go to status "settingsOK" and terminate disperser initialisation
                Show_PZ_image(False)
                Show_Status(0)
                ProcStep = 802
        End Select
    End Sub

    Private Sub Proc_K311()
        'main settings
        Select Case ProcStep - PS_K311
            Case 0  'dialog TEST-SETTINGS
                If K_FILE_8.Ktests(ni).FsType = 2 Then
                    Show_Settings(True, False)
                    ' &HFFFF sets all sixteen low bits.
                    StateInSetup = &HFFFF
                    doOK = False
                    Show_Remote(20) '  Testing . . .
                    Show_Status(iImpuls) 'status: impulse test
                    ProcStep += 1
                Else
                    Show_Settings(True, True)
                    ProcStep = PS_values
                End If

            Case 1  'settingsOK: yes/no
                If doOK Then
                    ProcStep = 802
                End If
        End Select

    End Sub

    Private Sub Proc_Values()
        Select Case ProcStep - PS_values
            Case 0  'wanted values
                StateInSetup = &HFFFF
                ' Forces step 2 to send the control value even if it equals the one sent in an
                ' earlier run, unless the new value computes to zero.
                kxw_Vctrl = 0
                doOK = False
                ProcStep += 1

            Case 1  'get new values
                Get_new_parameters()
                ' Calculate runs once per doCalc request, and only when the parameters passed
                ' their checks.
                If doCalc And ErrParam = "" Then
                    doCalc = False
                    Select Case K_FILE_8.Ktests(ni).CalcType
                        Case 3, 4, 5
                            Calculate()
                        Case 2
                            Calculate()
                        Case Else
                            Calculate()
                    End Select
                End If
                'check for common break conditions
                If ErrParam = "" And ErrCalc = "" Then 'no errors, show G
                    If Check_Items(2, 3, 2, 1) Then
                        Show_Status(8)
                        Show_Remote(20) '  Testing . . .
                    Else
                        Show_Status(0)
                        Show_Remote(19) '  Testing . . .
                    End If
                    ProcStep += 1
                Else '" errors, remain in red
                    ' Parameter errors take priority over calculation errors. The step is not
                    ' advanced, so parameters are re-read on every pass until both errors clear.
                    If ErrParam <> "" Then
                        ErrText = ErrParam
                    Else
                        ErrText = ErrCalc
                    End If
                    doOK = False : Show_Status(iError)
                End If
                ' Checked on every pass, error or not, so toggling automatic mode redraws the
                ' settings at once.
                If K_USER.AutoSett <> ChkAuto.Checked And ChkAuto.Visible Then
                    K_USER.AutoSett = ChkAuto.Checked
                    Show_Settings(True, True)
                    K_USER.User_modified = True
                End If

            Case 2
                If IeVisi Then
                    If K_FILE_8.Ktests(ni).IgnSource = 4 And I_CAN.CanMod(88).modul_exists Then
                        useEXIS = True
                        ' For example, IE 10 gives Sqrt(20/0.00505), about 62.9, and IE 1000 gives
                        ' about 629.3.
                        newVctrl = Math.Sqrt(2 * K_FILE_8.Ktests(ni).IE / 0.00505)
                        ' Step 0 resets kxw_Vctrl, so the value is sent once on each entry to
                        ' PS_values and afterwards only when IE changes. A refused send is retried
                        ' on the next pass.
                        If kxw_Vctrl <> newVctrl Then
                            If I_CAN.SendFunTask(88, 17829, newVctrl) Then
                                kxw_Vctrl = newVctrl
                                ProcStep += 1
                            End If
                        Else
                            ProcStep += 1
                        End If
                    Else
                        useEXIS = False
                        ProcStep += 1
                    End If
                    ' Shown only with CAG rights, with an EXIS module in use, and while the flow
                    ' panel is visible.
                    PnlCAG.Visible = CAG_rights And useEXIS And PnlFlow311.Visible
                    If PnlCAG.Visible Then
                        Show_PnlCAG_data()
                    End If
                Else
                    PnlCAG.Visible = False
                    ProcStep += 1
                End If

            Case 3  'TORDAVEX in standby (WAIT)
                Wait_Cmd(2, 3, 2, 1, 0, 501, ProcStep + 1)
            Case 4
                Show_Remote(19) '  Testing . . .
                Show_Status(0)
                ProcWait = RealTime(1)
                ProcStep += 1
            Case 5
                Wait_Time(2, 3, 2, 1, 0, ProcStep + 1, 501)

            Case 6  'store user modified variables
                'set flags with_fuelgas and with_dust depending on calctype
                Select Case K_FILE_8.Ktests(ni).CalcType
                    Case 4 '  "fuel gas test: fuel gas"
                        with_dust = False : with_fuelgas = True
                    Case 5 '  "combustible dustcloud test: min.oil PtR"
                        with_dust = True : with_fuelgas = True
                    Case 3 '  "combustible dustcloud test: fuel gas"
                        with_dust = True : with_fuelgas = True
                    Case 1 '  "combustible dustcloud test: min.oil APc"
                        with_dust = False : with_fuelgas = False
                    Case Else '?shouldn't occur any way
                        with_dust = True : with_fuelgas = False
                End Select
                If K_USER.CleanSett <> ChkClean.Checked And ChkClean.Visible Then
                    K_USER.CleanSett = ChkClean.Checked
                    K_USER.User_modified = True
                End If
                Show_Settings(True, False)
                ' AutoSett selects the controller-driven sequence; otherwise the operator steps
                ' through Proc_Manual.
                If K_USER.AutoSett Then 'select subproc according to user react. remote
                    Show_Status(2) 'status: automatic mode by TORDAVEX
                    ProcStep = PS_automatic
                Else
                    ProcStep = PS_manual
                End If

        End Select

    End Sub

    Private Sub Proc_Manual()
        'status and remote actions depending on type of ignition test

        'main settings
        If PnlCAG.Visible Then
            Show_PnlCAG_data()
        End If
        Select Case ProcStep - PS_manual
            Case 0 ' open outlet valve
                ' Repeats until the controller accepts the command.
                If I_CAN.SendFunTask(80, 5448, 0US) Then ProcStep += 1
            Case 1 'check for cleared cond for TORDAVEX=80
                ' Advances by 10 rather than by one. The next case defined in this Select is 11.
                Check_Cond(2, 3, 2, 1, 0, ProcStep + 10)

            Case 11 'check for EXIS control
                If useEXIS AndAlso kxw_control = 1 Then 'set remote control override to OFF
                    ' The send result is not checked, so only one attempt is made on this pass.
                    I_CAN.SendFunTask(88, 5536, 2US) 'set RC override to OFF
                End If
                with_pump = False
                Select Case K_FILE_8.Ktests(ni).CalcType
                    Case 4 '  "fuel gas test: fuel gas"
                        ' PBv is divided by 1000 before the comparison. Evacuation is chosen only
                        ' when the setpoint lies below that scaled pressure; otherwise the vessel
                        ' is left to rise.
                        If K_FILE_8.Ktests(ni).PvSetVac < PBv / 1000 Then
                            Show_Remote(16) '  Evacuate VESSEL for fuel gas mixing, open OUTLET VALVE !
                            with_pump = K_USER.PumpSett
                        Else
                            Show_Remote(17) '  Wait for pressure rise in vessel, open OUTLET VALVE !
                        End If
                    Case 3 '  "combustible dustcloud test: fuel gas"
                        Show_Remote(7) '  Prepare fuel gas, open OUTLET VALVE !
                        with_pump = K_USER.PumpSett
                    Case 5 '  "combustible dustcloud test: min.oil PtR"
                        Show_Remote(iEvac310) 'evacuate vessel
                        with_pump = K_USER.PumpSett
                    Case Else '  "combustible dustcloud test: min.oil APc"
                        Show_Remote(6) '  Evacuate vessel, open OUTLET VALVE !
                        with_pump = K_USER.PumpSett
                End Select
                ProcStep += 1

            Case 12 'is there a vacuum pump?
                If with_pump Then
                    Relay_PUMP(True, 0, ProcStep + 1)
                Else
                    ProcStep += 1
                End If

            Case 13 'display for manual mode, OVERRIDE_REMOTE = 1
                ' ReadyStatus 16 is used while an EXIS module is in use and kxw_control is not 3.
                If useEXIS And kxw_control <> 3 Then
                    ReadyStatus = 16
                Else
                    ReadyStatus = iReady
                End If
                Select Case IO_remote
                    Case 6, 14 '  "combustible dustcloud test: min.oil APc" 'evacuate vessel 'Disp 'Disp and prepare fuel
                        Show_Status(ReadyStatus)
                        Show_PV_image(True, 1)
                        Show_PZ_image(True, 4)
                    Case 7 '  "prepare fuel gas"
                        Show_Status(ReadyStatus)
                        Show_PV_image(True, 1)
                        Show_PZ_image(True, 5)
                    Case 8 '  "indicate vent valve in control"
                        Show_Status(0)
                        Show_PV_image(True, 3)
                        Show_PZ_image(True, 5)
                    Case 15 '  "fuel gas test: min.oil PtR" 'prep fuel 'prepare mixing tank
                        Show_Status(ReadyStatus)
                        Show_PV_image(True, 3)
                        Show_PZ_image(True, 4)
                    Case 9 '  "fuel gas test: fuel gas"
                        Show_Status(0)
                        Show_PV_image(True, 3)
                        Show_PZ_image(True, 4)
                    Case 16 '  "Evacuate VESSEL for fuel gas mixing, open OUTLET VALVE !"
                        Show_Status(0)
                        Show_PV_image(True, 1)
                        Show_PZ_image(False)
                    Case 17 '  "Wait for pressure rise in vessel, open OUTLET VALVE !"
                        Show_Status(0)
                        Show_PV_image(True, 2)
                        Show_PZ_image(False)
                    Case 18 '  "Indicate outlet valve closed"
                        Show_Status(0)
                        Show_PV_image(True, 3)
                        Show_PZ_image(False)
                End Select
                ' Cleared just before the wait, so a confirmation given earlier cannot skip step
                ' 14.
                doOK = False
                ProcStep += 1

            Case 14 'wait for remote control into position
                If doOK Then
                    doOK = False
                    ProcStep += 1
                Else
                    If useEXIS And kxw_control = 3 Then
                        Show_Status(iReady)
                        Bu1.Text = " " & xInfo(35)
                        Bu1.ImageIndex = 3
                    End If
                    ' The target is the current step itself, so only doOK moves on from here.
                    Check_Break(2, 3, 2, 0, 0, ProcStep)
                End If

            Case 15 'manual:recheck status/remote
                If useEXIS And kxw_control <> 3 Then
                    ReadyStatus = 16
                Else
                    ReadyStatus = iReady
                End If
                Select Case IO_remote
                    Case 6 '  "Evacuate vessel, open OUTLET VALVE !"
                        Show_Remote(19) '  Testing . . .
                        doOK = True
                        ' Jumping past step 16 keeps doOK True, so step 17 passes at once and the
                        ' evacuate-only path needs no second operator confirmation.
                        ProcStep += 2
                    Case 16 '  "Evacuate VESSEL for fuel gas mixing, open OUTLET VALVE !"
                        Show_Remote(18)
                        ProcStep += 1
                    Case 17 '  "Wait for pressure rise in vessel, open OUTLET VALVE !"
                        Show_Remote(18)
                        ProcStep += 1
                    Case 14 '  "F combustible dustcloud test: min.oil APc" 'P were at 6 above
                        Show_Remote(iDisp310) '  Disperse
                        ProcStep += 1
                    Case 7 '  "Prepare fuel gas, open OUTLET VALVE !"
                        ' Equal air and mix pressures give prompt 8; otherwise prompt 9.
                        If K_FILE_8.Ktests(ni).PzSetAir = K_FILE_8.Ktests(ni).PzSetMix Then
                            Show_Remote(8)
                            ProcStep += 1
                        Else
                            Show_Remote(9)
                            ProcStep += 1
                        End If
                    Case 15
                        ProcStep += 1
                    Case Else
                        ProcStep += 1
                End Select

                Select Case IO_remote
                    Case 8 '  "indicate vent valve in control"
                        Show_Status(ReadyStatus)
                        Show_PV_image(True, 3)
                        Show_PZ_image(True, 5)
                    Case 15 '  "fuel gas test: min.oil PtR" '  prepare mixing tank
                        Show_Status(ReadyStatus)
                        Show_PV_image(True, 3)
                        Show_PZ_image(True, 4)
                    Case 9 '  "fuel gas test: fuel gas"
                        Show_Status(ReadyStatus)
                        Show_PV_image(True, 3)
                        Show_PZ_image(True, 4)
                    Case 18 '  "Indicate outlet valve closed"
                        Show_Status(ReadyStatus)
                        Show_PV_image(True, 3)
                        Show_PZ_image(False)
                End Select

            Case 16 'wait for remote control into position
                ' Cleared so that step 17 needs a fresh confirmation, unless step 15 jumped past
                ' this step.
                doOK = False
                ProcStep += 1

            Case 17 'wait for remote control into position
                If doOK Then
                    doOK = False
                    ProcStep += 1
                Else
                    If useEXIS And kxw_control = 3 Then
                        Show_Status(iReady)
                        Bu1.Text = " " & xInfo(35)
                        Bu1.ImageIndex = 3
                    End If
                    Check_Break(2, 3, 2, 0, 0, ProcStep)
                End If

            Case 18 'prep completed; prompt to close Pv; clear TORDAVEX; open Pv
                Show_Status(0)
                Show_Remote(19) '  Testing . . .
                Show_PV_image(False)
                Show_PZ_image(False)
                TORDAVEX_StateOut = 0
                ' Repeats until the controller accepts the cleared state.
                If I_CAN.SendFunTask(80, 9300, TORDAVEX_StateOut) Then
                    ProcStep += 1
                End If

            Case 19 'manual: check for reset commmand
                Check_Cond(2, 3, 2, 2, 0, ProcStep + 1)
            Case 20 'manual: status=Testing, remote=Testing
                Show_Status(9)
                Show_Remote(20) '  Testing . . .
                ' with_pump is only ever True when PumpSett is, so this covers every run that
                ' started the pump. It also sends the off command when step 12 skipped the pump.
                If K_USER.PumpSett Then
                    Relay_PUMP(False, 0, PS_testing)
                Else
                    ProcStep = PS_testing
                End If

        End Select
    End Sub

    Private Sub Proc_Automatic()

        'automatic mode
        If PnlCAG.Visible Then
            Show_PnlCAG_data()
        End If
        Select Case ProcStep - PS_automatic
            Case 0 'get TORDAVEX out of way and set remote control into override on/active
                ' Every sub-sequence restarts from step 0 with its flags cleared. Step 22 runs a
                ' sub-sequence only while its use flag is True and its auto flag is False.
                PvVacStep = 0
                PvAirStep = 0
                PvGasStep = 0
                PzEvStep = 0
                PzMixStep = 0
                PvVacOK = False
                PvAirOK = False
                PvGasOK = False
                PzEvOK = False
                PzMixOK = False
                autoVacOK = False
                autoAirOK = False
                autoGasOK = False
                autoEvOK = False
                autoMixOK = False
                usePvVac = False
                usePvAir = False
                usePvGas = False
                usePzEv = False
                usePzMix = False
                with_pump = False
                Select Case K_FILE_8.Ktests(ni).CalcType
                    Case 4 '  "fuel gas test: fuel gas"
                        If K_FILE_8.Ktests(ni).PvSetVac < PBv / 1000 Then
                            IO_remote = 16 '  Evacuate VESSEL for fuel gas mixing, open OUTLET VALVE !
                            with_pump = K_USER.PumpSett
                        Else
                            IO_remote = 17 '  Wait for pressure rise in vessel, open OUTLET VALVE !
                        End If
                    Case 3 '  "combustible dustcloud test: fuel gas"
                        IO_remote = iReady '  Ready for test
                        with_pump = K_USER.PumpSett
                    Case 5 '  "combustible dustcloud test: min.oil PtR"
                        IO_remote = iEvac310 '  Evacuating ...
                        with_pump = K_USER.PumpSett
                    Case Else '  "combustible dustcloud test: min.oil APc"
                        IO_remote = 6 '  Evacuate vessel, open OUTLET VALVE !
                        with_pump = K_USER.PumpSett
                End Select
                Remote_Automatic()
                new_remote = IO_remote
                ' 610, 620 and 630 are absolute step numbers, not offsets from PS_automatic.
                ProcStep = 610

            Case 10 'set RC to ON
                ' A failed read retries on the next pass. 2.0 is written only when the register
                ' does not already hold 2.
                If I_CAN.ReadFunTask(80, 17771) Then
                    If I_CAN.comSingle <> 2 Then
                        If I_CAN.SendFunTask(80, 17771, 2.0!) Then
                            ProcStep += 1
                        End If
                    Else
                        ProcStep += 1
                    End If
                End If

            Case 11 'is there a vacuum pump?
                If with_pump Then
                    Relay_PUMP(True, 0, 620)
                Else
                    ProcStep = 620
                End If

            Case 20 'wait for break condition
                Check_Break(2, 3, 2, 1, 0, ProcStep + 1)

            Case 21 'check which things have to be done
                myRemote = IO_remote
                ' A code moves on only when the sub-sequences it needs have finished. For example,
                ' 16 becomes 18 after the vacuum, 18 becomes 0 after the gas fill, and 6 becomes 0
                ' only after both the vacuum and the Pz evacuation.
                Select Case myRemote
                    Case 6 '  "combustible dustcloud test: min.oil APc" 'evacuate vessel
                        If autoVacOK And autoEvOK Then myRemote = 0
                    Case 16 '  "Evacuate VESSEL for fuel gas mixing, open OUTLET VALVE !"
                        If autoVacOK Then myRemote = 18
                    Case 17 '  "Wait for pressure rise in vessel, open OUTLET VALVE !"
                        If autoAirOK Then myRemote = 18
                    Case 18 '  "Indicate outlet valve closed"
                        If autoGasOK Then myRemote = 0
                    Case 14 '  "combustible dustcloud test: min.oil APc" 'P were at 6 above
                        If autoVacOK Then myRemote = iDisp310
                    Case 15 '  "fuel gas test: min.oil PtR" '  prepare mixing tank
                        If autoGasOK And autoEvOK Then myRemote = 0
                    Case 10 '  "combustible dustcloud test: min.oil PtR" ' evacuate and disperse
                        If autoVacOK Then myRemote = iImpuls
                    Case 11 '  "combustible dustcloud test: min.oil PtR" ' disperse and prep ign gas
                        If autoMixOK Then myRemote = iPrepMix
                    Case 12 '  "fuel gas test: fuel gas"
                        If autoGasOK And autoEvOK Then myRemote = 0
                End Select
                IO_remote = myRemote
                Show_Automatic()
                Remote_Automatic()
                ' Zero means every required sub-sequence is done. PBv and the tick count are
                ' captured before the jump to absolute step 630.
                If myRemote = 0 Then
                    Pv_open = PBv
                    tv_open = Now.Ticks
                    Show_PV_image(False)
                    Show_PZ_image(False)
                    ProcStep = 630
                Else
                    ProcStep += 1
                End If

            Case 22 'let TORDAVEX do his work
                Select Case myRemote
                    Case 6 '  "combustible dustcloud test: min.oil APc" 'evacuate vessel
                        If Not autoVacOK And usePvVac Then Proc_Automatic_PvVac()
                        If Not autoEvOK And usePzEv Then Proc_Automatic_PzEv()
                    Case 16 '  "Evacuate VESSEL for fuel gas mixing, open OUTLET VALVE !"
                        If Not autoVacOK And usePvVac Then Proc_Automatic_PvVac()
                    Case 17 '  "Wait for pressure rise in vessel, open OUTLET VALVE !"
                        If Not autoAirOK And usePvAir Then Proc_Automatic_PvAir()
                    Case 18 '  "Indicate outlet valve closed"
                        If Not autoGasOK And usePvGas Then Proc_Automatic_PvGas()
                    Case 14 '  "combustible dustcloud test: min.oil APc" 'P were at 6 above
                        If Not autoVacOK And usePvVac Then Proc_Automatic_PvVac()
                        If Not autoEvOK And usePzEv Then Proc_Automatic_PzEv()
                    Case 15 '  "fuel gas test: min.oil PtR" '  prepare mixing tank
                        If Not autoGasOK And usePvGas Then Proc_Automatic_PvGas()
                        If Not autoEvOK And usePzEv Then Proc_Automatic_PzEv()
                    Case 10 '  "combustible dustcloud test: min.oil PtR" ' evacuate and disperse
                        If Not autoVacOK And usePvVac Then Proc_Automatic_PvVac()
                        If Not autoMixOK And usePzMix Then Proc_Automatic_PzMix()
                    Case 11 '  "combustible dustcloud test: min.oil PtR" ' disperse and prep ign gas
                        If Not autoGasOK And usePvGas Then Proc_Automatic_PvGas()
                        If Not autoMixOK And usePzMix Then Proc_Automatic_PzMix()
                    Case 12 '  "fuel gas test: fuel gas"
                        If Not autoGasOK And usePvGas Then Proc_Automatic_PvGas()
                        If Not autoEvOK And usePzEv Then Proc_Automatic_PzEv()
                End Select
                If useEXIS AndAlso kxw_control = 1 Then 'set remote control override to OFF
                    ' Sent again on every pass through step 22 while kxw_control stays 1. The
                    ' result is not checked.
                    I_CAN.SendFunTask(88, 5536, 2US) 'set RC override to OFF
                End If
                ' Going back to step 20 rechecks the break conditions between single commands.
                ' Each pending sub-sequence advances at most one step per pass.
                ProcStep = 620

            Case 30 'status=off remote=off prompt to close Pv
                Show_Status(0)
                ' A zero commState is handled as a STOP command. The right flap bit is cleared
                ' before the vessel is closed up.
                If I_CAN.commState = 0 Then 'interrupted by STOP command
                    TORDAVEX_StateIn = ClrBit(bit_FBRIGHT, TORDAVEX_StateIn)
                    Show_FBright(2)
                    ProcStep += 1
                Else 'go to RS_break if ES_FLAG (and WAIT) flags are 0
                    If Not Show_SES(2) Then 'go to RS_break
                        BreakText = iUser
                        ProcStep = PS_break
                    ElseIf Show_FBright(2) And Show_FBleft(2) Then
                        ProcStep += 1 'go ahead only if real break
                    End If
                End If

            Case 31 'close Pv
                ' Recorded before the send, so after a refused send they are taken again on the
                ' retry.
                Pv_closed = PBv
                tv_closed = Now.Ticks
                If I_CAN.SendFunTask(80, 5448, 1US) Then
                    ProcStep += 1
                End If

            Case 32 'clear TORDAVEX
                TORDAVEX_StateOut = 0
                If I_CAN.SendFunTask(80, 9300, TORDAVEX_StateOut) Then
                    ProcStep += 1
                End If

            Case 33 'set remote control to OFF
                If I_CAN.SendFunTask(80, 5453, 0US) Then
                    ProcStep = PS_testing
                End If
        End Select

    End Sub

    Private Sub Proc_Automatic_PvVac()
        Dim myLoop As Short = 1

        Select Case PvVacStep
            Case 0 'set Pv setpoint, valves override
                Show_PV_image(True, myLoop)
                Pv_setpoint = GetSingle(LPV_setpoint.Text)
                If I_CAN.SendFunTask(80, 17772, Pv_setpoint) Then
                    PvVacStep += 1
                End If
            Case 1 'close Pv bottle for evac
                If I_CAN.SendFunTask(80, 5492, myLoop) Then 'selects LMC number
                    PvVacStep += 1
                End If
            Case 2 'select OFF command
                If I_CAN.SendFunTask(80, 5494, 1) Then PvVacStep += 1
            Case 3 'set remote control override on
                If I_CAN.SendFunTask(80, 5448, 2US) Then
                    PvVacStep += 1
                End If
            Case 4 'refresh remote control override with "2"
                If I_CAN.SendFunTask(80, 5453, 2US) Then
                    PvVacStep += 1
                End If
            Case 5 'check state for "test ok" (delay 3 cycles)
                ' No cycle counter is kept here. The step repeats until register 5494 reads back
                ' 20, and a failed read simply retries.
                If I_CAN.ReadFunTask(80, 5494) Then
                    If I_CAN.comByte = 20 Then
                        Show_PV_image(True, myLoop, 1)
                        VacWait = RealTime(OKwait)
                        PvVacStep += 1
                    End If
                End If
            Case 6
                Wait_Break(2, 3, 2, 1, 1, PvVacStep + 1)
            Case 7  'check Pv state and all other conditions for XF flag
                ' Each paired sequence sets its own OK flag before it tests its partner's, so
                ' PvVac and PzEv release each other. Testing the partner first would leave both
                ' waiting here forever.
                PvVacOK = True
                Dim condOK As Boolean = False
                Select Case IO_remote
                    Case 6  '  "combustible dustcloud test: min.oil APc" 'EVACUATE vessel
                        condOK = PzEvOK
                    Case Else
                        condOK = True
                End Select
                If condOK Then
                    PvVacStep += 1
                End If
            Case 8 'clear TORDAVEX and TORDAVEX_state
                If I_CAN.SendFunTask(80, 5494, 0) Then
                    PvVacStep += 1
                End If
            Case 9 'select LMC=0 in DC register
                If I_CAN.SendFunTask(80, 5492, 0) Then 'selects LMC number
                    PvVacStep += 1
                End If
            Case 10
                K_FILE_8.Ktests(ni).PvEffVac = PBv
                autoVacOK = True
                ' Step 20 matches no case, so later calls do nothing until step 0 of
                ' Proc_Automatic resets PvVacStep.
                PvVacStep = 20 'wait for all things ok for a break condition
        End Select

    End Sub

    Private Sub Proc_Automatic_PvAir()
        Dim myLoop As Short = 2

        Select Case PvAirStep
            Case 0 'set Pv setpoint, valves override
                Show_PV_image(True, myLoop)
                Pv_setpoint = GetSingle(LPV_setpoint.Text)
                If I_CAN.SendFunTask(80, 17772, Pv_setpoint) Then
                    PvAirStep += 1
                End If
            Case 1 'close Pv bottle for evac
                If I_CAN.SendFunTask(80, 5492, myLoop) Then 'selects LMC number
                    PvAirStep += 1
                End If
            Case 2 'select OFF command
                If I_CAN.SendFunTask(80, 5494, 1) Then PvAirStep += 1
            Case 3 'set remote control override on
                If I_CAN.SendFunTask(80, 5448, 2US) Then
                    PvAirStep += 1
                End If
            Case 4 'refresh remote control override with "2"
                If I_CAN.SendFunTask(80, 5453, 2US) Then
                    PvAirStep += 1
                End If
            Case 5 'check state for "test ok" (delay 3 cycles)
                If I_CAN.ReadFunTask(80, 5494) Then
                    If I_CAN.comByte = 20 Then
                        Show_PV_image(True, myLoop, 1)
                        AirWait = RealTime(OKwait)
                        PvAirStep += 1
                    End If
                End If
            Case 6
                Wait_Break(2, 3, 2, 1, 2, PvAirStep + 1)
            Case 7  'check Pv state and all other conditions for XF flag
                PvAirOK = True
                PvAirStep += 1
            Case 8 'clear TORDAVEX and TORDAVEX_state
                If I_CAN.SendFunTask(80, 5494, 0) Then
                    PvAirStep += 1
                End If
            Case 9 'select LMC=0 in DC register
                If I_CAN.SendFunTask(80, 5492, 0) Then 'selects LMC number
                    PvAirStep += 1
                End If
            Case 10
                ' Stores the reached pressure in the same PvEffVac field that the vacuum sequence
                ' uses.
                K_FILE_8.Ktests(ni).PvEffVac = PBv
                autoAirOK = True
                ' Step 20 matches no case, so this sequence stays idle until it is reset.
                PvAirStep = 20 'wait for all things ok for a break condition
        End Select
    End Sub

    Private Sub Proc_Automatic_PvGas()
        Select Case PvGasStep
            Case 0 'set Pv setpoint, valves override
                Show_PV_image(True, 3)
                Pv_setpoint = GetSingle(LPV_setpoint.Text)
                If I_CAN.SendFunTask(80, 17772, Pv_setpoint) Then
                    PvGasStep += 1
                End If
            Case 1 'close Pv bottle for evac
                If I_CAN.SendFunTask(80, 5492, 3US) Then 'selects LMC number
                    PvGasStep += 1
                End If
            Case 2 'select OFF command
                If I_CAN.SendFunTask(80, 5494, 1) Then
                    PvGasStep += 1
                End If
            Case 3 'set remote control override on
                If I_CAN.SendFunTask(80, 5448, 2US) Then
                    PvGasStep += 1
                End If
            Case 4 'refresh remote control override with "2"
                If I_CAN.SendFunTask(80, 5453, 2US) Then
                    PvGasStep += 1
                End If
            Case 5 'check state for "test ok" (delay 3 cycles)
                If I_CAN.ReadFunTask(80, 5494) Then
                    If I_CAN.comByte = 20 Then
                        Show_PV_image(True, 3, 1)
                        GasWait = RealTime(OKwait)
                        PvGasStep += 1
                    End If
                End If
            Case 6
                Wait_Break(2, 3, 2, 1, 3, PvGasStep + 1)
            Case 7  'check Pv state and all other conditions for XF flag
                ' Set before testing PzEvOK so that PzEv, which waits for PvGasOK, can also get
                ' past its step 7.
                PvGasOK = True
                Dim condOK As Boolean = False
                Select Case IO_remote
                    Case 12  '  "fuel gas test: fuel gas"
                        condOK = PzEvOK
                    Case 15  '  "fuel gas test: min.oil PtR" '  prepare mixing tank
                        condOK = PzEvOK
                    Case 18
                        condOK = True
                End Select
                If condOK Then
                    PvGasStep += 1
                End If
            Case 8 'clear TORDAVEX and TORDAVEX_state
                If I_CAN.SendFunTask(80, 5494, 0) Then
                    PvGasStep += 1
                End If
            Case 9 'select LMC=0 in DC register
                If I_CAN.SendFunTask(80, 5492, 0) Then 'selects LMC number
                    PvGasStep += 1
                End If
            Case 10
                ' Both the fuel and the ignition gas fields get the same reached pressure.
                K_FILE_8.Ktests(ni).PvEffFuel = PBv
                K_FILE_8.Ktests(ni).PvEffIgas = PBv
                autoGasOK = True
                ' Step 20 matches no case, so this sequence stays idle until it is reset.
                PvGasStep = 20 'wait for all things ok for a break condition
        End Select
    End Sub

    Private Sub Proc_Automatic_PzEv()
        Select Case PzEvStep
            Case 0 'set Pz else setpoint, override on
                Show_PZ_image(True, 4)
                ' The Pz setpoint is scaled by 1000 before sending, while the Pv setpoint is sent
                ' as entered. A field value of 2.5 becomes 2500.
                Pz_setpoint = 1000 * GetSingle(LPZ_setpoint.Text)
                If I_CAN.SendFunTask(80, 17773, Pz_setpoint) Then
                    PzEvStep += 1
                End If
            Case 1 'close Pv bottle for evac
                ' Writes the Pz-side select register 5493 with LMC 4. The Pv sequences use 5492
                ' and 5494, and all sequences share the override registers 5448 and 5453.
                If I_CAN.SendFunTask(80, 5493, 4US) Then 'selects LMC number
                    PzEvStep += 1
                End If
            Case 2 'select OFF command
                If I_CAN.SendFunTask(80, 5495, 1) Then
                    PzEvStep += 1
                End If
            Case 3 'set remote control override on
                If I_CAN.SendFunTask(80, 5448, 2US) Then
                    PzEvStep += 1
                End If
            Case 4 'refresh remote control override with "2"
                If I_CAN.SendFunTask(80, 5453, 2US) Then
                    PzEvStep += 1
                End If
            Case 5 'check state for "test ok" (delay 3 cycles)
                ' Repeats until register 5495 reads back 20. No cycle count is kept.
                If I_CAN.ReadFunTask(80, 5495) Then
                    If I_CAN.comByte = 20 Then
                        Show_PZ_image(True, 4, 1)
                        EvWait = RealTime(OKwait)
                        PzEvStep += 1
                    End If
                End If
            Case 6
                Wait_Break(2, 3, 2, 1, 4, PzEvStep + 1)
            Case 7  'check Pv state and all other conditions for XF flag
                ' Set before testing the partner flag, for the same reason as in the Pv sequences,
                ' so neither side blocks the other.
                PzEvOK = True
                Dim condOK As Boolean = False
                Select Case IO_remote
                    Case 6  '  "combustible dustcloud test: min.oil APc" 'evacuate
                        condOK = PvVacOK
                    Case 12  '  "fuel gas test: fuel gas" ' prepare
                        condOK = PvGasOK
                    Case 15 '  "fuel gas test: min.oil PtR" '  prepare mixing tank
                        condOK = PvGasOK
                End Select
                If condOK Then
                    PzEvStep += 1
                End If
            Case 8 'clear TORDAVEX and TORDAVEX_state
                If I_CAN.SendFunTask(80, 5495, 0) Then
                    PzEvStep += 1
                End If
            Case 9 'select LMC=0 in DC register
                If I_CAN.SendFunTask(80, 5493, 0) Then 'selects LMC number
                    PzEvStep += 1
                End If
            Case 10
                K_FILE_8.Ktests(ni).PzEffAir = PAz
                autoEvOK = True
                ' Step 20 matches no case, so this sequence stays idle until it is reset.
                PzEvStep = 20 'wait for all things ok for a break condition
        End Select
    End Sub

End Class
