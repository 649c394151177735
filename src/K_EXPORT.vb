' Lets the user export data from the main window, either as separator-delimited text or as images.
' The text can be an info, results, tests or audit table, per-test curve results with sampled
' pressure data, or all curves of fs saved to a file; the images are three diagram snapshots
' copied to the clipboard. Load records the separator from DataCode, hides or disables every
' export panel and changes psw. The Trigger control's BackColorChanged event later enables the
' panels and takes whitened snapshots of the main graphs. Each export first calls Get_DataCode so
' DataSep matches the option buttons. FormClosing writes a changed separator back to DataCode and
' restores psw.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO

Friend Class K_EXPORT
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Offset of the mouse inside PnlMe at MouseDown. MouseMove subtracts it from the cursor
    ''' position so the grabbed point stays under the cursor while dragging.
    ''' </summary>
    Dim CurrentPosition As New Point
	''' <summary>
	''' Button held on PnlMe. None means no drag is in progress; MouseUp resets it to None.
	''' </summary>
	Dim MouseButton As System.Windows.Forms.MouseButtons = System.Windows.Forms.MouseButtons.None
	''' <summary>
	''' Value of psw when the form loaded. Load replaces psw with 40 and FormClosing puts this value
	''' back.
	''' </summary>
	Dim prev_psw As Integer
    ''' <summary>
    ''' Character code of the separator currently selected. FormClosing compares it with DataCode to
    ''' decide whether to store it and set User_modified.
    ''' </summary>
    Dim tmpDataCode As Integer
    ''' <summary>
    ''' Reentrancy guard so a BackColorChanged raised while the handler is still running is ignored.
    ''' </summary>
    Dim trigger_busy As Boolean = False
    ''' <summary>
    ''' True only from the end of Load until FormClosing. The Trigger handler ignores events outside
    ''' that window.
    ''' </summary>
    Dim FormLoaded As Boolean = False
    ''' <summary>
    ''' Both are captured once at Load. visi_curves decides whether the Trigger handler builds the
    ''' graph and curve panels; visi_results decides whether the Results option is shown.
    ''' </summary>
    Dim visi_results, visi_curves As Boolean
    ''' <summary>
    ''' Only Load and Get_DataCode assign it; the curve buttons call Get_DataCode before use.
    ''' </summary>
    Dim DataSep As String
    ''' <summary>
    ''' Snapshot last returned by White_background. The same Image object is assigned to both the
    ''' large and the small picture box of a graph.
    ''' </summary>
    Dim oImage As Image
    Dim ll, mm, mi As Integer
    ''' <summary>
    ''' Prepares the form without enabling any export. The panels stay disabled until the Trigger
    ''' control's BackColor changes.
    ''' </summary>
    Private Sub K_EXPORT_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' A failing step is skipped and the rest still runs, so FormLoaded is still set to true at
        ' the end.
        On Error Resume Next

        ' Cleared first so that any Trigger event raised while the controls are being set up is
        ' ignored.
        FormLoaded = False
        ' Saved before psw is overwritten with 40; FormClosing restores it from prev_psw.
        prev_psw = psw
        psw = 40
        ll = Clay
        mm = 10
        ' With mm = 10 this gives mi = 80 + ll, where ll was just taken from Clay.
        mi = 8 * mm + ll


        ' Aligns the form's top with MainTop and its right edge with MainRight.
        Me.Top = MainTop
        Me.Left = MainRight - Me.Width

        ' The title panel gets one colour pair with last argument 4. The five command panels share
        ' another pair with last argument 7.
        Init_Panel_Color(PnlMe, cFileMe, cFileMeEnd, 4)
        Init_Panel_Color(PnlTables1, cFileCmds, cFileMe, 7)
        Init_Panel_Color(PnlGrLeft1, cFileCmds, cFileMe, 7)
        Init_Panel_Color(PnlGrRight1, cFileCmds, cFileMe, 7)
        Init_Panel_Color(PnlGrCurve1, cFileCmds, cFileMe, 7)
        Init_Panel_Color(PnlCurveResults1, cFileCmds, cFileMe, 7)

        ' Both Excel buttons share one tooltip text and all three clip buttons share another.
        ToolTip1.SetToolTip(CmdTablesExcel, xInfo(94))
        ToolTip1.SetToolTip(CmdCurveExcel, xInfo(94))
        ToolTip1.SetToolTip(CmdCurveSave, xInfo(458))
        ToolTip1.SetToolTip(CmdClipLeft, xInfo(97))
        ToolTip1.SetToolTip(CmdClipRight, xInfo(97))
        ToolTip1.SetToolTip(CmdClipCurve, xInfo(97))

        ' tmpDataCode starts equal to DataCode. If DataCode matches neither ';' (59) nor ',' (44),
        ' Tab is selected. Example: DataCode 0 selects Tab, and on closing tmpDataCode becomes 9,
        ' which differs, so DataCode is set to 9 and User_modified is raised.
        tmpDataCode = DataCode
        Select Case DataCode
            Case Asc(";")
                DataSep = ";"
                Opt_Semicolon.Checked = True
            Case Asc(",")
                DataSep = ","
                Opt_Comma.Checked = True
            Case Else
                DataSep = vbTab
                Opt_Tab.Checked = True
        End Select

        LbMe.Text = xInfo(177) 'Export
        LbInfo.Text = xInfo(587) 'Select a table/diagram to export
        Opt_Info.Text = xInfo(254) 'Info
        Opt_Audit.Text = xInfo(20) 'Audit
        Opt_Semicolon.Text = xInfo(468) 'Semicolon
        Opt_Comma.Text = xInfo(85) 'Comma
        Opt_Tab.Text = xInfo(509) 'Tab
        LbCurveData.Text = xInfo(175) 'Curves - Data
        Opt_Tests.Text = xInfo(515) 'Tests
        ' The Tests option appears only when the main table has at least one row.
        Opt_Tests.Visible = (K_MAIN.FgTable.RowCount > 0)
        ' Curve panels are offered only when Kproc(fs) has tests.
        visi_curves = Kproc(fs).TestCnt > 0
        ' True if any of the five result grids is visible. Export_Excel_Results exports exactly
        ' the grids that are visible.
        visi_results = (K_MAIN.FgPmax.Visible Or K_MAIN.FgdPdt.Visible Or K_MAIN.FgKmax.Visible Or K_MAIN.FgLEL.Visible Or K_MAIN.FgLOC.Visible)
        Opt_Results.Text = xInfo(450) 'Results
        Opt_Results.Visible = visi_results

        ' Everything starts hidden or disabled, including PnlOptions and PnlTables, so no export
        ' can run before the Trigger event has fired.
        PnlGrLeft.Visible = False
        PnlGrRight.Visible = False
        PnlGrCurve.Visible = False
        PnlCurve.Visible = False
        PnlGrLeft.Enabled = False
        PnlGrRight.Enabled = False
        PnlGrCurve.Enabled = False
        PnlOptions.Enabled = False
        PnlTables.Enabled = False
        PnlCurve.Enabled = False
        trigger_busy = False
        FormLoaded = True
    End Sub

    ''' <summary>
    ''' Turns the export UI on when the Trigger control's BackColor changes. Each graph panel is
    ''' filled only while it is still hidden, so later events do not take a new snapshot. The option
    ''' and table panels are enabled on every path, even when visi_curves is false.
    ''' </summary>
    Private Sub Trigger_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trigger.BackColorChanged
        ' Events before Load finishes or after FormClosing are ignored, as are events that arrive
        ' while the handler is already running.
        If Not FormLoaded Then Exit Sub
        If trigger_busy Then Exit Sub
        trigger_busy = True
        ' Errors are skipped, so a failed snapshot still lets the panel be shown and trigger_busy
        ' is still reset at the end.
        On Error Resume Next

        If visi_curves Then
            If Not PnlGrLeft.Visible Then
                ' The picture box is sized to the source first because White_background builds its
                ' bitmap at the source box's width and height, so the snapshot shows at 1:1.
                PicGrLeft.Height = K_MAIN.GrField0.Height
                PicGrLeft.Width = K_MAIN.GrField0.Width
                ' The whitened copy is shared by the large box and its small preview; CmdClipLeft
                ' copies this same image.
                oImage = White_background(K_MAIN.GrField0)
                PicGrLeft.Image = oImage
                PicGrLeftSmall.Image = oImage
                PnlGrLeft.Visible = True
                PnlGrLeft.Enabled = True
            End If
            If Not PnlGrRight.Visible Then
                PicGrRight.Height = K_MAIN.GrField1.Height
                PicGrRight.Width = K_MAIN.GrField1.Width
                oImage = White_background(K_MAIN.GrField1)
                PicGrRight.Image = oImage
                PicGrRightSmall.Image = oImage
                PnlGrRight.Visible = True
                PnlGrRight.Enabled = True
            End If
            If Not PnlGrCurve.Visible Then
                PicCurve.Height = K_MAIN.CuField.Height
                PicCurve.Width = K_MAIN.CuField.Width
                oImage = White_background(K_MAIN.CuField)
                PicCurve.Image = oImage
                PicCurveSmall.Image = oImage
                PnlGrCurve.Visible = True
                PnlGrCurve.Enabled = True
            End If
            ' Only shows and enables the panel; the curve data is produced later by CmdCurveExcel
            ' and CmdCurveSave.
            If Not PnlCurve.Visible Then
                'the curve data is loaded
                PnlCurve.Visible = True
                PnlCurve.Enabled = True
            End If
        End If


        ' Runs only on the first event: it enables the separator options and table buttons and
        ' clears the prompt shown in LbInfo.
        If Not PnlOptions.Enabled Then
            ' the export options
            PnlOptions.Enabled = True
            PnlTables.Enabled = True
            LbInfo.Text = ""
        End If


        trigger_busy = False
    End Sub
    ''' <summary>
    ''' Returns the cell's value as text, or "" when the value is Nothing. If rr or cc is out of
    ''' range, the error is skipped and the function returns Nothing, which &amp; treats as an empty
    ''' string.
    ''' </summary>
    Private Function Get_Grid_Text(ByRef obj As DataGridView, ByVal rr As Integer, ByVal cc As Integer) As String
        On Error Resume Next
        With obj
            ' Checked first because calling ToString on a Nothing value would raise an error.
            If obj.Rows(rr).Cells(cc).Value IsNot Nothing Then
                Get_Grid_Text = obj.Rows(rr).Cells(cc).Value.ToString
            Else
                Get_Grid_Text = ""
            End If
        End With
    End Function
    ''' <summary>
    ''' Same as Get_Grid_Text, but round brackets become curly ones: "(3)" gives "{3}". Returns ""
    ''' when the cell is empty or cannot be read.
    ''' </summary>
    Private Function Get_Grid_Text_Brackets(ByRef obj As DataGridView, ByVal rr As Integer, ByVal cc As Integer) As String
        Dim cTmp As String = ""
        On Error Resume Next
        With obj
            If obj.Rows(rr).Cells(cc).Value IsNot Nothing Then
                cTmp = obj.Rows(rr).Cells(cc).Value.ToString
                cTmp = Replace(cTmp, "(", "{")
                cTmp = Replace(cTmp, ")", "}")
            End If
        End With
        Get_Grid_Text_Brackets = cTmp
    End Function
    ''' <summary>
    ''' Builds the single table chosen by the option buttons and copies it to the clipboard. The
    ''' form is disabled while this runs, and On Error Resume Next ensures it is re-enabled at the
    ''' end.
    ''' </summary>
    Private Sub CmdTablesExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTablesExcel.Click
        Dim ctmp As String = ""

        On Error Resume Next
        Me.Enabled = False
        ' Must run before any builder so that DataSep matches the option button currently checked.
        Get_DataCode()


        ' Options are tested in the order Info, Results, Tests, Audit. If none is checked, ctmp
        ' stays empty and nothing is copied.
        If Opt_Info.Checked Then
            ctmp = Export_Excel_Info()
        ElseIf Opt_Results.Checked Then
            ctmp = Export_Excel_Results()
        ElseIf Opt_Tests.Checked Then
            ctmp = Export_Excel_Tests()
        ElseIf Opt_Audit.Checked Then
            ctmp = Export_Excel_Audit()
        End If


        ' The clipboard is cleared before the new text is set. Show_Info then keeps the
        ' confirmation visible for about two seconds.
        If ctmp.Length > 0 Then
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(ctmp)
            Show_Info(xInfo(65)) 'copied to clipboard
        End If

        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Copies the results block of test ti, a line break, and then its sampled curve table, all as
    ''' one clipboard text.
    ''' </summary>
    Private Sub CmdCurveExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCurveExcel.Click
        Dim ctmp As String
        On Error Resume Next
        Me.Enabled = False
        Get_DataCode()
        ctmp = Export_Excel_CurveResults(ti)
        ctmp &= vbNewLine & Export_Excel_CurveData(ti)
        If ctmp.Length > 0 Then
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(ctmp)
            Show_Info(xInfo(65)) 'copied to clipboard
        End If
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Collects every test from 1 to TestCnt whose Proc_No equals fs. Each test adds its results,
    ''' its curve data and a blank line. The user then picks a file name and the text is written
    ''' there. Errors from the dialog or the write are shown in a message box rather than skipped.
    ''' </summary>
    Private Sub CmdCurveSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCurveSave.Click
        Dim uu As Integer
        Dim ctmp As String = ""

        Me.Enabled = False
        Get_DataCode()
        For uu = 0 To Kglobal.TestCnt
            ' VB's And does not short-circuit, so Ktests(0).Proc_No is still read when uu is 0;
            ' index 0 is only excluded from the output.
            If (uu > 0 And Ktests(uu).Proc_No = fs) Then
                ctmp &= Export_Excel_CurveResults(uu)
                ctmp &= vbNewLine & Export_Excel_CurveData(uu)
                ctmp &= vbNewLine & vbNewLine
            End If
        Next

        If ctmp.Length > 0 Then
            Dim ff_name, ff_SimpleName, ff_Path As String
            Dim ok_save_Kfile As Boolean
            Dim writer As System.IO.StreamWriter

            'Save in K20 format
            ff_name = "Export_"
            ' Default file name: "Export_" plus text chosen from the show_ flags of Kproc(fs).
            ' When none of those branches applies, fs itself is used, e.g. fs = 2 gives
            ' "Export_2".
            If Kproc(fs).show_Pmax And Kproc(fs).show_Kmax Then
                ff_name &= xrepo(645) & xrepo(619)
            ElseIf Kproc(fs).show_LEL Then
                ff_name &= xrepo(623)
            ElseIf Kproc(fs).show_LOC Then
                ff_name &= xrepo(624)
            Else
                ff_name &= CStr(fs)
            End If


            Try
                ok_save_Kfile = False
                ff_SimpleName = ""
                ' Windows_Dialog chooses between the standard SaveFileDialog on K_MAIN and the
                ' sSave dialog. Both start in ExpPath with the suggested name, and either one sets
                ' ok_save_Kfile only when the user confirms.
                If Windows_Dialog Then
                    With K_MAIN.SaveFileDialog
                        .DefaultExt = "txt"
                        .Title = xInfo(457)
                        .Filter = "(*.K20)|*.K20"
                        .InitialDirectory = ExpPath
                        .FileName = ff_name
                        If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                            ff_SimpleName = .FileName
                            ok_save_Kfile = True
                        End If
                    End With
                Else
                    With sSave
                        .Title = xInfo(457)
                        .Filter = "*.txt"
                        .DefaultExt = "txt"
                        .InitialDirectory = ExpPath
                        .FileName = ff_name
                    End With

                    Menu_Branch(1070) 'file save dialog

                    If sSave.ok Then
                        ff_SimpleName = sSave.FileName
                        ok_save_Kfile = True
                    End If
                End If

                If ok_save_Kfile Then
                    ' The chosen folder becomes the new ExpPath so the next export starts there.
                    ' User_modified is raised only if the folder actually changed.
                    ff_Path = Get_Path(ff_SimpleName)
                    If ExpPath <> ff_Path Then
                        ExpPath = ff_Path
                        User_modified = True
                    End If

                    'WRITE FILE
                    writer = New StreamWriter(ff_SimpleName, False, System.Text.Encoding.Unicode)
                    Using writer
                        writer.Write(ctmp)
                    End Using

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Builds the results block for test tn. Columns are the label, the cA_ value, the cB_ value
    ''' and the plain value, under Set, Real and result headings. It returns "" when tn is not
    ''' positive or the test has no curve. Vessel_type 0 produces eight rows; any other type
    ''' produces only four. Only for Vessel_type 0 can a second section with injection rows follow.
    ''' </summary>
    Private Function Export_Excel_CurveResults(ByVal tn As Integer) As String
        Dim ctmp As String = ""

        On Error Resume Next
        Dim show_total_air, show_sphere_air, show_storage_air, show_total_mix, show_sphere_mix As Boolean
        Dim show_Pi, show_XPar, show_ExpCC, show_InertOxy, show_ignCC As Boolean
        Dim vv, setv, val_i As Single
        Dim dv As Single
        ' And evaluates both sides, so Ktests(tn) is read even when tn is 0.
        If tn > 0 And Ktests(tn).with_curve Then
            ctmp = xInfo(524) & "   " & CStr(tn) & vbNewLine 'Test nr.
            ctmp = ctmp & "--------------------------------------------" & vbNewLine
            ctmp = ctmp & DataSep
            ctmp = ctmp & xInfo(598) & DataSep 'Set
            ctmp = ctmp & xInfo(599) & DataSep 'Real
            ctmp = ctmp & xInfo(450) & vbNewLine 'result
            If (Kequipm.Vessel_type = 0) Then
                'sphere
                ctmp = ctmp & xInfo(641) & " [" & xInfo(600) & "]" & DataSep 'Pressure Maximum
                ' Values in [0.01, 1) get two decimals; all others get one. Example: 0.45 prints
                ' "0.45", 0.005 prints "0.0" and 7.26 prints "7.3". InfoCi decides the decimal
                ' mark.
                If (Ktests(tn).cA_Pex < 1) And (Ktests(tn).cA_Pex >= 0.01) Then
                    ctmp = ctmp & Ktests(tn).cA_Pex.ToString("#0.00", InfoCi) & DataSep
                Else
                    ctmp = ctmp & Ktests(tn).cA_Pex.ToString("#0.0", InfoCi) & DataSep
                End If
                If (Ktests(tn).cB_Pex < 1) And (Ktests(tn).cB_Pex >= 0.01) Then
                    ctmp = ctmp & Ktests(tn).cB_Pex.ToString("#0.00", InfoCi) & DataSep
                Else
                    ctmp = ctmp & Ktests(tn).cB_Pex.ToString("#0.0", InfoCi) & DataSep
                End If
                If (Ktests(tn).Pex < 1) And (Ktests(tn).Pex >= 0.01) Then
                    ctmp = ctmp & Ktests(tn).Pex.ToString("#0.00", InfoCi) & DataSep
                Else
                    ctmp = ctmp & Ktests(tn).Pex.ToString("#0.0", InfoCi) & DataSep
                End If
                ctmp = ctmp & vbNewLine

                ctmp = ctmp & xInfo(644) & " [" & xInfo(600) & "]" & DataSep 'Pressure at maximum
                If (Ktests(tn).cA_Pm < 1) And (Ktests(tn).cA_Pm >= 0.01) Then
                    ctmp = ctmp & Ktests(tn).cA_Pm.ToString("#0.00", InfoCi) & DataSep
                Else
                    ctmp = ctmp & Ktests(tn).cA_Pm.ToString("#0.0", InfoCi) & DataSep
                End If
                If (Ktests(tn).cB_Pm < 1) And (Ktests(tn).cB_Pm >= 0.01) Then
                    ctmp = ctmp & Ktests(tn).cB_Pm.ToString("#0.00", InfoCi) & DataSep
                Else
                    ctmp = ctmp & Ktests(tn).cB_Pm.ToString("#0.0", InfoCi) & DataSep
                End If
                If (Ktests(tn).Pm < 1) And (Ktests(tn).Pm >= 0.01) Then
                    ctmp = ctmp & Ktests(tn).Pm.ToString("#0.00", InfoCi) & DataSep
                Else
                    ctmp = ctmp & Ktests(tn).Pm.ToString("#0.0", InfoCi) & DataSep
                End If
                ctmp = ctmp & vbNewLine

                ctmp = ctmp & xInfo(606) & " [" & xInfo(603) & "]" & DataSep 'dPdt maximum
                ' The pattern rounds to whole numbers, so 1234.6 prints as "1235".
                ctmp = ctmp & Ktests(tn).cA_dPdt.ToString("#####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).cB_dPdt.ToString("#####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).dPdt.ToString("#####0", InfoCi) & DataSep
                ctmp = ctmp & vbNewLine

                ctmp = ctmp & xInfo(637) & " [" & xInfo(600) & "]" & DataSep 'pressure_Gauge at Mix Start
                ' The Pd row always uses two decimals, without the small-value rule.
                ctmp = ctmp & Ktests(tn).cA_Pd.ToString("#0.00", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).cB_Pd.ToString("#0.00", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).Pd.ToString("#0.00", InfoCi) & DataSep
                ctmp = ctmp & vbNewLine

                ctmp = ctmp & xInfo(655) & " [" & xInfo(630) & "]" & DataSep 'Mix Start
                ctmp = ctmp & Ktests(tn).cA_td.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).cB_td.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).td.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & vbNewLine

                ctmp = ctmp & xInfo(661) & " [" & xInfo(630) & "]" & DataSep 'dv from vessel spark
                ctmp = ctmp & Ktests(tn).cA_tvEff.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).cB_tvEff.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).tvEff.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & vbNewLine

                ctmp = ctmp & xInfo(652) & " [" & xInfo(630) & "]" & DataSep 'first_spark time 
                ctmp = ctmp & Ktests(tn).cA_t1.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).cB_t1.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).t1.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & vbNewLine

                ctmp = ctmp & xInfo(656) & " [" & xInfo(630) & "]" & DataSep 'sec_spark esplosion delay time
                ctmp = ctmp & Ktests(tn).cA_tdi.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).cB_tdi.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).tdi.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & vbNewLine

            Else
                ' For other vessel types every value in every row uses the fixed formats; there is
                ' no Pd, td, t1 or tdi row and no small-value rule.
                ctmp = ctmp & xInfo(641) & " [" & xInfo(600) & "]" & DataSep 'Pressure Maximum
                ctmp = ctmp & Ktests(tn).cA_Pex.ToString("#0.0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).cB_Pex.ToString("#0.0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).Pex.ToString("#0.0", InfoCi) & DataSep
                ctmp = ctmp & vbNewLine

                ctmp = ctmp & xInfo(644) & " [" & xInfo(600) & "]" & DataSep 'Pressure at maximum
                ctmp = ctmp & Ktests(tn).cA_Pm.ToString("#0.0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).cB_Pm.ToString("#0.0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).Pm.ToString("#0.0", InfoCi) & DataSep
                ctmp = ctmp & vbNewLine

                ctmp = ctmp & xInfo(606) & " [" & xInfo(603) & "]" & DataSep 'dPdt maximum
                ctmp = ctmp & Ktests(tn).cA_dPdt.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).cB_dPdt.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).dPdt.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & vbNewLine

                ctmp = ctmp & xInfo(661) & " [" & xInfo(630) & "]" & DataSep 'dv from vessel spark
                ctmp = ctmp & Ktests(tn).cA_tvEff.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).cB_tvEff.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & Ktests(tn).tvEff.ToString("####0", InfoCi) & DataSep
                ctmp = ctmp & vbNewLine

            End If
        End If

        ' The injection section is added only for Vessel_type 0 tests with a curve, and only when
        ' at least one of the five effective values is positive.
        If tn > 0 And Ktests(tn).with_curve And Kequipm.Vessel_type = 0 Then
            If (Ktests(tn).PvEffVac > 0) Or (Ktests(tn).PvEffFuel > 0) Or (Ktests(tn).PvEffIgas > 0) Or (Ktests(tn).PzEffAir > 0) Or (Ktests(tn).PzEffMix > 0) Then
                ctmp = ctmp & vbNewLine
                ctmp = ctmp & DataSep
                ctmp = ctmp & xInfo(476) & DataSep 'Injection delay
                ctmp = ctmp & xInfo(142) & DataSep 'Set
                ctmp = ctmp & xInfo(608) & DataSep 'Real
                ctmp = ctmp & vbNewLine

                show_total_air = False
                show_sphere_air = False
                show_storage_air = False
                show_total_mix = False
                show_sphere_mix = False
                show_Pi = False
                show_XPar = False
                show_ExpCC = False
                show_InertOxy = False
                show_ignCC = False

                prep_rows = 0
                ' CalcType picks the rows. 4 gives total air, sphere air and ExpCC. 5 gives total
                ' air, sphere air, total mix, Pi, ExpCC and ignCC. 3 gives total air, storage air,
                ' total mix, sphere mix, Pi, XPar, InertOxy and ignCC. Any other value gives total
                ' air, total mix, Pi and ignCC.
                Select Case Ktests(tn).CalcType
                    Case 4 'dry
                        show_total_air = True
                        show_sphere_air = True
                        show_ExpCC = True
                    Case 5
                        show_total_air = True
                        show_sphere_air = True
                        show_total_mix = True
                        show_Pi = True
                        show_ExpCC = True
                        show_ignCC = True
                    Case 3
                        show_total_air = True
                        show_storage_air = True
                        show_total_mix = True
                        show_sphere_mix = True
                        show_Pi = True
                        show_XPar = True
                        show_InertOxy = True
                        show_ignCC = True
                    Case Else
                        show_total_air = True
                        show_total_mix = True
                        show_Pi = True
                        show_ignCC = True
                End Select

                If show_total_air Then
                    ' The set value is multiplied by 1000 to match the scale of the effective
                    ' value, and the deviation is (vv - setv) / 10. Example: PvSetVac 0.5 gives
                    ' setv 500; with vv 530, dv is 3.0. Label and set value appear only if setv >
                    ' 0, real value and dv only if both are positive. The line break is always
                    ' written, so a zero set value leaves an empty row.
                    setv = 1000 * Ktests(tn).PvSetVac
                    vv = Ktests(tn).PvEffVac
                    If setv > 0 Then
                        ctmp = ctmp & xInfo(426).Trim & DataSep 'Total_Air injection
                        ctmp = ctmp & setv.ToString("#####0", InfoCi) & DataSep
                    End If
                    If (setv > 0) And (vv > 0) Then
                        ctmp = ctmp & vv.ToString("#####0", InfoCi) & DataSep
                        dv = (vv - setv) / 10
                        ctmp = ctmp & dv.ToString("###0.0", InfoCi) & DataSep
                    End If
                    ctmp = ctmp & vbNewLine
                End If
                If show_sphere_air Then
                    setv = 1000 * Ktests(tn).PvSetFuel
                    vv = Ktests(tn).PvEffFuel
                    If setv > 0 Then
                        ctmp = ctmp & xInfo(422) & DataSep 'Sphere_Air injection
                        ctmp = ctmp & setv.ToString("#####0", InfoCi) & DataSep
                    End If
                    If (setv > 0) And (vv > 0) Then
                        ctmp = ctmp & vv.ToString("#####0", InfoCi) & DataSep
                        dv = (vv - setv) / 10
                        ctmp = ctmp & dv.ToString("###0.0", InfoCi) & DataSep
                    End If
                    ctmp = ctmp & vbNewLine
                End If
                If show_storage_air Then
                    setv = 1000 * Ktests(tn).PvSetIgas
                    vv = Ktests(tn).PvEffIgas
                    If setv > 0 Then
                        ctmp = ctmp & xInfo(423) & DataSep 'Storage_Air injection
                        ctmp = ctmp & setv.ToString("#####0", InfoCi) & DataSep
                    End If
                    If (setv > 0) And (vv > 0) Then
                        ctmp = ctmp & vv.ToString("#####0", InfoCi) & DataSep
                        dv = (vv - setv) / 10
                        ctmp = ctmp & dv.ToString("###0.0", InfoCi) & DataSep
                    End If
                    ctmp = ctmp & vbNewLine
                End If

                If show_total_mix Then
                    setv = 1000 * Ktests(tn).PzSetAir
                    vv = Ktests(tn).PzEffAir
                    If setv > 0 Then
                        ctmp = ctmp & xInfo(428) & DataSep 'mix_Tot air
                        ' Mix rows print set and real values divided back by 1000 with two
                        ' decimals, and the deviation uses / 200. Example: PzSetAir 2 gives setv
                        ' 2000, printed as "2.00"; vv 2100 prints as "2.10" and dv = 100 / 200 =
                        ' 0.5.
                        ctmp = ctmp & (setv / 1000).ToString("##0.00", InfoCi) & DataSep
                    End If
                    If (setv > 0 And vv > 0) Then
                        ctmp = ctmp & (vv / 1000).ToString("##0.00", InfoCi) & DataSep
                        dv = (vv - setv) / 200
                        ctmp = ctmp & dv.ToString("###0.0", InfoCi) & DataSep
                    End If
                    ctmp = ctmp & vbNewLine
                End If

                If show_sphere_mix Then
                    setv = 1000 * Ktests(tn).PzSetMix
                    vv = Ktests(tn).PzEffMix
                    If setv > 0 Then
                        ctmp = ctmp & xInfo(429) & DataSep 'Mix_sphere
                        ctmp = ctmp & (setv / 1000).ToString("##0.00", InfoCi) & DataSep
                    End If
                    If (setv > 0 And vv > 0) Then
                        ctmp = ctmp & (vv / 1000).ToString("##0.00", InfoCi) & DataSep
                        dv = (vv - setv) / 200
                        ctmp = ctmp & dv.ToString("###0.0", InfoCi) & DataSep
                    End If
                    ctmp = ctmp & vbNewLine
                End If

                If show_Pi Then
                    setv = 1000 * Ktests(tn).PiSet
                    val_i = Ktests(tn).PiEff
                    ' When PiEff is 0, a volume-weighted mean of PvEffIgas and PzEffMix is used
                    ' instead. Example: 100 and 2000 with VolSphere 20 and VolStorage 5 give (2000
                    ' + 10000) / 25 = 480.
                    If val_i = 0 Then val_i = (Ktests(tn).PvEffIgas * VolSphere + Ktests(tn).PzEffMix * VolStorage) / (VolSphere + VolStorage)
                    If setv > 0 And val_i > 0 Then
                        ctmp = ctmp & xInfo(364) & DataSep 'initial_Pressure
                        ctmp = ctmp & setv.ToString("#####0", InfoCi) & DataSep
                        ' The real value is followed by "* ", which marks it in the exported text.
                        ctmp = ctmp & val_i.ToString("#####0", InfoCi) & "* " & DataSep
                    End If
                    ctmp = ctmp & vbNewLine
                End If

                If show_XPar Then
                    setv = Ktests(tn).XParSet
                    val_i = Ktests(tn).XPar
                    If setv > 0 And val_i > 0 Then
                        ctmp = ctmp & xInfo(336) & DataSep 'ExplosibleCont
                        ctmp = ctmp & setv.ToString("###0.0", InfoCi) & DataSep
                        ctmp = ctmp & val_i.ToString("###0.0", InfoCi) & "* " & DataSep
                    End If
                    ctmp = ctmp & vbNewLine
                End If

                If show_ExpCC Then
                    ' Only CalcType 4 and 5 set show_ExpCC, so setv and val_i are always assigned
                    ' here before use: concentration fields for 4, XPar fields for 5.
                    Select Case Ktests(tn).CalcType
                        Case 4
                            setv = Ktests(tn).ConcSet
                            val_i = Ktests(tn).Conc
                        Case 5
                            setv = Ktests(tn).XParSet
                            val_i = Ktests(tn).XPar
                    End Select
                    If setv > 0 And val_i > 0 Then
                        ctmp = ctmp & xInfo(220) & DataSep 'Explosible_Conc
                        ctmp = ctmp & setv.ToString("###0.0", InfoCi) & DataSep
                        ctmp = ctmp & val_i.ToString("###0.0", InfoCi) & "* " & DataSep
                    End If
                    ctmp = ctmp & vbNewLine
                End If

                If show_InertOxy Then
                    ' Unlike the other rows, InertOxy is printed even when it is 0.
                    val_i = Ktests(tn).InertOxy
                    ctmp = ctmp & xInfo(209) & DataSep 'Inert_Oxygen
                    ctmp = ctmp & val_i.ToString("###0.0", InfoCi) & DataSep
                    ctmp = ctmp & vbNewLine
                End If

                If show_ignCC Then
                    ' The average ignition value is printed as a whole number and only when it is
                    ' positive; otherwise only the line break is written.
                    val_i = Ktests(tn).Av_on
                    If val_i > 0 Then
                        ctmp = ctmp & xInfo(28) & DataSep 'Av_Ignition_Concentration
                        ctmp = ctmp & val_i.ToString("###0", InfoCi) & DataSep
                    End If
                    ctmp = ctmp & vbNewLine
                End If
            End If
        End If

        Export_Excel_CurveResults = ctmp

    End Function

    ''' <summary>
    ''' Returns a table of time in ms, pressures A and B in bar, and their rates of change in bar/s
    ''' for test tn. The first row's rates are forced to 0. It returns "" only when tn is not
    ''' positive; otherwise the header row alone makes the result non-empty.
    ''' </summary>
    Private Function Export_Excel_CurveData(ByVal tn As Integer) As String
        On Error Resume Next
        Dim delSample, delSampleB As Double
        Export_Excel_CurveData = ""

        If tn > 0 Then
            Dim ii, jmax As Integer
            Dim res As Single
            Dim ctmp As String
            Dim jj As Single
            Dim tmp_Ptot_0, tmp_Ptot_i, tmp_dPdt_0, tmp_dPdt_i As Double
            Dim divfactor As Integer
            jmax = Ktests(tn).Xmax_ms
            ' FileVersion 8000 stores five samples per ms, so jmax = 5 * Xmax_ms and raw values
            ' are divided by 1000. Any other version always uses 500 samples and divides by 100.
            If Kglobal.FileVersion = 8000 Then
                jmax = 5 * jmax  'step 200us
                divfactor = 1000
            Else
                jmax = 500  'step 1000us
                divfactor = 100
            End If

            ' In the non-8000 branch res is treated as the sample spacing in µs. Time advances by
            ' res / 1000 ms per row, and the rate is 1e6 * difference / res. Example: res 1000
            ' with a 0.05 bar step gives 50 bar/s.
            res = Ktests(tn).Resolution

            jj = 0

            ctmp = "[ms]" & DataSep & "A [bar]" & DataSep & "B [bar]" & DataSep & "dPdt(A) [bar/s]" & DataSep & "dPdt(B) [bar/s]" & vbNewLine
            If Kglobal.FileVersion = 8000 Then
                tmp_Ptot_0 = 0
                tmp_dPdt_0 = 0
                ' Each row averages five consecutive samples, ii to ii + 4. Example: Xmax_ms 100
                ' gives jmax 500, so ii runs 1, 6, ..., 491, which makes 99 rows with jj from 0 to
                ' 98; the last sample read is 495.
                For ii = 1 To jmax - 6 Step 5
                    tmp_Ptot_i = CDbl(Ktests(tn).pressure_A(ii)) + Ktests(tn).pressure_A(ii + 1) + Ktests(tn).pressure_A(ii + 2) + Ktests(tn).pressure_A(ii + 3) + Ktests(tn).pressure_A(ii + 4)
                    tmp_Ptot_i /= (5 * divfactor)
                    tmp_dPdt_i = CDbl(Ktests(tn).pressure_B(ii)) + Ktests(tn).pressure_B(ii + 1) + Ktests(tn).pressure_B(ii + 2) + Ktests(tn).pressure_B(ii + 3) + Ktests(tn).pressure_B(ii + 4)
                    tmp_dPdt_i /= (5 * divfactor)


                    ' Rows are 1 ms apart, so the difference is divided by 0.001 s. Example: means
                    ' of 2.000 and then 2.050 bar give 50 bar/s.
                    delSample = (tmp_Ptot_i - tmp_Ptot_0) / 0.001
                    tmp_Ptot_0 = tmp_Ptot_i
                    delSampleB = (tmp_dPdt_i - tmp_dPdt_0) / 0.001
                    tmp_dPdt_0 = tmp_dPdt_i
                    ' In a single-line If, both statements after Then belong to it. Both rates are
                    ' zeroed on the first row because the previous values start at 0, not at a
                    ' real sample.
                    If ii = 1 Then delSample = 0 : delSampleB = 0
                    ctmp = ctmp & jj.ToString("####0", InfoCi) & DataSep
                    ctmp = ctmp & tmp_Ptot_i.ToString("####0.000", InfoCi) & DataSep
                    ctmp = ctmp & tmp_dPdt_i.ToString("####0.000", InfoCi) & DataSep
                    ctmp = ctmp & delSample.ToString("#####0", InfoCi) & DataSep
                    ctmp = ctmp & delSampleB.ToString("#####0", InfoCi) & vbNewLine
                    jj += 1 'ms
                Next
            Else
                tmp_Ptot_0 = 0
                tmp_dPdt_0 = 0
                ' Stops at jmax - 1, giving 499 rows for jmax 500.
                For ii = 1 To jmax - 1 'last one is forced to zero
                    tmp_Ptot_i = Ktests(tn).pressure_A(ii) / divfactor
                    tmp_dPdt_i = Ktests(tn).pressure_B(ii) / divfactor


                    delSample = 1000000.0 * (tmp_Ptot_i - tmp_Ptot_0) / res
                    tmp_Ptot_0 = tmp_Ptot_i
                    delSampleB = 1000000.0 * (tmp_dPdt_i - tmp_dPdt_0) / res
                    tmp_dPdt_0 = tmp_dPdt_i
                    If ii = 1 Then delSample = 0 : delSampleB = 0
                    ctmp = ctmp & jj.ToString("####0", InfoCi) & DataSep
                    ctmp = ctmp & tmp_Ptot_i.ToString("####0.000", InfoCi) & DataSep
                    ctmp = ctmp & tmp_dPdt_i.ToString("####0.000", InfoCi) & DataSep
                    ctmp = ctmp & delSample.ToString("#####0", InfoCi) & DataSep
                    ctmp = ctmp & delSampleB.ToString("#####0", InfoCi) & vbNewLine
                    jj += (res / 1000.0F)
                Next
            End If
            If ctmp.Length > 0 Then Export_Excel_CurveData = ctmp

        End If
    End Function

    ''' <summary>
    ''' Refresh paints the label before Wait_ms(2000) runs. The label is then cleared, so the
    ''' message disappears by itself and the caller resumes afterwards.
    ''' </summary>
    Private Sub Show_Info(ByVal txt As String)

        Me.LbInfo.Text = txt
        Me.LbInfo.Refresh()
        Wait_ms(2000)
        Me.LbInfo.Text = ""
    End Sub
    ''' <summary>
    ''' Reads the option buttons into DataSep, with Tab when neither Semicolon nor Comma is checked.
    ''' tmpDataCode becomes the character code: 59, 44 or 9.
    ''' </summary>
    Private Sub Get_DataCode()

        If Opt_Semicolon.Checked Then
            DataSep = ";"
        ElseIf Opt_Comma.Checked Then
            DataSep = ","
        Else
            DataSep = vbTab
        End If
        tmpDataCode = AscW(DataSep)

    End Sub
    ''' <summary>
    ''' Recomputes the code from the option buttons and stores it in DataCode only if it differs,
    ''' raising User_modified. It then clears FormLoaded so Trigger events are ignored and restores
    ''' psw.
    ''' </summary>
    Private Sub K_EXPORT_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Get_DataCode()

        If DataCode <> tmpDataCode Then
            DataCode = tmpDataCode
            User_modified = True
        End If
        FormLoaded = False
        psw = prev_psw
    End Sub
    ''' <summary>
    ''' Escape closes the form and every other key is ignored. Because MyBase.OnKeyDown is not
    ''' called, the form's KeyDown event is not raised.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal kea As KeyEventArgs)
        With kea
            Select Case .KeyCode
                Case Keys.Escape
                    Me.Close()
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Returns a new bitmap the size of PicGr in which every pixel exactly equal to cMainForm is
    ''' redrawn as white. Other colours are copied unchanged.
    ''' </summary>
    Private Function White_background(ByRef PicGr As PictureBox) As Image
        On Error Resume Next
        Dim white_mapping(0) As System.Drawing.Imaging.ColorMap
        Dim o_bmp As Bitmap
        Dim white_attrib As System.Drawing.Imaging.ImageAttributes
        Dim w_height, w_width As Integer
        Dim n_bmp As Bitmap
        Dim gr As Graphics

        ' A one-entry remap table: cMainForm becomes White. Only exact colour matches are
        ' replaced.
        white_mapping(0) = New System.Drawing.Imaging.ColorMap()
        With white_mapping(0)
            .OldColor = cMainForm
            .NewColor = Color.White
        End With

        white_attrib = New System.Drawing.Imaging.ImageAttributes()
        white_attrib.SetRemapTable(white_mapping)

        ' Draws from a copy of the source image, which is disposed at the end, so the box's own
        ' image is never modified.
        o_bmp = New Bitmap(PicGr.Image)
        w_width = PicGr.Width
        w_height = PicGr.Height
        n_bmp = New Bitmap(w_width, w_height)
        ' The new bitmap is set as the return value before drawing, so the Graphics object draws
        ' directly onto the result.
        White_background = n_bmp

        gr = Graphics.FromImage(White_background)

        Using gr
            ' draw the original image on it using the mapping
            gr.DrawImage(o_bmp, New Rectangle(0, 0, w_width, w_height), 0, 0, w_width, w_height, GraphicsUnit.Pixel, white_attrib)
        End Using
        o_bmp.Dispose()
    End Function

    ''' <summary>
    ''' Copies the whitened snapshot shown in PicGrLeft to the clipboard as an image; the right and
    ''' curve handlers below do the same for their own picture boxes.
    ''' </summary>
    Private Sub CmdClipL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdClipLeft.Click
        On Error Resume Next
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetImage(PicGrLeft.Image)
        Show_Info(xInfo(65)) 'copied to clipboard
    End Sub
    Private Sub CmdClipR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdClipRight.Click
        On Error Resume Next
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetImage(PicGrRight.Image)
        Show_Info(xInfo(65)) 'copied to clipboard
    End Sub
    Private Sub CmdClipCurve_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdClipCurve.Click
        On Error Resume Next
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetImage(PicCurve.Image)
        Show_Info(xInfo(65)) 'copied to clipboard
    End Sub
    ''' <summary>
    ''' Returns label and value rows taken from K_MAIN's product, plant, site, file, date and
    ''' apparatus controls, with a blank line after the product block. Each non-blank Kinfo entry
    ''' from 10 to 17 follows on its own line.
    ''' </summary>
    Private Function Export_Excel_Info() As String
        Dim ctmp As String = ""
        On Error Resume Next
        With K_MAIN
            ctmp = ctmp & xInfo(419) & DataSep & .ProdText_0.Text & vbNewLine 'Product
            ctmp = ctmp & xInfo(343) & DataSep & .ProdText_1.Text & vbNewLine 'Subproduct
            ctmp = ctmp & xInfo(104) & DataSep & .ProdText_2.Text & vbNewLine 'CAS
            ctmp = ctmp & xInfo(435) & DataSep & .ProdText_3.Text & vbNewLine 'Form
            ctmp = ctmp & xInfo(302) & DataSep & .ProdText_4.Text & vbNewLine
            ctmp = ctmp & xInfo(404) & DataSep & .ProdText_5.Text & vbNewLine & vbNewLine
            ctmp = ctmp & xInfo(369) & DataSep & .TxtPlant.Text & vbNewLine
            ctmp = ctmp & xInfo(495) & DataSep & .TxtSite.Text & vbNewLine
            ctmp = ctmp & xInfo(191) & DataSep & .LbCurrentFile.Text & vbNewLine 'Current File
            ctmp = ctmp & xInfo(99) & DataSep & .LbDate.Text & vbNewLine 'Test date
            ctmp = ctmp & xInfo(17) & DataSep & .LbApparatus.Text & vbNewLine 'Apparatus

            For ii = 0 To 7
                ' Blank entries are skipped. The text is trimmed only for this test and is written
                ' out untrimmed.
                If Kinfo(ii + 10).Trim.Length > 0 Then
                    ctmp = ctmp & vbNewLine
                    ctmp = ctmp & Kinfo(ii + 10)
                End If
            Next

        End With
        Export_Excel_Info = ctmp & vbNewLine
    End Function
    ''' <summary>
    ''' Exports only row 0 of each visible result grid. Pmax and dPdt rows output cells 0 to 3, then
    ''' cells 5, 7 and 9, each preceded by a numbered unit label in place of cells 4, 6 and 8. Kmax
    ''' and LEL output cells 0 to 3, and LOC outputs cells 0 to 5.
    ''' </summary>
    Private Function Export_Excel_Results() As String
        Dim ctmp As String = ""
        On Error Resume Next
        With K_MAIN
            If .FgPmax.Visible Then
                ctmp = ctmp & Get_Grid_Text(.FgPmax, 0, 0) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgPmax, 0, 1) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgPmax, 0, 2) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgPmax, 0, 3) & DataSep
                ctmp = ctmp & xInfo(474) & " 1:" & DataSep 'MU
                ctmp = ctmp & Get_Grid_Text(.FgPmax, 0, 5) & DataSep
                ctmp = ctmp & xInfo(474) & " 2:" & DataSep 'MU
                ctmp = ctmp & Get_Grid_Text(.FgPmax, 0, 7) & DataSep
                ctmp = ctmp & xInfo(474) & " 3:" & DataSep 'MU
                ctmp = ctmp & Get_Grid_Text(.FgPmax, 0, 9) & vbNewLine
            End If

            If .FgdPdt.Visible Then
                ctmp = ctmp & Get_Grid_Text(.FgdPdt, 0, 0) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgdPdt, 0, 1) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgdPdt, 0, 2) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgdPdt, 0, 3) & DataSep
                ctmp = ctmp & xInfo(474) & " 1:" & DataSep 'MU
                ctmp = ctmp & Get_Grid_Text(.FgdPdt, 0, 5) & DataSep
                ctmp = ctmp & xInfo(474) & " 2:" & DataSep 'MU
                ctmp = ctmp & Get_Grid_Text(.FgdPdt, 0, 7) & DataSep
                ctmp = ctmp & xInfo(474) & " 3:" & DataSep 'MU
                ctmp = ctmp & Get_Grid_Text(.FgdPdt, 0, 9) & vbNewLine
            End If
            If .FgKmax.Visible Then
                ctmp = ctmp & Get_Grid_Text(.FgKmax, 0, 0) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgKmax, 0, 1) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgKmax, 0, 2) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgKmax, 0, 3) & vbNewLine
            End If
            If .FgLEL.Visible Then
                ctmp = ctmp & Get_Grid_Text(.FgLEL, 0, 0) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgLEL, 0, 1) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgLEL, 0, 2) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgLEL, 0, 3) & vbNewLine
            End If
            If .FgLOC.Visible Then
                ctmp = ctmp & Get_Grid_Text(.FgLOC, 0, 0) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgLOC, 0, 1) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgLOC, 0, 2) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgLOC, 0, 3) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgLOC, 0, 4) & DataSep
                ctmp = ctmp & Get_Grid_Text(.FgLOC, 0, 5) & vbNewLine
            End If
        End With
        Export_Excel_Results = ctmp & vbNewLine
    End Function
    ''' <summary>
    ''' Builds a table with a procedure heading, a row of column names, a row of units, and one row
    ''' per test whose Proc_No equals fs. The optional columns tdi, XPar, Tu and Pu depend on the
    ''' K_TABLE Show_ flags. All three rows check those flags in the same order, so the columns stay
    ''' aligned.
    ''' </summary>
    Private Function Export_Excel_Tests() As String
        Dim ctmp As String = ""
        On Error Resume Next
        ctmp = K_PRINT.Get_Procedure(Kglobal.Proc_act) & vbNewLine

        If Kglobal.TestCnt > 0 Then
            ctmp = ctmp & xInfo(524) & DataSep 'Test nr.
            ctmp = ctmp & xInfo(474) & DataSep 'unit
            ctmp = ctmp & xInfo(605) & DataSep 'pressure
            ctmp = ctmp & xInfo(644) & DataSep 'pressure maximum
            ctmp = ctmp & xInfo(641) & DataSep 'pressure at Max
            ctmp = ctmp & xInfo(606) & DataSep 'dPdt
            ctmp = ctmp & xInfo(662) & DataSep 'time to 10%Pmax

            If K_TABLE.Show_tdi Then
                ctmp = ctmp & xInfo(656) & DataSep 'delay
            End If
            ctmp = ctmp & xInfo(613) & DataSep 'type

            If K_TABLE.Show_XPar Then
                ' When XParMax is 0 an empty cell is written in its place, so the column count
                ' stays the same.
                If (Kproc(fs).XParMax = 0) Then
                    ctmp = ctmp & DataSep 'Parameters
                Else
                    ctmp = ctmp & Kproc(fs).XParName.Trim & DataSep 'Parameters
                End If
            End If
            If K_TABLE.Show_Tu Then
                ctmp = ctmp & xInfo(659) & DataSep 'Tu
            End If

            If K_TABLE.Show_Pu Then
                ctmp = ctmp & xInfo(647) & DataSep 'Pu
            End If
            ctmp = ctmp & vbNewLine


            ctmp = ctmp & DataSep 'Test nr.
            ctmp = ctmp & DataSep 'unit
            If Kproc(fs).ConcType = 0 Then
                ctmp = ctmp & xInfo(612) & DataSep 'Concentration
            Else
                ctmp = ctmp & xInfo(666) & DataSep 'Explosibility Conc
            End If
            ctmp = ctmp & xInfo(600) & DataSep 'bar g
            ctmp = ctmp & xInfo(600) & DataSep 'bar a
            ctmp = ctmp & xInfo(603) & DataSep 'dPdt
            ctmp = ctmp & xInfo(630) & DataSep 'time to 10%Pmax

            If K_TABLE.Show_tdi Then
                ctmp = ctmp & xInfo(630) & DataSep 'ms
            End If
            ctmp = ctmp & xInfo(614) & DataSep 'type

            If K_TABLE.Show_XPar Then
                If (Kproc(fs).XParMax = 0) Then
                    ctmp = ctmp & DataSep 'Parameters
                Else
                    ctmp = ctmp & "[" & Kproc(fs).XParUnit.Trim & "]" & DataSep 'Parameters
                End If
            End If
            If K_TABLE.Show_Tu Then
                ctmp = ctmp & xInfo(604) & DataSep 'Tu
            End If

            If K_TABLE.Show_Pu Then
                ctmp = ctmp & xInfo(626) & DataSep 'Pu
            End If
            ctmp = ctmp & vbNewLine

            For ii = 0 To Kglobal.TestCnt
                If (ii > 0 And Ktests(ii).Proc_No = fs) Then
                    With Ktests(ii)
                        ' Tests with Calculation False get their number in brackets, e.g. "(4)".
                        If .Calculation Then
                            ctmp = ctmp & CStr(ii) & DataSep 'test nr.
                        Else
                            ctmp = ctmp & "(" & CStr(ii) & ")" & DataSep 'test nr.
                        End If
                        ctmp = ctmp & CStr(.SerieNo) & DataSep 'serie nr.

                        If (.ConcType = 0) Then
                            ctmp = ctmp & .Conc.ToString("####0", InfoCi) & DataSep
                        Else
                            ctmp = ctmp & .Conc.ToString("##0.0", InfoCi) & DataSep
                        End If
                        ' Same rule as the curve results: Pm and Pex in [0.01, 1) get two
                        ' decimals, e.g. 0.45 prints "0.45", and other values get one.
                        If (.Pm < 1) And (.Pm >= 0.01) Then
                            ctmp = ctmp & .Pm.ToString("0.00", InfoCi) & DataSep
                        Else
                            ctmp = ctmp & .Pm.ToString("#0.0", InfoCi) & DataSep
                        End If
                        If (.Pex < 1) And (.Pex >= 0.01) Then
                            ctmp = ctmp & .Pex.ToString("0.00", InfoCi) & DataSep
                        Else
                            ctmp = ctmp & .Pex.ToString("#0.0", InfoCi) & DataSep
                        End If
                        ctmp = ctmp & .dPdt.ToString("####0", InfoCi) & DataSep
                        ctmp = ctmp & .tvEff.ToString("####0", InfoCi) & DataSep
                        If K_TABLE.Show_tdi Then
                            ' tdi is printed only above 0.5; a value such as 0.4 prints "-".
                            If (.tdi > 0.5) Then
                                ctmp = ctmp & .tdi.ToString("####0", InfoCi) & DataSep
                            Else
                                ctmp = ctmp & "-" & DataSep
                            End If
                        End If
                        ctmp = ctmp & Get_IE_string(.IE) & DataSep

                        If K_TABLE.Show_XPar Then
                            ' The XPar cell is filled only when this test's XParMax is positive;
                            ' otherwise an empty cell keeps the alignment.
                            If (.XParMax > 0) Then ctmp = ctmp & .XPar.ToString("###0.0", InfoCi) & DataSep Else ctmp = ctmp & DataSep
                        End If
                        If K_TABLE.Show_Tu Then
                            If .Tu > 0 Then
                                ' A positive Tu is bracketed unless Vessel_type is 0 or Pex_Tu is
                                ' set; a Tu of 0 or less prints "-". Pu below follows the same
                                ' pattern using Pex_Pu or dPdt_Pu.
                                If (Kequipm.Vessel_type = 0) Or .Pex_Tu Then
                                    ctmp = ctmp & Ktests(ii).Tu.ToString("###0", InfoCi) & DataSep
                                Else
                                    ctmp = ctmp & "(" & Ktests(ii).Tu.ToString("###0", InfoCi) & ")" & DataSep
                                End If
                            Else
                                ctmp = ctmp & "-" & DataSep
                            End If

                        End If

                        If K_TABLE.Show_Pu Then
                            If .Pu > 0 Then
                                If (Kequipm.Vessel_type = 0) Or .Pex_Pu Or .dPdt_Pu Then
                                    ctmp = ctmp & Ktests(ii).Pu.ToString("###0", InfoCi) & DataSep
                                Else
                                    ctmp = ctmp & "(" & Ktests(ii).Pu.ToString("###0", InfoCi) & ")" & DataSep
                                End If

                            Else
                                ctmp = ctmp & "-" & DataSep
                            End If
                        End If

                        ' The comment is written last with no separator after it, ending the row.
                        ctmp = ctmp & .comment
                        ctmp = ctmp & vbNewLine
                    End With
                End If
            Next
        End If
        Export_Excel_Tests = ctmp & vbNewLine
    End Function

    ''' <summary>
    ''' Writes a header and then one row for each audit entry from 0 to last_audit inclusive. The
    ''' Audit_ helpers format each field using xInfo and InfoCi.
    ''' </summary>
    Private Function Export_Excel_Audit() As String
        Dim ctmp As String = ""
        On Error Resume Next
        ctmp = xInfo(632) & DataSep 'Nr
        ctmp = ctmp & xInfo(105) & DataSep 'Date
        ctmp = ctmp & xInfo(533) & DataSep 'Time
        ctmp = ctmp & xInfo(55) & DataSep 'Cause
        ctmp = ctmp & xInfo(169) & DataSep 'Type of variable
        ctmp = ctmp & xInfo(584) & vbNewLine 'New_Value

        For ii = 0 To Kglobal.last_audit
            ctmp = ctmp & CStr(ii) & DataSep 'Nr
            ctmp = ctmp & Audit_Date(ii, InfoCi) & DataSep 'Date
            ctmp = ctmp & Audit_Time(ii, InfoCi) & DataSep 'Time
            ctmp = ctmp & Audit_Cause(ii, xInfo) & DataSep 'Cause
            ctmp = ctmp & Audit_Event(ii, xInfo) & DataSep 'Type of variable
            ctmp = ctmp & Audit_Value(ii, xInfo, InfoCi) & vbNewLine 'New_Value
        Next

        Export_Excel_Audit = ctmp & vbNewLine
    End Function
    ''' <summary>
    ''' Closing through this button also runs FormClosing, which saves a changed separator.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Drag starts only when movable is set. The button and the offset inside PnlMe are recorded
    ''' for MouseMove.
    ''' </summary>
    Private Sub pnlMe_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown

        If Not movable Then Exit Sub

        MouseButton = eventArgs.Button
        CurrentPosition.X = eventArgs.X
        CurrentPosition.Y = eventArgs.Y

    End Sub
    ''' <summary>
    ''' While the left button is held, the form is placed so the grabbed point stays under the
    ''' cursor. Example: grabbed at (40, 10) with the cursor at screen (500, 300) puts Left at 460
    ''' and Top at 290. Other buttons do not move the form.
    ''' </summary>
    Private Sub pnlMe_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        Dim A As System.Windows.Forms.MouseButtons

        If Not movable Then Exit Sub

        With eventArgs
            A = MouseButton
            Select Case A
                Case System.Windows.Forms.MouseButtons.Left      'LEFT MOUSE BUTTON
                    Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                    Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X

                Case System.Windows.Forms.MouseButtons.None 'NO BUTTONS
                    Exit Sub
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Clearing the button ends the drag, so further mouse moves no longer reposition the form.
    ''' </summary>
    Private Sub pnlMe_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If Not movable Then Exit Sub

        MouseButton = System.Windows.Forms.MouseButtons.None

    End Sub

    ''' <summary>
    ''' Image 1 is shown while the pointer is over the exit button; MouseLeave restores image 0.
    ''' </summary>
    Private Sub cmdExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        CmdExit.ImageIndex = 1
    End Sub
    Private Sub cmdExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub
End Class
