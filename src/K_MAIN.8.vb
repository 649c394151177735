' Handles the main form's mouse and button events. A finished drag on the curve area either zooms
' the plot (view 0) or, in view 1 with evaluation mode 3, turns the dragged box into a slope and a
' time for the current test. The evaluation buttons set the mode of Ktests(ti) and rerun a fixed
' chain of evaluation, refresh and KeyFile_Update calls. The other buttons and menus switch panels
' and pages or pass a code to Menu_Branch. Handlers share form-level state (FormLoaded,
' FirstPoint, view, ti, Ktests): FormLoaded is cleared during a recalculation so handlers guarded
' by it exit early, and it is set again afterwards.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class K_MAIN
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Ends a rectangle drag on CuField. The pixel start point m_X1/m_Y1 must already be stored,
	''' because the end point is combined with it here.
	''' </summary>
	Private Sub CuField_MouseUp(ByVal sender As Object, ByVal _
		e As System.Windows.Forms.MouseEventArgs) Handles CuField.MouseUp
		
		' Real coordinates of rectangle
		Dim RectX1 As Single
		Dim RectY1 As Single
		Dim RectX2 As Single
		Dim RectY2 As Single
		
		Dim glx As Integer
		Dim temp As Single
		Dim P_product As Single
		
		Dim boxValide As Boolean
		
		' Ignores the release while the form is loading or recalculating, or while Cu_refresh is
		' set.
		If FormLoaded = False Then Exit Sub
		If Cu_refresh = True Then Exit Sub
		
		' Index 0 selects the first set of plot limits (gl, gr, gt, gb) and the matching
		' coordinate conversion.
		glx = 0
		
		boxValide = True
		
		Try
			
			' Acts only while FirstPoint is set. Clearing it first means a second release without
			' a new start does nothing.
			If FirstPoint Then 
				FirstPoint = False
				
				' Draws the stored bitmap back onto Curve_Obj, when one exists, before the box is
				' evaluated.
				If Curve_Bmp Is Nothing = False Then
					Curve_Obj.DrawImage(Curve_Bmp, 0, 0)
				End If
				
				' Restore the mouse cursor.
				CuField.Cursor = System.Windows.Forms.Cursors.Default
				
				m_Drawing = False
				' Make sure inside graph limits
				Dim MouseX As Single = e.X
				Dim MouseY As Single = e.Y
				' Clamps the release point to the plot area so the converted values stay within
				' the plotted range, e.g. e.X = -5 with gl(0) = 40 gives MouseX = 40.
				If (MouseX < gl(glx)) Then
					' Off to the left
					MouseX = gl(glx)
				End If
				If (MouseX > gr(glx)) Then 
					' Off to the right
					MouseX = gr(glx)
				End If
				
				' Make sure we are inside the graph vertically.
				If (MouseY < gt(glx)) Then
					' Off the top
					MouseY = gt(glx)
				End If
				If (MouseY > gb(glx)) Then 
					' Off the bottom
					MouseY = gb(glx)
				End If
				
				m_X2 = MouseX
				m_Y2 = MouseY
				
				' Converts both corners from pixels to plot units. Then the swaps below make X1 <=
				' X2 and Y1 <= Y2, whatever direction the user dragged.
				RectY1 = YConvert_to_real((m_Y1), glx)
				RectY2 = YConvert_to_real((m_Y2), glx)
				RectX1 = XConvert_to_real((m_X1), glx)
				RectX2 = XConvert_to_real((m_X2), glx)
				
				If RectX2 < RectX1 Then
					temp = RectX2
					RectX2 = RectX1
					RectX1 = temp
				End If
				If RectY2 < RectY1 Then
					temp = RectY2
					RectY2 = RectY1
					RectY1 = temp
				End If
				
				' A box narrower than 1 X unit or lower than 0.01 Y units is rejected. In view 0
				' the limits then stay as they were, but the curve is still redrawn and the key
				' file updated.
				If RectX2 - RectX1 < 1 Then
					boxValide = False
				End If
				If RectY2 - RectY1 < 0.01 Then
					boxValide = False
				End If
				If view = 0 Then
					If boxValide Then
						' A valid box becomes the new plot window of the current test.
						With Ktests(ti)
							.P_Xmin = RectX1
							.P_Xmax = RectX2
							.P_Ymin = RectY1
							.P_Ymax = RectY2
						End With
					End If
					Refresh_Screen_Curve()
					KeyFile_Update(False, False, False, False, _
						False, False, 0, ti, True)
				ElseIf view = 1 And Ktests(ti).Evaluation = 3 And RectX2 > RectX1 Then 
					
					' Slope of the box scaled by 1000 and capped at 30000. For example, X 2 to 4
					' and Y 0.5 to 1.5 gives 1000*1/2 = 500. The view 1 branch checks only that
					' RectX2 > RectX1, not boxValide.
					P_product = 1000 * (RectY2 - RectY1) / (RectX2 - RectX1)
					If P_product > 30000 Then P_product = 30000
					Ktests(ti).dPdt = P_product
					' The upper right corner of the box is kept with the slope.
					Ktests(ti).wpx = RectX2
					Ktests(ti).wpy = RectY2
					
					' Skips t2 when the box has zero height (P_product = 0), which avoids dividing
					' by zero.
					If P_product > 0 Then
						' With RectX2 = 4, tz = 0.5, RectY2 = 1.5 and P_product = 500, temp = 4 -
						' 0.5 - 0.003 = 3.497. The result is then clamped to 0..Xmax.
						temp = RectX2 - Ktests(ti).tz - RectY2 / P_product
						If temp > Xmax Then temp = Xmax
						If temp < 0 Then temp = 0
						Ktests(ti).t2 = temp
					End If
					
					' Cleared while the chain below runs, so events raised by the refreshes are
					' ignored by guarded handlers.
					FormLoaded = False
					
					Curve_Evaluation(ti)
					Failure_Evaluation(ti)
					Refresh_Eval_Results()
					Procedure_Evaluation()
					Refresh_Table()
					Refresh_Results()
					Refresh_Preparation()
					
					'New design 12/11/02
					Refresh_Screen_Curve()
					Refresh_Screen_Graph()
					
					KeyFile_Update(False, False, False, False, False, _
						False, 0, ti, True)
					
					FormLoaded = True
				End If
			End If
			'End drawing.
		Catch eError As Exception
			' Any exception is discarded but FormLoaded is restored, so the form does not stay
			' blocked.
			FormLoaded = True
		End Try
		
	End Sub
	
	Private Sub CmdOver_Click(ByVal sender As Object, ByVal _
		e As System.EventArgs) Handles CmdOver.Click
		
		If FormLoaded = False Then Exit Sub
		' Abandons any drag in progress. View 0 makes a drag zoom the plot.
		FirstPoint = False
		view = 0
		Refresh_Screen_Curve()
		Refresh_Eval_Buttons()
		CmdPart.Visible = True
		CmdOver.Visible = False
	End Sub
	
	Private Sub CmdPart_Click(ByVal sender As Object, ByVal _
		e As System.EventArgs) Handles CmdPart.Click
		
		If FormLoaded = False Then Exit Sub
		' View 1 makes a drag set the slope, but only in evaluation mode 3.
		FirstPoint = False
		view = 1
		Refresh_Screen_Curve()
		Refresh_Eval_Buttons()
		CmdOver.Visible = True
		CmdPart.Visible = False
	End Sub
	
	Private Sub CmdPrep_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrep.Click
		If FormLoaded = False Then Exit Sub
		' Toggles the preparation panel and always shows the evaluation panel in the opposite
		' state.
		PnlPrep.Visible = Not PnlPrep.Visible
		PnlEval.Visible = Not PnlPrep.Visible
	End Sub
	
	Private Sub Cmd_dPdt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_dPdt.Click
		If FormLoaded = False Then Exit Sub
		' Toggles the dPdt curve display and marks the data as changed by the user.
		Curve_dPdt = Not Curve_dPdt
		User_modified = True
		Refresh_Screen_Curve()
	End Sub
	
	Private Sub CmdEval_A_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles CmdEval_A.Click
		
		If FormLoaded = False Then Exit Sub
		' Evaluation mode changes are refused while Kglobal.locked is set.
		If Kglobal.locked = True Then Exit Sub
		Ktests(ti).Evaluation = 1
		Refresh_Eval_Buttons()
		
		' Same recalculation chain as after a slope drag, guarded the same way by FormLoaded.
		FormLoaded = False
		
		Curve_Evaluation(ti)
		Failure_Evaluation(ti)
		Refresh_Eval_Results()
		Procedure_Evaluation()
		Refresh_Table()
		Refresh_Results()
		Refresh_Preparation()
		
		'New design 12/11/02
		Refresh_Screen_Curve()
		Refresh_Screen_Graph()
		
		KeyFile_Update(False, False, False, False, False, _
			False, 0, ti, True)
		FormLoaded = True
	End Sub
	
	Private Sub CmdEval_B_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles CmdEval_B.Click
		
		If FormLoaded = False Then Exit Sub
		If Kglobal.locked = True Then Exit Sub
		Ktests(ti).Evaluation = 2
		Refresh_Eval_Buttons()
		
		FormLoaded = False
		
		Curve_Evaluation(ti)
		Failure_Evaluation(ti)
		Refresh_Eval_Results()
		Procedure_Evaluation()
		Refresh_Table()
		Refresh_Results()
		Refresh_Preparation()
		
		'New design 12/11/02
		Refresh_Screen_Curve()
		Refresh_Screen_Graph()
		
		KeyFile_Update(False, False, False, False, False, _
			False, 0, ti, True)
		
		FormLoaded = True
	End Sub
	
	Private Sub CmdEval_AB_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles CmdEval_AB.Click
		
		If FormLoaded = False Then Exit Sub
		If Kglobal.locked = True Then Exit Sub
		' Mode 0 runs the chain in a different order: the curve is redrawn before the table and
		' results, and the evaluation results are refreshed after them.
		Ktests(ti).Evaluation = 0
		Refresh_Eval_Buttons()
		
		FormLoaded = False
		
		Curve_Evaluation(ti)
		Failure_Evaluation(ti)
		Refresh_Screen_Curve()
		Procedure_Evaluation()
		Refresh_Table()
		Refresh_Results()
		
		Refresh_Eval_Results()
		Refresh_Preparation()
		
		'New design 12/11/02
		Refresh_Screen_Graph()
		
		KeyFile_Update(False, False, False, False, False, _
			False, 0, ti, True)
		
		FormLoaded = True
	End Sub
	
	
	Private Sub CmdEval_M_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles CmdEval_M.Click
		
		If FormLoaded = False Then Exit Sub
		If Kglobal.locked = True Then Exit Sub
		' Mode 3 runs no recalculation here. Its values come from a slope drag in view 1, which
		' needs this mode.
		Ktests(ti).Evaluation = 3
		Refresh_Eval_Buttons()
		
		Refresh_Eval_Results()
		Refresh_Preparation()
		
	End Sub
	
	Private Sub CmdNextCurve_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles CmdNextCurve.Click
		
		If FormLoaded = False Then Exit Sub
		
		' The selected test index is also stored as TestAct of process fs before the views are
		' refreshed for it.
		ti = next_curve
		Kproc(fs).TestAct = ti
		Search_Test_with_Curve()
		Refresh_Curve_Selection(ti)
		Refresh_Screen_Curve()
		Refresh_Eval_Buttons()
		Refresh_Eval_Results()
		Refresh_Preparation()
	End Sub
	
	Private Sub CmdPreviousCurve_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles CmdPreviousCurve.Click
		
		If FormLoaded = False Then Exit Sub
		
		ti = prev_curve
		Kproc(fs).TestAct = ti
		Search_Test_with_Curve()
		Refresh_Curve_Selection(ti)
		Refresh_Screen_Curve()
		Refresh_Eval_Buttons()
		Refresh_Eval_Results()
		Refresh_Preparation()
	End Sub
	
	Private Sub Cmd_Info_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles Cmd_Info.Click
		
		' Pages 1 to 5 map to the Info, Table, Curve, Graph and Audit panels in Show_MainPanels.
		PageSelected = 1
		Show_MainPanels((PageSelected))
	End Sub
	
	Private Sub Cmd_Table_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles Cmd_Table.Click
		
		PageSelected = 2
		Show_MainPanels((PageSelected))
	End Sub
	
	Private Sub Cmd_Curve_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles Cmd_Curve.Click
		
		PageSelected = 3
		Show_MainPanels((PageSelected))
	End Sub
	
	Private Sub Cmd_Graph_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles Cmd_Graph.Click
		
		PageSelected = 4
		Show_MainPanels((PageSelected))
	End Sub
	
	Private Sub Cmd_Audit_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles Cmd_Audit.Click
		
		PageSelected = 5
		Show_MainPanels((PageSelected))
	End Sub
	
	
	''' <summary>
	''' Shows only the panel for ix and highlights only its tab button. For ix outside 1..5,
	''' PageSelected is still set and Refresh_Buttons still runs, but panels and colors are left
	''' unchanged.
	''' </summary>
	Private Sub Show_MainPanels(ByVal ix As Short)
		' On Error Resume Next
		
		PageSelected = ix
		Select Case ix
			Case 1
				PnlTabInfo.Visible = True
				PnlTabTable.Visible = False
				PnlTabCurve.Visible = False
				PnlTabGraph.Visible = False
				PnlTabAudit.Visible = False
				
				PnlTabInfo.BringToFront()
			Case 2
				PnlTabTable.Visible = True
				PnlTabInfo.Visible = False
				PnlTabCurve.Visible = False
				PnlTabGraph.Visible = False
				PnlTabAudit.Visible = False
				
				PnlTabTable.BringToFront()
			Case 3
				PnlTabCurve.Visible = True
				PnlTabInfo.Visible = False
				PnlTabTable.Visible = False
				PnlTabGraph.Visible = False
				PnlTabAudit.Visible = False
				
				PnlTabCurve.BringToFront()
			Case 4
				PnlTabGraph.Visible = True
				PnlTabInfo.Visible = False
				PnlTabTable.Visible = False
				PnlTabCurve.Visible = False
				PnlTabAudit.Visible = False
				
				PnlTabGraph.BringToFront()
			Case 5
				
				PnlTabInfo.Visible = False
				PnlTabTable.Visible = False
				PnlTabCurve.Visible = False
				PnlTabGraph.Visible = False
				PnlTabAudit.Visible = True
				
				PnlTabAudit.BringToFront()
		End Select
		
		Select Case ix
			Case 1
				Cmd_Info.BackColor = TabIsSel
				Cmd_Table.BackColor = TabUnsel
				Cmd_Curve.BackColor = TabUnsel
				Cmd_Graph.BackColor = TabUnsel
				Cmd_Audit.BackColor = TabUnsel
			Case 2
				Cmd_Info.BackColor = TabUnsel
				Cmd_Table.BackColor = TabIsSel
				Cmd_Curve.BackColor = TabUnsel
				Cmd_Graph.BackColor = TabUnsel
				Cmd_Audit.BackColor = TabUnsel
			Case 3
				Cmd_Info.BackColor = TabUnsel
				Cmd_Table.BackColor = TabUnsel
				Cmd_Curve.BackColor = TabIsSel
				Cmd_Graph.BackColor = TabUnsel
				Cmd_Audit.BackColor = TabUnsel
			Case 4
				Cmd_Info.BackColor = TabUnsel
				Cmd_Table.BackColor = TabUnsel
				Cmd_Curve.BackColor = TabUnsel
				Cmd_Graph.BackColor = TabIsSel
				Cmd_Audit.BackColor = TabUnsel
			Case 5
				Cmd_Info.BackColor = TabUnsel
				Cmd_Table.BackColor = TabUnsel
				Cmd_Curve.BackColor = TabUnsel
				Cmd_Graph.BackColor = TabUnsel
				Cmd_Audit.BackColor = TabIsSel
		End Select
		Refresh_Buttons()
	End Sub
	
	''' <summary>
	''' Marks every stored device status as invalid, sets the previous statuses to 1 and the
	''' previous Pz, Pv and Tx values to -1, and restarts IOL_time from the current tick count.
	''' </summary>
	Private Sub Reset_previous()
		TORDAVEX_StateIn_valid = False
		LVA_status_valid = False
		LVB_status_valid = False
		Pz_status_valid = False
		Pz_status_valid = False
		Pv_status_valid = False
		Tx_status_valid = False
		prevLVA_status = 1
		prevLVB_status = 1
		prevPz_status = 1
		prevPv_status = 1
		prevTx_status = 1
		prevPz = - 1
		prevPv = - 1
		prevTx = - 1
		IOL_time = Now.Ticks
	End Sub
	
	Private Sub CmdCopy_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles CmdCopy.Click
		
		If FormLoaded = False Then Exit Sub
		' The button and the menu entry both pass code 1050 to Menu_Branch.
		Menu_Branch(1050)
	End Sub
	
	Private Sub MnuCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuCopy.Click
		If FormLoaded = False Then Exit Sub
		Menu_Branch(1050)
	End Sub
	
	Private Sub MnuInflParam_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles MnuInflParam.Click
		
		If FormLoaded = False Then Exit Sub
		Menu_Branch(20)
	End Sub
	
	Private Sub MnuExtrapol_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles MnuExtrapol.Click
		
		If FormLoaded = False Then Exit Sub
		Menu_Branch(190)
	End Sub
	
	
	Private Sub MnuPart_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles MnuPart.Click
		
		If FormLoaded = False Then Exit Sub
		Menu_Branch(170)
	End Sub
	
	Private Sub MnuInfo_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles MnuInfo.Click
		
		' Unlike most handlers here, this one and the next run without the FormLoaded guard.
		Menu_Branch(1080)
	End Sub
	Private Sub MnuCAN_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles MnuCAN.Click
		
		Menu_Branch(300)
	End Sub
	
	''' <summary>
	''' The settings (users, rights, languages); then the main window takes a new language and
	''' new rights.
	''' </summary>
	Private Sub MnuSetup_Click(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles MnuSetup.Click
		
		If FormLoaded = False Then Exit Sub
		' Translate_Form and Set_Menus run after Menu_Branch returns, so they use whatever
		' settings it left.
		Menu_Branch(psw_user)
		Translate_Form()
		Set_Menus()
	End Sub
	
	
End Class
