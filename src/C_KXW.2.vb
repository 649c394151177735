' Provides a setup and test screen for a device module, driven by a polling state machine in
' Trigger_BackColorChanged that does at most one step of work each time the Trigger control's
' BackColor changes. Load prepares the screen and sets Sstep to 1, so the first ticks read
' identification, date, name and calibration data from the module. Tstep then takes over for
' status polling and for the calibration, reset, spark-test, write and parameter load/save
' sequences. Steps move on only when a call such as ReadFunTask, SendFunTask or Control_Outputs
' returns True; on False the same step repeats on the next tick. After a successful read, results
' are taken from shared fields such as comByte, comShort, comHx, comInt32 and comSingle.
Imports System.Windows.Forms
Partial Friend Class C_KXW
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Returns one shared form instance and creates a new one when none exists or the last one was
	''' disposed. m_InitializingDefInstance is True only while the constructor runs, so other code
	''' can tell this creation apart. The setter replaces the stored instance without any check.
	''' </summary>
	Public Shared Property DefInstance() As C_KXW
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New C_KXW()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As C_KXW)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

    ''' <summary>
    ''' Prepares the form and all state for the polling machine and sets FormLoaded last, so the
    ''' trigger handler stays idle until everything here is done. With On Error Resume Next, a
    ''' failing statement is skipped and the rest still runs.
    ''' </summary>
    Private Sub C_KXW_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' The previous K_GBL.psw is kept so that FormClosing can restore it once the form closes
        ' for real.
        prev_psw = K_GBL.psw
        K_GBL.psw = 325
        ll = I_CAN.Clay
        mm = 11
        ' The module index used by every call below: with mm = 11 it is 8 * 11 + ll = 88 + ll, so
        ' for example ll = 2 gives mi = 90.
        mi = 8 * mm + ll

        Top = K_USER.MainTop
        ' Lines the form's right edge up with MainRight and its top with K_USER.MainTop.
        Left = MainRight - Me.Width
        Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4)
        ' Keeps the exit button 6 pixels from the right edge of the title panel, whatever width
        ' the panel has after Init_Panel_Color.
        CmdExit.Left = PnlMe.Width - CmdExit.Width - 6
        CmdExit.Visible = True
        LbMe.Text = GetModuleName(mi) & "  " & GetModuleRev(mi)

        Call K_INIT.Init_KXW_Param(C_GEN.KXW_Param)
        ' param_loaded stays False until a complete parameter load succeeds; Show_buttons and the
        ' save path depend on it.
        param_loaded = False

        write_pcb = False
        write_K321 = False

        write_param = False

        Call Show_buttons()

        ' Panels stay disabled until the read-in sequence reaches its final case and enables them.
        Call Panels_enabled(False)

        Cbo_energy.Items.Clear()
        Cbo_energy.Items.Add("   100")
        Cbo_energy.Items.Add("   300")
        Cbo_energy.Items.Add("   500")
        Cbo_energy.Items.Add("  1000")
        Cbo_energy.Items.Add("  2000")
        Cbo_energy.Items.Add("  2500")
        ' Selects the first entry, so the energy box starts at "   100".
        Cbo_energy.SelectedIndex = 0

        Cmd_Spark.Enabled = True

        Tstep = 1

        ' The simulation checkbox is shown only with CAG_rights; Tstep 1 also requires CAG_rights,
        ' so a hidden box can never turn simulation on.
        Chk_simulated.Visible = CAG_rights

        ' Clears the re-entrancy guard so the first trigger tick is not skipped.
        TriggerBusy = False

        ' Sstep = 1 together with Tstep = 0 makes the trigger handler run the read-in sequence
        ' first. The earlier Tstep = 1 is overwritten here, and Tstep becomes 1 only when the
        ' read-in sequence finishes.
        Sstep = 1
        Tstep = 0
        caliState = cIdle

        comm = 1
        PnlIO.Enabled = True

        FormLoaded = True

    End Sub

    ''' <summary>
    ''' Runs one step of the form's state machine on each BackColorChanged event. A pending reset
    ''' request takes priority. Otherwise, while Sstep &gt; 0 it runs the read-in sequence, and
    ''' after that it runs Tstep. Each Select Case runs one case, and a case advances only when its
    ''' device call reports success.
    ''' </summary>
    Private Sub Trigger_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trigger.BackColorChanged

        Dim pp, n1, n2 As Integer
        Dim getOK As Boolean
        Dim LongBuf As Long
        Dim DateBuf As DateTime
        Dim doublebuf As Double

        On Error Resume Next
        If FormLoaded = False Then Exit Sub
        ' MsgBox, Wait_ms and Application.DoEvents inside steps can process messages and raise
        ' this event again. The guard drops those nested ticks so that no two steps run at once.
        If TriggerBusy Then Exit Sub
        TriggerBusy = True

        ' Work is done only when commState is 0 or 2. In any other state the handler only clears
        ' TriggerBusy.
        If commState = 2 Or commState = 0 Then
            ' Set by FormClosing while setup mode is active. The handler first writes 0 to code
            ' 9300, then sends command 616. Only after both succeed does it clear exitmode and
            ' close the form, so the second close passes through FormClosing normally. If either
            ' call fails, the request stays set and is retried on the next tick.
            If reset_request Then
                If SendFunTask(mi, 9300, 0) Then
                    kxw_StateOut = 0
                    If SendCommand(mi, 3, 616, 0) Then
                        reset_request = False
                        exitmode = False
                        MsgBox(GetModuleName(mi) & " will be restartet!", MsgBoxStyle.Information, "")
                        Me.Close()
                    End If
                End If
                GoTo Trigger_False
            End If

            ' Read-in sequence. Each case reads one value and moves Sstep forward. Tstep is
            ' handled only when Sstep is 0 or negative (ElseIf), so the two machines never run in
            ' the same tick.
            If Sstep > 0 Then
                Select Case Sstep
                    Case 1
                        If ReadFunTask(mi, 4126) Then
                            ' Bit 16 of the byte from code 4126 counts as "setup running" unless
                            ' the byte is 255. Answering No closes the form; on a failed read the
                            ' step repeats.
                            If BitisH(16, comByte) And comByte <> 255 Then
                                If MsgBox("Setup already running. Proceed anyway?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, LbMe.Text) = MsgBoxResult.Yes Then
                                    Sstep = Sstep + 1
                                Else
                                    Me.Close()
                                End If
                            Else
                                Sstep = Sstep + 1
                            End If
                        End If
                    Case 2
                        ' Command 600 enters setup mode. exitmode = True from here on makes
                        ' FormClosing turn a close into a reset request.
                        If SendCommand(mi, 3, 600, 0) Then
                            exitmode = True
                            Sstep = Sstep + 1
                        End If

                    Case 3
                        ' Only states 0 and 2 get this far, so a nonzero commState here means 2.
                        ' In that case the step waits until bit 16 of code 4126 reads high. With
                        ' commState 0 the wait is skipped.
                        If commState Then
                            If ReadFunTask(mi, 4126) Then
                                If BitisH(16, comByte) Then Sstep = Sstep + 1
                            End If
                        Else
                            Sstep = Sstep + 1
                        End If
                    Case 4
                        If ReadFunTask(mi, 13734) Then
                            ' comHx is parsed as hex. If parsing throws, On Error Resume Next
                            ' skips the assignment and the fresh local LongBuf stays 0, so the
                            ' field shows "?" the same as for a stored 0.
                            LongBuf = Convert.ToInt64(comHx, 16)
                            If LongBuf = 0 Then
                                TxtSerial.Text = "?"
                            Else
                                TxtSerial.Text = LongBuf
                            End If
                            Sstep = Sstep + 1
                        End If
                    Case 5
                        If ReadFunTask(mi, 13735) Then
                            LongBuf = Convert.ToInt64(comHx, 16)
                            If LongBuf = 0 Then
                                TxtUnit.Text = "?"
                            Else
                                TxtUnit.Text = LongBuf
                            End If
                            Sstep = Sstep + 1
                        End If
                    Case 6
                        If ReadFunTask(mi, 13736) Then
                            LongBuf = Convert.ToInt64(comHx, 16)
                            doublebuf = LongBuf
                            ' The stored value is an OLE Automation day number. Only a positive
                            ' value is shown as a date formatted with InfoCi; 0 or a negative
                            ' value shows "?". Case 802 writes this value back.
                            DateBuf = DateTime.FromOADate(doublebuf)
                            If IsDate(DateBuf) And doublebuf > 0 Then
                                TxtDate_setup.Text = DateBuf.ToString("d", InfoCi)
                            Else
                                TxtDate_setup.Text = "?"
                            End If
                            Sstep = Sstep + 1
                        End If
                    Case 7
                        If ReadFunTask(mi, 13738) Then
                            LongBuf = Convert.ToInt64(comHx, 16)
                            doublebuf = LongBuf
                            DateBuf = DateTime.FromOADate(doublebuf)
                            If IsDate(DateBuf) And doublebuf > 0 Then
                                TxtDate_cali.Text = DateBuf.ToString("d", InfoCi)
                            Else
                                TxtDate_cali.Text = "?"
                            End If
                            Sstep = Sstep + 1
                        End If

                    Case 8
                        If ReadFunTask(mi, 13737) Then
                            ' The name is stored as a hex value and converted back to text here.
                            ' Case 804 uses Characters_to_Long for the opposite direction.
                            TxtName_setup.Text = Hex_to_Characters(comHx)
                            Sstep = Sstep + 1
                        End If
                    Case 9
                        If ReadFunTask(mi, 13739) Then
                            TxtName_cali.Text = Hex_to_Characters(comHx)

                            Sstep = Sstep + 1
                        End If

                    Case 10
                        If ReadFunTask(mi, 8790) Then
                            Txt_rev.Text = comShort
                            Sstep = Sstep + 1
                        End If
                    Case 11
                        If ReadFunTask(mi, 8791) Then
                            Txt_nr.Text = comShort
                            ' Jumps straight from 11 to 15, so Sstep never passes through 12 to
                            ' 14.
                            Sstep = 15
                        End If
                        '###########################################
                        ' Daten aus dem NV-RAM
                    Case 15
                        If ReadFunTask(mi, 5539) Then
                            VMON_cali = comByte
                            Sstep = Sstep + 1
                        End If

                    Case 16
                        If ReadFunTask(mi, 17828) Then
                            VMON_gain = comSingle
                            ' Once the calibration values are read, the calibration buttons are
                            ' reset to their idle layout: start and default are visible, confirm,
                            ' stop and cancel are hidden.
                            caliState = cIdle
                            PnlIO.Enabled = True

                            lbC_2.Visible = False
                            txt_new.Visible = False

                            CmdHV_OK.Visible = False
                            CmdHV_stop.Visible = False

                            CmdHV_start.Visible = True
                            ToolTip1.SetToolTip(CmdHV_start, "new calibration")

                            CmdHV_default.Visible = True
                            CmdHV_cancel.Visible = False

                            Sstep = 17

                        End If
                    Case 17
                        kxw_StateOut = 0
                        ' Writes an all-zero output word and clears every output checkbox to
                        ' match, so the screen starts from outputs off.
                        If SendFunTask(mi, 9300, kxw_StateOut) Then

                            Chk_REL_CNO.Checked = False
                            Chk_REL_SNC.Checked = False
                            Chk_ENA.Checked = False
                            Chk_GATE.Checked = False

                            Chk_LED_SES.Checked = False
                            Chk_LED_WIRE.Checked = False
                            Chk_LED_HVYE.Checked = False
                            Chk_LED_HVGN.Checked = False

                            ' There is no case for 40, so the next tick lands in Case Else. It
                            ' enables the panels, sets Sstep to -1 to end the read-in sequence and
                            ' starts Tstep at 1.
                            Sstep = 40

                        End If

                    Case Else
                        ' IO_valid restarts at 0, so Show_Inputs shows inputs as off for the first
                        ' polling cycles after the read-in.
                        IO_valid = 0
                        Panels_enabled(True)
                        Sstep = -1
                        Tstep = 1
                End Select
                '##################################################################
            ElseIf Tstep > 0 Then
                ' When status bit 64 is set, the extra code from 4131 is shown as well. Otherwise
                ' 0 is passed in its place.
                KXW_status = CByte(GetFunInt(88, 4193))
                If BitisH(64, KXW_status) Then
                    If ReadFunTask(mi, 4131) Then Show_status(KXW_status, comShort)
                Else
                    Show_status(KXW_status, 0)
                End If

                ' Abort rule for the interactive sequences: while input bit 1 of kxw_StateIn reads
                ' low, any running calibration, reset or spark sequence (Tstep > 4, or caliState
                ' not idle) is dropped. Outputs are rewritten and polling returns to Tstep 1. The
                ' write, pcb, load and save steps (Tstep >= cWrite_Setup) are not interrupted.
                If BitisL(1, kxw_StateIn) And Tstep < cWrite_Setup Then
                    If caliState <> cIdle Or Tstep > 4 Then
                        Call Reset_caliState()
                        If Control_Outputs() Then
                            caliState = cIdle
                            Tstep = 1
                        End If
                    End If
                End If

                ' Tstep 1 to 4 form the idle polling loop: show inputs, sync outputs, show VMON,
                ' count the cycle. The higher cases are sequences started elsewhere by setting
                ' Tstep to their first value.
                Select Case Tstep
                    Case 1
                        ' Simulation is re-read on every polling cycle, so changing the checkbox
                        ' takes effect on the next pass through step 1.
                        K321_simulated = CAG_rights And Chk_simulated.Checked
                        Call Show_Inputs()
                        Tstep = Tstep + 1
                        '################ Calibration ####################
                    Case 2
                        If Control_Outputs() Then Tstep = Tstep + 1
                    Case 3
                        If Show_VMON() Then Tstep = Tstep + 1
                    Case 4
                        ' IO_valid counts completed polling cycles up to 40. Show_Inputs
                        ' shows real inputs only once it exceeds 2, so the first cycles after
                        ' start show all inputs off.
                        If IO_valid < 40 Then
                            IO_valid = IO_valid + 1
                        End If
                        Tstep = 1

                        '#### Calibration
                    Case cCalibrate
                        ' Calibration step 1 of 2: the first raw VMON reading from code 9634 is
                        ' stored here, and the next case adds a second one.
                        If ReadFunTask(mi, 9634) Then
                            VMON_raw = comShort
                            Tstep = Tstep + 1
                        End If

                    Case 41
                        If ReadFunTask(mi, 9634) Then
                            VMON_raw = VMON_raw + comShort
                            VMON_new = GetNumberS(txt_new.Text)

                            If VMON_new >= 20 And VMON_new <= 1100 Then
                                ' VMON_raw holds the sum of two readings, so 2 * new / raw equals
                                ' new divided by their average. Example: readings 400 and 410 give
                                ' raw 810; with a new value of 500 V the gain is 1000 / 810, about
                                ' 1.235.
                                VMON_gain = 2 * VMON_new / VMON_raw

                                Tstep = Tstep + 1
                            Else
                                MsgBox("Range of new: 20 ... 1100V", MsgBoxStyle.Information)
                                ' On an out-of-range value the gain write is skipped and the
                                ' sequence goes straight to the flag write at 43.
                                Tstep = 43
                            End If

                        End If
                    Case 42
                        If SendFunTask(mi, 17828, VMON_gain) Then Tstep = Tstep + 1

                    Case 43
                        ' Writes bit0 + bit1 to code 5539; this runs after both a measured
                        ' calibration and an out-of-range entry.
                        If SendFunTask(mi, 5539, bit0 + bit1) Then

                            Reset_caliState()
                            caliState = cIdle
                            Tstep = 1
                        End If

                    Case 50
                        ' Default calibration: writes the fixed gain 1.306, then the same flags to
                        ' 5539 as the measured path.
                        VMON_gain = 1.306F
                        If SendFunTask(mi, 17828, VMON_gain) Then Tstep = Tstep + 1

                    Case 51
                        If SendFunTask(mi, 5539, bit0 + bit1) Then

                            Reset_caliState()
                            caliState = cIdle
                            Tstep = 1
                        End If

                        '############################ Reset ###################
                    Case cReset
                        If SendCommand(mi, 3, 616, 0) Then  ' reset

                            ' The label is refreshed and DoEvents is called before the blocking 5
                            ' second wait, so the message is visible while the UI is frozen.
                            LbKXW.Text = "reset  (wait 5s)"
                            LbKXW.BackColor = Color_Off
                            LbKXW.Refresh()
                            Application.DoEvents()

                            Wait_ms(5000)

                            Tstep = Tstep + 1
                        End If

                    Case 61
                        If SendCommand(mi, 3, 600, 0) Then  ' exec. setup

                            ' After reset and command 600, control returns to read-in step 3. That
                            ' step waits for bit 16 again and re-reads all module data; Tstep = 0
                            ' keeps the Tstep machine idle until read-in finishes.
                            Sstep = 3
                            Tstep = 0

                        End If
                        '############################# Spark -x ##################################
                    Case cSpark
                        ' Spark test: the setpoint must be 200 to 1000 V. An invalid setpoint ends
                        ' the sequence at once. A valid one is sent to code 17829 and the step
                        ' repeats until the send succeeds.
                        VMON_ctrl = GetNumberS(Lbs_setpoint.Text)
                        If VMON_ctrl < 200 Or VMON_ctrl > 1000 Then
                            MsgBox("Range of setpoint: 200 ... 1000V", MsgBoxStyle.Information)
                            caliState = cIdle
                            Tstep = 1
                        ElseIf SendFunTask(mi, 17829, VMON_ctrl) Then
                            Tstep = Tstep + 1
                        End If

                    Case 71
                        ' First output stage: the yellow, wire and SES LEDs and the SNC relay turn
                        ' on; the fail LED, green LED and gate are cleared.
                        Chk_LED_FAIL.Checked = False
                        Chk_LED_HVGN.Checked = False
                        Chk_LED_HVYE.Checked = True
                        Chk_LED_WIRE.Checked = True
                        Chk_LED_SES.Checked = True
                        Chk_REL_SNC.Checked = True
                        Chk_GATE.Checked = False
                        If Control_Outputs() Then
                            Tstep = Tstep + 1
                        End If
                    Case 72
                        Wait_ms(50)
                        Chk_REL_CNO.Checked = True
                        Chk_ENA.Checked = True
                        Chk_LED_HVYE.Checked = True
                        Cmd_Spark.Visible = False
                        CmdS_cancel.Visible = True
                        PnlIO.Enabled = False
                        ' Stores the start time in ticks (100 ns units) and resets toggle, so the
                        ' green LED blink starts from the beginning of its cycle.
                        ctime = Now.Ticks
                        toggle = 0
                        If Control_Outputs() Then
                            Tstep = Tstep + 1
                        End If
                    Case 73
                        getOK = Show_VMON()
                        ' Waits, one reading per tick, until VMON exceeds the setpoint; then ENA
                        ' is cleared and the green LED lights. Elapsed ticks / 10^7 gives seconds:
                        ' 32,000,000 ticks gives 3.2 s, shown as "3" by the "###0" format.
                        If getOK And VMON > VMON_ctrl Then
                            Chk_ENA.Checked = False
                            Chk_LED_HVGN.Checked = True
                            Dim fstime As Double = (Now.Ticks - ctime) / 10000000
                            Lbs_percent_time1.Text = "time [s]"
                            Lbs_percent_time.Text = fstime.ToString("###0", InfoCi)

                            If Control_Outputs() Then
                                Tstep = Tstep + 1
                            End If
                        Else
                            ' While the voltage is still rising, the green LED blinks through
                            ' ShowToggle. The result of Control_Outputs is ignored here, so the
                            ' step repeats anyway.
                            Chk_LED_HVGN.Checked = ShowToggle()
                            Control_Outputs()
                        End If

                    Case 74
                        ' Timed end sequence: after 500 ms CNO opens, after another 500 ms the
                        ' gate is set, and 100 ms later the LEDs, SNC and gate are cleared. Each
                        ' Wait_ms blocks the UI thread for its full time.
                        Wait_ms(500)
                        Chk_REL_CNO.Checked = False
                        If Control_Outputs() Then
                            Tstep = Tstep + 1
                        End If
                    Case 75
                        Wait_ms(500)
                        Chk_GATE.Checked = True
                        If Control_Outputs() Then Tstep = Tstep + 1
                    Case 76
                        Wait_ms(100)
                        Chk_LED_HVGN.Checked = False
                        Chk_LED_HVYE.Checked = False
                        Chk_REL_SNC.Checked = False
                        Chk_GATE.Checked = False
                        If Control_Outputs() Then Tstep = Tstep + 1
                    Case 77
                        Wait_ms(1000)
                        Tstep = Tstep + 1
                    Case 78
                        Cmd_Spark.Visible = True
                        CmdS_cancel.Visible = False
                        ' The spark button returns. Outputs are synced once more before the
                        ' machine goes back to idle polling.
                        Call Reset_caliState()
                        If Control_Outputs() Then
                            caliState = cIdle
                            Tstep = 1
                        End If

                        '################## Write parameters ###################################
                    Case cWrite_Setup
                        ' Write-setup sequence: each case sends one field. Only after the send
                        ' succeeds is the value also stored in C_GEN.KXW_Param, so the local table
                        ' never runs ahead of the module.
                        pp = GetInteger(TxtSerial.Text)
                        If SendFunTask(mi, 13734, pp) Then
                            SetParamInt(C_GEN.KXW_Param, 13734, pp)
                            Tstep = Tstep + 1
                        End If
                    Case 801
                        pp = GetInteger(TxtUnit.Text)
                        If SendFunTask(mi, 13735, pp) Then
                            SetParamInt(C_GEN.KXW_Param, 13735, pp)
                            Tstep = Tstep + 1
                        End If
                    Case 802
                        pp = 0
                        DateBuf = GetDate(TxtDate_setup.Text)
                        ' GetDate's result is compared with Nothing, which for a DateTime is its
                        ' default value. An unparsable or empty date is then written as 0, which
                        ' the read-in shows as "?".
                        If DateBuf <> Nothing Then
                            doublebuf = DateBuf.ToOADate()
                            ' Assigning the Double to an Integer rounds the day number, so any
                            ' time of day is dropped.
                            pp = doublebuf
                        End If
                        If SendFunTask(mi, 13736, pp) Then
                            SetParamInt(C_GEN.KXW_Param, 13736, pp)
                            Tstep = Tstep + 1
                        End If
                    Case 803
                        pp = 0
                        DateBuf = GetDate(TxtDate_cali.Text)
                        If DateBuf <> Nothing Then
                            doublebuf = DateBuf.ToOADate()
                            pp = doublebuf
                        End If
                        If SendFunTask(mi, 13738, pp) Then
                            SetParamInt(C_GEN.KXW_Param, 13738, pp)
                            Tstep = Tstep + 1
                        End If
                    Case 804
                        LongBuf = Characters_to_Long(TxtName_setup.Text)
                        If SendFunTask(mi, 13737, LongBuf) Then
                            SetParamInt(C_GEN.KXW_Param, 13737, LongBuf)
                            Tstep = Tstep + 1
                        End If
                    Case 805
                        LongBuf = Characters_to_Long(TxtName_cali.Text)
                        If SendFunTask(mi, 13739, LongBuf) Then
                            SetParamInt(C_GEN.KXW_Param, 13739, LongBuf)
                            write_K321 = False
                            MsgBox("Data written to K321 !", MsgBoxStyle.Information)
                            ' Goes back to idle polling. write_K321 is cleared only after the last
                            ' field succeeds, so an interrupted write keeps the flag set.
                            Tstep = 1
                        End If
                    Case cWrite_Pcb
                        ' Revision and number go to codes 8790 and 8791, the same codes read in
                        ' read-in steps 10 and 11.
                        pp = GetInteger(Txt_rev.Text)
                        If SendFunTask(mi, 8790, pp) Then
                            SetParamInt(C_GEN.KXW_Param, 8790, pp)
                            Tstep = Tstep + 1
                        End If
                    Case 901
                        pp = GetInteger(Txt_nr.Text)
                        If SendFunTask(mi, 8791, pp) Then
                            SetParamInt(C_GEN.KXW_Param, 8791, pp)
                            write_pcb = False
                            MsgBox("Data written to KXW81 !", MsgBoxStyle.Information)
                            Tstep = 1
                        End If
                        '##################### Load parameters ###########################
                    Case cLoad_Param To 2999
                        ' Tstep minus cLoad_Param is the table index to continue from. Undefined
                        ' entries are skipped in one tick. A defined entry is read with up to 51
                        ' attempts in the same tick. On success, Tstep points to the next index,
                        ' so one parameter is loaded per tick.
                        n2 = Tstep - cLoad_Param
                        n1 = 0
                        Do
                            If C_GEN.KXW_Param(n2).defined Then
                                LbKXW.Text = n2 & "  parameters loaded"
                                LbKXW.BackColor = LLMixYellow
                                LbKXW.Refresh()

                                If ReadFunTask(mi, C_GEN.KXW_Param(n2).FUN) Then
                                    C_GEN.KXW_Param(n2).vInt32 = comInt32
                                    C_GEN.KXW_Param(n2).vSingle = comSingle
                                    C_GEN.KXW_Param(n2).valid = True
                                    Tstep = n2 + cLoad_Param + 1
                                    Exit Do
                                End If
                                n1 = n1 + 1
                            Else
                                n2 = n2 + 1
                                ' Reaching index 1999 while skipping undefined entries counts as
                                ' finished: Tstep becomes 1 and n1 is at most 50, so the load is
                                ' reported as a success.
                                If n2 = 1999 Then
                                    Tstep = 1
                                    Exit Do
                                End If
                            End If

                            ' After 51 failed reads of one parameter, the whole load is aborted,
                            ' and the message below names that parameter.
                            If n1 > 50 Then
                                Tstep = 1
                                Exit Do
                            End If
                        Loop

                        If Tstep = 1 Then
                            ' n1 tells the two ways the loop can end apart: over 50 means a read
                            ' failed, otherwise the table end was reached.
                            If n1 > 50 Then
                                MsgBox("Cannot load the parameter:  " & C_GEN.KXW_Param(n2).ParMnemo, MsgBoxStyle.Exclamation)
                                param_loaded = False
                                write_param = False
                            Else
                                param_loaded = True
                                write_param = True
                            End If
                            Call Show_buttons()
                            Panels_enabled(True)
                        End If

                        '##################### Write parameters ###########################
                    Case cSave_Param To 5999
                        n2 = Tstep - cSave_Param
                        n1 = 0
                        Do
                            If C_GEN.KXW_Param(n2).defined Then ' write Parameter
                                getOK = False
                                ' The bits in mask &H7000 of the function code select the value
                                ' kind: Special.FloatingPoint sends vSingle, any other kind sends
                                ' vInt32.
                                Select Case C_GEN.KXW_Param(n2).FUN And &H7000S
                                    Case Special.FloatingPoint
                                        getOK = SendFunTask(mi, C_GEN.KXW_Param(n2).FUN, C_GEN.KXW_Param(n2).vSingle)
                                    Case Else
                                        getOK = SendFunTask(mi, C_GEN.KXW_Param(n2).FUN, C_GEN.KXW_Param(n2).vInt32)
                                End Select
                                If getOK Then ' parameter has been send
                                    ' Same pattern as the load: one parameter per tick, with Tstep
                                    ' pointing at the next index and up to 51 send attempts per
                                    ' parameter.
                                    Tstep = n2 + cSave_Param + 1
                                    Exit Do
                                End If

                                n1 = n1 + 1

                            Else ' not defined
                                n2 = n2 + 1
                                If n2 = 1999 Then ' parameter has been transferred all avilable parameter.  
                                    Tstep = 1
                                    Exit Do
                                End If
                            End If
                            If n1 > 50 Then
                                Tstep = 1
                                Exit Do
                            End If

                        Loop

                        If Tstep = 1 Then  ' cancel editing
                            If n1 > 50 Then
                                MsgBox("Cannot write the parameter:  " & C_GEN.KXW_Param(n2).ParMnemo, MsgBoxStyle.Exclamation)
                            Else
                                ' The success message asks for a reset, since the sequence itself
                                ' does not restart the module.
                                MsgBox("Parameters written to CPU !" & vbCrLf & "Please reset ...", MsgBoxStyle.Information)
                            End If
                            CmdWriteParam.Enabled = True
                            Panels_enabled(True)
                        End If

                End Select ' Select Case Tstep
            End If

Trigger_False:
            ' commCnt is cleared when comm is 1; otherwise it counts up and stops at 2.
            If comm = 1 Then
                commCnt = 0
            Else
                commCnt = commCnt + 1
                If commCnt > 2 Then commCnt = 2
            End If
        End If

        TriggerBusy = False

    End Sub
    ''' <summary>
    ''' Drives the blink during the spark test. toggle runs 1 to 9 and returns True for 1 to 3, then
    ''' wraps to 0 after 9. Over nine calls from toggle = 0 that gives three on and six off.
    ''' </summary>
    Private Function ShowToggle() As Boolean
        toggle = toggle + 1
        ShowToggle = toggle < 4
        If toggle > 8 Then toggle = 0
    End Function

    Private Sub Show_Inputs()

        Dim Act_State As Boolean
        Dim Input As Integer

        Input = 0
        ' Until IO_valid exceeds 2, Input stays 0, so every indicator below shows cIO_off.
        If IO_valid > 2 Then Input = kxw_StateIn
        Act_State = BitisH(b0, Input)

        If Act_State Then
            I_SES2.BackColor = LMixGreen
        Else
            I_SES2.BackColor = cIO_off
        End If
        '###################### Rahmen hinzugefügt
        If Act_State Then
            I_SES3.BackColor = LMixGreen
        Else
            I_SES3.BackColor = cIO_off
        End If
        '#####################################
        Act_State = BitisH(b3, Input)
        If Act_State Then
            I_WIRE.BackColor = LMixGreen
        Else
            I_WIRE.BackColor = cIO_off
        End If

        Act_State = BitisH(b1, Input)
        If Act_State Then
            I_MZ.BackColor = LMixGreen
        Else
            I_MZ.BackColor = cIO_off
        End If

        Act_State = BitisH(b2, Input)
        If Act_State Then
            I_ZG.BackColor = LMixGreen
        Else
            I_ZG.BackColor = cIO_off
        End If

    End Sub
    ''' <summary>
    ''' Syncs the output checkboxes with the module and returns True only when the current output
    ''' word was read (code 9300) and either already matched or the new word was written. If the
    ''' read fails it returns False and nothing is sent.
    ''' </summary>
    Private Function Control_Outputs() As Boolean

        Dim OutPut As Integer
        Dim getOK As Boolean
        getOK = False

        If ReadFunTask(mi, 9300) Then

            kxw_StateOut = comShort

            ' While input b0 is low, every output checkbox is cleared. The word built below then
            ' becomes 0 and is written if the module has anything else set.
            If BitisL(b0, kxw_StateIn) Then ' K321 not active
                Chk_LED_FAIL.Checked = False
                Chk_LED_HVGN.Checked = False
                Chk_LED_HVYE.Checked = False
                Chk_LED_WIRE.Checked = False
                Chk_LED_SES.Checked = False
                Chk_REL_SNC.Checked = False
                Chk_REL_CNO.Checked = False
                Chk_GATE.Checked = False
                Chk_ENA.Checked = False

            End If
            If Chk_GATE.Checked Then
                ' The gate stays set only while gate_time is still ahead of the current tick
                ' count; once it has passed, the gate is dropped here.
                If gate_time < Now.Ticks Then Chk_GATE.Checked = False
            End If

            ' Builds the output word from the checkboxes. Bit b5 is never set, so it always goes
            ' out as 0.
            OutPut = 0
            If Chk_LED_FAIL.Checked Then OutPut = SetBit(b0, OutPut)
            If Chk_LED_HVGN.Checked Then OutPut = SetBit(b1, OutPut)
            If Chk_LED_HVYE.Checked Then OutPut = SetBit(b2, OutPut)
            If Chk_LED_WIRE.Checked Then OutPut = SetBit(b3, OutPut)
            If Chk_LED_SES.Checked Then OutPut = SetBit(b4, OutPut)
            If Chk_REL_SNC.Checked Then OutPut = SetBit(b6, OutPut)
            If Chk_REL_CNO.Checked Then OutPut = SetBit(b7, OutPut)
            If Chk_GATE.Checked Then OutPut = SetBit(b8, OutPut)
            If Chk_ENA.Checked Then OutPut = SetBit(b9, OutPut)

            If Chk_LED_SES.Checked Then
                Chk_LED_SES.BackColor = LMixGreen
            Else
                Chk_LED_SES.BackColor = cIO_off
            End If
            If Chk_LED_HVGN.Checked Then
                Chk_LED_HVGN.BackColor = LMixGreen
            Else
                Chk_LED_HVGN.BackColor = cIO_off
            End If

            If Chk_LED_HVYE.Checked Then
                Chk_LED_HVYE.BackColor = LMixYellow
            Else
                Chk_LED_HVYE.BackColor = cIO_off
            End If

            If Chk_LED_WIRE.Checked Then
                Chk_LED_WIRE.BackColor = LMixGreen
            Else
                Chk_LED_WIRE.BackColor = cIO_off
            End If
            If Chk_LED_FAIL.Checked Then
                Chk_LED_FAIL.BackColor = LMixRed
            Else
                Chk_LED_FAIL.BackColor = cIO_off
            End If

            If Chk_REL_SNC.Checked Then
                Chk_REL_SNC.BackColor = LMixGreen
            Else
                Chk_REL_SNC.BackColor = cIO_off
            End If
            If Chk_REL_CNO.Checked Then
                Chk_REL_CNO.BackColor = LMixGreen
            Else
                Chk_REL_CNO.BackColor = cIO_off
            End If
            If Chk_GATE.Checked Then
                Chk_GATE.BackColor = LMixGreen
            Else
                Chk_GATE.BackColor = cIO_off
            End If

            If Chk_ENA.Checked Then
                Chk_ENA.BackColor = LMixGreen
            Else
                Chk_ENA.BackColor = cIO_off
            End If


            ' Writes only on a change, so idle polling does not rewrite the outputs on every tick.
            ' kxw_StateOut is updated only after a successful send.
            If kxw_StateOut <> OutPut Then ' write

                If SendFunTask(mi, 9300, OutPut) Then
                    kxw_StateOut = OutPut
                    getOK = True
                End If
            Else
                getOK = True
            End If

        End If
        Control_Outputs = getOK
    End Function
    ''' <summary>
    ''' While setup mode is active and comm is 1, the close is cancelled and turned into a reset
    ''' request. The trigger handler then resets the module, clears exitmode and closes again. Only
    ''' the second close restores K_GBL.psw and clears FormLoaded.
    ''' </summary>
    Private Sub C_KXW_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If exitmode And comm = 1 Then
            reset_request = True
            e.Cancel = True
            Exit Sub
        End If
        FormLoaded = False
        exitmode = False
        K_GBL.psw = prev_psw
    End Sub
    ''' <summary>
    ''' Escape closes the form through FormClosing, so while in setup mode it also becomes a reset
    ''' request. Enter is caught but does nothing.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As System.Windows.Forms.Keys = kea.KeyCode
        Select Case KeyCode
            Case System.Windows.Forms.Keys.Escape
                Me.Close()
            Case System.Windows.Forms.Keys.Enter


        End Select

    End Sub

End Class
