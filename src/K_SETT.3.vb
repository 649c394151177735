' Runs the settings form in one of two modes: a wizard that walks tmpStatus through fixed steps
' from 10 to 100 when step_by_step is set, or a tab bar of ten panels otherwise. Every move,
' whether by Back, Next or a tab button, first calls Get_and_proceed, which reads and checks the
' panel named by myTab and can refuse the move. Show_Status or a Show_ routine then draws the
' target panel. The form can also be dragged by PnlMe, runs the PeakDriver installer, switches the
' information language and number format, edits translation files and changes a device ID.
' Settings are committed only through Settings_modified followed by Assign_and_Save, either on the
' last wizard step or after a successful driver install.
Imports System.Globalization

Partial Friend Class K_SETT
    Inherits System.Windows.Forms.Form

#Region " Declarations "

#End Region


#Region " User Rights "

    '   Function Get_Rights

    Private Function Get_Rights() As Boolean

        ' Copies the edited rights grid tmpAR back into AR cell by cell, walking both dimensions
        ' by AR's own bounds. With On Error Resume Next, any cell that tmpAR cannot supply is
        ' skipped instead of stopping the copy. Column 6 of rows 0 and 1 is forced to True after
        ' the copy, so no edit in tmpAR can clear it. The function always returns True, so
        ' Get_and_proceed never blocks leaving the rights panel.
        Dim y1 As Integer
        Dim y2 As Integer

        On Error Resume Next

        For y1 = 0 To UBound(AR, 1)
            For y2 = 0 To UBound(AR, 2)
                AR(y1, y2) = tmpAR(y1, y2)
            Next
        Next y1

        '   setup and drivers ever for admin and service

        AR(0, 6) = True
        AR(1, 6) = True

        Return True

    End Function

#End Region


