' Runs the module's test form as a state machine, one step per change of Trigger's BackColor. A
' start-up sequence counted by Sstep reads identification, calibration and control values, then
' sets Sstep to -1 and hands over to Tstep. Tstep's cyclic steps refresh the input LEDs, write the
' output checkboxes and average the RTD reading. Other Tstep values run one-off jobs such as
' reset, temperature or LV calibration, the SRAM test and parameter load or save, most of them
' ending back at cReadStates. Most steps advance only when their I_CAN or C_IOLAPI call returns
' True, so a failed call is retried on the next trigger.
Option Strict Off
Option Explicit On
Imports System.Drawing.Drawing2D
Imports System.Drawing
Partial Friend Class C_TORDAVEX
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Only one of three paths runs per call: a pending reset_request first, otherwise the start-up
    ''' step in Sstep while it is positive, otherwise the Tstep step while it is positive. The
    ''' communication-error counter at the end is updated whenever the commState check passes,
    ''' whichever path ran.
    ''' </summary>
    Private Sub Trigger_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Trigger.BackColorChanged
        ' Any runtime error, such as Convert.ToInt64 on text that is not hex or an overflow in
        ' CInt, makes execution continue with the next statement. Control therefore still reaches
        ' the end, where TriggerBusy is cleared again.
        On Error Resume Next
        If Not FormLoaded Then Exit Sub
        ' MsgBox and Application.DoEvents both pump messages, so another BackColor change can
        ' re-enter this handler while a step is still waiting. The flag makes that nested call
        ' return at once instead of running a second step on top of the first.
        If TriggerBusy Then Exit Sub
        TriggerBusy = True
        '----------------------------------
        Dim tmp_time As Date
        Dim tmp As Integer
        Dim tmp_bool1 As Boolean
        Dim tmp_single As Double
        Dim tmp_int64 As Long
        '----------------------------------
        If I_CAN.commState = 2 Or I_CAN.commState = 0 Then
            ' A reset request takes priority over both sequences. Only when the exit request is
            ' accepted are the flags cleared, the user told and the form closed; on failure the
            ' request stays set and is sent again on the next trigger.
            If reset_request Then
                If I_CAN.SendCommand(mi, cCAN_export, cExit_request, cNo_Data) Then
                    reset_request = False
                    exitmode = False
                    MsgBox(GetModuleName(mi) & " will be restartet!", MsgBoxStyle.Information, "")
                    Me.Close()
                End If
            Else
                ' Sstep counts through the start-up reads. Case 40 sets it to -1, which stops this
                ' branch for good unless Tstep case 51 sets it back to 3.
                If Sstep > 0 Then
                    Select Case Sstep
                        ' When the setup-running bit is high in the status byte, the user is asked
                        ' whether to continue, and No closes the form. A status byte of 255 (all
                        ' bits set) counts as not running and skips the question.
                        Case 1
                            If I_CAN.ReadFunTask(mi, cSTATUS) Then
                                If BitisH(cSetupRunning, I_CAN.comByte) And I_CAN.comByte <> 255 Then
                                    If MsgBox("Setup already running. Proceed anyway?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, LbMe.Text) = MsgBoxResult.Yes Then
                                        Sstep += 1
                                    Else
                                        Me.Close()
                                    End If
                                Else
                                    Sstep += 1
                                End If
                            End If
                        ' exitmode records that the enter-test command was accepted. The reset
                        ' path clears it again once the exit request has gone out.
                        Case 2
                            If I_CAN.SendCommand(mi, cCAN_export, cmd_enter_test, cNo_Data) Then
                                exitmode = True
                                Sstep += 1
                            End If
                        ' Polls the status on every trigger until the setup-running bit reads
                        ' high, so the sequence holds here until the module reports it. With
                        ' commState 0 there is no poll and the step passes at once.
                        Case 3
                            If I_CAN.commState <> 0 Then
                                If I_CAN.ReadFunTask(mi, cSTATUS) Then
                                    If BitisH(cSetupRunning, I_CAN.comByte) Then
                                        Sstep += 1
                                    End If
                                End If
                            Else
                                Sstep += 1
                            End If
                        ' comHx holds the value as hex text and is parsed base 16, for example
                        ' "1A2B" gives 6699. A zero is shown as "?", so an unset serial is not
                        ' displayed as 0; the unit id below follows the same rule.
                        Case 4
                            If I_CAN.ReadFunTask(mi, cSERIAL_number) Then
                                tmp_int64 = Convert.ToInt64(I_CAN.comHx, 16)
                                If tmp_int64 = 0 Then
                                    TxtSerial.Text = "?"
                                Else
                                    TxtSerial.Text = tmp_int64
                                End If
                                Sstep += 1
                            End If
                        Case 5
                            If I_CAN.ReadFunTask(mi, cUNIT_id) Then
                                tmp_int64 = Convert.ToInt64(I_CAN.comHx, 16)
                                If tmp_int64 = 0 Then
                                    TxtUnit.Text = "?"
                                Else
                                    TxtUnit.Text = tmp_int64
                                End If
                                Sstep += 1
                            End If
                        ' The hex value is taken as an OLE Automation day number and turned into a
                        ' date through DateTime.FromOADate. Zero or below shows "?". Cases 802 and
                        ' 803 write back the same whole-day form.
                        Case 6
                            If I_CAN.ReadFunTask(mi, cDATE_setup) Then
                                tmp_int64 = Convert.ToInt64(I_CAN.comHx, 16)
                                tmp_single = tmp_int64
                                tmp_time = DateTime.FromOADate(tmp_single)
                                If IsDate(tmp_time) And tmp_single > 0 Then
                                    TxtDate_setup.Text = tmp_time.ToString("d", InfoCi)
                                Else
                                    TxtDate_setup.Text = "?"
                                End If
                                Sstep += 1
                            End If
                        Case 7
                            If I_CAN.ReadFunTask(mi, cDATE_calibration) Then
                                tmp_int64 = Convert.ToInt64(I_CAN.comHx, 16)
                                tmp_single = tmp_int64
                                tmp_time = DateTime.FromOADate(tmp_single)
                                If IsDate(tmp_time) And tmp_single > 0 Then
                                    TxtDate_cali.Text = tmp_time.ToString("d", InfoCi)
                                Else
                                    TxtDate_cali.Text = "?"
                                End If
                                Sstep += 1
                            End If
                        Case 8
                            ' Hex_to_Characters turns the hex reply into the displayed name. Case
                            ' 804 writes it back through Characters_to_Long, and case 805 does the
                            ' same for the calibration name.
                            If I_CAN.ReadFunTask(mi, cNAME_setup) Then
                                TxtName_setup.Text = Hex_to_Characters(I_CAN.comHx)
                                Sstep += 1
                            End If
                        Case 9
                            If I_CAN.ReadFunTask(mi, cNAME_calibration) Then
                                TxtName_cali.Text = Hex_to_Characters(I_CAN.comHx)
                                Sstep += 1
                            End If
                        Case 10
                            If I_CAN.ReadFunTask(mi, cPCB_rev) Then
                                ' With Option Strict Off the short is converted to text
                                ' implicitly. Case 870 and case 901 parse these boxes back with
                                ' GetInteger.
                                Txt_rev.Text = I_CAN.comShort
                                Sstep += 1
                            End If
                        Case 11
                            If I_CAN.ReadFunTask(mi, cPCB_number) Then
                                Txt_nr.Text = I_CAN.comShort
                                Sstep = 12
                            End If
                        Case 12
                            ' Clears the RTD averaging accumulators that cReadOutputs fills.
                            ' RTD_cali is then forced to 0 unless it equals cFullCalib, so
                            ' tmp_RTD_cali ends up either 0 or cCali_temp_step * cFullCalib. That
                            ' second value is the one cReadOutputs checks before it refreshes the
                            ' calibration display.
                            RTD_cnt = 0
                            RTD_collect = 0
                            If I_CAN.ReadFunTask(mi, cRTD_cali_access) Then
                                RTD_cali = I_CAN.comByte
                                If RTD_cali <> cFullCalib Then RTD_cali = 0
                                tmp_RTD_cali = cCali_temp_step * RTD_cali
                                RTD_cali_show(tmp_RTD_cali)
                                Sstep += 1
                            End If
                        Case 13
                            If I_CAN.ReadFunTask(mi, cRTD_gain) Then
                                RTD_gain = I_CAN.comSingle
                                Sstep += 1
                            End If
                        Case 14
                            If I_CAN.ReadFunTask(mi, cRTD_offset) Then
                                RTD_offset = I_CAN.comSingle
                                Sstep += 1
                            End If
                        Case 15
                            ' Resets the VREF accumulators and scales tmp_VREF_cali the same way
                            ' as the RTD value. Unlike RTD_cali, however, VREF_cali keeps the raw
                            ' byte as read.
                            VREF_cnt = 0
                            VREF_collect = 0
                            If I_CAN.ReadFunTask(mi, cVREF_cali_access) Then
                                tmp_VREF_cali = cCali_temp_step * I_CAN.comByte
                                VREF_cali = I_CAN.comByte
                                Sstep += 1
                            End If
                        Case 16
                            If I_CAN.ReadFunTask(mi, cVREF_gain) Then
                                VREF_gain = I_CAN.comSingle
                                Sstep = 17
                            End If
                        Case 17
                            ' Writes 0 to the output word and unticks every output checkbox, so
                            ' the module's outputs and the UI both start off. Only after the write
                            ' succeeds are the boxes cleared, and the sequence then jumps straight
                            ' to 20.
                            TORDAVEX_StateOut = 0
                            If I_CAN.SendFunTask(mi, cTORDAVEX_STATE_OUT, TORDAVEX_StateOut) Then
                                Chk_Relay.Checked = False
                                Chk_TEMP.Checked = False
                                Chk_IGAS.Checked = False
                                Chk_PUMP.Checked = False
                                Chk_VAC.Checked = False
                                Chk_MIX.Checked = False
                                Chk_AIR.Checked = False
                                Chk_EV.Checked = False
                                Chk_MZ.Checked = False
                                Chk_ZG.Checked = False
                                Chk_AV.Checked = False
                                Sstep = 20
                            End If
                        Case 20
                            ' Removes any highlight left on the LV channel labels from an earlier
                            ' LV calibration before the LV values are read again.
                            LbLVA.BackColor = Color.Transparent
                            LbLVB.BackColor = Color.Transparent
                            If I_CAN.ReadFunTask(mi, cLV_A_cali) Then
                                LVA_cali = I_CAN.comByte
                                Sstep += 1
                            End If
                        Case 21
                            If I_CAN.ReadFunTask(mi, cLV_B_cali) Then
                                LVB_cali = I_CAN.comByte
                                Sstep += 1
                            End If
                        Case 22
                            If I_CAN.ReadFunTask(mi, cLV_A_OFFSET) Then
                                LVA_offset = I_CAN.comSingle
                                ' The stored value is shown only when the channel's calibration
                                ' byte equals cFullCalib. Otherwise the label shows "-" on
                                ' WhiteSmoke. The same rule applies to each offset, gain and
                                ' impulse label in cases 22 to 27. Refresh repaints the label
                                ' immediately. Format "###0.00" shows 3.14159 as "3.14".
                                If LVA_cali = cFullCalib Then
                                    LbLVA_offset.BackColor = Color_OK
                                    LbLVA_offset.Text = LVA_offset.ToString("###0.00", InfoCi)
                                Else
                                    LbLVA_offset.BackColor = Color.WhiteSmoke
                                    LbLVA_offset.Text = "-"
                                End If
                                LbLVA_offset.Refresh()
                                Sstep += 1
                            End If
                        Case 23
                            If I_CAN.ReadFunTask(mi, cLV_B_OFFSET) Then
                                LVB_offset = I_CAN.comSingle
                                If LVB_cali = cFullCalib Then
                                    LbLVB_offset.BackColor = Color_OK
                                    LbLVB_offset.Text = LVB_offset.ToString("###0.00", InfoCi)
                                Else
                                    LbLVB_offset.BackColor = Color.WhiteSmoke
                                    LbLVB_offset.Text = "-"
                                End If
                                LbLVB_offset.Refresh()
                                Sstep += 1
                            End If
                        Case 24
                            If I_CAN.ReadFunTask(mi, cLV_A_GAIN) Then
                                LVA_gain = I_CAN.comSingle
                                If LVA_cali = cFullCalib Then
                                    LbLVA_gain.BackColor = Color_OK
                                    ' "##0.0000" keeps four decimals, for example 1.23456 shows as
                                    ' "1.2346".
                                    LbLVA_gain.Text = LVA_gain.ToString("##0.0000", InfoCi)
                                Else
                                    LbLVA_gain.BackColor = Color.WhiteSmoke
                                    LbLVA_gain.Text = "-"
                                End If
                                LbLVA_gain.Refresh()
                                Sstep += 1
                            End If
                        Case 25
                            If I_CAN.ReadFunTask(mi, cLV_B_GAIN) Then
                                LVB_gain = I_CAN.comSingle
                                If LVB_cali = cFullCalib Then
                                    LbLVB_gain.BackColor = Color_OK
                                    LbLVB_gain.Text = LVB_gain.ToString("##0.0000", InfoCi)
                                Else
                                    LbLVB_gain.BackColor = Color.WhiteSmoke
                                    LbLVB_gain.Text = "-"
                                End If
                                LbLVB_gain.Refresh()
                                Sstep += 1
                            End If
                        Case 26
                            If I_CAN.ReadFunTask(mi, cLV_A_SENS_IMPULSE) Then
                                LVA_sens_impulse = I_CAN.comSingle
                                If LVA_cali = cFullCalib Then
                                    LbLVA_sens_impulse.BackColor = Color_OK
                                    LbLVA_sens_impulse.Text = LVA_sens_impulse.ToString("##0.0000", InfoCi)
                                Else
                                    LbLVA_sens_impulse.BackColor = Color.WhiteSmoke
                                    LbLVA_sens_impulse.Text = "-"
                                End If
                                LbLVA_sens_impulse.Refresh()
                                Sstep += 1
                            End If
                        Case 27
                            If I_CAN.ReadFunTask(mi, cLV_B_SENS_IMPULSE) Then
                                LVB_sens_impulse = I_CAN.comSingle
                                If LVB_cali = cFullCalib Then
                                    LbLVB_sens_impulse.BackColor = Color_OK
                                    LbLVB_sens_impulse.Text = LVB_sens_impulse.ToString("##0.0000", InfoCi)
                                Else
                                    LbLVB_sens_impulse.BackColor = Color.WhiteSmoke
                                    LbLVB_sens_impulse.Text = "-"
                                End If
                                LbLVB_sens_impulse.Refresh()
                                Sstep = 30
                            End If
                        Case 30
                            If I_CAN.ReadFunTask(mi, cTEMP_control) Then
                                tmp_bool1 = (I_CAN.comByte <> 0)
                                ' User_modified is set only when the module's value differs from
                                ' the form's current TempCtrl. Reading back an identical value
                                ' leaves the flag untouched, and case 31 treats TwSett the same
                                ' way.
                                If TempCtrl <> tmp_bool1 Then
                                    TempCtrl = tmp_bool1
                                    User_modified = True
                                End If
                                Sstep += 1
                            End If
                        Case 31
                            If I_CAN.ReadFunTask(mi, cTW_sett) Then
                                If TwSett <> I_CAN.comSingle Then
                                    TwSett = I_CAN.comSingle
                                    User_modified = True
                                End If
                                Sstep += 1
                            End If
                        Case 32
                            If I_CAN.ReadFunTask(mi, cTW_OffTime) Then
                                ' The off-time is forced to 0.5. The sequence reaches 40 only once
                                ' the module already reports exactly 0.5 or the write of 0.5
                                ' succeeds; if the write fails, the read and compare repeat on the
                                ' next trigger.
                                If I_CAN.comSingle <> 0.5F Then
                                    If I_CAN.SendFunTask(mi, cTW_OffTime, 0.5F) Then
                                        Sstep = 40
                                    End If
                                Else
                                    Sstep = 40
                                End If
                            End If
                        Case 40
                            ' IO_valid = 0 makes cReadStates show the default input pattern until
                            ' cShowButtons has counted up again. Sstep = -1 ends start-up, and
                            ' Tstep = cReadStates starts the cyclic loop.
                            IO_valid = 0
                            Panels_enabled(True)
                            Sstep = -1
                            Tstep = cReadStates
                    End Select
                    '---------------------------------------
                ElseIf Tstep > 0 Then
                    ' Before every Tstep step the status is read through GetFunInt. If the
                    ' cTORDAVEX_Luft_fuer_LD bit is high, the leak-detect value is read as well
                    ' and passed to Show_status; otherwise 0 is passed. If that extra read fails,
                    ' Show_status is skipped for this trigger.
                    TORDAVEX_status = I_CAN.GetFunInt(mi, cTORDAVEX_STATUS)
                    If BitisH(cTORDAVEX_Luft_fuer_LD, TORDAVEX_status) Then
                        If I_CAN.ReadFunTask(mi, cLEAK_DETECT) Then
                            Show_status(TORDAVEX_status, I_CAN.comShort)
                        End If
                    Else
                        Show_status(TORDAVEX_status, 0)
                    End If

                    Select Case Tstep
                        Case cReadStates
                            ' &H7F (127, the low seven bits set) is shown until IO_valid exceeds
                            ' 2. Because cShowButtons raises IO_valid by one per cycle while the
                            ' relay is ticked, the real TORDAVEX_StateIn first appears on the
                            ' fourth cReadStates after ticking the relay: the three cycles before
                            ' see IO_valid 0, 1 and 2.
                            tmp = &H7Fs
                            If IO_valid > 2 Then
                                tmp = TORDAVEX_StateIn
                            End If
                            tmp_bool1 = BitisL(cBU3, tmp)
                            LedOn_BU3.Visible = tmp_bool1
                            LedOff_BU3.Visible = Not tmp_bool1
                            '-------------------------------------
                            tmp_bool1 = BitisL(cZBR, tmp)
                            LedOn_FB_RIGHT.Visible = tmp_bool1
                            LedOff_FB_RIGHT.Visible = Not tmp_bool1
                            '-------------------------------------
                            tmp_bool1 = BitisL(cZBL, tmp)
                            LedOn_FB_LEFT.Visible = tmp_bool1
                            LedOff_FB_LEFT.Visible = Not tmp_bool1
                            '-------------------------------------
                            tmp_bool1 = BitisL(cIne, tmp)
                            LedOn_I_SES.Visible = tmp_bool1
                            LedOff_I_SES.Visible = Not tmp_bool1
                            '-------------------------------------
                            tmp_bool1 = BitisL(cBU2, tmp)
                            LedOn_BU2.Visible = tmp_bool1
                            LedOff_BU2.Visible = Not tmp_bool1
                            '-------------------------------------
                            tmp_bool1 = BitisL(cBU1, tmp)
                            LedOn_BU1.Visible = tmp_bool1
                            LedOff_BU1.Visible = Not tmp_bool1
                            '-------------------------------------
                            tmp_bool1 = BitisL(cZGU, tmp)
                            LedOn_FB_ZG.Visible = tmp_bool1
                            LedOff_FB_ZG.Visible = Not tmp_bool1
                            '-------------------------------------
                            tmp_bool1 = BitisL(cFB_TB, tmp)
                            ' This LED pair is wired the other way round from the others: the On
                            ' image shows when the bit is high, not low.
                            LedOn_FB_IO.Visible = Not tmp_bool1
                            LedOff_FB_IO.Visible = tmp_bool1
                            '-------------------------------------
                            Tstep = cWriteStates
                        Case cWriteStates
                            ' Reads the output word back from the module, so cWriteOutputs
                            ' compares the checkboxes with what the device actually holds rather
                            ' than only with the last value sent.
                            If I_CAN.ReadFunTask(mi, cTORDAVEX_STATE_OUT) Then
                                TORDAVEX_StateOut = I_CAN.comShort
                                Tstep = cWriteOutputs
                            End If
                        Case cWriteOutputs
                            ' Builds the wanted output word from scratch on every pass, one SetBit
                            ' per ticked checkbox. PUMP and MIX pass the literals 1024 and 32
                            ' where the others pass named constants.
                            tmp = 0
                            If Chk_Relay.Checked Then tmp = SetBit(cRelay, tmp)
                            If Chk_TEMP.Checked Then tmp = SetBit(cTemp, tmp)
                            If Chk_IGAS.Checked Then tmp = SetBit(cIgas, tmp)
                            If Chk_PUMP.Checked Then tmp = SetBit(1024, tmp)
                            If Chk_VAC.Checked Then tmp = SetBit(cVac, tmp)
                            If Chk_MIX.Checked Then tmp = SetBit(32, tmp)
                            If Chk_AIR.Checked Then tmp = SetBit(cAir, tmp)
                            If Chk_EV.Checked Then tmp = SetBit(cEv, tmp)
                            If Chk_MZ.Checked Then tmp = SetBit(cMz, tmp)
                            If Chk_ZG.Checked Then tmp = SetBit(cZgo, tmp)
                            ' AV is a timed output. On the first pass with the box ticked,
                            ' AV_on_flag is set, RealTime(1) is stored in AV_on_time and the bit
                            ' is set. Later passes keep the bit set until Now.Ticks passes
                            ' AV_on_time, then untick the box and clear the bit. Unticking clears
                            ' the flag, so the next tick starts a fresh period.
                            If Chk_AV.Checked Then
                                If Not AV_on_flag Then
                                    AV_on_flag = True
                                    AV_on_time = RealTime(1)
                                    tmp = SetBit(cAv, tmp)
                                Else
                                    tmp_time = Now
                                    If tmp_time.Ticks > AV_on_time Then
                                        Chk_AV.Checked = False
                                        tmp = ClrBit(cAv, tmp)
                                    Else
                                        tmp = SetBit(cAv, tmp)
                                    End If
                                End If
                            Else
                                AV_on_flag = False
                            End If
                            ' A send happens only when the word differs from the module's. If the
                            ' send fails, Tstep stays put and the next trigger rebuilds the word
                            ' from the current checkboxes before trying again.
                            If TORDAVEX_StateOut = tmp Then
                                Tstep = cReadOutputs
                            ElseIf I_CAN.SendFunTask(mi, cTORDAVEX_STATE_OUT, tmp) Then
                                TORDAVEX_StateOut = tmp
                                Tstep = cReadOutputs
                            End If
                        Case cReadOutputs
                            ' RTD is a block average of five samples. For readings 20.0, 20.2,
                            ' 20.4, 20.6 and 20.8 the sum is 102, and on the fifth read RTD
                            ' becomes 20.4 and the counters restart. The label is hidden on the
                            ' second read and shown again on the fifth, so it blinks once per new
                            ' average.
                            If I_CAN.ReadFunTask(mi, cRTDhigh) Then
                                RTD_collect += I_CAN.comSingle
                                RTD_cnt += 1
                                If RTD_cnt > 4 Then
                                    RTD_cnt = 0
                                    RTD = RTD_collect / 5
                                    RTD_collect = 0
                                    LbRTD.Visible = True
                                ElseIf RTD_cnt = 2 Then
                                    LbRTD.Visible = False
                                End If

                                ' The calibration display is refreshed only in the fully
                                ' calibrated state. During a running temperature calibration,
                                ' tmp_RTD_cali holds a sample counter instead and the display is
                                ' left as it is.
                                If RTD_cali = cFullCalib And tmp_RTD_cali = cCali_temp_step * cFullCalib Then
                                    RTD_cali_show(tmp_RTD_cali)
                                End If
                                Tstep += 1
                            End If
                        ' IO_valid counts consecutive cycles with the relay ticked, up to 3, and
                        ' drops to 0 as soon as the relay is unticked. That is why cReadStates
                        ' shows the defaults again right after the relay is switched off.
                        Case cShowButtons
                            Show_buttons()
                            If Not Chk_Relay.Checked Then
                                IO_valid = 0
                            ElseIf IO_valid < 3 Then
                                IO_valid += 1
                            End If
                            Tstep = cReadStates
                        ' After the exit request is accepted, the label is updated and DoEvents
                        ' lets it paint before Wait_ms(5000) holds this handler. TriggerBusy keeps
                        ' any trigger that arrives meanwhile from starting another step.
                        Case cReset
                            If I_CAN.SendCommand(mi, cCAN_export, cExit_request, cNo_Data) Then
                                LbTORDAVEX.Text = "reset  (wait 5s)"
                                LbTORDAVEX.BackColor = Color_Off
                                LbTORDAVEX.Refresh()
                                Application.DoEvents()
                                Wait_ms(5000)
                                Tstep += 1
                            End If
                        ' Sends the enter-test command again and re-enters the startup sequence at
                        ' step 3. Setting Tstep = 0 hands control back to Sstep, which waits for
                        ' the setup bit and then reads everything again.
                        Case 51
                            If I_CAN.SendCommand(mi, cCAN_export, cmd_enter_test, cNo_Data) Then
                                Sstep = 3
                                Tstep = 0
                            End If
                        ' tmp_RTD_cali counts the samples of the two-point calibration. Values 0
                        ' to 9 sum ten raw readings for point A and then return to cReadStates
                        ' with the counter at 10. The next entry continues with 10 to 19 for point
                        ' B, and step 19 computes and writes the result.
                        Case cCali_temp
                            tmp_time = Now
                            If (tmp_time.Ticks - trigger_time) > 0.0095 Then
                                trigger_time = Now.Ticks
                                If I_CAN.ReadFunTask(mi, cALL_raw_adc) Then
                                    Select Case tmp_RTD_cali
                                        ' The first sample of point A replaces any older sum, and
                                        ' the reference value is taken from Txt_A at this moment,
                                        ' so later edits of that box do not affect this run.
                                        Case 0
                                            RTD_raw_A = I_CAN.comShort
                                            tmp_cal_A = GetNumberS(Txt_A.Text)
                                            RTD_cali_show(tmp_RTD_cali)
                                            tmp_RTD_cali += 1
                                        Case 1 To 8
                                            RTD_raw_A += I_CAN.comShort
                                            tmp_RTD_cali += 1
                                        ' After the tenth A sample the counter is 10 and the loop
                                        ' resumes normal cycling. Point B begins only when this
                                        ' Tstep is entered again.
                                        Case 9
                                            RTD_raw_A += I_CAN.comShort
                                            tmp_RTD_cali += 1
                                            RTD_cali_show(tmp_RTD_cali)
                                            Tstep = cReadStates
                                        ' Point B starts its own sum and takes its reference from
                                        ' Txt_B, just as point A did at 0.
                                        Case 10
                                            RTD_raw_B = I_CAN.comShort
                                            tmp_cal_B = GetNumberS(Txt_B.Text)
                                            tmp_RTD_cali += 1
                                        Case 11 To 18
                                            RTD_raw_B += I_CAN.comShort
                                            tmp_RTD_cali += 1
                                        Case 19
                                            ' raw_B adds the tenth B sample locally, while
                                            ' RTD_raw_B keeps only nine. If a write below fails,
                                            ' the retry therefore recomputes from a fresh tenth
                                            ' sample instead of adding one twice.
                                            Dim raw_B As Long = RTD_raw_B + I_CAN.comShort
                                            ' With commState 0 both sums are replaced by the fixed
                                            ' values 4660 and 30210, so the result then depends
                                            ' only on the two entered references.
                                            If I_CAN.commState = 0 Then
                                                RTD_raw_A = 4660
                                                RTD_raw_B = 30210
                                                raw_B = RTD_raw_B
                                            End If

                                            Dim ptr_A, ptr_B As Integer
                                            Dim new_gain, new_offset As Single
                                            ptr_A = Get_ptr(tmp_cal_A)
                                            ptr_B = Get_ptr(tmp_cal_B)
                                            ' The sums hold ten samples each, so dividing the
                                            ' difference by 10 gives the difference of the
                                            ' averages. Example: sums 10000 and 30000 with
                                            ' references giving ptr_A 100 and ptr_B 300 make gain
                                            ' 200 / 2000 = 0.1 and offset 0.1 * 1000 - 100 = 0.
                                            ' Equal sums give a zero divisor, which in Double
                                            ' division yields Infinity or NaN rather than an
                                            ' exception.
                                            new_gain = (ptr_B - ptr_A) / ((raw_B - RTD_raw_A) / 10)
                                            new_offset = new_gain * RTD_raw_A / 10 - ptr_A
                                            ' Offset, gain and then the cRTD_cali_access flag are
                                            ' written in that order, each only after the one
                                            ' before succeeded. A failure anywhere leaves the
                                            ' counter at 19, so the next trigger resends from the
                                            ' offset.
                                            If I_CAN.SendFunTask(mi, cRTD_offset, new_offset) Then
                                                If I_CAN.SendFunTask(mi, cRTD_gain, new_gain) Then
                                                    RTD_cali = cFullCalib
                                                    tmp_RTD_cali = cCali_temp_step * cFullCalib
                                                    If I_CAN.SendFunTask(mi, cRTD_cali_access, RTD_cali) Then
                                                        RTD_cali_show(tmp_RTD_cali)
                                                        MsgBox("Temperature calibrated !", MsgBoxStyle.Information)
                                                        Tstep = cReadStates
                                                    End If
                                                End If
                                            End If
                                    End Select
                                End If
                            End If
                        ' LV_step runs the LV calibration in blocks. 0 to 7 prepare the module and
                        ' start the offset function. 20 and 21 collect ADC sums. 30 to 40 start
                        ' the gain function and compute the results. 50 to 56 restore the module's
                        ' settings.
                        Case cCali_LV
                            Select Case LV_step
                                Case 0
                                    LbLVA.BackColor = Color.Transparent
                                    LbLVA.Refresh()
                                    LbLVB.BackColor = Color.Transparent
                                    LbLVB.Refresh()
                                    CmdLVcali_save.Visible = False
                                    '-----------------------------
                                    LVA_valid = False
                                    LVB_valid = False
                                    LVA_adc = 0
                                    LVB_adc = 0
                                    LV_cnt = 0
                                    LbCnt.Text = ""
                                    LbCnt.Refresh()
                                    LV_step += 1
                                ' Both sensitivities are set to -37 through Write_ISDU_API. The
                                ' two calls differ only in the second argument, 2 for channel A
                                ' and 0 for channel B. Steps 54 and 55 later write back the values
                                ' the module reports.
                                Case 1
                                    LVA_sens_cali = -37
                                    If C_IOLAPI.Write_ISDU_API(mi, 2, 256, 7, LVA_sens_cali) Then
                                        Wait_ms(20)
                                        LV_step += 1
                                    End If
                                Case 2
                                    LVB_sens_cali = -37
                                    If C_IOLAPI.Write_ISDU_API(mi, 0, 256, 7, LVB_sens_cali) Then
                                        Wait_ms(20)
                                        LV_step += 1
                                    End If
                                ' Steps 3 to 6 switch the limit check off, write cWriteSupport,
                                ' send cSave_Param and then command 840. Steps 50 and 51 undo the
                                ' first two changes at the end.
                                Case 3
                                    If I_CAN.SendFunTask(mi, cLIMIT_check, 0) Then
                                        LV_step += 1
                                    End If
                                Case 4
                                    If I_CAN.SendFunTask(mi, cLV_ACCES_support, cWriteSupport) Then
                                        LV_step += 1
                                    End If
                                Case 5
                                    If I_CAN.SendFunTask(mi, cCAN_save_param, cSave_Param) Then
                                        LV_step += 1
                                    End If
                                Case 6
                                    If I_CAN.SendCommand(mi, cCAN_export, 840, cNo_Data) Then
                                        LV_step += 1
                                    End If
                                ' Waits 1000 ms after the offset function has been started, then
                                ' continues at 20, which begins the ADC collection.
                                Case 7
                                    IOL_command = cLV_offset
                                    If I_CAN.SendCommand(mi, cCAN_export, cmd_IOL_function, IOL_command) Then
                                        Wait_ms(1000)
                                        LV_step = 20
                                    End If
                                Case 20
                                    ' Steps 20 and 21 alternate, reading A and then B. LV_cnt
                                    ' counts completed pairs and is shown in LbCnt. Below 200
                                    ' pairs the sequence steps back to 20; at 200 the offsets are
                                    ' derived from the two sums and the sequence moves to 30.
                                    If I_CAN.ReadFunTask(mi, cLV_A_adc) Then
                                        LVA_adc += I_CAN.comShort
                                        LV_step += 1
                                    End If
                                Case 21
                                    If I_CAN.ReadFunTask(mi, cLV_B_adc) Then
                                        LVB_adc += I_CAN.comShort
                                        LV_cnt += 1
                                        LbCnt.Text = LV_cnt
                                        LbCnt.Refresh()
                                        If LV_cnt < 200 Then
                                            LV_step -= 1
                                        Else
                                            LVA_offset = LVA_adc / 100
                                            LVB_offset = LVB_adc / 100
                                            LV_step = 30
                                        End If
                                    End If
                                ' The gain function is started and given 1000 ms before
                                ' cLoad_Param is sent and command 840 follows with a 10 ms pause.
                                Case 30
                                    IOL_command = cLV_gain
                                    If I_CAN.SendCommand(mi, cCAN_export, cmd_IOL_function, IOL_command) Then
                                        Wait_ms(1000)
                                        LV_step += 1
                                    End If
                                Case 31
                                    If I_CAN.SendFunTask(mi, cCAN_save_param, cLoad_Param) Then
                                        LV_step += 1
                                    End If
                                Case 32
                                    If I_CAN.SendCommand(mi, cCAN_export, 840, cNo_Data) Then
                                        Wait_ms(10)
                                        LV_step += 1
                                    End If
                                Case 33
                                    ' trigger_time is stamped when the demand is accepted. Step 34
                                    ' measures from this point.
                                    If I_CAN.SendCommand(mi, cCAN_export, cLV_demand, 100) Then
                                        trigger_time = Now.Ticks
                                        LV_step += 1
                                    End If
                                Case 34
                                    ' Polls the counter until it reaches 99 or more, then shows
                                    ' the elapsed time. Ticks are 100 ns, so dividing by 10000
                                    ' gives milliseconds; 2,500,000 ticks show as "250ms".
                                    If I_CAN.ReadFunTask(mi, cLV_CNTR) Then
                                        If I_CAN.comShort >= 99 Then
                                            LbCnt.Text = CInt((Now.Ticks - trigger_time) / 10000) & "ms"
                                            LV_step += 1
                                        End If
                                    End If
                                Case 35
                                    ' Steps 35 to 38 read the raw and level values of both
                                    ' channels as 32-bit integers, one per trigger.
                                    If I_CAN.ReadFunTask(mi, cLV_A_RAW) Then
                                        LVA_ioraw = I_CAN.comInt32
                                        LV_step += 1
                                    End If
                                Case 36
                                    If I_CAN.ReadFunTask(mi, cLV_B_RAW) Then
                                        LVB_ioraw = I_CAN.comInt32
                                        LV_step += 1
                                    End If
                                Case 37
                                    If I_CAN.ReadFunTask(mi, cLV_A_LEV) Then
                                        LVA_anraw = I_CAN.comInt32
                                        LV_step += 1
                                    End If
                                Case 38
                                    If I_CAN.ReadFunTask(mi, cLV_B_LEV) Then
                                        LVB_anraw = I_CAN.comInt32
                                        LV_step = 40
                                    End If
                                Case 40
                                    ' Raw values are shown scaled: ioraw / 100000 and anraw / 50.
                                    ' For example, an ioraw of 1,234,567 shows as "12.346". A
                                    ' channel counts as valid only when ioraw exceeds 500000,
                                    ' which is a displayed value above 5.000.
                                    LbLVA_Px.Text = (LVA_ioraw / 100000).ToString("#0.000", InfoCi)
                                    LbLVA_Px.Refresh()
                                    LbLVB_Px.Text = (LVB_ioraw / 100000).ToString("#0.000", InfoCi)
                                    LbLVB_Px.Refresh()

                                    LbLVA_adc.Text = (LVA_anraw / 50).ToString("####0.00", InfoCi)
                                    LbLVA_adc.Refresh()
                                    LbLVB_adc.Text = (LVB_anraw / 50).ToString("####0.00", InfoCi)
                                    LbLVB_adc.Refresh()

                                    LVA_valid = LVA_ioraw > 500000
                                    LVB_valid = LVB_ioraw > 500000
                                    If LVA_valid Then
                                        LbLVA_offset.Text = LVA_offset.ToString("###0.00", InfoCi)
                                        LbLVA_offset.BackColor = Color_OK
                                        LbLVA_offset.Refresh()

                                        ' Gain relates ioraw / 100 to the offset-corrected level.
                                        ' For ioraw 1,000,000, anraw 5000 and offset 20 the gain
                                        ' is 10000 / (100 - 20) = 125.
                                        LVA_gain = LVA_ioraw / 100 / (LVA_anraw / 50 - LVA_offset)
                                        LbLVA_gain.Text = LVA_gain.ToString("##0.0000", InfoCi)
                                        LbLVA_gain.BackColor = Color_OK
                                        LbLVA_gain.Refresh()

                                        ' The impulse sensitivity is proportional to ioraw. An
                                        ' ioraw of 1,000,000 gives 1e6 * -37 * 3750 / 3e9 =
                                        ' -46.25.
                                        LVA_sens_impulse = LVA_ioraw * -37.0 * 3750.0 / 3000000000.0
                                        LbLVA_sens_impulse.Text = LVA_sens_impulse.ToString("##0.0000", InfoCi)
                                        LbLVA_sens_impulse.BackColor = Color_OK
                                        LbLVA_sens_impulse.Refresh()

                                        LbLVA.BackColor = Color_OK
                                        LbLVA.Refresh()

                                        ' The save button appears when at least one channel is
                                        ' valid. An invalid channel's labels keep whatever they
                                        ' showed before, and its LbLVA or LbLVB stays transparent.
                                        CmdLVcali_save.Visible = True
                                    End If

                                    If LVB_valid Then
                                        LbLVB_offset.Text = LVB_offset.ToString("###0.00", InfoCi)
                                        LbLVB_offset.Refresh()
                                        LbLVB_offset.BackColor = Color_OK
                                        LbLVB_offset.Refresh()

                                        LVB_gain = LVB_ioraw / 100 / (LVB_anraw / 50 - LVB_offset)
                                        LbLVB_gain.Text = LVB_gain.ToString("##0.0000", InfoCi)
                                        LbLVB_gain.Refresh()
                                        LbLVB_gain.BackColor = Color_OK
                                        LbLVB_gain.Refresh()

                                        LVB_sens_impulse = LVB_ioraw * -37.0 * 3750.0 / 3000000000.0
                                        LbLVB_sens_impulse.Text = LVB_sens_impulse.ToString("##0.0000", InfoCi)
                                        LbLVB_sens_impulse.Refresh()
                                        LbLVB_sens_impulse.BackColor = Color_OK
                                        LbLVB_sens_impulse.Refresh()

                                        LbLVB.BackColor = Color_OK
                                        LbLVB.Refresh()

                                        CmdLVcali_save.Visible = True
                                    End If
                                    LV_step = 50
                                Case 50
                                    ' Puts back the access mode and limit check changed in steps 3
                                    ' and 4, before the sensitivities are restored.
                                    If I_CAN.SendFunTask(mi, cLV_ACCES_support, cWriteNosupport) Then
                                        LV_step += 1
                                    End If
                                Case 51
                                    If I_CAN.SendFunTask(mi, cLIMIT_check, 1) Then
                                        LV_step += 1
                                    End If
                                Case 52
                                    ' Steps 52 to 55 read each channel's sensitivity from the
                                    ' module and write it back through Write_ISDU_API, replacing
                                    ' the -37 set in steps 1 and 2.
                                    If I_CAN.ReadFunTask(mi, cLV_A_SENSITIV) Then
                                        LVA_sens_set = I_CAN.comSingle
                                        LV_step += 1
                                    End If
                                Case 53
                                    If I_CAN.ReadFunTask(mi, cLV_B_SENSITIV) Then
                                        LVB_sens_set = I_CAN.comSingle
                                        LV_step += 1
                                    End If
                                Case 54
                                    If C_IOLAPI.Write_ISDU_API(mi, 2, 256, 7, LVA_sens_set) Then
                                        Wait_ms(20)
                                        LV_step += 1
                                    End If
                                Case 55
                                    If C_IOLAPI.Write_ISDU_API(mi, 0, 256, 7, LVB_sens_set) Then
                                        Wait_ms(20)
                                        LV_step += 1
                                    End If
                                Case 56
                                    ' The start button's caption is restored and normal cycling
                                    ' resumes. Whatever switches the button's caption and sets
                                    ' Tstep to cCali_LV must also set LV_step to 0.
                                    CmdLVcali_start.Text = "start"
                                    CmdLVcali_start.Refresh()
                                    Tstep = cReadStates
                            End Select
                        ' Writes a channel's offset, gain and impulse sensitivity before its
                        ' cFullCalib flag. Start-up cases 22 to 27 only display these values once
                        ' the flag is set, so the flag comes last and follows all three. A channel
                        ' that is not valid is skipped entirely, and its stored data and flag stay
                        ' unchanged.
                        Case cCali_LV_Save
                            Select Case LV_step
                                Case 0
                                    If LVA_valid Then
                                        If I_CAN.SendFunTask(mi, cLV_A_OFFSET, LVA_offset) Then
                                            LV_step += 1
                                        End If
                                    Else
                                        LV_step = 10
                                    End If
                                Case 1
                                    If I_CAN.SendFunTask(mi, cLV_A_GAIN, LVA_gain) Then
                                        LV_step += 1
                                    End If
                                Case 2
                                    If I_CAN.SendFunTask(mi, cLV_A_SENS_IMPULSE, LVA_sens_impulse) Then
                                        LV_step += 1
                                    End If
                                Case 3
                                    If I_CAN.SendFunTask(mi, cLV_A_cali, cFullCalib) Then
                                        LV_step = 10
                                    End If
                                Case 10
                                    If LVB_valid Then
                                        If I_CAN.SendFunTask(mi, cLV_B_OFFSET, LVB_offset) Then
                                            LV_step += 1
                                        End If
                                    Else
                                        LV_step = 20
                                    End If
                                Case 11
                                    If I_CAN.SendFunTask(mi, cLV_B_GAIN, LVB_gain) Then
                                        LV_step += 1
                                    End If
                                Case 12
                                    If I_CAN.SendFunTask(mi, cLV_B_SENS_IMPULSE, LVB_sens_impulse) Then
                                        LV_step += 1
                                    End If
                                Case 13
                                    If I_CAN.SendFunTask(mi, cLV_B_cali, cFullCalib) Then
                                        LV_step = 20
                                    End If
                                Case 20
                                    Tstep = cReadStates
                            End Select
                        Case cSRAM_test
                            Select Case SRAM_step
                                ' The end address is clamped to 1..&H3A98 (15000) and written back
                                ' to the box. An entry of 20000 becomes 15000 and 0 becomes 1. The
                                ' test then covers addresses 0 up to SRAM_UpTo - 1.
                                Case 0
                                    SRAM_UpTo = GetInteger(TxtUpTo.Text)
                                    If SRAM_UpTo > &H3A98 Then
                                        SRAM_UpTo = &H3A98
                                    ElseIf SRAM_UpTo < 1 Then
                                        SRAM_UpTo = 1
                                    End If
                                    TxtUpTo.Text = SRAM_UpTo
                                    TxtUpTo.Refresh()
                                    If I_CAN.SendFunTask(mi, cLV_ACCES_support, cWriteSupport) Then
                                        I_CAN.curve_SRAM_addr = 0
                                        LbAddress.Text = I_CAN.curve_SRAM_addr
                                        LbAddress.Refresh()
                                        I_CAN.curve_err = 0
                                        LbErr.Text = "-"
                                        LbErr.BackColor = Color.WhiteSmoke
                                        LbErr.Refresh()
                                        SRAM_step += 1
                                    End If
                                Case 1
                                    If I_CAN.SendFunTask(mi, cLIMIT_check, 0) Then
                                        ' SyncStat stays 0 for the whole test and is set back to 1
                                        ' in step 9.
                                        SyncStat = 0
                                        SRAM_step += 1
                                    End If
                                Case 2
                                    ' Each address goes through six steps. The original value is
                                    ' read, its complement written and read back, then the
                                    ' original written back and read back. Every mismatch in
                                    ' either readback adds one to curve_err, so the cell ends up
                                    ' holding its original value again.
                                    If I_CAN.ReadDataTask(mi, I_CAN.curve_SRAM_addr) Then
                                        I_CAN.curve_dot = I_CAN.comData
                                        SRAM_step += 1
                                    End If
                                Case 3
                                    ' Not flips every bit of the stored value for an integer type,
                                    ' so each bit is tested in the state opposite to the one it
                                    ' held.
                                    I_CAN.curve_dot_compl = Not I_CAN.curve_dot
                                    If I_CAN.SendDataTask(mi, I_CAN.curve_SRAM_addr, I_CAN.curve_dot_compl) Then
                                        SRAM_step += 1
                                    End If
                                Case 4
                                    If I_CAN.ReadDataTask(mi, I_CAN.curve_SRAM_addr) Then
                                        If I_CAN.curve_dot_compl <> I_CAN.comData Then
                                            I_CAN.curve_err += 1
                                            LbErr.Text = "err: " & I_CAN.curve_err
                                            LbErr.BackColor = Color_Err
                                            LbErr.Refresh()
                                        End If
                                        SRAM_step += 1
                                    End If
                                Case 5
                                    If I_CAN.SendDataTask(mi, I_CAN.curve_SRAM_addr, I_CAN.curve_dot) Then
                                        SRAM_step += 1
                                    End If
                                Case 6
                                    If I_CAN.ReadDataTask(mi, I_CAN.curve_SRAM_addr) Then
                                        If I_CAN.curve_dot <> I_CAN.comData Then
                                            I_CAN.curve_err += 1
                                            LbErr.Text = "err: " & I_CAN.curve_err
                                            LbErr.BackColor = Color_Err
                                            LbErr.Refresh()
                                        End If
                                        SRAM_step += 1
                                    End If
                                Case 7
                                    I_CAN.curve_SRAM_addr += 1
                                    LbAddress.Text = I_CAN.curve_SRAM_addr
                                    LbAddress.Refresh()
                                    ' Exit Select leaves only the inner Select. Example: with
                                    ' SRAM_UpTo 3, addresses 0, 1 and 2 are tested, and the loop
                                    ' stops when the address reaches 3.
                                    If I_CAN.curve_SRAM_addr < SRAM_UpTo Then
                                        SRAM_step = 2
                                        Exit Select
                                    Else
                                        ' "OK" replaces the label only when no error was counted.
                                        ' Otherwise the last "err: n" text and its error colour
                                        ' stay visible.
                                        If I_CAN.curve_err = 0 Then
                                            LbErr.Text = "OK"
                                            LbErr.BackColor = Color_OK
                                            LbErr.Refresh()
                                        End If
                                        SRAM_step += 1
                                    End If
                                Case 8
                                    If I_CAN.SendFunTask(mi, cLV_ACCES_support, cWriteNosupport) Then
                                        SRAM_step += 1
                                    End If
                                Case 9
                                    If I_CAN.SendFunTask(mi, cLIMIT_check, 1) Then
                                        SyncStat = 1
                                        CmdSRAM.Text = "start"
                                        CmdSRAM.Refresh()
                                        Tstep = cReadStates
                                    End If
                            End Select
                        ' Each step of the setup write sends one field to the module and mirrors
                        ' it into C_GEN.TORDAVEX_Param through SetParamInt before advancing. A
                        ' failed send retries the same field on the next trigger, re-reading the
                        ' text box each time.
                        Case cWrite_Setup
                            tmp = GetInteger(TxtSerial.Text)
                            If I_CAN.SendFunTask(mi, cSERIAL_number, tmp) Then
                                SetParamInt(C_GEN.TORDAVEX_Param, cSERIAL_number, tmp)
                                Tstep += 1
                            End If
                        Case 801
                            tmp = GetInteger(TxtUnit.Text)
                            If I_CAN.SendFunTask(mi, cUNIT_id, tmp) Then
                                SetParamInt(C_GEN.TORDAVEX_Param, cUNIT_id, tmp)
                                Tstep += 1
                            End If
                        Case 802
                            tmp = 0
                            ' When GetDate gives Nothing (the default Date), 0 is sent, which
                            ' start-up step 6 displays as "?". Otherwise CInt rounds the OA date
                            ' to a whole day number.
                            tmp_time = GetDate(TxtDate_setup.Text)
                            If tmp_time <> Nothing Then
                                tmp_single = tmp_time.ToOADate
                                tmp = CInt(tmp_single)
                            End If
                            If I_CAN.SendFunTask(mi, cDATE_setup, tmp) Then
                                SetParamInt(C_GEN.TORDAVEX_Param, cDATE_setup, tmp)
                                Tstep += 1
                            End If
                        Case 803
                            tmp = 0
                            tmp_time = GetDate(TxtDate_cali.Text)
                            If tmp_time <> Nothing Then
                                tmp_single = tmp_time.ToOADate
                                tmp = CInt(tmp_single)
                            End If
                            If I_CAN.SendFunTask(mi, cDATE_calibration, tmp) Then
                                SetParamInt(C_GEN.TORDAVEX_Param, cDATE_calibration, tmp)
                                Tstep += 1
                            End If
                        Case 804
                            tmp_int64 = Characters_to_Long(TxtName_setup.Text)
                            If I_CAN.SendFunTask(mi, cNAME_setup, tmp_int64) Then
                                ' CInt raises an overflow when the packed name is outside the
                                ' Integer range. On Error Resume Next then skips the SetParamInt
                                ' call and still advances Tstep, so the module holds the full
                                ' value while the parameter table does not get it.
                                SetParamInt(C_GEN.TORDAVEX_Param, cNAME_setup, CInt(tmp_int64))
                                Tstep += 1
                            End If
                        Case 805
                            tmp_int64 = Characters_to_Long(TxtName_cali.Text)
                            If I_CAN.SendFunTask(mi, cNAME_calibration, tmp_int64) Then
                                SetParamInt(C_GEN.TORDAVEX_Param, cNAME_calibration, CInt(tmp_int64))
                                ' After the last setup field has gone out, write_TELTEFEN is
                                ' cleared and the loop returns to cReadStates.
                                write_TELTEFEN = False
                                MsgBox("Data written to TELTEFEN !", MsgBoxStyle.Information)
                                Tstep = cReadStates
                            End If
                        ' Same pattern as the setup write, for PCB revision and number. write_pcb
                        ' is cleared after the second field has been written.
                        Case cWrite_Pcb
                            tmp = GetInteger(Txt_rev.Text)
                            If I_CAN.SendFunTask(mi, cPCB_rev, tmp) Then
                                SetParamInt(C_GEN.TORDAVEX_Param, cPCB_rev, tmp)
                                Tstep += 1
                            End If
                        Case 901
                            tmp = GetInteger(Txt_nr.Text)
                            If I_CAN.SendFunTask(mi, cPCB_number, tmp) Then
                                SetParamInt(C_GEN.TORDAVEX_Param, cPCB_number, tmp)
                                write_pcb = False
                                MsgBox("Data written to TORDAVEX81A !", MsgBoxStyle.Information)
                                Tstep = cReadStates
                            End If
                        ' Tstep encodes the parameter index as its distance above cLoad_Param.
                        ' Each trigger reads at most one defined parameter and points Tstep at the
                        ' next index, while undefined entries are skipped inside the loop.
                        Case cLoad_Param To 2999
                            '-------------------------------------------
                            Dim mnemo_mpu As Integer
                            Dim loop_cnt As Integer = 0
                            '-------------------------------------------
                            mnemo_mpu = Tstep - cLoad_Param
                            Do
                                If C_GEN.TORDAVEX_Param(mnemo_mpu).defined Then
                                    LbTORDAVEX.Text = mnemo_mpu & "  parameters loaded"
                                    LbTORDAVEX.BackColor = LLMixYellow
                                    LbTORDAVEX.Refresh()
                                    ' A single reply fills both vInt32 and vSingle, so one read
                                    ' serves either type. A failed read is retried at once within
                                    ' this trigger, and after the eleventh consecutive failure
                                    ' loop_cnt exceeds 10 and loading stops.
                                    If I_CAN.ReadFunTask(mi, C_GEN.TORDAVEX_Param(mnemo_mpu).FUN) Then
                                        C_GEN.TORDAVEX_Param(mnemo_mpu).vInt32 = I_CAN.comInt32
                                        C_GEN.TORDAVEX_Param(mnemo_mpu).vSingle = I_CAN.comSingle
                                        C_GEN.TORDAVEX_Param(mnemo_mpu).valid = True
                                        Tstep = mnemo_mpu + cLoad_Param + 1
                                        Exit Do
                                    Else
                                        loop_cnt += 1
                                    End If
                                Else
                                    mnemo_mpu += 1
                                    ' Reaching cMaxMnemo through undefined entries ends loading
                                    ' normally, with loop_cnt still at most 10. That is how the
                                    ' completion block below tells success from failure.
                                    If mnemo_mpu = cMaxMnemo Then
                                        Tstep = cReadStates
                                        Exit Do
                                    End If
                                End If
                                If loop_cnt > 10 Then
                                    Tstep = cReadStates
                                    Exit Do
                                End If
                            Loop
                            If Tstep = cReadStates Then
                                If loop_cnt > 10 Then
                                    ' On failure mnemo_mpu still names the parameter that could
                                    ' not be read, and both flags are cleared. Otherwise both are
                                    ' set. Either way the buttons and panels are re-enabled.
                                    MsgBox("Cannot load the parameter:  " & C_GEN.TORDAVEX_Param(mnemo_mpu).ParMnemo, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                                    param_loaded = False
                                    write_param = False
                                Else
                                    param_loaded = True
                                    write_param = True
                                End If
                                Show_buttons()
                                Panels_enabled(True)
                            End If

                        ' Mirrors the load loop. Parameters are written one per trigger from the
                        ' table, with Tstep holding the index above cSave_Param, and failures
                        ' retried within the trigger up to eleven times.
                        Case cSave_Param To 5999
                            '-------------------------------------------
                            Dim mnemo_mpu As Integer
                            Dim loop_cnt As Integer = 0
                            '-------------------------------------------
                            mnemo_mpu = Tstep - cSave_Param
                            Do
                                If C_GEN.TORDAVEX_Param(mnemo_mpu).defined Then
                                    tmp_bool1 = False
                                    With C_GEN.TORDAVEX_Param(mnemo_mpu)
                                        ' The bits masked by &H7000 select the value type: for
                                        ' example FUN &H2345 masks to &H2000. vSingle is sent when
                                        ' the result equals cSingleType, and vInt32 in every other
                                        ' case.
                                        If (.FUN And &H7000) = cSingleType Then
                                            tmp_bool1 = I_CAN.SendFunTask(mi, .FUN, .vSingle)
                                        Else
                                            tmp_bool1 = I_CAN.SendFunTask(mi, .FUN, .vInt32)
                                        End If
                                    End With
                                    If tmp_bool1 Then
                                        Tstep = mnemo_mpu + cSave_Param + 1
                                        Exit Do
                                    Else
                                        loop_cnt += 1
                                    End If
                                Else
                                    mnemo_mpu += 1
                                    If mnemo_mpu = cMaxMnemo Then
                                        Tstep = cReadStates
                                        Exit Do
                                    End If
                                End If
                                If loop_cnt > 10 Then
                                    Tstep = cReadStates
                                    Exit Do
                                End If
                            Loop
                            If Tstep = cReadStates Then
                                If loop_cnt > 10 Then
                                    MsgBox("Cannot write the parameter:  " & C_GEN.TORDAVEX_Param(mnemo_mpu).ParMnemo, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                                Else
                                    ' Success only reports that the values were sent. The message
                                    ' asks for a reset, and no reset is issued from here.
                                    MsgBox("Parameters written to CPU !" & vbNewLine & "Please reset ...", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                                End If
                                CmdWriteParam.Enabled = True
                                Panels_enabled(True)
                            End If

                    End Select
                    '---------------------------------------
                End If
            End If
            '---------------------------------------
            If I_CAN.comm <> cCommOK Then
                ' Counts consecutive triggers whose last transfer was not cCommOK. The icon
                ' appears on the third such trigger, when the count reaches 3 and is clamped back
                ' to 2, so it stays visible on every further failure. A single good trigger resets
                ' the count and hides it.
                I_CAN.commCnt += 1
                If I_CAN.commCnt > 2 Then
                    I_CAN.commCnt = 2
                    ComIcon.Visible = True
                End If
            Else
                I_CAN.commCnt = 0
                ComIcon.Visible = False
            End If
        End If
        ' Cleared on every path that got past the guards, including when commState excluded all
        ' work, so the next trigger can run.
        TriggerBusy = False
    End Sub

End Class
