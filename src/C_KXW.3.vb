' Drives a calibration and spark-check form: the click handlers move caliState through idle,
' charge, value, calibrate, default and spark. They set the LED, relay, gate and enable check
' boxes for each state and request background work by assigning Tstep rather than doing it
' themselves. Show_VMON reads a monitor value through I_CAN, or simulates one, and shows it, plus
' a percentage of the setpoint chosen in Cbo_energy while sparking. The flags write_K321,
' write_pcb, write_param and param_loaded are raised by edits or file loads and lowered by write
' clicks, and Show_buttons turns them into button visibility. The rest loads, saves and prints
' parameter files and lets the form be dragged by PnlMe.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class C_KXW
    Inherits System.Windows.Forms.Form
    '
    '
    '
    '
    '
    '
    '
    '
    '
    '
    Private Function Show_VMON() As Boolean
        '
        Dim STO As Boolean
        '
        STO = False
        '
        If I_CAN.ReadFunTask(mi, 17825) Then
            '
            If VMON_cali = 3 Then
                ' The reading counts as successful once ReadFunTask(mi, 17825) succeeds, whatever
                ' VMON_cali holds. When not simulated, VMON is taken from I_CAN.comSingle.
                If Not K321_simulated Then
                    VMON = I_CAN.comSingle
                Else
                    ' The simulated value climbs by one on every call while a spark check runs and
                    ' falls back to 0 in any other state, so repeated polling gives a rising ramp.
                    If caliState = cSpark Then
                        VMON_sim = VMON_sim + 1
                    Else
                        VMON_sim = 0
                    End If
                    VMON = VMON_sim
                End If
                ' The format "###0" prints a whole number with no group separators, using the
                ' InfoCi culture.
                lb_current.Text = VMON.ToString("###0", K_TRANS.InfoCi)
            Else
                ' When VMON_cali is not 3 no value is shown, but the function still returns True.
                lb_current.Text = "?"
            End If
            '
            If caliState = cSpark And VMON_cali = 3 Then
                Dim RATIO As Double
                ' The percentage is the reading against the energy setpoint. For example, VMON 300
                ' with VMON_ctrl 445 (energy index 2) gives 67.4, shown as "67".
                RATIO = (VMON * 100 / VMON_ctrl)
                Lbs_percent_time.Text = RATIO.ToString("###0", K_TRANS.InfoCi)
                Lbs_percent_time1.Text = "percent [%]"
                Lbs_percent_time1.Visible = True
                Lbs_percent_time.Visible = True
            End If
            '
            STO = True
            '
        End If
        '
        Return STO
        '
    End Function
    '
    Private Sub Reset_caliState()
        '
        '    the resets
        '______________________________________________________________/
        '
        Chk_LED_HVGN.Checked = False
        Chk_LED_HVYE.Checked = False
        Chk_LED_WIRE.Checked = False
        Chk_LED_SES.Checked = False

        ' Every LED, relay, gate and enable box is cleared, which is the idle output pattern.
        ' caliState is left untouched, so callers set it themselves afterwards.
        Chk_REL_SNC.Checked = False
        Chk_REL_CNO.Checked = False
        Chk_GATE.Checked = False
        Chk_ENA.Checked = False
        '
        PnlIO.Enabled = True
        '
        CmdS_cancel.Visible = False
        '
        Cmd_Spark.Visible = True
        ' Both cancel paths reach this point, so the spark button is re-enabled here even though
        ' Cmd_Spark_Click disabled it.
        Cmd_Spark.Enabled = True
        '
        lbC_2.Visible = False
        txt_new.Visible = False
        '
        CmdHV_OK.Visible = False
        CmdHV_stop.Visible = False
        ' The idle button layout is restored, and the start tooltip goes back from "resume
        ' charging" to "new calibration".
        CmdHV_start.Visible = True
        ToolTip1.SetToolTip(CmdHV_start, "new calibration")
        CmdHV_default.Visible = True
        CmdHV_cancel.Visible = False
        '
    End Sub

    ''' <summary>
    ''' Turns the status byte into a label text and colour. Because bit 128 is tested before bit 64,
    ''' a state with both set (e.g. 192) shows "setup". errno is used only for the error text.
    ''' </summary>
    Private Sub Show_status(ByVal state As Byte, ByVal errno As Short)

        Dim stateColor As Color
        Dim mystate As String

        stateColor = ALL_GBL.Color_OK
        mystate = "ok"

        ' Any runtime error, for instance inside Get_Status_Text, skips to the next statement, so
        ' the label is still written with the last text that was assigned.
        On Error Resume Next

        If (ALL_GBL.BitisH(128, state)) Then
            stateColor = ALL_GBL.Color_Man
            mystate = "setup"
        ElseIf (ALL_GBL.BitisH(64, state)) Then
            stateColor = ALL_GBL.Color_Err
            mystate = K_SUBS.Get_Status_Text(errno)
        End If

        LbKXW.Text = mystate
        LbKXW.BackColor = stateColor

    End Sub

    ''' <summary>
    ''' Print and save follow param_loaded. Each write button follows its own flag: the flags are
    ''' raised by key presses or a file load and lowered when the matching write is requested.
    ''' </summary>
    Private Sub Show_buttons()
        '
        CmdParamPrint.Visible = param_loaded
        CmdParamPrint.Enabled = param_loaded
        CmdParamFileSave.Visible = param_loaded
        CmdParamFileSave.Enabled = param_loaded
        '
        CmdWritePcb.Visible = write_pcb
        CmdWriteK321.Visible = write_K321
        CmdWriteParam.Visible = write_param
        '
    End Sub
    ''' <summary>
    ''' The setup date is filled while GetDate returns Nothing for the setup field; after that, each
    ''' press fills the calibration date instead. Either way the K321 data is marked for writing.
    ''' </summary>
    Private Sub CmdNow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdNow.Click

        '
        If ALL_GBL.GetDate(TxtDate_setup.Text) = Nothing Then
            TxtDate_setup.Text = VB.Now.ToString("d", K_TRANS.InfoCi)
        Else
            TxtDate_cali.Text = VB.Now.ToString("d", K_TRANS.InfoCi)
        End If
        write_K321 = True

        Show_buttons()
        '
    End Sub


    ''' <summary>
    ''' The flag is cleared first so Show_buttons hides this button. Focus then moves to CmdExit,
    ''' and Tstep requests the write step.
    ''' </summary>
    Private Sub CmdWriteK321_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdWriteK321.Click

        write_K321 = False
        Show_buttons()
        CmdExit.Focus()
        Tstep = cWrite_Setup
        '
    End Sub


    ''' <summary>
    ''' Same pattern as the K321 write, but for the pcb fields Txt_nr and Txt_rev.
    ''' </summary>
    Private Sub CmdWritePcb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdWritePcb.Click

        '
        write_pcb = False
        Show_buttons()
        CmdExit.Focus()
        Tstep = cWrite_Pcb
        '
    End Sub


    Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Swaps the exit button image between index 1 on hover and index 0 when the mouse leaves.
    ''' </summary>
    Private Sub CmdExit_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.MouseEnter
        ' button exit
        '
        Me.CmdExit.ImageIndex = 1
        '
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.MouseLeave
        '
        Me.CmdExit.ImageIndex = 0
        '
    End Sub


    ''' <summary>
    ''' The gate time is stamped only when the box becomes checked. Unchecking keeps the last stamp.
    ''' </summary>
    Private Sub Chk_GATE_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chk_GATE.CheckedChanged
        '
        If (Chk_GATE.Checked) Then gate_time = ALL_GBL.RealTime(2)
        '
    End Sub
    
    ''' <summary>
    ''' Starting from idle needs a confirmation and bit 1 of kxw_StateIn (the safety switch in the
    ''' message). Starting from cValue resumes charging with no prompts. Any other state leaves
    ''' everything unchanged.
    ''' </summary>
    Private Sub CmdHV_start_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdHV_start.Click
        '
        Dim CMD As Boolean
        '
        CMD = False
        
        '
        If caliState = cIdle Then

            If (MsgBox("New calibration?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok) Then
                If ALL_GBL.BitisH(1, K_GBL.kxw_StateIn) Then
                    CMD = True
                Else
                    MsgBox("Safety switch must be closed!", MsgBoxStyle.Information)
                End If
            End If
            '
        ElseIf (caliState = cValue) Then
            '
            CMD = True
            '
        End If
        '
        If (CMD) Then
            ' Charge pattern: both relays and enable are on, gate is off and the IO panel is
            ' locked so the outputs cannot be changed by hand while charging.
            Chk_LED_HVGN.Checked = False
            Chk_LED_HVYE.Checked = False
            Chk_LED_WIRE.Checked = False
            Chk_LED_SES.Checked = False

            Chk_REL_SNC.Checked = True
            Chk_REL_CNO.Checked = True
            Chk_GATE.Checked = False
            Chk_ENA.Checked = True
            caliState = cCharge

            PnlIO.Enabled = False

            lbC_2.Visible = False
            txt_new.Visible = False

            CmdHV_OK.Visible = False
            CmdHV_stop.Visible = True
            CmdHV_start.Visible = False
            CmdHV_default.Visible = False
            CmdHV_cancel.Visible = True

            '
        End If
        '
    End Sub


    ''' <summary>
    ''' Only acts while charging. Enable and SNC drop, CNO stays on, and the state moves to cValue,
    ''' where txt_new and OK appear so a value can be entered.
    ''' </summary>
    Private Sub CmdHV_stop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdHV_stop.Click
        '
        If (caliState = cCharge) Then
            '
            Chk_LED_HVGN.Checked = False
            Chk_LED_HVYE.Checked = False
            Chk_LED_WIRE.Checked = False
            Chk_LED_SES.Checked = False
            '
            Chk_REL_SNC.Checked = False
            Chk_REL_CNO.Checked = True
            Chk_GATE.Checked = False
            Chk_ENA.Checked = False
            caliState = cValue

            lbC_2.Visible = True
            txt_new.Visible = True

            CmdHV_OK.Visible = True
            CmdHV_stop.Visible = False
            CmdHV_start.Visible = True
            ToolTip1.SetToolTip(CmdHV_start, "resume charging")
            CmdHV_default.Visible = False
            CmdHV_cancel.Visible = True

            '
        End If
        '
    End Sub


    ''' <summary>
    ''' Ignored while Sstep is above -1. Otherwise any state, including a half-finished charge, is
    ''' reset to idle.
    ''' </summary>
    Private Sub CmdHV_cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdHV_cancel.Click
        '
        If (Sstep > -1) Then Exit Sub
        Reset_caliState()
        caliState = cIdle
        '
    End Sub

    ''' <summary>
    ''' Only valid from cValue. The same constant cCalibrate is stored both as the state and as the
    ''' step request, with all outputs switched off first.
    ''' </summary>
    Private Sub CmdHV_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdHV_OK.Click
        '
        If (caliState = cValue) Then
            '
            Chk_LED_HVGN.Checked = False
            Chk_LED_HVYE.Checked = False
            Chk_LED_WIRE.Checked = False
            Chk_LED_SES.Checked = False
            '
            Chk_REL_SNC.Checked = False
            Chk_REL_CNO.Checked = False
            Chk_GATE.Checked = False
            Chk_ENA.Checked = False
            caliState = cCalibrate
            Tstep = cCalibrate
            '
        End If
        '
    End Sub


    ''' <summary>
    ''' Defaults can be requested only from idle and after confirmation. The work itself is left to
    ''' the step that handles cDefault.
    ''' </summary>
    Private Sub CmdHV_default_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdHV_default.Click
        '
        If (caliState = cIdle) Then
            If (MsgBox("Set default calibration values?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok) Then
                caliState = cDefault
                Tstep = cDefault
            End If
        End If
        '
    End Sub


    ''' <summary>
    ''' The button is disabled straight away so it cannot be clicked again while prompts are open.
    ''' Every path that does not start a spark check re-enables it, including a click in a non-idle
    ''' state.
    ''' </summary>
    Private Sub Cmd_Spark_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Spark.Click
        '
        '
        Cmd_Spark.Enabled = False
        Dim CMD As Boolean
        CMD = False
        '
        If caliState = cIdle Then
            If (MsgBox("Check Spark?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok) Then
                CMD = True
                'not forget the cable extension
                If ALL_GBL.BitisL(1, K_GBL.kxw_StateIn) Then
                    ' Bit 1 of kxw_StateIn low means the safety switch is open, so nothing starts.
                    MsgBox("Safety switch open!", MsgBoxStyle.Information)
                    Cmd_Spark.Enabled = True
                    CMD = False
                    Exit Sub
                End If

                '
                If ALL_GBL.BitisL(8, K_GBL.kxw_StateIn) And Not K321_simulated Then
                    MsgBox("Wire not connected!", MsgBoxStyle.Information)
                    Cmd_Spark.Enabled = True
                    CMD = False
                    Exit Sub
                End If
            End If
        End If
        '
        If CMD Then
            caliState = cSpark
            ' The simulated counter restarts at 0, so the percentage shown by Show_VMON begins
            ' from zero for each check.
            VMON_sim = 0
            Tstep = cSpark
        Else
            Cmd_Spark.Enabled = True
            '
        End If
        '
    End Sub


    ''' <summary>
    ''' Only acts during a spark check. If Control_Outputs returns False, the state stays cSpark and
    ''' the cancel button is shown again so it can be retried.
    ''' </summary>
    Private Sub CmdS_cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdS_cancel.Click
        '
        '
        If (caliState <> cSpark) Then Exit Sub
        Reset_caliState()
        If (Control_Outputs()) Then
            Cmd_Spark.Visible = True
            CmdS_cancel.Visible = False
            PnlIO.Enabled = True
            caliState = cIdle
            ' Tstep is set to the plain value 1 here, not a named constant.
            Tstep = 1
        Else
            CmdS_cancel.Visible = True
        End If
        '
    End Sub
    '
    Private Sub Cbo_energy_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cbo_energy.SelectedIndexChanged
        '
        With Cbo_energy
            ' Maps the energy index to the monitor setpoint used in the percentage. An index
            ' outside 0 to 5, such as -1 when the selection is cleared, keeps the old VMON_ctrl
            ' while the label is still rewritten.
            Select Case .SelectedIndex
                Case 0
                    VMON_ctrl = 200
                Case 1
                    VMON_ctrl = 345
                Case 2
                    VMON_ctrl = 445
                Case 3
                    VMON_ctrl = 629
                Case 4
                    VMON_ctrl = 890
                Case 5
                    VMON_ctrl = 995
            End Select
            ' A number is assigned to Text; Option Strict Off allows the implicit conversion.
            Lbs_setpoint.Text = VMON_ctrl
        End With
        '
    End Sub

    ''' <summary>
    ''' Packs the first four characters into one number by joining their hex codes. For example,
    ''' "AB" is padded to "  AB", giving "20204142" and 538984770. Text longer than four characters
    ''' loses everything past the fourth.
    ''' </summary>
    Private Function Characters_to_Long(ByVal itxt As String) As Long
        '
        Dim hextxt As String
        Dim temp As String
        On Error Resume Next
        temp = itxt.Trim
        hextxt = ""
        If temp.Length < 4 Then
            temp = temp.PadLeft(4, " ")
        End If
        hextxt = Hex(AscW(temp.Substring(0, 1)))
        hextxt = hextxt + Hex(AscW(temp.Substring(1, 1)))
        hextxt = hextxt + Hex(AscW(temp.Substring(2, 1)))
        hextxt = hextxt + Hex(AscW(temp.Substring(3, 1)))
        ' ToInt32 in base 16 reads eight hex digits as a signed value, so a first code of 0x80 or
        ' more gives a negative result. If conversion throws, On Error Resume Next leaves the
        ' function returning 0.
        Characters_to_Long = Convert.ToInt32(hextxt, 16)
        '
    End Function

    ''' <summary>
    ''' The prompt defaults to No, so pressing Enter does not write the parameters.
    ''' </summary>
    Private Sub CmdWriteParam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdWriteParam.Click
        '
        If (MsgBox("Write all parameters to CPU?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, LbMe.Text) = MsgBoxResult.Yes) Then
            Tstep = cSave_Param
        End If
        CmdExit.Focus()
        '
    End Sub

    ''' <summary>
    ''' Panels are disabled before the step runs. The parameter table is cleared and reassigned, and
    ''' the header gets fixed type 3, module 11 (the module number Param_File_Read is given),
    ''' release 9746, the current time and the user's plant and name.
    ''' </summary>
    Private Sub CmdLoadParam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdLoadParam.Click
        '
        Panels_enabled(False)

        C_GEN.KXW_Param_Clear()
        C_GEN.KXW_Param_Assignments()
        '
        C_GEN.KXW_Header.defined = True
        C_GEN.KXW_Header.TypeSel = 3
        C_GEN.KXW_Header.App_module = 11
        C_GEN.KXW_Header.App_release = 9746
        C_GEN.KXW_Header.Backup_date = VB.Now
        C_GEN.KXW_Header.company = K_USER.datPlant
        C_GEN.KXW_Header.signature = K_USER.datName

        Tstep = cLoad_Param
        CmdExit.Focus()
        '
    End Sub

    Private Sub CmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdReset.Click
        Tstep = cReset
        CmdExit.Focus()
        '
    End Sub
    '
    Private Sub Panels_enabled(ByVal state As Boolean)

        PnlIO.Enabled = state
        PnlK321.Enabled = state
        PnlParam.Enabled = state

    End Sub
    '
    Private Sub CmdParamPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdParamPrint.Click
        '
        Dim page_max As Integer
        CmdParamPrint.Enabled = False
        '
        page_max = 1 + VB.Int(C_GEN.KXW_Param_max / 40)
        K_PRINT.Print_Document(120, K_PARAM.Create_ParFilename(C_GEN.KXW_Header, C_GEN.KXW_Param), page_max)
        '
        CmdParamPrint.Enabled = True
        CmdExit.Focus()
        '
    End Sub

    ''' <summary>
    ''' The dialog starts at the last parameter file if it still exists, otherwise at a name built
    ''' from the current header. Whether a file was chosen is read from sOpen.ok after
    ''' Menu_Branch(1060).
    ''' </summary>
    Private Sub CmdParamfileOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdParamfileOpen.Click
        '
        Dim FileLoaded As Boolean = False
        On Error Resume Next
        '
        CmdParamfileOpen.Enabled = False
        '
        ALL_GBL.sOpen.Title = "Load a parameter-file"
        ALL_GBL.sOpen.DefaultExt = "par"
        ALL_GBL.sOpen.Filter = "*.par"
        If System.IO.File.Exists(K_USER.ParFile) Then
            ALL_GBL.sOpen.FileName = K_USER.ParFile
            ALL_GBL.sOpen.InitialDirectory = ALL_GBL.Get_Path(K_USER.ParFile)
        Else
            ALL_GBL.sOpen.FileName = K_PARAM.Create_ParFilename(C_GEN.KXW_Header, C_GEN.KXW_Param) + ".par"
            ALL_GBL.sOpen.InitialDirectory = ALL_GBL.myPath
        End If
        '
        K_SUBS.Menu_Branch(1060)
        '
        If (ALL_GBL.sOpen.ok) Then
            ' User_modified is raised only when the chosen path differs from the stored one.
            If (K_USER.ParFile <> ALL_GBL.sOpen.FileName) Then
                K_USER.ParFile = ALL_GBL.sOpen.FileName
                K_USER.User_modified = True
            End If
            FileLoaded = True
        End If

        If FileLoaded Then
            '
            C_GEN.KXW_Param_Clear()
            C_GEN.KXW_Param_Assignments()

            ' A failed read clears param_loaded and write_param, so Show_buttons hides print, save
            ' and the parameter write. A successful read shows them.
            If (K_PARAM.Param_File_Read(K_USER.ParFile, 11, C_GEN.KXW_Header, C_GEN.KXW_Param)) Then
                K_PRINT.myParFile = ALL_GBL.Get_FileName(K_USER.ParFile)
                param_loaded = True
                write_param = True
                MsgBox(K_USER.ParFile & vbCrLf + "Loaded.", MsgBoxStyle.Information)
            Else
                K_PRINT.myParFile = ""
                param_loaded = False
                write_param = False
                MsgBox("Cannot read:" + vbCrLf + K_USER.ParFile, MsgBoxStyle.Exclamation)
                '
            End If
            '
        End If
        '
        CmdParamfileOpen.Enabled = True
        Show_buttons()
        CmdExit.Focus()
        '
    End Sub

    Private Sub CmdParamfileSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdParamFileSave.Click
        '
        Dim FileSaved As Boolean = False


        ' Any error is skipped, so the save button is re-enabled and the buttons refreshed even if
        ' the save fails.
        On Error Resume Next
        '
        CmdParamFileSave.Enabled = False

        K_PARAM.Param_File_Save(C_GEN.KXW_Header, C_GEN.KXW_Param)

        '
        CmdParamFileSave.Enabled = True
        Show_buttons()
        CmdExit.Focus()
        '
    End Sub


    ''' <summary>
    ''' KeyDown fires for every key, including arrows and Tab, so just moving through the field
    ''' marks the K321 data for writing.
    ''' </summary>
    Private Sub TxtUnit_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtUnit.KeyDown

        write_K321 = True
        Show_buttons()

    End Sub

    Private Sub TxtSerial_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtSerial.KeyDown

        write_K321 = True
        Show_buttons()

    End Sub

    Private Sub TxtDate_setup_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtDate_setup.KeyDown

        write_K321 = True
        Show_buttons()

    End Sub

    Private Sub TxtName_setup_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtName_setup.KeyDown

        write_K321 = True
        Show_buttons()

    End Sub

    Private Sub TxtName_cali_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtName_cali.KeyDown

        write_K321 = True
        Show_buttons()

    End Sub

    Private Sub TxtDate_cali_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtDate_cali.KeyDown

        write_K321 = True
        Show_buttons()

    End Sub

    ''' <summary>
    ''' Edits to Txt_nr and Txt_rev raise write_pcb instead of write_K321.
    ''' </summary>
    Private Sub Txt_nr_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt_nr.KeyDown

        write_pcb = True
        Show_buttons()

    End Sub

    Private Sub Txt_rev_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt_rev.KeyDown

        write_pcb = True
        Show_buttons()

    End Sub

    ''' <summary>
    ''' Stores where inside PnlMe the press happened, so the drag can keep that point under the
    ''' cursor.
    ''' </summary>
    Private Sub pnlMe_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        '
        If (Not ALL_GBL.movable) Then Exit Sub
        MouseButton = eventArgs.Button
        CurrentPosition.X = eventArgs.X
        CurrentPosition.Y = eventArgs.Y
        '
    End Sub

    Private Sub pnlMe_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        '
        If (Not ALL_GBL.movable) Then Exit Sub
        Select Case MouseButton
            Case System.Windows.Forms.MouseButtons.Left
                ' The form position is the screen cursor minus the stored offset. For example, a
                ' press at (30,10) with the cursor at (500,300) gives Left 470 and Top 290. Other
                ' buttons are ignored.
                Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
            Case System.Windows.Forms.MouseButtons.Middle
            Case System.Windows.Forms.MouseButtons.Right
            Case System.Windows.Forms.MouseButtons.None
        End Select
        '
    End Sub
    Private Sub pnlMe_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        '
        If (Not ALL_GBL.movable) Then Exit Sub
        ' Clearing the button ends the drag, because MouseMove only moves the form while Left is
        ' stored.
        MouseButton = System.Windows.Forms.MouseButtons.None
        '
    End Sub
End Class
