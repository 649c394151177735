' Lets the user edit a small set of test settings on a working copy, then pushes them to the
' shared user settings and to a communication module. Load copies the K_USER values into the tmp_
' fields. Clicking a value label opens a range-checked input through sInput, and OK compares the
' copy with K_USER and writes only when something differs. While the form is loaded, each
' BackColor change of Trigger runs one step of a refresh that reads the temperature control flag
' and then TwSett from module mi, overwriting both the stored and the working values. K_GBL.psw is
' set to 120 on load and restored on close.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class K_NXS310
	    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Offset of the mouse inside PnlMe at the moment of the press, used so the form follows the
	''' cursor while dragging.
	''' </summary>
	Private CurrentPosition As System.Drawing.Point = New System.Drawing.Point
	''' <summary>
	''' Button held since the last MouseDown on PnlMe; None means no drag is in progress.
	''' </summary>
	Private MouseButton As System.Windows.Forms.MouseButtons = System.Windows.Forms.MouseButtons.None

	''' <summary>
	''' Value of K_GBL.psw before this form replaced it; FormClosing puts it back.
	''' </summary>
	Private prev_psw As Integer

	Private mi As Integer 'module index
	''' <summary>
	''' Refresh step of Trigger_BackColorChanged: 0 reads the temperature control flag, 1 reads
	''' TwSett, and any higher value does nothing.
	''' </summary>
	Private Rstep As Integer

	'temp. data for this settings form
	Private tmp_tdiMax As Single
	''' <summary>
	''' Working copies edited by this form; K_USER changes only in WriteSettings.
	''' </summary>
	Private tmp_tiSett As Single
	Private tmp_tsSett As Single
	Private tmp_TempCtrl As Boolean
	Private tmp_TwSett As Single

	''' <summary>
	''' Guard so a BackColor change raised while a refresh step is still running is ignored rather
	''' than nested.
	''' </summary>
	Private trigger_busy As Boolean = False

    ''' <summary>
    ''' Stays False until Load has filled the controls, so refresh events raised during loading are
    ''' dropped.
    ''' </summary>
    Dim FormLoaded As Boolean = False

    Private Sub K_NXS310_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        FormLoaded = False

        prev_psw = K_GBL.psw
        K_GBL.psw = 120

        mi = 80 'index of communication module

        Me.Top = K_USER.MainTop
        Me.Left = MainRight - Me.Width

        Me.BackColor = cSettForm

        Init_Panel_Color(PnlMe, cNextCmds, cNextCmdh, 4)
        Init_Panel_Color(PnlCmd, cNextCmds, cNextCmdh, 7)

        LbMe.Text = K_TRANS.xInfo(530) 'Test settings (TELTEFEN310)

        LbCtrl.Text = K_TRANS.xInfo(91) 'control:
        ChkTempCtrl.Text = K_TRANS.xInfo(520) + "    " 'temperature automatic
        Lbtdi.Text = K_TRANS.xInfo(656) 'tdi
        LbPz.Text = K_TRANS.xInfo(650) 'Pz
        LbPi.Text = K_TRANS.xInfo(642) 'Pi
        LbPe.Text = K_TRANS.xInfo(638) 'Pe
        Lbta.Text = K_TRANS.xInfo(654) 'ta
        Lbtv.Text = K_TRANS.xInfo(661) 'tv
        Lbtd.Text = K_TRANS.xInfo(655) 'td
        LbPd.Text = K_TRANS.xInfo(637) 'Pd
        LbPex.Text = K_TRANS.xInfo(641) 'Pex

        LbtdiDef.Text = "=  " + K_TRANS.xInfo(114) 'ignition delay of igniters
        LbPzDef.Text = "=  " + K_TRANS.xInfo(110) 'pressure of dust dispersion [abs]
        LbPiDef.Text = "=  " + K_TRANS.xInfo(109) 'initial pressure [abs]
        LbPeDef.Text = "=  " + K_TRANS.xInfo(107) 'pressure after evacuation [abs]
        LbtaDef.Text = "=  " + K_TRANS.xInfo(112) 'power-on time of outlet valve
        LbtvDef.Text = "=  " + K_TRANS.xInfo(118) 'ignition delay time
        LbtdDef.Text = "=  " + K_TRANS.xInfo(113) 'time delay of the outlet valve
        LbPdDef.Text = "=  " + K_TRANS.xInfo(106) 'blow-in pressure difference
        LbPexDef.Text = "=  " + K_TRANS.xInfo(108) 'explosion overpressure

        LbPabs.Text = K_TRANS.xInfo(350)
        LbPover.Text = K_TRANS.xInfo(383)
        LbIgnition.Text = K_TRANS.xInfo(240)
        LbCleaning.Text = K_TRANS.xInfo(64)
        LbInlet.Text = K_TRANS.xInfo(259)

        ToolTip1.SetToolTip(Me.CmdOK, K_TRANS.xInfo(459)) 'save settings and exit
        ToolTip1.SetToolTip(Me.CmdDefaultSettings, K_TRANS.xInfo(119)) 'default settings

        ' The working values must be filled before ShowSettings, which formats them and sets the
        ' checkbox from them.
        CopyToTmp()
        ShowSettings(False)

        Rstep = 0 'init refresh

        trigger_busy = False

        ' Set last so the refresh handler starts only once every label and the working copy exist.
        FormLoaded = True

    End Sub

    ''' <summary>
    ''' Asks before discarding when the working copy differs from K_USER. Answering No cancels the
    ''' close and leaves psw at 120, while answering Yes closes without writing. After OK, a value
    ''' whose send the module did not accept still differs, so the question appears again.
    ''' </summary>
    Private Sub K_NXS310_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Cancel = 1 if don't want to close form

        If CheckSettings() Then
            If MsgBox(K_TRANS.xInfo(481), MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                ' No, cancel
                e.Cancel = True
                Exit Sub
            End If
        End If

        FormLoaded = False

        K_GBL.psw = prev_psw

    End Sub

    ''' <summary>
    ''' Writes only when CheckSettings reports a difference, then closes; FormClosing repeats the
    ''' comparison.
    ''' </summary>
    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click

        If CheckSettings() Then
            'check if values are valid
            WriteSettings()
        End If

        Me.Close()

    End Sub

    Private Sub CmdDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdDefaultSettings.Click

        If All_MsgBox(K_TRANS.xInfo(119), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "TELTEFEN 8.0") = MsgBoxResult.Ok Then
            ' Defaults go to the working copy only; nothing reaches K_USER or the module until OK.
            ' ShowSettings(False) also resets the checkbox to True.
            Me.tmp_tdiMax = 15
            Me.tmp_tiSett = 6
            Me.tmp_tsSett = 8
            Me.tmp_TempCtrl = True
            Me.tmp_TwSett = 20
            ShowSettings(False)
        End If

    End Sub

    ''' <summary>
    ''' Escape closes through the normal FormClosing path, so unsaved changes still prompt.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As System.Windows.Forms.Keys = kea.KeyCode
        Select Case KeyCode
            Case System.Windows.Forms.Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub CopyToTmp()
        tmp_tdiMax = K_USER.tdiMax
        tmp_tiSett = K_USER.tiSett
        tmp_tsSett = K_USER.tsSett
        tmp_TwSett = K_USER.TwSett
        tmp_TempCtrl = K_USER.TempCtrl
    End Sub

    ''' <summary>
    ''' Returns True when any working value differs from K_USER by exact comparison. It also copies
    ''' the checkbox state into tmp_TempCtrl, because nothing else reads the checkbox back; the
    ''' other working values change only through NewSettings, the defaults or the refresh.
    ''' </summary>
    Private Function CheckSettings() As Boolean
        'check if values are valid

        Dim res As Boolean

        res = False

        If tmp_tdiMax <> K_USER.tdiMax Then res = True
        If tmp_tiSett <> K_USER.tiSett Then res = True
        If tmp_tsSett <> K_USER.tsSett Then res = True
        If tmp_TwSett <> K_USER.TwSett Then res = True

        tmp_TempCtrl = ChkTempCtrl.Checked
        If tmp_TempCtrl <> K_USER.TempCtrl Then res = True

        CheckSettings = res

    End Function

    Private Sub WriteSettings()
        'user wants to change values
        'write temp data values to values used in main app

        K_USER.User_modified = True

        ' The three timing values are stored directly. TempCtrl and TwSett are stored only if the
        ' module accepts the task, so a failed send leaves K_USER with the old value, while
        ' User_modified is set in either case.
        K_USER.tdiMax = tmp_tdiMax
        K_USER.tiSett = tmp_tiSett
        K_USER.tsSett = tmp_tsSett

        Dim temperature_ctrl_request As Byte 'on/off request
        ' The flag is sent as byte 1 or 0, matching the byte that refresh step 0 reads back as
        ' comByte.
        If tmp_TempCtrl = True Then
            temperature_ctrl_request = 1
        Else
            temperature_ctrl_request = 0
        End If
        'modified 22-Sep-2009, begin
        If K_USER.TempCtrl <> tmp_TempCtrl Then
            'try to change it ()
            If I_CAN.SendFunTask(80, 5480, temperature_ctrl_request) Then
                K_USER.TempCtrl = tmp_TempCtrl
            End If
        End If
       
        If K_USER.TwSett <> tmp_TwSett Then
            'try to change it
            If I_CAN.SendFunTask(80, 17769, tmp_TwSett) Then
                K_USER.TwSett = tmp_TwSett
            End If
        End If
        'modified 22.09.2009, end

        'set calibration number
        If I_CAN.ReadFunTask(mi, 17770) Then 'put calibration number into comSingle

            ' Calibration is written only when the read succeeds and returns something other than
            ' 0.5; a failed read skips the write entirely.
            If I_CAN.comSingle <> 0.5F Then
                I_CAN.SendFunTask(mi, 17770, 0.5F)
            End If

        End If

    End Sub

    ''' <summary>
    ''' LabelsOnly True keeps the checkbox as the user left it. Formatting uses K_TRANS.InfoCi:
    ''' tdiMax 15 shows "15", tiSett 6 shows "6.0", and a tsSett of 7.6 is rounded to "8" by the
    ''' "##0" pattern.
    ''' </summary>
    Private Sub ShowSettings(ByVal LabelsOnly As Boolean)
        'show settings in 'Settings' form
        LbvTdiMax.Text = tmp_tdiMax.ToString("###0", K_TRANS.InfoCi)
        Lbvts.Text = tmp_tsSett.ToString("##0", K_TRANS.InfoCi)
        Lbvti.Text = tmp_tiSett.ToString("##0.0", K_TRANS.InfoCi)
        LbvTw.Text = tmp_TwSett.ToString("##0.0", K_TRANS.InfoCi)

        If LabelsOnly = False Then
            ChkTempCtrl.Checked = tmp_TempCtrl
        End If

    End Sub

    ''' <summary>
    ''' Maps ii 1 to 4 to one working value and its allowed range; for example, ii 3 edits tiSett
    ''' within 0.1 to 60, and any other ii returns unchanged. The header, range and current value go
    ''' into sInput before Menu_Branch(1040), and the result is taken only when sInput.isNew is set
    ''' afterwards.
    ''' </summary>
    Private Sub NewSettings(ByVal ii As Short)

        ' Any failing statement below is skipped and the method carries on.
        On Error Resume Next

        Dim pdpt As Single
        Dim pmin As Single
        Dim pmax As Single
        Dim ptxt As String

        Select Case ii

            Case 1

                ptxt = LbTdiMax.Text
                pdpt = tmp_tdiMax
                pmin = 1
                pmax = 20

            Case 2

                ptxt = Lbts.Text
                pdpt = tmp_tsSett
                pmin = 1
                pmax = 60

            Case 3

                ptxt = Lbti.Text
                pdpt = tmp_tiSett
                pmin = 0.1
                pmax = 60

            Case 4

                ptxt = LbTw.Text
                pdpt = tmp_TwSett
                pmin = 0
                pmax = 150
            Case Else
                Return
        End Select

        sInput.header = ptxt
        sInput.check = True
        sInput.range_min = pmin
        sInput.range_max = pmax
        sInput.value = pdpt

        Menu_Branch(1040)

        If sInput.isNew = True Then
            pdpt = sInput.value
            Select Case ii
                Case 1
                    tmp_tdiMax = pdpt
                Case 2
                    tmp_tsSett = pdpt
                Case 3
                    tmp_tiSett = pdpt
                Case 4
                    tmp_TwSett = pdpt
            End Select

            ' LabelsOnly so that a checkbox change not yet read back into tmp_TempCtrl is not
            ' reset.
            ShowSettings(True)

        End If

    End Sub

    Private Sub LbvTdiMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbvTdiMax.Click
        NewSettings(1)

    End Sub

    Private Sub Lbvts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbvts.Click
        NewSettings(2)
    End Sub

    Private Sub Lbvti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbvti.Click
        NewSettings(3)
    End Sub

    Private Sub LbvTw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbvTw.Click
        NewSettings(4)
    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub Trigger_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trigger.BackColorChanged
        'refreshing routine function: "Trigger.BackColor = color"

        Dim boo_res As Boolean

        ' Drops events raised before Load finishes or after closing has begun.
        If FormLoaded = False Then Exit Sub

        If trigger_busy = True Then Exit Sub

        trigger_busy = True

        ' Placed after trigger_busy is set, so an error in a read resumes at the next statement
        ' and the flag is still cleared at the end.
        On Error Resume Next

        If I_CAN.commState = 2 Then

            Select Case Rstep

                Case 0 'init refresh

                    ' Rstep advances only after a successful read, so a failed read is retried on
                    ' the next BackColor change; once both steps succeed, later changes do
                    ' nothing. The read overwrites tmp_TempCtrl and the checkbox, dropping any
                    ' unsaved change the user made to it, and CBool turns any non-zero comByte
                    ' into True.
                    If I_CAN.ReadFunTask(mi, 5480) Then
                        boo_res = CBool(I_CAN.comByte)
                        If K_USER.TempCtrl <> boo_res Then
                            K_USER.User_modified = True
                        End If
                        K_USER.TempCtrl = boo_res
                        tmp_TempCtrl = K_USER.TempCtrl
                        ChkTempCtrl.Checked = tmp_TempCtrl
                        Rstep = Rstep + 1 'next refresh
                    End If

                Case 1 'init refresh

                    ' Same pattern for TwSett; only its label is refreshed.
                    If I_CAN.ReadFunTask(mi, 17769) Then
                        If K_USER.TwSett <> I_CAN.comSingle Then
                            K_USER.User_modified = True
                        End If
                        K_USER.TwSett = I_CAN.comSingle
                        tmp_TwSett = K_USER.TwSett
                        LbvTw.Text = tmp_TwSett.ToString("##0.0", K_TRANS.InfoCi)
                        Rstep = Rstep + 1 'next refresh
                    End If

                Case Else

            End Select

        End If

        trigger_busy = False

    End Sub

    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

    Private Sub pnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        If movable = False Then Exit Sub
        ' The press point inside PnlMe is kept so the form moves with it.
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub pnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If movable = False Then Exit Sub
        Select Case MouseButton
            Case System.Windows.Forms.MouseButtons.Left
                ' Places the form so the press point stays under the cursor: pressed at (10, 5)
                ' with the cursor at screen (300, 200) gives Left 290 and Top 195.
                Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
            ' Right and middle buttons do not move the form.
            Case System.Windows.Forms.MouseButtons.Right
            Case System.Windows.Forms.MouseButtons.Middle
            Case System.Windows.Forms.MouseButtons.None
                Exit Sub
        End Select
    End Sub

    Private Sub pnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If movable = False Then Exit Sub
        ' Ends the drag; later moves without a new press are ignored.
        MouseButton = System.Windows.Forms.MouseButtons.None
    End Sub
End Class
