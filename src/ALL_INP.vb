' Lets the user edit one numeric value held in the shared sInput record. On load the dialog places
' itself, shows the header and optional allowed range, and fills in the current value. OK parses
' the text and checks the range. It writes the value back only if it changed, setting isNew so the
' caller can tell. The global psw is saved on load and restored on close, and next_branch is reset
' on close. When movable is set, the form can be dragged by its panel.
Option Strict Off
Option Explicit On
Friend Class ALL_INP
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cursor offset inside PnlMe at mouse-down, kept so the grab point stays under the cursor
    ''' while dragging.
    ''' </summary>
    Private CurrentPosition As Point = New Point
    Private MouseButton As MouseButtons = Windows.Forms.MouseButtons.None
    ''' <summary>
    ''' psw as it was before this dialog loaded; FormClosing puts it back.
    ''' </summary>
    Private prev_psw As Integer

    Public Sub New()
        MyBase.New()
        ' The first instance becomes the default one if DefInstance is creating it or if this form
        ' is the program's start-up type.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As ALL_INP
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As ALL_INP
        Get
            ' A disposed default instance is replaced, so DefInstance never returns a closed form.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ALL_INP()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As ALL_INP)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub All_INP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        prev_psw = psw
        psw = 1040
        ' The saved position is used only when both coordinates are positive; for example, top 0
        ' with left 200 falls back to centring on the parent.
        If sInput.top > 0 And sInput.left > 0 Then
            Me.StartPosition = Windows.Forms.FormStartPosition.Manual
            Me.Top = sInput.top
            Me.Left = sInput.left
        Else
            Me.StartPosition = Windows.Forms.FormStartPosition.CenterParent
        End If

        ToolTip1.SetToolTip(CmdClear, xInfo(43))
        Me.BackColor = cSettForm
        LbMe.Text = sInput.header
        If sInput.check = True Then
            LbRange.Text = xInfo(433) & " = " & ShowNumber(sInput.range_min) & " ... " & ShowNumber(sInput.range_max)
        End If
        ' A zero value shows as an empty box. A non-zero value is fully selected so typing
        ' replaces it.
        If sInput.value = 0 Then
            TxtInput.Text = ""
        Else
            TxtInput.Text = ShowNumber(sInput.value)
            TxtInput.SelectionStart = 0
            TxtInput.SelectionLength = TxtInput.Text.Length
        End If
        ' Cleared on each open, so it reports only whether this session changed the value.
        sInput.isNew = False

    End Sub

    Private Sub MyBase_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TxtInput.Focus()
    End Sub

    Private Sub All_INP_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        next_branch = 0
        psw = prev_psw
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal kea As KeyEventArgs)
        ' Enter acts like OK, Escape closes without writing back, and any other key returns focus
        ' to the input box.
        Select Case kea.KeyCode
            Case Keys.Enter '13
                Call CmdOK_Click(CmdOk, New System.EventArgs())
            Case Keys.Escape ' 27
                Me.Close()
            Case Else
                TxtInput.Focus()
        End Select

    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOk.Click
        Dim konst As Double

        konst = GetNumber(TxtInput.Text)
        ' The range has 0.01 of slack on each side: with min 1 and max 10, 0.995 and 10.005 pass
        ' but 0.98 shows the message and the dialog stays open.
        If (sInput.check = True) AndAlso ((konst < sInput.range_min - 0.01) Or (konst > sInput.range_max + 0.01)) Then
            MsgBox(xInfo(432), MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Confirming an unchanged number closes the dialog with isNew still False.
        If sInput.value <> konst Then
            sInput.value = konst
            sInput.isNew = True
        End If
        Me.Close()

    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub PnlMe_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        If Not movable Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub PnlMe_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If Not movable Then Exit Sub
        Select Case MouseButton
            Case MouseButtons.Left
                ' Form position is the screen cursor minus the grab offset: grabbed at (30,10)
                ' with the cursor at (500,300) gives Left 470, Top 290.
                Me.Top = Cursor.Position.Y - CurrentPosition.Y
                Me.Left = Cursor.Position.X - CurrentPosition.X
            Case MouseButtons.None
                Exit Sub
        End Select
    End Sub

    Private Sub PnlMe_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If Not movable Then Exit Sub
        ' Releasing the button ends the drag, so MouseMove then exits on None.
        MouseButton = Windows.Forms.MouseButtons.None
    End Sub

    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        ' Image 1 is the hover look; MouseLeave restores image 0.
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

    Private Sub CmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClear.Click
        ' Only the text is cleared; sInput is unchanged until OK is pressed.
        TxtInput.Text = ""
        TxtInput.Focus()
    End Sub

End Class
