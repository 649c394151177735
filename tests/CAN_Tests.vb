' The CAN layer and the module parameter tables (C_GEN, I_CAN, I_SIMU, K_INIT).
Public Class CAN_Tests

    Private Shared Sub Check_Table(ByVal myParam() As C_GEN.Param_Record, ByVal count As Integer)
        Dim n As Integer = 0
        For k As Integer = 0 To 2000
            If myParam(k).defined Then
                n += 1
                ' The slot is the pointer part of the FUN code, and the type nibble is 1..4.
                Assert.Equal(k, myParam(k).FUN And C_GEN.Mask_Ptr)
                Assert.InRange(myParam(k).FUN And C_GEN.Mask_Typ, C_GEN.FUN_C, C_GEN.FUN_F)
            End If
        Next
        Assert.Equal(count, n)
    End Sub

    <Fact>
    Public Sub TORDAVEX_table_gives_each_parameter_its_FUN_code_and_type()
        C_GEN.TORDAVEX_Param(5).defined = True
        C_GEN.TORDAVEX_Param_Clear()
        C_GEN.TORDAVEX_Param_Assignments()
        Check_Table(C_GEN.TORDAVEX_Param, C_GEN.TORDAVEX_Param_max)
        Assert.Equal(C_GEN.FUN_LVA_sens_set, C_GEN.TORDAVEX_Param(C_GEN.FUN_LVA_sens_set And C_GEN.Mask_Ptr).FUN)
        ' Every default the IO-Link screen applies finds its parameter.
        K_PARAM.TORDAVEX_IOL_Param_Default()
        Assert.Equal(20.0!, K_PARAM.GetParam(C_GEN.TORDAVEX_Param, 17507))
        Assert.Equal(40000, K_PARAM.GetParamInt(C_GEN.TORDAVEX_Param, 13459))
        Assert.Equal(1950, K_PARAM.GetParamInt(C_GEN.TORDAVEX_Param, 13696))
    End Sub

    <Fact>
    Public Sub MTC_slots_from_UI_constants_are_the_FUN_pointers()
        C_GEN.MTC_Param_Assignments()
        Check_Table(C_GEN.MTC_Param, C_GEN.MTC_Param_max)
    End Sub

    <Fact>
    Public Sub Init_KXW_Param_clears_and_fills_the_KXW_table()
        C_GEN.KXW_Param(5).defined = True
        K_INIT.Init_KXW_Param(C_GEN.KXW_Param)
        Check_Table(C_GEN.KXW_Param, 22)
        Assert.Equal(C_GEN.FUN_K321_serial, C_GEN.KXW_Param(1446).FUN)
    End Sub

    <Fact>
    Public Sub Parameter_file_read_back_keeps_the_last_record()
        Dim f As String = Path.Combine(Path.GetTempPath(), "teltefen_" & Guid.NewGuid.ToString("N") & ".par")
        C_GEN.TORDAVEX_Param_Clear()
        C_GEN.TORDAVEX_Param(1999).defined = True
        C_GEN.TORDAVEX_Param(1999).FUN = 1234
        Assert.True(K_PARAM.Param_File_Write(f, 10, C_GEN.TORDAVEX_Header, C_GEN.TORDAVEX_Param))
        C_GEN.TORDAVEX_Param_Clear()
        Assert.True(K_PARAM.Param_File_Read(f, 10, C_GEN.TORDAVEX_Header, C_GEN.TORDAVEX_Param))
        Assert.Equal(1234, CInt(C_GEN.TORDAVEX_Param(1999).FUN))
    End Sub

    <Fact>
    Public Sub Pf_Assignments_labels_the_float_parameters_of_a_module()
        Dim tables()() As C_GEN.Param_Record = {C_GEN.SIP_Param, C_GEN.MMC_Param, C_GEN.MTC_Param, C_GEN.TORDAVEX_Param, C_GEN.KXW_Param}
        Dim types() As Integer = {C_GEN.Modultyp.CPU80, C_GEN.Modultyp.MIKE_CPU, C_GEN.Modultyp.K334, C_GEN.Modultyp.K333, C_GEN.Modultyp.K321}
        C_GEN.SIP_Param_Assignments()
        C_GEN.MMC_Param_Assignments()
        C_GEN.MTC_Param_Assignments()
        C_GEN.TORDAVEX_Param_Assignments()
        C_GEN.KXW_Param_Assignments()
        For t As Integer = 0 To 4
            For i As Integer = 0 To C_GEN.Pf_max
                C_GEN.VxPx(i).mnemo = ""
            Next
            C_GEN.Pf_Assignments(types(t))
            Dim n As Integer = 0
            For i As Integer = 0 To C_GEN.Pf_max
                Dim mnemo As String = C_GEN.VxPx(i).mnemo
                If mnemo <> "" Then
                    n += 1
                    ' Each label is a float parameter of the module's own table.
                    Dim p = tables(t).First(Function(r) r.defined AndAlso r.ParMnemo = "FUN_" & mnemo)
                    Assert.Equal(CInt(C_GEN.FUN_F), p.FUN And C_GEN.Mask_Typ)
                End If
            Next
            Assert.True(n > 0)
        Next
    End Sub

    <Fact>
    Public Sub Value_written_to_the_simulated_apparatus_is_read_back()
        Dim prevState As Integer = I_CAN.commState
        I_CAN.commState = I_CAN.COM_simulated
        Try
            I_SIMU.Init_Simulated_TELTEFEN()
            ' Whole numbers given for float parameters keep their value.
            Assert.Equal(2.0!, I_CAN.GetFun(I_CAN.ID_N80, C_GEN.FUN_RTD_offset))
            Assert.True(I_CAN.SendFunTask(I_CAN.ID_N80, C_GEN.FUN_LVA_offset, 12))
            Assert.Equal(12.0!, I_CAN.GetFun(I_CAN.ID_N80, C_GEN.FUN_LVA_offset))
            Assert.True(I_CAN.SendFunTask(I_CAN.ID_N80, C_GEN.FUN_StateOut, CShort(1153)))
            Assert.True(I_CAN.ReadFunTask(I_CAN.ID_N80, C_GEN.FUN_StateOut))
            Assert.Equal(CShort(1153), I_CAN.comShort)
            ' The controller screen reads the unit serial the simulation holds.
            Assert.True(I_CAN.ReadFunTask(I_CAN.ID_N80, C_GEN.FUN_K333_serial))
            Assert.Equal(22001L, Convert.ToInt64(I_CAN.comHx, 16))
        Finally
            I_CAN.commState = prevState
        End Try
    End Sub

    Private Shared Sub Ticks(ByVal f As C_TORDAVEX, ByVal n As Integer)
        For i As Integer = 1 To n
            f.Trigger.BackColor = If(i Mod 2 = 0, Color.Red, Color.Blue)
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub Controller_screen_reads_the_simulated_module_and_stops_a_level_calibration()
        Dim prevState As Integer = I_CAN.commState
        I_CAN.commState = I_CAN.COM_simulated
        I_SIMU.Init_Simulated_TELTEFEN()
        I_CAN.Clay = 0
        Dim f As New C_TORDAVEX()
        Try
            f.Show()
            Ticks(f, 80)
            Assert.Equal("22001", f.TxtSerial.Text)
            Assert.Equal("2112", f.Txt_rev.Text)
            Assert.Equal("new", f.Cali_RTD.Text)
            f.CmdLVcali_start.PerformClick()
            Ticks(f, 40)
            Assert.Equal("stop", f.CmdLVcali_start.Text)
            ' A second click ends the calibration and restores the sensors.
            f.CmdLVcali_start.PerformClick()
            Ticks(f, 40)
            Assert.Equal("start", f.CmdLVcali_start.Text)
        Finally
            f.Close()
            I_CAN.commState = prevState
        End Try
    End Sub
End Class
