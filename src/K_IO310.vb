' Shows a panel of input states as coloured labels and pictures and lets the user switch four
' outputs with checkboxes, all driven by a step machine that runs on each BackColorChanged event
' of Trigger. Load fills texts, disables the form and arms the startup sequence; the first Paint
' rescales the layout and sets FormLoaded, which lets the trigger handler start. Startup (Sstep 1
' to 5) sends command 600, may wait for a status bit, clears the outputs and enables the form,
' after which the I/O cycle (Tstep 1, 9, 20, 22) repeats. While exitmode is set, closing is
' cancelled and turned into a reset request that the trigger handler sends before closing again.
' The global psw is saved on load and restored on the final close.
Option Strict Off
Option Explicit On
Friend Class K_IO310
	Inherits System.Windows.Forms.Form
	
	'all coordinates are related to 1152 x 680
	
	Private CurrentPosition As New System.Drawing.Point
	Private MouseButton As System.Windows.Forms.MouseButtons = System.Windows.Forms.MouseButtons.None
	
    ''' <summary>
    ''' Value of the global psw on entry, restored when the form finally closes.
    ''' </summary>
    Private prev_psw As Integer
	
    ''' <summary>
    ''' Set once command 600 has been accepted; while it is set and comm = 1, closing is cancelled
    ''' so that command 616 can be sent first.
    ''' </summary>
    Private exitmode As Boolean = False
    Private reset_request As Boolean = False
    Private FormLoaded As Boolean = False
    ''' <summary>
    ''' Re-entry guard so one trigger event is processed at a time.
    ''' </summary>
    Private TriggerBusy As Boolean = False
	
    Private ll, mm, mi As Integer
    ''' <summary>
    ''' Sstep drives the startup sequence and is -1 once it has finished; Tstep drives the repeating
    ''' I/O cycle and is 0 until startup ends.
    ''' </summary>
    Private Sstep, Tstep As Integer

    ''' <summary>
    ''' Scale factors of Pnl_IO against a 1093 x 600 reference layout.
    ''' </summary>
    Private Xf, Yf As Double
    ''' <summary>
    ''' Horizontal centres of the reference layout (M0) and of the real panel (M1), used to scale
    ''' positions about the centre.
    ''' </summary>
    Private M0, M1 As Double

    ''' <summary>
    ''' Tracks whether the Chk_AV output pulse has started, so AV_on_time is taken only on the first
    ''' tick.
    ''' </summary>
    Private AV_on_flag As Boolean
    Private AV_on_time As Long
    Private trigger_time As Long

    ''' <summary>
    ''' Counts completed I/O cycles up to 3; below 3 the inputs are treated as not yet valid.
    ''' </summary>
    Private IO_valid As Integer


    Private Sub K_IO310_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        ' psw is switched to 65 for as long as this form is open.
        prev_psw = psw
        psw = 65

        ll = Clay
        mm = 10
        ' With mm = 10 the address is 80 plus Clay, e.g. Clay = 3 gives mi = 83; every command in
        ' this form goes to mi.
        mi = (8 * mm) + ll

        Top = MainTop
        ' Aligns the form's right edge with MainRight.
        Left = MainRight - Me.Width

        Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4)
        Init_Panel_Color(PnlCmd, cSettMe, cSettMeEnd, 7)

        CmdExit.Left = PnlMe.Width - CmdExit.Width - 6
        CmdExit.Visible = True
		
        Make_transparent(Me.ComIcon)
		
        LbNote.Text = xInfo(182) & vbCrLf & xInfo(183)
        LbMe.Text = xInfo(264)
		
        Me.Chk_EV.Text = xInfo(328)
        Me.Chk_MZ.Text = xInfo(331)
        Me.Chk_AV.Text = xInfo(327)
        Me.Chk_ZG.Text = xInfo(335)
        I_SES.Text = xInfo(456)

        FB_igniters.Text = xInfo(181)
        FB_supply.Text = xInfo(184)

        I_BU1.Text = xInfo(233)
        I_BU2.Text = xInfo(234)
        I_BU3.Text = xInfo(235)
        I_SES_R.Text = xInfo(456)
		
        ToolTip1.SetToolTip(Me.ComIcon, xInfo(318))
		
        ' The form stays disabled until step 5 of the startup sequence enables it.
        Me.Enabled = False
		
        TriggerBusy = False
        AV_on_flag = False

        AV_on_time = Now.Ticks
        trigger_time = Now.Ticks
		
        IO_valid = 0
        Sstep = 1
        Tstep = 0
		
        comm = 1
        ' Cleared so that the first Paint does the layout and only then does the trigger handler
        ' start working.
        FormLoaded = False
		
    End Sub

    Private Sub K_IO_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        ' Layout runs once per opening; later paints return here.
        If FormLoaded Then Exit Sub
        FormLoaded = True
		
        Xf = Pnl_IO.Width / 1093
        Yf = Pnl_IO.Height / 600

        ' If neither factor reaches 1.1 the controls keep their designer positions.
        If Xf < 1.1 And Yf < 1.1 Then Exit Sub
		
        ' Example: a 1300 wide panel gives 1300 / 1093 = 1.189, divided by 1.08 gives Xf = 1.101;
        ' below 1.1 Xf becomes 1 and only the centre shift applies.
        If Xf >= 1.1 Then
            Xf = Xf / 1.08
        Else
            Xf = 1
        End If
				
        M0 = 1093 / 2
        M1 = Pnl_IO.Width / 2
		
        ChkAdjust(Me.Chk_MZ, 138, 226)		
        ChkAdjust(Me.Chk_EV, 329, 226)				
        ChkAdjust(Me.Chk_AV, 329, 196)		
        ChkAdjust(Me.Chk_ZG, 138, 196)		
	
		
        LblAdjust(I_SES_R, 948, 85)
        LblAdjust(I_BU3, 948, 115)
        LblAdjust(I_BU2, 948, 145)
        LblAdjust(I_BU1, 948, 175)

        LblAdjust(I_SES, 231, 315)
        LblAdjust(FB_SES_310, 138, 166)
        LblAdjust(FB_supply, 492, 103)
        LblAdjust(FB_igniters, 17, 349)
		
    End Sub
    Private Sub ChkAdjust(ByRef ctrl As Windows.Forms.CheckBox, ByVal cLeft As Integer, ByVal cTop As Integer)
        ' Scales the distance from the reference centre and places it about the panel centre; with
        ' Xf = 1.101, M1 = 650 and cLeft = 138, Left = 650 - 1.101 * 408.5, about 200.
        ctrl.Left = M1 - Xf * (M0 - cLeft)
        ctrl.Top = Yf * cTop
    End Sub
    Private Sub LblAdjust(ByRef ctrl As Windows.Forms.Label, ByVal cLeft As Integer, ByVal cTop As Integer)
        ctrl.Left = M1 - Xf * (M0 - cLeft)
        ctrl.Top = Yf * cTop
    End Sub
    Private Sub K_IO_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		
        ' After a cancelled close, the trigger handler sends 616, clears exitmode and calls Close
        ' again, which then takes the Else branch.
        If exitmode And comm = 1 Then
            reset_request = True
            e.Cancel = True
        Else
            FormLoaded = False
            exitmode = False
            psw = prev_psw
        End If
		
    End Sub	
	
    ''' <summary>
    ''' Escape closes the form and Enter is ignored; because MyBase.OnKeyDown is not called, the
    ''' form's KeyDown event is not raised.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
        '*** KeyDown-Ereignis abfangen ***'
        Dim eKeyCode As System.Windows.Forms.Keys = kea.KeyCode
        Select Case eKeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
        End Select
    End Sub
	
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''' end of general subs ''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	
    Private Sub Trigger_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trigger.BackColorChanged
		
        ' With Resume Next a failing line is skipped, so TriggerBusy is still cleared at the end.
        On Error Resume Next

        If FormLoaded = False Then Exit Sub
        If TriggerBusy Then Exit Sub
		
        TriggerBusy = True

        ' Nothing runs unless commState is 0 or 2, and the communication icon is not updated
        ' either.
        If commState = 2 Or commState = 0 Then
			
            ' A pending reset takes priority over all steps and is retried on each tick until
            ' SendCommand succeeds.
            If reset_request Then
                If SendCommand(mi, 3, 616, 0) Then
                    reset_request = False
                    exitmode = False
                    Me.Close()
                End If
                GoTo Trig_end
            End If
			
            ' Only one startup step runs per tick, and the I/O cycle waits until Sstep becomes -1.
            If Sstep > 0 Then
                Select Case Sstep
                    ' Step 1 only advances, giving one tick of delay before the first command.
                    Case 1
                        Sstep = Sstep + 1
                    Case 2
                        ' exitmode is set only once the command is accepted, so closing before
                        ' that closes directly.
                        If SendCommand(mi, 3, 600, 0) Then
                            exitmode = True
                            Sstep = Sstep + 1
                        End If
                    Case 3
                        ' With commState 0 the status check is skipped; otherwise step 3 repeats
                        ' until the read succeeds and BitisH reports mask 16 of comByte.
                        If commState <> 0 Then
                            If ReadFunTask(mi, 4126) Then
                                If BitisH(16, comByte) Then
                                    Sstep = Sstep + 1
                                Else
                                    GoTo Trig_end
                                End If
                            Else
                                GoTo Trig_end
                            End If
                        Else
                            Sstep = Sstep + 1
                        End If
						
                    Case 4 ' clear all outputs
                        ' Outputs are cleared by writing 1, and the checkboxes are reset to match;
                        ' on failure the step repeats.
                        TORDAVEX_StateOut = 1
                        If SendFunTask(mi, 9300, TORDAVEX_StateOut) = True Then
                            Chk_ZG.Checked = False
                            Chk_MZ.Checked = False
                            Chk_EV.Checked = False
                            Chk_AV.Checked = False
                            Sstep = 5
                        Else
                            GoTo Trig_end
                        End If

                    Case 5
                        IO_valid = 0
                        Me.Enabled = True
                        ' Ends startup and starts the I/O cycle at its display step.
                        Sstep = -1
                        Tstep = 1
						
                End Select ' sSstep
                GoTo Trig_end
            End If ' sStep > 0

			
            If Tstep > 0 Then
                Dim ii As Integer
                Dim ss As Boolean

                Select Case Tstep
                    Case 1


                        ' Until three full cycles have completed (IO_valid > 2), the fixed pattern
                        ' &H7F is shown instead of TORDAVEX_StateIn.
                        ii = &H7F
                        ' &H7F also feeds the sync check in step 20, which keeps the outputs
                        ' locked during the first cycles.
                        If IO_valid > 2 Then ii = TORDAVEX_StateIn

                        'SES  -  excavator
                        ss = BitisL(1, ii)
                        ' The same input result colours three labels: I_SES, I_SES_R and
                        ' FB_SES_310.
                        If ss Then
                            I_SES.BackColor = LMixGreen
                        Else
                            I_SES.BackColor = cIO_off
                        End If
						
                        If ss Then
                            I_SES_R.BackColor = LMixGreen
                        Else
                            I_SES_R.BackColor = cIO_off
                        End If

                        If ss Then
                            FB_SES_310.BackColor = LMixGreen
                        Else
                            FB_SES_310.BackColor = cIO_off
                        End If
						
						
                        'supply - igniters
                        ss = BitisL(64, ii)
                        If ss Then
                            FB_igniters.BackColor = LMixGreen
                        Else
                            FB_igniters.BackColor = cIO_off
                        End If
						
                        'supply - general
                        ss = BitisH(128, ii)
                        If ss Then
                            FB_supply.BackColor = LMixGreen
                        Else
                            FB_supply.BackColor = cIO_off
                        End If

                        'bucket tooth
                        ss = BitisL(2, ii)
                        If ss Then
                            I_BU2.BackColor = LMixGreen
                        Else
                            I_BU2.BackColor = cIO_off
                        End If

                        'bucket shovel
                        ss = BitisL(4, ii)
                        If ss Then
                            I_BU1.BackColor = LMixGreen
                        Else
                            I_BU1.BackColor = cIO_off
                        End If

                        'bucket tilting dist
                        ss = BitisL(8, ii)
                        If ss Then
                            I_BU3.BackColor = LMixGreen
                        Else
                            I_BU3.BackColor = cIO_off
                        End If

                        'emergency left
                        ss = BitisL(16, ii)
                        ' Exactly one picture of each emergency pair is visible; step 20 reads
                        ' Pic_right_open.Visible, so this step must run first in each cycle.
                        Pic_left_open.Visible = Not ss
                        Pic_left_closed.Visible = ss
						
                        'emergency right
                        ss = BitisL(32, ii)
                        Pic_right_open.Visible = Not ss
                        Pic_right_closed.Visible = ss
						
                        Tstep = 9
						
                    Case 9
                        If ReadFunTask(mi, 9300) Then
                            ' The device's current output word is stored so step 20 sends only
                            ' when its new word differs.
                            TORDAVEX_StateOut = comShort
                            Tstep = 20
                        Else
                            GoTo Trig_end
                        End If
						
                    Case 20


                        ss = True
                        ' Chk_EV and Chk_AV may be set only while the right emergency picture is
                        ' not shown as open.
                        If Pic_right_open.Visible Then ss = False
						
                        Dim oo As Integer = 0
                        ' Bit 1 is always part of the output word; EV adds 2, AV 4, ZG 8 and MZ
                        ' 16. Example: ZG and MZ checked gives 1 + 8 + 16 = 25.
                        oo = SetBit(1, oo)
												
                        'sync
                        ii = &H7F
                        If IO_valid > 2 Then ii = TORDAVEX_StateIn

                        ' Before three cycles, or when BitisH reports bit 1 of the inputs, all
                        ' checkboxes are disabled and unchecked, so the word sent is 1.
                        If IO_valid < 3 Or BitisH(1, ii) Then
                            Chk_ZG.Enabled = False
                            Chk_MZ.Enabled = False
                            Chk_EV.Enabled = False
                            Chk_AV.Enabled = False

                            Chk_ZG.Checked = False
                            Chk_MZ.Checked = False
                            Chk_EV.Checked = False
                            Chk_AV.Checked = False
                        Else
                            Chk_ZG.Enabled = True
                            Chk_MZ.Enabled = True
                            Chk_EV.Enabled = ss
                            Chk_AV.Enabled = ss

                        End If

						
                        If Chk_EV.Checked And ss Then
                            oo = SetBit(2, oo)
                            Chk_EV.BackColor = LMixGreen
                        Else
                            Chk_EV.BackColor = cIO_off
                        End If
						
                        If Chk_MZ.Checked Then
                            oo = SetBit(16, oo)
                            Chk_MZ.BackColor = LMixGreen
                        Else
                            Chk_MZ.BackColor = cIO_off
                        End If

                        If Chk_ZG.Checked Then
                            oo = SetBit(8, oo)
                            Chk_ZG.BackColor = LMixGreen
                        Else
                            Chk_ZG.BackColor = cIO_off
                        End If

                        If Chk_AV.Checked And ss Then
                            ' On the first tick the deadline comes from RealTime(1); once
                            ' Now.Ticks passes it the box is unchecked and bit 4 dropped, and the
                            ' next tick resets AV_on_flag.
                            If AV_on_flag = False Then
                                AV_on_flag = True
                                AV_on_time = RealTime(1)
                                oo = SetBit(4, oo)
                            Else
                                If Now.Ticks > AV_on_time Then
                                    Chk_AV.Checked = False
                                    oo = ClrBit(4, oo)
                                Else
                                    oo = SetBit(4, oo)
                                End If
										
                            End If
							
                            Chk_AV.BackColor = LMixGreen
							
                        Else
                            AV_on_flag = False
                            Chk_AV.BackColor = cIO_off
                        End If

                        If TORDAVEX_StateOut = oo Then
                            Tstep = 22
                        Else
                            ' If the send fails Tstep stays 20 and the word is rebuilt and sent
                            ' again on the next tick.
                            If SendFunTask(mi, 9300, oo) Then
                                TORDAVEX_StateOut = oo
                                Tstep = 22
                            End If
                        End If

						
                    Case 22
                        ' IO_valid stops at 3, so after three full cycles the real
                        ' TORDAVEX_StateIn is shown.
                        If IO_valid < 3 Then IO_valid = IO_valid + 1
						
                        Tstep = 1
						
                End Select
            End If
			
