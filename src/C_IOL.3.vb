' Hosts a window for reading and writing parameters on four device ports, labelled LV-A, LV-B,
' PX-A and PX-B, through the controller addressed by mi. On load it saves and replaces psw and
' fills four parameter tables from TORDAVEX_Param in Init_Parameters. It then builds the grids,
' whose labels come from those tables. A click on a value cell asks for a new number within the
' table's limits; if one is given, the handler sets the write* fields and resets writeStep to 0.
' Write_ISDU_KMCA_API then moves writeStep at most one stage per call (or back to 1 on a retry):
' it sends port, index, value and command, polls status, and finally marks that port's grid for
' refresh. Table rows 2, 0, 1 and 3 serve LV-A, LV-B, PX-A and PX-B, while myRefresh 0 to 3 follow
' the grid order instead.
Partial Public Class C_IOL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads; On Error Resume Next lets a failing step be skipped so the
    ''' rest of the setup still runs. The order matters: TORDAVEX_Param is filled before
    ''' Init_Parameters reads defaults from it, and Init_Parameters runs before the grid builders
    ''' copy their labels from IOL_text.
    ''' </summary>
    Private Sub C_IOL_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error Resume Next
        ' The current psw is kept in prev_psw so FormClosing can put it back.
        prev_psw = psw
        psw = 340
        ll = Clay
        mm = 10
        ' mi is the address passed to every SendFunTask, SendCommand and ReadFunTask call here;
        ' with mm = 10 it is 80 + Clay, e.g. Clay = 3 gives mi = 83.
        mi = 8 * mm + ll
        ' The form's top edge is aligned with MainTop and its right edge with MainRight.
        Me.Top = MainTop
        Me.Left = MainRight - Me.Width

        ToolTip1.SetToolTip(ComIcon, xInfo(318))                ' Init. info IOL
        Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4)
        Init_Panel_Color(PnlCmd, cSettMeEnd, cSettMe, 6)        ' Exit button

        Make_transparent(ComIcon)
        CmdExit.Left = PnlMe.Width - CmdExit.Width - 6          ' Exit button
        CmdExit.Visible = True

        ' TriggerEnabled stays False while the tables and grids are rebuilt and is set True again
        ' only after the setup below.
        TriggerEnabled = False
        TORDAVEX_Param_Clear()                       ' Clear parameter table
        TORDAVEX_Param_Assignments()                 ' Assignment parameter table
        ' TORDAVEX_Param must hold its defaults before Init_Parameters runs, because Init_Parameters
        ' reads its default columns from it.
        TORDAVEX_IOL_Param_Default()                 ' defaults for this COM
        Init_Parameters()                       ' select IOL parameters
        ' Init_Dev_Grid sets the shared myRowHeight from this grid's height, and every later grid
        ' builder sizes its rows with it, so a device grid must be built first.
        Init_Dev_Grid(FgDevLVA)                 ' LV-A Device info grid
        Init_Dev_Grid(FgDevLVB)                 ' LV-B 
        Init_Dev_Grid(FgDevPXA)                 ' PX-A +Pz
        Init_Dev_Grid(FgDevPXB)                 ' PX-B +Pv
        Init_PDinLV_Grid(FgPDinLVA)             ' process data grid
        Init_PDinLV_Grid(FgPDinLVB)
        Init_VarLV_Grid(FgVarLVA)               ' ParamVar grid
        Init_VarLV_Grid(FgVarLVB)
        Init_PDinPX_Grid(FgPDinPA)              ' PX-A +Pz
        Init_PDinPX_Grid(FgPDinPB)              ' PX-B +Pv
        Init_VarPX_Grid(FgVarPA)
        Init_VarPX_Grid(FgVarPB)

        ' The PX panels accept input only when the matching IOL_Pz or IOL_Pv flag is set;
        ' otherwise the matching Disabled label is shown instead.
        PnlPXA0.Enabled = IOL_Pz
        PnlPXB0.Enabled = IOL_Pv
        LbPzDisabled.Visible = Not IOL_Pz
        LbPvDisabled.Visible = Not IOL_Pv

        Show_buttons(False)
        ChkResetLV.Checked = True
        CmdReset.Enabled = False

        TriggerEnabled = True                           ' Trigger is enabled
        TriggerBusy = False                             ' No running trigger
        trigger_time = Now.Ticks
        ISDU_default = False
        IOLstep = 9
        ' All four myRefresh flags start True, which makes each FgVar*_CellClick handler ignore
        ' clicks until its flag is cleared.
        myRefresh(0) = True
        myRefresh(1) = True
        myRefresh(2) = True
        myRefresh(3) = True
        ' IOL_control starts at 0, so closing before it becomes 1 sends nothing on close.
        IOL_control = 0
        IsduStep = 0                     ' status & preparation for start new ISDU communication
        IsduPtr = 0
        comm = 1                            ' bei Start Pela starten, sonst Fehlermeldung
        FormLoaded = True
    End Sub

    Private Sub C_IOL_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The value 0 is sent under 5453 only while IOL_control is 1; FormLoaded and psw are reset
        ' in either case, psw back to the value saved at load.
        If IOL_control = 1 Then                         ' this COM in control over the IOL-board?
            SendFunTask(mi, 5453, CType(0, UInt16))     ' no more
        End If
        FormLoaded = False
        psw = prev_psw
    End Sub

    ''' <summary>
    ''' Only Escape has an effect, closing the form; Return and all other keys fall through. Because
    ''' MyBase.OnKeyDown is not called, the form's KeyDown event is not raised.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
        Select Case kea.KeyCode
            Case System.Windows.Forms.Keys.Escape
                Me.Close()
                Exit Sub
            Case System.Windows.Forms.Keys.Return
            Case Else
        End Select
    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The exit button shows image 1 while the pointer is over it and image 0 again when it leaves.
    ''' </summary>
    Private Sub CmdExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        CmdExit.ImageIndex = 1
    End Sub
    Private Sub CmdExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

    ''' <summary>
    ''' Fills four parameter tables, selected by the first index: 2 for LV-A, 0 for LV-B, 1 for PX-A
    ''' and 3 for PX-B, the same numbers later sent as writePortno. Each row holds a type, device
    ''' index, label and, for editable rows, a min, max and default. Types 4, 5 and 6 take their
    ''' default from GetParamInt into IOL_defInt, type 7 from GetParam into IOL_default. The last
    ''' row of each table gets only type, index and label.
    ''' </summary>
    Private Sub Init_Parameters()                       ' IOL parameters ( don't forget to change maximum number if extending the list lables 
        ' in C_CONT.vb
        '
        LVA_operating = False
        Dim i As Integer
        '
        ' LV-A  parameters
        '
        i = 0
        ' IOL_type decides the data width used in Write_ISDU_KMCA_API step 3: 4 is a Byte, 5 an
        ' Int16, 6 an Integer and 7 a Single.
        IOL_type(2, i) = 4                              'Pressure unit
        IOL_index(2, i) = 271
        IOL_text(2, i) = "Units (2=bar)"
        IOL_min(2, i) = 0
        IOL_max(2, i) = 8
        ' Each table passes its own key to GetParamInt or GetParam, so LV-A and LV-B keep separate
        ' defaults even though their indexes and limits match.
        IOL_defInt(2, i) = GetParamInt(TORDAVEX_Param, 5226) '(271,0,0) = 5226
        '
        i = 1
        IOL_type(2, i) = 7                              ' Sensitivity
        IOL_index(2, i) = 256
        IOL_text(2, i) = "Sensitivity (pC/bar)"
        IOL_min(2, i) = -200
        ' The limits handed to sInput for sensitivity span only negative values, from -200 to -10.
        IOL_max(2, i) = -10
        IOL_default(2, i) = GetParam(TORDAVEX_Param, 17506)  '(256,1,0)  -16 
        '
        i = 2
        IOL_type(2, i) = 7                              ' Range
        IOL_index(2, i) = 257
        IOL_text(2, i) = "Range (bar)"
        IOL_min(2, i) = 10
        IOL_max(2, i) = 5000
        IOL_default(2, i) = GetParam(TORDAVEX_Param, 17507)  '(257,1,0) =1250 
        ' 
        i = 3
        IOL_type(2, i) = 7                              '  Analog value out
        IOL_index(2, i) = 272
        IOL_text(2, i) = "Range analog (V)"
        IOL_min(2, i) = 1
        IOL_max(2, i) = 10
        IOL_default(2, i) = GetParam(TORDAVEX_Param, 17508)  '(272,1,0) = 10 
        '
        i = 4
        IOL_type(2, i) = 4                              'Digital value out on off
        IOL_index(2, i) = 267
        IOL_text(2, i) = "Active (0=H, 1=L)"
        IOL_min(2, i) = 0
        IOL_max(2, i) = 1
        IOL_defInt(2, i) = GetParamInt(TORDAVEX_Param, 5225) '(267,0,0)=5225
        '
        i = 5                                           ' analog LP damping
        IOL_type(2, i) = 4
        IOL_index(2, i) = 262
        IOL_text(2, i) = "LP-filter (0=off)"            ' [s]
        IOL_min(2, i) = 0
        IOL_max(2, i) = 9
        IOL_defInt(2, i) = GetParamInt(TORDAVEX_Param, 5223) '(262,0,0) = 5223
        '
        i = 6                                           ' dig. off-delay on
        IOL_type(2, i) = 4
        IOL_index(2, i) = 263
        IOL_text(2, i) = "Time const. (0=off)"
        IOL_min(2, i) = 0
        IOL_max(2, i) = 1
        IOL_defInt(2, i) = GetParamInt(TORDAVEX_Param, 5224) ' (263,0,0)=5224 
        '
        ' LV-A  read only 
        '
        i = 7
        IOL_type(2, i) = 5
        IOL_index(2, i) = 261
        IOL_text(2, i) = "Operating hours"
        '
        LVB_operating = False
        '
        i = 0
        ' Table 0 repeats table 2's indexes, labels and limits for LV-B; only the default keys
        ' differ.
        IOL_type(0, i) = 4                              'Pressure unit
        IOL_index(0, i) = 271
        IOL_text(0, i) = "Units (2=bar)"
        IOL_min(0, i) = 0
        IOL_max(0, i) = 8
        IOL_defInt(0, i) = GetParamInt(TORDAVEX_Param, 5250) '(271,0,1) = 5250
        '
        i = 1
        IOL_type(0, i) = 7                              ' Sensitivity
        IOL_index(0, i) = 256
        IOL_text(0, i) = "Sensitivity (pC/bar)"
        IOL_min(0, i) = -200
        IOL_max(0, i) = -10
        IOL_default(0, i) = GetParam(TORDAVEX_Param, 17530)  ' (256,1,1)  -16 
        '
        i = 2
        IOL_type(0, i) = 7                              ' Range
        IOL_index(0, i) = 257
        IOL_text(0, i) = "Range (bar)"
        IOL_min(0, i) = 10
        IOL_max(0, i) = 5000
        IOL_default(0, i) = GetParam(TORDAVEX_Param, 17531)  '(257,1,1) =1250 
        ' 
        i = 3
        IOL_type(0, i) = 7                              '  Analog value out
        IOL_index(0, i) = 272
        IOL_text(0, i) = "Range analog (V)"
        IOL_min(0, i) = 1
        IOL_max(0, i) = 10
        IOL_default(0, i) = GetParam(TORDAVEX_Param, 17532)  '(272,1,1) = 10 
        '
        i = 4
        IOL_type(0, i) = 4                              'Digital value out on off
        IOL_index(0, i) = 267
        IOL_text(0, i) = "Active (0=H, 1=L)"
        IOL_min(0, i) = 0
        IOL_max(0, i) = 1
        IOL_defInt(0, i) = GetParamInt(TORDAVEX_Param, 5249) '(267,0,1)=5249
        '
        i = 5                                           'analog LP Damping
        IOL_type(0, i) = 4
        IOL_index(0, i) = 262
        IOL_text(0, i) = "LP-filter (0=off)"            ' [s]
        IOL_min(0, i) = 0
        IOL_max(0, i) = 9
        IOL_defInt(0, i) = GetParamInt(TORDAVEX_Param, 5247) '(262,0,1) = 5247
        '
        i = 6                                           'dig. off-delay 
        IOL_type(0, i) = 4
        IOL_index(0, i) = 263
        IOL_text(0, i) = "Time const. (0=off)"
        IOL_min(0, i) = 0
        IOL_max(0, i) = 1
        IOL_defInt(0, i) = GetParamInt(TORDAVEX_Param, 5248) ' (263,0,1)=5248
        '
        '
        ' LV-B  read only 
        '
        i = 7
        IOL_type(0, i) = 5
        IOL_index(0, i) = 261
        IOL_text(0, i) = "Operating hours"
        '
        ' PX-A  read only 
        '
        PA_operating = False
        '
        i = 0
        ' Table 1 (PX-A) uses different device indexes than the LV tables, and its editable rows 0
        ' to 8 mix types 4, 5 and 6.
        IOL_type(1, i) = 4
        IOL_index(1, i) = 88
        IOL_text(1, i) = "FUNC: 0=off"                  ' [mV] 
        IOL_min(1, i) = 0
        IOL_max(1, i) = 2
        IOL_defInt(1, i) = GetParamInt(TORDAVEX_Param, 5262) ' (88,0,2)
        '
        i = 1
        IOL_type(1, i) = 4
        IOL_index(1, i) = 67
        IOL_text(1, i) = "UNI: 0=bar, 2=psi"            '  [ ]
        IOL_min(1, i) = 0
        IOL_max(1, i) = 3
        IOL_defInt(1, i) = GetParamInt(TORDAVEX_Param, 5263) ' (67,0,2)
        '
        i = 2
        ' Type 6 rows here allow negative values, e.g. ZRO from -9999 to 9999, which step 3 of the
        ' writer sends as a full Integer.
        IOL_type(1, i) = 6
        IOL_index(1, i) = 68
        IOL_text(1, i) = "ZRO: zero point"
        IOL_min(1, i) = -9999
        IOL_max(1, i) = 9999
        IOL_defInt(1, i) = GetParamInt(TORDAVEX_Param, 13456) '(68,0,2)
        '
        i = 3
        IOL_type(1, i) = 5
        IOL_index(1, i) = 70
        IOL_text(1, i) = "TAU: damping (0.1s)"      ' [s]
        IOL_min(1, i) = 0
        IOL_max(1, i) = 9999
        IOL_defInt(1, i) = GetParamInt(TORDAVEX_Param, 9361) ' (70,0,2)
        '
        i = 4
        IOL_type(1, i) = 6
        IOL_index(1, i) = 71
        IOL_text(1, i) = "STL: value for  4mA"
        IOL_min(1, i) = 0
        IOL_max(1, i) = 10000
        IOL_defInt(1, i) = GetParamInt(TORDAVEX_Param, 13458) '(71,0,2)
        '
        i = 5
        IOL_type(1, i) = 6
        IOL_index(1, i) = 72
        IOL_text(1, i) = "STU: value for 20mA"
        IOL_min(1, i) = 0
        IOL_max(1, i) = 50000
        IOL_defInt(1, i) = GetParamInt(TORDAVEX_Param, 13459) '(72,0,2)
        '
        i = 6
        IOL_type(1, i) = 4
        IOL_index(1, i) = 97
        IOL_text(1, i) = "DRO: 1=display 180°"
        IOL_min(1, i) = 0
        IOL_max(1, i) = 1
        IOL_defInt(1, i) = GetParamInt(TORDAVEX_Param, 5498) '(97,0,2)=5498
        '
        i = 7
        IOL_type(1, i) = 6
        IOL_index(1, i) = 77
        IOL_text(1, i) = "FH1: SP1 on  [mbar]"
        IOL_min(1, i) = 0
        IOL_max(1, i) = 40000
        IOL_defInt(1, i) = GetParamInt(TORDAVEX_Param, 13693) '(77,0,2)
        '
        i = 8
        IOL_type(1, i) = 6
        IOL_index(1, i) = 78
        IOL_text(1, i) = "FL1: SP1 off [mbar]"
        IOL_min(1, i) = 0
        IOL_max(1, i) = 40000
        IOL_defInt(1, i) = GetParamInt(TORDAVEX_Param, 13695) '(78,0,2)
        '
        i = 9
        ' No Case in Write_ISDU_KMCA_API steps 3 and 4 handles type 8, so a write with this type
        ' sends nothing and stays at step 3.
        IOL_type(1, i) = 8
        IOL_index(1, i) = 260
        IOL_text(1, i) = "STA: Diagnostic"
        '
        ' PX-b  read only 
        '
        PB_operating = False
        '
        i = 0
        ' Table 3 (PX-B) has the same rows as table 1 but smaller upper limits for STL, STU, FH1
        ' and FL1, e.g. 2000 instead of 40000 for FH1.
        IOL_type(3, i) = 4
        IOL_index(3, i) = 88                        ' IOL-index
        IOL_text(3, i) = "FUNC: 0=off"
        IOL_min(3, i) = 0
        IOL_max(3, i) = 2
        IOL_defInt(3, i) = GetParamInt(TORDAVEX_Param, 5277) '(88,0,3)
        '
        i = 1
        IOL_type(3, i) = 4
        IOL_index(3, i) = 67
        IOL_text(3, i) = "UNI: 0=bar, 2=psi"
        IOL_min(3, i) = 0
        IOL_max(3, i) = 3
        IOL_defInt(3, i) = GetParamInt(TORDAVEX_Param, 5278) '(67,0,3)
        '
        i = 2
        IOL_type(3, i) = 6
        IOL_index(3, i) = 68
        IOL_text(3, i) = "ZRO: zero point"
        IOL_min(3, i) = -9999
        IOL_max(3, i) = 9999
        IOL_defInt(3, i) = GetParamInt(TORDAVEX_Param, 13471) '(68,0,3)
        '
        i = 3
        IOL_type(3, i) = 5
        IOL_index(3, i) = 70
        IOL_text(3, i) = "TAU: damping (0.1s)"
        IOL_min(3, i) = 0
        IOL_max(3, i) = 9999
        IOL_defInt(3, i) = GetParamInt(TORDAVEX_Param, 9376) '(70,0,3)
        '
        i = 4
        IOL_type(3, i) = 6
        IOL_index(3, i) = 71
        IOL_text(3, i) = "STL: value for  4mA"
        IOL_min(3, i) = 0
        IOL_max(3, i) = 250
        IOL_defInt(3, i) = GetParamInt(TORDAVEX_Param, 13473) '(71,0,3)
        '
        i = 5
        IOL_type(3, i) = 6
        IOL_index(3, i) = 72
        IOL_text(3, i) = "STU: value for 20mA"
        IOL_min(3, i) = 0
        IOL_max(3, i) = 2500
        IOL_defInt(3, i) = GetParamInt(TORDAVEX_Param, 13474) '(72,0,3)
        '
        i = 6
        IOL_type(3, i) = 4
        IOL_index(3, i) = 97
        IOL_text(3, i) = "DRO: 1=display 180°"
        IOL_min(3, i) = 0
        IOL_max(3, i) = 1
        IOL_defInt(3, i) = GetParamInt(TORDAVEX_Param, 5499) '(97,0,3)
        '
        i = 7
        IOL_type(3, i) = 6
        IOL_index(3, i) = 77
        IOL_text(3, i) = "FH1: SP1 on  [mbar]"
        IOL_min(3, i) = 0
        IOL_max(3, i) = 2000
        IOL_defInt(3, i) = GetParamInt(TORDAVEX_Param, 13694) '(77,0,3)
        '
        i = 8
        IOL_type(3, i) = 6
        IOL_index(3, i) = 78
        IOL_text(3, i) = "FL1: SP1 off [mbar]"
        IOL_min(3, i) = 0
        IOL_max(3, i) = 2000
        IOL_defInt(3, i) = GetParamInt(TORDAVEX_Param, 13696) '(78,0,3)
        '
        i = 9
        IOL_type(3, i) = 8
        IOL_index(3, i) = 260
        IOL_text(3, i) = "STA: Diagnostic"
    End Sub

    ''' <summary>
    ''' Splits the grid width into 50 units and gives each of the two columns 25; a width of 300
    ''' gives myCol = 6 and columns of 150. It also sets the shared myRowHeight to a fifth of the
    ''' grid's current height and then resizes the grid to exactly five such rows; a height of 103
    ''' gives rows of 21 (CInt rounds 20.6) and a new height of 105.
    ''' </summary>
    Private Sub Init_Dev_Grid(ByRef myGrid As System.Windows.Forms.DataGridView)
        On Error Resume Next
        Dim myCol As Double
        Dim y As Integer
        '
        With myGrid
            myCol = (.Width) / 50
            myRowHeight = CInt(.Height / 5)
            ' Layout is suspended while the rows are rebuilt and resumed at the end, so the grid
            ' lays out once.
            .SuspendLayout()
            .Rows.Clear()
            .Rows.Add(5)
            .Columns(0).Width = CInt(25 * myCol)
            .Columns(1).Width = CInt(25 * myCol)
            For y = 0 To 4
                .Rows(y).Height = myRowHeight
            Next y
            .Rows(0).Cells(0).Value = "Vendor ID"
            .Rows(1).Cells(0).Value = "Device ID"
            .Rows(2).Cells(0).Value = "Serial no."
            .Rows(3).Cells(0).Value = "Cycle time"
            .Rows(4).Cells(0).Value = "Min. cycle"
            .Height = 5 * myRowHeight
            .FirstDisplayedCell = .Rows(0).Cells(0)
            .Visible = True
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Splits the width into 66 units, 42 for the label column and 24 for the value column; a width
    ''' of 330 gives myCol = 5 and columns of 210 and 120. Rows use the myRowHeight left by
    ''' Init_Dev_Grid, and the value cells start as empty strings.
    ''' </summary>
    Private Sub Init_PDinLV_Grid(ByRef myGrid As System.Windows.Forms.DataGridView)
        On Error Resume Next
        Dim myCol As Double
        Dim y As Integer
        '
        With myGrid
            myCol = (.Width) / 66
            .SuspendLayout()
            .Rows.Clear()
            .Rows.Add(4)
            .Columns(0).Width = CInt(42 * myCol)
            .Columns(1).Width = CInt(24 * myCol)
            For y = 0 To 3
                .Rows(y).Height = myRowHeight
                .Rows(y).Cells(1).Value = ""
            Next y
            .Rows(0).Cells(0).Value = "PDin  value (raw)"
            .Rows(1).Cells(0).Value = "PDin  scale (10E)"
            .Rows(2).Cells(0).Value = "PDin  option"
            .Rows(3).Cells(0).Value = "Control"
            .Height = 4 * myRowHeight
            .FirstDisplayedCell = .Rows(0).Cells(0)
            .Visible = True
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Builds eight rows, one per table row 0 to 7, with labels taken from table 2 for both LV
    ''' grids; table 0 holds the same label strings. Value cells start empty and use
    ''' Style_white_sel.
    ''' </summary>
    Private Sub Init_VarLV_Grid(ByRef myGrid As System.Windows.Forms.DataGridView)
        On Error Resume Next
        Dim myCol As Double
        Dim y As Integer
        '
        With myGrid
            myCol = (.Width) / 66
            .SuspendLayout()
            .Rows.Clear()
            .Rows.Add(8)
            .Columns(0).Width = CInt(42 * myCol)
            .Columns(1).Width = CInt(24 * myCol)
            For y = 0 To 7
                .Rows(y).Height = myRowHeight
                .Rows(y).Cells(1).Style = Style_white_sel
                .Rows(y).Cells(0).Value = IOL_text(2, y)
                .Rows(y).Cells(1).Value = ""
            Next y
            .Height = 8 * myRowHeight
            .FirstDisplayedCell = .Rows(0).Cells(0)
            .Visible = True
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Edits one LV-A parameter. Only clicks in the value column, on rows up to myMaxVar(0), and
    ''' while myRefresh(0) is False are handled. If the cell holds a value, GetSingle turns its text
    ''' into the starting value, otherwise 0 is used; that value goes with the table-2 label and
    ''' limits through sInput to Menu_Branch(1040). If sInput.isNew comes back True, the write*
    ''' fields are set for port 2 and writeStep is reset to 0, so Write_ISDU_KMCA_API starts from
    ''' the beginning.
    ''' </summary>
    Private Sub FgVarLVA_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FgVarLVA.CellClick
        On Error Resume Next
        Dim myLine As Integer
        Dim myValue As Single = 0
        '
        If myRefresh(0) Then Exit Sub
        If Not e.ColumnIndex = 1 Then Exit Sub
        If e.RowIndex > myMaxVar(0) Then Exit Sub
        myLine = e.RowIndex
        FgVarLVA.Rows(myLine).Cells(1).Style = Style_CaliH_left
        If FgVarLVA.Rows(myLine).Cells(1).Value IsNot Nothing Then
            myValue = GetSingle(FgVarLVA.Rows(myLine).Cells(1).Value.ToString)
        End If
        sInput.header = IOL_text(2, myLine)
        sInput.check = True
        sInput.range_min = IOL_min(2, myLine)
        sInput.range_max = IOL_max(2, myLine)
        sInput.value = myValue
        Menu_Branch(1040)
        If sInput.isNew Then
            writeNumber = CSng(sInput.value)            ' new value
            writePortno = 2
            writeIndex = IOL_index(2, myLine)
            writeType = IOL_type(2, myLine)
            ' The cell shows the new value right away, before the device write has finished.
            FgVarLVA.Rows(myLine).Cells(1).Value = CStr(writeNumber)
            writeStep = 0
            IOLstep = 3
        End If
        ' The highlight set before the input is removed whether or not a new value was entered.
        FgVarLVA.Rows(myLine).Cells(1).Style = Style_white_left
        FgVarLVA.Rows(0).Cells(0).Selected = True        'disable highlight

    End Sub

    ''' <summary>
    ''' Same flow as FgVarLVA_CellClick for LV-B: table 0, myRefresh(1), myMaxVar(1) and writePortno
    ''' 0.
    ''' </summary>
    Private Sub FgVarLVB_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FgVarLVB.CellClick
        On Error Resume Next
        Dim myLine As Integer
        Dim myValue As Single = 0
        '
        If myRefresh(1) Then Exit Sub
        If Not e.ColumnIndex = 1 Then Exit Sub
        If e.RowIndex > myMaxVar(1) Then Exit Sub
        myLine = e.RowIndex
        FgVarLVB.Rows(myLine).Cells(1).Style = Style_CaliH_left
        If FgVarLVB.Rows(myLine).Cells(1).Value IsNot Nothing Then
            myValue = GetSingle(FgVarLVB.Rows(myLine).Cells(1).Value.ToString)
        End If
        sInput.header = IOL_text(0, myLine)
        sInput.check = True
        sInput.range_min = IOL_min(0, myLine)
        sInput.range_max = IOL_max(0, myLine)
        sInput.value = myValue
        Menu_Branch(1040)
        If sInput.isNew Then
            writeNumber = CSng(sInput.value)            ' new value
            writePortno = 0
            writeIndex = IOL_index(0, myLine)
            writeType = IOL_type(0, myLine)
            FgVarLVB.Rows(myLine).Cells(1).Value = CStr(writeNumber)
            writeStep = 0
            IOLstep = 3
        End If
        FgVarLVB.Rows(myLine).Cells(1).Style = Style_white_left
        FgVarLVB.Rows(0).Cells(0).Selected = True        'disable highlight
    End Sub

    ''' <summary>
    ''' Builds two rows, process value and control. The value label names bar for FgPDinPA and mbar
    ''' for any other grid, chosen by object identity rather than by name.
    ''' </summary>
    Private Sub Init_PDinPX_Grid(ByRef myGrid As System.Windows.Forms.DataGridView)
        On Error Resume Next
        Dim myCol As Double
        '
        With myGrid
            myCol = (.Width) / 66
            .SuspendLayout()
            .Rows.Clear()
            .Rows.Add(2)
            .Columns(0).Width = CInt(42 * myCol)
            .Columns(1).Width = CInt(24 * myCol)

            .Rows(0).Cells(1).Value = ""
            If (myGrid Is FgPDinPA) Then
                .Rows(0).Cells(0).Value = "PDin  value (bar)"
            Else
                .Rows(0).Cells(0).Value = "PDin  value (mbar)"
            End If
            .Rows(1).Cells(0).Value = "Control"
            .Rows(0).Height = myRowHeight
            .Rows(1).Height = myRowHeight
            .Height = 2 * myRowHeight
            .FirstDisplayedCell = .Rows(0).Cells(0)
            .Visible = True
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Builds ten rows matching PX table rows 0 to 9. The label table is chosen by the grid's Name:
    ''' a name containing "PA" (case-sensitive) reads table 1 and every other name reads table 3, so
    ''' FgVarPA gets PX-A labels and FgVarPB gets PX-B labels.
    ''' </summary>
    Private Sub Init_VarPX_Grid(ByRef myGrid As System.Windows.Forms.DataGridView)
        On Error Resume Next
        Dim myCol As Double
        Dim y As Integer
        '
        With myGrid
            myCol = (.Width) / 66
            .SuspendLayout()
            .Rows.Clear()
            .Rows.Add(10)
            .Columns(0).Width = CInt(42 * myCol)
            .Columns(1).Width = CInt(24 * myCol)
            For y = 0 To 9
                .Rows(y).Height = myRowHeight
                .Rows(y).Cells(1).Style = Style_white_sel
                If myGrid.Name.Contains("PA") Then
                    .Rows(y).Cells(0).Value = IOL_text(1, y)
                Else
                    .Rows(y).Cells(0).Value = IOL_text(3, y)
                End If
                .Rows(y).Cells(1).Value = ""
            Next y
            .Height = 10 * myRowHeight
            .FirstDisplayedCell = .Rows(0).Cells(0)
            .Visible = True
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' PX-A version of the same edit flow: table 1, myRefresh(2), myMaxVar(2) and writePortno 1.
    ''' </summary>
    Private Sub FgVarPA_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FgVarPA.CellClick
        On Error Resume Next
        Dim myLine As Integer
        Dim myValue As Single = 0
        '
        If myRefresh(2) Then Exit Sub
        If Not e.ColumnIndex = 1 Then Exit Sub
        If e.RowIndex > myMaxVar(2) Then Exit Sub
        myLine = e.RowIndex
        FgVarPA.Rows(myLine).Cells(1).Style = Style_CaliH_left
        If FgVarPA.Rows(myLine).Cells(1).Value IsNot Nothing Then
            myValue = GetSingle(FgVarPA.Rows(myLine).Cells(1).Value.ToString)
        End If
        sInput.header = IOL_text(1, myLine)
        sInput.check = True
        sInput.range_min = IOL_min(1, myLine)
        sInput.range_max = IOL_max(1, myLine)
        sInput.value = myValue
        Menu_Branch(1040)
        If sInput.isNew Then
            writeNumber = CSng(sInput.value)            ' new value
            writePortno = 1
            writeIndex = IOL_index(1, myLine)
            writeType = IOL_type(1, myLine)
            FgVarPA.Rows(myLine).Cells(1).Value = CStr(writeNumber)
            writeStep = 0
            IOLstep = 3
        End If
        FgVarPA.Rows(myLine).Cells(1).Style = Style_white_left
        FgVarPA.Rows(0).Cells(0).Selected = True        'disable highlight
    End Sub
    ''' <summary>
    ''' PX-B version of the same edit flow: table 3, myRefresh(3), myMaxVar(3) and writePortno 3.
    ''' </summary>
    Private Sub FgVarPB_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FgVarPB.CellClick
        On Error Resume Next
        Dim myLine As Integer
        Dim myValue As Single = 0
        '
        If myRefresh(3) Then Exit Sub
        If Not e.ColumnIndex = 1 Then Exit Sub
        If e.RowIndex > myMaxVar(3) Then Exit Sub
        myLine = e.RowIndex
        FgVarPB.Rows(myLine).Cells(1).Style = Style_CaliH_left
        If FgVarPB.Rows(myLine).Cells(1).Value IsNot Nothing Then
            myValue = GetSingle(FgVarPB.Rows(myLine).Cells(1).Value.ToString)
        End If
        sInput.header = IOL_text(3, myLine)
        sInput.check = True
        sInput.range_min = IOL_min(3, myLine)
        sInput.range_max = IOL_max(3, myLine)
        sInput.value = myValue
        Menu_Branch(1040)
        If sInput.isNew Then
            writeNumber = CSng(sInput.value)            ' new value
            writePortno = 3
            writeIndex = IOL_index(3, myLine)
            writeType = IOL_type(3, myLine)
            FgVarPB.Rows(myLine).Cells(1).Value = CStr(writeNumber)
            writeStep = 0
            IOLstep = 3
        End If
        FgVarPB.Rows(myLine).Cells(1).Style = Style_white_left
        FgVarPB.Rows(0).Cells(0).Selected = True        'disable highlight
    End Sub


    ''' <summary>
    ''' Performs one write as a step machine on writeStep, doing at most one exchange per call. A
    ''' send or read that returns False leaves writeStep unchanged, so the same step is tried again
    ''' on the next call. It reads writePortno, writeIndex, writeType and writeNumber as set by the
    ''' FgVar*_CellClick handlers. Step 10 does not advance writeStep, so later calls repeat step 10
    ''' until writeStep is set to 0 again.
    ''' </summary>
    Private Sub Write_ISDU_KMCA_API()               ' actual writing commands interface to FgVar
        On Error Resume Next
        Dim success As Boolean = False
        '
        Select Case writeStep
            Case 0
                ' repetitions counts failed status checks in step 9 and is cleared only here, so a
                ' retry that jumps back to step 1 keeps its count.
                repetitions = 0
                writeStep += 1
            Case 1
                If SendFunTask(mi, 5461, writePortno) Then writeStep += 1      ' set Portno 0-7, ISDU interface
            Case 2
                If SendFunTask(mi, 9559, writeIndex) Then writeStep += 1      ' ISDU address
            Case 3
                ' CInt rounds writeNumber to the nearest integer with halves to even, e.g. 2.5
                ' gives 2 and 3.5 gives 4; only type 7 sends the unrounded Single.
                Dim I_as_UInt8 As Integer = CInt(writeNumber)
                ' The type sets how wide the value is sent, each width under its own SendFunTask
                ' number; a type without a Case leaves success False, so step 3 is retried.
                Select Case writeType
                    Case 4
                        success = SendFunTask(mi, 5465, CType(I_as_UInt8, Byte))
                        '
                    Case 5
                        success = SendFunTask(mi, 9563, CType(I_as_UInt8, Int16))
                        '
                    Case 6
                        success = SendFunTask(mi, 13661, I_as_UInt8)
                        '
                    Case 7
                        success = SendFunTask(mi, 17759, CType(writeNumber, Single))
                        '
                End Select
                If success Then writeStep += 1
            Case 4
                Select Case writeType
                    Case 4
                        ' The last argument is the type minus 4, plus 10 and 8: type 4 gives 18,
                        ' type 5 gives 19, type 6 gives 20 and type 7 gives 21.
                        success = SendCommand(mi, 3, 900, 0 + 1 * 10 + 8)
                        '' value out
                    Case 5
                        success = SendCommand(mi, 3, 900, 1 + 1 * 10 + 8)
                        '' value out
                    Case 6
                        success = SendCommand(mi, 3, 900, 2 + 1 * 10 + 8)
                        '' value out
                    Case 7
                        success = SendCommand(mi, 3, 900, 3 + 1 * 10 + 8)
                        '' value out
                End Select
                If success Then writeStep += 1
            ' Three calls pass with no exchange before step 8 starts polling status.
            Case 5, 6, 7                    ' no action but try again with shorter lines for write proces
                writeStep += 1
            Case 8
                ' Stays at step 8, polling on each call, until the read succeeds and comByte is 0.
                If ReadFunTask(mi, 5454) Then
                    If comByte = 0 Then
                        writeStep += 1
                    End If
                End If
            Case 9
                ' A nonzero comByte here counts as a failed write. The first failure resends port,
                ' index, value and command from step 1; the second (repetitions = 2) shows a
                ' message and goes on to step 10 anyway.
                If ReadFunTask(mi, 5455) Then
                    If comByte = 0 Then
                        writeStep += 1
                    Else
                        repetitions += 1
                        If repetitions > 1 Then
                            MsgBox("ISDU-write error", MsgBoxStyle.Information)
                            writeStep += 1
                        Else
                            writeStep = 1
                        End If
                    End If
                End If
            Case 10
                ' On this path IsduStep is reset and IOLstep is restored from prevIOLstep; no grid
                ' is marked for refresh and no buttons change.
                If ISDU_default Then            ' we are writing a set of default parameters 
                    IsduStep = 0                ' status & preparation for start new ISDU communication
                    IOLstep = prevIOLstep
                Else
                    ' Maps the port back to its grid flag: port 2 to myRefresh(0), 0 to 1, 1 to 2
                    ' and any other port to 3, which also blocks further clicks on that grid.
                    Select Case writePortno
                        Case 2
                            myRefresh(0) = True
                        Case 0
                            myRefresh(1) = True
                        Case 1
                            myRefresh(2) = True
                        Case Else
                            myRefresh(3) = True
                    End Select
                    Show_buttons(False)
                    IsduPtr = 0                 ' status & preparation for start new ISDU communication
                    IOLstep = 0
                End If
        End Select
    End Sub

End Class
