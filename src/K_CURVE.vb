' Builds and draws the pressure-time display of the current test K_FILE_8.Ktests(K_GBL.ti) on
' screen and printer, and fills the evaluation and preparation grids beside it. Init_Screen_Curve
' or Init_Print_Curve lays out the pixel geometry for one display index (0 screen, 2 printer).
' Refresh_Screen_Curve or Draw_Print_Curve then derives the visible data range and sample span and
' calls DrawGridLines, DrawEvaluation, DrawWindow and DrawCurves, which map data to pixels through
' XConvert and YConvert. Those conversions read the ranges and scale factors stored just before,
' so the init must run first and fx and fy must be set before any drawing. State passes through
' public module fields and the K_GRAPH and K_GBL arrays, and Init_Scale must fill the grid step
' table before a grid is drawn.
Option Strict Off
Option Explicit On

Module K_CURVE
	'********************************************************************************************
	'*
	'*      Module:
	'*      Name  :        K_Curve.bas
	'*      Date  :        Oct 6, 2004
	'*      Vers  :        V 1.00a
	'*
	'*      Code updated to Visual Basic version 8.2 : Apr. 2012
	'*
	'*      Desc  :        Allocation of  screen and printer curve display/print 
	'********************************************************************************************
	
	'Curve view
	Public view As Short
	
	''' <summary>
	''' The two values of view. Refresh_Screen_Curve and Draw_Print_Curve read the O_ range of the
	''' test for overview and the P_ range for partview, and only overview draws the dashed window.
	''' </summary>
	Public Const overview As Short = 0 'whole curve view
	Public Const partview As Short = 1 'partial curve with window for evaluation
	
	'Curve drawing
	Public GrFlag As Short
	Public CuFlag As Boolean
	Public FirstPoint As Boolean 'curve first picture point -> included in test eval, marked blue
	''' <summary>
	''' Set True by the refresh and print routines while they draw and reset to False at their end.
	''' Because they run under On Error Resume Next, the reset is still reached after a failing
	''' step.
	''' </summary>
	Public Cu_refresh As Boolean
	Public prev_curve As Short 'number of test prevoius to actual
	Public next_curve As Short 'number of test next to actual
	
	'Evaluation
	Public eval_rows As Integer = 1
	''' <summary>
	''' Count of filled rows in the preparation grid, recomputed by Refresh_Preparation; it stays 0
	''' when no preparation value passes its checks.
	''' </summary>
	Public prep_rows As Integer = 0
	
	'Window and window rectangle
	Public m_Refresh As Boolean
	Public m_Drawing As Boolean
	Public m_Bitmap As Bitmap
	Public p_Bitmap As Bitmap
	''' <summary>
	''' Five corners of the dashed window in pixels; DrawWindow repeats the first corner as the
	''' fifth so that DrawLines closes the rectangle.
	''' </summary>
	Public mrect(4) As PointF
	''' <summary>
	''' Created by Init_Screen_Curve and given a dash style by DrawWindow, so the screen init must
	''' run before an overview refresh.
	''' </summary>
	Public rect_pen As Pen
	''' <summary>
	''' Pixel corners of the evaluation window from the last DrawWindow call, kept in module fields
	''' after drawing.
	''' </summary>
	Public m_X1 As Single
	Public m_Y1 As Single
	Public m_X2 As Single
	Public m_Y2 As Single
	
	'Screen curve
	Public Curve_Bmp As Bitmap
	Public Curve_Grf As Graphics
	Public Curve_Obj As Graphics
	''' <summary>
	''' Graph rectangle per display index; only index 0 (screen) and 2 (printer) are filled in this
	''' module.
	''' </summary>
	Public Curve_Rect() As Rectangle = New Rectangle(3) {}
	
	'Curve evaluation data
	Public Xcmin(3) As Single
	''' <summary>
	''' Visible data range, grid units and offsets per display index 0 to 3. The refresh routines
	''' fill the ranges, and XConvert, YConvert and the draw routines read them.
	''' </summary>
	Public Xcmax(3) As Single
	Public Ycmax(3) As Single
	Public Ycmin(3) As Single
	Public Yunit(3) As Single
	Public Xunit(3) As Single
	Public Xoffset(3) As Single
	Public xuMin As Single
	Public Xmax As Single
	Public Ymax As Single
	Public Ymin As Single
	
	'Curve derivates
	Public fdPdt As Single
	''' <summary>
	''' Slope maxima filled by DrawCurves each time the dP/dt curve is drawn; dPdt_N holds the
	''' largest slope over N samples and dPdtmax the one chosen for scaling.
	''' </summary>
	Public dPdtmax As Single
	Public dPdt_10 As Single
	Public dPdt_8 As Single
	Public dPdt_6 As Single
	Public dPdt_4 As Single
	Public dPdt_2 As Single
	
	'Curve colors
	Public myColor(3) As System.Drawing.Color
	
	''' <summary>
	''' Fills entries 1 to 30 in ascending order. DrawGridLines takes the first entry that splits
	''' the visible range into fewer than six steps, so the order must stay ascending or coarser
	''' steps would be picked too early.
	''' </summary>
	Public Sub Init_Scale()
		'Assign available grid step values for curve presentation
		K_GBL.GridStep(1) = 0.01
		K_GBL.GridStep(2) = 0.02
		K_GBL.GridStep(3) = 0.05
		K_GBL.GridStep(4) = 0.1
		K_GBL.GridStep(5) = 0.2
		K_GBL.GridStep(6) = 0.5
		K_GBL.GridStep(7) = 1
		K_GBL.GridStep(8) = 2
		K_GBL.GridStep(9) = 5
		K_GBL.GridStep(10) = 7.5
		K_GBL.GridStep(11) = 10
		K_GBL.GridStep(12) = 12
		K_GBL.GridStep(13) = 15
		K_GBL.GridStep(14) = 20
		K_GBL.GridStep(15) = 30
		K_GBL.GridStep(16) = 40
		K_GBL.GridStep(17) = 80
		K_GBL.GridStep(18) = 120
		K_GBL.GridStep(19) = 150
		K_GBL.GridStep(20) = 200
		K_GBL.GridStep(21) = 300
		K_GBL.GridStep(22) = 400
		K_GBL.GridStep(23) = 800
		K_GBL.GridStep(24) = 1000
		K_GBL.GridStep(25) = 2000
		K_GBL.GridStep(26) = 5000
		K_GBL.GridStep(27) = 10000
		K_GBL.GridStep(28) = 15000
		K_GBL.GridStep(29) = 20000
		K_GBL.GridStep(30) = 50000
	End Sub
	
	''' <summary>
	''' Recreates the off-screen bitmap and its Graphics at the current client size of CuField and
	''' derives the screen layout for index 0. Call it again after CuField is resized and before
	''' Refresh_Screen_Curve.
	''' </summary>
	Public Sub Init_Screen_Curve()
		Dim mi As Integer
		Dim mrec As Rectangle
		
		mi = 0 'screen
		
		' The width comes from this rectangle and the height from a second read of the same
		' property; both are client-area pixels.
		mrec = K_MAIN.CuField.ClientRectangle
		' The old Graphics objects are released before the bitmap they draw on, so nothing still
		' refers to a disposed bitmap.
		If Curve_Grf IsNot Nothing Then Curve_Grf.Dispose()
		If Curve_Obj IsNot Nothing Then Curve_Obj.Dispose()
		If Curve_Bmp IsNot Nothing Then
			' Detaching the image first keeps the PictureBox from painting a bitmap that is being
			' disposed.
			If K_MAIN.CuField.Image Is Curve_Bmp Then K_MAIN.CuField.Image = Nothing
			Curve_Bmp.Dispose()
		End If
		Curve_Bmp = New Bitmap(mrec.Width, K_MAIN.CuField.ClientRectangle.Height)
		Curve_Obj = K_MAIN.CuField.CreateGraphics
		Curve_Grf = Graphics.FromImage(Curve_Bmp)
		
		' Graph area on screen: no top or left margin, bottom at 92% of the height and right edge
		' at 88% of the width, leaving room below for time labels and on the right for pressure
		' labels. Example: a 500 x 300 field gives gb = 276, gr = 440, gw = 440 and gh = 276.
		K_GRAPH.pw(mi) = Curve_Bmp.Width
		K_GRAPH.ph(mi) = Curve_Bmp.Height
		K_GRAPH.gt(mi) = 0
		K_GRAPH.gb(mi) = 0.92 * K_GRAPH.ph(mi)
		K_GRAPH.gl(mi) = 0
		K_GRAPH.gr(mi) = 0.88 * K_GRAPH.pw(mi)
		K_GRAPH.gw(mi) = K_GRAPH.gr(mi) - K_GRAPH.gl(mi)
		K_GRAPH.gh(mi) = K_GRAPH.gb(mi) - K_GRAPH.gt(mi)
		
		'grid units in x and y direction
		Yunit(mi) = 0.02 * K_GRAPH.gh(mi)
		' One grid unit is 2% of the graph height in both directions, so tick marks and marker
		' arms are equal in x and y; for gh = 276 that is 5.52 pixels.
		Xunit(mi) = Yunit(mi)
		
		'Graph area
		Curve_Rect(mi).X = K_GRAPH.gl(mi)
		' On screen the gg values equal the g values because the graph sits at the bitmap origin;
		' the print layout shifts them by the page offset.
		Curve_Rect(mi).Y = K_GRAPH.gt(mi)
		Curve_Rect(mi).Width = K_GRAPH.gw(mi)
		Curve_Rect(mi).Height = K_GRAPH.gh(mi)
		K_GRAPH.ggt(mi) = K_GRAPH.gt(mi)
		K_GRAPH.ggb(mi) = K_GRAPH.gb(mi)
		K_GRAPH.ggl(mi) = K_GRAPH.gl(mi)
		K_GRAPH.ggr(mi) = K_GRAPH.gr(mi)
		K_GRAPH.ggw(mi) = K_GRAPH.ggr(mi) - K_GRAPH.ggl(mi)
		K_GRAPH.ggh(mi) = K_GRAPH.ggb(mi) - K_GRAPH.ggt(mi)
		
		'Number display scale size and space
		K_GBL.scrSize = Curve_Grf.MeasureString("Y", K_GBL.scrFont)
		' Half the height of a "Y" in the screen font is later subtracted from a label's y so the
		' text sits centred on its grid line.
		K_GBL.scrYcorr = K_GBL.scrSize.Height / 2
		K_GBL.scrSpace = K_GBL.scrSize.Width
		
		K_GBL.scrSizeSmall = Curve_Grf.MeasureString("Y", K_GBL.scrFontSmall)
		K_GBL.scrYcorrSmall = K_GBL.scrSizeSmall.Height / 2
		K_GBL.scrSpaceSmall = K_GBL.scrSizeSmall.Width
		
		'Drawing pen
		If rect_pen IsNot Nothing Then rect_pen.Dispose()
		' Any earlier pen is disposed so that repeated initialisation does not leave pens behind.
		rect_pen = New Pen(Color.Black)
	End Sub
	
	''' <summary>
	''' Redraws the screen bitmap for the current test. Grid, evaluation lines, the window (overview
	''' only) and curves are drawn in that order, so each later item lies on top of the earlier
	''' ones. When the test has no curve, the whole curve and evaluation area is hidden instead.
	''' </summary>
	Public Sub Refresh_Screen_Curve()
		'Graphical display of 1 K-test with or without window
		
		Dim mcd As Integer
		Dim xc As Single
		Dim m As Integer
		
		Dim j2 As Single
		Dim k1 As Integer
		Dim k_max As Integer
		Dim ctext As String
		
		mcd = 0 'screen
		
		' Any runtime error, for example an index outside a pressure array, is skipped and
		' execution continues with the next statement, so a bad test still reaches the end of the
		' routine.
		On Error Resume Next
		
		'Reset refresh flag
		Cu_refresh = True
		
		' Neighbour buttons appear only when a previous or next test number greater than zero has
		' been set.
		K_MAIN.CmdNextCurve.Visible = next_curve > 0
		K_MAIN.CmdPreviousCurve.Visible = prev_curve > 0
		
		' The whole bitmap takes the form background colour and only the graph rectangle is filled
		' white, so the label margins blend with the form.
		Curve_Grf.Clear(ALL_GBL.cMainForm)
		Curve_Grf.FillRectangle(System.Drawing.Brushes.White, Curve_Rect(mcd))
		Curve_Grf.DrawRectangle(Pens.Black, Curve_Rect(mcd))
		
		' The PictureBox shows this bitmap object itself, so the drawing calls below paint into
		' the displayed image.
		K_MAIN.CuField.Image = Curve_Bmp
		
		'Title line information
		If K_FILE_8.Ktests(K_GBL.ti).ConcType = 0 Then
			' ConcType 0 prints the concentration as a whole number with g/m3, any other value
			' prints one decimal with %V/V.
			ctext = K_FILE_8.Ktests(K_GBL.ti).Conc.ToString("####0", K_TRANS.InfoCi) & " [g/m3]"
		Else
			ctext = K_FILE_8.Ktests(K_GBL.ti).Conc.ToString("##0.0", K_TRANS.InfoCi) & " [%V/V]"
		End If
		If K_FILE_8.Ktests(K_GBL.ti).with_curve = True Then
			K_MAIN.Lb_TestNo.Text = "Test: " & CStr(K_GBL.ti) & "  (" & CStr(K_FILE_8.Ktests(K_GBL.ti).SerieNo) & ")      " & ctext
			
			' With FileVersion 8000 the sample count is five per Xmax_ms, and the overview always
			' spans the full recorded time; other versions use a fixed 500 samples.
			If K_FILE_8.Kglobal.FileVersion = 8000 Then
				k_max = 5 * K_FILE_8.Ktests(K_GBL.ti).Xmax_ms
				K_FILE_8.Ktests(K_GBL.ti).O_Xmax = K_FILE_8.Ktests(K_GBL.ti).Xmax_ms
			Else
				k_max = 500
			End If
			
			' Both branches turn the data range into a sample span m..k1 for DrawCurves. Each
			' index is the time divided by the sample spacing j2, then clamped so that 1 <= m <=
			' k_max-3 and m+2 <= k1 <= k_max.
			If view = overview Then 'whole curve without window in overview
				Xcmin(mcd) = K_FILE_8.Ktests(K_GBL.ti).O_Xmin
				Xcmax(mcd) = K_FILE_8.Ktests(K_GBL.ti).O_Xmax
				Ycmax(mcd) = K_FILE_8.Ktests(K_GBL.ti).O_Ymax
				Ycmin(mcd) = K_FILE_8.Ktests(K_GBL.ti).O_Ymin
				' A flat range would make fy or fx divide by zero below, so it is widened by 0.01
				' in y or 1 in x, and the widened value is written back to the test.
				If Ycmax(mcd) = Ycmin(mcd) Then
					Ycmax(mcd) = Ycmax(mcd) + 0.01
					K_FILE_8.Ktests(K_GBL.ti).O_Ymax = Ycmax(mcd)
				End If
				If Xcmax(mcd) = Xcmin(mcd) Then
					Xcmax(mcd) = Xcmax(mcd) + 1
					K_FILE_8.Ktests(K_GBL.ti).O_Xmax = Xcmax(mcd)
				End If
				
				' Resolution / 1000 gives the time per sample in x-axis units. Example: Resolution
				' 200 gives j2 = 0.2; Xcmin = 10 gives m = 50 and Xcmax = 100 gives k1 = 500, the
				' limit when k_max is 500.
				j2 = K_FILE_8.Ktests(K_GBL.ti).Resolution / 1000
				If j2 > 0 Then
					' The implicit Single-to-Integer conversion rounds to the nearest integer,
					' with halves going to the even one, rather than truncating. If j2 is 0, m and
					' k1 keep their default 0 and are raised by the clamps below.
					m = Xcmin(mcd) / j2
				End If
				If m < 1 Then
					m = 1
				End If
				If m > k_max - 3 Then
					m = k_max - 3
				End If
				If j2 > 0 Then
					k1 = Xcmax(mcd) / j2
				End If
				If k1 > k_max Then
					k1 = k_max
				End If
				' At least three samples remain after the clamps, even when Xcmax lies left of
				' Xcmin or beyond the data.
				If k1 < m + 2 Then
					k1 = m + 2
				End If
			Else ' partial cuvre in partly view
				' A window dragged from right to left or bottom to top is normalised by swapping,
				' and the swap is saved in the test so later reads see ordered limits.
				If K_FILE_8.Ktests(K_GBL.ti).P_Xmax < K_FILE_8.Ktests(K_GBL.ti).P_Xmin Then
					xc = K_FILE_8.Ktests(K_GBL.ti).P_Xmax
					K_FILE_8.Ktests(K_GBL.ti).P_Xmax = K_FILE_8.Ktests(K_GBL.ti).P_Xmin
					K_FILE_8.Ktests(K_GBL.ti).P_Xmin = xc
				End If
				If K_FILE_8.Ktests(K_GBL.ti).P_Ymax < K_FILE_8.Ktests(K_GBL.ti).P_Ymin Then
					xc = K_FILE_8.Ktests(K_GBL.ti).P_Ymax
					K_FILE_8.Ktests(K_GBL.ti).P_Ymax = K_FILE_8.Ktests(K_GBL.ti).P_Ymin
					K_FILE_8.Ktests(K_GBL.ti).P_Ymin = xc
				End If
				Xcmin(mcd) = K_FILE_8.Ktests(K_GBL.ti).P_Xmin
				Xcmax(mcd) = K_FILE_8.Ktests(K_GBL.ti).P_Xmax
				Ycmax(mcd) = K_FILE_8.Ktests(K_GBL.ti).P_Ymax
				Ycmin(mcd) = K_FILE_8.Ktests(K_GBL.ti).P_Ymin
				If Ycmax(mcd) = Ycmin(mcd) Then
					Ycmax(mcd) = Ycmax(mcd) + 0.01
					K_FILE_8.Ktests(K_GBL.ti).P_Ymax = Ycmax(mcd)
				End If
				If Xcmax(mcd) = Xcmin(mcd) Then
					Xcmax(mcd) = Xcmax(mcd) + 1
					K_FILE_8.Ktests(K_GBL.ti).P_Xmax = Xcmax(mcd)
				End If
				j2 = K_FILE_8.Ktests(K_GBL.ti).Resolution / 1000
				If j2 > 0 Then
					m = Xcmin(mcd) / j2
				End If
				If m < 1 Then
					m = 1
				End If
				If m > k_max - 3 Then
					m = k_max - 3
				End If
				If j2 > 0 Then
					k1 = Xcmax(mcd) / j2
				End If
				If k1 > k_max Then
					k1 = k_max
				End If
				If k1 < m + 2 Then
					k1 = m + 2
				End If
			End If
			
			' Scale factors are pixels per data unit. XConvert and YConvert in every draw call
			' depend on them, so they must be set after the range and before drawing. Example: ggw
			' = 440 and an x range of 0..100 give fx = 4.4.
			K_GRAPH.fy(mcd) = K_GRAPH.ggh(mcd) / (Ycmax(mcd) - Ycmin(mcd))
			K_GRAPH.fx(mcd) = K_GRAPH.ggw(mcd) / (Xcmax(mcd) - Xcmin(mcd))
			
			DrawGridLines(Curve_Grf, mcd)
			DrawEvaluation(Curve_Grf, mcd)
			
			' The dashed window shows the partial-view limits inside the overview; in partial view
			' the graph already is that window.
			If view = overview Then DrawWindow(Curve_Grf, mcd)
			' j2 is passed as the sample spacing, so DrawCurves places sample j at time j * j2.
			DrawCurves(Curve_Grf, m, k1, j2, mcd)
			
			K_MAIN.FgEval.Visible = True
			K_MAIN.CuField.Visible = True
			K_MAIN.Lb_TestNo.Visible = True
			K_MAIN.PnlCmdCurve.Visible = True
			K_MAIN.Cmd_dPdt.Visible = True
		Else
			' A test without a curve hides the graph and every evaluation and preparation panel,
			' so nothing from the previous test stays on screen.
			K_MAIN.FgEval.Visible = False
			K_MAIN.CuField.Visible = False
			K_MAIN.Lb_TestNo.Visible = False
			K_MAIN.PnlCmdCurve.Visible = False
			K_MAIN.PnlEval.Visible = False
			K_MAIN.PnlPrep.Visible = False
			K_MAIN.CmdPrep.Visible = False
			K_MAIN.Cmd_dPdt.Visible = False
			K_MAIN.Lb_comment.Visible = False
		End If
		
		Cu_refresh = False
	End Sub
	
	''' <summary>
	''' Sets up the printer layout (index 2) for a page of width K_USER.prWidth and measures the
	''' print fonts on obj. It must run before Draw_Print_Curve with the same Graphics, because that
	''' routine reads these values.
	''' </summary>
	Public Sub Init_Print_Curve(ByVal align As Short, ByRef obj As Graphics)
		'align 0: left
		'      1: right
		'      2: center
		
		Dim n As Integer
		
		n = 2 'printer
		
		On Error Resume Next
		
		K_GRAPH.pw(n) = K_USER.prWidth
		' The graph is 11/16 as high as it is wide. Example: prWidth 1600 gives ph = 1100, gb =
		' 1012, gr = 1360 (85%), gw = 1360 and gh = 1012.
		K_GRAPH.ph(n) = K_GRAPH.pw(n) * 11 / 16
		
		'pen/curve width on page
		K_GRAPH.penWidth(n) = 1.5
		' Widths for the printed pens: grid width 0.75 is used for the frame in Draw_Print_Curve,
		' the others are read by drawing code outside this module.
		K_GRAPH.gridWidth(n) = 0.75
		K_GRAPH.ipolWidth(n) = 1.5
		
		K_GRAPH.gt(n) = 0
		K_GRAPH.gb(n) = 0.92 * K_GRAPH.ph(n)
		K_GRAPH.gl(n) = 0
		K_GRAPH.gr(n) = 0.85 * K_GRAPH.pw(n)
		K_GRAPH.gw(n) = K_GRAPH.gr(n) - K_GRAPH.gl(n)
		K_GRAPH.gh(n) = K_GRAPH.gb(n) - K_GRAPH.gt(n)
		
		'grid units in x and y direction
		Yunit(n) = 0.02 * K_GRAPH.gh(n)
		Xunit(n) = Yunit(n)
		
		'horizontal offset of the graph
		Select Case align
			' offsetX places the full printed width pw on the page. Right alignment ends it at
			' prRight; centring subtracts half of pw from the midpoint. Example: prLeft 100,
			' prRight 2100, pw 1600 gives a centred offset of 300.
			Case 0 ' left
				K_GRAPH.offsetX = K_USER.prLeft
			Case 1 ' right
				K_GRAPH.offsetX = K_USER.prRight - K_GRAPH.pw(n)
			Case Else ' center
				K_GRAPH.offsetX = (K_USER.prLeft + K_USER.prRight) / 2 - K_GRAPH.pw(n) / 2
		End Select
		
		'Graph area
		Curve_Rect(n).X = K_GRAPH.offsetX + K_GRAPH.gl(n)
		' offsetY is not set here, so its current value in K_GRAPH decides the vertical position
		' of the printed graph.
		Curve_Rect(n).Y = K_GRAPH.offsetY
		' The frame is one unit narrower than the graph width.
		Curve_Rect(n).Width = K_GRAPH.gw(n) - 1
		Curve_Rect(n).Height = K_GRAPH.gh(n)
		
		' The gg values are the graph edges in page coordinates, the g values shifted by the
		' rectangle origin; the frame drawn in Draw_Print_Curve uses them directly.
		K_GRAPH.ggt(n) = K_GRAPH.gt(n) + Curve_Rect(n).Y
		K_GRAPH.ggb(n) = K_GRAPH.gb(n) + Curve_Rect(n).Y
		K_GRAPH.ggl(n) = K_GRAPH.gl(n) + Curve_Rect(n).X
		K_GRAPH.ggr(n) = K_GRAPH.gr(n) + Curve_Rect(n).X
		K_GRAPH.ggw(n) = K_GRAPH.ggr(n) - K_GRAPH.ggl(n)
		K_GRAPH.ggh(n) = K_GRAPH.ggb(n) - K_GRAPH.ggt(n)
		
		' Printer grid units are also written to K_GRAPH, beside the Xunit and Yunit entries used
		' by the drawing routines here.
		K_GRAPH.gYunit(n) = 0.02 * K_GRAPH.gh(n)
		K_GRAPH.gXunit(n) = K_GRAPH.gYunit(n)
		
		'Number display scale size and space
		K_GBL.priSize = obj.MeasureString("Y", K_GBL.priFont10)
		' Print label sizes must come from the printer Graphics, because screen measurements would
		' give different sizes on the page.
		K_GBL.priYcorr = K_GBL.priSize.Height / 2
		K_GBL.priSpace = K_GBL.priSize.Width
		
		K_GBL.priSizeSmall = obj.MeasureString("Y", K_GBL.priFont8)
		K_GBL.priYcorrSmall = K_GBL.priSizeSmall.Height / 2
		K_GBL.priSpaceSmall = K_GBL.priSizeSmall.Width
	End Sub
	
	''' <summary>
	''' Draws the current test onto a printer Graphics with display index 2, using the same range
	''' and span rules as the screen refresh, and frames the graph afterwards. The dashed window is
	''' never printed. Nothing is drawn when the test has no curve.
	''' </summary>
	Public Sub Draw_Print_Curve(ByRef obj As Graphics)
		Dim n As Integer
		Dim xc As Single
		Dim m As Integer
		Dim j2 As Single
		Dim k1 As Integer
		Dim p As Pen
		Dim k_max As Integer
		
		n = 2 'printer
		
		On Error Resume Next
		
		'Reset refresh flag in order to avoid calling of
		'K_MAIN.CuField_Picture
		Cu_refresh = True
		
		' This runs before the with_curve check, so O_Xmax is reset to Xmax_ms for a FileVersion
		' 8000 file even if the test is then not drawn.
		If K_FILE_8.Kglobal.FileVersion = 8000 Then
			k_max = 5 * K_FILE_8.Ktests(K_GBL.ti).Xmax_ms
			K_FILE_8.Ktests(K_GBL.ti).O_Xmax = K_FILE_8.Ktests(K_GBL.ti).Xmax_ms
		Else
			k_max = 500
		End If
		
		If K_FILE_8.Ktests(K_GBL.ti).with_curve = True Then
			' Same range derivation as in Refresh_Screen_Curve, stored in slot 2: zero-width
			' ranges are widened and saved, inverted windows are swapped, and m and k1 are clamped
			' to the available samples.
			If view = overview Then 'whole curve without window in overview 1
				Xcmin(n) = K_FILE_8.Ktests(K_GBL.ti).O_Xmin
				Xcmax(n) = K_FILE_8.Ktests(K_GBL.ti).O_Xmax
				Ycmax(n) = K_FILE_8.Ktests(K_GBL.ti).O_Ymax
				Ycmin(n) = K_FILE_8.Ktests(K_GBL.ti).O_Ymin
				If Ycmax(n) = Ycmin(n) Then
					Ycmax(n) = Ycmax(n) + 0.01
					K_FILE_8.Ktests(K_GBL.ti).O_Ymax = Ycmax(n)
				End If
				If Xcmax(n) = Xcmin(n) Then
					Xcmax(n) = Xcmax(n) + 1
					K_FILE_8.Ktests(K_GBL.ti).O_Xmax = Xcmax(n)
				End If
				j2 = K_FILE_8.Ktests(K_GBL.ti).Resolution / 1000
				If j2 > 0 Then
					m = Xcmin(n) / j2
				End If
				If m < 1 Then
					m = 1
				End If
				If m > k_max - 3 Then
					m = k_max - 3
				End If
				If j2 > 0 Then
					k1 = Xcmax(n) / j2
				End If
				If k1 > k_max Then
					k1 = k_max
				End If
				If k1 < m + 2 Then
					k1 = m + 2
				End If
			Else ' partial view
				If K_FILE_8.Ktests(K_GBL.ti).P_Xmax < K_FILE_8.Ktests(K_GBL.ti).P_Xmin Then
					xc = K_FILE_8.Ktests(K_GBL.ti).P_Xmax
					K_FILE_8.Ktests(K_GBL.ti).P_Xmax = K_FILE_8.Ktests(K_GBL.ti).P_Xmin
					K_FILE_8.Ktests(K_GBL.ti).P_Xmin = xc
				End If
				If K_FILE_8.Ktests(K_GBL.ti).P_Ymax < K_FILE_8.Ktests(K_GBL.ti).P_Ymin Then
					xc = K_FILE_8.Ktests(K_GBL.ti).P_Ymax
					K_FILE_8.Ktests(K_GBL.ti).P_Ymax = K_FILE_8.Ktests(K_GBL.ti).P_Ymin
					K_FILE_8.Ktests(K_GBL.ti).P_Ymin = xc
				End If
				Xcmin(n) = K_FILE_8.Ktests(K_GBL.ti).P_Xmin
				Xcmax(n) = K_FILE_8.Ktests(K_GBL.ti).P_Xmax
				Ycmax(n) = K_FILE_8.Ktests(K_GBL.ti).P_Ymax
				Ycmin(n) = K_FILE_8.Ktests(K_GBL.ti).P_Ymin
				If Ycmax(n) = Ycmin(n) Then
					Ycmax(n) = Ycmax(n) + 0.01
					K_FILE_8.Ktests(K_GBL.ti).P_Ymax = Ycmax(n)
				End If
				If Xcmax(n) = Xcmin(n) Then
					Xcmax(n) = Xcmax(n) + 1
					K_FILE_8.Ktests(K_GBL.ti).P_Xmax = Xcmax(n)
				End If
				j2 = K_FILE_8.Ktests(K_GBL.ti).Resolution / 1000
				If j2 > 0 Then
					m = Xcmin(n) / j2
				End If
				If m < 1 Then
					m = 1
				End If
				If m > k_max - 3 Then
					m = k_max - 3
				End If
				If j2 > 0 Then
					k1 = Xcmax(n) / j2
				End If
				If k1 > k_max Then
					k1 = k_max
				End If
				If k1 < m + 2 Then
					k1 = m + 2
				End If
			End If
			
			' Printer factors use the gg sizes, which equal the g sizes because both ends were
			' shifted by the same offset.
			K_GRAPH.fy(n) = K_GRAPH.ggh(n) / (Ycmax(n) - Ycmin(n))
			K_GRAPH.fx(n) = K_GRAPH.ggw(n) / (Xcmax(n) - Xcmin(n))
			
			' No background fill is done, so the page stays blank behind the grid.
			DrawGridLines(obj, n)
			DrawEvaluation(obj, n)
			DrawCurves(obj, m, k1, j2, n)
			
			'Limiting Curve Rectangle
			p = New Pen(Color.Black, K_GRAPH.gridWidth(n))
			' The frame is drawn last so that grid lines and curves near the edge cannot cover it;
			' the pen is disposed right after use.
			obj.DrawRectangle(p, K_GRAPH.ggl(n), K_GRAPH.ggt(n), K_GRAPH.ggw(n), K_GRAPH.ggh(n))
			p.Dispose()
			
		End If
		
		' Reset under On Error Resume Next, so it is reached even when a drawing step failed.
		Cu_refresh = False
	End Sub
	
	''' <summary>
	''' Lays out the evaluation grid: clears it, sizes five columns from the grid width and styles
	''' rows 0 to 7. Refresh_Evaluation fills the labels and Refresh_Eval_Results the values.
	''' </summary>
	Public Sub Init_Evaluation()
		
		Dim mi As Integer
		Dim ff As Double
		Dim fg As DataGridView
		
		fg = K_MAIN.FgEval
		' The column widths 40+50+50+50+40 add up to 230, so dividing the width by 230 makes the
		' columns fill the grid. Example: a width of 460 gives 80, 100, 100, 100 and 80 pixels.
		ff = fg.Width / 230
		
		fg.Rows.Clear()
		fg.Columns(0).Width = 40 * ff
		fg.Columns(1).Width = 50 * ff
		fg.Columns(2).Width = 50 * ff
		fg.Columns(3).Width = 50 * ff
		fg.Columns(4).Width = 40 * ff
		
		' Nine rows are added but only rows 0 to 7 are styled and counted in the panel height
		' below.
		fg.Rows.Add(9)
		For mi = 0 To 7
			fg.Rows(mi).Height = ALL_GBL.layer_height
			fg.Rows(mi).Cells(0).Style = ALL_GBL.Style_sEmpty_left
			' Rows 1 and 2 get a bold style in column 1.
			If mi = 1 Or mi = 2 Then
				fg.Rows(mi).Cells(1).Style = ALL_GBL.Style_gray_bold_right
			Else
				fg.Rows(mi).Cells(1).Style = ALL_GBL.Style_gray_right
			End If
			fg.Rows(mi).Cells(2).Style = ALL_GBL.Style_gray_right
			fg.Rows(mi).Cells(3).Style = ALL_GBL.Style_gray_right
			fg.Rows(mi).Cells(4).Style = ALL_GBL.Style_sEmpty_left
		Next 
		
		' The panel is made tall enough for the header plus eight rows, with 2 pixels spare.
		K_MAIN.PnlEval.Height = fg.ColumnHeadersHeight + 8 * ALL_GBL.layer_height + 2
		
		fg = Nothing
		
	End Sub
	
	''' <summary>
	''' Lays out the preparation grid with eleven empty rows; Refresh_Preparation fills them from
	''' the top and restyles the ones it uses.
	''' </summary>
	Public Sub Init_Preparation()
		
		Dim mi As Integer
		Dim ff As Double
		Dim fg As DataGridView
		
		fg = K_MAIN.FgPrep
		' The widths 45+20+20+15 add up to 100, so each column is that percentage of the grid
		' width.
		ff = fg.Width / 100
		
		fg.Rows.Clear()
		fg.Columns(0).Width = 45 * ff
		fg.Columns(1).Width = 20 * ff
		fg.Columns(2).Width = 20 * ff
		fg.Columns(3).Width = 15 * ff
		
		fg.Rows.Add(11)
		For mi = 0 To 10
			fg.Rows(mi).Height = ALL_GBL.layer_height
			fg.Rows(mi).Cells(0).Style = ALL_GBL.Style_sEmpty_left
			fg.Rows(mi).Cells(1).Style = ALL_GBL.Style_sEmpty
			fg.Rows(mi).Cells(2).Style = ALL_GBL.Style_sEmpty
			fg.Rows(mi).Cells(3).Style = ALL_GBL.Style_sEmpty
		Next mi
		
		fg = Nothing
		
	End Sub
	
	''' <summary>
	''' Lists the preparation values of the current test in FgPrep. The calculation type selects
	''' which groups are shown, and filled rows are packed from row 0 down. Each row has a label,
	''' the set value, the effective value and for some groups a deviation, and the panel is resized
	''' to the filled rows.
	''' </summary>
	Public Sub Refresh_Preparation()
		On Error Resume Next
		
		Dim mi As Integer
		Dim mj As Integer
		
		Dim mlvstart As Boolean
		Dim mlvoxy As Boolean
		Dim mlvair As Boolean
		Dim mlvmix As Boolean
		Dim mlvtube As Boolean
		
		Dim mfstart As Boolean
		Dim mfoxy As Boolean
		Dim mfair As Boolean
		Dim mfmix As Boolean
		Dim mftube As Boolean
		
		Dim msg As String
		Dim meff As Single
		Dim mset As Single
		
		Dim sP As DataGridView
		
		mlvstart = False
		mlvoxy = False
		mlvair = False
		mlvmix = False
		mlvtube = False
		
		mfstart = False
		mfoxy = False
		mfair = False
		mfmix = False
		mftube = False
		
		' Resetting before the rebuild keeps the count valid even when no row is written.
		prep_rows = 0
		
		sP = K_MAIN.FgPrep
		
		'initialize prepare field
		For mi = 0 To 10
			' All eleven rows are blanked and restyled first, so rows left over from a test with
			' more entries do not remain visible.
			sP.Rows(mi).Cells(0).Value = ""
			sP.Rows(mi).Cells(1).Value = ""
			sP.Rows(mi).Cells(2).Value = ""
			sP.Rows(mi).Cells(3).Value = ""
			sP.Rows(mi).Cells(0).Style = ALL_GBL.Style_sEmpty_left
			sP.Rows(mi).Cells(1).Style = ALL_GBL.Style_sEmpty
			sP.Rows(mi).Cells(2).Style = ALL_GBL.Style_sEmpty
			sP.Rows(mi).Cells(3).Style = ALL_GBL.Style_sEmpty
		Next mi
		
		' preparation messages: labview -> manual -> bottles -> sphere
		' vacuum -> transport lines -> sphere
		' fuel -> transport line + injection spray line -> sphere
		' oxy -> lance -> sphere
		' air -> flange -> storage vessel
		' mix -> flange -> storage vessel
		
		Select Case K_FILE_8.Ktests(K_GBL.ti).CalcType
			' Only types 3, 4 and 5 are named; every other type uses the standard set of vacuum,
			' air, initial pressure and igniter rows.
			Case 4 'deflagration
				mlvstart = True
				mfstart = True
				mlvmix = True
			Case 5 'LPV
				mlvstart = True
				mfstart = True
				mfair = True
				mlvtube = True
				mlvmix = True
				mlvair = True
			Case 3 'hybrid mixture
				mlvstart = True
				mfoxy = True
				mfair = True
				mfmix = True
				mlvtube = True
				mftube = True
				mlvoxy = True
				mlvair = True
			Case Else 'standard, obstacle
				mlvstart = True
				mfair = True
				mlvtube = True
				mlvair = True
		End Select
		
		' mj is the last filled row; it starts at -1 so that the first increment writes row 0, and
		' groups whose set value is zero are skipped without leaving a gap.
		mj = -1
		'vaccuum
		If mlvstart = True Then
			' Set values are multiplied by 1000 before testing and display, while effective values
			' are used as stored. The deviation is (effective - set) / 10. Example: PvSetVac 0.4
			' gives 400, PvEffVac 410 gives 410 and a deviation of 1.0.
			mset = 1000 * K_FILE_8.Ktests(K_GBL.ti).PvSetVac
			meff = K_FILE_8.Ktests(K_GBL.ti).PvEffVac
			If mset > 0 Then
				mj = mj + 1
				sP.Rows(mj).Cells(0).Value = K_TRANS.xInfo(426)
				sP.Rows(mj).Cells(1).Value = mset.ToString("#####0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(1).Style = ALL_GBL.Style_gray_right
			End If
			' The second test writes into the row just added, because its mset > 0 condition is
			' the same one that caused the increment.
			If mset > 0 And meff > 0 Then
				sP.Rows(mj).Cells(2).Value = meff.ToString("#####0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(3).Value = ((meff - mset) / 10).ToString("###0.0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(2).Style = ALL_GBL.Style_gray_right
				sP.Rows(mj).Cells(3).Style = ALL_GBL.Style_gray_right
			End If
		End If
		'fuel
		If mfstart = True Then
			' Same pattern as the vacuum row, with a different label and the fuel values.
			mset = 1000 * K_FILE_8.Ktests(K_GBL.ti).PvSetFuel
			meff = K_FILE_8.Ktests(K_GBL.ti).PvEffFuel
			If mset > 0 Then
				mj = mj + 1
				sP.Rows(mj).Cells(0).Value = K_TRANS.xInfo(422)
				sP.Rows(mj).Cells(1).Value = mset.ToString("#####0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(1).Style = ALL_GBL.Style_gray_right
			End If
			If mset > 0 And meff > 0 Then
				sP.Rows(mj).Cells(2).Value = meff.ToString("#####0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(3).Value = ((meff - mset) / 10).ToString("###0.0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(2).Style = ALL_GBL.Style_gray_right
				sP.Rows(mj).Cells(3).Style = ALL_GBL.Style_gray_right
			End If
		End If
		'oxygen
		If mfoxy = True Then
			' Same pattern again, using the Igas values.
			mset = 1000 * K_FILE_8.Ktests(K_GBL.ti).PvSetIgas
			meff = K_FILE_8.Ktests(K_GBL.ti).PvEffIgas
			If mset > 0 Then
				mj = mj + 1
				sP.Rows(mj).Cells(0).Value = K_TRANS.xInfo(423)
				sP.Rows(mj).Cells(1).Value = mset.ToString("#####0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(1).Style = ALL_GBL.Style_gray_right
			End If
			If mset > 0 And meff > 0 Then
				sP.Rows(mj).Cells(2).Value = meff.ToString("#####0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(3).Value = ((meff - mset) / 10).ToString("###0.0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(2).Style = ALL_GBL.Style_gray_right
				sP.Rows(mj).Cells(3).Style = ALL_GBL.Style_gray_right
			End If
		End If
		'air
		If mfair = True Then
			' Air and mix rows show the set value divided back by 1000 and the stored effective
			' value divided by 1000, with a deviation of (effective - set) / 200. Example:
			' PzSetAir 20 gives mset 20000 shown as 20.00; PzEffAir 20400 is shown as 20.40 with a
			' deviation of 2.0.
			mset = 1000 * K_FILE_8.Ktests(K_GBL.ti).PzSetAir
			meff = K_FILE_8.Ktests(K_GBL.ti).PzEffAir
			If mset > 0 Then
				mj = mj + 1
				sP.Rows(mj).Cells(0).Value = K_TRANS.xInfo(428)
				sP.Rows(mj).Cells(1).Value = (mset / 1000).ToString("##0.00", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(1).Style = ALL_GBL.Style_gray_right
			End If
			If mset > 0 And meff > 0 Then
				sP.Rows(mj).Cells(2).Value = (meff / 1000).ToString("##0.00", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(3).Value = ((meff - mset) / 200).ToString("###0.0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(2).Style = ALL_GBL.Style_gray_right
				sP.Rows(mj).Cells(3).Style = ALL_GBL.Style_gray_right
			End If
		End If
		'mix
		If mfmix = True Then
			mset = 1000 * K_FILE_8.Ktests(K_GBL.ti).PzSetMix
			meff = K_FILE_8.Ktests(K_GBL.ti).PzEffMix
			If mset > 0 Then
				mj = mj + 1
				sP.Rows(mj).Cells(0).Value = K_TRANS.xInfo(429)
				sP.Rows(mj).Cells(1).Value = (mset / 1000).ToString("##0.00", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(1).Style = ALL_GBL.Style_gray_right
			End If
			If mset > 0 And meff > 0 Then
				sP.Rows(mj).Cells(2).Value = (meff / 1000).ToString("##0.00", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(3).Value = ((meff - mset) / 200).ToString("###0.0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(2).Style = ALL_GBL.Style_gray_right
				sP.Rows(mj).Cells(3).Style = ALL_GBL.Style_gray_right
			End If
		End If
		'initial pressures
		If mlvtube = True Then
			mset = 1000 * K_FILE_8.Ktests(K_GBL.ti).PiSet
			meff = K_FILE_8.Ktests(K_GBL.ti).PiEff
			' A missing effective initial pressure is replaced by the volume-weighted mean of the
			' Igas pressure in the sphere and the mix pressure in the storage vessel. Example:
			' 1000 in a volume of 20 and 2000 in a volume of 5 give (20000 + 10000) / 25 = 1200.
			If meff = 0 Then
				meff = (K_FILE_8.Ktests(K_GBL.ti).PvEffIgas * K_USER.VolSphere + K_FILE_8.Ktests(K_GBL.ti).PzEffMix * K_USER.VolStorage) / (K_USER.VolSphere + K_USER.VolStorage)
			End If
			' This row is only added when both values are positive and has no deviation column;
			' its effective cell ends in "* " instead of two spaces.
			If mset > 0 And meff > 0 Then
				mj = mj + 1
				sP.Rows(mj).Cells(0).Value = K_TRANS.xInfo(364)
				sP.Rows(mj).Cells(1).Value = mset.ToString("#####0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(2).Value = meff.ToString("#####0", K_TRANS.InfoCi) & "* "
				sP.Rows(mj).Cells(1).Style = ALL_GBL.Style_gray_right
				sP.Rows(mj).Cells(2).Style = ALL_GBL.Style_gray_right
			End If
		End If
		'dust preparation dispersion pressure
		If mftube = True Then
			' Dispersion values are shown with one decimal and without the factor of 1000 used for
			' the pressure rows.
			mset = K_FILE_8.Ktests(K_GBL.ti).XParSet
			meff = K_FILE_8.Ktests(K_GBL.ti).XPar
			If mset > 0 And meff > 0 Then
				mj = mj + 1
				sP.Rows(mj).Cells(0).Value = K_TRANS.xInfo(336)
				sP.Rows(mj).Cells(1).Value = mset.ToString("###0.0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(2).Value = meff.ToString("###0.0", K_TRANS.InfoCi) & "* "
				sP.Rows(mj).Cells(1).Style = ALL_GBL.Style_gray_right
				sP.Rows(mj).Cells(2).Style = ALL_GBL.Style_gray_right
			End If
		End If
		'dust
		If mlvmix = True Then
			' The source of the dust row depends on the type: concentration for type 4, the XPar
			' pair for type 5.
			Select Case K_FILE_8.Ktests(K_GBL.ti).CalcType
				Case 4 'deflagration
					mset = K_FILE_8.Ktests(K_GBL.ti).ConcSet
					meff = K_FILE_8.Ktests(K_GBL.ti).Conc
				Case 5 'LPV
					mset = K_FILE_8.Ktests(K_GBL.ti).XParSet
					meff = K_FILE_8.Ktests(K_GBL.ti).XPar
			End Select
			If mset > 0 And meff > 0 Then
				mj = mj + 1
				sP.Rows(mj).Cells(0).Value = K_TRANS.xInfo(220)
				sP.Rows(mj).Cells(1).Value = mset.ToString("###0.0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(2).Value = meff.ToString("###0.0", K_TRANS.InfoCi) & "* "
				sP.Rows(mj).Cells(1).Style = ALL_GBL.Style_gray_right
				sP.Rows(mj).Cells(2).Style = ALL_GBL.Style_gray_right
			End If
		End If
		'inert portion
		If mlvoxy Then
			' The inert row is added without any test on the value, so it also appears when
			' InertOxy is zero.
			mj = mj + 1
			sP.Rows(mj).Cells(0).Value = K_TRANS.xInfo(209)
			meff = K_FILE_8.Ktests(K_GBL.ti).InertOxy
			sP.Rows(mj).Cells(1).Value = meff.ToString("###0.0", K_TRANS.InfoCi) & "  "
			sP.Rows(mj).Cells(1).Style = ALL_GBL.Style_gray_right
		End If
		'igniter volume
		If mlvair = True Then
			' The igniter row is added only for a positive value and shows it without decimals.
			meff = K_FILE_8.Ktests(K_GBL.ti).Av_on
			If meff > 0 Then
				mj = mj + 1
				sP.Rows(mj).Cells(0).Value = K_TRANS.xInfo(28)
				sP.Rows(mj).Cells(1).Value = meff.ToString("###0", K_TRANS.InfoCi) & "  "
				sP.Rows(mj).Cells(1).Style = ALL_GBL.Style_gray_right
			End If
		End If
		
		' One more than the last filled row index, so it is 0 when no row was written.
		prep_rows = mj + 1
		
		' The panel height also covers the date label placed below the rows.
		K_MAIN.PnlPrep.Height = sP.ColumnHeadersHeight + prep_rows * ALL_GBL.layer_height + K_MAIN.Lb_date.Height + 2
		
		sP.Visible = True
		sP = Nothing
		
		' The date line is shown only for a test with a curve, a set date and a non-empty ignition
		' text; in every other case the label is hidden.
		If K_FILE_8.Ktests(K_GBL.ti).with_curve = True And K_FILE_8.Ktests(K_GBL.ti).test_date <> Nothing Then
			'Display date and time
			msg = K_SUBS.Get_Ignition_string(K_GBL.ti)
			If msg <> "" Then
				' "d" and "t" are the short date and short time formats of the culture in
				' K_TRANS.InfoCi.
				msg = msg & "  /  " & K_FILE_8.Ktests(K_GBL.ti).test_date.ToString("d", K_TRANS.InfoCi)
				msg = msg & "  /  " & K_FILE_8.Ktests(K_GBL.ti).test_date.ToString("t", K_TRANS.InfoCi)
				K_MAIN.Lb_date.Text = msg
				K_MAIN.Lb_date.Visible = True
				
			Else
				K_MAIN.Lb_date.Visible = False
			End If
			
		Else
			K_MAIN.Lb_date.Visible = False 
		End If
		
	End Sub
	
	''' <summary>
	''' Switches the display to partial view and writes the row labels and unit texts of the
	''' evaluation grid for the vessel type. The number values are written separately by
	''' Refresh_Eval_Results.
	''' </summary>
	Public Sub Refresh_Evaluation()
		On Error Resume Next
		
		' The flags are set before the grid is touched, so the next curve refresh already uses the
		' partial range.
		FirstPoint = False
		' The overview button is offered and the partial-view button hidden, since partial view is
		' now active.
		view = partview
		K_MAIN.CmdPart.Visible = False
		K_MAIN.CmdOver.Visible = True
		K_MAIN.PnlPrep.Visible = False
		K_MAIN.PnlEval.Visible = K_FILE_8.Ktests(K_GBL.ti).with_curve
		
		Dim sE As DataGridView
		sE = K_MAIN.FgEval
		
		' Vessel type 0 uses eight rows (pressures, rise rate and four times); any other type uses
		' the first three plus one time row, and the panel height follows the row count.
		If K_FILE_8.Kequipm.Vessel_type = 0 Then
			sE.Rows(0).Cells(0).Value = K_TRANS.xInfo(641) 'pex
			sE.Rows(1).Cells(0).Value = K_TRANS.xInfo(644) 'pm
			sE.Rows(2).Cells(0).Value = K_TRANS.xInfo(606) 'dPdt
			sE.Rows(3).Cells(0).Value = K_TRANS.xInfo(637) 'pd
			sE.Rows(4).Cells(0).Value = K_TRANS.xInfo(655) 'td
			sE.Rows(5).Cells(0).Value = K_TRANS.xInfo(661) 'tv
			sE.Rows(6).Cells(0).Value = K_TRANS.xInfo(652) 't1
			sE.Rows(7).Cells(0).Value = K_TRANS.xInfo(656) 'tdi
			
			sE.Rows(0).Cells(4).Value = K_TRANS.xInfo(600) 'unit bar
			sE.Rows(1).Cells(4).Value = K_TRANS.xInfo(600) 'unit bar
			sE.Rows(2).Cells(4).Value = K_TRANS.xInfo(603) 'unit bar/s
			sE.Rows(3).Cells(4).Value = K_TRANS.xInfo(600) 'unit bar
			sE.Rows(4).Cells(4).Value = K_TRANS.xInfo(630) 'unit ms
			sE.Rows(5).Cells(4).Value = K_TRANS.xInfo(630) 'unit ms
			sE.Rows(6).Cells(4).Value = K_TRANS.xInfo(630) 'unit ms
			sE.Rows(7).Cells(4).Value = K_TRANS.xInfo(630) 'unit ms
			
			K_MAIN.PnlEval.Height = sE.ColumnHeadersHeight + 8 * ALL_GBL.layer_height + K_MAIN.Lb_comment.Height + 2
		Else
			sE.Rows(0).Cells(0).Value = K_TRANS.xInfo(641) 'pex
			sE.Rows(1).Cells(0).Value = K_TRANS.xInfo(644) 'pm
			sE.Rows(2).Cells(0).Value = K_TRANS.xInfo(606) 'dPdt
			sE.Rows(3).Cells(0).Value = K_TRANS.xInfo(661) 'tv
			
			sE.Rows(0).Cells(4).Value = K_TRANS.xInfo(600) 'unit bar
			sE.Rows(1).Cells(4).Value = K_TRANS.xInfo(600) 'unit bar
			sE.Rows(2).Cells(4).Value = K_TRANS.xInfo(603) 'unit bar/s
			sE.Rows(3).Cells(4).Value = K_TRANS.xInfo(630) 'unit ms
			K_MAIN.PnlEval.Height = sE.ColumnHeadersHeight + 4 * ALL_GBL.layer_height + K_MAIN.Lb_comment.Height + 2
		End If
		
		sE.Visible = True
		sE = Nothing
	End Sub
	
	''' <summary>
	''' Writes the evaluated numbers of the current test into the evaluation grid: per row the A and
	''' B values in columns 1 and 2 and the result in column 3, each row coloured by bit 0 of its
	''' flag. It also sets eval_rows and whether the preparation button is shown.
	''' </summary>
	Public Sub Refresh_Eval_Results()
		
		K_MAIN.PnlPrep.Visible = False
		' Panel and comment are shown only for a test with a curve, but the grid is filled in
		' either case.
		K_MAIN.PnlEval.Visible = K_FILE_8.Ktests(K_GBL.ti).with_curve
		K_MAIN.Lb_comment.Text = K_FILE_8.Ktests(K_GBL.ti).comment
		K_MAIN.Lb_comment.Visible = K_FILE_8.Ktests(K_GBL.ti).with_curve
		
		Dim mi As Integer
		Dim sE As DataGridView
		
		sE = K_MAIN.FgEval
		
		' Row order must match the labels written by Refresh_Evaluation for the same vessel type:
		' eight rows for type 0, four for any other.
		If K_FILE_8.Kequipm.Vessel_type = 0 Then
			
			mi = 0
			' "And 1" keeps only the lowest bit of the flag, so higher bits do not change the
			' colour.
			Adapt_Eval_Style(K_FILE_8.Ktests(K_GBL.ti).PexFlag And 1, mi, False)
			' Values from 0.01 up to but not including 1 get two decimals and all others one.
			' Example: 0.45 shows as 0.45, 7.3 as 7.3, and 0.005 as 0.0.
			If K_FILE_8.Ktests(K_GBL.ti).cA_Pex < 1 And K_FILE_8.Ktests(K_GBL.ti).cA_Pex >= 0.01 Then
				sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_Pex.ToString("#0.00", K_TRANS.InfoCi) & "  "
			Else
				sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_Pex.ToString("#0.0", K_TRANS.InfoCi) & "  "
			End If
			If K_FILE_8.Ktests(K_GBL.ti).cB_Pex < 1 And K_FILE_8.Ktests(K_GBL.ti).cB_Pex >= 0.01 Then
				sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_Pex.ToString("#0.00", K_TRANS.InfoCi) & "  "
			Else
				sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_Pex.ToString("#0.0", K_TRANS.InfoCi) & "  "
			End If
			If K_FILE_8.Ktests(K_GBL.ti).Pex < 1 And K_FILE_8.Ktests(K_GBL.ti).Pex >= 0.01 Then
				sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).Pex.ToString("#0.00", K_TRANS.InfoCi) & "  "
			Else
				sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).Pex.ToString("#0.0", K_TRANS.InfoCi) & "  "
			End If
			
			mi = 1
			' Rows 1 and 2 pass isColor True, so an unflagged value is shown light green instead
			' of gray.
			Adapt_Eval_Style(K_FILE_8.Ktests(K_GBL.ti).PmFlag And 1, mi, True)
			If K_FILE_8.Ktests(K_GBL.ti).cA_Pm < 1 And K_FILE_8.Ktests(K_GBL.ti).cA_Pm >= 0.01 Then
				sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_Pm.ToString("#0.00", K_TRANS.InfoCi) & "  "
			Else
				sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_Pm.ToString("#0.0", K_TRANS.InfoCi) & "  "
			End If
			If K_FILE_8.Ktests(K_GBL.ti).cB_Pm < 1 And K_FILE_8.Ktests(K_GBL.ti).cB_Pm >= 0.01 Then
				sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_Pm.ToString("#0.00", K_TRANS.InfoCi) & "  "
			Else
				sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_Pm.ToString("#0.0", K_TRANS.InfoCi) & "  "
			End If
			If K_FILE_8.Ktests(K_GBL.ti).Pm < 1 And K_FILE_8.Ktests(K_GBL.ti).Pm >= 0.01 Then
				sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).Pm.ToString("#0.00", K_TRANS.InfoCi) & "  "
			Else
				sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).Pm.ToString("#0.0", K_TRANS.InfoCi) & "  "
			End If
			
			mi = 2
			' The rise-rate row uses whole numbers without a decimal rule.
			Adapt_Eval_Style(K_FILE_8.Ktests(K_GBL.ti).dPdtFlag And 1, mi, True)
			sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_dPdt.ToString("#####0", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_dPdt.ToString("#####0", K_TRANS.InfoCi) & "  "
			' Set after Adapt_Eval_Style, so for Evaluation 3 the yellow result cell replaces the
			' colour chosen from the flag.
			If K_FILE_8.Ktests(K_GBL.ti).Evaluation = 3 Then
				sE.Rows(mi).Cells(3).Style = ALL_GBL.Style_yellow_right
			End If
			sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).dPdt.ToString("#####0", K_TRANS.InfoCi) & "  "
			
			mi = 3
			' The remaining rows use fixed formats: two decimals for this pressure row and whole
			' numbers for the time rows.
			Adapt_Eval_Style(K_FILE_8.Ktests(K_GBL.ti).PdFlag And 1, mi, False)
			sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_Pd.ToString("#0.00", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_Pd.ToString("#0.00", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).Pd.ToString("#0.00", K_TRANS.InfoCi) & "  "
			
			mi = 4
			Adapt_Eval_Style(K_FILE_8.Ktests(K_GBL.ti).tdFlag And 1, mi, False)
			sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_td.ToString("####0", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_td.ToString("####0", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).td.ToString("####0", K_TRANS.InfoCi) & "  "
			
			mi = 5
			Adapt_Eval_Style(K_FILE_8.Ktests(K_GBL.ti).tvEffFlag And 1, mi, False)
			sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_tvEff.ToString("####0", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_tvEff.ToString("####0", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).tvEff.ToString("####0", K_TRANS.InfoCi) & "  "
			
			mi = 6
			Adapt_Eval_Style(K_FILE_8.Ktests(K_GBL.ti).t1Flag And 1, mi, False)
			sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_t1.ToString("####0", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_t1.ToString("####0", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).t1.ToString("####0", K_TRANS.InfoCi) & "  "
			
			mi = 7
			Adapt_Eval_Style(K_FILE_8.Ktests(K_GBL.ti).tdiFlag And 1, mi, False)
			sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_tdi.ToString("####0", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_tdi.ToString("####0", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).tdi.ToString("####0", K_TRANS.InfoCi) & "  "
			
			' eval_rows records how many rows hold values; 8 here and 4 for the other vessel type.
			eval_rows = 8
			
			' The preparation button is offered when any of the five effective preparation
			' pressures is positive.
			K_MAIN.CmdPrep.Visible = (K_FILE_8.Ktests(K_GBL.ti).PvEffVac > 0 Or K_FILE_8.Ktests(K_GBL.ti).PvEffFuel > 0 Or K_FILE_8.Ktests(K_GBL.ti).PvEffIgas > 0 Or K_FILE_8.Ktests(K_GBL.ti).PzEffAir > 0 Or K_FILE_8.Ktests(K_GBL.ti).PzEffMix > 0)
						
		Else
			' vessel_type = 1
			mi = 0
			' The other vessel type fills only the first four rows, with the same rules as rows 0
			' to 2 above.
			Adapt_Eval_Style(K_FILE_8.Ktests(K_GBL.ti).PexFlag And 1, mi, False)
			If K_FILE_8.Ktests(K_GBL.ti).cA_Pex < 1 And K_FILE_8.Ktests(K_GBL.ti).cA_Pex >= 0.01 Then
				sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_Pex.ToString("#0.00", K_TRANS.InfoCi) & "  "
			Else
				sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_Pex.ToString("#0.0", K_TRANS.InfoCi) & "  "
			End If
			If K_FILE_8.Ktests(K_GBL.ti).cB_Pex < 1 And K_FILE_8.Ktests(K_GBL.ti).cB_Pex >= 0.01 Then
				sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_Pex.ToString("#0.00", K_TRANS.InfoCi) & "  "
			Else
				sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_Pex.ToString("#0.0", K_TRANS.InfoCi) & "  "
			End If
			If K_FILE_8.Ktests(K_GBL.ti).Pex < 1 And K_FILE_8.Ktests(K_GBL.ti).Pex >= 0.01 Then
				sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).Pex.ToString("#0.00", K_TRANS.InfoCi) & "  "
			Else
				sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).Pex.ToString("#0.0", K_TRANS.InfoCi) & "  "
			End If
			
			mi = 1
			Adapt_Eval_Style(K_FILE_8.Ktests(K_GBL.ti).PmFlag And 1, mi, True)
			If K_FILE_8.Ktests(K_GBL.ti).cA_Pm < 1 And K_FILE_8.Ktests(K_GBL.ti).cA_Pm >= 0.01 Then
				sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_Pm.ToString("#0.00", K_TRANS.InfoCi) & "  "
			Else
				sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_Pm.ToString("#0.0", K_TRANS.InfoCi) & "  "
			End If
			If K_FILE_8.Ktests(K_GBL.ti).cB_Pm < 1 And K_FILE_8.Ktests(K_GBL.ti).cB_Pm >= 0.01 Then
				sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_Pm.ToString("#0.00", K_TRANS.InfoCi) & "  "
			Else
				sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_Pm.ToString("#0.0", K_TRANS.InfoCi) & "  "
			End If
			If K_FILE_8.Ktests(K_GBL.ti).Pm < 1 And K_FILE_8.Ktests(K_GBL.ti).Pm >= 0.01 Then
				sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).Pm.ToString("#0.00", K_TRANS.InfoCi) & "  "
			Else
				sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).Pm.ToString("#0.0", K_TRANS.InfoCi) & "  "
			End If
			
			mi = 2
			Adapt_Eval_Style(K_FILE_8.Ktests(K_GBL.ti).dPdtFlag And 1, mi, True)
			' Same values as the type 0 rise-rate row, with a shorter format string.
			sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_dPdt.ToString("####0", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_dPdt.ToString("####0", K_TRANS.InfoCi) & "  "
			If K_FILE_8.Ktests(K_GBL.ti).Evaluation = 3 Then
				sE.Rows(mi).Cells(3).Style = ALL_GBL.Style_yellow_right
			End If
			sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).dPdt.ToString("####0", K_TRANS.InfoCi) & "  "
			
			mi = 3
			Adapt_Eval_Style(K_FILE_8.Ktests(K_GBL.ti).tvEffFlag And 1, mi, False)
			sE.Rows(mi).Cells(1).Value = K_FILE_8.Ktests(K_GBL.ti).cA_tvEff.ToString("####0", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(2).Value = K_FILE_8.Ktests(K_GBL.ti).cB_tvEff.ToString("####0", K_TRANS.InfoCi) & "  "
			sE.Rows(mi).Cells(3).Value = K_FILE_8.Ktests(K_GBL.ti).tvEff.ToString("####0", K_TRANS.InfoCi) & "  "
			
			' No preparation panel is offered for this vessel type.
			eval_rows = 4
			K_MAIN.CmdPrep.Visible = False
			
		End If
		
		sE = Nothing
	End Sub
	
	''' <summary>
	''' Colours columns 1 to 3 of one evaluation row. A nonzero flag always gives orange; a zero
	''' flag gives light green when isColor is True and gray otherwise.
	''' </summary>
	Public Sub Adapt_Eval_Style(ByVal flag As Short, ByVal row As Integer, ByVal isColor As Boolean)
		
		Dim sE As DataGridView
		sE = K_MAIN.FgEval
		
		If flag = 0 Then
			If isColor = True Then
				sE.Rows(row).Cells(1).Style = ALL_GBL.Style_Lgreen_right
				sE.Rows(row).Cells(2).Style = ALL_GBL.Style_Lgreen_right
				sE.Rows(row).Cells(3).Style = ALL_GBL.Style_Lgreen_right
			Else
				sE.Rows(row).Cells(1).Style = ALL_GBL.Style_gray_right
				sE.Rows(row).Cells(2).Style = ALL_GBL.Style_gray_right
				sE.Rows(row).Cells(3).Style = ALL_GBL.Style_gray_right
			End If
		Else
			sE.Rows(row).Cells(1).Style = ALL_GBL.Style_orange_right
			sE.Rows(row).Cells(2).Style = ALL_GBL.Style_orange_right
			sE.Rows(row).Cells(3).Style = ALL_GBL.Style_orange_right
		End If
		
		sE = Nothing
	End Sub
	
	''' <summary>
	''' Shows the current evaluation mode as a label and hides its button, while the buttons of the
	''' other modes stay visible. Example: Evaluation 2 shows LblEval_B and the buttons A, AB and M.
	''' </summary>
	Public Sub Refresh_Eval_Buttons()
		With K_MAIN
			Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
				Case 1
					.LblEval_A.Visible = True
					.LblEval_B.Visible = False
					.LblEval_AB.Visible = False
					.LblEval_M.Visible = False
					
					.CmdEval_A.Visible = False
					.CmdEval_B.Visible = True
					.CmdEval_AB.Visible = True
					.CmdEval_M.Visible = True
				Case 2
					.LblEval_A.Visible = False
					.LblEval_B.Visible = True
					.LblEval_AB.Visible = False
					.LblEval_M.Visible = False
					
					.CmdEval_A.Visible = True
					.CmdEval_B.Visible = False
					.CmdEval_AB.Visible = True
					.CmdEval_M.Visible = True
				Case 3
					.LblEval_A.Visible = False
					.LblEval_B.Visible = False
					.LblEval_AB.Visible = False
					.LblEval_M.Visible = True
					
					.CmdEval_A.Visible = True
					.CmdEval_B.Visible = True
					.CmdEval_AB.Visible = True
					.CmdEval_M.Visible = False
				' Every value other than 1, 2 and 3, including 0, is treated as the AB mode.
				Case Else
					.LblEval_A.Visible = False
					.LblEval_B.Visible = False
					.LblEval_AB.Visible = True
					.LblEval_M.Visible = False
					
					.CmdEval_A.Visible = True
					.CmdEval_B.Visible = True
					.CmdEval_AB.Visible = False
					.CmdEval_M.Visible = True
			End Select
			
			' A locked file disables all mode buttons; the M button also needs partial view.
			.CmdEval_A.Enabled = Not K_FILE_8.Kglobal.locked
			.CmdEval_B.Enabled = Not K_FILE_8.Kglobal.locked
			.CmdEval_AB.Enabled = Not K_FILE_8.Kglobal.locked
			.CmdEval_M.Enabled = Not K_FILE_8.Kglobal.locked And view = partview
		End With
	End Sub
	
	''' <summary>
	''' Draws the pressure grid with labels at the right and the time grid with labels below, with
	''' step sizes picked from K_GBL.GridStep. Screen and printer differ only in font and label
	''' offset here.
	''' </summary>
	Private Sub DrawGridLines(ByRef obj As Graphics, ByVal cd As Integer) 'cd=display mode (screen, printer)
		
		' Errors, for example a missing font, skip to the next statement, so the rest of the grid
		' is still drawn.
		On Error Resume Next
		
		Dim ms As String
		Dim i0 As Integer
		Dim myFont As Font
		Dim myFontbold As Font
		Dim ycorr As Single
		Dim xs As Single
		Dim X As Single
		Dim xc As Single
		Dim yc As Single
		Dim flag As Single
		Dim xunitg As Single
		Dim yunitg As Single
		
		If cd = 0 Then
			myFont = K_GBL.scrFont
			myFontbold = K_GBL.scrFontBold
			ycorr = K_GBL.scrYcorr
		Else
			myFont = K_GBL.priFont10
			myFontbold = K_GBL.priFont10bold
			ycorr = K_GBL.priYcorr
		End If
		
		'grid in Y direction: [bar]
		For i0 = 1 To 30
			' The first, smallest step that gives fewer than six intervals is taken. Example: a
			' range of 10 bar gives 10/1 = 10, then 10/2 = 5, so the step is 2.
			If (Ycmax(cd) - Ycmin(cd)) / K_GBL.GridStep(i0) < 6 Then
				yunitg = K_GBL.GridStep(i0)
				' The first line is the step multiple nearest Ycmin, with halves rounded to even.
				' Example: step 2 and Ycmin -3 give CInt(-1.5) = -2 and a start of -4; lines
				' outside the graph are dropped by the pixel test below.
				flag = yunitg * CInt(Ycmin(cd) / yunitg)
				Exit For
			End If
		Next i0
		
		' Screen y grows downward, so the test below compares the converted position with the top
		' and bottom pixel edges.
		For yc = flag To Ycmax(cd) Step yunitg
			X = YConvert(yc, cd)
			' Lines within one grid unit of the top or bottom edge are skipped, so they do not
			' overlap the frame.
			If X > K_GRAPH.ggt(cd) + Yunit(cd) And X < K_GRAPH.ggb(cd) - Yunit(cd) Then
				' grid visible -> number
				If X > K_GRAPH.ggt(cd) + 4 * Yunit(cd) Then
					' Numbers are left out near the top so they do not collide with the [bar]
					' caption; steps below 0.1 get two decimals.
					If yunitg < 0.1 Then
						ms = yc.ToString("##0.00", K_TRANS.InfoCi)
						obj.DrawString(ms, myFont, Brushes.Black, K_GRAPH.ggr(cd) + 2 * Xunit(cd), X - ycorr)
					Else
						ms = yc.ToString("###0.0", K_TRANS.InfoCi)
						obj.DrawString(ms, myFont, Brushes.Black, K_GRAPH.ggr(cd) + 2 * Xunit(cd), X - ycorr)
					End If
				End If
				' grid line
				obj.DrawLine(Pens.Silver, K_GRAPH.ggl(cd), X, K_GRAPH.ggr(cd), X)
				' A short black tick just outside the right edge connects each grid line to its
				' label.
				obj.DrawLine(Pens.Black, K_GRAPH.ggr(cd), X, K_GRAPH.ggr(cd) + Xunit(cd), X)
			End If
		Next yc
		obj.DrawString("[bar]", myFontbold, Brushes.Black, K_GRAPH.ggr(cd) + 2 * Xunit(cd), K_GRAPH.ggt(cd) + ycorr)
		
		'grid in X direction: [ms]
		For i0 = 1 To 30
			' The time step is rounded to a multiple of 10, with 5 as the smallest step. Example:
			' a range of 60 picks 12, giving 10*CInt(1.2) = 10; a range of 20 picks 5, giving
			' 10*CInt(0.5) = 0, which is raised to 5.
			If (Xcmax(cd) - Xcmin(cd)) / K_GBL.GridStep(i0) < 6 Then
				xunitg = 10 * CInt(K_GBL.GridStep(i0) / 10)
				If xunitg < 10 Then
					xunitg = 5
				End If
				Exit For
			End If
		Next i0
		
		' Time lines start at one step, not at Xcmin, and those left of the visible range are
		' removed by the pixel test.
		For xc = xunitg To Xcmax(cd) Step xunitg
			X = XConvert(xc, cd)
			If X > K_GRAPH.ggl(cd) + Xunit(cd) And X < K_GRAPH.ggr(cd) - Xunit(cd) Then
				' grid visible -> number
				If xunitg > 4 Then
					ms = xc.ToString("####0", K_TRANS.InfoCi)
				Else
					ms = xc.ToString("##0.0", K_TRANS.InfoCi)
				End If
				
				' Each label is centred under its line using its measured width.
				K_GBL.scrSizeMeas = obj.MeasureString(ms, myFont)
				xs = X - K_GBL.scrSizeMeas.Width / 2
				obj.DrawLine(Pens.Silver, X, K_GRAPH.ggt(cd), X, K_GRAPH.ggb(cd))
				obj.DrawLine(Pens.Black, X, K_GRAPH.ggb(cd), X, K_GRAPH.ggb(cd) + Yunit(cd))
				obj.DrawString(ms, myFont, Brushes.Black, xs, K_GRAPH.ggb(cd) + 2 * Yunit(cd))
				' xs records the pixel just after the last label plus one grid unit; it decides
				' where the [ms] caption goes.
				xs = xs + K_GBL.scrSizeMeas.Width + Xunit(cd)
			End If
		Next xc
		' The caption goes to the right of the graph unless the last time label reaches further,
		' in which case it follows that label.
		X = K_GRAPH.ggr(cd) + 2 * Xunit(cd)
		If X < xs Then
			X = xs
		End If
		obj.DrawString("[ms]", myFontbold, Brushes.Black, X, K_GRAPH.ggb(cd) + 2 * Yunit(cd))
		
	End Sub
	
	''' <summary>
	''' Draws evaluation marks over the grid: the zero-pressure line, the tz time line, the tangent
	''' at the turning point wp with slope dPdt up to Pex, a star at wp and a cross at (tp, Pex).
	''' Each item is drawn only when it lies inside the graph.
	''' </summary>
	Private Sub DrawEvaluation(ByRef obj As Graphics, ByVal cd As Integer)
		Dim mxu As Single
		Dim myu As Single
		
		mxu = Xunit(cd)
		myu = Yunit(cd)
		
		' Placed after reading the grid units, so from here on a failing step skips to the next
		' statement.
		On Error Resume Next
		
		Dim yw As Single
		Dim xw As Single
		Dim xp1 As Single
		Dim xp2 As Single
		Dim yp1 As Single
		Dim yp2 As Single
		Dim xz As Single
		Dim yz As Single
		
		' p=0
		yz = YConvert(0, cd) 'yzero line
		' Reference lines are drawn only strictly inside the graph, so they never cover the frame.
		If yz > K_GRAPH.ggt(cd) And yz < K_GRAPH.ggb(cd) Then
			obj.DrawLine(Pens.Black, K_GRAPH.ggl(cd), yz, K_GRAPH.ggr(cd), yz)
		End If
		' t=tz
		xz = XConvert(K_FILE_8.Ktests(K_GBL.ti).tz, cd)
		If xz > K_GRAPH.ggl(cd) And xz < K_GRAPH.ggr(cd) Then
			obj.DrawLine(Pens.DarkRed, xz, K_GRAPH.ggt(cd), xz, K_GRAPH.ggb(cd))
		End If
		
		' add line
		If K_FILE_8.Ktests(K_GBL.ti).dPdt > 0 Then
			' The tangent is drawn only for a positive slope and when Pex lies above the lower
			' range limit.
			If Ycmin(cd) < K_FILE_8.Ktests(K_GBL.ti).Pex Then
				' The tangent starts at the higher of 0 and Ycmin. Its time is wpx minus the
				' pressure difference divided by the slope; the factor 1000 turns a slope per
				' second into the millisecond time axis.
				If 0 < Ycmin(cd) Then
					yp1 = YConvert(Ycmin(cd), cd)
					' Example: wpx 50, wpy 3, dPdt 200 and Ycmin <= 0 give a start at time 50 -
					' 3*1000/200 = 35; with Pex 8 the end is at 50 + 5*1000/200 = 75.
					xp1 = XConvert(K_FILE_8.Ktests(K_GBL.ti).wpx - (K_FILE_8.Ktests(K_GBL.ti).wpy - Ycmin(cd)) * 1000 / K_FILE_8.Ktests(K_GBL.ti).dPdt, cd)
				Else
					yp1 = YConvert(0, cd)
					xp1 = XConvert(K_FILE_8.Ktests(K_GBL.ti).wpx - K_FILE_8.Ktests(K_GBL.ti).wpy * 1000 / K_FILE_8.Ktests(K_GBL.ti).dPdt, cd)
				End If
				yp2 = YConvert(K_FILE_8.Ktests(K_GBL.ti).Pex, cd)
				xp2 = XConvert(K_FILE_8.Ktests(K_GBL.ti).wpx + (K_FILE_8.Ktests(K_GBL.ti).Pex - K_FILE_8.Ktests(K_GBL.ti).wpy) * 1000 / K_FILE_8.Ktests(K_GBL.ti).dPdt, cd)
				' When the end lies right of the graph, the line is cut at the right edge by
				' linear interpolation of y.
				If xp2 > K_GRAPH.ggr(cd) Then ' line intersects right grid line
					
					xw = K_GRAPH.ggr(cd)
					yw = yp2 - (yp2 - yp1) / (xp2 - xp1) * (xp2 - xw)
					' Each end must lie within the graph, both ends checked; otherwise no tangent
					' is drawn.
					If xp1 >= K_GRAPH.ggl(cd) And xp1 <= K_GRAPH.ggr(cd) And xw >= K_GRAPH.ggl(cd) And xw <= K_GRAPH.ggr(cd) And yp1 >= K_GRAPH.ggt(cd) And yp1 <= K_GRAPH.ggb(cd) And yw >= K_GRAPH.ggt(cd) And yw <= K_GRAPH.ggb(cd) Then
						obj.DrawLine(Pens.DarkBlue, xp1, yp1, xw, yw)
					End If
					
					
				Else
					If xp1 >= K_GRAPH.ggl(cd) And xp1 <= K_GRAPH.ggr(cd) And xp2 >= K_GRAPH.ggl(cd) And xp2 <= K_GRAPH.ggr(cd) And yp1 >= K_GRAPH.ggt(cd) And yp1 <= K_GRAPH.ggb(cd) And yp2 >= K_GRAPH.ggt(cd) And yp2 <= K_GRAPH.ggb(cd) Then
						obj.DrawLine(Pens.DarkBlue, xp1, yp1, xp2, yp2)
					End If
				End If
			End If
		End If
		' wp
		If K_FILE_8.Ktests(K_GBL.ti).wpx > 0 And K_FILE_8.Ktests(K_GBL.ti).Evaluation < 3 Then
			xz = XConvert(K_FILE_8.Ktests(K_GBL.ti).wpx, cd)
			yz = YConvert(K_FILE_8.Ktests(K_GBL.ti).wpy, cd)
			' The star and the cross are drawn only when their arms, one grid unit long, fit
			' inside the graph.
			If xz > K_GRAPH.ggl(cd) + mxu And xz < K_GRAPH.ggr(cd) - mxu Then
				If yz > K_GRAPH.ggt(cd) + myu And yz < K_GRAPH.ggb(cd) - myu Then
					' The wp star has four strokes: horizontal, vertical and both diagonals. It is
					' only drawn for Evaluation values below 3.
					obj.DrawLine(Pens.DarkBlue, xz - mxu, yz, xz + mxu, yz)
					obj.DrawLine(Pens.DarkBlue, xz, yz - myu, xz, yz + myu)
					obj.DrawLine(Pens.DarkBlue, xz - mxu, yz - myu, xz + mxu, yz + myu)
					obj.DrawLine(Pens.DarkBlue, xz - mxu, yz + myu, xz + mxu, yz - myu)
				End If
			End If
		End If
		' p=pex
		xz = XConvert(K_FILE_8.Ktests(K_GBL.ti).tp, cd)
		' The Pex mark is a plus with one grid unit per arm, at time tp.
		yz = YConvert(K_FILE_8.Ktests(K_GBL.ti).Pex, cd)
		If xz > K_GRAPH.ggl(cd) + mxu And xz < K_GRAPH.ggr(cd) - mxu Then
			If yz > K_GRAPH.ggt(cd) + myu And yz < K_GRAPH.ggb(cd) - myu Then
				obj.DrawLine(Pens.DarkBlue, xz - mxu, yz, xz + mxu, yz)
				obj.DrawLine(Pens.DarkBlue, xz, yz - myu, xz, yz + myu)
			End If
		End If
	End Sub
	
	''' <summary>
	''' Draws the partial-view limits of the test as a dashed rectangle in overview and keeps its
	''' pixel corners in m_X1..m_Y2 and mrect. It needs fx and fy from the current refresh and
	''' rect_pen from Init_Screen_Curve.
	''' </summary>
	Private Sub DrawWindow(ByRef obj As Graphics, ByVal cd As Integer)
		
		On Error Resume Next
		
		' P_Xmin..P_Ymax are read as stored; Refresh_Screen_Curve swaps them only in partial view,
		' so the corner order here may be reversed.
		m_X1 = XConvert(K_FILE_8.Ktests(K_GBL.ti).P_Xmin, cd)
		m_X2 = XConvert(K_FILE_8.Ktests(K_GBL.ti).P_Xmax, cd)
		m_Y1 = YConvert(K_FILE_8.Ktests(K_GBL.ti).P_Ymin, cd)
		m_Y2 = YConvert(K_FILE_8.Ktests(K_GBL.ti).P_Ymax, cd)
		
		mrect(0).X = m_X1
		mrect(0).Y = m_Y1
		mrect(1).X = m_X1
		mrect(1).Y = m_Y2
		mrect(2).X = m_X2
		mrect(2).Y = m_Y2
		mrect(3).X = m_X2
		mrect(3).Y = m_Y1
		' The fifth point repeats the first so DrawLines closes the outline.
		mrect(4).X = m_X1
		mrect(4).Y = m_Y1
		
		'Set line style to dashed line
		rect_pen.DashStyle = Drawing.Drawing2D.DashStyle.Dash
		
		' pictures
		obj.DrawLines(rect_pen, mrect)
	End Sub
	
	''' <summary>
	''' Plots samples xi..xe of pressure arms A (red) and B (blue), their average (dark green) when
	''' Evaluation is 0, and optionally a scaled dP/dt curve (dark gray). Sample j is at time j *
	''' sampling and is smoothed over neighbouring samples, so the span is clamped to leave room on
	''' both sides.
	''' </summary>
	Private Sub DrawCurves(ByRef obj As Graphics, ByVal xi As Integer, ByVal xe As Integer, ByVal sampling As Single, ByVal cd As Integer)
		
		Dim mip As PointF()
		' Two-point buffer reused for every segment: index 0 is the previous point, index 1 the
		' new one.
		ReDim mip(1)
		
		On Error Resume Next
		
		Dim top_e As Integer 'right border curve in graphic point
		Dim ymaxA As Boolean
		Dim ymax8 As Boolean
		Dim ymax6 As Boolean
		Dim ymax4 As Boolean
		Dim ymax2 As Boolean
		
		Dim ts As Single 'time
		Dim ps As Single 'pressure
		Dim j As Integer
		Dim j1 As Single
		Dim dpd, dpdA, dpdB, dpdA0, dpdB0 As Single
		Dim ff As Integer
		
		' Stored samples are divided by ff to get plotted pressures: 1000 for FileVersion 8000,
		' 100 otherwise. top_e is the number of samples.
		If K_FILE_8.Kglobal.FileVersion = 8000 Then
			top_e = 5 * K_FILE_8.Ktests(K_GBL.ti).Xmax_ms 'length of curve vector
			ff = 1000
		Else
			top_e = 500
			ff = 100
		End If
		
		' xi >= 4 and xe <= top_e-4 keep the five-sample window j-2..j+2 inside the array.
		If xi < 4 Then
			xi = 4
		End If
		If xe > top_e - 4 Then
			xe = top_e - 4
		End If
		' Fewer than seven samples in the span draw nothing.
		If xe - xi < 7 Then
			Return
		End If
		
		' draw 3 curves: Pa, Pb, Paverage
		' start with j1=xi and j2=xi+1
		' end with j2=xe
		
		' pressure arms A,B
		
		j1 = K_FILE_8.Ktests(K_GBL.ti).pressure_A(xi) / ff
		
		' The first point is a single unsmoothed sample; every later point is a five-sample
		' average.
		mip(0).Y = YConvert(j1, cd)
		mip(0).X = XConvert(xi * sampling, cd)
		
		For j = xi + 1 To xe
			ts = j * sampling
			' Centred moving average of five samples. Example with ff 1000: raw values 1000, 1010,
			' 1020, 1030, 1040 sum to 5100 and plot at 5100/5000 = 1.02.
			ps = K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)
			ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)
			ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j)
			ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j + 1)
			ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j + 2)
			ps = ps / (5 * ff)
			
			mip(1).X = XConvert(ts, cd)
			mip(1).Y = YConvert(ps, cd)
			
			' A segment is drawn only when both ends lie above the lower range limit, so the curve
			' is cut off at the bottom instead of running past it.
			If ps > Ycmin(cd) And j1 > Ycmin(cd) Then
				obj.DrawLines(Pens.Red, mip)
			End If
			
			' The new point becomes the start of the next segment.
			mip(0).X = mip(1).X
			mip(0).Y = mip(1).Y
			j1 = ps
		Next j
		
		' Arm B uses the same start, smoothing and cut-off as arm A.
		j1 = K_FILE_8.Ktests(K_GBL.ti).pressure_B(xi) / ff
		mip(0).Y = YConvert(j1, cd)
		mip(0).X = XConvert(xi * sampling, cd)

		For j = xi + 1 To xe
			ts = j * sampling
			ps = K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)
			ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)
			ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j)
			ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j + 1)
			ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j + 2)
			ps = ps / (5 * ff)
			
			mip(1).X = XConvert(ts, cd)
			mip(1).Y = YConvert(ps, cd)
			
			If ps > Ycmin(cd) And j1 > Ycmin(cd) Then
				obj.DrawLines(Pens.Blue, mip)
			End If
			
			mip(0).X = mip(1).X
			mip(0).Y = mip(1).Y
			j1 = ps
		Next j
		
		' pressure average
		
		If K_FILE_8.Ktests(K_GBL.ti).Evaluation = 0 Then
			' The average curve uses ten samples, five from each arm, divided by 10*ff.
			j1 = K_FILE_8.Ktests(K_GBL.ti).pressure_A(xi) / 2 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(xi) / 2
			j1 = j1 / ff
			mip(0).Y = YConvert(j1, cd)
			mip(0).X = XConvert(xi * sampling, cd)
			
			For j = xi + 1 To xe
				ts = j * sampling
				ps = K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)
				ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)
				ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j)
				ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j + 1)
				ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j + 2)
				ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)
				ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)
				ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j)
				ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j + 1)
				ps = ps + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j + 2)
				ps = ps / (10 * ff)
				
				mip(1).X = XConvert(ts, cd)
				mip(1).Y = YConvert(ps, cd)
				
				If ps > Ycmin(cd) And j1 > Ycmin(cd) Then
					obj.DrawLines(Pens.DarkGreen, mip)
				End If
				
				mip(0).X = mip(1).X
				mip(0).Y = mip(1).Y
				j1 = ps
			Next j
		End If
		
		' dp/dt
		If (K_USER.Curve_dPdt = True) Then
			' The dP/dt curve needs more than twelve samples because each slope reaches back ten
			' samples from j.
			If xe - xi > 12 Then
				' The maxima are cleared first so that each call only reflects the current span.
				dPdtmax = 0
				dPdt_10 = 0
				dPdt_8 = 0
				dPdt_6 = 0
				dPdt_4 = 0
				dPdt_2 = 0
				
				' First pass: find the largest slope over windows of 10, 8, 6, 4 and 2 samples, to
				' pick a window and a vertical scale.
				For j = xi + 11 To xe
					
					If K_FILE_8.Kglobal.FileVersion = 8000 Then
						
						'time interval /= 10 timepoints
						dpdA0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 3) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 4) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 6) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 7) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 8) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 9) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 10)
						' dpdA minus dpdA0 reduces to pressure_A(j) - pressure_A(j-10), because
						' the half-sums cancel; the same holds for each window length N, so dpd is
						' the change over the last N samples.
						dpdA = dpdA0 + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 10)
						
						dpdB0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 3) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 4) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 6) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 7) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 8) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 9) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 10)
						dpdB = dpdB0 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 10)
						
						Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
							Case 1
								' Evaluation 1 uses arm A, 2 uses arm B and any other value the
								' mean of both.
								dpd = dpdA - dpdA0
							Case 2
								dpd = dpdB - dpdB0
							Case Else
								dpd = 0.5 * (dpdA + dpdB - dpdA0 - dpdB0)
						End Select
						
						' The change over N samples is scaled by 5/N, written as 0.5 / (N/10).
						' Example: a rise of 1000 over 10 samples gives 500; the same rise over 8
						' samples gives 625.
						dpd = 0.5 * dpd
						If dPdt_10 < dpd Then
							dPdt_10 = dpd
						End If
						
						'time interval /= 8 timepoints
						dpdA0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 3) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 4) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 6) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 7) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 8)
						dpdA = dpdA0 + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 8)
						
						dpdB0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 3) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 4) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 6) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 7) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 8)
						dpdB = dpdB0 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 8)
						
						Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
							Case 1
								dpd = dpdA - dpdA0
							Case 2
								dpd = dpdB - dpdB0
							Case Else
								dpd = 0.5 * (dpdA + dpdB - dpdA0 - dpdB0)
						End Select
						
						' Same scaling for eight samples: 0.5 / 0.8 = 5/8.
						dpd = 0.5 * dpd / 0.8
						If dPdt_8 < dpd Then
							dPdt_8 = dpd
						End If
						
						'time interval /= 6 timepoints
						dpdA0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 3) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 4) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 6)
						dpdA = dpdA0 + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 6)
						
						dpdB0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 3) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 4) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 6)
						dpdB = dpdB0 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 6)
						
						Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
							Case 1
								dpd = dpdA - dpdA0
							Case 2
								dpd = dpdB - dpdB0
							Case Else
								dpd = 0.5 * (dpdA + dpdB - dpdA0 - dpdB0)
						End Select
						
						dpd = 0.5 * dpd / 0.6
						If dPdt_6 < dpd Then
							dPdt_6 = dpd
						End If
						
						'time interval /= 4 timepoints
						dpdA0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 3) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 4)
						dpdA = dpdA0 + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 4)
						
						dpdB0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 3) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 4)
						dpdB = dpdB0 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 4)
						
						Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
							Case 1
								dpd = dpdA - dpdA0
							Case 2
								dpd = dpdB - dpdB0
							Case Else
								dpd = 0.5 * (dpdA + dpdB - dpdA0 - dpdB0)
						End Select
						
						dpd = 0.5 * dpd / 0.4
						If dPdt_4 < dpd Then
							dPdt_4 = dpd
						End If
						
						'time interval /= 2 timepoints
						dpdA0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)) - CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2))
						dpdA = dpdA0 + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)
						
						dpdB0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)) - CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2))
						dpdB = dpdB0 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)
						
						Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
							Case 1
								dpd = dpdA - dpdA0
							Case 2
								dpd = dpdB - dpdB0
							Case Else
								dpd = 0.5 * (dpdA + dpdB - dpdA0 - dpdB0)
						End Select
						
						' Two samples give the largest factor, 0.5 / 0.2 = 2.5.
						dpd = 0.5 * dpd / 0.2
						If dPdt_2 < dpd Then
							dPdt_2 = dpd
						End If
						
					Else
						' Other file versions use one six-sample window, scaled by 25/6 per unit
						' of change.
						dpdA0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 3) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 4) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 6)
						dpdA = dpdA0 + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 6)
						
						dpdB0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 3) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 4) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 6)
						dpdB = dpdB0 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 6)
						
						Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
							Case 1
								dpd = dpdA - dpdA0
							Case 2
								dpd = dpdB - dpdB0
							Case Else
								dpd = 0.5 * (dpdA + dpdB - dpdA0 - dpdB0)
						End Select
						' Example: a change of 60 over six samples gives 60*25/6 = 250.
						dpd = dpd * 25 / 6
					End If
					
					' In the FileVersion 8000 branch dpd holds the two-sample value here; the
					' maximum is replaced by the window choice below anyway.
					If dPdtmax < dpd Then
						dPdtmax = dpd
					End If
				Next j
				
				' The steeper the curve, the shorter the window. Example: dPdt_4 = 6000 chooses
				' two samples; dPdt_4 = 3000 with dPdt_6 = 2500 chooses four. The chosen window's
				' maximum becomes dPdtmax and its flag selects the formula in the second pass.
				If K_FILE_8.Kglobal.FileVersion = 8000 Then
					ymaxA = False
					ymax8 = False
					ymax6 = False
					ymax4 = False
					ymax2 = False
					
					If dPdt_4 > 5000 Then
						dPdtmax = dPdt_2
						ymax2 = True
					ElseIf dPdt_6 > 2000 Then 
						dPdtmax = dPdt_4
						ymax4 = True
					ElseIf dPdt_8 > 1000 Then 
						dPdtmax = dPdt_6
						ymax6 = True
					ElseIf dPdt_10 > 500 Then 
						dPdtmax = dPdt_8
						ymax8 = True
					Else
						dPdtmax = dPdt_10
						ymaxA = True
					End If
				End If
				
				' A floor of 10 keeps the scale factor finite for flat or falling curves.
				If dPdtmax < 10 Then
					dPdtmax = 10
				End If
				' The largest slope is plotted at 80% of the upper pressure limit. Example: Ycmax
				' 10 and dPdtmax 500 give fdPdt = 0.016, so a slope of 500 is drawn at 8 bar.
				fdPdt = 0.8 * Ycmax(cd) / dPdtmax
				
				' The curve starts at zero pressure at the first sample of the span, then jumps to
				' the first computed slope at xi+11.
				mip(0).Y = YConvert(0, cd)
				mip(0).X = XConvert(xi * sampling, cd)
				
				' Second pass: recompute each slope with the chosen window only, scale it by fdPdt
				' and draw it.
				For j = xi + 11 To xe
					If K_FILE_8.Kglobal.FileVersion = 8000 Then
						If ymaxA Then
							dpdA0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 3) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 4) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 6) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 7) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 8) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 9) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 10)
							dpdA = dpdA0 + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 10)
							
							dpdB0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 3) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 4) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 6) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 7) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 8) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 9) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 10)
							dpdB = dpdB0 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 10)
							
							Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
								Case 1
									dpd = dpdA - dpdA0
								Case 2
									dpd = dpdB - dpdB0
								Case Else
									dpd = 0.5 * (dpdA + dpdB - dpdA0 - dpdB0)
							End Select
							
							dpd = 0.5 * dpd
						End If
						If ymax8 Then
							dpdA0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 3) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 4) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 6) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 7) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 8)
							dpdA = dpdA0 + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 8)
							
							dpdB0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 3) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 4) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 6) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 7) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 8)
							dpdB = dpdB0 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 8)
							
							Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
								Case 1
									dpd = dpdA - dpdA0
								Case 2
									dpd = dpdB - dpdB0
								Case Else
									dpd = 0.5 * (dpdA + dpdB - dpdA0 - dpdB0)
							End Select
							
							dpd = 0.5 * dpd / 0.8
						End If
						If ymax6 Then
							dpdA0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 3) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 4) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 6)
							dpdA = dpdA0 + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 6)
							
							dpdB0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 3) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 4) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 6)
							dpdB = dpdB0 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 6)
							
							Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
								Case 1
									dpd = dpdA - dpdA0
								Case 2
									dpd = dpdB - dpdB0
								Case Else
									dpd = 0.5 * (dpdA + dpdB - dpdA0 - dpdB0)
							End Select
							
							dpd = 0.5 * dpd / 0.6
						End If
						If ymax4 Then
							dpdA0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 3) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 4)
							dpdA = dpdA0 + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 4)
							
							dpdB0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 3) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 4)
							dpdB = dpdB0 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 4)
							
							Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
								Case 1
									dpd = dpdA - dpdA0
								Case 2
									dpd = dpdB - dpdB0
								Case Else
									dpd = 0.5 * (dpdA + dpdB - dpdA0 - dpdB0)
							End Select
							
							dpd = 0.5 * dpd / 0.4
						End If
						If ymax2 Then
							dpdA0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)) - CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2))
							dpdA = dpdA0 + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)
							
							dpdB0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)) - CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2))
							dpdB = dpdB0 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)
							
							Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
								Case 1
									dpd = dpdA - dpdA0
								Case 2
									dpd = dpdB - dpdB0
								Case Else
									dpd = 0.5 * (dpdA + dpdB - dpdA0 - dpdB0)
							End Select
							
							dpd = 0.5 * dpd / 0.2
						End If
					Else
						dpdA0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 3) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 4) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 6)
						dpdA = dpdA0 + K_FILE_8.Ktests(K_GBL.ti).pressure_A(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_A(j - 6)
						
						dpdB0 = CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 1)) + CSng(K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 2)) + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 3) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 4) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 5) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 6)
						dpdB = dpdB0 + K_FILE_8.Ktests(K_GBL.ti).pressure_B(j) - K_FILE_8.Ktests(K_GBL.ti).pressure_B(j - 6)
						
						Select Case K_FILE_8.Ktests(K_GBL.ti).Evaluation
							Case 1
								dpd = dpdA - dpdA0
							Case 2
								dpd = dpdB - dpdB0
							Case Else
								dpd = 0.5 * (dpdA + dpdB - dpdA0 - dpdB0)
						End Select
						dpd = dpd * 25 / 6
					End If
					' The slope is converted into pressure units so YConvert can place it on the
					' same axis as the curves.
					dpd = fdPdt * dpd
					
					ts = j * sampling
					mip(1).X = XConvert(ts, cd)
					mip(1).Y = YConvert(dpd, cd)
					
					' j1 holds the previous plotted value; segments are cut at Ycmin like the
					' pressure curves.
					If dpd > Ycmin(cd) And j1 > Ycmin(cd) Then
						' Zero-length segments, where both points map to the same pixel, are not
						' drawn.
						If mip(0).X <> mip(1).X Or mip(0).Y <> mip(1).Y Then
							obj.DrawLines(Pens.DarkGray, mip)
						End If
					End If
					
					mip(0).X = mip(1).X
					mip(0).Y = mip(1).Y
					j1 = dpd
				Next j
				
			End If
		End If

	End Sub
	
	''' <summary>
	''' Maps a time to a pixel x: gl plus fx times the distance from Xcmin. For indices 2 and 3 ggl
	''' is added to place it on the page. Example on screen: gl 0, fx 4.4, Xcmin 0, x 25 gives 110.
	''' </summary>
	Function XConvert(ByVal xreal As Single, ByVal cd As Integer) As Single 'cd=display mode (screen, printer)
		' * xrael: real x-value
		' * xalign: x real -> xalign = 0
		XConvert = K_GRAPH.gl(cd) + K_GRAPH.fx(cd) * (xreal - Xcmin(cd))
		If cd = 2 Or cd = 3 Then XConvert = XConvert + K_GRAPH.ggl(cd)
	End Function
	
	''' <summary>
	''' Maps a pressure to a pixel y counted down from gb, because pixel y grows downward; Ycmin
	''' lands on gb and Ycmax gh pixels higher. For indices 2 and 3 ggt is added.
	''' </summary>
	Function YConvert(ByVal yreal As Single, ByVal cd As Integer) As Single 'cd=display mode (screen, printer)
		' * yrael: real y-value
		' * yalign: y real -> yalign = 0
		YConvert = K_GRAPH.gb(cd) - K_GRAPH.fy(cd) * (yreal - Ycmin(cd))
		If cd = 2 Or cd = 3 Then YConvert = YConvert + K_GRAPH.ggt(cd)
	End Function
	
	''' <summary>
	''' Inverse of XConvert without the ggl shift, so it matches the screen index 0, where no shift
	''' is added; fx must be nonzero.
	''' </summary>
	Function XConvert_to_real(ByVal Xpic As Single, ByVal cd As Integer) As Single
		XConvert_to_real = Xcmin(cd) + (Xpic - K_GRAPH.gl(cd)) / K_GRAPH.fx(cd)
	End Function
	
	''' <summary>
	''' Inverse of YConvert without the ggt shift, so it matches the screen index 0. Example: gb
	''' 276, fy 27.6, Ycmin 0 and pixel 138 give 5.
	''' </summary>
	Function YConvert_to_real(ByVal Ypic As Single, ByVal cd As Integer) As Single
		YConvert_to_real = Ycmin(cd) + (K_GRAPH.gb(cd) - Ypic) / K_GRAPH.fy(cd)
	End Function
	
End Module
