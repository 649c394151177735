Option Strict Off
Option Explicit On

Friend Class K_TRTOOL
    Inherits System.Windows.Forms.Form

    Dim CurrentPosition As Point
    Dim MouseButton As MouseButtons = MouseButtons.None
    Dim prev_psw As Integer
    Dim FormLoaded As Boolean = False
    Dim TrModified As Boolean = False
    ' Name parts of the destination file TELTEFEN8u<TrEnglish>_<TrWIN3>.txt; TrNative is its aLanguage.
    Dim TrEnglish As String = ""
    Dim TrNative As String = ""
    Dim TrWIN3 As String = ""
    Dim TrCultures As New List(Of CultureInfo)

    ''' <summary>
    ''' TrFunction comes from K_SETT: cTrEdit and cTrAdd edit the InfoWIN3 language against English
    ''' (cTrAdd lists only its missing terms); cTrNew starts a new language from the source and
    ''' template K_SETT has loaded into xLangSrc and xLangDst.
    ''' </summary>
    Private Sub K_TRTOOL_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Dim id As Integer

        prev_psw = psw
        psw = psw_trtool
        FormLoaded = False
        Me.Top = MainTop
        Me.Left = MainRight - Me.Width
        Me.BackColor = cSettForm
        Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4)

        CmdSave.Text = xInfo(457)       ' save file
        LbLanguage.Text = xInfo(547)    ' New language
        TrKey.HeaderText = ""
        If TrFunction = cTrNew Then
            LbMe.Text = xInfo(556) & "  -  " & xInfo(546)   ' Translation Tool - New translation
            TrEnglish = ""
            TrNative = ""
            TrWIN3 = ""
            TrSrc.HeaderText = myTrans(Get_ID(InfoWIN3)).Language
            TrDst.HeaderText = xInfo(547)
            Init_Cultures()
        Else
            LbMe.Text = xInfo(556) & "  -  " & xInfo(540)   ' Translation Tool - Edit translation
            id = Get_ID(InfoWIN3)
            TrEnglish = myTrans(id).English
            TrNative = myTrans(id).Language
            TrWIN3 = myTrans(id).FileWIN3
            Default_English(xLangSrc)
            Translate_LangDst(TrWIN3)
            TrSrc.HeaderText = "English"
            TrDst.HeaderText = TrNative
            LbLanguage.Visible = False
            CboCulture.Visible = False
        End If
        Init_FgTr()
        LbFile.Text = Tr_Filename()
        TrModified = False
        FormLoaded = True
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
        Select Case kea.KeyCode
            Case Keys.Escape
                If Not FgTr.IsCurrentCellInEditMode Then Me.Close()
        End Select
    End Sub

    Private Sub K_TRTOOL_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        FormLoaded = False
        psw = prev_psw
    End Sub

    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Function Tr_Filename() As String
        If TrWIN3 = "" Then Return ""
        Return "TELTEFEN8u" & TrEnglish & "_" & TrWIN3 & ".txt"
    End Function

    ''' <summary>
    ''' One row per key (Tag = xKey index). The header keys aEnglish and aWIN3 name the file and stay
    ''' read-only; terms the language lacks are shown yellow.
    ''' </summary>
    Private Sub Init_FgTr()
        Dim rr As Integer
        Dim nKeys As Integer = [Enum].GetNames(GetType(xKey)).Length
        With FgTr
            .SuspendLayout()
            .Rows.Clear()
            For ii As Integer = 0 To nKeys - 1
                If TrFunction = cTrAdd And Not NewTermDst(ii) Then Continue For
                rr = .Rows.Add([Enum].GetName(GetType(xKey), ii).Substring(1), xLangSrc(ii), xLangDst(ii))
                .Rows(rr).Tag = ii
                If ii = xKey.xaEnglish Or ii = xKey.xaWIN3 Then .Rows(rr).ReadOnly = True
                If TrFunction <> cTrNew And NewTermDst(ii) Then .Rows(rr).Cells(2).Style.BackColor = Color.LightYellow
            Next
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Lists the specific cultures whose three-letter Windows code has no translation yet.
    ''' </summary>
    Private Sub Init_Cultures()
        Dim known As New List(Of String)
        For ii As Integer = 0 To TransFiles - 1
            known.Add(myTrans(ii).FileWIN3)
        Next
        TrCultures.Clear()
        For Each ci As CultureInfo In CultureInfo.GetCultures(CultureTypes.SpecificCultures)
            Try
                If ci.ThreeLetterWindowsLanguageName.Length = 3 And Not known.Contains(ci.ThreeLetterWindowsLanguageName) Then
                    known.Add(ci.ThreeLetterWindowsLanguageName)
                    TrCultures.Add(ci)
                End If
            Catch ex As Exception
            End Try
        Next
        TrCultures.Sort(Function(a, b) String.Compare(a.DisplayName, b.DisplayName))
        CboCulture.Items.Clear()
        For Each ci As CultureInfo In TrCultures
            CboCulture.Items.Add(ci.DisplayName & "   (" & ci.ThreeLetterWindowsLanguageName & ")")
        Next
    End Sub

    Private Sub CboCulture_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCulture.SelectedIndexChanged
        Dim ci As CultureInfo
        If Not FormLoaded Or CboCulture.SelectedIndex < 0 Then Exit Sub
        ci = TrCultures(CboCulture.SelectedIndex)
        ' The English name of the language becomes the file name part, e.g. "German" from de-CH.
        TrEnglish = ci.EnglishName
        If Not ci.Parent.Equals(CultureInfo.InvariantCulture) Then TrEnglish = ci.Parent.EnglishName
        If TrEnglish.Contains("(") Then TrEnglish = TrEnglish.Substring(0, TrEnglish.IndexOf("("))
        TrEnglish = Replace(Replace(Replace(TrEnglish.Trim, " ", ""), "_", ""), "-", "")
        TrNative = ci.NativeName
        TrWIN3 = ci.ThreeLetterWindowsLanguageName
        TrDst.HeaderText = TrNative
        For Each row As DataGridViewRow In FgTr.Rows
            Select Case row.Tag
                Case xKey.xaEnglish : row.Cells(2).Value = TrEnglish
                Case xKey.xaLanguage : row.Cells(2).Value = TrNative
                Case xKey.xaWIN3 : row.Cells(2).Value = TrWIN3
            End Select
        Next
        LbFile.Text = Tr_Filename()
    End Sub

    Private Sub FgTr_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles FgTr.CellValueChanged
        If FormLoaded Then TrModified = True
    End Sub

    Private Sub CmdSave_Click(sender As Object, e As EventArgs) Handles CmdSave.Click
        If Not FormLoaded Then Exit Sub
        FgTr.EndEdit()
        If TrFunction = cTrEdit And Not TrModified Then
            MsgBox(xInfo(549), MsgBoxStyle.Information)     ' No changes found
            Exit Sub
        End If
        If TrWIN3 = "" Then
            MsgBox(xInfo(547), MsgBoxStyle.Exclamation)     ' New language
            Exit Sub
        End If
        If MsgBox(xInfo(558) & vbCrLf & myPath & Tr_Filename(), MsgBoxStyle.Question Or MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        If Save_Translation() Then
            If TrFunction = cTrNew Then
                MsgBox(xInfo(553) & vbCrLf & xInfo(540), MsgBoxStyle.Information)   ' New language is ready. For corrections: Edit translation
            Else
                MsgBox(Tr_Filename() & "   " & xInfo(554), MsgBoxStyle.Information)
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes every key as "{key}" Tab text in UTF-16, the form Translate_Info reads, adds a new
    ''' language to myTrans and reloads xInfo. An empty text stops the save at its row.
    ''' </summary>
    Friend Function Save_Translation() As Boolean
        Dim txt As String
        Dim id As Integer
        Dim nKeys As Integer = [Enum].GetNames(GetType(xKey)).Length

        Save_Translation = False
        FgTr.EndEdit()
        For Each row As DataGridViewRow In FgTr.Rows
            txt = (Replace(Replace(row.Cells(2).Value & "", vbCr, " "), vbLf, " ") & "").Trim
            If txt = "" Then
                MsgBox(xInfo(542) & "  " & CStr(row.Index + 1), MsgBoxStyle.Exclamation)   ' Empty field on row
                FgTr.CurrentCell = row.Cells(2)
                Exit Function
            End If
            xLangDst(row.Tag) = txt
        Next
        TrNative = xLangDst(xKey.xaLanguage)

        Try
            Using w As New StreamWriter(myPath & Tr_Filename(), False, System.Text.Encoding.Unicode)
                For ii As Integer = 0 To nKeys - 1
                    w.WriteLine("{" & [Enum].GetName(GetType(xKey), ii).Substring(1) & "}" & vbTab & xLangDst(ii))
                Next
            End Using
        Catch ex As Exception
            Error_Message(xInfo(188) & vbCrLf & myPath & Tr_Filename())     ' File error
            Exit Function
        End Try

        id = -1
        For ii As Integer = 0 To TransFiles - 1
            If myTrans(ii).FileWIN3 = TrWIN3 Then id = ii
        Next
        If id < 0 And TransFiles < TransMax Then
            id = TransFiles
            myTrans(id).English = TrEnglish
            myTrans(id).FileWIN3 = TrWIN3
            TransFiles += 1
            User_modified = True
        End If
        If id >= 0 Then
            myTrans(id).Language = TrNative
            myTrans(id).User = 1
        End If

        Translate_Info(TrWIN3)
        RefreshTranslation = True
        TrModified = False
        Save_Translation = True
    End Function

    Private Sub PnlMe_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PnlMe.MouseDown
        If Not movable Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub PnlMe_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PnlMe.MouseMove
        If Not movable Then Exit Sub
        If MouseButton = MouseButtons.Left Then
            Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
            Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
        End If
    End Sub

    Private Sub PnlMe_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PnlMe.MouseUp
        MouseButton = MouseButtons.None
    End Sub

End Class
