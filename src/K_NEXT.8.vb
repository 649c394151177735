' Computes the vacuum and pressure setpoints for the current test and runs a cycle-driven step
' process through small helpers. Output helpers set or clear one bit in the shared
' TORDAVEX_StateOut word and send the whole word with SendFunTask(80, 9300, ...). Input helpers
' combine Show_SES, Show_Igniters, Show_FBleft and Show_FBright. Each helper moves one of six step
' variables (ProcStep, PvVacStep, PvAirStep, PvGasStep, PzEvStep, PzMixStep), picked by
' destination 0 to 5, and only on success, so callers repeat them every cycle until they pass.
' When commState is 0, Simulate_StateIn and Simulate_KMCA stand in for the hardware.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports TELTEFEN.I_CAN
Partial Friend Class K_NEXT
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Results go into Ktests(ni) and the two setpoint labels. A validation failure leaves its
    ''' message in ErrCalc and skips the Select Case. An exception replaces ErrCalc with xInfo(158).
    ''' </summary>
    Private Sub Calculate()
        '========================================================
        'Berechnung der Drücke und Konzentrationen der Mischungen
        '========================================================

        Dim i As Integer
        Dim Pi As Double
        Dim Pz As Double
        Dim k As Double
        Dim I2 As Double

        Dim zI As Double
        Dim rZ As Double
        Dim Pz_t As Double
        Dim Piz As Double
        Dim PArbeit As Double
        Dim AnteilBrenngas As Double


        Try
            i = ni
            ' Dividing by 1000 gives the pressures in the bar values that the range texts below
            ' quote; the labels later multiply by 1000 again.
            Pi = K_USER.PiSett / 1000.0!
            Pz = K_USER.PzSett / 1000.0!
            ' Solves Pi*(VolSphere+VolStorage) = PArbeit*VolSphere + Pz*VolStorage, the sphere
            ' pressure that mixes with storage at Pz to give Pi. Example: Pi=1, Pz=2,
            ' VolSphere=20, VolStorage=1 gives (21-2)/20 = 0.95.
            PArbeit = (Pi * (K_USER.VolSphere + K_USER.VolStorage) - Pz * K_USER.VolStorage) / K_USER.VolSphere

            ' Both Pz fields are zeroed first, so branches that don't set them leave 0 rather than
            ' an older test's value.
            K_FILE_8.Ktests(i).PiSet = CSng(Pi)
            K_FILE_8.Ktests(i).PzSetAir = 0.0#
            K_FILE_8.Ktests(i).PzSetMix = 0.0#

            '------------------------------------------
            ' Check der eingegebenen Daten
            '------------------------------------------

            k = 20.94 ' ...in % Vol
            ' I2 starts as ConcSet for the fuel-gas range check; case 5 overwrites it with XPar.
            I2 = K_FILE_8.Ktests(i).ConcSet
            ErrCalc = ""
            ' Each failing check overwrites ErrCalc, so only the last failing range's text
            ' survives. Any text stops the setpoint calculation.
            If Pi > 2.0# Then ErrCalc = "0.1 <= Pi <= 2 bar (abs.)"
            If Pi < 0.1 Then ErrCalc = "0.1 <= Pi <= 2 bar (abs.)"
            If Pz > 30 Then ErrCalc = "1 <= Pz <= 30 bar (abs.)"
            If Pz < 1 Then ErrCalc = "1 <= Pz <= 30 bar (abs.)"

            If zI > k Then ErrCalc = "0 <= oxygen <= 20.94 %V/V"
            If zI < 0 Then ErrCalc = "0 <= oxygen <= 20.94 %V/V"
            ' The fuel-gas range is enforced only when the current process (Kproc(fs)) has a
            ' nonzero ConcType.
            If K_FILE_8.Kproc(K_GBL.fs).ConcType <> 0 Then
                If I2 > 100.0# Then ErrCalc = "0 <= fuel gas <= 100 %V/V"
                If I2 < 0 Then ErrCalc = "0 <= fuel gas <= 100 %V/V"
            End If

            If ErrCalc = "" Then
                ' CalcType picks the formula; values other than 3, 4 and 5 fall to Case Else.
                Select Case K_FILE_8.Ktests(i).CalcType
                    Case 4 'oxygen rich mixture Pz oxygen-methane
                        I2 = K_FILE_8.Ktests(i).ConcSet ' Vol$

                        ' Vacuum target is Pi minus the fuel share I2 percent of Pi. Example:
                        ' Pi=1, I2=30 gives 0.7, shown as "700". No Pz setpoint is used, so the PZ
                        ' image is hidden.
                        K_FILE_8.Ktests(i).PvSetVac = CSng(Pi - (I2 * Pi / 100.0#))
                        K_FILE_8.Ktests(i).PvSetFuel = CSng(Pi)

                        LPV_setpoint.Text = (K_FILE_8.Ktests(i).PvSetVac * 1000.0!).ToString("####0", K_TRANS.InfoCi)
                        LPZ_setpoint.Text = ""

                        Show_PV_image(True, 0, 0)
                        Show_PZ_image(False, 0, 0)
                    Case 5 'ignition limit
                        I2 = K_FILE_8.Ktests(i).XPar  '#Vol/Vol
                        ' Fuel share is XPar percent of Pi, taken off the working pressure.
                        ' Example: Pi=1, XPar=10, PArbeit=0.95 gives 0.1 fuel, PvSetVac 0.85
                        ' ("850") and PvSetFuel 0.95.
                        AnteilBrenngas = I2 * Pi / 100.0#
                        K_FILE_8.Ktests(i).PvSetVac = CSng(PArbeit - AnteilBrenngas)
                        K_FILE_8.Ktests(i).PvSetFuel = CSng(PArbeit)
                        K_FILE_8.Ktests(i).PzSetAir = CSng(Pz)

                        LPV_setpoint.Text = (K_FILE_8.Ktests(i).PvSetVac * 1000.0!).ToString("####0", K_TRANS.InfoCi)
                        LPZ_setpoint.Text = K_FILE_8.Ktests(i).PzSetAir.ToString("###0.00", K_TRANS.InfoCi)

                        Show_PV_image(True, 0, 0)
                        Show_PZ_image(True, 0, 0)
                    Case 3 'flammability limit
                        zI = K_FILE_8.Ktests(i).XPar

                        ' PAz is stored unscaled as the test's starting air pressure; Piz below is
                        ' the same value divided by 1000.
                        K_FILE_8.Ktests(i).PzEffAir0 = CSng(K_GBL.PAz)

                        Piz = K_GBL.PAz / 1000.0!   'Luftdruck z.Z. vorhanden, oder eingegeben
                        ' Mixture and vacuum targets from the oxygen level zI. Example:
                        ' InertOxy=0, Piz=1, Pz=4, zI=10, PArbeit=0.85 gives Pz_t =
                        ' (20.94+83.76-40)/20.94 ≈ 3.09 and rZ = 0.85*10/20.94 ≈ 0.406. If
                        ' InertOxy equals k the divisor is zero; Double division then yields
                        ' Infinity or NaN, not an exception.
                        Pz_t = (k * Piz + k * Pz + K_USER.InertOxy * Piz - zI * Pz) / (k - K_USER.InertOxy) 'Mischung Druck
                        rZ = PArbeit * (zI - K_USER.InertOxy) / (k - K_USER.InertOxy)

                        K_FILE_8.Ktests(i).PvSetVac = CSng(rZ)
                        K_FILE_8.Ktests(i).PvSetIgas = CSng(PArbeit)
                        K_FILE_8.Ktests(i).PzSetMix = CSng(Pz_t)
                        K_FILE_8.Ktests(i).PzSetAir = CSng(Pz)


                        ' These checks run after the values are stored, and the labels below are
                        ' still written, so an xInfo(248) error appears alongside shown setpoints.
                        ' With the example above, 0.406 lies in 0.05 to PArbeit, and 3.09 is at
                        ' most 4-0.1, so no error.
                        If K_FILE_8.Ktests(i).PvSetVac < 0.05 Then ErrCalc = K_TRANS.xInfo(248)
                        If K_FILE_8.Ktests(i).PvSetVac >= (PArbeit + 0.001) Then ErrCalc = K_TRANS.xInfo(248)
                        If K_FILE_8.Ktests(i).PzSetMix > K_FILE_8.Ktests(i).PzSetAir - 0.1 Then ErrCalc = K_TRANS.xInfo(248)
                        ' PzSetAir is the Single form of Pz, so the 0.001 margin absorbs
                        ' Double-to-Single rounding.
                        If K_FILE_8.Ktests(i).PzSetAir >= (Pz + 0.001) Then ErrCalc = K_TRANS.xInfo(248)

                        LPV_setpoint.Text = (K_FILE_8.Ktests(i).PvSetVac * 1000.0!).ToString("####0", K_TRANS.InfoCi)
                        LPZ_setpoint.Text = K_FILE_8.Ktests(i).PzSetMix.ToString("###0.00", K_TRANS.InfoCi)

                        Show_PV_image(True, 0, 0)
                        Show_PZ_image(True, 0, 0)
                    Case Else
                        ' Default mixture: evacuate to the working pressure PArbeit and fill the
                        ' outer side to Pz.
                        K_FILE_8.Ktests(i).PvSetVac = CSng(PArbeit)
                        K_FILE_8.Ktests(i).PzSetAir = CSng(Pz)

                        LPV_setpoint.Text = (K_FILE_8.Ktests(i).PvSetVac * 1000.0!).ToString("####0", K_TRANS.InfoCi)
                        LPZ_setpoint.Text = K_FILE_8.Ktests(i).PzSetAir.ToString("###0.00", K_TRANS.InfoCi)

                        Show_PV_image(True, 0, 0)
                        Show_PZ_image(True, 0, 0)
                End Select
            End If
        Catch ex As Exception
            ' Replaces any message set earlier in this call.
            ErrCalc = K_TRANS.xInfo(158)
        End Try
    End Sub

    ''' <summary>
    ''' Every output helper sends the whole TORDAVEX_StateOut word, so all other bits must already hold
    ''' their wanted state. The step advances only when the send succeeds. Otherwise the step stays,
    ''' the next cycle repeats the call, and the bit stays changed in TORDAVEX_StateOut.
    ''' </summary>
    Private Sub Set_valve_VAC(ByVal Status As Boolean, ByVal destination As Integer, ByVal NextStep As Integer)

        If Status Then
            ' Bit 64 of the output word drives the VAC valve.
            K_GBL.TORDAVEX_StateOut = setbit(64, K_GBL.TORDAVEX_StateOut)
        Else
            K_GBL.TORDAVEX_StateOut = clrbit(64, K_GBL.TORDAVEX_StateOut)
        End If

        ' A destination outside 0 to 5 still sends the word but moves no step.
        If SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then
            Select Case destination
                Case 0 'Process
                    ProcStep = NextStep
                Case 1 'Fill Pv/z
                    PvVacStep = NextStep
                Case 2 'Fill Pv/z
                    PvAirStep = NextStep
                Case 3 'Fill Pv/z
                    PvGasStep = NextStep
                Case 4 'Fill Pv/z
                    PzEvStep = NextStep
                Case 5 'Fill Pv/z
                    PzMixStep = NextStep
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Same send-then-advance pattern as Set_valve_VAC, on bit 256.
    ''' </summary>
    Private Sub Set_valve_IGAS(ByVal Status As Boolean, ByVal destination As Integer, ByVal NextStep As Integer)

        If Status Then
            K_GBL.TORDAVEX_StateOut = setbit(256, K_GBL.TORDAVEX_StateOut)
        Else
            K_GBL.TORDAVEX_StateOut = clrbit(256, K_GBL.TORDAVEX_StateOut)
        End If

        If SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then
            Select Case destination
                Case 0 'Process
                    ProcStep = NextStep
                Case 1 'Fill Pv/z
                    PvVacStep = NextStep
                Case 2 'Fill Pv/z
                    PvAirStep = NextStep
                Case 3 'Fill Pv/z
                    PvGasStep = NextStep
                Case 4 'Fill Pv/z
                    PzEvStep = NextStep
                Case 5 'Fill Pv/z
                    PzMixStep = NextStep
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Same send-then-advance pattern, on bit 128.
    ''' </summary>
    Private Sub Set_valve_AIR(ByVal Status As Boolean, ByVal destination As Integer, ByVal NextStep As Integer)

        If Status Then
            K_GBL.TORDAVEX_StateOut = setbit(128, K_GBL.TORDAVEX_StateOut)
        Else
            K_GBL.TORDAVEX_StateOut = clrbit(128, K_GBL.TORDAVEX_StateOut)
        End If

        If SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then
            Select Case destination
                Case 0 'Process
                    ProcStep = NextStep
                Case 1 'Fill Pv/z
                    PvVacStep = NextStep
                Case 2 'Fill Pv/z
                    PvAirStep = NextStep
                Case 3 'Fill Pv/z
                    PvGasStep = NextStep
                Case 4 'Fill Pv/z
                    PzEvStep = NextStep
                Case 5 'Fill Pv/z
                    PzMixStep = NextStep
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Pulses bit 4: set and send, wait 1000 ms, clear and send. The step advances only when both
    ''' sends succeed. On any failure the next cycle repeats the whole pulse, since the bit is set
    ''' again at the start.
    ''' </summary>
    Private Sub Set_valve_AV(ByVal destination As Integer, ByVal NextStep As Integer)


        K_GBL.TORDAVEX_StateOut = setbit(4, K_GBL.TORDAVEX_StateOut)

        If SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then
            ' Wait_ms blocks this call for the full second, so nothing else in this cycle runs
            ' during the pulse.
            Wait_ms(1000)
            K_GBL.TORDAVEX_StateOut = clrbit(4, K_GBL.TORDAVEX_StateOut)
            If SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then

                Select Case destination
                    Case 0 'Process
                        ProcStep = NextStep
                    Case 1 'Fill Pv/z
                        PvVacStep = NextStep
                    Case 2 'Fill Pv/z
                        PvAirStep = NextStep
                    Case 3 'Fill Pv/z
                        PvGasStep = NextStep
                    Case 4 'Fill Pv/z
                        PzEvStep = NextStep
                    Case 5 'Fill Pv/z
                        PzMixStep = NextStep
                End Select
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same send-then-advance pattern, on bit 2.
    ''' </summary>
    Private Sub Set_valve_DIS(ByVal Status As Boolean, ByVal destination As Integer, ByVal NextStep As Integer)

        If Status Then
            K_GBL.TORDAVEX_StateOut = setbit(2, K_GBL.TORDAVEX_StateOut)
        Else
            K_GBL.TORDAVEX_StateOut = clrbit(2, K_GBL.TORDAVEX_StateOut)
        End If

        If SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then
            Select Case destination
                Case 0 'Process
                    ProcStep = NextStep
                Case 1 'Fill Pv/z
                    PvVacStep = NextStep
                Case 2 'Fill Pv/z
                    PvAirStep = NextStep
                Case 3 'Fill Pv/z
                    PvGasStep = NextStep
                Case 4 'Fill Pv/z
                    PzEvStep = NextStep
                Case 5 'Fill Pv/z
                    PzMixStep = NextStep
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Same send-then-advance pattern, on bit 32.
    ''' </summary>
    Private Sub Set_valve_MIX(ByVal Status As Boolean, ByVal destination As Integer, ByVal NextStep As Integer)

        If Status Then
            K_GBL.TORDAVEX_StateOut = setbit(32, K_GBL.TORDAVEX_StateOut)
        Else
            K_GBL.TORDAVEX_StateOut = clrbit(32, K_GBL.TORDAVEX_StateOut)
        End If

        If SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then
            Select Case destination
                Case 0 'Process
                    ProcStep = NextStep
                Case 1 'Fill Pv/z
                    PvVacStep = NextStep
                Case 2 'Fill Pv/z
                    PvAirStep = NextStep
                Case 3 'Fill Pv/z
                    PvGasStep = NextStep
                Case 4 'Fill Pv/z
                    PzEvStep = NextStep
                Case 5 'Fill Pv/z
                    PzMixStep = NextStep
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Same send-then-advance pattern for the pump relay, on bit 1024.
    ''' </summary>
    Private Sub Relay_PUMP(ByVal Status As Boolean, ByVal destination As Integer, ByVal NextStep As Integer)

        If Status Then
            K_GBL.TORDAVEX_StateOut = setbit(1024, K_GBL.TORDAVEX_StateOut)
        Else
            K_GBL.TORDAVEX_StateOut = clrbit(1024, K_GBL.TORDAVEX_StateOut)
        End If

        If SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then
            Select Case destination
                Case 0 'Process
                    ProcStep = NextStep
                Case 1 'Fill Pv/z
                    PvVacStep = NextStep
                Case 2 'Fill Pv/z
                    PvAirStep = NextStep
                Case 3 'Fill Pv/z
                    PvGasStep = NextStep
                Case 4 'Fill Pv/z
                    PzEvStep = NextStep
                Case 5 'Fill Pv/z
                    PzMixStep = NextStep
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same send-then-advance pattern, on bit 16.
    ''' </summary>
    Private Sub Output_MZ(ByVal Status As Boolean, ByVal destination As Integer, ByVal NextStep As Integer)

        If Status Then
            K_GBL.TORDAVEX_StateOut = setbit(16, K_GBL.TORDAVEX_StateOut)
        Else
            K_GBL.TORDAVEX_StateOut = clrbit(16, K_GBL.TORDAVEX_StateOut)
        End If

        If SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then
            Select Case destination
                Case 0 'Process
                    ProcStep = NextStep
                Case 1 'Fill Pv/z
                    PvVacStep = NextStep
                Case 2 'Fill Pv/z
                    PvAirStep = NextStep
                Case 3 'Fill Pv/z
                    PvGasStep = NextStep
                Case 4 'Fill Pv/z
                    PzEvStep = NextStep
                Case 5 'Fill Pv/z
                    PzMixStep = NextStep
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Bits written here: 1 for the external switch (set means off), 64 for the igniters,
    ''' bit_FBLEFT (16) for FBleft and bit_FBRIGHT (32) for FBright. A value of 0, or any value not
    ''' listed, leaves that bit unchanged.
    ''' </summary>
    Private Sub Simulate_StateIn(ByVal SES As Integer, ByVal Status As Integer, ByVal FBleft As Integer, ByVal FBright As Integer)

        '****************************************************
        'only for the simulation on PC
        '****************************************************

        If SES = 1 Then
            'ExternSwitch_Off
            K_GBL.TORDAVEX_StateIn = setbit(1, K_GBL.TORDAVEX_StateIn)
        ElseIf SES = 2 Then
            'ExternSwitch_On
            K_GBL.TORDAVEX_StateIn = clrbit(1, K_GBL.TORDAVEX_StateIn)
        End If

        ' Status 3 makes the igniter bit depend on the test's IE: for example, 300 clears bit 64
        ' and 250 or less sets it.
        Select Case Status
            Case 1 'Set igniters
                K_GBL.TORDAVEX_StateIn = setbit(64, K_GBL.TORDAVEX_StateIn)
            Case 2 ' Clear igniters
                K_GBL.TORDAVEX_StateIn = clrbit(64, K_GBL.TORDAVEX_StateIn)
            Case 3 ' Ignition functional
                If K_FILE_8.Ktests(ni).IE > 250 Then
                    K_GBL.TORDAVEX_StateIn = clrbit(64, K_GBL.TORDAVEX_StateIn)
                Else
                    K_GBL.TORDAVEX_StateIn = setbit(64, K_GBL.TORDAVEX_StateIn)
                End If
        End Select

        If FBleft = 1 Then
            K_GBL.TORDAVEX_StateIn = setbit(bit_FBLEFT, K_GBL.TORDAVEX_StateIn)
        ElseIf FBleft = 2 Then
            K_GBL.TORDAVEX_StateIn = clrbit(bit_FBLEFT, K_GBL.TORDAVEX_StateIn)
        End If

        If FBright = 1 Then
            K_GBL.TORDAVEX_StateIn = setbit(bit_FBRIGHT, K_GBL.TORDAVEX_StateIn)
        ElseIf FBright = 2 Then
            K_GBL.TORDAVEX_StateIn = clrbit(bit_FBRIGHT, K_GBL.TORDAVEX_StateIn)
        End If
    End Sub

    ''' <summary>
    ''' All four checks passing advances the chosen step. A failing Show_SES alone forces ProcStep
    ''' to PS_break with BreakText iUser, whatever the destination. Any other failure leaves the
    ''' step as it is, so the next cycle checks again.
    ''' </summary>
    Private Sub Check_Break(ByVal SES As Integer, ByVal Status As Integer, ByVal FBleft As Integer, ByVal FBright As Integer, ByVal destination As Integer, ByVal OKStep As Integer)

        If I_CAN.commState = 0 Then Simulate_StateIn(SES, Status, FBleft, FBright)

        ' And, not AndAlso, so all four Show_ functions are called on every pass even after one
        ' returns False.
        If Show_SES(SES) And Show_Igniters(Status) And Show_FBleft(FBleft) And Show_FBright(FBright) Then
            Select Case destination
                Case 0 'Process
                    ProcStep = OKStep
                Case 1 'Fill Pv/z
                    PvVacStep = OKStep
                Case 2 'Fill Pv/z
                    PvAirStep = OKStep
                Case 3 'Fill Pv/z
                    PvGasStep = OKStep
                Case 4 'Fill Pv/z
                    PzEvStep = OKStep
                Case 5 'Fill Pv/z
                    PzMixStep = OKStep
            End Select
        ElseIf Show_SES(SES) = False Then
            ' A Show_SES failure wins even if the other checks fail too, because the ElseIf tests
            ' only SES.
            BreakText = iUser
            ProcStep = PS_break
        End If
    End Sub

    ''' <summary>
    ''' Unlike Check_Break, a failure has no break path; the step simply stays until all four checks
    ''' pass.
    ''' </summary>
    Private Sub Check_Cond(ByVal SES As Integer, ByVal Status As Integer, ByVal FBleft As Integer, ByVal FBright As Integer, ByVal destination As Integer, ByVal OKStep As Integer)

        'bracket condition

        If I_CAN.commState = 0 Then Simulate_StateIn(SES, Status, FBleft, FBright)

        If Show_SES(SES) And Show_Igniters(Status) And Show_FBleft(FBleft) And Show_FBright(FBright) Then
            Select Case destination
                Case 0 'Process
                    ProcStep = OKStep
                Case 1 'Fill Pv/z
                    PvVacStep = OKStep
                Case 2 'Fill Pv/z
                    PvAirStep = OKStep
                Case 3 'Fill Pv/z
                    PvGasStep = OKStep
                Case 4 'Fill Pv/z
                    PzEvStep = OKStep
                Case 5 'Fill Pv/z
                    PzMixStep = OKStep
            End Select
        End If

    End Sub


    ''' <summary>
    ''' Same combined check as the helpers above, returned to the caller with no step change.
    ''' </summary>
    Private Function Check_Items(ByVal SES As Integer, ByVal Status As Integer, ByVal FBleft As Integer, ByVal FBright As Integer) As Boolean

        If I_CAN.commState = 0 Then Simulate_StateIn(SES, Status, FBleft, FBright)

        Check_Items = Show_SES(SES) And Show_Igniters(Status) And Show_FBleft(FBleft) And Show_FBright(FBright)

    End Function


    ''' <summary>
    ''' Besides the four checks, the destination's deadline must have passed. Ticks are 100 ns
    ''' units, so a deadline 2 s ahead is 20,000,000 ticks later. While waiting the step stays and
    ''' the call exits.
    ''' </summary>
    Private Sub Wait_Break(ByVal SES As Integer, ByVal Status As Integer, ByVal FBleft As Integer, ByVal FBright As Integer, ByVal destination As Integer, ByVal OKstep As Integer)

        If I_CAN.commState = 0 Then Simulate_StateIn(SES, Status, FBleft, FBright)

        If Show_SES(SES) And Show_Igniters(Status) And Show_FBleft(FBleft) And Show_FBright(FBright) Then
            Select Case destination
                Case 0
                    ' The deadline variables are compared here only; they must be set before the
                    ' wait step starts, or an old value passes at once.
                    If Now.Ticks <= ProcWait Then Exit Sub
                    ProcStep = OKstep
                Case 1
                    If Now.Ticks <= VacWait Then Exit Sub
                    PvVacStep = OKstep
                Case 2
                    If Now.Ticks <= AirWait Then Exit Sub
                    PvAirStep = OKstep
                Case 3
                    If Now.Ticks <= GasWait Then Exit Sub
                    PvGasStep = OKstep
                Case 4
                    If Now.Ticks <= EvWait Then Exit Sub
                    PzEvStep = OKstep
                Case 5
                    If Now.Ticks <= MixWait Then Exit Sub
                    PzMixStep = OKstep
            End Select
        ElseIf Show_SES(SES) = False Then
            BreakText = iUser
            ProcStep = PS_break
        End If
    End Sub

    ''' <summary>
    ''' Any failing check, including SES, sends the destination to FailStep at once, even before its
    ''' deadline, instead of to PS_break.
    ''' </summary>
    Private Sub Wait_Time(ByVal SES As Integer, ByVal Status As Integer, ByVal FBleft As Integer, ByVal FBright As Integer, ByVal destination As Integer, ByVal OKstep As Integer, ByVal FailStep As Integer)
        'Break at Fail

        If I_CAN.commState = 0 Then Simulate_StateIn(SES, Status, FBleft, FBright)

        If Show_SES(SES) And Show_Igniters(Status) And Show_FBleft(FBleft) And Show_FBright(FBright) Then
            Select Case destination
                Case 0
                    If Now.Ticks <= ProcWait Then Exit Sub
                    ProcStep = OKstep
                Case 1
                    If Now.Ticks <= VacWait Then Exit Sub
                    PvVacStep = OKstep
                Case 2
                    If Now.Ticks <= AirWait Then Exit Sub
                    PvAirStep = OKstep
                Case 3
                    If Now.Ticks <= GasWait Then Exit Sub
                    PvGasStep = OKstep
                Case 4
                    If Now.Ticks <= EvWait Then Exit Sub
                    PzEvStep = OKstep
                Case 5
                    If Now.Ticks <= MixWait Then Exit Sub
                    PzMixStep = OKstep
            End Select
        Else
            Select Case destination
                Case 0 'Process
                    ProcStep = FailStep
                Case 1 'Fill Pv/z
                    PvVacStep = FailStep
                Case 2 'Fill Pv/z
                    PvAirStep = FailStep
                Case 3 'Fill Pv/z
                    PvGasStep = FailStep
                Case 4 'Fill Pv/z
                    PzEvStep = FailStep
                Case 5 'Fill Pv/z
                    PzMixStep = FailStep
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The step is reset to WaitStep on every call. Conditions are evaluated only when TORDAVEX_StateIn
    ''' has changed since the last evaluation or when doOK is set. The step advances only with doOK,
    ''' and doOK stays set until the conditions hold. StateInSetup is shared by all callers.
    ''' </summary>
    Private Sub Wait_Cmd(ByVal SES As Integer, ByVal Status As Integer, ByVal FBleft As Integer, ByVal FBright As Integer, ByVal destination As Integer, ByVal WaitStep As Integer, ByVal OKStep As Integer)

        If I_CAN.commState = 0 Then Simulate_StateIn(SES, Status, FBleft, FBright)

        Select Case destination
            Case 0 'Process
                ProcStep = WaitStep
            Case 1 'Fill Pv/z
                PvVacStep = WaitStep
            Case 2 'Fill Pv/z
                PvAirStep = WaitStep
            Case 3 'Fill Pv/z
                PvGasStep = WaitStep
            Case 4 'Fill Pv/z
                PzEvStep = WaitStep
            Case 5 'Fill Pv/z
                PzMixStep = WaitStep
        End Select

        ' Or evaluates both sides, and StateInSetup is updated here so an unchanged input word
        ' with doOK clear skips the checks and the message refresh.
        If StateInSetup <> K_GBL.TORDAVEX_StateIn Or doOK Then
            StateInSetup = K_GBL.TORDAVEX_StateIn
            If Show_SES(SES) And Show_Igniters(Status) And Show_FBleft(FBleft) And Show_FBright(FBright) Then
                If doOK Then
                    doOK = False
                    Select Case destination
                        Case 0 'Process
                            ProcStep = OKStep
                        Case 1 'Fill Pv/z
                            PvVacStep = OKStep
                        Case 2 'Fill Pv/z
                            PvAirStep = OKStep
                        Case 3 'Fill Pv/z
                            PvGasStep = OKStep
                        Case 4 'Fill Pv/z
                            PzEvStep = OKStep
                        Case 5 'Fill Pv/z
                            PzMixStep = OKStep
                    End Select
                End If
            End If

            'Messages
            If MsgOK Then Lb_Msg.Visible = (Bu1.Text.Trim <> "")
        End If
    End Sub

    ''' <summary>
    ''' Each edit handler ignores changes made while the form is loading; afterwards it only sets
    ''' doCalc, so the recalculation happens elsewhere.
    ''' </summary>
    Private Sub Cbogm3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cbogm3.TextChanged
        If FormLoaded = False Then Exit Sub
        doCalc = True

        ' Example: an entry of 100 gives 100/50 = "2.0".
        Lb_g20.Text = (GetDouble(Cbogm3.Text) / 50.0#).ToString("####0.0", K_TRANS.InfoCi) ' 50 = 1000 ml/l /20 ml pro Stoss
    End Sub

    Private Sub CboSeries_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboSeries.TextChanged
        If FormLoaded = False Then Exit Sub
        doCalc = True
    End Sub

    Private Sub Txt_Xpar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XPar.TextChanged
        If FormLoaded = False Then Exit Sub
        doCalc = True
    End Sub

    Private Sub Txt_tv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_tv.TextChanged
        If FormLoaded = False Then Exit Sub
        doCalc = True
    End Sub

    Private Sub CboIE_TextChanged(sender As System.Object, e As System.EventArgs) Handles CboChem.TextChanged
        If FormLoaded = False Then Exit Sub
        doCalc = True
    End Sub


    Private Sub Txt_Vol_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Vol.TextChanged
        If FormLoaded = False Then Exit Sub
        doCalc = True
    End Sub

    Private Sub Txt_InertOxy_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_InertOxy.TextChanged
        If FormLoaded = False Then Exit Sub
        doCalc = True
    End Sub

    ''' <summary>
    ''' value is a percentage of the frame width. Example: frame 200 and value 37.5 gives 75; 150 is
    ''' capped at 200; zero or negative becomes the 1 pixel minimum.
    ''' </summary>
    Private Sub PssValue(ByVal value As Double)
        Dim w As Double

        If FormLoaded = False Then Exit Sub
        w = (PnlPssFrame.Width * value / 100.0#)
        If w > PnlPssFrame.Width Then w = PnlPssFrame.Width
        If w < 1 Then w = 1
		PnlPssValue.Width = CInt(w)
		' Refresh repaints at once so the bar updates within a long-running cycle.
		PnlPssValue.Refresh()
	End Sub

    ''' <summary>
    ''' Returns the first name from next_01.txt upward that does not yet exist in myPath. Past 99,
    ''' Format gives three digits (next_100.txt). The loop has no upper limit.
    ''' </summary>
    Private Function Create_next_filename() As String
        Dim i As Integer
        Dim fn As String
        On Error Resume Next

        i = 1
        Do
            fn = "next_" & Format(i, "00") & ".txt"
            If IO.File.Exists(myPath & fn) = False Then
                Return (fn)
            End If
            i = i + 1
        Loop
    End Function

    ''' <summary>
    ''' Stores the press point inside PnlMe; the drag keeps that offset under the cursor.
    ''' </summary>
    Private Sub PnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        If movable = False Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub PnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If movable = False Then Exit Sub
        Select Case MouseButton
            Case System.Windows.Forms.MouseButtons.Left
                ' Example: cursor at screen 500,300 with offset 20,10 puts the form at Left 480,
                ' Top 290.
                Me.Top = Cursor.Position.Y - CurrentPosition.Y
                Me.Left = Cursor.Position.X - CurrentPosition.X
            Case System.Windows.Forms.MouseButtons.Right, MouseButtons.Middle, MouseButtons.XButton1, MouseButtons.XButton2, MouseButtons.None
                Exit Sub
        End Select
    End Sub

    Private Sub PnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If movable = False Then Exit Sub
        ' Clearing the button makes later MouseMove events do nothing until the next press.
        MouseButton = MouseButtons.None
    End Sub

    ''' <summary>
    ''' Each call moves the simulated pressures one increment toward their setpoints and writes the
    ''' steps back through SetFun. Step 20 marks the setpoint as reached. On Error Resume Next skips
    ''' any failing statement and carries on.
    ''' </summary>
    Private Sub Simulate_KMCA()
        On Error Resume Next
        ' simulate the controls of the kmca

        Pv_type = GetFunInt(80, 5492)
        Pz_type = GetFunInt(80, 5493)
        Pv_step = GetFunInt(80, 5494)
        Pz_step = GetFunInt(80, 5495)
        K_GBL.IOL_control = GetFunInt(80, 5453) 'ProcessControl

        ' Simulation runs only while register 5453 reads 2; otherwise the step registers are not
        ' written.
        If K_GBL.IOL_control = 2 Then 'IOL is connected

            Select Case Pv_type

                Case 1 ' Vaccum pump?
                    Select Case Pv_step
                        Case 1 'Init
                            ' Init puts PBv at 982. Each later call lowers it by 0.8 until it
                            ' falls below Pv_setpoint; for a setpoint of 700 that takes about 353
                            ' calls before step 20.
                            K_GBL.PBv = 982.0!
                            Pv_step = 2
                        Case 2
                            If K_GBL.PBv < Pv_setpoint Then
                                Pv_step = 20
                            Else
                                K_GBL.PBv = K_GBL.PBv - 0.8!
                            End If
                    End Select

                Case 2, 3 'Gas filling
                        Select Case Pv_step
                            Case 1 'Init
                                Pv_step = 2
                            Case 2
                                ' Gas filling raises PBv by 0.5 per call until it exceeds the
                                ' setpoint. Unlike type 1, it starts from the current PBv.
                                If K_GBL.PBv > Pv_setpoint Then
                                    Pv_step = 20
                                Else
                                    K_GBL.PBv = K_GBL.PBv + 0.5!
                                End If
                        End Select
            End Select
            ' Writes Pv_step back so the other side sees step 20, or the Init step moved on to 2.
            SetFun(80, 5494, Pv_step)

            Select Case Pz_type
                Case 4, 5
                    Select Case Pz_step
                        Case 1 'Init
                            Pz_step = 2
                        Case 2
                            If K_GBL.PAz > Pz_setpoint Then
                                Pz_step = 20
                            Else
                                ' The outer pressure rises 50 per call until it exceeds
                                ' Pz_setpoint.
                                K_GBL.PAz = K_GBL.PAz + 50.0!
                            End If
                    End Select
            End Select
            SetFun(80, 5495, Pz_step)
        End If

    End Sub
End Class
