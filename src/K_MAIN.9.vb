' Drives a three-button remote panel whose mode is decoded from the TORDAVEX_StateIn bits and
' whose presses become bit changes in TORDAVEX_StateOut, and also sets the form's translated
' captions. Refresh_Remote is the per-refresh entry point. It decodes RemoteCtrl, rebuilds the
' buttons and trims the outputs on a mode change, runs the timed release of output bit 4, and
' turns new input edges into Pushed and Released calls. It then sends any queued valve code
' through SendFunTask(80, 9300, ...). Mouse events and input edges share the same Pushed and
' Released methods, which only set ImageIndex, a latch and a valve code; the send happens later,
' and a code stays queued until its send succeeds. Translate_Form fills menu, label, tooltip and
' grid header texts from xInfo by index.
Partial Class K_MAIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In autostart, Bu2 queues code 40 and marks itself with ImageIndex 3; Bu2PC blocks
    ''' repeats until the release, a mode change or hiding the panel clears it.
    ''' </summary>
    Private Sub Bu2_Pushed()
        Select Case RemoteCtrl
            Case 3  'Autostart
                If Bu2PC = 0 Then
                    Bu2.ImageIndex = 3
                    Bu2Valve = 40
                    Bu2PC = 1
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Only RemoteCtrl 3 acts here; the other cases are empty, so presses in any other mode are
    ''' ignored.
    ''' </summary>
    Private Sub Bu1_Pushed()
        Select Case RemoteCtrl
            Case 0, 2 ' "off","sequence_KM"
            Case 3  ' "autostart",
                If Bu1PC = 0 Then
                    Bu1.ImageIndex = 3
                    ' Code 60 makes Refresh_Remote set output bit 4. Bu1PC stays 1 until the timed
                    ' release clears it, so a second press cannot queue 60 again while the output
                    ' is on.
                    Bu1Valve = 60
                    Bu1PC = 1
                    ' Refresh_Remote compares this value with Now.Ticks and releases bit 4 on the
                    ' first refresh after Now.Ticks passes it.
                    AV_on_time = RealTime(1)
                    AV_on_flag = True
                End If
            Case 1, 4
        End Select
    End Sub

    ''' <summary>
    ''' Bu3 acts only in modes 1 and 2, and the mode picks its code pair. Mode 1 queues 10 (bit 64,
    ''' plus 1024 with PumpSett) and mode 2 queues 30 (bit 128).
    ''' </summary>
    Private Sub Bu3_Pushed()
        Select Case RemoteCtrl
            Case 1, 2  ' VAC, AIR
                If Bu3PC = 0 Then
                    Bu3.ImageIndex = 3
                    ' For example, RemoteCtrl = 2 gives 30, so Refresh_Remote sets bit 128.
                    Bu3Valve = If(RemoteCtrl = 1, 10, 30)
                    Bu3PC = 1
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The mode is not tested here, and the clear code comes from the current RemoteCtrl. A mode
    ''' change resets Bu3PC to 0 first, so a release after a mode change does nothing and never
    ''' sends the other mode's clear code.
    ''' </summary>
    Private Sub Bu3_Released()
        If Bu3PC = 1 Then
            Bu3.ImageIndex = 1
            Bu3Valve = If(RemoteCtrl = 1, 11, 31)
            Bu3PC = 0
        End If
    End Sub

    ''' <summary>
    ''' Code 41 makes Refresh_Remote clear output bit 2, and ImageIndex 1 restores the idle look
    ''' that autostart gives Bu2.
    ''' </summary>
    Private Sub Bu2_Released()
        If Bu2PC = 1 Then
            Bu2.ImageIndex = 1
            Bu2Valve = 41
            Bu2PC = 0
        End If
    End Sub

    Private Sub Bu1_Released()
        ' OUT is released by the timed release in Refresh_Remote.
    End Sub

    ''' <summary>
    ''' These handlers and the input edges in Refresh_Remote call the same methods, and the PC
    ''' latches keep a press that arrives from both sources from being queued twice.
    ''' </summary>
    Private Sub Bu1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bu1.MouseDown
        Bu1_Pushed()
    End Sub
    Private Sub Bu1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bu1.MouseUp
        Bu1_Released()
    End Sub
    Private Sub Bu2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bu2.MouseDown
        Bu2_Pushed()
    End Sub
    Private Sub Bu2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bu2.MouseUp
        Bu2_Released()
    End Sub
    Private Sub Bu3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bu3.MouseDown
        Bu3_Pushed()
    End Sub
    Private Sub Bu3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bu3.MouseUp
        Bu3_Released()
    End Sub

    ''' <summary>
    ''' When visi and psw = 10 both hold, the panel is live. Otherwise every button is blanked and
    ''' all queued state is reset.
    ''' </summary>
    Private Sub Refresh_Remote(ByVal visi As Boolean)
        If visi And psw = 10 Then
            ' Input bit 1 forces mode 0 ahead of every other test. Bit 16 alone gives 3, bit 32
            ' alone gives 1, and both together give 2 only when uPnType = 1. Any other combination
            ' gives 0. Example: bit 16 set with bits 1 and 32 clear decodes to 3.
            If BitisH(1, TORDAVEX_StateIn) Then
                RemoteCtrl = 0
            ElseIf BitisH(16, TORDAVEX_StateIn) And BitisL(32, TORDAVEX_StateIn) Then
                RemoteCtrl = 3
            ElseIf BitisL(16, TORDAVEX_StateIn) And BitisH(32, TORDAVEX_StateIn) Then
                RemoteCtrl = 1
            ElseIf uPnType = 1 And BitisH(16, TORDAVEX_StateIn) And BitisH(32, TORDAVEX_StateIn) Then
                RemoteCtrl = 2
            Else
                RemoteCtrl = 0
            End If
            ' prevRemote only advances once the trimmed outputs are sent or need no send. After a
            ' failed send this block runs again on the next call, resetting the buttons again and
            ' retrying the send.
            If prevRemote <> RemoteCtrl Then
                ' The mask &HA01 keeps only bits 1, 512 and 2048 of TORDAVEX_StateOut; every other
                ' output is dropped on a mode change.
                NewStateOut = TORDAVEX_StateOut And &HA01
                ' Example: StateOut = &H206 (bits 2, 4 and 512) masks to &H200, which differs, so
                ' the trimmed value is sent.
                If NewStateOut <> TORDAVEX_StateOut Then
                    If SendFunTask(80, 9300, NewStateOut) Then
                        TORDAVEX_StateOut = NewStateOut
                        prevRemote = RemoteCtrl
                    End If
                Else
                    prevRemote = RemoteCtrl
                End If
                ' Latches, queued codes and edge memories are all cleared, so an input still held
                ' low is seen as a new press on the next valid snapshot. Bit 4 lies outside &HA01,
                ' so dropping AV_on_flag leaves no pending release behind.
                Bu1Valve = 0
                Bu1PC = 0
                Bu1R = 0
                Bu2Valve = 0
                Bu2PC = 0
                Bu2R = 0
                Bu3Valve = 0
                Bu3PC = 0
                Bu3R = 0
                AV_on_flag = False
                ' ImageIndex 0 with empty text marks a button unused in the mode, and 1 with a
                ' caption marks it usable; the press methods switch it to 3 while it is held. The
                ' two branches differ only in mode 2.
                If uPnType = 1 Then
                    Select Case RemoteCtrl
                        Case 3
                            Bu3.ImageIndex = 0
                            Bu3.Text = ""
                            Bu2.ImageIndex = 1
                            Bu2.Text = " " & xInfo(33)
                            Bu1.ImageIndex = 1
                            Bu1.Text = " " & xInfo(36)
                        Case 2
                            Bu3.ImageIndex = 1
                            Bu3.Text = " " & xInfo(30)
                            Bu2.ImageIndex = 0
                            Bu2.Text = ""
                            Bu1.ImageIndex = 0
                            Bu1.Text = ""
                        Case 1
                            Bu3.ImageIndex = 1
                            Bu3.Text = " " & xInfo(37)
                            Bu2.ImageIndex = 0
                            Bu2.Text = ""
                            Bu1.ImageIndex = 0
                            Bu1.Text = ""
                        Case 0
                            Bu3.ImageIndex = 0
                            Bu3.Text = ""
                            Bu2.ImageIndex = 0
                            Bu2.Text = ""
                            Bu1.ImageIndex = 0
                            Bu1.Text = ""
                    End Select
                Else
                    Select Case RemoteCtrl
                        Case 3
                            Bu3.ImageIndex = 0
                            Bu3.Text = ""
                            Bu2.ImageIndex = 1
                            Bu2.Text = " " & xInfo(33)
                            Bu1.ImageIndex = 1
                            Bu1.Text = " " & xInfo(36)
                        Case 1
                            Bu3.ImageIndex = 1
                            Bu3.Text = " " & xInfo(37)
                            Bu2.ImageIndex = 0
                            Bu2.Text = ""
                            Bu1.ImageIndex = 0
                            Bu1.Text = ""
                        ' Mode 2 is decoded only when uPnType = 1, so in this branch it shares the
                        ' blank layout with mode 0.
                        Case 0, 2
                            Bu3.ImageIndex = 0
                            Bu3.Text = ""
                            Bu2.ImageIndex = 0
                            Bu2.Text = ""
                            Bu1.ImageIndex = 0
                            Bu1.Text = ""
                    End Select
                End If
            End If
            PnlRemote.Visible = True
            ' This is Bu1's timed release. The flag and Bu1PC are cleared only when the send
            ' succeeds, so a failed send is retried on every call until it goes through.
            If AV_on_flag Then
                If Now.Ticks > AV_on_time Then
                    TORDAVEX_StateOut = ClrBit(4, TORDAVEX_StateOut)
                    If SendFunTask(80, 9300, TORDAVEX_StateOut) Then
                        Bu1.ImageIndex = 1
                        AV_on_flag = False
                        Bu1PC = 0
                    End If
                End If
            End If

            ' Each input snapshot is consumed once, so button edges are evaluated only when a
            ' new TORDAVEX_StateIn has been flagged as valid.
            If TORDAVEX_StateIn_valid Then
                TORDAVEX_StateIn_valid = False
                ' A button input counts as pressed when its bit tests low: bit 8 drives Bu3, bit 2
                ' Bu2 and bit 4 Bu1. The R fields hold the last level seen, so only a change of
                ' level calls Pushed or Released.
                If BitisL(8, TORDAVEX_StateIn) Then
                    If Bu3R = 0 Then
                        Bu3R = 1
                        Bu3_Pushed()
                    End If
                Else
                    If Bu3R = 1 Then
                        Bu3R = 0
                        Bu3_Released()
                    End If
                End If
                If BitisL(2, TORDAVEX_StateIn) Then
                    If Bu2R = 0 Then
                        Bu2R = 1
                        Bu2_Pushed()

                    End If
                Else
                    If Bu2R = 1 Then
                        Bu2R = 0
                        Bu2_Released()
                    End If
                End If
                If BitisL(4, TORDAVEX_StateIn) Then
                    If Bu1R = 0 Then
                        Bu1R = 1
                        Bu1_Pushed()
                    End If
                Else
                    If Bu1R = 1 Then
                        Bu1R = 0
                        Bu1_Released()
                    End If
                End If
            End If

            ' These blocks run after the edge checks, so a press detected in this call is sent in
            ' the same call. Example: a Bu3 press in mode 1 queues 10, which sets bit 64 and, with
            ' PumpSett, bit 1024.
            If Bu3Valve > 0 Then
                ' The bit is changed in TORDAVEX_StateOut before the send, so the local copy
                ' already holds it even when the send fails; repeating Set or Clr on retry
                ' gives the same value.
                Select Case Bu3Valve
                    Case 30
                        TORDAVEX_StateOut = SetBit(128, TORDAVEX_StateOut)
                        If SendFunTask(80, 9300, TORDAVEX_StateOut) Then
                            Bu3Valve = 0
                        End If
                    Case 31
                        TORDAVEX_StateOut = ClrBit(128, TORDAVEX_StateOut)
                        If SendFunTask(80, 9300, TORDAVEX_StateOut) Then
                            Bu3Valve = 0
                        End If
                    Case 10
                        TORDAVEX_StateOut = SetBit(64, TORDAVEX_StateOut)
                        ' Bit 1024 follows bit 64 only when PumpSett holds at the moment of that
                        ' particular send.
                        If PumpSett Then
                            TORDAVEX_StateOut = SetBit(1024, TORDAVEX_StateOut)
                        End If
                        If SendFunTask(80, 9300, TORDAVEX_StateOut) Then
                            Bu3Valve = 0
                        End If
                    Case 11
                        TORDAVEX_StateOut = ClrBit(64, TORDAVEX_StateOut)
                        If PumpSett Then
                            TORDAVEX_StateOut = ClrBit(1024, TORDAVEX_StateOut)
                        End If
                        If SendFunTask(80, 9300, TORDAVEX_StateOut) Then
                            Bu3Valve = 0
                        End If
                End Select
            End If
            ' The blocks run in the order Bu3, Bu2, Bu1 on the same TORDAVEX_StateOut, so each send
            ' carries every change made before it in this call.
            If Bu2Valve > 0 Then
                Select Case Bu2Valve
                    Case 40
                        TORDAVEX_StateOut = SetBit(2, TORDAVEX_StateOut)
                        If SendFunTask(80, 9300, TORDAVEX_StateOut) Then
                            Bu2Valve = 0
                        End If
                    Case 41
                        TORDAVEX_StateOut = ClrBit(2, TORDAVEX_StateOut)
                        If SendFunTask(80, 9300, TORDAVEX_StateOut) Then
                            Bu2Valve = 0
                        End If
                End Select
            End If
            If Bu1Valve > 0 Then
                Select Case Bu1Valve
                    ' Bit 4 stays set until the timed release near the top of this method clears
                    ' it.
                    Case 60
                        TORDAVEX_StateOut = SetBit(4, TORDAVEX_StateOut)
                        If SendFunTask(80, 9300, TORDAVEX_StateOut) Then
                            Bu1Valve = 0
                        End If
                    Case 61
                        kxw_StateOut = ClrBit(4, kxw_StateOut)
                        If SendFunTask(80, 9300, kxw_StateOut) Then
                            Bu1Valve = 0
                        End If
                End Select
            End If
            PnlRemote.Visible = True
        Else
            ' The panel is hidden or not permitted, so queued codes and latches are dropped
            ' without sending anything. Setting RemoteCtrl and prevRemote to 4, a value the decode
            ' never yields, makes the next visible call always see a mode change and rebuild the
            ' panel.
            PnlRemote.Visible = False
            Bu3.ImageIndex = 0
            Bu3.Text = ""
            Bu2.ImageIndex = 0
            Bu2.Text = ""
            Bu1.ImageIndex = 0
            Bu1.Text = ""
            Bu1Valve = 0
            Bu1PC = 0
            Bu1R = 0
            Bu2Valve = 0
            Bu2PC = 0
            Bu2R = 0
            Bu3Valve = 0
            Bu3PC = 0
            Bu3R = 0

            AV_on_flag = False
            RemoteCtrl = 4
            prevRemote = 4
        End If
    End Sub

    ''' <summary>
    ''' Each caption is reassigned from xInfo by a fixed index, so calling this again after xInfo
    ''' changes relabels the open form in place.
    ''' </summary>
    Private Sub Translate_Form()
        MnuFile.Text = xInfo(185)
        MnuNew.Text = xInfo(310)
        MnuOpen.Text = xInfo(340)
        MnuCopy.Text = xInfo(93)
        MnuSave.Text = xInfo(458)
        MnuExit2.Text = xInfo(172) ' file quit

        MnuCalculate.Text = xInfo(39)
        MnuInflParam.Text = xInfo(253)
        MnuPart.Text = xInfo(227)
        MnuCheck.Text = xInfo(60)
        MnuIO.Text = xInfo(264)
        MnuFlow.Text = xInfo(210)
        MnuPiezo.Text = xInfo(365)

        MnuSystem.Text = xInfo(228)
        MnuProc.Text = xInfo(413)
        MnuSett.Text = xInfo(480)
        MnuCAN.Text = xInfo(51)
        ' MnuSetup uses the same index, 480, as MnuSett, so both menus show the same text.
        MnuSetup.Text = xInfo(480) ' as K_SETT's caption

        MnuHelp.Text = xInfo(229)
        MnuHelp_Quick.Text = xInfo(431)
        MnuHelp_Manual.Text = xInfo(297)
        MnuHelp_Annex.Text = xInfo(15)
        MnuUpdate.Text = xInfo(568)
        ' MnuFlash gets a fixed suffix appended after its translated text.
        MnuFlash.Text = xInfo(566) & "  KMCA"
        MnuInfo.Text = xInfo(254)

        MnuExtrapol.Text = xInfo(179)

        Cmd_Audit.Text = xInfo(20)
        Cmd_Graph.Text = xInfo(226)
        Cmd_Curve.Text = xInfo(103)
        Cmd_Table.Text = xInfo(515)
        Cmd_Info.Text = xInfo(254)

        LbProduct.Text = xInfo(419)
        LbProd1.Text = xInfo(343)
        LbProd2.Text = xInfo(104)
        LbProd5.Text = xInfo(404)

        LbProd4.Text = xInfo(302)
        LbProd3.Text = xInfo(435)

        Lb_site.Text = xInfo(495) ' site
        Lb_Imported.Text = xInfo(245) ' imported
        Lb_plant.Text = xInfo(369) ' plant
        LbCreated.Text = xInfo(99) ' created
        Lb_CurrentFile.Text = xInfo(191)
        Lb_apparatus.Text = xInfo(17) ' appa
        Chk_windialog.Text = xInfo(589)


        ' The toolbar controls get their tips through ToolTip1, while the Sbp_ items below set
        ' their own ToolTipText.
        ToolTip1.SetToolTip(Pic_locked, xInfo(293))
        ToolTip1.SetToolTip(Pic_unlocked, xInfo(563))
        ToolTip1.SetToolTip(CmdNew, xInfo(310))
        ToolTip1.SetToolTip(CmdOpen, xInfo(341))
        ToolTip1.SetToolTip(CmdSave, xInfo(458))
        ToolTip1.SetToolTip(CmdCopy, xInfo(68))
        ToolTip1.SetToolTip(CmdExport, xInfo(177))
        ToolTip1.SetToolTip(CmdPrint, xInfo(445))
        ToolTip1.SetToolTip(CmdNext, xInfo(315))

        ToolTip1.SetToolTip(CmdEval_AB, xInfo(167))
        ToolTip1.SetToolTip(CmdEval_A, xInfo(165))
        ToolTip1.SetToolTip(CmdEval_B, xInfo(166))
        ToolTip1.SetToolTip(CmdEval_M, xInfo(168))

        ToolTip1.SetToolTip(CmdOver, xInfo(78))
        ToolTip1.SetToolTip(CmdPart, xInfo(79))

        ToolTip1.SetToolTip(CmdNextCurve, xInfo(314))
        ToolTip1.SetToolTip(CmdPreviousCurve, xInfo(407))
        ToolTip1.SetToolTip(CmdImport, xInfo(246))

        Sbp_User.ToolTipText = xInfo(571)
        Sbp_Level.ToolTipText = xInfo(25) 'xLevel
        Sbp_Slave.ToolTipText = xInfo(409) 'xMachineNbr
        Sbp_Comm.ToolTipText = xInfo(260) 'xEditServ
        Sbp_Info.ToolTipText = xInfo(17)
        Sbp_Pv.ToolTipText = xInfo(13) ' xDatas
        Sbp_Pz.ToolTipText = xInfo(110) ' xtimer
        Sbp_RTD.ToolTipText = xInfo(586) ' xServRTD
        Sbp_Release.ToolTipText = xInfo(595) ' xRelease

        ' Headers set to "" leave those columns unlabeled. Some indices are shared: 524 for
        ' CfgTest and CfgTests1, and 474 for CfgSerie and CfgR4.
        CfgCurve.HeaderText = xInfo(103)
        CfgCheck.HeaderText = xInfo(337) 'Controle
        CfgTest.HeaderText = xInfo(524) ' Test
        CfgSerie.HeaderText = xInfo(474) ' Serie
        CfgConc.HeaderText = xInfo(605)
        CfgPm.HeaderText = xInfo(644)
        CfgdPdt.HeaderText = xInfo(606)
        CfgTv.HeaderText = xInfo(661)
        CfgTdi.HeaderText = xInfo(656)
        CfgIE.HeaderText = xInfo(613)  'IE
        CfgXPar.HeaderText = ""
        CfgTu.HeaderText = ""
        CfgPu.HeaderText = ""

        CfgComment.HeaderText = xInfo(86)
        CfgE0.HeaderText = ""
        CfgE1.HeaderText = xInfo(598)
        CfgE2.HeaderText = xInfo(599)
        CfgE3.HeaderText = xInfo(450)
        CfgE4.HeaderText = ""

        CfgProc1.HeaderText = xInfo(413) ' proc
        CfgTests1.HeaderText = xInfo(524) ' test
        CfgNo1.HeaderText = xInfo(632) ' n°
        CfgR0.HeaderText = xInfo(645) ' ac 
        CfgR2.HeaderText = xInfo(600) ' ac 
        CfgR4.HeaderText = xInfo(474) ' serie
        CfgLOC0.HeaderText = xInfo(624) 'LOC
        CfgLOC2.HeaderText = xInfo(666) ' ULOQ
        CfgLOC4.HeaderText = xInfo(252) '"initial"
        CfgLOC5.HeaderText = xInfo(316) '"next loc"
        CfgLOC6.HeaderText = ""
        CfgLEL0.HeaderText = xInfo(623) 'LEL
        CfgLEL2.HeaderText = xInfo(612) ' IE
        CfgD0.HeaderText = xInfo(607)
        CfgD2.HeaderText = xInfo(603)
        CfgK0.HeaderText = xInfo(619)
        CfgK2.HeaderText = xInfo(628)
        CfgK4.HeaderText = xInfo(653)
        CfgK6.HeaderText = xInfo(630)
        CfgK7.HeaderText = ""
        CfgK8.HeaderText = ""
        CfgK9.HeaderText = ""
        ColDes.HeaderText = ""
        ColSet.HeaderText = xInfo(476) ' set
        ColEff.HeaderText = xInfo(142) ' eff
        ColDev.HeaderText = xInfo(608)  ' DEV

        CfgAudit_0.HeaderText = xInfo(632)   ' conc id
        CfgAudit_1.HeaderText = xInfo(105)   ' curve
        CfgAudit_2.HeaderText = xInfo(533)   ' peak
        CfgAudit_3.HeaderText = xInfo(55)   ' param
        CfgAudit_4.HeaderText = xInfo(169)   ' result
        CfgAudit_5.HeaderText = xInfo(584)   ' type

        ' CfgU2 reuses index 25, the same text as the Sbp_Level tooltip.
        CfgU0.HeaderText = xInfo(571) ' user
        CfgU1.HeaderText = xInfo(492) 'date
        CfgU2.HeaderText = xInfo(25) ' level


    End Sub

End Class
