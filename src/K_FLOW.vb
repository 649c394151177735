' A WinForms dialog that drives a two-branch flow measurement through CAN function-task writes and
' records the results in a table. Clicking a start button only sets PxType, PxCnt and PxStep.
' Trigger_BackColorChanged does the real work: each time it fires it refreshes the live readings
' and advances one step of a numbered state machine. The steps are 0–2 for pump control while
' idle, 11 and 20–30 for a measurement, and 50–53 for stopping or exiting. Each finished
' measurement is stored in PvTime/PzTime, Pon and Rate by combobox index and option type.
' FormClosing can write those arrays to a numbered text file.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Text
Imports System.Math

Partial Friend Class K_FLOW
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' prev_psw holds K_GBL.psw from before the form opened, and closing restores it. FormLoaded
    ''' stays False until the first Paint, so every handler that checks it ignores events raised
    ''' during Load.
    ''' </summary>
    Dim prev_psw As Integer: Dim FormLoaded As Boolean = False

    ''' <summary>
    ''' CurrentPosition is the cursor offset inside PnlMe captured on mouse down; the drag handlers
    ''' use it to keep that point under the cursor.
    ''' </summary>
    Private CurrentPosition As New Point
    Private MouseButton As New MouseButtons

    ''' <summary>
    ''' TriggerBusy blocks a second pass of the trigger handler from starting while one is still
    ''' running.
    ''' </summary>
    Dim TriggerBusy As Boolean = False
    ''' <summary>
    ''' Do_break lets the stop steps 50–53 run. Do_exit makes step 53 close the form instead of
    ''' returning to idle.
    ''' </summary>
    Dim Do_break As Boolean = False
    Dim Do_exit As Boolean = False

    'Page numbering:
    '------------------
    Const cIdle As Integer = 0

    ''' <summary>
    ''' usePump is the wanted pump state, worked out from the inputs and options; PumpOn is the
    ''' state last written successfully. Idle steps 0–2 run whenever the two differ.
    ''' </summary>
    Dim usePump As Boolean = False
    Dim PumpOn As Boolean = False

    Const cPv_ready As Integer = 1
    Const cPz_ready As Integer = 2
    Const cPv_measuring As Integer = 3
    Const cPz_measuring As Integer = 4

    ''' <summary>
    ''' These flags are True only between step 28 and step 29 of a run. While set, the trigger
    ''' handler shows a live rate for that branch.
    ''' </summary>
    Dim Pv_measuring As Boolean = False
    Dim Pz_measuring As Boolean = False

    Private ll As Integer
    Private mm As Integer
    Private mi As Integer
    Private ii As Integer
    Private jj As Integer
    Private trigger_time As Long
    Private start_time As Long
    Private end_time As Long
    Private Pv_ready As Boolean
    Private Pz_ready As Boolean
    Private Pv_rate As Single
    Private Pv_time As Single
    Private Pz_rate As Single
    Private Pz_time As Single
    Private Pv_current As Single
    Private Pz_current As Single
    Private PvStart As Single
    Private PvEnd As Single
    Private PvRate As Single
    Private PvDiff As Single
    Private PvSim As Single
    Private PzStart As Single
    Private PzEnd As Single
    Private PzRate As Single
    Private PzDiff As Single
    Private PzSim As Single
    ''' <summary>
    ''' PxStep is the state-machine position shared by every handler: 0–2 idle, 11/20–30 running,
    ''' 50–53 stopping. PxType picks the branch and the table column (1 or 3 for the first branch, 4
    ''' or 5 for the second). PxCnt is the count sent with function 9586 or 9587.
    ''' </summary>
    Private PxStep As Integer
    Private PxType As Byte
    Private PxCnt As UShort
    ''' <summary>
    ''' Result tables. The first index of Pon/Rate is PxType and the last index of every array is
    ''' the combobox SelectedIndex. Only indexes 0–5 are written, so file rows 6–9 stay zero.
    ''' </summary>
    Private PvTime(10) As UShort
    Private PzTime(10) As UShort
    Private Pon(5, 10) As Single
    Private Rate(5, 10) As Single

    Private RecNo As Integer
    Private RecActive As Boolean
    Private RecFilename As String

#Region "WI11"
    Private Sub K_FLOW_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        prev_psw = K_GBL.psw
        K_GBL.psw = 160

        ' mi is the module address used in every SendFunTask/ReadFunTask call. It is 8 * 10 +
        ' I_CAN.Clay, so a Clay of 3 gives 83.
        ll = I_CAN.Clay
        mm = 10
        mi = 8 * mm + ll

        ' This places the form at the user's top position with its right edge on
        ' ALL_GBL.MainRight.
        Me.Top = K_USER.MainTop
        Me.Left = ALL_GBL.MainRight - Me.Width

        LbMe.Text = K_TRANS.xInfo(210)
        ALL_GBL.Init_Panel_Color(PnlMe, ALL_GBL.cSettMe, ALL_GBL.cSettMeEnd, 4)
        ALL_GBL.Init_Panel_Color(PnlCmd, ALL_GBL.cSettMe, ALL_GBL.cSettMeEnd, 7)
        CmdExit.Left = PnlMe.Width - CmdExit.Width - 6
        CmdExit.Visible = True

        ChkFile.Visible = ALL_GBL.MELLALIO_rights

        ' Everything starts disabled and neutral. The trigger handler enables one branch once the
        ' inputs allow it.
        Show_Cmds(0)
        Show_Pictures(0)
        With CboSphere.Items
            .Clear()
            .Add("  30")
            .Add("  100")
            .Add("  1000")
            .Add("  5000")
            .Add(" 10000")
            .Add(" 30000")
        End With
        ' Index 2 ("1000") is the default, which gives PxCnt = 100 when started.
        CboSphere.SelectedIndex = 2

        With CboStorage.Items
            .Clear()
            .Add("  30")
            .Add("  100")
            .Add("  1000")
            .Add("  5000")
            .Add(" 10000")
            .Add(" 30000")
        End With
        CboStorage.SelectedIndex = 2

        ' All table entries are cleared, so rows never measured in this session are written as 0.
        For jj = 0 To 10 Step 1
            PvTime(jj) = 0
            PzTime(jj) = 0
            For ii = 0 To 5 Step 1
                Pon(ii, jj) = 0
                Rate(ii, jj) = 0
            Next ii
        Next jj

        opt_VAC.Text = K_TRANS.xInfo(218)
        opt_GAS.Text = K_TRANS.xInfo(214)
        opt_MIX.Text = K_TRANS.xInfo(215)
        opt_EV.Text = K_TRANS.xInfo(213)

        Lb15.Text = K_TRANS.xInfo(217)
        Lb16.Text = K_TRANS.xInfo(217)

        Lb9.Text = K_TRANS.xInfo(38)
        Lb8.Text = K_TRANS.xInfo(38)

        Lb7.Text = K_TRANS.xInfo(338)
        Lb6.Text = K_TRANS.xInfo(649)
        Lb3.Text = K_TRANS.xInfo(425)
        Lb4.Text = K_TRANS.xInfo(338)
        Lb_storage.Text = K_TRANS.xInfo(141)
        Lb_sphere.Text = K_TRANS.xInfo(501)
        Lb_adjust.Text = K_TRANS.xInfo(7)

        ToolTip1.SetToolTip(CmdStartStorage, K_TRANS.xInfo(502))
        ToolTip1.SetToolTip(CmdStartSphere, K_TRANS.xInfo(502))
        ToolTip1.SetToolTip(CmdCancelSphere, K_TRANS.xInfo(43))
        ToolTip1.SetToolTip(CmdCancelStorage, K_TRANS.xInfo(43))

        Do_exit = False
        Do_break = False
        Pv_measuring = False
        Pz_measuring = False

        TriggerBusy = False
        trigger_time = Now.Ticks

        PxStep = 0
        ' PxStep 0 with both measuring flags off means the first trigger passes only refresh the
        ' readings and test the inputs.
        I_CAN.comm = 1

        LbPvReco.Text = ""
        LbPzReco.Text = ""

        usePump = False
        PumpOn = False

        ' This stays False here on purpose. The first Paint sets it, so the CheckedChanged
        ' handlers and buttons do nothing until the form is drawn.
        FormLoaded = False
    End Sub


    ''' <summary>
    ''' Only the first Paint does anything; it arms all the FormLoaded checks.
    ''' </summary>
    Private Sub K_FLOW_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If FormLoaded Then Exit Sub

        FormLoaded = True
    End Sub

    Private Sub K_FLOW_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        FormLoaded = False
        ' The value saved in Load is restored before the optional file write, so it is restored
        ' even when that write fails.
        K_GBL.psw = prev_psw
        On Error Resume Next

        ' ChkFile is only visible with MELLALIO_rights. The table is written once, at close, as
        ' UTF-16. Under On Error Resume Next a write error silently stops the output.
        If ChkFile.Checked Then
            ' A fresh file name is chosen each time, so earlier tables are never overwritten.
            RecFilename = Create_flow_filename()
            Using fileWriter As StreamWriter = New StreamWriter(myPath & RecFilename, False, System.Text.Encoding.Unicode)
                ' The header line holds the module name and revision for address mi, then the file
                ' name and the short date in K_TRANS.InfoCi.
                fileWriter.WriteLine("TELTEFEN8.0(" & Hex(CUShort(9746)) & ")  " & GetModuleName(mi) & "(" & GetModuleRev(mi) & ") " & RecFilename & vbTab & Now.ToString("d", K_TRANS.InfoCi))
                fileWriter.WriteLine("")
                fileWriter.WriteLine("PvTime" & vbTab & "VACon" & vbTab & "VACrate" & vbTab & "GASon" & vbTab & "GASrate" & vbTab & "PzTime" & vbTab & "EVon" & vbTab & "EVrate" & vbTab & "MIXon" & vbTab & "MIXrate")
                fileWriter.WriteLine(" [ms] " & vbTab & "[mbar]" & vbTab & "[L/min]]" & vbTab & "[mbar]" & vbTab & "[L/min]]" & vbTab & " [ms] " & vbTab & " [bar]" & vbTab & " [L/min]]" & vbTab & " [bar]" & vbTab & " [L/min]]")
                For jj = 0 To 9 Step 1
                    ' Times are stored as PxCnt and scaled by 10 here; a "1000" selection gives
                    ' PxCnt 100 and writes 1000. The first-branch values are written as absolute
                    ' values. Second-branch Pon values are divided by 1000, so 2500 is written as
                    ' 2.500.
                    fileWriter.WriteLine(10 * PvTime(jj) & vbTab &
                                   Abs(Pon(1, jj)).ToString("#####0", K_TRANS.InfoCi) & vbTab &
                                   Abs(Rate(1, jj)).ToString("##0.00", K_TRANS.InfoCi) & vbTab &
                                   Pon(3, jj).ToString("#####0", K_TRANS.InfoCi) & vbTab &
                                   Rate(3, jj).ToString("##0.00", K_TRANS.InfoCi) & vbTab &
                                   10 * PzTime(jj) & vbTab &
                                   (Pon(4, jj) / 1000).ToString("##0.000", K_TRANS.InfoCi) & vbTab &
                                   Rate(4, jj).ToString("##0.000", K_TRANS.InfoCi) & vbTab &
                                   (Pon(5, jj) / 1000).ToString("##0.000", K_TRANS.InfoCi) & vbTab &
                                   Rate(5, jj).ToString("##0.000", K_TRANS.InfoCi))
                Next jj
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Escape works like CmdExit: it requests the stop sequence with exit, and the form closes at
    ''' step 53 once the last send succeeds. Enter is ignored.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal kea As KeyEventArgs)
        Select Case kea.KeyCode
            Case Keys.Escape
                Do_break = True
                Do_exit = True
                PxStep = 50
            Case Keys.Enter
        End Select
    End Sub

