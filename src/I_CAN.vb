' Keeps the PC side of a CAN link to 128 module images: the link state, opening and closing the
' adapter, decoding received frames into a local value image, and request/reply transfers to
' single modules. Each received frame lands in UcanRx, and CAN_Read_Processing sorts it by the
' kind bits of its ID. Flash frames go to Flash_rx. SYNC and STAT frames keep CanMod entries alive
' and feed the FunAll image through SetFun. PC_RX replies go to CAN_rx row cPCRW. ReadFun, SendFun
' and their siblings build a request in CAN_tx row cPCRW, set CAN.IDTx/IDRx, call Peak_Interface
' and take the result from CAN.comm; in simulated mode they read and write FunAll instead. The
' *Task wrappers and SendCommand serialise access through the shared commBusy flag, and the
' transfer routines branch on commState, which CommOpen_CAN sets.
Option Strict Off
Option Explicit On
Module I_CAN

    Public do_refresh_pnlCAN As Boolean = False

    ''' <summary>
    ''' Result code of the last transfer, tested against the literals 1 (ok) and 2 (failcom). It
    ''' becomes 2 when a request is refused locally (closed link, module index out of range, lock
    ''' still held). After a bus transfer it takes the value left in CAN.comm.
    ''' </summary>
    Public comm As Integer
    Public commIsOpen As Boolean
    ''' <summary>
    ''' Lock shared by the *Task wrappers, SendCommand and CAN_ReadBuffer, each of which sets it
    ''' around its use of the CAN_tx/CAN_rx buffers. A second caller either waits in CommBusy_wait
    ''' and then gives up with comm = failcom, or, in the case of CAN_ReadBuffer, simply skips its
    ''' poll.
    ''' </summary>
    Public commBusy As Boolean = False
    Public commMessage As String
    Public commCnt As Integer
    ''' <summary>
    ''' While this is set, Scan_Machine does no ageing of the module images.
    ''' </summary>
    Public comm_fail As Boolean
    ''' <summary>
    ''' Decoded result of the last ReadFan or ReadFun: the same reply is offered as a hex string,
    ''' Byte, Short, Integer and Single. On a failed read the Byte, Short and Integer forms are
    ''' reset to 0 and the hex string to empty, while comSingle keeps its old value.
    ''' </summary>
    Public comHx As String
    Public comByte As Byte
    Public comShort As Short
    Public comInt32 As Integer
    ''' <summary>
    ''' Reply word of the last ReadData, taken from bytes 5-8 high byte first, or 0 after a failed
    ''' read.
    ''' </summary>
    Public comData As Integer
    Public comSingle As Single

    Public CanID As Integer
    ''' <summary>
    ''' Deadline from RealTime(10), renewed when the link opens and on each received flash frame.
    ''' </summary>
    Public Can_expired As Long
    Public Can_error_message As String
    Public Can_error_count As Integer
    Public Can_time As Long
    Public curve_ptr As Integer
    Public curve_err As Integer
    Public curve_dot As Integer
    Public curve_dot_compl As Integer
    Public curve_SRAM_addr As Integer
    Public chk_delay As Long
    ''' <summary>
    ''' Raised by CAN_Read_Processing when STAT frames of group 10 bring new values:
    ''' TORDAVEX_StateIn sets refresh_IO, PAz sets refresh_Pz, PBv sets refresh_Pv and Tx sets
    ''' refresh_Tu. Nothing here lowers them.
    ''' </summary>
    Public refresh_IO As Boolean
    Public refresh_Pz As Boolean
    Public refresh_Pv As Boolean
    Public refresh_Tu As Boolean

    ''' <summary>
    ''' Adapter list filled by I_PEAK.Peak_Search; CommOpen_CAN reads entries 1 up to the count that
    ''' search returns, so entry 0 is not read here.
    ''' </summary>
    Public CAN_search(16) As Search_device
    Public CAN As CAN_device
    Public CanPC As CAN_image
    Public CanSYNC As CAN_image
    Public CanFlash As CAN_image
    ''' <summary>
    ''' One image per module index mi from 0 to 127, where mi = position + 8 * group. Its valid and
    ''' expired fields record whether frames from that module keep arriving; Scan_Machine ages them.
    ''' </summary>
    Public CanMod(127) As CAN_image
    ''' <summary>
    ''' Flash_rx keeps the last flash frame in the same layout as a CAN_rx row: index 0 holds the
    ''' data length and indexes 1..8 the data bytes.
    ''' </summary>
    Public Flash_tx(8) As Byte
    Public Flash_rx(8) As Byte
    Public flash_module As UShort
    ''' <summary>
    ''' Set while flash frames arrive, together with the position (flashing_ll) and group
    ''' (flashing_mm) of the sender. CAN_Read_Processing clears it once Now.Ticks passes
    ''' flashing_expired, and while it is set Scan_Machine leaves expired modules alone.
    ''' </summary>
    Public flashing_active As Boolean
    Public flashing_ll As Integer
    Public flashing_mm As Integer
    Public flashing_expired As Long

    ''' <summary>
    ''' Frame buffers with one row per channel, cSYNC, cSTAT or cPCRW. Column 0 holds the data
    ''' length and columns 1..8 the data bytes. Requests are built in CAN_tx row cPCRW, and the
    ''' module's answer is read back from CAN_rx row cPCRW.
    ''' </summary>
    Public CAN_tx(2, 8) As Byte
    Public CAN_rx(2, 8) As Byte
    ''' <summary>
    ''' UcanRx holds the frame that CAN_Read_Processing decodes, so it must be filled before that
    ''' routine runs.
    ''' </summary>
    Public UcanRx As UcanMsgStruct
    Public UcanTx As UcanMsgStruct

    ''' <summary>
    ''' SendCmd and ReadCmd address module index Clay + 8 * Cmod, the same position-plus-group
    ''' layout that Get_mi produces.
    ''' </summary>
    Public Clay As Short
    Public Cmod As Short
    Public lSel As Short
    Public mSel As Short
    Public miSel As Short
    Public InterfaceTxt As String

    ''' <summary>
    ''' Base IDs of the frame kinds. A received ID splits into id And &amp;HF80 for the kind and the
    ''' low seven bits for the module: bits 4-6 hold mi Mod 8 and bits 0-3 hold mi \ 8. Example:
    ''' module 83 (83 Mod 8 = 3, 83 \ 8 = 10) sends STAT frames on &amp;H400 + &amp;H30 + &amp;HA =
    ''' &amp;H43A and answers PC requests on &amp;H53A.
    ''' </summary>
    Public Const CAN_Rx0 = &H0
    Public Const CAN_SYNC = &H200
    Public Const CAN_CMD = &H280
    Public Const CAN_IDTY = &H300
    Public Const CAN_STAT = &H400
    Public Const PC_TX = &H480
    Public Const PC_RX = &H500
    Public Const FOCAN_Data = &H700
    Public Const FOCAN_Ctrl = &H780

    ''' <summary>
    ''' Row indexes into CAN_tx and CAN_rx, also passed to Peak_Interface. Row 0 keeps SYNC frames,
    ''' row 1 STAT frames and row 2 PC request/reply frames.
    ''' </summary>
    Public Const cSYNC = 0
    Public Const cSTAT = 1
    Public Const cPCRW = 2

    Public Const tPeakUSB = 10
    Public Const tPeakPCI = 11


    ''' <summary>
    ''' Result codes for comm and CAN.comm; the routines below also compare comm with the literals 1
    ''' and 2, which equal ok and failcom.
    ''' </summary>
    Public Const ok = 1
    Public Const no_data = 0
    Public Const failcom = 2
    Public Const timeout = 3
    Public Const failCAN = 4
    Public Const failUSB = 5
    Public Const failETH = 6

    ''' <summary>
    ''' Values of commState. In simulated mode the routines work only on the FunAll image, in the
    ''' closed state they refuse transfers, and in the open state they go through the adapter.
    ''' </summary>
    Public Const COM_simulated = 0
    Public Const COM_is_closed = 1
    Public Const COM_is_open = 2

    Public Const do_scan = 0
    Public Const do_write = 1
    Public Const do_write_read = 2

    Public Const Message_empty = 1
    Public Const Read_Error = 2
    Public Const Write_Error = 3
    Public Const Reset_Error = 4
    Public Const getStatus_Error = 5
    Public Const Timeout_Error = 6
    Public Const Mailbox_Error = 7
    Public Const Validity_Error = 8
    Public Const Expired_Error = 9

    ''' <summary>
    ''' State of the one adapter in use, copied from the matching CAN_search entry at open. Its comm
    ''' field receives the result code of each Peak_Interface call, and expired is renewed by frames
    ''' from the bus.
    ''' </summary>
    Public Structure CAN_device

        Public type As Integer
        Public open As Boolean
        Public used As Boolean
        Public flash As Boolean
        Public assigned As Boolean
        Public comm As Short
        Public timeScan As Long
        Public timeoutCnt As Long
        Public expired As Long
        ''' <summary>
        ''' The request routines rewrite IDTx and IDRx before each transfer; CAN_Read_Processing
        ''' treats a PC_RX frame as the answer only when its ID equals IDRx.
        ''' </summary>
        Public IDTx As Integer
        Public IDRx As Integer
        Public Flash_IDTx As Integer
        Public Flash_IDRx As Integer
        Public description As String
        Public uniqueID As Integer
        Public reconnect_wait As Long
        Public status As TPCANStatus

        Public Phandle As Byte
        Public device_no As Integer

        Public Shandle As Byte
        Public Ehandle As Integer
        Public gateway_no As Integer
        Public IP_addr As Integer
    End Structure

    ''' <summary>
    ''' One CAN frame: the identifier, the data length in bDLC and up to eight data bytes in
    ''' bData_1..bData_8.
    ''' </summary>
    Public Structure UcanMsgStruct

        Public dwID As Integer
        Public bFF As Byte
        Public bDLC As Byte
        Public bData_1 As Byte
        Public bData_2 As Byte
        Public bData_3 As Byte
        Public bData_4 As Byte
        Public bData_5 As Byte
        Public bData_6 As Byte
        Public bData_7 As Byte
        Public bData_8 As Byte
        Public dwTime As Integer

    End Structure

    ''' <summary>
    ''' Liveness of one source: valid and modul_exists are set as frames arrive, and expired is the
    ''' deadline after which Scan_Machine may drop the image. flash_ID and flash_rev hold the values
    ''' reported under FUN codes 8234 and 8235.
    ''' </summary>
    Public Structure CAN_image

        Public expired As Long
        Public valid As Boolean
        Public modul_exists As Boolean
        Public flash_rev As Integer
        Public flash_ID As Integer

    End Structure

    ''' <summary>
    ''' One adapter found by I_PEAK.Peak_Search; CommOpen_CAN takes the entry whose uniqueID equals
    ''' the requested ID.
    ''' </summary>
    Public Structure Search_device

        Public type As Integer
        Public used As Boolean
        Public machine_no As Integer
        Public assigned As Boolean
        Public Phandle As Byte
        Public description As String
        Public uniqueID As Integer

    End Structure

    Public Structure vCan
        Public vInt32 As Integer
        Public vSingle As Single
    End Structure

    ''' <summary>
    ''' Current link mode, one of COM_simulated, COM_is_closed or COM_is_open, set by CommOpen_CAN
    ''' and CommClose_CAN.
    ''' </summary>
    Public commState As Integer

    ''' <summary>
    ''' Off_line: the PC works a module directly over the open link, outside the controller's
    ''' cycle (C_TEC).
    ''' </summary>
    Public Enum State
        Off_line = COM_is_open
    End Enum

    ''' <summary>
    ''' States of commState and comm in which K_COM runs its write/read cycle.
    ''' </summary>
    Public Enum K_CAN_MODULE_INTERFACE
        SENDING_READING_CYCLE = COM_is_open
        WAITING = COM_simulated
        OK_FOR_RECEPTION_ACKNOWLEDGMENT = ok
    End Enum

    Public Const ID_N80 As Integer = 80

    ''' <summary>
    ''' Local image of the FUN values: FunAll(Get_mno(mi), FUN And &amp;HFFF, byte). Bytes 0..3 hold the
    ''' value little-endian, byte 4 the mark set by a simulated write.
    ''' </summary>
    Public FunAll(6, FUN_All_max, 4) As Byte


    ''' <summary>
    ''' Opens the adapter whose uniqueID equals myID. In simulated or viewer mode it only marks the
    ''' SYNC image and all 128 module images invalid and selects COM_simulated. Otherwise it asks
    ''' Peak_Search for adapters, copies the first match into CAN, opens them through Peak_All_Open
    ''' and selects COM_is_open. With no match the state becomes COM_is_closed, and FailText and
    ''' FailNo report the ID.
    ''' </summary>
    Public Sub CommOpen_CAN(ByVal myID As Integer)
        ' With On Error Resume Next, any exception in this routine, including one raised inside
        ' the I_PEAK calls, is skipped and execution continues at the next statement.
        On Error Resume Next

        Dim l As Integer
        Dim kount As Integer
        Dim cnt As Integer = 0
        Dim i, j As Integer
        Dim iok As Boolean = False

        FailNo = 0

        If simulated Or viewer Then
            CanSYNC.valid = False
            For k As Integer = 0 To 127
                CanMod(k).valid = False
            Next
            commState = COM_simulated
            InterfaceTxt = K_TRANS.xInfo(494)
            Exit Sub
        End If

        CAN.open = False
        CAN.flash = False

        cnt = 0

        ' Peak_Search returns the number of adapters it found; the loop below reads entries 1
        ' through that count.
        cnt = I_PEAK.Peak_Search(cnt)

        If cnt > 0 Then
            For ii As Integer = 1 To cnt
                ' Only the first adapter with a matching uniqueID is used, because Exit For ends
                ' the search there.
                If myID = CAN_search(ii).uniqueID Then
                    CAN_search(ii).assigned = True
                    CAN.assigned = True
                    CAN.type = CAN_search(ii).type
                    CAN.Phandle = CAN_search(ii).Phandle
                    CAN.description = CAN_search(ii).description
                    CAN.uniqueID = CAN_search(ii).uniqueID
                    I_PEAK.Peak_All_Open()
                    commState = COM_is_open
                    Can_expired = ALL_GBL.RealTime(10)
                    InterfaceTxt = CAN.description & " " & CStr(CAN.uniqueID)
                    iok = True
                    Exit For
                End If
            Next ii
        End If

        ' iok is still False when no adapter was found or none matched myID; FailNo then takes the
        ' COM_is_closed value, 1.
        If Not iok Then
            commState = COM_is_closed
            InterfaceTxt = "CAN ???"
            FailText = K_TRANS.xInfo(52) & "  " & CStr(myID)
            FailNo = COM_is_closed
        End If

    End Sub


    ''' <summary>
    ''' Acts only from the open state, so calling it while closed or simulated changes nothing. The
    ''' Peak close call is skipped unless Peak_valid is set, but the state still becomes closed.
    ''' </summary>
    Public Sub CommClose_CAN()

        If commState = COM_is_open Then
            If Peak_valid Then
                I_PEAK.Peak_All_Close()
            End If
            commState = COM_is_closed
        End If

    End Sub
    ''' <summary>
    ''' Ages the module images once per call. When a valid module's deadline has passed and no
    ''' flashing is active, it is dropped if psw equals tPeakUSB; with any other psw it gets a new
    ''' RealTime(12) deadline, so this routine keeps a module it has seen valid. A module whose
    ''' deadline has not passed is marked as existing. No ageing happens unless the adapter is
    ''' assigned and used and comm_fail is clear.
    ''' </summary>
    Public Sub Scan_Machine()

        On Error Resume Next

        Dim mno As Integer
        Dim modul As Integer

        If CAN.assigned Then

            If CAN.used And Not comm_fail Then

                For mi As Integer = 0 To 127
                    modul = mi \ 8
                    If CanMod(mi).valid Then
                        If Now.Ticks > CanMod(mi).expired And Not flashing_active Then
                            If psw = tPeakUSB Then
                                CanMod(mi).valid = False
                                CanMod(mi).modul_exists = False
                            Else
                                CanMod(mi).expired = RealTime(12)
                            End If
                        Else
                            If Not CanMod(mi).modul_exists Then
                                CanMod(mi).modul_exists = True
                            End If

                        End If
                    End If
                Next

            End If
        End If

    End Sub

    ''' <summary>
    ''' Decodes the frame in UcanRx. IDs below CAN_SYNC and frames with no data are ignored. The
    ''' rest are sorted by id And &amp;HF80 into flash, SYNC/STAT, PC_RX and PC_TX frames, and each
    ''' kind updates the shared buffers and module images as described at its branch.
    ''' </summary>
    Public Sub CAN_Read_Processing()
        '*********************************************************
        'onder deze regel wordt CAN data verwerkt
        'Select Case CAN Receive Mailbox
        'messages die op mLno 0..7 binnen komen
        'Adressering van mijn tegenhanger
        '******************************************************

        Dim i16 As Short
        Dim i32 As Integer
        Dim ux8 As Byte
        Dim sng As Single
        Dim sb(4) As Byte
        Dim id As Integer
        Dim idFun As Integer
        Dim idSrc As Integer

        Dim mi As Integer
        Dim mm As Integer
        Dim dd As Integer
        Dim is_valid As Boolean

        Dim PCID As Integer
        Dim DLC As Integer
        Dim SUBiD As Integer
        Dim SUBiH As Byte
        Dim SUBiL As Integer
        Dim da As Byte

        On Error Resume Next

        id = UcanRx.dwID

        ' IDs below &H200 belong to none of the frame kinds handled here.
        If id < CAN_SYNC Then Exit Sub

        DLC = UcanRx.bDLC


        ' A zero-length frame carries no SUBiD or FUN field to decode.
        If DLC = &H0 Then Exit Sub

        'We ontvangen data van een NXY56p
        'Bepaal source module id  253 FF FD 11FD RE_cFOCAN_Module ( = myCAN_NET)
        'Bepaal source module id  253 FF FD = 11111101 PRIORITEIT 000
        'Bepaal source module id   11 FD = 00010001 11111 computer id RE_cFOCAN_Module ( = myCAN_NET)
        '                               11101101 8FD  11FD =  8FD 000111101101
        'Bepaal para module id      = 0410 001 0000 = 081 00001000001
        '

        idFun = id And &HF80   'bevat functioncode CAN_SYNC = &H200 etc.
        idSrc = id And &H7F    'bevat source computer moduleID
        ' Bits 4-6 give the sender's position (mi Mod 8) and bits 0-3 its group (mi \ 8), so mi
        ' rebuilds the 0..127 index. Example: id &H43A gives PCID 3, mm 10 and mi 3 + 80 = 83.
        PCID = (id And &H70) \ &H10             'bevat source computer id  1FD = 00011 111 1101 = 0800 +1111 101
        mm = id And &HF
        mi = PCID + (8 * mm)

        is_valid = True

        ' Flash frames from either FOCAN ID range: the raw bytes are kept in Flash_rx, the
        ' flashing deadline restarts at RealTime(5) and the routine returns without any SYNC/STAT
        ' decoding. While this PC is not flashing itself (CAN.flash False), the sender's module
        ' image is also kept alive.
        If (idFun = FOCAN_Data) Or (idFun = FOCAN_Ctrl) Then
            flashing_active = True
            flashing_mm = mm
            flashing_ll = PCID
            flashing_expired = RealTime(5)
            CAN.used = True
            Flash_rx(0) = UcanRx.bDLC
            Flash_rx(1) = UcanRx.bData_1
            Flash_rx(2) = UcanRx.bData_2
            Flash_rx(3) = UcanRx.bData_3
            Flash_rx(4) = UcanRx.bData_4
            Flash_rx(5) = UcanRx.bData_5
            Flash_rx(6) = UcanRx.bData_6
            Flash_rx(7) = UcanRx.bData_7
            Flash_rx(8) = UcanRx.bData_8
            CAN.Flash_IDRx = id
            Can_expired = RealTime(10)
            CAN.expired = RealTime(10)
            CanFlash.valid = True

            If Not CAN.flash Then
                CanMod(mi).expired = RealTime(12)
                CanMod(mi).valid = True
            End If

            Exit Sub
        End If

        'end Flash
        'continue read cycle
        If flashing_active Then
            ' Flashing mode ends only here, when a frame of another kind arrives after the
            ' deadline; without further traffic the flag stays set.
            If Now.Ticks > flashing_expired Then flashing_active = False
        End If
        ' SYNC and STAT frames share one layout. Byte 1 (SUBiD) gives the width: 2 for Byte, 4 for
        ' Short, 6 for Integer, 8 for Single. Byte 2 is a status byte, bytes 3-4 the FUN code and
        ' bytes 5-8 the value, both high byte first. Example: 06 00 35 22 00 01 00 00 carries FUN
        ' &H3522 (13602) with the 32-bit value 65536.
        If (idFun = CAN_SYNC) Or (idFun = CAN_STAT) Then
            'allemaal oud -> volgt
            'Data_5 = moduletype en Data6 en Data7 versienummer
            CAN.used = True
            DLC = UcanRx.bDLC
            SUBiD = UcanRx.bData_1
            da = UcanRx.bData_2
            sb(1) = UcanRx.bData_3
            sb(0) = UcanRx.bData_4
            ' BitConverter reads sb(0) as the low byte on a little-endian host, so byte 3, placed
            ' in sb(1), becomes the high byte. Every multi-byte field in this module uses the same
            ' swap.
            SUBiL = System.BitConverter.ToUInt16(sb, 0)

            ' A frame needs at least four data bytes to hold the SUBiD, the status byte and the
            ' FUN code.
            If PCID < 0 Then is_valid = False
            If PCID > 7 Then is_valid = False
            If mm < 0 Then is_valid = False
            If mm > 15 Then is_valid = False
            If Dlc < 4 Then is_valid = False

            If is_valid Then

                SUBiH = da

                ' SYNC: the raw frame is kept in row cSYNC, the SYNC image and the sender's module
                ' image are marked alive, and the value is stored under its FUN code through
                ' SetFun. An unknown SUBiD stores nothing.
                If idFun = CAN_SYNC Then
                    CAN_rx(0, 0) = UcanRx.bDLC
                    CAN_rx(0, 1) = UcanRx.bData_1
                    CAN_rx(0, 2) = UcanRx.bData_2
                    CAN_rx(0, 3) = UcanRx.bData_3
                    CAN_rx(0, 4) = UcanRx.bData_4
                    CAN_rx(0, 5) = UcanRx.bData_5
                    CAN_rx(0, 6) = UcanRx.bData_6
                    CAN_rx(0, 7) = UcanRx.bData_7
                    CAN_rx(0, 8) = UcanRx.bData_8

                    CAN.expired = RealTime(10)
                    CanSYNC.valid = True

                    mi = PCID + (8 * mm)
                    CanMod(mi).valid = True
                    CanMod(mi).expired = RealTime(12)
                    CAN.expired = RealTime(10)

                    ' SetFun stores the value by the width bits of the FUN code, not by SUBiD. For
                    ' example, a Short sent under an Integer FUN code is widened with its sign, so
                    ' -2 is stored as FE FF FF FF.
                    If SUBiD = &H2 Then
                        ux8 = CAN_rx(0, 5)
                        SetFun(mi, SUBiL, ux8)
                    ElseIf SUBiD = &H4 Then
                        sb(1) = CAN_rx(0, 5)
                        sb(0) = CAN_rx(0, 6)
                        i16 = System.BitConverter.ToInt16(sb, 0)
                        SetFun(mi, SUBiL, i16)
                    ElseIf SUBiD = &H6 Then
                        sb(3) = CAN_rx(0, 5)
                        sb(2) = CAN_rx(0, 6)
                        sb(1) = CAN_rx(0, 7)
                        sb(0) = CAN_rx(0, 8)
                        i32 = System.BitConverter.ToInt32(sb, 0)
                        SetFun(mi, SUBiL, i32)

                        If SUBiL = &H3522 Then  'monitor SCL 13602
                            curve_SRAM_addr = i32
                        End If

                    ElseIf SUBiD = &H8 Then
                        sb(3) = CAN_rx(0, 5)
                        sb(2) = CAN_rx(0, 6)
                        sb(1) = CAN_rx(0, 7)
                        sb(0) = CAN_rx(0, 8)
                        sng = System.BitConverter.ToSingle(sb, 0)
                        SetFun(mi, SUBiL, sng)
                    End If

                    '**********************************************************************
                ElseIf (idFun = CAN_STAT) Then  'ok

                    ' STAT: the raw frame is kept in row cSTAT, and the value is decoded into
                    ' whichever of ux8, i16, i32 or sng SUBiD selects. The other three keep their
                    ' initial 0, and the named cases below pass that 0 on when a module sends a
                    ' width other than the one they read.
                    CAN_rx(1, 0) = UcanRx.bDLC
                    CAN_rx(1, 1) = UcanRx.bData_1
                    CAN_rx(1, 2) = UcanRx.bData_2
                    CAN_rx(1, 3) = UcanRx.bData_3
                    CAN_rx(1, 4) = UcanRx.bData_4
                    CAN_rx(1, 5) = UcanRx.bData_5
                    CAN_rx(1, 6) = UcanRx.bData_6
                    CAN_rx(1, 7) = UcanRx.bData_7
                    CAN_rx(1, 8) = UcanRx.bData_8


                    mi = PCID + (8 * mm)
                    CanMod(mi).valid = True
                    CanMod(mi).expired = RealTime(12)
                    CAN.expired = RealTime(10)

                    If SUBiD = &H2 Then

                        ux8 = CAN_rx(1, 5)

                    ElseIf SUBiD = &H4 Then

                        sb(1) = CAN_rx(1, 5)
                        sb(0) = CAN_rx(1, 6)
                        i16 = System.BitConverter.ToInt16(sb, 0)

                    ElseIf SUBiD = &H6 Then

                        sb(3) = CAN_rx(1, 5)
                        sb(2) = CAN_rx(1, 6)
                        sb(1) = CAN_rx(1, 7)
                        sb(0) = CAN_rx(1, 8)
                        i32 = System.BitConverter.ToInt32(sb, 0)

                    ElseIf SUBiD = &H8 Then

                        sb(3) = CAN_rx(1, 5)
                        sb(2) = CAN_rx(1, 6)
                        sb(1) = CAN_rx(1, 7)
                        sb(0) = CAN_rx(1, 8)
                        sng = System.BitConverter.ToSingle(sb, 0)

                    End If

                    ' What is stored depends on the group mm. Groups 10 and 11 also keep module
                    ' images 80 and 88 alive with a RealTime(20) deadline and store most values
                    ' through SetFun. Any other group keeps only the 8234 and 8235 values in
                    ' CanMod(mi).
                    Select Case mm

                        Case 10

                            CanMod(80).expired = RealTime(20)
                            CanMod(80).modul_exists = True
                            CanMod(80).valid = True

                            ' Named FUN codes also copy the value and status byte into
                            ' module-level variables, and each stores the status byte under a
                            ' companion FUN code. Example: an 8234 frame with status 5 and value
                            ' 300 stores 5 under 5230 and 300 under 8234, which SetFun files as a
                            ' Short at index 8234 And &HFFF = 42.
                            Select Case SUBiL

                                Case 4131 'kxy status
                                    SetFun(mi, 4192, da)
                                    SetFun(mi, 4131, ux8)

                                Case 8234 '8234 Identify LVA 

                                    SetFun(mi, 5230, da)
                                    SetFun(mi, 8234, i16)
                                    ' myFlash_ID, and likewise the revision, serial and unit
                                    ' fields below, raise User_modified only when the reported
                                    ' value differs from the one already held.
                                    If myFlash_ID <> i16 Then
                                        myFlash_ID = i16
                                        User_modified = True
                                    End If
                                    ' IOL_ready is set from the status byte of the 9304 frame, so
                                    ' each status_valid flag reflects the IOL_ready value from the
                                    ' last 9304 frame.
                                    LVA_status_valid = (IOL_ready = 1)
                                    LVA_status = da

                                Case 8235 '8235 Identify LVA

                                    SetFun(mi, 5254, da)
                                    SetFun(mi, 8235, i16)
                                    If myFlash_Rev <> i16 Then
                                        myFlash_Rev = i16
                                        User_modified = True
                                    End If
                                    ' TORDAVEX_message goes from 0 to 1 once the reported revision lies
                                    ' strictly between 6144 and 9513. Nothing here sets it back.
                                    If (TORDAVEX_message = 0 And i16 > 6144 And i16 < 9513) Then TORDAVEX_message = 1
                                    LVB_status_valid = (IOL_ready = 1)
                                    LVB_status = da

                                Case 13494 'serial number

                                    SetFun(mi, 5230, da)
                                    LVA_status_valid = (IOL_ready = 1)
                                    LVA_status = da
                                    If K333_serial <> i32 Then
                                        K333_serial = i32
                                        User_modified = True
                                    End If

                                Case 13495 'unit number

                                    SetFun(mi, 5254, da)
                                    LVB_status_valid = (IOL_ready = 1)
                                    LVB_status = da
                                    If K333_unit <> i32 Then
                                        K333_unit = i32
                                        User_modified = True
                                    End If

                                Case 9299
                                    SetFun(mi, 5448, da)
                                    SetFun(mi, 9299, i16)
                                    Rec_Stat = da
                                    TORDAVEX_StateIn = i16
                                    TORDAVEX_StateIn_valid = True
                                    refresh_IO = True
                                Case 9304
                                    SetFun(mi, 5452, da)
                                    SetFun(mi, 9304, i16)
                                    IOL_ready = da
                                    TORDAVEX_ErrorOut = i16

                                    '**************************************************************

                                Case 17547
                                    SetFun(mi, 5269, da)
                                    SetFun(mi, 17547, sng)
                                    Pz_status_valid = (IOL_ready = 1)
                                    Pz_status = da
                                    ' Each of the three Single values goes to its own variable and
                                    ' raises its matching refresh flag.
                                    PAz = sng
                                    refresh_Pz = True
                                Case 17562
                                    SetFun(mi, 5284, da)
                                    SetFun(mi, 17562, sng)
                                    Pv_status_valid = (IOL_ready = 1)
                                    Pv_status = da
                                    PBv = sng
                                    refresh_Pv = True


                                Case 17583
                                    SetFun(mi, 5300, da)
                                    SetFun(mi, 17583, sng)
                                    Tx_status_valid = (IOL_ready = 1)
                                    Tx_status = da
                                    Tx = sng
                                    refresh_Tu = True

                                    '************************************************

                                Case Else
                                    ' For any other FUN code, the status byte goes under 4192 and
                                    ' the value under its own FUN code, in the width SUBiD
                                    ' selected.
                                    SetFun(mi, 4192, da)

                                    If (SUBiD = &H2) Then SetFun(mi, SUBiL, ux8)
                                    If (SUBiD = &H4) Then SetFun(mi, SUBiL, i16)
                                    If (SUBiD = &H6) Then SetFun(mi, SUBiL, i32)
                                    If (SUBiD = &H8) Then SetFun(mi, SUBiL, sng)

                            End Select

                        Case 11

                            CanMod(88).expired = RealTime(20)
                            CanMod(88).modul_exists = True
                            CanMod(88).valid = True

                            Select Case SUBiL

                                Case 4131
                                    SetFun(mi, 4193, da)
                                    SetFun(mi, 4131, ux8)

                                Case 8234 '8234 Identify LVB
                                    SetFun(mi, 4193, da)
                                    SetFun(mi, 8234, i16)

                                Case 8235  '8235 Identify LVB
                                    SetFun(mi, 4193, da)
                                    SetFun(mi, 8235, i16)

                                Case 13734
                                    SetFun(mi, 4193, da)
                                    SetFun(mi, 13734, i32)

                                Case 13735
                                    SetFun(mi, 4193, da)
                                    SetFun(mi, 13735, i32)

                                Case 17829 'kxo aansturing
                                    ' These two codes update only the kxw variables; nothing is
                                    ' written to the value image.
                                    kxw_control = da
                                    kxw_Vctrl = sng
                                Case 17825
                                    kxw_StateIn = da
                                    kxw_Vmon = sng

                                Case Else
                                    ' In group 11 the catch-all still files the status byte under
                                    ' 4192, while this group's named codes use 4193.
                                    SetFun(mi, 4192, da)
                                    If (SUBiD = &H2) Then SetFun(mi, SUBiL, ux8)
                                    If (SUBiD = &H4) Then SetFun(mi, SUBiL, i16)
                                    If (SUBiD = &H6) Then SetFun(mi, SUBiL, i32)
                                    If (SUBiD = &H8) Then SetFun(mi, SUBiL, sng)

                            End Select

                        Case Else

                            ' For any other group only the identification values are kept, and i16
                            ' is 0 here unless SUBiD was 4.
                            If (SUBiL = 8234) Then CanMod(mi).flash_ID = i16
                            If (SUBiL = 8235) Then CanMod(mi).flash_rev = i16

                    End Select

                End If
            End If

        ElseIf idFun = PC_RX Then

            ' Every PC_RX frame overwrites row cPCRW. Only a frame whose ID equals CAN.IDRx renews
            ' the link deadline and can set CanPC.valid.
            CAN.used = True
            CAN_rx(2, 0) = UcanRx.bDLC
            CAN_rx(2, 1) = UcanRx.bData_1
            CAN_rx(2, 2) = UcanRx.bData_2
            CAN_rx(2, 3) = UcanRx.bData_3
            CAN_rx(2, 4) = UcanRx.bData_4
            CAN_rx(2, 5) = UcanRx.bData_5
            CAN_rx(2, 6) = UcanRx.bData_6
            CAN_rx(2, 7) = UcanRx.bData_7
            CAN_rx(2, 8) = UcanRx.bData_8
            If (id = CAN.IDRx) Then

                CAN.expired = RealTime(10)
                ' A reply counts as valid when its byte 1 is the request code with bit 7 set and
                ' its byte 2 matches the PC id sent with the request. Example: ReadFun of a 32-bit
                ' value sends code &H48, so the reply must start with &HC8.
                If (CAN_rx(2, 1) = (CAN_tx(2, 1) Or &H80)) And (CAN_rx(2, 2) = CAN_tx(2, 2)) Then
                    CanPC.valid = True
                End If

            End If

        ElseIf idFun = PC_TX Then

            ' While this PC is master, a PC_TX frame carrying FUN code 8497 in bytes 3-4 shows a
            ' message, sets Do_exit and closes the main form.
            If master Then
                sb(1) = UcanRx.bData_3
                sb(0) = UcanRx.bData_4

                If System.BitConverter.ToUInt16(sb, 0) = 8497 Then
                    MsgBox(K_TRANS.xInfo(339), vbExclamation)
                    Do_exit = True
                    Call K_MAIN.Close()
                End If

            End If

        ElseIf idFun = CAN_CMD Then

        End If

    End Sub

    ''' <summary>
    ''' Polls once, through Peak_Interface with row 0 or through the simulator. A call made while
    ''' commBusy is set does nothing and does not wait.
    ''' </summary>
    Public Sub CAN_ReadBuffer()

        If Not commBusy Then
            commBusy = True
            If commState = COM_is_open Then
                I_PEAK.Peak_Interface(0)
            ElseIf commState = COM_simulated Then
                Call I_SIMU.CAN_ReadBuffer_Simulated()
            End If

            commBusy = False

        End If

    End Sub

    ''' <summary>
    ''' Maps a module index to its FunAll slot. Group mi \ 8 = 10 gives slot 1 (5 in simulated mode)
    ''' and group 11 gives slot 2 (6); every other group shares slot 0. Example: mi 83 is in group
    ''' 10, so it gets slot 1 when the link is live.
    ''' </summary>
    Public Function Get_mno(ByVal mi As Integer) As Integer

        Dim mn As Integer = mi \ 8
        Get_mno = 0
        If (commState = COM_simulated) Then
            Select Case mn
                Case 10
                    Get_mno = 5
                Case 11
                    Get_mno = 6
            End Select
        Else
            Select Case mn
                Case 10
                    Get_mno = 1
                Case 11
                    Get_mno = 2
            End Select

        End If

    End Function

    ''' <summary>
    ''' Inverse of Get_mno for a position ll: slots 1 and 5 add 80, slots 2 and 6 add 88, and any
    ''' other slot returns ll unchanged. Example: Get_mi(3, 1) = 83.
    ''' </summary>
    Public Function Get_mi(ByVal ll As Integer, ByVal mno As Integer) As Integer
        Get_mi = ll
        Select Case mno
            Case 1, 5
                Get_mi = ll + 80  'mm=10
            Case 2, 6
                Get_mi = ll + 88  'mm=11
        End Select

    End Function

    ''' <summary>
    ''' All *Task wrappers follow the same pattern. If the lock is held they call CommBusy_wait
    ''' first. If it is then free, they hold commBusy around the transfer and release it; otherwise
    ''' they fail with comm = failcom without sending anything.
    ''' </summary>
    Public Function ReadFanTask(ByVal mi As Integer, ByVal gVxPx As Integer, ByVal gVPii As Integer) As Boolean

        If commBusy Then Call CommBusy_wait()
        If Not commBusy Then
            commBusy = True
            ReadFanTask = ReadFan(mi, gVxPx, gVPii)
            commBusy = False
        Else
            comm = failcom
            ReadFanTask = False
        End If

    End Function
    Public Function ReadFunTask(ByVal mi As Integer, ByVal gFUN As Integer) As Boolean

        If commBusy Then Call CommBusy_wait()
        If Not commBusy Then
            commBusy = True
            ReadFunTask = ReadFun(mi, gFUN)
            commBusy = False
        Else
            comm = failcom
            ReadFunTask = False
        End If

    End Function

    Public Function ReadDataTask(ByVal mi As Integer, ByVal address As Integer) As Boolean

        If commBusy Then Call CommBusy_wait()

        If Not commBusy Then
            commBusy = True
            ReadDataTask = ReadData(mi, address)
            commBusy = False
        Else
            comm = failcom
            ReadDataTask = False
        End If

    End Function

    Public Function SendFanTask(ByVal mi As Integer, ByVal sVxPx As Integer, ByVal sVPii As Integer, ByVal num As Object) As Boolean

        If commBusy Then Call CommBusy_wait()

        If Not commBusy Then
            commBusy = True
            SendFanTask = SendFan(mi, sVxPx, sVPii, num)
            commBusy = False
        Else
            comm = failcom
            SendFanTask = False
        End If


    End Function

    ''' <summary>
    ''' In simulated mode it forces commBusy off instead of waiting. Otherwise it processes window
    ''' messages until commBusy clears or the deadline passes: RealTime(0.8) for both PEAK adapter
    ''' types, RealTime(0.1) for anything else. It can return with commBusy still set, so callers
    ''' check the flag again.
    ''' </summary>
    Public Sub CommBusy_wait()

        Dim timex As Long
        If commState = COM_simulated Then
            commBusy = False
            Exit Sub
        End If

        Select Case CAN.type
            Case tPeakUSB
                timex = RealTime(0.8)
            Case tPeakPCI
                timex = RealTime(0.8)
            Case Else

                timex = RealTime(0.1)
        End Select
        Do
            ' DoEvents keeps the message loop running while waiting, and the Do...Loop While body
            ' runs at least once even when commBusy is already clear.
            System.Windows.Forms.Application.DoEvents()
        Loop While commBusy And timex > Now.Ticks
    End Sub

    ''' <summary>
    ''' On a live or closed link this is a locked SendFun. In simulated mode it writes straight into
    ''' the FunAll image through SetFun and reports success with comm = 1; unlike the simulated path
    ''' of SendFun, it leaves the byte-4 mark unset.
    ''' </summary>
    Public Function SendFunTask(ByVal mi As Integer, ByVal sFUN As Integer, ByVal num As Object) As Boolean


        If commState <> COM_simulated Then
            If commBusy Then Call CommBusy_wait()

            If Not commBusy Then
                commBusy = True
                SendFunTask = SendFun(mi, sFUN, num)
                commBusy = False
            Else
                comm = failcom
                SendFunTask = False
            End If

            'Else gui or viewer
        Else

            If sFUN = 8497 Then
                Select Case CShort(num)
                    Case 842
                    Case 843
                    Case 845
                    Case 844
                End Select

            End If

            Call SetFun(mi, sFUN, num)
            SendFunTask = True
            comm = 1
        End If

    End Function

    ''' <summary>
    ''' Reads the value addressed by gVPii from module mi. gVxPx chooses width and request code: 1
    ''' and 4 a Byte (&amp;H50, &amp;H60), 2 and 5 a Short (&amp;H54, &amp;H64), 3 and 6 an Integer
    ''' (&amp;H58, &amp;H68), 7 and 8 four bytes also decoded as Single (&amp;H5C, &amp;H6C). Any
    ''' other value fails with comm = 2. The request carries the code, the PC id and the address,
    ''' and is tried at most twice.
    ''' </summary>
    Public Function ReadFan(ByVal mi As Integer, ByVal gVxPx As Integer, ByVal gVPii As Integer) As Boolean

        On Error Resume Next
        Dim k As Integer
        Dim sb(4) As Byte
        Dim VPii As Byte
        Dim gVPi As Byte
        Dim gTo As Integer
        Dim gVx As Integer
        Dim mm As Integer
        Dim dd As Integer

        ' comm starts at 1 and each local check may lower it to 2; the bus transfer runs only
        ' while it is still 1.
        comm = 1
        If commState = COM_is_closed Then comm = 2
        ' mi splits into group dd and position mm. An index of 128 or more, or a negative one,
        ' fails the range checks with comm = 2.
        dd = mi \ 8
        mm = mi Mod 8

        'Check on boundaries
        If mm < 0 Or mm > 7 Then comm = 2
        If dd < 0 Or dd > 15 Then comm = 2

        Select Case gVxPx
            Case 1
                gVx = 1
                gVPi = &H50
            Case 2
                gVx = 2
                gVPi = &H54
            Case 3
                gVx = 4
                gVPi = &H58
            Case 7
                gVx = 4
                gVPi = &H5C
            Case 4
                gVx = 1
                gVPi = &H60
            Case 5
                gVx = 2
                gVPi = &H64
            Case 6
                gVx = 4
                gVPi = &H68
            Case 8
                gVx = 4
                gVPi = &H6C
            Case Else
                comm = 2
        End Select

        If commState = COM_is_open And comm = 1 Then

            ' The position goes into bits 4-6 and the group into bits 0-3, the same split
            ' CAN_Read_Processing applies to received IDs. Example: mi 83 gives IDTx &H4BA and
            ' IDRx &H53A.
            CAN.IDTx = PC_TX + (mm * 16) + dd  'id ontvangst terug
            CAN.IDRx = PC_RX + (mm * 16) + dd  'id ontvangst terug

            If comm = 1 Then

                ReDim sb(4)

                VPii = Create_PC_id()
                ' Only the low 16 bits of gVPii are sent, high byte first in bytes 3 and 4.
                sb = System.BitConverter.GetBytes(gVPii)

                CAN_tx(cPCRW, 1) = gVPi 'SUBiD
                CAN_tx(cPCRW, 2) = VPii 'SUBiH
                CAN_tx(cPCRW, 3) = sb(1)
                CAN_tx(cPCRW, 4) = sb(0) 'SUBiL
                CAN_tx(cPCRW, 0) = 4  'CmdLen

                ' A second attempt is made only when the first did not end with CAN.comm = ok, and
                ' comm then takes the last result.
                For k = 0 To 1
                    Peak_Interface(cPCRW)
                    If CAN.comm = ok Then Exit For
                Next k
                comm = CAN.comm
            End If

        ElseIf commState = COM_simulated And comm = 1 Then


        End If

        ' Reply data starts at byte 5, high byte first. Example for the 32-bit case: bytes 00 00
        ' 01 2C give comInt32 = 300, comShort = 300 and comByte = &H2C, and comHx comes from
        ' Hex(300) = "12C" passed to Stuff with width 8.
        If comm = 1 Then
            ReDim sb(4)

            Select Case gVxPx
                Case 1, 4
                    comByte = CAN_rx(cPCRW, 5)
                    comShort = CAN_rx(cPCRW, 5)
                    comInt32 = CAN_rx(cPCRW, 5)
                    comSingle = CAN_rx(cPCRW, 5)
                    comHx = Stuff(Hex(comByte), 2)
                Case 2, 5
                    sb(1) = CAN_rx(cPCRW, 5)
                    sb(0) = CAN_rx(cPCRW, 6)
                    comByte = CAN_rx(cPCRW, 6)
                    comShort = System.BitConverter.ToInt16(sb, 0)
                    comInt32 = System.BitConverter.ToInt16(sb, 0)
                    comSingle = System.BitConverter.ToInt16(sb, 0)
                    comHx = Stuff(Hex(comShort), 4)
                Case 3, 6
                    sb(3) = CAN_rx(cPCRW, 5)
                    sb(2) = CAN_rx(cPCRW, 6)
                    sb(1) = CAN_rx(cPCRW, 7)
                    sb(0) = CAN_rx(cPCRW, 8)
                    comByte = CAN_rx(cPCRW, 8)
                    comShort = System.BitConverter.ToInt16(sb, 0)
                    comInt32 = System.BitConverter.ToInt32(sb, 0)
                    comSingle = System.BitConverter.ToInt32(sb, 0)
                    comHx = Stuff(Hex(comInt32), 8)
                Case 7, 8
                    sb(3) = CAN_rx(cPCRW, 5)
                    sb(2) = CAN_rx(cPCRW, 6)
                    sb(1) = CAN_rx(cPCRW, 7)
                    sb(0) = CAN_rx(cPCRW, 8)
                    comSingle = System.BitConverter.ToSingle(sb, 0)
                    comByte = 0
                    comShort = 0
                    comInt32 = System.BitConverter.ToInt32(sb, 0)
                    comHx = Stuff(Hex(comInt32), 8)
            End Select

            ReadFan = True
        Else
            comByte = 0
            comShort = 0
            comInt32 = 0
            comHx = ""
            ReadFan = False
        End If

    End Function

    ''' <summary>
    ''' Reads FUN code gFUN from module mi. Bits 12-14 of gFUN give the width and request code:
    ''' &amp;H1000 Byte (&amp;H40), &amp;H2000 Short (&amp;H44), &amp;H3000 Integer (&amp;H48),
    ''' &amp;H4000 Single (&amp;H4C). The whole FUN code goes into bytes 3-4. In both live and
    ''' simulated mode, a successful read is also stored in the FunAll image through SetFun.
    ''' </summary>
    Public Function ReadFun(ByVal mi As Integer, ByVal gFUN As Integer) As Boolean

        Dim SUBiH, SUBiL As Byte
        Dim VPi As Integer
        Dim sb(4) As Byte
        Dim k As Integer
        Dim gTo As Integer
        Dim ux8 As Byte
        Dim i16 As Integer
        Dim i32 As Integer
        Dim sng As Single
        Dim sbx(4) As Byte
        Dim VPii As Byte
        Dim mm As Integer
        Dim dd As Integer
        Dim cc As Integer


        On Error Resume Next

        comm = 1
        If commState = COM_is_closed Then comm = 2
        dd = mi \ 8
        mm = mi Mod 8

        'Check on boundaries
        If mm < 0 Or mm > 7 Then comm = 2
        If dd < 0 Or dd > 15 Then comm = 2

        ' Example: 17547 And &H7000 = &H4000, so it is read as a Single; its index is 17547 And
        ' &HFFF = 1163.
        cc = gFUN And &H7000 '28672  '0111 0000 0000 0000'
        gTo = gFUN And &HFFF  '4095

        If commState = COM_is_open And comm = 1 Then

            CAN.IDTx = PC_TX + (mm * 16) + dd  'id ontvangst terug
            CAN.IDRx = PC_RX + (mm * 16) + dd  'id ontvangst terug
            VPii = Create_PC_id()
            'end ID request

            Select Case cc
                Case &H1000 '4096
                    SUBiL = &H40
                Case &H2000 '8192
                    SUBiL = &H44
                Case &H3000 '12288
                    SUBiL = &H48
                Case &H4000 '16384
                    SUBiL = &H4C
            End Select

            If comm = 1 Then
                ' GetBytes of the Integer gFUN returns the low byte first, so sending sb(1) then
                ' sb(0) puts the 16-bit code high byte first. Example: 12303 (&H300F) goes out as
                ' 30 0F.
                sb = System.BitConverter.GetBytes(gFUN)
                CAN_tx(cPCRW, 0) = 4 'CmdLen
                CAN_tx(cPCRW, 1) = SUBiL
                CAN_tx(cPCRW, 2) = VPii
                CAN_tx(cPCRW, 3) = sb(1)
                CAN_tx(cPCRW, 4) = sb(0) 'SUBiL
                For k = 0 To 1
                    Peak_Interface(cPCRW)
                    If CAN.comm = ok Then Exit For
                Next k
                comm = CAN.comm

            End If


            'Find variable in my ControlFile
        ElseIf commState = COM_simulated And comm = 1 Then

            ' Simulated mode fills CAN_rx row cPCRW from the image in the same high-byte-first
            ' layout a module reply uses, so the shared decoding below serves both modes.
            Select Case cc
                Case &H1000 '4096
                    i32 = GetFunInt(mi, gFUN)
                    sbx = System.BitConverter.GetBytes(i32)
                    CAN_rx(cPCRW, 5) = sbx(0)
                Case &H2000 '8192
                    i32 = GetFunInt(mi, gFUN)
                    sbx = System.BitConverter.GetBytes(i32)
                    CAN_rx(cPCRW, 5) = sbx(1)
                    CAN_rx(cPCRW, 6) = sbx(0)
                Case &H3000 '12288
                    i32 = GetFunInt(mi, gFUN)
                    sbx = System.BitConverter.GetBytes(i32)
                    CAN_rx(cPCRW, 5) = sbx(3)
                    CAN_rx(cPCRW, 6) = sbx(2)
                    CAN_rx(cPCRW, 7) = sbx(1)
                    CAN_rx(cPCRW, 8) = sbx(0)
                Case &H4000 '16384
                    ' The Single case reads the value through GetFun, so its float bits are sent
                    ' unchanged rather than passing through an integer conversion.
                    sng = GetFun(mi, gFUN)
                    sbx = System.BitConverter.GetBytes(sng)
                    CAN_rx(cPCRW, 5) = sbx(3)
                    CAN_rx(cPCRW, 6) = sbx(2)
                    CAN_rx(cPCRW, 7) = sbx(1)
                    CAN_rx(cPCRW, 8) = sbx(0)
            End Select
        End If

        ' Decoding matches ReadFan, and the 16-bit value is sign-extended: bytes FF FE give
        ' comShort = -2 and comInt32 = -2.
        If comm = 1 Then
            Select Case cc
                Case &H1000 '4096
                    comByte = CAN_rx(cPCRW, 5)
                    comShort = CAN_rx(cPCRW, 5)
                    comInt32 = CAN_rx(cPCRW, 5)
                    comSingle = CAN_rx(cPCRW, 5)
                    comHx = Stuff(Hex(comByte), 2)
                    SetFun(mi, gFUN, comByte)
                Case &H2000 '8192
                    sbx(1) = CAN_rx(cPCRW, 5)
                    sbx(0) = CAN_rx(cPCRW, 6)
                    comByte = CAN_rx(cPCRW, 6)
                    comShort = System.BitConverter.ToInt16(sbx, 0)
                    comInt32 = System.BitConverter.ToInt16(sbx, 0)
                    comSingle = System.BitConverter.ToInt16(sbx, 0)
                    comHx = Stuff(Hex(comShort), 4)
                    SetFun(mi, gFUN, comShort)
                Case &H3000 '12288
                    sbx(3) = CAN_rx(cPCRW, 5)
                    sbx(2) = CAN_rx(cPCRW, 6)
                    sbx(1) = CAN_rx(cPCRW, 7)
                    sbx(0) = CAN_rx(cPCRW, 8)
                    comByte = CAN_rx(cPCRW, 8)
                    comShort = System.BitConverter.ToInt16(sbx, 0)
                    comInt32 = System.BitConverter.ToInt32(sbx, 0)
                    comSingle = System.BitConverter.ToInt32(sbx, 0)
                    comHx = Stuff(Hex(comInt32), 8)
                    SetFun(mi, gFUN, comInt32)
                Case &H4000 '16384
                    sbx(3) = CAN_rx(cPCRW, 5)
                    sbx(2) = CAN_rx(cPCRW, 6)
                    sbx(1) = CAN_rx(cPCRW, 7)
                    sbx(0) = CAN_rx(cPCRW, 8)
                    comSingle = System.BitConverter.ToSingle(sbx, 0)
                    comByte = 0
                    comShort = 0
                    comInt32 = System.BitConverter.ToInt32(sbx, 0)
                    comHx = Stuff(Hex(comInt32), 8)
                    ' Before storing, positive infinity is clamped to Single.MaxValue and negative
                    ' infinity to Single.MinValue.
                    If comSingle = Single.PositiveInfinity Then
                        comSingle = Single.MaxValue
                    ElseIf (comSingle = Single.NegativeInfinity) Or (comSingle = Single.NaN) Then
                        comSingle = Single.MinValue
                    End If
                    SetFun(mi, gFUN, comSingle)

            End Select
            ReadFun = True
        Else
            comByte = 0
            comShort = 0
            comInt32 = 0
            comHx = ""
            ReadFun = False
        End If

    End Function

    ''' <summary>
    ''' Reads one 32-bit word at address from module mi, with a single attempt. Each 64 KiB bank has
    ''' its own request code: &amp;H70 below &amp;H10000, then &amp;H74 and &amp;H78, and &amp;H7C
    ''' from &amp;H30000 up. Example: address &amp;H21234 sends code &amp;H78 followed by 12 34.
    ''' </summary>
    Public Function ReadData(ByVal mi As Integer, ByVal address As Integer) As Boolean

        Dim SUBiH As Byte
        Dim SUBiL As UInt16
        Dim VPi As Integer
        Dim sb(4) As Byte
        Dim k As Integer
        Dim rr As Integer
        Dim gTo As Integer
        Dim mm As Integer
        Dim dd As Integer

        Dim sbx(4) As Byte
        Dim VPii As Byte

        On Error Resume Next

        comm = 1
        If commState = COM_is_closed Then comm = 2
        dd = mi \ 8
        mm = mi Mod 8

        'Check on boundaries
        If mm < 0 Or mm > 7 Then comm = 2
        If dd < 0 Or dd > 15 Then comm = 2

        If commState = COM_is_open And comm = 1 Then

            CAN.IDTx = PC_TX + (mm * 16) + dd  'id ontvangst terug
            CAN.IDRx = PC_RX + (mm * 16) + dd  'id ontvangst terug
            VPii = Create_PC_id()
            'end ID request

            Select Case address
                ' The cases test from the highest bank down, so the first match is the right bank,
                ' and any address from &H30000 up, including &H40000 and beyond, gets &H7C.
                Case Is >= &H30000  '196 608
                    SUBiL = &H7C
                Case Is >= &H20000  '131 072
                    SUBiL = &H78
                Case Is >= &H10000  '65 536
                    SUBiL = &H74
                Case Else
                    SUBiL = &H70
            End Select


            If comm = 1 Then
                ' And &HFFFF drops the bank bits, which the request code already carries.
                sb = System.BitConverter.GetBytes(address And &HFFFF)
                CAN_tx(cPCRW, 0) = 4 'CmdLen
                CAN_tx(cPCRW, 1) = SUBiL
                CAN_tx(cPCRW, 2) = VPii
                CAN_tx(cPCRW, 3) = sb(1)
                CAN_tx(cPCRW, 4) = sb(0) 'SUBiL
                Peak_Interface(cPCRW)
                comm = CAN.comm
            End If

        End If

        ' The reply word is bytes 5-8 of row cPCRW, high byte first.
        If comm = 1 Then

            sbx(3) = CAN_rx(cPCRW, 5)
            sbx(2) = CAN_rx(cPCRW, 6)
            sbx(1) = CAN_rx(cPCRW, 7)
            sbx(0) = CAN_rx(cPCRW, 8)
            comData = System.BitConverter.ToInt32(sbx, 0)
            ReadData = True
        Else
            comData = 0
            ReadData = False
        End If

    End Function

    ''' <summary>
    ''' Writes vnum to the value addressed by sVPii. sVxPx picks the width as in ReadFan, and each
    ''' write code is &amp;H40 below its read code: 1 sends &amp;H10, 4 &amp;H20, 2 &amp;H14, 5
    ''' &amp;H24, 3 &amp;H18, 6 &amp;H28, 7 &amp;H1C and 8 &amp;H2C, with 7 and 8 sending the Single
    ''' form. Frame length is 4 header bytes plus the data, with up to two attempts. In simulated
    ''' mode vnum is stored in the image, using sVPii as the FUN code.
    ''' </summary>
    Public Function SendFan(ByVal mi As Integer, ByVal sVxPx As Integer, ByVal sVPii As Integer, ByVal vnum As Object) As Boolean
        On Error Resume Next

        Dim SUBiH As Byte
        Dim sb(4) As Byte
        Dim k As Integer
        Dim sbx(4) As Byte
        Dim sVB(4) As Byte
        Dim VPii As Byte

        Dim sVPi As Byte
        Dim sTo As Integer
        Dim sVx As Integer
        Dim mm As Integer
        Dim dd As Integer
        Dim i32 As Integer
        Dim val As Double
        Dim sng As Single

        ' vnum is reduced to an Integer i32 and a Single sng. NaN, infinity and values outside the
        ' target range become 0 instead of raising an error. CInt rounds halves to even, so 2.5
        ' becomes 2 and 3.5 becomes 4.
        Dim tvn As Type = vnum.GetType()
        If tvn.Equals(GetType(Double)) Then
            val = CDbl(vnum)
            If Double.IsNaN(val) Then val = 0
            If Double.IsInfinity(val) Then val = 0
            If val > Single.MaxValue Then val = 0
            If val < Single.MinValue Then val = 0
            sng = CSng(val)
            If val > Integer.MaxValue Then val = 0
            If val < Integer.MinValue Then val = 0
            i32 = CInt(val)
        ElseIf tvn.Equals(GetType(Single)) Then
            Dim sng2 As Single
            sng2 = CSng(vnum)
            If Single.IsNaN(sng2) Then sng2 = 0
            If Single.IsInfinity(sng2) Then sng2 = 0
            sng = sng2
            If sng2 > Integer.MaxValue Then sng2 = 0
            If sng2 < Integer.MinValue Then sng2 = 0
            i32 = CInt(sng2)
        Else
            i32 = CInt(vnum)
        End If
        ReDim sb(4)
        ReDim sVB(4)
        comm = 1
        If commState = COM_is_closed Then comm = 2
        dd = mi \ 8
        mm = mi Mod 8

        'Check on boundaries
        If mm < 0 Or mm > 7 Then comm = 2
        If dd < 0 Or dd > 15 Then comm = 2

        If commState = COM_is_open And comm = 1 Then

            CAN.IDTx = PC_TX + (mm * 16) + dd  'id ontvangst terug
            CAN.IDRx = PC_RX + (mm * 16) + dd  'id ontvangst terug

            'Send bytes to machine  and wait for replacepic to do same
            If comm = 1 Then
                ' The module echoes this PC id, and CAN_Read_Processing accepts the reply only if
                ' the echo matches. Only the low 16 bits of sVPii follow, high byte first.
                VPii = Create_PC_id() 'origine
                sb = System.BitConverter.GetBytes(sVPii)

                'voorkeur voor voorbepaalde formaten - geen loop

                CAN_tx(cPCRW, 2) = VPii
                CAN_tx(cPCRW, 3) = sb(1)
                CAN_tx(cPCRW, 4) = sb(0)

                Select Case sVxPx
                    Case 1
                        sVB = System.BitConverter.GetBytes(i32)
                        CAN_tx(cPCRW, 1) = &H10 'SUBiD
                        CAN_tx(cPCRW, 5) = sVB(0)
                        CAN_tx(cPCRW, 0) = 5  'CmdLen
                    Case 4
                        sVB = System.BitConverter.GetBytes(i32)
                        CAN_tx(cPCRW, 1) = &H20 'SUBiD
                        CAN_tx(cPCRW, 5) = sVB(0)
                        CAN_tx(cPCRW, 0) = 5  'CmdLen

                    Case 2
                        sVB = System.BitConverter.GetBytes(i32)
                        CAN_tx(cPCRW, 1) = &H14 'SUBiD
                        CAN_tx(cPCRW, 5) = sVB(1)
                        CAN_tx(cPCRW, 6) = sVB(0)
                        CAN_tx(cPCRW, 0) = 6  'CmdLen
                    Case 5
                        sVB = System.BitConverter.GetBytes(i32)
                        CAN_tx(cPCRW, 1) = &H24 'SUBiD
                        CAN_tx(cPCRW, 5) = sVB(1)
                        CAN_tx(cPCRW, 6) = sVB(0)
                        CAN_tx(cPCRW, 0) = 6  'CmdLen

                    Case 3
                        sVB = System.BitConverter.GetBytes(i32)
                        CAN_tx(cPCRW, 1) = &H18 'SUBiD
                        CAN_tx(cPCRW, 5) = sVB(3)
                        CAN_tx(cPCRW, 6) = sVB(2)
                        CAN_tx(cPCRW, 7) = sVB(1)
                        CAN_tx(cPCRW, 8) = sVB(0)
                        CAN_tx(cPCRW, 0) = 8  'CmdLen
                    Case 6
                        sVB = System.BitConverter.GetBytes(i32)
                        CAN_tx(cPCRW, 1) = &H28 'SUBiD
                        CAN_tx(cPCRW, 5) = sVB(3)
                        CAN_tx(cPCRW, 6) = sVB(2)
                        CAN_tx(cPCRW, 7) = sVB(1)
                        CAN_tx(cPCRW, 8) = sVB(0)
                        CAN_tx(cPCRW, 0) = 8  'CmdLen

                    Case 7 'sng
                        sbx = System.BitConverter.GetBytes(sng)
                        CAN_tx(cPCRW, 1) = &H1C
                        CAN_tx(cPCRW, 5) = sbx(3)
                        CAN_tx(cPCRW, 6) = sbx(2)
                        CAN_tx(cPCRW, 7) = sbx(1)
                        CAN_tx(cPCRW, 8) = sbx(0)
                        CAN_tx(cPCRW, 0) = 8  'CmdLen

                    Case 8 'sng
                        sbx = System.BitConverter.GetBytes(sng)
                        CAN_tx(cPCRW, 1) = &H2C
                        CAN_tx(cPCRW, 5) = sbx(3)
                        CAN_tx(cPCRW, 6) = sbx(2)
                        CAN_tx(cPCRW, 7) = sbx(1)
                        CAN_tx(cPCRW, 8) = sbx(0)
                        CAN_tx(cPCRW, 0) = 8  'CmdLen

                    Case Else
                        ' An unknown sVxPx stops the write before anything is sent, so SendFan
                        ' returns False.
                        comm = failcom
                End Select
                If comm = 1 Then
                    For k = 0 To 1
                        Peak_Interface(cPCRW)
                        If CAN.comm = ok Then Exit For
                    Next k
                    comm = CAN.comm
                End If

            End If

        ElseIf commState = COM_simulated And comm = 1 Then

            SetFun(mi, sVPii, vnum)

        End If

        SendFan = (comm = 1)

    End Function
    ''' <summary>
    ''' Send Function Set or variable
    ''' </summary>
    ''' <param name="mi"> Module id </param>
    ''' <param name="sFUN"> Function or variable </param>
    ''' <param name="vnum"> Single, Double, Int or UInt</param>
    ''' <returns>True if Write Succeeds</returns>
    ''' <remarks></remarks>
    Public Function SendFun(ByVal mi As Integer, ByVal sFUN As Integer, ByVal vnum As Object) As Boolean
        ' Writes vnum to FUN code sFUN of module mi. Bits 12-14 choose the width and the write
        ' code: &H1000 gives 0, &H2000 gives 4, &H3000 gives 8 and &H4000 gives 12, each &H40
        ' below the ReadFun request code. The FUN code goes into bytes 3-4 and the value after it,
        ' high byte first. A confirmed write is mirrored into FunAll; in simulated mode the image
        ' is written and its byte-4 mark set to 1.
        On Error Resume Next

        Dim SUBiH As Byte
        Dim sb(4) As Byte
        Dim k As Integer
        Dim sbx(4) As Byte
        Dim sVB(4) As Byte
        Dim VPii As Byte
        Dim sTo As Integer
        Dim cc As Integer
        Dim lenx As Integer
        Dim mm As Integer
        Dim dd As Integer
        Dim i32 As Integer
        Dim val As Double
        Dim sng As Single

        ' Same conversion as SendFan. Example: a Double of 1e10 fits a Single, so sng = 1e10, but
        ' it exceeds Integer.MaxValue, so i32 = 0.
        Dim tvn As Type = vnum.GetType()
        If tvn.Equals(GetType(Double)) Then
            val = CDbl(vnum)
            If Double.IsNaN(val) Then val = 0
            If Double.IsInfinity(val) Then val = 0
            If val > Single.MaxValue Then val = 0
            If val < Single.MinValue Then val = 0
            sng = CSng(val)
            If val > Integer.MaxValue Then val = 0
            If val < Integer.MinValue Then val = 0
            i32 = CInt(val)
        ElseIf tvn.Equals(GetType(Single)) Then
            Dim sng2 As Single
            sng2 = CSng(vnum)
            If Single.IsNaN(sng2) Then sng2 = 0
            If Single.IsInfinity(sng2) Then sng2 = 0
            sng = sng2
            If sng2 > Integer.MaxValue Then sng2 = 0
            If sng2 < Integer.MinValue Then sng2 = 0
            i32 = CInt(sng2)
        Else
            i32 = CInt(vnum)
        End If

        comm = 1
        If commState = COM_is_closed Then comm = 2
        dd = mi \ 8
        mm = mi Mod 8

        'Check on boundaries
        If mm < 0 Or mm > 7 Then comm = 2
        If dd < 0 Or dd > 15 Then comm = 2

        cc = sFUN And &H7000
        lenx = sFUN And &HFFF
        ' An index above 1459 is refused before any mode is checked, so the call returns False
        ' even in simulated mode.
        If lenx > 1459 Then
            SendFun = False
            Exit Function
        End If

        If commState = COM_is_open And comm = 1 Then

            CAN.IDTx = PC_TX + (mm * 16) + dd  'id ontvangst terug
            CAN.IDRx = PC_RX + (mm * 16) + dd  'id ontvangst terug

            Select Case cc
                Case &H1000 '4096
                    k = 1
                    SUBiH = 0
                Case &H2000 '8192
                    k = 2
                    SUBiH = 4
                Case &H3000 '12288
                    k = 4
                    SUBiH = 8
                Case &H4000 '16384
                    k = 4
                    SUBiH = 12
            End Select

            'Send bytes to machine  and wait for replacepic to do same
            If comm = 1 Then
                VPii = Create_PC_id() 'origine
                sb = System.BitConverter.GetBytes(sFUN)

                CAN_tx(cPCRW, 1) = SUBiH
                CAN_tx(cPCRW, 2) = VPii
                CAN_tx(cPCRW, 3) = sb(1)
                CAN_tx(cPCRW, 4) = sb(0)

                ' Example: sFUN 8234 (&H202A) sends 04 pp 20 2A, where pp is the PC id, followed
                ' by the Short high byte first, for a length of 6.
                Select Case cc
                    Case &H1000 '4096
                        sVB = System.BitConverter.GetBytes(i32)
                        CAN_tx(cPCRW, 5) = sVB(0)
                        CAN_tx(cPCRW, 0) = 5 'lengte
                    Case &H2000 '8192
                        sVB = System.BitConverter.GetBytes(i32)
                        CAN_tx(cPCRW, 5) = sVB(1)
                        CAN_tx(cPCRW, 6) = sVB(0)
                        CAN_tx(cPCRW, 0) = 6 'lengte
                    Case &H3000 '12288
                        sVB = System.BitConverter.GetBytes(i32)
                        CAN_tx(cPCRW, 5) = sVB(3)
                        CAN_tx(cPCRW, 6) = sVB(2)
                        CAN_tx(cPCRW, 7) = sVB(1)
                        CAN_tx(cPCRW, 8) = sVB(0)
                        CAN_tx(cPCRW, 0) = 8 'lengte
                    Case &H4000 '16384
                        sbx = System.BitConverter.GetBytes(sng)
                        CAN_tx(cPCRW, 5) = sbx(3)
                        CAN_tx(cPCRW, 6) = sbx(2)
                        CAN_tx(cPCRW, 7) = sbx(1)
                        CAN_tx(cPCRW, 8) = sbx(0)
                        CAN_tx(cPCRW, 0) = 8 'lengte
                End Select

                For k = 0 To 1
                    Peak_Interface(cPCRW)
                    If CAN.comm = ok Then Exit For
                Next k
                comm = CAN.comm
            End If

            ' Only a confirmed write updates the local image, so after a failed transfer the image
            ' still holds the old value.
            If comm = 1 Then
                SetFun(mi, sFUN, vnum)
            End If

            'Else Put variable in my ControlFile after signing with vref from different module
        ElseIf commState = COM_simulated And comm = 1 Then
            'Find module number and kxy number
            Dim k0 As Integer = Get_mno(mi)
            ' Byte 4 of an image entry marks a value written in simulated mode; SetFun writes only
            ' bytes 0-3, so the mark survives later updates.
            FunAll(k0, lenx, 4) = 1 'signed
            Call SetFun(mi, sFUN, vnum)

        End If

        SendFun = (comm = 1)

    End Function

    ''' <summary>
    ''' Writes data32 at address with a single attempt. The bank codes are &amp;H30, &amp;H34,
    ''' &amp;H38 and &amp;H3C, each &amp;H40 below ReadData's, followed by the low 16 address bits
    ''' and then the word, high byte first, in bytes 5-8. Nothing is sent outside the open state:
    ''' simulated mode reports success and the closed state reports failure.
    ''' </summary>
    Public Function SendData(ByVal mi As Integer, ByVal address As Integer, ByVal data32 As Integer) As Boolean

        Dim SUBiH As Byte
        Dim SUBiL As UInt16
        Dim VPi As Integer
        Dim sb(4) As Byte
        Dim k As Integer
        Dim mm As Integer
        Dim dd As Integer
        Dim d32(4) As Byte

        Dim sbx(4) As Byte
        Dim VPii As Byte

        On Error Resume Next

        ReDim sb(4)

        comm = 1
        If commState = COM_is_closed Then comm = 2
        dd = mi \ 8
        mm = mi Mod 8

        'Check on boundaries
        If mm < 0 Or mm > 7 Then comm = 2
        If dd < 0 Or dd > 15 Then comm = 2


        If commState = COM_is_open And comm = 1 Then

            CAN.IDTx = PC_TX + (mm * 16) + dd  'id ontvangst terug
            CAN.IDRx = PC_RX + (mm * 16) + dd  'id ontvangst terug
            If commState = COM_is_open And comm = 1 Then
                CAN.IDTx = PC_TX + (mm * 16) + dd  'id ontvangst terug
                CAN.IDRx = PC_RX + (mm * 16) + dd  'id ontvangst terug
                VPii = Create_PC_id()
                Select Case address
                    Case Is >= &H30000
                        SUBiL = &H3C
                    Case Is >= &H20000
                        SUBiL = &H38
                    Case Is >= &H10000
                        SUBiL = &H34
                    Case Else
                        SUBiL = &H30
                End Select
                If comm = 1 Then
                    sb = System.BitConverter.GetBytes(address And &HFFFF)
                    d32 = System.BitConverter.GetBytes(data32)

                    CAN_tx(cPCRW, 0) = 8 'cmdlen
                    CAN_tx(cPCRW, 1) = SUBiL
                    CAN_tx(cPCRW, 2) = VPii
                    CAN_tx(cPCRW, 3) = sb(1)
                    CAN_tx(cPCRW, 4) = sb(0)
                    CAN_tx(cPCRW, 5) = d32(3)
                    CAN_tx(cPCRW, 6) = d32(2)
                    CAN_tx(cPCRW, 7) = d32(1)
                    CAN_tx(cPCRW, 8) = d32(0)

                    Peak_Interface(cPCRW)
                    comm = CAN.comm
                End If

            End If

        End If

        Return (comm = 1)

    End Function

    Public Function SendDataTask(ByVal mi As Integer, ByVal address As Integer, ByVal data32 As Integer) As Boolean

        If commBusy Then Call CommBusy_wait()

        If Not commBusy Then
            commBusy = True
            SendDataTask = SendData(mi, address, data32)
            commBusy = False
        Else
            comm = failcom
            SendDataTask = False
        End If
    End Function
    ''' <summary>
    ''' Set Function or Variable (copy to my variable)
    ''' Interface with GUI, viewer or real-time firmware of TORDAVEX
    ''' </summary>
    ''' <param name="mi"></param>
    ''' <param name="sFUN"></param>
    ''' <param name="vnum"></param>
    ''' <remarks></remarks>
    Public Sub SetFun(ByVal mi As Integer, ByVal sFUN As Integer, ByVal vnum As Object)
        ' Stores vnum in the FunAll slot of mi (from Get_mno) at index sFUN And &HFFF, low byte
        ' first, in the width given by bits 12-14; index 0 and indexes from 1459 up are skipped.
        ' Codes 8234 and 8235 also go to CanMod(mi).flash_ID and flash_rev. For a non-floating
        ' vnum, sng = i32, so an Integer stored under a Single code keeps its value. Example:
        ' SetFun(83, 8234, 300) on a live link writes 2C 01 at slot 1, index 42.
        On Error Resume Next

        Dim val As Double
        Dim sng As Single
        Dim lenx As Integer
        Dim i32 As Integer
        Dim k0 As Integer

        Dim tvn As Type = vnum.GetType()
        If tvn.Equals(GetType(Double)) Then
            val = CDbl(vnum)
            If Double.IsNaN(val) Then val = 0
            If Double.IsInfinity(val) Then val = 0
            If val > Single.MaxValue Then val = 0
            If val < Single.MinValue Then val = 0
            sng = CSng(val)
            If val > Integer.MaxValue Then val = 0
            If val < Integer.MinValue Then val = 0
            i32 = CInt(val)
        ElseIf tvn.Equals(GetType(Single)) Then
            Dim sng2 As Single
            sng2 = CSng(vnum)
            If Single.IsNaN(sng2) Then sng2 = 0
            If Single.IsInfinity(sng2) Then sng2 = 0
            sng = sng2
            If sng2 > Integer.MaxValue Then sng2 = 0
            If sng2 < Integer.MinValue Then sng2 = 0
            i32 = CInt(sng2)
        Else
            i32 = CInt(vnum)
            sng = i32
        End If

        'Find module number and kxy number
        k0 = Get_mno(mi)

        lenx = sFUN And &HFFF

        If sFUN = 8234 Then
            CanMod(mi).flash_ID = i32
        ElseIf sFUN = 8235 Then
            CanMod(mi).flash_rev = i32
        End If

        'Here only variables
        If lenx > 0 And lenx < 1459 Then
            Select Case sFUN And &H7000
                Case &H1000 '4096
                    FunAll(k0, lenx, 0) = CByte(i32 And &HFF)
                Case &H2000 '8192
                    Dim sb(2) As Byte
                    ' GetBytes returns four bytes here but only the low two are kept, so 70000
                    ' (&H11170) is stored as &H1170.
                    sb = System.BitConverter.GetBytes(i32 And &HFFFF)
                    FunAll(k0, lenx, 0) = sb(0)
                    FunAll(k0, lenx, 1) = sb(1)
                Case &H3000 '12288
                    Dim sb(4) As Byte
                    sb = System.BitConverter.GetBytes(i32)
                    FunAll(k0, lenx, 0) = sb(0)
                    FunAll(k0, lenx, 1) = sb(1)
                    FunAll(k0, lenx, 2) = sb(2)
                    FunAll(k0, lenx, 3) = sb(3)
                Case &H4000 '16384
                    Dim sb(4) As Byte
                    sb = System.BitConverter.GetBytes(sng)
                    FunAll(k0, lenx, 0) = sb(0)
                    FunAll(k0, lenx, 1) = sb(1)
                    FunAll(k0, lenx, 2) = sb(2)
                    FunAll(k0, lenx, 3) = sb(3)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Get Function or variable from my CanModule
    ''' </summary>
    ''' <param name="mi"></param>
    ''' <param name="sFUN"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetFunInt(ByVal mi As Integer, ByVal sFUN As Integer) As Integer
        ' Reads back an Integer. Codes 8234 and 8235 come from CanMod(mi); any other code comes
        ' from FunAll by its width, with 16-bit values sign-extended and Single values rounded by
        ' CInt. Index 0, indexes from 1459 up and unknown widths give 0.
        On Error Resume Next

        Dim sTo As Integer
        Dim sb As Byte()

        'Find module number and kxy number
        Dim k0 As Integer = Get_mno(mi)

        If sFUN = 8234 Then
            GetFunInt = CanMod(mi).flash_ID
            Exit Function
        ElseIf sFUN = 8235 Then
            GetFunInt = CanMod(mi).flash_rev
            Exit Function
        End If

        GetFunInt = 0

        sTo = sFUN And &HFFF

        'Only Variables
        If sTo > 0 And sTo < 1459 Then
            Select Case sFUN And &H7000
                Case &H1000 '4096 byte
                    GetFunInt = FunAll(k0, sTo, 0)
                Case &H2000
                    ReDim sb(2)
                    sb(0) = FunAll(k0, sTo, 0)
                    sb(1) = FunAll(k0, sTo, 1)
                    GetFunInt = System.BitConverter.ToInt16(sb, 0)
                Case &H3000
                    ReDim sb(4)
                    sb(0) = FunAll(k0, sTo, 0)
                    sb(1) = FunAll(k0, sTo, 1)
                    sb(2) = FunAll(k0, sTo, 2)
                    sb(3) = FunAll(k0, sTo, 3)
                    GetFunInt = System.BitConverter.ToInt32(sb, 0)
                Case &H4000
                    ReDim sb(4)
                    sb(0) = FunAll(k0, sTo, 0)
                    sb(1) = FunAll(k0, sTo, 1)
                    sb(2) = FunAll(k0, sTo, 2)
                    sb(3) = FunAll(k0, sTo, 3)
                    ' CInt rounds halves to even, so a stored 2.5 reads back as 2.
                    GetFunInt = CInt(System.BitConverter.ToSingle(sb, 0))

            End Select
        End If
    End Function
    ''' <summary>
    ''' Single counterpart of GetFunInt. It has no CanMod shortcut, so 8234 and 8235 come from the
    ''' image bytes that SetFun also writes, and stored infinities are clamped to the Single limits.
    ''' </summary>
    Public Function GetFun(ByVal mi As Integer, ByVal sFUN As Integer) As Single

        Dim sTo As Integer
        Dim sb As Byte()

        'Find module number and kxy number
        Dim k0 As Integer = Get_mno(mi)

        GetFun = 0.0

        sTo = sFUN And &HFFF

        'Only Variables
        If sTo > 0 And sTo < 1459 Then
            Select Case sFUN And &H7000
                Case &H1000 '4096 byte
                    GetFun = FunAll(k0, sTo, 0)
                Case &H2000
                    ReDim sb(2)
                    sb(0) = FunAll(k0, sTo, 0)
                    sb(1) = FunAll(k0, sTo, 1)
                    GetFun = System.BitConverter.ToInt16(sb, 0)
                Case &H3000
                    ReDim sb(4)
                    sb(0) = FunAll(k0, sTo, 0)
                    sb(1) = FunAll(k0, sTo, 1)
                    sb(2) = FunAll(k0, sTo, 2)
                    sb(3) = FunAll(k0, sTo, 3)
                    GetFun = System.BitConverter.ToInt32(sb, 0)
                Case &H4000

                    ReDim sb(4)
                    sb(0) = FunAll(k0, sTo, 0)
                    sb(1) = FunAll(k0, sTo, 1)
                    sb(2) = FunAll(k0, sTo, 2)
                    sb(3) = FunAll(k0, sTo, 3)
                    GetFun = System.BitConverter.ToSingle(sb, 0)
                    If GetFun = Single.PositiveInfinity Then
                        GetFun = Single.MaxValue
                    ElseIf (GetFun = Single.NegativeInfinity) Or (GetFun = Single.NaN) Then
                        GetFun = Single.MinValue
                    End If

            End Select

        End If

    End Function

    ''' <summary>
    ''' Sends command and value to module mi in an 8-byte frame on a CAN_CMD ID, holding commBusy
    ''' itself. Byte 1 is 8 Or sTo, byte 2 the module index, bytes 3-4 FUN code &amp;H300F, and
    ''' bytes 5-6 and 7-8 the low 16 bits of command and value, high byte first. It makes up to two
    ''' attempts through Peak_Interface(cSTAT); simulated mode reports ok without sending.
    ''' </summary>
    Public Function SendCommand(ByVal mi As Integer, ByVal sTo As Short, ByVal command As Integer, ByVal value As Integer) As Boolean
        On Error Resume Next
        Dim VPi As Byte
        Dim sb(4) As Byte
        Dim sc(4) As Byte
        Dim SUBiH As Byte
        Dim SUBiL As UInt16
        Dim k As Integer
        Dim sp(4) As Byte

        Dim mm As Integer
        Dim dd As Integer

        If commBusy Then
            Call CommBusy_wait()
        End If

        If commBusy Then
            comm = failcom
            SendCommand = False
            Exit Function
        End If

        commBusy = True

        dd = mi \ 8
        mm = mi Mod 8

        If commState = COM_is_open Then

            CAN.IDTx = CAN_CMD + (mm * 16)

            ' The nibble added to the ID depends on the group dd. Case 7 is tested before Case Is
            ' < 8, so group 7 gets +1 rather than +7. Example: mi 83 (dd 10, mm 3) gives &H280 +
            ' &H30 + &HF = &H2BF.
            Select Case dd  'logical number
                Case 7
                    CAN.IDTx = CAN.IDTx + &H1
                Case &HF
                    CAN.IDTx = CAN.IDTx + &H9
                Case Is < 8
                    CAN.IDTx = CAN.IDTx + &H7
                Case Else
                    CAN.IDTx = CAN.IDTx + &HF
            End Select

            ' CUShort makes GetBytes return two bytes, and sending sb(1) first puts &H30 ahead of
            ' &H0F.
            sb = System.BitConverter.GetBytes(CUShort(&H300F)) 'ID
            sc = System.BitConverter.GetBytes(command)
            sp = System.BitConverter.GetBytes(value)

            CAN_tx(cPCRW, 0) = 8
            ' SendCmd and ReadCmd pass sTo = 3, which makes this byte &H0B.
            CAN_tx(cPCRW, 1) = 8 Or sTo
            CAN_tx(cPCRW, 2) = mi
            CAN_tx(cPCRW, 3) = sb(1)
            CAN_tx(cPCRW, 4) = sb(0)
            CAN_tx(cPCRW, 5) = sc(1)
            CAN_tx(cPCRW, 6) = sc(0)
            CAN_tx(cPCRW, 7) = sp(1)
            CAN_tx(cPCRW, 8) = sp(0)

            For k = 0 To 1
                Peak_Interface(cSTAT)
                If CAN.comm = ok Then Exit For
            Next k
            comm = CAN.comm

        ElseIf commState = COM_simulated Then
            'Simulate transmission
            comm = ok
        End If

        If comm = ok Then
            SendCommand = True
        Else
            SendCommand = False
        End If
        commBusy = False

    End Function

    ''' <summary>
    ''' Step counters and last inputs of the SendCmd and ReadCmd state machines; they persist
    ''' between calls, so each call advances at most one step.
    ''' </summary>
    Dim SendCmdBusy As Integer = 0
    Dim MachineCmdOld As Integer = 0
    Dim ReadCmdBusy As Integer = 0
    Dim MachineId As Integer = 0
    Dim waitCnt As Integer = 0
    Dim cmdOld As Integer
    Dim Id0 As Integer
    Dim data0 As Integer
    Dim readData0 As Integer

    ''' <summary>
    ''' Advances a two-step command by at most one step per call and returns True only on
    ''' completion. Step 0 sends cmdno and data32 with SendCommand; step 1 polls FUN 12303
    ''' (&amp;H300F, the code SendCommand puts in bytes 3-4) until it reads 0. myID only takes part
    ''' in change detection, because the target is always Clay + 8 * Cmod. Any changed input
    ''' restarts at step 0, and clearing cmdOld and Id0 on completion makes a repeat of the same
    ''' command start over, unless cmdno and myID are both 0.
    ''' </summary>
    Public Function SendCmd(ByVal myID As Integer, ByVal cmdno As Integer, ByVal data32 As Integer) As Boolean
        On Error Resume Next

        If cmdOld <> cmdno Or Id0 <> myID Or data0 <> data32 Then
            data0 = data32
            cmdOld = cmdno
            Id0 = myID
            SendCmdBusy = 0
        End If

        SendCmd = False
        Select Case SendCmdBusy
            Case 0
                If SendCommand(Clay + (8 * Cmod), 3, cmdno, data32) Then
                    SendCmdBusy = SendCmdBusy + 1
                End If
            Case 1
                If ReadFunTask(Clay + (8 * Cmod), 12303) Then
                    If comInt32 = 0 Then
                        SendCmd = True
                        cmdOld = 0
                        Id0 = 0
                    End If
                End If
        End Select

    End Function

    ''' <summary>
    ''' Three-step form that also fetches a result: send the command, poll FUN 12303 until it reads
    ''' 0, then read FUN 8208 (a Short at index 16), whose value is left in comShort and comInt32
    ''' when True is returned. After more than 100 nonzero polls it restarts at step 0 and sends the
    ''' command again. Failed reads neither advance the step nor count toward that limit.
    ''' </summary>
    Public Function ReadCmd(ByVal myID As Integer, ByVal cmdno As Integer, ByVal data32 As Integer) As Boolean
        On Error Resume Next

        If MachineCmdOld <> cmdno Or MachineId <> myID Or readData0 <> data32 Then
            readData0 = data32
            MachineCmdOld = cmdno
            MachineId = myID
            ReadCmdBusy = 0
        End If

        ReadCmd = False
        Select Case ReadCmdBusy
            Case 0
                If SendCommand(Clay + (8 * Cmod), 3, cmdno, data32) Then
                    ReadCmdBusy = 1
                    waitCnt = 0
                End If
            Case 1
                If ReadFunTask(Clay + (8 * Cmod), 12303) Then
                    If comInt32 = 0 Then
                        ReadCmdBusy = 2
                    Else
                        waitCnt = waitCnt + 1
                        If waitCnt > 100 Then ReadCmdBusy = 0
                    End If
                End If
            Case 2
                If ReadFunTask(Clay + (8 * Cmod), 8208) Then
                    ReadCmd = True
                    MachineCmdOld = 0
                    MachineId = 0
                End If
        End Select

    End Function

    Public Function InterfaceText() As String

        If simulated Then
            InterfaceText = K_TRANS.xInfo(494)  'simulated
        Else
            Select Case CAN.type
                Case tPeakUSB
                    InterfaceText = CAN.description
                Case tPeakPCI
                    InterfaceText = CAN.description
                Case Else
                    InterfaceText = "?"
            End Select

        End If

    End Function

    ''' <summary>
    ''' Sends on a flash ID built from FOCAN_ID like the PC IDs (position in bits 4-6, group in bits
    ''' 0-3), using it as both the Tx and the expected Rx ID, through Peak_Interface(cSTAT).
    ''' CAN_Read_Processing stores each flash frame's length in Flash_rx(0) and ignores zero-length
    ''' frames, so clearing it here lets a nonzero value mark a later frame. Outside the open state
    ''' nothing is sent, and simulated mode returns True.
    ''' </summary>
    Public Function SendFOCAN(ByVal mi As Integer, ByVal FOCAN_ID As Integer) As Boolean
        On Error Resume Next


        comm = 1
        If commState = COM_is_closed Then comm = 2
        Dim dd As Integer = mi \ 8
        Dim mm As Integer = mi Mod 8

        If (commState = COM_is_open) Then
            CAN.Flash_IDTx = FOCAN_ID + (mm * 16) + dd  'id ontvangst terug
            CAN.Flash_IDRx = FOCAN_ID + (mm * 16) + dd  'id ontvangst terug
            Peak_Interface(cSTAT)
            comm = CAN.comm
            Flash_rx(0) = 0
        End If

        Return (comm = 1)

    End Function


    ''' <summary>
    ''' Reinterprets a 16-bit unsigned value as signed by subtracting 65536 from anything above
    ''' 32767, so 65535 becomes -1 and 40000 becomes -25536. Inputs that still do not fit give 0:
    ''' results of 32767 or more fail the inner test, and inputs below -32768 raise an overflow in
    ''' CShort, which the Catch absorbs.
    ''' </summary>
    Public Function MyCShort(ByVal vv As Integer) As Short

        MyCShort = 0
        Try
            If (vv > 32767) Then
                vv = vv - 65536
                If (vv < 32767) Then
                    MyCShort = CShort(vv)
                End If
            Else
                MyCShort = CShort(vv)
            End If

        Catch e As Exception

        End Try

    End Function
    ''' <summary>
    ''' Create PC id to send over CAN-bus as part of address
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Create_PC_id() As Byte

        ' Derives a 7-bit PC id by summing the low byte of each character code in the computer
        ' name; Mid returns the rest of the name from position ii, and AscW takes its first
        ' character. Example: the name "AB" gives 65 + 66 = 131, and 131 And &H7F = 3. The request
        ' routines send this byte as byte 2, so PCs whose sums agree in the low seven bits share
        ' an id.
        Dim compName As String
        Dim sum As Integer
        Dim ii As Integer
        Dim cnt As Integer

        Try

            compName = SystemInformation.ComputerName
            sum = 0
            cnt = Len(compName)
            If cnt > 0 Then
                For ii = 1 To cnt
                    sum += CByte(AscW(Mid(compName, ii)) And &HFF)
                Next
            End If
        Catch ex As Exception
        End Try

        ' And &H7F keeps the id in 0..127, and if reading the name raises an error, the sum
        ' reached so far is used.
        Create_PC_id = CByte(sum And &H7F)

    End Function
End Module
