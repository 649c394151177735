Public Class K_FILE_8Tests

    ' A new test file in a new data folder, as MnuNew makes it on the simulated apparatus.
    Private Shared Function New_File() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "teltefen_k8_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        Default_English(xInfo)
        ALL_GBL.myPath = dir & "\"
        K_USER.DefPath = dir & "\"
        K_USER.sIdty = "Lab"
        K_USER.Vessel_type = 0
        K_USER.simulated = True
        K_GBL.viewer = False
        Assert.True(K_FILE_8.Product_New())
        Return K_GBL.DefPathFile
    End Function

    Private Shared Sub Add_Test(ByVal tno As Integer)
        Kglobal.TestCnt = tno
        With Ktests(tno)
            .valid = True
            .with_curve = True
            .Proc_No = 2
            .Conc = 250
            .cA_Pex = 7.5F
            .PexFlag = 1
            .comment = "first"
            .test_date = #3/4/2025 10:20:30 AM#
            .pressure_A(0) = -600
            .pressure_A(600) = 7500
            .pressure_B(K_FILE_8.Curve_max) = 12
        End With
    End Sub

    <Fact>
    Public Sub A_saved_file_read_back_keeps_its_tests_curves_procedures_and_audit()
        Dim f As String = New_File()
        Assert.Equal("Lab_" & Now.ToString("yyMMdd") & "A.K20", K_USER.DefFile)
        Add_Test(1)
        Kproc(6).Name = "Own test"
        Kproc(2).TestCnt = 1
        Kproduct = "Corn starch"
        K_FILE_8.Comment_to_Kinfo("line 1" & vbCrLf & vbCrLf & "line 2")
        Kuser(1).username = "Tester"
        Write_AuditEvent(atySystem, acoTestSim, aTest, 1, 2)
        K_FILE_8.KeyFile_Write(False)

        Ktests(1).valid = False
        Ktests(1).pressure_A(600) = 0
        Ktests(1).pressure_B(K_FILE_8.Curve_max) = 0
        Kproc(6).Name = ""
        Kproc(2).TestCnt = 0
        Kproduct = ""
        Kinfo(11) = ""
        Kuser(1).username = ""
        Kglobal.TestCnt = 0
        Kglobal.last_audit = 0
        Audit(2).audit_code = 0

        Assert.True(K_FILE_8.K78_File_Read(f))
        Assert.Equal(1, Kglobal.TestCnt)
        Assert.Equal(8000, Kglobal.FileVersion)
        With Ktests(1)
            Assert.True(.valid)
            Assert.Equal(2, .Proc_No)
            Assert.Equal(250.0F, .Conc)
            Assert.Equal(7.5F, .cA_Pex)
            Assert.Equal(CShort(1), .PexFlag)
            Assert.Equal("first", .comment)
            Assert.Equal(#3/4/2025 10:20:30 AM#, .test_date)
            Assert.Equal(CShort(-600), .pressure_A(0))
            Assert.Equal(CShort(7500), .pressure_A(600))
            Assert.Equal(CShort(12), .pressure_B(K_FILE_8.Curve_max))
        End With
        Assert.False(Ktests(2).valid)
        Assert.Equal("Own test", Kproc(6).Name)
        Assert.Equal(1, Kproc(2).TestCnt)
        Assert.Equal(CShort(120), Kproc(1).Ptype)
        Assert.Equal("Corn starch", Kproduct)
        Assert.Equal("line 1" & vbCrLf & "line 2" & vbCrLf, K_FILE_8.Kinfo_to_Comment())
        Assert.Equal("Tester", Kuser(1).username)
        Assert.Equal(2, Kglobal.last_audit)
        Assert.Equal(acoFileNew, Audit(1).audit_code)
        Assert.Equal(acoTestSim, Audit(2).audit_code)
        Assert.Equal(2, Audit(2).value_2)
    End Sub

    <Fact>
    Public Sub KeyFile_Update_after_a_table_edit_changes_the_file_on_disk_unless_it_is_locked()
        Dim f As String = New_File()
        Add_Test(1)
        K_FILE_8.KeyFile_Write(False)

        Ktests(1).Conc = 500
        K_FILE_8.KeyFile_Update(, , , , , , , 1)
        Ktests(1).Conc = 0
        Assert.True(K_FILE_8.K78_File_Read(f))
        Assert.Equal(500.0F, Ktests(1).Conc)
        Assert.True(File.Exists(K_USER.DefPath & "Keyfile.dat"))

        Kglobal.locked = True
        Ktests(1).Conc = 750
        K_FILE_8.KeyFile_Update(, , , , , , , 1)
        Assert.True(K_FILE_8.K78_File_Read(f))
        Assert.Equal(500.0F, Ktests(1).Conc)
    End Sub

    <Fact>
    Public Sub A_damaged_or_foreign_file_is_refused_and_the_TELTEFEN6_reader_is_tried()
        Dim f As String = New_File()
        Dim dir As String = K_USER.DefPath

        ' a header whose version is not 7000/8000
        Dim b() As Byte = File.ReadAllBytes(f)
        b(1000) = 77
        File.WriteAllBytes(dir & "broken.K20", b)
        Assert.False(K_FILE_8.K78_File_Read(dir & "broken.K20"))
        ' cut short
        File.WriteAllBytes(dir & "short.K20", b.Take(70000).ToArray)
        Assert.False(K_FILE_8.K78_File_Read(dir & "short.K20"))
        ' a damaged curve: refused, and what was read is not written back
        Add_Test(1)
        K_FILE_8.KeyFile_Write(False)
        b = File.ReadAllBytes(f)
        b(100000 + 2003) = 127
        File.WriteAllBytes(dir & "curve.K20", b)
        Assert.False(K_FILE_8.K78_File_Read(dir & "curve.K20"))
        Assert.True(Kglobal.locked)

        ' a TELTEFEN6 file with no tests: K_FILE_6 reads it as a locked version-6000 file
        Dim k6(4499) As Byte
        Text.Encoding.ASCII.GetBytes("Old dust".PadRight(40)).CopyTo(k6, 0)
        k6(44) = 1                                          ' Proc_No
        File.WriteAllBytes(dir & "K250101.001", k6)
        K_USER.DefFile = "K250101.001"
        K_FILE_8.Product_Start()
        Assert.Equal(6000, Kglobal.FileVersion)
        Assert.Equal("Old dust", Kproduct)
        Assert.Equal(dir & "K250101.001", K_GBL.DefPathFile)
    End Sub

    <Fact>
    Public Sub The_simulated_apparatus_finds_its_curves_beside_the_program()
        ALL_GBL.myPath = AppDomain.CurrentDomain.BaseDirectory
        If Not ALL_GBL.myPath.EndsWith(Path.DirectorySeparatorChar) Then ALL_GBL.myPath &= Path.DirectorySeparatorChar
        Assert.True(K_FILE_8.SimCurve_Read())
        For ix As Integer = 0 To 4
            Assert.Equal(200.0F, K_FILE_8.SimCurve(ix).Resolution)
            Assert.True(K_FILE_8.SimCurve(ix).cA_Pex > 1)
            Assert.True(K_FILE_8.SimCurve(ix).pressure_A.Max > 1000)
        Next
    End Sub
End Class
