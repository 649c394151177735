' Runs a fixed sequence of numbered configuration and calibration steps over a CAN link, one step
' each time the Trigger control's back colour changes. The first qualifying trigger starts a
' function task through I_CAN. Later triggers run whichever step IOLstep names: the step fills
' request items in FgReq with Set_fgItem, exchanges them through TEC_send_request_get_response,
' and sometimes reads reply bytes from FgResp with Get_Byte. A successful step moves CboSetup to
' its next entry and clears IOLstep, while a failed step leaves IOLstep as it is, so the same step
' runs again on the next trigger. The check boxes ChkLVB, ChkPXA, ChkLVA and ChkPXB choose which
' channels each step touches, and a counter on I_CAN tracks repeated communication failures to
' show or hide ComIcon.
Partial Public Class C_TEC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each back-colour change is one tick, and all requests of a step are issued inside that one
    ''' call, so the work per tick grows with the number of checked channels. Nothing happens unless
    ''' I_CAN.commState is Off_line and FormLoaded is set.
    ''' </summary>
    Private Sub Trigger_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trigger.BackColorChanged
        Dim zz As Integer
        ' TEC_SD, TEC_KD, TEC_SDCL and TEC_KM are scratch bytes whatever their names. In step 8
        ' they hold the reply bytes for LVB, PXA, LVA and PXB, in that order. TEC_SDCL also
        ' carries the value written in step 1, and step 6 reuses TEC_SD for each channel's check
        ' in turn.
        Dim TEC_SD As Byte
        Dim TEC_KD As Byte
        Dim TEC_KM As Byte
        Dim TEC_SDCL As Byte
        ' ret_code gathers the outcome of several requests in one step: it starts True and any
        ' failed request clears it, so the step advances only when every request it sent
        ' succeeded.
        Dim ret_code As Boolean

        ' This check comes before the error handler is set, so a disabled trigger returns without
        ' touching any state. After On Error Resume Next, a runtime error in any call moves on to
        ' the next statement instead of ending the tick.
        If Not TriggerEnabled Then
            Exit Sub
        End If

        'On Trigger
        On Error Resume Next

        'If form fully loaded
        If (I_CAN.commState = I_CAN.State.Off_line) And FormLoaded Then

            'If no IOL Trigger
            If IOL_control = 0 Then
                'Send Trigger
                If I_CAN.SendFunTask(mi, 5453, CUShort(1)) Then
                    ' If SendFunTask fails, IOL_control stays 0 and the next trigger tries to
                    ' start the task again.
                    IOL_control = 1            'Task is running
                End If
                ' The handler exits whether or not the task started, so starting the task uses up
                ' a whole tick and step 1 can run on a later trigger at the earliest.
                Exit Sub
            Else
                'Do nothing when not in IOL_control state
                If IOLstep = 0 Then Exit Sub
            End If

            'IOL CONTROL is Actived -->> Run all IOL functions now
            Select Case IOLstep
                ' Step 1 builds one frame with items 2–9 cleared. It then writes TEC_SDCL at the
                ' odd item of each checked channel: 3 for LVB, 5 for PXA, 7 for LVA and 9 for PXB.
                ' Unchecked channels keep 0.
                Case 1
                    'Configuration
                    'TEC syntax
                    'Fun= 3
                    'Len = 11
                    '0=CFGLVB_0320 on channel 1 AND CFGLVB_0321 on channel 1
                    '1=XFER_SPDL on channel 1
                    '2=0
                    '3=0
                    '4=0
                    '5=0
                    '6=0
                    '7=0
                    '8=0
                    '9=0
                    Set_fgItem(FgReq, 0, 3)
                    Set_fgItem(FgReq, 1, 11)
                    Set_fgItem(FgReq, 2, 0)
                    Set_fgItem(FgReq, 3, 0)
                    Set_fgItem(FgReq, 4, 0)
                    Set_fgItem(FgReq, 5, 0)
                    Set_fgItem(FgReq, 6, 0)
                    Set_fgItem(FgReq, 7, 0)
                    Set_fgItem(FgReq, 8, 0)
                    Set_fgItem(FgReq, 9, 0)


                    TEC_SDCL = 168
                    ' Steps 6 and 8 read the reply from FgResp at these same odd positions, one
                    ' per channel.
                    If ChkLVB.Checked Then Set_fgItem(FgReq, 3, TEC_SDCL)
                    If ChkPXA.Checked Then Set_fgItem(FgReq, 5, TEC_SDCL)
                    If ChkLVA.Checked Then Set_fgItem(FgReq, 7, TEC_SDCL)
                    If ChkPXB.Checked Then Set_fgItem(FgReq, 9, TEC_SDCL)

                    ' This single request decides the step. On failure IOLstep is kept, and the
                    ' whole frame is rebuilt and resent on the next trigger.
                    If TEC_send_request_get_response() Then
                        CboSetup.SelectedIndex = CboSetup.SelectedIndex + 1
                        IOLstep = 0
                    End If

                ' Step 2 sends a single frame with fixed values in items 0–5; no channel check box
                ' affects it.
                Case 2
                    '     TEC syntax
                    'Fun= 1
                    'Len = 7
                    '0=10 default value
                    '1=Config_a on channel 1
                    '2=0
                    '3=Config_b on channel 1
                    '4=20 default value
                    '5=Config_a on channel 1
                    Set_fgItem(FgReq, 0, 1)
                    Set_fgItem(FgReq, 1, 7)
                    Set_fgItem(FgReq, 2, 0)
                    Set_fgItem(FgReq, 3, 20)
                    Set_fgItem(FgReq, 4, 0)
                    Set_fgItem(FgReq, 5, 20)

                    If TEC_send_request_get_response() Then
                        CboSetup.SelectedIndex = CboSetup.SelectedIndex + 1
                        IOLstep = 0
                    End If

                ' Step 3 sends one function-14 request of length 4 per checked channel, with item
                ' 2 holding the channel number: LVB 0, PXA 1, LVA 2, PXB 3. Every checked channel
                ' is sent even after an earlier one fails. With no box checked nothing is sent,
                ' ret_code stays True and the step advances at once.
                Case 3
                    'Calib-1a, Calib-1b
                    'TEC syntax
                    'Fun= 14
                    'Len = 4
                    '0=Calib on channel 1
                    '1=4
                    '2=CAL=0|1|2
                    '3=0
                    ret_code = True

                    If ChkLVB.Checked Then
                        Set_fgItem(FgReq, 0, 14)
                        Set_fgItem(FgReq, 1, 4)
                        Set_fgItem(FgReq, 2, 0)

                        If TEC_send_request_get_response() = False Then
                            ret_code = False
                        End If
                    End If

                    If ChkPXA.Checked Then
                        Set_fgItem(FgReq, 0, 14)
                        Set_fgItem(FgReq, 1, 4)
                        Set_fgItem(FgReq, 2, 1)

                        If TEC_send_request_get_response() = False Then
                            ret_code = False
                        End If
                    End If

                    If ChkLVA.Checked Then
                        Set_fgItem(FgReq, 0, 14)
                        Set_fgItem(FgReq, 1, 4)
                        Set_fgItem(FgReq, 2, 2)

                        If TEC_send_request_get_response() = False Then
                            ret_code = False
                        End If
                    End If

                    If ChkPXB.Checked Then
                        Set_fgItem(FgReq, 0, 14)
                        Set_fgItem(FgReq, 1, 4)
                        Set_fgItem(FgReq, 2, 3)

                        If TEC_send_request_get_response() = False Then
                            ret_code = False
                        End If
                    End If


                    ' Example: LVB and LVA are checked, LVB's request fails and LVA's succeeds.
                    ' ret_code ends False, so on the next trigger both channels are sent again,
                    ' including the one that succeeded.
                    If ret_code Then
                        CboSetup.SelectedIndex = CboSetup.SelectedIndex + 1
                        IOLstep = 0
                    End If

                ' Step 4 sends a function-4 request of length 42 per checked channel, filling
                ' items 0 through 40, with item 2 holding the channel number as in step 3.
                ' Channels go in the order LVA, LVB, PXA, PXB, unlike the other steps. The two LV
                ' channels differ only in items 2, 8 and 11. The two PX channels share a different
                ' set of values and differ only in items 2 and 8.
                Case 4
                    'Configuration Parameters
                    'TEC Syntax
                    'Fun = 4
                    'Len = 42
                    '0=2
                    '1=4
                    '2=Channel =0|1|2|3
                    '3=4
                    '4=0
                    '5=0
                    '6=Model no=DualHC, DualLV, DualPX, Atrium
                    '7=Firmware=165, 193, 209, 214, 152
                    '8=Serial= last 8 digit of SerialNumber
                    '9=0
                    '10=1
                    '11=0 For DualHC, 0 For DualLV, 0 For DualPX, 0 For Atrium
                    '12=0
                    '13=2
                    '14=63
                    '15=0
                    '16=80
                    '17=40
                    '18=0
                    '19...34=0
                    '35=0
                    '36=1
                    '37=1
                    '38=1
                    '39=17
                    '40=0           to 2012/02/22
                    '40=timeout default=20
                    ret_code = True

                    If ChkLVA.Checked Then
                        Set_fgItem(FgReq, 0, 4)
                        Set_fgItem(FgReq, 1, 42)
                        Set_fgItem(FgReq, 2, 2)
                        Set_fgItem(FgReq, 3, 4)
                        Set_fgItem(FgReq, 4, 0)
                        Set_fgItem(FgReq, 5, 0)
                        Set_fgItem(FgReq, 6, 8)
                        Set_fgItem(FgReq, 7, 6)
                        Set_fgItem(FgReq, 8, 0)
                        Set_fgItem(FgReq, 9, 0)
                        Set_fgItem(FgReq, 10, 1)
                        Set_fgItem(FgReq, 11, 0)
                        Set_fgItem(FgReq, 12, 0)
                        Set_fgItem(FgReq, 13, 2)
                        Set_fgItem(FgReq, 14, 63)
                        Set_fgItem(FgReq, 15, 0)
                        Set_fgItem(FgReq, 16, 80)
                        Set_fgItem(FgReq, 17, 40)
                        Set_fgItem(FgReq, 18, 0)


                        ' Items 19 through 34 are cleared in a loop. Together with items 35–40
                        ' they hold the same values for all four channels.
                        For zz = 19 To 34
                            Set_fgItem(FgReq, zz, 0)
                        Next zz

                        Set_fgItem(FgReq, 35, 0)
                        Set_fgItem(FgReq, 36, 1)
                        Set_fgItem(FgReq, 37, 1)
                        Set_fgItem(FgReq, 38, 1)
                        Set_fgItem(FgReq, 39, 17)
                        Set_fgItem(FgReq, 40, 0)

                        If TEC_send_request_get_response() = False Then
                            ret_code = False
                        End If
                    End If

                    If ChkLVB.Checked Then
                        Set_fgItem(FgReq, 0, 4)
                        Set_fgItem(FgReq, 1, 42)
                        Set_fgItem(FgReq, 2, 0)
                        Set_fgItem(FgReq, 3, 4)
                        Set_fgItem(FgReq, 4, 0)
                        Set_fgItem(FgReq, 5, 0)
                        Set_fgItem(FgReq, 6, 8)
                        Set_fgItem(FgReq, 7, 6)
                        Set_fgItem(FgReq, 8, 6)
                        Set_fgItem(FgReq, 9, 0)
                        Set_fgItem(FgReq, 10, 1)
                        Set_fgItem(FgReq, 11, 1)
                        Set_fgItem(FgReq, 12, 0)
                        Set_fgItem(FgReq, 13, 2)
                        Set_fgItem(FgReq, 14, 63)
                        Set_fgItem(FgReq, 15, 0)
                        Set_fgItem(FgReq, 16, 80)
                        Set_fgItem(FgReq, 17, 40)
                        Set_fgItem(FgReq, 18, 0)


                        For zz = 19 To 34
                            Set_fgItem(FgReq, zz, 0)
                        Next zz

                        Set_fgItem(FgReq, 35, 0)
                        Set_fgItem(FgReq, 36, 1)
                        Set_fgItem(FgReq, 37, 1)
                        Set_fgItem(FgReq, 38, 1)
                        Set_fgItem(FgReq, 39, 17)
                        Set_fgItem(FgReq, 40, 0)

                        If TEC_send_request_get_response() = False Then
                            ret_code = False
                        End If
                    End If

                    If ChkPXA.Checked Then
                        Set_fgItem(FgReq, 0, 4)
                        Set_fgItem(FgReq, 1, 42)
                        Set_fgItem(FgReq, 2, 1)
                        Set_fgItem(FgReq, 3, 4)
                        Set_fgItem(FgReq, 4, 0)
                        Set_fgItem(FgReq, 5, 0)
                        Set_fgItem(FgReq, 6, 31)
                        Set_fgItem(FgReq, 7, 4)
                        Set_fgItem(FgReq, 8, 12)
                        Set_fgItem(FgReq, 9, 0)
                        Set_fgItem(FgReq, 10, 0)
                        Set_fgItem(FgReq, 11, 0)
                        Set_fgItem(FgReq, 12, 0)
                        Set_fgItem(FgReq, 13, 0)
                        Set_fgItem(FgReq, 14, 17)
                        Set_fgItem(FgReq, 15, 0)
                        Set_fgItem(FgReq, 16, 0)
                        Set_fgItem(FgReq, 17, 7)
                        Set_fgItem(FgReq, 18, 0)


                        For zz = 19 To 34
                            Set_fgItem(FgReq, zz, 0)
                        Next zz

                        Set_fgItem(FgReq, 35, 0)
                        Set_fgItem(FgReq, 36, 1)
                        Set_fgItem(FgReq, 37, 1)
                        Set_fgItem(FgReq, 38, 1)
                        Set_fgItem(FgReq, 39, 17)
                        Set_fgItem(FgReq, 40, 0)

                        If TEC_send_request_get_response() = False Then
                            ret_code = False
                        End If
                    End If

                    If ChkPXB.Checked Then
                        Set_fgItem(FgReq, 0, 4)
                        Set_fgItem(FgReq, 1, 42)
                        Set_fgItem(FgReq, 2, 3)
                        Set_fgItem(FgReq, 3, 4)
                        Set_fgItem(FgReq, 4, 0)
                        Set_fgItem(FgReq, 5, 0)
                        Set_fgItem(FgReq, 6, 31)
                        Set_fgItem(FgReq, 7, 4)
                        Set_fgItem(FgReq, 8, 16)
                        Set_fgItem(FgReq, 9, 0)
                        Set_fgItem(FgReq, 10, 0)
                        Set_fgItem(FgReq, 11, 0)
                        Set_fgItem(FgReq, 12, 0)
                        Set_fgItem(FgReq, 13, 0)
                        Set_fgItem(FgReq, 14, 17)
                        Set_fgItem(FgReq, 15, 0)
                        Set_fgItem(FgReq, 16, 0)
                        Set_fgItem(FgReq, 17, 7)
                        Set_fgItem(FgReq, 18, 0)


                        For zz = 19 To 34
                            Set_fgItem(FgReq, zz, 0)
                        Next zz

                        Set_fgItem(FgReq, 35, 0)
                        Set_fgItem(FgReq, 36, 1)
                        Set_fgItem(FgReq, 37, 1)
                        Set_fgItem(FgReq, 38, 1)
                        Set_fgItem(FgReq, 39, 17)
                        Set_fgItem(FgReq, 40, 0)

                        If TEC_send_request_get_response() = False Then
                            ret_code = False
                        End If
                    End If

                    ' Same all-or-nothing rule as step 3: one failed channel repeats every checked
                    ' channel's frame on the next trigger.
                    If ret_code Then
                        CboSetup.SelectedIndex = CboSetup.SelectedIndex + 1
                        IOLstep = 0
                    End If

                ' Step 5 uses the same zeroed function-3 frame as step 1. Each checked channel
                ' gets 128 at the even item just before its step-1 position: 2 for LVB, 4 for PXA,
                ' 6 for LVA, 8 for PXB.
                Case 5
                    'Configuration
                    'TEC syntax
                    'Fun= 3
                    'Len = 11
                    '0=CFGLVB_0320 on channel 1 AND CFGLVB_0321 on channel 1
                    '1=XFER_SPDL on channel 1
                    '2=0
                    '3=0
                    '4=0
                    '5=0
                    '6=0
                    '7=0
                    '8=0
                    '9=0
                    Set_fgItem(FgReq, 0, 3)
                    Set_fgItem(FgReq, 1, 11)
                    Set_fgItem(FgReq, 2, 0)
                    Set_fgItem(FgReq, 3, 0)
                    Set_fgItem(FgReq, 4, 0)
                    Set_fgItem(FgReq, 5, 0)
                    Set_fgItem(FgReq, 6, 0)
                    Set_fgItem(FgReq, 7, 0)
                    Set_fgItem(FgReq, 8, 0)
                    Set_fgItem(FgReq, 9, 0)

                    If ChkLVB.Checked Then Set_fgItem(FgReq, 2, 128)
                    If ChkPXA.Checked Then Set_fgItem(FgReq, 4, 128)
                    If ChkLVA.Checked Then Set_fgItem(FgReq, 6, 128)
                    If ChkPXB.Checked Then Set_fgItem(FgReq, 8, 128)

                    If TEC_send_request_get_response() Then
                        CboSetup.SelectedIndex = CboSetup.SelectedIndex + 1
                        IOLstep = 0
                    End If

                ' Step 6 sends a function-3 frame with items 2–9 all zero and checks the reply
                ' instead of writing anything per channel.
                Case 6
                    ret_code = True
                    'Configuration
                    'TEC syntax
                    'Fun= 3
                    'Len = 11
                    '0=CFGLVB_0320 on channel 1 AND CFGLVB_0321 on channel 1
                    '1=XFER_SPDL on channel 1
                    '2=0
                    '3=0
                    '4=0
                    '5=0
                    '6=0
                    '7=0
                    '8=0
                    '9=0
                    Set_fgItem(FgReq, 0, 3)
                    Set_fgItem(FgReq, 1, 11)
                    Set_fgItem(FgReq, 2, 0)
                    Set_fgItem(FgReq, 3, 0)
                    Set_fgItem(FgReq, 4, 0)
                    Set_fgItem(FgReq, 5, 0)
                    Set_fgItem(FgReq, 6, 0)
                    Set_fgItem(FgReq, 7, 0)
                    Set_fgItem(FgReq, 8, 0)
                    Set_fgItem(FgReq, 9, 0)

                    ' If the request fails, the checks and the advance are skipped, and the step
                    ' runs again on the next trigger.
                    If TEC_send_request_get_response() Then
                        If ChkLVB.Checked Then
                            ' The reply is read at the odd positions 3, 5, 7 and 9 that step 1
                            ' wrote, and only the bit worth 128 is tested. Example: a reply byte
                            ' of 130 gives 130 And 128 = 128 and passes, while a byte of 2 gives 0
                            ' and holds the step.
                            TEC_SD = Get_Byte(FgResp, 0, 3)
                            If (TEC_SD And 128) = 0 Then
                                ret_code = False
                            End If
                        End If

                        If ChkPXA.Checked Then
                            TEC_SD = Get_Byte(FgResp, 0, 5)
                            If (TEC_SD And 128) = 0 Then
                                ret_code = False
                            End If
                        End If

                        If ChkLVA.Checked Then
                            TEC_SD = Get_Byte(FgResp, 0, 7)
                            If (TEC_SD And 128) = 0 Then
                                ret_code = False
                            End If
                        End If

                        If ChkPXB.Checked Then
                            TEC_SD = Get_Byte(FgResp, 0, 9)
                            If (TEC_SD And 128) = 0 Then
                                ret_code = False
                            End If
                        End If

                        ' Every checked channel must show the bit, and unchecked channels are not
                        ' read. With none checked, any successful reply advances the step.
                        If ret_code Then
                            CboSetup.SelectedIndex = CboSetup.SelectedIndex + 1
                            IOLstep = 0
                        End If
                    End If

                ' Step 7 works like step 5 but writes 64 instead of 128 at the even items 2, 4, 6
                ' and 8.
                Case 7
                    'Configuration
                    'TEC syntax
                    'Fun= 3
                    'Len = 11
                    '0=CFGLVB_0320 on channel 1 AND CFGLVB_0321 on channel 1
                    '1=XFER_SPDL on channel 1
                    '2=0
                    '3=0
                    '4=0
                    '5=0
                    '6=0
                    '7=0
                    '8=0
                    '9=0
                    Set_fgItem(FgReq, 0, 3)
                    Set_fgItem(FgReq, 1, 11)
                    Set_fgItem(FgReq, 2, 0)
                    Set_fgItem(FgReq, 3, 0)
                    Set_fgItem(FgReq, 4, 0)
                    Set_fgItem(FgReq, 5, 0)
                    Set_fgItem(FgReq, 6, 0)
                    Set_fgItem(FgReq, 7, 0)
                    Set_fgItem(FgReq, 8, 0)
                    Set_fgItem(FgReq, 9, 0)

                    If ChkLVB.Checked Then Set_fgItem(FgReq, 2, 64)
                    If ChkPXA.Checked Then Set_fgItem(FgReq, 4, 64)
                    If ChkLVA.Checked Then Set_fgItem(FgReq, 6, 64)
                    If ChkPXB.Checked Then Set_fgItem(FgReq, 8, 64)

                    If TEC_send_request_get_response() Then
                        CboSetup.SelectedIndex = CboSetup.SelectedIndex + 1
                        IOLstep = 0
                    End If

                ' Step 8 first sends a zeroed function-3 request whose reply gives one byte per
                ' channel. It then sends a function-12 request of length 4 for each checked
                ' channel whose byte has the bit worth 32 set, with item 2 again naming the
                ' channel.
                Case 8
                    Set_fgItem(FgReq, 0, 3)
                    Set_fgItem(FgReq, 1, 11)
                    Set_fgItem(FgReq, 2, 0)
                    Set_fgItem(FgReq, 3, 0)
                    Set_fgItem(FgReq, 4, 0)
                    Set_fgItem(FgReq, 5, 0)
                    Set_fgItem(FgReq, 6, 0)
                    Set_fgItem(FgReq, 7, 0)
                    Set_fgItem(FgReq, 8, 0)
                    Set_fgItem(FgReq, 9, 0)

                    If TEC_send_request_get_response() Then
                        ' All four bytes are read even when some channels are unchecked; only
                        ' checked channels use their byte.
                        TEC_SD = Get_Byte(FgResp, 0, 3)
                        TEC_KD = Get_Byte(FgResp, 0, 5)
                        TEC_SDCL = Get_Byte(FgResp, 0, 7)
                        TEC_KM = Get_Byte(FgResp, 0, 9)

                        If ChkLVB.Checked Then
                            ' A Byte And an Integer yields a nonzero number when the bit is set,
                            ' and VB treats that as True. For example, 40 And 32 = 32 sends the
                            ' request, while 8 And 32 = 0 skips it.
                            If TEC_SD And 32 Then
                                Set_fgItem(FgReq, 0, 12)
                                Set_fgItem(FgReq, 1, 4)
                                Set_fgItem(FgReq, 2, 0)
                                ' The returned value is not used here; only the closing request
                                ' below decides whether the step completes.
                                TEC_send_request_get_response()
                            End If
                        End If

                        If ChkPXA.Checked Then
                            If TEC_KD And 32 Then
                                Set_fgItem(FgReq, 0, 12)
                                Set_fgItem(FgReq, 1, 4)
                                Set_fgItem(FgReq, 2, 1)
                                TEC_send_request_get_response()
                            End If
                        End If

                        If ChkLVA.Checked Then
                            If TEC_SDCL And 32 Then
                                Set_fgItem(FgReq, 0, 12)
                                Set_fgItem(FgReq, 1, 4)
                                Set_fgItem(FgReq, 2, 2)
                                TEC_send_request_get_response()
                            End If
                        End If

                        If ChkPXB.Checked Then
                            If TEC_KM And 32 Then
                                Set_fgItem(FgReq, 0, 12)
                                Set_fgItem(FgReq, 1, 4)
                                Set_fgItem(FgReq, 2, 3)
                                TEC_send_request_get_response()
                            End If
                        End If
                    End If

                    'Configuration
                    'TEC syntax
                    'Fun= 3
                    'Len = 11
                    '0=CFGLVB_0320 on channel 1 AND CFGLVB_0321 on channel 1
                    '1=XFER_SPDL on channel 1
                    '2=0
                    '3=0
                    '4=0
                    '5=0
                    '6=0
                    '7=0
                    '8=0
                    '9=0
                    Set_fgItem(FgReq, 0, 3)
                    ' The closing zeroed function-3 request is sent whether or not the first
                    ' request of this step succeeded.
                    Set_fgItem(FgReq, 1, 11)
                    Set_fgItem(FgReq, 2, 0)
                    Set_fgItem(FgReq, 3, 0)
                    Set_fgItem(FgReq, 4, 0)
                    Set_fgItem(FgReq, 5, 0)
                    Set_fgItem(FgReq, 6, 0)
                    Set_fgItem(FgReq, 7, 0)
                    Set_fgItem(FgReq, 8, 0)
                    Set_fgItem(FgReq, 9, 0)

                    If TEC_send_request_get_response() Then
                        ' On success this step returns CboSetup to its first entry instead of
                        ' moving one forward, which closes the cycle of steps.
                        CboSetup.SelectedIndex = 0
                        IOLstep = 0
                    End If
            End Select

            ' ShowIOL runs after every step attempt, whether it succeeded or not. Ticks that
            ' exited earlier, before a step ran, skip both this call and the failure count below.
            ShowIOL()

            '----- Counting communication going wrong----------
            If I_CAN.comm <> 1 Then
                ' Each consecutive tick with I_CAN.comm other than 1 raises commCnt, capped at 2.
                ' Trace from 0: the first failure gives 1 and the second gives 2. The third gives
                ' 3, which is clamped to 2 and shows ComIcon, and every later failure repeats
                ' that.
                I_CAN.commCnt = I_CAN.commCnt + 1
                If I_CAN.commCnt > 2 Then
                    I_CAN.commCnt = 2
                    ComIcon.Visible = True
                End If
            Else
                ' A single tick with comm equal to 1 resets the count and hides the icon.
                I_CAN.commCnt = 0
                ComIcon.Visible = False
            End If
            '---------------------------------
        End If
    End Sub

End Class
