' A custom save-file dialog that reads its title, file name, starting folder and filter from the
' shared sSave object, lists matching files in a grid, and lets the user change folder or type a
' name. Saving checks the typed name, forces sSave.DefaultExt onto it, asks before overwriting,
' then writes the full path back to sSave.FileName and sets sSave.ok before closing. The shared
' psw value is saved on load, set to 1070 while the form is open, and restored on closing. The
' title panel drags the form when movable is set.
Option Strict On
Option Explicit On

Public Class ALL_SAVE

    ''' <summary>
    ''' The cursor offset inside PnlMe at mouse-down, and the button held, so MouseMove knows
    ''' whether a drag is active and where the grab point is.
    ''' </summary>
    Private CurrentPosition As New Point
    Private MouseButton As MouseButtons = MouseButtons.None

    ''' <summary>
    ''' Keeps psw as it was before load so FormClosing can put it back.
    ''' </summary>
    Private prev_psw As Integer
    ''' <summary>
    ''' tmpPath is the folder the grid lists and the prefix that Save_File joins the chosen name to.
    ''' </summary>
    Private tmpPath As String
    Private tmpFile As String
    Private tmpFileWithoutExtension As String
    Private tmpPathFile As String

    ''' <summary>
    ''' Set true only at the end of Load and false on closing, so CmdDefPath does nothing while the
    ''' form is not fully set up.
    ''' </summary>
    Private FormLoaded As Boolean = False

    Private Sub All_SAVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' With On Error Resume Next, any setup step that fails is skipped and loading continues.
        On Error Resume Next
        prev_psw = psw
        psw = 1070
        FormLoaded = False

        Me.Top = MaxTop
        Me.Left = MainRight - Me.Width
        Me.Height = MaxHeight

        ' Stretches the grid from its top down to the bottom of the client area.
        FgFiles.Height = DisplayRectangle.Height - FgFiles.Top

        Me.BackColor = cFileForm
        Init_Panel_Color(PnlMe, cFileMe, cFileMeEnd, 4)
        Init_Panel_Color(PnlCmd, cFileCmds, cFileMe, 6)

        CmdExit.Left = PnlMe.Width - CmdExit.Width - 6
        CmdExit.Visible = True


        LbMe.Text = sSave.Title
        tmpFile = sSave.FileName
        tmpFileWithoutExtension = Get_File_without_extension(tmpFile)
        tmpPath = sSave.InitialDirectory
        ' An empty InitialDirectory falls back to myPath.
        If tmpPath = "" Then tmpPath = myPath
        ' Reset here so closing by Exit or Escape reports no save; only Save_File sets it back to
        ' true.
        sSave.ok = False

        LbDefPath.Text = tmpPath
        TxtFilename.Text = tmpFileWithoutExtension

        Init_fgFiles()
        Me.Refresh()
        Refresh_fgFiles()

        ToolTip1.SetToolTip(CmdSave, xInfo(457))
        ToolTip1.SetToolTip(CmdDefPath, xInfo(57))

        CfgFilename.HeaderText = xInfo(191)
        Fgdate.HeaderText = xInfo(105)
        CfgProduct.HeaderText = xInfo(496)

        FormLoaded = True
        FgFiles.Focus()
    End Sub

    Private Sub All_SAVE_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        FormLoaded = False

        psw = prev_psw
    End Sub

    Private Sub CmdDefPath_Click(sender As System.Object, e As System.EventArgs) Handles CmdDefPath.Click

        On Error Resume Next

        If FormLoaded Then

            With FolderBrowserDialog
                .Description = xInfo(462)
                .RootFolder = Environment.SpecialFolder.MyComputer
                .SelectedPath = LbDefPath.Text
                .ShowNewFolderButton = False

                If .ShowDialog() = DialogResult.OK Then
                    ' The chosen folder goes through CreatePath before it becomes tmpPath, and the
                    ' grid is reloaded from it.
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
            ' The column widths are designed for a 600 px grid and scaled by r; a 900 px grid
            ' gives r = 1.5 and widths 540, 180 and 150.
            Dim r As Double = .Width / 600 ' grid width modification rason
            .Columns(0).Width = CInt(360 * r)
            .Columns(1).Width = CInt(120 * r)
            .Columns(2).Width = CInt(100 * r)

            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False

        End With
    End Sub
    Private Sub Refresh_fgFiles()

        Dim di As IO.DirectoryInfo = New IO.DirectoryInfo(tmpPath)

        Dim rowIdx As Integer, idx_selected As Integer
        Dim fi As IO.FileInfo

        With FgFiles
            .SuspendLayout()
            .Rows.Clear()

            ' Starts empty so that a failing GetFiles shows its message and leaves the grid with
            ' no rows instead of stopping.
            Dim aryFi As IO.FileInfo() = {}
            Try
                aryFi = di.GetFiles(sSave.Filter)
            Catch ex As Exception
                All_MsgBox(ex.Message, MsgBoxStyle.Exclamation, "")
            End Try

            For Each fi In aryFi
                ' An error on one file ends that file's row setup without stopping the loop.
                Try
                    .Rows.Add(1)
                    rowIdx = .Rows.Count - 1
                    .Rows(rowIdx).Height = row_height
                    .Rows(rowIdx).Cells(0).Value = "  " & fi.Name
                    .Rows(rowIdx).Cells(1).Value = fi.LastWriteTime.ToString("d", InfoCi)

                    ' Sizes under 1000 bytes show three decimals of a thousand, e.g. 512 bytes
                    ' gives 0.512. Larger ones are rounded to whole thousands with grouping, e.g.
                    ' 1234567 gives 1,235.
                    If fi.Length < 1000 Then
                        .Rows(rowIdx).Cells(2).Value = FormatNumber(fi.Length / 1000, 3, , , TriState.True) & " " & xInfo(618) & " "
                    Else
                        .Rows(rowIdx).Cells(2).Value = FormatNumber(Math.Round(fi.Length / 1000), 0, , , TriState.True) & " " & xInfo(618) & " "
                    End If
                Catch ex As Exception
                End Try

            Next

            ' Newest first by date; this sort runs through FgFiles_SortCompare.
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Descending)

            If .Rows.Count > 0 Then
                ' With no tmpFile, the first (newest) row is selected. Otherwise the row whose
                ' name matches is selected and scrolled to if it lies below the rows that fit in
                ' the grid's height.
                For idx_selected = 0 To .Rows.Count - 1
                    ' Cells hold the name with two leading spaces, so the match adds them to tmpFile.
                    If tmpFile = "" OrElse .Rows(idx_selected).Cells(0).Value.ToString = "  " & tmpFile Then
                        rowIdx = idx_selected
                        .Rows(rowIdx).Cells(0).Selected = True
                        If rowIdx > .Height \ row_height Then
                            .FirstDisplayedScrollingRowIndex = rowIdx
                        End If
                        Exit For
                    End If
                Next
            End If

            .ResumeLayout()
            .Visible = True
        End With
    End Sub

    Private Sub FgFiles_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles FgFiles.SortCompare

        On Error Resume Next

        ' Only the date and size columns are handled here; column 0 keeps the grid's own
        ' comparison. If either value is empty, SortResult stays 0 and the rows count as equal.
        If e.Column.Index > 0 Then
            If e.CellValue1 IsNot Nothing And e.CellValue2 IsNot Nothing Then

                If e.CellValue1.ToString <> "" And e.CellValue2.ToString <> "" Then

                    Select Case e.Column.Index
                        Case 0
                            e.SortResult = String.Compare(e.CellValue1.ToString, e.CellValue2.ToString)

                        Case 1
                            Dim Val1 As DateTime
                            ' Parses with InfoCi, the same culture the "d" format used when the
                            ' cell was filled, so the text reads back as the same date.
                            Val1 = Date.Parse(e.CellValue1.ToString, InfoCi)
                            Dim Val2 As DateTime
                            Val2 = Date.Parse(e.CellValue2.ToString, InfoCi)
                            Dim iret As Integer = 0
                            If Val1.Ticks > Val2.Ticks Then iret = 1
                            If Val1.Ticks < Val2.Ticks Then iret = -1
                            e.SortResult = iret

                        Case 2
                            Dim Val1 As String
                            ' Strips the unit text so the size compares as a number rather than as
                            ' text, e.g. 15 sorts below 120.
                            Val1 = Replace(e.CellValue1.ToString, xInfo(618), "")
                            Dim Val2 As String
                            Val2 = Replace(e.CellValue2.ToString, xInfo(618), "")
                            e.SortResult = Decimal.Compare(CDec(Val1), CDec(Val2))

                    End Select
                End If
            End If
            e.Handled = True
        End If

    End Sub

    Protected Overrides Sub OnKeyDown(ByVal kea As KeyEventArgs)

        On Error Resume Next

        ' Enter acts as the Save button and Escape closes without saving.
        Select Case kea.KeyCode

            Case Keys.Enter
                CmdSave_Click(CmdSave, New System.EventArgs)

            Case Keys.Escape
                Close()

            Case Else
                Exit Sub

        End Select
    End Sub

    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles CmdExit.Click
        Close()
    End Sub

    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        On Error Resume Next

        Dim s As String = TxtFilename.Text.Trim

        ' Names rejected by IsValidFileNameOrPath are refused. Otherwise any folder part and typed
        ' extension are dropped, e.g. "report.old" with DefaultExt "csv" becomes "report.csv".
        If Not IsValidFileNameOrPath(s) Then
            ' invalid filename
            MsgBox("'" + s + "'  " + xInfo(324), MsgBoxStyle.Information)
        Else
            ' force the extension ?
            s = IO.Path.GetFileNameWithoutExtension(s) + "." + sSave.DefaultExt

            ' filename has at least 1 character
            If s.Length > 4 Then
                ' With a three-letter extension, "a.csv" (5 characters) passes and ".csv" (4) is
                ' refused.
                Save_File(s)
            Else
                MsgBox("'" + s + "'  " + xInfo(324), MsgBoxStyle.Information)
            End If
        End If
        Me.Focus()

    End Sub

    Private Sub Save_File(ByVal newFile As String)

        Dim ok As Boolean = False
        Try
            Dim pathFile As String = tmpPath & newFile
            ' An existing file needs OK in the confirm box; Cancel leaves the dialog open for
            ' another name.
            If IO.File.Exists(pathFile) Then
                If All_MsgBox(xInfo(347) & "  '" & newFile & "' ?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, sSave.Title) = MsgBoxResult.Ok Then
                    ok = True
                End If
            Else
                ok = True
            End If
            If ok Then
                ' The result goes back only through sSave. Any exception is swallowed, leaving the
                ' form open with ok still false.
                sSave.FileName = pathFile
                sSave.ok = True
                Me.Close()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        ' Dragging is ignored entirely unless movable is set.
        If Not movable Then Exit Sub

        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub PnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove

        If Not movable Then Exit Sub

        Select Case MouseButton

            Case MouseButtons.Left
                ' The form follows the cursor minus the grab offset, so the grabbed point stays
                ' under it. Grabbed at (20,10) with the cursor at (500,300), the form moves to
                ' Left 480, Top 290.
                Me.Top = Cursor.Position.Y - CurrentPosition.Y
                Me.Left = Cursor.Position.X - CurrentPosition.X
            Case MouseButtons.None
                Exit Sub
        End Select

    End Sub

    Private Sub PnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If Not movable Then Exit Sub

        ' Releasing the button ends the drag, so later moves over the panel do nothing.
        MouseButton = MouseButtons.None
    End Sub

    Private Sub CmdExit_MouseEnter(sender As Object, e As EventArgs) Handles CmdExit.MouseEnter
        ' Image 1 is the hover look of the exit button, and image 0 is restored on leave.
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(sender As Object, e As EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

End Class
