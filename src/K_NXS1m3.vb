Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
Friend Class K_NXS1m3
	Inherits System.Windows.Forms.Form
    Dim CurrentPosition As System.Drawing.Point = New Point
    Dim MouseButton As Windows.Forms.MouseButtons = MouseButtons.None

    Private prev_psw As Integer
    Private mi As Integer
    Private tmp_Pex_Tu As Boolean
    Private tmp_Pex_Pu As Boolean
    Private tmp_dPdt_Pu As Boolean
    Private FormLoaded As Boolean = False

	Private Sub K_NXS1m3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		FormLoaded = False
		' psw is replaced while the dialog is open and restored from this copy in FormClosing.
		prev_psw = psw
        psw = 140
        mi = 80
        Me.Top = K_USER.MainTop
        ' This aligns the dialog's right edge with MainRight.
        Me.Left = MainRight - Me.Width
        Me.BackColor = cSettForm

        ' set form color ...
        Init_Panel_Color(PnlMe, cNextCmds, cNextCmdh, 4)
        Init_Panel_Color(PnlCmd, cNextCmds, cNextCmdh, 7)

        LbMe.Text = xInfo(477)
        LbCorrPu.Text = xInfo(13) & "  " & xInfo(647)

        ChkdPdt_Pu.Text = xInfo(126)
        ChkPex_Pu.Text = xInfo(360)

        LbCorrTu.Text = xInfo(586)
        ChkPex_Tu.Text = xInfo(361)

        ToolTip1.SetToolTip(CmdOK, xInfo(459))
        ToolTip1.SetToolTip(CmdDefault, xInfo(119))

        ' actual settings
        Call CopyToTmp()
        ' write actual settings to screen
        Call ShowSettings(False)

        FormLoaded = True
	End Sub

	Private Sub K_NXS1m3_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

		' CheckSettings also reloads the tmp fields from the checkboxes. It is True when any box
		' differs from K_USER, and only then is the user asked; answering No cancels the close and
		' keeps the dialog open.
		If CheckSettings() Then
			If MsgBox(xInfo(481), MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
				e.Cancel = True
				Exit Sub
			End If
		End If
		FormLoaded = False
		psw = prev_psw
	End Sub

	''' <summary>
	''' WriteSettings copies the tmp values into K_USER, so the check in FormClosing then finds no
	''' difference and closes without asking.
	''' </summary>
	Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
		If CheckSettings() Then
			WriteSettings()
		End If
		Me.Close()
	End Sub

	Private Sub CmdDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdDefault.Click
		If All_MsgBox(xInfo(119), MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "TELTEFEN 8.0") = MsgBoxResult.Ok Then
			' Defaults only change the tmp fields and the checkboxes, not K_USER. They are kept
			' only through OK; otherwise closing asks before discarding them.
			tmp_Pex_Tu = True
			tmp_Pex_Pu = True
			tmp_dPdt_Pu = True
			ShowSettings(False)
		End If
	End Sub

	''' <summary>
	''' KeyPreview is True, so Escape reaches the form even when a checkbox has focus. Me.Close goes
	''' through FormClosing and gets the same unsaved-changes prompt.
	''' </summary>
	Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
		' allow to close the form with the Escape key
		' if user uses RETURN key, the focussed command button or control will work!
		Dim KeyCode As Integer = kea.KeyCode
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Escape
				Me.Close()
		End Select
	End Sub

	Private Sub CopyToTmp()
		tmp_Pex_Tu = uPex_Tu
		tmp_Pex_Pu = uPex_Pu
		tmp_dPdt_Pu = udPdt_Pu
	End Sub

	Private Function CheckSettings() As Boolean
		Dim tmpSetting As Boolean
		Dim Changed As Boolean = False

		' This refreshes the tmp fields as a side effect. WriteSettings relies on it, so it must
		' run before any write.
		tmp_Pex_Tu = ChkPex_Tu.Checked
		tmp_Pex_Pu = ChkPex_Pu.Checked
		tmp_dPdt_Pu = ChkdPdt_Pu.Checked

        If K_USER.uPex_Tu <> tmp_Pex_Tu Then
			Changed = True
		End If

        If K_USER.uPex_Pu <> tmp_Pex_Pu Then
			Changed = True
		End If

        If K_USER.udPdt_Pu <> tmp_dPdt_Pu Then
			Changed = True
		End If

		tmpSetting = Changed


		CheckSettings = tmpSetting

	End Function

	''' <summary>
	''' Only the tmp fields are stored, so CheckSettings must have run first or the stored values
	''' would not reflect the checkboxes.
	''' </summary>
	Private Sub WriteSettings()
        K_USER.User_modified = True
        K_USER.uPex_Tu = tmp_Pex_Tu
        K_USER.uPex_Pu = tmp_Pex_Pu
        K_USER.udPdt_Pu = tmp_dPdt_Pu
	End Sub

	''' <summary>
	''' When LabelsOnly is True the checkboxes are left untouched.
	''' </summary>
	Private Sub ShowSettings(ByVal LabelsOnly As Boolean)
		If Not LabelsOnly Then
			ChkPex_Tu.Checked = tmp_Pex_Tu
			ChkPex_Pu.Checked = tmp_Pex_Pu
			ChkdPdt_Pu.Checked = tmp_dPdt_Pu
		End If

	End Sub

	Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
		Me.Close()
	End Sub

    Private Sub CmdExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        ' Image 1 is shown while hovering and image 0 otherwise.
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

    ''' <summary>
    ''' This remembers where the title panel was grabbed, relative to the panel.
    ''' </summary>
    Private Sub pnlMe_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        If movable Then
            MouseButton = e.Button
            CurrentPosition.X = e.X
            CurrentPosition.Y = e.Y
        End If
    End Sub

    Private Sub pnlMe_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If movable Then
            Select Case MouseButton
                Case MouseButtons.Left
                    ' The grab point stays under the cursor. A grab at (30, 10) with the cursor at
                    ' (500, 200) puts the form at Left 470, Top 190.
                    Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                    Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
                Case MouseButtons.None
                    Exit Sub
            End Select
        End If
    End Sub

    Private Sub pnlMe_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If movable Then
            MouseButton = MouseButtons.None
        End If
    End Sub
End Class
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
