' Runs one test cycle as a stepped state machine on a form. Each time Trigger's BackColor changes,
' the handler runs the routine for the phase that holds ProcStep, copies pressure and temperature
' readings into the current test record Ktests(ni), turns a hardware button input into a Bu1
' click, and sends any pending valve request. Buttons and keys only set shared flags (doOK,
' doBreak, SetValve, ProcStep), and a later tick acts on them. Most steps advance ProcStep only
' when SendFunTask returns True, so a failed send is retried on the next tick. Closing the form
' saves the test only if Ktests(ni).valid is still set.
Partial Friend Class K_NEXT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Phase bases are 100 apart. The dispatcher picks the highest base not above ProcStep, and
    ''' each Proc_ routine switches on ProcStep minus its base. For example, ProcStep 1203 runs
    ''' sub-step 3 of Proc_Break.
    ''' </summary>
    Private Const PS_setup As Integer = 100
    Private Const PS_V1m3 As Integer = 200
    Private Const PS_K310 As Integer = 300
    Private Const PS_K311 As Integer = 400
    Private Const PS_values As Integer = 500
    Private Const PS_automatic As Integer = 600
    Private Const PS_manual As Integer = 700
    Private Const PS_testing As Integer = 800
    Private Const PS_checkPi As Integer = 900
    Private Const PS_clean310 As Integer = 1000
    Private Const PS_clean311 As Integer = 1100
    Private Const PS_break As Integer = 1200
    Private Const PS_exit As Integer = 1300

    ''' <summary>
    ''' Status codes passed to Show_Status. CmdExit_Click stores iUser in BreakText, and Proc_Break
    ''' then shows it.
    ''' </summary>
    Private Const iReady As Integer = 10
    Private Const iImpuls As Integer = 11
    Private Const iNA As Integer = 30
    Private Const iError As Integer = 31
    Private Const iUser As Integer = 32

    Private Sub K_NEXT_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        ' Proc_Break and CmdExit_Click clear valid, so a cancelled run leaves NextFlag False and
        ' saves nothing.
        If Ktests(ni).valid Then
            ti = ni
            Kglobal.TestCnt = ni
            ' The process test counter goes up once per saved test, and TestAct points at the slot
            ' just saved.
            Kproc(fs).TestCnt = Kproc(fs).TestCnt + 1
            Kproc(fs).TestAct = ti

            If Vessel_type = 0 Then
                ' least privileged user in standard PTB case allowed, but the test is not valid for the regulations.
                Ktests(ti).Pex_Tu = False : Ktests(ti).Pex_Pu = False : Ktests(ti).dPdt_Pu = False
            Else
                ' For other vessel types, the flags the user chose are copied into the test.
                Ktests(ti).Pex_Tu = uPex_Tu
                Ktests(ti).Pex_Pu = uPex_Pu
                Ktests(ti).dPdt_Pu = udPdt_Pu
            End If
            ' Both readings are reset first. A value is stored only when its sensor is fitted, the
            ' reading is valid and the status is 1; otherwise 0 replaces whatever the tick handler
            ' tracked during the run.
            Ktests(ti).Pu = 0
            Ktests(ti).Tu = 0

            If RTD And Tx_status_valid And Tx_status = 1 Then Ktests(ti).Tu = Tx
            If IOL_Pv And Pv_status_valid And Pv_status = 1 Then Ktests(ti).Pu = PBv

            ' Evaluation, failure check and scaling run before the audit entry and key-file write,
            ' so the saved record includes these derived results.
            Curve_Evaluation(ti)
            Failure_Evaluation(ti)
            Scaling(ti)
            Check_Info()
            ' commState 0 is the simulated mode (the tick handler calls Simulate_KMCA then), so
            ' the audit gets the simulated-test code.
            If commState = 0 Then
                Write_AuditEvent(atyUserCmd, acoTestSim, aTest, ti, fs, False)
            Else
                Write_AuditEvent(atyUserCmd, acoTest, aTest, ti, fs, False)
            End If
            KeyFile_Update(True, True, True, True, False, False, Kglobal.last_audit, ti, True)
            Refresh_Audit(False, xInfo, InfoCi)
            NextFlag = True
        Else
            NextFlag = False
        End If

        ' With On Error Resume Next, the save goes on past errors and only the last error is
        ' logged; the cleanup below always runs.
        If Err.Number Then
            WriteLog("FormClosing[K_NEXT: HE]", Err)
        End If

        ' Panels are hidden, FormLoaded cleared and psw restored whether or not the test was
        ' saved.
        Pnl1m3.Visible = False
        PnlFlow310.Visible = False
        PnlFlow311.Visible = False
        PnlFlow311_dispersion.Visible = False
        PnlAmplifier.Visible = False
        FormLoaded = False
        psw = prev_psw
    End Sub
    ''' <summary>
    ''' If module 80 is invalid, the form closes at once with the test invalid. While settings are
    ''' editable, it runs the normal exit sequence. During break sub-steps 1 to 19, it sets doOK to
    ''' confirm the break prompt. Otherwise it starts a user break.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles CmdExit.MouseClick
        If Not CanMod(80).valid Then
            Ktests(ni).valid = False : Close()
        ElseIf PnlSettings.Enabled Then
            ProcStep = PS_exit
        ElseIf ProcStep > PS_break And ProcStep < 1220 Then
            doOK = True
        Else
            doBreak = True : BreakText = iUser : ProcStep = PS_break
        End If
    End Sub
    ''' <summary>
    ''' Escape acts like the exit button. Enter presses Bu1 only while Bu1 shows image 3.
    ''' </summary>
    Private Sub K_NEXT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape : CmdExit_Click(CmdExit, New System.EventArgs)
            Case Keys.Enter : If Bu1.ImageIndex = 3 Then Bu1_Click(Bu1, New System.EventArgs)
        End Select
    End Sub
    ''' <summary>
    ''' Applies the same key mapping in the overridden handler.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal kea As KeyEventArgs)
        MyBase.OnKeyDown(kea)
        Select Case kea.KeyCode
            Case Keys.Escape : CmdExit_Click(CmdExit, New System.EventArgs)
            Case Keys.Enter : If Bu1.ImageIndex = 3 Then Bu1_Click(Bu1, New System.EventArgs)
        End Select
    End Sub
    ''' <summary>
    ''' Passed on to the exit logic only while the exit button is visible.
    ''' </summary>
    Private Sub BuSES_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles BuSES.MouseClick
        If CmdExit.Visible Then CmdExit_Click(CmdExit, New System.EventArgs)
    End Sub
    ''' <summary>
    ''' Image states 2 and 3 both confirm by setting doOK, and any other image is ignored. The
    ''' current Proc_ step reads the flag on a later tick.
    ''' </summary>
    Private Sub Bu1_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles Bu1.MouseClick
        If Bu1.ImageIndex = 3 Then
            doOK = True
        ElseIf Bu1.ImageIndex = 2 Then
            doOK = True
        End If
    End Sub
    ''' <summary>
    ''' Press and release each store a valve request in SetValve. The tens digit picks an output
    ''' bit, a units digit of 0 sets it and 1 clears it. For example, IO_remote 6 gives 10 on press
    ''' (bit &amp;H40 on) and 11 on release. Empty button text or an unlisted IO_remote leaves
    ''' SetValve unchanged.
    ''' </summary>
    Private Sub Bu3_MouseDown(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.MouseEventArgs) Handles Bu3.MouseDown
        If Bu3.Text.Trim = "" Then Exit Sub

        Select Case IO_remote
            Case 2 : SetValve = 40      'self off
            Case 1, 3, 17 : SetValve = 30               'NA
            Case 6, 7, 10, 14, 16 : SetValve = 10       'Go
            Case 8, 9, 11, 12, 15, 18 : SetValve = 20   'Sstart
        End Select
    End Sub
    ''' <summary>
    ''' Release codes are the press codes plus one, so the output is held only while the button is
    ''' down.
    ''' </summary>
    Private Sub Bu3_MouseUp(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.MouseEventArgs) Handles Bu3.MouseUp
        If Bu3.Text.Trim = "" Then Exit Sub

        Select Case IO_remote
            Case 2 : SetValve = 41
            Case 1, 3, 17 : SetValve = 31
            Case 6, 7, 10, 14, 16 : SetValve = 11
            Case 8, 9, 11, 12, 15, 18 : SetValve = 21
        End Select
    End Sub
    ''' <summary>
    ''' Same scheme as Bu3. With IO_remote 2, codes 60 and 61 set and clear bit 4.
    ''' </summary>
    Private Sub Bu2_MouseDown(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.MouseEventArgs) Handles Bu2.MouseDown
        If Bu2.Text.Trim = "" Then Exit Sub

        Select Case IO_remote
            Case 2 : SetValve = 60      'evac
            Case 6, 9, 12, 14, 15 : SetValve = 40   '+ air
            Case 7, 8, 10, 11 : SetValve = 50   '+ Gas
        End Select
    End Sub
    Private Sub Bu2_MouseUp(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.MouseEventArgs) Handles Bu2.MouseUp
        If Bu2.Text.Trim = "" Then Exit Sub

        Select Case IO_remote
            Case 2 : SetValve = 61      'evac
            Case 6, 9, 12, 14, 15 : SetValve = 41   '+ air
            Case 7, 8, 10, 11 : SetValve = 51   '+ gas
        End Select
    End Sub
    ''' <summary>
    ''' Copies the settings controls into Ktests(ni), checking fields in order. The first bad field
    ''' puts its message in ErrParam and exits, so later fields keep their old values. An empty
    ''' ErrParam means success. Hidden fields get defaults: series 1, tvSet from the process, and 0
    ''' for ignition energy, concentration and XPar.
    ''' </summary>
    Private Sub Get_new_parameters()
        Dim ErrHead As String

        On Error Resume Next

        ErrHead = xInfo(60) & "  "
        ' ErrParam is cleared first because callers take an empty ErrParam as success.
        ErrParam = "" : Ktests(ni).comment = ""
        If SerVisi Then
            Ktests(ni).SerieNo = GetShort(CboSeries.Text)
            ' Series must be 1 to 9. GetShort's result is checked as returned.
            If Ktests(ni).SerieNo < 1 Or 9 < Ktests(ni).SerieNo Then
                ErrParam = ErrHead & "  1 <= series <= 9" : Exit Sub
            End If
        Else
            Ktests(ni).SerieNo = 1
        End If

        If tvVisi Then
            Ktests(ni).tvSet = GetSingle(Txt_tv.Text)
            ' A tvSet of 0 skips the range check. uPnType 2 allows up to 2200 ms and other types
            ' up to 200 ms, so 500 passes only for type 2.
            If Ktests(ni).tvSet <> 0 Then
                If uPnType = 2 Then
                    If Ktests(ni).tvSet < 60 Or Ktests(ni).tvSet > 2200 Then ErrParam = ErrHead & "  60 <= tv set <= 2200ms" : Exit Sub
                Else
                    If Ktests(ni).tvSet < 60 Or Ktests(ni).tvSet > 200 Then ErrParam = ErrHead & "  60 <= tv set <= 200ms" : Exit Sub
                End If
            End If
        Else
            Ktests(ni).tvSet = Kproc(fs).tvSet
        End If

        Dim ieValue As Single
        Dim ignsource As Short
        If IeVisi Then
            ' If several inputs are visible, the last one in this order sets both the value and
            ' the source, so IE_none wins.
            If CboChem.Visible Then ieValue = Get_IE(CboChem.Text)
            If CboWire.Visible Then ieValue = Get_IE(CboWire.Text)
            If CboCond.Visible Then ieValue = Get_IE(CboCond.Text)
            If IE_Perm.Visible Then ieValue = Get_IE(IE_Perm.Text)
            If IE_none.Visible Then ieValue = Get_IE(IE_none.Text)

            ' Zero is accepted; negatives and values above 10000 are rejected.
            If ieValue < 0 Or ieValue > 10000 Then ErrParam = ErrHead & "  0 < IE <= 10kJ" : Exit Sub

            ' Source codes: chemical 1, conductor 2, permanent 3, wire 4, none 0.
            If CboChem.Visible Then ignsource = 1
            If CboWire.Visible Then ignsource = 4
            If CboCond.Visible Then ignsource = 2
            If IE_Perm.Visible Then ignsource = 3
            If IE_none.Visible Then ignsource = 0
            Ktests(ni).IgnSource = ignsource
            Ktests(ni).IE = ieValue

        Else
            Ktests(ni).IgnSource = 0
            Ktests(ni).IE = 0

        End If

        If concVisi Then
            ' ConcType 0 reads g/m3 from Cbogm3 (limit 9999). Any other type reads %V/V from
            ' Txt_Vol (limit 90). ConcSet mirrors the accepted value.
            If Kproc(fs).ConcType = 0 Then
                Ktests(ni).Conc = GetSingle(Cbogm3.Text)
                If Ktests(ni).Conc < 0 Or Ktests(ni).Conc > 9999 Then
                    ErrParam = ErrHead & "  0 <= conc. <= 9999 g/m3" : Exit Sub
                End If
                Ktests(ni).ConcSet = Ktests(ni).Conc

            Else
                Ktests(ni).Conc = GetSingle(Txt_Vol.Text)
                If Ktests(ni).Conc < 0 Or Ktests(ni).Conc > 90 Then
                    ErrParam = ErrHead & "  0 <= conc. <= 90 %V/V" : Exit Sub
                End If
                Ktests(ni).ConcSet = Ktests(ni).Conc

            End If
        Else
            Ktests(ni).Conc = 0 : Ktests(ni).ConcSet = 0
        End If

        If XParVisi Then
            ' If the field is visible but XParMax is not positive, XPar and XParSet keep their
            ' earlier values.
            If Kproc(fs).XParMax > 0 Then
                Ktests(ni).XPar = GetSingle(Txt_XPar.Text)
                If Ktests(ni).XPar < 0 Or Ktests(ni).XPar > 20.94 Then
                    ErrParam = ErrHead & "  0 <= " & Lbn_Xpar.Text & " <= 20.94" : Exit Sub
                End If
                Ktests(ni).XParSet = Ktests(ni).XPar

            End If
        Else
            Ktests(ni).XPar = 0 : Ktests(ni).XParSet = 0

        End If

        ' InertOxy is global. It is rewritten and User_modified set only when the value actually
        ' changes.
        If Txt_InertOxy.Visible Then
            Dim no2_new As Single = GetSingle(Txt_InertOxy.Text)
            If no2_new < 0 Or no2_new > 21.51 Then
                ErrParam = ErrHead & "  0 <= " & Txt_InertOxy.Text & " <= 20.94" : Exit Sub
            Else
                If (InertOxy <> no2_new) Then
                    InertOxy = no2_new
                    User_modified = True
                End If
            End If
        End If

        If Err.Number Then
            WriteLog("Get_new_parameters.Visible[K_NEXT: HE]", Err)
        End If
    End Sub

    ' Appends a run-time error to Error.log in the program folder.
    Private Sub WriteLog(ByVal msg As String, ByVal e As ErrObject)
        ' Each entry is one line: timestamp, caller tag, error number and description. True makes
        ' the call append.
        My.Computer.FileSystem.WriteAllText(myPath & "Error.log", Now.ToString & " " & msg & " " & e.Number & ": " & e.Description & vbCrLf, True)
    End Sub

    ''' <summary>
    ''' The main tick: communication checks, the phase step, sensor capture, hardware button
    ''' handling, then the valve output.
    ''' </summary>
    Private Sub Trigger_BackColorChanged(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles Trigger.BackColorChanged
        Dim Now2 As Date
        On Error Resume Next

        If commState = 1 Then Exit Sub 'exit if port stat is free
        If commState = 0 Then
            Simulate_KMCA()
        Else
            ' When module 80's expiry time has passed and no flashing is active, the module is
            ' marked invalid and the tick ends. Later exit paths then close the form directly.
            If SyncStat = 1 Then
                Now2 = Now
                If Now2.Ticks > CanMod(80).expired And Not flashing_active Then
                    CanMod(80).valid = False : Show_Status(1) : comm = 3 : Exit Sub
                End If
            End If
        End If

        ' new_remote is updated only after the send succeeds, so a failed update is retried on the
        ' next tick.
        If new_remote <> IO_remote Then
            If SendFunTask(80, 5202, IO_remote) Then  'set remote
                new_remote = IO_remote
            End If
        End If

        ' Cases are checked from the highest base down, so the first match is the phase that holds
        ' ProcStep. Values below 100 run no phase.
        Select Case ProcStep
            Case Is >= PS_exit : Proc_Exit()
            Case Is >= PS_break : Proc_Break()
            Case Is >= PS_clean311 : Proc_Clean311()
            Case Is >= PS_clean310 : Proc_Clean310()
            Case Is >= PS_checkPi : Proc_CheckPi()
            Case Is >= PS_testing : Proc_Testing()
            Case Is >= PS_manual : Proc_Manual()
            Case Is >= PS_automatic : Proc_Automatic()
            Case Is >= PS_values : Proc_Values()
            Case Is >= PS_K311 : Proc_K311()
            Case Is >= PS_K310 : Proc_K310()
            Case Is >= PS_V1m3 : Proc_V1m3()
            Case Is >= PS_setup : Proc_Setup()
        End Select

        ' uPnType 1: each fresh reading is handled once because its refresh flag is cleared here.
        ' During sub-steps 701 to 717, IO_remote picks which effective-pressure field gets the
        ' reading.
        If uPnType = 1 Then
            If refresh_Pv And Pv_status_valid Then
                refresh_Pv = False
                LPV_actual.Text = PBv.ToString("####0", InfoCi)
                If ProcStep > PS_manual And ProcStep < 718 Then
                    Select Case IO_remote
                        Case 6, 7, 10, 14, 16, 17 : Ktests(ni).PvEffVac = PBv
                        Case 15, 18 : Ktests(ni).PvEffFuel = PBv
                        Case 8, 9, 11, 12 : Ktests(ni).PvEffIgas = PBv
                        Case Else
                    End Select
                End If
            ElseIf (Not Pv_status_valid) Then
                LPV_actual.Text = ""
            End If
            If refresh_Pz And Pz_status_valid Then
                refresh_Pz = False
                ' PAz is shown divided by 1000 with two decimals, so 1500 displays as 1.50.
                Me.LPZ_actual.Text = (PAz / 1000).ToString("##0.00", InfoCi)
                If ProcStep > PS_manual And ProcStep < 718 Then
                    Select Case IO_remote
                        Case 6, 9, 12, 14, 15 : Ktests(ni).PzEffAir = PAz
                        Case 7, 8, 10, 11 : Ktests(ni).PzEffMix = PAz
                        Case Else
                    End Select
                End If
            ElseIf (Not Pz_status_valid) Then
                LPZ_actual.Text = ""
            End If

        ElseIf uPnType = 0 Then
            ' uPnType 0 applies a deadband to temperature: prevTx changes only when Tx moves more
            ' than 0.6 away. With prevTx 20.0, Tx 20.5 keeps 20.0 and Tx 20.7 replaces it.
            If Tx_status = 1 Then
                If Tx_status_valid Then
                    If Tx < prevTx - 0.6 Or Tx > prevTx + 0.6 Then prevTx = Tx
                    Ktests(ni).Tu = prevTx
                End If
            End If

        ElseIf uPnType = 2 Then
            If refresh_Pv And Pv_status_valid Then
                refresh_Pv = False
                ' Pressure uses a 0.8 deadband the same way before it is stored in Pu.
                If PBv < Pv_previous - 0.8 Or PBv > Pv_previous + 0.8 Then Pv_previous = PBv
                Ktests(ni).Pu = Pv_previous
            End If
            If Tx_status = 1 Then
                If Tx_status_valid Then
                    If Tx < prevTx - 0.6 Or Tx > prevTx + 0.6 Then prevTx = Tx
                    Ktests(ni).Tu = prevTx
                End If
            End If
        End If

        ' Input bit 4 works as a hardware Bu1. Bu1_released makes it edge-triggered, so holding
        ' the button clicks once until the bit clears.
        If Bu1.Text.Trim <> "" Then
            If BitisL(4, TORDAVEX_StateIn) Then
                If Bu1_released Then
                    Bu1_released = False
                    Bu1_Click(Bu1, New System.EventArgs)
                End If
            Else
                Bu1_released = True
            End If
        End If

        ' Even codes set a bit in TORDAVEX_StateOut and odd codes clear it. Bits: 10/11 &H40,
        ' 20/21 &H100, 30/31 &H80, 40/41 2, 50/51 32, 60/61 4. SetValve is cleared only after a
        ' successful send, so a failed send repeats on later ticks.
        If SetValve > 0 Then
            Select Case SetValve
                Case 10
                    TORDAVEX_StateOut = SetBit(&H40S, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then SetValve = 0
                Case 11
                    TORDAVEX_StateOut = ClrBit(&H40S, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then SetValve = 0
                Case 20
                    TORDAVEX_StateOut = SetBit(&H100S, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then SetValve = 0
                Case 21
                    TORDAVEX_StateOut = ClrBit(&H100S, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then SetValve = 0
                Case 30
                    TORDAVEX_StateOut = SetBit(&H80S, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then SetValve = 0
                Case 31
                    TORDAVEX_StateOut = ClrBit(&H80S, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then SetValve = 0
                Case 40
                    TORDAVEX_StateOut = SetBit(2, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then SetValve = 0
                Case 41
                    TORDAVEX_StateOut = ClrBit(2, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then SetValve = 0
                Case 50
                    TORDAVEX_StateOut = SetBit(32, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then SetValve = 0
                Case 51
                    TORDAVEX_StateOut = ClrBit(32, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then SetValve = 0
                Case 60
                    TORDAVEX_StateOut = SetBit(4, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then SetValve = 0
                Case 61
                    TORDAVEX_StateOut = ClrBit(4, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then SetValve = 0
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Orderly shutdown: each sub-step advances only when its send succeeds, and step 4 sends
    ''' nothing. The last step returns the module to auto mode, sets SyncStat 1 and closes the form,
    ''' which then runs the save in FormClosing.
    ''' </summary>
    Private Sub Proc_Exit()
        If Not CanMod(80).valid Then
            Close() : Exit Sub
        End If

        Select Case ProcStep - PS_exit
            Case 0
                Show_Remote(19) : Show_Status(0)
                If SendFunTask(80, 5453, CUShort(0)) Then ProcStep += 1  'reset button go to normal state
            Case 1
                If SendFunTask(80, 5448, CUShort(1)) Then ProcStep += 1  'turns off green light
            Case 2
                TORDAVEX_StateOut = 0
                If SendFunTask(80, 9300, TORDAVEX_StateOut) Then ProcStep += 1     'set 0 digital output
            Case 3
                If SendFunTask(80, 5448, CUShort(0)) Then ProcStep += 1  'turns on green light
            Case 4
                Show_Remote(0) : ProcStep += 1  'Go into neutral
            Case 5
                If SendFunTask(80, 5447, 1) Then       'return to auto mode
                    SyncStat = 1 : ProcStep += 1 : Me.Close()
                End If

        End Select
    End Sub
    ''' <summary>
    ''' Cancels the run. Sub-step 0 marks the test invalid so FormClosing saves nothing. Later steps
    ''' reset outputs, clear flags, optionally send the EXIS command, wait for confirmation, show
    ''' SES, then choose a cleanup phase.
    ''' </summary>
    Private Sub Proc_Break()
        If Not CanMod(80).valid Then
            Close() : Exit Sub
        End If

        Select Case ProcStep - PS_break
            Case 0
                Show_Remote(19) : Show_Status(BreakText) : Ktests(ni).valid = False
                If SendFunTask(80, 5453, CUShort(0)) Then ProcStep += 1  'reset button go to normal state
            Case 1
                If SendFunTask(80, 5448, CUShort(1)) Then ProcStep += 1  'turns off green light
            Case 2
                TORDAVEX_StateOut = 0
                If SendFunTask(80, 9300, TORDAVEX_StateOut) Then ProcStep += 1     'set 0 digital output
            Case 3
                ' doOK is cleared here so an earlier confirmation cannot satisfy the wait at
                ' sub-step 5.
                doOK = False : doBreak = False : ProcStep += 1
            Case 4
                If useEXIS Then
                    ' On a failed send, Exit Sub keeps ProcStep unchanged so the command is
                    ' retried next tick.
                    If SendFunTask(88, 5536, CUShort(0)) Then ProcStep += 1 Else Exit Sub    'incc off
                Else
                    ProcStep = ProcStep + 1
                End If
            Case 5
                ' Runs again every tick, calling Check_Cond, until doOK is set by Bu1 or by
                ' CmdExit in this step range.
                Check_Cond(2, 0, 1, 2, 0, ProcStep + 1)
                If doOK Then
                    ProcStep += 1
                End If
            Case 6
                ' If Show_SES(2) returns False, cleanup is skipped and the exit sequence runs.
                If Show_SES(2) Then ProcStep += 1 Else ProcStep = PS_exit
            Case 7
                ' uPnType 0 goes to the 310 cleanup and 1 to the 311 cleanup, both with doBreak
                ' set. Any other type exits without cleanup.
                If Ktests(ni).FsType = 2 Then
                    ProcStep = PS_exit        'standard: dp/dt test no clean up
                ElseIf uPnType = 0 Then

                    doBreak = True : ProcStep = PS_clean310

                ElseIf uPnType = 1 Then

                    doBreak = True : ProcStep = PS_clean311

                Else
                    ProcStep = PS_exit
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Sub-step 0 resets the display, chooses panels and clears all digital outputs. Steps 1 to 6
    ''' each send one command and advance on success. Step 7 opens settings and jumps to the phase
    ''' for the unit type.
    ''' </summary>
    Private Sub Proc_Setup()
        Select Case ProcStep - PS_setup
            Case 0
                If commState = 0 Then Init_Simulated_TELTEFEN()
                Show_Remote(0) : Show_SES(0) : Show_FBleft(4) : Show_FBright(4)
                Show_PV_image(False, 0, 0) : Show_PZ_image(False, 0, 0) : Show_Status(0)
                PicNoOutletValve.Visible = False
                ' The flow panels depend on PnlFlowVisi and uPnType. The dispersion panel also
                ' needs CalcType other than 4.
                PnlAmplifier.Visible = Not PnlFlowVisi
                Pnl1m3.Visible = PnlFlowVisi And uPnType = 2            'only TELTEFEN8
                PnlFlow310.Visible = PnlFlowVisi And uPnType = 0        'only TELTEFEN3
                PnlFlow311.Visible = PnlFlowVisi And uPnType = 1        'only TELTEFEN4 and TELTEFEN7
                PnlFlow311_dispersion.Visible = PnlFlowVisi And (uPnType = 1) And (Ktests(ni).CalcType <> 4)
                PnlCAG.Visible = False

                TORDAVEX_StateOut = 0      'reset all DIO
                If SendFunTask(80, 9300, TORDAVEX_StateOut) Then ProcStep += 1
            Case 1
                If SendFunTask(80, 5448, CUShort(1)) Then
                    ' doOK is cleared so a confirmation given during setup does not carry into the
                    ' first settings step.
                    doCalc = True : doOK = False : StateInSetup = 65535     'turns off green light
                    ProcStep += 1
                End If
            Case 2
                If SendFunTask(80, 5453, CUShort(0)) Then       'reset busy button
                    ProcStep += 1
                End If
            Case 3
                If SendFunTask(80, 5494, 0) Then ProcStep += 1  'acoustic off (no DIO delay)
            Case 4
                If SendFunTask(80, 5495, 0) Then ProcStep += 1    'off light Ignitor
            Case 5
                If SendFunTask(80, 5492, 0) Then ProcStep += 1  'off light vessel
            Case 6 : If SendFunTask(80, 5493, 0) Then ProcStep += 1 'off light pipe
            Case 7
                Show_Settings(True, True)

                ' uPnType 2 goes to PS_V1m3, 1 to PS_K311, and any other value to PS_K310.
                Select Case uPnType
                    Case 2
                        ProcStep = PS_V1m3
                    Case 1
                        ProcStep = PS_K311
                    Case Else
                        ProcStep = PS_K310
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' FsType 2 waits at sub-step 0 until doOK is set, then jumps to 802. Otherwise sub-step 1
    ''' re-reads and checks the parameters every tick until they pass, and sub-step 2 waits for
    ''' confirmation, going back to 1 if none is given.
    ''' </summary>
    Private Sub Proc_V1m3()
        Select Case ProcStep - PS_V1m3
            Case 0
                Show_Remote(19)     'button busy
                If Ktests(ni).FsType = 2 Then
                    If doOK Then
                        ProcStep = 802
                    Else
                        doOK = False : Show_Settings(True, False) : Show_Remote(20) : Show_Status(iImpuls)
                    End If
                Else    'standard
                    Show_Settings(True, True) : ProcStep += 1
                End If
            Case 1
                Get_new_parameters()
                If ErrParam = "" Then
                    If Check_Items(2, 3, 0, 0) Then
                        ProcStep += 1
                    Else
                        Show_Remote(19) : Show_Status(0)
                    End If
                Else    'error
                    ' ProcStep stays at 201, so inputs are read again each tick until the error is
                    ' corrected.
                    ErrText = ErrParam : doOK = False : Show_Remote(19) : Show_Status(iError)
                End If
            Case 2
                ' With Bu1 blank, doOK is cleared and the YES/NO prompt shown, so this tick falls
                ' back to sub-step 1. The run reaches 802 only with Bu1 labelled and doOK set.
                If Bu1.Text.Trim = "" Then doOK = False : Show_Remote(20) : Show_Status(9)    '20: YES/NO ; 9: continue
                If doOK Then
                    ProcStep = 802
                Else
                    ProcStep -= 1
                End If
        End Select

    End Sub
End Class
