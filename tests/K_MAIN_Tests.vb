Imports System.Drawing.Printing
' K_MAIN as the program starts it on the simulated apparatus: remote buttons, import, dP/dt,
' preparation panel and the report pages.
Public Class K_MAIN_Tests

    Private Shared started As Boolean

    ' Started once: the main form's default instance lives for the whole test run.
    Private Shared Function Main_Form() As K_MAIN
        If Not started Then
            Dim dir As String = StartTests.Set_Up_Folder()
            Assert.True(Global.TELTEFEN.My.MyApplication.Start_Program(dir))
            Global.TELTEFEN.My.MyProject.Forms.K_MAIN.Show()
            started = True
        End If
        Dim f As K_MAIN = Global.TELTEFEN.My.MyProject.Forms.K_MAIN
        K_GBL.psw = 10
        f.Visible = True
        f.Timer_Main.Enabled = True
        Assert.True(Pump(Function() CBool(GetType(K_MAIN).GetField("FormLoaded", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))))
        Return f
    End Function

    ' Lets the form's timer run until the condition holds (at most 10 s).
    Private Shared Function Pump(ByVal cond As Func(Of Boolean)) As Boolean
        Dim till As Date = Now.AddSeconds(10)
        Do Until cond()
            If Now > till Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return True
    End Function

    ' Raises a control's event as the mouse would (OnClick, OnMouseDown, OnMouseUp).
    Private Shared Sub Raise(ByVal c As Control, ByVal name As String)
        Dim m As MethodInfo = GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance)
        m.Invoke(c, {If(name = "OnClick", EventArgs.Empty, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))})
        Application.DoEvents()
    End Sub

    Private Shared Function StateOut() As Integer
        Return I_CAN.GetFunInt(I_CAN.ID_N80, C_GEN.FUN_StateOut)
    End Function

    <Fact>
    Public Sub Remote_buttons_queue_their_output_codes_on_the_simulated_apparatus()
        Dim f As K_MAIN = Main_Form()
        Dim pnType As Integer = K_USER.uPnType
        Dim stateIn As Integer = K_GBL.TORDAVEX_StateIn
        Try
            K_USER.PumpSett = True
            ' Remote switch on VAC (bit 32); the button inputs 8, 4, 2 are high, i.e. not pressed.
            K_GBL.TORDAVEX_StateIn = 32 Or 14
            Assert.True(Pump(Function() f.Bu3.Text <> ""))
            Raise(f.Bu3, "OnMouseDown")
            Assert.True(Pump(Function() (StateOut() And (64 Or 1024)) = (64 Or 1024)))
            Raise(f.Bu3, "OnMouseUp")
            Assert.True(Pump(Function() (StateOut() And (64 Or 1024)) = 0))

            ' Autostart (bit 16): Bu2 holds IN open, Bu1 opens OUT for 1 s. The mode change drops
            ' the outputs, so VAC held across it stays shut.
            Raise(f.Bu3, "OnMouseDown")
            Assert.True(Pump(Function() (StateOut() And 64) = 64))
            K_GBL.TORDAVEX_StateIn = 16 Or 14
            Assert.True(Pump(Function() f.Bu2.Text <> ""))
            Raise(f.Bu2, "OnMouseDown")
            Assert.True(Pump(Function() (StateOut() And 2) = 2))
            Assert.Equal(0, StateOut() And 64)
            Raise(f.Bu2, "OnMouseUp")
            Assert.True(Pump(Function() (StateOut() And 2) = 0))
            Raise(f.Bu1, "OnMouseDown")
            Raise(f.Bu1, "OnMouseUp")
            Assert.True(Pump(Function() (StateOut() And 4) = 4))
            Dim opened As Date = Now
            Assert.True(Pump(Function() (StateOut() And 4) = 0))
            Assert.True((Now - opened).TotalSeconds > 0.5)

            ' Switch on AIR (bits 16 and 32, only with uPnType 1).
            K_USER.uPnType = 1
            K_GBL.TORDAVEX_StateIn = 48 Or 14
            Assert.True(Pump(Function() f.Bu3.Text = " " & xInfo(30)))
            Raise(f.Bu3, "OnMouseDown")
            Assert.True(Pump(Function() (StateOut() And 128) = 128))
            Assert.Equal(0, StateOut() And 64)
            Raise(f.Bu3, "OnMouseUp")
            Assert.True(Pump(Function() (StateOut() And 128) = 0))
        Finally
            K_USER.uPnType = pnType
            K_GBL.TORDAVEX_StateIn = stateIn
            f.Timer_Main.Enabled = False
        End Try
    End Sub

    <Fact>
    Public Sub Import_turns_a_locked_file_into_a_new_unlocked_8000_file()
        Dim f As K_MAIN = Main_Form()
        Dim accept As New System.Windows.Forms.Timer With {.Interval = 100}
        Try
            K_USER.Windows_Dialog = False
            Dim source As String = K_GBL.DefPathFile
            Kglobal.locked = True
            f.Show_KeyFile()
            Raise(f.Cmd_Info, "OnClick")
            Assert.True(f.CmdImport.Visible)
            AddHandler accept.Tick, Sub()
                                        Dim s As ALL_SAVE = Application.OpenForms.OfType(Of ALL_SAVE)().FirstOrDefault()
                                        If s IsNot Nothing AndAlso s.Visible Then accept.Stop() : Raise(s.CmdSave, "OnClick")
                                    End Sub
            accept.Start()
            Raise(f.CmdImport, "OnClick")

            Assert.NotEqual(source, K_GBL.DefPathFile)
            Assert.True(K_FILE_8.K78_File_Read(K_GBL.DefPathFile))
            Assert.Equal(8000, Kglobal.FileVersion)
            Assert.False(Kglobal.locked)
            Assert.True(Kglobal.imported)
            Assert.Equal(Path.GetFileName(source), Kinfo(2))
            Assert.Contains(Enumerable.Range(1, Kglobal.last_audit), Function(i) Audit(i).audit_code = acoImport80)
            Assert.False(f.CmdImport.Visible)
        Finally
            accept.Stop()
            f.Timer_Main.Enabled = False
        End Try
    End Sub

    <Fact>
    Public Sub dPdt_button_toggles_the_curve_and_is_kept_in_User_dat()
        Dim f As K_MAIN = Main_Form()
        Try
            Dim was As Boolean = K_USER.Curve_dPdt
            Raise(f.Cmd_dPdt, "OnClick")
            Assert.Equal(Not was, K_USER.Curve_dPdt)
            Assert.True(K_USER.User_modified)
            K_USER.USER_Write_File()
            K_USER.Curve_dPdt = was
            K_USER.USER_Read()
            Assert.Equal(Not was, K_USER.Curve_dPdt)
        Finally
            f.Timer_Main.Enabled = False
        End Try
    End Sub

    <Fact>
    Public Sub Preparation_button_swaps_the_evaluation_panel_and_back()
        Dim f As K_MAIN = Main_Form()
        Try
            Raise(f.Cmd_Curve, "OnClick")
            f.PnlPrep.Visible = False
            f.PnlEval.Visible = True
            Raise(f.CmdPrep, "OnClick")
            Assert.True(f.PnlPrep.Visible)
            Assert.False(f.PnlEval.Visible)
            Raise(f.CmdPrep, "OnClick")
            Assert.False(f.PnlPrep.Visible)
            Assert.True(f.PnlEval.Visible)
        Finally
            f.Timer_Main.Enabled = False
        End Try
    End Sub

    <Fact>
    Public Sub Printed_report_gives_front_and_tests_pages_with_the_table_rows()
        Dim f As K_MAIN = Main_Form()
        f.Timer_Main.Enabled = False
        For tno As Integer = 1 To 2
            With Ktests(tno)
                .valid = True
                .Proc_No = K_GBL.fs
                .Conc = 250 * tno
                .Pm = 7.5F
                .comment = "row " & tno
            End With
        Next
        Kglobal.TestCnt = 2
        ' The state K_REPORT and Print_Document leave for a front page and one tests page.
        PageType(1) = cFrontPage
        PageType(2) = cTestsPage
        PageRows(cTestsPage) = 40
        TestIndex = 1
        myDocument = cReport
        PageIndex = 1
        PrToPage = 2
        myPrintPage = 1
        myPrint_total_Pages = 2

        ' No printer under Mono: the document's pages are drawn into images written to files.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "teltefen_print_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        Dim onPage As MethodInfo = GetType(PrintDocument).GetMethod("OnPrintPage", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim pages As Integer = 0
        Dim more As Boolean = True
        Do While more And pages < 10
            Using bmp As New Bitmap(827, 1169)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    Dim e As New PrintPageEventArgs(g, New Rectangle(79, 59, 669, 1047), New Rectangle(0, 0, 827, 1169), New PageSettings())
                    onPage.Invoke(f.myPrinter, {e})
                    more = e.HasMorePages
                End Using
                pages += 1
                bmp.Save(Path.Combine(dir, "page" & pages & ".png"), Imaging.ImageFormat.Png)
            End Using
        Loop
        Assert.Equal(2, pages)
        Assert.True(File.Exists(Path.Combine(dir, "page2.png")))
        ' Both rows of the test table were printed, and the footer counted both pages.
        Assert.Equal(3, TestIndex)
        Assert.Equal(3, myPrintPage)
    End Sub
End Class
