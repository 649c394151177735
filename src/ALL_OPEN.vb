''' <summary>
''' A file-open picker form that takes its title, start folder, file name and filter from sOpen and
''' lists the matching files in the FgFiles grid, newest first. If the folder fails CheckPath it
''' falls back to myPath. A row can be chosen with Enter, a double-click or CmdOpen, and each of
''' these goes through Open_File. Open_File returns the full path in sOpen.FileName, sets sOpen.ok
''' and closes the form. The shared psw value is set to 1060 while the form is open and restored on
''' closing. Dragging the header panel moves the form only while movable is set.
''' </summary>
Public Class ALL_OPEN

    Dim CurrentPosition As Point = New Point
    Dim MouseButton As Windows.Forms.MouseButtons = Windows.Forms.MouseButtons.None
    ''' <summary>
    ''' Holds the psw value found on load so FormClosing can put it back.
    ''' </summary>
    Dim prev_psw As Integer

    ''' <summary>
    ''' Full paths are built as tmpPath &amp; tmpFile with no separator added, so tmpPath must
    ''' already end with one.
    ''' </summary>
    Dim tmpPath, tmpFile, tmpPathFile, tmpFileWithoutExtension As String
    ''' <summary>
    ''' hh is the number of whole rows that fit under the grid header, and row_height divides the
    ''' remaining height evenly among those rows.
    ''' </summary>
    Private row_height As Integer
    Private hh As Integer
    ''' <summary>
    ''' Stays False until load has finished, so the folder button does nothing during setup.
    ''' </summary>
    Private FormLoaded As Boolean = False


    Private Sub All_OPEN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        prev_psw = psw
        psw = 1060

        FormLoaded = False

        Top = 0.005 * MScreen.Height
        Left = MainRight - Me.Width
        Height = MaxHeight
        FgFiles.Height = Me.DisplayRectangle.Height - PnlMe.Height - CmdOpen.Top
        ' Example: with a grid 600 high, a 24-pixel header and layer_height 25, hh = 576 \ 25 = 23
        ' and row_height = 576 / 23 ≈ 25.04, which is stored as 25.
        hh = (FgFiles.Height - FgFiles.ColumnHeadersHeight) \ layer_height
        row_height = (FgFiles.Height - FgFiles.ColumnHeadersHeight) / hh
        BackColor = cFileForm

        Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4)
        Init_Panel_Color(PnlCmd, cSettCmds, cSettMe, 6)

        LbMe.Text = sOpen.Title
        tmpFile = sOpen.FileName
        tmpFileWithoutExtension = Get_File_without_extension(tmpFile)

        tmpPath = sOpen.InitialDirectory
        ' Reset so the caller sees False unless Open_File later accepts a file.
        sOpen.ok = False
        If Not CheckPath(tmpPath) Then tmpPath = myPath
        LbDefPath.Text = tmpPath

        tmpFile = Get_FileName(tmpFile)
        tmpPathFile = tmpPath & tmpFile
        ' A name that does not exist in the folder is cleared, which makes Refresh_fgFiles select
        ' the first row instead.
        If Not CheckFile(tmpPathFile) Then tmpFile = ""

        ' Columns are sized before the rows are filled.
        Init_fgFiles()
        Refresh()
        Refresh_fgFiles()

        ToolTip1.SetToolTip(CmdOpen, xInfo(341))
        ToolTip1.SetToolTip(CmdPath, xInfo(57))
        'colonne
        CfgFilename.HeaderText = xInfo(191)
        Fgdate.HeaderText = xInfo(105)
        CfgProduct.HeaderText = xInfo(496)

        FormLoaded = True

    End Sub

    Private Sub All_OPEN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FormLoaded = False
        psw = prev_psw
    End Sub

    Private Sub CmdDefPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPath.Click
        On Error Resume Next

        ' Ignores clicks that arrive before load has completed.
        If FormLoaded Then
            With K_MAIN.FolderBrowserDialog
                .Description = xInfo(279)
                .RootFolder = Environment.SpecialFolder.MyComputer
                .SelectedPath = LbDefPath.Text
                .ShowNewFolderButton = False
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The chosen folder, as returned by CreatePath, becomes the folder that the
                    ' grid is reloaded from.
                    tmpPath = CreatePath(.SelectedPath)
                    LbDefPath.Text = tmpPath
                    Refresh_fgFiles()
                End If
            End With
        End If
    End Sub
    Private Sub Init_fgFiles()
        On Error Resume Next

        With FgFiles
            ' Column widths are scaled from a 651-pixel layout: at width 651 they are 406/120/100,
            ' and at width 1302 they are 812/240/200.
            Dim dr As Double = .Width / 651.0
            .Columns.Item(0).Width = 406 * dr
            .Columns.Item(1).Width = 120 * dr
            .Columns.Item(2).Width = 100 * dr

            .Columns.Item(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns.Item(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from tmpPath, using sOpen.Filter as the GetFiles pattern. Names are stored
    ''' with two leading spaces, which Open_File trims off and the selection loop matches against.
    ''' </summary>
    Private Sub Refresh_fgFiles()

        Dim dd As New IO.DirectoryInfo(tmpPath)
        Dim nextFile As IO.FileInfo
        Dim countfile, r_file As Integer
        Dim row As Integer
        Dim pattern As String = sOpen.Filter
        countfile = 0

        Try
            With FgFiles
                .SuspendLayout()
                .Rows.Clear()

                For Each nextFile In dd.GetFiles(pattern)
                    ' A file that fails while its row is being filled is skipped, and the listing
                    ' continues.
                    Try
                        .Rows.Add(1)
                        row = .Rows.Count - 1

                        .Rows(row).Height = row_height

                        .Rows(row).Cells(0).Value = "  " & nextFile.Name
                        .Rows(row).Cells(1).Value = nextFile.LastWriteTime.ToString("d", InfoCi)
                        ' Sizes are shown in thousands of bytes: 512 bytes shows as 0.512 with
                        ' three decimals, and 15600 bytes is rounded to 16.
                        If nextFile.Length < 1000 Then
                            .Rows(row).Cells(2).Value = _
                            FormatNumber(nextFile.Length / 1000, 3, , , True) & " " & xInfo(618) & " "
                        Else
                            .Rows(row).Cells(2).Value = _
                            FormatNumber(Math.Round(nextFile.Length / 1000), 0, , , True) & " " & xInfo(618) & " "
                        End If

                        countfile += 1
                    Catch ex As Exception
                    End Try
                Next 'nextFile 

                ' Sorts on the date column newest first. The SortCompare handler parses the text
                ' back into dates for this.
                .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Descending)
                If .Rows.Count > 0 Then
                    For row = 0 To .Rows.Count - 1
                        ' An empty tmpFile matches the first row; otherwise the row whose padded
                        ' name equals the file is selected.
                        If tmpFile = "" OrElse .Rows(row).Cells(0).Value.ToString = "  " & tmpFile Then
                            r_file = row
                            .Rows(r_file).Cells(0).Selected = True
                            ' Scrolls only when the row lies past the visible rows: at height 600
                            ' and row_height 25, row 10 stays where it is, while row 30 becomes
                            ' the first displayed row.
                            If r_file <= (.Height \ row_height) Then Exit For
                            .FirstDisplayedScrollingRowIndex = r_file
                            Exit For
                        End If
                    Next
                End If

                .ResumeLayout()
                .Visible = True

            End With

        Catch ex As Exception
            ' Layout is resumed on failure as well, so the grid keeps drawing.
            FgFiles.ResumeLayout()
            All_MsgBox(ex.Message, MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    ''' <summary>
    ''' The date and size columns are compared by value rather than as text. Column 0 is not handled
    ''' here and keeps the grid's default sort. A pair with an empty or missing value is marked
    ''' handled without setting SortResult.
    ''' </summary>
    Private Sub FgFiles_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles FgFiles.SortCompare
        On Error Resume Next

        If e.Column.Index > 0 Then
            If Not e.CellValue1 Is Nothing And Not e.CellValue2 Is Nothing Then
                If e.CellValue1.ToString <> vbNullString And e.CellValue2.ToString <> vbNullString Then
                    Select Case e.Column.Index
                        Case 0
                            e.SortResult = String.Compare(e.CellValue1.ToString, e.CellValue2.ToString)
                        Case 1
                            ' Parsed with InfoCi, the same culture Refresh_fgFiles used with the
                            ' "d" format, so the text converts back to the same day.
                            Dim d1 As Date = Date.Parse(e.CellValue1.ToString, InfoCi)
                            Dim d2 As Date = Date.Parse(e.CellValue2.ToString, InfoCi)
                            Dim result As Integer = 0
                            If d1.Ticks > d2.Ticks Then result = 1
                            If d1.Ticks < d2.Ticks Then result = -1
                            e.SortResult = result
                        Case 2
                            ' The unit text from xInfo(618) is removed so that CDec receives only
                            ' the formatted number.
                            Dim ns1 As String = Replace(e.CellValue1.ToString, xInfo(618), "", 1, -1, CompareMethod.Binary)
                            Dim ns2 As String = Replace(e.CellValue2.ToString, xInfo(618), "", 1, -1, CompareMethod.Binary)
                            e.SortResult = Decimal.Compare(CDec(ns1), CDec(ns2))
                    End Select
                End If
            End If
            ' Set for the date and size columns so the grid uses SortResult instead of its own
            ' text comparison.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter opens the current row and Escape closes the form without a choice.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal kea As KeyEventArgs)
        On Error Resume Next

        Select Case kea.KeyCode
            Case Keys.Enter
                Open_File(FgFiles.CurrentRow.Index)
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

#Region "button click"

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub CmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOpen.Click
        On Error Resume Next

        ' If no row is current, a message is shown instead of opening a file.
        If FgFiles.CurrentRow IsNot Nothing Then
            Open_File(FgFiles.CurrentRow.Index)
        Else
            All_MsgBox(xInfo(465), MsgBoxStyle.Information, "")
        End If
    End Sub
#End Region

#Region "file gauge"
    Private Sub FgFiles_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FgFiles.CellDoubleClick
        On Error Resume Next

        If FgFiles.RowCount = 0 Then Exit Sub
        ' A double-click on the header gives RowIndex -1, so it is ignored.
        If e.RowIndex >= 0 Then
            Open_File(e.RowIndex)
        End If

    End Sub
    Private Sub Open_File(ByVal rr As Integer)

        Dim myTotVal As Boolean = False

        Try
            If FgFiles.Rows(rr).Cells(0).Value IsNot Nothing Then
                ' Trim removes the two-space padding added in Refresh_fgFiles.
                tmpFile = FgFiles.Rows(rr).Cells(0).Value.ToString.Trim
                tmpPathFile = tmpPath & tmpFile
                If IO.File.Exists(tmpPathFile) Then
                    ' KEYFILE.DAT is refused in any letter case, and the form stays open.
                    If tmpFile.ToUpper = "KEYFILE.DAT" Then
                        All_MsgBox(xInfo(269), MsgBoxStyle.Information, "")
                    Else
                        ' The choice goes back to the caller only through sOpen.
                        sOpen.FileName = tmpPathFile
                        sOpen.ok = True
                        Me.Close()
                    End If
                Else
                    ' A file that disappeared after listing is reported with its full path.
                    All_MsgBox(xInfo(194) & ":  " & vbCrLf & tmpPathFile, MsgBoxStyle.Information, "")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "movable form"
    Private Sub PnlMe_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        If Not movable Then Exit Sub
        ' Stores the cursor's offset within the panel, which the drag uses as the grab point.
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub PnlMe_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If Not movable Then Exit Sub
        Select Case MouseButton
            Case Windows.Forms.MouseButtons.Left
                ' The form's corner follows the screen cursor minus the stored offset, so the grab
                ' point stays under the pointer.
                Me.Top = Cursor.Position.Y - (CurrentPosition.Y)
                Me.Left = Cursor.Position.X - (CurrentPosition.X)
            Case Windows.Forms.MouseButtons.None
                Exit Sub
        End Select
    End Sub

    Private Sub PnlMe_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If Not movable Then Exit Sub
        ' Clearing the button ends the drag.
        MouseButton = Windows.Forms.MouseButtons.None
    End Sub
#End Region
#Region "closing button"

    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        ' Image 1 is shown while hovering and image 0 otherwise.
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub
#End Region
End Class
