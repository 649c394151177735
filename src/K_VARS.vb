' Shows one module's variable and parameter tables in a grid, and reads or writes their values
' over the communication layer. On load it asks the module for a code (task 8234) and decodes it
' into an assignment-table index and a caption. It then selects the float-variable tab, whose
' Refresh_Panels call runs Init_Grid and one Show_* routine to lay out the rows. Values are filled
' in one row per change of Trigger's BackColor, with Loadstep as the cursor and busy, FormLoaded
' and DataLoaded as gates. Editing the decimal or hex column sends the new value and reads it
' back. The global psw is set to 100 while the form is open and restored on closing.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

''' <summary>
''' The shared fields below give the form one default instance, which DefInstance creates on demand.
''' </summary>
Friend Class K_VARS
    Inherits System.Windows.Forms.Form

    ' Module K_VARS
    '=========================================
    '
    '   Variables
    '
    '=========================================

    ' singleton pattern implementation
    '---------------------------------

    Private Shared m_vb6FormDefInstance As K_VARS
    ''' <summary>
    ''' True only while DefInstance is constructing a new form, so the constructor knows to register
    ''' itself as the default.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Becomes the default instance when DefInstance is building it, or when it is the first
    ''' instance of the program's start-up type. Any error from the entry-point lookup is swallowed
    ''' and leaves the default unset.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' for the start-up form the first instance created is the default instance
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Returns the default form, creating a fresh one when none exists or the previous one was
    ''' disposed. The setter replaces it directly.
    ''' </summary>
    Public Shared Property DefInstance() As K_VARS
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag must be set before New runs and cleared after, because the constructor
                ' reads it to decide whether to register itself.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New K_VARS()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As K_VARS)
            m_vb6FormDefInstance = Value
        End Set
    End Property


    ''' <summary>
    ''' Cursor offset inside PnlMe, recorded on mouse-down and used while dragging the form.
    ''' </summary>
    Private CurrentPosition As New Point
    ''' <summary>
    ''' Button held since the last press on PnlMe; None means no drag is in progress.
    ''' </summary>
    Private MouseButton As Windows.Forms.MouseButtons = Windows.Forms.MouseButtons.None

    ''' <summary>
    ''' Value of the global psw before this form set it to 100; it is restored on closing.
    ''' </summary>
    Dim prev_psw As Integer

    ''' <summary>
    ''' Polling cursor: the 1-based number of the next grid row to read. 0 means start over at row
    ''' 1, and anything past row_max + 1 means every row has been read.
    ''' </summary>
    Dim Loadstep As Integer

    ''' <summary>
    ''' Table code sent with every ReadFanTask and SendFanTask call, set from 1 to 8 by the Show_*
    ''' routine of the selected tab.
    ''' </summary>
    Dim item_sel As Integer

    ''' <summary>
    ''' Copies of lSel and mSel taken at load; mi combines them as ll + mm * 8 and is the target
    ''' passed to every read and write.
    ''' </summary>
    Dim ll As Integer
    Dim mm As Integer
    Dim mi As Integer
    ''' <summary>
    ''' Index of the next row ShowRow fills; Init_Grid resets it to 0.
    ''' </summary>
    Dim row_cnt As Integer
    ''' <summary>
    ''' Index of the last data row of the current table; the grid holds one extra empty row after
    ''' it.
    ''' </summary>
    Dim row_max As Integer

    ''' <summary>
    ''' Name of the tab button whose table is shown; Refresh_Panels compares against it so the same
    ''' table is not rebuilt.
    ''' </summary>
    Dim tabsel As String
    ''' <summary>
    ''' While True, the Trigger handler reads nothing, so polling never runs against a grid being
    ''' rebuilt or a cell being written.
    ''' </summary>
    Dim busy As Boolean
    Dim host As Boolean
    ''' <summary>
    ''' Cell text captured when editing starts, so CellEndEdit can skip sending an unchanged value.
    ''' </summary>
    Dim edit_value As String = ""

    ''' <summary>
    ''' Index of the assignment table used to label rows, decoded from the module code at load.
    ''' </summary>
    Dim myModule As Integer

    ''' <summary>
    ''' The Trigger handler polls only while FormLoaded is True and DataLoaded is False.
    ''' </summary>
    Dim FormLoaded As Boolean = False
    Dim DataLoaded As Boolean = False


    ''' <summary>
    ''' Reads the module code, decodes it into myModule and a caption, positions the form and builds
    ''' the first table. If both code reads fail, it shows a message and returns with FormLoaded
    ''' still False, so polling never starts; psw has already been changed by then and is restored
    ''' on closing.
    ''' </summary>
    Private Sub K_VARS_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Dim fName As String = ""
        Dim mname As String = ""
        Dim val_cod As Integer

        On Error Resume Next

        prev_psw = psw
        psw = 100

        ' Example: ll = 3 and mm = 2 give mi = 3 + 16 = 19.
        ll = lSel
        mm = mSel
        mi = ll + (mm * 8)

        ' A failed read is tried once more before giving up.
        If ReadFunTask(mi, 8234) Then
            val_cod = comInt32
        ElseIf ReadFunTask(mi, 8234) Then
            val_cod = comInt32
        Else
            MsgBox("No connection ?", MsgBoxStyle.Information, "Check")
            Exit Sub
        End If

        ' A code of exactly &H1000 or &H2000 is handled as C_B80 with table 0 and leaves mname
        ' empty. Any other code is split into the top four bits, which name the CPU, and the bits
        ' &HFF0, which name the table.
        If val_cod = &H1000 Or val_cod = &H2000 Then
            myModule = 0
            fName = "C_B80"
        Else
            ' Any top-nibble value other than &H1000 and &H2000, including 0, gives CPU81.
            Select Case val_cod And &HF000
                Case &H1000
                    mname = "CPU80"
                Case &H2000
                    mname = "CPU80A"
                Case Else
                    mname = "CPU81"
            End Select
            ' mm selects the slot, and val_cod And &HFF0 then confirms the type; an unexpected
            ' value keeps the slot's table but adds ??? to the caption. Example: val_cod = &H2B10
            ' with mm = 0 and ll = 0 gives CPU80A, table 10 and the caption 'CTI   flash = KMCA
            ' (0)  CPU80A'.
            Select Case mm
                Case 0
                    ' Only ll = 0 is decoded here. For other ll values in slot 0, neither myModule
                    ' nor fName is set, so myModule keeps its current value and the caption starts
                    ' with just the ll number.
                    If ll = 0 Then
                        Select Case val_cod And &HFF0
                            Case &H200
                                myModule = 1 ' flash
                                fName = "CTI   flash = MMI"
                            Case &H300
                                myModule = 2 ' flash
                                fName = "CTI   flash = SIP"
                            Case &H400
                                myModule = 3 ' flash
                                fName = "CTI   flash = UNR"
                            Case &H500
                                myModule = 4 ' flash
                                fName = "CTI   flash = MMC"
                            Case &H600
                                myModule = 5 ' flash
                                fName = "CTI   flash = MTC"
                            Case &H700
                                myModule = 6 ' flash
                                fName = "CTI   flash = UMS"
                            Case &H800
                                myModule = 7 ' flash
                                fName = "CTI   flash = EMI"
                            Case &HA00
                                myModule = 8 ' flash
                                fName = "CTI   flash = MX8"
                            Case &HA10
                                myModule = 9 ' flash
                                fName = "CTI   flash = MX9"
                            Case &HB00
                                myModule = 10 ' flash
                                fName = "CTI   flash = TORDAVEX"
                            ' TORDAVEX and KMCA share table 10.
                            Case &HB10
                                myModule = 10 ' flash
                                fName = "CTI   flash = KMCA"
                            Case &HB20
                                myModule = 11 ' flash
                                fName = "CTI   flash = KXW"
                            Case &HB30
                                myModule = 12 ' flash
                                fName = "CTI   flash = MX12"
                            Case &HB40
                                myModule = 13 ' flash
                                fName = "CTI   flash = MX13"
                            Case &HB50
                                myModule = 14 ' flash
                                fName = "CTI   flash = MX14"
                            Case &HC00
                                myModule = 15 ' flash
                                fName = "CTI   flash = NET"
                            ' Tables 17 and 18 are reached from slots 0, 1 and 3.
                            Case &H900
                                myModule = 17
                                fName = "CTI   flash = Solar"
                            Case &H910
                                myModule = 18
                                fName = "CTI   flash = Alarm"
                            Case Else
                                myModule = 0 ' flash
                                fName = "CTI   flash = ???"
                        End Select
                        Exit Select
                    End If
                ' Slot 1 also accepts the Solar and Alarm codes, switching to their tables while
                ' keeping the MMI caption.
                Case 1
                    Select Case val_cod And &HFF0
                        Case &H200
                            myModule = 1
                            fName = "MMI"
                        Case &H900
                            myModule = 17
                            fName = "MMI"
                        Case &H910
                            myModule = 18
                            fName = "MMI"
                        Case Else
                            myModule = 1
                            fName = "MMI   flash = ???"
                    End Select
                    Exit Select
                Case 2
                    Select Case val_cod And &HFF0
                        Case &H300
                            myModule = 2
                            fName = "SIP"
                        Case Else
                            myModule = 2
                            fName = "SIP   flash = ???"
                    End Select
                    Exit Select
                Case 4
                    Select Case val_cod And &HFF0
                        Case &H500
                            myModule = 4
                            fName = "MMC"
                        Case &H510
                            myModule = 4
                            fName = "MMCA"
                        Case Else
                            myModule = 4
                            fName = "MMC   flash = ???"
                    End Select
                    Exit Select
                Case 5
                    Select Case val_cod And &HFF0
                        Case &H600
                            myModule = 5
                            fName = "MTC"
                        Case &H610
                            myModule = 5
                            fName = "MTCA"
                        Case Else
                            myModule = 5
                            fName = "MTC   flash = ???"
                    End Select
                    Exit Select
                Case 10
                    Select Case val_cod And &HFF0
                        Case &HB00
                            myModule = 10
                            fName = "TORDAVEX"
                        Case &HB10
                            myModule = 10
                            fName = "KMCA"
                        Case Else
                            myModule = 10
                            fName = "TORDAVEX   flash = ???"
                    End Select
                    Exit Select
                Case 11
                    Select Case val_cod And &HFF0
                        Case &HB20
                            myModule = 11
                            fName = "KXW"
                        Case Else
                            myModule = 11
                            fName = "KXW   flash = ???"
                    End Select
                    Exit Select
                Case 6
                    Select Case val_cod And &HFF0
                        Case &H700
                            myModule = 6
                            fName = "UMS"
                        Case Else
                            myModule = 6
                            fName = "UMS   flash = ???"
                    End Select
                    Exit Select
                ' Like slot 1, slot 3 switches to table 17 or 18 for the Solar and Alarm codes but
                ' keeps the UNR caption.
                Case 3
                    Select Case val_cod And &HFF0
                        Case &H400
                            myModule = 3
                            fName = "UNR"
                        Case &H900
                            myModule = 17
                            fName = "UNR"
                        Case &H910
                            myModule = 18
                            fName = "UNR"
                        Case Else
                            myModule = 3
                            fName = "UNR   flash = ???"
                    End Select
                    Exit Select
                Case 7
                    Select Case val_cod And &HFF0
                        Case &H800
                            myModule = 7
                            fName = "EMI"
                        Case Else
                            myModule = 7
                            fName = "EMI   flash = ???"
                    End Select
                    Exit Select
                Case 15
                    Select Case val_cod And &HFF0
                        Case &HC00
                            myModule = 15
                            fName = "NET"
                        Case Else
                            myModule = 15
                            fName = "NET   flash = ???"
                    End Select
                    Exit Select
                ' Any slot number not listed above falls back to table 0.
                Case Else
                    myModule = 0
                    fName = "???   flash = ???"
                    Exit Select
            End Select
        End If
        ' Unless the load exited early, the caption ends with the ll number in parentheses and the
        ' CPU name, which is empty for C_B80.
        fName = fName & " (" & CStr(ll) & ")"
        fName = fName & "  " & mname
        LbMe.Text = fName
        ' Docks the form at MaxTop against MainRight, with height MaxHeight.
        Me.Top = MaxTop
        Me.Left = MainRight - Me.Width
        Me.Height = MaxHeight
        ToolTip1.SetToolTip(CmdRefresh, xInfo(446)) ' refresh
        ToolTip1.SetToolTip(ComIcon, xInfo(318)) ' no connection ...
        Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4)
        Init_Panel_Color(PnlCmd, cSettMeEnd, cSettMe, 4)
        Make_transparent(ComIcon)

        ' Keeps the exit button 6 pixels inside the right edge of the title panel.
        CmdExit.Left = PnlMe.Width - CmdExit.Width - 6
        CmdExit.Visible = True

        ' busy stays True until Init_Grid finishes inside Refresh_Panels, and FormLoaded is set
        ' last, so polling cannot start on a half-built grid.
        busy = True
        ' An empty tabsel differs from every tab name, which forces Refresh_Panels to build the
        ' float-variable table.
        tabsel = ""
        Refresh_Panels(CmdVarFloat.Name)
        FormLoaded = True
    End Sub



    ''' <summary>
    ''' Clearing FormLoaded and DataLoaded stops the Trigger handler from polling, and psw returns
    ''' to the value saved at load.
    ''' </summary>
    Private Sub K_VARS_FormClosing(ByVal eventSender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabsel = CmdVarLong.Name
        FormLoaded = False
        DataLoaded = False
        Loadstep = -1
        next_branch = 0
        psw = prev_psw
    End Sub
    ''' <summary>
    ''' Restarts polling from the first row of the current table without rebuilding the grid; the
    ''' counter label shows progress again.
    ''' </summary>
    Private Sub CmdRefresh_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CmdRefresh.Click
        DataLoaded = False
        Loadstep = 0
        Cnt.Text = ""
        Cnt.Visible = True
    End Sub

    ''' <summary>
    ''' Escape closes the form the same way as the exit button.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal kea As Windows.Forms.KeyEventArgs)
        Select Case kea.KeyCode
            Case Windows.Forms.Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Polling step driven by changes of Trigger's BackColor. Each event reads at most one row, the
    ''' one at Loadstep - 1, and advances Loadstep only when the read succeeds, so a failed row is
    ''' retried on the next event. Nothing happens unless commState is 0 or 2, the form is loaded,
    ''' the table is incomplete and busy is False.
    ''' </summary>
    Private Sub Trigger_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trigger.BackColorChanged
        Dim val_inr As Integer
        Dim val_str As String
        Dim ind As Integer
        Dim txt_val As String

        On Error Resume Next

        If (commState = 2 Or commState = 0) And FormLoaded And Not DataLoaded Then
            If busy Then
                Exit Sub
            End If
            ' Loadstep = row_max + 1 points at the last data row; any higher value means the table
            ' is done.
            If Loadstep > (row_max + 1) Then
                Exit Sub
            End If
            ' A restart request (0) begins with the first row.
            If Loadstep = 0 Then Loadstep = 1
            With Fg
                .SuspendLayout()
                ind = Loadstep - 1
                If .Rows(ind).Cells(1).Value IsNot Nothing Then
                    txt_val = .Rows(ind).Cells(1).Value.ToString.Trim
                    ' The row label looks like 'Vf(0A)'; characters 4 and 5 are the hex address,
                    ' here 0A = 10.
                    val_inr = Convert.ToInt32(Mid(txt_val, 4, 2), 16)
                    val_str = .Rows(ind).Cells(0).Value.ToString.Trim
                    ' Column 0 holds the type code written by ShowRow. '4f', '4', '2' and '1'
                    ' choose whether comSingle, comInt32, comShort or comByte goes into the
                    ' decimal column, with comHx in the hex column; any other code reads nothing
                    ' and leaves Loadstep unchanged.
                    If val_str = "4f" Then
                        If ReadFanTask(mi, item_sel, val_inr) Then
                            If ind > row_max Then Exit Sub
                            .Rows(ind).Cells(3).Value = comHx
                            .Rows(ind).Cells(2).Value = CStr(comSingle)
                            Cnt.Text = Str(Loadstep)
                            Loadstep = Loadstep + 1
                        End If
                    ElseIf val_str = "4" Then
                        If ReadFanTask(mi, item_sel, val_inr) Then
                            If ind > row_max Then Exit Sub
                            .Rows(ind).Cells(3).Value = comHx
                            .Rows(ind).Cells(2).Value = CStr(comInt32)
                            Cnt.Text = Str(Loadstep)
                            Loadstep = Loadstep + 1
                        End If
                    ElseIf val_str = "2" Then
                        If ReadFanTask(mi, item_sel, val_inr) Then
                            If ind > row_max Then Exit Sub
                            .Rows(ind).Cells(3).Value = comHx
                            .Rows(ind).Cells(2).Value = CStr(comShort)
                            Cnt.Text = Str(Loadstep)
                            Loadstep = Loadstep + 1
                        End If
                    ElseIf val_str = "1" Then
                        If ReadFanTask(mi, item_sel, val_inr) Then
                            If ind > row_max Then Exit Sub
                            .Rows(ind).Cells(3).Value = comHx
                            .Rows(ind).Cells(2).Value = CStr(comByte)
                            Cnt.Text = Str(Loadstep)
                            Loadstep = Loadstep + 1
                        End If
                    End If
                Else
                    ' A row with no label is skipped and counted as a good exchange by setting
                    ' comm to 1.
                    Loadstep = Loadstep + 1
                    comm = 1
                End If
                ' Example: for the 128-row float table (row_max = &H7F), the last read at Loadstep
                ' 128 moves it to 129, which completes the table and hides the counter.
                If Loadstep > (row_max + 1) Then
                    DataLoaded = True
                    Cnt.Text = ""
                    Cnt.Visible = False
                End If
                .ResumeLayout()
            End With
            ' A value of comm other than 1 counts as a miss. Starting from commCnt = 0, the third
            ' miss in a row shows the comm icon, and commCnt is held at 2 so each further miss
            ' keeps it shown; a comm of 1 resets the count and hides the icon.
            If comm <> 1 Then
                commCnt = commCnt + 1
                If commCnt > 2 Then
                    commCnt = 2
                    ComIcon.Visible = True
                End If
            Else
                commCnt = 0
                ComIcon.Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Remembers the text before editing so CellEndEdit can tell whether it changed.
    ''' </summary>
    Private Sub Fg_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles Fg.CellBeginEdit
        If Fg.CurrentCell.Value IsNot Nothing Then
            edit_value = Fg.CurrentCell.Value.ToString.Trim
        Else
            edit_value = ""
        End If
    End Sub

    ''' <summary>
    ''' Writes an edited decimal (column 2) or hex (column 3) value to the module, then reads it
    ''' back to refresh both columns. The type code in column 0 picks the parser and value kind, and
    ''' an empty cell is sent as 00. Any conversion exception shows 'Input data !', and busy is
    ''' cleared in Finally on every exit path.
    ''' </summary>
    Private Sub Fg_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Fg.CellEndEdit
        Dim Data As String
        Dim Val_str As String
        Dim Row_Indx As Integer
        Dim Cln_Indx As Integer
        Dim Adr As Integer

        Try
            busy = True
            Row_Indx = e.RowIndex
            Cln_Indx = e.ColumnIndex
            ' Only the decimal and hex columns carry values; edits to the label and text columns
            ' are ignored.
            If Cln_Indx < 2 Then Exit Sub
            If Cln_Indx > 3 Then Exit Sub

            If Fg.Rows(Row_Indx).Cells(0).Value Is Nothing Then Exit Sub
            If Fg.Rows(Row_Indx).Cells(1).Value Is Nothing Then Exit Sub
            If Fg.Rows(Row_Indx).Cells(Cln_Indx).Value Is Nothing Then
                Data = "00"
            Else
                Data = Fg.Rows(Row_Indx).Cells(Cln_Indx).Value.ToString.Trim
                ' nothing changed
                If Data = edit_value Then Exit Sub
            End If
            Val_str = Fg.Rows(Row_Indx).Cells(0).Value.ToString.Trim
            Dim txt_val As String = Fg.Rows(Row_Indx).Cells(1).Value.ToString.Trim
            ' Same address decoding as the polling path: the label 'Pc(1F)' gives 31.
            Adr = Convert.ToInt32(Mid(txt_val, 4, 2), 16)
            If Val_str = "1" Then
                If Cln_Indx = 2 Then
                    comByte = DecimalToByte(Data)
                Else
                    comByte = HexToByte(Data)
                End If
                ' If the send fails, the cell keeps the typed text and nothing is read back.
                If SendFanTask(mi, item_sel, Adr, comByte) Then
                    If ReadFanTask(mi, item_sel, Adr) Then
                        Fg.Rows(Row_Indx).Cells(2).Value = CStr(comByte)
                        Fg.Rows(Row_Indx).Cells(3).Value = comHx
                    End If
                    Exit Sub
                End If
            ElseIf Val_str = "2" Then
                If Cln_Indx = 2 Then
                    comShort = GetShort(Data)
                Else
                    comShort = HexToShort(Data)
                End If
                If SendFanTask(mi, item_sel, Adr, comShort) Then
                    If ReadFanTask(mi, item_sel, Adr) Then
                        Fg.Rows(Row_Indx).Cells(2).Value = CStr(comShort)
                        Fg.Rows(Row_Indx).Cells(3).Value = comHx
                    End If
                    Exit Sub
                End If
            ElseIf Val_str = "4" Then
                If Cln_Indx = 2 Then
                    comInt32 = GetInteger(Data)
                Else
                    comInt32 = HexToInteger(Data)
                End If
                If SendFanTask(mi, item_sel, Adr, comInt32) Then
                    If ReadFanTask(mi, item_sel, Adr) Then
                        Fg.Rows(Row_Indx).Cells(2).Value = CStr(comInt32)
                        Fg.Rows(Row_Indx).Cells(3).Value = comHx
                    End If
                    Exit Sub
                End If
            ElseIf Val_str = "4f" Then
                If Cln_Indx = 2 Then
                    comSingle = GetNumber(Data)
                Else
                    comSingle = HexToSingle(Data)
                End If
                If SendFanTask(mi, item_sel, Adr, comSingle) Then
                    If ReadFanTask(mi, item_sel, Adr) Then
                        Fg.Rows(Row_Indx).Cells(2).Value = CStr(comSingle)
                        Fg.Rows(Row_Indx).Cells(3).Value = comHx
                    End If
                    Exit Sub
                End If
            End If
            Exit Sub
        Catch ex As Exception
            MsgBox("Input data !", MsgBoxStyle.Information, "Check")
        Finally
            busy = False
        End Try
    End Sub
    ''' <summary>
    ''' Clears the grid and adds row_max + 2 rows: the data rows plus a trailing empty row. Column
    ''' widths are shares of 196 (10 + 14 + 30 + 22 + 50 + 70), scaled to fill the grid width; for
    ''' example, a 392-pixel grid gives k = 2 and widths 20, 28, 60, 44, 100 and 140.
    ''' </summary>
    Private Sub New_Grid()
        Dim i As Integer
        Dim k As Double
        On Error Resume Next

        With Fg
            .SuspendLayout()
            k = Fg.Width / 196
            .Rows.Clear()
            .Rows.Add(row_max + 2)
            .Columns(0).Width = CInt(10 * k)
            .Columns(1).Width = CInt(14 * k)
            .Columns(2).Width = CInt(30 * k)
            .Columns(3).Width = CInt(22 * k)
            .Columns(4).Width = CInt(50 * k)
            .Columns(5).Width = CInt(70 * k)

            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            For i = 0 To row_max
                .Rows(i).Height = row_height
                .Rows(i).Cells(0).Style = Style_gray
                .Rows(i).Cells(1).Style = Style_PropV
                .Rows(i).Cells(2).Style = Style_white_right
                .Rows(i).Cells(3).Style = Style_white_right
                .Rows(i).Cells(4).Style = Style_TestV_left
                .Rows(i).Cells(5).Style = Style_TestL_left
            Next i

            ' The spare row after the last data row gets the empty style, and its value columns
            ' cannot be edited.
            .Rows(row_max + 1).Cells(0).Style = Style_empty
            .Rows(row_max + 1).Cells(1).Style = Style_empty
            .Rows(row_max + 1).Cells(2).Style = Style_empty
            .Rows(row_max + 1).Cells(3).Style = Style_empty
            .Rows(row_max + 1).Cells(4).Style = Style_empty
            .Rows(row_max + 1).Cells(5).Style = Style_empty
            .Rows(row_max + 1).Cells(2).ReadOnly = True
            .Rows(row_max + 1).Cells(3).ReadOnly = True

            ' Scrolls back to the top after rebuilding.
            .FirstDisplayedCell = .Rows(0).Cells(0)
            .Visible = True
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Resets the polling state and rebuilds the grid for tabsel through the matching Show_*
    ''' routine, with busy blocking the Trigger handler until the rows are written. An unknown
    ''' tabsel rebuilds nothing but still resets the state.
    ''' </summary>
    Private Sub Init_Grid()
        DataLoaded = False
        Loadstep = 0
        Cnt.Text = ""
        Cnt.Visible = True
        row_cnt = 0
        comm = 1
        busy = True
        Select Case tabsel
            Case "CmdVarChar"
                Show_VarChar()
            Case "CmdVarShort"
                Show_VarShort()
            Case "CmdVarLong"
                Show_VarLong()
            Case "CmdVarFloat"
                Show_VarFloat()
            Case "CmdParChar"
                Show_ParChar()
            Case "CmdParShort"
                Show_ParShort()
            Case "CmdParLong"
                Show_ParLong()
            Case "CmdParFloat"
                Show_ParFloat()
        End Select

        busy = False
    End Sub

    ''' <summary>
    ''' Fills row row_cnt with the type code, the label, and the mnemonic and description (each
    ''' prefixed with a space). It empties both value columns for the poller to fill and advances
    ''' row_cnt.
    ''' </summary>
    Private Sub ShowRow(ByVal n0 As String, ByVal n1 As String, ByVal n4 As String, ByVal n5 As String)
        On Error Resume Next

        With Fg
            .Rows(row_cnt).Cells(0).Value = Trim(n0)
            .Rows(row_cnt).Cells(1).Value = Trim(n1)

            .Rows(row_cnt).Cells(2).Value = ""
            .Rows(row_cnt).Cells(3).Value = ""
            .Rows(row_cnt).Cells(4).Value = " " & Trim(n4)
            .Rows(row_cnt).Cells(5).Value = " " & Trim(n5)
        End With
        row_cnt = row_cnt + 1
    End Sub

    ''' <summary>
    ''' Builds the table for item_sel 1: 256 rows (row_max = &amp;HFF) of type '1', labelled Vc(00)
    ''' to Vc(FF). The shared VxPx entries are blanked first so names from a previous table do not
    ''' remain, then the assignment routine for myModule fills them.
    ''' </summary>
    Private Sub Show_VarChar()
        On Error Resume Next
        Dim i As Integer
        item_sel = 1
        row_max = &HFF
        New_Grid()

        For i = 0 To row_max
            VxPx(i).mnemo = ""
            VxPx(i).descr = ""
        Next i

        ' Each branch passes myModule unchanged.
        Select Case myModule
            Case 18
                Vc_Assignments(18)
            Case 17
                Vc_Assignments(17)
            Case Else
                Vc_Assignments(myModule)
        End Select

        For i = 0 To row_max
            ' The read and edit paths parse characters 4 and 5 of this label as the hex address,
            ' so the label must keep the form of a two-letter prefix, an opening parenthesis and
            ' two hex digits.
            ShowRow("1", "Vc" & "(" & Stuff(Hex(i), 2) & ")", VxPx(i).mnemo, VxPx(i).descr)
        Next
    End Sub

    ''' <summary>
    ''' Same scheme as Show_VarChar, for item_sel 2: 256 rows of type '2', labelled Vs(..).
    ''' </summary>
    Private Sub Show_VarShort()
        On Error Resume Next
        Dim i As Integer
        item_sel = 2
        row_max = &HFF
        New_Grid()

        For i = 0 To row_max
            VxPx(i).mnemo = ""
            VxPx(i).descr = ""
        Next i

        Select Case myModule
            Case 18
                Vs_Assignments(18)
            Case 17
                Vs_Assignments(17)
            Case Else
                Vs_Assignments(myModule)
        End Select

        For i = 0 To row_max
            ShowRow("2", "Vs" & "(" & Stuff(Hex(i), 2) & ")", VxPx(i).mnemo, VxPx(i).descr)
        Next
    End Sub

    ''' <summary>
    ''' item_sel 3: 64 rows (row_max = &amp;H3F) of type '4', labelled Vl(..).
    ''' </summary>
    Private Sub Show_VarLong()
        On Error Resume Next
        Dim i As Integer
        item_sel = 3
        row_max = &H3F
        New_Grid()

        For i = 0 To row_max
            VxPx(i).mnemo = ""
            VxPx(i).descr = ""
        Next i

        Select Case myModule
            Case 18
                Vl_Assignments(18)
            Case 17
                Vl_Assignments(17)
            Case Else
                Vl_Assignments(myModule)
        End Select

        For i = 0 To row_max
            ShowRow("4", "Vl" & "(" & Stuff(Hex(i), 2) & ")", VxPx(i).mnemo, VxPx(i).descr)
        Next
    End Sub

    ''' <summary>
    ''' item_sel 7: 128 rows (row_max = &amp;H7F) of type '4f', labelled Vf(..); this is the tab
    ''' shown when the form opens.
    ''' </summary>
    Private Sub Show_VarFloat()
        On Error Resume Next
        Dim i As Integer
        item_sel = 7
        row_max = &H7F
        New_Grid()

        For i = 0 To row_max
            VxPx(i).mnemo = ""
            VxPx(i).descr = ""
        Next i

        Select Case myModule
            Case 18
                Vf_Assignments(18)
            Case 17
                Vf_Assignments(17)
            Case Else
                Vf_Assignments(myModule)
        End Select

        For i = 0 To row_max
            ShowRow("4f", "Vf" & "(" & Stuff(Hex(i), 2) & ")", VxPx(i).mnemo, VxPx(i).descr)
        Next
    End Sub

    ''' <summary>
    ''' item_sel 4: 128 rows of type '1', labelled Pc(..).
    ''' </summary>
    Private Sub Show_ParChar()
        On Error Resume Next
        Dim i As Integer
        item_sel = 4
        row_max = &H7F
        New_Grid()

        For i = 0 To row_max
            VxPx(i).mnemo = ""
            VxPx(i).descr = ""
        Next i

        Select Case myModule
            Case 18
                Pc_Assignments(18)
            Case 17
                Pc_Assignments(17)
            Case Else
                Pc_Assignments(myModule)
        End Select

        For i = 0 To row_max
            ShowRow("1", "Pc" & "(" & Stuff(Hex(i), 2) & ")", VxPx(i).mnemo, VxPx(i).descr)
        Next
    End Sub

    ''' <summary>
    ''' item_sel 5: 128 rows of type '2', labelled Ps(..).
    ''' </summary>
    Private Sub Show_ParShort()
        On Error Resume Next
        Dim i As Integer
        item_sel = 5
        row_max = &H7F
        New_Grid()

        For i = 0 To row_max
            VxPx(i).mnemo = ""
            VxPx(i).descr = ""
        Next i

        Select Case myModule
            Case 18
                Ps_Assignments(18)
            Case 17
                Ps_Assignments(17)
            Case Else
                Ps_Assignments(myModule)
        End Select

        For i = 0 To row_max
            ShowRow("2", "Ps" & "(" & Stuff(Hex(i), 2) & ")", VxPx(i).mnemo, VxPx(i).descr)
        Next
    End Sub

    ''' <summary>
    ''' item_sel 6: 64 rows of type '4', labelled Pl(..).
    ''' </summary>
    Private Sub Show_ParLong()
        On Error Resume Next
        Dim i As Integer
        item_sel = 6
        row_max = &H3F
        New_Grid()

        For i = 0 To row_max
            VxPx(i).mnemo = ""
            VxPx(i).descr = ""
        Next i

        Select Case myModule
            Case 18
                Pl_Assignments(18)
            Case 17
                Pl_Assignments(17)
            Case Else
                Pl_Assignments(myModule)
        End Select

        For i = 0 To row_max
            ShowRow("4", "Pl" & "(" & Stuff(Hex(i), 2) & ")", VxPx(i).mnemo, VxPx(i).descr)
        Next
    End Sub
    ''' <summary>
    ''' item_sel 8: 64 rows of type '4f', labelled Pf(..).
    ''' </summary>
    Private Sub Show_ParFloat()
        On Error Resume Next
        Dim i As Integer
        item_sel = 8
        row_max = &H3F
        New_Grid()

        For i = 0 To row_max
            VxPx(i).mnemo = ""
            VxPx(i).descr = ""
        Next i

        Select Case myModule
            Case 18
                Pf_Assignments(18)
            Case 17
                Pf_Assignments(17)
            Case Else
                Pf_Assignments(myModule)
        End Select

        For i = 0 To row_max
            ShowRow("4f", "Pf" & "(" & Stuff(Hex(i), 2) & ")", VxPx(i).mnemo, VxPx(i).descr)
        Next
    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Swaps the exit button image while the pointer is over it.
    ''' </summary>
    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        CmdExit.ImageIndex = 1
    End Sub
    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub
    ''' <summary>
    ''' Dragging is allowed only when the global movable is set; the press offset is recorded in
    ''' PnlMe coordinates.
    ''' </summary>
    Private Sub PnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        If Not movable Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub
    ''' <summary>
    ''' While the left button is held, places the form at the cursor's screen position minus the
    ''' press offset.
    ''' </summary>
    Private Sub PnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If Not movable Then Exit Sub
        Select Case MouseButton
            Case Windows.Forms.MouseButtons.Left
                Me.Top = Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                Me.Left = Windows.Forms.Cursor.Position.X - CurrentPosition.X
            Case Windows.Forms.MouseButtons.None
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Ends the drag.
    ''' </summary>
    Private Sub PnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If Not movable Then Exit Sub
        MouseButton = Windows.Forms.MouseButtons.None
    End Sub

    ''' <summary>
    ''' Each tab button passes its own control name, which Refresh_Panels and Init_Grid match as
    ''' literal strings, so renaming a button breaks that match.
    ''' </summary>
    Private Sub CmdVarFloat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVarFloat.Click
        Refresh_Panels(CmdVarFloat.Name)
    End Sub
    Private Sub CmdVarLong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVarLong.Click
        Refresh_Panels(CmdVarLong.Name)
    End Sub
    Private Sub CmdVarShort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVarShort.Click
        Refresh_Panels(CmdVarShort.Name)
    End Sub
    Private Sub CmdVarChar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVarChar.Click
        Refresh_Panels(CmdVarChar.Name)
    End Sub
    Private Sub CmdParFloat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdParFloat.Click
        Refresh_Panels(CmdParFloat.Name)
    End Sub
    Private Sub CmdParLong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdParLong.Click
        Refresh_Panels(CmdParLong.Name)
    End Sub
    Private Sub CmdParShort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdParShort.Click
        Refresh_Panels(CmdParShort.Name)
    End Sub
    Private Sub CmdParChar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdParChar.Click
        Refresh_Panels(CmdParChar.Name)
    End Sub
    ''' <summary>
    ''' Highlights the named tab and, only when it differs from the current tabsel, rebuilds the
    ''' grid and restarts polling. Clicking the tab that is already selected changes nothing else;
    ''' CmdRefresh re-reads it.
    ''' </summary>
    Private Sub Refresh_Panels(ByVal tabName As String)
        On Error Resume Next

        CmdVarFloat.BackColor = TabUnsel
        CmdVarLong.BackColor = TabUnsel
        CmdVarShort.BackColor = TabUnsel
        CmdVarChar.BackColor = TabUnsel
        CmdParFloat.BackColor = TabUnsel
        CmdParLong.BackColor = TabUnsel
        CmdParShort.BackColor = TabUnsel
        CmdParChar.BackColor = TabUnsel

        Select Case tabName
            Case "CmdVarFloat"
                CmdVarFloat.BackColor = TabIsSel
            Case "CmdVarLong"
                CmdVarLong.BackColor = TabIsSel
            Case "CmdVarShort"
                CmdVarShort.BackColor = TabIsSel
            Case "CmdVarChar"
                CmdVarChar.BackColor = TabIsSel
            Case "CmdParFloat"
                CmdParFloat.BackColor = TabIsSel
            Case "CmdParLong"
                CmdParLong.BackColor = TabIsSel
            Case "CmdParShort"
                CmdParShort.BackColor = TabIsSel
            Case "CmdParChar"
                CmdParChar.BackColor = TabIsSel
        End Select
        If tabsel = tabName Then
            Exit Sub
        Else
            tabsel = tabName
            If Not DataLoaded Then Loadstep = row_max + 1
            Init_Grid()
        End If
    End Sub

End Class
