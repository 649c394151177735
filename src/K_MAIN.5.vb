' Rebuilds the main form from shared global state and turns clicks on its grid, menus and buttons
' into edits of that state, followed by saves and redraws. Show_KeyFile is the central refresh: it
' empties the test grid, refills it with the valid tests of procedure fs, settles the selected
' test ti and then runs Refresh_Info, Refresh_Buttons, Show_sbUser and the other refresh routines.
' Grid handlers clear FormLoaded while they re-evaluate and redraw, so events fired meanwhile
' return at once, and they restore it afterwards or in Catch. Edits are written back through
' KeyFile_Update.
Option Strict Off
Option Explicit On
Partial Friend Class K_MAIN
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Sets the file label, product fields, lock state and version-dependent controls from Kglobal,
	''' Kinfo and Kequipm. On Error Resume Next skips a failing statement and runs the rest, so one
	''' bad control or index does not stop the other fields from updating.
	''' </summary>
	Public Sub Refresh_Info()
		On Error Resume Next
		
		Dim bg_color As System.Drawing.Color
		Dim locked As Boolean
		Dim serial As String = ""
		
		'current file
		If (Kglobal.FileVersion = 6000) And (Kglobal.C6_exist = True) Then
			' Version 6000 shows a companion name made by replacing only the first K of the file
			' name with C (Count 1), e.g. K123 gives C123; this branch is taken when that
			' companion exists, the next one when it does not.
			LbCurrentFile.Text = Kinfo(1) & "  +  " & Replace(Kinfo(1), "K", "C", , 1) & "   (" & xInfo(620) & xInfo(185) & ")"
		ElseIf (Kglobal.FileVersion = 6000) And (Kglobal.C6_exist = False) Then 
			LbCurrentFile.Text = Kinfo(1) & "   (" & xInfo(620) & xInfo(185) & " " & Replace(Kinfo(1), "K", "C", , 1) & " " & xInfo(305) & ")"
		ElseIf Kglobal.FileVersion = 7000 Then 
			LbCurrentFile.Text = Kinfo(1) & "   (" & xInfo(621) & xInfo(185) & ")"
		Else
			' Any version other than 6000 or 7000, including 8000, gets this label.
			LbCurrentFile.Text = Kinfo(1) & "   (" & xInfo(622) & xInfo(185) & ")"
		End If
		
		' Imported files run ExtToUde before the labels below are filled.
		If Kglobal.imported Then ExtToUde()
		
		'current test
		LbDate.Text = Kglobal.init_date.ToString("d", InfoCi)
		
		LbDate.BackColor = cMainSel
		LbCurrentFile.BackColor = cMainSel
		LbImported.Text = Kinfo(2)
		' The imported-source label and its caption appear only for imported files; Kinfo(2) is
		' where CmdImport_Click stores the source name.
		LbImported.Visible = Kglobal.imported
		Lb_Imported.Visible = Kglobal.imported
		LbImported.BackColor = cMainSel
		
		'product info
		TxtPlant.Text = Kinfo(3)
		TxtSite.Text = Kinfo(4)
		ProdText_0.Text = Kproduct
		ProdText_1.Text = Kinfo(5)
		ProdText_2.Text = Kinfo(6)
		ProdText_3.Text = Kinfo(7)
		ProdText_4.Text = Kinfo(8)
		ProdText_5.Text = Kinfo(9)
		ProdText_comment.Text = Kinfo_to_Comment
		
		'locked State of Keyfile?
        If viewer Then
			' Viewers and version 6000 are always locked, 7000 follows Kglobal.locked, and 8000 is
			' locked only when Kglobal.locked is set.
			CmdImport.Visible = False
			bg_color = cMainSel
			locked = True
		ElseIf Kglobal.FileVersion = 6000 Then 
			CmdImport.Visible = AccessRight(3)
			bg_color = cMainSel
			locked = True
		ElseIf Kglobal.FileVersion = 7000 And Kglobal.locked Then 
			CmdImport.Visible = AccessRight(3)
			bg_color = cMainSel
			locked = True
		ElseIf Kglobal.FileVersion = 7000 And Kglobal.locked = False Then 
			CmdImport.Visible = AccessRight(3)
			bg_color = white
			locked = False
        ElseIf Kglobal.FileVersion = 8000 And Kglobal.locked Then
            CmdImport.Visible = AccessRight(3)
            bg_color = cMainSel
            locked = True
		Else
			' An unlocked 8000 file and any unlisted version land here: white background, editable
			' fields and no import button.
			CmdImport.Visible = False
			bg_color = white
			locked = False
		End If
		
		' When unlocked and AccessRight(4) is false, MnuProc keeps whatever Enabled state it
		' already had, since neither branch sets it.
		If locked Then
			MnuProc.Enabled = False
		ElseIf AccessRight(4) Then 
			MnuProc.Enabled = True
		End If
		
		Pic_locked.Visible = locked
		Pic_unlocked.Visible = Not locked
		
		' Versions 7000 and 8000 set the same controls; other versions hide the audit button and
		' plant/site fields and show the curve button only when the companion file exists.
		Select Case Kglobal.FileVersion
			Case 8000
				Cmd_Curve.Visible = True
				Cmd_Audit.Visible = True
                Lb_plant.Visible = True
                PnlPlant.Visible = True
				Lb_site.Visible = True
				PnlSite.Visible = True
			Case 7000
				Cmd_Curve.Visible = True
				Cmd_Audit.Visible = True
                Lb_plant.Visible = True
                PnlPlant.Visible = True
				Lb_site.Visible = True
				PnlSite.Visible = True
			Case Else
				Cmd_Curve.Visible = Kglobal.C6_exist
				Cmd_Audit.Visible = False
                Lb_plant.Visible = False
                PnlPlant.Visible = False
				Lb_site.Visible = False
				PnlSite.Visible = False
		End Select
		
		'current Machine
		serial = Get_Vessel_Serial
		' Parentheses are added only around a non-empty serial, so with no serial the label ends
		' in two spaces.
		If serial <> "" Then serial = "(" & serial & ")"
		If Kequipm.Vessel_type = 0 Then
			LbApparatus.Text = xInfo(4) & "  " & serial
		Else
			LbApparatus.Text = xInfo(3) & "  " & serial
		End If
		
		'background
		TxtPlant.BackColor = bg_color
		PnlPlant.BackColor = bg_color
		TxtSite.BackColor = bg_color
		PnlSite.BackColor = bg_color
		PnlProdText_0.BackColor = bg_color
		PnlProdText_1.BackColor = bg_color
		PnlProdText_2.BackColor = bg_color
		PnlProdText_3.BackColor = bg_color
		PnlProdText_4.BackColor = bg_color
		PnlProdText_5.BackColor = bg_color
		PnlCommenta.BackColor = bg_color
		ProdText_0.BackColor = bg_color
		ProdText_1.BackColor = bg_color
		ProdText_2.BackColor = bg_color
		ProdText_3.BackColor = bg_color
		ProdText_4.BackColor = bg_color
		ProdText_5.BackColor = bg_color
		ProdText_comment.BackColor = bg_color
		' Read-only follows the same locked flag that chose bg_color, so a field in cMainSel is
		' read-only and a white one is editable.
		ProdText_0.ReadOnly = locked
		ProdText_1.ReadOnly = locked
		ProdText_2.ReadOnly = locked
		ProdText_3.ReadOnly = locked
		ProdText_4.ReadOnly = locked
		ProdText_5.ReadOnly = locked
		ProdText_comment.ReadOnly = locked
	End Sub
	
	'^********************************************************************************************************
    Public Sub Refresh_Buttons()
        ' Sets which file, save and next commands are visible for the current user and file
        ' version. Viewers get the new, open, save, copy, IO, check and next commands hidden; for
        ' everyone else version 8000 decides save and next from the lock flag, 7000 never offers
        ' save, and other versions hide save, next and audit.
        If viewer = False Then
            Select Case Kglobal.FileVersion
                Case 8000
                    Cmd_Audit.Visible = True
                    If Kglobal.locked Then
                        MnuSave.Visible = False
                        CmdSave.Visible = False
                        CmdNext.Visible = False
                    Else
                        MnuSave.Visible = AccessRight(2)
                        CmdSave.Visible = AccessRight(2)
                        ' Next needs all four conditions: CanMod(80).valid, commState 0 or 2, a
                        ' transparent Sbp_Comm background and AccessRight(1); e.g. commState 1
                        ' hides it regardless of rights.
                        CmdNext.Visible = ( _
                            CanMod(80).valid And _
                            (commState = 2 Or _
                            commState = 0) And _
                            (Sbp_Comm.BackColor = Color.Transparent) And _
                            (AccessRight(1)))
                    End If

                Case 7000
                    MnuSave.Visible = False
                    CmdSave.Visible = False
                    ' For 7000 files Next depends only on commState being 0, with no access-right
                    ' check.
                    CmdNext.Visible = commState = 0
                    Cmd_Audit.Visible = True
                Case Else
                    MnuSave.Visible = False
                    CmdSave.Visible = False
                    CmdNext.Visible = False
                    Cmd_Audit.Visible = False
            End Select

            MnuNew.Visible = AccessRight(2)
            CmdNew.Visible = AccessRight(2)
            MnuOpen.Visible = AccessRight(2)
            CmdOpen.Visible = AccessRight(2)
            Chk_windialog.Visible = AccessRight(2)
            PnlCmd.Enabled = True
        Else 'A viewer
            ' MnuCheck, MnuIO and MnuCopy are set only in this viewer branch, so the non-viewer
            ' path leaves their visibility as it was.
            MnuCheck.Visible = False
            CmdNext.Visible = False

            MnuIO.Visible = False

            MnuNew.Visible = False
            CmdNew.Visible = False

            MnuSave.Visible = False
            CmdSave.Visible = False

            MnuCopy.Visible = False
            CmdCopy.Visible = False

            MnuOpen.Visible = False
            CmdOpen.Visible = False

            Chk_windialog.Visible = False
            PnlCmd.Enabled = True
        End If
    End Sub

    '^********************************************************************************************************
    Public Overloads Sub Show_KeyFile()
        ' Rebuilds the test grid and the panels that depend on it for procedure fs. ProcValid is
        ' false and the grid hidden while this runs; a non-zero FailNo exits early and leaves them
        ' that way.
        On Error Resume Next

        Dim tno As Short

        ProcValid = False
        FgTable.Visible = False
        FgTable.Rows.Clear()
        If FailNo <> 0 Then Exit Sub

        'Update info
        Refresh_Procedures()
        Refresh_Table_Header()

        'Update tests from currently active procedure
        Procedure_Evaluation()

        ' If the selected test ti still belongs to procedure fs and is valid, it stays selected
        ' and the rows are just listed; otherwise ti is reset and taken from the procedure's
        ' stored TestAct.
        If Ktests(ti).Proc_No = fs And Ktests(ti).valid Then
            If Kglobal.TestCnt > 0 Then
                For tno = 1 To Kglobal.TestCnt
                    If Ktests(tno).Proc_No = fs And Ktests(tno).valid Then
                        Add_test_row(tno)
                    End If
                Next
            End If
        Else
            ' ti stays 0 when no listed test matches Kproc(fs).TestAct, e.g. when the test stored
            ' in TestAct is not valid and so is not listed.
            ti = 0
            If Kglobal.TestCnt > 0 Then
                For tno = 1 To Kglobal.TestCnt
                    If Ktests(tno).Proc_No = fs And Ktests(tno).valid Then
                        If Kproc(fs).TestAct = tno Then
                            ti = tno
                        End If
                        Add_test_row(tno)
                    End If
                Next
            End If
        End If

        ' Search_Test_with_Curve runs before Refresh_Curve_Selection receives the final ti, and
        ' Refresh_Info and Refresh_Buttons follow so labels and commands match the rebuilt grid.
        Search_Test_with_Curve()
        Refresh_Curve_Selection(ti)

        Refresh_Audit(True, xInfo, InfoCi)

        Refresh_Info()
        Refresh_Results()
        Refresh_Buttons()

        Refresh_Eval_Buttons()
        Refresh_Evaluation()
        Refresh_Eval_Results()
        Refresh_Preparation()

        Refresh_Screen_Curve()
        Refresh_Screen_Graph()

        Show_sbUser()
        PnlProduct0a.Visible = True
        PnlProduct1a.Visible = True
        PnlTestedBya.Visible = True
        PnlCommenta.Visible = True
        PnlProcFill.Visible = True
        FgEval.Visible = True

        ' The grid is shown and ProcValid set only after all the refresh calls above have run.
        FgTable.Visible = True
        ProcValid = True
    End Sub

    '^********************************************************************************************************
    Public Sub Show_sbUser()
        ' Fills the status-bar panels with user name, authorization level, interface text, vessel
        ' mode and master/slave text. Service users get a fixed communication text and the three
        ' measurement panels hidden, and nothing here shows those panels again for other users.
        On Error Resume Next

        Sbp_User.Text = "  " & myUser.username & "  "
        Sbp_Level.Text = "  " & GetAuthorizationName(myUser.power) & "  "

        If myUser.power = power.pService Then
            Sbp_Comm.Text = "  " & xInfo(185) & "  "
            Sbp_Pv.Visible = False
            Sbp_Pz.Visible = False
            Sbp_RTD.Visible = False
        Else
            Sbp_Comm.Text = "  " & InterfaceTxt & "  "
        End If

        ' uPnType 2 shows xInfo(3) alone; 0 and any other value combine xInfo(4) with xInfo(615)
        ' or xInfo(616) respectively.
        If uPnType = 2 Then
            Sbp_Info.Text = "  " & xInfo(3) & "  "
        Else
            If uPnType = 0 Then
                Sbp_Info.Text = "  " & xInfo(4) & " + " & xInfo(615) & "  "
            Else
                Sbp_Info.Text = "  " & xInfo(4) & " + " & xInfo(616) & "  "
            End If
        End If

        If master Then
            Sbp_Slave.Text = "  " & xInfo(298) & "  "
        Else
            Sbp_Slave.Text = "  " & xInfo(497) & "  "
        End If

        ' Three byte-sized parts are packed as high*65536 + mid*256 + low and shown in hex: 72, 1
        ' and 9 give 4718857, displayed as 480109.
        Sbp_Release.Text = Hex(72 * 65536 + 1 * 256 + 9)
    End Sub

    '^********************************************************************************************************
    ':::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    Private Sub FgTable_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles FgTable.SortCompare
        ' Orders rows numerically, descending, by subtracting the first value from the second:
        ' values 3 and 7 give 7 - 3 = 4, so the row with 7 comes first. Equal values are broken by
        ' the cfgTest column, also descending. Before the form is loaded the handler returns
        ' without setting Handled, so the grid's own comparison is used.
        If FormLoaded = False Then Exit Sub
        Try
            e.SortResult = CInt(e.CellValue2) - CInt(e.CellValue1)
            If e.SortResult = 0 Then
                If e.Column.Name <> "cfgTest" Then
                    e.SortResult = CInt(FgTable.Rows(e.RowIndex2).Cells("cfgTest").Value) - CInt(FgTable.Rows(e.RowIndex1).Cells("cfgTest").Value)
                End If
            End If
        Catch ex As Exception
        End Try
        ' Handled is set even after a conversion error, so the grid uses whatever SortResult was
        ' assigned before the failure.
        e.Handled = True
    End Sub

    '^********************************************************************************************************
    ':::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    Private Sub fgTable_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FgTable.CellDoubleClick
        ' Double-clicking column 0 selects the test whose number is in cell 2 and then switches to
        ' page 3; the page switch happens even when that test was already selected.
        If FormLoaded = False Then Exit Sub
        Try
            If e.ColumnIndex = 0 Then

                ' find out which row was double-clicked:
                Dim iRow As Int32 = e.RowIndex
                If FgTable.Rows(iRow).Cells(2).Value IsNot Nothing Then
                    If ti <> CShort(FgTable.Rows(iRow).Cells(2).Value) Then
                        ti = CShort(FgTable.Rows(iRow).Cells(2).Value)

                        ' FormLoaded is cleared so grid events raised by the following refreshes
                        ' return immediately; the Catch below restores it if any refresh throws.
                        FormLoaded = False
                        ' Storing ti as the procedure's TestAct lets Show_KeyFile reselect this
                        ' test on a later rebuild.
                        Kproc(fs).TestAct = ti
                        Search_Test_with_Curve()
                        Refresh_Curve_Selection(ti)

                        Refresh_Screen_Curve()
                        Refresh_Eval_Buttons()
                        Refresh_Eval_Results()
                        FormLoaded = True
                    End If
                    PageSelected = 3
                    Show_MainPanels(PageSelected)
                End If
            End If
        Catch ex As Exception
            FormLoaded = True
        End Try
    End Sub

    '^***********************************************************************************************************************************
    Private Sub FgTable_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FgTable.CellClick

        ' A click on column 0 selects a test as in the double-click handler, without changing
        ' page; clicks on columns 1, 3 and 4 then edit the test, but only for users with
        ' AccessRight(3) on an unlocked file.
        Dim tno As Integer
        Dim cellText As String = ""
        Dim pno As Short
        Dim fValue As Single

        If FormLoaded = False Then Exit Sub
        ' Header clicks have RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub

        Try
            Dim iRow As Integer = e.RowIndex
            If e.ColumnIndex = 0 Then

                If FgTable.Rows(iRow).Cells(2).Value IsNot Nothing Then
                    If ti <> CShort(FgTable.Rows(iRow).Cells(2).Value) Then
                        ti = CShort(FgTable.Rows(iRow).Cells(2).Value)
                        FormLoaded = False
                        Kproc(fs).TestAct = ti
                        Search_Test_with_Curve()
                        Refresh_Curve_Selection(ti)

                        Refresh_Screen_Curve()
                        Refresh_Eval_Buttons()
                        Refresh_Eval_Results()
                        ' Unlike the double-click path, Refresh_Preparation is also rerun here.
                        Refresh_Preparation()
                        FormLoaded = True
                    End If
                End If
            End If

            If Not AccessRight(3) Then Exit Sub
            If Kglobal.locked Then Exit Sub

            ' Cell 2 holds the test number; rows without one cannot be edited.
            If FgTable.Rows(iRow).Cells(2).Value IsNot Nothing Then
                tno = CInt(FgTable.Rows(iRow).Cells(2).Value)
                Select Case e.ColumnIndex
                    Case 1 'calculation
                        ' Toggles whether the test is used in the calculation, mirrors it in the
                        ' cell, then re-evaluates, redraws and saves that test.
                        Ktests(tno).Calculation = Not Ktests(tno).Calculation
                        FgTable.Rows(iRow).Cells(1).Value = Ktests(tno).Calculation
                        FormLoaded = False
                        Procedure_Evaluation()
                        Refresh_Results()
                        Refresh_Table()
                        Refresh_Screen_Graph()
                        ' Only the eighth KeyFile_Update argument is passed, carrying the test
                        ' number; the same call ends each edit below.
                        KeyFile_Update(, , , , , , , tno)
                        FormLoaded = True

                    Case 3 'serie No.
                        If FgTable.Rows(iRow).Cells(3).Value IsNot Nothing Then cellText = FgTable.Rows(iRow).Cells(3).Value.ToString

                        ' sInput carries the range, start value and header into the numeric entry
                        ' window opened by Menu_Branch(1040), and isNew is read back afterwards to
                        ' see whether a value was entered.
                        sInput.check = True
                        sInput.top = 0
                        sInput.left = 0
                        sInput.check = True
                        sInput.range_min = 1
                        sInput.range_max = 9
                        sInput.value = GetSingle(cellText)
                        sInput.header = xInfo(58)

                        Menu_Branch(1040) '1040 =numeric entry window

                        If sInput.isNew Then
                            ' The entered value is converted with NumInfoInteger and saved only
                            ' when it differs from the current series number, so entering 3 for a
                            ' test already in series 3 causes no re-evaluation or write.
                            pno = CShort(NumInfoInteger(sInput.value))
                            If Ktests(tno).SerieNo <> pno Then
                                Ktests(tno).SerieNo = pno
                                FormLoaded = False
                                Procedure_Evaluation()
                                Refresh_Results()
                                Refresh_Table()
                                Refresh_Screen_Graph()
                                KeyFile_Update(, , , , , , , tno)
                                FormLoaded = True
                            End If
                        End If

                    Case 4 'Concentration
                        If FgTable.Rows(iRow).Cells(4).Value IsNot Nothing Then cellText = FgTable.Rows(iRow).Cells(4).Value.ToString.Trim

                        sInput.check = True
                        sInput.top = 0
                        sInput.left = 0
                        sInput.check = True
                        ' Concentration accepts 0 to 5000, unlike the 1 to 9 series range, and is
                        ' stored as the entered Single without integer conversion.
                        sInput.range_min = 0
                        sInput.range_max = 5000
                        sInput.value = GetSingle(cellText)
                        sInput.header = xInfo(56) & " " & xInfo(612)

                        Menu_Branch(1040) '1040 =numeric entry window

                        If sInput.isNew Then
                            fValue = sInput.value
                            ' The Single values are compared exactly, so any difference, however
                            ' small, triggers re-evaluation and a save.
                            If Ktests(tno).Conc <> fValue Then
                                Ktests(tno).Conc = fValue
                                FormLoaded = False
                                Procedure_Evaluation()
                                Refresh_Results()
                                Refresh_Table()
                                Refresh_Screen_Graph()
                                KeyFile_Update(, , , , , , , tno)
                                FormLoaded = True
                            End If
                        End If
                End Select
            End If

        Catch ex As Exception
            ' Restores FormLoaded if an edit failed while it was cleared.
            FormLoaded = True
        End Try
    End Sub
    '^**********************************************************************************************************
    '^**********************************************************************************************************
    Private Sub FgTable_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles FgTable.CellBeginEdit
        ' Starts tracking an edit of the comment column 13: it records row, column, test number
        ' and the text before editing, and arms Edit_Test, which FgTable_CellEndEdit consumes. The
        ' same five guards as in CellEndEdit apply, so both handlers accept the same cells.
        If AccessRight(3) = False Then Exit Sub
        If e.ColumnIndex <> 13 Then Exit Sub	'only cell comment  (iColumn)
        If e.RowIndex < 0 Then Exit Sub
        If Kglobal.locked Then Exit Sub
        If FormLoaded = False Then Exit Sub

        Try
            Edit_Row = e.RowIndex
            Edit_Col = e.ColumnIndex

            Edit_Txt = ""
            If FgTable.Rows(Edit_Row).Cells(2).Value IsNot Nothing Then
                Edit_Tno = CInt(FgTable.Rows(Edit_Row).Cells(2).Value)
                If FgTable.Rows(Edit_Row).Cells(13).Value IsNot Nothing Then
                    Edit_Txt = FgTable.Rows(Edit_Row).Cells(13).Value.ToString
                End If
                ' Edit_Test is armed only when the row has a test number, so an edit on a row
                ' without one is never saved.
                Edit_Test = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves a comment edit started by FgTable_CellBeginEdit. Edit_Test is cleared first so each
    ''' edit is handled once, and the text is stored only for the same cell and only if it changed:
    ''' editing 'ok' to 'ok, rerun' writes Ktests(Edit_Tno).comment and calls KeyFile_Update, while
    ''' leaving 'ok' unchanged writes nothing.
    ''' </summary>
    Private Sub FgTable_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FgTable.CellEndEdit
        'Occurs when pointer leaves a cell

        If AccessRight(3) = False Then Exit Sub
        If e.ColumnIndex <> 13 Then Exit Sub	 'only cell comment (iColumn)
        If e.RowIndex < 0 Then Exit Sub
        If Kglobal.locked Then Exit Sub
        If FormLoaded = False Then Exit Sub

        Dim cellText As String = ""
        Try
            If Edit_Test Then
                Edit_Test = False
                If Edit_Row = e.RowIndex And Edit_Col = e.ColumnIndex Then
                    If FgTable.Rows(Edit_Row).Cells(13).Value IsNot Nothing Then
                        cellText = FgTable.Rows(Edit_Row).Cells(13).Value.ToString
                    End If
                    If Edit_Txt <> cellText Then
                        Ktests(Edit_Tno).comment = cellText
                        KeyFile_Update(, , , , , , , Edit_Tno)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    '^********************************************************************************************************
	Private Sub CmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNext.Click
		
		' Starts a new test through Menu_Branch(70) after three checks: the procedure needs a name
		' of at least two non-blank characters, commState 0 is refused for fs 9, and the file must
		' hold fewer than 100 tests.
		If FormLoaded = False Then Exit Sub
		If Kproc(fs).Name.Trim.Length < 2 Then
			MsgBox(xInfo(418), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
			Exit Sub
		End If
		If commState = 0 And fs = 9 Then
			MsgBox(xInfo(248), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
			Exit Sub
		End If
		
		If Kglobal.TestCnt < 100 Then
			
			If commState = 0 Then
				' With commState 0 the simulation curve file is read and the result cached in
				' SimCurve_valid, so later clicks skip the read after a success but retry it after
				' a failure.
				If SimCurve_valid = False Then SimCurve_valid = SimCurve_Read
				If SimCurve_valid = False Then
					MsgBox(xInfo(194) & " :   'SimCurve.dat'", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
					Exit Sub
				End If
			End If
			
			Menu_Branch(70)
			
			' NextFlag is read after Menu_Branch(70); only when it is set are the grid rebuilt and
			' page 3 shown.
			If NextFlag Then
				Show_KeyFile()
				PageSelected = 3
				Show_MainPanels(PageSelected)
			End If
			
		Else
			MsgBox(xInfo(529) & "  " & CStr(100), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
		End If
		
	End Sub
	
	'^********************************************************************************************************
	
    Private Sub Chk_windialog_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chk_windialog.CheckedChanged
		' The condition parses as (Windows_Dialog = Checked) = False, so it is true only when the
		' setting differs from the check box; the new value is then copied and User_modified set.
		If FormLoaded = False Then Exit Sub
		If Windows_Dialog = Chk_windialog.Checked = False Then
			Windows_Dialog = Chk_windialog.Checked
			User_modified = True
		End If
		
	End Sub
	''' <summary>
	''' Shares the menu handler, so both paths ask the same confirmation.
	''' </summary>
	Private Sub CmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdNew.Click
		MnuNew_Click(MnuNew, New System.EventArgs())
	End Sub
    ''' <summary>
    ''' The file is rebuilt on screen only if the user confirms and Product_New returns True.
    ''' </summary>
    Private Sub MnuNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuNew.Click

        If FormLoaded = False Then Exit Sub

        If MsgBox(xInfo(312), vbOKCancel + vbQuestion, " ") = vbOK Then
            If Product_New() Then
                Show_KeyFile()
            End If
        End If

    End Sub

    '^********************************************************************************************************
	Private Sub MnuOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuOpen.Click
		' When Check_Info returns True, KeyFile_Update(True, , True) runs before the open dialog,
		' so the current file is updated before it is replaced. Windows_Dialog chooses between
		' Product_Open_Dialog and the K_OPEN form; on success ti is reset so Show_KeyFile does not
		' keep a test number from the previous file.
		If FormLoaded = False Then Exit Sub
		If Check_Info Then KeyFile_Update(True, , True)
		
		If Windows_Dialog Then
            If Product_Open_Dialog() Then
                ti = 0
                Show_KeyFile()
            End If
        ElseIf K_OPEN.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ti = 0
            Show_KeyFile()
        End If

    End Sub
	''' <summary>
	''' Same as MnuOpen_Click, but after a successful open it also switches to page 1.
	''' </summary>
	Private Sub CmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOpen.Click
		If FormLoaded = False Then Exit Sub
		If Check_Info Then KeyFile_Update(True, , True)
		
		If Windows_Dialog Then
            If Product_Open_Dialog() Then
                ti = 0
                Show_KeyFile()
                PageSelected = 1
                Show_MainPanels(PageSelected)
            End If
        ElseIf K_OPEN.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ti = 0
            Show_KeyFile()
            PageSelected = 1
            Show_MainPanels(PageSelected)
        End If
    End Sub

    '^********************************************************************************************************
	Private Sub MnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSave.Click
		' The display is rebuilt only when Product_Save_Dialog returns True.
		If FormLoaded = False Then Exit Sub
		If Product_Save_Dialog Then Show_KeyFile()
	End Sub
	Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
		If FormLoaded = False Then Exit Sub
		If Product_Save_Dialog Then Show_KeyFile()
	End Sub
	''' <summary>
	''' Turns the current file into an unlocked version 8000 file with audit enabled: the current
	''' name is kept in Kinfo(2) as the import source, and the import is written to the audit trail
	''' before the save dialog. Show_KeyFile runs whether or not the save succeeds.
	''' </summary>
	Private Sub CmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdImport.Click
		If FormLoaded = False Then Exit Sub
		Kinfo(2) = Kinfo(1)
		Kglobal.FileVersion = 8000
		Kglobal.locked = False
		Kglobal.imported = True
		Kglobal.with_audit = True
		Write_AuditEvent(atyUserCmd, acoImport80, aNone)
		' A cancelled save reopens the source file unchanged.
		If Not Product_Save_Dialog() Then Product_Start()
		Show_KeyFile()
	End Sub
    ''' <summary>
    ''' Printing uses the same procedure-name check as CmdNext_Click; only version 8000 files run
    ''' the Check_Info update before the print dialog opened by Menu_Branch(90).
    ''' </summary>
    Private Sub CmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPrint.Click
        If FormLoaded = False Then Exit Sub

        If Kproc(fs).Name.Trim.Length < 2 Then
            MsgBox(xInfo(418), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If Kglobal.FileVersion = 8000 Then
            If Check_Info Then KeyFile_Update(True, , True)
        End If

        Menu_Branch(90) 'printing dialog

    End Sub

    ''' <summary>
    ''' For reports PageType(PageIndex) picks the page drawn, each page gets logo and footer, and
    ''' both counters advance; printing continues while PageIndex is at most PrToPage, e.g.
    ''' PageIndex 4 with PrToPage 5 becomes 5 and prints again, then 6 stops. Neither counter is
    ''' reset here, so both must be set before printing starts. The parameter documents take
    ''' continuation from their print routine's return value.
    ''' </summary>
    Private Sub myPrinter_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles myPrinter.PrintPage
        Select Case myDocument
            Case cReport
                Select Case PageType(PageIndex)
                    Case cFrontPage : Print_FrontPage(cFrontPage, e.Graphics)
                    Case cTestsPage : Print_TestsPage(cTestsPage, e.Graphics)
                    Case cAuditPage : Print_AuditPage(cAuditPage, e.Graphics)
                    Case cCurvePage : Print_CurvePage(cCurvePage, e.Graphics)
                End Select
                Print_Logo(e.Graphics)
                Print_Footer(e.Graphics, myPrintPage, myPrint_total_Pages)
                myPrintPage += 1
                PageIndex += 1
                e.HasMorePages = PageIndex <= PrToPage
            Case cTORDAVEX_Parameters
                e.HasMorePages = Print_TORDAVEX_parameters(e.Graphics)
            Case cKXW_Parameters
                e.HasMorePages = Print_KXW_parameters(e.Graphics)
        End Select
    End Sub

    '^********************************************************************************************************
    Private Sub MnuExit2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuExit2.Click
		Me.Close()
		
	End Sub
	''' <summary>
	''' proc_modi is cleared first so only a change reported during Menu_Branch(50) leads to the
	''' repaint, the audit entry, the file update with Kglobal.last_audit as seventh argument, and
	''' the grid rebuild.
	''' </summary>
	Private Sub MnuProc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuProc.Click
		If FormLoaded = False Then Exit Sub
		proc_modi = False
		Menu_Branch(50)
		
		If proc_modi Then
			Me.Refresh()
			Write_AuditEvent(130, 1060, 63)
			KeyFile_Update(True, True, False, True, True, , Kglobal.last_audit)
			Show_KeyFile()
		End If
		
	End Sub
	
	''' <summary>
	''' uPnType 0 opens branch 120, 2 opens 140, and any other value 130.
	''' </summary>
	Private Sub MnuSett_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSett.Click
		If FormLoaded = False Then Exit Sub
		If uPnType = 0 Then
			Menu_Branch(120)
		ElseIf uPnType = 2 Then 
			Menu_Branch(140)
		Else
			Menu_Branch(130)
		End If
	End Sub
	''' <summary>
	''' uPnType 1 uses branch 60; every other value, including 0 and 2, uses 65.
	''' </summary>
	Private Sub MnuIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuIO.Click
		If FormLoaded = False Then Exit Sub
		If uPnType = 1 Then
			Menu_Branch(60)
		Else
			Menu_Branch(65)
		End If
	End Sub
	
    Private Sub MnuPiezo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuPiezo.Click
        If FormLoaded = False Then Exit Sub
        Menu_Branch(150)
    End Sub
    '^*********************************************************************************************************
	Private Sub MnuFlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFlow.Click
		If FormLoaded = False Then Exit Sub
		Menu_Branch(160)
	End Sub
	
	''' <summary>
	''' Runs even before the form is loaded, since it has no FormLoaded check.
	''' </summary>
	Private Sub MnuHelp_Quick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelp_Quick.Click
		HelpQuick(ManuLang)
	End Sub
	
    
End Class
