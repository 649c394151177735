' A tool window that estimates a maximum pressure (bar) and a maximum rate (m.bar/s) at a chosen
' energy, by interpolating two measured points linearly against the base-10 logarithm of energy.
' On load it saves the shared psw value and sets it to 190, and on closing it restores that value.
' Each calculation validates every input. Editing any input box after loading clears stale
' results. The title panel also serves as a drag handle when movable is set.
Imports VB = Microsoft.VisualBasic

Friend Class E_ESTIM
	Inherits System.Windows.Forms.Form
	Dim CurrentPosition As New Point
	Dim MouseButton As Windows.Forms.MouseButtons = MouseButtons.None

	''' <summary>
	''' Holds the caller's psw so FormClosing can put it back.
	''' </summary>
	Dim prev_psw As Integer
	''' <summary>
	''' Stays False during load so TextChanged events fired while the form is set up do not clear
	''' results.
	''' </summary>
	Dim FormLoaded As Boolean = False
	Dim IEL, IEH, IEE, PL, PH, PX, KL, KH, KX As Double

	Private Sub M_ESTIM_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		FormLoaded = False
		prev_psw = psw
		psw = 190
		Top = MainTop
		' Keeps the main window's top and centres this form horizontally over it, whatever its
		' width.
		Left = MainLeft - (Width - MainWidth) \ 2
		BackColor = cToolFormD
		Init_Panel_Color(pnlMe, cToolMe, cToolMeEnd, 4)
		cmdExit.Left = pnlMe.Width - cmdExit.Width - 6
		cmdExit.Visible = True

		Translate_Form()
		FormLoaded = True
    End Sub

	Private Sub Translate_Form()
		'== translate form ==
        ToolTip1.SetToolTip(cmdCalculate, xInfo(39))

		'title
		lbMe.Text = xInfo(236)

		'labels
		LbL.Text = xInfo(238)
		LbH.Text = xInfo(237)
		LbE.Text = xInfo(239)

	End Sub


	Private Sub Me_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		FormLoaded = False
		psw = prev_psw
	End Sub

	Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
		Select Case kea.KeyCode
			Case Keys.Enter
				' Enter runs the same path as the Calculate button, and Escape closes the form.
				cmdCalculate_Click(cmdCalculate, New System.EventArgs())
			Case Keys.Escape
				Me.Close()
		End Select
	End Sub

#Region "calc"
	Private Sub ClearResults()
		result_Pmax.Text = ""
		result_Kmax.Text = ""
	End Sub

	Private Sub cmdCalculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCalculate.Click
		Dim message As String = ""
		ClearResults()
		IEL = GetNumber(Txt_IEL.Text)
		IEH = GetNumber(Txt_IEH.Text)
		IEE = GetNumber(Txt_IEE.Text)
		PL = GetNumber(Txt_PL.Text)
		PH = GetNumber(Txt_PH.Text)
		KL = GetNumber(Txt_KL.Text)
		KH = GetNumber(Txt_KH.Text)

		' Each failed check overwrites message, so only the last failing check in this order is
		' reported. Order checks above outrank range checks on energies.
		If IEL < 100 Then message = xInfo(238) & "  /  " & LbIE.Text & "  < 100 J"
		If IEH < 100 Then message = xInfo(237) & "  /  " & LbIE.Text & "  < 100 J"
		If IEE < 100 Then message = xInfo(239) & "  /  " & LbIE.Text & "  < 100 J"
		If IEL > 10000 Then message = xInfo(238) & "  /  " & LbIE.Text & "  > 10000 J"
		If IEH > 10000 Then message = xInfo(237) & "  /  " & LbIE.Text & "  > 10000 J"
		If IEE > 10000 Then message = xInfo(239) & "  /  " & LbIE.Text & "  > 10000 J"
		' Together these require IEL < IEH <= IEE, so the estimate always lies at or beyond the
		' higher measured energy.
		If IEL >= IEH Then message = xInfo(238) & "  >=  " & xInfo(237)
		If IEH > IEE Then message = xInfo(237) & "  >  " & xInfo(239)

		If PL < 1 Then message = xInfo(238) & "  /  " & LbPmax.Text & "  < 1 bar"
		If PH < 1 Then message = xInfo(237) & "  /  " & LbPmax.Text & "  < 1 bar"
		If KL < 1 Then message = xInfo(238) & "  /  " & LbKmax.Text & "  < 1 m.bar/s"
		If KH < 1 Then message = xInfo(237) & "  /  " & LbKmax.Text & "  < 1 m.bar/s"

		' An empty message means every check passed. Energies of at least 100 J keep Log10 finite,
		' and IEL < IEH keeps the denominator nonzero.
		If message = "" Then
			' Example: with IEL=100, IEH=1000 and IEE=10000, the log ratio is (4-2)/(3-2)=2. With
			' PL=7 and PH=8, PX=7+1*2=9.0. With KL=100 and KH=150, KX=200. The result is
			' extrapolated beyond IEH whenever IEE exceeds it.
			PX = PL + (PH - PL) * (Log10(IEE) - Log10(IEL)) / (Log10(IEH) - Log10(IEL))
			KX = KL + (KH - KL) * (Log10(IEE) - Log10(IEL)) / (Log10(IEH) - Log10(IEL))
			' Pmax is shown with one decimal and Kmax as a whole number, both formatted with the
			' InfoCi culture.
			result_Pmax.Text = PX.ToString("##0.0", InfoCi)
			result_Kmax.Text = KX.ToString("####0", InfoCi)
		Else
			result_Pmax.Text = ""
			result_Kmax.Text = ""
			message = xInfo(60) & ":" & vbCrLf & message
			MsgBox(message, MsgBoxStyle.Information)
		End If
	End Sub

	Private Sub Txt_IEL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_IEL.TextChanged
		If FormLoaded Then ClearResults()
	End Sub

	Private Sub Txt_IEH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_IEH.TextChanged
		If FormLoaded Then ClearResults()
	End Sub

	Private Sub Txt_IEE_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_IEE.TextChanged
		If FormLoaded Then ClearResults()
	End Sub

	Private Sub Txt_PL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_PL.TextChanged
		If FormLoaded Then ClearResults()
	End Sub

	Private Sub Txt_PH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_PH.TextChanged
		If FormLoaded Then ClearResults()
	End Sub

	Private Sub Txt_KL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_KL.TextChanged
		If FormLoaded Then ClearResults()
	End Sub

	Private Sub Txt_KH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_KH.TextChanged
		If FormLoaded Then ClearResults()
	End Sub
#End Region


	Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub

	Private Sub pnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMe.MouseDown
		If movable = False Then Exit Sub 'Me=no border AND via pnlMe can go outside screen: estetic problem soved via application
		'Set the starting position
		MouseButton = e.Button
		' Records where inside the panel the press happened, so dragging keeps that point under
		' the cursor.
		CurrentPosition.X = e.X
		CurrentPosition.Y = e.Y
	End Sub

	Private Sub pnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMe.MouseMove
		If movable = False Then Exit Sub 'Me=no border AND via pnlMe can go outside screen: estetic problem soved via application
		Select Case MouseButton
			Case Windows.Forms.MouseButtons.Left
				' Moves the form only while the left button is held. The offset subtraction stops
				' the form from jumping to put its corner at the cursor.
				Top = Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
				Left = Windows.Forms.Cursor.Position.X - CurrentPosition.X
			Case Windows.Forms.MouseButtons.None
				Exit Sub
		End Select
	End Sub

	Private Sub pnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMe.MouseUp
		If movable = False Then Exit Sub 'Me=no border AND via pnlMe can go outside screen: estetic problem soved via application
		' Ends the drag; later moves hit the None case and do nothing.
		MouseButton = MouseButtons.None
	End Sub

	Private Sub cmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseEnter
		' Image 1 is the hover look, restored to image 0 when the mouse leaves.
		cmdExit.ImageIndex = 1
	End Sub

	Private Sub cmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseLeave
		cmdExit.ImageIndex = 0
	End Sub
End Class
