' Fills the five result grids (Pmax, dP/dt, Kmax/t1min, LEL, LOC) for the process indexed by fs
' from Kproc, and colours each headline value by comparing per-test maxima with the process
' tolerance. It also reloads and shows the key file when the user picks another process row. It
' also drives pointer work on the curve field: MouseDown snapshots the current picture into
' Curve_Bmp and fixes a start point. MouseMove then repaints that snapshot and draws a rubber-band
' rectangle (view 0) or line (view 1), or else shows a coordinate readout. fs, m_Drawing, the
' m_X/m_Y points, Curve_Bmp, FirstPoint and Cu_refresh are the state these handlers share.
Option Strict Off
Option Explicit On

Partial Friend Class K_MAIN
	Inherits System.Windows.Forms.Form
	
#Region "Local declarations"
#End Region
	
#Region "Refresh_Results"
	''' <summary>
	''' Hides all five panels first; each grid block then shows its panel again only when its show
	''' flag is set and TestCnt &gt; 0, so panels for disabled or untested values stay hidden. Only
	''' row 0 of each grid is written.
	''' </summary>
	Sub Refresh_Results()
		
		Dim k, n, sn As Short
		Dim V, dev As Single
		
		' With Resume Next, a statement that throws is skipped and the next one runs, so one
		' failing grid does not stop the remaining grids from being filled.
		On Error Resume Next
		
		PnlLOC.Visible = False
		PnlLEL.Visible = False
		PnlKmax.Visible = False
		PnldPdt.Visible = False
		PnlPmax.Visible = False
		' Repaints the form so the hidden panels disappear before the grids are rebuilt.
		Me.Refresh()
		
		With FgPmax 
			If (Kproc(fs).show_Pmax And Kproc(fs).TestCnt > 0) Then
				.SuspendLayout()
				' Styles and values of all ten cells are reset first, so deviation cells left from
				' a previously selected process are cleared when this process has fewer tests.
				.Rows(0).Cells(0).Style = Style_sEmpty_left
				.Rows(0).Cells(1).Style = Style_empty
				.Rows(0).Cells(2).Style = Style_sEmpty_left
				.Rows(0).Cells(3).Style = Style_sEmpty_left
				.Rows(0).Cells(4).Style = Style_sEmpty_right
				.Rows(0).Cells(5).Style = Style_empty
				.Rows(0).Cells(6).Style = Style_sEmpty_right
				.Rows(0).Cells(7).Style = Style_empty
				.Rows(0).Cells(8).Style = Style_sEmpty_right
				.Rows(0).Cells(9).Style = Style_empty
				
				.Rows(0).Cells(0).Value = ""
				.Rows(0).Cells(1).Value = ""
				.Rows(0).Cells(2).Value = ""
				.Rows(0).Cells(3).Value = ""
				.Rows(0).Cells(4).Value = ""
				.Rows(0).Cells(5).Value = ""
				.Rows(0).Cells(6).Value = ""
				.Rows(0).Cells(7).Value = ""
				.Rows(0).Cells(8).Value = ""
				.Rows(0).Cells(9).Value = ""
				
				If Kproc(fs).show_Pmax Then
					
					Dim ok As Boolean = True
					
					' Deviations are computed only when tests 1 and 2 both have a serial number
					' above 0; test 3 is optional. Without them ok stays True and the value is
					' shown green.
					If (sn_P(1) > 0 And sn_P(2) > 0) Then
						V = Kproc(fs).Pmax
						dev = Kproc(fs).tol_Pmax
						For sn = 1 To 3
							If (sn_P(sn) > 0) Then
								' Relative deviation in percent, e.g. Pmax V = 8.0 and max_P = 8.4
								' gives 100 * 0.4 / 8.0 = 5.0; with tol_Pmax 3 the magnitude
								' exceeds it, so the cell turns orange and ok becomes False. With
								' V = 0, Single division gives infinity or NaN instead of an
								' error.
								Dim rvalue As Single = max_P(sn) - V
								rvalue = 100 * rvalue / V
								Dim rstyle As System.Windows.Forms.DataGridViewCellStyle
								If (System.Math.Abs(rvalue) > dev) Then
									ok = False
									rstyle = Style_orange
								Else
									rstyle = Style_gray
								End If
								' Each test gets a label/value column pair: test 1 uses cells 4/5
								' with the xInfo(474) prefix, test 2 cells 6/7, test 3 cells 8/9.
								Select Case sn
									Case 1
										.Rows(0).Cells(4).Value = xInfo(474) & "  " & CStr(sn_P(sn)) & ":"
										.Rows(0).Cells(5).Value = Format_deviation(rvalue)
										.Rows(0).Cells(5).Style = rstyle
									Case 2
										.Rows(0).Cells(6).Value = CStr(sn_P(sn)) & ":"
										.Rows(0).Cells(7).Value = Format_deviation(rvalue)
										.Rows(0).Cells(7).Style = rstyle
									Case 3
										.Rows(0).Cells(8).Value = CStr(sn_P(sn)) & ":"
										.Rows(0).Cells(9).Value = Format_deviation(rvalue)
										.Rows(0).Cells(9).Style = rstyle
								End Select
							End If
						Next sn
					End If
					
					.Rows(0).Cells(0).Value = xInfo(645)
					.Rows(0).Cells(1).Value = Kproc(fs).Pmax.ToString("###0.0", InfoCi)
					' The headline value is green only if every test checked above stayed within
					' tolerance, otherwise orange bold.
					If ok Then
						.Rows(0).Cells(1).Style = Style_green_bold
					Else
						.Rows(0).Cells(1).Style = Style_orange_bold
					End If
					.Rows(0).Cells(2).Value = xInfo(600)
					' Tolerance is shown as a whole percent, e.g. 3 becomes "± 3%".
					.Rows(0).Cells(3).Value = "± " & Kproc(fs).tol_Pmax.ToString("###0", InfoCi) & "%"
				End If
				.ResumeLayout()
				PnlPmax.Visible = True
				PnlPmax.BackColor = white
			End If
			.FirstDisplayedScrollingRowIndex = 0
			.ClearSelection()
			.CurrentCell = Nothing
		End With
		
		' Same layout and deviation rule as the Pmax grid, using sn_dP, max_dP, dPdt and tol_dPdt.
		With FgdPdt 
			If (Kproc(fs).show_dPdt And Kproc(fs).TestCnt > 0) Then
				.SuspendLayout()
				.Rows(0).Cells(0).Style = Style_sEmpty_left
				.Rows(0).Cells(1).Style = Style_empty
				.Rows(0).Cells(2).Style = Style_sEmpty_left
				.Rows(0).Cells(3).Style = Style_sEmpty_left
				.Rows(0).Cells(4).Style = Style_sEmpty_right
				.Rows(0).Cells(5).Style = Style_empty
				.Rows(0).Cells(6).Style = Style_sEmpty_right
				.Rows(0).Cells(7).Style = Style_empty
				.Rows(0).Cells(8).Style = Style_sEmpty_right
				.Rows(0).Cells(9).Style = Style_empty
				
				.Rows(0).Cells(0).Value = ""
				.Rows(0).Cells(1).Value = ""
				.Rows(0).Cells(2).Value = ""
				.Rows(0).Cells(3).Value = ""
				.Rows(0).Cells(4).Value = ""
				.Rows(0).Cells(5).Value = ""
				.Rows(0).Cells(6).Value = ""
				.Rows(0).Cells(7).Value = ""
				.Rows(0).Cells(8).Value = ""
				.Rows(0).Cells(9).Value = ""
				
				If Kproc(fs).show_dPdt Then
					
					Dim ok As Boolean = True
					
					If (sn_dP(1) > 0 And sn_dP(2) > 0) Then
						V = Kproc(fs).dPdt
						dev = Kproc(fs).tol_dPdt
						For sn = 1 To 3
							If (sn_dP(sn) > 0) Then
								Dim rvalue As Single = max_dP(sn) - V
								rvalue = 100 * rvalue / V
								Dim rstyle As System.Windows.Forms.DataGridViewCellStyle
								If (System.Math.Abs(rvalue) > dev) Then
									ok = False
									rstyle = Style_orange
								Else
									rstyle = Style_gray
								End If
								Select Case sn
									Case 1
										.Rows(0).Cells(4).Value = xInfo(474) & "  " & CStr(sn_dP(sn)) & ":"
										.Rows(0).Cells(5).Value = Format_deviation(rvalue)
										.Rows(0).Cells(5).Style = rstyle
									Case 2
										.Rows(0).Cells(6).Value = CStr(sn_dP(sn)) & ":"
										.Rows(0).Cells(7).Value = Format_deviation(rvalue)
										.Rows(0).Cells(7).Style = rstyle
									Case 3
										.Rows(0).Cells(8).Value = CStr(sn_dP(sn)) & ":"
										.Rows(0).Cells(9).Value = Format_deviation(rvalue)
										.Rows(0).Cells(9).Style = rstyle
								End Select
							End If
						Next sn
					End If
					
					.Rows(0).Cells(0).Value = xInfo(607)
					.Rows(0).Cells(1).Value = Kproc(fs).dPdt.ToString("####0", InfoCi)
					If ok Then
						.Rows(0).Cells(1).Style = Style_green_bold
					Else
						.Rows(0).Cells(1).Style = Style_orange_bold
					End If
					.Rows(0).Cells(2).Value = xInfo(603)
					.Rows(0).Cells(3).Value = "± " & Kproc(fs).tol_dPdt.ToString("###0", InfoCi) & "%"
				End If
				.ResumeLayout()
				PnldPdt.Visible = True
				PnldPdt.BackColor = white
			End If
			.FirstDisplayedScrollingRowIndex = 0
			.ClearSelection()
			.CurrentCell = Nothing
		End With
		
		With FgKmax 
			' The panel appears when either Kmax or t1min is enabled; the two parts below fill
			' separate cells independently.
			If (Kproc(fs).show_Kmax Or Kproc(fs).show_t1min) And Kproc(fs).TestCnt > 0 Then
				.SuspendLayout()
				.Rows(0).Cells(0).Style = Style_sEmpty_left
				.Rows(0).Cells(1).Style = Style_empty
				.Rows(0).Cells(2).Style = Style_sEmpty_left
				.Rows(0).Cells(3).Style = Style_sEmpty_left
				.Rows(0).Cells(4).Style = Style_sEmpty_right
				.Rows(0).Cells(5).Style = Style_empty
				.Rows(0).Cells(6).Style = Style_sEmpty_right
				.Rows(0).Cells(7).Style = Style_empty
				.Rows(0).Cells(8).Style = Style_sEmpty_right
				.Rows(0).Cells(9).Style = Style_empty
				
				.Rows(0).Cells(0).Value = ""
				.Rows(0).Cells(1).Value = ""
				.Rows(0).Cells(2).Value = ""
				.Rows(0).Cells(3).Value = ""
				.Rows(0).Cells(4).Value = ""
				.Rows(0).Cells(5).Value = ""
				.Rows(0).Cells(6).Value = ""
				.Rows(0).Cells(7).Value = ""
				.Rows(0).Cells(8).Value = ""
				.Rows(0).Cells(9).Value = ""
				
				If Kproc(fs).show_Kmax Then
					
					Dim ok As Boolean = True
					
					' The Kmax colour is decided from the same dP/dt deviations and tol_dPdt as
					' the dP/dt grid, so it matches that grid's overall colour; no per-test cells
					' are written here.
					If (sn_dP(1) > 0 And sn_dP(2) > 0) Then
						V = Kproc(fs).dPdt
						dev = Kproc(fs).tol_dPdt
						For sn = 1 To 3
							If (sn_dP(sn) > 0) Then
								Dim rvalue As Single = max_dP(sn) - V
								rvalue = 100 * rvalue / V
								If (System.Math.Abs(rvalue) > dev) Then
									ok = False
								End If
							End If
						Next sn
					End If
					
					.Rows(0).Cells(0).Value = xInfo(619)
					.Rows(0).Cells(1).Value = Kproc(fs).Kmax.ToString("###0", InfoCi)
					If ok Then
						.Rows(0).Cells(1).Style = Style_green_bold
					Else
						.Rows(0).Cells(1).Style = Style_orange_bold
					End If
					.Rows(0).Cells(2).Value = xInfo(628)
					.Rows(0).Cells(3).Value = "± " & Kproc(fs).tol_Kmax.ToString("###0", InfoCi) & "%"
					
				End If
				
				' t1min takes cells 4 to 6, and cell 6 is switched to left alignment for its unit
				' label. If show_Kmax is off, cells 0 to 3 stay empty.
				If Kproc(fs).show_t1min Then
					
					.Rows(0).Cells(4).Value = xInfo(653)
					.Rows(0).Cells(5).Value = Kproc(fs).t1min.ToString("####0", InfoCi)
					.Rows(0).Cells(5).Style = Style_gray
					.Rows(0).Cells(6).Style = Style_sEmpty_left
					.Rows(0).Cells(6).Value = xInfo(630)
				End If
				.ResumeLayout()
				PnlKmax.Visible = True
				PnlKmax.BackColor = white
				
			End If
			.FirstDisplayedScrollingRowIndex = 0
			.ClearSelection()
			.CurrentCell = Nothing
		End With
		
		' The LEL grid uses seven cells (0 to 6) and has no deviation check, so its value is
		' always green.
		With FgLEL 
			If (Kproc(fs).show_LEL And Kproc(fs).TestCnt > 0) Then
				.SuspendLayout()
				.Rows(0).Cells(0).Style = Style_sEmpty_left
				.Rows(0).Cells(1).Style = Style_empty
				.Rows(0).Cells(2).Style = Style_sEmpty_left
				.Rows(0).Cells(3).Style = Style_sEmpty_left
				.Rows(0).Cells(4).Style = Style_sEmpty_right
				.Rows(0).Cells(5).Style = Style_empty
				.Rows(0).Cells(6).Style = Style_sEmpty_right
				.Rows(0).Cells(0).Value = ""
				.Rows(0).Cells(1).Value = ""
				.Rows(0).Cells(2).Value = ""
				.Rows(0).Cells(3).Value = ""
				.Rows(0).Cells(4).Value = ""
				.Rows(0).Cells(5).Value = ""
				.Rows(0).Cells(6).Value = ""
				.Rows(0).Cells(0).Value = xInfo(623)
				.Rows(0).Cells(1).Style = Style_green_bold
				' ConcType 0 shows LEL as an integer with the xInfo(612) unit; any other ConcType
				' shows one decimal with the xInfo(666) unit.
				If Kproc(fs).ConcType = 0 Then
					.Rows(0).Cells(1).Value = Kproc(fs).LEL.ToString("####0", InfoCi)
					.Rows(0).Cells(2).Value = xInfo(612)
				Else
					.Rows(0).Cells(1).Value = Kproc(fs).LEL.ToString("##0.0", InfoCi)
					.Rows(0).Cells(2).Value = xInfo(666)
				End If
				.Rows(0).Cells(3).Value = "± " & Kproc(fs).tol_LEL.ToString("###0", InfoCi) & "%"
				.ResumeLayout()
				PnlLEL.Visible = True
				PnlLEL.BackColor = white
			End If
			.FirstDisplayedScrollingRowIndex = 0
			.ClearSelection()
			.CurrentCell = Nothing
		End With
		
		With FgLOC 
			If (Kproc(fs).show_LOC And Kproc(fs).TestCnt > 0) Then
				.SuspendLayout()
				.Rows(0).Cells(0).Style = Style_sEmpty_left
				.Rows(0).Cells(1).Style = Style_empty
				.Rows(0).Cells(2).Style = Style_sEmpty_left
				.Rows(0).Cells(3).Style = Style_sEmpty_left
				.Rows(0).Cells(4).Style = Style_sEmpty_right
				.Rows(0).Cells(5).Style = Style_empty
				.Rows(0).Cells(6).Style = Style_sEmpty_right
				
				.Rows(0).Cells(0).Value = ""
				.Rows(0).Cells(1).Value = ""
				.Rows(0).Cells(2).Value = ""
				.Rows(0).Cells(3).Value = ""
				.Rows(0).Cells(4).Value = ""
				.Rows(0).Cells(5).Value = ""
				.Rows(0).Cells(6).Value = ""
				
				.Rows(0).Cells(0).Value = xInfo(624)
				.Rows(0).Cells(1).Style = Style_green_bold
				.Rows(0).Cells(1).Value = Kproc(fs).LOC.ToString("##0.0", InfoCi)
				.Rows(0).Cells(2).Value = xInfo(666)
				' The LOC tolerance suffix is the xInfo(666) unit rather than a literal "%".
				.Rows(0).Cells(3).Value = "± " & Kproc(fs).tol_LOC.ToString("###0", InfoCi) & xInfo(666)
				.Rows(0).Cells(4).Value = xInfo(252)
				' The inert gas name goes into a gray cell that is set read-only.
				.Rows(0).Cells(5).Value = Kproc(fs).Inertgas
				.Rows(0).Cells(5).Style = Style_gray
				.Rows(0).Cells(5).ReadOnly = True
				.ResumeLayout()
				PnlLOC.Visible = True
				PnlLOC.BackColor = white
			End If
			' Runs whether or not the panel was shown, so each grid ends scrolled to the top with
			' no selected or current cell.
			.FirstDisplayedScrollingRowIndex = 0
			.ClearSelection()
			.CurrentCell = Nothing
		End With
		
	End Sub
#End Region
	
#Region "Format_deviation"
	''' <summary>
	''' Negative deviations keep their minus sign and non-negative ones get a leading space so the
	''' numbers line up, e.g. -2.5 gives "-2.5%" and 2.5 gives " 2.5%".
	''' </summary>
	Private Function Format_deviation(ByVal dev As Single) As String
		
		If (dev < 0) Then
			Format_deviation = dev.ToString("##0.0", InfoCi) & "%"
		Else
			Format_deviation = " " & dev.ToString("##0.0", InfoCi) & "%"
		End If
		
	End Function
#End Region

#Region "FgProc_SelectionChanged"
	Private Sub FgProc_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgProc.SelectionChanged
		If Not FormLoaded Then Exit Sub
		' Ignored until the form is loaded and while ProcRefresh is set.
		If ProcRefresh Then Exit Sub
		If (ProcValid) Then
			' Acts only when the selected row differs from fs, so reselecting the same process
			' does not reload the key file.
			If fs <> FgProc.CurrentRow.Index Then
				fs = FgProc.CurrentRow.Index
				Kglobal.Proc_act = fs
				' The Check_Info result decides the third and last arguments passed to
				' KeyFile_Update; Show_KeyFile then redisplays the updated data.
				If Check_Info() Then
					KeyFile_Update(True, False, True, False, False, False, 0, 0, True)
				Else
					KeyFile_Update(True, False, False, False, False, False, 0, 0, False)
				End If
				Show_KeyFile()
			End If
		End If
	End Sub
#End Region
	
#Region "CuField.MouseDown"
	''' <summary>
	''' Starts a drag on the curve field. It does nothing while Cu_refresh is set or once FirstPoint
	''' is already True, and the press point is clamped to the plot area bounds gl/gr/gt/gb of plot
	''' 0.
	''' </summary>
	Private Sub CuField_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CuField.MouseDown
		
		Dim i As Integer = 0
		Dim Cux, Cuy As Single
		
		If Not FormLoaded Then Exit Sub
		If Cu_refresh Then Exit Sub
		
		Try
			If FirstPoint Then Exit Sub
			FirstPoint = True
			
			Cux = e.X
			Cuy = e.Y
			
			If Cux < gl(i) Then Cux = gl(i)
			If Cux > gr(i) Then Cux = gr(i)
			If Cuy < gt(i) Then Cuy = gt(i)
			If Cuy > gb(i) Then Cuy = gb(i)
			
			If view = 0 Then
				m_Drawing = True
				' Copies the current picture onto a fresh white bitmap and keeps it as Curve_Bmp.
				' MouseMove redraws this snapshot to erase the previous rubber band, and start and
				' end both begin at the press point.
				m_Bitmap = New Bitmap(CuField.Width, CuField.Height)
				Curve_Grf = Graphics.FromImage(m_Bitmap)
				Curve_Grf.Clear(Color.White)
				If Not Curve_Bmp Is Nothing Then
					Curve_Grf.DrawImage(Curve_Bmp, 0, 0)
				End If
				Curve_Bmp = m_Bitmap
				m_X1 = Cux
				m_X2 = Cux
				m_Y1 = Cuy
				m_Y2 = Cuy
				CuField.Cursor = Cursors.Cross
				
			ElseIf view = 1 And Ktests(ti).Evaluation = 3 Then
				m_Drawing = True
				m_Bitmap = New Bitmap(CuField.Width, CuField.Height)
				Curve_Grf = Graphics.FromImage(m_Bitmap)
				Curve_Grf.Clear(Color.White)
				If Not Curve_Bmp Is Nothing Then
					Curve_Grf.DrawImage(Curve_Bmp, 0, 0)
				End If
				Curve_Bmp = m_Bitmap
				m_X1 = Cux
				m_X2 = Cux
				m_Y1 = Cuy
				m_Y2 = Cuy
				CuField.Cursor = Cursors.Cross
			Else
				m_Drawing = False
				CuField.Cursor = Cursors.Default
			End If
			
		Catch My_ex As Exception
		End Try
		
	End Sub
