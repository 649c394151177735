' The program keeps its state in modules, so the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    ' Makes a new program folder with the shipped translation file, as an installation has it.
    Public Shared Function New_Program_Folder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "teltefen_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TELTEFEN8_English_ENU.txt"), Path.Combine(dir, "TELTEFEN8_English_ENU.txt"))
        Return dir
    End Function

    ' A new program folder whose User.dat is as the first-run setup leaves it: an administrator
    ' (user 1, logged in automatically), setup done, simulated apparatus.
    Public Shared Function Set_Up_Folder() As String
        Dim dir As String = New_Program_Folder()
        ALL_GBL.myPath = dir & "\"
        K_USER.USER_Read()
        K_USER.datStatus = K_GBL.cDatRun
        K_USER.simulated = True
        K_USER.auto_login = True
        K_USER.usrLogin = 1
        ALL_GBL.allUser(1).username = "Tester"
        ALL_GBL.allUser(1).signature = "T"
        ALL_GBL.allUser(1).password = "pw"
        K_USER.USER_Write_File()
        Return dir
    End Function

    <Fact>
    Public Sub Start_from_a_new_folder_writes_User_dat_logs_in_and_translates()
        Dim dir As String = New_Program_Folder()
        ALL_GBL.myPath = dir & "\"
        K_USER.USER_Read()
        Assert.True(File.Exists(Path.Combine(dir, "User.dat")))
        Assert.NotEqual(K_GBL.cDatRun, K_USER.datStatus)
        ' As the first-run setup leaves it: an administrator, setup done, simulated apparatus,
        ' automatic login.
        ALL_GBL.allUser(1).username = "AM"
        ALL_GBL.allUser(1).signature = "Anna Meier"
        ALL_GBL.allUser(1).password = "secret1"
        K_USER.usrLogin = 1
        K_USER.datStatus = K_GBL.cDatRun
        K_USER.simulated = True
        K_USER.auto_login = True
        K_USER.USER_Write_File()

        Assert.True(Global.TELTEFEN.My.MyApplication.Start_Program(dir))
        Assert.Equal(ALL_GBL.allUser(K_USER.usrLogin).username, ALL_GBL.myUser.username)
        Assert.Equal(CInt(K_USER.usrLogin), CInt(ALL_GBL.myUser_index))
        Assert.Equal("Password", K_TRANS.xInfo(355))
        Assert.Equal(I_CAN.COM_simulated, I_CAN.commState)
        Assert.NotNull(ALL_GBL.Style_gray_right)
    End Sub

    <Fact>
    Public Sub Automatic_login_finds_its_user_behind_an_invalid_one()
        Dim dir As String = Set_Up_Folder()
        ALL_GBL.allUser(2).username = "Old"
        ALL_GBL.allUser(2).status = 0
        ALL_GBL.allUser(2).activated = False
        ALL_GBL.allUser(3).username = "Operator"
        ALL_GBL.allUser(3).signature = "O"
        ALL_GBL.allUser(3).password = "pw"
        ALL_GBL.allUser(3).status = ALL_GBL.cUserActive
        ALL_GBL.allUser(3).activated = True
        K_USER.usrLogin = 3
        K_USER.USER_Write_File()

        Assert.True(Global.TELTEFEN.My.MyApplication.Start_Program(dir))
        Assert.Equal("Operator", ALL_GBL.myUser.username)
    End Sub

    <Fact>
    Public Sub Rights_flags_are_set_from_the_plant_in_User_dat()
        ALL_GBL.myPath = New_Program_Folder() & "\"
        K_USER.USER_Read()
        For Each plant As String In {"Mellalio Lab", "Lab RAL-VERIO", "Lab"}
            K_USER.datPlant = plant
            K_USER.USER_Write_File()
            K_USER.USER_Read()
            Assert.Equal(plant.StartsWith("Mellalio"), ALL_GBL.MELLALIO_rights)
            Assert.Equal(plant.Contains("VERIO"), ALL_GBL.RALVERIO_rights)
            Assert.False(ALL_GBL.CAG_rights)
        Next
    End Sub

    <Fact>
    Public Sub Login_refuses_a_wrong_password_a_locked_user_and_the_setup_account_of_another_computer()
        ALL_GBL.allUser(3).username = "Tester"
        ALL_GBL.allUser(3).password = "secret"
        ALL_GBL.allUser(3).status = ALL_GBL.cUserActive
        ALL_GBL.allUser(3).activated = True
        Assert.Equal(3, Global.TELTEFEN.My.MyApplication.Find_User("tester", "secret"))
        Assert.Equal(-1, Global.TELTEFEN.My.MyApplication.Find_User("Tester", "wrong"))
        ALL_GBL.allUser(3).status = 50
        Assert.Equal(-1, Global.TELTEFEN.My.MyApplication.Find_User("Tester", "secret"))
        ALL_GBL.allUser(0).username = "Setup"
        ALL_GBL.allUser(0).password = "pw"
        ALL_GBL.allUser(0).status = ALL_GBL.cUserActive
        ALL_GBL.allUser(0).activated = True
        ALL_GBL.allUser(0).date_expired = ALL_GBL.forEver
        ALL_GBL.allUser(0).coCode = ALL_GBL.Code_Computername() + 1
        Assert.Equal(-1, Global.TELTEFEN.My.MyApplication.Find_User("Setup", "pw"))
        ALL_GBL.allUser(0).coCode = ALL_GBL.Code_Computername()
        Assert.Equal(0, Global.TELTEFEN.My.MyApplication.Find_User("Setup", "pw"))
    End Sub
End Class
