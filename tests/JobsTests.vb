' The jobs of the program, each through the form or routine the menu reaches, on the simulated
' apparatus after the start-up sequence.
Public Class JobsTests

    ' Start_Program on a new folder (simulated apparatus, or the apparatus on CAN device 1;
    ' automatic login), then a new test file.
    Friend Shared Function Started(Optional ByVal simulated As Boolean = True) As String
        Dim dir As String = StartTests.Set_Up_Folder()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SimCurve.dat"), Path.Combine(dir, "SimCurve.dat"))
        K_USER.Windows_Dialog = False
        K_USER.simulated = simulated
        If Not simulated Then K_USER.Device_ID = 1
        K_USER.USER_Write_File()
        Assert.True(Global.TELTEFEN.My.MyApplication.Start_Program(dir))
        K_GBL.viewer = False
        Assert.True(K_FILE_8.Product_New())
        Return dir
    End Function

    ' The main form on the file, its first tick done and its timer stopped.
    Private Shared Function Main_Form() As K_MAIN
        Dim f As K_MAIN = Global.TELTEFEN.My.MyProject.Forms.K_MAIN
        K_GBL.psw = 10
        f.Show()
        f.Timer_Main.Enabled = True
        Assert.True(Poll(Nothing, Function() CBool(Field(f, "FormLoaded"))))
        f.Timer_Main.Enabled = False
        f.Show_KeyFile()
        Return f
    End Function

    ' One test on the simulated apparatus as CmdNext runs it: K_NEXT polled through its Trigger
    ' label, the concentration set, every OK confirmed, until the form closes itself.
    Private Shared Sub Run_Next(ByVal conc As String)
        K_FILE_8.SimCurve_valid = K_FILE_8.SimCurve_Read()
        Assert.True(K_FILE_8.SimCurve_valid)
        Dim f As K_NEXT = Global.TELTEFEN.My.MyProject.Forms.K_NEXT
        f.Show()
        f.Cbogm3.Text = conc
        Assert.True(Poll(f.Trigger, Function() f.IsDisposed OrElse Not f.Visible,
                         Sub() If f.Bu1.ImageIndex >= 2 Then Raise(f.Bu1, "OnMouseClick")))
    End Sub

    ' Toggles trigger as Timer_Main does and lets the forms work until cond holds (at most 60 s).
    Private Shared Function Poll(ByVal trigger As Label, ByVal cond As Func(Of Boolean), Optional ByVal onTick As Action = Nothing) As Boolean
        Dim till As Date = Now.AddSeconds(60)
        Do Until cond()
            If Now > till Then Return False
            If trigger IsNot Nothing AndAlso Not trigger.IsDisposed Then trigger.BackColor = If(trigger.BackColor = Color.Red, Color.Green, Color.Red)
            If onTick IsNot Nothing Then onTick()
            Application.DoEvents()
            Threading.Thread.Sleep(2)
        Loop
        Return True
    End Function

    ' Runs act while each dialog that opens is handed once to answer; message boxes not taken
    ' by answer get OK.
    Private Shared Sub Answering(ByVal answer As Func(Of Form, Boolean), ByVal act As Action)
        Dim seen As New HashSet(Of Form)
        Dim t As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms.Cast(Of Form).ToArray
                                   If d.Visible AndAlso seen.Add(d) AndAlso Not answer(d) AndAlso d.GetType.Name = "MessageBoxForm" Then d.DialogResult = DialogResult.OK
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Stop()
        End Try
    End Sub

    Friend Shared Sub Raise(ByVal c As Control, ByVal name As String, Optional ByVal arg As EventArgs = Nothing)
        Dim m As MethodInfo = c.GetType.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance)
        m.Invoke(c, {If(arg, If(name = "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0), EventArgs.Empty))})
    End Sub

    Private Shared Function Field(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    <Fact>
    Public Sub Next_test_on_the_simulated_apparatus_appends_an_evaluated_test_to_the_file()
        Started()
        Run_Next("  500")
        Assert.Equal(1, Kglobal.TestCnt)
        With Ktests(1)
            Assert.True(.valid And .with_curve)
            Assert.Equal(500.0F, .Conc)
            Assert.True(.Pm > 0 And .dPdt > 0)
            Assert.True(.pressure_A.Max > 1000)
        End With
        Assert.Equal(301, Audit(Kglobal.last_audit).audit_code)
        Dim pm As Single = Ktests(1).Pm
        Ktests(1).valid = False
        Assert.True(K_FILE_8.K78_File_Read(K_GBL.DefPathFile))
        Assert.True(Ktests(1).valid)
        Assert.Equal(pm, Ktests(1).Pm)
    End Sub

    <Fact>
    Public Sub Next_test_drops_an_OK_given_while_the_concentration_is_out_of_range()
        Started()
        Dim f As K_NEXT = Global.TELTEFEN.My.MyProject.Forms.K_NEXT
        f.Show()
        f.Cbogm3.Text = "  500"
        Assert.True(Poll(f.Trigger, Function() CInt(Field(f, "ProcStep")) = 503 And f.Bu1.ImageIndex = 3))
        f.Cbogm3.Text = "  12000"
        Assert.True(Poll(f.Trigger, Function() CStr(Field(f, "ErrParam")) <> ""))
        Raise(f.Bu1, "OnMouseClick")
        Dim ticks As Integer = 0
        Poll(f.Trigger, Function() ticks = 5, Sub() ticks += 1)
        ' The first keystroke of the corrected value starts nothing.
        f.Cbogm3.Text = "  2"
        Poll(f.Trigger, Function() ticks = 25, Sub() ticks += 1)
        Run_Next("  250")
        Assert.Equal(250.0F, Ktests(1).Conc)
    End Sub

    <Fact>
    Public Sub Curve_evaluation_of_channel_A_B_or_both_gives_Pex_dPdt_and_Kmax()
        Started()
        Dim f As K_MAIN = Main_Form()
        Run_Next("  500")
        f.Show_KeyFile()
        K_GBL.ti = 1
        Dim t As K_FILE_8.Test_Record = Ktests(1)
        ' Pm from the explosion pressure as the 20-l sphere corrects it (Pex >= 5.5 bar).
        Dim pmA As Single = 0.775 * t.cA_Pex ^ 1.15, pmB As Single = 0.775 * t.cB_Pex ^ 1.15
        Raise(f.CmdEval_A, "OnClick")
        Assert.Equal(1, CInt(Ktests(1).Evaluation))
        Assert.Equal(t.cA_Pex, Ktests(1).Pex)
        Assert.Equal(pmA, Ktests(1).Pm, 3)
        Assert.Equal(Math.Max(t.cA_dPdta, t.cA_dPdtb), Ktests(1).dPdt)
        Assert.Equal(pmA, Kproc(K_GBL.fs).Pmax, 3)
        Assert.Equal(0.27144 * Ktests(1).dPdt, Kproc(K_GBL.fs).Kmax, 2)
        Raise(f.CmdEval_B, "OnClick")
        Assert.Equal(t.cB_Pex, Ktests(1).Pex)
        Assert.Equal(pmB, Ktests(1).Pm, 3)
        Assert.Equal(Math.Max(t.cB_dPdta, t.cB_dPdtb), Ktests(1).dPdt)
        Raise(f.CmdEval_AB, "OnClick")
        Assert.Equal((t.cA_Pex + t.cB_Pex) / 2, Ktests(1).Pex, 4)
        Assert.Equal((pmA + pmB) / 2, Ktests(1).Pm, 3)
        Assert.Equal(0.27144 * Kproc(K_GBL.fs).dPdt, Kproc(K_GBL.fs).Kmax, 2)
        ' Channel B's evaluation stays in the file.
        Raise(f.CmdEval_B, "OnClick")
        Assert.True(K_FILE_8.K78_File_Read(K_GBL.DefPathFile))
        Assert.Equal(2, CInt(Ktests(1).Evaluation))
        Assert.Equal(t.cB_Pex, Ktests(1).Pex)
        ' Manual evaluation in the part view: a click without a drag leaves the slope.
        Raise(f.CmdPart, "OnClick") : Raise(f.CmdEval_M, "OnClick")
        Dim d As Single = Ktests(1).dPdt
        Dim m As New MouseEventArgs(MouseButtons.Left, 1, 300, 200, 0)
        Raise(f.CuField, "OnMouseDown", m) : Raise(f.CuField, "OnMouseUp", m)
        Assert.Equal(d, Ktests(1).dPdt)
        Assert.True(CBool(Field(f, "FormLoaded")))
    End Sub

    <Fact>
    Public Sub Graph_tab_shows_the_points_of_the_procedure()
        Started()
        Dim f As K_MAIN = Main_Form()
        Run_Next("  250")
        Run_Next("  500")
        f.Show_KeyFile()
        Raise(f.Cmd_Graph, "OnClick")
        For Each pic As PictureBox In {f.GrField0, f.GrField1}
            ' Coloured pixels are the points and the line through them; axes and grid are gray.
            Dim bmp As Bitmap = CType(pic.Image, Bitmap), marks As Integer = 0
            For x As Integer = 0 To bmp.Width - 1
                For y As Integer = 0 To bmp.Height - 1
                    Dim c As Color = bmp.GetPixel(x, y)
                    If Math.Max(Math.Abs(CInt(c.R) - c.G), Math.Abs(CInt(c.G) - c.B)) > 60 Then marks += 1
                Next
            Next
            Assert.True(marks > 20)
        Next
    End Sub

    <Fact>
    Public Sub Table_Calculation_flag_takes_a_test_out_of_the_results_and_is_saved()
        Started()
        Dim f As K_MAIN = Main_Form()
        Run_Next("  500")
        f.Show_KeyFile()
        Dim row As Integer = f.FgTable.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(2).Value IsNot Nothing AndAlso CInt(r.Cells(2).Value) = 1).Index
        Dim click As New DataGridViewCellEventArgs(1, row)
        Assert.True(Kproc(K_GBL.fs).Pmax > 0)
        Raise(f.FgTable, "OnCellClick", click)
        Assert.False(Ktests(1).Calculation)
        Assert.Equal(0.0F, Kproc(K_GBL.fs).Pmax)
        Assert.True(K_FILE_8.K78_File_Read(K_GBL.DefPathFile))
        Assert.False(Ktests(1).Calculation)
        Raise(f.FgTable, "OnCellClick", click)
        Assert.True(Ktests(1).Calculation)
        Assert.Equal(Ktests(1).Pm, Kproc(K_GBL.fs).Pmax)
        Assert.True(K_FILE_8.K78_File_Read(K_GBL.DefPathFile))
        Assert.True(Ktests(1).Calculation)
    End Sub

    <Fact>
    Public Sub Export_saves_the_curves_to_a_text_file_and_copies_the_tables()
        Dim dir As String = Started()
        Run_Next("  500")
        K_USER.ExpPath = dir & "\"
        Dim f As K_EXPORT = Global.TELTEFEN.My.MyProject.Forms.K_EXPORT
        f.Show()
        f.Opt_Semicolon.Checked = True
        Answering(Function(d)
                      If TypeOf d IsNot ALL_SAVE Then Return False
                      Raise(CType(d, ALL_SAVE).CmdSave, "OnClick")
                      Return True
                  End Function, Sub() Raise(f.CmdCurveSave, "OnClick"))
        Dim txt As String = File.ReadAllText(Path.Combine(dir, "Export_" & xRepo(645) & xRepo(619) & ".txt"))
        Assert.Contains("[ms]", txt)
        Assert.Contains("[ms];A [bar]", txt)
        Assert.True(txt.Split(ControlChars.Lf).Length > 100)
        f.Opt_Tests.Checked = True
        Raise(f.CmdTablesExcel, "OnClick")
        Assert.Contains(Ktests(1).Conc.ToString, Clipboard.GetText())
        f.Close()
    End Sub

    <Fact>
    Public Sub Influential_parameters_correct_Pmax_for_the_temperature()
        Started()
        Dim f As K_CCTR = Global.TELTEFEN.My.MyProject.Forms.K_CCTR
        f.Show()
        f.OptPmaxTemp.Checked = True
        f.Txt_3.Text = "8"
        f.Txt_4.Text = "50"
        Raise(f.CmdCalculate, "OnClick")
        ' 8 * (257.84 / 323 + 0.12) = 7.346, to one decimal 7.3
        Assert.Equal(CStr(7.3), f.Result.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Partial_pressures_for_gas_air_and_inert_gas()
        Started()
        Dim f As K_PART = Global.TELTEFEN.My.MyProject.Forms.K_PART
        f.Show()
        f.Opt2.Checked = True
        f.TxtPi.Text = "1013"
        f.TxtO2.Text = "15"
        f.TxtFuel.Text = "5"
        Raise(f.CmdCalculate, "OnClick")
        ' fuel 5 % of 1013 = 50.65; inert 1013 * (1 - 15 / 20.94) - 50.65 = 236.71
        Assert.Equal(K_SUBS.NumInfo(725.64), f.Px_0.Text)
        Assert.Equal(K_SUBS.NumInfo(776.29), f.Px_1.Text)
        Assert.Equal(K_SUBS.NumInfo(1013), f.Px_2.Text)
        ' More oxygen than the mix can reach: no inert gas, the vessel filled with air.
        f.TxtO2.Text = "25"
        Raise(f.CmdCalculate, "OnClick")
        Assert.Equal(K_SUBS.NumInfo(962.35), f.Px_0.Text)
        Assert.Equal(xInfo(391), f.LbNote.Text)
        f.Opt5.Checked = True
        f.TxtO2.Text = "25"
        Raise(f.CmdCalculate, "OnClick")
        Assert.Equal(K_SUBS.NumInfo(413), f.Px_0.Text)
        Assert.Equal(xInfo(391), f.LbNote.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Extrapolation_to_another_ignition_energy_is_log_linear()
        Started()
        Dim f As E_ESTIM = Global.TELTEFEN.My.MyProject.Forms.E_ESTIM
        f.Show()
        f.Txt_IEL.Text = "1000" : f.Txt_IEH.Text = "2000" : f.Txt_IEE.Text = "10000"
        f.Txt_PL.Text = "7" : f.Txt_PH.Text = "8"
        f.Txt_KL.Text = "100" : f.Txt_KH.Text = "150"
        Raise(f.cmdCalculate, "OnClick")
        ' (log 10000 - log 1000) / (log 2000 - log 1000) = 3.3219
        Assert.Equal((10.32).ToString("##0.0", InfoCi), f.result_Pmax.Text)
        Assert.Equal((266.1).ToString("####0", InfoCi), f.result_Kmax.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub A_click_on_another_procedure_makes_it_the_active_one_of_the_file()
        Started()
        Dim f As K_MAIN = Main_Form()
        Raise(f.Cmd_Info, "OnClick")
        Dim rc As Rectangle = f.FgProc.GetCellDisplayRectangle(0, 2, False)
        Dim m As New MouseEventArgs(MouseButtons.Left, 1, rc.X + 5, rc.Y + 5, 0)
        Raise(f.FgProc, "OnMouseDown", m) : Raise(f.FgProc, "OnMouseUp", m)
        Assert.Equal(2, K_GBL.fs)
        Assert.True(K_FILE_8.K78_File_Read(K_GBL.DefPathFile))
        Assert.Equal(2, CInt(Kglobal.Proc_act))
    End Sub

    <Fact>
    Public Sub Procedure_edit_of_the_open_file_is_saved_with_an_audit_entry()
        Started()
        Dim f As K_MAIN = Main_Form()
        Answering(Function(d)
                      If TypeOf d IsNot K_PROC Then Return False
                      Dim p As K_PROC = CType(d, K_PROC)
                      p.CboSource.SelectedIndex = 2
                      p.BeginInvoke(Sub() Raise(p.CmdOK, "OnClick"))
                      Return True
                  End Function, Sub() f.MnuProc.PerformClick())
        Assert.True(K_FILE_8.K78_File_Read(K_GBL.DefPathFile))
        Assert.Equal(WIRE, Kproc(K_GBL.fs).IgnSource)
        Assert.Equal(1060, Audit(Kglobal.last_audit).audit_code)
    End Sub

    <Fact>
    Public Sub Settings_from_the_System_menu_change_a_right_kept_in_User_dat()
        Started()
        Dim f As K_MAIN = Main_Form()
        Dim was As Boolean = ALL_GBL.AR(2, 1), power As Short = ALL_GBL.myUser.power
        Assert.True(f.MnuSetup.Available)
        ' Right 1 of the authorization with power 30: row 0, column 3 of FgRights.
        Answering(Function(d)
                      If TypeOf d IsNot K_SETT Then Return False
                      Dim s As K_SETT = CType(d, K_SETT)
                      Raise(s.CmdRights, "OnClick")
                      Raise(s.FgRights, "OnCellClick", New DataGridViewCellEventArgs(3, 0))
                      s.BeginInvoke(Sub() Raise(s.CmdOK, "OnClick"))
                      Return True
                  End Function, Sub() f.MnuSetup.PerformClick())
        Try
            ALL_GBL.myUser.power = 30
            Assert.Equal(Not was, ALL_GBL.AccessRight(1))
            ALL_GBL.AR(2, 1) = was
            K_USER.USER_Read()
            Assert.Equal(Not was, ALL_GBL.AccessRight(1))
        Finally
            ALL_GBL.myUser.power = power
        End Try
    End Sub

    <Fact>
    Public Sub A_user_added_in_the_settings_sets_a_password_at_the_first_login()
        Started()
        ' As the users grid leaves a new user: no password, status new.
        With ALL_GBL.allUser(4)
            .username = "Bob" : .signature = "B" : .power = 20 : .activated = True
            .password = "" : .status = ALL_GBL.cUserNew
        End With
        K_USER.auto_login = False
        ' A password longer than the 14 characters User.dat keeps is refused, and the next try is asked.
        Dim answers As New Queue(Of String)({"bob", "", "DustLab-2024-15", "bob", "", "pw4", "pw4"}), ok As Boolean
        Answering(Function(d)
                      Dim t As TextBox = d.Controls.OfType(Of TextBox).FirstOrDefault
                      If t Is Nothing Then Return False
                      t.Text = answers.Dequeue()
                      d.BeginInvoke(Sub() CType(d.AcceptButton, Button).PerformClick())
                      Return True
                  End Function, Sub() ok = Global.TELTEFEN.My.MyApplication.Login())
        Assert.True(ok)
        Assert.Equal(4, CInt(ALL_GBL.myUser_index))
        K_USER.USER_Read()
        Assert.NotEqual(-1, Global.TELTEFEN.My.MyApplication.Find_User("Bob", "pw4"))
    End Sub

    <Fact>
    Public Sub Copy_puts_a_data_file_into_the_user_folder_and_Open_reads_a_listed_file()
        Dim dir As String = Started()
        Dim first As String = K_USER.DefFile
        Kproduct = "Corn starch"
        K_FILE_8.KeyFile_Write(False)
        Assert.True(K_FILE_8.Product_New())
        Assert.NotEqual(first, K_USER.DefFile)

        K_USER.UsrPath = dir & "\usr\"
        Directory.CreateDirectory(K_USER.UsrPath)
        Dim c As ALL_COPY = Global.TELTEFEN.My.MyProject.Forms.ALL_COPY
        c.Show()
        ' A click on the file's row, as the mouse gives it.
        Dim rc As Rectangle = c.FgDefFiles.GetCellDisplayRectangle(0, c.FgDefFiles.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(0).Value.ToString.Trim = first).Index, False)
        Dim m As New MouseEventArgs(MouseButtons.Left, 1, rc.X + 5, rc.Y + 5, 0)
        Raise(c.FgDefFiles, "OnMouseDown", m) : Raise(c.FgDefFiles, "OnMouseUp", m)
        Answering(Function(d) False, Sub() Raise(c.CmdUser, "OnClick"))
        c.Close()
        Assert.True(File.Exists(K_USER.UsrPath & first))
        Assert.Equal(1, Directory.GetFiles(K_USER.UsrPath).Length)

        Dim o As K_OPEN = Global.TELTEFEN.My.MyProject.Forms.K_OPEN
        o.Show()
        Assert.Equal(2, o.FgFiles.Rows.Count)
        o.FgFiles.CurrentCell = o.FgFiles.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString.Trim = first).Cells(0)
        Raise(o.CmdOpen, "OnClick")
        Assert.True(o.IsDisposed OrElse Not o.Visible)
        Assert.Equal(first, K_USER.DefFile)
        Assert.Equal(K_USER.DefPath & first, K_GBL.DefPathFile)
        Assert.Equal("Corn starch", Kproduct.Trim)
    End Sub

    <Fact>
    Public Sub Save_as_writes_the_Info_edits_typed_before_it_into_the_new_file()
        Started()
        Dim f As K_MAIN = Main_Form()
        Dim first As String = K_GBL.DefPathFile
        f.ProdText_1.Text = "Reason changed"
        Answering(Function(d)
                      If TypeOf d IsNot ALL_SAVE Then Return False
                      Raise(CType(d, ALL_SAVE).CmdSave, "OnClick")
                      Return True
                  End Function, Sub() Raise(f.CmdSave, "OnClick"))
        Assert.NotEqual(first, K_GBL.DefPathFile)
        Assert.Equal("Reason changed", f.ProdText_1.Text)
        Assert.True(K_FILE_8.K78_File_Read(K_GBL.DefPathFile))
        Assert.Equal("Reason changed", Kinfo(5))
    End Sub

    ' The report window left with Escape gives the password level back and keeps the ticked pages.
    <Fact>
    Public Sub Report_window_left_with_Escape_restores_the_password_level_and_keeps_the_ticks()
        Started()
        K_GBL.psw = 10
        Dim f As K_REPORT = Global.TELTEFEN.My.MyProject.Forms.K_REPORT
        f.Show()
        Assert.Equal(90, K_GBL.psw)
        f.Chk_Audit.Checked = Not K_USER.ChkAudit
        Dim audit As Boolean = f.Chk_Audit.Checked
        Raise(f, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Assert.Equal(10, K_GBL.psw)
        Assert.Equal(audit, K_USER.ChkAudit)
    End Sub

    <Fact>
    Public Sub Update_from_an_intranet_folder_brings_the_newer_updater()
        Dim dir As String = Started()
        Update_Brings_The_Newer_Updater(dir, dir & "\share\", 0)
    End Sub

    <Fact>
    Public Sub Update_from_the_internet_brings_the_newer_updater()
        Dim dir As String = Started()
        ' The update server: Debian's python3-pyftpdlib serving a folder on a free port of this machine,
        ' its address given to the program by the setting DownloadServer.
        Dim l As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        l.Start() : Dim port As Integer = CType(l.LocalEndpoint, System.Net.IPEndPoint).Port : l.Stop()
        Dim share As String = dir & "\ftp\"
        Directory.CreateDirectory(share)
        Dim server As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i localhost -p " & port & " -d """ & Path.Combine(dir, "ftp") & """ -u downloader -P secret") With {.UseShellExecute = False, .RedirectStandardError = True})
        ' Mono reads the config file once into its configuration system and builds AppSettings anew from it at each call.
        Dim config As Object = GetType(Configuration.ConfigurationManager).GetField("configSystem", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim settings As Configuration.KeyValueConfigurationCollection = CType(config.GetType.GetProperty("Configuration", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(config), Configuration.Configuration).AppSettings.Settings
        settings.Add("DownloadServer", "ftp://downloader:secret@localhost:" & port & "/")
        Try
            Dim s As String
            Do : s = server.StandardError.ReadLine() : Loop Until s Is Nothing OrElse s.Contains("starting FTP server")
            Assert.NotNull(s)
            Update_Brings_The_Newer_Updater(dir, share, 1)
        Finally
            settings.Remove("DownloadServer")
            server.Kill()
        End Try
    End Sub

    ' Help > Update from share (use_ftp 0) or the internet server (use_ftp 1), which offers a newer
    ' updater and a newer file of the program: Start brings the updater and asks for the restart.
    Private Shared Sub Update_Brings_The_Newer_Updater(ByVal dir As String, ByVal share As String, ByVal use_ftp As Short)
        Directory.CreateDirectory(share)
        File.WriteAllText(share & "Update_c.txt", "Update_c.exe := 2400;" & vbCrLf & "[TELTEFEN80]" & vbCrLf & "B000_920.pdf := 2600;" & vbCrLf)
        File.WriteAllText(share & "Update_c.exe", "new updater")
        ALL_GBL.Update_Read()
        ALL_GBL.intranet = share
        ALL_GBL.use_ftp = use_ftp
        ALL_GBL.Update_Write_File()
        Dim f As ALL_UPD = Global.TELTEFEN.My.MyProject.Forms.ALL_UPD
        K_GBL.psw = 10
        Try
            Answering(Function(d) False,
                      Sub()
                          f.Show()
                          Assert.True(Poll(Nothing, Function() f.CmdStart.Visible))
                          Raise(f.CmdStart, "OnClick")
                          Assert.True(Poll(Nothing, Function() f.IsDisposed OrElse Not f.Visible))
                      End Sub)
            Assert.Equal("new updater", File.ReadAllText(dir & "\Update_c.exe"))
            Assert.Equal(&H2400S, ALL_GBL.myFile(1).ActVer)
            Assert.True(ALL_GBL.do_update)
            Assert.Equal(10, K_GBL.psw)
        Finally
            ALL_GBL.do_update = False
        End Try
    End Sub
End Class
