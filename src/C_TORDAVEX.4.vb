' Runs the form's buttons, text fields and drag panel. Most actions only set Tstep to a named step
' constant, sometimes with a sub-step counter such as LV_step or SRAM_step, and do not do the work
' themselves. The flags write_pcb, write_TELTEFEN, write_param and param_loaded record pending
' work, and Show_buttons turns them into button visibility. Parameter files are loaded, saved and
' printed through C_GEN.TORDAVEX_Header and C_GEN.TORDAVEX_Param, which are cleared and reassigned
' before each load. A temperature calibration steps through the states 0, 10 and 30 kept in
' tmp_RTD_cali. The DAC value and the calibration reset are sent directly on mi.
Partial Friend Class C_TORDAVEX
    Inherits System.Windows.Forms.Form

    '++
    Private Sub Show_status(ByVal state As Byte, ByVal errno As Short)
        ' Starts as "ok" in Color_OK, which is what stays on the label when neither check below
        ' holds.
        Dim actcol As Color = Color_OK
        Dim ACTtxt As String = "ok"
        On Error Resume Next
        ' The 128 check comes first, so when both checks would hold the label shows "setup" and
        ' errno is ignored.
        If BitisH(128, state) = True Then
            actcol = Color_Man
            ACTtxt = "setup"
        ElseIf BitisH(64, state) = True Then
            actcol = Color_Err
            ' Only in the 64 case does errno reach the label, as text from Get_Status_Text.
            ACTtxt = Get_Status_Text(errno)
        End If
        LbTORDAVEX.Text = ACTtxt
        LbTORDAVEX.BackColor = actcol
    End Sub
    '++
    Private Sub Show_buttons()
        ' Print and save both depend on param_loaded, so they stay hidden until a parameter file
        ' has been read successfully.
        CmdParamPrint.Visible = param_loaded
        CmdParamPrint.Enabled = param_loaded
        CmdParamFileSave.Visible = param_loaded
        CmdParamFileSave.Enabled = param_loaded
        ' Each write button follows its own pending flag. The KeyDown handlers set these flags
        ' without calling this method, so an edit only shows its button on the next call here.
        CmdWritePcb.Visible = write_pcb
        CmdWriteTELTEFEN.Visible = write_TELTEFEN
        CmdWriteParam.Visible = write_param
    End Sub
    '++
    Private Sub CmdNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNow.Click
        ' When GetDate returns Date.MinValue for the setup date, that field is filled first. Once
        ' it holds a usable date, later clicks fill the calibration date instead.
        If GetDate(TxtDate_setup.Text) = Date.MinValue Then
            TxtDate_setup.Text = Now.ToString("d", InfoCi)
        Else
            TxtDate_cali.Text = Now.ToString("d", InfoCi)
        End If
        ' A date change counts as an edit, so the TELTEFEN write is armed and its button shown at
        ' once.
        write_TELTEFEN = True
        Show_buttons()
    End Sub
    '++
    Private Sub CmdWriteTELTEFEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdWriteTELTEFEN.Click
        ' The flag is cleared before the step is queued, which hides the button until one of the
        ' TELTEFEN fields is edited again.
        write_TELTEFEN = False
        Show_buttons()
        CmdExit.Focus()
        ' Only Tstep is set here; the write happens wherever that step is processed.
        Tstep = cWrite_Setup
    End Sub
    '++
    Private Sub CmdWritePcb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdWritePcb.Click
        ' This follows the same pattern as the TELTEFEN write. Editing Txt_nr or Txt_rev arms
        ' write_pcb again.
        write_pcb = False
        Show_buttons()
        CmdExit.Focus()
        Tstep = cWrite_Pcb
    End Sub
    '++
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
    '++
    Private Sub CmdExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        ' Image 1 is shown while the pointer is over the exit button, and image 0 is restored when
        ' it leaves.
        CmdExit.ImageIndex = 1
    End Sub
    '++
    Private Sub CmdExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub
    '++
    Private Function Characters_to_Long(ByVal itxt As String) As Long
        ' If the conversion fails, execution falls through and the function returns the 0 set just
        ' below.
        On Error Resume Next
        Dim a As String
        Dim ltxt As String = itxt.Trim
        Characters_to_Long = 0
        a = ""
        ' Short input is padded on the left with spaces to exactly four characters. Longer input
        ' only uses its first four characters.
        If ltxt.Length < 4 Then
            ltxt = ltxt.PadLeft(4, " "c)
        End If
        ' The hex codes of the four characters are joined and read as one base-16 number. For
        ' example, "AB" becomes "  AB", then "20"+"20"+"41"+"42" = "20204142", which gives
        ' 538984770.
        a = Hex(AscW(ltxt.Substring(0, 1)))
        a = a & Hex(AscW(ltxt.Substring(1, 1)))
        a = a & Hex(AscW(ltxt.Substring(2, 1)))
        a = a & Hex(AscW(ltxt.Substring(3, 1)))
        Return Convert.ToInt32(a, 16)
    End Function
    '++
    Private Sub CmdWriteParam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdWriteParam.Click
        ' DefaultButton2 makes "No" the default answer, so pressing Enter does not start a write
        ' of all parameters.
        If MsgBox("Write all parameters to CPU?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, LbMe.Text) = MsgBoxResult.Yes Then
            Tstep = cSave_Param
        End If
        CmdExit.Focus()
    End Sub
    '++
    Private Sub CmdLoadParam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdLoadParam.Click
        ' The panels are disabled before the load step is queued, so the other actions cannot be
        ' started during the load.
        Panels_enabled(False)
        ' The parameter set is cleared and its assignments rebuilt before loading, so no values
        ' from an earlier load or file are left behind.
        C_GEN.TORDAVEX_Param_Clear()
        C_GEN.TORDAVEX_Param_Assignments()
        '++
        C_GEN.TORDAVEX_Header.defined = True
        ' The header gets fixed type and release values plus the current time, the user's plant
        ' and the user's name. This header also supplies the default file name in the open and
        ' print actions.
        C_GEN.TORDAVEX_Header.TypeSel = 3
        C_GEN.TORDAVEX_Header.App_module = 10
        C_GEN.TORDAVEX_Header.App_release = 9746
        C_GEN.TORDAVEX_Header.Backup_date = Now
        C_GEN.TORDAVEX_Header.company = K_USER.datPlant
        C_GEN.TORDAVEX_Header.signature = K_USER.datName
        '++
        Tstep = cLoad_Param
        CmdExit.Focus()
    End Sub
    '++
    Private Sub CmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReset.Click
        Tstep = cReset
        CmdExit.Focus()
    End Sub
    '++
    Private Sub Panels_enabled(ByVal state As Boolean)
        PnlIO.Enabled = state
        PnlTELTEFEN.Enabled = state
        PnlParam.Enabled = state
        PnlCaliRTD.Enabled = state
        PnlLVcali.Enabled = state
        PnlSRAM.Enabled = state
        PnlDAC.Enabled = state
    End Sub
    '++
    Private Sub CmdParamPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdParamPrint.Click
        Dim max2 As Integer
        ' The button is disabled for the duration of the print so a second click cannot start an
        ' overlapping print.
        CmdParamPrint.Enabled = False
        ' One page is counted per 40 parameters, plus one. For example, TORDAVEX_Param_max = 95
        ' gives Int(2.375) = 2, so 3 pages.
        max2 = 1 + CInt(Int(C_GEN.TORDAVEX_Param_max / 40))
        Print_Document(110, Create_ParFilename(C_GEN.TORDAVEX_Header, C_GEN.TORDAVEX_Param), max2)
        CmdParamPrint.Enabled = True
        CmdExit.Focus()
    End Sub
    '++
    Private Sub CmdParamfileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdParamfileOpen.Click
        Dim isOK As Boolean = False
        ' Errors in the dialog or file handling are skipped, so the button is still re-enabled and
        ' Show_buttons still runs at the end.
        On Error Resume Next
        CmdParamfileOpen.Enabled = False
        sOpen.Title = "Load a parameter-file"
        sOpen.DefaultExt = "par"
        sOpen.Filter = "*.par"
        ' The last used parameter file is offered again if it still exists. Otherwise a name built
        ' from the current header and parameters is proposed in myPath.
        If IO.File.Exists(K_USER.ParFile) Then
            sOpen.FileName = K_USER.ParFile
            sOpen.InitialDirectory = Get_Path(K_USER.ParFile)
        Else
            sOpen.FileName = Create_ParFilename(C_GEN.TORDAVEX_Header, C_GEN.TORDAVEX_Param) + ".par"
            sOpen.InitialDirectory = myPath
        End If
        ' The dialog prepared in sOpen is handled by Menu_Branch(1060). The result is then read
        ' back from sOpen.ok and sOpen.FileName.
        Menu_Branch(1060)
        If sOpen.ok = True Then
            ' K_USER is only marked as modified when a different file was chosen, not when the
            ' same path is picked again.
            If K_USER.ParFile <> sOpen.FileName Then
                K_USER.ParFile = sOpen.FileName
                K_USER.User_modified = True
            End If
            isOK = True
        End If
        If isOK = True Then
            ' The parameters are cleared and reassigned before reading, so a partial read cannot
            ' mix with values from an earlier file.
            C_GEN.TORDAVEX_Param_Clear()
            C_GEN.TORDAVEX_Param_Assignments()
            If Param_File_Read(K_USER.ParFile, 10, C_GEN.TORDAVEX_Header, C_GEN.TORDAVEX_Param) = True Then
                myParFile = Get_FileName(K_USER.ParFile)
                param_loaded = True
                write_param = True
                MsgBox(K_USER.ParFile + vbNewLine + "Loaded.", MsgBoxStyle.Information)
            Else
                ' On a failed read all load flags are dropped, which hides print, save and
                ' write-parameter through Show_buttons below.
                myParFile = ""
                param_loaded = False
                write_param = False
                MsgBox("Cannot read:" + vbNewLine + K_USER.ParFile, MsgBoxStyle.Exclamation)
            End If
        End If
        CmdParamfileOpen.Enabled = True
        Show_buttons()
        CmdExit.Focus()
    End Sub
    '++
    Private Sub CmdParamfileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdParamFileSave.Click
        Dim saveOK As Boolean = False
        On Error Resume Next
        CmdParamFileSave.Enabled = False
        ' The save button is disabled around the call so a second click cannot start a second
        ' save.
        Param_File_Save(C_GEN.TORDAVEX_Header, C_GEN.TORDAVEX_Param)
        CmdParamFileSave.Enabled = True
        Show_buttons()
        CmdExit.Focus()
    End Sub
    '++
    Private Sub TxtUnit_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtUnit.KeyDown
        ' Any key in a TELTEFEN field arms the write, even if the key does not change the text.
        write_TELTEFEN = True
    End Sub
    '++
    Private Sub TxtSerial_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSerial.KeyDown
        write_TELTEFEN = True
    End Sub
    '++
    Private Sub TxtDate_setup_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDate_setup.KeyDown
        write_TELTEFEN = True
    End Sub
    '++
    Private Sub TxtName_setup_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtName_setup.KeyDown
        write_TELTEFEN = True
    End Sub
    '++
    Private Sub TxtName_cali_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtName_cali.KeyDown
        write_TELTEFEN = True
    End Sub
    '++
    Private Sub TxtDate_cali_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDate_cali.KeyDown
        write_TELTEFEN = True
    End Sub
    '++
    Private Sub Txt_nr_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_nr.KeyDown
        ' Keys in the number and revision fields arm the pcb write instead.
        write_pcb = True
    End Sub
    '++
    Private Sub Txt_rev_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_rev.KeyDown
        write_pcb = True
    End Sub
    '++
    Private Sub Cali_temp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cali_RTD.Click
        ' The display is refreshed for the current state first, so the input boxes shown match the
        ' check made below.
        RTD_cali_show(tmp_RTD_cali)
        Select Case tmp_RTD_cali
            Case 0
                ' "?" is the placeholder RTD_cali_show puts into an empty box. While it is still
                ' there, no calibration step is queued.
                If Txt_A.Text = "?" Then
                    All_MsgBox("Temperature:" + vbNewLine + "Enter a value for point A !", MsgBoxStyle.Information, "TORDAVEX")
                Else
                    Tstep = cCali_temp
                End If
            Case 10
                If Txt_B.Text = "?" Then
                    All_MsgBox("Temperature:" + vbNewLine + "Enter a value for point B !", MsgBoxStyle.Information, "TORDAVEX")
                Else
                    Tstep = cCali_temp
                End If
            ' In state 30 the only action is to reset the calibration. The state goes back to 0
            ' only if SendFunTask reports success.
            Case 30
                If All_MsgBox("Temperature:  new calibration?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "TORDAVEX") = MsgBoxResult.Ok Then
                    If SendFunTask(mi, &H14B1, 0) = True Then
                        tmp_RTD_cali = 0
                        RTD_cali_show(tmp_RTD_cali)
                    End If
                End If
        End Select
    End Sub
    '++
    Private Sub RTD_cali_show(ByVal cState As Integer)
        ' Values of cState other than 0, 10 and 30 leave the boxes as they are; only the A/B/C
        ' labels below are synced.
        Select Case cState
            Case 0
                Cali_RTD.Text = "calibrate  A"
                ' A box is reset to "?" and focused only when it becomes visible, so repeated
                ' calls do not wipe a value the user has typed.
                If Txt_A.Visible = False Then
                    Txt_A.Visible = True
                    Txt_A.Enabled = True
                    Txt_A.Text = "?"
                    Txt_A.Focus()
                End If
                Txt_B.Visible = False
                Lb_RTD.Visible = False
            Case 10
                Cali_RTD.Text = "calibrate  B"
                If Txt_B.Visible = False Then
                    Txt_B.Visible = True
                    Txt_B.Enabled = True
                    Txt_B.Text = "?"
                    Txt_B.Focus()
                End If
                ' In state 10 the A box shows tmp_cal_A with two decimals and is read-only while
                ' point B is entered.
                Txt_A.Text = tmp_cal_A.ToString("#0.00", InfoCi)
                Txt_A.Enabled = False
                Lb_RTD.Visible = False
            Case 30
                Cali_RTD.Text = "new"
                Txt_A.Visible = False
                Txt_B.Visible = False
                ' Both bounds are exclusive. For example, 25.36 shows as "25.4" in Color_OK, while
                ' -10 or 200 shows "n.c." in Color_Err.
                If -10 < RTD And RTD < 200 Then
                    Lb_RTD.BackColor = Color_OK
                    Lb_RTD.Text = RTD.ToString("#0.0", InfoCi)
                Else
                    Lb_RTD.BackColor = Color_Err
                    Lb_RTD.Text = "n.c."
                End If
                Lb_RTD.Visible = True
        End Select
        ' Each caption label follows the visibility of the field it belongs to.
        LbA.Visible = Txt_A.Visible
        LbB.Visible = Txt_B.Visible
        LbC.Visible = Lb_RTD.Visible
    End Sub
    '++
    Private Function Get_ptr(ByVal Tx As Double) As Integer
        Dim x1 As Integer
        Dim r1 As Double = 0
        Dim T0, T1 As Double
        ' The 256 values in T rise steadily from index 0 to 255. The search below depends on that
        ' order.
        Dim T(255) As Single
        T(0) = -26.464
        T(1) = -25.562
        T(2) = -24.66
        T(3) = -23.757
        T(4) = -22.853
        T(5) = -21.949
        T(6) = -21.045
        T(7) = -20.141
        T(8) = -19.236
        T(9) = -18.33
        T(10) = -17.425
        T(11) = -16.518
        T(12) = -15.612
        T(13) = -14.705
        T(14) = -13.798
        T(15) = -12.89
        T(16) = -11.982
        T(17) = -11.073
        T(18) = -10.165
        T(19) = -9.255
        T(20) = -8.346
        T(21) = -7.436
        T(22) = -6.525
        T(23) = -5.615
        T(24) = -4.703
        T(25) = -3.792
        T(26) = -2.88
        T(27) = -1.968
        T(28) = -1.055
        T(29) = -0.142
        T(30) = 0.772
        T(31) = 1.686
        T(32) = 2.6
        T(33) = 3.514
        T(34) = 4.429
        T(35) = 5.345
        T(36) = 6.261
        T(37) = 7.177
        T(38) = 8.093
        T(39) = 9.01
        T(40) = 9.928
        T(41) = 10.845
        T(42) = 11.763
        T(43) = 12.682
        T(44) = 13.601
        T(45) = 14.52
        T(46) = 15.44
        T(47) = 16.36
        T(48) = 17.28
        T(49) = 18.201
        T(50) = 19.122
        T(51) = 20.044
        T(52) = 20.966
        T(53) = 21.888
        T(54) = 22.811
        T(55) = 23.734
        T(56) = 24.658
        T(57) = 25.582
        T(58) = 26.506
        T(59) = 27.431
        T(60) = 28.356
        T(61) = 29.281
        T(62) = 30.207
        T(63) = 31.134
        T(64) = 32.06
        T(65) = 32.987
        T(66) = 33.915
        T(67) = 34.843
        T(68) = 35.771
        T(69) = 36.7
        T(70) = 37.629
        T(71) = 38.558
        T(72) = 39.488
        T(73) = 40.419
        T(74) = 41.349
        T(75) = 42.28
        T(76) = 43.212
        T(77) = 44.144
        T(78) = 45.076
        T(79) = 46.009
        T(80) = 46.942
        T(81) = 47.875
        T(82) = 48.809
        T(83) = 49.744
        T(84) = 50.678
        T(85) = 51.613
        T(86) = 52.549
        T(87) = 53.485
        T(88) = 54.421
        T(89) = 55.358
        T(90) = 56.295
        T(91) = 57.232
        T(92) = 58.17
        T(93) = 59.109
        T(94) = 60.047
        T(95) = 60.987
        T(96) = 61.926
        T(97) = 62.866
        T(98) = 63.807
        T(99) = 64.747
        T(100) = 65.688
        T(101) = 66.63
        T(102) = 67.572
        T(103) = 68.515
        T(104) = 69.457
        T(105) = 70.401
        T(106) = 71.344
        T(107) = 72.288
        T(108) = 73.233
        T(109) = 74.178
        T(110) = 75.123
        T(111) = 76.069
        T(112) = 77.015
        T(113) = 77.961
        T(114) = 78.908
        T(115) = 79.856
        T(116) = 80.804
        T(117) = 81.752
        T(118) = 82.7
        T(119) = 83.649
        T(120) = 84.599
        T(121) = 85.549
        T(122) = 86.499
        T(123) = 87.45
        T(124) = 88.401
        T(125) = 89.352
        T(126) = 90.304
        T(127) = 91.257
        T(128) = 92.209
        T(129) = 93.163
        T(130) = 94.116
        T(131) = 95.07
        T(132) = 96.025
        T(133) = 96.98
        T(134) = 97.935
        T(135) = 98.891
        T(136) = 99.847
        T(137) = 100.804
        T(138) = 101.761
        T(139) = 102.718
        T(140) = 103.676
        T(141) = 104.634
        T(142) = 105.593
        T(143) = 106.552
        T(144) = 107.512
        T(145) = 108.472
        T(146) = 109.432
        T(147) = 110.393
        T(148) = 111.354
        T(149) = 112.316
        T(150) = 113.278
        T(151) = 114.241
        T(152) = 115.204
        T(153) = 116.167
        T(154) = 117.131
        T(155) = 118.095
        T(156) = 119.06
        T(157) = 120.025
        T(158) = 120.99
        T(159) = 121.956
        T(160) = 122.923
        T(161) = 123.89
        T(162) = 124.857
        T(163) = 125.825
        T(164) = 126.793
        T(165) = 127.762
        T(166) = 128.731
        T(167) = 129.7
        T(168) = 130.67
        T(169) = 131.64
        T(170) = 132.611
        T(171) = 133.582
        T(172) = 134.554
        T(173) = 135.526
        T(174) = 136.499
        T(175) = 137.472
        T(176) = 138.445
        T(177) = 139.419
        T(178) = 140.393
        T(179) = 141.368
        T(180) = 142.343
        T(181) = 143.319
        T(182) = 144.295
        T(183) = 145.271
        T(184) = 146.248
        T(185) = 147.226
        T(186) = 148.204
        T(187) = 149.182
        T(188) = 150.161
        T(189) = 151.14
        T(190) = 152.119
        T(191) = 153.1
        T(192) = 154.08
        T(193) = 155.061
        T(194) = 156.042
        T(195) = 157.024
        T(196) = 158.007
        T(197) = 158.989
        T(198) = 159.972
        T(199) = 160.956
        T(200) = 161.94
        T(201) = 162.925
        T(202) = 163.91
        T(203) = 164.895
        T(204) = 165.881
        T(205) = 166.868
        T(206) = 167.854
        T(207) = 168.842
        T(208) = 169.829
        T(209) = 170.817
        T(210) = 171.806
        T(211) = 172.795
        T(212) = 173.785
        T(213) = 174.775
        T(214) = 175.765
        T(215) = 176.756
        T(216) = 177.747
        T(217) = 178.739
        T(218) = 179.732
        T(219) = 180.724
        T(220) = 181.717
        T(221) = 182.711
        T(222) = 183.705
        T(223) = 184.7
        T(224) = 185.695
        T(225) = 186.69
        T(226) = 187.686
        T(227) = 188.683
        T(228) = 189.68
        T(229) = 190.677
        T(230) = 191.675
        T(231) = 192.673
        T(232) = 193.672
        T(233) = 194.671
        T(234) = 195.671
        T(235) = 196.671
        T(236) = 197.671
        T(237) = 198.672
        T(238) = 199.674
        T(239) = 200.676
        T(240) = 201.678
        T(241) = 202.681
        T(242) = 203.685
        T(243) = 204.689
        T(244) = 205.693
        T(245) = 206.698
        T(246) = 207.703
        T(247) = 208.709
        T(248) = 209.715
        T(249) = 210.722
        T(250) = 211.729
        T(251) = 212.737
        T(252) = 213.745
        T(253) = 214.754
        T(254) = 215.763
        T(255) = 216.772
        On Error Resume Next
        ' The loop stops at the first entry greater than Tx. If no entry up to index 254 is
        ' greater, the loop ends with x1 = 255.
        For x1 = 0 To 254
            If T(x1) > Tx Then
                Exit For
            End If
        Next
        ' A Tx below T(0) is moved to the first interval, so r1 turns negative and the result
        ' extrapolates below 0. Above the table, the last interval extrapolates the same way.
        If x1 = 0 Then x1 = 1
        T0 = T(x1 - 1) : T1 = T(x1)
        r1 = (Tx - T0) / (T1 - T0)
        ' The result is the interpolated index scaled by 16. For example, Tx = 0 gives x1 = 30 and
        ' r1 = 0.142/0.914 ≈ 0.155, so CInt(16 × 29.155) = 466.
        Return CInt(16 * (x1 - 1 + r1))
    End Function
    '++
    Private Sub CmdDAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDAC.Click
        Dim ww As Short = GetShort(TxtDAC.Text)
        ' The value is clamped to 0..4095, and the box is rewritten to show the clamped value. For
        ' example, 5000 becomes 4095.
        If ww < 0 Then
            ww = 0
            TxtDAC.Text = ww
        End If
        If ww > 4095 Then
            ww = 4095
            TxtDAC.Text = ww
        End If
        ' SendCommand is only sent after SendFunTask succeeds. The beep confirms that both calls
        ' succeeded.
        If SendFunTask(mi, &H2521, ww) = True Then
            If SendCommand(mi, 3, 840, 0) = True Then
                Beep()
            End If
        End If
    End Sub
    '++
    Private Sub CmdSRAM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSRAM.Click
        ' A click while the SRAM test is running jumps to sub-step 8 and does not restart the
        ' test. Otherwise the test starts at sub-step 0 and the button turns into "stop".
        If Tstep = cSRAM_test Then
            SRAM_step = 8
            Tstep = cSRAM_test
        Else
            SRAM_step = 0
            Tstep = cSRAM_test
            CmdSRAM.Text = "stop"
        End If
    End Sub
    '++
    Private Sub CmdLVcali_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdLVcali_start.Click
        ' A second click while calibrating jumps to the restoring sub-steps from 50; otherwise
        ' calibration starts from sub-step 0.
        If Tstep = cCali_LV Then
            LV_step = 50
            Tstep = cCali_LV
        Else
            LV_step = 0
            Tstep = cCali_LV
            CmdLVcali_start.Text = "stop"
        End If
    End Sub
    '++
    Private Sub CmdLVcali_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdLVcali_save.Click
        ' A click is ignored while the save step is already active. The button is hidden so the
        ' save cannot be queued twice.
        If Tstep <> cCali_LV_Save Then
            LV_step = 0
            Tstep = cCali_LV_Save
            CmdLVcali_save.Visible = False
        End If
    End Sub
    '++
    Private Sub pnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        ' Dragging is off unless movable is set; then all three mouse handlers return at once.
        If movable = False Then Return
        MouseButton = e.Button
        ' The grab point is stored so the form can be moved without jumping under the cursor.
        CurrentPosition.X = e.X ' Mouse location relative to 
        CurrentPosition.Y = e.Y ' form client space
    End Sub
    '++
    Private Sub pnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If movable = False Then Return
        Select Case MouseButton
            Case Windows.Forms.MouseButtons.Left
                ' While the left button is held, the form is placed at the cursor's screen
                ' position minus the stored offset. This keeps the grab point under the pointer.
                Me.Top = Cursor.Position.Y - CurrentPosition.Y
                Me.Left = Cursor.Position.X - CurrentPosition.X
            Case Windows.Forms.MouseButtons.None
                ' Do Nothing
                Return
        End Select
    End Sub
    '++
    Private Sub pnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If movable = False Then Return
        ' Clearing the button ends the drag, so later moves hit the None case and do nothing.
        MouseButton = Windows.Forms.MouseButtons.None
    End Sub
End Class
