''' <summary>
''' Shows a read-only, two-column table of labels and values and can copy the same content to the
''' clipboard as plain text. On load, Refresh_fgInfo creates three cell styles and feeds label/value
''' pairs through Setup_head and Setup_data. Each of those appends one grid row and also appends the
''' same pair to ClipText, so the copied text follows the grid order. The grid and form heights are
''' then set from the final row count. Load saves the shared psw value and sets it to 1080, and
''' FormClosing puts it back, so these two handlers must stay paired. When movable is set, the top
''' panel drags the form, using the grab offset stored on mouse down.
''' </summary>
Public Class ALL_INFO
    ''' <summary>
    ''' Cursor offset inside pnlMe, captured on MouseDown; MouseMove subtracts it from the screen
    ''' cursor so the form keeps the same grab point.
    ''' </summary>
    Dim CurrentPosition As New Point
    ''' <summary>
    ''' Button held during a drag; MouseUp resets it to None, which stops MouseMove from moving the
    ''' form.
    ''' </summary>
    Dim MouseButton As New MouseButtons
    '-----------------------------------------------
    Dim Style_all_empty_left As DataGridViewCellStyle
    Dim Style_all_data_left As DataGridViewCellStyle
    Dim Style_all_gray_left As DataGridViewCellStyle
    ''' <summary>
    ''' Value of psw from before this form opened, written back in FormClosing.
    ''' </summary>
    Dim prev_psw As Integer
    Dim ClipText As String
    ''' <summary>
    ''' False while loading and after closing, and True only once the load has run to its end.
    ''' </summary>
    Dim FormLoaded As Boolean = False
    '---------------------------------------------------------------------
    Private Sub ALL_INFO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        prev_psw = psw
        psw = 1080
        FormLoaded = False

        Me.Top = K_USER.MainTop
        ' Right-aligns the form to MainRight; for example, MainRight 1000 and Width 300 give Left
        ' 700.
        Me.Left = MainRight - Me.Width

        Me.BackColor = cSettForm

        ' Init_fgInfo must run first, because it clears the rows and hides the grid, and
        ' Refresh_fgInfo then refills the grid and shows it.
        Init_fgInfo()
        Refresh_fgInfo()

        Init_Panel_Color(pnlMe, cSettMe, cSettMeEnd, 4)
        Init_Panel_Color(pnlCmd, cSettMe, cSettMeEnd, 7)

        ToolTip1.SetToolTip(cmdClip, xInfo(94))

        lbMe.Text = xInfo(254)

        FormLoaded = True
    End Sub
    '---------------------------------------------------------------------
    Private Sub ALL_INFO_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FormLoaded = False
        psw = prev_psw
    End Sub
    '---------------------------------------------------------------------
    Private Sub Init_fgInfo()
        On Error Resume Next

        With fgInfo
            ' One percent of the grid width, so the columns take 40% and 60%; a width of 500 gives
            ' 200 and 300.
            Dim Factor As Double = .Width / 100
            .Visible = False
            ' Matched by ResumeLayout at the end of Refresh_fgInfo, and the grid stays hidden
            ' until then.
            .SuspendLayout()
            .Rows.Clear()
            .Columns(0).Width = (40 * Factor)
            .Columns(1).Width = (60 * Factor)
        End With
    End Sub
    '--------------------------------------------------------------------
    Private Sub Refresh_fgInfo()
        On Error Resume Next
        Dim txt As String
        Dim info As Microsoft.VisualBasic.Devices.ComputerInfo
        Dim osVersion As String

        ' format cells
        Style_all_empty_left = New DataGridViewCellStyle
        ' The styles must exist before any Setup_ call, since those calls assign them to cells;
        ' selection colours equal the normal colours, so clicked cells do not look selected.
        Style_all_empty_left.Alignment = DataGridViewContentAlignment.MiddleLeft
        Style_all_empty_left.BackColor = cSettMeEnd
        Style_all_empty_left.ForeColor = Color.Black
        Style_all_empty_left.SelectionBackColor = cSettMeEnd
        Style_all_empty_left.SelectionForeColor = Color.Black
        '
        Style_all_data_left = New DataGridViewCellStyle
        Style_all_data_left.Alignment = DataGridViewContentAlignment.MiddleLeft
        Style_all_data_left.BackColor = cSettPanel
        Style_all_data_left.ForeColor = Color.Black
        Style_all_data_left.SelectionBackColor = cSettPanel
        Style_all_data_left.SelectionForeColor = Color.Black
        '
        Style_all_gray_left = New DataGridViewCellStyle
        Style_all_gray_left.Alignment = DataGridViewContentAlignment.MiddleLeft
        Style_all_gray_left.BackColor = cSettTitel
        Style_all_gray_left.ForeColor = Color.Black
        Style_all_gray_left.SelectionBackColor = cSettTitel
        Style_all_gray_left.SelectionForeColor = Color.Black
        '
        ClipText = xInfo(254) & ":" & vbCrLf

        With fgInfo
            Setup_data(xInfo(534), "TELTEFEN 8.0")
            Setup_data(xInfo(224), "TELTEFEN80")
            Setup_data(xInfo(482), datSetup.ToString("d", InfoCi))
            Setup_data(xInfo(369), datPlant)
            ' The site row is added only when datSite is non-empty, so the row count, and with it
            ' both heights, can vary.
            If datSite <> "" Then
                Setup_data(xInfo(495), datSite)
            End If
            Setup_data(xInfo(144), datEmail)
            '
            Setup_head(xInfo(442), "")
            Setup_data(xInfo(617), Hex(&H2612))
            ' In simulated mode a fixed value replaces the I_CAN.GetFun query; both paths show the
            ' number through Hex.
            If Not simulated Then
                Setup_data(xInfo(274), Hex(CInt(I_CAN.GetFun(80, &H203B))))
            Else
                Setup_data(xInfo(274), Hex(&H2531))
            End If
            '
            Setup_head(xInfo(228), "")
            info = New Microsoft.VisualBasic.Devices.ComputerInfo
            osVersion = info.OSFullName
            Setup_data(xInfo(345), info.OSFullName)
            txt = ""
            ' IntPtr.Size is 4 in a 32-bit process and 8 in a 64-bit one, so this reports the
            ' bitness of the running process.
            If IntPtr.Size * 8 = 32 Then
                txt = txt & xInfo(597)
            Else
                txt = txt & xInfo(596)
            End If
            Setup_data(xInfo(370), txt)
            If Not viewer Then
                ' These two rows appear only when the form is not in viewer mode, Peak_valid is
                ' set and commState is nonzero.
                If Peak_valid And Not (commState = 0) Then
                    Setup_data(xInfo(47), I_PEAK.Check_PCAN_Driver)
                    Setup_data(xInfo(42), I_PEAK.Check_Peak)
                End If
            End If
            '
            Setup_data(xInfo(460), MScreen.Width & " x " & MScreen.Height) ' Screen size
            Setup_data(xInfo(211), lbFont.Width & " x " & lbFont.Height) ' Font size
            ' Fits all rows exactly, plus 2 pixels; for example, 15 rows at a row_height of 20
            ' give 302.
            .Height = (.Rows.Count * row_height) + 2 ' +2: bottom space
            .FirstDisplayedScrollingRowIndex = 0 'scroll to top row
            .ResumeLayout()

            ' The form adds the header panel height and an 8-pixel margin to the rows, so it grows
            ' with the number of rows added above.
            Me.Height = (.Rows.Count * row_height) + pnlMe.Height + 8
            .Visible = True
        End With
    End Sub
    '------------------------------------------------------------------
    Private Sub Setup_head(ByVal txt0 As String, ByVal txt1 As String)
        On Error Resume Next
        Dim newRow As Integer
        With fgInfo
            .Rows.Add(1)
            newRow = .Rows.Count - 1
            .Rows(newRow).Height = row_height
            .Rows(newRow).Cells(0).Style = Style_all_gray_left
            .Rows(newRow).Cells(1).Style = Style_all_gray_left
            ' The two leading spaces indent only the grid cells; the clipboard line below uses the
            ' unindented text.
            .Rows(newRow).Cells(0).Value = "  " & txt0
            .Rows(newRow).Cells(1).Value = "  " & txt1
        End With
        ' A heading starts with an extra line break, so sections are separated by a blank line in
        ' the copied text; the label goes through Stuff_space with 12, then a tab precedes the
        ' value.
        ClipText = ClipText & vbCrLf & Stuff_space(txt0, 12) & vbTab & txt1 & vbCrLf
    End Sub
    '------------------------------------------------------------------
    Private Sub Setup_data(ByVal txt0 As String, ByVal txt1 As String)
        On Error Resume Next
        Dim newRow As Integer
        With fgInfo
            .Rows.Add(1)
            newRow = .Rows.Count - 1
            .Rows(newRow).Height = row_height
            .Rows(newRow).Cells(0).Style = Style_all_empty_left
            .Rows(newRow).Cells(1).Style = Style_all_data_left
            .Rows(newRow).Cells(0).Value = "  " & txt0
            .Rows(newRow).Cells(1).Value = "  " & txt1
        End With
        ClipText = ClipText & Stuff_space(txt0, 12) & vbTab & txt1 & vbCrLf
    End Sub
    '---------------------------------------------------------------------
    Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
        On Error Resume Next

        ' Only Escape is handled, and it closes the form like cmdExit; other keys do nothing here.
        Select Case kea.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
    '--------------------------------------------------------------------
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    '--------------------------------------------------------------------
    Private Sub cmdClip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClip.Click
        On Error Resume Next
        ' ClipText always holds at least the heading after a refresh, so this guard normally
        ' passes.
        If ClipText.Trim.Length > 0 Then
            ' The clipboard is cleared before the text is set, then the xInfo(65) message confirms
            ' the copy.
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(ClipText)
            MsgBox(xInfo(65), MsgBoxStyle.Information, "")
        End If
    End Sub
    '---------------------------------------------------------------------
    Private Sub pnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMe.MouseDown
        ' All three panel mouse handlers check movable, so dragging is fully off when it is false.
        If Not movable Then
            Exit Sub
        End If
        '
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub
    '---------------------------------------------------------------------
    Private Sub pnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMe.MouseMove
        If Not movable Then
            Exit Sub
        End If
        '
        Select Case MouseButton
            Case Windows.Forms.MouseButtons.Left
                ' Screen cursor position minus the grab offset; grabbed at (30,10) with the cursor
                ' at (530,210), this gives Left 500 and Top 200.
                Me.Top = Cursor.Position.Y - CurrentPosition.Y
                Me.Left = Cursor.Position.X - CurrentPosition.X
            Case Windows.Forms.MouseButtons.None
                Exit Sub
        End Select
    End Sub
    '---------------------------------------------------------------------
    Private Sub pnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMe.MouseUp
        If Not movable Then
            Exit Sub
        End If
        '
        MouseButton = System.Windows.Forms.MouseButtons.None
    End Sub
    '-------------------------------------------------------------------
    Private Sub cmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseEnter
        ' Image 1 is shown while the pointer is over the exit button, and MouseLeave restores
        ' image 0.
        cmdExit.ImageIndex = 1
    End Sub
    '-------------------------------------------------------------------
    Private Sub cmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseLeave
        cmdExit.ImageIndex = 0
    End Sub
    '-------------------------------------------------------------------
End Class
