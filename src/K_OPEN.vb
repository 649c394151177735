' Lists the data files of one folder in a grid and loads the one the user picks. On load the form
' saves and replaces K_GBL.psw, sizes itself to the screen, takes its start folder and file from
' K_USER and picks the file-type option from the data already loaded, then fills the grid through
' Refresh_fgFiles. Refresh_fgFiles reads a name from each file's header for the third column,
' sorts the rows newest first and reselects the remembered file. Enter, a double click and the
' open button all lead to Open_File, which tries two readers, stores the chosen path in K_USER and
' closes with OK.
Imports System.IO

Public Class K_OPEN

    ''' <summary>
    ''' CurrentPosition and MouseButton hold the drag state used by the PnlMe mouse handlers to move
    ''' the form.
    ''' </summary>
    Private CurrentPosition As New Point
    Private MouseButton As New MouseButtons

    ''' <summary>
    ''' Holds the K_GBL.psw value from before the form opened; FormClosing puts it back.
    ''' </summary>
    Private prev_psw As Integer
    Private tmpPath As String
    Private tmpFile As String
    Private tmpPathFile As String
    Private tmpFileWithoutExtension As String
    ''' <summary>
    ''' row_height and hh are set once in Load; Refresh_fgFiles uses row_height to decide whether
    ''' the selected row needs scrolling into view.
    ''' </summary>
    Private row_height As Integer
    Private hh As Integer

    ''' <summary>
    ''' Stays False until Load ends, so the CheckedChanged and folder handlers do nothing while Load
    ''' sets the controls.
    ''' </summary>
    Dim FormLoaded As Boolean = False

    Private Sub K_OPEN_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Any failing step in Load is skipped and the next one runs, so a missing setting does not
        ' stop the form from opening.
        On Error Resume Next

        ' The old value is saved before psw is set to 80 so that FormClosing can restore it.
        prev_psw = K_GBL.psw
        K_GBL.psw = 80
        FormLoaded = False

        Me.Top = 0.005 * ALL_GBL.MScreen.Height
        Me.Left = ALL_GBL.MainRight - Me.Width
        Me.Height = ALL_GBL.MaxHeight
        FgFiles.Height = Me.DisplayRectangle.Height - PnlMe.Height - CmdOpen.Top
        ' hh is how many whole rows of layer_height fit below the header, and row_height spreads
        ' that space evenly; e.g. 480 free pixels with layer_height 25 gives hh = 19 and
        ' row_height = CInt(480 / 19) = 25.
        hh = (FgFiles.Height - FgFiles.ColumnHeadersHeight) \ ALL_GBL.layer_height
        row_height = CInt((FgFiles.Height - FgFiles.ColumnHeadersHeight) / hh)

        Me.BackColor = ALL_GBL.cFileForm
        ALL_GBL.Init_Panel_Color(PnlMe, ALL_GBL.cFileMe, ALL_GBL.cFileMeEnd, 4)
        ALL_GBL.Init_Panel_Color(PnlCmd, ALL_GBL.cFileCmds, ALL_GBL.cFileMe, 6)

        tmpFile = K_USER.DefFile
        tmpPath = K_USER.DefPath
        If tmpPath = "" Then tmpPath = ALL_GBL.myPath
        ' Path and file are joined by plain concatenation, so tmpPath must already end with a
        ' separator.
        tmpPathFile = tmpPath & tmpFile
        ' If tmpFile is empty, Refresh_fgFiles matches every row, so the newest file
        ' is preselected.
        If Not File.Exists(tmpPathFile) Then tmpFile = ""
        ' Fallback order for a missing folder is the KSEPDAT subfolder of myPath, then myPath
        ' itself after a message naming the missing folder.
        If Not Directory.Exists(tmpPath) Then
            If Directory.Exists(ALL_GBL.myPath & "KSEPDAT\") Then
                tmpPath = ALL_GBL.myPath & "KSEPDAT\"
            Else
                Call ALL_GBL.All_MsgBox(K_TRANS.xInfo(320) & vbCrLf & tmpPath,
                         vbInformation + vbOKOnly, ALL_GBL.sOpen.Title)
                tmpPath = ALL_GBL.myPath
            End If
        End If
        LbDefPath.Text = tmpPath

        ' Setting Checked here raises CheckedChanged, but FormLoaded is still False, so the only
        ' list fill during Load is the Refresh_fgFiles call below.
        If K_FILE_8.Kequipm.Vessel_type = 1 Then

            Opt_1m3.Checked = True

        Else

            If K_FILE_8.Kglobal.FileVersion < 7000 Then
                Opt_old.Checked = True
            Else
                Opt_K20.Checked = True
            End If

        End If

        ' Column widths must be set before the first fill.
        Init_fgFiles()
        Me.Refresh()
        Refresh_fgFiles()

        LbMe.Text = K_TRANS.xInfo(340)  ' open file

        ToolTip1.SetToolTip(CmdDefPath, K_TRANS.xInfo(279)) ' directory for MIKE-files 
        ToolTip1.SetToolTip(CmdOpen, K_TRANS.xInfo(341))    ' open file
        ToolTip1.SetToolTip(CmdDefPath, K_TRANS.xInfo(279)) ' directory for MIKE-files 

        Opt_K20.Text = K_TRANS.xInfo(4) & "  ( *.K20 )  "
        Opt_1m3.Text = K_TRANS.xInfo(3) & "  ( *.1m3 )"
        Opt_old.Text = K_TRANS.xInfo(277)

        CfgFilename.HeaderText = K_TRANS.xInfo(191)   ' Filename
        Fgdate.HeaderText = K_TRANS.xInfo(105)        ' date
        CfgProduct.HeaderText = K_TRANS.xInfo(419)    ' product

        ' Set last so that user actions only trigger refreshes once every control is ready.
        FormLoaded = True

    End Sub

    Private Sub K_OPEN_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        FormLoaded = False
        K_GBL.psw = prev_psw
    End Sub


    ''' <summary>
    ''' Shows the shared folder dialog from K_MAIN, starting at the shown path; on OK the list is
    ''' rebuilt, and tmpFile is kept, so the remembered file is reselected only if the new folder
    ''' has a file of that name.
    ''' </summary>
    Private Sub CmdDefPath_Click(sender As Object, e As EventArgs) Handles CmdDefPath.Click
        On Error Resume Next

        Dim obj As FolderBrowserDialog
        Dim result As DialogResult

        If Not FormLoaded Then Exit Sub
        obj = K_MAIN.FolderBrowserDialog
        obj.Description = K_TRANS.xInfo(462)
        obj.RootFolder = Environment.SpecialFolder.MyComputer   'Computer Desktop
        obj.SelectedPath = LbDefPath.Text   'Default Path
        obj.ShowNewFolderButton = False

        result = obj.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            tmpPath = ALL_GBL.CreatePath(obj.SelectedPath)
            LbDefPath.Text = tmpPath
            Refresh_fgFiles()
        End If

    End Sub

    ''' <summary>
    ''' Splits the grid width in the ratio 72 : 28 : 80 out of 186; e.g. a width of 372 gives wf = 2
    ''' and columns of 144, 56 and 160 pixels.
    ''' </summary>
    Private Sub Init_fgFiles()
        On Error Resume Next

        Dim wf As Double

        With FgFiles
            wf = .Width / 186
            .Columns(0).Width = CInt(72 * wf)
            .Columns(1).Width = CInt(28 * wf)
            .Columns(2).Width = CInt(80 * wf)

            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from tmpPath using the filter of the checked option, one row per readable
    ''' file with a non-empty header name, then sorts by date and selects a row.
    ''' </summary>
    Private Sub Refresh_fgFiles()

        ' New Byte(40) gives 41 elements; only the first 40 are filled by the read below.
        Dim iBuffer = New Byte(40) {}
        Dim fi As FileInfo
        Dim n As Integer, ip As Integer
        Dim fsi As FileStream = Nothing
        Dim br As BinaryReader = Nothing
        Dim nread As Integer, pp As Integer
        Dim TELTEFEN_NAME As String, r As Integer
        Dim ss As String

        Dim di As DirectoryInfo
        di = New DirectoryInfo(tmpPath)  'Define dir path

        ' The third option has no extension filter and takes every file whose name starts with K.
        If Opt_K20.Checked Then
            ss = "*.K20"
        ElseIf Opt_1m3.Checked Then
            ss = "*.1m3"
        Else
            ss = "K*.*"
        End If

        Try


            With FgFiles

                .SuspendLayout()
                ' Every call starts from an empty grid, so rows never pile up between refreshes.
                .Rows.Clear()

                For Each fi In di.GetFiles(ss)

                    TELTEFEN_NAME = ""
                    ' An error on one file is caught by the inner Catch, so that file gets no row
                    ' and the loop goes on with the next.
                    Try

                        ' Files under 64000 bytes take their name from the first 40 bytes, one
                        ' character per byte. Larger files are read only under the K20 or 1m3
                        ' option, through BinaryReader.ReadString, which reads a length-prefixed
                        ' string. Larger files under the third option are skipped.
                        If fi.Length < 64000 Then

                            fsi = fi.OpenRead()
                            nread = fsi.Read(iBuffer, 0, 40)

                            ' An empty or one-byte file yields no name and so no row.
                            If nread > 1 Then
                                For ip = 0 To nread - 1
                                    TELTEFEN_NAME = TELTEFEN_NAME + Chr(iBuffer(ip))
                                Next
                            End If

                            If TELTEFEN_NAME <> "" Then

                                .Rows.Add(1)
                                r = .Rows.Count - 1
                                .Rows(r).Height = LbDefPath.Height
                                .Rows(r).Cells(0).Value = "  " & fi.Name
                                ' The date is written as a short date in K_TRANS.InfoCi;
                                ' FgFiles_SortCompare parses it back with the same culture.
                                .Rows(r).Cells(1).Value = fi.LastWriteTime.ToString("d", K_TRANS.InfoCi)  'updated when file is changed
                                .Rows(r).Cells(2).Value = TELTEFEN_NAME.Trim

                            End If

                            ' The stream is closed here and again in Finally; Finally also sets
                            ' both references to Nothing so the next file does not close an old
                            ' stream.
                            If Not fsi Is Nothing Then
                                fsi.Close()
                            End If

                        ElseIf Opt_K20.Checked Or Opt_1m3.Checked Then

                            fsi = fi.OpenRead()
                            br = New BinaryReader(fsi)

                            TELTEFEN_NAME = br.ReadString.Trim

                            If TELTEFEN_NAME <> "" Then

                                .Rows.Add(1)
                                r = .Rows.Count - 1
                                .Rows(r).Height = LbDefPath.Height
                                .Rows(r).Cells(0).Value = "  " & fi.Name
                                .Rows(r).Cells(1).Value = fi.LastWriteTime.ToString("d", K_TRANS.InfoCi)  'updated when file is changed
                                .Rows(r).Cells(2).Value = TELTEFEN_NAME.Trim

                            End If

                            If Not br Is Nothing Then
                                br.Close()
                            End If
                            If Not fsi Is Nothing Then
                                fsi.Close()
                            End If

                        End If

                    Catch exFile As Exception
                    Finally
                        If Not br Is Nothing Then br.Close()
                        If Not fsi Is Nothing Then fsi.Close()
                        br = Nothing
                        fsi = Nothing
                    End Try

                Next
                ' The sort goes through FgFiles_SortCompare, which compares the column 1 dates by
                ' ticks, so the newest file comes first.
                .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Descending)

                If .Rows.Count > 0 Then
                    For r = 0 To .Rows.Count - 1
                        ' Cell text starts with two spaces, so the match adds them to tmpFile. The
                        ' first row that matches wins.
                        If tmpFile = "" OrElse .Rows(r).Cells(0).Value.ToString() = "  " & tmpFile Then
                            n = r
                            .Rows(n).Cells(0).Selected = True
                            ' The row count that fits is the grid height divided by row_height;
                            ' e.g. 500 \ 25 = 20, so row 20 or earlier stays put and row 25 is
                            ' scrolled to the top.
                            If n <= .Height \ row_height Then
                                'do nothing
                            Else
                                .FirstDisplayedScrollingRowIndex = n    'first row
                            End If
                            Exit For
                        End If
                    Next
                End If

                .ResumeLayout()
                .Visible = True
            End With

        Catch ex As Exception
            ' Reached when the folder cannot be listed, e.g. a missing directory in GetFiles;
            ' layout is resumed so the grid still redraws, and the message names the folder.
            FgFiles.ResumeLayout()
            Call ALL_GBL.All_MsgBox(ex.Message & vbCrLf & tmpPath,
                     vbInformation + vbOKOnly, ALL_GBL.sOpen.Title)
        End Try

    End Sub

    ''' <summary>
    ''' Returning for column 0 leaves Handled False, so the grid's default comparison sorts file
    ''' names. Dates in column 1 are compared by ticks. A null or empty value leaves SortResult at 0
    ''' with Handled True, so that pair counts as equal.
    ''' </summary>
    Private Sub FgFiles_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles FgFiles.SortCompare
        On Error Resume Next
        Dim dt1 As Date
        Dim dt2 As Date
        Dim iComparedVal As Integer

        If e.Column.Index = 0 Then Exit Sub
        If Not e.CellValue1 Is Nothing And Not e.CellValue2 Is Nothing Then
            If e.CellValue1.ToString() <> "" And e.CellValue2.ToString() <> "" Then
                Select Case e.Column.Index
                    Case 0
                        e.SortResult = [String].Compare(e.CellValue1.ToString(), e.CellValue2.ToString())
                    Case 1
                        dt1 = DateTime.Parse(e.CellValue1.ToString(), K_TRANS.InfoCi)
                        dt2 = DateTime.Parse(e.CellValue2.ToString(), K_TRANS.InfoCi)
                        iComparedVal = 0
                        If dt1.Ticks > dt2.Ticks Then iComparedVal = 1
                        If dt1.Ticks < dt2.Ticks Then iComparedVal = -1
                        e.SortResult = iComparedVal
                    Case 2
                        e.SortResult = [String].Compare(e.CellValue1.ToString(), e.CellValue2.ToString())
                End Select
            End If
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Keys.Enter and Keys.Return are the same key value. If no row is current, the failing call is
    ''' skipped by On Error Resume Next.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal kea As KeyEventArgs)
        On Error Resume Next
        Select Case kea.KeyCode
            Case Keys.Enter, Keys.Return
                Open_File(FgFiles.CurrentRow.Index)
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike the key and double-click paths, this one checks CurrentRow first and asks for a
    ''' selection instead of failing quietly.
    ''' </summary>
    Private Sub CmdOpen_Click(sender As Object, e As EventArgs) Handles CmdOpen.Click
        If FgFiles.CurrentRow IsNot Nothing Then
            Open_File(FgFiles.CurrentRow.Index)
        Else
            ' // select row first
            ALL_GBL.All_MsgBox(K_TRANS.xInfo(465), vbInformation + vbOKOnly, "")
        End If
    End Sub


    Private Sub FgFiles_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles FgFiles.CellDoubleClick
        On Error Resume Next
        If FgFiles.RowCount = 0 Then Exit Sub
        ' A double click on the column header gives RowIndex -1 and opens nothing.
        If e.RowIndex < 0 Then
        Else
            Open_File(e.RowIndex)
        End If
    End Sub

    ''' <summary>
    ''' Each option handler refreshes only for the button that becomes checked, so a switch, which
    ''' raises two CheckedChanged events, rebuilds the list once.
    ''' </summary>
    Private Sub Opt_K20_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_K20.CheckedChanged
        If Not FormLoaded Then Return
        If Opt_K20.Checked Then Refresh_fgFiles()
    End Sub
    Private Sub Opt_1m3_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_1m3.CheckedChanged
        If Not FormLoaded Then Return
        If Opt_1m3.Checked Then Refresh_fgFiles()
    End Sub
    Private Sub Opt_old_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_old.CheckedChanged
        If Not FormLoaded Then Return
        If Opt_old.Checked Then Refresh_fgFiles()
    End Sub

    Private Sub Open_File(rr As Integer)
        Dim ok As Boolean = False

        ' Any exception in this block is swallowed by the empty Catch, leaving the form open with
        ' no message.
        Try

            If rr >= 0 Then
                ' Trim drops the two leading spaces that Refresh_fgFiles puts before each name.
                tmpFile = FgFiles.Rows(rr).Cells(0).Value.ToString().Trim
                tmpPathFile = tmpPath & tmpFile

                If File.Exists(tmpPathFile) Then

                    ' KEYFILE.DAT is refused with a message and never passed to a reader.
                    If tmpFile.ToUpper = "KEYFILE.DAT" Then
                        ' // debug file
                        MsgBox(K_TRANS.xInfo(269), vbInformation, Nothing)
                        Exit Sub
                    End If

                    If K_FILE_8.Check_Info Then K_FILE_8.KeyFile_Update(True, False, True, False, False, False, 0, 0, True) ' to set backupdir
                    ' The newer reader is tried first, and only if it fails is the TELTEFEN6 reader
                    ' tried.
                    If K_FILE_8.K78_File_Read(tmpPathFile) Then : ok = True
                    ElseIf K_FILE_6.K6_File_Read(tmpPath, tmpFile) Then : ok = True
                    End If

                    ' On success the path is stored in K_GBL and K_USER, so the next opening of
                    ' this form preselects the same file.
                    If ok Then
                        K_GBL.DefPathFile = tmpPathFile
                        K_USER.DefPath = tmpPath
                        K_USER.DefFile = tmpFile

                        K_FILE_8.KeyFile_Write(False) ' only for defPath in userdir

                        ' //   Customer specific
                        If K_FILE_8.Kinfo(1) <> K_USER.DefFile Then
                            ' The previous name in Kinfo(1) moves down to Kinfo(2) before the new
                            ' name goes in; reopening the same file skips this shift.
                            Dim xx As String = K_FILE_8.Kinfo(1)
                            K_FILE_8.Kinfo(2) = xx
                            K_FILE_8.Kinfo(1) = K_USER.DefFile
                            K_FILE_8.KeyFile_Update(False, False, True, False, False, False, 0, 0, True) ' to set backupdir
                        End If

                        K_USER.User_modified = True
                        ' The caller can read DialogResult OK to tell a loaded file from a
                        ' cancelled form.
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                        Me.Close()

                    Else
                        ' Reached only when both readers returned False.
                        MsgBox(K_TRANS.xInfo(322) & vbCrLf & tmpPathFile, vbInformation, Nothing)
                    End If

                Else
                    MsgBox(K_TRANS.xInfo(194) & vbCrLf & tmpPathFile, vbInformation, Nothing)  'Was not found:
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Stores the press point inside PnlMe; MouseMove keeps that point under the cursor, e.g. a
    ''' press at (30, 10) with the cursor at screen (500, 200) puts the form at Left 470, Top 190.
    ''' </summary>
    Private Sub PnlMe_MouseDown(sender As Object, e As MouseEventArgs) Handles PnlMe.MouseDown
        If Not ALL_GBL.movable Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub PnlMe_MouseMove(sender As Object, e As MouseEventArgs) Handles PnlMe.MouseMove
        If Not ALL_GBL.movable Then Exit Sub
        Select Case MouseButton
            Case MouseButtons.Left
                Me.Top = Cursor.Position.Y - CurrentPosition.Y
                Me.Left = Cursor.Position.X - CurrentPosition.X
            Case MouseButtons.None
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Clearing the button ends the drag, so later moves without a press leave the form where it
    ''' is.
    ''' </summary>
    Private Sub PnlMe_MouseUp(sender As Object, e As MouseEventArgs) Handles PnlMe.MouseUp
        If Not ALL_GBL.movable Then Exit Sub
        MouseButton = MouseButtons.None
    End Sub

    ''' <summary>
    ''' Image 1 is shown while the pointer is over the exit button and image 0 after it leaves.
    ''' </summary>
    Private Sub CmdExit_MouseEnter(sender As Object, e As EventArgs) Handles CmdExit.MouseEnter
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(sender As Object, e As EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

End Class
