''' <summary>
''' Lets the user copy files in either direction between two folders, each listed in its own grid
''' with name, date and size. Load lays out the panels, picks each folder (falling back to myPath
''' when the stored one does not exist) and fills both grids. The path buttons change only the
''' working copies tmpDefPath and tmpUsrPath, which FormClosing writes back to DefPath and UsrPath.
''' CmdUser copies rows selected in FgDefFiles into the user folder and CmdImport the reverse, both
''' through Copy_Files, which asks before overwriting and relies on DoCopy to count successes in
''' copy_cnt. The two SelectionChanged handlers use fgDefSelection and fgUsrSelection to clear one
''' grid when the user selects in the other.
''' </summary>
Public Class ALL_COPY

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Offset of the mouse inside PnlMe when a drag began; MouseMove subtracts it from the cursor's
    ''' screen position so the grabbed point stays under the cursor.
    ''' </summary>
    Private CurrentPosition As New Point()
    ''' <summary>
    ''' Button held since PnlMe_MouseDown; only Left moves the form, and MouseUp resets it to None
    ''' to end the drag.
    ''' </summary>
    Private MouseButton As MouseButtons = MouseButtons.None
    ''' <summary>
    ''' Value of the shared psw before this form set its own; FormClosing restores it.
    ''' </summary>
    Dim prev_psw As Integer
    ''' <summary>
    ''' Working folder paths shown in the labels and used for listing and copying; the shared
    ''' DefPath and UsrPath take them over only when the form closes.
    ''' </summary>
    Private tmpDefPath As String
    Private tmpUsrPath As String
    ''' <summary>
    ''' Set at the end of Load, so clicks on the path buttons are ignored while the form is still
    ''' being built.
    ''' </summary>
    Private FormLoaded As Boolean = False
    ''' <summary>
    ''' True once a grid's selection counts as the user's own; see the SelectionChanged handlers.
    ''' </summary>
    Private fgDefSelection As Boolean = False
    Private fgUsrSelection As Boolean = False
    ''' <summary>
    ''' Files actually copied in the current Copy_Files run; DoCopy raises it only after File.Copy
    ''' succeeds.
    ''' </summary>
    Dim copy_cnt As Integer

    Private Sub All_COPY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A failing step in layout or listing is skipped and loading goes on, so an error in
        ' Refresh_DefFiles, for instance, does not stop the form from opening.
        On Error Resume Next
        prev_psw = psw
        ' psw holds this form's value while it is open; FormClosing puts prev_psw back.
        psw = 1050

        FormLoaded = False
        CmdExit.ImageIndex = 0
        ' The form is aligned to the right edge MainRight and given the full MaxTop and MaxHeight
        ' span.
        Me.Top = MaxTop
        Me.Left = MainRight - Me.Width
        Me.Height = MaxHeight
        Dim PathY As Integer = CmdDefPath.Top
        Dim fgY As Integer = PathY + CmdDefPath.Height
        PnlCmdImport.Top = PnlMe.Top + PnlMe.Height
        ' PnlCmdImport gets half of the height left after the two header panels and PnlCmdUser the
        ' rest. Example: display height 601, PnlMe 40, PnlUser 40 gives 521 \ 2 = 260, PnlUser.Top
        ' 300, PnlCmdUser.Top 340 and PnlCmdUser height 601 - 300 - 40 = 261.
        PnlCmdImport.Height = ((Me.DisplayRectangle.Height - PnlMe.Height - PnlUser.Height) \ 2)
        PnlUser.Top = PnlMe.Height + PnlCmdImport.Height
        PnlCmdUser.Top = PnlUser.Top + PnlUser.Height
        PnlCmdUser.Height = Me.DisplayRectangle.Height - PnlUser.Top - PnlUser.Height

        ' Each path label sits at the same offset inside its command panel as the path button has
        ' in its own.
        LbDefPath.Top = PnlCmdImport.Top + PathY
        LbUsrPath.Top = PnlCmdUser.Top + PathY

        ' Grids start one pixel below the path button's bottom edge; the default grid reaches down
        ' to PnlUser, the user grid to its panel's bottom less bus.
        FgDefFiles.Top = PnlCmdImport.Top + fgY + 1
        FgDefFiles.Height = PnlUser.Top - FgDefFiles.Top
        FgUsrFiles.Top = PnlCmdUser.Top + fgY + 1
        FgUsrFiles.Height = PnlCmdUser.Height - fgY - bus

        '**************************** Farbe setzen ******************************************
        Me.BackColor = cFileForm
        Init_Panel_Color(PnlMe, cFileMe, cFileMeEnd, 4)
        Init_Panel_Color(PnlUser, cFileMe, cFileMeEnd, 4)
        Init_Panel_Color(PnlCmdImport, cFileCmds, cFileMe, 6)
        Init_Panel_Color(PnlCmdUser, cFileCmds, cFileMe, 6)

        '******************************** Pfade anzeigen **************************
        If System.IO.Directory.Exists(DefPath) = True Then tmpDefPath = DefPath Else tmpDefPath = myPath
        LbDefPath.Text = tmpDefPath

        If System.IO.Directory.Exists(UsrPath) = True Then tmpUsrPath = UsrPath Else tmpUsrPath = myPath
        LbUsrPath.Text = tmpUsrPath

        ' Column widths and the selection flags are set before the listings fill the grids.
        Init_fgDefFiles()
        Init_fgUsrFiles()

        Me.Refresh()
        Refresh_DefFiles()
        Refresh_ExpFiles()
        LbMe.Text = xInfo(68) '" Copy  "
        ToolTip1.SetToolTip(CmdDefPath, xInfo(57)) '    "wechsle Directory  "
        ToolTip1.SetToolTip(CmdUsrPath, xInfo(57)) '    "wechsle Directory  "
        ToolTip1.SetToolTip(CmdImport, xInfo(93)) '    "ausgewählte Dateien kopieren  "
        ToolTip1.SetToolTip(CmdUser, xInfo(93)) '    "ausgewählte Dateien kopieren  "

        DefFilename.HeaderText = xInfo(191)
        DefDate.HeaderText = xInfo(105)
        DefSize.HeaderText = xInfo(496)
        UsrFilename.HeaderText = xInfo(191)
        UsrDate.HeaderText = xInfo(105)
        UsrSize.HeaderText = xInfo(496)

        ' From here on the path buttons respond.
        FormLoaded = True
    End Sub
    Private Sub All_COPY_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Folder changes made with the path buttons become permanent only here; User_modified is
        ' raised only when a path really changed.
        If DefPath <> tmpDefPath Then
            DefPath = tmpDefPath
            User_modified = True
        End If
        If UsrPath <> tmpUsrPath Then
            UsrPath = tmpUsrPath
            User_modified = True
        End If
        FormLoaded = False
        psw = prev_psw
    End Sub
    '**************************************** Path laden ***********************************************************
    Private Sub CmdDefPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDefPath.Click
        On Error Resume Next
        If FormLoaded Then
            With FolderBrowserDialog
                .RootFolder = Environment.SpecialFolder.MyComputer
                .SelectedPath = LbDefPath.Text
                .ShowNewFolderButton = False

                'Show the FolderBrowserDialog.
                If .ShowDialog() = DialogResult.OK Then
                    ' A cancelled dialog leaves the path and the listing as they were.
                    tmpDefPath = CreatePath(.SelectedPath)
                    LbDefPath.Text = tmpDefPath
                    Refresh_DefFiles()
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Works like CmdDefPath_Click, for the user folder and its grid.
    ''' </summary>
    Private Sub CmdUsrPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUsrPath.Click
        On Error Resume Next
        If FormLoaded Then
            With FolderBrowserDialog
                .RootFolder = Environment.SpecialFolder.MyComputer
                .SelectedPath = LbUsrPath.Text
                .ShowNewFolderButton = False

                'Show the FolderBrowserDialog.
                If .ShowDialog() = DialogResult.OK Then
                    tmpUsrPath = CreatePath(.SelectedPath)
                    LbUsrPath.Text = tmpUsrPath
                    Refresh_ExpFiles()
                End If
            End With
        End If
    End Sub
    Private Sub Init_fgDefFiles()
        On Error Resume Next
        Dim x As Double
        With FgDefFiles
            ' Column widths are scaled from a 651-unit layout. Example: a grid 800 wide gives x of
            ' about 1.229 and widths 499, 147 and 123.
            x = .Width / 651
            .Columns(0).Width = CInt(406 * x) '.symbol
            .Columns(1).Width = CInt(120 * x) '.date
            .Columns(2).Width = CInt(100 * x) '.size
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = True
        End With
        ' Cleared so that the first selection the grid makes by itself after filling is undone by
        ' FgDefFiles_SelectionChanged.
        fgDefSelection = False
    End Sub
    Private Sub Init_fgUsrFiles()
        On Error Resume Next
        Dim x As Double
        With FgUsrFiles
            x = .Width / 651
            .Columns(0).Width = CInt(406 * x) '.symbol
            .Columns(1).Width = CInt(120 * x) '.date
            .Columns(2).Width = CInt(100 * x) '.size
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = True
        End With
        ' Same reason as in Init_fgDefFiles, for FgUsrFiles_SelectionChanged.
        fgUsrSelection = False
    End Sub
    '******************************************** Datei Anzeige **********************************************************
    Private Sub Refresh_DefFiles()
        ' GetFiles throws when the folder is missing; there is no handler here, so the caller's
        ' error handling decides what happens.
        Dim dir As New System.IO.DirectoryInfo(tmpDefPath)
        Dim f As System.IO.FileInfo
        Dim i As Integer = 0
        Dim row As Integer
        Dim pat As String = "*.*"
        With FgDefFiles
            .SuspendLayout()
            .Rows.Clear()
            ' Name gets two leading spaces, which Copy_Files trims before building paths; the date
            ' uses the short pattern of InfoCi; the size is in units of 1000 bytes. Under 1000
            ' bytes three decimals show, e.g. 512 bytes gives 0.512; above that the value is
            ' rounded to a whole number, e.g. 1500 bytes gives 2, and with Math.Round's
            ' round-half-to-even 2500 bytes gives 2 as well.
            For Each f In dir.GetFiles(pat)
                ' A file that fails here is skipped and not counted in i.
                Try
                    .Rows.Add(1)
                    row = .Rows.Count - 1
                    .Rows(row).Height = row_height
                    .Rows(row).Cells(0).Value = "  " & f.Name
                    .Rows(row).Cells(1).Value = f.LastWriteTime.ToString("d", InfoCi)
                    If f.Length < 1000 Then
                        .Rows(row).Cells(2).Value = FormatNumber(f.Length / 1000, 3, , , TriState.True) & " " & xInfo(618) & " "
                    Else
                        .Rows(row).Cells(2).Value = FormatNumber(Math.Round(f.Length / 1000), 0, , , TriState.True) & " " & xInfo(618) & " "
                    End If

                    i += 1
                Catch ex As Exception
                End Try
            Next

            ' Newest first; FgDefFiles_SortCompare supplies the order by parsing the date column.
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Descending)
            .ResumeLayout()
            .Visible = True
            .ClearSelection()
        End With

        LbDefFiles.Text = CStr(i)
        ' The flag is set only if the grid still has a current cell; without one the next
        ' selection change is undone as automatic.
        fgDefSelection = FgDefFiles.CurrentCell IsNot Nothing
    End Sub
    Private Sub FgDefFiles_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles FgDefFiles.SortCompare
        On Error Resume Next
        ' Only date and size are compared here; for the name column Handled stays false and the
        ' grid's own comparison applies. If either value is missing or empty, Handled is still set
        ' without a SortResult being assigned, and under On Error Resume Next a failed parse falls
        ' through the same way.
        If e.Column.Index > 0 Then
            If Not e.CellValue1 Is Nothing And Not e.CellValue2 Is Nothing Then
                If e.CellValue1.ToString <> "" And e.CellValue2.ToString <> "" Then
                    Select Case e.Column.Index
                        Case 0  '****** symbol
                            e.SortResult = String.Compare(e.CellValue1.ToString, e.CellValue2.ToString)
                        Case 1
                            ' Dates are parsed with InfoCi, the same culture used to write them,
                            ' so the short date text reads back.
                            Dim dataD1 As DateTime = DateTime.Parse(e.CellValue1.ToString, InfoCi)
                            Dim dataD2 As DateTime = DateTime.Parse(e.CellValue2.ToString, InfoCi)
                            Dim erg As Integer = 0   ' equ
                            If dataD1.Ticks > dataD2.Ticks Then erg = 1
                            If dataD1.Ticks < dataD2.Ticks Then erg = -1
                            e.SortResult = erg
                        Case 2
                            ' The unit text is removed and the rest converted with CDec, so 0.512
                            ' sorts below 2.
                            Dim dat1 As String = Replace(e.CellValue1.ToString, xInfo(618), "")
                            Dim dat2 As String = Replace(e.CellValue2.ToString, xInfo(618), "")
                            e.SortResult = Decimal.Compare(CDec(dat1), CDec(dat2))
                        Case Else
                    End Select
                End If
            End If

            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same comparison as FgDefFiles_SortCompare, for the user grid.
    ''' </summary>
    Private Sub FgUsrFiles_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles FgUsrFiles.SortCompare
        On Error Resume Next
        If e.Column.Index > 0 Then
            If Not e.CellValue1 Is Nothing And Not e.CellValue2 Is Nothing Then
                If e.CellValue1.ToString <> "" And e.CellValue2.ToString <> "" Then
                    Select Case e.Column.Index
                        Case 0  '****** symbol
                            e.SortResult = String.Compare(e.CellValue1.ToString, e.CellValue2.ToString)
                        Case 1
                            Dim dataD1 As DateTime = DateTime.Parse(e.CellValue1.ToString, InfoCi)
                            Dim dataD2 As DateTime = DateTime.Parse(e.CellValue2.ToString, InfoCi)
                            Dim erg As Integer = 0   ' equ
                            If dataD1.Ticks > dataD2.Ticks Then erg = 1
                            If dataD1.Ticks < dataD2.Ticks Then erg = -1
                            e.SortResult = erg
                        Case 2
                            Dim dat1 As String = Replace(e.CellValue1.ToString, xInfo(618), "")
                            Dim dat2 As String = Replace(e.CellValue2.ToString, xInfo(618), "")
                            e.SortResult = Decimal.Compare(CDec(dat1), CDec(dat2))
                        Case Else
                    End Select
                End If
            End If

            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same listing as Refresh_DefFiles, for tmpUsrPath into FgUsrFiles.
    ''' </summary>
    Private Sub Refresh_ExpFiles()
        Dim dir As New System.IO.DirectoryInfo(tmpUsrPath)
        Dim f As System.IO.FileInfo
        Dim i As Integer
        Dim multiselect As Boolean = False
        i = 0
        Dim row As Integer
        Dim pat As String = "*.*"
        With FgUsrFiles
            .SuspendLayout()
            .Rows.Clear()
            For Each f In dir.GetFiles(pat)
                Try
                    .Rows.Add(1)
                    row = .Rows.Count - 1
                    .Rows(row).Height = row_height
                    .Rows(row).Cells(0).Value = "  " & f.Name
                    .Rows(row).Cells(1).Value = f.LastWriteTime.ToString("d", InfoCi)
                    If f.Length < 1000 Then
                        .Rows(row).Cells(2).Value = FormatNumber(f.Length / 1000, 3, , , TriState.True) & " " & xInfo(618) & " "
                    Else
                        .Rows(row).Cells(2).Value = FormatNumber(Math.Round(f.Length / 1000), 0, , , TriState.True) & " " & xInfo(618) & " "
                    End If

                    i += 1
                Catch ex As Exception
                End Try
            Next

            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Descending)
            .ResumeLayout()
            .Visible = True
            .ClearSelection()
        End With

        LbUsrFiles.Text = CStr(i)
        fgUsrSelection = FgUsrFiles.CurrentCell IsNot Nothing
    End Sub
    Private Sub FgDefFiles_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgDefFiles.SelectionChanged
        ' A change is kept as the user's choice while fgDefSelection is set. A refresh sets it only
        ' when the grid already has a current cell; otherwise the first change is treated as
        ' automatic and undone, and sets the flag.
        If Not fgDefSelection Then
            fgDefSelection = True
            FgDefFiles.ClearSelection()
            Exit Sub
        End If
        '******** FgUsr
        If fgUsrSelection Then
            fgUsrSelection = False
            FgUsrFiles.ClearSelection()
        End If
    End Sub
    Private Sub FgUsrFiles_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgUsrFiles.SelectionChanged
        ' Mirror of FgDefFiles_SelectionChanged: a change with the flag unset is undone, later
        ' ones clear the default grid.
        If Not fgUsrSelection Then
            fgUsrSelection = True
            FgUsrFiles.ClearSelection()
            Exit Sub
        End If
        '******** FgDef
        If fgDefSelection Then
            fgDefSelection = False
            FgDefFiles.ClearSelection()
        End If
    End Sub

    '********************************************** Ende zurück zu KSV **********************************************
    Protected Overrides Sub OnKeyDown(ByVal kea As KeyEventArgs)
        ' Escape closes the form, which runs FormClosing and so saves changed paths; other keys do
        ' nothing here.
        On Error Resume Next
        Select Case kea.KeyCode
            Case System.Windows.Forms.Keys.Escape
                Me.Close()

            Case Else
        End Select
    End Sub
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub CmdUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUser.Click
        ' Rows selected in the default grid go from tmpDefPath to tmpUsrPath.
        Copy_Files(tmpDefPath, tmpUsrPath, FgDefFiles)
    End Sub
    Private Sub CmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdImport.Click
        ' The reverse direction: rows selected in the user grid go into the default folder.
        Copy_Files(tmpUsrPath, tmpDefPath, FgUsrFiles)
    End Sub

    ''' <summary>
    ''' Runs two passes over the selected rows: the first counts existing source files (cnt) and
    ''' those already at the destination (cnt_alt), the second copies, asking before each overwrite.
    ''' Both grids are refreshed afterwards, whatever the outcome of the loop.
    ''' </summary>
    Private Sub Copy_Files(ByVal source_path As String, ByVal dest_path As String, ByRef fg As DataGridView)
        Dim dest_file As String
        Dim source_file As String
        Dim wert As String
        Dim info_neu As String = ""
        Dim info_alt As String = ""
        Dim sf As System.IO.FileInfo
        Dim cnt As Integer = 0
        Dim cnt_alt As Integer = 0
        Dim All As Boolean = False
        Dim msg As String

        Dim selectedRows As DataGridViewSelectedRowCollection
        Dim row As DataGridViewRow

        Try
            copy_cnt = 0
            selectedRows = fg.SelectedRows

            ' Determine whether there are any selected rows.
            If selectedRows.Count > 0 Then
                ' Nothing is copied unless the user first confirms the destination folder.
                If All_MsgBox(xInfo(98) & ControlChars.CrLf & dest_path, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, xInfo(93)) = MsgBoxResult.Ok Then
                    For Each row In selectedRows
                        If row.Cells(0).Value IsNot Nothing Then
                            ' The path is joined straight to the trimmed name, so source_path and
                            ' dest_path must end with a separator for these to be file paths.
                            source_file = source_path & row.Cells(0).Value.ToString.Trim
                            If System.IO.File.Exists(source_file) Then
                                cnt += 1
                                dest_file = dest_path & row.Cells(0).Value.ToString.Trim
                                If System.IO.File.Exists(dest_file) Then cnt_alt += 1
                            End If
                        End If
                    Next

                    For Each row In selectedRows
                        If row.Cells(0).Value IsNot Nothing Then
                            wert = row.Cells(0).Value.ToString.Trim
                            source_file = source_path & wert
                            If System.IO.File.Exists(source_file) Then
                                dest_file = dest_path & row.Cells(0).Value.ToString.Trim
                                If row.Cells(1).Value IsNot Nothing Then info_neu = row.Cells(1).Value.ToString.Trim & "   "
                                If row.Cells(2).Value IsNot Nothing Then info_neu &= row.Cells(2).Value.ToString.Trim
                                ' Once All is set, existing files are overwritten without asking.
                                If System.IO.File.Exists(dest_file) And Not All Then
                                    sf = New System.IO.FileInfo(dest_file)
                                    info_alt = sf.LastWriteTime.ToString("d", InfoCi) & "   "
                                    info_alt = info_alt & FormatNumber(Math.Round(sf.Length / 1000), 0, , , TriState.True) & " " & xInfo(618) & " "

                                    msg = xInfo(444) & ":" & ControlChars.CrLf & dest_file & ControlChars.CrLf & info_alt & ControlChars.CrLf & ControlChars.CrLf    '  file already exist
                                    msg &= ControlChars.CrLf & source_file & ControlChars.CrLf & info_neu
                                    ' OkCancel (1) combined with AbortRetryIgnore (2) gives the
                                    ' value of YesNoCancel (3), which is why the answers handled
                                    ' are Yes and No.
                                    Select Case All_MsgBox(msg, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore, xInfo(93))
                                        Case MsgBoxResult.Yes
                                            ' cnt_alt counts conflicts still ahead. Example: three
                                            ' existing files; the first Yes asks about all (3),
                                            ' and answering Yes sets All so the other two are
                                            ' overwritten silently; answering No leaves cnt_alt at
                                            ' 2 and the next conflict asks again. For the last
                                            ' conflict the question is not asked.
                                            If cnt_alt > 1 Then
                                                msg = xInfo(348) & "(" & cnt_alt & ")"
                                                All = MsgBox(msg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, xInfo(93)) = MsgBoxResult.Yes      '  alle überschreiben
                                            End If
                                            LbCopy.Text = xInfo(96) & " " & (copy_cnt + 1) & " / " & cnt & ":  " & wert   '   copying
                                            Me.Refresh()
                                            DoCopy(source_file, dest_file)
                                            cnt_alt -= 1
                                        Case MsgBoxResult.No
                                            cnt_alt -= 1
                                        Case Else
                                            ' Cancel or any other answer leaves the loop but still
                                            ' refreshes both grids and reports what was copied so
                                            ' far.
                                            GoTo ending
                                    End Select
                                Else
                                    LbCopy.Text = xInfo(96) & " " & (copy_cnt + 1) & " / " & cnt & ":  " & wert   '   copying
                                    Me.Refresh()
                                    DoCopy(source_file, dest_file)
                                End If
                            End If
                        End If
                    Next
