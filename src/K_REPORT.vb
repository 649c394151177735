' A report setup form that works out which report pages the current data gives (a front page,
' test-result pages, audit-trail pages and a curve page), lets the user pick sections, report
' language, number format, logo and page layout, and then starts printing.
' Convert_Report_Translations fills the shared PageCount/PageType values and the Lbp page labels.
' Report_Print_Setup later reads the checkboxes and those labels to build the print order. Load
' first saves the global password level and forces it to 90, and closing restores it. Every
' settings change raises the global User_modified flag.
Option Strict Off
Option Explicit On
Friend Class K_REPORT
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Offset of the mouse inside PnlMe at the moment of the press; MouseMove subtracts it from the
    ''' cursor's screen position so the form keeps the same grab point while dragged.
    ''' </summary>
    Dim CurrentPosition As New Point
    ''' <summary>
    ''' Stays None except between a press and a release on PnlMe; only a held Left button drags the
    ''' form.
    ''' </summary>
    Dim MouseButton As System.Windows.Forms.MouseButtons = Windows.Forms.MouseButtons.None
    Dim MouseDataGrid As Integer
    Dim MouseLocation As System.Windows.Forms.DataGridViewCellMouseEventArgs

    ''' <summary>
    ''' Kept False while the form fills its comboboxes, because filling them raises
    ''' SelectedIndexChanged and those handlers must not show apply buttons or switch language
    ''' before Load has finished.
    ''' </summary>
    Dim FormLoaded As Boolean = False
    ''' <summary>
    ''' Password level that was active before the form opened; FormClosing puts it back after Load
    ''' has forced it to 90.
    ''' </summary>
    Dim prev_psw As Integer
    Dim Gflags As Integer

    Dim MskCol As Color
    Dim VarCol As Color
    Dim ErrCol As Color


    Dim ProcType As String
    ''' <summary>
    ''' Built by Report_Print_Setup from the info file name and the test type; CmdShowPdf_Click
    ''' proposes it as the pdf name, so before the first print it has no value.
    ''' </summary>
    Dim DocName As String
    ''' <summary>
    ''' Maps each CboFormat index to the three-letter Windows language name of the culture shown
    ''' there; Show_Format fills at most indices 0 to 29.
    ''' </summary>
    Dim FormatWIN3(30) As String

    ' ================================
    '  =========== KREPORT.FRM =======
    '  ================================


    Private Sub K_REPORT_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        ' Any failing step is skipped and loading goes on, so a missing control or translation
        ' does not stop the form from opening.
        On Error Resume Next

        ' Set True only at the end of Load, after the lists are filled.
        FormLoaded = False
        prev_psw = K_GBL.psw
        K_GBL.psw = 90  'no password necessary

        ' Aligns the form's right edge with MainRight and its top with the main window's top.
        Me.Left = MainRight - Me.Width
        Me.Top = K_USER.MainTop
        Me.BackColor = cSettForm


        Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4)
        Init_Panel_Color(PnlCmdGraph, cSettMeEnd, cSettMe, 6)


        ' Centres the help button in the header panel and keeps the exit button 6 pixels from its
        ' right edge.
        CmdHelp.Left = (PnlMe.Width - CmdHelp.Width) / 2
        CmdExit.Left = PnlMe.Width - CmdExit.Width - 6

        ' Print controls stay hidden until Report_Form_Show has counted pages.
        CmdExit.Visible = True
        CmdPrint.Visible = False
        CmdRepo.Visible = False
        CmdFormat.Visible = False
        CboFormat.Visible = False
        LbFormat.Visible = False
        LbPrint.Visible = False
        LbPages.Visible = False

        ' All captions come from the xInfo translation table, so they follow the active interface
        ' language.
        LbMe.Text = xInfo(445) 'Report

        CheckBox10.Text = xInfo(532) 'print this page
        LbPrint.Text = xInfo(408) & ":" 'print
        LbPages.Text = xInfo(352) & ":"  'pages
        Chk_Front.Text = xInfo(216) 'front page
        Chk_Tests.Text = xInfo(524) 'test results
        Chk_Audit.Text = xInfo(20) 'audit-trail
        Chk_Curve.Text = xInfo(103) 'curve

        CmdLogoFile.Text = xInfo(296)
        LbRepo.Text = xInfo(483)
        LbFormat.Text = xInfo(212)

        ToolTip1.SetToolTip(CmdHelp, xInfo(229)) 'help
        ToolTip1.SetToolTip(CmdPage, xInfo(351))  'page layout
        ToolTip1.SetToolTip(CmdLogoFile, xInfo(464))
        ToolTip1.SetToolTip(CmdLogoWidth, xInfo(588)) '20
        ToolTip1.SetToolTip(CmdPrint, xInfo(408))  'print

        Show_Status()
        CmdHelp.Visible = True

        next_branch = 0
        ' The order matters: Report_Clear hides and unchecks everything, Report_Form_Show recounts
        ' pages, restores the checkboxes from the stored ChkFront/ChkTests/ChkAudit/ChkCurve
        ' values and fills both lists, and Show_Logo loads the picture.
        Report_Clear()
        Report_Form_Show()
        Show_Logo()
        FormLoaded = True
    End Sub

    ''' <summary>
    ''' Stores the checkbox states in the globals (which raises User_modified only if any differ)
    ''' and restores the password level saved in Load.
    ''' </summary>
    Private Sub K_REPORT_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Save_Checked()
        FormLoaded = False
        K_GBL.psw = prev_psw
    End Sub

    ''' <summary>
    ''' Escape closes the form; every other key is ignored here.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal kea As KeyEventArgs)
        Select Case kea.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Picking a language only reveals CmdRepo; the change is applied when that button is clicked.
    ''' </summary>
    Private Sub CboRepo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboRepo.SelectedIndexChanged
        If Not FormLoaded Then Exit Sub
        CmdRepo.Visible = True
    End Sub

    ''' <summary>
    ''' Compares the selected row with the myTrans index of the current report language. This relies
    ''' on CboRepo rows being added in myTrans order, as Report_Form_Show does. A different choice
    ''' sets both the language and the number format to it, retranslates, and rebuilds the page
    ''' counts and both lists.
    ''' </summary>
    Private Sub CmdRepo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdRepo.Click
        If Not FormLoaded Then Exit Sub
        Dim itemID, itemIndex As Integer
        itemIndex = CboRepo.SelectedIndex
        itemID = Get_ID(RepoWIN3)
        If itemIndex <> itemID Then
            RepoWIN3 = myTrans(itemIndex).FileWIN3
            RepoForm = RepoWIN3
            Translate_Repo(RepoWIN3)
            Setup_Repo_Culture(RepoForm)
            Show_Status()

            ' Rebuilding after the switch makes the page captions and the format list follow the
            ' new language.
            Report_Clear()
            Report_Form_Show()
            CmdRepo.Visible = False
            User_modified = True
        End If
    End Sub


    Private Sub CboFormat_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CboFormat.SelectedIndexChanged
        Dim itemIndex As Integer
        If Not FormLoaded Then Exit Sub
        itemIndex = CboFormat.SelectedIndex
        ' The apply button appears only when the chosen culture differs from the format now in
        ' RepoForm; choosing the current one hides it again.
        CmdFormat.Visible = RepoForm <> FormatWIN3(itemIndex)
    End Sub

    ''' <summary>
    ''' Changes only the number/date format in RepoForm; the report language in RepoWIN3 stays as it
    ''' is.
    ''' </summary>
    Private Sub CmdFormat_Click(sender As System.Object, e As System.EventArgs) Handles CmdFormat.Click
        Dim itemIndex As Integer
        If Not FormLoaded Then Exit Sub
        itemIndex = CboFormat.SelectedIndex
        RepoForm = FormatWIN3(itemIndex)
        CmdFormat.Visible = False
        User_modified = True
    End Sub

    ''' <summary>
    ''' Lists the specific, non-neutral cultures whose English name contains the English name of the
    ''' current report language, so "English" yields entries such as "English (United States)" and
    ''' "English (United Kingdom)". The entry that matches RepoForm is selected. Otherwise it
    ''' selects the one that matches InfoForm, or the first entry.
    ''' </summary>
    Private Sub Show_Format()
        Dim ci As System.Globalization.CultureInfo
        Dim ciFound As Boolean
        Dim count, dcount As Integer
        Dim itemID As Integer
        Dim myExcept As Exception
        Dim cc() As System.Globalization.CultureInfo

        count = 0
        dcount = 0
        ciFound = False

        CboFormat.Items.Clear()
        ' Index into myTrans of the current report language, used to read its English name.
        itemID = Get_ID(RepoWIN3)

        cc = System.Globalization.CultureInfo.GetCultures(System.Globalization.CultureTypes.AllCultures)
        For Each ci In cc
            ' The Try is inside the loop, so an exception for one culture skips only that culture.
            Try
                ' The count < 30 test keeps FormatWIN3 within its array, and later cultures past
                ' 30 matches are dropped.
                If (Not ci.IsNeutralCulture) AndAlso (ci.EnglishName.Contains(myTrans(itemID).English) AndAlso (count < 30)) Then
                    CboFormat.Items.Add("  " & ci.NativeName)
                    FormatWIN3(count) = ci.ThreeLetterWindowsLanguageName
                    If RepoForm = FormatWIN3(count) Then
                        CboFormat.SelectedIndex = count
                        ciFound = True
                    End If
                    If InfoForm = FormatWIN3(count) Then
                        dcount = count
                    End If
                    count = count + 1
                End If
            Catch myExcept
            End Try
        Next ci

        ' dcount starts at 0, so without any RepoForm or InfoForm match the first listed culture
        ' is selected.
        If Not ciFound Then CboFormat.SelectedIndex = dcount
        LbFormat.Visible = True
        CboFormat.Visible = True
        ' Set after all selections above, so it overrides whatever CboFormat_SelectedIndexChanged
        ' did while items were being selected; the button shows when RepoForm was not found,
        ' inviting the user to apply the shown format.
        CmdFormat.Visible = Not ciFound
    End Sub

    Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ' Opens the manual in the language held in ManuLang.
        HelpManual(ManuLang)  ' in Sub_Language.vb
        Exit Sub
    End Sub

    Private Sub CmdLogowidth_Click(sender As System.Object, e As System.EventArgs) Handles CmdLogoWidth.Click
        ' The button is disabled while the input runs, so a second click cannot start another one.
        CmdLogoWidth.Enabled = False
        sInput.check = True
        ' The shared sInput request accepts widths from 10 to 80 and starts from the current
        ' LogoWidth.
        sInput.range_min = 10
        sInput.range_max = 80
        sInput.value = LogoWidth
        sInput.header = xInfo(588) '20
        Menu_Branch(1040)
        ' The result is read from sInput after Menu_Branch returns, so the input has to be
        ' finished inside that call; isNew tells whether a value was entered.
        If sInput.isNew Then
            LogoWidth = GetInteger(sInput.value.ToString)
            Show_Status()
            User_modified = True
        End If
        CmdLogoWidth.Enabled = True
        CmdPrint.Focus()  'default
    End Sub

    Private Sub CmdLogofile_Click(sender As Object, e As System.EventArgs) Handles CmdLogoFile.Click
        CmdLogoFile.Enabled = False

        sOpen.DefaultExt = "png"
        sOpen.Title = xInfo(464)
        sOpen.Filter = "*.png"

        ' Browsing starts in the current logo's folder when that file exists, otherwise in Mypath
        ' with no file name proposed.
        If IO.File.Exists(LogoFile) Then
            sOpen.FileName = LogoFile
            sOpen.PathFile = LogoFile
            sOpen.InitialDirectory = Get_Path(LogoFile)
        Else
            sOpen.FileName = ""
            sOpen.InitialDirectory = Mypath
        End If

        Menu_Branch(1060)
        If sOpen.ok Then
            ' Picking the same file again changes nothing and does not mark the settings as
            ' modified.
            If LogoFile <> sOpen.FileName Then
                LogoFile = sOpen.FileName
                Show_Logo()
                Show_Status()
                User_modified = True
            End If
        End If

        CmdLogoFile.Enabled = True
        CmdPrint.Focus()  'default
    End Sub


    ''' <summary>
    ''' The logo button's caption is the bare file name, so its width can change; the width and
    ''' page-layout buttons are then placed 12 pixels after the preceding button each time.
    ''' </summary>
    Private Sub Show_Status()
        On Error Resume Next
        CmdLogoFile.Text = "  " & Get_FileName(LogoFile) & "  "
        CmdLogoWidth.Left = CmdLogoFile.Left + CmdLogoFile.Width + 12
        ' Option Strict Off lets the numeric LogoWidth be assigned to the caption directly.
        CmdLogoWidth.Text = LogoWidth
        CmdPage.Left = CmdLogoWidth.Left + CmdLogoWidth.Width + 12
    End Sub


    ''' <summary>
    ''' Copies each checkbox into its stored global. User_modified is raised only when at least one
    ''' value really differs, so closing without changes leaves the flag alone.
    ''' </summary>
    Private Sub Save_Checked()
        On Error Resume Next
        Dim changed As Boolean
        changed = False
        If ChkFront <> Chk_Front.Checked Then
            ChkFront = Chk_Front.Checked
            changed = True
        End If
        If ChkTests <> Chk_Tests.Checked Then
            ChkTests = Chk_Tests.Checked
            changed = True
        End If
        If ChkAudit <> Chk_Audit.Checked Then
            ChkAudit = Chk_Audit.Checked
            changed = True
        End If
        If ChkCurve <> Chk_Curve.Checked Then
            ChkCurve = Chk_Curve.Checked
            changed = True
        End If
        If changed Then User_modified = True
    End Sub


    ''' <summary>
    ''' Hides the print controls and all section panels, unchecks every section and zeroes
    ''' PageCount; Refresh repaints at once so no stale counts stay visible while pages are
    ''' recounted.
    ''' </summary>
    Private Sub Report_Clear()
        On Error Resume Next
        CmdPrint.Visible = False
        LbPrint.Visible = False
        LbPages.Visible = False
        PnlFront.Visible = False
        PnlCurve.Visible = False
        PnlTests.Visible = False
        PnlAudit.Visible = False
        Chk_Front.Checked = False
        Chk_Curve.Checked = False
        Chk_Tests.Checked = False
        Chk_Audit.Checked = False
        PageCount = 0
        Me.Refresh()
    End Sub


    Private Sub Report_Form_Show()
        On Error Resume Next

        Dim itemId, itemIndex As Integer

        ' Plant and site defaults are filled in only when both fields are blank; if either holds
        ' text, both are kept.
        If Kinfo(3).Trim = "" And Kinfo(4).Trim = "" Then
            Kinfo(3) = datPlant
            Kinfo(4) = datSite
        End If

        ' The function sets True as its last step, and only then are the print controls shown.
        If Convert_Report_Translations Then   'calculate number of pages
            Show_Status()
            CmdPrint.Visible = True
            LbPrint.Visible = True
            LbPages.Visible = True
        End If

        'fill language combobox with all languages in translation-table
        Dim ciFound As Boolean
        ciFound = False

        itemId = 0
        CboRepo.Items.Clear()
        ' Rows are added in myTrans order, so a CboRepo index equals a myTrans index.
        For itemIndex = 0 To TransFiles - 1
            CboRepo.Items.Add("  " & myTrans(itemIndex).Language)
            If RepoWIN3 = myTrans(itemIndex).FileWIN3 Then
                CboRepo.SelectedIndex = itemIndex
                ciFound = True
            End If
            ' Remembers the entry that matches the interface language as the fallback; without one
            ' the fallback is entry 0.
            If myTrans(itemIndex).FileWIN3 = InfoWIN3 Then
                itemId = itemIndex
            End If
        Next itemIndex

        ' When the stored report language is not in the table, both the language and the format
        ' are reset to the fallback entry.
        If Not ciFound Then
            CboRepo.SelectedIndex = itemId
            RepoWIN3 = myTrans(itemId).FileWIN3
            RepoForm = RepoWIN3
        End If
        CboRepo.Visible = True
        CmdRepo.Visible = False
        ' Must run after RepoWIN3 is settled, because Show_Format looks up its English name.
        Show_Format()
    End Sub

    ''' <summary>
    ''' Counts report pages and records each page's kind in PageType: 1 front, 2 test results, 3
    ''' audit trail, 4 curve. It also shows the panel and page count for each section that has pages
    ''' and restores its checkbox from the stored setting.
    ''' </summary>
    Private Function Convert_Report_Translations() As Boolean
        On Error Resume Next

        Dim tests_rows As Integer
        Dim page_no As Integer
        Dim m As Integer

        'run and count the number of pages that will be printed from Results table
        Convert_Report_Translations = False

        tests_rows = 0  'no test-result table
        ' The front page is always counted as page 1.
        PageCount = 1  'includes front-page
        PageType(PageCount) = 1  'front-page
        LbpFront.Text = "1"

        Chk_Front.Checked = ChkFront
        PnlFront1.Visible = True
        PnlFront1.BringToFront()
        PnlFront.Visible = True
        LbPrint.Visible = True
        LbPages.Visible = True

        'first check for test-results
        TestsPages = 0
        TestIndex = 0

        If Kglobal.TestCnt > 0 Then
            'find how many test-result pages
            tests_rows_per_page = (prBottom - prTop - 230.0!) / (5 * prDy)
            ' Starting the counter at a full page makes the first matching test open page 1. With
            ' 41 rows, tests 1 to 41 fall on page 1 and test 42 opens page 2.
            tests_rows = tests_rows_per_page

            For m = 1 To Kglobal.TestCnt
                ' Only tests whose Proc_No equals fs are counted; TestIndex keeps the first of
                ' them.
                If Ktests(m).Proc_No = fs Then
                    If TestIndex = 0 Then TestIndex = m
                    tests_rows = tests_rows + 1
                    If tests_rows >= tests_rows_per_page Then
                        tests_rows = 0
                        ' Pages stop being added at 100 in total, but the first test-result page
                        ' is always added.
                        If PageCount < 100 Or TestsPages = 0 Then  '100 pages maximmum, incl audit-trail
                            PageCount = PageCount + 1
                            PageType(PageCount) = 2
                            TestsPages = TestsPages + 1
                        End If
                    End If
                End If
            Next m
        End If

        If TestsPages > 0 Then
            LbpTests.Text = TestsPages
            Chk_Tests.Checked = ChkTests
        End If
        PnlTests.Visible = (TestsPages > 0)


        'next check for audit-entries
        AuditPages = 0
        ' When auditing is off, last_audit is zeroed in the shared Kglobal itself, so no audit
        ' pages are counted.
        If Not Kglobal.with_audit Then Kglobal.last_audit = 0
        If Kglobal.last_audit > 0 Then
            'find how many audit-trail pages
            audit_rows_per_page = (prBottom - prTop - 195.0!) / (5 * prDy)

            ' One page per audit_rows_per_page entries. With 100 entries and 45 per page, m takes
            ' the values 1, 46 and 91, which makes 3 pages.
            For m = 1 To Kglobal.last_audit Step audit_rows_per_page
                If PageCount < 100 Then  '100 pages maximum, incl audit-trail
                    PageCount = PageCount + 1
                    PageType(PageCount) = 3
                    AuditPages = AuditPages + 1
                End If
            Next m
        End If

        If AuditPages > 0 Then
            LbpAudit.Text = AuditPages
            Chk_Audit.Checked = ChkAudit
        End If
        PnlAudit.Visible = (AuditPages > 0)


        'check for curve
        CurvePages = 0
        ' The curve page exists only when there are tests and the main form's curve button is
        ' visible.
        If Kglobal.TestCnt > 0 And My.Forms.K_MAIN.Cmd_Curve.Visible Then
            'always show curve, if Tests-table exists
            CurvePages = 1
            If PageCount < 100 Then
                PageCount = PageCount + 1
                PageType(PageCount) = 4
                TestsPages = TestsPages + 1
            End If
        End If
        If CurvePages > 0 Then
            LbpCurve.Text = CurvePages
            Chk_Curve.Checked = ChkCurve
        End If
        PnlCurve.Visible = (CurvePages > 0)


        'check-boolean whether pages exist problematic on a4 paper
        TestsPage_exists = False
        AuditPage_exists = False
        CurvePage_exists = False
        If PageCount > 1 Then  'front-page doesn't count
            For page_no = 2 To PageCount
                Select Case PageType(page_no)
                    Case 2
                        TestsPage_exists = True
                    Case 3
                        AuditPage_exists = True
                    Case 4
                        CurvePage_exists = True
                End Select
            Next page_no
        End If
        Convert_Report_Translations = True
    End Function

    ''' <summary>
    ''' Opens the page setup dialog seeded with the stored margins. Orientation cannot be changed.
    ''' PageSettings margins and bounds are in hundredths of an inch. On OK, the printable width and
    ''' height are the paper bounds minus the margins.
    ''' </summary>
    Private Sub cmdPage_Click(sender As System.Object, e As System.EventArgs) Handles CmdPage.Click
        On Error Resume Next
        Dim marginTop, marginLeft, marginRight, marginBottom As Integer
        Dim pageHeight, pageWidth As Single
        Dim myPageSettings As Printing.PageSettings
        Dim myResult As System.Windows.Forms.DialogResult
        Dim changed As Boolean


        changed = False
        CmdPage.Enabled = False
        myPageSettings = New Printing.PageSettings

        myPageSettings.Margins.Top = MarginsTop
        myPageSettings.Margins.Left = MarginsLeft
        myPageSettings.Margins.Right = MarginsRight
        myPageSettings.Margins.Bottom = MarginsBottom

        With PageSetupDialog
            .PrinterSettings = New Printing.PrinterSettings
            .AllowMargins = True
            .AllowOrientation = False
            .AllowPaper = True
            .AllowPrinter = True
            .Document = K_MAIN.myPrinter
            .EnableMetric = True
            .PageSettings = myPageSettings
            .ShowHelp = False
            .ShowNetwork = False

            myResult = .ShowDialog()
            If myResult = System.Windows.Forms.DialogResult.OK Then
                marginTop = .PageSettings.Margins.Top
                marginLeft = .PageSettings.Margins.Left
                marginRight = .PageSettings.Margins.Right
                marginBottom = .PageSettings.Margins.Bottom
                pageHeight = .PageSettings.Bounds.Height - marginTop - marginBottom
                pageWidth = .PageSettings.Bounds.Width - marginLeft - marginRight
                If MarginsTop <> marginTop Then changed = True
                If MarginsLeft <> marginLeft Then changed = True
                If MarginsRight <> marginRight Then changed = True
                If MarginsBottom <> marginBottom Then changed = True
                ' A change in paper size alone also counts, even when the margins stay the same.
                If prHeight <> pageHeight Then changed = True
                If prWidth <> pageWidth Then changed = True

                If changed Then
                    Dim ratioW, ratioH As Single
                    ' The new printable box is the top-left margin corner plus the printable width
                    ' and height.
                    prTop = marginTop
                    prLeft = marginLeft
                    prRight = pageWidth + marginLeft
                    prBottom = marginTop + pageHeight

                    ' Line steps scale with the new printable size. If prHeight was 1000 and
                    ' becomes 900, ratioH is 0.9 and a prDy of 4 becomes 3.6.
                    ratioW = pageWidth / prWidth
                    ratioH = pageHeight / prHeight
                    prDx = prDx * ratioW
                    prDy = prDy * ratioH
                    prWidth = pageWidth
                    prHeight = pageHeight

                    MarginsTop = marginTop
                    MarginsLeft = marginLeft
                    MarginsRight = marginRight
                    MarginsBottom = marginBottom

                    ' Recounts the pages with the new bounds and line height so the panels show
                    ' the new page numbers.
                    Convert_Report_Translations()

                    User_modified = True
                    tests_rows_per_page = tests_rows_per_page * ratioH
                    audit_rows_per_page = audit_rows_per_page * ratioH

                End If
            End If
        End With
        ' Re-enabled on every path, including a cancelled dialog.
        CmdPage.Enabled = True
    End Sub


    Private Sub CmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrint.Click

        CmdPrint.Enabled = False

        ' The order matters: Convert_Report_Translations sets the checkboxes back from the stored
        ' values, so the user's choices must be saved first or they would be lost.
        Save_Checked()
        Convert_Report_Translations()
        Report_Print_Setup()

        CmdPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' Rebuilds PageType as the print order: the front page, then test, audit and curve pages,
    ''' taking only checked sections. Section page counts come from the Lbp labels. PageRows gives
    ''' rows per page for each section kind, and PageIndex_max is the total page count.
    ''' </summary>
    Private Sub Report_Print_Setup()
        'find total number of pages first to be printed

        Dim lastpage, m As Integer
        Dim myExcept As Exception


        Try
            PageIndex_max = 0
            For k As Integer = 1 To 4  'testsetup, results, audittrail, curve
                lastpage = 0
                Select Case k
                    Case 1 'testsetup
                        If Chk_Front.Checked Then
                            lastpage = 1
                            PageRows(k) = 1
                        End If
                    Case 2 'results
                        If Chk_Tests.Checked Then
                            lastpage = CInt(LbpTests.Text)
                            PageRows(k) = tests_rows_per_page
                        End If
                    Case 3 'audittrail
                        If Chk_Audit.Checked Then
                            lastpage = CInt(LbpAudit.Text)
                            PageRows(k) = audit_rows_per_page
                        End If
                    Case 4 'curve
                        If Chk_Curve.Checked Then
                            lastpage = CInt(LbpCurve.Text)
                            PageRows(k) = 1
                        End If
                End Select
                If lastpage > 0 Then
                    For m = 1 To lastpage
                        PageIndex_max = PageIndex_max + 1
                        PageType(PageIndex_max) = k
                    Next m
                End If
            Next k
            'start on page one of testresults
            ResultIndex = 1
            AuditIndex = 1

            'Setting reportformat to normalculture and reportrepo to standardculture
            Translate_Repo(RepoWIN3)
            Setup_Repo_Culture(RepoForm)
            'now print the pages

            'create docName
            If PageIndex_max > 0 Then

                ' The document suffix names the test type: pmax plus kmax when both are shown,
                ' else %LEL, else LOC, else just the test cell number fs.
                ProcType = ""
                If Kproc(fs).show_Pmax And Kproc(fs).show_Kmax Then
                    ProcType = xRepo(645) & xRepo(619) 'pmax-kmax
                ElseIf Kproc(fs).show_LEL Then
                    ProcType = xRepo(623)  '%LEL
                ElseIf Kproc(fs).show_LOC Then
                    ProcType = xRepo(624)  'LOC
                Else
                    ProcType = CStr(fs)     'testcell
                End If
                ' An info file named run12.dat with fs 3 and none of the flags set gives the name
                ' "run12_3". The name is also put on the clipboard.
                DocName = Get_FileName_without_extension(Kinfo(1))
                DocName = DocName & "_" & ProcType
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(DocName)

                Print_Document(100, DocName, PageIndex_max)

            Else
                ' No section is checked, so nothing is printed and a message is shown instead.
                MsgBox(xInfo(465), MsgBoxStyle.Question, "")
            End If

        Catch myExcept

        End Try
    End Sub

    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseEnter
        ' The exit button shows image 1 while the pointer is over it and image 0 otherwise.
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does nothing when CheckFile rejects LogoFile, so the previous picture stays. AutoSize makes
    ''' PicLogo take the image's own size, and the small preview shows the same Image object.
    ''' </summary>
    Private Sub Show_Logo()
        On Error Resume Next

        If Not K_SUBS.CheckFile(LogoFile) Then
            Exit Sub
        End If

        PicLogo.SizeMode = PictureBoxSizeMode.AutoSize
        PicLogo.Image = Image.FromFile(LogoFile)
        PicLogoSmall.Image = PicLogo.Image
    End Sub

 
    ''' <summary>
    ''' Dragging works only when movable is set; the press records the button and the grab offset.
    ''' </summary>
    Private Sub pnlMe_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown

        If Not movable Then Exit Sub

        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub pnlMe_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove

        If Not movable Then Exit Sub

        Select Case MouseButton
            Case Windows.Forms.MouseButtons.Left
                ' The form's corner follows the cursor minus the grab offset: grabbed at (30, 10)
                ' with the cursor at (500, 200) puts the form at left 470, top 190.
                Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
            Case Windows.Forms.MouseButtons.None
        End Select
    End Sub
 
    Private Sub pnlMe_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp

        If Not movable Then Exit Sub


        ' Releasing ends the drag, so later moves without a press do nothing.
        MouseButton = Windows.Forms.MouseButtons.None
    End Sub
 
    ''' <summary>
    ''' Asks for a pdf to open, proposing DocName.pdf in RepoPath. It uses the Windows dialog when
    ''' Windows_Dialog is set, otherwise the shared sOpen request.
    ''' </summary>
    Private Sub CmdShowPdf_Click(sender As Object, e As System.EventArgs) Handles CmdShowPdf.Click
 
        Dim PdfFile As String
        Dim FileName As String

        Dim ok_pressed As Boolean

        PdfFile = RepoPath & DocName & ".pdf"
        FileName = ""
        ok_pressed = False


        If Windows_Dialog Then  'use windows dialog
            With K_MAIN.OpenFileDialog
                .Title = xInfo(341)
                .Filter = "pdf  (*.pdf)|*.pdf"
                .InitialDirectory = RepoPath
                .FileName = DocName & ".pdf"
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    FileName = .FileName
                    ok_pressed = True
                End If
            End With
        Else
            sOpen.Title = xInfo(341)
            sOpen.InitialDirectory = RepoPath
            sOpen.FileName = DocName & ".pdf"
            sOpen.DefaultExt = "pdf"
            sOpen.Filter = "*.pdf"
            sOpen.PathFile = PdfFile
            sOpen.DefaultPath = RepoPath

            Menu_Branch(1060)
            If sOpen.ok Then
                FileName = sOpen.FileName
                ok_pressed = True
            End If

        End If

        If ok_pressed Then
            Dim RepoFileName As String
            RepoFileName = Get_Path(FileName)
            ' A file picked in another folder makes that folder the new RepoPath and marks the
            ' settings as modified.
            If Not (RepoPath = RepoFileName) Then
                RepoPath = RepoFileName
                User_modified = True
            End If

            PdfFile = FileName
            ' The chosen file is opened through GetHelp only if it exists.
            If IO.File.Exists(PdfFile) Then GetHelp(PdfFile)
        End If

    End Sub


End Class
