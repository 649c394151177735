' Menu handlers, the export button and the setup and filling of the procedure list and the five
' result grids all belong to one partial of the main form. The menu and export handlers do nothing
' until FormLoaded is set, then pass a numeric code to Menu_Branch. Init_Procedures and
' Init_Results only lay out the grids. Refresh_Procedures fills the ten procedure rows from Kproc,
' picks the active procedure into K_GBL.fs and then brings the active test K_GBL.ti into line with
' it. The layout code sizes columns in proportion to the grid's current width, so it depends on
' the grids already having their final size.
Partial Class K_MAIN
    Inherits System.Windows.Forms.Form

#Region " Variables"
#End Region

#Region " Menu Business"
    'HELP
    Private Sub MnuHelp_Manual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelp_Manual.Click
        ' The manual opens in the language held in K_USER.ManuLang, and the annex below uses the
        ' same setting.
        K_TRANS.HelpManual(K_USER.ManuLang)
    End Sub

    Private Sub MnuHelp_Annex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelp_Annex.Click
        K_TRANS.HelpAnnex(K_USER.ManuLang)
    End Sub

    Private Sub MnuUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuUpdate.Click
        ' Clicks that arrive before the form has finished loading are ignored.
        If (Not FormLoaded) Then Exit Sub
        Menu_Branch(1020)
        ' do_update is read after Menu_Branch(1020) returns; when it is set, the form repaints and
        ' then closes itself.
        If do_update Then
            Refresh()
            Me.Close()
        End If
    End Sub

    Private Sub MnuFlash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFlash.Click
        If (Not FormLoaded) Then Exit Sub
        ' flash_module is set before the branch runs so that Menu_Branch(1015) already sees the
        ' value.
        flash_module = 10
        Menu_Branch(1015)
    End Sub
