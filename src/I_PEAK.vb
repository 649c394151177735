' Drives a PEAK CAN adapter through the PCANBasic native library, sharing state with the rest of
' the program through globals such as CAN, CAN_search, UcanRx and the CAN_tx and Flash_tx buffers.
' Check_Peak must succeed first, since it sets Peak_valid, which Peak_All_Open requires.
' Peak_Search scans fixed channel handles to fill CAN_search, and the handle chosen into
' CAN.Phandle is what every later call opens with PCAN_BAUD_125K. Peak_Interface is the repeating
' poll: it checks channel status, drains received frames into UcanRx for CAN_Read_Processing, then
' may write one frame and wait for a reply. The nested PCANBasic class and the enums and
' structures after it are the interop declarations these routines call.
Option Explicit On

Imports System.Runtime.InteropServices

Module I_PEAK
    Public Peak_message As String
    Public Peak_count As Integer
    Public pVersion As String

    ''' <summary>
    ''' The CAN.comm status names are aliases for no_data, ok, failCAN and failUSB; do_nothing
    ''' equals do_scan, so a scan request to Peak_Interface receives and processes frames but never
    ''' writes.
    ''' </summary>
    Public Const comm_noActivity = no_data
    Public Const comm_activity = ok
    Public Const comm_failCan = failCAN
    Public Const comm_failUSB = failUSB
    Public Const do_nothing = do_scan

    ''' <summary>
    ''' Returns the library's API version text, read from channel 0 (PCAN_NONEBUS), with commas
    ''' turned into dots and spaces removed. Peak_valid is cleared first and set only when the query
    ''' succeeds, so a failed call or exception leaves it False and returns an empty string, which
    ''' makes Peak_All_Open do nothing.
    ''' </summary>
    Function Check_Peak() As String
        Check_Peak = ""
        Peak_valid = False
        Try
            Dim bufferVersionString As New Text.StringBuilder(256)
            Dim err As TPCANStatus = PCANBasic.GetValue(0, TPCANParameter.PCAN_API_VERSION, bufferVersionString, 256)
            If err = TPCANStatus.PCAN_ERROR_OK Then
                Check_Peak = bufferVersionString.ToString
                Check_Peak = Replace(Check_Peak, ",", ".")
                Check_Peak = Replace(Check_Peak, " ", "")
                Peak_valid = True
            End If
        Catch ex As Exception
            Peak_Diagnostic(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns only the first line of the channel version text for CAN.Phandle, split at line
    ''' feeds; a failed query or exception gives an empty string.
    ''' </summary>
    Function Check_PCAN_Driver() As String
        Check_PCAN_Driver = ""
        Try

            Dim currentChannel As Byte
            currentChannel = CAN.Phandle


            Dim bufferVersionString As New Text.StringBuilder(256)
            Dim err As TPCANStatus = PCANBasic.GetValue(currentChannel, TPCANParameter.PCAN_CHANNEL_VERSION, bufferVersionString, 256)
            If err = TPCANStatus.PCAN_ERROR_OK Then
                Dim bufversion() As String = bufferVersionString.ToString.Split(vbLf)
                Check_PCAN_Driver = bufversion(0)
            End If
        Catch ex As Exception
            Peak_Diagnostic(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' ptr is the index of the last filled CAN_search slot; each accepted channel goes into the
    ''' next slot and the new last index is returned, with no slot above 16 ever written. Each
    ''' handle is opened only long enough to identify it. If anything throws, the result drops to 0,
    ''' discarding entries found in this call.
    ''' </summary>
    Function Peak_Search(ByVal ptr As Integer) As Integer
        Dim value As UInteger
        Dim myID As Integer


        'Check for PCI, Usb and PC-Card devices
        Dim USBByteHandles() As Byte = {PCANBasic.PCAN_PCIBUS1, PCANBasic.PCAN_PCIBUS2, PCANBasic.PCAN_PCIBUS3, PCANBasic.PCAN_PCIBUS4, PCANBasic.PCAN_PCIBUS5, PCANBasic.PCAN_PCIBUS6, PCANBasic.PCAN_PCIBUS7, PCANBasic.PCAN_PCIBUS8, 81, 82, 83, 84, 85, 86, 87, 88, PCANBasic.PCAN_PCCBUS1, PCANBasic.PCAN_PCCBUS2}
        Dim Status_Err As TPCANStatus
        Try
            ' The list holds the eight PCI handles, the literals 81 to 88, which equal
            ' PCAN_USBBUS1 to PCAN_USBBUS8 in the class below, and the two PC-Card handles; the 81
            ' to 88 range test further down is what separates USB from the rest.
            For Each brtn As Byte In USBByteHandles

                ' Only channels whose condition reads back as PCAN_CHANNEL_AVAILABLE are tried; an
                ' occupied one (value 2) is skipped. value is then reused as the buffer for the
                ' device number query.
                Status_Err = PCANBasic.GetValue(brtn, TPCANParameter.PCAN_CHANNEL_CONDITION, value, System.Runtime.InteropServices.Marshal.SizeOf(value))

                If Status_Err = TPCANStatus.PCAN_ERROR_OK AndAlso value = PCANBasic.PCAN_CHANNEL_AVAILABLE Then
                    Status_Err = PCANBasic.Initialize(brtn, TPCANBaudrate.PCAN_BAUD_125K)
                    If Status_Err = TPCANStatus.PCAN_ERROR_OK Then
                        ' USB channels are identified by their stored device number. Example: with
                        ' ptr 0, handle 82 whose device number reads 5 fills CAN_search(1) with
                        ' type 10, uniqueID 5 and Phandle 82, and ptr becomes 1; a device number
                        ' of 0 or above 255 is logged but not stored.
                        If brtn >= 81 And brtn <= 88 Then
                            Status_Err = PCANBasic.GetValue(brtn, TPCANParameter.PCAN_DEVICE_NUMBER, value, System.Runtime.InteropServices.Marshal.SizeOf(value))
                            If Status_Err = TPCANStatus.PCAN_ERROR_OK And ptr < 16 Then
                                myID = CInt(value)
                                If myID >= 1 And myID <= 255 And ptr < 16 Then
                                    ptr += 1
                                    CAN_search(ptr).type = 10
                                    CAN_search(ptr).description = "CAN"
                                    CAN_search(ptr).uniqueID = myID
                                    CAN_search(ptr).Phandle = brtn
                                End If
                                Peak_Diagnostic("USB-PcanHandle: " & CStr(brtn))
                            End If
                        Else
                            ' PCI and PC-Card channels get a fixed ID derived from the handle:
                            ' PCAN_PCIBUS3 (67) gives 1003 and PCAN_PCCBUS2 (98) gives 1010,
                            ' keeping them apart from the USB range 1 to 255. These entries get
                            ' type 11.
                            Select Case brtn
                                Case PCANBasic.PCAN_PCIBUS1
                                    myID = 1001
                                Case PCANBasic.PCAN_PCIBUS2
                                    myID = 1002
                                Case PCANBasic.PCAN_PCIBUS3
                                    myID = 1003
                                Case PCANBasic.PCAN_PCIBUS4
                                    myID = 1004
                                Case PCANBasic.PCAN_PCIBUS5
                                    myID = 1005
                                Case PCANBasic.PCAN_PCIBUS6
                                    myID = 1006
                                Case PCANBasic.PCAN_PCIBUS7
                                    myID = 1007
                                Case PCANBasic.PCAN_PCIBUS8
                                    myID = 1008
                                Case PCANBasic.PCAN_PCCBUS1
                                    myID = 1009
                                Case PCANBasic.PCAN_PCCBUS2
                                    myID = 1010
                                Case Else
                                    myID = 0
                            End Select
                            If myID > 0 And ptr < 16 Then
                                ptr += 1
                                CAN_search(ptr).type = 11
                                CAN_search(ptr).description = "CAN-PCI"
                                CAN_search(ptr).uniqueID = myID
                                CAN_search(ptr).Phandle = brtn
                            End If
                            Peak_Diagnostic("PCI-PcanHandle: " & CStr(brtn))
                        End If

                    End If
                End If
                ' Runs for every handle, found or not, so the scan leaves no channel initialized.
                Status_Err = PCANBasic.Uninitialize(brtn)
            Next
        Catch ex As Exception
            ' Err.Number 53, the Visual Basic file-not-found code, logs the text from xInfo(123)
            ' and clears Peak_valid; any other error logs its own message.
            If Err.Number = 53 Then
                Peak_Diagnostic(xInfo(123))
                Peak_valid = False
            Else
                Peak_Diagnostic(ex.Message)
            End If
            ptr = 0
        End Try
        Peak_Search = ptr
    End Function

    ''' <summary>
    ''' Opens the channel in CAN.Phandle and returns 1 on success, otherwise 0. It needs Peak_valid
    ''' from Check_Peak, an assigned CAN entry and a type of 10 or 11, the values Peak_Search gives
    ''' USB and PCI/PC-Card entries.
    ''' </summary>
    Function Peak_All_Open() As Integer
        Peak_All_Open = 0

        ' With On Error Resume Next a failing statement is skipped rather than raised, so a
        ' throwing library call still falls through to the status test.
        On Error Resume Next

        If Not Peak_valid Then Exit Function
        If CAN.assigned = False Then Exit Function
        If (CAN.type <> 10 And CAN.type <> 11) Then Exit Function

        ' CAN.used is cleared on every call that passes the three guards, before the open is
        ' attempted.
        CAN.used = False

        Dim currentChannel As Byte
        currentChannel = CAN.Phandle
        Dim Status_Err As TPCANStatus
        Status_Err = PCANBasic.Initialize(currentChannel, TPCANBaudrate.PCAN_BAUD_125K)
        If Status_Err = TPCANStatus.PCAN_ERROR_OK Then
            Dim value As UInteger
            value = 1
            ' Sets PCAN_BUSOFF_AUTORESET to 1 (PCAN_PARAMETER_ON); the returned status is not
            ' checked.
            Status_Err = PCANBasic.SetValue(currentChannel, TPCANParameter.PCAN_BUSOFF_AUTORESET, value, CUInt(System.Runtime.InteropServices.Marshal.SizeOf(value)))
            Peak_Diagnostic("Initialize " & CStr(currentChannel))
            CAN.open = True
            ' A fresh open invalidates CanSYNC and all 128 CanMod entries, so data gathered before
            ' the open is not reused.
            CanSYNC.valid = False
            For n As Integer = 0 To 127
                CanMod(n).valid = False
            Next
            Peak_All_Open = Peak_All_Open + 1
        Else
            ' A failed open is followed by Uninitialize so the handle is released before a later
            ' attempt.
            Status_Err = PCANBasic.Uninitialize(currentChannel)
            Peak_Diagnostic("Uninitialize " & CStr(currentChannel))
        End If

    End Function

    ''' <summary>
    ''' Closes and reopens CAN.Phandle, re-enabling bus-off auto reset, and returns True only if
    ''' Initialize succeeds. On failure CAN.reconnect_wait is set from RealTime(10), and
    ''' Peak_Interface returns at once until Now.Ticks passes that value, spacing out retries.
    ''' </summary>
    Function Peak_Reconnect() As Boolean

        Dim currentChannel As Byte
        currentChannel = CAN.Phandle

        Dim RT As Boolean = False
        Try
            Dim Status_Err As TPCANStatus
            Status_Err = PCANBasic.Uninitialize(currentChannel)
            Peak_Diagnostic("Uninitialize " & CStr(currentChannel))
            Status_Err = PCANBasic.Initialize(currentChannel, TPCANBaudrate.PCAN_BAUD_125K)
            If Status_Err = TPCANStatus.PCAN_ERROR_OK Then
                Dim value As UInteger
                value = 1
                Status_Err = PCANBasic.SetValue(currentChannel, TPCANParameter.PCAN_BUSOFF_AUTORESET, value, CUInt(System.Runtime.InteropServices.Marshal.SizeOf(value)))
                Peak_Diagnostic("Reconnected: " & CStr(currentChannel))

                RT = True
            Else
                Status_Err = PCANBasic.Uninitialize(currentChannel)
                Peak_Diagnostic("Uninitialize " & CStr(currentChannel))
            End If
        Catch ex As Exception
            Peak_Diagnostic(ex.Message)
        End Try
        If Not RT Then
            Peak_Diagnostic("Reconnect failed")
            CAN.reconnect_wait = RealTime(10)
        End If

        Peak_Reconnect = RT
    End Function

    ''' <summary>
    ''' Writes newID as the device number of the channel in CAN_search(ptr), not the active CAN
    ''' entry, and returns True only if Initialize and SetValue both succeed. The channel is always
    ''' uninitialized afterwards, so it must be opened again before use; a failure also sets
    ''' CAN.reconnect_wait, pausing Peak_Interface polling.
    ''' </summary>
    Function Peak_ChangeID(ByVal newID As Integer, ByVal ptr As Integer) As Boolean

        Dim currentChannel As Byte
        currentChannel = CAN_search(ptr).Phandle
        Dim RT As Boolean = False
        Dim Status_Err As TPCANStatus
        Try
            Status_Err = PCANBasic.Initialize(currentChannel, TPCANBaudrate.PCAN_BAUD_125K)
            Peak_Diagnostic("Initialize " & CStr(currentChannel))
            If Status_Err = TPCANStatus.PCAN_ERROR_OK Then

                Dim value As UInteger

                ' Convert.ToUInt32 throws OverflowException for a negative newID, which the Catch
                ' logs and which ends as a False result.
                value = Convert.ToUInt32(newID)
                Status_Err = PCANBasic.SetValue(currentChannel, TPCANParameter.PCAN_DEVICE_NUMBER, value, CUInt(System.Runtime.InteropServices.Marshal.SizeOf(value)))
                If Status_Err = TPCANStatus.PCAN_ERROR_OK Then
                    Peak_Diagnostic("new ID = " & CStr(newID))
                    RT = True
                End If
            End If
        Catch ex As Exception
            Peak_Diagnostic(ex.Message)
        End Try
        Status_Err = PCANBasic.Uninitialize(currentChannel)
        Peak_Diagnostic("Uninitialize " & CStr(currentChannel))
        If Not RT Then
            Peak_Diagnostic("ID not changed")
            CAN.reconnect_wait = RealTime(10)
        End If


        Peak_ChangeID = RT
    End Function


    ''' <summary>
    ''' Every message passed here, including routine notes such as Initialize and Close, increments
    ''' Can_error_count and replaces Can_error_message, so only the latest text is kept.
    ''' </summary>
    Sub Peak_Diagnostic(ByVal Message As String)
        Can_error_count = Can_error_count + 1
        Can_error_message = Message
    End Sub

    ''' <summary>
    ''' myfunction selects the work: do_nothing only receives, do_write also sends one frame, and
    ''' do_write_read sends and then waits for a matching reply. The outcome is reported through
    ''' CAN.comm: comm_activity when frames were handled or a write went out, comm_noActivity when
    ''' the queue was empty, and comm_failCan on a reopen, read, write or reply-timeout failure.
    ''' </summary>
    Sub Peak_Interface(ByVal myfunction As Integer)

        ' While a delay set by Peak_Reconnect or Peak_ChangeID is pending, nothing runs and
        ' CAN.comm keeps its previous value.
        If CAN.reconnect_wait > Now.Ticks Then Exit Sub

        Dim currentChannel As Byte
        currentChannel = CAN.Phandle


        Dim myPeakMessage As New TPCANMsg

        On Error Resume Next

        ' CAN.comm starts each call as comm_noActivity; the steps below raise or lower it.
        CAN.comm = comm_noActivity

        Dim Status_Err As TPCANStatus


        Status_Err = PCANBasic.GetStatus(currentChannel)

        ' Status values are matched exactly, not as flags, so a combined status such as BUSLIGHT
        ' plus OVERRUN (4 + 2 = 6) falls to Case Else and forces a reopen, while XMTFULL or
        ' OVERRUN alone leave the channel as it is.
        Select Case Status_Err

            Case TPCANStatus.PCAN_ERROR_OK, TPCANStatus.PCAN_ERROR_BUSLIGHT
                CAN.open = True

            Case TPCANStatus.PCAN_ERROR_XMTFULL, TPCANStatus.PCAN_ERROR_OVERRUN
                'Do Nothing

            Case Else
                ' The channel is reopened in place; if that fails, Peak_Reconnect tries once more
                ' and its result decides CAN.open, and the call ends with comm_failCan either way.
                Status_Err = PCANBasic.Uninitialize(currentChannel)
                Peak_Diagnostic("Uninitialize " & CStr(currentChannel))
                Status_Err = PCANBasic.Initialize(currentChannel, TPCANBaudrate.PCAN_BAUD_125K)
                If Status_Err <> TPCANStatus.PCAN_ERROR_OK Then
                    CAN.comm = comm_failCan
                    CAN.open = Peak_Reconnect()
                    Exit Sub
                End If

        End Select

        ' A single read decides whether there is traffic; a frame with LEN 0 or ID 0 is dropped
        ' unprocessed and leaves comm at comm_noActivity, so the draining loop below is skipped
        ' for this call.
        Status_Err = PCANBasic.Read(currentChannel, myPeakMessage)


        If Status_Err = TPCANStatus.PCAN_ERROR_OK Then

            If Not (myPeakMessage.LEN = 0 Or myPeakMessage.ID = 0) Then

                'System Message - Read CAN Message 
                UcanRx.dwID = CInt(myPeakMessage.ID)
                ' The test is equality with 0, so any other type sets bFF to &HC; a standard RTR
                ' frame (type 1) is marked the same as an extended one.
                If myPeakMessage.MSGTYPE = TPCANMessageType.PCAN_MESSAGE_STANDARD Then
                    UcanRx.bFF = &H0
                Else
                    UcanRx.bFF = &HC
                End If
                UcanRx.bDLC = myPeakMessage.LEN
                UcanRx.bData_1 = myPeakMessage.DATA(0)
                UcanRx.bData_2 = myPeakMessage.DATA(1)
                UcanRx.bData_3 = myPeakMessage.DATA(2)
                UcanRx.bData_4 = myPeakMessage.DATA(3)
                UcanRx.bData_5 = myPeakMessage.DATA(4)
                UcanRx.bData_6 = myPeakMessage.DATA(5)
                UcanRx.bData_7 = myPeakMessage.DATA(6)
                UcanRx.bData_8 = myPeakMessage.DATA(7)

                CAN.comm = comm_activity
                ' Each accepted frame moves Can_expired forward to RealTime(10); the empty-queue
                ' branch below acts only after this deadline passes without a frame.
                Can_expired = RealTime(10)
                CAN_Read_Processing()
            End If
        Else
            If Status_Err = TPCANStatus.PCAN_ERROR_QRCVEMPTY Then
                'check if device not detected in the correct order - all done in software not PCan direct
                If CAN.assigned = True And Now.Ticks > Can_expired Then
                    If flashing_active = False Then
                        Status_Err = PCANBasic.Initialize(currentChannel, TPCANBaudrate.PCAN_BAUD_125K)
                        Dim value As UInteger
                        value = System.Convert.ToUInt32(CAN.uniqueID)
                        Status_Err = PCANBasic.SetValue(currentChannel, TPCANParameter.PCAN_DEVICE_NUMBER, value, CUInt(System.Runtime.InteropServices.Marshal.SizeOf(value)))
                        Dim x As Long = RealTime(2)
                        Do While x > Now.Ticks
                            Application.DoEvents()
                        Loop
                        Peak_Diagnostic("Initialize " & CStr(currentChannel))

                    End If
                    Can_expired = RealTime(10)
                End If
                CAN.comm = comm_noActivity 'Rx buf empty
            End If
        End If

        ' After one good frame the rest of the receive queue is drained in the same call; the loop
        ' stops on QRCVEMPTY, which sets comm back to comm_noActivity, or on any other status,
        ' which sets comm_failCan.
        If CAN.comm = comm_activity Then
            Do

                'RECEIVED CAN MESSAGES?
                Status_Err = PCANBasic.Read(currentChannel, myPeakMessage)


                If Status_Err = TPCANStatus.PCAN_ERROR_OK Then
                    'MessageBuffer.LEN, MessageBuffer.ID, MessageBuffer.MSGTYPE and MessageBuffer.DATA must valid
                    'System Message - Read CAN Message 
                    '---------------------------------------
                    If Not (myPeakMessage.LEN = 0 Or myPeakMessage.ID = 0) Then
                        UcanRx.dwID = CInt(myPeakMessage.ID)
                        If myPeakMessage.MSGTYPE = TPCANMessageType.PCAN_MESSAGE_STANDARD Then
                            UcanRx.bFF = &H0
                        Else
                            UcanRx.bFF = &HC
                        End If
                        UcanRx.bDLC = myPeakMessage.LEN
                        UcanRx.bData_1 = myPeakMessage.DATA(0)
                        UcanRx.bData_2 = myPeakMessage.DATA(1)
                        UcanRx.bData_3 = myPeakMessage.DATA(2)
                        UcanRx.bData_4 = myPeakMessage.DATA(3)
                        UcanRx.bData_5 = myPeakMessage.DATA(4)
                        UcanRx.bData_6 = myPeakMessage.DATA(5)
                        UcanRx.bData_7 = myPeakMessage.DATA(6)
                        UcanRx.bData_8 = myPeakMessage.DATA(7)

                        CAN_Read_Processing()
                    End If

                Else

                    If Status_Err = TPCANStatus.PCAN_ERROR_QRCVEMPTY Then
                        CAN.comm = comm_noActivity 'Rx buf empty
                        Exit Do
                    Else
                        Peak_Diagnostic("Poll failed")
                        CAN.comm = comm_failCan
                        Exit Do
                    End If
                End If
            Loop
        End If

        ' A receive or reopen failure stops here, so no frame is written while the channel is
        ' failing.
        If CAN.comm = comm_failUSB Or CAN.comm = comm_failCan Then
            Peak_Diagnostic("failUSB or failCan")
            Exit Sub
        End If

        'Send Message - common to all writes
        If myfunction = do_nothing Then Exit Sub

        ' Normal writes take row 2 of CAN_tx, where column 0 is the length and columns 1 to 8 the
        ' data bytes, addressed to CAN.IDTx; with CAN.flash set, Flash_tx supplies length and data
        ' in the same order and CAN.Flash_IDTx the ID. The frame is always sent as a standard
        ' frame.
        If myfunction = do_write Or myfunction = do_write_read Then

            If CAN.flash = False Then
                myPeakMessage.ID = CAN.IDTx
                myPeakMessage.LEN = CAN_tx(2, 0)
                myPeakMessage.DATA(0) = CAN_tx(2, 1)
                myPeakMessage.DATA(1) = CAN_tx(2, 2)
                myPeakMessage.DATA(2) = CAN_tx(2, 3)
                myPeakMessage.DATA(3) = CAN_tx(2, 4)
                myPeakMessage.DATA(4) = CAN_tx(2, 5)
                myPeakMessage.DATA(5) = CAN_tx(2, 6)
                myPeakMessage.DATA(6) = CAN_tx(2, 7)
                myPeakMessage.DATA(7) = CAN_tx(2, 8)

            Else
                myPeakMessage.ID = CAN.Flash_IDTx

                myPeakMessage.LEN = Flash_tx(0)
                myPeakMessage.DATA(0) = Flash_tx(1)
                myPeakMessage.DATA(1) = Flash_tx(2)
                myPeakMessage.DATA(2) = Flash_tx(3)
                myPeakMessage.DATA(3) = Flash_tx(4)
                myPeakMessage.DATA(4) = Flash_tx(5)
                myPeakMessage.DATA(5) = Flash_tx(6)
                myPeakMessage.DATA(6) = Flash_tx(7)
                myPeakMessage.DATA(7) = Flash_tx(8)

            End If
            myPeakMessage.MSGTYPE = TPCANMessageType.PCAN_MESSAGE_STANDARD

            Status_Err = PCANBasic.Write(currentChannel, myPeakMessage)

            ' A failed Write ends the call with comm_failCan, so do_write_read does not wait for a
            ' reply.
            If Status_Err <> TPCANStatus.PCAN_ERROR_OK Then
                Peak_Diagnostic("Write failed")
                CAN.comm = comm_failCan
                Exit Sub
            End If

        End If

        If myfunction = do_write Then
            '----------------------------------------------------------------------------------------------------------
            'Only setting comm to activity when write only
            If CAN.comm = comm_noActivity Then CAN.comm = comm_activity
            Exit Sub

        End If

        If myfunction = do_write_read Then


            ' Both reply flags are cleared first, so the loop below ends early only if one of them
            ' becomes True while CAN_Read_Processing runs in it.
            CanFlash.valid = False
            CanPC.valid = False
            Dim xtimer As Long
            xtimer = RealTime(0.05F) ' 50mS should be more than enough for any CanFlash reply


            ' Busy wait with no DoEvents: the caller blocks until a reply arrives or xtimer is
            ' reached.
            Do
                Status_Err = PCANBasic.Read(currentChannel, myPeakMessage)

                If Status_Err = TPCANStatus.PCAN_ERROR_OK Then
                    'MessageBuffer.LEN, MessageBuffer.ID, MessageBuffer.MSGTYPE and MessageBuffer.DATA must valid
                    '---------------------------------------
                    '0.0	Can not Process a zero LEN message 
                    'System Message - Read CAN Message 
                    '---------------------------------------
                    If Not (myPeakMessage.LEN = 0 Or myPeakMessage.ID = 0) Then
                        UcanRx.dwID = CInt(myPeakMessage.ID)
                        If myPeakMessage.MSGTYPE = TPCANMessageType.PCAN_MESSAGE_STANDARD Then
                            UcanRx.bFF = &H0
                        Else
                            UcanRx.bFF = &HC
                        End If

                        ' Only frames whose ID masked with &HF80 equals &H500, that is IDs &H500
                        ' to &H57F, are copied and processed. Example: &H512 And &HF80 = &H500 is
                        ' accepted, while &H581 gives &H580 and is read from the queue and
                        ' discarded.
                        Dim idl As Integer = UcanRx.dwID And &HF80

                        If idl = &H500 Then
                            UcanRx.bDLC = myPeakMessage.LEN
                            UcanRx.bData_1 = myPeakMessage.DATA(0)
                            UcanRx.bData_2 = myPeakMessage.DATA(1)
                            UcanRx.bData_3 = myPeakMessage.DATA(2)
                            UcanRx.bData_4 = myPeakMessage.DATA(3)
                            UcanRx.bData_5 = myPeakMessage.DATA(4)
                            UcanRx.bData_6 = myPeakMessage.DATA(5)
                            UcanRx.bData_7 = myPeakMessage.DATA(6)
                            UcanRx.bData_8 = myPeakMessage.DATA(7)

                            CAN_Read_Processing()

                            ' In flash mode only CanFlash.valid ends the wait; otherwise only
                            ' CanPC.valid does.
                            If CAN.flash = True Then
                                If CanFlash.valid = True Then
                                    Exit Do
                                End If
                            Else
                                If CanPC.valid = True Then
                                    Exit Do
                                End If

                            End If
                        End If

                    End If
                End If


                ' The deadline is checked after every read, so a timeout still fires while
                ' unrelated frames keep arriving; it counts in CAN.timeoutCnt and sets
                ' comm_failCan.
                If Now.Ticks >= xtimer Then
                    CAN.timeoutCnt += 1
                    Peak_Diagnostic("do_write_read, timeout")
                    CAN.comm = comm_failCan
                    Exit Do
                End If
            Loop


            ' After a timeout comm stays comm_failCan, because only comm_activity is lowered here.
            If CanPC.valid = True Or CanFlash.valid = True Then
                CAN.comm = comm_activity

            Else
                If CAN.comm = comm_activity Then CAN.comm = comm_noActivity
            End If

            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Returns True when the channel is already open or opens now, and False only when Initialize
    ''' fails. A successful open enables bus-off auto reset and invalidates CanSYNC and every CanMod
    ''' entry, as Peak_All_Open does, but without its Peak_valid, assignment and type checks.
    ''' </summary>
    Function Peak_OpenDevice() As Boolean
        Dim currentChannel As Byte
        currentChannel = CAN.Phandle

        On Error Resume Next
        Peak_OpenDevice = True


        If CAN.open = False Then

            Dim Status_Err As TPCANStatus
            Status_Err = PCANBasic.Initialize(currentChannel, TPCANBaudrate.PCAN_BAUD_125K)
            If Status_Err = TPCANStatus.PCAN_ERROR_OK Then
                Dim value As UInteger
                value = 1
                Status_Err = PCANBasic.SetValue(currentChannel, TPCANParameter.PCAN_BUSOFF_AUTORESET, value, CUInt(System.Runtime.InteropServices.Marshal.SizeOf(value)))
                Peak_Diagnostic("Open:  " & CStr(currentChannel))
                CAN.open = True
                CanSYNC.valid = False
                For n As Integer = 0 To 127
                    CanMod(n).valid = False
                Next
            Else
                Status_Err = PCANBasic.Uninitialize(currentChannel)
                Peak_Diagnostic("Uninitialize: " & CStr(currentChannel))
                Peak_OpenDevice = False
            End If

        End If

    End Function

    ''' <summary>
    ''' Closes the active channel and clears CAN.flash. The loop runs eight times, but the first
    ''' pass clears CAN.open, so at most one Uninitialize happens per call.
    ''' </summary>
    Sub Peak_All_Close()
        On Error Resume Next
        For n As Integer = 0 To 7
            If CAN.open = True Then
                CAN.open = False
                CAN.flash = False
                Dim currentChannel As Byte
                currentChannel = CAN.Phandle

                Dim Status_Err As TPCANStatus
                Status_Err = PCANBasic.Uninitialize(currentChannel)
                Peak_Diagnostic("Close:  " & CStr(CAN.Phandle))
            End If

        Next

    End Sub


    Public Function GetFormatedError(ByVal [error] As TPCANStatus) As String
        ' Gets the text using the GetErrorText API function
        ' If the function success, the translated error is returned. If it fails,
        ' a text describing the current error is returned.
        Dim strTemp As New Text.StringBuilder(256)

        ' No buffer size is passed to GetErrorText, so the 256-character capacity of strTemp is
        ' all the room the text gets.
        If PCANBasic.GetErrorText([error], 0, strTemp) <> TPCANStatus.PCAN_ERROR_OK Then
            Return String.Format("An error occurred. Error-code's text ({0:X}) couldn't be retrieved", [error])
        Else
            Return strTemp.ToString()
        End If
    End Function

    ''' <summary>
    ''' Declares the PCANBasic.dll entry points with their marshalling, plus the channel handle and
    ''' parameter constants. Handles come in blocks by bus type: ISA from 33, dongle 49, PCI from
    ''' 65, USB from 81, PC-Card from 97.
    ''' </summary>
    Public NotInheritable Class PCANBasic
        Public Const PCAN_NONEBUS As Byte = 0
        Public Const PCAN_ISABUS1 As Byte = 33
        Public Const PCAN_ISABUS2 As Byte = 34
        Public Const PCAN_ISABUS3 As Byte = 35
        Public Const PCAN_ISABUS4 As Byte = 36
        Public Const PCAN_ISABUS5 As Byte = 37
        Public Const PCAN_ISABUS6 As Byte = 38
        Public Const PCAN_ISABUS7 As Byte = 39
        Public Const PCAN_ISABUS8 As Byte = 40
        Public Const PCAN_DNGBUS1 As Byte = 49
        Public Const PCAN_PCIBUS1 As Byte = 65
        Public Const PCAN_PCIBUS2 As Byte = 66
        Public Const PCAN_PCIBUS3 As Byte = 67
        Public Const PCAN_PCIBUS4 As Byte = 68
        Public Const PCAN_PCIBUS5 As Byte = 69
        Public Const PCAN_PCIBUS6 As Byte = 70
        Public Const PCAN_PCIBUS7 As Byte = 71
        Public Const PCAN_PCIBUS8 As Byte = 72
        Public Const PCAN_USBBUS1 As Byte = 81
        Public Const PCAN_USBBUS2 As Byte = 82
        Public Const PCAN_USBBUS3 As Byte = 83
        Public Const PCAN_USBBUS4 As Byte = 84
        Public Const PCAN_USBBUS5 As Byte = 85
        Public Const PCAN_USBBUS6 As Byte = 86
        Public Const PCAN_USBBUS7 As Byte = 87
        Public Const PCAN_USBBUS8 As Byte = 88
        Public Const PCAN_PCCBUS1 As Byte = 97
        Public Const PCAN_PCCBUS2 As Byte = 98
        Public Const PCAN_PARAMETER_OFF As Integer = 0
        Public Const PCAN_PARAMETER_ON As Integer = 1
        Public Const PCAN_FILTER_CLOSE As Integer = 0
        Public Const PCAN_FILTER_OPEN As Integer = 1
        Public Const PCAN_FILTER_CUSTOM As Integer = 2
        Public Const PCAN_CHANNEL_UNAVAILABLE As Integer = 0
        Public Const PCAN_CHANNEL_AVAILABLE As Integer = 1
        Public Const PCAN_CHANNEL_OCCUPIED As Integer = 2
        Public Const LOG_FUNCTION_DEFAULT As Integer = 0
        Public Const LOG_FUNCTION_ENTRY As Integer = 1
        Public Const LOG_FUNCTION_PARAMETERS As Integer = 2
        Public Const LOG_FUNCTION_LEAVE As Integer = 4
        Public Const LOG_FUNCTION_WRITE As Integer = 8
        Public Const LOG_FUNCTION_READ As Integer = 16
        Public Const LOG_FUNCTION_ALL As Integer = 65535

        ''' <summary>
        ''' Channel, parameter and hardware type are marshalled as one unsigned byte each and the
        ''' baud rate as two, matching the Byte and UShort enums below.
        ''' </summary>
        <DllImport("PCANBasic.dll", EntryPoint:="CAN_Initialize")>
        Public Shared Function Initialize(<MarshalAs(UnmanagedType.U1)> ByVal Channel As Byte, <MarshalAs(UnmanagedType.U2)> ByVal Btr0Btr1 As TPCANBaudrate, <MarshalAs(UnmanagedType.U1)> ByVal HwType As TPCANType, ByVal IOPort As UInteger, ByVal Interrupt As UShort) As TPCANStatus
        End Function

        <DllImport("PCANBasic.dll", EntryPoint:="CAN_Uninitialize")>
        Public Shared Function Uninitialize(<MarshalAs(UnmanagedType.U1)> ByVal Channel As Byte) As TPCANStatus
        End Function

        <DllImport("PCANBasic.dll", EntryPoint:="CAN_Reset")>
        Public Shared Function Reset(<MarshalAs(UnmanagedType.U1)> ByVal Channel As Byte) As TPCANStatus
        End Function

        <DllImport("PCANBasic.dll", EntryPoint:="CAN_GetStatus")>
        Public Shared Function GetStatus(<MarshalAs(UnmanagedType.U1)> ByVal Channel As Byte) As TPCANStatus
        End Function

        <DllImport("PCANBasic.dll", EntryPoint:="CAN_Read")>
        Public Shared Function Read(<MarshalAs(UnmanagedType.U1)> ByVal Channel As Byte, ByRef MessageBuffer As TPCANMsg, ByRef TimestampBuffer As TPCANTimestamp) As TPCANStatus
        End Function

        ''' <summary>
        ''' This private overload takes a raw pointer instead of a TPCANTimestamp, letting the
        ''' two-argument Read below pass IntPtr.Zero when no timestamp is wanted.
        ''' </summary>
        <DllImport("PCANBasic.dll", EntryPoint:="CAN_Read")>
        Private Shared Function Read(<MarshalAs(UnmanagedType.U1)> ByVal Channel As Byte, ByRef MessageBuffer As TPCANMsg, ByVal BufferPointer As IntPtr) As TPCANStatus
        End Function

        <DllImport("PCANBasic.dll", EntryPoint:="CAN_Write")>
        Public Shared Function Write(<MarshalAs(UnmanagedType.U1)> ByVal Channel As Byte, ByRef MessageBuffer As TPCANMsg) As TPCANStatus
        End Function

        <DllImport("PCANBasic.dll", EntryPoint:="CAN_FilterMessages")>
        Public Shared Function FilterMessages(<MarshalAs(UnmanagedType.U1)> ByVal Channel As Byte, ByVal FromID As UInteger, ByVal ToID As UInteger, <MarshalAs(UnmanagedType.U1)> ByVal Mode As TPCANMode) As TPCANStatus
        End Function

        ''' <summary>
        ''' GetValue and SetValue each map one native entry, overloaded on buffer type: a
        ''' StringBuilder or String for text parameters and a ByRef UInteger for numeric ones, with
        ''' BufferLength giving the buffer size.
        ''' </summary>
        <DllImport("PCANBasic.dll", EntryPoint:="CAN_GetValue")>
        Public Shared Function GetValue(<MarshalAs(UnmanagedType.U1)> ByVal Channel As Byte, <MarshalAs(UnmanagedType.U1)> ByVal Parameter As TPCANParameter, ByVal StringBuffer As Text.StringBuilder, ByVal BufferLength As UInteger) As TPCANStatus
        End Function

        <DllImport("PCANBasic.dll", EntryPoint:="CAN_GetValue")>
        Public Shared Function GetValue(<MarshalAs(UnmanagedType.U1)> ByVal Channel As Byte, <MarshalAs(UnmanagedType.U1)> ByVal Parameter As TPCANParameter, ByRef NumericBuffer As UInteger, ByVal BufferLength As UInteger) As TPCANStatus
        End Function

        <DllImport("PCANBasic.dll", EntryPoint:="CAN_SetValue")>
        Public Shared Function SetValue(<MarshalAs(UnmanagedType.U1)> ByVal Channel As Byte, <MarshalAs(UnmanagedType.U1)> ByVal Parameter As TPCANParameter, ByRef NumericBuffer As UInteger, ByVal BufferLength As UInteger) As TPCANStatus
        End Function

        <DllImport("PCANBasic.dll", EntryPoint:="CAN_SetValue")>
        Public Shared Function SetValue(<MarshalAs(UnmanagedType.U1)> ByVal Channel As Byte, <MarshalAs(UnmanagedType.U1)> ByVal Parameter As TPCANParameter, <MarshalAs(UnmanagedType.LPStr)> ByVal StringBuffer As String, ByVal BufferLength As UInteger) As TPCANStatus
        End Function

        <DllImport("PCANBasic.dll", EntryPoint:="CAN_GetErrorText")>
        Public Shared Function GetErrorText(<MarshalAs(UnmanagedType.U4)> ByVal anError As TPCANStatus, ByVal Language As UShort, ByVal StringBuffer As Text.StringBuilder) As TPCANStatus
        End Function

        ''' <summary>
        ''' Short form used throughout the module: hardware type, I/O port and interrupt are all
        ''' passed as 0.
        ''' </summary>
        Public Shared Function Initialize(ByVal Channel As Byte, ByVal Btr0Btr1 As TPCANBaudrate) As TPCANStatus
            Return Initialize(Channel, Btr0Btr1, CType(0, TPCANType), 0, 0)
        End Function

        Public Shared Function Read(ByVal Channel As Byte, ByRef MessageBuffer As TPCANMsg) As TPCANStatus
            Return Read(Channel, MessageBuffer, IntPtr.Zero)
        End Function
    End Class

    ''' <summary>
    ''' Passed unchanged as the Btr0Btr1 argument of Initialize; every Initialize call in this
    ''' module uses PCAN_BAUD_125K.
    ''' </summary>
    Public Enum TPCANBaudrate As UShort
        PCAN_BAUD_1M = 20
        PCAN_BAUD_800K = 22
        PCAN_BAUD_500K = 28
        PCAN_BAUD_250K = 284
        PCAN_BAUD_125K = 796
        PCAN_BAUD_100K = 17199
        PCAN_BAUD_95K = 49998
        PCAN_BAUD_83K = 19220
        PCAN_BAUD_50K = 18223
        PCAN_BAUD_47K = 5140
        PCAN_BAUD_33K = 7444
        PCAN_BAUD_20K = 21295
        PCAN_BAUD_10K = 26415
        PCAN_BAUD_5K = 32639
    End Enum

    Public Enum TPCANDevice As Byte
        PCAN_NONE = 0
        PCAN_PEAKCAN = 1
        PCAN_ISA = 2
        PCAN_DNG = 3
        PCAN_PCI = 4
        PCAN_USB = 5
        PCAN_PCC = 6
    End Enum

    ''' <summary>
    ''' STANDARD is 0, so a frame counts as standard only when no RTR, extended or status bit is
    ''' set.
    ''' </summary>
    <Flags()>
    Public Enum TPCANMessageType As Byte
        PCAN_MESSAGE_STANDARD = 0
        PCAN_MESSAGE_RTR = 1
        PCAN_MESSAGE_EXTENDED = 2
        PCAN_MESSAGE_STATUS = 128
    End Enum

    Public Enum TPCANMode As Byte
        PCAN_MODE_STANDARD = 0
        PCAN_MODE_EXTENDED = 2
    End Enum

    ''' <summary>
    ''' Layout must match the native message: a 4-byte ID, one byte each for type and length, then
    ''' exactly eight data bytes marshalled inline. LEN tells how many are used, but the module
    ''' copies all eight in both directions.
    ''' </summary>
    Public Structure TPCANMsg
        Public ID As UInteger
        <MarshalAs(UnmanagedType.U1)>
        Public MSGTYPE As TPCANMessageType
        Public LEN As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)>
        Public DATA As Byte()
    End Structure

    Public Enum TPCANParameter As Byte
        PCAN_DEVICE_NUMBER = 1
        PCAN_5VOLTS_POWER = 2
        PCAN_RECEIVE_EVENT = 3
        PCAN_MESSAGE_FILTER = 4
        PCAN_API_VERSION = 5
        PCAN_CHANNEL_VERSION = 6
        PCAN_BUSOFF_AUTORESET = 7
        PCAN_LISTEN_ONLY = 8
        PCAN_LOG_LOCATION = 9
        PCAN_LOG_STATUS = 10
        PCAN_LOG_CONFIGURE = 11
        PCAN_LOG_TEXT = 12
        PCAN_CHANNEL_CONDITION = 13
        PCAN_HARDWARE_NAME = 14
        PCAN_RECEIVE_STATUS = 15
        PCAN_CONTROLLER_NUMBER = 16
    End Enum

    ''' <summary>
    ''' Values can combine; PCAN_ERROR_ANYBUSERR is 28, the sum of BUSLIGHT, BUSHEAVY and BUSOFF (4
    ''' + 8 + 16).
    ''' </summary>
    <Flags()>
    Public Enum TPCANStatus As UInteger
        PCAN_ERROR_OK = 0
        PCAN_ERROR_XMTFULL = 1
        PCAN_ERROR_OVERRUN = 2
        PCAN_ERROR_BUSLIGHT = 4
        PCAN_ERROR_BUSHEAVY = 8
        PCAN_ERROR_BUSOFF = 16
        PCAN_ERROR_ANYBUSERR = 28
        PCAN_ERROR_QRCVEMPTY = 32
        PCAN_ERROR_QOVERRUN = 64
        PCAN_ERROR_QXMTFULL = 128
        PCAN_ERROR_REGTEST = 256
        PCAN_ERROR_NODRIVER = 512
        PCAN_ERROR_HWINUSE = 1024
        PCAN_ERROR_NETINUSE = 2048
        PCAN_ERROR_ILLHW = 5120
        PCAN_ERROR_ILLNET = 6144
        PCAN_ERROR_ILLCLIENT = 7168
        PCAN_ERROR_ILLHANDLE = 7168
        PCAN_ERROR_RESOURCE = 8192
        PCAN_ERROR_ILLPARAMTYPE = 16384
        PCAN_ERROR_ILLPARAMVAL = 32768
        PCAN_ERROR_UNKNOWN = 65536
        PCAN_ERROR_ILLDATA = 131072
        PCAN_ERROR_INITIALIZE = 262144
    End Enum

    ''' <summary>
    ''' Filled only by the public three-argument Read; the module calls the two-argument form, which
    ''' passes no timestamp buffer.
    ''' </summary>
    Public Structure TPCANTimestamp
        Public millis As UInteger
        Public millis_overflow As UShort
        Public micros As UShort
    End Structure

    ''' <summary>
    ''' The module's Initialize wrapper always passes 0, which is none of these members.
    ''' </summary>
    Public Enum TPCANType As Byte
        PCAN_TYPE_ISA = 1
        PCAN_TYPE_ISA_SJA = 9
        PCAN_TYPE_ISA_PHYTEC = 4
        PCAN_TYPE_DNG = 2
        PCAN_TYPE_DNG_EPP = 3
        PCAN_TYPE_DNG_SJA = 5
        PCAN_TYPE_DNG_SJA_EPP = 6
    End Enum

End Module
