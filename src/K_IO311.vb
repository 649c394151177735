' Drives an I/O test form that polls a CAN-connected device each time the Trigger control's back
' color changes. It shows the device's input bits as colored labels and pictures, and writes the
' checked boxes to function 9300 as an output bit word. On load the form is disabled and
' positioned; the first paint scales control positions to the panel size and sets FormLoaded,
' which gates polling. The handler first walks Sstep through a start-up sequence (command 600, a
' status wait, clearing outputs), then loops Tstep through display, read, write and pressure
' update. Closing while exitmode is set is put off until the handler has sent command 616.
Imports VB = Microsoft.VisualBasic
Imports System.Math

Friend Class K_IO311
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cursor offset inside PnlMe captured at mouse-down; the drag keeps this point under the
    ''' cursor.
    ''' </summary>
    Private CurrentPosition As New Point()
    ''' <summary>
    ''' Button held since mouse-down on PnlMe; None means no drag is in progress, and it is only
    ''' reset on mouse-up.
    ''' </summary>
    Private MouseButton As MouseButtons = MouseButtons.None
    ''' <summary>
    ''' K_GBL.psw as it was on load; written back to psw when the form really closes.
    ''' </summary>
    Private prev_psw As Integer
    ''' <summary>
    ''' Set once command 600 has been sent; while it is set and I_CAN.comm = 1, closing is cancelled
    ''' and turned into a reset request.
    ''' </summary>
    Private exitmode As Boolean = False
    ''' <summary>
    ''' Raised by a cancelled close; the next polling pass sends command 616 and closes the form
    ''' once that send succeeds.
    ''' </summary>
    Private reset_request As Boolean = False
    ''' <summary>
    ''' False until the first paint has laid out controls; the polling handler does nothing while it
    ''' is False, and closing resets it so a reopened form lays out again.
    ''' </summary>
    Private FormLoaded As Boolean = False
    ''' <summary>
    ''' Re-entrancy guard: a back-color change raised while a pass is running is ignored instead of
    ''' interleaving with it.
    ''' </summary>
    Private TriggerBusy As Boolean = False
    Private ll As Integer
    Private mm As Integer
    ''' <summary>
    ''' Target passed as the first argument to every I_CAN call; with mm = 10 it works out to 80
    ''' plus I_CAN.Clay.
    ''' </summary>
    Private mi As Integer
    ''' <summary>
    ''' Start-up step: 1 to 5 run once in order, then -1 hands over to Tstep.
    ''' </summary>
    Private Sstep As Integer
    ''' <summary>
    ''' Cycle step: 0 until start-up ends, then 1, 9, 20, 22 and back to 1.
    ''' </summary>
    Private Tstep As Integer
    ''' <summary>
    ''' Horizontal and vertical scale of Pnl_IO against a 1093 by 677 design layout.
    ''' </summary>
    Private Xf As Double
    Private Yf As Double
    ''' <summary>
    ''' Centres of the design layout and the actual panel; controls are placed relative to the
    ''' centre so scaled layouts stay centred.
    ''' </summary>
    Private M0 As Double
    Private M1 As Double
    ''' <summary>
    ''' Tracks whether the AV pulse has started; AV_on_time holds its end as returned by RealTime(1)
    ''' and is compared with Now.Ticks.
    ''' </summary>
    Private AV_on_flag As Boolean

    Private AV_on_time As Long
    Private trigger_time As Long
    ''' <summary>
    ''' Counts completed cycles up to 3; below 3 the input word is treated as &amp;H7F and the
    ''' output boxes are locked.
    ''' </summary>
    Private IO_valid As Integer

    Private Sub K_IO311_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' With On Error Resume Next, a failing statement is skipped and the rest of the setup
        ' still runs.
        On Error Resume Next

        ' psw is switched to 60 for the life of this form and restored in FormClosing.
        prev_psw = K_GBL.psw
        psw = 60

        ll = I_CAN.Clay
        mm = 10
        mi = 8 * mm + ll

        ' Aligns the form's top and right edges with MainTop and MainRight.
        Top = MainTop
        Left = MainRight - Width

        ALL_GBL.Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4)
        ALL_GBL.Init_Panel_Color(PnlCmd, cSettMe, cSettMeEnd, 7)

        CmdExit.Left = PnlMe.Width - CmdExit.Width - 6
        CmdExit.Visible = True

        Make_transparent(ComIcon)

        LbNote.Text = xInfo(182) & vbCrLf & xInfo(183)
        LbMe.Text = xInfo(264)

        Chk_TEMP.Text = xInfo(333)
        Chk_IGAS.Text = xInfo(329)
        Chk_AIR.Text = xInfo(326)
        Chk_PUMP.Text = xInfo(332)
        Chk_VAC.Text = xInfo(334)
        Chk_MIX.Text = xInfo(330)
        Chk_EV.Text = xInfo(328)
        Chk_MZ.Text = xInfo(331)
        Chk_AV.Text = xInfo(327)
        Chk_ZG.Text = xInfo(335)
        I_SES.Text = xInfo(456)

        FB_igniters.Text = xInfo(181)
        FB_supply.Text = xInfo(184)

        I_BU1.Text = xInfo(233)
        I_BU2.Text = xInfo(234)
        I_BU3.Text = xInfo(235)

        LbO_AV_SUC.Text = xInfo(27)
        I_SES_R.Text = xInfo(456)

        ToolTip1.SetToolTip(ComIcon, xInfo(318))

        ' The form stays disabled until start-up step 5 has cleared the outputs, so no box can be
        ' clicked before then.
        Enabled = False
        TriggerBusy = False

        AV_on_flag = False
        AV_on_time = Now.Ticks
        trigger_time = Now.Ticks
        IO_valid = 0
        ' Starts the start-up sequence at step 1 with the cycle idle.
        Sstep = 1 : Tstep = 0

        I_CAN.comm = 1
        FormLoaded = False
    End Sub

    Private Sub K_IO_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Runs the layout only on the first paint after load; later paints return at once.
        If FormLoaded Then Exit Sub
        FormLoaded = True

        Xf = Me.Pnl_IO.Width / 1093
        Yf = Me.Pnl_IO.Height / 677
        ' When both scales are under 1.1, the designer positions are kept and M0 and M1 are not
        ' computed; the adjust methods are not called on this path.
        If Xf < 1.1 And Yf < 1.1 Then Exit Sub
        ' The width scale is damped by 1.08; if only the height grew, Xf is 1 and controls just
        ' shift by the difference between the centres. Example: a panel 2186 wide gives Xf = 2 /
        ' 1.08 ≈ 1.852.
        If Xf >= 1.1 Then Xf /= 1.08 Else Xf = 1
        M0 = 1093 / 2
        M1 = Me.Pnl_IO.Width / 2

        ' Arguments are design-layout coordinates. Continuing the example with M0 = 546.5 and M1 =
        ' 1093, Chk_PUMP's left of 119 becomes 1093 - 1.852 × 427.5 ≈ 301, and with Yf = 2 (height
        ' 1354) its top of 140 becomes 280.
        ChkAdjust(Chk_PUMP, 119, 140) 'O_PUMP
        ChkAdjust(Chk_MZ, 119, 200) 'O_MZ

        ChkAdjust(Chk_EV, 308, 290) 'O_EV
        ChkAdjust(Chk_MIX, 308, 260) 'O_MIX

        ChkAdjust(Chk_VAC, 308, 170) 'O_VAC
        ChkAdjust(Chk_AIR, 308, 230) 'O_AIR
        ChkAdjust(Chk_IGAS, 308, 200) 'O_IGAS
        ChkAdjust(Chk_TEMP, 308, 140) 'O_TEMP
        ChkAdjust(Chk_AV, 119, 170) 'O_AV
        ChkAdjust(Chk_ZG, 119, 230) 'O_ZG
        LblAdjust(LbO_AV_SUC, 119, 260) 'O_AV_SUC
        LblAdjust(I_SES, 164, 377)
        LblAdjust(I_SES_R, 948, 85)
        LblAdjust(I_BU3, 948, 115)
        LblAdjust(I_BU2, 948, 145)
        LblAdjust(I_BU1, 948, 175)
        LblAdjust(FB_supply, 497, 95)
        LblAdjust(FB_igniters, 62, 377)
    End Sub

    ''' <summary>
    ''' Maps a design x by its distance from the design centre, scaled by Xf, around the actual
    ''' centre; y is scaled from the top by Yf.
    ''' </summary>
    Private Sub ChkAdjust(ByRef ctrl As CheckBox, ByVal cLeft As Integer, ByVal cTop As Integer)
        ctrl.Left = CInt(M1 - Xf * (M0 - cLeft))
        ctrl.Top = CInt(Yf * cTop)
    End Sub

    ''' <summary>
    ''' Same mapping as ChkAdjust, applied to labels.
    ''' </summary>
    Private Sub LblAdjust(ByRef ctrl As Label, ByVal cLeft As Integer, ByVal cTop As Integer)
        ctrl.Left = CInt(M1 - Xf * (M0 - cLeft))
        ctrl.Top = CInt(Yf * cTop)
    End Sub

    Private Sub K_IO_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Once command 600 has been sent and communication is up, the close is cancelled. The
        ' polling handler then sends 616, clears exitmode and calls Close again, which takes the
        ' Else branch.
        If exitmode And I_CAN.comm = 1 Then
            reset_request = True
            e.Cancel = True
        Else
            ' Clearing FormLoaded also stops later polling passes from acting.
            FormLoaded = False
            exitmode = False
            psw = prev_psw
        End If
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
        Select Case kea.KeyCode
            ' Escape goes through Close, so it follows the same deferred-close rule.
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
        End Select
    End Sub

    ''' <summary>
    ''' One polling pass, run on each change of Trigger's back color. A pass does at most one step
    ''' of the start-up or cycle state machine, so each I_CAN request and its result fall in
    ''' separate passes. A failed send or read leaves the step unchanged, and it is retried on the
    ''' next pass.
    ''' </summary>
    Private Sub Trigger_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trigger.BackColorChanged

        ' With On Error Resume Next, an error skips only the faulting statement, so TriggerBusy is
        ' still cleared at the end.
        On Error Resume Next

        Dim KB As Boolean
        Dim state_out As Integer
        Dim state_in As Integer

        If Not FormLoaded Then Exit Sub

        If TriggerBusy Then Exit Sub
        TriggerBusy = True

        ' Passes with any other commState do nothing, including the communication-icon
        ' bookkeeping.
        If I_CAN.commState = 2 Or I_CAN.commState = 0 Then

            ' A pending close takes priority over both state machines.
            If reset_request Then
                If I_CAN.SendCommand(mi, 3, 616, 0) Then
                    reset_request = False
                    exitmode = False
                    Me.Close()
                End If
                GoTo Trigger_BackColorChanged_exit
            End If

            If Sstep > 0 Then
                Select Case Sstep
                    ' Step 1 only lets one pass go by before the first command is sent.
                    Case 1
                        Sstep += 1
                    Case 2
                        If I_CAN.SendCommand(mi, 3, 600, 0) Then
                            exitmode = True
                            Sstep += 1
                        End If
                    Case 3
                        ' When commState is 0 the status wait is skipped; otherwise the step
                        ' repeats until BitisH reports mask 16 in comByte.
                        If I_CAN.commState <> 0 Then
                            If I_CAN.ReadFunTask(mi, 4126) Then
                                If BitisH(16, I_CAN.comByte) Then Sstep += 1
                            Else
                                GoTo Trigger_BackColorChanged_exit
                            End If
                        Else
                            Sstep += 1
                        End If
                    Case 4
                        ' Writes the output word 1, the MASTER bit that step 20 always sets, and
                        ' unchecks every box to match.
                        TORDAVEX_StateOut = 1
                        If I_CAN.SendFunTask(mi, 9300, TORDAVEX_StateOut) Then
                            Chk_TEMP.Checked = False
                            Chk_IGAS.Checked = False
                            Chk_PUMP.Checked = False
                            Chk_VAC.Checked = False
                            Chk_MIX.Checked = False
                            Chk_AIR.Checked = False
                            Chk_ZG.Checked = False
                            Chk_MZ.Checked = False
                            Chk_EV.Checked = False
                            Chk_AV.Checked = False
                            Sstep = 5
                        Else
                            GoTo Trigger_BackColorChanged_exit
                        End If
                    Case 5
                        ' IO_valid restarts at 0, so the first three cycles use the &H7F input
                        ' word and keep the boxes locked.
                        IO_valid = 0
                        Enabled = True

                        Sstep = -1 : Tstep = 1
                End Select
                GoTo Trigger_BackColorChanged_exit
            End If

            If Tstep > 0 Then
                Select Case Tstep
                    Case 1
                        ' &H7F is used until IO_valid passes 2, which means after three complete
                        ' passes through step 22. Until then the display does not use TORDAVEX_StateIn.
                        state_in = &H7F
                        If IO_valid > 2 Then state_in = TORDAVEX_StateIn
                        ' Masks 1, 2, 4, 8, 16, 32 and 64 are tested with BitisL and mask 128 with
                        ' BitisH; I_SES and I_SES_R share mask 1.
                        KB = BitisL(1, state_in)
                        If KB Then I_SES.BackColor = LMixGreen Else I_SES.BackColor = cIO_off
                        If KB Then I_SES_R.BackColor = LMixGreen Else I_SES_R.BackColor = cIO_off
                        KB = BitisL(64, state_in)
                        If KB Then FB_igniters.BackColor = LMixGreen Else FB_igniters.BackColor = cIO_off
                        KB = BitisH(128, state_in)
                        If KB Then FB_supply.BackColor = LMixGreen Else FB_supply.BackColor = cIO_off
                        KB = BitisL(2, state_in)
                        If KB Then I_BU2.BackColor = LMixGreen Else I_BU2.BackColor = cIO_off
                        KB = BitisL(4, state_in)
                        If KB Then I_BU1.BackColor = LMixGreen Else I_BU1.BackColor = cIO_off
                        KB = BitisL(8, state_in)
                        If KB Then I_BU3.BackColor = LMixGreen Else I_BU3.BackColor = cIO_off

                        ' Masks 16 and 32 toggle each side's open and closed pictures; the
                        ' right-side picture also decides in step 20 whether MIX, EV and AV may be
                        ' used.
                        KB = BitisL(16, state_in)
                        Pic_left_open.Visible = Not (KB)
                        Pic_left_closed.Visible = KB
                        KB = BitisL(32, state_in)
                        Pic_right_open.Visible = Not (KB)
                        Pic_right_closed.Visible = KB

                        Tstep = 9
                    Case 9
                        ' Reloads the device's current output word, so step 20 compares against
                        ' what the device holds rather than only what was last sent.
                        If I_CAN.ReadFunTask(mi, 9300) Then
                            TORDAVEX_StateOut = I_CAN.comShort
                            Tstep = 20
                        Else
                            GoTo Trigger_BackColorChanged_exit
                        End If
                    Case 20
                        ' armig is False while the right-side open picture shows, that is when
                        ' BitisL(32) was false in step 1; MIX, EV and AV are then disabled and
                        ' left out of the word even if checked.
                        Dim armig As Boolean = True
                        If Pic_right_open.Visible Then armig = False
                        ' The output word starts with only MASTER (1), and each checked box adds
                        ' its bit. Example: TEMP and PUMP checked gives 1 + 512 + 1024 = 1537.
                        state_out = 0
                        state_out = SetBit(1, state_out) 'MASTER
                        state_in = &H7F
                        If IO_valid > 2 Then state_in = TORDAVEX_StateIn
                        ' During the first three cycles, or when BitisH reports mask 1, every box
                        ' is disabled and unchecked, so the word sent is just 1.
                        If IO_valid < 3 Or BitisH(1, state_in) Then
                            Chk_TEMP.Enabled = False
                            Chk_IGAS.Enabled = False
                            Chk_PUMP.Enabled = False
                            Chk_VAC.Enabled = False
                            Chk_MIX.Enabled = False
                            Chk_AIR.Enabled = False
                            Chk_ZG.Enabled = False
                            Chk_MZ.Enabled = False
                            Chk_EV.Enabled = False
                            Chk_AV.Enabled = False
                            Chk_TEMP.Checked = False
                            Chk_IGAS.Checked = False
                            Chk_PUMP.Checked = False
                            Chk_VAC.Checked = False
                            Chk_MIX.Checked = False
                            Chk_AIR.Checked = False
                            Chk_ZG.Checked = False
                            Chk_MZ.Checked = False
                            Chk_EV.Checked = False
                            Chk_AV.Checked = False
                        Else
                            Chk_TEMP.Enabled = True
                            Chk_IGAS.Enabled = True
                            Chk_PUMP.Enabled = True
                            Chk_VAC.Enabled = True
                            Chk_AIR.Enabled = True
                            Chk_MIX.Enabled = armig
                            Chk_EV.Enabled = armig
                            Chk_AV.Enabled = armig
                            Chk_ZG.Enabled = True
                            Chk_MZ.Enabled = True
                        End If
                        If Chk_TEMP.Checked Then
                            state_out = SetBit(512, state_out) 'TEMP
                            Chk_TEMP.BackColor = LMixGreen
                        Else
                            Chk_TEMP.BackColor = cIO_off
                        End If
                        If Chk_IGAS.Checked Then
                            state_out = SetBit(256, state_out) 'IGAS
                            Chk_IGAS.BackColor = LMixGreen
                        Else
                            Chk_IGAS.BackColor = cIO_off
                        End If
                        If Chk_PUMP.Checked Then
                            state_out = SetBit(1024, state_out) 'PUMP
                            Chk_PUMP.BackColor = LMixGreen
                        Else
                            Chk_PUMP.BackColor = cIO_off
                        End If
                        If Chk_VAC.Checked Then
                            state_out = SetBit(64, state_out) 'VAC
                            Chk_VAC.BackColor = LMixGreen
                        Else
                            Chk_VAC.BackColor = cIO_off
                        End If
                        If Chk_MIX.Checked And armig Then
                            state_out = SetBit(32, state_out) 'MIX
                            Chk_MIX.BackColor = LMixGreen
                        Else
                            Chk_MIX.BackColor = cIO_off
                        End If
                        If Chk_AIR.Checked Then
                            state_out = SetBit(128, state_out) 'AIR
                            Chk_AIR.BackColor = LMixGreen
                        Else
                            Chk_AIR.BackColor = cIO_off
                        End If
                        If Chk_EV.Checked And armig Then
                            state_out = SetBit(2, state_out) 'EV
                            Chk_EV.BackColor = LMixGreen
                        Else
                            Chk_EV.BackColor = cIO_off
                        End If
                        If Chk_MZ.Checked Then
                            state_out = SetBit(16, state_out) 'MZ
                            Chk_MZ.BackColor = LMixGreen
                        Else
                            Chk_MZ.BackColor = cIO_off
                        End If
                        If Chk_ZG.Checked Then
                            state_out = SetBit(8, state_out) 'ZG
                            Chk_ZG.BackColor = LMixGreen
                        Else
                            Chk_ZG.BackColor = cIO_off
                        End If


                        ' AV is a timed pulse: the first pass sets bit 4 and records the end time,
                        ' and the bit stays set until Now.Ticks passes it. After that the box is
                        ' unchecked and bit 4 cleared, and the next pass takes the Else branch and
                        ' resets AV_on_flag.
                        If Chk_AV.Checked And armig Then
                            If Not AV_on_flag Then
                                AV_on_flag = True
                                AV_on_time = RealTime(1)
                                state_out = SetBit(4, state_out) 'AV
                            ElseIf Now.Ticks > AV_on_time Then
                                Chk_AV.Checked = False
                                state_out = ClrBit(4, state_out) 'AV
                            Else
                                state_out = SetBit(4, state_out) 'AV
                            End If
                            Chk_AV.BackColor = LMixGreen
                            LbO_AV_SUC.BackColor = LMixGreen
                        Else
                            AV_on_flag = False
                            Chk_AV.BackColor = cIO_off
                            LbO_AV_SUC.BackColor = cIO_off
                        End If

                        ' The word is sent only when it differs from the known device state. If
                        ' the send fails, Tstep stays 20 and the word is rebuilt from the boxes on
                        ' the next pass.
                        If TORDAVEX_StateOut = state_out Then
                            Tstep = 22
                        Else
                            If I_CAN.SendFunTask(mi, 9300, state_out) Then
                                TORDAVEX_StateOut = state_out
                                Tstep = 22
                            End If
                        End If
                    Case 22
                        ' Each reading is shown only when its flags mark it valid and its status
                        ' is 1; otherwise the label keeps its last text.
                        If IOL_Pv And Pv_status_valid And Pv_status = 1 Then
                            LPV_actual.Text = PBv.ToString("####0", InfoCi)
                        End If

                        If IOL_Pz And Pz_status_valid And Pz_status = 1 Then
                            ' PAz is divided by 1000 and shown with one decimal; for example,
                            ' 12345 gives 12.3.
                            LPZ_actual.Text = (PAz / 1000).ToString("##0.0", InfoCi)
                        End If

                        ' Stops at 3, the first value that passes the > 2 test used for the input
                        ' word.
                        If IO_valid < 3 Then IO_valid += 1

                        Tstep = 1
                End Select
            End If

Trigger_BackColorChanged_exit:
            ' commCnt counts consecutive passes where I_CAN.comm is not 1, capped at 2. The icon
            ' appears on the third such pass and stays until comm returns to 1, which resets the
            ' count and hides the icon.
            If I_CAN.comm <> 1 Then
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
        TriggerBusy = False
    End Sub

    Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub CmdExit_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.MouseEnter
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

    ''' <summary>
    ''' Dragging works only while movable is set; the grab offset is stored relative to PnlMe.
    ''' </summary>
    Private Sub pnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        If Not movable Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub pnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If Not movable Then Exit Sub
        Select Case MouseButton
            Case MouseButtons.Left
                ' Places the form so the stored offset stays under the cursor while the left
                ' button is held.
                Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
            Case MouseButtons.None
                Exit Sub
        End Select
    End Sub

    Private Sub pnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If Not movable Then Exit Sub
        MouseButton = MouseButtons.None
    End Sub
End Class
