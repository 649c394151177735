''' <summary>
''' Computes filling partial pressures for an explosion test container under five preparation
''' methods, chosen by option buttons. Loading swaps in a value for K_GBL.psw, translates the
''' labels, selects method 5 and calls Init_PP, which resets the inputs and shows only the fields,
''' images and result labels that method uses. CmdCalculate_Click reads and range-checks the text
''' boxes, derives up to three cumulative pressures from fixed container data and shows them in Px_0
''' to Px_2, with ErrorMessage reporting errors and warnings in LbNote. FormLoaded keeps option
''' events raised during loading from re-running Init_PP, and closing restores K_GBL.psw.
''' </summary>
Friend Class K_PART
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Drag state for moving the form by its header panel: the pressed button and the grab offset
	''' inside the panel.
	''' </summary>
	Dim CurrentPosition As Point = New Point
	Dim MouseButton As MouseButtons = MouseButtons.None
	Const PeDefault As Double = 0.1
	''' <summary>
	''' Values of CalcType for the five methods; the option handlers, Init_PP and the calculation
	''' all branch on them.
	''' </summary>
	Private Const PP_1 As Integer = 1 'quiescent on Gas  / Air
	Private Const PP_2 As Integer = 2 'quiescent on Gas  / Air / inert gas
	Private Const PP_3 As Integer = 3 'turbulent on Dust  / Gas / Air
	Private Const PP_4 As Integer = 4 'turbulent on Dust  / Gas / Air / inert gas
	Private Const PP_5 As Integer = 5 'turbulent on Dust  / air / inert gas
	''' <summary>
	''' Current method, one of PP_1 to PP_5; set to 5 on load and changed only by the option
	''' handlers.
	''' </summary>
	Dim CalcType As Integer
	Dim Pe As Double 'pressure increase thru explosion
	Dim Pg As Double 'initial pressure of fuel gas
	Dim Pn As Double 'pressure decrease due to external O2
	Dim Pa As Double 'air pressure
	Dim Pi As Double 'ignition pressure
	Dim Pz As Double 'container operating pressure
	Dim Pk As Double 'filling pressure of whole container
	Dim Vk As Double 'volume of whole container
	Dim Vst As Double 'Volumes in container filling system between pressure measuring poit and container
	Dim Lg As Double 'vol.% of fuel gas [%]
	Dim Lo As Double 'vol.% fuel mixture O2 content [%]
	Dim Lst As Double 'external O2 content in container filling system [%]
	Dim Lair As Double 'O2 content in air [%]
	Dim Lb2 As Double 'O2 content in container filling gas [%]
	''' <summary>
	''' Cumulative pressures shown in Px_0, Px_1 and Px_2. They are not reset between runs, so a
	''' method that leaves one unused keeps its last value, which is never shown.
	''' </summary>
	Dim Res1 As Double 'Result1
	Dim Res2 As Double 'Result2
	Dim Res3 As Double 'Result3
    ''' <summary>
    ''' False until loading finishes, so the CheckedChanged raised by setting Opt5 during load is
    ''' ignored.
    ''' </summary>
    Dim FormLoaded As Boolean = False

	''' <summary>
	''' K_GBL.psw as it was when the form opened; FormClosing puts it back.
	''' </summary>
	Private prev_psw As Integer

    Private Sub K_PART_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Any failing statement in the load routine is skipped, so a missing translation or panel
		' setting does not stop the form from opening.
		On Error Resume Next
        FormLoaded = False
        ' Saves the global value first so the 170 set while this form is open can be undone on
        ' close.
        prev_psw = K_GBL.psw
        K_GBL.psw = 170
        Me.Top = K_USER.MainTop
		' Puts the form's right edge on ALL_GBL.MainRight.
		Me.Left = ALL_GBL.MainRight - Me.Width
		ALL_GBL.Init_Panel_Color(Me.PnlMe, ALL_GBL.cSettMe, ALL_GBL.cSettMeEnd, 4)
        ALL_GBL.Init_Panel_Color(Me.PnlCmd, ALL_GBL.cSettMe, ALL_GBL.cSettMeEnd, 7)

		' Right-aligns the exit button in the header panel with a 6 pixel margin.
		CmdExit.Left = Me.PnlMe.Width - CmdExit.Width - 6
        CmdExit.Visible = True

		'Start translation rules........................................................
		LbMe.Text = K_TRANS.xInfo(227)
		Opt1.Text = K_TRANS.xInfo(395)   'quiescent on Gas  / Air
		Opt2.Text = K_TRANS.xInfo(396) 'quiescent on Gas  / Air / inert gas
		Opt3.Text = K_TRANS.xInfo(397) 'turbulent on Dust  / Gas / Air
		Opt4.Text = K_TRANS.xInfo(398) 'turbulent on Dust  / Gas / Air / inert gas
		Opt5.Text = K_TRANS.xInfo(399) 'turbulent on Dust  / air / inert gas
		LbMethod.Text = K_TRANS.xInfo(400) '"Recommended Test Method"
		LbEquipment.Text = K_TRANS.xInfo(159) '"Equipment"
		LbProcedure.Text = K_TRANS.xInfo(413) '"Procedure"
		LbPressures.Text = K_TRANS.xInfo(406) '"pressures"
		LbTestCond.Text = K_TRANS.xInfo(526)    'test conditions
		LbFuel.Text = K_TRANS.xInfo(394) '"fuel gas   [%]"
		LbO2.Text = K_TRANS.xInfo(402) '"oxygen   [%]"

        Me.Refresh()
        ' FormLoaded is still False here, so Opt5_CheckedChanged returns at once; CalcType and
        ' Init_PP are therefore set and called directly before the flag is raised.
        Opt5.Checked = True
        CalcType = 5
        Call Init_PP()
        FormLoaded = True
    End Sub

    Private Sub K_PART_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        FormLoaded = False
        K_GBL.psw = prev_psw
    End Sub

    ''' <summary>
    ''' Escape closes the form and Enter runs the same routine as the Calculate button.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
        Select Case kea.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
                CmdCalculate_Click(Me.CmdCalculate, New System.EventArgs())
        End Select
    End Sub

	Private Sub CmdCalculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCalculate.Click
        ' Mark which of Px_0, Px_1 and Px_2 the chosen method fills; they also control which order
        ' checks run after the Select.
        Dim ChangingP0 As Boolean = False
        Dim ChangingP1 As Boolean = False
        Dim ChangingP2 As Boolean = False

		Try
			' Hides the old results and note first, so an input error leaves nothing stale on
			' screen.
			Call ClearResults()
			' Fixed test data set on every run: a 20 l container, 0.6 l of feed line, 20.94 % O2
			' in air and 1013 for atmospheric pressure. Pg and Pn start at 0 because some methods
			' never assign them.
			Vk = 20 '(l)
			Vst = 0.6 '(l)
			Lair = 20.94 '(O2, abs%)
			Pa = 1013 '(1bar=100000Pa=100kPa=1013mbar)
			Pk = 1013
			Pz = 21013
			Pn = 0
			Pg = 0
			' Parses the inputs and then writes them back in standard number format, so the user
			' sees the values actually used.
			Pi = ALL_GBL.GetDouble(TxtPi.Text)
			Pz = ALL_GBL.GetDouble(TxtPz.Text)
			Lb2 = ALL_GBL.GetDouble(TxtO2Pz.Text)

			Lo = ALL_GBL.GetDouble(TxtO2.Text)
			Lg = ALL_GBL.GetDouble(TxtFuel.Text)

			TxtPi.Text = K_SUBS.NumInfo(Pi)
			TxtPz.Text = K_SUBS.NumInfo(Pz)
			TxtO2Pz.Text = K_SUBS.NumInfo2(Lb2)

			TxtO2.Text = K_SUBS.NumInfo2(Lo)
			TxtFuel.Text = K_SUBS.NumInfo2(Lg)

			' Range checks: Pi 0 to 3000, Pz 20000 to 30000, O2 values 0 to 100, fuel 0 to 100.
			' The first failure shows its message and stops the run with no results shown.
			If (Pi > 3000) Then
				Call ErrorMessage(2)
				Exit Sub
			End If

			If (Pi < 0) Then
				Call ErrorMessage(2)
				Exit Sub
			End If

			If (Pz > 30000) Then
				Call ErrorMessage(3)
				Exit Sub
			End If

			If (Pz < 20000) Then
				Call ErrorMessage(3)
				Exit Sub
			End If

			If (Lair > 100) Then
				Call ErrorMessage(4)
				Exit Sub
			End If

			If (Lair < 0) Then
				Call ErrorMessage(4)
				Exit Sub
			End If

			If (Lb2 > 100) Then
				Call ErrorMessage(4)
				Exit Sub
			End If

			If (Lb2 < 0) Then
				Call ErrorMessage(4)
				Exit Sub
			End If

			If (Lo > 100) Then
				Call ErrorMessage(4)
				Exit Sub
			End If

			If (Lo < 0) Then
				Call ErrorMessage(4)
				Exit Sub
			End If

			If (Lg > 100) Then
				Call ErrorMessage(5)
				Exit Sub
			End If

			If (Lg < 0) Then
				Call ErrorMessage(5)
				Exit Sub
			End If

			Select Case CalcType

				Case PP_1
                    ' Fuel partial pressure is its share of the ignition pressure. Example: Pi
                    ' 1013 and Lg 10 give Pg 101.3 and Pe 911.7, shown as 911.7 and 1013. A Pe
                    ' below 50 only adds a warning; results are still shown.
                    Pg = Lg * Pi / 100
                    Pe = Pi - Pg
                    If Pe < 50 Then Call ErrorMessage(6)
                    Res1 = Pe
                    Res2 = Pi
                    ChangingP0 = True
                    ChangingP1 = True

                Case PP_2
                    Pg = Lg * Pi / 100
                    ' The O2 target sets how much air can go in (Pi*Lo/Lair), and the rest is
                    ' inert gas. Example: Pi 1013, Lg 10, Lo 15 give Pn 186.06 and Pe 725.64.
                    Pn = Pi * (1 - Lo / Lair) - Pg
                    Pe = Pi - Pn - Pg
                    ' A negative Pn means the O2 target cannot be reached beside the fuel. Pn is
                    ' then clamped to 0 and Lo is replaced by the largest value possible,
                    ' Lair*(1-Pg/Pi). Example: Lo 20.94 with Lg 10 gives 18.846, which is written
                    ' back to TxtO2 along with warning 7. The -1 margin tolerates rounding.
                    If Pn < -1 Then 'quiescent on Gas  / Air / inert gas
                        Pn = 0
                        Pe = Pi - Pn - Pg
                        Lo = Lair * (1 - Pg / Pi)
                        TxtO2.Text = K_SUBS.NumInfo2(Lo)
                        Call ErrorMessage(7)
                    ElseIf Pe < 50 Then
                        Call ErrorMessage(6)
                    End If
                    Res1 = Pe
                    ' The cumulative readings after each filling step: after the first gas, after
                    ' the inert gas, and at the end.
                    Res2 = Pi - Pn
                    Res3 = Pi
                    ChangingP0 = True
                    ChangingP1 = True
                    ChangingP2 = True

                Case PP_3
                    ' Gas from the feed line at Pz flows into the container, so the fill pressure
                    ' Pk is lowered by (Pz-Pi)*Vst/Vk. Example: Pi 1013 and Pz 21013 give
                    ' 20000*0.6/20 = 600, so Pk is 413; with Lg 10, Pe is 311.7.
                    Pk = Pi - (Pz - Pi) * Vst / Vk
                    Pg = Lg * Pi / 100
                    Pe = Pk - Pg
                    If Pe < 50 Then Call ErrorMessage(6)
                    Res1 = Pe
                    Res2 = Pk
                    ChangingP0 = True
                    ChangingP1 = True

                Case PP_4
                    Pg = Lg * Pi / 100
                    Pk = Pi - (Pz - Pi) * Vst / Vk
                    ' O2 content of the feed line: the compressed gas of content Lb2, mixed with
                    ' air at Pa in the ratio Pa/Pz. With Lb2 at 20.94 this gives 20.94.
                    Lst = Lb2 * (1 - Pa / Pz) + Lair * Pa / Pz
                    ' The inert share is whatever remains of Pk once the air needed for Lo,
                    ' corrected for the O2 the feed line adds, and the fuel are taken out.
                    Pn = Pk - Pi * Lo / Lair
                    Pn = Pn + Lst / Lair * (Pz - Pi) * (Vst / Vk) - Pg
                    Pe = Pk - Pg - Pn
                    ' Same clamp as method 2, with the O2 from the feed line included when
                    ' rebuilding Lo.
                    If Pn < -1 Then 'turbulent on Dust  / Gas / Air / inert gas
                        Pn = 0
                        Pe = Pk - Pg - Pn
                        Lo = Pk
                        Lo = Lo + Lst / Lair * (Pz - Pi) * (Vst / Vk) - Pg
                        Lo = Lo * Lair / Pi
                        TxtO2.Text = K_SUBS.NumInfo2(Lo)
                        Call ErrorMessage(7)
                    ElseIf Pe < 50 Then
                        Call ErrorMessage(6)
                    End If
                    Res1 = Pe
                    Res2 = Pk - Pn
                    Res3 = Pk
                    ChangingP0 = True
                    ChangingP1 = True
                    ChangingP2 = True

                'turbulent on Dust  / air / inert gas
                Case PP_5
                    ' Same as method 4 but with no fuel step. Pg stays at its reset value of 0, so
                    ' it drops out of both Pn and the rebuilt Lo.
                    Pk = Pi - (Pz - Pi) * Vst / Vk
                    Lst = Lb2 * (1 - Pa / Pz) + Lair * Pa / Pz
                    Pn = Pk - Pi * Lo / Lair
                    Pn = Pn + Lst / Lair * (Pz - Pi) * (Vst / Vk)
                    Pe = Pk - Pn
                    If Pn < -1 Then 'turbulent on Dust  / air / inert gas
                        Pn = 0
                        Pe = Pk - Pn
                        Lo = Pk
                        Lo = Lo + Lst / Lair * (Pz - Pi) * (Vst / Vk) - Pg
                        Lo = Lo * Lair / Pi
                        TxtO2.Text = K_SUBS.NumInfo2(Lo)
                        Call ErrorMessage(7)
                    ElseIf Pe < 50 Then
                        Call ErrorMessage(6)
                    End If
                    Res1 = Pe
                    ' No middle result: ChangingP1 stays False, so Px_1 stays hidden and the first
                    ' order check is skipped.
                    Res2 = 0
                    Res3 = Pk
                    ChangingP0 = True
                    ChangingP2 = True
            End Select
            ' Each reading should stay below the next. A result that exceeds the following one by
            ' 1 or more raises warning 6, but all results are still shown.
            If ChangingP1 And Res1 >= Res2 + 1 Then Call ErrorMessage(6)
            If ChangingP2 And Res2 >= Res3 + 1 Then Call ErrorMessage(6)
            If ChangingP0 Then
                Me.Px_0.Text = K_SUBS.NumInfo(Res1)
                Me.Px_0.Visible = True
            End If
            If ChangingP1 Then
                Me.Px_1.Text = K_SUBS.NumInfo(Res2)
                Me.Px_1.Visible = True
            End If
            If ChangingP2 Then
                Me.Px_2.Text = K_SUBS.NumInfo(Res3)
                Me.Px_2.Visible = True
            End If
            Exit Sub
		Catch ex As Exception
			Call ErrorMessage(0)
		End Try

	End Sub

    Private Sub ClearResults()
        Px_0.Visible = False
        Px_1.Visible = False
        Px_2.Visible = False
        LbNote.Visible = False
    End Sub

    ''' <summary>
    ''' Maps a code to its translated text and shows it in LbNote. Codes 6 and any unlisted code
    ''' share one text.
    ''' </summary>
    Private Sub ErrorMessage(ByVal ErrNo As Short)
        Dim ErrText As String = ""

        Select Case ErrNo
            Case 0 '"Invalid input, only numbers are permitted.   (clear inputs and check your regional settings !)
                ErrText = K_TRANS.xInfo(386)
            Case 2 '"Wrong value for ignition pressure, allowed range : 0 ... 3.000 mbar (abs) [0 ... 45 psi(abs)]"
                ErrText = K_TRANS.xInfo(387)
            Case 3 '"Wrong value for container pressure, allowed range : 20.000 ... 30.000 mbar (abs) [290.07721 ... 435.11582psi(abs)]"
                ErrText = K_TRANS.xInfo(388)
            Case 4 '"Wrong value for O2 content, allowed range : 0 ... 100 vol.%"
                ErrText = K_TRANS.xInfo(389)
            Case 5 '"Wrong value for fuel gas content, allowed range : 0 ... 100 vol.%
                ErrText = K_TRANS.xInfo(390)
            Case 6 '"Warning: pressure increase lower than 0.5 bar (Pe < 0.5 bar) means no explosion danger!"
                ErrText = K_TRANS.xInfo(392)
            Case 7 '"Warning: no oxygen content left in the container for the explosive fuel gas mixture!
                ErrText = K_TRANS.xInfo(391)
            Case Else '"Input error"
                ErrText = K_TRANS.xInfo(392)
        End Select
        ' Code 7 gets the TestW background and all other codes get MixOrange.
        If ErrNo = 7 Then
            LbNote.BackColor = ALL_GBL.TestW
        Else
            LbNote.BackColor = ALL_GBL.MixOrange
        End If
        LbNote.Text = ErrText
        LbNote.Visible = True
    End Sub

    ''' <summary>
    ''' Resets every input to its default (20.94 % O2, 0 % fuel, Pi 1013, Pz 21013) and hides all
    ''' method-specific controls. It then shows only the set the current CalcType uses, so switching
    ''' methods always starts from defaults.
    ''' </summary>
    Private Sub Init_PP()
        TxtO2Pz.Text = K_SUBS.NumInfo2(20.94)
        TxtO2.Text = K_SUBS.NumInfo2(20.94)
        TxtFuel.Text = K_SUBS.NumInfo(0)
        TxtPi.Text = K_SUBS.NumInfo(1013)
        TxtPz.Text = K_SUBS.NumInfo(21013)

        Lb_Pz.Text = K_TRANS.xInfo(401) 'O2 in compressed air

        image_1.Visible = False
        image_2.Visible = False
        image_3.Visible = False
        image_4.Visible = False
        image_5.Visible = False

        Lb_Pz.Visible = False
        TxtPz.Visible = False
        LbPz.Visible = False
        TxtO2Pz.Visible = False

        LbFuel.Visible = False
        LbO2.Visible = False

        TxtFuel.Visible = False
        TxtO2.Visible = False
        LbNote.Visible = False
        LbReco1.Visible = False
        LbReco2.Visible = False

        LbProc_0.Visible = False
        LbProc_1.Visible = False
        LbProc_2.Visible = False
        Px_0.Visible = False
        Px_1.Visible = False
        Px_2.Visible = False
        Lb_Pe.Visible = False
        Lb_Pg.Visible = False
        Lb_Pn.Visible = False
        LbReco1.Visible = False
        LbReco2.Visible = False

        ' The method's image, inputs, numbered step labels and result names are shown here.
        ' Methods 2 and 4 set no recommendation texts, so LbReco1 and LbReco2 stay hidden for
        ' them.
        Select Case CalcType
            Case 1
                image_1.Visible = True
                LbFuel.Visible = True
                TxtFuel.Visible = True
                LbProc_0.Text = "1.  " & K_TRANS.xInfo(393) '  - Gas
                LbProc_1.Text = "2.  " & K_TRANS.xInfo(384) ' Air
                LbProc_0.Visible = True
                LbProc_1.Visible = True

                Lb_Pe.Text = "Pe"
                Lb_Pg.Text = "Pg"
                Lb_Pe.Visible = True
                Lb_Pg.Visible = True

                LbReco1.Text = K_TRANS.xInfo(403)  ' recommended
                LbReco2.Text = K_TRANS.xInfo(221)  ' Gas  / Air recommended on equipment 
                LbReco1.Visible = True
                LbReco2.Visible = True

            Case 2
                image_2.Visible = True
                LbFuel.Visible = True
                LbO2.Visible = True
                TxtFuel.Visible = True
                TxtO2.Visible = True
                LbProc_0.Text = "1.  " & K_TRANS.xInfo(393) '  - Gas
                LbProc_1.Text = "2.  " & K_TRANS.xInfo(384) ' Air
                LbProc_2.Text = "3.  " & K_TRANS.xInfo(385) ' Air
                LbProc_0.Visible = True
                LbProc_1.Visible = True
                LbProc_2.Visible = True

                Lb_Pe.Text = "Pe"
                Lb_Pg.Text = "Pg"
                Lb_Pn.Text = "Pn"
                Lb_Pe.Visible = True
                Lb_Pg.Visible = True
                Lb_Pn.Visible = True

            Case 3
                image_3.Visible = True

                Lb_Pz.Text = K_TRANS.xInfo(401) '    O2 in compressed air
                Lb_Pz.Visible = True
                ' Method 3 fixes the compressed gas O2 at 20.94 and locks the box, so Lb2 equals
                ' Lair in the calculation.
                TxtO2Pz.Text = K_SUBS.NumInfo2(20.94)
                TxtO2Pz.ReadOnly = True
                TxtO2Pz.BackColor = System.Drawing.Color.Gainsboro

                TxtO2Pz.Visible = True
                TxtPz.Visible = True
                LbPz.Visible = True

                LbFuel.Visible = True
                TxtFuel.Visible = True
                LbProc_0.Text = "1.  " & K_TRANS.xInfo(393) '  - Gas
                LbProc_1.Text = "2.  " & K_TRANS.xInfo(384) ' Air
                LbProc_0.Visible = True
                LbProc_1.Visible = True

                Lb_Pe.Text = "Pe"
                Lb_Pg.Text = "Pg"
                Lb_Pe.Visible = True
                Lb_Pg.Visible = True

                LbReco1.Text = K_TRANS.xInfo(403)  ' recommended
                LbReco2.Text = K_TRANS.xInfo(231)   'Gas  / Air recommended on compressed Air 
                LbReco1.Visible = True
                LbReco2.Visible = True

            Case 4
                image_4.Visible = True
                Lb_Pz.Text = K_TRANS.xInfo(401) '    O2 in compressed air
                Lb_Pz.Visible = True
                ' Unlocks the box again, because a previous switch to method 3 may have left it
                ' read-only and grey.
                TxtO2Pz.ReadOnly = False
                TxtO2Pz.BackColor = System.Drawing.Color.White


                TxtO2Pz.Visible = True
                TxtPz.Visible = True
                LbPz.Visible = True

                LbFuel.Visible = True
                LbO2.Visible = True

                TxtFuel.Visible = True
                TxtO2.Visible = True

                LbProc_0.Text = "1.  " & K_TRANS.xInfo(393) '  - Gas
                LbProc_1.Text = "2.  " & K_TRANS.xInfo(384) ' Air
                LbProc_2.Text = "3.  " & K_TRANS.xInfo(385) ' Air
                LbProc_0.Visible = True
                LbProc_1.Visible = True
                LbProc_2.Visible = True

                Lb_Pe.Text = "Pe"
                Lb_Pg.Text = "Pg"
                Lb_Pn.Text = "Pn"
                Lb_Pe.Visible = True
                Lb_Pg.Visible = True
                Lb_Pn.Visible = True

            Case 5
                image_5.Visible = True
                Lb_Pz.Text = K_TRANS.xInfo(401) '    O2 in compressed air
                Lb_Pz.Visible = True
                TxtO2Pz.ReadOnly = False
                TxtO2Pz.BackColor = System.Drawing.Color.White
                TxtO2Pz.Visible = True
                TxtPz.Visible = True
                LbPz.Visible = True

                LbO2.Visible = True

                TxtO2.Visible = True
                LbProc_0.Text = "1.  " & K_TRANS.xInfo(393) '  - Gas
                ' Uses LbProc_2, the inert gas step, as step 2, to match Px_2 receiving the final
                ' pressure while Px_1 stays unused.
                LbProc_2.Text = "2.  " & K_TRANS.xInfo(385) ' Air
                LbProc_0.Visible = True
                LbProc_2.Visible = True

                Lb_Pe.Text = "Pe"
                Lb_Pn.Text = "Pn"
                Lb_Pe.Visible = True
                Lb_Pn.Visible = True

                LbReco1.Text = K_TRANS.xInfo(403)  ' recommended
                LbReco2.Text = K_TRANS.xInfo(138)  'Dust  / air / inert gas recommended on this equipment
                LbReco1.Visible = True
                LbReco2.Visible = True
        End Select
    End Sub

	''' <summary>
	''' The handlers do not test Checked. They skip any event while loading or when CalcType already
	''' holds their value, and otherwise switch method and rebuild the layout through Init_PP.
	''' </summary>
	Private Sub Opt1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt1.CheckedChanged
		If Not FormLoaded Then Exit Sub
		If CalcType = PP_1 Then Exit Sub

		CalcType = PP_1 'quiescent on Gas  / Air
		Call Init_PP()
	End Sub

	Private Sub Opt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt2.CheckedChanged
		If Not FormLoaded Then Exit Sub
		If CalcType = PP_2 Then Exit Sub

		CalcType = PP_2 'quiescent on Gas  / Air / inert gas
		Call Init_PP()
	End Sub

	Private Sub Opt3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt3.CheckedChanged
		If Not FormLoaded Then Exit Sub
		If CalcType = PP_3 Then Exit Sub

		CalcType = PP_3 'turbulent on Dust  / Gas / Air
		Call Init_PP()
	End Sub

	Private Sub Opt4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt4.CheckedChanged
		If Not FormLoaded Then Exit Sub
		If CalcType = PP_4 Then Exit Sub

		CalcType = PP_4 'turbulent on Dust  / Gas / Air / inert gas
		Call Init_PP()
	End Sub

	Private Sub Opt5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt5.CheckedChanged
		If Not FormLoaded Then Exit Sub
		If CalcType = PP_5 Then Exit Sub

		CalcType = PP_5 'turbulent on Dust  / air / inert gas
		Call Init_PP()
	End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

    ''' <summary>
    ''' Dragging works only while ALL_GBL.movable is set. It records the button and the cursor
    ''' offset inside the panel.
    ''' </summary>
    Private Sub pnlMe_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        If ALL_GBL.movable = False Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X : CurrentPosition.Y = e.Y
    End Sub

    ''' <summary>
    ''' While the left button is held, places the form so the grabbed point stays under the screen
    ''' cursor.
    ''' </summary>
    Private Sub pnlMe_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If ALL_GBL.movable = False Then Exit Sub
        Select Case MouseButton
            Case MouseButtons.Left
                Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
            Case MouseButtons.None
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Releasing the button clears MouseButton, so later moves no longer drag the form.
    ''' </summary>
    Private Sub pnlMe_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If ALL_GBL.movable = False Then Exit Sub
        MouseButton = MouseButtons.None
    End Sub

End Class