#End Region 'WI11

#Region "ACTION"

    ''' <summary>
    ''' Sets which controls are usable. State 1 enables the first-branch choices and start, 2 the
    ''' second branch, 3 and 4 show only that branch's cancel during a measurement, and any other
    ''' value disables and hides all of them.
    ''' </summary>
    Private Sub Show_Cmds(ByVal state As Integer)

        Select Case state
            Case (1)
                CboSphere.Enabled = True
                opt_VAC.Enabled = True
                opt_GAS.Enabled = True

                CboStorage.Enabled = False
                opt_MIX.Enabled = False
                opt_EV.Enabled = False

                CmdCancelStorage.Visible = False
                CmdStartStorage.Visible = False
                CmdCancelSphere.Visible = False
                CmdStartSphere.Visible = True

            Case (2)
                CboSphere.Enabled = False
                opt_VAC.Enabled = False
                opt_GAS.Enabled = False

                CboStorage.Enabled = True
                opt_MIX.Enabled = True
                opt_EV.Enabled = True

                CmdCancelStorage.Visible = False
                CmdCancelSphere.Visible = False
                CmdStartSphere.Visible = False
                CmdStartStorage.Visible = True

            Case (3)
                CboSphere.Enabled = False
                opt_VAC.Enabled = False
                opt_GAS.Enabled = False

                CboStorage.Enabled = False
                opt_MIX.Enabled = False
                opt_EV.Enabled = False

                CmdCancelStorage.Visible = False
                CmdStartStorage.Visible = False
                CmdStartSphere.Visible = False
                CmdCancelSphere.Visible = True

            Case (4)
                CboSphere.Enabled = False
                opt_VAC.Enabled = False
                opt_GAS.Enabled = False

                CboStorage.Enabled = False
                opt_MIX.Enabled = False
                opt_EV.Enabled = False

                CmdStartStorage.Visible = False
                CmdStartSphere.Visible = False
                CmdCancelSphere.Visible = False
                CmdCancelStorage.Visible = True

            Case Else
                CboSphere.Enabled = False
                opt_VAC.Enabled = False
                opt_GAS.Enabled = False

                CboStorage.Enabled = False
                opt_MIX.Enabled = False
                opt_EV.Enabled = False

                CmdCancelStorage.Visible = False
                CmdStartStorage.Visible = False
                CmdStartSphere.Visible = False
                CmdCancelSphere.Visible = False

        End Select
    End Sub

    ''' <summary>
    ''' Sets the four branch images: 1 marks VAC, 3 GAS, 4 EV, 5 MIX, and any other value shows the
    ''' neutral set.
    ''' </summary>
    Private Sub Show_Pictures(ByVal showPx As Integer)

        Select Case showPx
            Case 1
                LbVac.ImageIndex = 1
                LbEv.ImageIndex = 2
                LbMix.ImageIndex = 2
                LbGas.ImageIndex = 2
            Case 3
                LbVac.ImageIndex = 0
                LbEv.ImageIndex = 2
                LbMix.ImageIndex = 2
                LbGas.ImageIndex = 3
            Case 4
                LbVac.ImageIndex = 0
                LbEv.ImageIndex = 3
                LbMix.ImageIndex = 2
                LbGas.ImageIndex = 2
            Case 5
                LbVac.ImageIndex = 0
                LbEv.ImageIndex = 2
                LbMix.ImageIndex = 3
                LbGas.ImageIndex = 2
            Case Else
                LbVac.ImageIndex = 0
                LbEv.ImageIndex = 2
                LbMix.ImageIndex = 2
                LbGas.ImageIndex = 2
        End Select

    End Sub

    Private Sub CmdSphere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStartSphere.Click
        If Not FormLoaded Then Exit Sub
        CmdStartSphere.Visible = False
        ' Val skips the leading spaces in the item text, so "  1000" gives 1000 / 10 = 100. The
        ' listed items give 3 to 3000.
        PxCnt = CUShort(Val(CboSphere.Text) / 10)
        ' A zero or out-of-range count falls back to 1.
        If PxCnt < 1 Or PxCnt > 6000 Then PxCnt = 1

        ' PxType 1 or 3 routes the next trigger passes into the first-branch steps. If neither
        ' option is checked, PxType keeps its previous value.
        If opt_VAC.Checked Then
            PvSim = 1000.0
            PxType = 1
        ElseIf opt_GAS.Checked Then
            PvSim = 100.0
            PxType = 3
        End If
        PzSim = 1000.0
        ' Step 11 lies above the idle range (under 10), so the idle input checks and pump handling
        ' stop until the run ends.
        PxStep = 11
    End Sub

    ''' <summary>
    ''' The run is abandoned wherever it is. Step 50 starts the normal stop sequence without exit,
    ''' which ends back at step 0.
    ''' </summary>
    Private Sub CmdCancelSphere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelSphere.Click
        If Not FormLoaded Then Exit Sub
        Pv_measuring = False
        Show_Cmds(0)

        Do_break = True
        PxStep = 50

    End Sub

    ''' <summary>
    ''' Each option handler fires only for the option becoming checked. It sets the branch image and
    ''' hint text and clears both rate labels so a stale result is not shown.
    ''' </summary>
    Private Sub opt_VAC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_VAC.CheckedChanged
        If Not FormLoaded Then Exit Sub
        If opt_VAC.Checked = False Then Exit Sub

        Show_Pictures(1)

        LbPvReco.Text = K_TRANS.xInfo(440)
        LPv_rate.Text = "-"
        LbPzReco.Text = ""
        LPz_rate.Text = "-"
    End Sub

    Private Sub opt_GAS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_GAS.CheckedChanged
        If Not FormLoaded Then Exit Sub
        If opt_GAS.Checked = False Then Exit Sub

        Show_Pictures(3)

        LbPvReco.Text = K_TRANS.xInfo(438)
        LPv_rate.Text = "-"
        LbPzReco.Text = ""
        LPz_rate.Text = "-"

    End Sub

    Private Sub opt_EV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_EV.CheckedChanged
        If Not FormLoaded Then Exit Sub
        If opt_EV.Checked = False Then Exit Sub

        Show_Pictures(4)

        LbPzReco.Text = K_TRANS.xInfo(437)
        LPv_rate.Text = "-"
        LbPvReco.Text = ""
        LPz_rate.Text = "-"

    End Sub

    Private Sub opt_MIX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_MIX.CheckedChanged
        If Not FormLoaded Then Exit Sub
        If opt_MIX.Checked = False Then Exit Sub

        Show_Pictures(5)

        LbPzReco.Text = K_TRANS.xInfo(439)
        LPv_rate.Text = "-"
        LbPvReco.Text = ""
        LPz_rate.Text = "-"

    End Sub

    ''' <summary>
    ''' This is the second-branch counterpart of CmdSphere_Click. PxType 4 or 5 selects the Case 4,
    ''' 5 step list and the EV or MIX table column.
    ''' </summary>
    Private Sub CmdStorage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStartStorage.Click
        If Not FormLoaded Then Exit Sub
        CmdStartStorage.Visible = False
        PxCnt = CUShort(Val(CboStorage.Text) / 10)
        If PxCnt < 1 Or PxCnt > 6000 Then PxCnt = 1

        If opt_EV.Checked Then
            PxType = 4
        ElseIf opt_MIX.Checked Then
            PxType = 5
        End If

        PvSim = 1000.0
        PzSim = 1000.0

        ' As with the first branch, step 11 starts the run on the next trigger pass.
        PxStep = 11
    End Sub

    Private Sub CmdCancelStorage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelStorage.Click
        If Not FormLoaded Then Exit Sub
        Pz_measuring = False
        Show_Cmds(0)

        Do_break = True
        PxStep = 50
    End Sub

    ''' <summary>
    ''' The form's main loop. Each firing advances at most one step per section: readings, idle
    ''' checks, stop, start. Any step whose send fails keeps its PxStep and is retried on the next
    ''' firing. Errors are skipped by On Error Resume Next, so one bad statement does not stop the
    ''' rest of the pass.
    ''' </summary>
    Private Sub Trigger_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trigger.BackColorChanged
        Dim SphereON_OK As Boolean
        Dim StorageON_OK As Boolean
        Dim Pump_OK As Boolean
        On Error Resume Next

        If Not FormLoaded Then Exit Sub
        ' TriggerBusy is released at the end of the pass. A pass that exits early at the
        ' FormLoaded check never sets it.
        If TriggerBusy Then Exit Sub
        TriggerBusy = True

        'Refreshed data, current values:
        '--------------------------------
        If I_CAN.commState = 2 Or I_CAN.commState = 0 Then
            ' A new reading is taken only once per I_CAN refresh flag. Clearing the flag and
            ' setting Pv_ready lets steps 28 and 30 wait for a reading newer than the step that
            ' cleared Pv_ready.
            If I_CAN.refresh_Pv And K_GBL.Pv_status_valid Then
                I_CAN.refresh_Pv = False
                Pv_ready = True
                Pv_current = K_GBL.PBv
                LPv_current.Text = K_GBL.PBv.ToString("####0", K_TRANS.InfoCi)

                If Pv_measuring Then
                    ' Now.Ticks counts 100 ns units, so dividing by 10000 gives milliseconds since
                    ' start_time.
                    Pv_time = (Now.Ticks - start_time) / 10000
                    If Pv_time < 9 Then
                        LPv_rate.Text = "-"
                    Else
                        ' Live rate so far. For example, a rise of 300 over 600 ms gives 300 *
                        ' 1200 / 600 = 600.0. Below 9 ms the label shows "-" instead.
                        Pv_rate = (K_GBL.PBv - PvStart) * 1200 / Pv_time
                        LPv_rate.Text = Pv_rate.ToString("###0.0", K_TRANS.InfoCi)
                    End If
                End If
            ElseIf Not K_GBL.Pv_status_valid Then
                LPv_rate.Text = "-"
                LPv_current.Text = "-"
            End If

            ' Same pattern for the second branch, using K_GBL.PAz. The display divides by 1000, so
            ' 2500 shows as 2.50.
            If I_CAN.refresh_Pz And K_GBL.Pz_status_valid Then
                I_CAN.refresh_Pz = False
                Pz_ready = True
                Pz_current = K_GBL.PAz
                LPz_current.Text = (K_GBL.PAz / 1000).ToString("##0.00", K_TRANS.InfoCi)

                If Pz_measuring Then
                    Pz_time = (Now.Ticks - start_time) / 10000
                    If Pz_time < 9 Then
                        LPz_rate.Text = "-"
                    Else
                        ' For example, a rise of 2000 over 1000 ms gives 2000 * 1.8 / 1000 = 3.60.
                        Pz_rate = (K_GBL.PAz - PzStart) * 1.8F / Pz_time
                        LPz_rate.Text = Pz_rate.ToString("##0.00", K_TRANS.InfoCi)
                    End If
                End If
            ElseIf Not K_GBL.Pz_status_valid Then
                LPz_rate.Text = "-"
                LPz_current.Text = "-"
            End If

            ' If Rec_Stat is neither 1 nor 2, function 5448 with value 1 is sent, and Rec_Stat is
            ' set to 1 once the send succeeds.
            If Not (K_GBL.Rec_Stat = 1 Or K_GBL.Rec_Stat = 2) Then
                If I_CAN.SendFunTask(mi, 5448, CType(1, UShort)) Then
                    K_GBL.Rec_Stat = 1
                End If
            End If

            ' Branch selection and pump control run only while idle (PxStep 0–9), so a running
            ' measurement or stop sequence is never changed by input changes.
            If PxStep < 10 Then
                StorageON_OK = BitisL(1, K_GBL.TORDAVEX_StateIn) 'value=1 -> pulse = ON OK
                SphereON_OK = BitisL(16, K_GBL.TORDAVEX_StateIn) 'value=0 -> ball valves = closed
                Pump_OK = BitisL(32, K_GBL.TORDAVEX_StateIn) 'value=1 -> pump = RUNNING, ALARM

                ' The first branch needs bits 1 and 16 set and bit 32 clear. The second branch
                ' needs bit 1 set, bit 16 clear and bit 32 set. Any other input pattern disables
                ' both branches.
                If StorageON_OK And SphereON_OK And Not Pump_OK Then
                    Pic_OK_Sphere.Visible = True
                    Pic_OK_Storage.Visible = False
                    Show_Cmds(1)

                    ' If no first-branch option is checked, VAC is preselected. The hint text is
                    ' filled only when empty, so a user's option change is not overwritten.
                    If opt_VAC.Checked = False And opt_GAS.Checked = False Then
                        opt_VAC.Checked = True
                        Show_Pictures(1)
                    End If
                    If LbPvReco.Text = "" And opt_VAC.Checked = True Then
                        LbPvReco.Text = K_TRANS.xInfo(440)
                        Show_Pictures(1)
                    End If
                    If LbPvReco.Text = "" And opt_GAS.Checked = True Then
                        LbPvReco.Text = K_TRANS.xInfo(438)
                        Show_Pictures(3)
                    End If

                    ' To turn pump on when VAC is selected
                    '--------------------------------------
                    usePump = K_USER.PumpSett And opt_VAC.Checked

                ElseIf StorageON_OK And Not SphereON_OK And Pump_OK Then
                    Pic_OK_Sphere.Visible = False
                    Pic_OK_Storage.Visible = True
                    Show_Cmds(2)

                    If opt_MIX.Checked = False And opt_EV.Checked = False Then
                        opt_EV.Checked = True
                        Show_Pictures(4)
                    End If
                    If LbPzReco.Text = "" And opt_EV.Checked = True Then
                        LbPzReco.Text = K_TRANS.xInfo(437)
                        Show_Pictures(4)
                    End If
                    If LbPzReco.Text = "" And opt_MIX.Checked = True Then
                        LbPzReco.Text = K_TRANS.xInfo(439)
                        Show_Pictures(5)
                    End If
                    ' The pump is wanted only in the first branch with VAC and K_USER.PumpSett.
                    ' Every other input state asks for it off.
                    usePump = False
                Else
                    Pic_OK_Sphere.Visible = False
                    Pic_OK_Storage.Visible = False
                    Show_Pictures(0)
                    Show_Cmds(0)
                    usePump = False
                End If

                ' To turn pump on when VAC is selected
                '--------------------------------------
                Select Case PxStep
                    ' The pump is switched through three idle steps: detect a mismatch, send 5448
                    ' with value 1, then write the output word. PumpOn changes only after the
                    ' write succeeds.
                    Case 0
                        If usePump <> PumpOn Then
                            PxStep = PxStep + 1
                        End If

                    Case 1
                        If I_CAN.SendFunTask(mi, 5448, CType(1, UShort)) Then
                            PxStep = PxStep + 1
                        End If

                    Case 2
                        ' If usePump changed back before this step, neither branch matches and
                        ' PxStep stays at 2 until the two differ again.
                        If usePump And Not PumpOn Then
                            K_GBL.TORDAVEX_StateOut = 1024
                            If I_CAN.SendFunTask(mi, 9300, K_GBL.TORDAVEX_StateOut) Then
                                PumpOn = True
                                PxStep = 0
                            End If
                        ElseIf PumpOn And Not usePump Then
                            K_GBL.TORDAVEX_StateOut = 0
                            If I_CAN.SendFunTask(mi, 9300, K_GBL.TORDAVEX_StateOut) Then
                                PumpOn = False
                                PxStep = 0
                            End If
                        End If
                End Select
            End If

            ' Steps to stop:
            '----------------
            If Do_break And PxStep >= 50 Then
                ' These steps run whenever Do_break is set with PxStep at 50 or more. Step 30 of a
                ' run sets both, so the stop follows on the next pass.
                Select Case PxStep
                    Case 50
                        Show_Cmds(0)
                        If I_CAN.SendFunTask(mi, 5453, CType(0, UShort)) Then
                            PxStep = PxStep + 1
                        End If

                    Case 51
                        If I_CAN.SendFunTask(mi, 5448, CType(1, UShort)) Then
                            PxStep = PxStep + 1
                        End If

                    Case 52
                        ' After a VAC run the pump bit is kept if the pump is in use. On exit, or
                        ' for any other type, all outputs are cleared.
                        If usePump And PxType = 1 And Not Do_exit Then
                            K_GBL.TORDAVEX_StateOut = 1024
                        Else
                            K_GBL.TORDAVEX_StateOut = 0
                        End If

                        If I_CAN.SendFunTask(mi, 9300, K_GBL.TORDAVEX_StateOut) Then
                            PxStep = PxStep + 1
                        End If

                    Case 53
                        ' On exit, the form closes only after the final 5448 value-0 send
                        ' succeeds. Otherwise the machine returns to idle and the idle checks run
                        ' again.
                        If Do_exit Then
                            If I_CAN.SendFunTask(mi, 5448, CType(0, UShort)) Then
                                Me.Close()
                            End If
                        Else
                            Do_break = False
                            PxStep = 0
                        End If
                End Select
            End If


            ' Steps to start:
            '-----------------
            Select Case PxType
                ' First-branch run: steps 11 and 20–26 each send one setup function and advance
                ' only on success. Step 27 invalidates the reading, 28 starts timing on a fresh
                ' reading, 29 polls until the module reports 40, and 30 computes and stores the
                ' result.
                Case 1, 3
                    Select Case PxStep
                        Case 11
                            If I_CAN.SendFunTask(mi, 5448, CType(1, UShort)) Then
                                PxStep = 20
                            Else
                            End If

                        Case 20
                            K_GBL.TORDAVEX_StateOut = 0
                            ' This is the same output bit the idle steps write for the pump, so a
                            ' VAC run keeps the pump running.
                            If usePump And PxType = 1 Then K_GBL.TORDAVEX_StateOut = SetBit(1024, K_GBL.TORDAVEX_StateOut)

                            If I_CAN.SendFunTask(mi, 9300, K_GBL.TORDAVEX_StateOut) Then
                                PxStep = PxStep + 1
                            End If

                        Case 21
                            If I_CAN.SendFunTask(mi, 5453, CType(0, UShort)) Then
                                PxStep = PxStep + 1
                            End If

                        Case 22
                            If I_CAN.SendFunTask(mi, 5492, PxType) Then
                                PxStep = PxStep + 1
                            End If

                        Case 23
                            If I_CAN.SendFunTask(mi, 5494, 0) Then
                                PxStep = PxStep + 1
                            End If

                        Case 24
                            If I_CAN.SendFunTask(mi, 9586, PxCnt) Then
                                PxStep = PxStep + 1
                            End If

                        Case 25
                            If I_CAN.SendFunTask(mi, 5448, CType(2, UShort)) Then
                                PxStep = PxStep + 1
                            End If

                        Case 26
                            If I_CAN.SendFunTask(mi, 5453, CType(2, UShort)) Then
                                PxStep = PxStep + 1
                            End If

                        Case 27
                            Pv_ready = False
                            PxStep = PxStep + 1

                        Case 28
                            ' This waits for the first reading after step 27 so PvStart reflects
                            ' the state after setup. start_time is taken only once function 5494
                            ' with value 30 has been accepted.
                            If Pv_ready Then
                                PvStart = Pv_current
                                LPv_rate.Text = "-"
                                If I_CAN.SendFunTask(mi, 5494, 30) Then
                                    start_time = Now.Ticks
                                    Pv_measuring = True
                                    Show_Cmds(3)
                                    PxStep = PxStep + 1
                                End If
                            Else
                            End If

                        Case 29
                            If I_CAN.ReadFunTask(mi, 5494) Then
                                ' ReadFunTask is polled on every pass. The run ends only when
                                ' comByte reads 40; any other value keeps step 29.
                                If I_CAN.comByte = 40 Then
                                    end_time = Now.Ticks
                                    Pv_measuring = False
                                    Show_Cmds(0)
                                    Pv_ready = False
                                    PxStep = PxStep + 1
                                End If
                            Else
                            End If

                        Case 30
                            ' A second fresh reading is needed after the end, since step 29
                            ' cleared Pv_ready.
                            If Pv_ready Then
                                PvEnd = Pv_current
                                PvDiff = PvEnd - PvStart
                                Pv_time = (end_time - start_time) / 10000
                                If Pv_time < 19 Or PvDiff = 0 Then '19 ms is "< 6.7mbar"
                                    Pv_rate = 0
                                    LPv_rate.Text = "-"
                                Else
                                    ' This uses the same formula as the live rate, but over
                                    ' end_time − start_time, so the time is fixed at the moment
                                    ' step 29 saw the end.
                                    Pv_rate = PvDiff * 1200 / Pv_time
                                    LPv_rate.Text = Pv_rate.ToString("###0.0", K_TRANS.InfoCi)
                                End If

                                ' Results are stored under the combobox index chosen now. Changing
                                ' the selection later would not move an earlier result.
                                PvTime(CboSphere.SelectedIndex) = PxCnt
                                Pon(PxType, CboSphere.SelectedIndex) = PvDiff
                                Rate(PxType, CboSphere.SelectedIndex) = Pv_rate
                                ' Setting Do_break and PxStep 50 starts the stop sequence without
                                ' exit, so the form returns to idle after storing.
                                Do_break = True
                                PxStep = 50
                            Else
                            End If

                    End Select

                ' Second-branch run: the steps are the same except that the output word is always
                ' 0 and the functions are 5493, 5495 and 9587, with timing from Pz readings.
                Case 4, 5
                    Select Case PxStep
                        Case 11
                            If I_CAN.SendFunTask(mi, 5448, CType(1, UShort)) Then
                                PxStep = 20
                            Else
                            End If

                        Case 20
                            K_GBL.TORDAVEX_StateOut = 0

                            If I_CAN.SendFunTask(mi, 9300, K_GBL.TORDAVEX_StateOut) Then
                                PxStep = PxStep + 1
                            End If

                        Case 21
                            If I_CAN.SendFunTask(mi, 5453, CType(0, UShort)) Then
                                PxStep = PxStep + 1
                            End If

                        Case 22
                            If I_CAN.SendFunTask(mi, 5493, PxType) Then
                                PxStep = PxStep + 1
                            End If

                        Case 23
                            If I_CAN.SendFunTask(mi, 5495, 0) Then
                                PxStep = PxStep + 1
                            End If

                        Case 24
                            If I_CAN.SendFunTask(mi, 9587, PxCnt) Then
                                PxStep = PxStep + 1
                            End If

                        Case 25
                            If I_CAN.SendFunTask(mi, 5448, CType(2, UShort)) Then
                                PxStep = PxStep + 1
                            End If

                        Case 26
                            If I_CAN.SendFunTask(mi, 5453, CType(2, UShort)) Then
                                PxStep = PxStep + 1
                            End If

                        Case 27
                            Pz_ready = False
                            PxStep = PxStep + 1

                        Case 28
                            If Pz_ready Then
                                PzStart = Pz_current
                                LPz_rate.Text = "-"
                                If I_CAN.SendFunTask(mi, 5495, 30) Then
                                    start_time = Now.Ticks
                                    Pz_measuring = True
                                    Show_Cmds(4)
                                    PxStep = PxStep + 1
                                End If
                            Else
                            End If

                        Case 29
                            If I_CAN.ReadFunTask(mi, 5495) Then
                                If I_CAN.comByte = 40 Then
                                    end_time = Now.Ticks
                                    Pz_measuring = False
                                    Show_Cmds(0)
                                    Pz_ready = False
                                    PxStep = PxStep + 1
                                End If
                            Else
                            End If

                        Case 30
                            If Pz_ready Then
                                PzEnd = Pz_current
                                PzDiff = PzEnd - PzStart
                                Pz_time = (end_time - start_time) / 10000
                                If Pz_time < 19 Or PzDiff = 0 Then
                                    Pz_rate = 0
                                    LPz_rate.Text = "-"
                                Else
                                    Pz_rate = PzDiff * 1.8F / Pz_time
                                    LPz_rate.Text = Pz_rate.ToString("##0.00", K_TRANS.InfoCi)
                                End If
                                ' This stores the result in the EV or MIX column under the storage
                                ' combobox index, which becomes one row in the closing file.
                                PzTime(CboStorage.SelectedIndex) = PxCnt
                                Pon(PxType, CboStorage.SelectedIndex) = PzDiff
                                Rate(PxType, CboStorage.SelectedIndex) = Pz_rate
                                Do_break = True
                                PxStep = 50
                            Else
                            End If

                    End Select

            End Select
        End If

        TriggerBusy = False
    End Sub

#End Region 'ACTION

#Region "EXIT"

    ''' <summary>
    ''' Requests the stop sequence with exit. The form closes only after step 53's send succeeds on
    ''' a later trigger pass.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Do_break = True
        Do_exit = True
        PxStep = 50
    End Sub

    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

