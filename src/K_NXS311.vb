' Presents a settings dialog in which every value is edited on tmp_ copies of global settings and
' nothing reaches the globals until OK. Load copies the globals into the copies and shows them.
' Clicking a value label opens a range-checked input through NewSettings. A changed Pi or Pz
' recomputes Pe. A trigger control's colour changes drive a two-step read of temperature control
' and Tw from the device over I_CAN. OK and closing both call CheckSettings, which also pulls the
' checkbox states into the copies. WriteSettings then commits to the globals and sends device-held
' values.
#Region "Imports"
#End Region

#Region ""
Friend Class K_NXS311
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' Cursor offset inside PnlMe captured on MouseDown, so the form keeps the same grab point
    ''' while dragged.
    ''' </summary>
    Private CurrentPosition As Point = New Point()
    ''' <summary>
    ''' Button held during a drag; None means no drag is in progress.
    ''' </summary>
    Private MouseButton As MouseButtons = MouseButtons.None
    ''' <summary>
    ''' Value of the global psw before this form set it to 130, restored only when the close
    ''' actually goes ahead.
    ''' </summary>
    Dim prev_psw As Integer
    Dim mi As Integer
    ''' <summary>
    ''' Polling step for Trigger_BackColorChanged: 0 reads temperature control, 1 reads Tw, and 2 or
    ''' more does nothing.
    ''' </summary>
    Dim Rstep As Integer
    ''' <summary>
    ''' Staged copies of the global settings; the dialog edits these, and only WriteSettings copies
    ''' them back.
    ''' </summary>
    Dim tmp_PumpSett As Boolean
    Dim tmp_TempCtrl As Boolean
    Dim tmp_tsSett As Single
    Dim tmp_PiSett As Single
    Dim tmp_PeSett As Single
    Dim tmp_PzSett As Single
    Dim tmp_TwSett As Single
    Dim tmp_tiSett As Single
    Dim tmp_tpSett As Single
    Dim tmp_tdiMax As Single
    ''' <summary>
    ''' Re-entrancy guard so one trigger handler run finishes its device read before another starts.
    ''' </summary>
    Dim trigger_busy As Boolean = False
    ''' <summary>
    ''' Stays False during initialisation so trigger events arriving before the controls are filled
    ''' are ignored.
    ''' </summary>
    Dim FormLoaded As Boolean = False
#End Region

#Region " new Windows Code "
    Private Sub K_NXS311_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        FormLoaded = False
        prev_psw = psw
        psw = 130
        mi = 80

        CmdExit.Left = Me.Width - CmdExit.Width - 10
        Me.Top = MainTop
        Me.Left = MainRight - Me.Width

        Me.BackColor = cSettForm
        Init_Panel_Color(PnlMe, cNextCmds, cNextCmdh, 4)
        Init_Panel_Color(PnlCmd, cNextCmds, cNextCmdh, 7)

        LbMe.Text = xInfo(480) & "    " & xInfo(616) '"settings (NXS 3.11)"

        LbClean.Text = xInfo(353)
        LbCtrl.Text = xInfo(91)
        LbPress.Text = xInfo(406)
        ChkPump.Text = xInfo(111) & "    "
        ChkTempCtrl.Text = xInfo(520) & "    "
        LbTwDef.Text = xInfo(522)
        LbTdiMaxDefa.Text = xInfo(656) & " = " & xInfo(114)
        LbtiDefa.Text = xInfo(657) & " = " & xInfo(115)
        LbtpDefa.Text = xInfo(658) & " = " & xInfo(116)
        LbPiDefa.Text = xInfo(642) & " = " & xInfo(109)
        LbPzDefa.Text = xInfo(650) & " = " & xInfo(110)
        LbPeDefa.Text = xInfo(638) & " = " & xInfo(107)

        Lbtdi.Text = xInfo(656)
        LbPz.Text = xInfo(650)
        LbPi.Text = xInfo(642)
        LbPe.Text = xInfo(638)
        Lbta.Text = xInfo(654)
        Lbtv.Text = xInfo(661)
        Lbtd.Text = xInfo(655)
        LbPd.Text = xInfo(637)
        LbPex.Text = xInfo(641)

        LbtdiDef.Text = "=  " & xInfo(114) '"=  ignition delay of igniters"
        LbPzDef.Text = "=  " & xInfo(110) '"=  pressure of dust dispersion [abs]"
        LbPiDef.Text = "=  " & xInfo(109) '"=  initial pressure [abs]"
        LbPeDef.Text = "=  " & xInfo(107) '"=  pressure after evacuation [abs]"
        LbtaDef.Text = "=  " & xInfo(112) '"=  power-on time of outlet valve"
        LbtvDef.Text = "=  " & xInfo(118) '"=  ignition delay time"

        LbtdDef.Text = "=  " & xInfo(113) '"=  time delay of the outlet valve"
        LbPdDef.Text = "=  " & xInfo(106) '"=  blow-in pressure difference"
        LbPexDef.Text = "=  " & xInfo(108) '"=  explosion overpressure"

        LbPabs.Text = xInfo(350) '"P absolute"
        LbPover.Text = xInfo(383) '"P overpressure"
        LbIgnition.Text = xInfo(240) ' ignition
        LbCleaning.Text = xInfo(64) 'cleaning
        LbInlet.Text = xInfo(259) 'inlet valve

        ToolTip1.SetToolTip(CmdOK, xInfo(459)) 'save settings and exit
        ToolTip1.SetToolTip(CmdDefaultSettings, xInfo(119)) 'default settings

        ' Order matters: the copies must be filled before ShowSettings formats them, and False
        ' also sets both checkboxes from the copies.
        CopyToTmp()
        ShowSettings(False)
        ' Restarts the device read sequence from temperature control each time the form loads.
        Rstep = 0

        trigger_busy = False
        FormLoaded = True
    End Sub

