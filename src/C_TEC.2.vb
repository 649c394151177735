' Form that builds a table of request labels, codes and lengths, fills its drop-down lists from
' it, and lets the user pick the master or one of four ports by tab and choose a setup step to
' run. Load fills the shared req_txt, req_FID and req_length arrays, creates the grids, selects
' the master tab and calls ShowIOL with IOLstep 0. CmdStart and CmdStop later change IOLstep and
' call ShowIOL again. The tab handlers only set tabsel and call ShowTab, which turns it into
' PortNo and switches the visible controls. The psw value is swapped in on load and restored on
' closing, and closing sends one more request when IOL_control is 1.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft
Partial Public Class C_TEC
    Inherits System.Windows.Forms.Form

    Private Sub C_TEC_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Errors in any step are skipped, so a missing control or a bad index does not stop the
        ' rest of the setup.
        On Error Resume Next
        ' The old psw is kept so the closing handler can put it back.
        prev_psw = psw
        psw = 330
        '---
        ll = Clay 'x-Abstand zwischen den Objekten
        mm = 10 '=5+1+4 =5 Panel-Rand + 1 Abstand + 4 mm Objekt-Breite
        ' With mm = 10 this is 80 + ll; mi is later passed as the first argument of SendFunTask on
        ' closing.
        mi = (8 * mm) + ll 'Einheiten: 1 Objekt 4mm + 1 Abstand von 1mm
        '---
        Me.Top = MainTop
        ' Right-aligns the form with MainRight; for example, MainRight 1000 and width 300 give
        ' Left 700.
        Me.Left = MainRight - Me.Width
        ToolTip1.SetToolTip(CmdRefresh, xInfo(446))
        ToolTip1.SetToolTip(ComIcon, xInfo(318))

        Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4)
        Init_Panel_Color(PnlCmd, cSettMeEnd, cSettMe, 5)
        Init_Panel_Color(PnlCmd2, cSettMeEnd, cSettMe, 4)

        Make_transparent(ComIcon)
        '--- exit button
        CmdExit.Left = PnlMe.Width - CmdExit.Width - 6 '6 = ME_RAND + KEY_RAND
        CmdExit.Visible = True
        ' Triggers stay off while the tables and grids are built, and are switched on near the end
        ' of Load.
        TriggerEnabled = False
        Dim ix As Integer
        ' Entries 0 to 3 are master requests. Each index holds the label, the function code sent
        ' and the request length, so the three arrays must stay in step.
        ix = 0
        req_txt(ix) = "FID_GET_MASTER_INFO  (GETINFO)"
        req_FID(ix) = 0
        req_length(ix) = 4
        ix = 1
        req_txt(ix) = "FID_SET_PD_INTERFACE  (SETPDI)"
        req_FID(ix) = 1
        req_length(ix) = 7
        ix = 2
        req_txt(ix) = "FID_GET_PD_INTERFACE  (GETPDI)"
        req_FID(ix) = 2
        req_length(ix) = 3
        ix = 3
        req_txt(ix) = "FID_CONTROL_STATUS  (CNTSTA)"
        req_FID(ix) = 3
        req_length(ix) = 0
        With CboMaster
            .Items.Clear()
            For ix = 0 To 3
                .Items.Add(req_txt(ix))
            Next ix
            ' The default is index 3, the control-status request.
            .SelectedIndex = 3
            .Visible = True
        End With
        '-----------------------
        ix = 4
        ' Entries 4 to 12 are port requests. From entry 6 on, the code no longer equals the index
        ' (entry 6 sends 10, entry 12 sends 27), so the code has to be taken from req_FID rather
        ' than from the list position.
        req_txt(ix) = "FID_SET_PORT_CONFIG  (SETPORTCNFPAR)"
        req_FID(ix) = 4
        req_length(ix) = 40
        ix = 5
        req_txt(ix) = "FID_GET_PORT_CONFIG  (GETPORTCNFPAR)"
        req_FID(ix) = 5
        req_length(ix) = 4
        ix = 6
        req_txt(ix) = "FID_ISDU_EXCHANGE  (ISDUREQ)"
        req_FID(ix) = 10
        req_length(ix) = 8
        ix = 7
        req_txt(ix) = "FID_ISDU_READ_ANSWER  (ISDUGET)"
        req_FID(ix) = 11
        req_length(ix) = 4
        ix = 8
        req_txt(ix) = "FID_READ_EVENT  (RDEVENT)"
        req_FID(ix) = 12
        req_length(ix) = 4
        ix = 9
        req_txt(ix) = "FID_SWITCH_PORT_POWER_OFF"
        req_FID(ix) = 13
        req_length(ix) = 4
        ix = 10
        req_txt(ix) = "FID_SWITCH_PORT_POWER_ON"
        req_FID(ix) = 14
        req_length(ix) = 4
        ix = 11
        req_txt(ix) = "FID_GET_PORT_STATUS"
        req_FID(ix) = 26
        req_length(ix) = 4
        ix = 12
        req_txt(ix) = "FID_GET_PD_IN_OUT"
        req_FID(ix) = 27
        req_length(ix) = 3

        With CboPort
            .Items.Clear()
            For ix = 4 To 12
                .Items.Add(req_txt(ix))
            Next ix
            ' List index 0 here is table entry 4, so a selected list index maps to entry
            ' SelectedIndex + 4.
            .SelectedIndex = 0
            .Visible = True
        End With

        ' Item order matters: CmdStart turns list index n into IOLstep n + 1, so item "1:" is step
        ' 1 and step 0 stays free for stop.
        With CboSetup
            .Items.Clear()
            .Items.Add("1:  start all services")
            .Items.Add("2:  setup PD interface")
            .Items.Add("3:  switch power on")
            .Items.Add("4:  set port configuration ")
            .Items.Add("5:  change operating mode flag")
            .Items.Add("6:  check: ready to operate?")
            .Items.Add("7:  set start to operate flag")
            .Items.Add("8:  read event, if any")
            .SelectedIndex = 0
            .Visible = True
        End With

        With CboBytes
            .Items.Clear()
            .Items.Add("  1")
            .Items.Add("  2")
            .Items.Add("  4")
            .SelectedIndex = 0
            .Visible = True
        End With
        iRowMax = 2

        ' The grids are created before ShowTab, because ShowTab clears their cells.
        Call New_Request_Grid()
        Call New_Response_Grid()
        Call New_CNTSTA_Grid()

        '------------------------------------

        tabsel = "tMaster"
        Call ShowTab()


        CboMaster.Visible = True
        CboPort.Visible = False
        PnlISDU.Visible = False
        OptHex.Checked = True
        ChkLVA.Checked = True
        ChkLVB.Checked = True
        ChkPXA.Checked = True
        ChkPXB.Checked = True
        '---------------------
        IOL_control = 0
        TriggerEnabled = True
        TriggerBusy = False
        ' trigger_time takes the current tick count, so timing starts from the end of Load.
        trigger_time = Now.Ticks
        '---------------------
        IOLstep = 0
        ' With IOLstep 0, ShowIOL shows the idle state until CmdStart picks a step.
        Call ShowIOL()
        '--- zurück zum Hauptprogramm:
        comm = 1
        '---
        FormLoaded = True
    End Sub

    Private Sub C_TORDAVEX_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '-----------------------------------
        If IOL_control = 1 Then
            ' Sent only when IOL_control is 1, with mi as the first argument, before FormLoaded is
            ' cleared.
            Call SendFunTask(mi, 5453, CUShort(0)) 'FID_SWITCH_PORT_POWER_OFF
        End If

        FormLoaded = False
        '---
        psw = prev_psw
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal kea As KeyEventArgs)
        ' Escape closes the form by the same path as the exit button, so the closing handler still
        ' runs. Enter is matched and ignored, and other keys fall through with no action.
        Select Case kea.KeyCode
            Case Keys.Escape : Me.Close()
            Case Keys.Enter 'ENTER: kein Beep
        End Select
    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click
        Me.Close() 'Programmende
    End Sub

    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.MouseEnter
        ' Image 1 is the hover image and image 0 the normal one.
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

    Private Sub CmdStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdStart.Click
        ' The first list item (index 0) gives step 1.
        IOLstep = CboSetup.SelectedIndex + 1
        Call ShowIOL()
    End Sub

    Private Sub CmdStop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdStop.Click
        ' Step 0 is the same idle value that Load starts with.
        IOLstep = 0
        Call ShowIOL()
    End Sub

    Private Sub TabMaster_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabMaster.Click
        tabsel = "tMaster"
        Call ShowTab()
        '--- 
    End Sub
    Private Sub TabLVA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabLVA.Click
        tabsel = "tLVA"
        Call ShowTab()
        '--- 
    End Sub
    Private Sub TabLVB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabLVB.Click
        tabsel = "tLVB"
        Call ShowTab()
        '--- 
    End Sub
    Private Sub TabPXA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabPXA.Click
        tabsel = "tPXA"
        Call ShowTab()
        '--- 
    End Sub
    Private Sub TabPXB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabPXB.Click
        tabsel = "tPXB"
        Call ShowTab()
        '--- 
    End Sub
    Private Sub ShowTab()
        On Error Resume Next
        Dim i As Integer
        ' The chosen tab gets TabIsSel, the others TabUnsel, and PortNo is set: master &HFF, LVA
        ' 2, LVB 0, PXA 1, PXB 3. A tabsel with no matching case leaves the colours and PortNo
        ' unchanged.
        Select Case tabsel
            Case "tMaster" : TabMaster.BackColor = TabIsSel : TabLVA.BackColor = TabUnsel : TabLVB.BackColor = TabUnsel : TabPXA.BackColor = TabUnsel : TabPXB.BackColor = TabUnsel : PortNo = &HFF
            Case "tLVA" : TabMaster.BackColor = TabUnsel : TabLVA.BackColor = TabIsSel : TabLVB.BackColor = TabUnsel : TabPXA.BackColor = TabUnsel : TabPXB.BackColor = TabUnsel : PortNo = 2
            Case "tLVB" : TabMaster.BackColor = TabUnsel : TabLVA.BackColor = TabUnsel : TabLVB.BackColor = TabIsSel : TabPXA.BackColor = TabUnsel : TabPXB.BackColor = TabUnsel : PortNo = 0
            Case "tPXA" : TabMaster.BackColor = TabUnsel : TabLVA.BackColor = TabUnsel : TabLVB.BackColor = TabUnsel : TabPXA.BackColor = TabIsSel : TabPXB.BackColor = TabUnsel : PortNo = 1
            Case "tPXB" : TabMaster.BackColor = TabUnsel : TabLVA.BackColor = TabUnsel : TabLVB.BackColor = TabUnsel : TabPXA.BackColor = TabUnsel : TabPXB.BackColor = TabIsSel : PortNo = 3
        End Select
        '-----------------------------------
        If PortNo = &HFF Then 'IOLmaster
            ' &HFF selects the master view, with the master request list shown and the port list
            ' and ISDU panel hidden.
            CboMaster.Visible = True
            CboPort.Visible = False
            PnlISDU.Visible = False
        Else
            ' Any port number shows the port request list and the ISDU panel instead.
            CboMaster.Visible = False
            CboPort.Visible = True
            PnlISDU.Visible = True
        End If
        '-----------------------------------
        For i = 0 To 47
            ' Items 0 to 47 of both grids are blanked, so request and response data from the
            ' previous tab do not stay on screen.
            Call Set_fgItemString(FgReq, i, "")
            Call Set_fgItemString(FgResp, i, "")
        Next i
        '------------
    End Sub

End Class
