' Prepares the next-test form when it loads. It picks an earlier test to copy settings from,
' reserves a new test record after the last one, fills the selection lists, and fills the inputs
' from either that earlier test or the procedure defaults. It then sorts the current procedure
' into a type, and that type decides which inputs are shown and which mixture flags are set.
' Shared state is used throughout: fs selects the procedure, oi and ni index the old and new
' records in Ktests, and ProcStep and FormLoaded report how far setup has got. If no type matches,
' the panels are hidden and ProcStep is left at 0.
Partial Class K_NEXT
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' These are declared WithEvents so event handlers can be bound to them. Their item lists are
  ''' rebuilt on every load.
  ''' </summary>
  Public WithEvents CboSource As System.Windows.Forms.ComboBox
  Public WithEvents CboCond As System.Windows.Forms.ComboBox
  Public WithEvents CboWire As System.Windows.Forms.ComboBox
  Public WithEvents IE_Perm As System.Windows.Forms.Label
  Public WithEvents IE_none As System.Windows.Forms.Label
  Public WithEvents CmdStart As System.Windows.Forms.Button

  Private Sub K_NEXT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim NBU As Single
    Dim NamePTFE As Single
    Dim msg As String
    Dim InMo As Single
    Dim i As Short
    Dim withResults As Boolean

    ' Any runtime error, such as an out-of-range SelectedIndex, skips only that statement, so
    ' loading always runs on to one of the two exits.
    On Error Resume Next
    ' This stays False until one of the two exits sets it True. Both exits do so only after all
    ' controls have been filled.
    FormLoaded = False
    ' The previous psw value is kept before psw is overwritten with 70.
    prev_psw = psw
    psw = 70
    Me.Top = K_USER.MainTop
    Me.Left = MainRight - Me.Width

    Call ALL_GBL.Init_Panel_Color(PnlMe, cNextCmds, cNextCmdh, 4)

    ' set pointer to last test
    ti = Kproc(fs).TestAct
    ' Both branches start from TestAct. The fallback only searches when that test is not both
    ' valid and calculated.
    If (Ktests(ti).valid) And (Ktests(ti).Calculation) Then
      ' use test
      oi = Kproc(fs).TestAct
    Else
      ' use default test setting if calculated test is not available
      oi = Kproc(fs).TestAct
      If Not (Ktests(oi).valid And Ktests(oi).Calculation) Then
        ' The search walks backwards from the newest test, so the most recent valid, calculated
        ' test of procedure fs wins and becomes TestAct. If the search finds nothing, oi keeps the
        ' unusable TestAct. It drops to 0 only when no tests exist at all.
        If Kglobal.TestCnt > 0 Then
          ' find test in same board / process
          i = Kglobal.TestCnt
          While i >= 1
            If (Ktests(i).Proc_No = fs) And (Ktests(i).valid) And (Ktests(i).Calculation) Then
              Kproc(fs).TestAct = i
              oi = i
              Exit While
            End If
            i -= 1
          End While
        Else
          oi = 0
        End If
      End If
    End If
    Me.Refresh()

    ' pointer to new test
    ni = Kglobal.TestCnt + 1
    Ktests(ni).valid = False

    CboSeries.Items.Clear()
    For i = 1 To 9
      CboSeries.Items.Add("    " & i.ToString)
    Next i

    Cbogm3.Items.Clear()
    Cbogm3.Items.Add("  10")
    Cbogm3.Items.Add("  20")
    Cbogm3.Items.Add("  30")
    Cbogm3.Items.Add("  60")
    Cbogm3.Items.Add("  125")
    Cbogm3.Items.Add("  250")
    Cbogm3.Items.Add("  500")
    Cbogm3.Items.Add("  750")
    Cbogm3.Items.Add("  1000")
    Cbogm3.Items.Add("  1250")
    Cbogm3.Items.Add("  1500")
    Cbogm3.Items.Add("  1750")
    Cbogm3.Items.Add("  2000")
    Cbogm3.Items.Add("  2250")
    Cbogm3.Items.Add("  2500")
    Cbogm3.Items.Add("  2750")
    Cbogm3.Items.Add("  3000")

    CboChem.Items.Clear()
    CboChem.Items.Add("  10k")
    CboChem.Items.Add("  5k")
    CboChem.Items.Add("  2.5k")
    CboChem.Items.Add("  2k")
    CboChem.Items.Add("  1k")

    CboWire.Items.Clear()
    CboWire.Items.Add("  2.5k")
    CboWire.Items.Add("  2k")
    CboWire.Items.Add("  1k")
    CboWire.Items.Add("  300")
    CboWire.Items.Add("  100")

    CboCond.Items.Clear()
    CboCond.Items.Add("  1")
    CboCond.Items.Add("  300m")
    CboCond.Items.Add("  100m")
    CboCond.Items.Add("  30m")
    CboCond.Items.Add("  10m")
    CboCond.Items.Add("  3m")
    CboCond.Items.Add("  1m")

    CboSource.Items.Clear()
    ' The item order here fixes the indexes that the ignition-source Select Case further down
    ' relies on. Index 0 is the dash, 1 is the igniter entry, 2 is EXIS, and 3 and 4 are the last
    ' two entries.
    CboSource.Items.Add("  -")

    ' The igniters text is matched case-insensitively. Any other non-blank text is shown as it
    ' stands.
    If igniters.ToLowerInvariant.Contains("sobbe") Then
      CboSource.Items.Add("  SOBBE  " & xInfo(63))
    ElseIf igniters.ToLowerInvariant.Contains("simex") Then
      CboSource.Items.Add("  SIMEX  " & xInfo(63))
    ElseIf igniters.Trim = "" Then
      CboSource.Items.Add("  " & xInfo(63))
    Else
      CboSource.Items.Add("  " & igniters)
    End If
    CboSource.Items.Add("  EXIS  " & xInfo(593))
    CboSource.Items.Add("  " & xInfo(359))
    CboSource.Items.Add("  " & xInfo(89))

    ToolTip1.SetToolTip(Me.Lb_g20, xInfo(88))
    ToolTip1.SetToolTip(Me.Cbogm3, xInfo(87))
    ToolTip1.SetToolTip(Me.CboChem, xInfo(242))
    ToolTip1.SetToolTip(Me.Txt_tv, xInfo(241))
    ToolTip1.SetToolTip(Me.Txt_Vol, xInfo(223))

    Me.LPV_setpoint.Text = ""
    Me.LPZ_setpoint.Text = ""

    ' set mixture visibility
    If Kproc(fs).ConcType = 0 Then
      Lbn_conc.Text = "[" & xInfo(612) & "]"
      If Vessel_type = 0 Then
        Lbn_g20.Visible = True
        Lb_g20.Visible = True
      Else
        Lbn_g20.Visible = False
        Lb_g20.Visible = False
      End If
      Cbogm3_visi = True
      Cbogm3.Visible = True
      Txt_Vol.Visible = False
    Else
      Lbn_conc.Text = "[" & xInfo(666) & "]"
      Txt_Vol.Visible = True
      Cbogm3_visi = False
      Cbogm3.Visible = False
      Lb_g20.Visible = False
      Lbn_g20.Visible = False
    End If

    If Kproc(fs).XParMax = 0.0 Then
      Lbn_Xpar.Visible = False
      Txt_XPar.Visible = False
    Else
      msg = Kproc(fs).XParName.Trim & " ["
      msg &= Kproc(fs).XParUnit.Trim & "]"
      Lbn_Xpar.Text = msg
      Lbn_Xpar.Visible = True
      Txt_XPar.Visible = True
    End If

    ' A stored setpoint outside 0 to 2200 is replaced before display. For example, -5 with
    ' Vessel_type 1 becomes 600.
    If (Kproc(fs).tvSet < 0.0) Or (Kproc(fs).tvSet > 2200.0) Then
      If Vessel_type = 0 Then
        Kproc(fs).tvSet = 60.0
      Else
        Kproc(fs).tvSet = 600.0
      End If
    End If
    Txt_tv.Text = Kproc(fs).tvSet

    Txt_InertOxy.Text = InertOxy.ToString("##0.0", InfoCi)
    ChkAuto.Text = xInfo(24)
    ChkClean.Text = xInfo(22)
    Lb_InertOxy.Text = xInfo(251)
    Lbn_ignition.Text = xInfo(243)

    ChkAuto.Checked = AutoSett
    ChkAuto.Visible = False
    ChkClean.Checked = CleanSett
    ChkClean.Visible = False

    ' fill in last test values
    InMo = Ktests(oi).tvSet
    ' The set value is preferred, and the measured value is used only when the set value is not
    ' above 0. For example, ConcSet 0 and Conc 250 give NBU 250.
    If Ktests(oi).ConcSet > 0.0 Then
      NBU = Ktests(oi).ConcSet
    Else
      NBU = Ktests(oi).Conc
    End If
    If Ktests(oi).XParSet > 0.0 Then
      NamePTFE = Ktests(oi).XParSet
    Else
      NamePTFE = Ktests(oi).XPar
    End If

    If (Ktests(oi).valid) And (Ktests(oi).Calculation) Then
      ' Series numbers 1 to 9 map to list indexes 0 to 8.
      CboSeries.SelectedIndex = Ktests(oi).SerieNo - 1
      Txt_tv.Text = CStr(InMo)
      If (Kproc(fs).ConcType = 0) And (Cbogm3_visi) Then
        i = 0
        ' The stored concentration is formatted as a whole number and compared with each trimmed
        ' list entry. If nothing matches, i ends at Count, and the list and Lb_g20 are left
        ' unchanged.
        While i <= Cbogm3.Items.Count - 1
          If Cbogm3.Items(i).ToString.Trim = NBU.ToString("####0", InfoCi) Then
            i += 1
            Exit While
          End If
          i = i + 1
        End While
        If i < Cbogm3.Items.Count Then
          Cbogm3.SelectedIndex = i
          NBU = GetSingle(Cbogm3.Items(i).ToString)
          ' The label shows the selected value divided by 50. For example, 1000 gives 20.0.
          Me.Lb_g20.Text = (NBU / 50).ToString("####0.0", InfoCi)
        End If
      Else
        Txt_Vol.Text = NBU.ToString("###0.0", InfoCi)
      End If
      If Kproc(fs).XParMax > 0.0 Then
        Txt_XPar.Text = NamePTFE.ToString("###0.0", InfoCi)
      End If
      ' Ignition source, ignition energy, Tu and Pu are carried over from the earlier test. On the
      ' default path they come from the procedure, with Tu and Pu set to fixed values.
      Ktests(ni).IgnSource = Ktests(oi).IgnSource
      Ktests(ni).IE = Ktests(oi).IE
      Ktests(ni).Tu = Ktests(oi).Tu
      Ktests(ni).Pu = Ktests(oi).Pu
    Else
      ' fill in procedure default test settings
      CboSeries.SelectedIndex = 0
      Txt_tv.Text = Kproc(fs).tvSet
      If Kproc(fs).ConcType = 0 Then
        ' Here the value is written as text rather than selected by index.
        Cbogm3.Text = "  " & (Kproc(fs).Conc).ToString("####0", InfoCi)
        Me.Lb_g20.Text = (Kproc(fs).Conc / 50).ToString("####0.0", InfoCi)
      Else
        Txt_Vol.Text = (Kproc(fs).Conc).ToString("###0.0", InfoCi)
      End If
      If Kproc(fs).XParMax > 0.0 Then
        Txt_XPar.Text = (Kproc(fs).XPar).ToString("###0.0", InfoCi)
      End If
      Ktests(ni).IgnSource = Kproc(fs).IgnSource
      Ktests(ni).IE = Kproc(fs).IE
      Ktests(ni).Tu = 20.0
      Ktests(ni).Pu = 1013.0
    End If

    Call Show_CboSource(Ktests(ni).IgnSource, Ktests(ni).IE)

    ' This maps the stored source code to the list order built above, so codes 2 and 4 swap
    ' places. For example, code 4 selects index 2 and code 2 selects index 4. Any unlisted code
    ' selects the dash.
    Select Case Ktests(ni).IgnSource
      Case 1
        CboSource.SelectedIndex = 1
      Case 4
        CboSource.SelectedIndex = 2
      Case 3
        CboSource.SelectedIndex = 3
      Case 2
        CboSource.SelectedIndex = 4
      Case Else
        CboSource.SelectedIndex = 0
    End Select

    ' All setpoints, effective pressures, sensor readings and leak values of the new record are
    ' cleared, so nothing left in the slot carries into the new test.
    Ktests(ni).PvSetVac = 0.0   ' vacuum set pressure
    Ktests(ni).PvSetFuel = 0.0   ' fuel gas pressure
    Ktests(ni).PvSetIgas = 0.0    ' Inert gas pressure
    Ktests(ni).PzSetAir = 0.0
    Ktests(ni).PzSetMix = 0.0   ' mixing pressure

    Ktests(ni).PvEffVac = 0.0 ' effective vacuum pressure
    Ktests(ni).PvEffFuel = 0.0 ' effective fuel gas pressure
    Ktests(ni).PvEffIgas = 0.0  ' inert gas pressure
    Ktests(ni).PzEffAir0 = 0.0 ' effective mixing pressure
    Ktests(ni).PzEffAir = 0.0 ' effective mixing pressure
    Ktests(ni).PzEffMix = 0.0  ' Mixing pressure
    Ktests(ni).InertOxy = InertOxy
    ' pressure sensor values
    Ktests(ni).PvSphere = 0.0
    Ktests(ni).PzStorage = 0.0

    Ktests(ni).leak_sphere = 0.0
    Ktests(ni).leak_vacuum = 0.0

    Dim pTestStep As Boolean
    pTestStep = False

    ' This is True when the procedure displays at least one result value.
    withResults = Kproc(fs).show_Pmax Or Kproc(fs).show_dPdt Or Kproc(fs).show_Kmax Or Kproc(fs).show_LEL Or Kproc(fs).show_LOC
    ' The flags are reset first, so each branch below only has to switch on what it needs.
    with_dust = False
    with_fuelgas = False
    with_inertgas = False
    concVisi = False
    XParVisi = False
    SerVisi = False
    tvVisi = False
    IeVisi = False
    simEXIS = False
    useEXIS = False

    ' The branch order matters. An O2 parameter is checked before XParType > 1, so such a
    ' procedure becomes type 5, not type 4. ConcType 0 with XParType 1 and no O2 in the name
    ' matches no branch and is cancelled. So is IgnSource 0 with Vessel_type other than 0.
    Select Case fs
      Case 9
        FsType = 2
        Ktests(ni).CalcType = 0
        PnlFlowVisi = False
        tvVisi = False
        pTestStep = True
      Case Else
        ' Type 1 ignores the stored values and fixes series 1, time 60 and zero concentration,
        ' parameter and energy.
        If (Kproc(fs).IgnSource = 0) And (Vessel_type = 0) And (withResults = False) Then
          ' Normal K1 type mixtures
          FsType = 1
          Ktests(ni).SerieNo = 1
          Ktests(ni).tvSet = 60.0
          Ktests(ni).IE = 0.0
          Ktests(ni).Conc = 0.0
          Ktests(ni).ConcSet = 0.0
          Ktests(ni).XPar = 0.0
          Ktests(ni).XParSet = 0.0
          Ktests(ni).CalcType = 1
          PnlFlowVisi = True
          pTestStep = True
        ElseIf (Kproc(fs).IgnSource <> 0) And (Kproc(fs).ConcType = 0) _
          And ((Kproc(fs).XParName.Contains("O2")) And (withResults = True)) Then
          ' # O2 mixtures
          FsType = 5
          Ktests(ni).CalcType = 3
          with_inertgas = True
          with_dust = True
          PnlFlowVisi = True
          concVisi = True
          XParVisi = True
          SerVisi = True
          tvVisi = True
          IeVisi = True
          pTestStep = True
        ElseIf (Kproc(fs).IgnSource <> 0) And (Kproc(fs).ConcType = 0) _
          And (Kproc(fs).XParType > 1) And (withResults = True) Then
          ' # K2 Explosion mixtures mbar
          FsType = 4
          Ktests(ni).CalcType = 5
          with_fuelgas = True
          with_dust = True
          PnlFlowVisi = True
          concVisi = True
          XParVisi = True
          SerVisi = True
          tvVisi = True
          IeVisi = True
          pTestStep = True
        ElseIf (Kproc(fs).IgnSource <> 0) And (Kproc(fs).ConcType = 0) _
          And (Kproc(fs).XParType = 0) And (withResults = True) Then
          ' # K1m3 type mixtures
          FsType = 3
          Ktests(ni).CalcType = 2
          with_dust = True
          PnlFlowVisi = True
          concVisi = True
          SerVisi = True
          tvVisi = True
          IeVisi = True
          pTestStep = True
        ElseIf (Kproc(fs).IgnSource <> 0) And (Kproc(fs).ConcType = 1) And (withResults = True) Then
          ' # Gas explosions
          FsType = 6
          Ktests(ni).CalcType = 4
          with_fuelgas = True
          PnlFlowVisi = True
          SerVisi = True
          concVisi = True
          tvVisi = True
          IeVisi = True
          pTestStep = True
        Else
          pTestStep = False
        End If
    End Select

    ' On cancel, ProcStep stays 0 instead of PS_setup. FormLoaded is still set, so the form counts
    ' as loaded.
    If Not pTestStep Then
      ' next procedure not included so cancel
      Call Show_Settings(False, False)
      Me.PnlAmplifier.Visible = False
      PnlFlow310.Visible = False
      PnlFlow311.Visible = False
      PnlFlow311_dispersion.Visible = False
      Pnl1m3.Visible = False
      Call Show_Status(iNA)
      ProcStep = 0
      FormLoaded = True
      Exit Sub
    End If

    ' The chosen type is stored in the new record as well as in the shared FsType.
    Ktests(ni).FsType = FsType

    ' This repeats the earlier visibility setup, now gated by the flags of the chosen type. It
    ' also sets the concentration label without the brackets added earlier.
    If Kproc(fs).ConcType = 0 Then
      Lbn_conc.Text = xInfo(612)
      If Vessel_type = 0 Then
        Lbn_g20.Visible = concVisi
        Lb_g20.Visible = concVisi
      Else
        Lbn_g20.Visible = False
        Lb_g20.Visible = False
      End If
      Lbn_conc.Visible = concVisi
      Cbogm3.Visible = concVisi
      Txt_Vol.Visible = False
    Else
      Lbn_conc.Text = xInfo(666)
      Lbn_conc.Visible = concVisi
      Txt_Vol.Visible = concVisi
      Cbogm3.Visible = False
      Lb_g20.Visible = False
      Lbn_g20.Visible = False
    End If

    ' The extra parameter is shown only when the procedure defines a maximum for it and the chosen
    ' type enables it.
    If Kproc(fs).XParMax = 0.0 Then
      Lbn_Xpar.Visible = False
      Txt_XPar.Visible = False
    Else
      msg = Kproc(fs).XParName.Trim & " ["
      msg &= Kproc(fs).XParUnit.Trim & "]"
      Lbn_Xpar.Text = msg
      Lbn_Xpar.Visible = XParVisi
      Txt_XPar.Visible = XParVisi
    End If

    'evaluate user equipment
    Simex = igniters.ToLowerInvariant.Contains("simex")

    Lbn_Tv.Visible = tvVisi
    Txt_tv.Visible = tvVisi
    Lbn_series.Visible = SerVisi
    CboSeries.Visible = SerVisi
    Lbn_IE.Visible = IeVisi
    CboChem.Visible = IeVisi

    If I_CAN.commState = 0 Then
      OKwait = 2 ' 1 = not needed, 2 get test proc. ready
    Else
      OKwait = 4
    End If

    Call Show_CboSource(Ktests(ni).IgnSource, Ktests(ni).IE)
    Call Show_Status(0)
    Call Show_Remote(0)
    doOK = False
    doBreak = False
    prev_status = 0

    ' Type 2 sets NextFunction 1 and uses a fixed title. All other types take the title from the
    ' procedure kind. The four user kinds show their own procedure name.
    If (Ktests(ni).FsType = 2) Then
      NextFunction = 1
      LbMe.Text = xInfo(525) ' K310 TEST PROCEDURE
    Else
      NextFunction = 0
      Select Case Kproc(fs).Ptype
        Case Proc_Check
          LbMe.Text = xInfo(523)
        Case Proc_Dust_PmaxKmax
          LbMe.Text = xInfo(139)
        Case Proc_Dust_LEL
          LbMe.Text = xInfo(137)
        Case Proc_Dust_LOC
          LbMe.Text = xInfo(138)
        Case Proc_Dust_Explosibility
          LbMe.Text = xInfo(136)
        Case Proc_Hybrid_PmaxKmax
          LbMe.Text = xInfo(231)
        Case Proc_Gas_PmaxKmax
          LbMe.Text = xInfo(221)
        Case Proc_Amplifier
          LbMe.Text = xInfo(525)
        Case Proc_User_1 ' user procedures show their own name
          LbMe.Text = Kproc(fs).Name.Trim
        Case Proc_User_2
          LbMe.Text = Kproc(fs).Name.Trim
        Case Proc_User_3
          LbMe.Text = Kproc(fs).Name.Trim
        Case Proc_User_4
          LbMe.Text = Kproc(fs).Name.Trim
        Case Else
          LbMe.Text = xInfo(315) ' procedure
      End Select
    End If

    Lb_InertOxy.Text = xInfo(251)
    Lbn_series.Text = xInfo(474)
    Lbn_g20.Text = xInfo(610)
    Lbn_Tv.Text = xInfo(661) & " [" & xInfo(630) & "]"
    Lbn_IE.Text = xInfo(613) & " [" & xInfo(614) & "]"
    Lbu_Pz.Text = xInfo(601)
    Lbu_Pv.Text = xInfo(627)

    LbDis1.Text = xInfo(9) & " " & xInfo(325)
    LbVac1.Text = xInfo(576)
    Lb1m3_PuH.Text = xInfo(13) & " " & xInfo(647)
    Lb1m3_SES.Text = xInfo(456)
    Lb1m3_TuH.Text = xInfo(519)

    'buttons:
    ChkAuto.Text = xInfo(24)
    ChkClean.Text = xInfo(22)
    ' The button gets a caption only when that text contains "Stop". Otherwise it is left blank.
    If (xInfo(504).Contains("Stop")) Then
      BuSES.Text = xInfo(504)  'Stop
    Else
      BuSES.Text = ""
    End If

    ' ProcStep is set before FormLoaded, so once the form reports loaded, the setup step is
    ' already in place.
    ProcStep = PS_setup
    FormLoaded = True
  End Sub

End Class
