Module K_CALC
    Public Sub Curve_Evaluation(ByVal ii As Integer)
        On Error Resume Next
        Dim n As Integer
        Dim jj As Short, ll As Short
        Dim PexFac As Single, t2 As Single, t1 As Single, t_end As Single, t_peak As Single, PexT_max As Single, PexR_max As Single, dcp As Single, CurveXscale As Single
        Dim dPdt As Single, t_sx As Single, t_sy As Single, Pa As Single, t2s As Single
        Dim PexT_A As Single, PexT_B As Single, PexR_A As Single, PexR_B As Single
        Dim t_sxA As Single, t_sxB As Single, t_syA As Single, t_syB As Single
        Dim dPdta As Single, dPdtb As Single

        n = ii
        CurveXscale = Ktests(n).Resolution
        If Ktests(n).IgnSource = 1 Then
            PexFac = (1.6F * Ktests(n).IE) / 10000
        ElseIf Ktests(n).IgnSource = 4 Then
            PexFac = (0.16F * Ktests(n).IE) / 2500
        Else
            PexFac = 0
        End If
        Pa = Ktests(n).Pu
        t_end = Ktests(n).Tu
        If Ktests(n).tz > 0 Or Ktests(n).tvSet = 0 Then

            'Curve A

            PexR_A = Ktests(n).cA_Pex
            If Kequipm.Vessel_type = 0 Then
                If PexR_A < 5.5 Then
                    PexR_A = (5.5 * (PexR_A - PexFac)) / (5.5 - PexFac)
                Else
                    PexR_A = 0.775 * (PexR_A ^ 1.15)
                End If
            End If
            If Ktests(n).FsType = 2 Then
                PexR_A = Ktests(n).cA_Pex
                PexT_A = Ktests(n).cA_Pex
            ElseIf Kequipm.Vessel_type = 1 Then 'Detmmining PexT when vessel is 1000L
                If Ktests(n).Pex_Pu And Ktests(n).Pex_Tu And Pa > 0 And t_end > 0 Then
                    PexT_A = (PexR_A * 1013) / (Pa * (0.12 + (257.84 / (273 + t_end))))
                ElseIf Ktests(n).Pex_Pu And Pa > 0 Then
                    PexT_A = (PexR_A * 1013) / (Pa * (0.12 + 257.84 / 293))
                ElseIf Ktests(n).Pex_Tu And t_end > 0 Then
                    PexT_A = PexR_A / (0.12 + (257.84 / (273 + t_end)))
                Else
                    PexT_A = PexR_A
                End If
            Else
                PexT_A = PexR_A
            End If
            If PexT_A < 0 Then
                PexT_A = 0
            End If
            If PexT_A < 0.1 Then
                jj = 0
            Else
                'Curve A values
                If Ktests(n).cA_dPdta > Ktests(n).cA_dPdtb Then
                    dPdta = Ktests(n).cA_dPdta
                    jj = 1
                Else
                    dPdta = Ktests(n).cA_dPdtb
                    jj = 2
                End If
                If dPdta < 150 And dcp > 1000 Then
                    jj = 2
                End If
            End If
            If jj = 1 Then
                t_sxA = Ktests(n).cA_wpxa
                t_syA = Ktests(n).cA_wpya
                dPdta = Ktests(n).cA_dPdta
            ElseIf jj = 2 Then
                t_sxA = Ktests(n).cA_wpxb
                t_syA = Ktests(n).cA_wpyb
                dPdta = Ktests(n).cA_dPdtb
            Else
                t_sxA = 0
                t_syA = 0
                dPdta = 0
            End If
            t2s = 0
            If dPdta > 1 And jj > 0 Then
                t2s = t_sxA - Ktests(n).tz - (1000 * t_syA) / dPdta
                If t2s > CurveXscale Then t2s = CurveXscale
                If t2s < 0 Then t2s = 0
            End If
            If Not Ktests(n).FsType = 2 And Ktests(n).dPdt_Pu And Pa > 0 Then
                If dPdta > 0 Then dPdta = (dPdta * 1013) / Pa
            End If
            Ktests(n).cA_dPdt = dPdta
            Ktests(n).cA_Pm = PexT_A
            Ktests(n).cA_t2 = t2s

            'Curve B
            PexR_B = Ktests(n).cB_Pex
            If Kequipm.Vessel_type = 0 Then
                If PexR_B < 5.5 Then
                    PexR_B = (5.5 * (PexR_B - PexFac)) / (5.5 - PexFac)
                Else
                    PexR_B = 0.775 * (PexR_B ^ 1.15)
                End If
            End If
            If Ktests(n).FsType = 2 Then
                PexR_B = Ktests(n).cB_Pex
                PexT_B = Ktests(n).cB_Pex
            ElseIf Kequipm.Vessel_type = 1 Then
                If Ktests(n).Pex_Pu And Ktests(n).Pex_Tu And Pa > 0 And t_end > 0 Then
                    PexT_B = (PexR_B * 1013) / (Pa * (0.12 + (257.84 / (273 + t_end))))
                ElseIf Ktests(n).Pex_Pu And Pa > 0 Then
                    PexT_B = (PexR_B * 1013) / (Pa * (0.12 + 257.84 / 293))
                ElseIf Ktests(n).Pex_Tu And t_end > 0 Then
                    PexT_B = PexR_B / (0.12 + (257.84 / (273 + t_end)))
                Else
                    PexT_B = PexR_B
                End If
            Else
                PexT_B = PexR_B
            End If
            If PexT_B < 0 Then
                PexT_B = 0
            End If
            If PexT_B < 0.1 Then
                ll = 0
            Else
                'Curve B values
                If Ktests(n).cB_dPdta > Ktests(n).cB_dPdtb Then
                    dPdtb = Ktests(n).cB_dPdta
                    ll = 1
                Else
                    dPdtb = Ktests(n).cB_dPdtb
                    ll = 2
                End If
                If dPdtb < 150 And dcp > 1000 Then
                    ll = 2
                End If
            End If
            If ll = 1 Then
                t_sxB = Ktests(n).cB_wpxa
                t_syB = Ktests(n).cB_wpya
                dPdtb = Ktests(n).cB_dPdta
            ElseIf ll = 2 Then
                t_sxB = Ktests(n).cB_wpxb
                t_syB = Ktests(n).cB_wpyb
                dPdtb = Ktests(n).cB_dPdtb
            Else
                t_sxB = 0
                t_syB = 0
                dPdtb = 0
            End If
            t2 = 0
            If dPdtb > 1 And ll > 0 Then
                t2 = t_sxB - Ktests(n).tz - (1000 * t_syB) / dPdtb
                If t2 > CurveXscale Then t2 = CurveXscale
                If t2 < 0 Then t2 = 0
            End If
            If Not Ktests(n).FsType = 2 And Ktests(n).dPdt_Pu And Pa > 0 Then
                If dPdtb > 0 Then dPdtb = (dPdtb * 1013) / Pa
            End If
            Ktests(n).cB_dPdt = dPdtb
            Ktests(n).cB_Pm = PexT_B
            Ktests(n).cB_t2 = t2

            If NextFunction = 1 Then
                If PexT_A > 5 Then
                    Ktests(n).Evaluation = 1
                ElseIf PexT_B > 5 Then
                    Ktests(n).Evaluation = 2
                End If
            End If
            NextFunction = 0
            Select Case Ktests(n).Evaluation
                Case 1
                    PexR_max = Ktests(n).cA_Pex
                    PexT_max = Ktests(n).cA_Pm
                    t_peak = Ktests(n).cA_tp
                    t1 = t_peak - Ktests(n).tz
                Case 2
                    PexR_max = Ktests(n).cB_Pex
                    PexT_max = Ktests(n).cB_Pm
                    t_peak = Ktests(n).cB_tp
                    t1 = t_peak - Ktests(n).tz
                Case Else
                    PexR_max = ((PexR_A + PexR_B) / 2)
                    PexT_max = ((PexT_A + PexT_B) / 2)
                    If (Ktests(n).cA_tp > Ktests(n).tz And Ktests(n).cB_tp > Ktests(n).tz) Then
                        t_peak = ((Ktests(n).cA_tp + Ktests(n).cB_tp) / 2)
                    ElseIf Ktests(n).cA_tp > Ktests(n).tz Then
                        t_peak = Ktests(n).cA_tp
                    ElseIf Ktests(n).cB_tp > Ktests(n).tz Then
                        t_peak = Ktests(n).cB_tp
                    Else
                        t_peak = 0
                    End If
                    t1 = t_peak - Ktests(n).tz
            End Select
            If t1 < 0 Then t1 = 0
            If Ktests(n).Evaluation = 0 Then
                If jj = ll Then
                    If dPdta > 1 And dPdtb > 1 Then
                        dPdt = (dPdta + dPdtb) / 2
                        t_sx = (t_sxA + t_sxB) / 2
                        t_sy = (t_syA + t_syB) / 2
                    ElseIf dPdta > 1 Then
                        dPdt = dPdta
                        t_sx = t_sxA
                        t_sy = t_syA
                    Else
                        dPdt = dPdtb
                        t_sx = t_sxB
                        t_sy = t_syB
                    End If
                ElseIf jj = 1 And ll = 2 Then
                    If dPdta > 1 And Ktests(n).cB_dPdta > 1 Then
                        dPdt = (dPdta + Ktests(n).cB_dPdta) / 2
                        t_sx = (t_sxA + Ktests(n).cB_wpxa) / 2
                        t_sy = (t_syA + Ktests(n).cB_wpya) / 2
                    ElseIf dPdta > 1 Then
                        dPdt = dPdta
                        t_sx = t_sxA
                        t_sy = t_syA
                    Else
                        dPdt = Ktests(n).cB_dPdta
                        t_sx = Ktests(n).cB_wpxa
                        t_sy = Ktests(n).cB_wpya
                    End If
                ElseIf jj = 2 And ll = 1 Then
                    If dPdta > 1 And Ktests(n).cB_dPdtb > 1 Then
                        dPdt = (dPdta + Ktests(n).cB_dPdtb) / 2
                        t_sx = (t_sxA + Ktests(n).cB_wpxb) / 2
                        t_sy = (t_syA + Ktests(n).cB_wpyb) / 2
                    ElseIf dPdta > 1 Then
                        dPdt = dPdta
                        t_sx = t_sxA
                        t_sy = t_syA
                    Else
                        dPdt = Ktests(n).cB_dPdtb
                        t_sx = Ktests(n).cB_wpxb
                        t_sy = Ktests(n).cB_wpyb
                    End If
                ElseIf ll = 0 Then
                    dPdt = dPdta
                    t_sx = t_sxA
                    t_sy = t_syA
                ElseIf jj = 0 Then
                    dPdt = dPdtb
                    t_sx = t_sxB
                    t_sy = t_syB
                Else
                    dPdt = 0
                    t_sx = 0
                    t_sy = 0
                End If
            End If
            If Ktests(n).Evaluation = 1 Then
                dPdt = dPdta
                t_sx = t_sxA
                t_sy = t_syA
            End If
            If Ktests(n).Evaluation = 2 Then
                dPdt = dPdtb
                t_sx = t_sxB
                t_sy = t_syB
            End If
            t2 = 0
            If dPdt > 1 Then
                t2 = t_sx - Ktests(n).tz - ((1000 * t_sy) / dPdt)
                If t2 > CurveXscale Then t2 = CurveXscale
                If t2 < 0 Then t2 = 0
            End If
        End If
        If Ktests(n).Evaluation < 3 Then
            Ktests(n).tp = t_peak
            Ktests(n).Pex = PexR_max
            Ktests(n).Pm = PexT_max
            Ktests(n).dPdt = dPdt
            Ktests(n).wpx = t_sx
            Ktests(n).wpy = t_sy
            Ktests(n).t2 = t2
            Ktests(n).t1 = t1
        End If
        If Ktests(n).Evaluation = 0 Then
            Ktests(n).Pex = (Ktests(n).cA_Pex + Ktests(n).cB_Pex) / 2
            Ktests(n).Pd = (Ktests(n).cA_Pd + Ktests(n).cB_Pd) / 2
            Ktests(n).td = (Ktests(n).cA_td + Ktests(n).cB_td) / 2
            Ktests(n).tvEff = Ktests(n).tz - Ktests(n).td
            Ktests(n).Pa = (Ktests(n).cA_Pa + Ktests(n).cB_Pa) / 2
            Ktests(n).Pi = (Ktests(n).cA_Pi + Ktests(n).cB_Pi) / 2
            Ktests(n).tdi = (Ktests(n).cA_tdi + Ktests(n).cB_tdi) / 2
            If Not Kequipm.Vessel_type = 0 Then Ktests(n).tvEff = Ktests(n).tvSet
        End If
        If Ktests(n).Evaluation = 1 Then
            Ktests(n).Pex = Ktests(n).cA_Pex
            Ktests(n).Pd = Ktests(n).cA_Pd
            Ktests(n).td = Ktests(n).cA_td
            Ktests(n).tvEff = Ktests(n).tz - Ktests(n).td
            Ktests(n).Pa = Ktests(n).cA_Pa
            Ktests(n).Pi = Ktests(n).cA_Pi
            Ktests(n).tdi = Ktests(n).cA_tdi
            If Not Kequipm.Vessel_type = 0 Then Ktests(n).tvEff = Ktests(n).tvSet
        End If
        If Ktests(n).Evaluation = 2 Then
            Ktests(n).Pex = Ktests(n).cB_Pex
            Ktests(n).Pd = Ktests(n).cB_Pd
            Ktests(n).td = Ktests(n).cB_td
            Ktests(n).tvEff = Ktests(n).tz - Ktests(n).td
            Ktests(n).Pa = Ktests(n).cB_Pa
            Ktests(n).Pi = Ktests(n).cB_Pi
            Ktests(n).tdi = Ktests(n).cB_tdi
            If Not Kequipm.Vessel_type = 0 Then Ktests(n).tvEff = Ktests(n).tvSet
        End If

    End Sub

    Public Sub Failure_Evaluation(ByVal ii As Integer)
        On Error Resume Next
        Dim dPdtTol As Double
        Dim n As Integer
        n = ii
        Ktests(n).tvEffFlag = Ktests(n).tvEffFlag And &HFE
        Ktests(n).dPdtFlag = Ktests(n).dPdtFlag And &HFE
        Ktests(n).PexFlag = Ktests(n).PexFlag And &HFE
        Ktests(n).PmFlag = Ktests(n).PmFlag And &HFE
        Ktests(n).PdFlag = Ktests(n).PdFlag And &HFE
        Ktests(n).tdFlag = Ktests(n).tdFlag And &HFE
        Ktests(n).t1Flag = Ktests(n).t1Flag And &HFE
        Ktests(n).t2Flag = Ktests(n).t2Flag And &HFE
        Ktests(n).PiFlag = Ktests(n).PiFlag And &HFE
        Ktests(n).tdiFlag = Ktests(n).tdiFlag And &HFE
        If Ktests(n).Evaluation = 0 Then
            'Check for valve diff. (> 0.3barg)
            If Math.Abs(Ktests(n).cA_Pex - Ktests(n).cB_Pex) > 0.3 Then
                Ktests(n).PexFlag = Ktests(n).PexFlag Or &H1
            End If
            If Math.Abs(Ktests(n).cA_Pm - Ktests(n).cB_Pm) > 0.3 Then
                Ktests(n).PmFlag = Ktests(n).PmFlag Or &H1
            End If
            'Check for dPdtmax diff.
            dPdtTol = Ktests(n).dPdt / 10
            If dPdtTol < 10 Then dPdtTol = 10
            If Math.Abs(Ktests(n).cA_dPdt - Ktests(n).cB_dPdt) > dPdtTol Then
                Ktests(n).dPdtFlag = Ktests(n).dPdtFlag Or &H1
            End If
            'Check for Pi diff. (> 0.3barg)
            If Math.Abs(Ktests(n).cA_Pi - Ktests(n).cB_Pi) > 0.3 Then
                Ktests(n).PiFlag = Ktests(n).PiFlag Or &H1
            End If
        End If
        If Ktests(n).Pd < 0.55 Or Ktests(n).Pd > 0.75 Then
            If Ktests(n).tvSet > 0 Then Ktests(n).PdFlag = Ktests(n).PdFlag Or &H1
        End If
        If Ktests(n).td < 30 Or Ktests(n).td > 50 Then
            If Ktests(n).tvSet > 0 Then Ktests(n).tdFlag = Ktests(n).tdFlag Or &H1
        End If
        If Math.Abs(Ktests(n).tvEff - Ktests(n).tvSet) > 10 Then
            Ktests(n).tvEffFlag = Ktests(n).tvEffFlag Or &H1
        End If
        If Ktests(n).tdi > 0.5 And Ktests(n).IE > 999 Then
            If Ktests(n).tdi > (tdiMax + 0.5) Then Ktests(n).tdiFlag = Ktests(n).tdiFlag Or &H1
        End If
    End Sub

    Public Sub Scaling(ByVal ni As Integer)
        On Error Resume Next
        Dim i As Integer
        Dim tab As Integer
        Dim PrMax As Single, PrMin As Single, t2Max As Single
        Dim n As Integer
        n = ni

        tab = 5 * Ktests(n).Xmax_ms

        'Scale Pr axis
        If Ktests(n).cA_Pex > Ktests(n).cB_Pex Then
            PrMax = Ktests(n).cA_Pex
        Else
            PrMax = Ktests(n).cB_Pex
        End If
        If PrMax = 0 Then
            For i = 1 To tab
                If PrMax < Ktests(n).pressure_A(i) / 100 Then
                    PrMax = Ktests(n).pressure_A(i) / 100
                End If
                If PrMax < Ktests(n).pressure_B(i) / 100 Then
                    PrMax = Ktests(n).pressure_B(i) / 100
                End If
            Next i
        End If
        Ymax = 20
        If PrMax < 14.5 Then Ymax = 15
        If PrMax < 9.5 Then Ymax = 10
        If PrMax < 4.5 Then Ymax = 5
        'Scale Pn axis
        If Ktests(n).cA_Pa < Ktests(n).cB_Pa Then
            PrMin = Ktests(n).cA_Pa
        Else
            PrMin = Ktests(n).cB_Pa
        End If
        If PrMin = 0 Then
            For i = 1 To tab
                If PrMin > Ktests(n).pressure_A(i) / 100 Then
                    PrMin = Ktests(n).pressure_A(i) / 100
                End If
                If PrMin > Ktests(n).pressure_B(i) / 100 Then
                    PrMin = Ktests(n).pressure_B(i) / 100
                End If
            Next i
        End If
        Ymin = -20
        If PrMin > -14.5 Then Ymin = -15
        If PrMin > -9.5 Then Ymin = -10
        If PrMin > -4.5 Then Ymin = -5
        If PrMin > -0.9 Then Ymin = -1

        'Find valid peak
        If Ktests(n).cA_tp > Ktests(n).cB_tp Then
            t2Max = Ktests(n).cA_tp
        Else
            t2Max = Ktests(n).cB_tp
        End If
        If t2Max = 0 Or Ktests(n).tz = 0 Then t2Max = Ktests(n).Resolution

        Xmax = Ktests(n).Xmax_ms
        xuMin = 0

        Ktests(n).O_Ymax = Ymax
        Ktests(n).O_Xmax = Xmax
        Ktests(n).O_Ymin = Ymin
        Ktests(n).O_Xmin = xuMin

        'Scale parameter window location and size
        Ktests(n).P_Xmin = 0.95F * Ktests(n).tz
        If Ktests(n).P_Xmin < xuMin Then Ktests(n).P_Xmin = xuMin
        If Ktests(n).P_Xmin > Xmax Then Ktests(n).P_Xmin = xuMin
        Ktests(n).P_Ymin = -0.2
        Ktests(n).P_Ymax = 1.07F * PrMax

        If Ktests(n).P_Ymax < 0.2 Then Ktests(n).P_Ymax = 0.2
        If Ktests(n).P_Ymax > Ymax Then Ktests(n).P_Ymax = Ymax
        Ktests(n).P_Xmax = 1.05F * t2Max
        If Ktests(n).P_Xmax > Xmax Then Ktests(n).P_Xmax = Xmax

    End Sub

    Public Sub Procedure_Evaluation()
        On Error Resume Next
        Dim i As Short
        Dim k As Short
        Dim j As Short
        Dim Pr_max As Single
        Dim dPdt As Single
        Dim t1 As Single
        Dim Pmax_N As Single
        Dim Pmax_D As Single
        Dim dPdt_N As Single
        Dim dPdt_D As Single
        Dim t1_N As Single
        Dim t1_D As Single
        Dim dPdt_P As Double
        Dim PrMaxAvg As Double
        Dim t1Avg As Double
        Dim Pr_avg As Double
        Dim dPdta As Double
        Dim Pexa As Double
        Dim t2Avg As Double
        Dim SdP As Short
        Dim V_SdP As Single
        Dim M As Single
        Dim dPdt_Sv As Single
        Dim XHigh As Single
        Dim XLow As Single
        For i = 1 To 3
            sn_P(i) = 0
            sn_dP(i) = 0
        Next i
        dPdtX = 0
        PexX = 0
        t1X = 0
        SdP = 0
        V_SdP = 0
        Dim serieC As Short = 0, Serie As Single = 0
        For k = 1 To Kglobal.TestCnt
            Ktests(k).PmFlag = Ktests(k).PmFlag And 3
            Ktests(k).dPdtFlag = Ktests(k).dPdtFlag And 3
            Ktests(k).t1Flag = Ktests(k).t1Flag And 3
            Ktests(k).tdiFlag = Ktests(k).tdiFlag And 3
        Next k
        If Kglobal.TestCnt = 0 Then Exit Sub
        For j = 1 To 10
            Pr_max = 0
            dPdt = 0
            t1 = 32000
            For k = 1 To Kglobal.TestCnt
                If Ktests(k).SerieNo = j And Ktests(k).Proc_No = fs And Ktests(k).valid = True And Ktests(k).Calculation = True Then
                    If Ktests(k).Pm > Pr_max Then Pr_max = Ktests(k).Pm
                    If Ktests(k).dPdt > dPdt Then dPdt = Ktests(k).dPdt
                    If Ktests(k).t1 > 0 And Ktests(k).t1 < t1 Then t1 = Ktests(k).t1
                End If
            Next k
            For k = 1 To Kglobal.TestCnt
                If Ktests(k).SerieNo = j And Ktests(k).Proc_No = fs And Ktests(k).valid = True And Ktests(k).Calculation = True Then
                    If Ktests(k).Pm = Pr_max And Pr_max > 0 Then
                        PrMaxAvg = PrMaxAvg + Pr_max
                        PexX = PexX + Ktests(k).Conc
                        M = M + 1
                        Ktests(k).PmFlag = Ktests(k).PmFlag Or &H4
                        If serieC < 3 And Not Serie = j Then
                            Serie = j
                            serieC = serieC + 1
                            sn_P(serieC) = j
                            max_P(serieC) = Pr_max
                        End If
                    End If
                    If Ktests(k).dPdt = dPdt And dPdt > 0 Then
                        dPdt_P = dPdt_P + dPdt
                        dPdtX = dPdtX + Ktests(k).Conc
                        dPdt_Sv = dPdt_Sv + 1
                        Ktests(k).dPdtFlag = Ktests(k).dPdtFlag Or &H4
                        If SdP < 3 And Not V_SdP = j Then
                            V_SdP = j
                            SdP = SdP + 1
                            sn_dP(SdP) = j
                            max_dP(SdP) = dPdt
                        End If
                    End If
                    If Ktests(k).t1 = t1 And t1 > 0 Then
                        t1Avg = t1Avg + t1
                        t1X = t1X + Ktests(k).Conc
                        t1_D = t1_D + 1
                        Ktests(k).t1Flag = Ktests(k).t1Flag Or &H4
                    End If
                End If
            Next k
        Next j
        If M > 0 Then
            PrMaxAvg = PrMaxAvg / M
            PexX = PexX / M
        Else
            PrMaxAvg = 0
        End If
        If dPdt_Sv > 0 Then
            dPdt_P = dPdt_P / dPdt_Sv
            dPdtX = dPdtX / dPdt_Sv
        Else
            dPdt_P = 0
        End If
        If t1_D > 0 Then
            t1Avg = t1Avg / t1_D
            t1X = t1X / t1_D
        Else
            t1Avg = 0
        End If
        Kproc(fs).dPdt = dPdt_P
        Kproc(fs).Pmax = PrMaxAvg
        Kproc(fs).t1min = t1Avg
        If Kequipm.Vessel_type = 0 Then
            Kproc(fs).Kmax = 0.27144 * dPdt_P
        Else
            Kproc(fs).Kmax = dPdt_P
        End If
        For k = 1 To Kglobal.TestCnt
            If Ktests(k).valid = True And Ktests(k).Calculation = True And Ktests(k).Proc_No = fs Then
                If Ktests(k).Pex > 0 Then
                    PrMaxAvg = PrMaxAvg + Ktests(k).Pex
                    Pmax_N = Pmax_N + 1
                End If
                If Ktests(k).Pd > 0 Then
                    Pr_avg = Pr_avg + Ktests(k).Pd
                    Pmax_D = Pmax_D + 1
                End If
                If Ktests(k).td > 0 Then
                    dPdta = dPdta + Ktests(k).td
                    dPdt_N = dPdt_N + 1
                End If
                If Ktests(k).tvEff > 0 Then
                    Pexa = Pexa + Ktests(k).tvEff
                    dPdt_D = dPdt_D + 1
                End If
                If Ktests(k).t2 > 0 Then
                    t2Avg = t2Avg + Ktests(k).t2
                    t1_N = t1_N + 1
                End If
            End If
        Next k
        If Kproc(fs).show_LEL Or Kproc(fs).show_Pmax Then
            XHigh = 5000
            XLow = 0
            If Kequipm.Vessel_type = 0 Then
                For k = 1 To Kglobal.TestCnt
                    If Ktests(k).valid = True And Ktests(k).Calculation = True And Ktests(k).Proc_No = fs Then
                        If Ktests(k).Pex >= Kproc(fs).Pex_NI Or Ktests(k).Pm >= Kproc(fs).Pm_NI Then
                            If XHigh > Ktests(k).Conc Then XHigh = Ktests(k).Conc
                        End If
                    End If
                Next k
                For k = 1 To Kglobal.TestCnt
                    If Ktests(k).valid = True And Ktests(k).Calculation = True And Ktests(k).Proc_No = fs Then
                        If Ktests(k).Pex < Kproc(fs).Pex_NI And Ktests(k).Pm < Kproc(fs).Pm_NI And Ktests(k).Conc < XHigh Then
                            If XLow < Ktests(k).Conc Then XLow = Ktests(k).Conc
                        End If
                    End If
                Next k
            Else
                For k = 1 To Kglobal.TestCnt
                    If Ktests(k).valid = True And Ktests(k).Calculation = True And Ktests(k).Proc_No = fs Then
                        If Ktests(k).Pex >= Kproc(fs).Pex_NI Then
                            If XHigh > Ktests(k).Conc Then XHigh = Ktests(k).Conc
                        End If
                    End If
                Next k
                For k = 1 To Kglobal.TestCnt
                    If Ktests(k).valid = True And Ktests(k).Calculation = True And Ktests(k).Proc_No = fs Then
                        If Ktests(k).Pex < Kproc(fs).Pex_NI And Ktests(k).Conc < XHigh Then
                            If XLow < Ktests(k).Conc Then XLow = Ktests(k).Conc
                        End If
                    End If
                Next k
            End If
            Kproc(fs).LEL = XLow
        End If
        If Kproc(fs).show_LOC Then
            XHigh = 100
            XLow = 0
            If Kequipm.Vessel_type = 0 Then
                For k = 1 To Kglobal.TestCnt
                    If Ktests(k).valid = True And Ktests(k).Calculation = True And Ktests(k).Proc_No = fs Then
                        If Ktests(k).Pex >= Kproc(fs).Pex_NI Or Ktests(k).Pm >= Kproc(fs).Pm_NI Then
                            If XHigh > Ktests(k).XPar Then XHigh = Ktests(k).XPar
                        End If
                    End If
                Next k
                For k = 1 To Kglobal.TestCnt
                    If Ktests(k).valid = True And Ktests(k).Calculation = True And Ktests(k).Proc_No = fs Then
                        If Ktests(k).Pex < Kproc(fs).Pex_NI And Ktests(k).Pm < Kproc(fs).Pm_NI And Ktests(k).XPar < XHigh Then
                            If XLow < Ktests(k).XPar Then XLow = Ktests(k).XPar
                        End If
                    End If
                Next k
            Else
                For k = 1 To Kglobal.TestCnt
                    If Ktests(k).valid = True And Ktests(k).Calculation = True And Ktests(k).Proc_No = fs Then
                        If Ktests(k).Pex >= Kproc(fs).Pex_NI Then
                            If XHigh > Ktests(k).XPar Then XHigh = Ktests(k).XPar
                        End If
                    End If
                Next k
                For k = 1 To Kglobal.TestCnt
                    If Ktests(k).valid = True And Ktests(k).Calculation = True And Ktests(k).Proc_No = fs Then
                        If Ktests(k).Pex < Kproc(fs).Pex_NI And Ktests(k).XPar < XHigh Then
                            If XLow < Ktests(k).XPar Then XLow = Ktests(k).XPar
                        End If
                    End If
                Next k
            End If
            Kproc(fs).LOC = XLow
        End If
        'tolerance calculation
        Kproc(fs).tol_Pmax = 10
        Kproc(fs).tol_LEL = 10
        Kproc(fs).tol_LOC = 1
        Select Case Kproc(fs).Kmax
            Case Is <= 50
                Kproc(fs).tol_Kmax = 30
            Case Is <= 100
                Kproc(fs).tol_Kmax = 20
            Case Is <= 200
                Kproc(fs).tol_Kmax = 12
            Case Else
                Kproc(fs).tol_Kmax = 10
        End Select
        Kproc(fs).tol_dPdt = Kproc(fs).tol_Kmax
    End Sub

End Module
