Namespace My

    ' Startup: the program folder, cell styles, User.dat, translations, first-run setup, login and
    ' the CAN connection (or the simulated apparatus), before K_MAIN opens.
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If Not Start_Program(System.Windows.Forms.Application.StartupPath) Then e.Cancel = True
        End Sub

        Friend Shared Function Start_Program(ByVal folder As String) As Boolean
            ALL_GBL.myPath = folder & "\"
            ' The current directory is the program folder.
            System.IO.Directory.SetCurrentDirectory(folder)
            ALL_GBL.Init_Cell_Styles()
            K_USER.USER_Read()
            K_TRANS.Setup_Translations()
            K_TRANS.Translate_Info(K_USER.InfoWIN3)
            K_TRANS.Translate_Repo(K_USER.RepoWIN3)
            K_TRANS.Setup_Info_Culture(K_USER.InfoForm)
            K_TRANS.Setup_Repo_Culture(K_USER.RepoForm)
            ' The setup is centred on the screen, as no main window is open yet.
            ALL_GBL.ParentTop = Screen.PrimaryScreen.WorkingArea.Top
            ALL_GBL.ParentLeft = Screen.PrimaryScreen.WorkingArea.Left
            ALL_GBL.ParentWidth = Screen.PrimaryScreen.WorkingArea.Width
            Do While K_USER.datStatus <> K_GBL.cDatRun
                Dim before As Integer = K_USER.datStatus
                K_SETT.ShowDialog()
                If K_USER.datStatus = before Then Return False
            Loop
            If Not Login() Then Return False
            I_CAN.CommOpen_CAN(K_USER.Device_ID)
            If I_CAN.commState = I_CAN.COM_simulated Then I_SIMU.Init_Simulated_TELTEFEN()
            If K_GBL.FailNo <> 0 Then
                MsgBox(K_GBL.FailText, MsgBoxStyle.Exclamation)
                K_GBL.FailNo = 0
            End If
            Return True
        End Function

        ' With auto_login the user usrLogin; otherwise name and password, up to three tries. A user
        ' must be active (or new, without a password yet); the built-in accounts only on the computer
        ' they were made on.
        Friend Shared Function Login() As Boolean
            Dim ii As Integer = -1
            If K_USER.auto_login Then
                ii = K_USER.usrLogin
            Else
                For t As Integer = 1 To 3
                    Dim name As String = InputBox(K_TRANS.xInfo(575), K_TRANS.xInfo(294)).Trim
                    If name = "" Then Exit For
                    Dim pw As String = InputBox(K_TRANS.xInfo(355), K_TRANS.xInfo(294))
                    ii = Find_User(name, pw)
                    If ii >= 0 AndAlso ALL_GBL.allUser(ii).status = ALL_GBL.cUserNew Then ii = New_Password(ii)
                    If ii >= 0 Then Exit For
                    MsgBox(K_TRANS.xInfo(592), MsgBoxStyle.Exclamation)
                Next
            End If
            If ii < 0 Then Return False
            ALL_GBL.AllUser_copy_to_myUser(ii)
            ALL_GBL.myUser_index = CByte(ii)
            K_USER.Update_Kuser(ii)
            Return True
        End Function

        Friend Shared Function Find_User(ByVal name As String, ByVal pw As String) As Integer
            For i As Integer = 0 To 10
                With ALL_GBL.allUser(i)
                    If .username IsNot Nothing AndAlso .username.Trim.ToUpper = name.ToUpper AndAlso .password = pw _
                        AndAlso (.status = ALL_GBL.cUserActive OrElse .status = ALL_GBL.cUserNew) AndAlso .activated _
                        AndAlso ((i <> 0 And i <> 10) OrElse ALL_GBL.Decode_Computername(.coCode)) Then Return i
                End With
            Next
            Return -1
        End Function

        ' A new user, added in the settings without a password, sets one at the first login: up to
        ' 14 characters as in the settings, entered twice, then the user is active and User.dat keeps it.
        Friend Shared Function New_Password(ByVal ii As Integer) As Integer
            Dim pw As String = InputBox(K_TRANS.xInfo(K_TRANS.xKey.xiEnterNewPassword), K_TRANS.xInfo(294))
            If pw = "" OrElse pw.Length > 14 OrElse InputBox(K_TRANS.xInfo(K_TRANS.xKey.xiConfirmPassword), K_TRANS.xInfo(294)) <> pw Then Return -1
            ALL_GBL.allUser(ii).password = pw
            ALL_GBL.allUser(ii).status = ALL_GBL.cUserActive
            K_USER.USER_Write_File()
            Return ii
        End Function
    End Class
End Namespace
