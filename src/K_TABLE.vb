''' <summary>
''' Fills and lays out the test-results grid FgTable on K_MAIN and the row of unit labels (LbF4 to
''' lbF12) in PnlTable, which sits just below the grid. Init_Table has to run first: it sizes every
''' column from the grid width and stores the widths and offsets in module fields.
''' Refresh_Table_Header later reuses those fields to hide or restore optional columns.
''' Refresh_Table rebuilds one row per valid test of the current process fs through Add_test_row.
''' Refresh_Curve_Selection and Search_Test_with_Curve track which test ti is marked as the current
''' curve, together with its neighbours prev_curve and next_curve.
''' </summary>
Module K_TABLE

	''' <summary>
	''' Column indices into FgTable. Elsewhere in the module the same indices also appear as bare
	''' numbers, so renumbering a column means changing both the constant and those literals.
	''' </summary>
	Public Const cCurve% = 0
	Public Const cCheck% = 1
	Public Const cTestn% = 2
	Public Const cSerie% = 3
	Public Const cConc% = 4
	Public Const cPm% = 5
	Public Const cdPdt% = 6
	Public Const cTv% = 7
	Public Const cTdi% = 8
	Public Const cIE% = 9
	Public Const cXPar% = 10
	Public Const cTu% = 11
	Public Const cPu% = 12
	Public Const cComnt% = 13

	''' <summary>
	''' Set by Refresh_Table_Header, which works out whether each optional column is needed for the
	''' current process and vessel type.
	''' </summary>
	Public Show_XPar As Boolean
	Public Show_tdi As Boolean
	Public Show_Tu As Boolean
	Public Show_Pu As Boolean

	''' <summary>
	''' Full column widths captured by Init_Table, so Refresh_Table_Header can give a column its
	''' width back after it has been hidden at zero width.
	''' </summary>
	Public Width_XPar As Integer
	Public Width_tdi As Integer
	Public Width_Tu As Integer
	Public Width_Pu As Integer
	Public Width_Comment As Integer

	''' <summary>
	''' Pixel offset of column 4, equal to the summed widths of columns 0 to 3; every label position
	''' is measured from here.
	''' </summary>
	Dim column_conc_left As Integer
	''' <summary>
	''' Current widths of columns 4 to 12, summed cumulatively to line each unit label up under its
	''' column.
	''' </summary>
	Dim w4%, w5%, w6%, w7%, w8%, w9%, w10%, w11%, w12% 'Spaltenbreiten
	Dim w13%
	''' <summary>
	''' Total grid width in units of y, matching the sum of all column proportions (48 + 9×14 + 50 =
	''' 224).
	''' </summary>
	Dim tw As Integer 'Tablen-Breite

	''' <summary>
	''' With On Error Resume Next, any failing statement is skipped silently, so a missing column or
	''' control leaves the rest of the layout still applied.
	''' </summary>
	Public Sub Init_Table()
		On Error Resume Next
		Dim f As System.Windows.Forms.DataGridView = TELTEFEN.K_MAIN.FgTable
		Dim x As Integer
		Dim y As Double

		' Tabellenhöhe und -breite ermitteln
		x = f.Height \ layer_height
		' One width unit equals 1/229 of the grid width; the columns use 224 units, which leaves
		' some slack, e.g. for borders.
		y = f.Width / 229

		' Tabelle löschen und Spaltenbreite festlegen
		f.Rows.Clear()
		' With the grid 1145 px wide, y = 5: columns 0–1 get 55, columns 2–3 get 65, columns 4–12
		' get 70 each, and the comment column gets 250.
		f.Columns(0).Width = 11 * y
		f.Columns(1).Width = 11 * y
		f.Columns(2).Width = 13 * y
		f.Columns(3).Width = 13 * y
		f.Columns(4).Width = 14 * y
		f.Columns(5).Width = 14 * y
		f.Columns(6).Width = 14 * y
		f.Columns(7).Width = 14 * y
		f.Columns(8).Width = 14 * y
		f.Columns(9).Width = 14 * y
		f.Columns(cXPar).Width = 14 * y
		f.Columns(cTu).Width = 14 * y
		f.Columns(cPu).Width = 14 * y
		f.Columns(cComnt).Width = 50 * y
		f.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(cXPar).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(cTu).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(cPu).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		f.Columns(cComnt).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
		' Snaps the grid height to a whole number of rows: x is the integer count of row heights
		' that fit, and one row height is traded for the header row.
		f.Height = x * layer_height + f.ColumnHeadersHeight - layer_height

		' Spaltenbreiten berechnen für Kurvenbezeichnungen und Kopf
		w4 = f.Columns(4).Width
		w5 = f.Columns(5).Width
		w6 = f.Columns(6).Width
		w7 = f.Columns(7).Width
		w8 = f.Columns(8).Width
		w9 = f.Columns(9).Width
		w10 = f.Columns(cXPar).Width
		w11 = f.Columns(cTu).Width
		w12 = f.Columns(cPu).Width
		' w13 starts from the width of the XPar column, and Refresh_Table_Header adds to it the
		' width of each column it hides.
		w13 = f.Columns(cXPar).Width

		' tw is the budget from which Refresh_Table_Header derives the comment column width.
		tw = 224 * y
		column_conc_left = f.Columns(0).Width + f.Columns(1).Width + f.Columns(2).Width + f.Columns(3).Width
		f = Nothing

		' Positionen der Kopfzeilen
		With TELTEFEN.K_MAIN
			' The label panel is placed one pixel below the grid's bottom edge, so it depends on
			' the height set just above.
			.PnlTable.Left = .FgTable.Left + 1
			.PnlTable.Width = .FgTable.Width + 2
			.PnlTable.Top = .FgTable.Top + .FgTable.Height + 1
			' Each label's Left is column_conc_left plus the widths of all data columns before it,
			' e.g. with y = 5 LbF6 sits at 240 + 70 + 70 = 380.
			.LbF4.Left = column_conc_left
			.LbF5.Left = column_conc_left + w4
			.LbF6.Left = column_conc_left + w4 + w5
			.LbF7.Left = column_conc_left + w4 + w5 + w6
			.LbF8.Left = column_conc_left + w4 + w5 + w6 + w7
			.LbF9.Left = column_conc_left + w4 + w5 + w6 + w7 + w8
			.LbF10.Left = column_conc_left + w4 + w5 + w6 + w7 + w8 + w9
			.LbF11.Left = column_conc_left + w4 + w5 + w6 + w7 + w8 + w9 + w10
			.lbF12.Left = column_conc_left + w4 + w5 + w6 + w7 + w8 + w9 + w10 + w11
			.LbF4.Width = w4
			.LbF5.Width = w5
			.LbF6.Width = w6
			.LbF7.Width = w7
			.LbF8.Width = w8
			.LbF9.Width = w9
			.LbF10.Width = w10
			.LbF11.Width = w11
			.lbF12.Width = w12
		End With

		' These public widths are what Refresh_Table_Header restores when a column becomes visible
		' again.
		Width_XPar = w10
		Width_tdi = w8
		Width_Tu = w11
		Width_Pu = w12
		Width_Comment = w13
	End Sub

	''' <summary>
	''' Must run after Init_Table, because it reads the Width_* fields, column_conc_left and tw. It
	''' can run again whenever the process or the tests change.
	''' </summary>
	Public Sub Refresh_Table_Header()
		On Error Resume Next

		' Namen der Zeilenüberschriften formatieren, damit sie aufgrund ihrer Sichtbarkeit richtige die Spaltenbreite einnehmen
		' Die beiden Einstellungen müssen synchron gehalten werden werden!
		w12 = Width_Comment

		With TELTEFEN.K_MAIN

			' Tdi Column		
			Show_tdi = (Kequipm.Vessel_type = 0)
			' The tdi column is used only for vessel type 0; for any other type it collapses to
			' zero width.
			If Show_tdi Then
				.FgTable.Columns(8).HeaderCell.Value = xInfo(656)
				.LbF8.Text = xInfo(630)
				w8 = Width_tdi
			Else
				.FgTable.Columns(8).HeaderCell.Value = ""
				.LbF8.Text = ""
				' A hidden column's width is added to w13 and its width variable is set to 0, so
				' it takes no space in the label positions and comment width computed below.
				w13 = w13 + Width_tdi
				w8 = 0
			End If

			' XPar column
			Show_XPar = (Kproc(fs).XParMax > 0)
			' XPar is shown only when the current process defines a positive XParMax; the header
			' then shows the process's own XPar name and unit.
			If Show_XPar Then
				.FgTable.Columns(cXPar).HeaderCell.Value = Kproc(fs).XParName.Trim & "  "
				.LbF10.Text = Kproc(fs).XParUnit.Trim
				w10 = Width_XPar
			Else
				.FgTable.Columns(cXPar).HeaderCell.Value = ""
				.LbF10.Text = ""
				w13 = w13 + Width_XPar
				w10 = 0
			End If

			' Tu column
			Show_Tu = False
			' Scans the valid tests of process fs and stops at the first one with a positive Tu;
			' with no such test, the Tu column stays hidden.
			For x% = 1 To Kglobal.TestCnt
				If Ktests(x%).Proc_No = fs And Ktests(x%).valid Then
					If Ktests(x%).Tu > 0 Then
						Show_Tu = True
						Exit For
					End If
				End If
			Next x%
			If Show_Tu Then
				.FgTable.Columns(cTu).HeaderCell.Value = xInfo(659)
				.LbF11.Text = "[°C] "
				w11 = Width_Tu
			Else
				.FgTable.Columns(cTu).HeaderCell.Value = ""
				.LbF11.Text = ""
				w13 = w13 + Width_Tu
				w11 = 0
			End If

			' Pu column
			Show_Pu = False
			' Pu can only appear for vessel type 1, and then only if some valid test of process fs
			' has a positive Pu.
			If Kequipm.Vessel_type = 1 Then
				For x% = 1 To Kglobal.TestCnt
					If Ktests(x%).Proc_No = fs And Ktests(x%).valid Then
						If Ktests(x%).Pu > 0 Then
							Show_Pu = True
							Exit For
						End If
					End If
				Next x%
			End If
			If Show_Pu Then
				.FgTable.Columns(cPu).HeaderCell.Value = xInfo(647)
				.lbF12.Text = "[mbar] "
				w12 = Width_Pu
			Else
				.FgTable.Columns(cPu).HeaderCell.Value = ""
				.lbF12.Text = ""
				w13 = w13 + Width_Pu
				w12 = 0
			End If

			' remaining columns
			If Kproc(fs).ConcType = 0 Then
				.LbF4.Text = xInfo(612)
			Else
				.LbF4.Text = xInfo(666)
			End If
			.LbF5.Text = xInfo(600)
			.LbF6.Text = xInfo(603)
			.LbF7.Text = xInfo(630)
			.LbF8.Text = xInfo(630)
			.LbF9.Text = ""

			' Hidden columns are applied as zero widths rather than by removing the columns, so
			' the column indices stay fixed.
			.FgTable.Columns(8).Width = w8
			.FgTable.Columns(cXPar).Width = w10
			.FgTable.Columns(cTu).Width = w11
			.FgTable.Columns(cPu).Width = w12
			' The comment column takes whatever remains of tw. With y = 5 and all columns shown it
			' is 1120 − (240 + 9×70) = 250; hiding tdi raises it to 320.
			.FgTable.Columns(cComnt).Width = tw - (column_conc_left + w4 + w5 + w6 + w7 + w8 + w9 + w10 + w11 + w12)

			' Position und Breite der Spaltenüberschriften rechtsbündig anpassen
			.LbF9.Left = column_conc_left + w4 + w5 + w6 + w7 + w8
			' Only labels from LbF9 onward move here, because hiding columns 8, 10 and 11 shifts
			' everything to their right.
			.LbF10.Left = column_conc_left + w4 + w5 + w6 + w7 + w8 + w9
			.LbF11.Left = column_conc_left + w4 + w5 + w6 + w7 + w8 + w9 + w10
			.lbF12.Left = column_conc_left + w4 + w5 + w6 + w7 + w8 + w9 + w10 + w11
			.LbF4.Width = w4
			.LbF5.Width = w5
			.LbF6.Width = w6
			.LbF7.Width = w7
			.LbF8.Width = w8
			.LbF9.Width = w9
			.LbF10.Width = w10
			.LbF11.Width = w11
			.lbF12.Width = w12
		End With
	End Sub

	''' <summary>
	''' Rebuilds every row from Ktests in ascending test number, keeping only valid tests of process
	''' fs, and tries to keep the user's scroll position.
	''' </summary>
	Public Sub Refresh_Table()
		On Error Resume Next
		Dim x%, Line%
		Dim f As System.Windows.Forms.DataGridView = TELTEFEN.K_MAIN.FgTable

		' Zustand sichern
		Line = f.FirstDisplayedScrollingRowIndex

		' Tabelle löschen
		f.SuspendLayout()
		' SuspendLayout holds back layout work while the rows are cleared and refilled, and
		' ResumeLayout releases it at the end.
		f.Rows.Clear()

		' Each Add_test_row call scrolls to its own new row. That is why the scroll index saved
		' before clearing is written back after the loop; if it is now out of range, the error is
		' ignored.
		For x = 1 To Kglobal.TestCnt
			If Ktests(x%).Proc_No = fs And Ktests(x%).valid Then Add_test_row(x)
		Next

		' Zustand wiederherstellen
		f.FirstDisplayedScrollingRowIndex = Line
		f.ResumeLayout()
		f = Nothing
	End Sub

	''' <summary>
	''' Appends one formatted row for test tno and scrolls it into view. Numbers outside 1 to 100
	''' are ignored.
	''' </summary>
	Public Sub Add_test_row(ByVal tno As Integer)
		If tno < 1 Then Exit Sub
		If tno > 100 Then Exit Sub
		On Error Resume Next
		Dim x%, k%, e%
		Dim s$
		Dim f As System.Windows.Forms.DataGridView = TELTEFEN.K_MAIN.FgTable


		'Zeile hinzufügen 
		f.Rows.Add(1)

		'Zeilenhöhe einstellen
		x = f.Rows.Count - 1
		' The row just added is always the last one, so its index is Count − 1.
		f.Rows(x).Height = layer_height

		'Feldbreiten und Color anpassen
		'...Textfelder
		f.Rows(x).Cells(0).Style = Style_dgray
		f.Rows(x).Cells(2).Style = Style_dgray_right
		f.Rows(x).Cells(5).Style = Style_dgray_right
		f.Rows(x).Cells(6).Style = Style_dgray_right
		f.Rows(x).Cells(7).Style = Style_dgray_right
		f.Rows(x).Cells(8).Style = Style_dgray_right
		f.Rows(x).Cells(9).Style = Style_gray_right
		f.Rows(x).Cells(cXPar).Style = Style_gray_right
		f.Rows(x).Cells(cTu).Style = Style_gray_right
		f.Rows(x).Cells(cPu).Style = Style_gray_right
		f.Rows(x).Cells(0).ReadOnly = True
		f.Rows(x).Cells(2).ReadOnly = True
		f.Rows(x).Cells(5).ReadOnly = True
		f.Rows(x).Cells(6).ReadOnly = True
		f.Rows(x).Cells(7).ReadOnly = True
		f.Rows(x).Cells(8).ReadOnly = True
		f.Rows(x).Cells(9).ReadOnly = True
		f.Rows(x).Cells(cXPar).ReadOnly = True
		f.Rows(x).Cells(cTu).ReadOnly = True
		f.Rows(x).Cells(cPu).ReadOnly = True
		'...Editierbare Textfelder
		If AccessRight(3) And Not Kglobal.locked Then
			f.Rows(x).Cells(4).Style = Style_white_right
			f.Rows(x).Cells(1).Style = Style_white
			f.Rows(x).Cells(3).Style = Style_white
			f.Rows(x).Cells(cComnt).Style = Style_white_left
			f.Rows(x).Cells(4).ReadOnly = True
			f.Rows(x).Cells(1).ReadOnly = False
			f.Rows(x).Cells(3).ReadOnly = True
			f.Rows(x).Cells(cComnt).ReadOnly = False
		Else
			f.Rows(x).Cells(4).Style = Style_gray_right
			f.Rows(x).Cells(1).Style = Style_gray
			f.Rows(x).Cells(3).Style = Style_gray
			f.Rows(x).Cells(cComnt).Style = Style_gray_left
			f.Rows(x).Cells(4).ReadOnly = True
			f.Rows(x).Cells(1).ReadOnly = True
			f.Rows(x).Cells(3).ReadOnly = True
			f.Rows(x).Cells(cComnt).ReadOnly = True
		End If

		'Kurve-Anzeige
		'...Selektion
		If tno = ti Then
			f.Rows(x).Cells(0).Style = Style_curve_selected
		Else
			f.Rows(x).Cells(0).Style = Style_curve_unselected
		End If

		'...Vorhandenseins
		If Ktests(tno).with_curve Then
			' A marker glyph appears only for tests that have a recorded curve.
			f.Rows(x).Cells(0).Value = ChrW(&H25BA)
		Else
			f.Rows(x).Cells(0).Value = ""
		End If

		'Fieldinhalte füllen
		f.Rows(x).Cells(1).Value = Ktests(tno).Calculation
		' Trailing spaces pad the right-aligned text; Refresh_Curve_Selection later reads this
		' cell back as the test number.
		f.Rows(x).Cells(2).Value = CStr(tno) & "  "
		f.Rows(x).Cells(3).Value = CStr(Ktests(tno).SerieNo)

		'...Konzentration
		If Ktests(tno).ConcType = 0 Then
			' Concentration type 0 is shown as an integer; any other type gets one decimal.
			f.Rows(x).Cells(4).Value = Ktests(tno).Conc.ToString("####0", InfoCi) & "  "
		Else
			f.Rows(x).Cells(4).Value = Ktests(tno).Conc.ToString("##0.0", InfoCi) & "  "
		End If

		'...pm
		If Ktests(tno).Pm < 1 And Ktests(tno).Pm >= 0.01 Then
			' Values from 0.01 up to below 1 get two decimals, e.g. 0.05 shows as "0.05", while
			' 0.005 and 1.5 show as "0.0" and "1.5".
			f.Rows(x).Cells(5).Value = Ktests(tno).Pm.ToString("##0.00", InfoCi) & "  "
		Else
			f.Rows(x).Cells(5).Value = Ktests(tno).Pm.ToString("##0.0", InfoCi) & "  "
		End If

		' Flag bit 1 (orange) takes precedence over bit 4 (green); with neither bit set, the grey
		' style stays.
		If (Ktests(tno).PmFlag And 1) > 0 Then
			f.Rows(x).Cells(5).Style = Style_orange_right
		ElseIf (Ktests(tno).PmFlag And 4) > 0 Then
			f.Rows(x).Cells(5).Style = Style_green_right
		End If

		'...DruckanstiegsGeschwindigkeit
		f.Rows(x).Cells(6).Value = Ktests(tno).dPdt.ToString("###0", InfoCi) & "  "
		If (Ktests(tno).dPdtFlag And 1) > 0 Then
			f.Rows(x).Cells(6).Style = Style_orange_right
		ElseIf (Ktests(tno).dPdtFlag And 4) > 0 Then
			f.Rows(x).Cells(6).Style = Style_green_right
		End If

		'...Tv
		If Kequipm.Vessel_type = 0 Then
			' Vessel type 0 shows the effective value tvEff and may flag it orange; other types
			' show the set value tvSet, unflagged.
			f.Rows(x).Cells(7).Value = Ktests(tno).tvEff.ToString("###0", InfoCi) & "  "
			If (Ktests(tno).tvEffFlag And 1) > 0 Then
				f.Rows(x).Cells(7).Style = Style_orange_right
			End If
		Else
			f.Rows(x).Cells(7).Value = Ktests(tno).tvSet.ToString("###0", InfoCi) & "  "
		End If

		'...tdi
		If Kequipm.Vessel_type = 0 And Ktests(tno).tdi > 0.5 Then
			' tdi appears only for vessel type 0 and values above 0.5; otherwise a dash.
			f.Rows(x).Cells(8).Value = Ktests(tno).tdi.ToString("###0", InfoCi) & "  "
			If (Ktests(tno).tdiFlag And 1) > 0 Then
				f.Rows(x).Cells(8).Style = Style_orange_right
			End If
		Else
			f.Rows(x).Cells(8).Value = "-  "
		End If
		'...IE
		If Ktests(tno).IE > 0 Then
			f.Rows(x).Cells(9).Value = Get_IE_string(Ktests(tno).IE) & "J "
		Else
			f.Rows(x).Cells(9).Value = "-  "
		End If

		'...XPar
		If Kproc(fs).XParMax > 0 Then
			f.Rows(x).Cells(cXPar).Value = Ktests(tno).XPar.ToString("##0.0", InfoCi) & "  "
		Else
			f.Rows(x).Cells(cXPar).Value = ""
		End If

		'...Tu
		If Ktests(tno).Tu > 0 Then
			' For vessel types other than 0, Tu is put in parentheses unless Pex_Tu is set, e.g.
			' 25 shows as "(25°)".
			If Kequipm.Vessel_type = 0 Or Ktests(tno).Pex_Tu Then
				f.Rows(x).Cells(cTu).Value = Ktests(tno).Tu.ToString("###0", InfoCi) & "° "
			Else
				f.Rows(x).Cells(cTu).Value = "(" & Ktests(tno).Tu.ToString("###0", InfoCi) & "°)"
			End If
		Else
			f.Rows(x).Cells(cTu).Value = ""
		End If

		'...Pu
		If Ktests(tno).Pu > 0 Then
			' Pu follows the same rule, but is shown without parentheses if either Pex_Pu or
			' dPdt_Pu is set.
			If Kequipm.Vessel_type = 0 Or Ktests(tno).Pex_Pu Or Ktests(tno).dPdt_Pu Then
				f.Rows(x).Cells(cPu).Value = Ktests(tno).Pu.ToString("###0", InfoCi) & "  "
			Else
				f.Rows(x).Cells(cPu).Value = "(" & Ktests(tno).Pu.ToString("###0", InfoCi) & ") "
			End If
		Else
			f.Rows(x).Cells(cPu).Value = ""
		End If

		'..comment
		s = Ktests(tno).comment
		' Control characters (codes below 32), such as line breaks, become spaces so the comment
		' stays on one line; an empty comment leaves the cell unset.
		e = Len(s)
		If e > 0 Then
			For k = 1 To e Step 1
				If Asc(Mid$(s, k, 1)) < 32 Then Mid$(s, k, 1) = " "
			Next k
			f.Rows(x).Cells(cComnt).Value = s
		End If

		'make visible
		f.FirstDisplayedScrollingRowIndex = x
		f = Nothing
	End Sub

	''' <summary>
	''' Restyles the marker column so that only rows whose test number equals ix look selected; rows
	''' with no test number are unselected.
	''' </summary>
	Public Sub Refresh_Curve_Selection(ByVal ix As Integer)
		On Error Resume Next
		Dim x As Integer
		Dim f As System.Windows.Forms.DataGridView = TELTEFEN.K_MAIN.FgTable
		If f.Rows.Count > 0 Then
			For x = 0 To f.Rows.Count - 1
				If f.Rows(x).Cells(2).Value IsNot Nothing Then
					' Cell 2 holds the test number with trailing spaces, which CInt turns back
					' into the integer.
					If ix = CInt(f.Rows(x).Cells(2).Value) Then 'Löschen Full-Selection bei alter Selektion
						f.Rows(x).Cells(0).Style = Style_curve_selected
					Else
						f.Rows(x).Cells(0).Style = Style_curve_unselected
					End If
				Else
					f.Rows(x).Cells(0).Style = Style_curve_unselected
				End If
			Next x
		End If
		f = Nothing
	End Sub

	''' <summary>
	''' Fixes the current curve test ti for process fs and finds the nearest tests with curves on
	''' either side. A result of 0 means "none".
	''' </summary>
	Public Sub Search_Test_with_Curve()
		Dim isOK As Boolean = False
		On Error Resume Next
		next_curve = 0
		prev_curve = 0

		If Kglobal.TestCnt > 0 Then ' Erst checken, ob der angeklickte Test immer noch eine Kurve hat
			' A ti that still belongs to process fs and still has a curve is kept as it is.
			If ti > 0 Then
				If Ktests(ti).Proc_No = fs And Ktests(ti).with_curve Then isOK = True
			End If

			If Not isOK Then
				' Otherwise the highest-numbered test of fs with a curve becomes current and is
				' also stored as the process's TestAct.
				For k% = Kglobal.TestCnt To 1 Step -1
					If Ktests(k%).Proc_No = fs And Ktests(k%).with_curve Then
						Kproc(fs).TestAct = k%
						ti = k%
						isOK = True
						Exit For
					End If
				Next k%
			End If

			If isOK Then
				If Kglobal.TestCnt > ti Then
					' With curves on tests 2, 5 and 9 and ti = 5, next_curve becomes 9 and
					' prev_curve becomes 2; if ti had lost its curve, ti becomes 9, next_curve
					' stays 0 and prev_curve becomes 5.
					For k% = ti + 1 To Kglobal.TestCnt
						If Ktests(k%).Proc_No = fs And Ktests(k%).with_curve Then
							next_curve = k%
							Exit For
						End If
					Next k%
				End If

				If ti > 1 Then
					For k% = ti - 1 To 1 Step -1
						If Ktests(k%).Proc_No = fs And Ktests(k%).with_curve Then
							prev_curve = k%
							Exit For
						End If
					Next k%
				End If
			End If
		End If
		' When no test of fs has a curve, ti is cleared to 0 and both neighbours stay 0.
		If Not isOK Then ti = 0
	End Sub


End Module
