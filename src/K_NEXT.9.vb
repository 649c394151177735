' Builds a test record in Ktests from a stored simulated curve, and drives a start button and a
' status panel from the controller state in kxw_control. Adapt_simulated_curve copies SimCurve(ix)
' into the slot at index ni. It scales that curve's pressure-type values by a factor taken from
' the slot's prior Conc, then recomputes the plot span and the tdi delay from the scaled pressure
' arrays, and finally resets the Kglobal document flags. Show_PnlCAG_data displays kxw_control,
' kxw_Vctrl and kxw_Vmon and sets CmdStart visibility; in state 0 it also switches simulation on
' or off through I_CAN function tasks on module 88. CmdStart_Click sends its start request only in
' state 1, the only state in which the panel sets the button visible.
Imports VB = Microsoft.VisualBasic

Partial Friend Class K_NEXT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ni must already point at the target slot with its Conc set, because Conc is read before the
    ''' copy and is never overwritten. Pressure amplitudes, dPdt values, wpy values and Ymax limits
    ''' are multiplied by cf. Times, Pd, Pa, Pz, Pi and wpx values are copied unchanged.
    ''' </summary>
    Private Sub Adapt_simulated_curve(ByVal ix As Integer)
        Dim res As Single
        Dim Z As Integer
        Dim cf As Single ' adaptation factor
        Dim conc As Single
        Dim KLoad As Integer

        ' Z converts tz into a sample index as 1000*tz/res, rounded on assignment to Integer; for
        ' example, tz 20 with res 4 gives 5000. When Resolution is zero or negative, Z stays 0 and
        ' every pressure sample is scaled below.
        res = SimCurve(ix).Resolution
        If (res > 0) Then
            Z = (1000 * SimCurve(ix).tz / res)
        End If

        KLoad = ni

        ' Curve index 3 keeps the simulated amplitudes unchanged; every other index takes cf from
        ' the concentration table.
        If ix = 3 Then
            cf = 1
        Else
            ' The factor rises to 1.0 for Conc above 250 up to 500 and falls off on both sides.
            ' Conc 0 maps to 1, anything above 2750 maps to 0.1, and negative Conc lands in the
            ' first band (0.01). For example, Conc 600 selects 0.92.
            conc = Ktests(KLoad).Conc
            If conc = 0 Then
                cf = 1
            ElseIf conc <= 10 Then
                cf = 0.01
            ElseIf conc <= 20 Then
                cf = 0.02
            ElseIf conc <= 30 Then
                cf = 0.1
            ElseIf conc <= 60 Then
                cf = 0.5
            ElseIf conc <= 125 Then
                cf = 0.7
            ElseIf conc <= 250 Then
                cf = 0.9
            ElseIf conc <= 500 Then
                cf = 1.0
            ElseIf conc <= 750 Then
                cf = 0.92
            ElseIf conc <= 1000 Then
                cf = 0.84
            ElseIf conc <= 1250 Then
                cf = 0.8
            ElseIf conc <= 1500 Then
                cf = 0.75
            ElseIf conc <= 1750 Then
                cf = 0.7
            ElseIf conc <= 2000 Then
                cf = 0.6
            ElseIf conc <= 2250 Then
                cf = 0.5
            ElseIf conc <= 2500 Then
                cf = 0.4
            ElseIf conc <= 2750 Then
                cf = 0.2
            Else
                cf = 0.1
            End If
            ' Only positive Conc gets a random increase of 0 to 20 percent, since Rnd returns
            ' values in [0,1); Conc 600 therefore yields cf between 0.92 and about 1.104.
            If Ktests(KLoad).Conc > 0 Then
                cf = cf * (1 + VB.Rnd() / 5)
            End If
        End If

        Ktests(KLoad).Resolution = SimCurve(ix).Resolution
        Ktests(KLoad).Pex = cf * SimCurve(ix).Pex
        Ktests(KLoad).Pm = cf * SimCurve(ix).Pm
        Ktests(KLoad).dPdt = cf * SimCurve(ix).dPdt
        Ktests(KLoad).Pd = SimCurve(ix).Pd
        Ktests(KLoad).td = SimCurve(ix).td
        Ktests(KLoad).tvEff = SimCurve(ix).tvEff
        Ktests(KLoad).t1 = SimCurve(ix).t1
        Ktests(KLoad).t2 = SimCurve(ix).t2
        Ktests(KLoad).tp = SimCurve(ix).tp
        Ktests(KLoad).tz = SimCurve(ix).tz
        Ktests(KLoad).Pa = SimCurve(ix).Pa
        Ktests(KLoad).Pz = SimCurve(ix).Pz
        Ktests(KLoad).wpy = cf * SimCurve(ix).wpy
        Ktests(KLoad).wpx = SimCurve(ix).wpx
        Ktests(KLoad).cA_Pex = cf * SimCurve(ix).cA_Pex
        Ktests(KLoad).cA_Pm = cf * SimCurve(ix).cA_Pm
        Ktests(KLoad).cA_dPdt = cf * SimCurve(ix).cA_dPdt
        Ktests(KLoad).cA_Pd = SimCurve(ix).cA_Pd
        Ktests(KLoad).cA_td = SimCurve(ix).cA_td
        Ktests(KLoad).cA_tvEff = SimCurve(ix).cA_tvEff
        Ktests(KLoad).cA_t1 = SimCurve(ix).cA_t1
        Ktests(KLoad).cA_t2 = SimCurve(ix).cA_t2
        Ktests(KLoad).cA_tp = SimCurve(ix).cA_tp
        Ktests(KLoad).cA_tz = SimCurve(ix).cA_tz
        Ktests(KLoad).cA_Pa = SimCurve(ix).cA_Pa
        Ktests(KLoad).cA_Pz = SimCurve(ix).cA_Pz
        Ktests(KLoad).cA_Pi = SimCurve(ix).cA_Pi
        Ktests(KLoad).cA_dPdta = cf * SimCurve(ix).cA_dPdta
        Ktests(KLoad).cA_wpya = cf * SimCurve(ix).cA_wpya
        Ktests(KLoad).cA_wpxa = SimCurve(ix).cA_wpxa
        Ktests(KLoad).cA_dPdtb = cf * SimCurve(ix).cA_dPdtb
        Ktests(KLoad).cA_wpyb = cf * SimCurve(ix).cA_wpyb
        Ktests(KLoad).cA_wpxb = SimCurve(ix).cA_wpxb
        Ktests(KLoad).cB_Pex = cf * SimCurve(ix).cB_Pex
        Ktests(KLoad).cB_Pm = cf * SimCurve(ix).cB_Pm
        Ktests(KLoad).cB_dPdt = cf * SimCurve(ix).cB_dPdt
        Ktests(KLoad).cB_Pd = SimCurve(ix).cB_Pd
        Ktests(KLoad).cB_td = SimCurve(ix).cB_td
        Ktests(KLoad).cB_tvEff = SimCurve(ix).cB_tvEff
        Ktests(KLoad).cB_t1 = SimCurve(ix).cB_t1
        Ktests(KLoad).cB_t2 = SimCurve(ix).cB_t2
        Ktests(KLoad).cB_tp = SimCurve(ix).cB_tp
        Ktests(KLoad).cB_tz = SimCurve(ix).cB_tz
        Ktests(KLoad).cB_Pa = SimCurve(ix).cB_Pa
        Ktests(KLoad).cB_Pz = SimCurve(ix).cB_Pz
        Ktests(KLoad).cB_Pi = SimCurve(ix).cB_Pi
        Ktests(KLoad).cB_dPdta = cf * SimCurve(ix).cB_dPdta
        Ktests(KLoad).cB_wpya = cf * SimCurve(ix).cB_wpya
        Ktests(KLoad).cB_wpxa = SimCurve(ix).cB_wpxa
        Ktests(KLoad).cB_dPdtb = cf * SimCurve(ix).cB_dPdtb
        Ktests(KLoad).cB_wpyb = cf * SimCurve(ix).cB_wpyb
        Ktests(KLoad).cB_wpxb = SimCurve(ix).cB_wpxb

        ' Only the Y maxima of the O and P ranges are scaled, so the plot limits follow the scaled
        ' amplitudes while the X limits stay the same.
        Ktests(KLoad).O_Ymin = SimCurve(ix).O_Ymin
        Ktests(KLoad).O_Ymax = cf * SimCurve(ix).O_Ymax
        Ktests(KLoad).O_Xmin = SimCurve(ix).O_Xmin
        Ktests(KLoad).O_Xmax = SimCurve(ix).O_Xmax
        Ktests(KLoad).P_Ymin = SimCurve(ix).P_Ymin
        Ktests(KLoad).P_Ymax = cf * SimCurve(ix).P_Ymax
        Ktests(KLoad).P_Xmin = SimCurve(ix).P_Xmin
        Ktests(KLoad).P_Xmax = SimCurve(ix).P_Xmax

        ' Each channel array is filled at indices 0 to 15000. Samples before Z are copied unscaled
        ' and the rest are multiplied by cf, so when Z is 0 the whole curve is scaled.
        Dim i As Integer
        For i = 0 To 15000
            If i < Z Then
                Ktests(KLoad).pressure_A(i) = SimCurve(ix).pressure_A(i) ' noise filter
            Else
                Ktests(KLoad).pressure_A(i) = cf * SimCurve(ix).pressure_A(i)
            End If
        Next i
        For i = 0 To 15000
            If i < Z Then
                Ktests(KLoad).pressure_B(i) = SimCurve(ix).pressure_B(i) ' noise filter
            Else
                Ktests(KLoad).pressure_B(i) = cf * SimCurve(ix).pressure_B(i)
            End If
        Next i

        ' The X span is taken from the larger tp of the two channels; for example, cA_tp 300 with
        ' cB_tp 100 fails the first test and selects 500 ms.
        If Ktests(KLoad).cA_tp < 175 And Ktests(KLoad).cB_tp < 175 Then
            Ktests(KLoad).Xmax_ms = 200
        ElseIf Ktests(KLoad).cA_tp < 450 And Ktests(KLoad).cB_tp < 450 Then
            Ktests(KLoad).Xmax_ms = 500
        ElseIf Ktests(KLoad).cA_tp < 800 And Ktests(KLoad).cB_tp < 800 Then
            Ktests(KLoad).Xmax_ms = 1000
        ElseIf Ktests(KLoad).cA_tp < 1600 And Ktests(KLoad).cB_tp < 1600 Then
            Ktests(KLoad).Xmax_ms = 2000
        Else
            Ktests(KLoad).Xmax_ms = 3000
        End If

        ' calculate tdi
        Dim tbAi As Single, tbBi As Single
        Dim tbAz As Single, tbBz As Single
        Dim tbA As Single, tbB As Single
        Dim ny As Integer, nx As Integer, n As Integer, Z1 As Integer, Z2 As Integer
        ' kpi converts a time in tz units to a sample index (n = kpi*t), and zv brings Pz and the
        ' block means to one scale. For example, Xmax_ms 200 gives Z2 995, whose block reads up to
        ' index 999; the largest span, 3000, gives Z2 14995 and reads up to 14999, inside the
        ' 15000 limit.
        Dim kpi As Single = 5, zv As Single = 1000

        Z1 = kpi * Ktests(KLoad).tz
        Z2 = kpi * Ktests(KLoad).Xmax_ms - 5

        tbAz = Ktests(KLoad).cA_Pz / zv
        tbBz = Ktests(KLoad).cB_Pz / zv
        tbA = Ktests(KLoad).cA_Pex
        tbB = Ktests(KLoad).cB_Pex
        ny = 0
        nx = 0

        ' The search runs only when IE exceeds 999 and the window holds more than one block;
        ' otherwise ny and nx stay 0 and both channel delays come out 0.
        If Ktests(KLoad).IE > 999 Then
            If Z2 > Z1 + 5 Then
                For n = Z1 To Z2 Step 5
                    tbAi = Ktests(KLoad).pressure_A(n)
                    tbAi = tbAi + Ktests(KLoad).pressure_A(n + 1)
                    tbAi = tbAi + Ktests(KLoad).pressure_A(n + 2)
                    tbAi = tbAi + Ktests(KLoad).pressure_A(n + 3)
                    tbAi = tbAi + Ktests(KLoad).pressure_A(n + 4)
                    ' Dividing the five-sample sum by kpi*zv gives the block mean divided by zv. A
                    ' channel records the first block whose mean exceeds its Pz baseline by more
                    ' than 0.1, but only if its Pex exceeds 0.2; the ny = 0 test keeps the first
                    ' hit.
                    tbAi = tbAi / (kpi * zv)
                    If (tbAi - tbAz > 0.1) And (tbA > 0.2) And (ny = 0) Then
                        ny = n
                    End If
                    tbBi = Ktests(KLoad).pressure_B(n)
                    tbBi = tbBi + Ktests(KLoad).pressure_B(n + 1)
                    tbBi = tbBi + Ktests(KLoad).pressure_B(n + 2)
                    tbBi = tbBi + Ktests(KLoad).pressure_B(n + 3)
                    tbBi = tbBi + Ktests(KLoad).pressure_B(n + 4)
                    tbBi = tbBi / (kpi * zv)
                    If (tbBi - tbBz > 0.1) And (tbB > 0.2) And (nx = 0) Then
                        nx = n
                    End If
                Next n
            End If
        End If
        ' define tdi
        Dim tYi As Single, tXi As Single
        ' The block index is turned back into time by dividing by kpi, then measured from the
        ' channel's own tz; a block at or before tz gives 0. For example, ny 150 with cA_tz 20
        ' gives tYi 30 and cA_tdi 10.
        tYi = ny / kpi
        If tYi > Ktests(KLoad).cA_tz Then
            Ktests(KLoad).cA_tdi = tYi - Ktests(KLoad).cA_tz
        Else
            Ktests(KLoad).cA_tdi = 0
        End If
        tXi = nx / kpi
        If tXi > Ktests(KLoad).cB_tz Then
            Ktests(KLoad).cB_tdi = tXi - Ktests(KLoad).cB_tz
        Else
            Ktests(KLoad).cB_tdi = 0
        End If

        ' Both delays are either positive or 0, so tdi is their average when both count, otherwise
        ' whichever is positive; for example, 10 and 14 give 12.
        If (Ktests(KLoad).cA_tdi > 0) And (Ktests(KLoad).cB_tdi > 0) Then
            Ktests(KLoad).tdi = (Ktests(KLoad).cA_tdi + Ktests(KLoad).cB_tdi) / 2
        ElseIf (Ktests(KLoad).cA_tdi > 0) And (Ktests(KLoad).cB_tdi = 0) Then
            Ktests(KLoad).tdi = Ktests(KLoad).cA_tdi
        ElseIf (Ktests(KLoad).cB_tdi > 0) And (Ktests(KLoad).cA_tdi = 0) Then
            Ktests(KLoad).tdi = Ktests(KLoad).cB_tdi
        Else
            Ktests(KLoad).tdi = 0
        End If

        ' Bit 0 is cleared first so an earlier result does not remain, and is set again only when
        ' IE exceeds 999 and tdi exceeds both 0.5 and tdiMax + 0.5; all other bits are kept.
        Ktests(KLoad).tdiFlag = Ktests(KLoad).tdiFlag And &HFE
        If (Ktests(KLoad).tdi > 0.5) And (Ktests(KLoad).IE > 999) Then
            If (Ktests(KLoad).tdi > (tdiMax + 0.5)) Then
                Ktests(KLoad).tdiFlag = Ktests(KLoad).tdiFlag Or 1
            End If
        End If
        ' Audit
        Kglobal.FileVersion = 8000
        Kglobal.saved_as = True
        Kglobal.modified = False
        Kglobal.locked = False
        Kglobal.init_date = Now
        Kglobal.with_audit = True
        Kglobal.imported = False
    End Sub

    ''' <summary>
    ''' Ignores clicks until the form is loaded and in every state but 1. In state 1 it sends value
    ''' 2 through task 5536 and hides the button only when SendFunTask reports success, so a failed
    ''' send leaves it visible for another try.
    ''' </summary>
    Private Sub CmdStart_Click(sender As Object, e As EventArgs) Handles CmdStart.Click
        If Not (FormLoaded) Then Exit Sub
        Dim result As Boolean


        Select Case kxw_control
            Case 1 ' wait
                result = I_CAN.SendFunTask(88, 5536, CUShort(2)) ' start charge
                If result Then
                    CmdStart.Visible = False
                End If
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Refreshes only while module 88 is valid and SyncStat is 1; otherwise the labels and button
    ''' keep their last values. States 0 to 8 get names and any other value shows "down".
    ''' </summary>
    Private Sub Show_PnlCAG_data()
        If I_CAN.CanMod(88).valid And SyncStat = 1 Then
            Select Case kxw_control
                Case 0
                    LbStatus.Text = "off"
                Case 1
                    LbStatus.Text = "wait"
                Case 2
                    LbStatus.Text = "charge"
                Case 3
                    LbStatus.Text = "loaded"
                Case 4
                    LbStatus.Text = "tdX"
                Case 5
                    LbStatus.Text = "spark"
                Case 6
                    LbStatus.Text = "final"
                Case 7
                    LbStatus.Text = "break"
                Case 8
                    LbStatus.Text = "fail"
                Case Else
                    LbStatus.Text = "down"
            End Select
            ' CInt rounds the voltages to whole numbers for display.
            LbVctrl.Text = CInt(kxw_Vctrl).ToString
            LbVmon.Text = CInt(kxw_Vmon).ToString

            ' modify CmdStart.Visible
            Select Case kxw_control
                Case 0
                    CmdStart.Visible = False
                    ' simEXIS records whether simulation was switched on, so each request is sent
                    ' once rather than on every refresh; a failed send leaves the flag unchanged
                    ' and the next refresh tries again.
                    If Chk_Simulate.Checked Then
                        ' start simEXIS
                        If simEXIS = False Then
                            ' AndAlso sends 5536 with 0 only after 5550 with 1 succeeds, and
                            ' simEXIS turns True only when both succeed, so a partial start is
                            ' repeated on the next refresh.
                            If I_CAN.SendFunTask(88, 5550, 1) AndAlso I_CAN.SendFunTask(88, 5536, CUShort(0)) Then
                                simEXIS = True
                            End If
                        End If
                    Else
                        If simEXIS Then
                            ' stop simEXIS
                            If I_CAN.SendFunTask(88, 5550, 0) Then
                                simEXIS = False
                            End If
                        End If
                    End If
                Case 1 ' wait
                    If Chk_Simulate.Checked Then
                        CmdStart.Visible = True
                    End If
                Case 2 ' charge
                    CmdStart.Visible = False
                Case 3 ' loaded
                    If Chk_Simulate.Checked Then
                        CmdStart.Visible = False
                    End If
                Case 4, 5 ' tdX / spark
                Case 6, 7 ' final - end - break
                    CmdStart.Visible = False
                Case Else
            End Select
        End If
    End Sub
End Class