#Region " Mouse Handlers to move the form around "

    ''' <summary>
    ''' Closes without calling Settings_modified or Assign_and_Save, and unlike the final Next step
    ''' it leaves exit_check unchanged.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click

        Close()

    End Sub

    ''' <summary>
    ''' Starts a drag of the form by PnlMe. The pressed button and the grab point inside the panel
    ''' are remembered so that MouseMove can keep that point under the cursor. Nothing happens when
    ''' movable is False.
    ''' </summary>
    Private Sub PnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown

        If Not movable Then Exit Sub

        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y

    End Sub

    ''' <summary>
    ''' While the left button is held, the form's top-left is set to the screen cursor minus the
    ''' grab offset. For example, a grab at (40, 10) with the cursor at (500, 300) gives Left 460
    ''' and Top 290. Any other button leaves the form where it is.
    ''' </summary>
    Private Sub PnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove

        If Not movable Then Exit Sub

        Select Case MouseButton
            Case Windows.Forms.MouseButtons.Left
                Top = Cursor.Position.Y - CurrentPosition.Y
                Left = Cursor.Position.X - CurrentPosition.X
            Case Windows.Forms.MouseButtons.None
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Resetting MouseButton to None stops later pointer moves without a pressed button from
    ''' shifting the form.
    ''' </summary>
    Private Sub PnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp

        If Not movable Then Exit Sub

        MouseButton = Windows.Forms.MouseButtons.None

    End Sub

#End Region


#Region " Help and Exit "

    ''' <summary>
    ''' Switches CmdExit to its hover image while the pointer is over it; MouseLeave restores image
    ''' 0.
    ''' </summary>
    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter

        CmdExit.ImageIndex = 1

    End Sub

    Private Sub CmdExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave

        CmdExit.ImageIndex = 0

    End Sub

#End Region


#Region " Back and Next "

    ''' <summary>
    ''' Steps the wizard back one page, but only after the current page's values have been read and
    ''' accepted. Steps 80 and 90 both return to 60, mirroring the forward branch at 60. A simulated
    ''' setup goes 60 -&gt; 90 and back 90 -&gt; 60, and going back from 80 skips the driver page 70
    ''' as well.
    ''' </summary>
    Private Sub CmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBack.Click

        If Not Get_and_proceed() Then Exit Sub

        '   Change tmpStatus according to:
        '   Read all Setting-Databases and process the user-modifications

        Select Case tmpStatus
            Case 20 : tmpStatus = 10 '   direction back
            Case 30 : tmpStatus = 20 '   direction back
            Case 40 : tmpStatus = 30 '   direction back
            Case 50 : tmpStatus = 40 '   direction back
            Case 60 : tmpStatus = 50 '   direction back
            Case 70 : tmpStatus = 60 '   direction back
            Case 80 : tmpStatus = 60 '   direction right
            Case 90 : tmpStatus = 60 '   direction left - autoconect off
            Case 95 : tmpStatus = 90 '   direction back - autoconect on
            Case Else
        End Select

        ' At step 10 no case matches, so tmpStatus stays 10 and the first page is simply redrawn.
        Show_Status()

    End Sub

    ''' <summary>
    ''' Moves the wizard forward after Get_and_proceed accepts the current page. Step 60 branches on
    ''' tmpSimulated: a real device continues to the driver page 70 and the CAN page 80, while a
    ''' simulated one jumps straight to page 90.
    ''' </summary>
    Private Sub CmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNext.Click

        If Not Get_and_proceed() Then Exit Sub

        '   Change tmpStatus according to:
        '   Read all Setting-Databases and process the user-modifications

        On Error Resume Next

        Select Case tmpStatus
            Case 10 : tmpStatus = 20
            Case 20 : tmpStatus = 30
            Case 30 : tmpStatus = 40
            Case 40 : tmpStatus = 50
            Case 50 : tmpStatus = 60
            Case 60
                If Not tmpSimulated Then          '   Do we have a USB Device
                    tmpStatus = 70
                Else
                    tmpStatus = 90
                End If
            Case 70 : tmpStatus = 80
            Case 80 : tmpStatus = 90
            Case 90 : tmpStatus = 95
            ' Step 95 is the last page. tmpStatus becomes 100, Settings_modified runs before
            ' Assign_and_Save, and exit_check is cleared before Close. Exit Sub then skips
            ' Show_Status because the form is closing.
            Case 95             '   Save Settings

                '   zur Bearbeitung der Setting-Datenbanken

                tmpStatus = 100
                Settings_modified()
                Assign_and_Save()

                exit_check = False
                Close()

                Exit Sub

            Case Else
        End Select

        Show_Status()

    End Sub

#End Region


#Region " show_Status "

    ''' <summary>
    ''' In wizard mode, each status from 10 to 95 shows its page, hides CmdOK and shows CmdNext,
    ''' with CmdBack hidden only on page 10. Status 100 redraws the first page without touching the
    ''' buttons. Outside wizard mode no page is chosen here; only CmdOK is offered. FormLoaded is
    ''' set at the end, so handlers that check it ignore any event raised before this first call.
    ''' </summary>
    Private Sub Show_Status()

        '   wird nur beim Aufruf angefordert
        '   zeigt bei step_by_step das aktuelle Panel
        '   sonst zeigt und aktualisiert es die Buttons

        On Error Resume Next

        If step_by_step Then

            Select Case tmpStatus
                Case 10
                    CmdBack.Visible = False
                    CmdNext.Visible = True
                    CmdOK.Visible = False
                    Show_Setup1()
                Case 20
                    CmdBack.Visible = True
                    CmdNext.Visible = True
                    CmdOK.Visible = False
                    Show_Setup2()
                Case 30
                    CmdBack.Visible = True
                    CmdNext.Visible = True
                    CmdOK.Visible = False
                    Show_Setup3()
                Case 40
                    CmdBack.Visible = True
                    CmdNext.Visible = True
                    CmdOK.Visible = False
                    Show_Setup4()
                Case 50
                    CmdBack.Visible = True
                    CmdNext.Visible = True
                    CmdOK.Visible = False
                    Show_Setup5()
                Case 60
                    CmdBack.Visible = True
                    CmdNext.Visible = True
                    CmdOK.Visible = False
                    Show_Setup6()
                Case 70
                    CmdBack.Visible = True
                    CmdNext.Visible = True
                    CmdOK.Visible = False
                    Show_Driver()
                Case 80
                    CmdBack.Visible = True
                    CmdNext.Visible = True
                    CmdOK.Visible = False
                    Show_CANID()
                Case 90
                    CmdBack.Visible = True
                    CmdNext.Visible = True
                    CmdOK.Visible = False
                    Show_Users()
                Case 95
                    CmdBack.Visible = True
                    CmdNext.Visible = True
                    CmdOK.Visible = False
                    Show_Rights()
                Case 100
                    Show_Setup1()
                Case Else
            End Select

        Else

            CmdBack.Visible = False
            CmdNext.Visible = False
            CmdOK.Visible = True

        End If

        CmdHelp.Visible = True

        FormLoaded = True

    End Sub