#End Region 'EXIT

#Region "FILE"

    ''' <summary>
    ''' Returns the first free name in the pattern flow_01.txt, flow_02.txt and so on under myPath.
    ''' The number keeps at least two digits, so 100 gives flow_100.txt.
    ''' </summary>
    Private Function Create_flow_filename() As String
        Dim NewNo As Integer = 1

        On Error Resume Next
        Do While True
            Create_flow_filename = "flow_" & Format(NewNo, "00") & ".txt"
            If File.Exists(myPath & Create_flow_filename) Then
                NewNo = NewNo + 1
            Else
                Exit Do
            End If
        Loop

    End Function


#End Region 'FILE

#Region "MOVE_FORM"

    ''' <summary>
    ''' Dragging needs movable to be set. The press offset inside PnlMe is stored, and the
    ''' mouse-move handler uses it.
    ''' </summary>
    Private Sub pnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        If movable = False Then Exit Sub

        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub pnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If movable = False Then Exit Sub

        Select Case MouseButton
            Case MouseButtons.Left
                ' The form is placed so the cursor stays the stored offset from its top-left
                ' corner. Only a left-button drag moves it.
                Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X

            Case MouseButtons.Right
                'do nothing

            Case MouseButtons.None
                'do nothing
        End Select
    End Sub

    ''' <summary>
    ''' Clearing the button ends the drag, since mouse-move only acts on Left.
    ''' </summary>
    Private Sub pnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If movable = False Then Exit Sub

        MouseButton = MouseButtons.None
    End Sub

#End Region ' MOVEFORM

End Class
