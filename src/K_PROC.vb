' Edits the ten procedure definitions held in K_FILE_8.newDef (slots 0 to 9). The definitions come
' either from the current file (Kproc) or from the general procedure set for the vessel type.
' Refresh_Proc loads the chosen source into newDef and copies it into tmpDef as a baseline.
' Show_newDef pushes slot fx into the controls, and Read_Fields pulls the controls back into
' newDef(fx) before a slot switch, a close or OK. Check_Different compares newDef with tmpDef to
' find unsaved edits, and CmdOK validates slot fx and writes newDef back to its source. The global
' psw is raised while the form is open and restored when it closes; FormLoaded keeps event
' handlers idle while the form is being set up.
Imports VB = Microsoft.VisualBasic

Friend Class K_PROC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index constants named after the CboSource entries; Show_CboSource uses iCboNone and iCboChem
    ''' as fallback SelectedIndex values when no combo item matches the stored energy.
    ''' </summary>
    Private Const iCboNone As Short = 0     ' cboSource
    Private Const iCboChem As Short = 1
    Private Const iCboWire As Short = 2
    Private Const iCboPerm As Short = 3
    Private Const iCboCond As Short = 4

    ''' <summary>
    ''' Drag state for moving the borderless form by its header panel: the grab offset inside PnlMe
    ''' and the button held since MouseDown.
    ''' </summary>
    Dim CurrentPosition As New Point
    Dim MouseButton As New MouseButtons
    ''' <summary>
    ''' FormLoaded stays False during Load so that handlers ignore the combo and option changes made
    ''' by code; exit_check is cleared only by CmdOK, so FormClosing skips its unsaved-changes
    ''' prompt after a save.
    ''' </summary>
    Dim FormLoaded As Boolean = False
    Dim exit_check As Boolean = True

    ''' <summary>
    ''' current_selected is True while the current file's procedures are edited and False for the
    ''' general set; current_RW is False when the file is locked.
    ''' </summary>
    Dim current_selected As Boolean
    Dim current_RW As Boolean
    Dim myVessel As Short
    Dim fx As Integer       'index in new procdef array ; always 0 .. 9
    ''' <summary>
    ''' Holds the caller's psw so FormClosed can put it back after Load overrides it.
    ''' </summary>
    Dim prev_psw As Integer


    Private Sub K_PROC_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        FormLoaded = False

        prev_psw = psw
        psw = 50      ' to allow more than read-only

        Me.Top = K_USER.MainTop
        ' Aligns the form's right edge with MainRight, whatever the form's width.
        Me.Left = MainRight - Me.Width

        Init_Panel_Color(PnlMe, cNextCmds, cNextCmdh, 4)
        Init_Panel_Color(PnlCmd, cNextCmds, cNextCmdh, 7)
        ' Keeps the exit button at the right edge of PnlMe after the panel has been initialised.
        CmdExit.Left = PnlMe.Width - CmdExit.Width - 6
        CmdExit.Visible = True

        ' Must run before Refresh_Proc, because Show_newDef selects items in these lists by index;
        ' with empty lists those assignments fail and are skipped under On Error Resume Next.
        Init_cbo()

        Me.Refresh()

        ' The vessel type sets the title suffix and decides which general set
        ' Copy_ProcDef_to_newDef and Copy_newDef_to_ProcDef use.
        myVessel = K_FILE_8.Kequipm.Vessel_Type
        If myVessel = 1 Then
            LbMe.Text = " " & K_TRANS.xInfo(413) & "  " & K_TRANS.xInfo(3)
        Else
            LbMe.Text = " " & K_TRANS.xInfo(413) & "  " & K_TRANS.xInfo(4)
        End If

        ' Editing starts on the slot that K_GBL.fs points to; fx must stay within 0 to 9, because
        ' CboProc holds exactly ten entries.
        fx = K_GBL.fs

        ' A locked file disables every editing panel; Refresh_Proc also hides CmdOK in current
        ' mode, so only the general set can be saved.
        current_RW = Not (K_FILE_8.Kglobal.locked)
        PnlIgn.Enabled = current_RW
        PnlCalc.Enabled = current_RW
        PnlFuel.Enabled = current_RW
        PnlGraph.Enabled = current_RW
        PnlCriterion.Enabled = current_RW

        ' The item text itself carries the energy value: K_SUBS.Get_IE parses it back in
        ' Read_Fields and in Show_CboSource, so these strings must stay parseable by that
        ' function.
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

        ' This fires Opt_current_CheckedChanged while FormLoaded is still False, so the handler
        ' returns at once and Refresh_Proc is called directly instead.
        Opt_current.Checked = True
        current_selected = True
        Refresh_Proc()

        Opt_current.Text = K_TRANS.xInfo(411)
        Opt_general.Text = K_TRANS.xInfo(415)
        Chk_t1min.Text = K_TRANS.xInfo(653)
        Chk_LOC.Text = K_TRANS.xInfo(624)
        Chk_LEL.Text = K_TRANS.xInfo(623)
        Chk_Kmax.Text = K_TRANS.xInfo(619)
        Chk_dPdt.Text = K_TRANS.xInfo(606)
        Chk_Pmax.Text = K_TRANS.xInfo(645)

        Lb_1.Text = K_TRANS.xInfo(660)
        Lb_6.Text = K_TRANS.xInfo(613) & " [J]"
        Lb_NI.Text = K_TRANS.xInfo(319)
        LbPm.Text = K_TRANS.xInfo(643)
        LbPex.Text = K_TRANS.xInfo(640)
        Lb_interpol.Text = K_TRANS.xInfo(263)
        Lb_color_maximum.Text = K_TRANS.xInfo(299)
        Lb_color_mean.Text = K_TRANS.xInfo(301)
        Lb_color_tests.Text = K_TRANS.xInfo(524)
        Lb_user.Text = K_TRANS.xInfo(572)
        LbCalc.Text = K_TRANS.xInfo(39)
        LbSource.Text = K_TRANS.xInfo(243)
        LbInert.Text = K_TRANS.xInfo(252)
        LbCrit.Text = K_TRANS.xInfo(100)
        LbFuel.Text = K_TRANS.xInfo(219)
        LbParam.Text = K_TRANS.xInfo(354)
        Lb_11.Text = K_TRANS.xInfo(299)
        Lb_10.Text = K_TRANS.xInfo(562)
        Lb_12.Text = K_TRANS.xInfo(307)

        ToolTip1.SetToolTip(CmdDefault, K_TRANS.xInfo(180))
        ToolTip1.SetToolTip(CmdOK, K_TRANS.xInfo(18))

        ' FormLoaded is set last so that user changes from now on reach the handlers.
        exit_check = True
        FormLoaded = True
    End Sub

    ''' <summary>
    ''' Loads the selected source into newDef, copies it into the tmpDef baseline, rebuilds CboProc
    ''' and shows slot fx. CmdOK is visible in current mode only when the file is writable, and
    ''' always visible in general mode, where CmdDefault is offered as well.
    ''' </summary>
    Private Sub Refresh_Proc()
        If current_selected Then
            ' user selects: current TELTEFEN-file
            K_FILE_8.Copy_Kproc_to_newDef()
            ' Without this baseline copy, Check_Different would compare the edits against data
            ' from the previous mode.
            K_FILE_8.Copy_newDef_to_tmpDef()

            CmdOK.Visible = current_RW
            CmdDefault.Visible = False
        Else
            ' user selects general procedure
            K_FILE_8.Procedures_Read()
            ' The general set is re-read from storage each time general mode is chosen, then
            ' narrowed to this vessel type.
            K_FILE_8.Copy_ProcDef_to_newDef(myVessel)
            K_FILE_8.Copy_newDef_to_tmpDef()

            CmdOK.Visible = True
            CmdDefault.Visible = True
        End If
        Setup_cboProc(fx)
        Show_newDef(fx)
    End Sub


    ''' <summary>
    ''' CheckedChanged also fires when a button becomes unchecked, and the current_selected test
    ''' stops a repeat load. Switching reloads newDef without calling Read_Fields or prompting, so
    ''' edits made in the other mode are replaced.
    ''' </summary>
    Private Sub Opt_current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_current.CheckedChanged
        If Not FormLoaded Then Exit Sub
        If Not Opt_current.Checked Then Exit Sub
        If current_selected Then Exit Sub
        current_selected = True
        Refresh_Proc()
    End Sub


    ''' <summary>
    ''' Mirror of Opt_current_CheckedChanged for the general set, with the same guards.
    ''' </summary>
    Private Sub Opt_general_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_general.CheckedChanged
        If Not FormLoaded Then Exit Sub
        If Not Opt_general.Checked Then Exit Sub
        If Not current_selected Then Exit Sub
        current_selected = False
        Refresh_Proc()
    End Sub


    ''' <summary>
    ''' Runs for every close except the one after a successful OK. It pulls the shown slot into
    ''' newDef and asks the user if any slot differs from tmpDef. No cancels the close; Yes closes
    ''' without copying newDef anywhere.
    ''' </summary>
    Private Sub K_PROC_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not exit_check Then Exit Sub
        Read_Fields(fx)
        If Check_Different() Then
            If VB.MsgBox(K_TRANS.xInfo(417), VB.MsgBoxStyle.YesNo + VB.MsgBoxStyle.Question) = VB.MsgBoxResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores the psw value saved in Load and clears FormLoaded so that late events are ignored.
    ''' </summary>
    Private Sub K_SETT_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLoaded = False
        psw = prev_psw
    End Sub


    Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click
        Me.Close()

    End Sub


    ''' <summary>
    ''' Escape closes through the normal path, so the unsaved-changes prompt in FormClosing still
    ''' runs. Enter acts as OK only while CmdOK is shown, which keeps a locked current file from
    ''' being saved by keyboard.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(kea As KeyEventArgs)
        Dim KeyCode As System.Windows.Forms.Keys = kea.KeyCode
        Select Case KeyCode
            Case System.Windows.Forms.Keys.Escape
                Me.Close()

            Case System.Windows.Forms.Keys.Enter
                If CmdOK.Visible Then CmdOK_Click(CmdOK, New System.EventArgs)

        End Select
    End Sub


    ''' <summary>
    ''' After confirmation, replaces the general set with its defaults and reloads newDef. tmpDef is
    ''' not refreshed here, so Check_Different sees the defaults as changes; OK then writes them,
    ''' while closing prompts.
    ''' </summary>
    Private Sub CmdDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdDefault.Click
        If VB.MsgBox(K_TRANS.xInfo(289), VB.MsgBoxStyle.YesNo + VB.MsgBoxStyle.Question) = VB.MsgBoxResult.No Then Exit Sub
        K_FILE_8.Procedures_Default()
        K_FILE_8.Copy_ProcDef_to_newDef(myVessel)
        Setup_cboProc(fx)
        Show_newDef(fx)
    End Sub


    ''' <summary>
    ''' Reads the shown slot and validates it; on a failed check a message has been shown and the
    ''' form stays open. If nothing differs, the form closes without writing. Otherwise current mode
    ''' copies to Kproc, re-bases tmpDef and raises K_GBL.proc_modi, while general mode copies into
    ''' the vessel's set and writes the procedures file.
    ''' </summary>
    Private Sub CmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOK.Click

        Read_Fields(fx)
        If Check_Fields(fx) Then
            If Check_Different() Then

                ' The header is stamped before the copy, so the stamp travels with the saved
                ' definitions.
                K_FILE_8.newPHeader.modi_date = VB.Now
                K_FILE_8.newPHeader.modified = True

                If current_selected Then
                    K_FILE_8.Copy_newDef_to_Kproc()
                    K_FILE_8.Copy_newDef_to_tmpDef()

                    K_GBL.proc_modi = True
                    MsgBox(K_TRANS.xInfo(411), MsgBoxStyle.Information)
                Else
                    K_FILE_8.Copy_newDef_to_ProcDef(myVessel)
                    K_FILE_8.Procedures_Write()
                    MsgBox(K_TRANS.xInfo(415), MsgBoxStyle.Information)
                End If
            End If
            ' Cleared before Close so that FormClosing does not read the fields again or prompt.
            exit_check = False
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Copies the controls into newDef(fx) and is the inverse of Show_newDef. The combo index
    ''' mappings here must match those in Show_newDef and Init_cbo, or a value would change on each
    ''' show-and-read round trip.
    ''' </summary>
    Private Sub Read_Fields(ByVal fx As Integer)
        Dim u1 As Short
        Dim tmp_h As Single = 0.0

        On Error Resume Next      ' for prevent 'not a number' when fields are empty
        ' Txt_user is visible only for user-defined types in general mode (see Show_newDef), so
        ' other names are never overwritten from the box.
        If Txt_user.Visible Then K_FILE_8.newDef(fx).Name = Txt_user.Text.Trim

        K_FILE_8.newDef(fx).tvSet = GetShort(Txt_tv.Text)
        K_FILE_8.newDef(fx).Pex_NI = GetSingle(txtNI_Pex.Text)
        K_FILE_8.newDef(fx).Pm_NI = GetSingle(txtNI_Pm.Text)

        K_FILE_8.newDef(fx).XParName = XPName.Text.Trim
        K_FILE_8.newDef(fx).XParUnit = XPUnit.Text.Trim
        K_FILE_8.newDef(fx).Inertgas = TxtInert.Text.Trim

        ' Index order matches the CboSource list built in Init_cbo: 0 none, 1 high energy, 2 wire,
        ' 3 permanent, 4 conductive.
        Select Case CboSource.SelectedIndex
            Case 1
                K_FILE_8.newDef(fx).IgnSource = HIGH_ENERGY
            Case 2
                K_FILE_8.newDef(fx).IgnSource = WIRE
            Case 3
                K_FILE_8.newDef(fx).IgnSource = PERMANENT
            Case 4
                K_FILE_8.newDef(fx).IgnSource = CONDUCTIVE
            Case Else
                K_FILE_8.newDef(fx).IgnSource = NONE
        End Select

        ' Show_CboSource leaves at most one of these energy controls visible, so normally one line
        ' applies. If none is visible, IE becomes 0.
        If CboChem.Visible Then tmp_h = K_SUBS.Get_IE(CboChem.Text)
        If CboWire.Visible Then tmp_h = K_SUBS.Get_IE(CboWire.Text)
        If CboCond.Visible Then tmp_h = K_SUBS.Get_IE(CboCond.Text)
        If IE_Perm.Visible Then tmp_h = K_SUBS.Get_IE(IE_Perm.Text)
        If IE_none.Visible Then tmp_h = K_SUBS.Get_IE(IE_none.Text)
        K_FILE_8.newDef(fx).IE = tmp_h

        ' Conc is not read from a control: it is fixed per fuel type, 60.0 for gas, 1.0 for dust
        ' and 0 for none. Show_newDef treats Conc = 0 as no fuel.
        Select Case CboFuel.SelectedIndex
            Case 1
                K_FILE_8.newDef(fx).ConcType = FUEL_GAS
                K_FILE_8.newDef(fx).Conc = 60.0
            Case 2
                K_FILE_8.newDef(fx).ConcType = FUEL_DUST
                K_FILE_8.newDef(fx).Conc = 1.0

            Case Else
                K_FILE_8.newDef(fx).ConcType = 0
                K_FILE_8.newDef(fx).Conc = 0.0
        End Select

        K_FILE_8.newDef(fx).XParMax = GetSingle(XPMax.Text)

        ' Get_XY_Type maps a combo index to an axis type; a negative result leaves the stored axis
        ' unchanged.
        u1 = K_GRAPH.Get_XY_Type(CboPic_1X.SelectedIndex)
        If u1 >= 0 Then K_FILE_8.newDef(fx).Pic1_X = u1
        u1 = K_GRAPH.Get_XY_Type(CboPic_1Y.SelectedIndex)
        If u1 >= 0 Then K_FILE_8.newDef(fx).Pic1_Y = u1

        u1 = K_GRAPH.Get_XY_Type(CboPic_2X.SelectedIndex)
        If u1 >= 0 Then K_FILE_8.newDef(fx).Pic2_X = u1

        u1 = K_GRAPH.Get_XY_Type(CboPic_2Y.SelectedIndex)
        If u1 >= 0 Then K_FILE_8.newDef(fx).Pic2_Y = u1

        ' Index 0 selects the log-Bezier curve and any other index the default, matching the
        ' reverse mapping in Show_newDef.
        Select Case True

            Case CboInterpol.SelectedIndex = 0
                K_FILE_8.newDef(fx).Interpolation = CURVE_LOG_BEZIER
            Case Else
                K_FILE_8.newDef(fx).Interpolation = CURVE_DEFAULT

        End Select

        K_FILE_8.newDef(fx).show_t1min = Chk_t1min.Checked
        K_FILE_8.newDef(fx).show_Pmax = Chk_Pmax.Checked
        K_FILE_8.newDef(fx).show_dPdt = Chk_dPdt.Checked
        K_FILE_8.newDef(fx).show_Kmax = Chk_Kmax.Checked
        K_FILE_8.newDef(fx).show_LEL = Chk_LEL.Checked
        K_FILE_8.newDef(fx).show_LOC = Chk_LOC.Checked

    End Sub

    ''' <summary>
    ''' Validates only slot fx, not the other nine slots, and reports just the first range that
    ''' fails. tvSet must lie in 0 to 1200, IE in 0 to 10000 and XParMax in 0 to 9999.
    ''' </summary>
    Private Function Check_Fields(ByVal fx As Integer) As Boolean
        Dim bCheckFields As Boolean = True

        If K_FILE_8.newDef(fx).tvSet < 0.0 Or K_FILE_8.newDef(fx).tvSet > 1200.0 Then
            MsgBox("0 <=  " & K_TRANS.xInfo(661) & "  <= 1200  ", MsgBoxStyle.Information, K_TRANS.xInfo(60))
            bCheckFields = False

        ElseIf K_FILE_8.newDef(fx).IE < 0.0F Or K_FILE_8.newDef(fx).IE > 10000.0F Then
            MsgBox(K_TRANS.xInfo(613) & " <= 10kJ  ", MsgBoxStyle.Information, K_TRANS.xInfo(60))
            bCheckFields = False

        ElseIf K_FILE_8.newDef(fx).XParMax < 0.0 Or K_FILE_8.newDef(fx).XParMax > 9999.0 Then
            Dim lmax As String
            Select Case K_FILE_8.newDef(fx).XParType
                Case 4
                    lmax = "99"
                Case 3
                    lmax = "999"
                Case Else
                    lmax = "9999"
            End Select
            MsgBox("0 <=  " & K_TRANS.xInfo(667) & "  <= " & lmax & "  ", MsgBoxStyle.Information, K_TRANS.xInfo(60))
            bCheckFields = False
        End If
        Return bCheckFields
    End Function

    ''' <summary>
    ''' Compares all ten slots field by field against the tmpDef baseline and stops at the first
    ''' slot that differs. For example, a changed mean colour in slot 3 returns True at i = 3. Conc
    ''' is not compared; Read_Fields derives it from ConcType, which is compared.
    ''' </summary>
    Private Function Check_Different() As Boolean
        Dim bCheckDifferent As Boolean = False
        Dim i As Integer

        For i = 0 To 9
            If K_FILE_8.tmpDef(i).Name <> K_FILE_8.newDef(i).Name Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).tvSet <> K_FILE_8.newDef(i).tvSet Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).IE <> K_FILE_8.newDef(i).IE Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).IgnSource <> K_FILE_8.newDef(i).IgnSource Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).Pex_NI <> K_FILE_8.newDef(i).Pex_NI Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).Pm_NI <> K_FILE_8.newDef(i).Pm_NI Then bCheckDifferent = True

            If K_FILE_8.tmpDef(i).ConcType <> K_FILE_8.newDef(i).ConcType Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).Inertgas <> K_FILE_8.newDef(i).Inertgas Then bCheckDifferent = True

            If K_FILE_8.tmpDef(i).XParName <> K_FILE_8.newDef(i).XParName Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).XParUnit <> K_FILE_8.newDef(i).XParUnit Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).XParMax <> K_FILE_8.newDef(i).XParMax Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).XParType <> K_FILE_8.newDef(i).XParType Then bCheckDifferent = True

            If K_FILE_8.tmpDef(i).Pic1_X <> K_FILE_8.newDef(i).Pic1_X Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).Pic1_Y <> K_FILE_8.newDef(i).Pic1_Y Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).Pic2_X <> K_FILE_8.newDef(i).Pic2_X Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).Pic2_Y <> K_FILE_8.newDef(i).Pic2_Y Then bCheckDifferent = True

            If K_FILE_8.tmpDef(i).SCol <> K_FILE_8.newDef(i).SCol Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).MCol <> K_FILE_8.newDef(i).MCol Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).XCol <> K_FILE_8.newDef(i).XCol Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).Interpolation <> K_FILE_8.newDef(i).Interpolation Then bCheckDifferent = True

            If K_FILE_8.tmpDef(i).show_Pmax <> K_FILE_8.newDef(i).show_Pmax Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).show_dPdt <> K_FILE_8.newDef(i).show_dPdt Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).show_Kmax <> K_FILE_8.newDef(i).show_Kmax Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).show_LEL <> K_FILE_8.newDef(i).show_LEL Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).show_LOC <> K_FILE_8.newDef(i).show_LOC Then bCheckDifferent = True
            If K_FILE_8.tmpDef(i).show_t1min <> K_FILE_8.newDef(i).show_t1min Then bCheckDifferent = True

            If bCheckDifferent Then Exit For
        Next i
        Return bCheckDifferent
    End Function


    ''' <summary>
    ''' Builds one entry per slot, even when the label is blank, so that a CboProc index always
    ''' equals a slot index; CboProc_SelectionChangeCommitted relies on this when it assigns
    ''' SelectedIndex to fx. Types 510 and 520 show their stored name, and the others show a
    ''' translated label.
    ''' </summary>
    Private Sub Setup_cboProc(fx As Integer)
        Dim i As Integer
        Dim s As String = ""
        Dim Sproc As String
        On Error Resume Next

        CboProc.Items.Clear()

        For i = 0 To 9
            Select Case K_FILE_8.newDef(i).Ptype

                Case 0
                    s = K_TRANS.xInfo(523)

                Case 100
                    s = K_TRANS.xInfo(139)

                Case 120
                    s = K_TRANS.xInfo(137)

                Case 130
                    s = K_TRANS.xInfo(138)

                Case 140
                    s = K_TRANS.xInfo(136)

                Case 300
                    s = K_TRANS.xInfo(231)

                Case 200
                    s = K_TRANS.xInfo(221)

                Case 600
                    s = K_TRANS.xInfo(525)

                Case 510
                    s = K_FILE_8.newDef(i).Name.Trim

                Case 520
                    s = K_FILE_8.newDef(i).Name.Trim

                Case Else
                    s = ""
            End Select
            Sproc = "  " & s
            CboProc.Items.Add(Sproc)
        Next i
        CboProc.SelectedIndex = fx
    End Sub


    ''' <summary>
    ''' Pushes newDef(fx) into the controls; under On Error Resume Next a failing assignment skips
    ''' only that statement.
    ''' </summary>
    Private Sub Show_newDef(fx As Integer)
        On Error Resume Next

        LblFNo.Text = CStr(fx)

        ' The name is editable only in general mode for types 510 to 540, which is also the only
        ' case in which Read_Fields saves it.
        If (Not current_selected) And (K_FILE_8.newDef(fx).Ptype >= 510) And (K_FILE_8.newDef(fx).Ptype <= 540) Then
            Txt_user.Text = K_FILE_8.newDef(fx).Name
            Txt_user.Visible = True
            Lb_user.Visible = True
        Else
            Lb_user.Visible = False
            Txt_user.Visible = False
        End If

        ' Conc = 0 shows "-" whatever ConcType holds; otherwise dust selects index 2 and any other
        ' type selects gas (index 1).
        If K_FILE_8.newDef(fx).Conc = 0.0 Then
            CboFuel.SelectedIndex = 0
        Else
            If K_FILE_8.newDef(fx).ConcType = FUEL_DUST Then
                CboFuel.SelectedIndex = 2
            Else
                CboFuel.SelectedIndex = 1
            End If
        End If

        XPName.Text = K_FILE_8.newDef(fx).XParName
        XPUnit.Text = K_FILE_8.newDef(fx).XParUnit

        ' A zero or negative maximum is shown as an empty box.
        If K_FILE_8.newDef(fx).XParMax > 0.0 Then
            XPMax.Text = K_FILE_8.newDef(fx).XParMax
        Else
            XPMax.Text = ""
        End If

        TxtInert.Text = K_FILE_8.newDef(fx).Inertgas

        ' Runs before CboSource is set, so the matching energy control is visible and preselected
        ' from the stored IE.
        Call Show_CboSource(K_FILE_8.newDef(fx).IgnSource, K_FILE_8.newDef(fx).IE)
        Select Case K_FILE_8.newDef(fx).IgnSource

            Case HIGH_ENERGY
                CboSource.SelectedIndex = 1
            Case WIRE
                CboSource.SelectedIndex = 2
            Case PERMANENT
                CboSource.SelectedIndex = 3
            Case CONDUCTIVE
                CboSource.SelectedIndex = 4
            Case Else
                CboSource.SelectedIndex = 0
        End Select

        Txt_tv.Text = K_FILE_8.newDef(fx).tvSet
        txtNI_Pm.Text = "  " & K_FILE_8.newDef(fx).Pm_NI.ToString("###0.00", K_TRANS.InfoCi)
        txtNI_Pex.Text = "  " & K_FILE_8.newDef(fx).Pex_NI.ToString("###0.00", K_TRANS.InfoCi)

        ' Reverse lookup over the 14 axis entries; if no entry matches the stored type, the combo
        ' keeps the selection left by the previously shown slot.
        For u1 As Short = 0 To 13
            If K_FILE_8.newDef(fx).Pic1_X = K_GRAPH.Get_XY_Type(u1) Then
                CboPic_1X.SelectedIndex = u1
                Exit For
            End If
        Next u1

        For u1 As Short = 0 To 13
            If K_FILE_8.newDef(fx).Pic1_Y = K_GRAPH.Get_XY_Type(u1) Then
                CboPic_1Y.SelectedIndex = u1
                Exit For
            End If
        Next u1

        For u1 As Short = 0 To 13
            If K_FILE_8.newDef(fx).Pic2_X = K_GRAPH.Get_XY_Type(u1) Then
                CboPic_2X.SelectedIndex = u1
                Exit For
            End If
        Next u1

        For u1 As Short = 0 To 13
            If K_FILE_8.newDef(fx).Pic2_Y = K_GRAPH.Get_XY_Type(u1) Then
                CboPic_2Y.SelectedIndex = u1
                Exit For
            End If
        Next u1

        ' Colours are stored as ARGB integers and shown as label text colours; clicking a label
        ' edits that colour.
        Lb_color_tests.ForeColor = Color.FromArgb(K_FILE_8.newDef(fx).SCol)
        Lb_color_mean.ForeColor = Color.FromArgb(K_FILE_8.newDef(fx).MCol)
        Lb_color_maximum.ForeColor = Color.FromArgb(K_FILE_8.newDef(fx).XCol)

        Select Case K_FILE_8.newDef(fx).Interpolation
            Case CURVE_DEFAULT
                CboInterpol.SelectedIndex = 1
            Case Else
                CboInterpol.SelectedIndex = 0
        End Select

        ' Re-applies the captions with leading spaces after each show.
        Chk_LEL.Text = "  " & K_TRANS.xInfo(623)
        Chk_LOC.Text = "  " & K_TRANS.xInfo(624)

        Chk_t1min.Checked = K_FILE_8.newDef(fx).show_t1min
        Chk_Pmax.Checked = K_FILE_8.newDef(fx).show_Pmax
        Chk_dPdt.Checked = K_FILE_8.newDef(fx).show_dPdt
        Chk_Kmax.Checked = K_FILE_8.newDef(fx).show_Kmax
        Chk_LEL.Checked = K_FILE_8.newDef(fx).show_LEL
        Chk_LOC.Checked = K_FILE_8.newDef(fx).show_LOC

        CboProc.Focus()
    End Sub


    ''' <summary>
    ''' Maps the new index to IgnSource as Read_Fields does, then shows the energy control for that
    ''' source. IE is then replaced by the energy of Kproc at slot K_GBL.fs whenever the two differ,
    ''' and the CboChem text is updated when the stored IE has changed.
    ''' </summary>
    Private Sub CboSource_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles CboSource.SelectionChangeCommitted
        If Not FormLoaded Then Exit Sub
        Dim prev_ign As Short
        Dim prev_IE As Single

        prev_ign = K_FILE_8.newDef(fx).IgnSource
        prev_IE = K_FILE_8.newDef(fx).IE

        Select Case CboSource.SelectedIndex
            Case 0 : K_FILE_8.newDef(fx).IgnSource = NONE
            Case 1 : K_FILE_8.newDef(fx).IgnSource = HIGH_ENERGY
            Case 2 : K_FILE_8.newDef(fx).IgnSource = WIRE
            Case 4 : K_FILE_8.newDef(fx).IgnSource = CONDUCTIVE
            Case 3 : K_FILE_8.newDef(fx).IgnSource = PERMANENT
        End Select

        Call Show_CboSource(K_FILE_8.newDef(fx).IgnSource, K_FILE_8.newDef(fx).IE)

        'changing 'Ignsource' gives changes in Energy (IE)
        If prev_IE <> K_FILE_8.Kproc(K_GBL.fs).IE Then

            K_FILE_8.newDef(fx).IE = K_FILE_8.Kproc(K_GBL.fs).IE

        End If

        If prev_IE <> K_FILE_8.newDef(fx).IE Then
            CboChem.Text = "  " + K_SUBS.Get_IE_string(K_FILE_8.newDef(fx).IE)
        End If

    End Sub


    ''' <summary>
    ''' Makes only the energy control for sSource visible; Read_Fields reads IE from whichever one
    ''' is visible. For high-energy, conductive and wire sources, it selects the first item whose
    ''' parsed energy equals iIE exactly (Single equality) and otherwise falls back to a fixed
    ''' index. Permanent and none keep their box text.
    ''' </summary>
    Private Sub Show_CboSource(ByVal sSource As Short, ByVal iIE As Single)
        Dim Found As Boolean = False
        Dim i As Integer

        IE_none.Visible = sSource = NONE
        CboChem.Visible = sSource = HIGH_ENERGY
        CboCond.Visible = sSource = CONDUCTIVE
        CboWire.Visible = sSource = WIRE
        IE_Perm.Visible = sSource = PERMANENT

        Select Case sSource

            Case HIGH_ENERGY
                For i = 0 To CboChem.Items.Count - 1
                    If K_SUBS.Get_IE(CboChem.Items(i).ToString) = iIE Then
                        CboChem.SelectedIndex = i
                        Found = True
                        Exit For
                    End If
                Next i
                If Not Found Then CboChem.SelectedIndex = iCboNone

            Case CONDUCTIVE
                For i = 0 To CboCond.Items.Count - 1
                    If K_SUBS.Get_IE(CboCond.Items(i).ToString) = iIE Then
                        CboCond.SelectedIndex = i
                        Found = True
                        Exit For
                    End If
                Next i
                If Not Found Then CboCond.SelectedIndex = iCboNone

            Case WIRE
                For i = 0 To CboWire.Items.Count - 1
                    If K_SUBS.Get_IE(CboWire.Items(i).ToString) = iIE Then
                        CboWire.SelectedIndex = i
                        Found = True
                        Exit For
                    End If
                Next i
                If Not Found Then CboWire.SelectedIndex = iCboChem

        End Select

    End Sub


    ''' <summary>
    ''' Formats a value scaled by type: type 3 divides by 10 with one decimal, type 4 by 100 with
    ''' two, and others use no decimals. For example, vv = 1234 gives 123.4, 12.34 and 1234, using
    ''' K_TRANS.InfoCi's separator.
    ''' </summary>
    Private Function Display_XPMax(ByVal type As Short, ByVal vv As Single) As String
        Select Case type
            Case 3
                Display_XPMax = (vv / 10.0F).ToString("##0.0", K_TRANS.InfoCi)
            Case 4
                Display_XPMax = (vv / 100.0F).ToString("#0.00", K_TRANS.InfoCi)
            Case Else
                Display_XPMax = vv.ToString("###0", K_TRANS.InfoCi)
        End Select
    End Function


    ''' <summary>
    ''' Saves the shown slot's controls into newDef before switching, so that edits made in several
    ''' slots survive until OK or close. Check_Fields only ever sees the slot shown when OK is
    ''' pressed.
    ''' </summary>
    Private Sub CboProc_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboProc.SelectionChangeCommitted
        If Not FormLoaded Then Exit Sub
        Dim cb As Integer = CboProc.SelectedIndex

        If fx <> cb Then
            Read_Fields(fx)
            fx = cb
            Show_newDef(fx)
        End If

    End Sub


    ''' <summary>
    ''' Colour changes go straight into newDef, with no Read_Fields step; Check_Different compares
    ''' SCol, MCol and XCol.
    ''' </summary>
    Private Sub lb_color_tests_Click(sender As Object, e As System.EventArgs) Handles Lb_color_tests.Click
        K_FILE_8.newDef(fx).SCol = Color_Select(K_FILE_8.newDef(fx).SCol)
        Lb_color_tests.ForeColor = Color.FromArgb(K_FILE_8.newDef(fx).SCol)
    End Sub

    Private Sub lb_color_mean_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lb_color_mean.Click
        K_FILE_8.newDef(fx).MCol = Color_Select(K_FILE_8.newDef(fx).MCol)
        Lb_color_mean.ForeColor = Color.FromArgb(K_FILE_8.newDef(fx).MCol)
    End Sub

    Private Sub lb_color_maximum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lb_color_maximum.Click
        K_FILE_8.newDef(fx).XCol = Color_Select(K_FILE_8.newDef(fx).XCol)
        Lb_color_maximum.ForeColor = Color.FromArgb(K_FILE_8.newDef(fx).XCol)
    End Sub

    ''' <summary>
    ''' Returns prev_color unless the dialog ends with OK; any exception is swallowed and also
    ''' yields prev_color. The dialog is shared through K_MAIN and is preset with sixteen custom
    ''' colours.
    ''' </summary>
    Private Function Color_Select(ByVal prev_color As Integer) As Integer
        ' chooses a new color
        Dim new_color As Integer = prev_color
        Try
            With K_MAIN.ColorDialog
                .AnyColor = True
                .AllowFullOpen = True
                .SolidColorOnly = False
                .Color = Color.FromArgb(prev_color)
                .CustomColors = New Integer(15) {&HFF0000, &HFF7700, &HFFDD00, &HBBFF00, &H66FF00, _
                            &HFF00, &HFFBB, &HFFFF, &HBBFF, &H99FF, &H66FF, &HFF, _
                            &H7700FF, &HFF00FF, &HFF00BB, &HFF0077}
                If .ShowDialog() = DialogResult.OK Then
                    new_color = .Color.ToArgb
                End If
            End With

        Catch ex As Exception
        End Try
        Return new_color
    End Function


    ''' <summary>
    ''' Fills the fixed lists whose item order defines the index mappings in Read_Fields and
    ''' Show_newDef: CboFuel (none, gas, dust), CboSource (none, high energy, wire, permanent,
    ''' conductive) and CboInterpol (log-Bezier, default).
    ''' </summary>
    Private Sub Init_cbo()

        CboFuel.Items.Clear()
        CboFuel.Items.Add(" -")
        CboFuel.Items.Add(" " + K_TRANS.xInfo(222))
        CboFuel.Items.Add(" " + K_TRANS.xInfo(140))

        CboSource.Items.Clear()
        CboSource.Items.Add("  -")

        ' The high-energy label depends on K_USER.igniters: two known names are matched without
        ' regard to case, a blank setting uses translated text, and any other value is shown as
        ' written.
        If K_USER.igniters.ToLowerInvariant.Contains("sobbe") Then
            CboSource.Items.Add("  SOBBE  " + K_TRANS.xInfo(63))
        ElseIf K_USER.igniters.ToLowerInvariant.Contains("simex") Then
            CboSource.Items.Add("  SIMEX  " + K_TRANS.xInfo(63))
        Else
            If K_USER.igniters.Trim = "" Then
                CboSource.Items.Add("  " + K_TRANS.xInfo(63))
            Else
                CboSource.Items.Add("  " + K_USER.igniters)
            End If
        End If

        CboSource.Items.Add("  EXIS  " + K_TRANS.xInfo(593))
        CboSource.Items.Add("  " + K_TRANS.xInfo(359))
        CboSource.Items.Add("  " + K_TRANS.xInfo(89))

        CboPic_1X.Items.Clear()
        CboPic_1Y.Items.Clear()
        CboPic_2X.Items.Clear()
        CboPic_2Y.Items.Clear()

        ' All four axis combos get the same 14 entries in Get_XY_Type order, so that index i
        ' always means Get_XY_Type(i) when reading and showing.
        For i As Integer = 0 To 13
            Dim isel As Short = K_GRAPH.Get_XY_Type(i)
            CboPic_1X.Items.Add("  " + K_GRAPH.Get_XY_cboLabel(isel))
            CboPic_1Y.Items.Add("  " + K_GRAPH.Get_XY_cboLabel(isel))
            CboPic_2X.Items.Add("  " + K_GRAPH.Get_XY_cboLabel(isel))
            CboPic_2Y.Items.Add("  " + K_GRAPH.Get_XY_cboLabel(isel))
        Next i

        CboInterpol.Items.Clear()
        CboInterpol.Items.Add("  " + K_TRANS.xInfo(631))
        CboInterpol.Items.Add("  " + K_TRANS.xInfo(288))
    End Sub

    ''' <summary>
    ''' Swaps to the hover image of the exit button; MouseLeave restores index 0.
    ''' </summary>
    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub


    ''' <summary>
    ''' Records the button and the grab point inside PnlMe; everything is ignored unless the global
    ''' movable flag is set.
    ''' </summary>
    Private Sub pnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        If Not movable Then Exit Sub

        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    ''' <summary>
    ''' Keeps the grab point under the cursor. For example, a grab at (20, 5) with the cursor at
    ''' screen (400, 300) gives Left 380 and Top 295.
    ''' </summary>
    Private Sub pnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If Not movable Then Exit Sub

        Select Case MouseButton
            Case MouseButtons.Left
                Me.Top = MousePosition.Y - CurrentPosition.Y
                Me.Left = MousePosition.X - CurrentPosition.X

            Case MouseButtons.None
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Clearing the button stops MouseMove from dragging until the next MouseDown.
    ''' </summary>
    Private Sub pnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If Not movable Then Exit Sub
        MouseButton = MouseButtons.None
    End Sub


End Class