#End Region


#Region " Setup9 "

    ''' <summary>
    ''' Asks for confirmation, then runs the driver installer. The button is disabled first, so a
    ''' second click cannot start another install while this one runs. On success, the settings are
    ''' saved as step 60 and the user file is written before End stops the whole application at
    ''' once. On failure, the wizard just returns to step 60.
    ''' </summary>
    Private Sub CmdPeakInstall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPeakInstall.Click

        On Error Resume Next

        CmdPeakInstall.Enabled = False

        If MsgBox(xInfo(135), MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        '   Note:
        '   because only TELTEFEN can be used, l_status automatically is 60
        '   because the GO-signal is enabled, a connection is automatically started when the user selects 'ok'

        If PeakDriver() Then

            tmpStatus = 60

            Settings_modified()
            Assign_and_Save()

            USER_Write_File()

            End

        Else

            tmpStatus = 60

            Show_Status()

        End If

    End Sub

    ''' <summary>
    ''' Leaves the driver page without installing: tmpTELTEFEN is restored from myK333 and the
    ''' wizard goes back to step 60.
    ''' </summary>
    Private Sub CmdPeakCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPeakCancel.Click

        tmpTELTEFEN = myK333
        tmpStatus = 60

        Show_Status()

    End Sub

    ''' <summary>
    ''' Runs PeakDriver.exe from myPath without a user interface and returns True only if the
    ''' installer ends within the wait and Peak_valid holds after Check_Peak runs again. Each of the
    ''' other outcomes gives False with its own message: a missing program, an exception while
    ''' starting, a timeout, or a driver that is still not valid.
    ''' </summary>
    Private Function PeakDriver() As Boolean

        Dim fExecu As String = myPath & "PeakDriver.exe"
        Dim fX As Boolean

        Dim lParam As String

        Dim PeakProcess As Process

        Dim pOK As Boolean

        '   output - True, if the driver was installed and found, otherwise False

        fX = False

        If Not System.IO.File.Exists(fExecu) Then

            MsgBox(xInfo(194) & ":  PeakDriver.exe", MsgBoxStyle.Exclamation)   '   program file missing

        Else

            Try

                '   Windows Setup Option

                If OS64.Checked Then

                    '   64 BIT (normaly intel x64)

                    lParam = "/exenoui /qn+ ADDLOCAL=CPL_64,F_PNP_64BITS,F_PCANBASIC"

                Else

                    '   32 BIT

                    lParam = "/exenoui /qn+ ADDLOCAL=CPL_32,F_PNP_32BITS,F_PCANBASIC"

                End If

                ' The ADDLOCAL list chooses the 64-bit or 32-bit feature set from the OS64 choice;
                ' its last feature name is the same in both lists.
                PeakProcess = Process.Start(fExecu, lParam)

                ' WaitForExit returns False if the installer is still running after 60000 ms.
                ' Dispose only releases the process handle and does not end the installer.
                pOK = PeakProcess.WaitForExit(60000) '   1-minute runtime
                PeakProcess.Dispose()

                If pOK = False Then

                    MsgBox(xInfo(358), MsgBoxStyle.Question)
                    '   PCAN-Setup success and required reboot

                Else

                    ' Peak_valid is tested only after Check_Peak has run again, so the test
                    ' follows the reload of pVersion.
                    pVersion = Check_Peak()     '   Reload PeakDriver Version

                    If Peak_valid Then

                        MsgBox(xInfo(132) & "  ' " & pVersion & " '" & vbCrLf & xInfo(449), MsgBoxStyle.Information)   '   Peak-Connection exists, restart of TELTEFEN necessary
                        fX = True

                    Else

                        MsgBox(xInfo(358), MsgBoxStyle.Question)
                        '   PCAN-Setup success and required reboot

                    End If

                End If

            Catch err As Exception

                MsgBox(fExecu & vbCrLf & vbCrLf & err.Message & " ...  ", MsgBoxStyle.Exclamation)

                '   we have no information about the PeakDriver Version
                '   it is not installed / loaded, because the error message

            End Try

        End If

        PeakDriver = fX

    End Function

#End Region


#Region " Vehicle / TELTEFEN / TELTEFEN-Simulated "

    ''' <summary>
    ''' CheckedChanged fires both for the option losing the check and for the one gaining it, so
    ''' only the newly checked option acts. In wizard mode the handler does nothing. Otherwise the
    ''' driver and CAN tab buttons are hidden for a simulated setup, which is the same rule
    ''' Refresh_Panels applies.
    ''' </summary>
    Private Sub Opt_TELTEFEN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_TELTEFEN.CheckedChanged

        '   we use exclusive group select for Opt_TELTEFEN and Opt_KSIM
        '   only one Opt_ is checked in every combination

        If Not Opt_TELTEFEN.Checked Then Exit Sub
        If step_by_step Then Exit Sub

        tmpTELTEFEN = 333
        tmpSimulated = False

        CmdCAN.Visible = Not tmpSimulated
        CmdDriver.Visible = Not tmpSimulated

    End Sub

    ''' <summary>
    ''' Both options store the same tmpTELTEFEN value and differ only in tmpSimulated; True here
    ''' hides CmdCAN and CmdDriver.
    ''' </summary>
    Private Sub Opt_TELTEFEN_simulated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_TELTEFEN_simulated.CheckedChanged

        '   we use exclusive group select for Opt_TELTEFEN and Opt_KSIM
        '   only one Opt_ is checked in every combination

        If Not Opt_TELTEFEN_simulated.Checked Then Exit Sub
        ' Same rules as Opt_TELTEFEN_CheckedChanged.
        If step_by_step Then Exit Sub

        tmpTELTEFEN = 333
        tmpSimulated = True

        CmdCAN.Visible = Not tmpSimulated
        CmdDriver.Visible = Not tmpSimulated

    End Sub

#End Region


#Region " Userinfo "

    ''' <summary>
    ''' Applies the information language picked in CboInfo, but only when its index differs from the
    ''' one Get_ID returns for the current InfoWIN3. InfoForm is reset to the new language, and
    ''' RepoForm follows it when the report language equals the information language. The form is
    ''' then retranslated, and the first page and the format list are rebuilt in the new language.
    ''' </summary>
    Private Sub CmdInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdInfo.Click

        Dim i_Info As Integer

        If Not FormLoaded Then Exit Sub

        i_Info = CboInfo.SelectedIndex

        If Get_ID(InfoWIN3) <> i_Info Then
            ' If the chosen entry maps to the same file name, the stored names are kept, but the
            ' form is still retranslated below.
            If InfoWIN3 <> myTrans(i_Info).FileWIN3 Then

                InfoWIN3 = myTrans(i_Info).FileWIN3
                InfoForm = InfoWIN3

                If RepoWIN3 = InfoWIN3 Then
                    RepoForm = InfoForm
                End If

            End If


            Translate_Info(InfoWIN3)
            Translate_Form()

            CmdInfo.Visible = False

            User_modified = True

            Show_Setup1()
            Show_Format()


            '   if the translation file has fewer keys than expected, the User can complete and save them

            If InfoCnt < KeyCnt Then

                ' For example, with KeyCnt 600 and InfoCnt 590 the message shows (10). Answering
                ' Yes opens Menu_Branch(180) in mode 2, and the form is retranslated only if that
                ' call sets RefreshTranslation.
                If MsgBox(xInfo(548) & "  (" & KeyCnt - InfoCnt & ")" & vbCrLf & xInfo(540), MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    TrFunction = 2
                    RefreshTranslation = False

                    Menu_Branch(180)

                    If RefreshTranslation Then Translate_Form()

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Shows CmdInfo only when the selection differs from the active information language, so
    ''' re-applying the current language is not offered.
    ''' </summary>
    Private Sub CboInfo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboInfo.SelectedIndexChanged

        Dim i_Info As Integer

        If Not FormLoaded Then Exit Sub

        '   show CmdInfo only if i_Info differs from the current Info

        i_Info = CboInfo.SelectedIndex

        CmdInfo.Visible = (Get_ID(InfoWIN3) <> i_Info)

    End Sub

    ''' <summary>
    ''' Opens Menu_Branch(180) in mode 0 with the button disabled for the duration of the call. The
    ''' form is retranslated only if RefreshTranslation comes back set.
    ''' </summary>
    Private Sub CmdTrEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTrEdit.Click

        '   edit the existing TR-File

        If Not FormLoaded Then Exit Sub

        CmdTrEdit.Enabled = False

        TrFunction = 0
        RefreshTranslation = False

        Menu_Branch(180)

        If RefreshTranslation Then Translate_Form()

        CmdTrEdit.Enabled = True

    End Sub

    ''' <summary>
    ''' Mode 1 creates a new translation file; Translate_LangSrc and Translate_LangDst are called
    ''' with InfoWIN3 before Menu_Branch(180). When RefreshTranslation comes back set, the new file
    ''' is taken to be the last myTrans entry, at index TransFiles - 1. It becomes the information
    ''' language and format before Init_Languages and Translate_Form run.
    ''' </summary>
    Private Sub CmdTrNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTrNew.Click

        '   create a new TR-File

        If Not FormLoaded Then Exit Sub

        CmdTrNew.Enabled = False

        If MsgBox(xInfo(552), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then

            TrFunction = 1

            Translate_LangSrc(InfoWIN3)
            Translate_LangDst(InfoWIN3)

            RefreshTranslation = False

            Menu_Branch(180)

            If RefreshTranslation Then

                If InfoWIN3 <> myTrans(TransFiles - 1).FileWIN3 Then

                    InfoWIN3 = myTrans(TransFiles - 1).FileWIN3
                    InfoForm = InfoWIN3

                End If

                Init_Languages()
                Translate_Form()

            End If

        Else

            MsgBox(xInfo(541) & vbCrLf & xInfo(557), MsgBoxStyle.Information) '   only experts use this function

        End If

        CmdTrNew.Enabled = True

    End Sub

#End Region


#Region " Userformat "

    ''' <summary>
    ''' FormatWIN3 holds the culture code that Show_Format stored at the same index as each
    ''' CboFormat item. The button therefore appears only when the picked entry's code differs from
    ''' InfoForm.
    ''' </summary>
    Private Sub CboFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFormat.SelectedIndexChanged

        Dim i_Format As Integer

        If Not FormLoaded Then Exit Sub

        i_Format = CboFormat.SelectedIndex

        '   enable the Format-Command only if i_Format is a new value

        CmdFormat.Visible = (InfoForm <> FormatWIN3(i_Format))

    End Sub

    ''' <summary>
    ''' Commits the selected format to InfoForm, and also to RepoForm when the report and
    ''' information languages are the same file. Nothing is saved here; User_modified records that a
    ''' change was made.
    ''' </summary>
    Private Sub CmdFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFormat.Click

        Dim i_Format As Integer

        If Not FormLoaded Then Exit Sub

        i_Format = CboFormat.SelectedIndex

        InfoForm = FormatWIN3(i_Format)
        If RepoWIN3 = InfoWIN3 Then RepoForm = InfoForm

        User_modified = True

        CmdFormat.Visible = False

    End Sub

    Private Sub Show_Format()

        '   Show possible cultures according to the selected information culture

        Dim myFormat As CultureInfo
        ' Rebuilds CboFormat with the specific cultures whose EnglishName contains the English
        ' name of the current information language; neutral cultures are skipped. For example,
        ' German would match German (Germany) and German (Austria), each listed by its native
        ' name. At most 30 entries are kept, and FormatWIN3 records each entry's
        ' ThreeLetterWindowsLanguageName at the same index.
        Dim fExist As Boolean
        Dim FormatCnt As Integer
        Dim FormatRecent As Integer

        CboFormat.Items.Clear()
        FormatCnt = 0
        FormatRecent = 0
        fExist = False

        For Each myFormat In System.Globalization.CultureInfo.GetCultures(CultureTypes.AllCultures)

            ' An error while reading one culture is swallowed by the Catch, so the loop continues
            ' with the next culture.
            Try

                If Not myFormat.IsNeutralCulture AndAlso myFormat.EnglishName.Contains(myTrans(Get_ID(InfoWIN3)).English) Then

                    If FormatCnt < 30 Then

                        '   display in native language
                        CboFormat.Items.Add("  " & myFormat.NativeName)

                        '   if InfoForm exists -> select it

                        FormatWIN3(FormatCnt) = myFormat.ThreeLetterWindowsLanguageName

                        ' When several entries share InfoForm's code, the last one ends up
                        ' selected, and FormatRecent tracks the same index.
                        If FormatWIN3(FormatCnt) = InfoForm Then
                            CboFormat.SelectedIndex = FormatCnt
                            fExist = True
                        End If

                        If InfoForm = FormatWIN3(FormatCnt) Then FormatRecent = FormatCnt

                        FormatCnt = FormatCnt + 1

                    End If

                End If

            Catch ex As Exception

            End Try

        Next

        '   InfoForm not found  -> select

        If Not fExist Then
            ' With no match for InfoForm, FormatRecent is still 0, so the first listed culture is
            ' selected and CmdFormat stays visible for the user to apply it.
            CboFormat.SelectedIndex = FormatRecent
        End If

        ' Visibility is set after the selections, so it overrides whatever
        ' CboFormat_SelectedIndexChanged did when SelectedIndex was assigned.
        LbFormat.Visible = True
        CboFormat.Visible = True
        CmdFormat.Visible = Not fExist

    End Sub

#End Region


#Region " Steuergeraete-ID "

    ''' <summary>
    ''' Changes the ID of the device selected in CboDevice. CAN_search is indexed by SelectedIndex +
    ''' 1, so list entry 0 is search entry 1. The current ID seeds the sInput screen, limited to
    ''' 1..255, and only an accepted, changed value is sent through Peak_ChangeID. On success,
    ''' Device_ID and tmpDevice_ID take the new value and the form waits before Show_CANID redraws
    ''' the page. Because of On Error Resume Next, a failing step is skipped rather than stopping
    ''' the handler.
    ''' </summary>
    Private Sub CmdID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdID.Click

        '   ID range from 1 to 255

        Dim newID As Integer
        Dim tmpID As Integer
        Dim uniqueID As Integer

        On Error Resume Next

        '   get ID

        uniqueID = CAN_search(CboDevice.SelectedIndex + 1).uniqueID
        tmpID = uniqueID

        '   load screen for ID

        sInput.header = xInfo(311)
        sInput.check = True
        sInput.range_min = 1
        sInput.range_max = 255
        sInput.value = tmpID
        sInput.isNew = False

        Menu_Branch(1040)

        ' isNew is set to False before Menu_Branch(1040), so it is True only if the input screen
        ' accepted a value.
        If sInput.isNew Then

            '   newID is directly used

            newID = CInt(sInput.value)

            If newID <> tmpID Then

                If Peak_ChangeID(newID, CboDevice.SelectedIndex + 1) Then

                    Device_ID = newID
                    tmpDevice_ID = newID

                    '   timeout - TELTEFEN needs some time to reinitialize

                    Dim rTimeout As Long
                    ' rTimeout is compared with Now.Ticks, so RealTime(2) serves as a tick-count
                    ' deadline. The loop pumps messages with DoEvents until that deadline passes,
                    ' keeping the window responsive while PicWait is shown.
                    rTimeout = RealTime(2)

                    PicWait.Visible = True
                    PicWait.Refresh()

                    Do
                        Application.DoEvents()
                    Loop While rTimeout > Now.Ticks

                    Show_CANID()

                Else

                    MsgBox(xInfo(124), MsgBoxStyle.Information)

                End If

            End If

        End If

    End Sub

#End Region


#Region " Setup and Driver Navigator "

    '   Refresh_Panels

    Private Sub Refresh_Panels(ByVal ix As Int16)

        '   Deactivate all MDIChildPanels
        On Error Resume Next

        ' All ten panels are hidden first, then the one for ix 1 to 10 is shown; any other ix
        ' leaves every panel hidden. In tab mode, every tab button is shown except CmdDriver and
        ' CmdCAN for a simulated setup, and the button for ix is coloured TabIsSel. In wizard
        ' mode, only the current page's button is shown.
        PnlSetup1.Visible = False
        PnlSetup2.Visible = False
        PnlSetup3.Visible = False
        PnlSetup4.Visible = False
        PnlSetup5.Visible = False
        PnlSetup6.Visible = False
        PnlDriver.Visible = False
        PnlCANID.Visible = False
        PnlUsers.Visible = False
        PnlRights.Visible = False

        Select Case ix

            Case 1
                PnlSetup1.Visible = True
                PnlSetup1.BringToFront()
            Case 2
                PnlSetup2.Visible = True
                PnlSetup2.BringToFront()
            Case 3
                PnlSetup3.Visible = True
                PnlSetup3.BringToFront()
            Case 4
                PnlSetup4.Visible = True
                PnlSetup4.BringToFront()
            Case 5
                PnlSetup5.Visible = True
                PnlSetup5.BringToFront()
            Case 6
                PnlSetup6.Visible = True
                PnlSetup6.BringToFront()
            Case 7
                PnlDriver.Visible = True
                PnlDriver.BringToFront()
            Case 8
                PnlCANID.Visible = True
                PnlCANID.BringToFront()
            Case 9
                PnlUsers.Visible = True
                PnlUsers.BringToFront()
            Case 10
                PnlRights.Visible = True
                PnlRights.BringToFront()
            Case Else

        End Select

        If Not step_by_step Then

            '   set Panel Button choice

            CmdSetup1.BackColor = TabUnsel
            CmdSetup2.BackColor = TabUnsel
            CmdSetup3.BackColor = TabUnsel
            CmdSetup4.BackColor = TabUnsel
            CmdSetup5.BackColor = TabUnsel
            CmdSetup6.BackColor = TabUnsel
            CmdDriver.BackColor = TabUnsel
            CmdCAN.BackColor = TabUnsel
            CmdUsers.BackColor = TabUnsel
            CmdRights.BackColor = TabUnsel

            Select Case ix

                Case 1
                    CmdSetup1.BackColor = TabIsSel
                Case 2
                    CmdSetup2.BackColor = TabIsSel
                Case 3
                    CmdSetup3.BackColor = TabIsSel
                Case 4
                    CmdSetup4.BackColor = TabIsSel
                Case 5
                    CmdSetup5.BackColor = TabIsSel
                Case 6
                    CmdSetup6.BackColor = TabIsSel
                Case 7
                    CmdDriver.BackColor = TabIsSel
                Case 8
                    CmdCAN.BackColor = TabIsSel
                Case 9
                    CmdUsers.BackColor = TabIsSel
                Case 10
                    CmdRights.BackColor = TabIsSel
                Case Else

            End Select

            '   Make all navigation-buttons visible
            '   if tmpSimulated -> No Drivers or CAN-Card-Configuration required

            CmdSetup1.Visible = True
            CmdSetup2.Visible = True
            CmdSetup3.Visible = True
            CmdSetup4.Visible = True
            CmdSetup5.Visible = True
            CmdSetup6.Visible = True
            CmdDriver.Visible = Not tmpSimulated
            CmdCAN.Visible = Not tmpSimulated
            CmdUsers.Visible = True
            CmdRights.Visible = True

        Else

            '   Make all navigation-buttons invisible

            CmdSetup1.Visible = False
            CmdSetup2.Visible = False
            CmdSetup3.Visible = False
            CmdSetup4.Visible = False
            CmdSetup5.Visible = False
            CmdSetup6.Visible = False
            CmdDriver.Visible = False
            CmdCAN.Visible = False
            CmdUsers.Visible = False
            CmdRights.Visible = False

            Select Case ix

                Case 1
                    CmdSetup1.BackColor = TabIsSel
                    CmdSetup1.Visible = True
                Case 2
                    CmdSetup2.BackColor = TabIsSel
                    CmdSetup2.Visible = True
                Case 3
                    CmdSetup3.BackColor = TabIsSel
                    CmdSetup3.Visible = True
                Case 4
                    CmdSetup4.BackColor = TabIsSel
                    CmdSetup4.Visible = True
                Case 5
                    CmdSetup5.BackColor = TabIsSel
                    CmdSetup5.Visible = True
                Case 6
                    CmdSetup6.BackColor = TabIsSel
                    CmdSetup6.Visible = True
                Case 7      '   Driver
                    CmdDriver.BackColor = TabIsSel
                    CmdDriver.Visible = True
                Case 8      '   CAN-ID
                    CmdCAN.BackColor = TabIsSel
                    CmdCAN.Visible = True
                Case 9      '   Users
                    CmdUsers.BackColor = TabIsSel
                    CmdUsers.Visible = True
                Case 10     '   Rights
                    CmdRights.BackColor = TabIsSel
                    CmdRights.Visible = True

                Case Else

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Each tab button reads and checks the current panel first and switches only if that succeeds,
    ''' so invalid input keeps the user on that panel.
    ''' </summary>
    Private Sub CmdSetup1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSetup1.Click

        If Get_and_proceed() Then Show_Setup1()

    End Sub

    Private Sub CmdSetup2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSetup2.Click

        If Get_and_proceed() Then Show_Setup2()

    End Sub

    Private Sub CmdSetup3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSetup3.Click

        If Get_and_proceed() Then Show_Setup3()

    End Sub

    Private Sub CmdSetup4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSetup4.Click

        If Get_and_proceed() Then Show_Setup4()

    End Sub

    Private Sub CmdSetup5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSetup5.Click

        If Get_and_proceed() Then Show_Setup5()

    End Sub

    Private Sub CmdSetup6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSetup6.Click

        If Get_and_proceed() Then Show_Setup6()

    End Sub

    Private Sub CmdDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDriver.Click

        If Get_and_proceed() Then Show_Driver()

    End Sub

    Private Sub CmdCAN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCAN.Click

        If Get_and_proceed() Then Show_CANID()

    End Sub

    Private Sub CmdUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUsers.Click

        If Get_and_proceed() Then Show_Users()

    End Sub

    Private Sub CmdRights_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRights.Click

        If Get_and_proceed() Then Show_Rights()

    End Sub

#End Region


#Region " Universal Handler "

    ''' <summary>
    ''' Reads back the panel numbered by myTab before any move and returns whether the move may go
    ''' ahead. Panels 0 and 7 have nothing to read and always allow it, and panel 6 is told whether
    ''' the wizard is running. A myTab outside 0..10 leaves the function at its default False, so
    ''' the move is refused.
    ''' </summary>
    Private Function Get_and_proceed() As Boolean

        Select Case myTab

            Case 0
                Get_and_proceed = True
            Case 1
                Get_and_proceed = Get_Setup1()
            Case 2
                Get_and_proceed = Get_Setup2()
            Case 3
                Get_and_proceed = Get_Setup3()
            Case 4
                Get_and_proceed = Get_Setup4()
            Case 5
                Get_and_proceed = Get_Setup5()
            Case 6
                Get_and_proceed = Get_Setup6(step_by_step)
            Case 7
                Get_and_proceed = True
            Case 8
                Get_and_proceed = Get_CAN()
            Case 9
                Get_and_proceed = Get_Users()
            Case 10
                Get_and_proceed = Get_Rights()
            Case Else

        End Select

    End Function

#End Region

End Class