ending:
                    ' Both grids are reloaded because either folder may have changed and the old
                    ' rows no longer match.
                    Refresh_DefFiles()
                    Refresh_ExpFiles()
                    '*************************************** Meldung über copy gesamt ***************************************************************************
                    If copy_cnt > 0 Then All_MsgBox(copy_cnt & "  " & xInfo(92), MsgBoxStyle.Information, xInfo(93)) '  "ausgewählte Dateien kopiert"
                End If
            Else
                All_MsgBox(xInfo(467), MsgBoxStyle.Information, xInfo(93)) '  "keine Daten ausgewählt"
            End If

        Catch ex As Exception
            ' An error outside DoCopy, such as from listing a folder, ends the run with one
            ' message; copy errors are reported inside DoCopy and the loop goes on.
            Error_Message(xInfo(95))
        End Try
    End Sub
    ''' <summary>
    ''' Copies one file with the wait cursor shown and counts it in copy_cnt only on success.
    ''' </summary>
    Private Sub DoCopy(ByVal source_file As String, ByVal dest_file As String)
        Try
            Application.UseWaitCursor = True
            ' DoEvents lets the wait cursor and the progress text appear before the copy blocks
            ' the thread.
            Application.DoEvents()
            ' Overwrite is allowed because the caller has already asked about existing files or
            ' found none.
            System.IO.File.Copy(source_file, dest_file, True)
            copy_cnt += 1
        Catch ex As Exception
            Application.UseWaitCursor = False
            Error_Message(xInfo(95))
        Finally
            ' Always resets the cursor and clears the progress line, whether the copy worked or
            ' not.
            Application.UseWaitCursor = False
            LbCopy.Text = ""
            Me.Refresh()
        End Try
    End Sub
    '***************************************************************************************************************************** 
    Private Sub PnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        ' Dragging PnlMe moves the form only when the shared movable flag is set.
        If Not movable Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub
    Private Sub PnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If Not movable Then Exit Sub

        Select Case MouseButton
            Case Windows.Forms.MouseButtons.Left

                ' Example: grabbed at (30, 10) inside PnlMe with the cursor at screen (500, 200),
                ' the form goes to Left 470, Top 190.
                Me.Top = Cursor.Position.Y - CurrentPosition.Y
                Me.Left = Cursor.Position.X - CurrentPosition.X

            Case Windows.Forms.MouseButtons.None

                Exit Sub
        End Select
    End Sub
    Private Sub PnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If Not movable Then Exit Sub
        MouseButton = MouseButtons.None
    End Sub
    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        ' Image 1 is shown while the mouse is over the exit button, image 0 otherwise.
        CmdExit.ImageIndex = 1
    End Sub
    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub
End Class
