' Polls up to four IO-Link devices (LVA, LVB, PA, PB) over I_CAN from a UI event.
' Trigger_BackColorChanged drives each tick: it first enables the link, then either runs one step
' of a parameter scan, hands over to Write_ISDU_KMCA_API, runs the device-info sequence, or every
' 0.5 s reads status and process data into the FgPDin grids. A status bit turning on, a Refresh or
' Default click, or a reset queues a scan by setting myRefresh. A scan reads each parameter row,
' compares it with its default and colours the row; in default mode it switches IOLstep to 3 to
' write the default back. The buttons stay hidden until all four myRefresh flags are False.
Partial Public Class C_IOL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the request (&amp;H20, 4, portno). When Resp(3) is 1 and Resp(4) is nonzero, rows 0–4
    ''' of column 1 are filled; otherwise they show "-". If Send_request_get_response returns False,
    ''' nothing is written and the grid keeps its old values. Callers pass port 2 for LVA, 0 for
    ''' LVB, 1 for PXA and 3 for PXB.
    ''' </summary>
    Private Sub Get_Device_Info(ByVal portno As Byte, ByRef myGrid As DataGridView)

        Dim i As Integer
        Dim mystring As String = ""

        Req(0) = &H20
        Req(1) = 4
        Req(2) = portno
        If Send_request_get_response(mi) Then
            If Resp(3) = 1 And Resp(4) <> 0 Then

                ' Response bytes 19 through 32 give a 14-character text, one character per byte;
                ' every byte value, zero included, becomes a character.
                For i = 19 To 32
                    mystring = mystring & Convert.ToChar(Resp(i))
                Next
                With myGrid
                    ' Each byte is shown as two hex digits, padded with "0"; for example
                    ' Resp(10)=&H1 and Resp(11)=&H2A give "0x012A". Row 1 joins three bytes the
                    ' same way into six digits.
                    .Rows(0).Cells(1).Value = "0x" + Hex(Resp(10)).PadLeft(2, "0") + Hex(Resp(11)).PadLeft(2, "0")
                    .Rows(1).Cells(1).Value = "0x" + Hex(Resp(12)).PadLeft(2, "0") + Hex(Resp(13)).PadLeft(2, "0") + Hex(Resp(14)).PadLeft(2, "0")
                    .Rows(2).Cells(1).Value = mystring
                    ' Resp(4) and Resp(5) are multiplied by 100 and given the suffix "us", so 10
                    ' gives "1000us". A zero Resp(4) sends control to the "-" branch instead.
                    .Rows(3).Cells(1).Value = (100 * Resp(4)) & "us"
                    .Rows(4).Cells(1).Value = (100 * Resp(5)) & "us"
                End With
            Else
                With myGrid
                    .Rows(0).Cells(1).Value = "-"
                    .Rows(1).Cells(1).Value = "-"
                    .Rows(2).Cells(1).Value = "-"
                    .Rows(3).Cells(1).Value = "-"
                    .Rows(4).Cells(1).Value = "-"
                End With
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads status and process data for the four devices, fills the FgPDin grids and updates the
    ''' *_operating flags. It runs from the idle branch of Trigger_BackColorChanged at most every
    ''' 0.5 s, and once at IOLstep 9. With On Error Resume Next, a statement that fails is skipped
    ''' and the rest still runs.
    ''' </summary>
    Private Sub Read_Status_KMCA_API()

        On Error Resume Next

        If ChkResetLV.Checked Then
            IOL_command = 11
        Else
            IOL_command = 12
        End If

        ' Command 11 or 12 depending on ChkResetLV. The status reads below start only after 5454
        ' polls back to 0 or after 2 s, checked every 50 ms on the UI thread.
        If I_CAN.SendCommand(mi, 3, 900, IOL_command) Then
            ' Tcontrol is the tick deadline for the wait loop. The body runs at least once, so
            ' there is always one 50 ms wait even when comByte is already 0.
            Dim Tcontrol As Long = RealTime(2)
            Do
                Wait_ms(50)
                I_CAN.ReadFunTask(mi, 5454)
            Loop While I_CAN.comByte <> 0 And Now.Ticks < Tcontrol

            ' Each device block has the same shape: read status_1, derive operating from
            ' BitisH(64, status_1), and read the other values only when operating. If the status_1
            ' read fails, the whole block is skipped, and both the grid and the operating flag
            ' keep their previous values.
            If I_CAN.ReadFunTask(mi, 5232) Then
                LVA_status_1 = I_CAN.comByte
                ' This local Now shadows DateTime.Now only inside this If block; the loop
                ' condition above still reads the clock.
                Dim Now As Boolean = BitisH(64, LVA_status_1)

                ' A False-to-True change of the operating flag queues a parameter scan for this
                ' device. myRefresh(0) stays True until ISDU_processing_KMCA_API ends that scan.
                If Now And Not LVA_operating Then
                    myRefresh(0) = True
                End If
                LVA_operating = Now
                If LVA_operating Then
                    ' Each value is updated only when its read succeeds, so a failed read leaves
                    ' the previous value to be shown below.
                    If I_CAN.ReadFunTask(mi, 5231) Then LVA_status_0 = I_CAN.comByte
                    If I_CAN.ReadFunTask(mi, 5216) Then LVA_option = I_CAN.comByte
                    If I_CAN.ReadFunTask(mi, 5215) Then LVA_scale = I_CAN.comByte
                    If I_CAN.ReadFunTask(mi, 13406) Then LVA_ioraw = I_CAN.comInt32
                    If I_CAN.ReadFunTask(mi, 17501) Then LVA_ioP = I_CAN.comSingle

                    With FgPDinLVA
                        ' The raw value is divided by 10 and rounded to a whole number in the
                        ' InfoCi format, so 12347 gives 1234.7 and shows "1235".
                        .Rows(0).Cells(1).Value = (LVA_ioraw / 10).ToString("####0", InfoCi)
                        ' 256 is subtracted from the scale byte, so 253 shows as "-3".
                        .Rows(1).Cells(1).Value = CStr(LVA_scale - 256)
                        .Rows(2).Cells(1).Value = CStr(LVA_option)
                        ' While operating, row 3 shows both status bytes as two-digit hex, for
                        ' example status_1 &H40 and status_0 &H5 give "0x40  0x05", in the normal
                        ' style.
                        .Rows(3).Cells(1).Value = "0x" + Hex(LVA_status_1).PadLeft(2, "0") + "  0x" + Hex(LVA_status_0).PadLeft(2, "0")
                        .Rows(3).Cells(1).Style = Style_CanMback
                    End With
                Else
                    ' When not operating, the values are replaced by "-" so stale readings are not
                    ' shown, and only status_1 is displayed, styled orange.
                    With FgPDinLVA
                        .Rows(0).Cells(1).Value = "-"
                        .Rows(1).Cells(1).Value = "-"
                        .Rows(2).Cells(1).Value = "-"
                        .Rows(3).Cells(1).Value = "0x" + Hex(LVA_status_1).PadLeft(2, "0")
                        .Rows(3).Cells(1).Style = Style_orange_left
                    End With
                End If
            End If

            ' Same sequence as LVA, with its own function numbers, fields, myRefresh(1) and
            ' FgPDinLVB.
            If I_CAN.ReadFunTask(mi, 5256) Then
                LVB_status_1 = I_CAN.comByte
                Dim Now As Boolean = BitisH(64, LVB_status_1)

                If Now And Not LVB_operating Then
                    myRefresh(1) = True
                End If
                LVB_operating = Now
                If LVB_operating Then
                    If I_CAN.ReadFunTask(mi, 5255) Then LVB_status_0 = I_CAN.comByte
                    If I_CAN.ReadFunTask(mi, 5240) Then LVB_option = I_CAN.comByte
                    If I_CAN.ReadFunTask(mi, 5239) Then LVB_scale = I_CAN.comByte
                    If I_CAN.ReadFunTask(mi, 13430) Then LVB_ioraw = I_CAN.comInt32
                    If I_CAN.ReadFunTask(mi, 17525) Then LVB_ioP = I_CAN.comSingle

                    With FgPDinLVB
                        .Rows(0).Cells(1).Value = (LVB_ioraw / 10).ToString("####0", InfoCi)
                        .Rows(1).Cells(1).Value = CStr(LVB_scale - 256)
                        .Rows(2).Cells(1).Value = CStr(LVB_option)
                        .Rows(3).Cells(1).Value = "0x" + Hex(LVB_status_1).PadLeft(2, "0") + "  0x" + Hex(LVB_status_0).PadLeft(2, "0")
                        .Rows(3).Cells(1).Style = Style_CanMback
                    End With
                Else
                    With FgPDinLVB
                        .Rows(0).Cells(1).Value = "-"
                        .Rows(1).Cells(1).Value = "-"
                        .Rows(2).Cells(1).Value = "-"
                        .Rows(3).Cells(1).Value = "0x" + Hex(LVB_status_1).PadLeft(2, "0")
                        .Rows(3).Cells(1).Style = Style_orange_left
                    End With
                End If
            End If

            ' The PA grid has a single value row, so status goes in row 1; the rising edge queues
            ' myRefresh(2).
            If I_CAN.ReadFunTask(mi, 5271) Then
                PA_status_1 = I_CAN.comByte
                Dim Now As Boolean = BitisH(64, PA_status_1)
                If Now And Not PA_operating Then
                    myRefresh(2) = True
                End If
                PA_operating = Now
                If PA_operating Then

                    If I_CAN.ReadFunTask(mi, 5270) Then PA_status_0 = I_CAN.comByte
                    If I_CAN.ReadFunTask(mi, 13452) Then PA_raw = I_CAN.comInt32
                    With FgPDinPA
                        ' PA_raw is divided by 10000 with two decimals, so 123456 shows "12.35".
                        .Rows(0).Cells(1).Value = (PA_raw / 10000).ToString("###0.00", InfoCi)
                        .Rows(1).Cells(1).Value = "0x" + Hex(PA_status_1).PadLeft(2, "0") + "  0x" + Hex(PA_status_0).PadLeft(2, "0")
                        .Rows(1).Cells(1).Style = Style_CanMback
                    End With

                Else
                    With FgPDinPA
                        .Rows(0).Cells(1).Value = "-"
                        .Rows(1).Cells(1).Value = "0x" + Hex(PA_status_1).PadLeft(2, "0")
                        .Rows(1).Cells(1).Style = Style_orange_left
                    End With
                End If
            End If
            ' Same as PA, but it queues myRefresh(3) and scales by 10 with one decimal.
            If I_CAN.ReadFunTask(mi, 5286) Then
                PB_status_1 = I_CAN.comByte
                Dim Now As Boolean = BitisH(64, PB_status_1)
                If Now And Not PB_operating Then
                    myRefresh(3) = True
                End If
                PB_operating = Now
                If PB_operating Then
                    If I_CAN.ReadFunTask(mi, 5285) Then PB_status_0 = I_CAN.comByte
                    If I_CAN.ReadFunTask(mi, 13467) Then PB_raw = I_CAN.comInt32
                    With FgPDinPB
                        ' PB_raw 1234 shows "123.4".
                        .Rows(0).Cells(1).Value = (PB_raw / 10).ToString("###0.0", InfoCi)
                        .Rows(1).Cells(1).Value = "0x" + Hex(PB_status_1).PadLeft(2, "0") + "  0x" + Hex(PB_status_0).PadLeft(2, "0")
                        .Rows(1).Cells(1).Style = Style_CanMback
                    End With
                Else
                    With FgPDinPB
                        .Rows(0).Cells(1).Value = "-"
                        .Rows(1).Cells(1).Value = "0x" + Hex(PB_status_1).PadLeft(2, "0")
                        .Rows(1).Cells(1).Style = Style_orange_left
                    End With
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs one step of the parameter scan for device IsduNo (0 LVA, 1 LVB, 2 PA, 3 PB) per call.
    ''' IsduStep, IsduPtr, repetitions and ISDU_type are single fields shared by all devices, and
    ''' they carry the scan's progress between ticks. A step that sends or reads leaves IsduStep
    ''' unchanged when the call fails, so that step is retried on the next tick.
    ''' </summary>
    Private Sub ISDU_processing_KMCA_API(ByVal IsduNo As Short)

        If myRefresh(IsduNo) = False Then Exit Sub
        On Error Resume Next
        Select Case IsduStep

            Case 0
                ' Step 0 prepares row IsduPtr: it sets the row limits and the target grid, and
                ' takes the parameter index from IOL_index only when the device is operating.
                ' Otherwise the index stays 0 and step 1 ends the scan at once. The first
                ' IOL_index subscript (2, 0, 1, 3) matches the port each device uses in
                ' Get_Device_Info.
                ISDU_Rindex(IsduNo) = 0
                Select Case IsduNo
                    Case 0
                        ' myMaxPtr is the last row scanned and myMaxVar the last row compared with
                        ' a default. For example, LVA scans rows 0–8, colours rows 0–6 by the
                        ' default check, and gives rows 7–8 Style_CanMback.
                        myMaxPtr(IsduNo) = 8
                        myMaxVar(IsduNo) = 6
                        If LVA_operating Then ISDU_Rindex(IsduNo) = IOL_index(2, IsduPtr)
                        myGrid(IsduNo) = FgVarLVA
                    Case 1
                        myMaxPtr(IsduNo) = 8
                        myMaxVar(IsduNo) = 6
                        If LVB_operating Then ISDU_Rindex(IsduNo) = IOL_index(0, IsduPtr)
                        myGrid(IsduNo) = FgVarLVB
                    Case 2
                        myMaxPtr(IsduNo) = 9
                        myMaxVar(IsduNo) = 8
                        If PA_operating Then ISDU_Rindex(IsduNo) = IOL_index(1, IsduPtr)
                        myGrid(IsduNo) = FgVarPA
                    Case Else
                        myMaxPtr(IsduNo) = 9
                        myMaxVar(IsduNo) = 8
                        If PB_operating Then ISDU_Rindex(IsduNo) = IOL_index(3, IsduPtr)
                        myGrid(IsduNo) = FgVarPB
                End Select

                ' repetitions is reset only here, once per row. Retries from steps 7 and 15 and
                ' failed reads at step 20 therefore all count toward the same limit.
                repetitions = 0
                IsduStep = IsduStep + 1

            Case 1
                ' skip void index
                If ISDU_Rindex(IsduNo) = 0 Then

                    ' A zero index ends this device's whole scan, not just the row, so later
                    ' IOL_index entries are not read in this scan. ISDU_default is cleared on
                    ' this path too.
                    myRefresh(IsduNo) = False
                    If myRefresh(0) = False And myRefresh(1) = False And
                   myRefresh(2) = False And myRefresh(3) = False Then Show_buttons(True)
                    ISDU_default = False
                    IsduStep = 0
                    IsduPtr = 0
                    Exit Sub
                End If
                IsduStep = IsduStep + 1

            Case 2
                ' Steps 2 and 3 write the port and the index to functions 5460 and 9558; each step
                ' advances only when its send succeeds.
                ISDU_Rport(IsduNo) = Get_PortNo(IsduNo)
                If I_CAN.SendFunTask(mi, 5460, ISDU_Rport(IsduNo)) Then IsduStep = IsduStep + 1

            Case 3
                If I_CAN.SendFunTask(mi, 9558, ISDU_Rindex(IsduNo)) Then IsduStep = IsduStep + 1

            Case 4
                ' Command 13 acts on the port and index just written. When it is sent, the row is
                ' styled dark gray to mark it as being read.
                If I_CAN.SendCommand(mi, 3, 900, 13) Then
                    myRow(IsduNo) = IsduPtr
                    myGrid(IsduNo).Rows(myRow(IsduNo)).Cells(1).Style = Style_dgray_left
                    IsduStep = IsduStep + 1
                End If
            Case 5
                ' Step 5 does nothing except spend one tick before 5454 is polled.
                IsduStep = IsduStep + 1
            Case 6
                ' Waits, one poll per tick, for 5454 to read back 0; this step has no timeout.
                If I_CAN.ReadFunTask(mi, 5454) Then
                    If I_CAN.comByte = 0 Then IsduStep = IsduStep + 1
                End If

            Case 7
                ' A 0 in 5455 moves on to step 10. Any other value restarts at step 2, which sends
                ' the port and index again.
                If I_CAN.ReadFunTask(mi, 5455) Then
                    If I_CAN.comByte = 0 Then
                        IsduStep = 10
                    Else
                        'ISDU ISDU not yet ready: ISDU read retry 
                        repetitions = repetitions + 1
                        IsduStep = 2
                    End If
                End If

            Case 10
                ' Steps 10 and 11 repeat the port and index writes before the typed read command
                ' is sent.
                If I_CAN.SendFunTask(mi, 5460, ISDU_Rport(IsduNo)) Then IsduStep = IsduStep + 1
                'write port

            Case 11
                If I_CAN.SendFunTask(mi, 9558, ISDU_Rindex(IsduNo)) Then IsduStep = IsduStep + 1

            Case 12

                ' The read command follows IOL_type: type 4 gives 14, 5 gives 15, 6 and 8 give 16,
                ' and anything else gives 17. Type 7 therefore falls into Case Else, which matches
                ' the single branch at step 20.
                ISDU_type = IOL_type(Get_PortNo(IsduNo), IsduPtr)
                Select Case ISDU_type
                    Case 4
                        ISDU_command = 14 ' ISDU byte read
                    Case 5
                        ISDU_command = 15 ' ISDU short read
                    Case 6
                        ISDU_command = 16 ' ISDU int read
                    Case 8
                        ISDU_command = 16 ' ISDU long read string
                    Case Else
                        ISDU_command = 17 ' ISDU single read
                End Select
                'ISDU variables index is contained in 2 bytes 
                'ISDU    modification of wrie/read registers 
                If I_CAN.SendCommand(mi, 3, 900, ISDU_command) Then IsduStep = IsduStep + 1

            Case 13
                'update result
                IsduStep = IsduStep + 1

            ' Steps 14 and 15 repeat the wait of steps 6 and 7, but success jumps to step 20.
            Case 14
                If I_CAN.ReadFunTask(mi, 5454) Then
                    If I_CAN.comByte = 0 Then IsduStep = IsduStep + 1
                End If

            Case 15
                If I_CAN.ReadFunTask(mi, 5455) Then
                    If I_CAN.comByte = 0 Then
                        IsduStep = 20
                    Else 'ISDU not yet ready: ISDU read retry 
                        repetitions = repetitions + 1
                        IsduStep = 2
                    End If
                End If
            Case 8, 9, 16, 17, 18, 19 ' as yet undefined command types

            Case 20

                ' ValEqual starts False and stays False whenever no comparison is made, so such a
                ' row is styled orange.
                Dim ValEqual As Boolean
                Dim NeedSign As Boolean = False
                'Updates response
                myRow(IsduNo) = IsduPtr
                Select Case ISDU_type
                    Case 4 ' byte
                        If I_CAN.ReadFunTask(mi, 5464) Then
                            ' The default is converted to the read's width before comparing. If it
                            ' is out of range, the conversion fails, On Error Resume Next skips
                            ' the assignment, and ValEqual stays False.
                            ValEqual = (I_CAN.comByte = CByte(IOL_defInt(Get_PortNo(IsduNo), IsduPtr)))
                            myGrid(IsduNo).Rows(myRow(IsduNo)).Cells(1).Value = CStr(I_CAN.comByte)
                            NeedSign = True
                        End If
                    Case 5 'short
                        If I_CAN.ReadFunTask(mi, 9562) Then
                            ValEqual = (I_CAN.comShort = CShort(IOL_defInt(Get_PortNo(IsduNo), IsduPtr)))
                            myGrid(IsduNo).Rows(myRow(IsduNo)).Cells(1).Value = CStr(I_CAN.comShort)
                            NeedSign = True
                        End If
                    Case 6 'int
                        If I_CAN.ReadFunTask(mi, 13660) Then
                            ValEqual = (I_CAN.comInt32 = IOL_defInt(Get_PortNo(IsduNo), IsduPtr))
                            myGrid(IsduNo).Rows(myRow(IsduNo)).Cells(1).Value = CStr(I_CAN.comInt32)
                            NeedSign = True
                        End If
                    Case 8 ' long Ascii string
                        If I_CAN.ReadFunTask(mi, 13660) Then
                            Dim res() As Byte
                            Dim t_string As String
                            ' Example: for comInt32 = &H41424344, a little-endian machine gives
                            ' res = {&H44, &H43, &H42, &H41}; reading res(3) down to res(0) yields
                            ' "ABCD".
                            res = BitConverter.GetBytes(I_CAN.comInt32)
                            t_string = Convert.ToChar(res(3)) & Convert.ToChar(res(2)) & Convert.ToChar(res(1)) & Convert.ToChar(res(0))
                            myGrid(IsduNo).Rows(myRow(IsduNo)).Cells(1).Value = t_string
                            NeedSign = True
                        End If
                    Case 7 'single
                        If I_CAN.ReadFunTask(mi, 17758) Then
                            ValEqual = (I_CAN.comSingle = CSng(IOL_default(Get_PortNo(IsduNo), IsduPtr)))
                            myGrid(IsduNo).Rows(myRow(IsduNo)).Cells(1).Value = CStr(I_CAN.comSingle)
                            NeedSign = True
                        End If
                End Select
                ' A failed read adds to repetitions and leaves IsduStep at 20, so the read is
                ' retried on the next tick. Once repetitions exceeds 3, the row is coloured and
                ' the scan moves on while the cell keeps its old value. With no earlier retries,
                ' the fourth failed read raises the count to 4 and ends the wait.
                If Not NeedSign Then repetitions = repetitions + 1
                If NeedSign Or repetitions > 3 Then
                    'realign color
                    If myRow(IsduNo) <= myMaxVar(IsduNo) Then ' no more than a number of common lines
                        If ValEqual Then
                            myGrid(IsduNo).Rows(myRow(IsduNo)).Cells(1).Style = Style_white_left
                        Else
                            myGrid(IsduNo).Rows(myRow(IsduNo)).Cells(1).Style = Style_orange_left

                            ' In default mode, a value that was read and differs is queued for
                            ' writing. The write fields get the default, port, index and type;
                            ' IOLstep becomes 3 so the following ticks run Write_ISDU_KMCA_API,
                            ' and prevIOLstep keeps the step in force before the write. IsduStep
                            ' and IsduPtr are not changed on this path.
                            If ISDU_default And NeedSign Then

                                Select Case ISDU_type
                                    Case 4 ' byte
                                        writeNumber = IOL_defInt(Get_PortNo(IsduNo), IsduPtr)
                                    Case 5 'short
                                        writeNumber = IOL_defInt(Get_PortNo(IsduNo), IsduPtr)
                                    Case 6 'int
                                        writeNumber = IOL_defInt(Get_PortNo(IsduNo), IsduPtr)
                                    Case 7 'single
                                        writeNumber = IOL_default(Get_PortNo(IsduNo), IsduPtr)
                                End Select
                                writePortno = ISDU_Rport(IsduNo)
                                writeIndex = ISDU_Rindex(IsduNo)
                                writeType = IOL_type(Get_PortNo(IsduNo), IsduPtr)
                                writeStep = 0
                                prevIOLstep = IOLstep
                                IOLstep = 3
                                Exit Sub

                            End If
                        End If
                    Else
                        myGrid(IsduNo).Rows(myRow(IsduNo)).Cells(1).Style = Style_CanMback
                    End If

                    ' Reaching row myMaxPtr ends this device's scan. Otherwise step 0 starts the
                    ' next row on the next tick.
                    If IsduPtr >= myMaxPtr(IsduNo) Then
                        myRefresh(IsduNo) = False
                        If myRefresh(0) = False And myRefresh(1) = False And
                           myRefresh(2) = False And myRefresh(3) = False Then Show_buttons(True)
                        ' ISDU_default is also cleared here, when a scan reaches its last row.
                        ISDU_default = False
                        IsduStep = 0
                        IsduPtr = 0
                    Else
                        IsduStep = 0
                        IsduPtr = IsduPtr + 1
                    End If
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Periodic handler, run whenever Trigger's BackColor changes. It does nothing while
    ''' TriggerEnabled is False, which CmdReset sets during a reset, or unless commState is 2 and
    ''' the form is loaded. Each call does at most one unit of work in the Select and then updates
    ''' the link indicator.
    ''' </summary>
    Private Sub Trigger_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trigger.BackColorChanged
        If Not TriggerEnabled Then Exit Sub
        On Error Resume Next
        If I_CAN.commState = 2 And FormLoaded Then

            ' While IOL_control is 0, the only action is to write 1 to function 5453 once
            ' IOL_ready is 1; a failed send is retried on the next tick. CmdReset sets IOL_control
            ' back to 0, so this runs again after a reset.
            If IOL_control = 0 Then
                If IOL_ready = 1 Then
                    If I_CAN.SendFunTask(mi, 5453, CUShort(1)) Then
                        IOL_control = 1
                    End If
                End If

            Else

                Select Case IOLstep

                    ' Idle step. Pending scans take priority in the order LVA, LVB, PA, PB, and PA
                    ' and PB are scanned only when IOL_Pz and IOL_Pv are set. Status is read only
                    ' when no scan is taken, at most every 0.5 s through NextStatus, and that
                    ' status read also re-enables CmdReset.
                    Case 0
                        If myRefresh(0) Then
                            ISDU_processing_KMCA_API(0)
                            Exit Select
                        End If
                        If myRefresh(1) Then
                            ISDU_processing_KMCA_API(1)
                            Exit Select
                        End If
                        If myRefresh(2) And IOL_Pz Then
                            ISDU_processing_KMCA_API(2)
                            Exit Select
                        End If
                        If myRefresh(3) And IOL_Pv Then
                            ISDU_processing_KMCA_API(3)
                            Exit Select
                        End If
                        If NextStatus < Now.Ticks Then
                            NextStatus = RealTime(0.5)
                            Read_Status_KMCA_API()

                            CmdReset.Enabled = True

                            Exit Select
                        End If
                        '***************
                    Case 3 ' write ISDU item (KMCA API)
                        ' Step 3 passes each tick to the write routine that step 20 of
                        ' ISDU_processing_KMCA_API set up.
                        Write_ISDU_KMCA_API()
                    ' Steps 9–13 run one per tick: a status read, then device info for ports 2, 0,
                    ' 1 and 3, and then back to idle step 0.
                    Case 9
                        Read_Status_KMCA_API()
                        IOLstep = IOLstep + 1
                    Case 10
                        Get_Device_Info(2, FgDevLVA)
                        IOLstep = IOLstep + 1
                    Case 11
                        Get_Device_Info(0, FgDevLVB)
                        IOLstep = IOLstep + 1
                    Case 12
                        Get_Device_Info(1, FgDevPXA)
                        IOLstep = IOLstep + 1
                    Case 13
                        Get_Device_Info(3, FgDevPXB)
                        IOLstep = 0
                End Select
            End If

            'Com control always
            If I_CAN.comm <> 1 Then
                ' commCnt counts consecutive ticks on which comm is not 1. The icon appears on the
                ' third such tick, when the count reaches 3 and is clamped to 2. It stays shown
                ' until one tick with comm 1 clears the count and hides it.
                I_CAN.commCnt = I_CAN.commCnt + 1
                If I_CAN.commCnt > 2 Then
                    I_CAN.commCnt = 2
                    ComIcon.Visible = True
                End If
            Else
                I_CAN.commCnt = 0
                ComIcon.Visible = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Each Refresh click hides the buttons, reads the device info right away, and queues a scan
    ''' for the tick handler. The port and grid pairs match the indices used in step 0 of the scan.
    ''' </summary>
    Private Sub CmdRefresh_LVA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdRefresh_LVA.Click
        Show_buttons(False)
        Get_Device_Info(2, FgDevLVA)
        myRefresh(0) = True
    End Sub
    Private Sub CmdRefresh_LVB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdRefresh_LVB.Click
        Show_buttons(False)
        Get_Device_Info(0, FgDevLVB)
        myRefresh(1) = True
    End Sub
    Private Sub CmdRefresh_PXA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdRefresh_PXA.Click
        Show_buttons(False)
        Get_Device_Info(1, FgDevPXA)
        myRefresh(2) = True
    End Sub
    Private Sub CmdRefresh_PXB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdRefresh_PXB.Click
        Show_buttons(False)
        Get_Device_Info(3, FgDevPXB)
        myRefresh(3) = True
    End Sub
    ''' <summary>
    ''' After confirmation, ticks are stopped and the reset command 3/616/0 is sent. On success,
    ''' IOL_control returns to 0, a 20 s wait follows and all four scans are queued. On failure, the
    ''' buttons return only if no scan is pending. Ticks resume in both cases.
    ''' </summary>
    Private Sub CmdReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReset.Click
        Dim i As Integer

        If MsgBox("Reset IO-link?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Show_buttons(False)
            CmdReset.Enabled = False
            TriggerEnabled = False
            If I_CAN.SendCommand(mi, 3, 616, 0) Then
                IOL_control = 0
                ProgWait.Value = 0
                ProgWait.Visible = True
                ProgWait.Refresh()
                Wait_ms(1000)
                ProgWait.Value = 5
                ' The progress bar shows 0, then 5 after the first second, then 9, 14, … up to 99
                ' after each of the next 19 seconds.
                For i = 2 To 20
                    Wait_ms(1000)
                    ProgWait.Value = 5 * i - 1
                    ProgWait.Refresh()
                Next
                ProgWait.Visible = False

                myRefresh(0) = True
                myRefresh(1) = True
                myRefresh(2) = True
                myRefresh(3) = True
            ElseIf myRefresh(0) = False And myRefresh(1) = False And
                   myRefresh(2) = False And myRefresh(3) = False Then
                Show_buttons(True)
            End If
            TriggerEnabled = True
        End If

    End Sub

    ''' <summary>
    ''' Works like Refresh but also sets ISDU_default, so the scan writes the default to every
    ''' compared row whose value differs. ISDU_default is one flag for all devices and is cleared
    ''' whenever a scan ends.
    ''' </summary>
    Private Sub CmdDefault_LVA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdDefault_LVA.Click
        Show_buttons(False)
        Get_Device_Info(2, FgDevLVA)
        myRefresh(0) = True
        ISDU_default = True

    End Sub
    Private Sub CmdDefault_LVB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdDefault_LVB.Click
        Show_buttons(False)
        Get_Device_Info(0, FgDevLVB)
        myRefresh(1) = True
        ISDU_default = True
    End Sub
    Private Sub CmdDefault_PXA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdDefault_PXA.Click
        Show_buttons(False)
        Get_Device_Info(1, FgDevPXA)
        myRefresh(2) = True
        ISDU_default = True
    End Sub
    Private Sub CmdDefault_PXB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdDefault_PXB.Click
        Show_buttons(False)
        Get_Device_Info(3, FgDevPXB)
        myRefresh(3) = True
        ISDU_default = True
    End Sub

    ''' <summary>
    ''' False hides all eight buttons. True shows each device's pair only if that device was
    ''' operating at the last status read.
    ''' </summary>
    Private Sub Show_buttons(ByVal visi As Boolean)
        If visi = False Then
            CmdRefresh_LVA.Visible = False
            CmdRefresh_LVB.Visible = False
            CmdRefresh_PXA.Visible = False
            CmdRefresh_PXB.Visible = False
            CmdDefault_LVA.Visible = False
            CmdDefault_LVB.Visible = False
            CmdDefault_PXA.Visible = False
            CmdDefault_PXB.Visible = False
        Else
            CmdRefresh_LVA.Visible = LVA_operating
            CmdRefresh_LVB.Visible = LVB_operating
            CmdRefresh_PXA.Visible = PA_operating
            CmdRefresh_PXB.Visible = PB_operating
            CmdDefault_LVA.Visible = LVA_operating
            CmdDefault_LVB.Visible = LVB_operating
            CmdDefault_PXA.Visible = PA_operating
            CmdDefault_PXB.Visible = PB_operating
        End If
    End Sub

    ''' <summary>
    ''' When movable is set, records which button was pressed and the press position relative to the
    ''' panel.
    ''' </summary>
    Private Sub pnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        If movable = False Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub pnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If movable = False Then Exit Sub
        Select Case MouseButton
            Case System.Windows.Forms.MouseButtons.Left
                'Math here subtracts the difference between the Mouse
                'location and the upper left corner of the form, so that
                'the Mouse is in the same location on the form when the
                'movement is complete.
                Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                ' Example: a press at (30,10) on the panel with the cursor now at screen (530,210)
                ' gives Left 500 and Top 200.
                Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X

            Case System.Windows.Forms.MouseButtons.Right
                '*************************************************************
                ' only left button used for moving

            Case System.Windows.Forms.MouseButtons.None
                '*************************************************************
                'Do nothing if no button is clicked.

        End Select
    End Sub

    ''' <summary>
    ''' Setting MouseButton to None stops MouseMove from moving the form until the next press.
    ''' </summary>
    Private Sub pnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If movable = False Then Exit Sub
        'Reset MouseButton to default.
        MouseButton = Windows.Forms.MouseButtons.None

    End Sub

End Class