Trig_end:
		
            ' The icon appears on the third tick in a row with comm other than 1 (commCnt counts
            ' 1, 2, 3, then is held at 2) and is hidden as soon as comm returns to 1.
            If comm <> 1 Then
                commCnt = commCnt + 1
                If commCnt > 2 Then
                    commCnt = 2
                    Me.ComIcon.Visible = True
                End If
            Else
                commCnt = 0
                Me.ComIcon.Visible = False
            End If

        End If

        TriggerBusy = False

    End Sub
	
    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
	
    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        CmdExit.ImageIndex = 1
    End Sub
	
    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub
	
    Private Sub pnlMe_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        ' Dragging by PnlMe is allowed only while the global movable is set.
        If movable = False Then Exit Sub
        MouseButton = e.Button
        ' Stores the grab offset inside the panel so the grabbed point stays under the cursor
        ' while moving.
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub
	
    Private Sub pnlMe_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If movable = False Then Exit Sub
        Select Case MouseButton
            ' Only the left button moves the form; the offset is taken from the screen cursor
            ' position.
            Case System.Windows.Forms.MouseButtons.Left
                With System.Windows.Forms.Cursor.Position
                    Me.Top = .Y - CurrentPosition.Y
                    Me.Left = .X - CurrentPosition.X
                End With
            Case System.Windows.Forms.MouseButtons.None
                Exit Sub
        End Select
				
    End Sub
	
    Private Sub pnlMe_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If movable = False Then Exit Sub
        ' Ends the drag, so later moves without a button press do nothing.
        MouseButton = Windows.Forms.MouseButtons.None
    End Sub
	
	
End Class
