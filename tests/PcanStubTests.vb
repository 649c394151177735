' Runs the program's CAN code (I_PEAK, I_CAN) against the adapter stand-in stubs/pcanbasic.c.
Public Class PcanStubTests
    Private prevSimulated As Boolean
    Private prevState As Integer

    Private Sub Open_StandIn()
        prevSimulated = K_USER.simulated
        prevState = I_CAN.commState
        K_USER.simulated = False
        K_GBL.viewer = False
        ' A flash session of an earlier test holds module expiry off for 5 s.
        I_CAN.flashing_active = False
        I_PEAK.Check_Peak()
        I_CAN.CommOpen_CAN(1)
        Assert.Equal(I_CAN.COM_is_open, I_CAN.commState)
        ' The modules report themselves every 200 ms.
        Dim t As Long = ALL_GBL.RealTime(0.5)
        Do While Now.Ticks < t
            I_CAN.CAN_ReadBuffer()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Sub Close_StandIn()
        I_CAN.CommClose_CAN()
        I_CAN.commState = prevState
        K_USER.simulated = prevSimulated
    End Sub

    <Fact>
    Public Sub ValueSentToModuleIsReadBack()
        Open_StandIn()
        Try
            Assert.True(I_CAN.SendFunTask(80, 9300, CShort(1234)))
            ' The local copy takes the whole number sent.
            Assert.Equal(1234, I_CAN.GetFunInt(80, 9300))
            ' The local copy is cleared, so the value read comes from the module.
            I_CAN.SetFun(80, 9300, CShort(0))
            Assert.True(I_CAN.ReadFunTask(80, 9300))
            Assert.Equal(CShort(1234), I_CAN.comShort)
            Assert.Equal(1234, I_CAN.GetFunInt(80, 9300))
        Finally
            Close_StandIn()
        End Try
    End Sub

    <Fact>
    Public Sub SilentModuleIsExpiredByScan()
        Open_StandIn()
        Try
            Assert.True(I_CAN.CanMod(80).valid And I_CAN.CanMod(88).valid)
            Assert.Equal("TORDAVEX", K_SUBS.GetModuleName(80))
            Assert.Equal("KXW", K_SUBS.GetModuleName(88))
            ' Module 81 was seen once and no longer answers.
            Assert.False(I_CAN.ReadFunTask(81, 9300))
            I_CAN.CanMod(81).valid = True
            I_CAN.CanMod(81).expired = ALL_GBL.RealTime(-1)
            K_GBL.psw = 10
            I_CAN.Scan_Machine()
            Assert.False(I_CAN.CanMod(81).valid)
            Assert.True(I_CAN.CanMod(80).valid And I_CAN.CanMod(80).modul_exists)
        Finally
            Close_StandIn()
        End Try
    End Sub
End Class
