' Shows a live table of two readings fetched through I_CAN, with their running maximum and minimum
' and, once a minute has passed, a per-minute drift. Communication is paced by the Trigger
' control's BackColorChanged event: each firing runs one step of the PiezoStep state machine,
' issuing one function-task read or write for target mi. Show_data then redraws the grid, marking
' cells red at magnitude 20 or more and drift green below 1. Reset and closing the form both write
' 1 to task 5210; the next step 0 reads it back, clears the extremes and writes 0.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class K_PIEZO
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Cursor offset inside PnlMe at mouse-down, so dragging keeps the grab point under the
	''' pointer.
	''' </summary>
	Dim CurrentPosition As New Point
	Dim MouseButton As System.Windows.Forms.MouseButtons = 0
	
	''' <summary>
	''' Value of K_GBL.psw before this form replaced it with 150; restored on closing.
	''' </summary>
	Dim prev_psw As Integer

	''' <summary>
	''' Gates the communication-status check in the trigger handler to the time between Load and
	''' FormClosing.
	''' </summary>
	Dim FormLoaded As Boolean = False

	Dim TriggerBusy As Boolean = False
	''' <summary>
	''' When False the trigger handler exits at once; CmdReset_Click clears it so no step runs
	''' during its wait.
	''' </summary>
	Dim TriggerEnabled As Boolean = False
	
	''' <summary>
	''' mi is the target passed as first argument to every I_CAN function-task call.
	''' </summary>
	Dim ll, mm, mi As Integer
	''' <summary>
	''' Tick count at the start of the current measurement window; elapsed time since then drives
	''' the progress bar and the drift.
	''' </summary>
	Dim drift_time As Int64
	''' <summary>
	''' State machine step: 0 reads the reset flag, 1 clears it, and 2 and 3 alternate reading A and
	''' B.
	''' </summary>
	Dim PiezoStep As Integer
	Dim myRowHeight As Integer

	''' <summary>
	''' Last value read from or written to task 5210; 1 means a reset request is still pending on
	''' the target.
	''' </summary>
	Dim myLV_reset As Byte
	''' <summary>
	''' Extremes start at 0 on each reset, so max is never below 0 and min never above 0.
	''' </summary>
	Dim myLVA, myLVA_max, myLVB_max, myLVA_drift As Single
	Dim myLVB, myLVA_min, myLVB_min, myLVB_drift As Single

	Private Sub K_PIEZO_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error Resume Next
		
		prev_psw = K_GBL.psw
		K_GBL.psw = 150

		ll = I_CAN.Clay
		mm = 10
		' With mm = 10, mi = 80 + I_CAN.Clay; for example Clay = 3 gives mi = 83.
		mi = 8*mm+ll

		Me.Top = K_USER.MainTop
		' Aligns the form's right edge with ALL_GBL.MainRight.
		Me.Left = ALL_GBL.MainRight - Me.Width
		
		LbMe.Text = K_TRANS.xInfo(366)
		LbLimit.Text = K_TRANS.xInfo(130)
		
		Labels.HeaderText = K_TRANS.xInfo(59)
		
		ChA.HeaderText = K_TRANS.xInfo(598)
		ChB.HeaderText = K_TRANS.xInfo(599)
		
		ToolTip1.SetToolTip(CmdReset, K_TRANS.xInfo(447))
		ToolTip1.SetToolTip(ComIcon, K_TRANS.xInfo(318))

        ALL_GBL.Init_Panel_Color(PnlMe, ALL_GBL.cSettMe, ALL_GBL.cSettMeEnd, 4)

        ALL_GBL.Make_transparent(ComIcon)

		CmdExit.Left = PnlMe.Width - CmdExit.Width - 6
		CmdExit.Visible = True

		Init_Piezo_Grid()
		
		CmdReset.Enabled = True

		' Trigger events start stepping from here, beginning at step 0.
		TriggerEnabled = True
		TriggerBusy = False

		drift_time = Now.Ticks
		PiezoStep = 0
		
		' Starting comm at 1 keeps the status check from counting failures before the first
		' exchange.
		I_CAN.comm = 1
		
		FormLoaded = True
		
	End Sub
	
	
	Private Sub K_PIEZO_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Leaves a reset request on the target unless one is already pending, so the next opening
		' starts from step 0 with cleared data.
		If myLV_reset = 0 Then
			I_CAN.SendFunTask(mi,5210,1)
		End If
		
		FormLoaded = False
		K_GBL.psw = prev_psw
	End Sub
	
	Protected Overrides Sub OnKeyDown(ByVal kea As KeyEventArgs)
		Select Case kea.KeyCode
			Case Keys.Escape
				Me.Close()
			' Return is accepted but does nothing.
			Case Keys.Return
		End Select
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
	
	Private Sub Init_Piezo_Grid()
		On Error Resume Next
		
		Dim myDX As Double
		Dim i As Integer
		
		With Me.FgPiezo 
			' Dividing by 5 lets the header plus the four data rows fill the grid's height.
			myRowHeight = CInt(.Height / 5)
			myDX = .Width / 105
			
			.SuspendLayout()
			.Rows.Clear()
			.Rows.Add(4)

			' Widths are in 105ths of the grid: 30 + 25 + 25 + 25 = 105.
			.Columns.Item(0).Width = 30*myDX
			.Columns.Item(1).Width = 25*myDX
			.Columns.Item(2).Width = 25*myDX
			.Columns.Item(3).Width = 25*myDX
		
			.ColumnHeadersHeight = myRowHeight
			.Columns.Item(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
			.Columns.Item(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

			For i = 0 To 3
			   .Rows.Item(i).Height = myRowHeight
			   .Rows.Item(i).Cells(0).Style.BackColor = ALL_GBL.cToolTitel
			   .Rows.Item(i).Cells(0).Style.SelectionBackColor = ALL_GBL.cToolTitel
			   .Rows.Item(i).Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
			   ' Value cells stay blank until the first Show_data call.
			   .Rows.Item(i).Cells(1).Value = ""
			   .Rows.Item(i).Cells(1).Style.BackColor = ALL_GBL.cToolBack
			   .Rows.Item(i).Cells(1).Style.SelectionBackColor = ALL_GBL.cToolBack
				.Rows.Item(i).Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
			   .Rows.Item(i).Cells(2).Value = ""
			   .Rows.Item(i).Cells(2).Style.BackColor = ALL_GBL.cToolBack
			   .Rows.Item(i).Cells(2).Style.SelectionBackColor = ALL_GBL.cToolBack
				.Rows.Item(i).Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
			   .Rows.Item(i).Cells(3).Style.BackColor = ALL_GBL.cToolTitel
			   .Rows.Item(i).Cells(3).Style.SelectionBackColor = ALL_GBL.cToolTitel
			   .Rows.Item(i).Cells(3).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
			Next i
			.Rows.Item(0).Cells(3).Value = K_TRANS.xInfo(600)
			
			.Rows.Item(1).Cells(3).Value = K_TRANS.xInfo(600)

			.Rows.Item(2).Cells(3).Value = K_TRANS.xInfo(600)
			
			.Rows.Item(3).Cells(3).Value = K_TRANS.xInfo(602)
			
			' Row order is fixed: 0 maximum, 1 current, 2 minimum, 3 drift, matching the rows
			' Show_data fills.
			.Rows.Item(0).Cells(0).Value = K_TRANS.xInfo(299)
			.Rows.Item(1).Cells(0).Value = K_TRANS.xInfo(102)
			.Rows.Item(2).Cells(0).Value = K_TRANS.xInfo(629)
			.Rows.Item(3).Cells(0).Value = K_TRANS.xInfo(129)

			.FirstDisplayedCell = .Rows.Item(0).Cells(0)
			
			.Visible = True
			.ResumeLayout()
		End With
		
	End Sub
	
	Private Sub Show_data()
		On Error Resume Next
		
		Dim factor As Double
		Dim delta_time As Int64
		
		
		delta_time = Now.Ticks - drift_time

		' Ticks are 100 ns, so this is elapsed seconds; 25,000,000 ticks gives 2.5.
		factor = delta_time /10000000
		
		' During the first 60 seconds the bar shows progress and the drift row shows "-".
		If factor < 60 Then
			PrgBar.Value = CInt(factor)
			PrgBar.Visible = True
			LbLimit.Visible = False
		
		Else
			PrgBar.Visible = False
			LbLimit.Visible = True
		End If
		
		' The extreme with the larger magnitude sets the drift, scaled to a per-minute rate.
		' Example: max 3, min -5, factor 120 gives 60 * -5 / 120 = -2.5, shown red.
		If myLVA_max > Math.Abs(myLVA_min) Then
			myLVA_drift = 60 * myLVA_max / factor
		Else
			myLVA_drift = 60 * myLVA_min / factor
		End If

		If myLVB_max > Math.Abs(myLVB_min) Then
			myLVB_drift = 60 * myLVB_max / factor
		Else
			myLVB_drift = 60 * myLVB_min / factor
		End If
		
		With Me.FgPiezo 
			.SuspendLayout()
            
			' Cells with magnitude 20 or more turn red; below that they keep the normal
			' background.
			If Math.Abs(myLVA_max) < 20 Then
				.Rows.Item(0).Cells(1).Style.BackColor = ALL_GBL.cToolBack
				.Rows.Item(0).Cells(1).Style.SelectionBackColor = ALL_GBL.cToolBack
			Else
				.Rows.Item(0).Cells(1).Style.BackColor = ALL_GBL.LMixRed
				.Rows.Item(0).Cells(1).Style.SelectionBackColor = ALL_GBL.LMixRed
			End If
			.Rows.Item(0).Cells(1).Value = myLVA_max.ToString("##0.00",K_TRANS.InfoCi)
			
			If Math.Abs(myLVB_max) < 20 Then
				.Rows.Item(0).Cells(2).Style.BackColor = ALL_GBL.cToolBack
				.Rows.Item(0).Cells(2).Style.SelectionBackColor = ALL_GBL.cToolBack
			Else
				.Rows.Item(0).Cells(2).Style.BackColor = ALL_GBL.LMixRed
				.Rows.Item(0).Cells(2).Style.SelectionBackColor = ALL_GBL.LMixRed
			End If
			.Rows.Item(0).Cells(2).Value = myLVB_max.ToString("##0.00",K_TRANS.InfoCi)
			
			If Math.Abs(myLVA) < 20 Then
				.Rows.Item(1).Cells(1).Style.BackColor = ALL_GBL.cToolBack
				.Rows.Item(1).Cells(1).Style.SelectionBackColor = ALL_GBL.cToolBack
			Else
				.Rows.Item(1).Cells(1).Style.BackColor = ALL_GBL.LMixRed
				.Rows.Item(1).Cells(1).Style.SelectionBackColor = ALL_GBL.LMixRed
			End If
			.Rows.Item(1).Cells(1).Value = myLVA.ToString("##0.00",K_TRANS.InfoCi)
			
			If Math.Abs(myLVB) < 20 Then
				.Rows.Item(1).Cells(2).Style.BackColor = ALL_GBL.cToolBack
				.Rows.Item(1).Cells(2).Style.SelectionBackColor = ALL_GBL.cToolBack
			Else
				.Rows.Item(1).Cells(2).Style.BackColor = ALL_GBL.LMixRed
				.Rows.Item(1).Cells(2).Style.SelectionBackColor = ALL_GBL.LMixRed
			End If
			.Rows.Item(1).Cells(2).Value = myLVB.ToString("##0.00",K_TRANS.InfoCi)
			
			If Math.Abs(myLVA_min) < 20 Then
				.Rows.Item(2).Cells(1).Style.BackColor = ALL_GBL.cToolBack
				.Rows.Item(2).Cells(1).Style.SelectionBackColor = ALL_GBL.cToolBack
			Else
				.Rows.Item(2).Cells(1).Style.BackColor = ALL_GBL.LMixRed
				.Rows.Item(2).Cells(1).Style.SelectionBackColor = ALL_GBL.LMixRed
			End If
			.Rows.Item(2).Cells(1).Value = myLVA_min.ToString("##0.00",K_TRANS.InfoCi)
			
			If Math.Abs(myLVB_min) < 20 Then
				.Rows.Item(2).Cells(2).Style.BackColor = ALL_GBL.cToolBack
				.Rows.Item(2).Cells(2).Style.SelectionBackColor = ALL_GBL.cToolBack
			Else
				.Rows.Item(2).Cells(2).Style.BackColor = ALL_GBL.LMixRed
				.Rows.Item(2).Cells(2).Style.SelectionBackColor = ALL_GBL.LMixRed
			End If
			.Rows.Item(2).Cells(2).Value = myLVB_min.ToString("##0.00",K_TRANS.InfoCi)

			' Drift is judged only after the 60-second window, green when its magnitude is below
			' 1.
			If Not PrgBar.Visible Then
				If Math.Abs(myLVA_drift) < 1 Then
					.Rows.Item(3).Cells(1).Style.BackColor = ALL_GBL.LMixGreen
					.Rows.Item(3).Cells(1).Style.SelectionBackColor = ALL_GBL.LMixGreen
				Else
					.Rows.Item(3).Cells(1).Style.BackColor = ALL_GBL.LMixRed
					.Rows.Item(3).Cells(1).Style.SelectionBackColor = ALL_GBL.LMixRed
				End If
				.Rows.Item(3).Cells(1).Value = myLVA_drift.ToString("##0.00",K_TRANS.InfoCi)

				If Math.Abs(myLVB_drift) < 1 Then
					.Rows.Item(3).Cells(2).Style.BackColor = ALL_GBL.LMixGreen
					.Rows.Item(3).Cells(2).Style.SelectionBackColor = ALL_GBL.LMixGreen
				Else
					.Rows.Item(3).Cells(2).Style.BackColor = ALL_GBL.LMixRed
					.Rows.Item(3).Cells(2).Style.SelectionBackColor = ALL_GBL.LMixRed
				End If
				.Rows.Item(3).Cells(2).Value = myLVB_drift.ToString("##0.00",K_TRANS.InfoCi)
			Else
				.Rows.Item(3).Cells(1).Style.BackColor = ALL_GBL.cToolBack
				.Rows.Item(3).Cells(1).Style.SelectionBackColor = ALL_GBL.cToolBack
				.Rows.Item(3).Cells(1).Value = "-"
				.Rows.Item(3).Cells(2).Style.BackColor = ALL_GBL.cToolBack
				.Rows.Item(3).Cells(2).Style.SelectionBackColor = ALL_GBL.cToolBack
				.Rows.Item(3).Cells(2).Value = "-"
			End If

			.ResumeLayout()
		End With
				
	End Sub
		
	Private Sub Reset_data()
		' Clears the extremes and restarts the window, so drift is measured from this moment.
		myLVA_max = 0
        myLVA_min = 0
		myLVB_max = 0
        myLVB_min = 0
		drift_time = System.DateTime.Now.Ticks
	End Sub
		
	Private Sub Trigger_BackColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trigger.BackColorChanged
		
		If Not TriggerEnabled Then Exit Sub
		
		On Error Resume Next
		
		' Each event runs at most one request; when the I_CAN call returns False the step stays
		' the same and is retried on the next event.
		Select Case PiezoStep
			Case 0
				' Any successful read here clears the extremes. A flag of 1 goes to step 1 to
				' acknowledge it; otherwise sampling starts at step 2.
				If I_CAN.ReadFunTask(mi,5210) Then
					myLV_reset = I_CAN.comByte
					Reset_data()
					If myLV_reset = 1 Then
						PiezoStep = PiezoStep + 1
					Else
						PiezoStep = PiezoStep + 2
					End If
				End If
			Case 1
				' Writing 0 acknowledges the reset. The grid is redrawn with the cleared extremes
				' before sampling resumes.
				If I_CAN.SendFunTask(mi,5210,0) Then
					myLV_reset = 0
					Show_data()
					PiezoStep = PiezoStep + 1
				End If
			Case 2
				If I_CAN.ReadFunTask(mi,17501) Then
					myLVA = I_CAN.comSingle
					
					' Both extremes can update from one sample only while still at their reset
					' value of 0.
					If myLVA_max < myLVA Then
						myLVA_max = myLVA
					End If
					If myLVA_min > myLVA Then
						myLVA_min = myLVA
					End If
					PiezoStep = PiezoStep + 1
				End If
			Case 3
				If I_CAN.ReadFunTask(mi,17525) Then
					myLVB = I_CAN.comSingle
					
					If myLVB_max < myLVB Then
						myLVB_max = myLVB
					End If
					If myLVB_min > myLVB Then
						myLVB_min = myLVB
					End If
					Show_data()
					' After B the machine returns to step 2, so A and B alternate and the grid
					' refreshes once per pair.
					PiezoStep = 2
				End If
		End Select
		
		' With commState 2, consecutive events where comm is not 1 are counted. On the third, the
		' counter is held at 2 and ComIcon is shown; one event with comm = 1 hides it and restarts
		' the count.
		If I_CAN.commState = 2 And FormLoaded Then
			If I_CAN.comm <> 1 Then
				I_CAN.commCnt = I_CAN.commCnt + 1
				If I_CAN.commCnt > 2 Then
					I_CAN.commCnt = 2
					ComIcon.Visible = True
				End If
			Else
				I_CAN.commCnt = 0
				ComIcon.Visible = False
			End If
		End If
		
				
	End Sub	

	Private Sub CmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReset.Click
		
		' Both the button and the trigger are disabled so no second reset or state-machine step
		' runs during the one-second wait.
		CmdReset.Enabled = False
		
		TriggerEnabled = False
		
		' If a reset is already pending (flag 1), nothing is sent and the state machine is left as
		' it is.
		If myLV_reset = 0 Then
			If I_CAN.SendFunTask(mi,5210,1) Then
				Wait_ms(1000)
				' Step 0 will read back the flag just written, clear the extremes and acknowledge
				' it with 0.
				PiezoStep = 0
			End If
		End If
		
		TriggerEnabled = True
		
		CmdReset.Enabled = True
		
	End Sub
	
	'******************************MOVE FORM ONLY****

    Private Sub pnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
		' Dragging is ignored entirely while ALL_GBL.movable is False.
		If Not ALL_GBL.movable Then Exit Sub
		MouseButton = e.Button
		CurrentPosition.X = e.X
		CurrentPosition.Y = e.Y
	End Sub
    Private Sub pnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
		If Not ALL_GBL.movable Then Exit Sub
		Select Case MouseButton
			Case System.Windows.Forms.MouseButtons.Left
				' Places the form so the grab point stays under the cursor: screen position minus
				' the saved offset.
				Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
				Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
			Case System.Windows.Forms.MouseButtons.None
				'do nothing
			Case Else
				'do nothing
		End Select
	End Sub
    Private Sub pnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
		If Not ALL_GBL.movable Then Exit Sub
		' Clearing the button stops MouseMove from dragging until the next press.
		MouseButton = Windows.Forms.MouseButtons.None
	End Sub
End Class
