Public Class FlashTrtoolTests

    Private Shared Function NewDir() As String
        Dim dd As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "flashtr_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dd)
        Return dd & System.IO.Path.DirectorySeparatorChar
    End Function

    Private Shared Function SRec(ByVal addr As Integer, ByVal data As Byte()) As String
        Dim bb As New List(Of Byte) From {CByte(data.Length + 3), CByte(addr >> 8), CByte(addr And &HFF)}
        bb.AddRange(data)
        Dim sum As Integer = bb.Sum(Function(b) CInt(b))
        bb.Add(CByte((sum And &HFF) Xor &HFF))
        Return "S1" & String.Concat(bb.Select(Function(b) b.ToString("X2")))
    End Function

    <Fact>
    Public Sub TranslationEditor_SavesFileThatTranslateInfoReadsBack()
        Dim dd As String = NewDir()
        Dim prevPath As String = myPath
        Dim prevDir As String = Directory.GetCurrentDirectory()
        Dim prevTrans As TransStruct = myTrans(0)
        Dim prevFiles As Integer = TransFiles
        Dim prevWIN3 As String = InfoWIN3
        myPath = dd
        Directory.SetCurrentDirectory(dd)
        File.WriteAllLines(dd & "TELTEFEN8_German_DEU.txt", {"{aEnglish}" & vbTab & "German", "{aLanguage}" & vbTab & "Deutsch", "{aWIN3}" & vbTab & "DEU", "{iOK}" & vbTab & "gültig"}, System.Text.Encoding.Unicode)
        Default_English(xInfo)
        Default_English(xRepo)
        TransFiles = 1
        myTrans(0).English = "German"
        myTrans(0).Language = "Deutsch"
        myTrans(0).FileWIN3 = "DEU"
        myTrans(0).User = 0
        InfoWIN3 = "DEU"
        TrFunction = cTrEdit
        RefreshTranslation = False

        Dim nKeys As Integer = [Enum].GetNames(GetType(xKey)).Length
        Try
            Dim f As New K_TRTOOL
            f.Show()
            Assert.Equal(nKeys, f.FgTr.Rows.Count)
            For Each row As DataGridViewRow In f.FgTr.Rows
                If CStr(row.Cells(0).Value) = "iCancel" Then row.Cells(2).Value = "abbrechen"
            Next
            Assert.True(f.Save_Translation())
            f.Close()

            Assert.True(RefreshTranslation)
            Assert.Equal(1, myTrans(0).User)
            Default_English(xInfo)
            Assert.True(Translate_Info("DEU"))
            Assert.Equal("gültig", xInfo(xKey.xiOK))
            Assert.Equal("abbrechen", xInfo(xKey.xiCancel))
            Assert.Equal("Deutsch", xInfo(xKey.xaLanguage))
            Assert.Equal(nKeys, InfoCnt)
        Finally
            myPath = prevPath
            Directory.SetCurrentDirectory(prevDir)
            myTrans(0) = prevTrans
            TransFiles = prevFiles
            InfoWIN3 = prevWIN3
            Default_English(xInfo)
        End Try
    End Sub

    <Fact>
    Public Sub FlashForm_SendsFirmwareToModuleAndReportsEnd()
        Dim dd As String = NewDir()
        Dim prevSimulated As Boolean = K_USER.simulated
        Dim prevState As Integer = I_CAN.commState
        Dim prevPath As String = myPath
        Dim prevFlash As String = FlashFile
        myPath = dd
        Default_English(xInfo)
        File.WriteAllLines(dd & "C_KMCA.mot", {"S00600004844521B",
            SRec(&H1000, Enumerable.Range(1, 16).Select(Function(i) CByte(i)).ToArray()),
            SRec(&H1010, {&HA1, &HA2, &HA3, &HA4}), SRec(&H2000, {&H55, &HAA, &H5A}), "S9030000FC"})
        FlashFile = dd & "C_KMCA.mot"
        flash_module = 10

        ' The adapter stand-in (stubs/pcanbasic.c) with module 80 behind it, which echoes flash frames.
        K_USER.simulated = False
        K_GBL.viewer = False
        I_PEAK.Check_Peak()
        I_CAN.CommOpen_CAN(1)
        Dim f As New S_FLASH
        Dim ok As Boolean
        Try
            Assert.Equal(I_CAN.COM_is_open, I_CAN.commState)
            f.Show()
            ok = f.Flash_Run()
        Finally
            I_CAN.CommClose_CAN()
            I_CAN.commState = prevState
            K_USER.simulated = prevSimulated
            myPath = prevPath
            FlashFile = prevFlash
        End Try

        Assert.True(ok)
        Assert.Equal(xInfo(208), f.LbStatus.Text)
        Assert.Equal(23, f.PrgBar.Maximum)
        Assert.Equal(23, f.PrgBar.Value)
        ' The end frame carries the sum of all data bytes: 136 + 650 + 345.
        Assert.Equal(3, CInt(Flash_rx(1)))
        Assert.Equal(1131, Flash_rx(4) * 256 + Flash_rx(5))
        ' Module 80: (80 Mod 8) * 16 + 80 \ 8 = 10.
        Assert.Equal(FOCAN_Ctrl + 10, CAN.Flash_IDRx)
        Assert.False(CAN.flash)
        f.Close()
    End Sub

End Class
