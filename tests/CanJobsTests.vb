' The CAN module map and the Check menu, each through its own form as the program opens it, with
' simulation off: the forms talk through I_CAN/I_PEAK to the adapter stand-in stubs/pcanbasic.c.
Public Class CanJobsTests
    Implements IDisposable

    Private ReadOnly prevSimulated As Boolean = K_USER.simulated
    Private ReadOnly prevState As Integer = I_CAN.commState
    Private ReadOnly prevPsw As Integer = K_GBL.psw
    Private ReadOnly prevRight As Integer = ALL_GBL.MainRight
    Private ReadOnly messages As New List(Of String)
    Private WithEvents answer As New Timer With {.Interval = 50}
    Private inputValue As String

    Public Sub New()
        K_USER.simulated = False
        K_GBL.viewer = False
        K_GBL.psw = 10
        ' Menu_Branch places the forms at the main window's right edge.
        ALL_GBL.MainRight = Screen.PrimaryScreen.Bounds.Width
        I_PEAK.Check_Peak()
        I_CAN.CommOpen_CAN(1)
        Assert.Equal(I_CAN.COM_is_open, I_CAN.commState)
        ' The modules report themselves every 200 ms.
        Dim t As Long = ALL_GBL.RealTime(1)
        Do While Now.Ticks < t And Not (I_CAN.CanMod(80).valid And I_CAN.CanMod(88).valid And K_GBL.IOL_ready = 1)
            I_CAN.CAN_ReadBuffer()
            Threading.Thread.Sleep(20)
        Loop
        ' No module is left in setup mode by an earlier screen.
        I_CAN.SendCommand(80, 3, 616, 0)
        I_CAN.SendCommand(88, 3, 616, 0)
        answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answer.Stop()
        I_CAN.CommClose_CAN()
        I_CAN.commState = prevState
        K_USER.simulated = prevSimulated
        K_GBL.psw = prevPsw
        ALL_GBL.MainRight = prevRight
    End Sub

    ' Stands in for the operator: message boxes are answered OK, the input dialog gets inputValue.
    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles answer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf f Is ALL_INP And inputValue IsNot Nothing Then
                Dim inp As ALL_INP = CType(f, ALL_INP)
                inp.TxtInput.Text = inputValue
                inputValue = Nothing
                inp.BeginInvoke(New MethodInvoker(AddressOf inp.CmdOk.PerformClick))
            ElseIf f.GetType().Name.Contains("MessageBox") Then
                Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                messages.Add(If(fi Is Nothing, f.Text, CStr(fi.GetValue(f))))
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    ' What K_MAIN's Timer_Main does while psw is the form's code: read the CAN buffer and toggle
    ' the form's Trigger label. Runs until done or the time is up.
    Private Shared Function Run(ByVal trigger As Label, ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 20) As Boolean
        Dim t As Long = ALL_GBL.RealTime(seconds)
        Do Until done() OrElse Now.Ticks > t
            trigger.BackColor = If(trigger.BackColor = Color.Yellow, Color.Gray, Color.Yellow)
            I_CAN.CAN_ReadBuffer()
            Application.DoEvents()
        Loop
        Return done()
    End Function

    ' The value the module itself holds: the local copy is cleared first.
    Private Shared Function ModuleValue(ByVal mi As Integer, ByVal fun As Integer) As Integer
        I_CAN.SetFun(mi, fun, 0)
        Assert.True(I_CAN.ReadFunTask(mi, fun))
        Return I_CAN.comInt32
    End Function

    Private Shared Function Member(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(o)
    End Function

    Private Shared Sub Handler(ByVal o As Object, ByVal name As String, ByVal e As EventArgs)
        o.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(o, {o, e})
    End Sub

    ' The operator confirms every OK of K_NEXT until it closes.
    Private Shared Function Confirm_Until_Closed(ByVal f As K_NEXT) As Boolean
        Return Run(f.Trigger, Function()
                                  If f.Bu1.ImageIndex >= 2 Then JobsTests.Raise(f.Bu1, "OnMouseClick")
                                  Return f.IsDisposed OrElse Not f.Visible
                              End Function, 60)
    End Function

    ' Setup screens leave setup mode on close: the module is reset, then the form closes.
    Private Shared Sub Close_Setup(ByVal f As Form, ByVal trigger As Label)
        f.Close()
        Assert.True(Run(trigger, Function() f.IsDisposed Or Not f.Visible))
    End Sub

    <Fact>
    Public Sub Module_map_shows_the_modules_on_the_bus()
        Dim f As New K_CAN()
        f.Show()
        Try
            Assert.True(Run(f.Trigger, Function() f.FgCAN.Rows(11).Cells(0).Value IsNot Nothing, 5))
            Assert.Equal("TORDAVEX  " & K_SUBS.GetModuleRev(80), f.FgCAN.Rows(10).Cells(0).Value)
            Assert.Equal("KXW  " & K_SUBS.GetModuleRev(88), f.FgCAN.Rows(11).Cells(0).Value)
            Dim shown As Integer = 0
            For Each r As DataGridViewRow In f.FgCAN.Rows
                For Each c As DataGridViewCell In r.Cells
                    If c.Value IsNot Nothing Then shown += 1
                Next
            Next
            Assert.Equal(2, shown)
            ' The first module in slot order is selected: row 10, column 0.
            Assert.Equal(10S, I_CAN.mSel)
            Assert.Equal(0S, I_CAN.lSel)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Communication_test_cycles_on_module_80_without_timeouts()
        I_CAN.mSel = 10 : I_CAN.lSel = 0
        Dim f As New K_COM()
        f.Show()
        Try
            Assert.True(Run(f.Trigger, Function() Val(f.Lb_read.Text) >= 10))
            Assert.Equal("0", f.Lb_wfail.Text)
            Assert.Equal("0", f.Lb_rfail.Text)
            Assert.Equal("0", f.Lb_failures.Text)
            Assert.Equal("0", f.LbTimeout.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Edited_module_variable_is_written_and_read_back()
        I_CAN.mSel = 10 : I_CAN.lSel = 0
        Dim f As New K_VARS()
        f.Show()
        Try
            Assert.True(Run(f.Trigger, Function() Not f.Cnt.Visible))
            Dim row As DataGridViewRow = f.Fg.Rows(2)
            Assert.Equal("0", row.Cells(2).Value)
            Dim addr As Integer = Convert.ToInt32(Mid(row.Cells(1).Value.ToString, 4, 2), 16)
            Assert.Equal("4f", row.Cells(0).Value)
            row.Cells(2).Value = "12.5"
            Handler(f, "Fg_CellEndEdit", New DataGridViewCellEventArgs(2, 2))
            Assert.Equal("12.5", row.Cells(2).Value)
            Assert.Equal("41480000", row.Cells(3).Value)
            Assert.True(I_CAN.ReadFanTask(80, 7, addr))
            Assert.Equal(12.5!, I_CAN.comSingle)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Controller_setup_writes_a_new_serial_that_reads_back()
        I_CAN.Clay = 0
        Dim f As New C_TORDAVEX()
        f.Show()
        Assert.True(Run(f.Trigger, Function() f.PnlTELTEFEN.Enabled))
        Assert.Equal("22001", f.TxtSerial.Text)
        f.TxtSerial.Text = "22077"
        f.CmdNow.PerformClick()
        f.CmdWriteTELTEFEN.PerformClick()
        Assert.True(Run(f.Trigger, Function() messages.Count > 0))
        Assert.Equal("Data written to TELTEFEN !", messages(0))
        Assert.Equal(22077, ModuleValue(80, C_GEN.FUN_K333_serial))
        Close_Setup(f, f.Trigger)
        ' Opened again, the screen reads the new serial from the module.
        f = New C_TORDAVEX()
        f.Show()
        Assert.True(Run(f.Trigger, Function() f.PnlTELTEFEN.Enabled))
        Assert.Equal("22077", f.TxtSerial.Text)
        Close_Setup(f, f.Trigger)
    End Sub

    <Fact>
    Public Sub Ignition_setup_writes_a_new_serial_that_reads_back()
        I_CAN.Clay = 0
        Dim f As New C_KXW()
        f.Show()
        Assert.True(Run(f.Trigger, Function() f.PnlK321.Enabled))
        Assert.Equal("22002", f.TxtSerial.Text)
        ' Setup switched every output off, as its boxes show.
        Assert.Equal(0, ModuleValue(88, 9300))
        f.TxtSerial.Text = "22078"
        f.CmdNow.PerformClick()
        f.CmdWriteK321.PerformClick()
        Assert.True(Run(f.Trigger, Function() messages.Count > 0))
        Assert.Equal("Data written to K321 !", messages(0))
        Assert.Equal(22078, ModuleValue(88, 13734))
        Close_Setup(f, f.Trigger)
        f = New C_KXW()
        f.Show()
        Assert.True(Run(f.Trigger, Function() f.PnlK321.Enabled))
        Assert.Equal("22078", f.TxtSerial.Text)
        Close_Setup(f, f.Trigger)
    End Sub

    <Fact>
    Public Sub IO_Link_parameter_written_is_read_back()
        I_CAN.Clay = 0
        Dim f As New C_IOL()
        f.Show()
        Try
            Dim refresh As Boolean() = CType(Member(f, "myRefresh"), Boolean())
            Assert.True(Run(f.Trigger, Function() K_GBL.IOL_control = 1 And Not refresh(0)))
            ' The default settings are scanned first; a later write is still read back.
            Handler(f, "CmdDefault_LVA_Click", EventArgs.Empty)
            Assert.True(Run(f.Trigger, Function() Not refresh(0)))
            ' Row 2 of LV-A is its range in bar.
            Dim cell As DataGridViewCell = f.FgVarLVA.Rows(2).Cells(1)
            inputValue = "2500"
            Handler(f, "FgVarLVA_CellClick", New DataGridViewCellEventArgs(1, 2))
            Assert.Equal("2500", cell.Value)
            ' After the ISDU write the device is read again and fills the cell.
            cell.Value = ""
            Assert.True(Run(f.Trigger, Function() refresh(0)))
            Assert.True(Run(f.Trigger, Function() Not refresh(0)))
            Assert.Equal("2500", cell.Value)
            Assert.Empty(messages)
        Finally
            f.Close()
        End Try
    End Sub

    ' The form opens from K_CAN only with CAG_rights, but its own code needs none: not set here.
    <Fact>
    Public Sub IO_Link_master_request_gets_its_reply_shown()
        I_CAN.Clay = 0
        Dim f As New C_TEC()
        f.Show()
        Try
            Assert.True(Run(f.Trigger, Function() K_GBL.IOL_control = 1, 5))
            f.CboMaster.SelectedIndex = 0
            f.CmdOK.PerformClick()
            f.CmdRefresh.PerformClick()
            Dim len As Integer = CInt(f.FgReq.Rows(0).Cells(2).Value)
            Assert.True(len >= 3)
            Assert.Equal("OK", CStr(f.FgResp.Rows(0).Cells(len).Value))
            ' An ISDU write to LV-A: the operator picks 4 bytes, then types the data. Length 12,
            ' the data high byte first.
            Handler(f, "TabLVA_Click", EventArgs.Empty)
            f.CboPort.SelectedIndex = 2
            f.ChkWrite.Checked = True
            f.CboBytes.Focus()
            f.CboBytes.SelectedIndex = 2
            f.TxtData.Focus()
            f.TxtData.Text = "305419896"
            f.CmdOK.PerformClick()
            Assert.Equal(12, CInt(f.FgReq.Rows(0).Cells(2).Value))
            Assert.Equal("18", f.FgReq.Rows(0).Cells(8).Value)
            Assert.Equal("120", f.FgReq.Rows(0).Cells(11).Value)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub IO_port_test_switches_an_output_on_the_controller()
        I_CAN.Clay = 0
        Dim f As New K_IO311()
        f.Show()
        ' The outputs are offered once the inputs were read three times.
        Assert.True(Run(f.Trigger, Function() f.Enabled And Member(f, "IO_valid") = 3 And f.Chk_PUMP.Enabled))
        f.Chk_PUMP.Checked = True
        ' Master bit and pump.
        Assert.True(Run(f.Trigger, Function() ModuleValue(80, 9300) = 1025))
        f.Chk_PUMP.Checked = False
        Assert.True(Run(f.Trigger, Function() ModuleValue(80, 9300) = 1))
        Close_Setup(f, f.Trigger)
    End Sub

    <Fact>
    Public Sub Piezo_check_resets_the_charge_amplifiers()
        I_CAN.Clay = 0
        Dim f As New K_PIEZO()
        f.Show()
        Try
            Run(f.Trigger, Function() False, 1)
            Assert.Equal(0, ModuleValue(80, 5210))
            f.CmdReset.PerformClick()
            ' The reset flag is raised, and the screen's handshake clears it again.
            Assert.Equal(1, ModuleValue(80, 5210))
            Assert.True(Run(f.Trigger, Function() ModuleValue(80, 5210) = 0, 5))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Flow_rate_of_the_sphere_comes_from_its_pressure_fall()
        I_CAN.Clay = 0
        Dim f As New K_FLOW()
        f.Show()
        Try
            Assert.True(Run(f.Trigger, Function() f.CmdStartSphere.Visible))
            ' Evacuation, the first choice, for 1000 ms.
            f.CmdStartSphere.PerformClick()
            Assert.True(Run(f.Trigger, Function() f.CmdCancelSphere.Visible))
            Assert.True(Run(f.Trigger, Function() f.CmdStartSphere.Visible))
            ' The sphere lost pressure over the pulse: a negative rate in L/min.
            Assert.InRange(Single.Parse(f.LPv_rate.Text, K_TRANS.InfoCi), -500.0!, -10.0!)
        Finally
            f.CmdExit.PerformClick()
            Run(f.Trigger, Function() f.IsDisposed Or Not f.Visible, 5)
        End Try
    End Sub

    <Fact>
    Public Sub Temperature_calibration_takes_gain_and_offset_from_two_points()
        I_CAN.Clay = 0
        Dim f As New C_TORDAVEX()
        f.Show()
        Assert.True(Run(f.Trigger, Function() f.PnlTELTEFEN.Enabled))
        ' The module holds a calibration: a new one is asked for and confirmed.
        f.Cali_RTD.PerformClick()
        Assert.True(f.Txt_A.Visible)
        ' Point A at the temperature the module reports now, point B once the heater warmed it.
        Dim a As Single = K_GBL.Tx
        f.Txt_A.Text = a.ToString(Globalization.CultureInfo.InvariantCulture)
        f.Cali_RTD.PerformClick()
        Assert.True(Run(f.Trigger, Function() f.Txt_B.Visible))
        f.Chk_TEMP.Checked = True
        Assert.True(Run(f.Trigger, Function() K_GBL.Tx > a + 2))
        f.Txt_B.Text = K_GBL.Tx.ToString(Globalization.CultureInfo.InvariantCulture)
        f.Cali_RTD.PerformClick()
        Assert.True(Run(f.Trigger, Function() messages.Contains("Temperature calibrated !")))
        Assert.True(I_CAN.ReadFunTask(80, C_GEN.FUN_RTD_gain))
        Assert.True(I_CAN.comSingle > 0 And Not Single.IsInfinity(I_CAN.comSingle))
        Assert.True(I_CAN.ReadFunTask(80, C_GEN.FUN_RTD_offset))
        Assert.True(I_CAN.comSingle <> 0 And Not Single.IsNaN(I_CAN.comSingle))
        f.Chk_TEMP.Checked = False
        Close_Setup(f, f.Trigger)
    End Sub

    <Fact>
    Public Sub Charge_amplifier_calibration_passes_the_counter_step()
        I_CAN.Clay = 0
        Dim f As New C_TORDAVEX()
        f.Show()
        Assert.True(Run(f.Trigger, Function() f.PnlTELTEFEN.Enabled))
        f.CmdLVcali_start.PerformClick()
        ' After the offset samples the level demand runs until the module has counted 99 samples.
        Assert.True(Run(f.Trigger, Function() f.LbCnt.Text.EndsWith("ms"), 60))
        Assert.InRange(CInt(Val(f.LbCnt.Text)), 900, 10000)
        Assert.True(Run(f.Trigger, Function() f.CmdLVcali_start.Text = "start"))
        Close_Setup(f, f.Trigger)
    End Sub

    <Fact>
    Public Sub IO_Link_device_info_of_a_charge_amplifier_is_shown()
        I_CAN.Clay = 0
        Dim f As New C_IOL()
        f.Show()
        Try
            ' The form reads the four devices' info first, then LV-A's parameters.
            Dim refresh As Boolean() = CType(Member(f, "myRefresh"), Boolean())
            Assert.True(Run(f.Trigger, Function() K_GBL.IOL_control = 1 And Not refresh(0)))
            ' LV-A sits on port 2 of the master.
            Assert.Equal("LV-A 210003", CStr(f.FgDevLVA.Rows(2).Cells(1).Value).Trim())
            Assert.Equal("0x0A51", f.FgDevLVA.Rows(0).Cells(1).Value)
            Assert.Equal("2000us", f.FgDevLVA.Rows(3).Cells(1).Value)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Flow_run_on_the_sphere_starts_and_is_cancelled()
        I_CAN.Clay = 0
        Dim f As New K_FLOW()
        f.Show()
        Try
            ' The module reports the sphere line open: the sphere may be used.
            Assert.True(Run(f.Trigger, Function() f.CmdStartSphere.Visible))
            f.CboSphere.SelectedIndex = 4
            f.CmdStartSphere.PerformClick()
            Assert.True(Run(f.Trigger, Function() f.CmdCancelSphere.Visible))
            Assert.Equal(1, ModuleValue(80, 5492))
            Assert.Equal(1000, ModuleValue(80, 9586))
            Assert.Equal(2, ModuleValue(80, 5453))
            Assert.Equal(30, ModuleValue(80, 5494))
            ' The module opened the vacuum valve (bit 64) for the pulse; the pump may run beside it.
            Assert.Equal(64, ModuleValue(80, 9300) And 64)
            f.CmdCancelSphere.PerformClick()
            Assert.True(Run(f.Trigger, Function() f.CmdStartSphere.Visible))
            Assert.Equal(0, ModuleValue(80, 5453))
            Assert.Equal(1, ModuleValue(80, 5448))
            Assert.Equal(0, ModuleValue(80, 9300) And 64)
        Finally
            f.CmdExit.PerformClick()
            Run(f.Trigger, Function() f.IsDisposed Or Not f.Visible, 5)
        End Try
    End Sub

    <Fact>
    Public Sub Ignition_charge_test_calibrates_the_voltage_monitor()
        I_CAN.Clay = 0
        Dim f As New C_KXW()
        f.Show()
        Assert.True(Run(f.Trigger, Function() f.PnlK321.Enabled))
        ' Confirmed by the operator; module 88 reports its safety switch closed.
        f.CmdHV_start.PerformClick()
        Assert.True(Run(f.Trigger, Function() Val(f.lb_current.Text) > 300))
        f.CmdHV_stop.PerformClick()
        ' The charge is held (CNO only) while the operator measures it.
        Assert.True(Run(f.Trigger, Function() ModuleValue(88, 9300) = 128))
        Dim raw As Integer = ModuleValue(88, 9634)
        f.txt_new.Text = "500"
        f.CmdHV_OK.PerformClick()
        Assert.True(Run(f.Trigger, Function() f.CmdHV_start.Visible And Not f.CmdHV_cancel.Visible))
        Assert.Equal(3, ModuleValue(88, 5539))
        Assert.True(I_CAN.ReadFunTask(88, 17828))
        Assert.Equal(500 / raw, I_CAN.comSingle, 3)
        Close_Setup(f, f.Trigger)
    End Sub

    ' A charge cancelled by the operator leaves the screen idle: the charge test starts again.
    <Fact>
    Public Sub Ignition_charge_test_cancelled_can_be_started_again()
        I_CAN.Clay = 0
        Dim f As New C_KXW()
        f.Show()
        Assert.True(Run(f.Trigger, Function() f.PnlK321.Enabled))
        f.CmdHV_start.PerformClick()
        Assert.True(Run(f.Trigger, Function() Val(f.lb_current.Text) > 300))
        f.CmdHV_cancel.PerformClick()
        Assert.True(Run(f.Trigger, Function() Val(f.lb_current.Text) < 10))
        f.CmdHV_start.PerformClick()
        Assert.True(f.CmdHV_stop.Visible)
        Assert.Equal(2, messages.Count)
        Close_Setup(f, f.Trigger)
    End Sub

    <Fact>
    Public Sub Ignition_spark_test_charges_to_the_set_point_and_fires()
        I_CAN.Clay = 0
        Dim f As New C_KXW()
        f.Show()
        Assert.True(Run(f.Trigger, Function() f.PnlK321.Enabled))
        f.Cbo_energy.SelectedIndex = 1
        f.Cmd_Spark.PerformClick()
        ' 345 V is reached after about 1.4 s; then the gate fires and the screen returns to idle.
        Assert.True(Run(f.Trigger, Function() f.Lbs_percent_time1.Text = "time [s]"))
        Assert.Equal("1", f.Lbs_percent_time.Text)
        Assert.True(Run(f.Trigger, Function() Not f.CmdS_cancel.Visible And f.Cmd_Spark.Enabled))
        ' Only the confirmation: the safety switch is closed and the wire connected.
        Assert.Equal({"Check Spark?"}, messages)
        Close_Setup(f, f.Trigger)
    End Sub


    ' A test as CmdNext runs it on the apparatus: the operator picks the wire igniter of module 88
    ' at 1 kJ and no cleaning, and confirms every OK; the controller fills sphere and storage, the
    ' ignition module charges, the test runs and its curve comes from the controller's memory.
    <Fact>
    Public Sub Next_test_on_the_apparatus_appends_a_test_with_its_curve()
        JobsTests.Started(False)
        Assert.Equal(I_CAN.COM_is_open, I_CAN.commState)
        Dim f As K_NEXT = Global.TELTEFEN.My.MyProject.Forms.K_NEXT
        f.Show()
        f.Cbogm3.Text = "  500"
        f.CboSource.SelectedIndex = 2
        JobsTests.Raise(f.CboSource, "OnSelectionChangeCommitted")
        f.CboWire.SelectedIndex = 2
        f.ChkClean.Checked = False
        Assert.True(Confirm_Until_Closed(f))
        Assert.Equal(1, Kglobal.TestCnt)
        With Ktests(1)
            Assert.True(.valid And .with_curve)
            Assert.Equal(4, .IgnSource)
            Assert.Equal(1000.0F, .IE)
            Assert.True(.PvEffVac < 413 And .PzEffAir > 21010)
            Assert.True(.Pm > 0 And .dPdt > 0)
            Assert.True(.pressure_A.Max > 1000)
        End With
        Assert.Equal(300, Audit(Kglobal.last_audit).audit_code)
        Dim pm As Single = Ktests(1).Pm
        Assert.True(K_FILE_8.K78_File_Read(K_GBL.DefPathFile))
        Assert.Equal(pm, Ktests(1).Pm)
    End Sub

    ' The same test prepared by hand ("automatic preparation" unticked): the operator confirms
    ' each step, and closes the sphere line when the program clears the outputs.
    <Fact>
    Public Sub Next_test_prepared_by_hand_appends_a_test_with_its_curve()
        JobsTests.Started(False)
        Dim f As K_NEXT = Global.TELTEFEN.My.MyProject.Forms.K_NEXT
        f.Show()
        f.Cbogm3.Text = "  750"
        f.ChkAuto.Checked = False
        f.ChkClean.Checked = False
        Assert.True(Confirm_Until_Closed(f))
        Assert.Equal(1, Kglobal.TestCnt)
        Assert.True(Ktests(1).valid And Ktests(1).with_curve)
        Assert.True(Ktests(1).pressure_A.Max > 1000)
    End Sub
End Class