#End Region

    Private Sub CmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExport.Click
        '>>> Make report
        If Not (FormLoaded) Then Exit Sub
        ' A report needs an active procedure whose trimmed name has at least two characters; for
        ' example "A " trims to "A", length 1, so the info message is shown and nothing is
        ' exported.
        If Kproc(K_GBL.fs).Name.Trim.Length < 2 Then
            MsgBox(xInfo(418), MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The button stays disabled while Menu_Branch(40) builds the report, so a second click
        ' cannot start another export.
        CmdExport.Enabled = False
        Menu_Branch(40)
        CmdExport.Enabled = True
    End Sub

    Public Sub Init_Procedures()
        Dim scale As Double
        With FgProc
            ' The width is split into 300 units and the two columns take 210 and 73 of them; a
            ' 600-pixel grid gives scale 2, so the columns are 420 and 146 pixels wide.
            scale = .Width / 300
            .Rows.Clear()
            .Columns(0).Width = 210 * scale
            .Columns(1).Width = 73 * scale
            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
        End With
    End Sub

    Public Sub Refresh_Procedures()
        Dim n As Integer
        Dim dummy As String = ""
        ' From here on a failing statement is skipped and execution carries on with the next one.
        On Error Resume Next
        ' ProcRefresh stays True for the whole refill and is cleared at the very end.
        ProcRefresh = True
        With FgProc
            .SuspendLayout()
            .Rows.Clear()
            ' There are exactly ten procedure slots. Because the rows were cleared first and one
            ' row is added per slot, row n always shows Kproc(n).
            For n = 0 To 9
                ' Fixed procedure types get a translated label from xInfo, types 510 to 540 show
                ' the procedure's own name, and any other type ends up as "-".
                Select Case Kproc(n).Ptype
                    Case 0 : dummy = xInfo(523)
                    Case 100 : dummy = xInfo(139)
                    Case 120 : dummy = xInfo(137)
                    Case 130 : dummy = xInfo(138)
                    Case 140 : dummy = xInfo(136)
                    Case 300 : dummy = xInfo(231)
                    Case 200 : dummy = xInfo(221)
                    Case 600 : dummy = xInfo(525)
                    Case 510 : dummy = Kproc(n).Name.Trim
                    Case 520 : dummy = Kproc(n).Name.Trim
                    Case 530 : dummy = Kproc(n).Name.Trim
                    Case 540 : dummy = Kproc(n).Name.Trim
                    Case Else : dummy = ""
                End Select
                If dummy = "" Then dummy = "-"
                .Rows.Add(1)
                ' The label is indented by two spaces. The hidden third column holds the slot
                ' number as text.
                .Rows(n).Cells(0).Value = "  " & dummy
                .Rows(n).Cells(1).Value = Kproc(n).TestCnt
                .Rows(n).Cells(2).Value = CStr(n)
            Next
            ' The stored active procedure is used when it lies in 0 to 9; otherwise the first slot
            ' with show_Kmax set is chosen.
            K_GBL.fs = Kglobal.Proc_act
            If (K_GBL.fs < 0 Or K_GBL.fs > 9) Then
                For n = 0 To 9
                    If Kproc(n).show_Kmax Then
                        K_GBL.fs = n
                        Exit For
                    End If
                Next n
            End If
            .CurrentCell = .Rows(K_GBL.fs).Cells(0)
            ' For slots 0 to 3 the list stays scrolled to the top; a higher slot is scrolled to
            ' the top of the view, so slot 6 becomes the first visible row.
            If K_GBL.fs <= 3 Then
                .FirstDisplayedScrollingRowIndex = 0
            Else
                .FirstDisplayedScrollingRowIndex = K_GBL.fs
            End If
            .Visible = True
            .ResumeLayout()
        End With
        ' When the current test belongs to another procedure, the procedure's remembered TestAct
        ' is taken. If that test is not valid, tests are searched from Kglobal.TestCnt down to 1
        ' for the newest valid one of this procedure, which is then stored back as TestAct. Index
        ' 0 is never searched, and if nothing is found ti stays at the invalid TestAct.
        If (Ktests(K_GBL.ti).Proc_No <> K_GBL.fs) Then
            K_GBL.ti = Kproc(K_GBL.fs).TestAct
            If (Not Ktests(K_GBL.ti).valid) Then
                If (Kglobal.TestCnt > 0) Then
                    n = Kglobal.TestCnt
                    Do While n >= 1
                        If (Ktests(n).Proc_No = K_GBL.fs And Ktests(n).valid) Then
                            Kproc(K_GBL.fs).TestAct = n
                            K_GBL.ti = n
                            Exit Do
                        End If
                        n = n - 1
                    Loop
                End If
            End If
        End If
        ProcRefresh = False
    End Sub

    Public Sub Init_Results()
        ' All five result panels are painted in the form colour and hidden, then the form is
        ' repainted before their grids are laid out.
        PnlLOC.BackColor = cMainForm
        PnlLEL.BackColor = cMainForm
        PnlKmax.BackColor = cMainForm
        PnldPdt.BackColor = cMainForm
        PnlPmax.BackColor = cMainForm
        PnlLOC.Visible = False
        PnlLEL.Visible = False
        PnlKmax.Visible = False
        PnldPdt.Visible = False
        PnlPmax.Visible = False
        Refresh()
        Dim scale As Double
        With FgPmax
            ' Each result grid is split into 150 units. The ten Pmax, dPdt and Kmax column widths
            ' add up to exactly 150, so a 300-pixel grid gives scale 2 and a 40-pixel first
            ' column.
            scale = .Width / 150
            .Rows.Clear()
            .Columns(0).Width = 20 * scale
            .Columns(1).Width = 15 * scale
            .Columns(2).Width = 13 * scale
            .Columns(3).Width = 17 * scale
            .Columns(4).Width = 23 * scale
            .Columns(5).Width = 16 * scale
            .Columns(6).Width = 7 * scale
            .Columns(7).Width = 16 * scale
            .Columns(8).Width = 7 * scale
            .Columns(9).Width = 16 * scale
            ' A single row as tall as its panel fills the panel, and each cell gets the style of
            ' its column.
            .Rows.Add(1)
            .Rows(0).Height = PnlPmax.Height
            .Rows(0).Cells(0).Style = Style_sGray_left
            .Rows(0).Cells(1).Style = Style_gray
            .Rows(0).Cells(2).Style = Style_sGray_left
            .Rows(0).Cells(3).Style = Style_sGray_left
            .Rows(0).Cells(4).Style = Style_sGray_right
            .Rows(0).Cells(5).Style = Style_gray
            .Rows(0).Cells(6).Style = Style_sGray_right
            .Rows(0).Cells(7).Style = Style_gray
            .Rows(0).Cells(8).Style = Style_sGray_right
            .Rows(0).Cells(9).Style = Style_gray
            ' Grid lines take the form colour so that cell borders blend into the background.
            .GridColor = cMainForm
        End With
        With FgdPdt
            scale = .Width / 150
            .Rows.Clear()
            .Columns(0).Width = 20 * scale
            .Columns(1).Width = 15 * scale
            .Columns(2).Width = 13 * scale
            .Columns(3).Width = 17 * scale
            .Columns(4).Width = 23 * scale
            .Columns(5).Width = 16 * scale
            .Columns(6).Width = 7 * scale
            .Columns(7).Width = 16 * scale
            .Columns(8).Width = 7 * scale
            .Columns(9).Width = 16 * scale
            .Rows.Add(1)
            .Rows(0).Height = PnldPdt.Height
            .Rows(0).Cells(0).Style = Style_sGray_left
            .Rows(0).Cells(1).Style = Style_gray
            .Rows(0).Cells(2).Style = Style_sGray_left
            .Rows(0).Cells(3).Style = Style_sGray_left
            .Rows(0).Cells(4).Style = Style_sGray_right
            .Rows(0).Cells(5).Style = Style_gray
            .Rows(0).Cells(6).Style = Style_sGray_right
            .Rows(0).Cells(7).Style = Style_gray
            .Rows(0).Cells(8).Style = Style_sGray_right
            .Rows(0).Cells(9).Style = Style_gray
            .GridColor = cMainForm
        End With

        With FgKmax
            scale = .Width / 150
            .Rows.Clear()
            .Columns(0).Width = 20 * scale
            .Columns(1).Width = 15 * scale
            .Columns(2).Width = 13 * scale
            .Columns(3).Width = 17 * scale
            .Columns(4).Width = 23 * scale
            .Columns(5).Width = 16 * scale
            .Columns(6).Width = 7 * scale
            .Columns(7).Width = 16 * scale
            .Columns(8).Width = 7 * scale
            .Columns(9).Width = 16 * scale
            .Rows.Add(1)
            .Rows(0).Height = PnlKmax.Height
            .Rows(0).Cells(0).Style = Style_sGray_left
            .Rows(0).Cells(1).Style = Style_gray
            .Rows(0).Cells(2).Style = Style_sGray_left
            .Rows(0).Cells(3).Style = Style_sGray_left
            .Rows(0).Cells(4).Style = Style_sGray_right
            .Rows(0).Cells(5).Style = Style_gray
            .Rows(0).Cells(6).Style = Style_sGray_right
            .Rows(0).Cells(7).Style = Style_gray
            .Rows(0).Cells(8).Style = Style_sGray_right
            .Rows(0).Cells(9).Style = Style_gray
            .GridColor = cMainForm
        End With

        ' LEL and LOC use seven columns, whose widths again add up to 150, with two wider columns
        ' at the end.
        With FgLEL
            scale = .Width / 150
            .Rows.Clear()
            .Columns(0).Width = 20 * scale
            .Columns(1).Width = 15 * scale
            .Columns(2).Width = 13 * scale
            .Columns(3).Width = 17 * scale
            .Columns(4).Width = 23 * scale
            .Columns(5).Width = 24 * scale
            .Columns(6).Width = 38 * scale
            .Rows.Add(1)
            .Rows(0).Height = PnlLEL.Height
            .Rows(0).Cells(0).Style = Style_sGray_left
            .Rows(0).Cells(1).Style = Style_gray
            .Rows(0).Cells(2).Style = Style_sGray_left
            .Rows(0).Cells(3).Style = Style_sGray_left
            .Rows(0).Cells(4).Style = Style_sGray_right
            .Rows(0).Cells(5).Style = Style_gray
            .Rows(0).Cells(6).Style = Style_gray
            .GridColor = cMainForm
        End With
        With FgLOC
            scale = .Width / 150
            .Rows.Clear()
            .Columns(0).Width = 20 * scale
            .Columns(1).Width = 15 * scale
            .Columns(2).Width = 13 * scale
            .Columns(3).Width = 17 * scale
            .Columns(4).Width = 23 * scale
            .Columns(5).Width = 24 * scale
            .Columns(6).Width = 38 * scale
            .Rows.Add(1)
            .Rows(0).Height = PnlLOC.Height
            .Rows(0).Cells(0).Style = Style_sGray_left
            .Rows(0).Cells(1).Style = Style_gray
            .Rows(0).Cells(2).Style = Style_sGray_left
            .Rows(0).Cells(3).Style = Style_sGray_left
            .Rows(0).Cells(4).Style = Style_sGray_right
            ' This is the only cell that differs between LOC and LEL: LOC uses the left-aligned
            ' gray style where LEL uses the plain gray style.
            .Rows(0).Cells(5).Style = Style_gray_left
            .Rows(0).Cells(6).Style = Style_gray
            .GridColor = cMainForm
        End With
    End Sub

End Class