#End Region
	
#Region "CuField.MouseLeave"
	Private Sub CuField_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CuField.MouseLeave
		If Not FormLoaded Then Exit Sub
		CuField.Cursor = Cursors.Default
		' Hides the coordinate readout once the pointer leaves the field.
		LbXY_Cu.Visible = False
	End Sub
#End Region
	
#Region "CuField.MouseMove"
	Private Sub CuField_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CuField.MouseMove
		
		Dim XY As String
		Dim OK As Boolean
		Dim i As Integer = 0
		Dim Cux, Cuy, tCux, tCuy As Single
		
		If Not FormLoaded Then Exit Sub
		If Cu_refresh Then Exit Sub
		
		' OK records whether the pointer is inside the plot area. Coordinates are still clamped so
		' a drag stops at the border, but the readout is hidden when OK is False.
		OK = True
		
		Try
			Cux = e.X
			Cuy = e.Y
			If Cux < gl(i) Then
				Cux = gl(i)
				OK = False
			End If
			If Cux > gr(i) Then
				Cux = gr(i)
				OK = False
			End If
			If Cuy < gt(i) Then
				Cuy = gt(i)
				OK = False
			End If
			If Cuy > gb(i) Then
				Cuy = gb(i)
				OK = False
			End If
			
			' Draws the rectangle as a closed five-point polyline over the restored snapshot. With
			' start (10,20) and pointer (50,60) the points are
			' (10,20),(10,60),(50,60),(50,20),(10,20), so mrect needs at least five entries.
			If view = 0 And m_Drawing Then
				LbXY_Cu.Visible = False
				m_X2 = Cux
				m_Y2 = Cuy
				If Not Curve_Bmp Is Nothing Then
					Curve_Obj.DrawImage(Curve_Bmp, 0, 0)
				End If
				mrect(0).X = m_X1
				mrect(0).Y = m_Y1
				mrect(1).X = m_X1
				mrect(1).Y = m_Y2
				mrect(2).X = m_X2
				mrect(2).Y = m_Y2
				mrect(3).X = m_X2
				mrect(3).Y = m_Y1
				mrect(4).X = m_X1
				mrect(4).Y = m_Y1
				rect_pen.DashStyle = Drawing2D.DashStyle.Solid
				Curve_Obj.DrawLines(rect_pen, mrect)
				Exit Sub
				
			ElseIf view = 1 And m_Drawing Then
				LbXY_Cu.Visible = False
				m_X2 = Cux
				m_Y2 = Cuy
				If Not Curve_Bmp Is Nothing Then
					Curve_Obj.DrawImage(Curve_Bmp, 0, 0)
				End If
				Curve_Obj.DrawLine(Pens.BlueViolet, m_X1, m_Y1, m_X2, m_Y2)
				Exit Sub
				
			ElseIf view = 1 Then
				If OK Then
					CuField.Cursor = Cursors.Cross
					tCux = XConvert_to_real(Cux, i)
					If Curve_dPdt Then
						'convert dP/dt value
						tCuy = YConvert_to_real(Cuy, i)
						' On a dP/dt curve the Y value is rescaled so that 80% of Ycmax reads as
						' dPdtmax, e.g. Ycmax 10 and a Y of 4 gives dPdtmax * 4 / 8, which is half
						' of dPdtmax.
						tCuy = CSng(dPdtmax * tCuy / (Ycmax(i) * 0.8))
						XY = tCuy.ToString("####0", InfoCi) & xInfo(603) & "  ¦  " & tCux.ToString("###0.0", InfoCi) & xInfo(630)
					Else
						tCuy = YConvert_to_real(Cuy, i)
						XY = tCuy.ToString("##0.00", InfoCi) & xInfo(600) & "  ¦  " & tCux.ToString("###0.0", InfoCi) & xInfo(630)
					End If
					LbXY_Cu.Text = XY
					' Places the label at the pointer, offset by the field's position on the form
					' and by Xunit for this plot.
					LbXY_Cu.Top = CInt(Cuy + CuField.Top)
					LbXY_Cu.Left = CInt(Cux + CuField.Left + Xunit(i))
					LbXY_Cu.Visible = True
					LbXY_Cu.BringToFront()
				Else
					CuField.Cursor = Cursors.Default
					LbXY_Cu.Visible = False
				End If
			End If
			
		Catch My_ex As Exception
		End Try
		
	End Sub
#End Region
	
End Class
