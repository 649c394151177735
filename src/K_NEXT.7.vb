' Drives part of the K_NEXT form's test screen from the record K_FILE_8.Ktests(ni), the panel type
' K_USER.uPnType and the input bit word K_GBL.TORDAVEX_StateIn. Show_Settings, Show_CboSource and
' the PV/PZ image routines set which controls are visible and enabled. The Show_Igniters, Show_SES
' and flap functions each light one picture pair for the active panel type and return whether the
' expected input state is present. Adjustments normalises the stored timing and pressure results
' of the record and picks the time axis length and PacketMax. Transmission_of_curves reads one
' 50-sample packet of both pressure channels and uses the cA_tz and cB_tz set by Adjustments to
' derive each channel's ignition delay.
Partial Class K_NEXT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' visi drives the visibility of the settings controls and ena their enabled state, but FsType
    ''' can override both for the check boxes and the panel.
    ''' </summary>
    Private Sub Show_Settings(ByVal visi As Boolean, ByVal ena As Boolean)
        Dim chkVisible As Boolean
        Dim autoSet As Boolean = visi And ALL_GBL.CAG_rights And K_USER.AutoSett And K_USER.uPnType = 1
        ' With commState 0 both check boxes stay hidden whatever visi is, and the user settings
        ' are forced to auto on, clean off and flagged as modified.
        If I_CAN.commState = 0 Then
            chkVisible = False
            K_USER.AutoSett = True
            K_USER.CleanSett = False
            K_USER.User_modified = True
        Else
            chkVisible = visi
        End If
        ' The panel itself still follows visi when commState is 0; only the check boxes inside it
        ' are suppressed.
        PnlSettings.Visible = visi
        ChkClean.Enabled = ena
        ChkAuto.Enabled = ena
        ' FsType 2 hides both check boxes and locks the panel whatever ena is; FsType 1 locks the
        ' panel but may still show ChkAuto; any other FsType lets ena decide.
        If K_FILE_8.Ktests(ni).FsType = 2 Then
            ChkClean.Visible = False
            ChkAuto.Visible = False
            PnlSettings.Enabled = False
            autoSet = False
        ElseIf K_FILE_8.Ktests(ni).FsType = 1 Then
            ChkClean.Visible = False
            ChkAuto.Visible = chkVisible And K_USER.uPnType = 1
            PnlSettings.Enabled = False
        Else
            ' ChkClean can appear on panel types 0 and 1, ChkAuto only on type 1.
            ChkClean.Visible = chkVisible And (K_USER.uPnType = 0 Or K_USER.uPnType = 1)
            ChkAuto.Visible = chkVisible And K_USER.uPnType = 1
            PnlSettings.Enabled = ena
        End If
        ' The inert oxygen field is offered only for CalcType 3 on panel type 1; in every other
        ' case it is hidden regardless of visi.
        If K_FILE_8.Ktests(ni).CalcType = 3 And K_USER.uPnType = 1 Then
            Lb_InertOxy.Enabled = ena
            Txt_InertOxy.Enabled = ena
            Lb_InertOxy.Visible = visi
            Txt_InertOxy.Visible = visi
        Else
            Lb_InertOxy.Visible = False
            Txt_InertOxy.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Source codes 0 to 4 each show exactly one of the five controls; any other code hides them
    ''' all and selects nothing.
    ''' </summary>
    Private Sub Show_CboSource(ByVal sSource As Short, ByVal iIE As Single)
        Dim found As Boolean = False
        IE_none.Visible = sSource = 0
        CboChem.Visible = sSource = 1
        CboCond.Visible = sSource = 2
        CboWire.Visible = sSource = 4
        IE_Perm.Visible = sSource = 3
        Dim i As Integer
        ' Each combo is searched for the first item whose Get_IE value equals iIE exactly (Single
        ' equality), so a value that matches no item falls back to a fixed default entry. Sources
        ' 0 and 3 have no list to select in.
        Select Case sSource
            Case 1
                For i = 0 To CboChem.Items.Count - 1
                    If K_SUBS.Get_IE(CboChem.Items(i).ToString()) = iIE Then
                        CboChem.SelectedIndex = i
                        found = True
                        Exit For
                    End If
                Next
                If Not found Then
                    CboChem.SelectedIndex = 0
                End If
            Case 2
                For i = 0 To CboCond.Items.Count - 1
                    If K_SUBS.Get_IE(CboCond.Items(i).ToString()) = iIE Then
                        CboCond.SelectedIndex = i
                        found = True
                        Exit For
                    End If
                Next
                If Not found Then
                    CboCond.SelectedIndex = 0
                End If
            Case 4
                For i = 0 To CboWire.Items.Count - 1
                    If K_SUBS.Get_IE(CboWire.Items(i).ToString()) = iIE Then
                        CboWire.SelectedIndex = i
                        found = True
                        Exit For
                    End If
                Next
                If Not found Then
                    ' The wire list falls back to its second entry, where the other two lists fall
                    ' back to their first.
                    CboWire.SelectedIndex = 1
                End If
        End Select
    End Sub

    Private Sub CboSource_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSource.SelectionChangeCommitted
        ' Selection events raised while FormLoaded is False are ignored, so nothing in the test
        ' record changes then.
        If Not FormLoaded Then
            Exit Sub
        End If
        Dim oldIE As Single
        Dim source As Short = K_FILE_8.Ktests(ni).IgnSource
        oldIE = K_FILE_8.Ktests(ni).IE
        ' Combo positions 2 and 4 map to swapped source codes. Picking position 2 stores source 4
        ' and shows CboWire; picking position 4 stores 2 and shows CboCond. An index outside 0 to
        ' 4 keeps the stored IgnSource.
        Select Case CboSource.SelectedIndex
            Case 0
                source = 0
            Case 1
                source = 1
            Case 2
                source = 4
            Case 4
                source = 2
            Case 3
                source = 3
        End Select
        ' The combo is matched against the IE still in the record, before it is replaced from
        ' Kproc(K_GBL.fs) below.
        Show_CboSource(source, K_FILE_8.Ktests(ni).IE)
        K_FILE_8.Ktests(ni).IgnSource = source
        ' After these lines the record's IE always equals the process IE for K_GBL.fs.
        If oldIE <> K_FILE_8.Kproc(K_GBL.fs).IE Then
            K_FILE_8.Ktests(ni).IE = K_FILE_8.Kproc(K_GBL.fs).IE
        End If
        ' CboChem text and doCalc are touched only when IE actually changed; the text is
        ' Get_IE_string with two leading spaces.
        If oldIE <> K_FILE_8.Ktests(ni).IE Then
            CboChem.Text = "  " & K_SUBS.Get_IE_string(K_FILE_8.Ktests(ni).IE)
            doCalc = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the igniter input matches what Status expects, or when no check applies,
    ''' and shows the OK or fail picture of the active panel type. Status 1 expects bit 64 high, 2
    ''' expects it low, and 3 chooses by IE.
    ''' </summary>
    Private Function Show_Igniters(ByVal Status As Integer) As Boolean
        Dim result As Boolean = True
        If K_USER.uPnType = 1 Then
            Select Case K_FILE_8.Ktests(ni).IgnSource
                Case 1
                    Lb_charged.Visible = False
                    ' The igniter check runs only while bit 1 is low; with bit 1 high both
                    ' pictures are hidden and the result stays True. Show_SES reads the same bit
                    ' 1.
                    If ALL_GBL.BitisL(1, K_GBL.TORDAVEX_StateIn) Then
                        Select Case Status
                            Case 1
                                result = ALL_GBL.BitisH(64, K_GBL.TORDAVEX_StateIn)
                                Pic_igniters_OK.Visible = result
                                Pic_igniters_fail.Visible = Not result
                            Case 2
                                result = ALL_GBL.BitisL(64, K_GBL.TORDAVEX_StateIn)
                                Pic_igniters_OK.Visible = result
                                Pic_igniters_fail.Visible = Not result
                            ' Status 3 expects bit 64 low for IE above 250 and high otherwise. IE
                            ' 300 passes only with the bit low; IE 250 passes only with it high.
                            Case 3
                                If K_FILE_8.Ktests(ni).IE > 250 Then
                                    result = ALL_GBL.BitisL(64, K_GBL.TORDAVEX_StateIn)
                                Else
                                    result = ALL_GBL.BitisH(64, K_GBL.TORDAVEX_StateIn)
                                End If
                                Pic_igniters_OK.Visible = result
                                Pic_igniters_fail.Visible = Not result
                            ' Any other Status hides both pictures and returns the default True.
                            Case Else
                                Pic_igniters_OK.Visible = False
                                Pic_igniters_fail.Visible = False
                        End Select
                    Else
                        Pic_igniters_OK.Visible = False
                        Pic_igniters_fail.Visible = False
                    End If
                ' Source 4 is judged from kxw_control instead of bit 64, and only when useEXIS is
                ' set and Status is not 0.
                Case 4
                    If useEXIS And Not (Status = 0) Then
                        ' With bit 1 high the source 4 check fails at once and all its indicators
                        ' are hidden.
                        If ALL_GBL.BitisH(1, K_GBL.TORDAVEX_StateIn) Then
                            Pic_igniters_OK.Visible = False
                            Pic_igniters_fail.Visible = False
                            Lb_charged.Visible = False
                            result = False
                        Else
                            Select Case K_GBL.kxw_control
                                Case 0
                                    Pic_igniters_OK.Visible = False
                                    Pic_igniters_fail.Visible = True
                                    Lb_charged.Visible = False
                                    result = False
                                Case 1
                                    Pic_igniters_OK.Visible = True
                                    Pic_igniters_fail.Visible = False
                                    Lb_charged.Visible = False
                                    result = True
                                ' State 2 shows the charge as a percentage and returns False until
                                ' another state is reached. Vmon 150 with Vctrl 300 gives 50 and
                                ' the label reads "50%"; CInt rounds half to even.
                                Case 2
                                    Pic_igniters_OK.Visible = False
                                    Pic_igniters_fail.Visible = False
                                    If K_GBL.kxw_Vctrl > 100 Then
                                        Dim percent As Single = 100 * K_GBL.kxw_Vmon / K_GBL.kxw_Vctrl
                                        Lb_charged.Text = CStr(CInt(percent)) & "%"
                                        Lb_charged.Visible = True
                                    Else
                                        ' With Vctrl at 100 or below no division is done and the
                                        ' label is shown with whatever text it already had.
                                        Lb_charged.Visible = True
                                    End If
                                    result = False
                                Case 3
                                    Pic_igniters_OK.Visible = True
                                    Pic_igniters_fail.Visible = False
                                    Lb_charged.Visible = False
                                    result = True
                                Case Else
                                    Pic_igniters_OK.Visible = False
                                    Pic_igniters_fail.Visible = False
                                    Lb_charged.Visible = False
                                    result = True
                            End Select
                        End If
                    Else
                        Pic_igniters_OK.Visible = False
                        Pic_igniters_fail.Visible = False
                        Lb_charged.Visible = False
                        result = True
                    End If
                ' Other igniter sources show nothing and pass.
                Case Else
                    Pic_igniters_OK.Visible = False
                    Pic_igniters_fail.Visible = False
                    Lb_charged.Visible = False
                    result = True
            End Select
        ElseIf K_USER.uPnType = 0 Then
            If ALL_GBL.BitisL(1, K_GBL.TORDAVEX_StateIn) Then
                Select Case Status
                    Case 1
                        result = ALL_GBL.BitisH(64, K_GBL.TORDAVEX_StateIn)
                        Pic310_igniters_OK.Visible = result
                        Pic310_igniters_fail.Visible = Not result
                    Case 2
                        result = ALL_GBL.BitisL(64, K_GBL.TORDAVEX_StateIn)
                        Pic310_igniters_OK.Visible = result
                        Pic310_igniters_fail.Visible = Not result
                    Case 3
                        If K_FILE_8.Ktests(ni).IE > 250 Then
                            result = ALL_GBL.BitisL(64, K_GBL.TORDAVEX_StateIn)
                        Else
                            result = ALL_GBL.BitisH(64, K_GBL.TORDAVEX_StateIn)
                        End If
                        Pic310_igniters_OK.Visible = result
                        Pic310_igniters_fail.Visible = Not result
                    Case Else
                        Pic310_igniters_OK.Visible = False
                        Pic310_igniters_fail.Visible = False
                End Select
            Else
                Pic310_igniters_OK.Visible = False
                Pic310_igniters_fail.Visible = False
            End If
        ElseIf K_USER.uPnType = 2 Then
            If ALL_GBL.BitisL(1, K_GBL.TORDAVEX_StateIn) Then
                Select Case Status
                    Case 1
                        result = ALL_GBL.BitisH(64, K_GBL.TORDAVEX_StateIn)
                        Pic1m3_igniters_OK.Visible = result
                        Pic1m3_igniters_fail.Visible = Not result
                    Case 2
                        result = ALL_GBL.BitisL(64, K_GBL.TORDAVEX_StateIn)
                        Pic1m3_igniters_OK.Visible = result
                        Pic1m3_igniters_fail.Visible = Not result
                    Case 3
                        If K_FILE_8.Ktests(ni).IE > 250 Then
                            result = ALL_GBL.BitisL(64, K_GBL.TORDAVEX_StateIn)
                        Else
                            result = ALL_GBL.BitisH(64, K_GBL.TORDAVEX_StateIn)
                        End If
                        Pic1m3_igniters_OK.Visible = result
                        Pic1m3_igniters_fail.Visible = Not result
                    Case Else
                        Pic1m3_igniters_OK.Visible = False
                        Pic1m3_igniters_fail.Visible = False
                End Select
            Else
                Pic1m3_igniters_OK.Visible = False
                Pic1m3_igniters_fail.Visible = False
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Checks bit 1 of the input word against Status on the active panel type: Status 1 returns
    ''' True when the bit is high, Status 2 when it is low. Any other Status, or a panel type other
    ''' than 0, 1 or 2, hides the pictures or leaves them alone and returns True.
    ''' </summary>
    Private Function Show_SES(ByVal Status As Integer) As Boolean
        Dim result As Boolean = True
        If K_USER.uPnType = 1 Then
            If Status = 1 Then
                result = ALL_GBL.BitisH(1, K_GBL.TORDAVEX_StateIn)
                Pic_SES_OK.Visible = Not result
                Pic_SES_open.Visible = result
            ElseIf Status = 2 Then
                result = ALL_GBL.BitisL(1, K_GBL.TORDAVEX_StateIn)
                Pic_SES_OK.Visible = result
                Pic_SES_open.Visible = Not result
            Else
                Pic_SES_OK.Visible = False
                Pic_SES_open.Visible = False
            End If
        ElseIf K_USER.uPnType = 0 Then
            If Status = 1 Then
                result = ALL_GBL.BitisH(1, K_GBL.TORDAVEX_StateIn)
                Pic310_SES_OK.Visible = Not result
                Pic310_SES_open.Visible = result
            ElseIf Status = 2 Then
                result = ALL_GBL.BitisL(1, K_GBL.TORDAVEX_StateIn)
                Pic310_SES_OK.Visible = result
                Pic310_SES_open.Visible = Not result
            Else
                Pic310_SES_OK.Visible = False
                Pic310_SES_open.Visible = False
            End If
        ElseIf K_USER.uPnType = 2 Then
            ' For panel type 2 the OK picture follows the result directly for both Status values.
            If Status = 1 Then
                result = ALL_GBL.BitisH(1, K_GBL.TORDAVEX_StateIn)
                Pic1m3_SES_OK.Visible = result
                Pic1m3_SES_fail.Visible = Not result
            ElseIf Status = 2 Then
                result = ALL_GBL.BitisL(1, K_GBL.TORDAVEX_StateIn)
                Pic1m3_SES_OK.Visible = result
                Pic1m3_SES_fail.Visible = Not result
            Else
                Pic1m3_SES_OK.Visible = False
                Pic1m3_SES_fail.Visible = False
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Bit bit_FBLEFT (16) is the left flap input. Status 1 expects it high and 2 expects it low.
    ''' Type 2 has no branch and always returns True.
    ''' </summary>
    Private Function Show_FBleft(ByVal Status As Integer) As Boolean
        ' The default True is what comes back for a Status other than 1 or 2.
        Dim result As Boolean = True
        If K_USER.uPnType = 1 Then
            ' Each Status branch also hides the pair that belongs to the other Status, so at most
            ' one pair of left flap pictures is visible.
            If Status = 1 Then
                result = ALL_GBL.BitisH(bit_FBLEFT, K_GBL.TORDAVEX_StateIn)
                Pic_left_open_OK.Visible = result
                Pic_left_closed_open.Visible = Not result
                Pic_left_closed_OK.Visible = False
                Pic_left_open_close.Visible = False
            ElseIf Status = 2 Then
                result = ALL_GBL.BitisL(bit_FBLEFT, K_GBL.TORDAVEX_StateIn)
                Pic_left_closed_OK.Visible = result
                Pic_left_open_close.Visible = Not result
                Pic_left_open_OK.Visible = False
                Pic_left_closed_open.Visible = False
            Else
                Pic_left_open_OK.Visible = False
                Pic_left_open_close.Visible = False
                Pic_left_closed_OK.Visible = False
                Pic_left_closed_open.Visible = False
            End If
        ElseIf K_USER.uPnType = 0 Then
            If Status = 1 Then
                result = ALL_GBL.BitisH(bit_FBLEFT, K_GBL.TORDAVEX_StateIn)
                Pic310_left_open_OK.Visible = result
                Pic310_left_closed_open.Visible = Not result
                Pic310_left_open_close.Visible = False
                Pic310_left_closed_OK.Visible = False
            ElseIf Status = 2 Then
                result = ALL_GBL.BitisL(bit_FBLEFT, K_GBL.TORDAVEX_StateIn)
                Pic310_left_closed_OK.Visible = result
                Pic310_left_open_close.Visible = Not result
                Pic310_left_open_OK.Visible = False
                Pic310_left_closed_open.Visible = False
            Else
                Pic310_left_open_OK.Visible = False
                Pic310_left_closed_open.Visible = False
                Pic310_left_open_close.Visible = False
                Pic310_left_closed_OK.Visible = False
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Same scheme as Show_FBleft, on the right flap bit bit_FBRIGHT (32).
    ''' </summary>
    Private Function Show_FBright(ByVal Status As Integer) As Boolean
        Dim result As Boolean = True
        If K_USER.uPnType = 1 Then
            If Status = 1 Then
                result = ALL_GBL.BitisH(bit_FBRIGHT, K_GBL.TORDAVEX_StateIn)
                Pic_right_open_OK.Visible = result
                Pic_right_closed_open.Visible = Not result
                Pic_right_closed_OK.Visible = False
                Pic_right_open_close.Visible = False
            ElseIf Status = 2 Then
                result = ALL_GBL.BitisL(bit_FBRIGHT, K_GBL.TORDAVEX_StateIn)
                Pic_right_closed_OK.Visible = result
                Pic_right_open_close.Visible = Not result
                Pic_right_open_OK.Visible = False
                Pic_right_closed_open.Visible = False
            ElseIf Status <> 0 Then
                Pic_right_open_OK.Visible = False
                Pic_right_open_close.Visible = False
                Pic_right_closed_OK.Visible = False
                Pic_right_closed_open.Visible = False
            End If
        ElseIf K_USER.uPnType = 0 Then
            If Status = 1 Then
                result = ALL_GBL.BitisH(bit_FBRIGHT, K_GBL.TORDAVEX_StateIn)
                Pic310_right_open_OK.Visible = result
                Pic310_right_closed_open.Visible = Not result
                Pic310_right_open_close.Visible = False
                Pic310_right_closed_OK.Visible = False
            ElseIf Status = 2 Then
                result = ALL_GBL.BitisL(bit_FBRIGHT, K_GBL.TORDAVEX_StateIn)
                Pic310_right_closed_OK.Visible = result
                Pic310_right_open_close.Visible = Not result
                Pic310_right_open_OK.Visible = False
                Pic310_right_closed_open.Visible = False
            ElseIf Status = 0 Then
                result = ALL_GBL.BitisH(bit_FBRIGHT, K_GBL.TORDAVEX_StateIn)
                Pic310_right_open_OK.Visible = False
                Pic310_right_open_close.Visible = result
                Pic310_right_closed_OK.Visible = False
                Pic310_right_closed_open.Visible = False
            Else
                Pic310_right_open_OK.Visible = False
                Pic310_right_closed_open.Visible = False
                Pic310_right_open_close.Visible = False
                Pic310_right_closed_OK.Visible = False
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' cmd 1 with visi shows arrow image 0 and keeps the existing LPV_function text. Otherwise
    ''' PvType picks an image and a translated text from K_TRANS.xInfo. An unknown PvType or a False
    ''' visi hides both controls.
    ''' </summary>
    Private Sub Show_PV_image(ByVal visi As Boolean, Optional ByVal PvType As Short = 0, Optional ByVal cmd As Integer = 0)
        If visi And cmd = 1 Then
            Pic_PV.Image = ImageList_Arrows.Images(0)
        ElseIf visi Then
            Select Case PvType
                Case 1
                    Pic_PV.Image = ImageList_Arrows.Images(1)
                    LPV_function.Text = K_TRANS.xInfo(576)
                Case 2
                    Pic_PV.Image = ImageList_Arrows.Images(2)
                    LPV_function.Text = K_TRANS.xInfo(9)
                Case 3
                    ' PvType 3 chooses between two images and texts by IO_remote: values 14, 15,
                    ' 16 and 18 take image 3, any other value image 4.
                    Select Case IO_remote
                        Case 14, 15, 16, 18
                            Pic_PV.Image = ImageList_Arrows.Images(3)
                            LPV_function.Text = K_TRANS.xInfo(219)
                        Case Else
                            Pic_PV.Image = ImageList_Arrows.Images(4)
                            LPV_function.Text = K_TRANS.xInfo(252)
                    End Select
                Case Else
                    visi = False
            End Select
        End If
        LPV_function.Visible = visi
        Pic_PV.Visible = visi
    End Sub

    ''' <summary>
    ''' Same scheme as Show_PV_image for the PZ controls, with only PzType 4 and 5 known. They reuse
    ''' the images and texts of PvType 2 and of the non-listed PvType 3 case.
    ''' </summary>
    Private Sub Show_PZ_image(ByVal visi As Boolean, Optional ByVal PzType As Short = 0, Optional ByVal cmd As Integer = 0)
        If visi And cmd = 1 Then
            Pic_PZ.Image = ImageList_Arrows.Images(0)
        ElseIf visi Then
            Select Case PzType
                Case 4
                    Pic_PZ.Image = ImageList_Arrows.Images(2)
                    LPZ_function.Text = K_TRANS.xInfo(9)
                Case 5
                    Pic_PZ.Image = ImageList_Arrows.Images(4)
                    LPZ_function.Text = K_TRANS.xInfo(252)
                Case Else
                    visi = False
            End Select
        End If
        LPZ_function.Visible = visi
        Pic_PZ.Visible = visi
    End Sub

    Private Sub Adjustments()
        ' On Error Resume Next makes any failing statement move on to the next one, so the later
        ' fields are still written even if an earlier assignment fails.
        On Error Resume Next
        Dim idx As Integer = ni
        ' A tvSet of 0 clears tz and the derived delay times; the checks below then see tz as 0.
        If K_FILE_8.Ktests(idx).tvSet = 0 Then
            K_FILE_8.Ktests(idx).tz = 0
            K_FILE_8.Ktests(idx).cA_tvEff = 0
            K_FILE_8.Ktests(idx).cB_tvEff = 0
            K_FILE_8.Ktests(idx).cA_td = 0
            K_FILE_8.Ktests(idx).cB_td = 0
        End If
        ' A tz beyond tmax of 2850 invalidates the whole result: all timing, peak and slope fields
        ' of both channels are cleared and Pz is reset to Pa.
        tmax = 2850
        If K_FILE_8.Ktests(idx).tz > tmax Then
            K_FILE_8.Ktests(idx).tz = 0
            K_FILE_8.Ktests(idx).cA_tvEff = 0
            K_FILE_8.Ktests(idx).cB_tvEff = 0
            K_FILE_8.Ktests(idx).cA_td = 0
            K_FILE_8.Ktests(idx).cB_td = 0
            K_FILE_8.Ktests(idx).cA_tp = 0
            K_FILE_8.Ktests(idx).cB_tp = 0
            K_FILE_8.Ktests(idx).cA_Pex = 0
            K_FILE_8.Ktests(idx).cB_Pex = 0
            K_FILE_8.Ktests(idx).cA_wpya = 0
            K_FILE_8.Ktests(idx).cB_wpya = 0
            K_FILE_8.Ktests(idx).cA_wpxa = 0
            K_FILE_8.Ktests(idx).cB_wpxa = 0
            K_FILE_8.Ktests(idx).cA_wpyb = 0
            K_FILE_8.Ktests(idx).cB_wpyb = 0
            K_FILE_8.Ktests(idx).cA_wpxb = 0
            K_FILE_8.Ktests(idx).cB_wpxb = 0
            K_FILE_8.Ktests(idx).cA_dPdta = 0
            K_FILE_8.Ktests(idx).cB_dPdta = 0
            K_FILE_8.Ktests(idx).cA_dPdtb = 0
            K_FILE_8.Ktests(idx).cB_dPdtb = 0
            K_FILE_8.Ktests(idx).cA_Pz = K_FILE_8.Ktests(idx).cA_Pa
            K_FILE_8.Ktests(idx).cB_Pz = K_FILE_8.Ktests(idx).cB_Pa
        End If
        ' A peak pressure below 0.1 counts as no peak on that channel, so its peak time, Pex, wp
        ' and dPdt values are cleared. Each channel is judged on its own.
        If K_FILE_8.Ktests(idx).cA_Pex < 0.1 Then
            K_FILE_8.Ktests(idx).cA_tp = 0
            K_FILE_8.Ktests(idx).cA_Pex = 0
            K_FILE_8.Ktests(idx).cA_wpya = 0
            K_FILE_8.Ktests(idx).cA_wpxa = 0
            K_FILE_8.Ktests(idx).cA_wpyb = 0
            K_FILE_8.Ktests(idx).cA_wpxb = 0
            K_FILE_8.Ktests(idx).cA_dPdta = 0
            K_FILE_8.Ktests(idx).cA_dPdtb = 0
        End If
        If K_FILE_8.Ktests(idx).cB_Pex < 0.1 Then
            K_FILE_8.Ktests(idx).cB_tp = 0
            K_FILE_8.Ktests(idx).cB_Pex = 0
            K_FILE_8.Ktests(idx).cB_wpya = 0
            K_FILE_8.Ktests(idx).cB_wpxa = 0
            K_FILE_8.Ktests(idx).cB_wpyb = 0
            K_FILE_8.Ktests(idx).cB_wpxb = 0
            K_FILE_8.Ktests(idx).cB_dPdta = 0
            K_FILE_8.Ktests(idx).cB_dPdtb = 0
        End If
        ' Only channel A copies its peak into Pm here. Pd is the absolute value of Pa, so a Pa of
        ' -0.2 gives 0.2.
        K_FILE_8.Ktests(idx).cA_Pm = K_FILE_8.Ktests(idx).cA_Pex
        K_FILE_8.Ktests(idx).cA_Pd = Math.Abs(K_FILE_8.Ktests(idx).cA_Pa)
        K_FILE_8.Ktests(idx).cB_Pd = Math.Abs(K_FILE_8.Ktests(idx).cB_Pa)
        ' Both channels take the shared tz; Transmission_of_curves later subtracts these from the
        ' ignition index to get tdi.
        K_FILE_8.Ktests(idx).cA_tz = K_FILE_8.Ktests(idx).tz
        K_FILE_8.Ktests(idx).cB_tz = K_FILE_8.Ktests(idx).tz
        If K_FILE_8.Ktests(idx).tz > 0 Then
            ' A nonzero vessel type uses tvSet as the effective time. Type 0 subtracts each
            ' channel's td from tz, so tz 60 with cA_td 10 gives cA_tvEff 50.
            If K_USER.Vessel_type <> 0 Then
                K_FILE_8.Ktests(idx).cA_tvEff = K_FILE_8.Ktests(idx).tvSet
                K_FILE_8.Ktests(idx).cB_tvEff = K_FILE_8.Ktests(idx).tvSet
            Else
                K_FILE_8.Ktests(idx).cA_tvEff = K_FILE_8.Ktests(idx).tz - K_FILE_8.Ktests(idx).cA_td
                K_FILE_8.Ktests(idx).cB_tvEff = K_FILE_8.Ktests(idx).tz - K_FILE_8.Ktests(idx).cB_td
            End If
        Else
            K_FILE_8.Ktests(idx).cA_tvEff = 0
            K_FILE_8.Ktests(idx).cB_tvEff = 0
        End If
        ' t1 is the peak time measured from tz: cA_tp 180 with tz 60 gives 120. When tp is 0 the
        ' old t1 value is kept.
        If K_FILE_8.Ktests(idx).cA_tp > 0 Then
            K_FILE_8.Ktests(idx).cA_t1 = K_FILE_8.Ktests(idx).cA_tp - K_FILE_8.Ktests(idx).tz
        End If
        If K_FILE_8.Ktests(idx).cB_tp > 0 Then
            K_FILE_8.Ktests(idx).cB_t1 = K_FILE_8.Ktests(idx).cB_tp - K_FILE_8.Ktests(idx).tz
        End If
        ' Both channels must be below a limit, so the later peak decides the range. For example,
        ' cA_tp 300 and cB_tp 120 give 500.
        If K_FILE_8.Ktests(idx).cA_tp < 175 And K_FILE_8.Ktests(idx).cB_tp < 175 Then
            ' A channel whose tp was cleared above has tp 0, so it passes every limit and the
            ' other channel decides.
            K_FILE_8.Ktests(idx).Xmax_ms = 200
        ElseIf K_FILE_8.Ktests(idx).cA_tp < 450 And K_FILE_8.Ktests(idx).cB_tp < 450 Then
            K_FILE_8.Ktests(idx).Xmax_ms = 500
        ElseIf K_FILE_8.Ktests(idx).cA_tp < 800 And K_FILE_8.Ktests(idx).cB_tp < 800 Then
            K_FILE_8.Ktests(idx).Xmax_ms = 1000
        ElseIf K_FILE_8.Ktests(idx).cA_tp < 1600 And K_FILE_8.Ktests(idx).cB_tp < 1600 Then
            K_FILE_8.Ktests(idx).Xmax_ms = 2000
        Else
            K_FILE_8.Ktests(idx).Xmax_ms = 3000
        End If
        ' Integer division by 10. Xmax_ms 500 gives 50 packets, which is 2500 samples or
        ' 500 ms at 5 samples per index unit.
        PacketMax = K_FILE_8.Ktests(idx).Xmax_ms \ 10
    End Sub

    ''' <summary>
    ''' Reads packet packetNo of the stored curves, 50 samples per packet, into pressure_A and
    ''' pressure_B at the same index, and records the first sample on each channel that rises above
    ''' 100 after tz_ptr. The method returns after 50 reads or at the first failed read.
    ''' </summary>
    Private Sub Transmission_of_curves(ByVal packetNo As Integer)
        On Error Resume Next
        Dim count As Integer = 0
        Dim bytes(4) As Byte
        ' Samples are 4 bytes apart in the device memory. Packet 3 starts at sample 150, address
        ' 600.
        I_CAN.curve_ptr = 50 * packetNo
        I_CAN.curve_SRAM_addr = 4 * I_CAN.curve_ptr
        ' A failed read ends the packet early with comm not 1, so step 61 sends the packet again
        ' on a later tick. The loop ends after 50 successful reads.
        Do
            If I_CAN.ReadDataTask(80, I_CAN.curve_SRAM_addr) Then
                ' The 32-bit value holds both channels: the upper 16 bits (bytes 2 and 3) are
                ' channel A and the lower 16 bits are channel B, on a little-endian platform.
                bytes = BitConverter.GetBytes(I_CAN.comData)
                Dim rawA As Short = BitConverter.ToInt16(bytes, 2)
                Dim rawB As Short = BitConverter.ToInt16(bytes, 0)
                ' Pd1 and Pd2 are subtracted as offsets before storing, and the same offset values
                ' are used for the threshold test below.
                K_FILE_8.Ktests(ni).pressure_B(I_CAN.curve_ptr) = CShort(rawB - Pd2)
                K_FILE_8.Ktests(ni).pressure_A(I_CAN.curve_ptr) = CShort(rawA - Pd1)
                ' Only samples after the ignition pointer count. A tvIgn value of 0 means no
                ' crossing has been found yet, so only the first sample above 100 is
                ' recorded per channel.
                If I_CAN.curve_ptr > tz_ptr Then
                    ' tvIgn1 and tvIgn2 are only set here and never reset in this method, so after
                    ' a channel has been detected later packets do not move its delay.
                    If CShort(rawA - Pd1) > 100 And tvIgn1 = 0 Then
                        tvIgn1 = I_CAN.curve_ptr
                        ' Dividing the index by 5 converts samples to ms. Index 400 gives 80 ms,
                        ' and with cA_tz 60 the delay cA_tdi is 20.
                        K_FILE_8.Ktests(ni).cA_tdi = CSng(tvIgn1 / 5 - K_FILE_8.Ktests(ni).cA_tz)
                    End If
                    If CShort(rawB - Pd2) > 100 And tvIgn2 = 0 Then
                        tvIgn2 = I_CAN.curve_ptr
                        K_FILE_8.Ktests(ni).cB_tdi = CSng(tvIgn2 / 5 - K_FILE_8.Ktests(ni).cB_tz)
                    End If
                End If
                I_CAN.curve_ptr = I_CAN.curve_ptr + 1
                I_CAN.curve_SRAM_addr = I_CAN.curve_SRAM_addr + 4
                count = count + 1
                ' The count is per call, so a packet is complete after 50 good reads whatever
                ' curve_ptr started at.
                If count >= 50 Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Loop
    End Sub

    Private Sub CmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseEnter
        ' Image 1 is the hover look of the exit button; MouseLeave restores image 0.
        CmdExit.ImageIndex = 1
    End Sub

    Private Sub CmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.MouseLeave
        CmdExit.ImageIndex = 0
    End Sub

End Class
