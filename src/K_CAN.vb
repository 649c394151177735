' Shows the 128 CAN module slots as a 16-row by 8-column grid, one cell per CanMod entry, and lets
' the user pick a module and open a context menu whose entries pass codes to Menu_Branch. Load
' saves the outer psw value, sets it to 300 and builds an empty grid through Init_pnlCAN, and
' FormClosed restores psw. Refresh_pnlCAN fills in names and styles, and it runs whenever
' Trigger's back color changes while the form is loaded and do_refresh_pnlCAN is set. The selected
' cell is kept in mSel/lSel (row/column) and copied into Cmod/Clay, which the menu handlers read.
' Dragging PnlMe moves the form when movable is set.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.ComponentModel

Friend Class K_CAN
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Offset of the mouse inside PnlMe at press time; MouseMove subtracts it from the cursor's
	''' screen position so the form keeps the same grab point.
	''' </summary>
	Dim CurrentPosition As Point
	''' <summary>
	''' Set to Left while dragging and back to None on mouse up, which makes MouseMove stop moving
	''' the form.
	''' </summary>
	Dim MouseButton As MouseButtons = MouseButtons.None
    ''' <summary>
    ''' Holds the psw value from before Load, so FormClosed can put it back.
    ''' </summary>
    Dim prev_psw As Integer
    ''' <summary>
    ''' Guards the trigger handler so no refresh runs before Load has built the grid, or after the
    ''' form closes.
    ''' </summary>
    Dim FormLoaded As Boolean = False
    Dim MouseDataGrid As Integer
    ''' <summary>
    ''' Last clicked cell, kept so cmsC_Opening can work out which module the menu belongs to.
    ''' </summary>
    Dim MouseLocation As DataGridViewCellMouseEventArgs
    ''' <summary>
    ''' Reused to give every menu item the same 200 by 30 size.
    ''' </summary>
    Dim MnuSize As Size

    Private Sub K_CAN_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' psw must be saved before it is overwritten, or FormClosed would restore 300.
        prev_psw = psw
        psw = 300
        FormLoaded = False
		Me.Top = MainTop
		' Aligns the form's right edge with MainRight, so it opens at the top-right of the main
		' area.
		Me.Left = MainRight - Me.Width
        Me.BackColor = cSettForm
        Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4)
        CmdExit.Left = PnlMe.Width - CmdExit.Width - 6
        CmdExit.Visible = True
		' The grid is built before FormLoaded becomes True, so the first trigger refresh finds all
		' 16 rows.
		Init_pnlCAN(True)
		comm = 1
		do_refresh_pnlCAN = True
        FormLoaded = True

	End Sub

    Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
        Select Case kea.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub K_CAN_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Leaves the flag set, so refreshes are allowed again when the form is reopened.
        do_refresh_pnlCAN = True
        FormLoaded = False
        psw = prev_psw
    End Sub

    Private Sub Trigger_BackColorChanged(sender As Object, e As EventArgs) Handles Trigger.BackColorChanged
        If Not FormLoaded Then Exit Sub
        ' Refresh_pnlCAN clears this flag while it works, so a trigger firing during a refresh is
        ' skipped.
        If do_refresh_pnlCAN Then
            Refresh_pnlCAN()
        End If
    End Sub

    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Rebuilds the grid as 16 empty rows of 8 equal columns sized to fill the control. For
    ''' example, width 800 gives 100 px columns, and height 400 with a 16 px header gives 24 px
    ''' rows. Clearing the rows drops all cell values, so the next refresh writes them again.
    ''' </summary>
    Sub Init_pnlCAN(ByVal visi As Boolean)
		On Error Resume Next

		Dim w As Double, wn As Double
		Dim item As Integer
		Dim mitem, litem As Integer

        With FgCAN

            .SuspendLayout()
            wn = (.Width) / 8.0#
            w = (.Height - .ColumnHeadersHeight) / 16.0#
            .Rows.Clear()
            .Rows.Add(16)

            For item = 0 To 7
                .Columns(item).Width = CInt(wn)
            Next
            For item = 0 To 15
                .Rows(item).Height = CInt(w)
            Next
            ' Rows 0–7 (modules 0–63) get one background style and rows 8–15 (modules 64–127) get
            ' another.
            For mitem = 0 To 7
                For litem = 0 To 7
                    .Rows(mitem).Cells(litem).Style = Style_CanMback
                Next
            Next
            For mitem = 8 To 15
                For litem = 0 To 7
                    .Rows(mitem).Cells(litem).Style = Style_CanPback
                Next
            Next
            .FirstDisplayedCell = .Rows(0).Cells(0)
            .Visible = True
            .ResumeLayout()
        End With

		' -1 means no selection; the next refresh then selects the first existing module.
		mSel = -1
		lSel = -1

    End Sub

    ''' <summary>
    ''' Walks all 128 slots. Slot item goes to row item \ 8 and column item Mod 8, so module 83
    ''' lands at row 10, column 3.
    ''' </summary>
    Sub Refresh_pnlCAN()
        On Error Resume Next
        do_refresh_pnlCAN = False
        Dim exists As Boolean
        Dim el As Short, item As Short, em As Short
        Dim s1 As String = "  "
        Dim s2 As String

        With FgCAN
            .SuspendLayout()

            For item = 0 To 127
                exists = False
                ' A module is written only when it both exists and is valid.
                If CanMod(item).modul_exists And CanMod(item).valid Then
                    exists = True
                End If

                el = item Mod 8
                em = item \ 8

                If exists Then
                    s2 = GetModuleName(item) & s1 & GetModuleRev(item)
                    ' The cell is written only when empty or when the text differs, so unchanged
                    ' cells are left alone.
                    If .Rows(em).Cells(el).Value Is Nothing Then
                        .Rows(em).Cells(el).Value = s2
                    ElseIf .Rows(em).Cells(el).Value.ToString <> s2 Then
                        .Rows(em).Cells(el).Value = s2
                    End If
                    ' With no selection, the first existing module in index order becomes
                    ' selected.
                    If mSel = -1 Then
                        mSel = em : Cmod = em
                        lSel = el : Clay = el
                    End If
                End If

                ' Styling depends on whether the cell has text, not on exists. A cell written
                ' earlier keeps its module style even if the module is gone now, while empty cells
                ' keep the background style from Init_pnlCAN.
                If .Rows(em).Cells(el).Value Is Nothing Then

                Else
                    If em = mSel And el = lSel Then
                        Cmod = em
                        Clay = el
                    End If
                    If em <= 7 Then
                        If em = mSel And el = lSel Then
                            .Rows(em).Cells(el).Style = Style_CanMsel
                        Else
                            .Rows(em).Cells(el).Style = Style_CanMmod
                        End If
                    Else
                        If em = mSel And el = lSel Then
                            .Rows(em).Cells(el).Style = Style_CanPsel
                        Else
                            .Rows(em).Cells(el).Style = Style_CanPmod
                        End If
                    End If
                End If

            Next item
            .ResumeLayout()
        End With

        ' Turns trigger refreshes back on once the pass is done.
        do_refresh_pnlCAN = True
    End Sub

    Private Sub FgCAN_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles FgCAN.CellMouseClick
        FgCAN_processing(e)
    End Sub

    ''' <summary>
    ''' Maps the clicked cell to module col + 8 * row, for example row 2, column 5 to module 21, and
    ''' checks only modul_exists. A header click has row -1, matches no case, and does nothing.
    ''' </summary>
    Private Sub FgCAN_processing(e As DataGridViewCellMouseEventArgs)

        Dim col As Integer
        Dim present As Boolean = False
        Dim screen_pos As Point
        Dim row As Integer

        Try
            MouseLocation = e
            With FgCAN

                col = e.ColumnIndex
                row = e.RowIndex

                Select Case row
                    Case 0
                        If CanMod(col + 0).modul_exists Then present = True
                    Case 1
                        If CanMod(col + 8).modul_exists Then present = True
                    Case 2
                        If CanMod(col + 16).modul_exists Then present = True
                    Case 3
                        If CanMod(col + 24).modul_exists Then present = True
                    Case 4
                        If CanMod(col + 32).modul_exists Then present = True
                    Case 5
                        If CanMod(col + 40).modul_exists Then present = True
                    Case 6
                        If CanMod(col + 48).modul_exists Then present = True
                    Case 7
                        If CanMod(col + 56).modul_exists Then present = True
                    Case 8
                        If CanMod(col + 64).modul_exists Then present = True
                    Case 9
                        If CanMod(col + 72).modul_exists Then present = True
                    Case 10
                        If CanMod(col + 80).modul_exists Then present = True
                    Case 11
                        If CanMod(col + 88).modul_exists Then present = True
                    Case 12
                        If CanMod(col + 96).modul_exists Then present = True
                    Case 13
                        If CanMod(col + 104).modul_exists Then present = True
                    Case 14
                        If CanMod(col + 112).modul_exists Then present = True
                    Case 15
                        If CanMod(col + 120).modul_exists Then present = True
                End Select

                If present Then
                    ' The selection is stored as row and column, so Cmod holds the grid row, not
                    ' the module index.
                    mSel = row : Cmod = row
                    lSel = col : Clay = col
                    Refresh_pnlCAN()

                    'Show the context menu.
                    screen_pos.X = CInt((col - 0.5) * .Width / 8)
                    ' Places the menu about 1.5 row units below the row's top, with 16.5 units per
                    ' grid height. For example, height 400 and row 4 give 5.5 * 400 / 16.5 ≈ 133.
                    screen_pos.Y = CInt((row + 1.5) * .Height / 16.5)

                    ' Moves the menu up so its bottom stays inside the grid.
                    If screen_pos.Y + CmsC.Height > .Height Then
                        screen_pos.Y = .Height - CmsC.Height
                    End If
                    CmsC.Show(FgCAN, screen_pos, ToolStripDropDownDirection.Default)
                End If
            End With

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the module index from the last click. Row 10 (modules 80–87) and row 11 (modules
    ''' 88–95) unlock extra entries.
    ''' </summary>
    Private Sub cmsC_Opening(sender As Object, e As CancelEventArgs) Handles CmsC.Opening
        Dim present As Boolean = False
        Dim is_pm As Boolean = False
        Dim is_ms As Boolean = False
        Dim item As Integer
        Dim row As Integer
        Dim line As Integer

        ' While flashing_active is set, present stays False and the menu is cancelled.
        If Not flashing_active Then
            item = MouseLocation.ColumnIndex
            row = MouseLocation.RowIndex
            line = item + 8 * row
            is_pm = (row = 10)
            is_ms = (row = 11)
            If CanMod(line).modul_exists Then
                present = True
                mSel = row : Cmod = row
                lSel = item : Clay = item
                do_refresh_pnlCAN = True
            End If

            MnuSize.Height = 30
            MnuSize.Width = 200
            CmsC.Width = MnuSize.Width
            CmsC_Com.Size = MnuSize
            CmsC_Variables.Size = MnuSize
            CmsC_Module.Size = MnuSize
            CmsC_IOL.Size = MnuSize
            CmsC_TEC.Size = MnuSize
            CmsC_Flash.Size = MnuSize
            CmsC_Com.Visible = True
            CmsC_Variables.Visible = True
            CmsC_Sep2.Visible = True

            ' The Module entry shows for rows 10 and 11. IOL shows only for row 10, and TEC needs
            ' row 10 plus CAG_rights.
            CmsC_Module.Visible = is_pm Or is_ms
            CmsC_IOL.Visible = is_pm
            CmsC_TEC.Visible = is_pm And CAG_rights
            CmsC_Sep3.Visible = is_pm Or is_ms
            CmsC_Flash.Visible = True
        End If

        ' Cancelling stops the menu from appearing on an empty cell or during flashing.
        If Not present Then
            e.Cancel = True
        End If
    End Sub

    Private Sub cmsC_Com_Click(sender As Object, e As EventArgs) Handles CmsC_Com.Click
        Menu_Branch(30)
    End Sub

    Private Sub cmsC_Module_Click(sender As Object, e As EventArgs) Handles CmsC_Module.Click
        ' Cmod is the selected row: row 0 gives 310, row 10 gives 320, row 11 gives 325, and any
        ' other row does nothing.
        Select Case Cmod
            Case 0
                Menu_Branch(310)
            Case 10
                Menu_Branch(320)
            Case 11
                Menu_Branch(325)
        End Select
    End Sub

    Private Sub cmsC_Variables_Click(sender As Object, e As EventArgs) Handles CmsC_Variables.Click
        Menu_Branch(100)
    End Sub

    Private Sub cmsC_IOL_Click(sender As Object, e As EventArgs) Handles CmsC_IOL.Click
        Menu_Branch(340)
    End Sub

    Private Sub cmsC_TEC_Click(sender As Object, e As EventArgs) Handles CmsC_TEC.Click
        Menu_Branch(330)
    End Sub

    Private Sub cmsC_Flash_Click(sender As Object, e As EventArgs) Handles CmsC_Flash.Click
        ' After branch 1015, a row-0 selection clears module 0 so it must be detected again. The
        ' CAN buffer is read and the machine rescanned, then the grid is rebuilt with its values
        ' and selection cleared, so the next refresh fills it anew.
        flash_module = 0
        Menu_Branch(1015)
        If mSel = 0 Then
            CanMod(0).modul_exists = False
            CanMod(0).valid = False
            mSel = -1
        End If
        CAN_ReadBuffer()
        Scan_Machine()
        Init_pnlCAN(True)
        do_refresh_pnlCAN = True
    End Sub

    Private Sub pnlMe_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PnlMe.MouseDown
        ' When movable is False, all three mouse handlers return at once and the form cannot be
        ' dragged.
        If Not movable Then Exit Sub

        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y

    End Sub
    Private Sub pnlMe_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PnlMe.MouseMove
        If Not movable Then Exit Sub

        Select Case MouseButton
            Case MouseButtons.Left
                Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
            Case MouseButtons.None
            Case Else
        End Select

    End Sub
    Private Sub pnlMe_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PnlMe.MouseUp
        If Not movable Then Exit Sub

        MouseButton = MouseButtons.None

    End Sub

    Private Sub cmdExit_MouseEnter(sender As Object, e As EventArgs) Handles CmdExit.MouseEnter
        ' Image 1 is the hover look; MouseLeave puts image 0 back.
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub cmdExit_MouseLeave(sender As Object, e As EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

End Class
