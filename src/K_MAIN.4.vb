' Runs the main window: Load places it and sets up menus, the timer drives start-up and live
' status, and FormClosing saves settings and ends the process. Load clamps the saved position to
' the primary working area, applies viewer, simulated and access-right menu rules, and enables
' Timer_Main last. The first tick, seen by FormLoaded being False, does all panel and data
' initialisation. Later ticks poll the CAN buffer, blink the Trigger of the form picked by psw,
' track IOL readiness and refresh the status-bar readings through Show_Pz, Show_Pv and Show_RTD.
' Each tick disables the timer on entry and re-enables it on exit, so ticks never overlap.
Option Strict Off
Option Explicit On
Partial Friend Class K_MAIN
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' With On Error Resume Next, a failing step is skipped and the rest of the setup still runs.
    ''' </summary>
    Private Sub K_MAIN_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' The timer stays off and FormLoaded False so that the first tick, enabled at the end of
        ' Load, takes the initialisation branch.
        Timer_Main.Enabled = False
        Me.Visible = False
        ProcValid = False
        ProcRefresh = False
        ProcDefault = False
        FormLoaded = False

        movable = True
        psw = 10

        ' MainRight is taken from the designer bounds, before the stored position is applied.
        MainRight = (Me.Left + Me.Width)

        ' Position the windows according to user values
        MainWidth = Me.Width
        MainHeight = Me.Height

        MScreen = Screen.PrimaryScreen.WorkingArea
        ' A stored position of 0,0 is treated as none saved, so the window is centred with integer
        ' division: a 1920-wide area at 0 and width 800 give MainLeft = (1920 - 800) \ 2 = 560.
        If MainLeft = 0 And MainTop = 0 Then
            MainLeft = MScreen.Left + (MScreen.Width - MainWidth) \ 2
            MainTop = MScreen.Top + (MScreen.Height - MainHeight) \ 2
            User_modified = True
        End If
        ' Each correction sets User_modified, so the adjusted position is written back to the user
        ' file at close.
        If MainTop < MScreen.Top Then
            MainTop = MScreen.Top : User_modified = True
        End If
        ' A window taller than the area is pinned to the top edge; otherwise it is moved up until
        ' its bottom fits, e.g. top 0, height 1040, MainTop 900 and MainHeight 300 give MainTop =
        ' 1040 - 300 = 740.
        If MainHeight > MScreen.Height Then
            MainTop = MScreen.Top : User_modified = True
        ElseIf MainTop + MainHeight > MScreen.Top + MScreen.Height Then
            MainTop = MScreen.Top + MScreen.Height - MainHeight : User_modified = True
        End If
        If MainLeft < MScreen.Left Then
            MainLeft = MScreen.Left : User_modified = True
        End If
        ' Same rule horizontally: too wide pins it to the left edge, otherwise it is shifted left
        ' until its right edge fits.
        If MainWidth > MScreen.Width Then
            MainLeft = MScreen.Left : User_modified = True
        ElseIf MainLeft + MainWidth > MScreen.Left + MScreen.Width Then
            MainLeft = MScreen.Left + MScreen.Width - MainWidth : User_modified = True
        End If
        Me.Text = " TELTEFEN 8.0"
        Me.Top = MainTop
        Me.Left = MainLeft

        ' Vertical limits are 1% and 98% of the working-area height, e.g. 1040 gives 10.4 and
        ' 1019.2 before conversion to the variables' type.
        MaxTop = 0.01 * MScreen.Height
        MaxHeight = 0.98 * MScreen.Height

        'Assign all forms in the selected lingua
        Translate_Form()

        Set_Menus()

        Chk_windialog.Checked = Windows_Dialog

        'Read procedures in memory
        Procedures_Read()

        'Initialize all main buttons color to default
        Init_Panel_Color(PnlCmd, cMainCmds, cMainCmdsEnd, 6)

        'Disable menu in viewer mode
        MainMenu.Enabled = Not viewer
        ' In viewer mode both the menu bar and the command panel stay disabled.
        PnlCmd.Enabled = Not viewer

        'Initialize Main labels
        Sbp_Comm.BackColor = Color.Transparent
        PnlLOC.Visible = False
        PnlLEL.Visible = False
        PnlKmax.Visible = False
        PnldPdt.Visible = False
        PnlPmax.Visible = False

        Me.Refresh()
        layer_height = LbDate.Height
        ' Enabled only after every setting above, so the first tick sees a complete form.
        Timer_Main.Enabled = True
    End Sub

    ''' <summary>
    ''' Menus shown for viewer mode, the apparatus and the user's rights: at Load and after the
    ''' settings (K_SETT) close.
    ''' </summary>
    Private Sub Set_Menus()
        On Error Resume Next
        ' Three cases: viewer hides Check and System, simulated shows System enabled but hides
        ' Flow and CAN, and real hardware gates each menu by AccessRight indices 4, 5 and 6.
        If viewer Then
            MnuCheck.Visible = False
            MnuSystem.Visible = False
            TORDAVEX_message = 2
        ElseIf simulated Then
            MnuCheck.Visible = True
            MnuSystem.Visible = True : MnuSystem.Enabled = True
            MnuFlow.Visible = False
            MnuUpdate.Visible = AccessRight(5)
            MnuCAN.Visible = False
            MnuSetup.Visible = AccessRight(6)
            TORDAVEX_message = 2
        Else
            MnuCheck.Visible = True
            MnuSystem.Visible = AccessRight(4)
            ' Flow also needs uPnType = 1, and CAN also needs advSettings.
            MnuFlow.Visible = AccessRight(4) And uPnType = 1
            MnuFlash.Visible = AccessRight(5)
            MnuUpdate.Visible = AccessRight(5)
            MnuCAN.Visible = advSettings And AccessRight(4)
            MnuSetup.Visible = AccessRight(6)
            ' Only here can TORDAVEX_message be left below 2; the timer shows its message only
            ' when it reads 1.
            TORDAVEX_message = 0
        End If
        ' This overrides the AccessRight(5) result above. The flash menu becomes visible only from
        ' the timer, after the one-time TORDAVEX message.
        flash_module = 0
        MnuFlash.Visible = False
    End Sub

    ''' <summary>
    ''' Buttons are refreshed every time the form regains focus, for example after a modal dialog
    ''' closes.
    ''' </summary>
    Private Sub MyBase_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        Refresh_Buttons()
        Me.Refresh()
    End Sub

    Private Sub K_MAIN_FormClosing(ByVal eventSender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Reply As MsgBoxResult

        ' No confirmation when an exit or update was requested, or in viewer mode; Cancel keeps
        ' the form open.
        If do_exit Or do_update Or viewer Then
            Reply = MsgBoxResult.Ok
        Else
            Reply = MsgBox(xInfo(172), MsgBoxStyle.OkCancel + MsgBoxStyle.Question) ' "Exit ?"
        End If
        If Reply = MsgBoxResult.Ok Then
            ' The timer is stopped and FormLoaded cleared before saving, so no tick runs during
            ' shutdown.
            Timer_Main.Enabled = False
            FormLoaded = False

            psw = prev_psw

            ' A moved window marks the user file as changed, so its new position is saved.
            If MainTop <> Me.Top Then
                MainTop = Me.Top
                User_modified = True
            End If

            If MainLeft <> Me.Left Then
                MainLeft = Me.Left
                User_modified = True
            End If

            ' Users other than power 10 close CAN, may update the key file when FileVersion is
            ' 8000 and Check_Info agrees, and save the user file if changed.
            If myUser.power <> 10 Then
                CommClose_CAN()
                'Check if settings must be saved on magnetic key
                If Kglobal.FileVersion = 8000 AndAlso Check_Info() Then
                    KeyFile_Update(True, False, True, False, False, False, 0, 0, True)
                End If
                If User_modified Then
                    USER_Write_File()
                End If
            Else
                ' For power 10 the user file is written only when open_this_file is set, after
                ' DefFile and DefPath are restored; otherwise changes are not saved.
                If open_this_file <> "" Then
                    DefFile = prev_DefFile
                    DefPath = prev_DefPath
                    If User_modified Then USER_Write_File()
                End If
            End If
            ' do_update is cleared first, so if starting the updater throws, the close is
            ' cancelled and a later close proceeds normally.
            If do_update Then
                do_update = False
                Try
                    ' A missing updater shows a message, but the program still ends.
                    If System.IO.File.Exists(myPath & "Update_c.exe") Then
                        Dim updater As Process = Process.Start(myPath & "Update_c.exe", "#TELTEFEN8.exe")
                    Else
                        MsgBox(xInfo(570), MsgBoxStyle.Exclamation) 'Copy file <> %1 in <> %2
                    End If
                    FormLoaded = False
                    End
                Catch ex As Exception
                    MsgBox("'Update_c.exe'" & vbCrLf & vbCrLf & ex.Message & " ...  ", MsgBoxStyle.Exclamation)
                    e.Cancel = True
                End Try
            Else
                End
            End If
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub Timer_Main_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer_Main.Tick
        Dim start_counter As Long
        Dim condition As Boolean
        ' Disabled for the whole tick and re-enabled at the end, so a slow tick delays the next
        ' instead of re-entering.
        Timer_Main.Enabled = False

        ' First tick only: panels, tables, scales, curves and product data are initialised once,
        ' then FormLoaded is set.
        If Not (FormLoaded) Then
            ti = 0 : PageSelected = 1
            Show_MainPanels(PageSelected)

            ' Initialize Temperature with Package Data
            Init_Evaluation()
            Init_Preparation()
            Init_Procedures()
            Init_Results()

            ' Initialize KMax fgLkv menu and corresponding label
            Init_Table()
            ' Initialize Audit text and container
            Init_fgAudit()

            Init_Scale()

            Init_Screen_Curve()       'Reset the curve zone
            Init_Screen_Graph()    'Reset graphs
            Reset_previous()

            Product_Start()
            Show_KeyFile()
            Show_sbUser()

            ' 127 differs from the 0 and 1 that IOL_ready takes here, so the change check below
            ' fires on a later tick.
            prevIOL_ready = 127 'Force refresh in the next couple of timer commands
            SyncStat = 1
            ' StartDelay is a Now.Ticks deadline; readings wait until it passes.
            StartDelay = RealTime(2)
            FormLoaded = True
        Else

            ' psw = 10 is the state where the main form reads the CAN buffer itself; commState 0
            ' uses the simulated buffer.
            If psw = 10 Then
                If Not viewer Then
                    'Normal reconnection status at power up
                    If commState = 0 Then
                        CAN_ReadBuffer_Simulated()
                    Else
                        CAN_ReadBuffer()
                        'Polling machine parameters from CAN bus
                        If CAN.timeScan < Now.Ticks Then
                            CAN.timeScan = RealTime(0.5)
                            Scan_Machine()
                            comm = CAN.comm
                        End If

                        If TORDAVEX_message = 1 Then 'Oplyr only at or after TORDAVEX777709
                            ' Set to 2 before the message box, so the message appears only once,
                            ' after which the flash menu hidden by Set_Menus is shown.
                            TORDAVEX_message = 2
                            MsgBox("C_KMCA.mot = " & Hex(GetFun(80, &H202B)) & vbCrLf & xInfo(567) & "  " & Hex(37 * 256 + 41), MsgBoxStyle.Information)
                            MnuFlash.Visible = True
                        End If
                    End If
                End If
            ElseIf toggle_trigger Then
                toggle_trigger = False
                Select Case psw
                    Case 300
                        K_CAN.Trigger.BackColor = Color.Gray
                    Case 30
                        K_COM.Trigger.BackColor = Color.Gray
                    Case 320
                        C_TORDAVEX.Trigger.BackColor = Color.Gray
                    Case 325
                        C_KXW.Trigger.BackColor = Color.Gray
                    Case 330
                        C_TEC.Trigger.BackColor = Color.Gray
                    Case 340
                        C_IOL.Trigger.BackColor = Color.Gray
                    Case 70
                        K_NEXT.Trigger.BackColor = Color.Gray
                    Case 100
                        K_VARS.Trigger.BackColor = Color.Gray
                    Case 40
                        K_EXPORT.Trigger.BackColor = Color.Gray
                    Case 65
                        K_IO310.Trigger.BackColor = Color.Gray
                    Case 60
                        K_IO311.Trigger.BackColor = Color.Gray
                    Case 120
                        K_NXS310.Trigger.BackColor = Color.Gray
                    Case 130
                        K_NXS311.Trigger.BackColor = Color.Gray
                    Case 150
                        K_PIEZO.Trigger.BackColor = Color.Gray
                    Case 160
                        K_FLOW.Trigger.BackColor = Color.Gray
                End Select
            Else
                toggle_trigger = True
                Select Case psw
                    Case 300
                        K_CAN.Trigger.BackColor = Color.Yellow
                    Case 30
                        K_COM.Trigger.BackColor = Color.Yellow
                    Case 320
                        C_TORDAVEX.Trigger.BackColor = Color.Yellow
                    Case 325
                        C_KXW.Trigger.BackColor = Color.Yellow
                    Case 330
                        C_TEC.Trigger.BackColor = Color.Yellow
                    Case 340
                        C_IOL.Trigger.BackColor = Color.Yellow
                    Case 70
                        K_NEXT.Trigger.BackColor = Color.Yellow
                    Case 100
                        K_VARS.Trigger.BackColor = Color.Yellow
                    Case 40
                        K_EXPORT.Trigger.BackColor = Color.Yellow
                    Case 65
                        K_IO310.Trigger.BackColor = Color.Yellow
                    Case 60
                        K_IO311.Trigger.BackColor = Color.Yellow
                    Case 120
                        K_NXS310.Trigger.BackColor = Color.Yellow
                    Case 130
                        K_NXS311.Trigger.BackColor = Color.Yellow
                    Case 150
                        K_PIEZO.Trigger.BackColor = Color.Yellow
                    Case 160
                        K_FLOW.Trigger.BackColor = Color.Yellow
                End Select
            End If

            'Check IOL Stabilisation time
            If Not (viewer) Then
                ' The buffer is read here only when psw <> 10, because the psw = 10 branch above
                ' already read it this tick.
                If psw <> 10 Then
                    'Wait reception data from IOL
                    If commState = 0 Then
                        CAN_ReadBuffer_Simulated()
                    Else
                        CAN_ReadBuffer()
                    End If
                End If
                ' IOL handling needs module 80 valid and SyncStat 1; in simulated comms IOL_ready
                ' is forced to 1.
                If CanMod(80).valid And SyncStat = 1 Then
                    If commState = 0 Then IOL_ready = 1
                    ' A flash ID containing "BOOT" disables System and Check and shows the yellow
                    ' boot notice.
                    If GetFlashID(GetFunInt(80, &H202A)).Contains("BOOT") Then
                        MnuSystem.Enabled = False
                        MnuCheck.Enabled = False
                        Sbp_IOL.BackColor = LMixYellow 'Yellow
                        Sbp_IOL.Text = xInfo(566) ' "IOL in Boot mode"
                    Else
                        If IOL_ready = 0 Then
                            ' Ticks are 100 ns, so dividing by 10000000 gives elapsed seconds; 5.6
                            ' s since IOL_time gives 19 - 5.6 = 13.4, stored as 13. Once it goes
                            ' negative the countdown disappears and System is enabled.
                            start_counter = 19 - (Now.Ticks - IOL_time) / 10000000
                            If start_counter >= 0 Then
                                Sbp_IOL.Text = xInfo(266) & "  (" & start_counter & ")" '  "IOL not ready ("
                                MnuSystem.Enabled = False
                            Else
                                Sbp_IOL.Text = xInfo(266) '  "IOL not ready ("
                                MnuSystem.Enabled = True
                            End If
                            Sbp_IOL.BackColor = LMixYellow 'Yellow
                            Sbp_Comm.BackColor = LMixYellow 'Yellow
                            MnuCheck.Enabled = False
                        End If
                    End If
                    ' Acts only when IOL_ready changes: going to 0 clears the readings, any other
                    ' value clears the IOL notice, enables the menus and restarts the 2-tick-unit
                    ' StartDelay deadline.
                    If prevIOL_ready <> IOL_ready Then
                        prevIOL_ready = IOL_ready
                        If IOL_ready = 0 Then
                            Reset_previous()
                            Sbp_Pz.Text = ""
                            Sbp_Pv.Text = ""
                            Sbp_RTD.Text = ""
                            Refresh_Buttons()
                        Else
                            Sbp_IOL.Text = ""
                            Sbp_IOL.BackColor = Color.Transparent
                            MnuSystem.Enabled = True
                            MnuCheck.Enabled = True
                            StartDelay = RealTime(2)
                        End If
                    End If

                    ' Readings are shown only when the IOL is ready and StartDelay has passed.
                    If IOL_ready = 1 And Now.Ticks > StartDelay Then
                        condition = False
                        'Show IOL status
                        If prevLVA_status <> LVA_status And LVA_status_valid Then
                            prevLVA_status = LVA_status : condition = True
                        End If
                        If prevLVB_status <> LVB_status And LVB_status_valid Then
                            prevLVB_status = LVB_status : condition = True
                        End If

                        If prevPz_status <> Pz_status And Pz_status_valid And IOL_Pz Then
                            prevPz_status = Pz_status : condition = True
                        End If

                        If prevPv_status <> Pv_status And Pv_status_valid And IOL_Pv Then
                            prevPv_status = Pv_status : condition = True
                        End If
                        If prevTx_status <> Tx_status And Tx_status_valid And RTD Then
                            prevTx_status = Tx_status : condition = True
                        End If
                        ' Pz is shown only in psw 10: uPnType 1 shows the placeholder when the
                        ' status is not 1, while 0 and 2 show "---"; other types leave it
                        ' untouched.
                        If (psw = 10) Then
                            Select Case uPnType
                                Case 1
                                    Show_Pz(True) 'Mandatory + keep previous
                                Case 0
                                    Show_Pz(False) 'Mandatory + delete
                                Case 2
                                    Show_Pz(False) 'Mandatory + delete
                            End Select
                        Else
                            Sbp_Pz.Text = ""
                            ' Resetting prevPz to 0 makes the next Show_Pz repaint once the
                            ' reading is more than 60 away from 0.
                            prevPz = 0
                        End If
                        ' For Pv, uPnType 0 shows "---", while 1 and 2 show "Pv ?" when the status
                        ' is not 1.
                        If (psw = 10) Then
                            Select Case uPnType
                                Case 1
                                    Show_Pv(True) 'Mandatory + keep previous
                                Case 0
                                    Show_Pv(False) 'Mandatory + delete
                                Case 2
                                    Show_Pv(True) 'Mandatory + keep previous
                            End Select
                        Else
                            Sbp_Pv.Text = ""
                            prevPv = 0
                        End If
                        ' Temperature is also shown in psw 70, with the placeholder for all three
                        ' types.
                        If (psw = 10) Or (psw = 70) Then
                            Select Case uPnType
                                Case 1
                                    Show_RTD(True) 'Mandatory + keep previous
                                Case 0
                                    Show_RTD(True)
                                Case 2
                                    Show_RTD(True)
                            End Select
                        Else
                            Sbp_RTD.Text = ""
                            prevTx = 0
                        End If

                        ' Refresh_Remote gets True only on ticks where readings were processed.
                        Refresh_Remote(True)
                    Else
                        Refresh_Remote(False)
                    End If
                Else
                    Refresh_Remote(False)
                End If
                ' Under Mono a modal dialog disables this form, and the menu item then reads as disabled.
                If Not MnuSystem.Enabled And Me.Enabled Then
                    ' MnuSystem is re-enabled when module 88 or 0 is valid, even without the IOL.
                    MnuSystem.Enabled = (CanMod(88).valid Or CanMod(0).valid)
                End If

                ' Sbp_Comm colour acts as a state: error clears when module 80, 88 or 0 is valid;
                ' yellow clears once Sbp_IOL is transparent; transparent turns to error when none
                ' is valid. Each change refreshes the buttons.
                If Sbp_Comm.BackColor = Color_Err Then
                    If CanMod(80).valid Or CanMod(88).valid Or CanMod(0).valid Then
                        Sbp_Comm.BackColor = Color.Transparent
                        Refresh_Buttons()
                    End If
                ElseIf Sbp_Comm.BackColor = LMixYellow Then
                    If Sbp_IOL.BackColor = Color.Transparent Then
                        Sbp_Comm.BackColor = Color.Transparent
                        Refresh_Buttons()
                    End If
                ElseIf Sbp_Comm.BackColor = Color.Transparent Then
                    If Not ((CanMod(80).valid Or CanMod(88).valid Or CanMod(0).valid)) Then
                        Sbp_Comm.BackColor = Color_Err
                        Refresh_Buttons()
                    ElseIf Not (CmdNext.Visible) Then
                        Refresh_Buttons()
                    End If
                End If
            Else
                Refresh_Remote(False)
            End If
        End If
        Timer_Main.Enabled = True
    End Sub

    ''' <summary>
    ''' Repaints Sbp_Pv only when PBv moves more than 0.6 from the last shown value: with 1013.2
    ''' shown, 1013.6 is ignored and 1014.0 repaints, rounded to an integer.
    ''' </summary>
    Private Sub Show_Pv(ByVal mandatory As Boolean)
        On Error Resume Next
        If IOL_Pv And Pv_status_valid Then
            If Pv_status = 1 Then
                If PBv < (prevPv - 0.6) Or PBv > (prevPv + 0.6) Then
                    prevPv = PBv
                    Sbp_Pv.Text = prevPv.ToString("####0", InfoCi) & xInfo(626)
                End If
                ' Sea-level pressure by the standard barometric formula, with Altitude in metres:
                ' 900 at 1000 m gives 900 / 0.977443^5.255 ≈ 1014.6. It is recomputed from prevPv
                ' on every call.
                Dim y0 As Double = prevPv / (1 - 0.0065 * Altitude / 288.15) ^ 5.255
                Sbp_Pv.ToolTipText = xInfo(29) & " = " & NumInfo(y0) & xInfo(626)
            Else
                ' A status other than 1 shows "Pv ?" when mandatory, else "---"; prevPv is reset
                ' so a later valid reading repaints.
                If mandatory Then
                    Sbp_Pv.ToolTipText = "" : Sbp_Pv.Text = "Pv ?" : prevPv = 0
                Else
                    Sbp_Pv.ToolTipText = "" : Sbp_Pv.Text = "---" : prevPv = 0
                End If
            End If
        Else
            ' With the sensor absent or its status invalid, the field and tooltip are blanked.
            Sbp_Pv.ToolTipText = "" : Sbp_Pv.Text = "" : prevPv = 0
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as Show_Pv with a threshold of 60 on PAz, shown divided by 1000 with one
    ''' decimal: 101325 shows "101.3", and repaints only below 101265 or above 101385.
    ''' </summary>
    Private Sub Show_Pz(ByVal mandatory As Boolean)
        On Error Resume Next
        If IOL_Pz And Pz_status_valid Then
            If Pz_status = 1 Then
                If PAz < (prevPz - 60) Or PAz > (prevPz + 60) Then
                    prevPz = PAz
                    Sbp_Pz.Text = (prevPz / 1000).ToString("##0.0", InfoCi) & xInfo(600)
                End If
            Else
                If mandatory Then
                    Sbp_Pz.Text = xInfo(650) & " ?" : prevPz = 0
                Else
                    Sbp_Pz.Text = "---" : prevPz = 0
                End If
            End If
        Else
            Sbp_Pz.Text = "" : prevPz = 0
        End If
    End Sub

    ''' <summary>
    ''' Same scheme for the temperature Tx with a 0.6 threshold and integer format; when mandatory,
    ''' an invalid status shows xInfo(455) alone.
    ''' </summary>
    Private Sub Show_RTD(ByVal mandatory As Boolean)
        On Error Resume Next
        If RTD And Tx_status_valid Then
            If Tx_status = 1 Then
                If Tx < (prevTx - 0.6) Or Tx > (prevTx + 0.6) Then
                    prevTx = Tx
                    Sbp_RTD.Text = Tx.ToString("###0", InfoCi) & xInfo(604)
                End If
            Else
                If mandatory Then
                    Sbp_RTD.Text = xInfo(455) : prevTx = 0
                Else
                    Sbp_RTD.Text = "---" : prevTx = 0
                End If
            End If
        Else
            Sbp_RTD.Text = "" : prevTx = 0
        End If
    End Sub

End Class
