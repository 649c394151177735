' A tool window that repeatedly tests CAN communication by writing a random value to one function
' slot, reading it back and counting write errors, read errors and mismatches. Each
' background-color change of the Trigger control runs one step of a three-step cycle in
' CAN_Processing: write, then read and compare, then show the timeout count. Loading saves
' K_GBL.psw, sets it to 30 and clears the counters. Closing restores K_GBL.psw. The handlers share
' the counters, TestStep and the FormLoaded and trigger_busy flags.
Option Strict Off
Option Explicit On 

Friend Class K_COM
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared default instance. The constructor registers a new form here only while DefInstance is
    ''' building one, or when this form's type is the entry point's type.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As K_COM
    Private Shared m_InitializingDefInstance As Boolean
    Private CurrentPosition As New System.Drawing.Point
    Private MouseButton As New System.Windows.Forms.MouseButtons
    Private FormLoaded As Boolean = False
    Private trigger_busy As Boolean = False
    Private prev_psw As Integer
    Dim TestStep As Integer
    Private RndNum, prevRndNum As Short
    Private ReadCycles As Integer
    Private WriteCycles As Integer
    Private Rcom As Integer
    Private Wcom As Integer
    Private Rfail As Integer
    Private TimeoutCnt As Integer
    Private comFUN As Short = &H3031 ' "01"

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' Any failure while reading the entry point is swallowed, so the form is then
                    ' simply not registered.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As K_COM
        Get
            ' A disposed default instance is replaced by a new one, so DefInstance never hands
            ' back a closed form.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New K_COM()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As K_COM)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub K_COM_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        Me.Top = K_USER.MainTop
        Me.Left = ALL_GBL.MainRight - Me.Width

        Me.BackColor = ALL_GBL.cToolFormD

        ALL_GBL.Init_Panel_Color(PnlMe, ALL_GBL.cToolMe, ALL_GBL.cToolMeEnd, 4)
        ALL_GBL.Init_Panel_Color(PnlCmd, ALL_GBL.cToolCmds, ALL_GBL.cToolMe, 6)
        ALL_GBL.Make_transparent(ComIcon)


        ToolTip1.SetToolTip(Cmd_reset, xInfo(447))
        ToolTip1.SetToolTip(ComIcon, xInfo(318))

        ' Kept so FormClosing can put the previous value back.
        prev_psw = K_GBL.psw
        K_GBL.psw = 30

        ' Clears the counters and labels, so every opening starts from zero.
        Cmd_reset_Click(Cmd_reset, New System.EventArgs())

        ' For example, lSel = 3 and mSel = 2 give miSel = 19, the target passed to SendFunTask and
        ' ReadFunTask.
        miSel = lSel + 8 * mSel
        trigger_busy = False
        ' Stays False until Activated or Shown, so trigger ticks are ignored until the form is on
        ' screen.
        FormLoaded = False
    End Sub

    Private Sub K_COM_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated, MyBase.Shown
        ' Activated fires again each time the form regains focus. Only the first call counts.
        If FormLoaded Then Exit Sub ' do not reload
        FormLoaded = True

    End Sub

    Private Sub K_COM_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        FormLoaded = False

        K_GBL.psw = prev_psw

        TestStep = 0

    End Sub

    Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
        Select Case kea.KeyCode
            Case System.Windows.Forms.Keys.Escape
                Me.Close()
            Case System.Windows.Forms.Keys.Return
                Cmd_reset_Click(Cmd_reset, New System.EventArgs)
        End Select
    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        FormLoaded = False
        Me.Close()
    End Sub

    Private Sub Cmd_reset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_reset.Click
        CAN.timeoutCnt = 0
        TestStep = 0
        WriteCycles = 0
        ReadCycles = 0
        Wcom = 0
        Rcom = 0
        Rfail = 0
        Lb_is.Text = ""
        Lb_is.Visible = False
        Lb_should.Text = ""
        Lb_should.Visible = False
    End Sub

    ''' <summary>
    ''' Ticks that arrive while a previous tick is still running are dropped instead of nesting.
    ''' </summary>
    Private Sub Trigger_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trigger.BackColorChanged
        If FormLoaded = False Then Exit Sub
        If trigger_busy = True Then Exit Sub
        trigger_busy = True
        On Error Resume Next
        If commState = K_CAN_MODULE_INTERFACE.SENDING_READING_CYCLE Or commState = K_CAN_MODULE_INTERFACE.WAITING Then
            CAN_Processing()

            ' Starting from 0, three ticks in a row with comm <> 1 make commCnt 1, 2, then 3. That
            ' third tick resets commCnt to 1, restarts the write step and shows the icon. One tick
            ' with comm = 1 clears the count and hides the icon.
            If comm <> 1 Then
                commCnt = commCnt + 1
                If commCnt > 2 Then
                    commCnt = 1
                    TestStep = 0 ' do busy # 0 again
                    ComIcon.Visible = True
                End If
            Else
                commCnt = 0
                ComIcon.Visible = False
            End If
        End If
        trigger_busy = False
    End Sub

    Private Sub CAN_Processing()
        On Error Resume Next
        Select Case TestStep
            Case 0
                prevRndNum = RndNum
                ' Rnd() lies in [0, 1), so the value falls between -15000 and 15000 before it is
                ' stored as a Short.
                RndNum = 30000 * Rnd() - 15000
                WriteCycles = WriteCycles + 1
                SendFunTask(miSel, comFUN, RndNum)

                ' If the send is not acknowledged, TestStep stays 0, so the next tick sends a
                ' fresh random value.
                If comm <> K_CAN_MODULE_INTERFACE.OK_FOR_RECEPTION_ACKNOWLEDGMENT Then
                    Wcom = Wcom + 1
                Else
                    TestStep = TestStep + 1
                End If
            Case 1
                ReadCycles = ReadCycles + 1
                ReadFunTask(miSel, comFUN)
                ' If the read is not acknowledged, TestStep stays 1 and the same value is read
                ' again on the next tick.
                If comm <> K_CAN_MODULE_INTERFACE.OK_FOR_RECEPTION_ACKNOWLEDGMENT Then
                    Rcom = Rcom + 1
                Else
                    ' On a mismatch, the value read and the value expected are both shown as hex.
                    ' The step still advances, so each value is compared only once.
                    If comInt32 <> RndNum Then
                        Rfail = Rfail + 1
                        Lb_is.Text = Stuff(comHx, 8)
                        Lb_is.Visible = True
                        Lb_should.Text = Stuff(Hex(RndNum), 8)
                        Lb_should.Visible = True

                    End If
                    TestStep = TestStep + 1
                End If
            Case 2
                ' This step only shows the timeout count and then returns to the write step.
                LbTimeout.Text = CAN.timeoutCnt
                TestStep = 0 ' do busy # 0 again
        End Select

        ' The labels are refreshed on every tick, whatever step ran.
        Lb_write.Text = WriteCycles
        Lb_wfail.Text = Wcom
        Lb_read.Text = ReadCycles
        Lb_rfail.Text = Rcom


        Lb_failures.Text = Rfail
    End Sub

    Private Sub pnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        ' MouseDown stores where the panel was grabbed. MouseMove then places the form so that
        ' point follows the cursor. For example, a grab at (10, 5) with the cursor at (300, 200)
        ' sets Left = 290 and Top = 195.
        If movable = False Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub pnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If movable = False Then Exit Sub
        Select Case MouseButton
            Case Windows.Forms.MouseButtons.Left
                Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
            Case Windows.Forms.MouseButtons.None
                Exit Sub
        End Select
    End Sub

    Private Sub pnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If movable = False Then Exit Sub
        ' Clearing the button stops MouseMove from moving the form until the next press.
        MouseButton = Windows.Forms.MouseButtons.None
    End Sub

    Private Sub cmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        ' Swaps to the hover image while the pointer is over the exit button. MouseLeave restores
        ' image 0.
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub cmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

End Class