#End Region

#Region " own Windows Code "
    Private Sub K_NXS311_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim result As Boolean

        ' Only asks when some staged value differs from its global; after a successful OK
        ' everything matches, so no question appears.
        result = CheckSettings()
        If result Then
            If MsgBox(xInfo(481), MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                'IF user answers NO then we can not
                'close this document so Cancel = TRUE
                e.Cancel = True
            End If

        End If

        ' A cancelled close keeps psw at 130 and the form live.
        If Not e.Cancel Then
            FormLoaded = False
            psw = prev_psw
        End If
    End Sub

    Private Sub Trigger_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trigger.BackColorChanged
        If Not FormLoaded Then Exit Sub
        If trigger_busy Then Exit Sub
        trigger_busy = True
        On Error Resume Next

        ' Any communication state other than 2 skips the read without advancing Rstep, so polling
        ' resumes once the state returns to 2.
        If I_CAN.commState <> 2 Then GoTo ext_cf

        Select Case Rstep
            Case 0
                ' Rstep advances only on a successful read, so a failed read is retried on the
                ' next colour change. Device values overwrite both the global and the staged copy,
                ' replacing any edit the user made before the read arrived.
                If I_CAN.ReadFunTask(mi, 5480) Then
                    Dim tmp_bool As Boolean
                    tmp_bool = CBool(I_CAN.comByte)
                    ' Marks the settings as modified when the device disagrees with the stored
                    ' value.
                    If TempCtrl <> tmp_bool Then User_modified = True
                    TempCtrl = tmp_bool
                    tmp_TempCtrl = TempCtrl
                    ChkTempCtrl.Checked = tmp_TempCtrl
                    Rstep = Rstep + 1
                End If

            Case 1
                If I_CAN.ReadFunTask(mi, 17769) Then
                    If TwSett <> I_CAN.comSingle Then User_modified = True
                    TwSett = I_CAN.comSingle
                    tmp_TwSett = TwSett
                    LbvTw.Text = tmp_TwSett.ToString("##0.0", InfoCi)
                    Rstep = Rstep + 1
                End If

        End Select

ext_cf:
        trigger_busy = False

    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        ' CheckSettings must run first even though its result only gates the write, because it
        ' copies the checkbox states into the staged fields that WriteSettings commits.
        If CheckSettings() Then WriteSettings()
        Me.Close()
    End Sub

    Private Sub CmdDefaultSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdDefaultSettings.Click
        If All_MsgBox(xInfo(119), MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, "TELTEFEN 8.0") = MsgBoxResult.Ok Then
            ' Pe is set directly rather than through Calculate_Pe. With these Pi and Pz,
            ' Calculate_Pe would give 413 only when VolStorage/VolSphere is 0.03: 1013 -
            ' 20000·0.03 = 413.
            tmp_PiSett = 1013.0!
            tmp_PeSett = 413.0
            tmp_PzSett = 21013.0!
            tmp_PumpSett = True
            tmp_TempCtrl = True
            tmp_TwSett = 20.0
            tmp_tiSett = 6
            tmp_tpSett = 4
            tmp_tdiMax = 15
            ' Nothing is committed here; the defaults reach the globals only through OK.
            ShowSettings(False)
        End If

    End Sub

    ' -This allows the escape key to behave as a ‘cancel’ when the form has focus
    Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
        Select Case kea.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

#End Region

#Region "settings form functions"
    Private Sub CopyToTmp()
        tmp_PiSett = PiSett
        tmp_PeSett = PeSett
        tmp_PzSett = PzSett

        tmp_TwSett = TwSett
        tmp_TempCtrl = TempCtrl

        tmp_PumpSett = PumpSett
        tmp_tiSett = tiSett
        tmp_tpSett = tpSett
        tmp_tdiMax = tdiMax
    End Sub

    ''' <summary>
    ''' Returns True if any staged value differs from its global. Side effect: it overwrites
    ''' tmp_PumpSett and tmp_TempCtrl from the checkboxes, which are the only place those two edits
    ''' live until this runs.
    ''' </summary>
    Private Function CheckSettings() As Boolean
        Dim tmp As Boolean

        tmp = False

        If tmp_PiSett <> PiSett Then tmp = True
        If tmp_PeSett <> PeSett Then tmp = True
        If tmp_PzSett <> PzSett Then tmp = True

        If tmp_TwSett <> TwSett Then tmp = True
        If tmp_tiSett <> tiSett Then tmp = True
        If tmp_tpSett <> tpSett Then tmp = True
        If tmp_tdiMax <> tdiMax Then tmp = True

        tmp_PumpSett = ChkPump.Checked
        If tmp_PumpSett <> PumpSett Then tmp = True
        tmp_TempCtrl = ChkTempCtrl.Checked
        If tmp_TempCtrl <> TempCtrl Then tmp = True

        CheckSettings = tmp

    End Function

    ''' <summary>
    ''' PiSett through PumpSett are committed unconditionally. TempCtrl and TwSett change only if
    ''' their SendFunTask call reports success, so a failed send leaves the global unchanged and a
    ''' later close will ask again.
    ''' </summary>
    Private Sub WriteSettings()

        PiSett = tmp_PiSett
        PeSett = tmp_PeSett
        PzSett = tmp_PzSett

        tiSett = tmp_tiSett
        tpSett = tmp_tpSett
        tdiMax = tmp_tdiMax

        PumpSett = tmp_PumpSett
        Dim tmp_byte As Byte
        ' The device takes temperature control as a byte, 1 for on and 0 for off.
        If tmp_TempCtrl Then tmp_byte = 1 Else tmp_byte = 0
        If TempCtrl <> tmp_TempCtrl Then
            If I_CAN.SendFunTask(80, 5480, tmp_byte) Then TempCtrl = tmp_TempCtrl
        End If
        If TwSett <> tmp_TwSett Then
            If I_CAN.SendFunTask(80, 17769, tmp_TwSett) Then TwSett = tmp_TwSett
        End If

        ' Keeps the device value read as 17770 at 0.5, writing only when the read succeeds and
        ' returns something else.
        If I_CAN.ReadFunTask(mi, 17770) Then
            If I_CAN.comSingle <> 0.5 Then
                I_CAN.SendFunTask(mi, 17770, 0.5!)
            End If
        End If

        User_modified = True
    End Sub

    ''' <summary>
    ''' LabelsOnly=True refreshes only the value labels. After a value edit the checkboxes are left
    ''' untouched, since their unsaved state has not yet been copied into the staged fields.
    ''' </summary>
    Private Sub ShowSettings(ByVal LabelsOnly As Boolean)
        ' "####0" shows whole numbers, e.g. 1013.4 as "1013". "##0.0" keeps one decimal, e.g. 20
        ' as "20.0".
        LbvPi.Text = tmp_PiSett.ToString("####0", InfoCi)
        LbvPe.Text = tmp_PeSett.ToString("####0", InfoCi)
        LbvPz.Text = tmp_PzSett.ToString("####0", InfoCi)

        LbvTw.Text = tmp_TwSett.ToString("##0.0", InfoCi)
        Lbvti.Text = tmp_tiSett.ToString("##0.0", InfoCi)
        Lbvtp.Text = tmp_tpSett.ToString("##0.0", InfoCi)
        LbvTdiMax.Text = tmp_tdiMax.ToString("##0", InfoCi)

        If LabelsOnly Then Exit Sub
        ChkPump.Checked = tmp_PumpSett
        ChkTempCtrl.Checked = tmp_TempCtrl
    End Sub

    ''' <summary>
    ''' ii selects which staged value to edit, matching the label click handlers 0 to 5. Any other
    ''' ii returns without doing anything. Pe has no case because it is always derived from Pi and
    ''' Pz.
    ''' </summary>
    Private Sub NewSettings(ByVal ii As Short)
        Dim label_i As String
        Dim def_val_i As Single
        Dim min_val_i As Single
        Dim max_val_i As Single
        Dim new_pe As Boolean

        new_pe = False
        On Error Resume Next
        Select Case ii

            Case 0
                label_i = LbPiDefa.Text
                def_val_i = tmp_PiSett
                min_val_i = 10.0!
                max_val_i = 2000.0!

            Case 1
                label_i = LbPzDefa.Text
                def_val_i = tmp_PzSett
                min_val_i = 10000.0!
                max_val_i = 30000.0!

            Case 2
                label_i = LbTwDef.Text
                def_val_i = tmp_TwSett
                min_val_i = 0.0!
                max_val_i = 150

            Case 3
                label_i = LbtiDefa.Text
                def_val_i = tmp_tiSett
                min_val_i = 0.1
                max_val_i = 60.0

            Case 4
                label_i = LbtpDefa.Text
                def_val_i = tmp_tpSett
                min_val_i = 1.0
                max_val_i = 60.0

            Case 5
                label_i = LbTdiMaxDefa.Text
                def_val_i = tmp_tdiMax
                min_val_i = 1.0
                max_val_i = 20.0

            Case Else
                Exit Sub

        End Select

        ' Passes header, range and current value through the shared sInput; after Menu_Branch
        ' returns, sInput.isNew tells whether a new value was accepted.
        sInput.header = label_i
        sInput.check = True
        sInput.range_min = min_val_i
        sInput.range_max = max_val_i
        sInput.value = def_val_i

        Menu_Branch(1040)

        If sInput.isNew Then
            def_val_i = CSng(sInput.value)

            Select Case ii

                Case 0
                    tmp_PiSett = def_val_i
                    new_pe = True

                Case 1
                    tmp_PzSett = def_val_i
                    new_pe = True

                Case 2
                    tmp_TwSett = def_val_i

                Case 3
                    tmp_tiSett = def_val_i

                Case 4
                    tmp_tpSett = def_val_i

                Case 5
                    tmp_tdiMax = def_val_i

            End Select

            ' Pi and Pz both feed Pe, so editing either one recomputes the staged Pe.
            If new_pe Then Calculate_Pe(tmp_PiSett, tmp_PzSett)

            ' True keeps the user's unsaved checkbox choices instead of resetting them from the
            ' staged fields.
            ShowSettings(True)
        End If

    End Sub

    Private Sub LbvPi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LbvPi.Click
        NewSettings(0)
    End Sub

    Private Sub LbvPz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LbvPz.Click
        NewSettings(1)
    End Sub

    Private Sub LbvTw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LbvTw.Click
        NewSettings(2)
    End Sub

    Private Sub Lbvti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Lbvti.Click
        NewSettings(3)
    End Sub

    Private Sub Lbvtp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Lbvtp.Click
        NewSettings(4)
    End Sub

    Private Sub LbvTdiMax_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LbvTdiMax.Click
        NewSettings(5)
    End Sub

    ''' <summary>
    ''' Writes tmp_PeSett as Pi - (Pz - Pi)·VolStorage/VolSphere. For example, with Pi 1013, Pz
    ''' 21013 and VolStorage/VolSphere = 0.03 this gives 1013 - 600 = 413.
    ''' </summary>
    Private Sub Calculate_Pe(ByVal tmpPi As Single, ByVal tmpPz As Single)
        'v6.6:
        tmp_PeSett = (tmpPi * (VolSphere + VolStorage) - tmpPz * VolStorage) / VolSphere
    End Sub

#End Region

#Region "Panel instead of button"
    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        ' Image 1 marks hover and image 0 is the normal look.
        Me.CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        Me.CmdExit.ImageIndex = 0
    End Sub

    '------ MOVE FORM ------

    Private Sub pnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        ' When movable is off, none of the drag handlers record or move anything.
        If Not movable Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub pnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If Not movable Then Exit Sub

        Select Case MouseButton

            Case Windows.Forms.MouseButtons.Left

                ' The form's corner follows the screen cursor minus the stored grab offset, so the
                ' point that was clicked stays under the pointer.
                Me.Top = MousePosition.Y - CurrentPosition.Y
                Me.Left = MousePosition.X - CurrentPosition.X

            Case Windows.Forms.MouseButtons.None
                Exit Sub

        End Select
    End Sub

    Private Sub pnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If Not movable Then Exit Sub
        ' Clearing the button ends the drag, so later mouse moves over the panel do nothing.
        MouseButton = Windows.Forms.MouseButtons.None
    End Sub

#End Region

End Class
#End Region
