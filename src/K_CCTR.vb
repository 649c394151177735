''' <summary>
''' A small calculator form offers three calculations, chosen by option buttons, that each scale an
''' entered maximum by a factor and show the result rounded to one decimal. Choosing an option sets
''' the shared CalcCCTR mode and calls Initialise, which hides every input row, labels and shows the
''' rows that mode needs, and clears the result. CmdCalculate_Click, also reached by Enter, parses
''' and range-checks those inputs for the current mode and reports failures through ErrMsg on
''' Lbl_Error. The cleared flag links the text boxes to the result, so editing an input after a
''' calculation blanks the stale result. The form can be dragged by PnlMe, and it restores the
''' shared psw value when it closes.
''' </summary>
Friend Class K_CCTR
    Inherits Form

    '---------------------------------------------------------------------------------------
    ' Procedure : K_CCTR
    '
    ' Modification history:
    '                    V8.0.18.1   14/06/2021  Added mouse move functionality
    '---------------------------------------------------------------------------------------


    ' Mouse movement
    Dim CurrentPosition As New Point
    ''' <summary>
    ''' These hold the mouse offset inside PnlMe when a drag began and the button being held; None
    ''' means no drag is in progress.
    ''' </summary>
    Dim MouseButton As MouseButtons = MouseButtons.None
    '
    Dim prev_psw As Integer
    ''' <summary>
    ''' This stays False while Load sets up the controls, so the option CheckedChanged events raised
    ''' by that setup do not run Initialise again.
    ''' </summary>
    Dim FormLoaded As Boolean = False
    ''' <summary>
    ''' These working values hold the inputs parsed from the text boxes and the result R, and each
    ''' calculation overwrites them.
    ''' </summary>
    Dim T As Double
    Dim R As Double
    Dim Kmax As Double
    Dim Pmax As Double
    Dim Po As Double
    Dim Px As Double
    Dim factor As Double
    Dim fact(10) As Double
    ''' <summary>
    ''' True while the result is already blank, so text changes made by Initialise, or by Calculate
    ''' writing its parsed inputs back, do not call ClearResult again; Calculate sets it False only
    ''' after a result is shown.
    ''' </summary>
    Dim cleared As Boolean

    ''' <summary>
    ''' Position, colours and translated captions are set before Initialise runs, mode 2 is the
    ''' starting calculation, and FormLoaded is raised only at the end.
    ''' </summary>
    Private Sub K_CCTR_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load
        '\-------------------------------------------------------------------------------
        ' On Error Resume Next

        FormLoaded = False
        ' The shared psw value is saved here and put back in FormClosing, so it holds 20 only
        ' while this form is open.
        prev_psw = psw
        psw = 20

        Me.Top = MainTop
        ' Aligns the form's top with MainTop and its right edge with MainRight.
        Me.Left = MainRight - Me.Width


        '\---------------------------------- initialize combos, fields, etc
        Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4)
        Init_Panel_Color(PnlCmd, cSettMe, cSettMeEnd, 7)

        ' Keeps the exit button 6 pixels in from the right edge of PnlMe.
        CmdExit.Left = PnlMe.Width - CmdExit.Width - 6
        CmdExit.Visible = True

        '\-------------------------------------------- Translations of labels/messages/etc...
        OptPmaxTemp.BackColor = LMixGray
        OptPmaxPi.BackColor = LMixGray
        OptKmaxPi.BackColor = LMixGray

        LbMe.Text = xInfo(253)
        ToolTip1.SetToolTip(CmdCalculate, xInfo(39))

        OptPmaxPi.Text = xInfo(379)
        OptKmaxPi.Text = xInfo(273)
        OptPmaxTemp.Text = xInfo(380)
        '
        CalcCCTR = 2
        OptPmaxPi.Checked = True
        OptKmaxPi.Checked = False
        OptPmaxTemp.Checked = False
        '
        Me.Refresh()
        '
        Initialise()

        FormLoaded = True
    End Sub


    Private Sub K_CCTR_FormClosing(eventSender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FormLoaded = False
        psw = prev_psw
    End Sub


    ''' <summary>
    ''' Enter runs the calculation as if the button were clicked and Escape closes the form; other
    ''' keys do nothing here.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(kea As System.Windows.Forms.KeyEventArgs)
        Select Case kea.KeyCode
            Case Keys.Enter
                CmdCalculate_Click(CmdCalculate, New System.EventArgs)

            Case Keys.Escape
                Me.Close()

            Case Else
        End Select
    End Sub


    Private Sub CmdExit_Click(sender As System.Object, e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The three option handlers each map one button to a CalcCCTR mode (1, 2 or 3) and rebuild the
    ''' inputs; the event from the button being unchecked does nothing, because its Checked is
    ''' False.
    ''' </summary>
    Private Sub OptPmaxTemp_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OptPmaxTemp.CheckedChanged

        If Not FormLoaded Then Exit Sub

        If OptPmaxTemp.Checked Then
            CalcCCTR = 1
            Initialise()
        End If
    End Sub


    Private Sub OptPmaxPi_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OptPmaxPi.CheckedChanged
        If Not FormLoaded Then Exit Sub

        If OptPmaxPi.Checked Then
            CalcCCTR = 2
            Initialise()
        End If
    End Sub


    Private Sub OptKmaxPi_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OptKmaxPi.CheckedChanged
        If Not FormLoaded Then Exit Sub

        If OptKmaxPi.Checked Then
            CalcCCTR = 3
            Initialise()
        End If
    End Sub


    ''' <summary>
    ''' Any edit to an input after a result was shown blanks that result; while cleared is True the
    ''' call is skipped.
    ''' </summary>
    Private Sub Txt_2_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_2.TextChanged
        If Not cleared Then ClearResult()
    End Sub


    Private Sub Txt_3_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_3.TextChanged
        If Not cleared Then ClearResult()
    End Sub
    Private Sub Txt_4_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_4.TextChanged
        If Not cleared Then ClearResult()
    End Sub
    ''' <summary>
    ''' Resets the panel for the current CalcCCTR by hiding every input row, then labelling only the
    ''' rows the mode uses from xInfo and showing them with empty text, except row 3 of modes 2 and
    ''' 3, which starts at 1013, inside its allowed range of 800 to 1100. A mode outside 1 to 3
    ''' leaves all rows hidden.
    ''' </summary>
    Private Sub Initialise()
        '\-------------------------------------------------------------------------------------
        ' On Error Resume Next

        cleared = True

        Des_2.Visible = False
        Des_3.Visible = False
        Des_4.Visible = False
        Txt_2.Visible = False
        Txt_3.Visible = False
        Txt_4.Visible = False
        Unit_2.Visible = False
        Unit_3.Visible = False
        Unit_4.Visible = False
        Pnl_Inp_2.Visible = False
        Pnl_Inp_3.Visible = False
        Pnl_Inp_4.Visible = False

        Lbl_Info_1.Text = ""
        Lbl_Info_2.Text = ""
        Lbl_Info_3.Text = ""
        '
        ClearResult()

        Select Case CalcCCTR
            ' Mode 1 uses only rows 3 and 4, so row 2 stays hidden.
            Case 1 '-------------------------------------------------------
                Des_3.Text = xInfo(371)
                Des_3.Visible = True
                Txt_3.Text = ""
                Txt_3.Visible = True
                Unit_3.Text = xInfo(600)
                Unit_3.Visible = True
                Pnl_Inp_3.Visible = True

                Des_4.Text = xInfo(518)
                Des_4.Visible = True
                Txt_4.Text = ""
                Txt_4.Visible = True
                Unit_4.Text = xInfo(604)
                Unit_4.Visible = True
                Pnl_Inp_4.Visible = True

                R_Desc.Text = xInfo(377)
                Result.Text = ""
                R_Unit.Text = xInfo(600)

            Case 2 '-------------------------------------------------------
                Des_2.Text = xInfo(375)
                Des_2.Visible = True
                Txt_2.Text = ""
                Txt_2.Visible = True
                Unit_2.Text = xInfo(600)
                Unit_2.Visible = True
                Pnl_Inp_2.Visible = True

                Des_3.Text = xInfo(646)
                Des_3.Visible = True
                Txt_3.Text = "1013"
                Txt_3.Visible = True
                Unit_3.Text = xInfo(627)
                Unit_3.Visible = True
                Pnl_Inp_3.Visible = True

                Des_4.Text = xInfo(642)
                Des_4.Visible = True
                Txt_4.Text = ""
                Txt_4.Visible = True
                Unit_4.Text = xInfo(627)
                Unit_4.Visible = True
                Pnl_Inp_4.Visible = True

                R_Desc.Text = xInfo(373)
                Result.Text = ""
                R_Unit.Text = xInfo(600)

                Lbl_Info_1.Text = xInfo(376)
                Lbl_Info_2.Text = xInfo(374)
                Lbl_Info_3.Text = xInfo(349)

            Case 3 '-------------------------------------------------------
                Des_2.Text = xInfo(271)
                Des_2.Visible = True
                Txt_2.Text = ""
                Txt_2.Visible = True
                Unit_2.Text = xInfo(628)
                Unit_2.Visible = True
                Pnl_Inp_2.Visible = True

                Des_3.Text = xInfo(646)
                Des_3.Visible = True
                Txt_3.Text = "1013"
                Txt_3.Visible = True
                Unit_3.Text = xInfo(627)
                Unit_3.Visible = True
                Pnl_Inp_3.Visible = True

                Des_4.Text = xInfo(642)
                Des_4.Visible = True
                Txt_4.Text = ""
                Txt_4.Visible = True
                Unit_4.Text = xInfo(627)
                Unit_4.Visible = True
                Pnl_Inp_4.Visible = True

                R_Desc.Text = xInfo(270)
                Result.Text = ""
                R_Unit.Text = xInfo(628)

                Lbl_Info_1.Text = xInfo(349)
                Lbl_Info_2.Text = xInfo(362)
                Lbl_Info_3.Text = xInfo(363)

                cleared = True
                Lbl_Note.Visible = False
                CmdCalculate.Visible = True

            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Reads the inputs for the current mode, writes each parsed value back to its box so the user
    ''' sees what was used, then checks ranges and shows one message for the first failure. Because
    ''' ClearResult set cleared to True at the start, the write-backs do not wipe the result, and
    ''' any failure exits with cleared still True.
    ''' </summary>
    Private Sub CmdCalculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCalculate.Click
        '\----------------------------------------------------------------------------------
        ClearResult()

        Try
            Select Case CalcCCTR
                Case 1
                    ' calculate P max at temperature
                    Pmax = GetDouble(Txt_3.Text)
                    Txt_3.Text = CStr(Pmax)

                    T = GetDouble(Txt_4.Text)
                    Txt_4.Text = CStr(T)


                    '..check input
                    If Pmax < 0.0 Then ErrMsg(xInfo(577)) : Exit Sub
                    If Pmax > 12.0 Then ErrMsg(xInfo(577)) : Exit Sub

                    If T < 20.0 Then ErrMsg(xInfo(578)) : Exit Sub
                    If T > 300.0 Then ErrMsg(xInfo(578)) : Exit Sub

                    ' V8.0.18.1     14/06/2021   Empirical formula
                    R = Pmax * (257.84 / (273.0 + T) + 0.12)

                    ' Adding 0.01 and then truncating to tenths rounds down, except for values
                    ' within 0.01 below the next tenth. For example, 7.19 becomes 7.2 and 7.18
                    ' becomes 7.1. With Pmax 10 and T 20 the factor is 257.84/293 + 0.12 = 1.0, so
                    ' the result is 10; at T 300 the factor is about 0.57, giving 5.7.
                    R = Int(10.0 * (R + 0.01)) / 10.0
                    If R < 0 Then R = 0
                    Result.Text = CStr(R)

                Case 2
                    ' Perform calculation 
                    Pmax = GetDouble(Txt_2.Text)
                    Txt_2.Text = CStr(Pmax)

                    Po = GetDouble(Txt_3.Text)
                    Txt_3.Text = CStr(Po)

                    Px = GetDouble(Txt_4.Text)
                    Txt_4.Text = CStr(Px)


                    '..check input
                    If Pmax < 0.0 Then ErrMsg(xInfo(577)) : Exit Sub
                    If Pmax > 12.0 Then ErrMsg(xInfo(577)) : Exit Sub

                    ' Po is the divisor below, so its lower bound of 800 also keeps the division
                    ' away from zero.
                    If Po < 800.0 Then ErrMsg(xInfo(579)) : Exit Sub
                    If Po > 1100.0 Then ErrMsg(xInfo(579)) : Exit Sub

                    If Px < 0.0 Then ErrMsg(xInfo(580)) : Exit Sub
                    If Px > 11000.0 Then ErrMsg(xInfo(580)) : Exit Sub

                    ' Scales Pmax by the ratio Px/Po: Pmax 8, Px 900 and Po 1000 give 7.2, which
                    ' the rounding step keeps as 7.2.
                    R = Pmax * Px / Po
                    R = Int(10.0 * (R + 0.01)) / 10.0
                    Result.Text = CStr(R)

                Case 3
                    ' Perform calculation
                    Kmax = GetDouble(Txt_2.Text)
                    Txt_2.Text = CStr(Kmax)

                    Po = GetDouble(Txt_3.Text)
                    Txt_3.Text = CStr(Po)

                    Px = GetDouble(Txt_4.Text)
                    Txt_4.Text = CStr(Px)


                    '..check input
                    If Kmax < 0.0 Then ErrMsg(xInfo(581)) : Exit Sub
                    If Kmax > 800.0 Then ErrMsg(xInfo(581)) : Exit Sub

                    If Po < 800.0 Then ErrMsg(xInfo(582)) : Exit Sub
                    If Po > 1100.0 Then ErrMsg(xInfo(582)) : Exit Sub

                    If Px < 0.0 Then ErrMsg(xInfo(583)) : Exit Sub
                    If Px > 3000.0 Then ErrMsg(xInfo(583)) : Exit Sub

                    ' Applies the same ratio as mode 2 to Kmax, with Px limited to 3000: Kmax 400,
                    ' Px 500 and Po 1000 give 200.
                    R = Kmax * Px / Po
                    R = Int(10.0 * (R + 0.01)) / 10.0
                    Result.Text = CStr(R)

                Case Else

            End Select
            ' Reached only when every check passed, so the next edit to an input clears this
            ' result.
            cleared = False
        Catch ex As Exception
            ' Any exception during parsing or calculation shows one general message instead of a
            ' result.
            ErrMsg(xInfo(158))
        End Try
    End Sub
    ''' <summary>
    ''' Blanks the result and hides the error and note labels; setting cleared lets later text
    ''' changes skip calling this again.
    ''' </summary>
    Private Sub ClearResult()
        '\---------------------------------------------------------------------------------------------
        ' On Error Resume Next
        cleared = True
        Result.Text = ""
        '
        Lbl_Error.Visible = False
        Lbl_Note.Visible = False
    End Sub
    ''' <summary>
    ''' Shows Txt in the error label and hides the note; the result was already blanked by
    ''' ClearResult at the start of Calculate.
    ''' </summary>
    Private Sub ErrMsg(ByRef Txt As String)
        '\------------------------------------------------------------------------------------------
        ' On Error Resume Next

        Lbl_Error.Text = Txt
        Lbl_Error.Visible = True
        Lbl_Note.Visible = False
    End Sub

#Region "Buttons"
    ''' <summary>
    ''' Swaps the exit button's image while the mouse is over it.
    ''' </summary>
    Private Sub CmdExit_MouseEnter(sender As System.Object, e As System.EventArgs) Handles CmdExit.MouseEnter
        CmdExit.ImageIndex = 1
    End Sub
    Private Sub CmdExit_MouseLeave(sender As System.Object, e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub
#End Region

#Region "Process Mouse"
    ''' <summary>
    ''' A drag starts only when the shared movable flag is set, and the press point is stored
    ''' relative to PnlMe.
    ''' </summary>
    Private Sub pnlMe_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        If Not movable Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub pnlMe_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If Not movable Then Exit Sub

        Select Case MouseButton
            Case MouseButtons.None
                Exit Sub
            '
            Case MouseButtons.Left
                ' Moves the form so the grabbed point stays under the screen cursor: grabbed at
                ' (30, 10) with the cursor at (500, 200), Left becomes 470 and Top becomes 190.
                Me.Top = Cursor.Position.Y - CurrentPosition.Y
                Me.Left = Cursor.Position.X - CurrentPosition.X
            '
        End Select
    End Sub

    Private Sub pnlMe_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If Not movable Then Exit Sub
        ' Releasing any button ends the drag, so later moves made without a press do nothing.
        MouseButton = MouseButtons.None
    End Sub
#End Region

End Class
