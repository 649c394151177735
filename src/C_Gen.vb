' Holds the program's shared numeric vocabulary as module-level constants: board indexes, flash
' types, error numbers, display geometry, command opcodes, IOL function IDs, state values and data
' kinds. It also holds a large table of 16-bit FUN_ codes, each packing a value kind in bits 12 to
' 14 and a pointer in its low 12 bits. Each pin_ index equals the pointer part of the FUN_pin_
' code of the same name. Because C_GEN is a Module, every member is shared and reachable
' unqualified, and Partial lets other declarations add members. The only mutable state is the
' header and parameter-count fields at the end.
Partial Module C_GEN

    ' **********************************************************************************************
    ' FUNCTIONS
    ' **********************************************************************************************
    Public Const FUN_Item As UShort = &H0
    ''' <summary>
    ''' FUN_C through FUN_F use bits 12 to 14, the bits Mask_Typ (&amp;H7000) selects, so a code's
    ''' kind is code And Mask_Typ and its pointer is code And Mask_Ptr. Example: FUN_T_back
    ''' &amp;H41C2 And &amp;H7000 gives &amp;H4000, which is FUN_F, and &amp;H41C2 And &amp;HFFF
    ''' gives &amp;H1C2, which is pointer 450. FUN_Item is 0 in these bits, so a value below
    ''' &amp;H1000 has no kind.
    ''' </summary>
    Public Const FUN_C As UShort = &H1000
    Public Const FUN_S As UShort = &H2000
    Public Const FUN_L As UShort = &H3000
    Public Const FUN_F As UShort = &H4000
    ''' <summary>
    ''' BitAudit (&amp;H8000) lies outside both Mask_Typ and Mask_Ptr, so ORing it into a code
    ''' changes neither extracted field: (&amp;H41C2 Or &amp;H8000) And &amp;H7000 is still
    ''' &amp;H4000. Extract the kind with Mask_Typ rather than a full top-nibble mask such as
    ''' &amp;HF000, which would take in this bit as well.
    ''' </summary>
    Public Const BitAudit As UShort = &H8000

    ''' <summary>
    ''' Three kind bits allow &amp;H0000 to &amp;H7000, but only 0 (FUN_Item) and FUN_C to FUN_F (1
    ''' to 4) are defined. A pointer can hold 0 to 4095 (&amp;HFFF), and the highest pointer
    ''' declared here, &amp;H5AE, is well inside that.
    ''' </summary>
    Public Const Mask_Typ As UShort = &H7000
    Public Const Mask_Ptr As UShort = &HFFF

    ''' <summary>
    ''' FUN_All_max (&amp;H5B3, 1459) lies above the highest pointer in this module, FUN_EXIS_sim's
    ''' &amp;H5AE (1454). An array declared with upper bound FUN_All_max can therefore be indexed by
    ''' any pointer extracted from these codes. A new code whose pointer passes 1459 needs this
    ''' bound raised first.
    ''' </summary>
    Public Const FUN_All_max As Integer = &H5B3

    ' **********************************************************************************************
    ' BOARDS ( Index for button bit[] or dpl_Boards[] )
    ' **********************************************************************************************

    Public Const pcb_CTI60 As UShort = 0
    ''' <summary>
    ''' The pcb_ values run from 0 to 31 with no gaps, 32 positions in all. pcb_9, pcb_16 to pcb_19
    ''' and pcb_22 to pcb_31 have only numeric names. The A-variant boards sit low (pcb_MMC81A is 2,
    ''' pcb_MTC81A is 3) while the plain ones sit at 20 and 21, so index order is not family order.
    ''' </summary>
    Public Const pcb_CTI80 As UShort = 1
    Public Const pcb_MMC81A As UShort = 2
    Public Const pcb_MTC81A As UShort = 3
    Public Const pcb_MMI80 As UShort = 4
    Public Const pcb_EMI80 As UShort = 5
    Public Const pcb_UMS80 As UShort = 6
    Public Const pcb_EMR80 As UShort = 7
    Public Const pcb_SIP81 As UShort = 8
    Public Const pcb_9 As UShort = 9
    Public Const pcb_UNR80 As UShort = 10
    Public Const pcb_TORDAVEX81 As UShort = 11
    Public Const pcb_KXW81 As UShort = 12
    Public Const pcb_BPR80 As UShort = 13
    Public Const pcb_BPM80 As UShort = 14
    Public Const pcb_NET80 As UShort = 15
    Public Const pcb_16 As UShort = 16
    Public Const pcb_17 As UShort = 17
    Public Const pcb_18 As UShort = 18
    Public Const pcb_19 As UShort = 19
    Public Const pcb_MMC81 As UShort = 20
    Public Const pcb_MTC81 As UShort = 21
    Public Const pcb_22 As UShort = 22
    Public Const pcb_23 As UShort = 23
    Public Const pcb_24 As UShort = 24
    Public Const pcb_25 As UShort = 25
    Public Const pcb_26 As UShort = 26
    Public Const pcb_27 As UShort = 27
    Public Const pcb_28 As UShort = 28
    Public Const pcb_29 As UShort = 29
    Public Const pcb_30 As UShort = 30
    Public Const pcb_31 As UShort = 31

    ''' <summary>
    ''' B80 shares the value 0 with CTI and pcb_CTI60, so a bare 0 cannot show which list it came
    ''' from.
    ''' </summary>
    Public Const B80 As UShort = 0
    ' Not used in LINUX yet. This was moved from the previous enum coveted BOARDS below, because we need now a way to
    ' differ beween even more boards like CTI, CTI60 etc.
    Public Const CTI As UShort = 0
    ''' <summary>
    ''' This CTI..NA numbering is separate from the pcb_ indexes. TORDAVEX is 10 here but pcb_TORDAVEX81 is
    ''' 11, and MMC is 4 here but pcb_MMC81 is 20 and pcb_MMC81A is 2. A value from one list must
    ''' not be used as an index into the other.
    ''' </summary>
    Public Const MMI As UShort = 1
    Public Const SIP As UShort = 2
    Public Const UNR As UShort = 3
    Public Const MMC As UShort = 4
    Public Const MTC As UShort = 5
    Public Const UMS As UShort = 6
    Public Const EMI As UShort = 7
    ''' <summary>
    ''' BOOT, SOL, ALM and NA (16 to 19) lie past NET (15), the last index with a FUN_status_ or
    ''' FUN_errno_ code. Adding one of them to FUN_status_xxi lands on a value with no constant
    ''' here; BOOT gives &amp;H1066.
    ''' </summary>
    Public Const MX8 As UShort = 8
    Public Const MX9 As UShort = 9
    Public Const TORDAVEX As UShort = 10
    Public Const KXW As UShort = 11
    Public Const MX12 As UShort = 12
    Public Const MX13 As UShort = 13
    Public Const MX14 As UShort = 14
    Public Const NET As UShort = 15
    Public Const BOOT As UShort = 16
    Public Const SOL As UShort = 17
    Public Const ALM As UShort = 18
    ''' <summary>
    ''' The CTI..NA values run 0 to 19 without gaps, so an array declared with upper bound NA has
    ''' exactly one slot per value.
    ''' </summary>
    Public Const NA As UShort = 19

    ' **********************************************************************************************
    ' MBX ID
    ' **********************************************************************************************

    Public Const Temperature As UShort = 1
    ''' <summary>
    ''' Temperature is 1, and the solar and alarm IDs take 28 to 31. IDs 2 to 27 have no constant in
    ''' this module.
    ''' </summary>
    Public Const Solar_Outside As UShort = 28
    Public Const Solar_Inside As UShort = 29
    Public Const Alarm_H As UShort = 30
    Public Const Alarm_G As UShort = 31

    ' **********************************************************************************************
    ' CPU FLAVOR
    ' **********************************************************************************************

    Public Const CPU_mask As UShort = &HF000
    ''' <summary>
    ''' CPU flavors use only the top nibble under CPU_mask (&amp;HF000). Shifting (value And
    ''' CPU_mask) right by 12 gives 0 to 3 for CPU60X to CPU81. The mask also covers BitAudit, and
    ''' the flavors equal FUN_Item to FUN_L numerically (CPU80 and FUN_C are both &amp;H1000), so a
    ''' CPU word must not be read as a FUN_ code.
    ''' </summary>
    Public Const CPU60X As UShort = &H0
    Public Const CPU80 As UShort = &H1000
    Public Const CPU80A As UShort = &H2000
    Public Const CPU81 As UShort = &H3000

    ' **********************************************************************************************
    ' BOARD TYPE
    ' different appl from 1 to 31
    ' **********************************************************************************************
    Public Const flash_CTI As UShort = &H100
    ''' <summary>
    ''' Board types put the family in the high byte and a variant in the next nibble: flash_MMCA
    ''' &amp;H510 is flash_MMC &amp;H500 plus &amp;H10. Masking with &amp;HFF00 merges several
    ''' types: MMCA into MMC, MTCA into MTC, MX9 into MX8, KMCA, KXW and MX12..MX14 into TORDAVEX, and
    ''' ALM into SOL. Compare full values wherever the variant matters.
    ''' </summary>
    Public Const flash_MMI As UShort = &H200
    ''' <summary>
    ''' The family byte is not the CTI..NA index: flash_MMC has family 5 while MMC is 4, and
    ''' flash_NET has &amp;HC while NET is 15. flash_SOL (&amp;H900) is declared after flash_NET,
    ''' although its family falls between flash_EMI and flash_MX8. Map between the two lists by
    ''' name, not by arithmetic.
    ''' </summary>
    Public Const flash_SIP As UShort = &H300
    Public Const flash_UNR As UShort = &H400
    Public Const flash_MMC As UShort = &H500
    Public Const flash_MMCA As UShort = &H510
    Public Const flash_MTC As UShort = &H600
    Public Const flash_MTCA As UShort = &H610
    Public Const flash_UMS As UShort = &H700
    Public Const flash_EMI As UShort = &H800
    Public Const flash_MX8 As UShort = &HA00
    Public Const flash_MX9 As UShort = &HA10
    Public Const flash_TORDAVEX As UShort = &HB00
    Public Const flash_KMCA As UShort = &HB10
    Public Const flash_KXW As UShort = &HB20
    Public Const flash_MX12 As UShort = &HB30
    Public Const flash_MX13 As UShort = &HB40
    Public Const flash_MX14 As UShort = &HB50
    Public Const flash_NET As UShort = &HC00
    Public Const flash_SOL As UShort = &H900
    Public Const flash_ALM As UShort = &H910

    ' **********************************************************************************************
    ' MOBIS
    ' **********************************************************************************************

    Public Const MT_TELTEFEN As UShort = 10
    ''' <summary>
    ''' MT_ values are sparse (10, 14, 22, 98, 99). MT_Alarm and MT_Solar (98, 99) differ from
    ''' t_alarm (&amp;H69) and t_solar (&amp;H64) further down, so the two sets of codes cannot
    ''' stand in for each other.
    ''' </summary>
    Public Const MT_SIPCON As UShort = 14
    Public Const MT_MIKE As UShort = 22
    Public Const MT_Alarm As UShort = 98
    Public Const MT_Solar As UShort = 99

    ''' <summary>
    ''' PN_TELTEFEN is 0 while MT_TELTEFEN is 10; every other PN_ value equals its MT_ counterpart. The two
    ''' lists therefore differ only for TELTEFEN.
    ''' </summary>
    Public Const PN_TELTEFEN As UShort = 0
    Public Const PN_SIPCON As UShort = 14
    Public Const PN_MIKE As UShort = 22
    Public Const PN_Alarm As UShort = 98
    Public Const PN_Solar As UShort = 99


    ' **********************************************************************************************
    ' ERROR
    ' E_GEN.vb
    ' **********************************************************************************************
    Public Const e_layer As UShort = 255
    ''' <summary>
    ''' Every error code fits in one byte (89 to 255), and the list is declared in descending order
    ''' with e_layer at the top, 255. The list is sparse, so a received number need not match any
    ''' name here.
    ''' </summary>
    Public Const e_no_comm As UShort = 254
    Public Const e_no_master As UShort = 252
    Public Const e_flash_ID As UShort = 197
    Public Const e_flash_rev As UShort = 196
    Public Const e_boot As UShort = 195
    Public Const e_mod_H As UShort = 179
    Public Const e_mod_L As UShort = 178
    Public Const e_nommi As UShort = 159
    Public Const e_noxxr As UShort = 158
    Public Const e_can As UShort = 157
    Public Const e_no_ctrl As UShort = 155
    Public Const e_checksum As UShort = 139
    Public Const e_flash As UShort = 131
    Public Const e_test_cpu As UShort = 130
    Public Const e_test_mod As UShort = 129
    Public Const e_ums_multi As UShort = 121
    Public Const e_lcorr As UShort = 120
    Public Const e_toohigh As UShort = 119
    Public Const e_toolow As UShort = 118
    Public Const e_RTD_upper As UShort = 117
    Public Const e_RTD_lower As UShort = 116
    Public Const e_RTD_base As UShort = 115
    Public Const e_no_sensor As UShort = 111
    ''' <summary>
    ''' e_RTD1 to e_RTD3 descend (107, 106, 105) as the digit in the name rises, the reverse of
    ''' e_RTD_base to e_RTD_upper (115 to 117). Neither group can be computed from the other.
    ''' </summary>
    Public Const e_RTD1 As UShort = 107
    Public Const e_RTD2 As UShort = 106
    Public Const e_RTD3 As UShort = 105
    Public Const e_IP As UShort = 104
    Public Const e_watchdog As UShort = 99
    Public Const e_short_ST As UShort = 98
    Public Const e_short_24S As UShort = 97
    Public Const e_safety As UShort = 89

    ' **********************************************************************************************
    ' DEFINE     P_header[4], ( Menu Setup, bank=0, line=0..3 )
    ' Data_L.vb
    ' **********************************************************************************************

    ' Context : language

    Public Const cEngl As UShort = &H0
    ''' <summary>
    ''' Language codes run 0 to 5 consecutively, so they fit a six-entry table indexed directly,
    ''' with cCAG (5) last.
    ''' </summary>
    Public Const cGerm As UShort = &H1
    Public Const cFren As UShort = &H2
    Public Const cSpan As UShort = &H3
    Public Const cItal As UShort = &H4
    Public Const cCAG As UShort = &H5

    ''' <summary>
    ''' cNo/cYes and cOff/cOn share the values 0 and 1, so a stored flag compares equal to either
    ''' pair; the pairs differ only in name.
    ''' </summary>
    Public Const cNo As UShort = &H0
    Public Const cYes As UShort = &H1

    Public Const cOff As UShort = &H0
    Public Const cOn As UShort = &H1

    ' Alignment left/right/center
    ' P_size, P_devpar[10], Data_L.vb
    ' **********************************************************************************************
    Public Const align_left As UShort = &H0
    ''' <summary>
    ''' align_left is 0, so a UShort that was never assigned (0 by default) reads as left alignment.
    ''' </summary>
    Public Const align_right As UShort = &H1
    Public Const align_center As UShort = &H2

    ' Max number of visible rows
    ' MMI_SERV.vb
    ' **********************************************************************************************
    Public Const visible_rows As UShort = 5

    ' **********************************************************************************************
    ' Generic bit definition 1 byte
    'bit_on,             Bit_L.vb
    'bit_notrinse,       Bit_L.vb
    'bit_nopower,        Bit_L.vb
    'bit_rinse,          Bit_L.vb
    'bit_task,           Bit_L.vb
    'bit_test,           Bit_L.vb
    'bit_open,           Bit_L.vb
    'bit_error,          Bit_L.vb
    'bit_setup           Bit_L.vb
    ' **********************************************************************************************
    Public Const bit_on As UShort = &H1
    ''' <summary>
    ''' Each generic bit is a distinct single bit in the low byte, and together they fill all eight
    ''' bits from &amp;H01 to &amp;H80. Flags combine with Or and are tested with (value And bit)
    ''' &lt;&gt; 0; for example, bit_on Or bit_error gives &amp;H41.
    ''' </summary>
    Public Const bit_nopower As UShort = &H2
    Public Const bit_rinse As UShort = &H4
    Public Const bit_task As UShort = &H8
    Public Const bit_test As UShort = &H10
    Public Const bit_open As UShort = &H20
    Public Const bit_error As UShort = &H40
    Public Const bit_setup As UShort = &H80

    ' bit definition Temperature Actual, MMI_LCD only
    ' bit_T3..bit_Back,   Bit_L.vb,   MMI80+ALL,MMI_LCD
    ' **********************************************************************************************
    Public Const bit_T_base As UShort = &H1
    ''' <summary>
    ''' These bits also fill one byte. bit_T_back (&amp;H2) and bit_back (&amp;H40) are different
    ''' bits, as are bit_T_front (&amp;H4) and bit_front (&amp;H80), so the T_ prefix matters when
    ''' testing.
    ''' </summary>
    Public Const bit_T_back As UShort = &H2
    Public Const bit_T_front As UShort = &H4
    Public Const bit_T_tube As UShort = &H8
    Public Const bit_P1 As UShort = &H10
    Public Const bit_P2 As UShort = &H20
    Public Const bit_back As UShort = &H40
    Public Const bit_front As UShort = &H80

    ' Relay bit patterns
    ' MMC81A, MMC_AUTO.vb
    ' UMS80 , UMS_MENU.vb
    ' convert_UMS80, UMS_MACH.vb
    ' func mach_service, UMS_MACH,vb
    ' show_relays, UMS_MACH.vb
    ' **********************************************************************************************
    Public Const rbit_off As UShort = &H1
    ''' <summary>
    ''' rbit_off (&amp;H1) has the same value as bit_on, and rbit_error (&amp;H40) the same as
    ''' bit_error, so a relay byte and a generic status byte can hold the same numbers. Decode each
    ''' with its own list. No relay bit uses &amp;H4 or &amp;H8.
    ''' </summary>
    Public Const rbit_stopped As UShort = &H2
    Public Const rbit_alarm As UShort = &H10
    Public Const rbit_open As UShort = &H20
    Public Const rbit_error As UShort = &H40
    Public Const rbit_ok_on As UShort = &H80

    ' Input Function
    ' si_digital[4], E12 flash
    ' UMS_MACH.vb
    ' **********************************************************************************************
    Public Const inp_no_function As UShort = &H0
    ''' <summary>
    ''' inp_no_function is 0, so a zeroed input setting selects no function.
    ''' </summary>
    Public Const inp_closed_stop As UShort = &H1
    Public Const inp_open_stop As UShort = &H2

    ' **********************************************************************************************
    ' Function Definition Analog Input
    ' Ctrl_B, E12 flash
    ' E12_sys.vb
    ' different appl 0 or 4
    ' **********************************************************************************************
    Public Const def_no As UShort = &H0
    ''' <summary>
    ''' The definitions run 0 to 6, with def_no at 0. def_0_20 (5) and def_4_20 (6) are adjacent, so
    ''' an index that is off by one switches between them.
    ''' </summary>
    Public Const def_linear As UShort = &H1
    Public Const def_Pt100 As UShort = &H2
    Public Const def_FeCuNi As UShort = &H3
    Public Const def_NiCrNi As UShort = &H4
    Public Const def_0_20 As UShort = &H5
    Public Const def_4_20 As UShort = &H6

    ' **********************************************************************************************
    ' MODE
    ' can_mode_modul[4], E12 flash
    ' CAN_Mode.VB
    ' different values 1, 2 or 3
    ' **********************************************************************************************
    Public Const m_wait As UShort = &H0
    ''' <summary>
    ''' Values run consecutively from 0 to &amp;H11. From m_menu_on onward, each _on value is odd
    ''' and its _off partner is the next number: m_setpoint_on is 7 and m_setpoint_off is 8, so on +
    ''' 1 gives off. m_calibration_l (&amp;H11) has no partner. Values 0 to 3 also appear in the
    ''' m_aoff to m_alarm list with other names, so the lists must not be mixed.
    ''' </summary>
    Public Const m_off As UShort = &H1
    Public Const m_failure As UShort = &H2
    Public Const m_menu_on As UShort = &H3
    Public Const m_menu_off As UShort = &H4
    Public Const m_actual_on As UShort = &H5
    Public Const m_actual_off As UShort = &H6
    Public Const m_setpoint_on As UShort = &H7
    Public Const m_setpoint_off As UShort = &H8
    Public Const m_value_on As UShort = &H9
    Public Const m_value_off As UShort = &HA
    Public Const m_yesno_on As UShort = &HB
    Public Const m_yesno_off As UShort = &HC
    Public Const m_status_on As UShort = &HD
    Public Const m_status_off As UShort = &HE
    Public Const m_message_on As UShort = &HF
    Public Const m_message_off As UShort = &H10
    Public Const m_calibration_l As UShort = &H11

    ' E12 limits
    ' HMI_SER.VB
    Public Const lcol_max As UShort = &H7F ' display 127
    ''' <summary>
    ''' bank_max is inclusive: banks 0 to 9 make ten, so a loop over banks ends at bank_max itself.
    ''' </summary>
    Public Const bank_max As UShort = &H9 ' bank #0  .. #9

    ' HMI_LCD.VB, MMI_ALL.VB
    ' FUN_set_color()
    ' Point on Screen
    ' **********************************************************************************************
    Public Const cnum32top As UShort = &H18
    ''' <summary>
    ''' cnum32top and cunittop are the same row, &amp;H18 (24). Between cnum32right (100) and
    ''' cunitright (127) lie columns 101 to 127, which is 27 columns.
    ''' </summary>
    Public Const cnum32right As UShort = &H64
    Public Const cunittop As UShort = &H18
    Public Const cunitright As UShort = &H7F

    ' Button position
    Public Const TButtonTop As UShort = 0
    ''' <summary>
    ''' With ButtonHeight 20, TButtonTop 0 spans rows 0 to 19 and BButtonTop 59 spans rows 59 to 78.
    ''' BTop and BBottom are 1 and 0; they are not these row numbers.
    ''' </summary>
    Public Const BButtonTop As UShort = 59
    ''' <summary>
    ''' MenuRight (102) stops short of ButtonLeft (108), which leaves columns 103 to 107 between the
    ''' menu area and the buttons.
    ''' </summary>
    Public Const ButtonLeft As UShort = 108
    Public Const ButtonWidth As UShort = 19
    Public Const ButtonHeight As UShort = 20
    Public Const BTop As UShort = 1
    Public Const BBottom As UShort = &H0

    Public Const MenuLeft As UShort = &H0
    ''' <summary>
    ''' ItemRight equals MenuRight (102), and NumbRight (88) sits 14 columns left of it. TextLeft
    ''' (1) is one column in from MenuLeft (0).
    ''' </summary>
    Public Const MenuRight As UShort = 102
    Public Const ItemRight As UShort = 102
    Public Const NumbRight As UShort = 88
    Public Const TextLeft As UShort = 1

    'COM_SER.vb

    Public Const CmdGetFunChar As UShort = &H40
    ''' <summary>
    ''' Each command byte packs three fields. &amp;H40 is set for Get and clear for Set. Bits 4 and
    ''' 5 pick Fun, Var, Par or Data (&amp;H00, &amp;H10, &amp;H20, &amp;H30). Bits 2 and 3 pick
    ''' char, short, long or float (&amp;H0, &amp;H4, &amp;H8, &amp;HC). Example: CmdGetParLong =
    ''' &amp;H40 + &amp;H20 + &amp;H8 = &amp;H68. Bits 0 and 1 are 0 in every command here.
    ''' </summary>
    Public Const CmdGetFunShort As UShort = &H44
    Public Const CmdGetFunLong As UShort = &H48
    Public Const CmdGetFunFloat As UShort = &H4C
    Public Const CmdGetVarChar As UShort = &H50
    Public Const CmdGetVarShort As UShort = &H54
    Public Const CmdGetVarLong As UShort = &H58
    Public Const CmdGetVarFloat As UShort = &H5C
    Public Const CmdGetParChar As UShort = &H60
    Public Const CmdGetParShort As UShort = &H64
    Public Const CmdGetParLong As UShort = &H68
    Public Const CmdGetParFloat As UShort = &H6C
    ''' <summary>
    ''' In the Data commands the size field holds the number 0 to 3 from the name instead:
    ''' CmdGetData2 = &amp;H40 + &amp;H30 + 2 × 4 = &amp;H78.
    ''' </summary>
    Public Const CmdGetData0 As UShort = &H70
    Public Const CmdGetData1 As UShort = &H74
    Public Const CmdGetData2 As UShort = &H78
    Public Const CmdGetData3 As UShort = &H7C

    ''' <summary>
    ''' Each Set code is its Get partner with &amp;H40 cleared (CmdSetParLong &amp;H28 = &amp;H68 -
    ''' &amp;H40), which makes CmdSetFunChar 0.
    ''' </summary>
    Public Const CmdSetFunChar As UShort = &H0
    Public Const CmdSetFunShort As UShort = &H4
    Public Const CmdSetFunLong As UShort = &H8
    Public Const CmdSetFunFloat As UShort = &HC
    Public Const CmdSetVarChar As UShort = &H10
    Public Const CmdSetVarShort As UShort = &H14
    Public Const CmdSetVarLong As UShort = &H18
    Public Const CmdSetVarFloat As UShort = &H1C
    Public Const CmdSetParChar As UShort = &H20
    Public Const CmdSetParShort As UShort = &H24
    Public Const CmdSetParLong As UShort = &H28
    Public Const CmdSetParFloat As UShort = &H2C
    Public Const CmdSetData0 As UShort = &H30
    Public Const CmdSetData1 As UShort = &H34
    Public Const CmdSetData2 As UShort = &H38
    Public Const CmdSetData3 As UShort = &H3C

    ''' <summary>
    ''' The addressing modes run 0 to 3, with to_all at 0.
    ''' </summary>
    Public Const to_all As UShort = 0
    Public Const to_modul As UShort = 1
    Public Const to_layer As UShort = 2
    Public Const to_one_modul As UShort = 3

    ''' <summary>
    ''' The type sizes step by 2 (2, 4, 6, 8), a separate scale from the &amp;H4 steps in the
    ''' command bytes and from FUN_C to FUN_F. For example, typ_long (6) is neither the long field
    ''' &amp;H8 nor FUN_L.
    ''' </summary>
    Public Const typ_char As UShort = 2
    Public Const typ_short As UShort = 4
    Public Const typ_long As UShort = 6
    Public Const typ_float As UShort = 8

    ''' <summary>
    ''' Command numbers are decimal, grouped in the 500, 600, 800 and 900 hundreds. All are below
    ''' &amp;H1000 (4096), the smallest typed FUN_ code, so a command number never equals a typed
    ''' function code.
    ''' </summary>
    Public Const cmd_onoff As UShort = 500
    Public Const cmd_machine_changed As UShort = 501
    Public Const cmd_language_changed As UShort = 502
    Public Const cmd_controller_changed As UShort = 503
    Public Const cmd_menutime_changed As UShort = 506
    Public Const cmd_mac_series_changed As UShort = 507
    Public Const cmd_mac_unit_changed As UShort = 508
    Public Const cmd_set_ID As UShort = 510

    Public Const cmd_enter_test As UShort = 600
    Public Const cmd_test_RAM As UShort = 601
    Public Const cmd_read_SRAM As UShort = 602
    Public Const cmd_write_SRAM As UShort = 603
    Public Const cmd_flash_checksum As UShort = 604
    Public Const cmd_write_and_compare As UShort = 605
    ''' <summary>
    ''' cmd_setDDR (610) and cmd_set_DDR (811) differ only by an underscore but carry different
    ''' numbers. The same holds for cmd_setPin/cmd_set_Pin and cmd_readPin/cmd_read_Pin.
    ''' </summary>
    Public Const cmd_setDDR As UShort = 610
    Public Const cmd_setPin As UShort = 611
    Public Const cmd_readPin As UShort = 612
    Public Const cmd_writePort As UShort = 613
    Public Const cmd_ANx_conversion As UShort = 614
    Public Const cmd_testWatchdog As UShort = 615
    Public Const cmd_reset As UShort = 616
    Public Const cmd_reset_errors As UShort = 618
    Public Const cmd_task As UShort = 620
    Public Const cmd_test As UShort = 621
    Public Const cmd_test_failure As UShort = 630
    Public Const cmd_test_alarm As UShort = 631
    Public Const cmd_test_actual As UShort = 632

    Public Const cmd_flashing_begin As UShort = 650
    Public Const cmd_flashing_end As UShort = 651

    Public Const net_set_IP As UShort = 660
    Public Const net_set_subnet As UShort = 661
    Public Const net_refresh As UShort = 662

    Public Const mmi_LCD_display As UShort = 801
    Public Const mmi_illumination As UShort = 802
    Public Const mmi_LED_red As UShort = 803
    Public Const mmi_LED_green As UShort = 804
    Public Const mmi_a_menu As UShort = 805

    ' Failure commands from R90
    Public Const cmd_set_DDR As UShort = 811
    Public Const cmd_clr_DDR As UShort = 812
    Public Const cmd_set_ICR As UShort = 813
    Public Const cmd_clr_ICR As UShort = 814
    Public Const cmd_set_Pin As UShort = 815
    Public Const cmd_clr_Pin As UShort = 816
    Public Const cmd_read_Pin As UShort = 817
    Public Const cmd_read_ANx As UShort = 818

    ' System heartbeat
    Public Const cmd_heartbeat As UShort = 820

    ' Control and flash commands including DAC
    Public Const cmd_tube_onoff As UShort = 830
    Public Const cmd_base_onoff As UShort = 831
    Public Const cmd_heat_onoff As UShort = 832

    Public Const cmd_write_DAC As UShort = 840
    Public Const cmd_write_curve As UShort = 841

    Public Const cmd_record_20L As UShort = 842
    Public Const cmd_record_1m3 As UShort = 843
    Public Const cmd_record_test As UShort = 844
    Public Const cmd_record_impulse As UShort = 845
    Public Const cmd_LV_cali As UShort = 849

    Public Const cmd_xwire As UShort = 850

    ' IOL DEVCOM commands
    Public Const cmd_IOL_function As UShort = 900
    Public Const cmd_IOL_read As UShort = 901
    Public Const cmd_IOL_write As UShort = 902

    ' **********************************************************************************************
    '                           PORT  content
    ' **********************************************************************************************
    Public Const LVA As UShort = 2
    ''' <summary>
    ''' Port numbers do not follow name order: LVB is 0, PXA 1, LVA 2 and PXB 3. The wiring bits
    ''' bit_LVA to bit_PXB (&amp;H100 to &amp;H800) do follow name order, so a port's bit is not
    ''' &amp;H100 shifted left by its number: &amp;H100 &lt;&lt; LVA gives &amp;H400, which is
    ''' bit_PXA.
    ''' </summary>
    Public Const LVB As UShort = 0
    Public Const PXA As UShort = 1
    Public Const PXB As UShort = 3

    ' **********************************************************************************************
    '                           IOL DEVCOM commands
    ' **********************************************************************************************
    'Default function IDs
    Public Const FID_GET_MASTER_INFO As UShort = 0
    ''' <summary>
    ''' The function IDs are sparse: 0 to 7, 10 to 14, 24 to 27, 32 to 42, 97, 98 and 126. A range
    ''' test such as value &lt;= 42 does not show that a value is one of them.
    ''' </summary>
    Public Const FID_SET_PD_INTERFACE As UShort = 1
    Public Const FID_GET_PD_INTERFACE As UShort = 2
    Public Const FID_CONTROL_STATUS As UShort = 3
    Public Const FID_SET_PORT_CONFIG As UShort = 4
    Public Const FID_GET_PORT_CONFIG As UShort = 5
    Public Const FID_SET_DATA_STORAGE_HEADER As UShort = 6
    Public Const FID_GET_DATA_STORAGE_HEADER As UShort = 7
    Public Const FID_ISDU_EXCHANGE As UShort = 10
    Public Const FID_ISDU_READ_ANSWER As UShort = 11
    Public Const FID_READ_EVENT As UShort = 12
    Public Const FID_SWITCH_PORT_POWER_OFF As UShort = 13
    Public Const FID_SWITCH_PORT_POWER_ON As UShort = 14
    Public Const FID_UPLOAD_DATA_STORAGE_SHORT As UShort = 24
    Public Const FID_DOWNLOAD_DATA_STORAGE_SHORT As UShort = 25
    Public Const FID_GET_PORT_STATUS As UShort = 26
    Public Const FID_GET_PD_IN_OUT As UShort = 27
    Public Const FID_GET_DEVICE_INFO As UShort = 32

    'Test/dev command set function IDs
    Public Const FID_GET_MASTER_TEST_INTERFACE_REVISION As UShort = 33
    Public Const FID_GET_SUPPORTED_FUNCTION_IDS As UShort = 34

    'Master configuration function IDs
    Public Const FID_GET_SUPPORTED_MASTER_CONFIGS As UShort = 35
    Public Const FID_SET_MASTER_CONFIG As UShort = 36
    Public Const FID_GET_MASTER_CONFIG As UShort = 37
    Public Const FID_GET_SUPPORTED_COMM_INTERFACE_CONFIGS As UShort = 38
    Public Const FID_SET_COMM_INTERFACE_CONFIG As UShort = 39
    Public Const FID_GET_COMM_INTERFACE_CONFIG As UShort = 40

    Public Const FID_WRITE_PHY_PARAM As UShort = 41
    Public Const FID_READ_PHY_PARAM As UShort = 42

    Public Const FID_SET_PD_LOOPBACK_MODE As UShort = 97
    Public Const FID_GET_PD_LOOPBACK_MODE As UShort = 98

    Public Const FID_ERROR As UShort = 126

    ' **********************************************************************************************
    '                           IOL API states
    ' **********************************************************************************************
    'api states 
    Public Const api_start_services As UShort = 1
    ''' <summary>
    ''' The API states run 1 to 22, and no state takes 10. The answer and write states each step
    ''' int8, int16, int32, float, so answer + 4 gives the matching write: api_ISDU_answer_int16
    ''' (15) + 4 = api_ISDU_write_int16 (19).
    ''' </summary>
    Public Const api_setup_PD_interface As UShort = 2
    Public Const api_power_on As UShort = 3
    Public Const api_port_active As UShort = 4
    Public Const api_port_inactive As UShort = 5
    Public Const api_change_operating_mode As UShort = 6
    Public Const api_ready_to_operate As UShort = 7
    Public Const api_start_to_operate As UShort = 8
    Public Const api_read_event As UShort = 9
    Public Const api_read_status_LV_reset As UShort = 11
    Public Const api_read_status_LV_operate As UShort = 12
    Public Const api_ISDU_read_request As UShort = 13
    Public Const api_ISDU_answer_int8 As UShort = 14
    Public Const api_ISDU_answer_int16 As UShort = 15
    Public Const api_ISDU_answer_int32 As UShort = 16
    Public Const api_ISDU_answer_float As UShort = 17
    Public Const api_ISDU_write_int8 As UShort = 18
    Public Const api_ISDU_write_int16 As UShort = 19
    Public Const api_ISDU_write_int32 As UShort = 20
    Public Const api_ISDU_write_float As UShort = 21
    Public Const api_get_device_info As UShort = 22

    ' **********************************************************************************************
    '                           DEVICE  state
    ' **********************************************************************************************
    Public Const dev_off As UShort = 0
    ''' <summary>
    ''' The device states run 0 to 6, with dev_off at 0. The err_ codes below start at 10, so a
    ''' state and an error never share a value.
    ''' </summary>
    Public Const dev_ok As UShort = 1
    Public Const dev_wait As UShort = 2
    Public Const dev_down As UShort = 3
    Public Const dev_up As UShort = 4
    Public Const dev_SimDown As UShort = 5
    Public Const dev_SimUp As UShort = 6

    ' **********************************************************************************************
    '                           DEVICE error
    ' **********************************************************************************************
    Public Const err_connection As UShort = 10
    Public Const err_device As UShort = 11
    Public Const err_swap As UShort = 12


    ' **********************************************************************************************
    '                           Pump mode - mode
    ' **********************************************************************************************
    Public Const Pv_VAC As UShort = 1
    ''' <summary>
    ''' The Pv_ modes are 1 to 3 and the Pz_ modes 4 and 5. The sets do not overlap, and 0 matches
    ''' neither.
    ''' </summary>
    Public Const Pv_AIR As UShort = 2
    Public Const Pv_GAS As UShort = 3
    Public Const Pz_EV As UShort = 4
    Public Const Pz_MIX As UShort = 5

    ' **********************************************************************************************
    '                           IO  origin
    ' **********************************************************************************************
    Public Const IO_user As UShort = 0
    ''' <summary>
    ''' The IO origins run 0 to 3, with IO_user at 0.
    ''' </summary>
    Public Const IO_PC As UShort = 1
    Public Const IO_TORDAVEX As UShort = 2
    Public Const IO_break As UShort = 3

    ' **********************************************************************************************
    '                           Cascade - clt_loop
    ' **********************************************************************************************
    Public Const cLoop As UShort = 0
    ''' <summary>
    ''' cLoop is 0, and cManu and cAuto are 1 and 2, the same values as m_manual and m_auto below.
    ''' </summary>
    Public Const cManu As UShort = 1
    Public Const cAuto As UShort = 2

    '=== recipe name ===============================================================================
    Public Const R_nnn As UShort = 0
    ''' <summary>
    ''' The recipe names run 0 to 21 without gaps, so a 22-entry table indexed by them covers R_nnn
    ''' (0) through R_VAC (21).
    ''' </summary>
    Public Const R_AIR As UShort = 1
    Public Const R_CLEAN As UShort = 2
    Public Const R_AIRC As UShort = 3
    Public Const R_PREP As UShort = 4

    Public Const R_AUTO As UShort = 5
    Public Const R_MANU As UShort = 6

    Public Const R_LOC1 As UShort = 7
    Public Const R_LOC2 As UShort = 8
    Public Const R_LOC3 As UShort = 9
    Public Const R_LOC1A As UShort = 10
    Public Const R_LOC2A As UShort = 11
    Public Const R_LOC3A As UShort = 12
    Public Const R_LOC4A As UShort = 13

    Public Const R_HYB1 As UShort = 14
    Public Const R_HYB2 As UShort = 15

    Public Const R_GAS1 As UShort = 16
    Public Const R_GAS2 As UShort = 17
    Public Const R_GAS3 As UShort = 18

    Public Const R_WAIT As UShort = 19
    Public Const R_START As UShort = 20
    Public Const R_VAC As UShort = 21

    '=== test Mode ================================================================================
    Public Const test_none As UShort = &H0
    ''' <summary>
    ''' test_none is 0, so a zeroed test mode means no test.
    ''' </summary>
    Public Const test_module As UShort = &H1
    Public Const test_power As UShort = &H2

    '=== mode, mac_status, mac_array ==============================================================
    Public Const m_aoff As UShort = &H0

    ''' <summary>
    ''' m_manual and m_auto equal a_man_on and a_aut_on (1 and 2). However, m_alarm (3) equals
    ''' a_aut_off, so the value 3 means different things in the mode list and the status list.
    ''' </summary>
    Public Const m_manual As UShort = &H1
    Public Const m_auto As UShort = &H2
    Public Const m_alarm As UShort = &H3

    '=== mac_status, mac_array ====================================================================

    Public Const a_off As UShort = &H0

    Public Const a_man_on As UShort = &H1 ' see above
    Public Const a_aut_on As UShort = &H2

    Public Const a_aut_off As UShort = &H3

    ''' <summary>
    ''' The status values run 0 to 8 without gaps, with a_repeat (8) highest.
    ''' </summary>
    Public Const a_ready As UShort = &H4
    Public Const a_sharp As UShort = &H5
    Public Const a_wait As UShort = &H6
    Public Const a_siren As UShort = &H7

    Public Const a_repeat As UShort = &H8

    '=== mac_type, mac_array ======================================================================
    Public Const t_none As UShort = &HA

    ''' <summary>
    ''' t_none (&amp;HA, 10) lies far below the other types, which run &amp;H64 to &amp;H69 (100 to
    ''' 105). A range test from t_solar to t_alarm therefore excludes t_none.
    ''' </summary>
    Public Const t_solar As UShort = &H64
    Public Const t_buffer As UShort = &H65
    Public Const t_water As UShort = &H66
    Public Const t_heater As UShort = &H67
    Public Const t_oil As UShort = &H68
    Public Const t_alarm As UShort = &H69

    ' Ctrl_B/1/2 wiring UMS
    Public Const bit_SES As UShort = &H1
    ''' <summary>
    ''' bit_BU2 (&amp;H2) comes before bit_BU1 (&amp;H4), and bit_BU3 is &amp;H8, so mask each BU
    ''' bit by name. This group and the ones down to bit_RTD use distinct bits from &amp;H1 to
    ''' &amp;H1000.
    ''' </summary>
    Public Const bit_BU2 As UShort = &H2
    Public Const bit_BU1 As UShort = &H4
    Public Const bit_BU3 As UShort = &H8

    'pump wiring
    Public Const bit_FBLEFT As UShort = &H10
    ''' <summary>
    ''' The FB bits use &amp;H10 to &amp;H80, directly above the four low bits, so the two groups
    ''' share one word without overlapping.
    ''' </summary>
    Public Const bit_FBRIGHT As UShort = &H20
    Public Const bit_FBZG As UShort = &H40
    Public Const bit_FBIO As UShort = &H80

    Public Const bit_LVA As UShort = &H100
    Public Const bit_LVB As UShort = &H200
    Public Const bit_PXA As UShort = &H400
    Public Const bit_PXB As UShort = &H800

    'gas sensors
    Public Const bit_RTD As UShort = &H1000

    '------ Ctrl_C/1 wiring : valves ----------------------------------------
    Public Const bit_RELAY As UShort = &H1
    ''' <summary>
    ''' These bits reuse the low values of the group above: bit_RELAY and bit_SES are both &amp;H1,
    ''' and bit_EV and bit_BU2 are both &amp;H2. Each mask therefore has meaning only in its own
    ''' word. The group from bit_RELAY to bit_PUMP uses &amp;H1 to &amp;H400.
    ''' </summary>
    Public Const bit_EV As UShort = &H2
    Public Const bit_AV As UShort = &H4
    Public Const bit_ZG As UShort = &H8
    Public Const bit_MZ As UShort = &H10
    Public Const bit_MIX As UShort = &H20
    Public Const bit_VAC As UShort = &H40
    Public Const bit_AIR As UShort = &H80
    Public Const bit_IGAS As UShort = &H100
    'temperature
    Public Const bit_TEMP As UShort = &H200
    'vacuum
    Public Const bit_PUMP As UShort = &H400

    ' **********************************************************************************************
    '                             LV_GLOBAL PARAM.
    ' **********************************************************************************************

    Public Const LV_sens As UShort = &H100    ' RO
    ''' <summary>
    ''' The LV_ numbers run &amp;H100 to &amp;H110 and share that range with P_device (&amp;H100)
    ''' and P_diagn (&amp;H104). The same number names an LV_ or a P_ parameter depending on which
    ''' list it is taken from.
    ''' </summary>
    Public Const LV_range As UShort = &H101   ' RO
    Public Const LV_hours As UShort = &H105   ' RO
    Public Const LV_filter As UShort = &H106  ' RW
    Public Const LV_time As UShort = &H107    ' RW
    Public Const LV_tcase As UShort = &H108   ' RO
    Public Const LV_active As UShort = &H10B  ' RW
    Public Const LV_units As UShort = &H10F   ' RW
    Public Const LV_analog As UShort = &H110  ' RW mA

    ' **********************************************************************************************
    '                             PRESSURE PARAM.
    ' **********************************************************************************************

    ' setting  (2, read/write)
    Public Const P_device As UShort = &H100
    ''' <summary>
    ''' The P_ numbers are not in declaration order: P_device (&amp;H100) and P_diagn (&amp;H104)
    ''' lie above the &amp;H43 to &amp;H58 group.
    ''' </summary>
    Public Const P_mode As UShort = &H58
    Public Const P_unit As UShort = &H43
    Public Const P_zero As UShort = &H44
    Public Const P_damping As UShort = &H46
    Public Const P_lower As UShort = &H47
    Public Const P_upper As UShort = &H48
    Public Const P_diagn As UShort = &H104


    ' **********************************************************************************************
    '                           KXW WELDING state
    ' **********************************************************************************************
    Public Const kxw_off As UShort = 0
    ''' <summary>
    ''' The KXW states run 0 to 9 in declaration order, with kxw_off at 0.
    ''' </summary>
    Public Const kxw_wait As UShort = 1
    Public Const kxw_charge As UShort = 2
    Public Const kxw_loaded As UShort = 3
    Public Const kxw_tdX As UShort = 4
    Public Const kxw_spark As UShort = 5
    Public Const kxw_final As UShort = 6
    Public Const kxw_break As UShort = 7
    Public Const kxw_fail As UShort = 8
    Public Const kxw_down As UShort = 9

    ' **********************************************************************************************
    '                           standard DEVCOM data DEVCOM_ID
    ' **********************************************************************************************

    Public Const dNone As UShort = 0
    ''' <summary>
    ''' The data kinds come in runs 0 to 34, 40 to 57, 64 to 68 and 70 to 83. Values in the gaps (35
    ''' to 39, 58 to 63 and 69) have no constant, so a lookup by kind must handle them.
    ''' </summary>
    Public Const dOK As UShort = 1
    Public Const dYN As UShort = 2
    Public Const dItem As UShort = 3
    Public Const dSelect As UShort = 4
    Public Const dNum0 As UShort = 5
    Public Const dNum1 As UShort = 6
    Public Const dNum2 As UShort = 7
    Public Const dNum3 As UShort = 8

    Public Const dSeries As UShort = 9
    Public Const dTempC As UShort = 10
    Public Const dTempCs As UShort = 11
    Public Const dTempF As UShort = 12
    Public Const dHumi As UShort = 13
    Public Const dCO2 As UShort = 14
    Public Const dShaker As UShort = 15
    Public Const dPercent As UShort = 16
    Public Const dVolt As UShort = 17
    Public Const dPcb As UShort = 18
    Public Const dOnOff As UShort = 19
    Public Const dHex As UShort = 20
    Public Const dMotion As UShort = 21
    Public Const dRefr As UShort = 22
    Public Const dUnit As UShort = 23
    Public Const dhrs As UShort = 24
    Public Const dmin As UShort = 25
    Public Const dsec As UShort = 26
    Public Const dmsec As UShort = 27
    Public Const dPercent1 As UShort = 28
    Public Const dPercent2 As UShort = 29
    Public Const dWatt As UShort = 30

    Public Const dOxygen As UShort = 31
    Public Const dAmplitude As UShort = 32
    Public Const dPhase As UShort = 33

    Public Const dpH As UShort = 34

    Public Const dBatch As UShort = 40
    Public Const dController As UShort = 41
    Public Const dDrive As UShort = 42
    Public Const dDate As UShort = 43
    Public Const dError As UShort = 44
    Public Const dLanguage As UShort = 45
    Public Const dMachine As UShort = 46
    Public Const dModule As UShort = 47
    Public Const dPort As UShort = 48
    Public Const dRotation As UShort = 49
    Public Const dStatus As UShort = 50
    Public Const dYW As UShort = 51
    Public Const dKeyFile As UShort = 52
    Public Const dFileError As UShort = 53
    Public Const dPCError As UShort = 54
    Public Const dApplError As UShort = 55
    Public Const dInterface As UShort = 56

    Public Const dTypeBatch As UShort = 57

    Public Const dProcess As UShort = 64
    Public Const dEOM_type As UShort = 65
    Public Const dEOM_sens As UShort = 66
    Public Const dEOM_phbn As UShort = 67
    Public Const dEOM_srno As UShort = 68

    Public Const dPhase2 As UShort = 70

    ' FIL, OMS B Size 12
    Public Const dTemp0 As UShort = 71
    Public Const dTemp1 As UShort = 72
    Public Const dpH2 As UShort = 73
    Public Const dml As UShort = 74
    Public Const dmlpm As UShort = 75
    Public Const dLiter As UShort = 76
    Public Const dLiterpm As UShort = 77
    Public Const dGasPercent As UShort = 78
    Public Const dGasFlow As UShort = 79
    Public Const dGasSum As UShort = 80
    Public Const dmbar As UShort = 81
    Public Const dCool As UShort = 82
    Public Const dO2 As UShort = 83
    ' **********************************************************************************************
    '                           type definition
    ' **********************************************************************************************

    Public Const typNone As UShort = &H0
    ''' <summary>
    ''' typVc, typVs and typVl are 1 to 3, and typPc, typPs and typPl are 4 to 6, so P = V + 3 holds
    ''' for those three pairs. typVf (7) and typPf (8) come after them, so typVf + 3 gives 10, which
    ''' is typText, not typPf.
    ''' </summary>
    Public Const typVc As UShort = &H1
    Public Const typVs As UShort = &H2
    Public Const typVl As UShort = &H3
    Public Const typPc As UShort = &H4
    Public Const typPs As UShort = &H5
    Public Const typPl As UShort = &H6
    Public Const typVf As UShort = &H7
    Public Const typPf As UShort = &H8
    Public Const typIO As UShort = &H9
    Public Const typText As UShort = &HA
    Public Const typValue As UShort = &HB
    Public Const typConst As UShort = &HC
    Public Const typYesNo As UShort = &HD
    Public Const typOnOff As UShort = &HE
    Public Const typSelect As UShort = &HF
    Public Const typReset As UShort = &H10

    ''' <summary>
    ''' mnuMachType (&amp;H17, 23) lies above typReset (&amp;H10), and &amp;H11 to &amp;H16 have no
    ''' constant here.
    ''' </summary>
    Public Const mnuMachType As UShort = &H17


    ' **********************************************************************************************
    '                           FUNCTIONS
    ' **********************************************************************************************

    ' MODULE HEADER
    ' MODULE HEADER   F 0x1 <rev.nr> <main-nr> <sub-nr> <sub-nr>

    Public Const FUN_machine As UShort = &H1001
    ''' <summary>
    ''' FUN_machine (&amp;H1001) has kind FUN_C and pointer 1, and FUN_macstatus has pointer 2.
    ''' FUN_mycmd (&amp;H300F) has kind FUN_L and pointer 15. Pointers rise strictly through the
    ''' declarations in this module, so no two codes share one, but the kind can change between
    ''' neighbours.
    ''' </summary>
    Public Const FUN_macstatus As UShort = &H1002

    Public Const FUN_mycmd As UShort = &H300F

    ' MODULE HEADER
    ' MODULE STATUS   F 0x2 <code 1st error> <code nst.error> <code last.error>

    Public Const FUN_return_1 As UShort = &H2010
    Public Const FUN_return_2 As UShort = &H2011
    Public Const FUN_return_3 As UShort = &H2012
    Public Const FUN_return_4 As UShort = &H2013
    Public Const FUN_return_5 As UShort = &H2014
    Public Const FUN_return_6 As UShort = &H2015
    Public Const FUN_return_7 As UShort = &H2016
    Public Const FUN_return_8 As UShort = &H2017
    Public Const FUN_return_9 As UShort = &H2018

    ' MODULE HEADER
    ' HARDWARE VERSION  F 0x3 <rev.nr>
    ' ( IMG only )
    ' **********************************************************************************************
    Public Const FUN_pcb As UShort = &H101A

    ' ----- MODULE specific parameters F 0x5 <modul param.> -------------------------------------
    ' MODULE specific related parameters

    Public Const FUN_modul As UShort = &H101D

    ' *****************************************************************************************
    '                       F 0x6 MODULE specific parameters
    ' *****************************************************************************************

    ' *****************************************************************************************
    '                       F 0x7 MODULE STATUS
    ' *****************************************************************************************
    Public Const FUN_txstatus As UShort = &H101E
    ''' <summary>
    ''' FUN_txstatus to FUN_tx_errno are consecutive FUN_C codes at pointers &amp;H1E to &amp;H23,
    ''' and FUN_service follows at &amp;H24.
    ''' </summary>
    Public Const FUN_cpu_setup As UShort = &H101F
    Public Const FUN_mod_setup As UShort = &H1020
    Public Const FUN_last_error As UShort = &H1021
    Public Const FUN_is_reset As UShort = &H1022
    Public Const FUN_tx_errno As UShort = &H1023

    ' *****************************************************************************************
    '                       F 0x1A MODULE ID
    ' *****************************************************************************************
    Public Const FUN_service As UShort = &H1024
    ''' <summary>
    ''' FUN_default_para, FUN_flash_ID, FUN_flash_rev and FUN_mod_batch are FUN_S among FUN_C
    ''' neighbours, so read the kind from each code rather than from its group. FUN_flash_ID is a
    ''' function code, separate from the error number e_flash_ID (197).
    ''' </summary>
    Public Const FUN_default_para As UShort = &H2026
    Public Const FUN_ID_switch As UShort = &H1027
    Public Const FUN_ID_eeprom As UShort = &H1028
    Public Const FUN_ID_can As UShort = &H1029
    Public Const FUN_flash_ID As UShort = &H202A
    Public Const FUN_flash_rev As UShort = &H202B
    Public Const FUN_mod_batch As UShort = &H202F

    Public Const FUN_com_CAN As UShort = &H3031

    ' *****************************************************************************************
    '                           F 0x1D SYSTEM
    ' *****************************************************************************************

    Public Const FUN_cpu_time As UShort = &H3038
    ''' <summary>
    ''' FUN_cpu_time and FUN_cpu_date are FUN_L codes at pointers &amp;H38 and &amp;H39.
    ''' </summary>
    Public Const FUN_cpu_date As UShort = &H3039

    ' *****************************************************************************************
    '                           F 0x2E MASTER STATUS
    ' *****************************************************************************************
    Public Const FUN_status_xxi As UShort = &H1056
    ''' <summary>
    ''' FUN_status_xxi (&amp;H1056) plus a board index from the CTI..NET list gives that board's
    ''' status code: MMI = 1 gives &amp;H1057, TORDAVEX = 10 gives &amp;H1060, NET = 15 gives &amp;H1065.
    ''' Keep this run in the same order as the CTI..NET constants.
    ''' </summary>
    Public Const FUN_status_mmi As UShort = &H1057
    Public Const FUN_status_sip As UShort = &H1058
    Public Const FUN_status_unr As UShort = &H1059
    Public Const FUN_status_mmc As UShort = &H105A
    Public Const FUN_status_mtc As UShort = &H105B
    Public Const FUN_status_ums As UShort = &H105C
    Public Const FUN_status_emi As UShort = &H105D
    Public Const FUN_status_mx8 As UShort = &H105E
    Public Const FUN_status_mx9 As UShort = &H105F
    Public Const FUN_status_tordavex As UShort = &H1060
    Public Const FUN_status_kxw As UShort = &H1061
    Public Const FUN_status_mx12 As UShort = &H1062
    Public Const FUN_status_mx13 As UShort = &H1063
    Public Const FUN_status_mx14 As UShort = &H1064

    ''' <summary>
    ''' FUN_status_net ends the status run at pointer &amp;H65, so every code from FUN_status_xxi to
    ''' here is FUN_C.
    ''' </summary>
    Public Const FUN_status_net As UShort = &H1065

    ' *****************************************************************************************
    '                           F 0x3D MASTER STATE
    ' *****************************************************************************************

    Public Const FUN_slot_step As UShort = &H207D
    Public Const FUN_slot_total As UShort = &H207E

    ' *****************************************************************************************
    '                           F 0x46 ADC VOLTAGE
    ' *****************************************************************************************
    Public Const FUN_Ucpu As UShort = &H4086
    ''' <summary>
    ''' FUN_Ucpu to FUN_UCAN are FUN_F codes at consecutive pointers &amp;H86 to &amp;H8C. Pointer
    ''' &amp;H8D has no code before FUN_Iload.
    ''' </summary>
    Public Const FUN_U3_3 As UShort = &H4087
    Public Const FUN_U5 As UShort = &H4088
    Public Const FUN_U24 As UShort = &H4089
    Public Const FUN_U24S As UShort = &H408A
    Public Const FUN_U12V As UShort = &H408B
    Public Const FUN_UCAN As UShort = &H408C

    Public Const FUN_Iload As UShort = &H408E
    ''' <summary>
    ''' The four _CS readings (T1, T2, B1, B2 at pointers &amp;H8F to &amp;H92) each have raw, gain
    ''' and cali partners further down, spaced by 4 pointers: FUN_T1_CS_raw &amp;H23FF,
    ''' FUN_T1_CS_gain &amp;H4403, FUN_T1_CS_cali &amp;H1407. FUN_Iload and FUN_U24S use the same +4
    ''' spacing from raw to gain to cali.
    ''' </summary>
    Public Const FUN_T1_CS As UShort = &H408F
    Public Const FUN_T2_CS As UShort = &H4090
    Public Const FUN_B1_CS As UShort = &H4091
    Public Const FUN_B2_CS As UShort = &H4092

    ''' <summary>
    ''' The six MIKE codes are FUN_L in the order serial, unit, setup_date, setup_name, cali_date,
    ''' cali_name. The FUN_Mod_, FUN_K333_ and FUN_K321_ groups repeat this order and kind, so field
    ''' n of a group is its serial code + n; for example, FUN_K321_cali_name = &amp;H35A6 + 5 =
    ''' &amp;H35AB.
    ''' </summary>
    Public Const FUN_MIKE_serial As UShort = &H3118
    Public Const FUN_MIKE_unit As UShort = &H3119
    Public Const FUN_MIKE_setup_date As UShort = &H311A
    Public Const FUN_MIKE_setup_name As UShort = &H311B
    Public Const FUN_MIKE_cali_date As UShort = &H311C
    Public Const FUN_MIKE_cali_name As UShort = &H311D

    ''' <summary>
    ''' In each of these chains the raw code is FUN_S, the gain FUN_F and the cali FUN_C, so every
    ''' step carries a different kind.
    ''' </summary>
    Public Const FUN_Iload_raw As UShort = &H211F
    Public Const FUN_U24S_raw As UShort = &H2122

    Public Const FUN_Iload_gain As UShort = &H4123
    Public Const FUN_U24S_gain As UShort = &H4126

    Public Const FUN_Iload_cali As UShort = &H1127
    Public Const FUN_U24S_cali As UShort = &H112A

    Public Const FUN_pwmPin As UShort = &H212C 'last pin 0..23 or 24=NOPIN
    ''' <summary>
    ''' The four pwm codes are consecutive FUN_S codes at pointers &amp;H12C to &amp;H12F.
    ''' </summary>
    Public Const FUN_pwmTon As UShort = &H212D
    Public Const FUN_pwmTotal As UShort = &H212E
    Public Const FUN_pwmCnt As UShort = &H212F

    ' *****************************************************************************************
    ' KXR142 toroidal coil
    ' *****************************************************************************************
    Public Const FUN_M_command As UShort = &H2131

    ''' <summary>
    ''' The MV codes use consecutive pointers &amp;H132 to &amp;H13E, but the digits in their names
    ''' jump from 17 to 20, so FUN_MV20 is FUN_MV10 + 8, not + 10. The MP names also skip 19, 22 and
    ''' 25 while their pointers &amp;H140 to &amp;H14E stay consecutive. Map these codes by name,
    ''' not by the digits.
    ''' </summary>
    Public Const FUN_MV10 As UShort = &H2132
    Public Const FUN_MV11 As UShort = &H2133
    Public Const FUN_MV12 As UShort = &H2134
    Public Const FUN_MV13 As UShort = &H2135
    Public Const FUN_MV14 As UShort = &H2136
    Public Const FUN_MV15 As UShort = &H2137
    Public Const FUN_MV16 As UShort = &H2138
    Public Const FUN_MV17 As UShort = &H2139
    Public Const FUN_MV20 As UShort = &H213A
    Public Const FUN_MV21 As UShort = &H213B
    Public Const FUN_MV22 As UShort = &H213C
    Public Const FUN_MV23 As UShort = &H213D
    Public Const FUN_MV24 As UShort = &H213E

    Public Const FUN_MVcorr As UShort = &H213F

    Public Const FUN_MP10 As UShort = &H2140
    Public Const FUN_MP11 As UShort = &H2141
    Public Const FUN_MP12 As UShort = &H2142
    Public Const FUN_MP13 As UShort = &H2143
    Public Const FUN_MP14 As UShort = &H2144
    Public Const FUN_MP15 As UShort = &H2145
    Public Const FUN_MP16 As UShort = &H2146
    Public Const FUN_MP17 As UShort = &H2147
    Public Const FUN_MP18 As UShort = &H2148
    Public Const FUN_MP20 As UShort = &H2149
    Public Const FUN_MP21 As UShort = &H214A
    Public Const FUN_MP23 As UShort = &H214B
    Public Const FUN_MP24 As UShort = &H214C
    Public Const FUN_MP26 As UShort = &H214D
    Public Const FUN_MP27 As UShort = &H214E
    ''' <summary>
    ''' FUN_omon_on is FUN_C and FUN_omon_img is FUN_S, at pointers &amp;H150 and &amp;H151.
    ''' </summary>
    Public Const FUN_omon_on As UShort = &H1150
    Public Const FUN_omon_img As UShort = &H2151

    ' *****************************************************************************************
    '                           KXW xwire
    ' *****************************************************************************************
    Public Const FUN_no_cyl_check As UShort = &H1152
    ''' <summary>
    ''' FUN_no_cyl_check and FUN_spark_sim are FUN_C. FUN_Imax_raw and FUN_Imax_mA are FUN_S at
    ''' &amp;H156 and &amp;H157, so pointers &amp;H154 and &amp;H155 have no code.
    ''' </summary>
    Public Const FUN_spark_sim As UShort = &H1153
    Public Const FUN_Imax_raw As UShort = &H2156

    Public Const FUN_Imax_mA As UShort = &H2157

    ''' <summary>
    ''' The FUN_typ_ codes are eighteen consecutive FUN_S codes at &amp;H158 to &amp;H169. The
    ''' FUN_pin_O_ run below uses the same order for its first sixteen names, through OUT, and then
    ''' swaps the last two: FUN_typ_24S precedes FUN_typ_BEEP, but FUN_pin_O_BEEP precedes
    ''' FUN_pin_O_24S. Pair these codes by name, not by offset.
    ''' </summary>
    Public Const FUN_typ_1J As UShort = &H2158
    Public Const FUN_typ_300M As UShort = &H2159
    Public Const FUN_typ_100M As UShort = &H215A
    Public Const FUN_typ_30M As UShort = &H215B
    Public Const FUN_typ_10M As UShort = &H215C
    Public Const FUN_typ_3M As UShort = &H215D
    Public Const FUN_typ_HESW As UShort = &H215E
    Public Const FUN_typ_IND As UShort = &H215F
    Public Const FUN_typ_SAF As UShort = &H2160
    Public Const FUN_typ_FLS As UShort = &H2161
    Public Const FUN_typ_ME As UShort = &H2162
    Public Const FUN_typ_CHARGE As UShort = &H2163
    Public Const FUN_typ_15KV As UShort = &H2164
    Public Const FUN_typ_LESW As UShort = &H2165
    Public Const FUN_typ_IN As UShort = &H2166
    Public Const FUN_typ_OUT As UShort = &H2167
    Public Const FUN_typ_24S As UShort = &H2168
    Public Const FUN_typ_BEEP As UShort = &H2169

    ' *****************************************************************************************
    '                           F 0x53 MODULE PIN/PORT
    ' *****************************************************************************************
    Public Const FUN_pin_O_GN As UShort = &H116B

    ''' <summary>
    ''' These pin codes are FUN_C, and each pointer equals the pin_ index of the same name:
    ''' FUN_pin_O_GN &amp;H116B And Mask_Ptr is &amp;H16B (363), which is pin_O_GN. The ID_ and HW_
    ''' groups each list the weights 1, 2, 4 and 8 at consecutive pointers.
    ''' </summary>
    Public Const FUN_pin_O_RD As UShort = &H116C
    Public Const FUN_pin_I_PSOKB As UShort = &H116D

    Public Const FUN_pin_ID_1 As UShort = &H116E
    Public Const FUN_pin_ID_2 As UShort = &H116F
    Public Const FUN_pin_ID_4 As UShort = &H1170
    Public Const FUN_pin_ID_8 As UShort = &H1171

    Public Const FUN_pin_HW_1 As UShort = &H1172
    Public Const FUN_pin_HW_2 As UShort = &H1173
    Public Const FUN_pin_HW_4 As UShort = &H1174
    Public Const FUN_pin_HW_8 As UShort = &H1175

    Public Const FUN_pin_CAN_STB As UShort = &H1176
    Public Const FUN_pin_CAN_RXD As UShort = &H1177
    Public Const FUN_pin_CAN_TXD As UShort = &H1178

    ''' <summary>
    ''' The FUN_pin_O_ run takes pointers &amp;H17A to &amp;H18B. Pointer &amp;H179, after
    ''' FUN_pin_CAN_TXD, has no code.
    ''' </summary>
    Public Const FUN_pin_O_1JB As UShort = &H117A
    Public Const FUN_pin_O_300MB As UShort = &H117B
    Public Const FUN_pin_O_100MB As UShort = &H117C
    Public Const FUN_pin_O_30MB As UShort = &H117D
    Public Const FUN_pin_O_10MB As UShort = &H117E
    Public Const FUN_pin_O_3MB As UShort = &H117F
    Public Const FUN_pin_O_HESWB As UShort = &H1180
    Public Const FUN_pin_O_INDB As UShort = &H1181
    Public Const FUN_pin_O_SAFB As UShort = &H1182
    Public Const FUN_pin_O_FLSB As UShort = &H1183
    Public Const FUN_pin_O_MEB As UShort = &H1184
    Public Const FUN_pin_O_CHARGEB As UShort = &H1185
    Public Const FUN_pin_O_15KVB As UShort = &H1186
    Public Const FUN_pin_O_LESWB As UShort = &H1187
    Public Const FUN_pin_O_INB As UShort = &H1188
    Public Const FUN_pin_O_OUTB As UShort = &H1189
    Public Const FUN_pin_O_BEEP As UShort = &H118A
    Public Const FUN_pin_O_24S As UShort = &H118B

    ''' <summary>
    ''' The FUN_pin_I_ run lists the SAFB to 1JB names in reverse order relative to the FUN_pin_O_
    ''' run. FUN_pin_I_1JB is therefore last in its run at &amp;H119C, while FUN_pin_O_1JB is first
    ''' in its run at &amp;H117A.
    ''' </summary>
    Public Const FUN_pin_I_DLB As UShort = &H118D
    Public Const FUN_pin_I_PBOB As UShort = &H118E
    Public Const FUN_pin_I_PBIB As UShort = &H118F
    Public Const FUN_pin_I_PBMB As UShort = &H1190
    Public Const FUN_pin_I_PREB As UShort = &H1191
    Public Const FUN_pin_I_LCB As UShort = &H1192
    Public Const FUN_pin_I_HCB As UShort = &H1193
    Public Const FUN_pin_I_SAFB As UShort = &H1194
    Public Const FUN_pin_I_INDB As UShort = &H1195
    Public Const FUN_pin_I_HESWB As UShort = &H1196
    Public Const FUN_pin_I_3MB As UShort = &H1197
    Public Const FUN_pin_I_10MB As UShort = &H1198
    Public Const FUN_pin_I_30MB As UShort = &H1199
    Public Const FUN_pin_I_100MB As UShort = &H119A
    Public Const FUN_pin_I_300MB As UShort = &H119B
    Public Const FUN_pin_I_1JB As UShort = &H119C

    Public Const FUN_pin_I_ST As UShort = &H119D
    Public Const FUN_pin_I_ST24S As UShort = &H119E
    Public Const FUN_pin_I_PBPB As UShort = &H119F

    ' *****************************************************************************************
    '                       F 0x56 ADC SERVICE
    ' *****************************************************************************************
    ' gain/offset/cali are devcom dependent
    ' ADC
    Public Const FUN_T_back_gain As UShort = &H41A4
    ''' <summary>
    ''' The back, front and base blocks each take ten pointers in the order gain, offset, corr,
    ''' cali, cal_A, cal_B, raw, raw_A, raw_B, followed by one spare. They start at &amp;H1A4,
    ''' &amp;H1AE and &amp;H1B8, so the same field in the next block is +10: FUN_T_front_cali
    ''' &amp;H11B1 = FUN_T_back_cali &amp;H11A7 + 10. The gain, offset, corr and cal_ codes are
    ''' FUN_F, cali is FUN_C and the raw codes are FUN_L.
    ''' </summary>
    Public Const FUN_T_back_offset As UShort = &H41A5
    Public Const FUN_T_back_corr As UShort = &H41A6

    ' SER Sensor zero, cal.B value changed, TORDAVEX81 BPM80 only
    Public Const FUN_T_back_cali As UShort = &H11A7

    Public Const FUN_T_back_cal_A As UShort = &H41A8
    Public Const FUN_T_back_cal_B As UShort = &H41A9

    Public Const FUN_T_back_raw As UShort = &H31AA

    Public Const FUN_T_back_raw_A As UShort = &H31AB
    Public Const FUN_T_back_raw_B As UShort = &H31AC

    ' ADC
    Public Const FUN_T_front_gain As UShort = &H41AE
    Public Const FUN_T_front_offset As UShort = &H41AF
    Public Const FUN_T_front_corr As UShort = &H41B0

    ' SER Sensor zero, cal.B value changed
    Public Const FUN_T_front_cali As UShort = &H11B1

    Public Const FUN_T_front_cal_A As UShort = &H41B2
    Public Const FUN_T_front_cal_B As UShort = &H41B3

    Public Const FUN_T_front_raw As UShort = &H31B4
    Public Const FUN_T_front_raw_A As UShort = &H31B5
    Public Const FUN_T_front_raw_B As UShort = &H31B6

    ' ADC
    Public Const FUN_T_base_gain As UShort = &H41B8
    Public Const FUN_T_base_offset As UShort = &H41B9
    Public Const FUN_T_base_corr As UShort = &H41BA

    ' SER Sensor zero, cal.B value changed
    Public Const FUN_T_base_cali As UShort = &H11BB

    Public Const FUN_T_base_cal_A As UShort = &H41BC
    Public Const FUN_T_base_cal_B As UShort = &H41BD

    Public Const FUN_T_base_raw As UShort = &H31BE
    Public Const FUN_T_base_raw_A As UShort = &H31BF
    Public Const FUN_T_base_raw_B As UShort = &H31C0

    ' *****************************************************************************************
    '                           F 0x7F CONTROLLER
    ' *****************************************************************************************
    ' potentially L0R05 data
    ' SER only
    Public Const FUN_T_back As UShort = &H41C2
    ''' <summary>
    ''' FUN_T_back and FUN_T_front are FUN_F at &amp;H1C2 and &amp;H1C3, and FUN_status_ctrl is
    ''' FUN_C at &amp;H1C4.
    ''' </summary>
    Public Const FUN_T_front As UShort = &H41C3

    ' SER TC only
    Public Const FUN_status_ctrl As UShort = &H11C4

    ' FUN_W_tube, ctrl_paral[3], MMI_ALL.vb, LCD display
    Public Const FUN_W_tube As UShort = &H41C5
    ' MMI_ALL.vb, LCD display
    Public Const FUN_U_tube As UShort = &H41C6
    ''' <summary>
    ''' The _tube codes W, U, P, I, D, cP, cI and cD use pointers &amp;H1C5 to &amp;H1CC. The _base
    ''' set repeats them twelve pointers later (FUN_W_base &amp;H41D1 = FUN_W_tube &amp;H41C5 + 12),
    ''' with FUN_T_base at &amp;H1D0. FUN_pin_O_tube and FUN_pin_O_base also differ by 12.
    ''' </summary>
    Public Const FUN_P_tube As UShort = &H41C7
    Public Const FUN_I_tube As UShort = &H41C8
    Public Const FUN_D_tube As UShort = &H41C9

    Public Const FUN_cP_tube As UShort = &H41CA
    Public Const FUN_cI_tube As UShort = &H41CB
    Public Const FUN_cD_tube As UShort = &H41CC

    ' tube ADC
    Public Const FUN_pin_O_tube As UShort = &H11CE

    Public Const FUN_T_base As UShort = &H41D0
    Public Const FUN_W_base As UShort = &H41D1
    Public Const FUN_U_base As UShort = &H41D2
    Public Const FUN_P_base As UShort = &H41D3
    Public Const FUN_I_base As UShort = &H41D4
    Public Const FUN_D_base As UShort = &H41D5
    Public Const FUN_cP_base As UShort = &H41D6
    Public Const FUN_cI_base As UShort = &H41D7
    Public Const FUN_cD_base As UShort = &H41D8

    Public Const FUN_pin_O_base As UShort = &H11DA
    ''' <summary>
    ''' FUN_pin_O_rinse (&amp;H11DE) has pointer &amp;H1DE, which is pin_O_rinse (478). Pointers
    ''' &amp;H1DB to &amp;H1DD have no code.
    ''' </summary>
    Public Const FUN_pin_O_rinse As UShort = &H11DE

    ' *****************************************************************************************
    '                       SERVICE
    ' *****************************************************************************************
    Public Const FUN_heartbeat As UShort = &H21DF

    ' *****************************************************************************************
    '                           F 0x80 MASTER HEATING
    ' *****************************************************************************************
    Public Const FUN_status_heat As UShort = &H11E0

    ' *****************************************************************************************
    '                           ERROR NUMBER
    ' *****************************************************************************************
    Public Const FUN_errno_xxi As UShort = &H11E2
    ''' <summary>
    ''' The errno run mirrors the status run: FUN_errno_xxi (&amp;H11E2) plus a CTI..NET index gives
    ''' that board's code. MMI (1) gives &amp;H11E3, TORDAVEX (10) gives &amp;H11EC and NET (15)
    ''' gives &amp;H11F1. Each errno code is its status code + &amp;H18C; for example, FUN_errno_mmi
    ''' &amp;H11E3 = FUN_status_mmi &amp;H1057 + &amp;H18C.
    ''' </summary>
    Public Const FUN_errno_mmi As UShort = &H11E3
    Public Const FUN_errno_sip As UShort = &H11E4
    Public Const FUN_errno_unr As UShort = &H11E5
    Public Const FUN_errno_mmc As UShort = &H11E6
    Public Const FUN_errno_mtc As UShort = &H11E7
    Public Const FUN_errno_ums As UShort = &H11E8
    Public Const FUN_errno_emi As UShort = &H11E9
    Public Const FUN_errno_mx8 As UShort = &H11EA
    Public Const FUN_errno_mx9 As UShort = &H11EB
    Public Const FUN_errno_tordavex As UShort = &H11EC
    Public Const FUN_errno_kxw As UShort = &H11ED
    Public Const FUN_errno_mx12 As UShort = &H11EE
    Public Const FUN_errno_mx13 As UShort = &H11EF
    Public Const FUN_errno_mx14 As UShort = &H11F0

    Public Const FUN_errno_net As UShort = &H11F1

    ' *****************************************************************************************
    '                           F 0x50 SUB-MODULE
    ' *****************************************************************************************

    Public Const FUN_pin_HW_16 As UShort = &H1250

    ''' <summary>
    ''' FUN_pin_HW_16 adds the weight 16 to the HW_ group, but its pointer &amp;H250 is far from
    ''' &amp;H172 to &amp;H175, and pin_HW_16 (592) is that pointer. SW_1 to SW_4 follow at
    ''' &amp;H251 to &amp;H254.
    ''' </summary>
    Public Const FUN_pin_SW_1 As UShort = &H1251
    Public Const FUN_pin_SW_2 As UShort = &H1252
    Public Const FUN_pin_SW_3 As UShort = &H1253
    Public Const FUN_pin_SW_4 As UShort = &H1254

    ''' <summary>
    ''' FUN_pcb_rev and FUN_pcb_nr are FUN_S at &amp;H256 and &amp;H257.
    ''' </summary>
    Public Const FUN_pcb_rev As UShort = &H2256
    Public Const FUN_pcb_nr As UShort = &H2257

    'new K321 autocal standard, was before F350
    Public Const FUN_Mod_serial As UShort = &H3258
    Public Const FUN_Mod_unit As UShort = &H3259
    Public Const FUN_Mod_setup_date As UShort = &H325A
    Public Const FUN_Mod_setup_name As UShort = &H325B
    Public Const FUN_Mod_cali_date As UShort = &H325C
    Public Const FUN_Mod_cali_name As UShort = &H325D

    ' **********************************************************************************************
    '                           F 0x52 MODULE PARAMETER
    ' **********************************************************************************************
    ' SER Sensor parameter

    Public Const FUN_Tx_ref As UShort = &H425F

    ''' <summary>
    ''' FUN_Tx_n = FUN_Tx_ref + n for n = 1 to 16, all FUN_F: FUN_Tx_16 = &amp;H425F + 16 =
    ''' &amp;H426F. FUN_Px_1 and FUN_Px_2 continue at +17 and +18.
    ''' </summary>
    Public Const FUN_Tx_1 As UShort = &H4260
    Public Const FUN_Tx_2 As UShort = &H4261
    Public Const FUN_Tx_3 As UShort = &H4262
    Public Const FUN_Tx_4 As UShort = &H4263
    Public Const FUN_Tx_5 As UShort = &H4264
    Public Const FUN_Tx_6 As UShort = &H4265
    Public Const FUN_Tx_7 As UShort = &H4266
    Public Const FUN_Tx_8 As UShort = &H4267
    Public Const FUN_Tx_9 As UShort = &H4268
    Public Const FUN_Tx_10 As UShort = &H4269
    Public Const FUN_Tx_11 As UShort = &H426A
    Public Const FUN_Tx_12 As UShort = &H426B
    Public Const FUN_Tx_13 As UShort = &H426C
    Public Const FUN_Tx_14 As UShort = &H426D
    Public Const FUN_Tx_15 As UShort = &H426E
    Public Const FUN_Tx_16 As UShort = &H426F

    Public Const FUN_Px_1 As UShort = &H4270
    Public Const FUN_Px_2 As UShort = &H4271

    ' E12  Temperature--------------------------------------------------------------------------
    ' SER Sensor Param, single floating value

    Public Const FUN_Tref_def As UShort = &H1273 ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T1_def As UShort = &H1274 ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T2_def As UShort = &H1275 ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T3_def As UShort = &H1276 ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T4_def As UShort = &H1277 ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T5_def As UShort = &H1278 ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T6_def As UShort = &H1279 ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T7_def As UShort = &H127A ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T8_def As UShort = &H127B ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T9_def As UShort = &H127C ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T10_def As UShort = &H127D ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T11_def As UShort = &H127E ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T12_def As UShort = &H127F ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T13_def As UShort = &H1280 ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T14_def As UShort = &H1281 ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T15_def As UShort = &H1282 ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_T16_def As UShort = &H1283 ' writing 27.3+→27.3, TORDAVEX81 BPM80 only
    Public Const FUN_P1_def As UShort = &H1284 ' writing 0.4+→0.4, TORDAVEX81 BPM80 only
    Public Const FUN_P2_def As UShort = &H1285 ' writing 0.4+→0.4, TORDAVEX81 BPM80 only

    ''' <summary>
    ''' Each _cali code is its _def code + &amp;H14 (20), and all are FUN_C: FUN_T16_cali &amp;H1297
    ''' = FUN_T16_def &amp;H1283 + &amp;H14.
    ''' </summary>
    Public Const FUN_Tref_cali As UShort = &H1287 ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T1_cali As UShort = &H1288 ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T2_cali As UShort = &H1289 ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T3_cali As UShort = &H128A ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T4_cali As UShort = &H128B ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T5_cali As UShort = &H128C ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T6_cali As UShort = &H128D ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T7_cali As UShort = &H128E ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T8_cali As UShort = &H128F ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T9_cali As UShort = &H1290 ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T10_cali As UShort = &H1291 ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T11_cali As UShort = &H1292 ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T12_cali As UShort = &H1293 ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T13_cali As UShort = &H1294 ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T14_cali As UShort = &H1295 ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T15_cali As UShort = &H1296 ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_T16_cali As UShort = &H1297 ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_P1_cali As UShort = &H1298 ' writing K10+→K10, TORDAVEX81 SER cali ok
    Public Const FUN_P2_cali As UShort = &H1299 ' writing K10+→K10, TORDAVEX81 SER cali ok

    ''' <summary>
    ''' FUN_Tref_fix, FUN_Pmax_1 and FUN_Pmax_2 are FUN_F at &amp;H29A to &amp;H29C. The pointers
    ''' then jump to &amp;H33E, where the _stat run begins.
    ''' </summary>
    Public Const FUN_Tref_fix As UShort = &H429A ' reading K10+→K10, TORDAVEX81 SER fixed Tref
    Public Const FUN_Pmax_1 As UShort = &H429B ' reading K10+→K10, TORDAVEX81 SER fixed Tref
    Public Const FUN_Pmax_2 As UShort = &H429C ' reading K10+→K10, TORDAVEX81 SER fixed Tref

    ' SER State, TORDAVEX81 BPM80 only
    Public Const FUN_Tref_stat As UShort = &H133E
    ''' <summary>
    ''' The _stat codes are FUN_C and follow the 19-entry layout from FUN_Tref_stat (&amp;H133E) to
    ''' FUN_P2_stat (&amp;H1350).
    ''' </summary>
    Public Const FUN_T1_stat As UShort = &H133F
    Public Const FUN_T2_stat As UShort = &H1340
    Public Const FUN_T3_stat As UShort = &H1341
    Public Const FUN_T4_stat As UShort = &H1342
    Public Const FUN_T5_stat As UShort = &H1343
    Public Const FUN_T6_stat As UShort = &H1344
    Public Const FUN_T7_stat As UShort = &H1345
    Public Const FUN_T8_stat As UShort = &H1346
    Public Const FUN_T9_stat As UShort = &H1347
    Public Const FUN_T10_stat As UShort = &H1348
    Public Const FUN_T11_stat As UShort = &H1349
    Public Const FUN_T12_stat As UShort = &H134A
    Public Const FUN_T13_stat As UShort = &H134B
    Public Const FUN_T14_stat As UShort = &H134C
    Public Const FUN_T15_stat As UShort = &H134D
    Public Const FUN_T16_stat As UShort = &H134E
    Public Const FUN_P1_stat As UShort = &H134F
    Public Const FUN_P2_stat As UShort = &H1350

    ' SER RAW ADC Value, Integer, TORDAVEX81 BPM80 only
    Public Const FUN_TrH_raw As UShort = &H3351
    ''' <summary>
    ''' The raw run starts with two reference codes, TrH and TrL, so FUN_Tn_raw = FUN_TrH_raw + n +
    ''' 1 rather than + n: FUN_T1_raw &amp;H3353 = &amp;H3351 + 2. The T raws are FUN_L, but
    ''' FUN_P1_raw and FUN_P2_raw are FUN_S (&amp;H2363 and &amp;H2364).
    ''' </summary>
    Public Const FUN_TrL_raw As UShort = &H3352
    Public Const FUN_T1_raw As UShort = &H3353
    Public Const FUN_T2_raw As UShort = &H3354
    Public Const FUN_T3_raw As UShort = &H3355
    Public Const FUN_T4_raw As UShort = &H3356
    Public Const FUN_T5_raw As UShort = &H3357
    Public Const FUN_T6_raw As UShort = &H3358
    Public Const FUN_T7_raw As UShort = &H3359
    Public Const FUN_T8_raw As UShort = &H335A
    Public Const FUN_T9_raw As UShort = &H335B
    Public Const FUN_T10_raw As UShort = &H335C
    Public Const FUN_T11_raw As UShort = &H335D
    Public Const FUN_T12_raw As UShort = &H335E
    Public Const FUN_T13_raw As UShort = &H335F
    Public Const FUN_T14_raw As UShort = &H3360
    Public Const FUN_T15_raw As UShort = &H3361
    Public Const FUN_T16_raw As UShort = &H3362
    Public Const FUN_P1_raw As UShort = &H2363
    Public Const FUN_P2_raw As UShort = &H2364

    ' SER Offset, single floating value, TORDAVEX81 BPM80 only
    Public Const FUN_Tref_offset As UShort = &H4366 ' writing K10+→K10
    ''' <summary>
    ''' The offsets follow the 19-entry layout from FUN_Tref_offset (&amp;H4366), all FUN_F. P1 and
    ''' P2 take the names FUN_P1_BS and FUN_P2_BS at +17 and +18.
    ''' </summary>
    Public Const FUN_T1_offset As UShort = &H4367 ' writing K10+→K10
    Public Const FUN_T2_offset As UShort = &H4368 ' writing K10+→K10
    Public Const FUN_T3_offset As UShort = &H4369 ' writing K10+→K10
    Public Const FUN_T4_offset As UShort = &H436A ' writing K10+→K10
    Public Const FUN_T5_offset As UShort = &H436B ' writing K10+→K10
    Public Const FUN_T6_offset As UShort = &H436C ' writing K10+→K10
    Public Const FUN_T7_offset As UShort = &H436D ' writing K10+→K10
    Public Const FUN_T8_offset As UShort = &H436E ' writing K10+→K10
    Public Const FUN_T9_offset As UShort = &H436F ' writing K10+→K10
    Public Const FUN_T10_offset As UShort = &H4370 ' writing K10+→K10
    Public Const FUN_T11_offset As UShort = &H4371 ' writing K10+→K10
    Public Const FUN_T12_offset As UShort = &H4372 ' writing K10+→K10
    Public Const FUN_T13_offset As UShort = &H4373 ' writing K10+→K10
    Public Const FUN_T14_offset As UShort = &H4374 ' writing K10+→K10
    Public Const FUN_T15_offset As UShort = &H4375 ' writing K10+→K10
    Public Const FUN_T16_offset As UShort = &H4376 ' writing K10+→K10
    Public Const FUN_P1_BS As UShort = &H4377 ' writing 0.4+→0.4, TORDAVEX81 BPM80 only
    Public Const FUN_P2_BS As UShort = &H4378 ' writing 0.4+→0.4, TORDAVEX81 BPM80 only

    ' SER Gain, single floating value, TORDAVEX81 BPM80 only
    Public Const FUN_Tref_gain As UShort = &H437A
    ''' <summary>
    ''' The gains follow the same layout from FUN_Tref_gain (&amp;H437A), all FUN_F, with the P
    ''' entries named _FS (FUN_P2_FS &amp;H438C = &amp;H437A + 18). The offset run and the gain run
    ''' start 20 pointers apart, one more than their 19 entries.
    ''' </summary>
    Public Const FUN_T1_gain As UShort = &H437B
    Public Const FUN_T2_gain As UShort = &H437C
    Public Const FUN_T3_gain As UShort = &H437D
    Public Const FUN_T4_gain As UShort = &H437E
    Public Const FUN_T5_gain As UShort = &H437F
    Public Const FUN_T6_gain As UShort = &H4380
    Public Const FUN_T7_gain As UShort = &H4381
    Public Const FUN_T8_gain As UShort = &H4382
    Public Const FUN_T9_gain As UShort = &H4383
    Public Const FUN_T10_gain As UShort = &H4384
    Public Const FUN_T11_gain As UShort = &H4385
    Public Const FUN_T12_gain As UShort = &H4386
    Public Const FUN_T13_gain As UShort = &H4387
    Public Const FUN_T14_gain As UShort = &H4388
    Public Const FUN_T15_gain As UShort = &H4389
    Public Const FUN_T16_gain As UShort = &H438A
    Public Const FUN_P1_FS As UShort = &H438B
    Public Const FUN_P2_FS As UShort = &H438C

    ' --------------------------------------------------------------------------------------------
    ' Controller parameter
    Public Const FUN_C1_stat As UShort = &H138E
    ''' <summary>
    ''' The four controller _stat codes are FUN_C at pointers &amp;H18E to &amp;H191.
    ''' </summary>
    Public Const FUN_C2_stat As UShort = &H138F
    Public Const FUN_C3_stat As UShort = &H1390
    Public Const FUN_C4_stat As UShort = &H1391

    ' MCU,BPM80,SER,PID Controller limits
    Public Const FUN_Ulim_1 As UShort = &H2392
    ''' <summary>
    ''' Each lower limit sits four pointers after its upper limit, so FUN_Llim_n = FUN_Ulim_n + 4
    ''' (FUN_Llim_3 &amp;H2398 = FUN_Ulim_3 &amp;H2394 + 4). All eight codes are FUN_S.
    ''' </summary>
    Public Const FUN_Ulim_2 As UShort = &H2393
    Public Const FUN_Ulim_3 As UShort = &H2394
    Public Const FUN_Ulim_4 As UShort = &H2395
    Public Const FUN_Llim_1 As UShort = &H2396
    Public Const FUN_Llim_2 As UShort = &H2397
    Public Const FUN_Llim_3 As UShort = &H2398
    Public Const FUN_Llim_4 As UShort = &H2399

    ' --------------------------------------------------------------------------------------------
    '                           PID CONTROLLER
    ' --------------------------------------------------------------------------------------------
    Public Const FUN_cP_1 As UShort = &H439B
    ''' <summary>
    ''' FUN_cP_n is FUN_F while FUN_cI_n and FUN_cD_n are FUN_S, and FUN_cD_n = FUN_cI_n + 4. In the
    ''' _tube, _base and _heat sets all of cP, cI and cD are FUN_F, so FUN_cI_1 and FUN_cI_tube
    ''' carry different kinds.
    ''' </summary>
    Public Const FUN_cP_2 As UShort = &H439C
    Public Const FUN_cP_3 As UShort = &H439D
    Public Const FUN_cP_4 As UShort = &H439E

    Public Const FUN_cI_1 As UShort = &H239F
    Public Const FUN_cI_2 As UShort = &H23A0
    Public Const FUN_cI_3 As UShort = &H23A1
    Public Const FUN_cI_4 As UShort = &H23A2

    Public Const FUN_cD_1 As UShort = &H23A3
    Public Const FUN_cD_2 As UShort = &H23A4
    Public Const FUN_cD_3 As UShort = &H23A5
    Public Const FUN_cD_4 As UShort = &H23A6

    ' --------------------------------------------------------------------------------------------
    '                           PUMP  CONTROLLER
    ' --------------------------------------------------------------------------------------------
    Public Const FUN_Incr_1 As UShort = &H43A8
    ''' <summary>
    ''' Incr, Wiso, Wdyn, Y and U each hold four FUN_F codes at consecutive pointers. Wdyn starts at
    ''' &amp;H3B1, which leaves &amp;H3B0, between FUN_Wiso_4 and FUN_Wdyn_1, without a code.
    ''' </summary>
    Public Const FUN_Incr_2 As UShort = &H43A9
    Public Const FUN_Incr_3 As UShort = &H43AA
    Public Const FUN_Incr_4 As UShort = &H43AB

    Public Const FUN_Wiso_1 As UShort = &H43AC
    Public Const FUN_Wiso_2 As UShort = &H43AD
    Public Const FUN_Wiso_3 As UShort = &H43AE
    Public Const FUN_Wiso_4 As UShort = &H43AF

    Public Const FUN_Wdyn_1 As UShort = &H43B1
    Public Const FUN_Wdyn_2 As UShort = &H43B2
    Public Const FUN_Wdyn_3 As UShort = &H43B3
    Public Const FUN_Wdyn_4 As UShort = &H43B4

    Public Const FUN_Y_1 As UShort = &H43B5
    Public Const FUN_Y_2 As UShort = &H43B6
    Public Const FUN_Y_3 As UShort = &H43B7
    Public Const FUN_Y_4 As UShort = &H43B8
    Public Const FUN_U_1 As UShort = &H43B9
    Public Const FUN_U_2 As UShort = &H43BA
    Public Const FUN_U_3 As UShort = &H43BB
    Public Const FUN_U_4 As UShort = &H43BC

    ' *****************************************************************************************
    '                           F 0x54 MODULE CONFIGURATION
    ' *****************************************************************************************
    Public Const FUN_pin_I_DRDY As UShort = &H13BE
    ''' <summary>
    ''' These pins run consecutively from &amp;H3BE to &amp;H3DB, all FUN_C, and pin_I_DRDY (958)
    ''' through pin_O_SAFETY (987) are exactly their pointers. The A12 to EN1 and A02 to EN0 groups,
    ''' and the O3 to O0 SAFETY and HEAT groups, are listed high to low, so a lower digit in the
    ''' name means a higher pointer.
    ''' </summary>
    Public Const FUN_pin_I_SDA As UShort = &H13BF
    Public Const FUN_pin_O_SDA As UShort = &H13C0
    Public Const FUN_pin_O_SCL As UShort = &H13C1

    Public Const FUN_pin_O_A12 As UShort = &H13C2
    Public Const FUN_pin_O_A11 As UShort = &H13C3
    Public Const FUN_pin_O_A10 As UShort = &H13C4
    Public Const FUN_pin_O_EN1 As UShort = &H13C5

    Public Const FUN_pin_O_A02 As UShort = &H13C6
    Public Const FUN_pin_O_A01 As UShort = &H13C7
    Public Const FUN_pin_O_A00 As UShort = &H13C8
    Public Const FUN_pin_O_EN0 As UShort = &H13C9

    Public Const FUN_pin_O3_SAFETY As UShort = &H13CA ' &H13.. only BPM80,SER
    Public Const FUN_pin_O2_SAFETY As UShort = &H13CB
    Public Const FUN_pin_O1_SAFETY As UShort = &H13CC
    Public Const FUN_pin_O0_SAFETY As UShort = &H13CD

    Public Const FUN_pin_O3_HEAT As UShort = &H13CE ' &H13.. only BPM80,SER
    Public Const FUN_pin_O2_HEAT As UShort = &H13CF
    Public Const FUN_pin_O1_HEAT As UShort = &H13D0
    Public Const FUN_pin_O0_HEAT As UShort = &H13D1

    Public Const FUN_pin_I_1B As UShort = &H13D2
    Public Const FUN_pin_I_2B As UShort = &H13D3

    ' output (2, read/write)
    Public Const FUN_pin_O_EN As UShort = &H13D4
    Public Const FUN_pin_O_A0 As UShort = &H13D5
    Public Const FUN_pin_O_A1 As UShort = &H13D6
    Public Const FUN_pin_O_1B As UShort = &H13D7
    Public Const FUN_pin_O_B_IN As UShort = &H13D8
    Public Const FUN_pin_O_T_IN As UShort = &H13D9

    ' output (2, read/write)
    Public Const FUN_pin_O_RELAY As UShort = &H13DA
    Public Const FUN_pin_O_SAFETY As UShort = &H13DB

    Public Const FUN_cascade As UShort = &H13DD

    ' --------------------------------------------------------------------------------------------
    '                           TUBE  PARAMETER
    ' --------------------------------------------------------------------------------------------

    ' *****************************************************************************************
    '                           F 0x58 ADC TUBE
    ' *****************************************************************************************

    Public Const FUN_T_tube As UShort = &H43DE
    ''' <summary>
    ''' The tube block orders its fields differently from the back, front and base blocks. It runs
    ''' value, raw, raw_A, raw_B, gain, offset, corr, cali, cal_A, cal_B at &amp;H3DE to &amp;H3E7,
    ''' so offsets within those blocks do not carry over to this one.
    ''' </summary>
    Public Const FUN_T_tube_raw As UShort = &H33DF
    Public Const FUN_T_tube_raw_A As UShort = &H33E0
    Public Const FUN_T_tube_raw_B As UShort = &H33E1
    Public Const FUN_T_tube_gain As UShort = &H43E2
    Public Const FUN_T_tube_offset As UShort = &H43E3
    Public Const FUN_T_tube_corr As UShort = &H43E4
    Public Const FUN_T_tube_cali As UShort = &H13E5
    Public Const FUN_T_tube_cal_A As UShort = &H43E6
    Public Const FUN_T_tube_cal_B As UShort = &H43E7

    ''' <summary>
    ''' These raw codes are FUN_S at &amp;H3FF to &amp;H402. Their gain codes follow 4 pointers
    ''' later and their cali codes 4 after that, as with FUN_Iload.
    ''' </summary>
    Public Const FUN_T1_CS_raw As UShort = &H23FF
    Public Const FUN_T2_CS_raw As UShort = &H2400
    Public Const FUN_B1_CS_raw As UShort = &H2401
    Public Const FUN_B2_CS_raw As UShort = &H2402

    Public Const FUN_T1_CS_gain As UShort = &H4403
    Public Const FUN_T2_CS_gain As UShort = &H4404
    Public Const FUN_B1_CS_gain As UShort = &H4405
    Public Const FUN_B2_CS_gain As UShort = &H4406

    Public Const FUN_T1_CS_cali As UShort = &H1407
    Public Const FUN_T2_CS_cali As UShort = &H1408
    Public Const FUN_B1_CS_cali As UShort = &H1409
    Public Const FUN_B2_CS_cali As UShort = &H140A

    ' *****************************************************************************************
    '                           F 0x6F PRESSURE
    ' *****************************************************************************************

    Public Const FUN_P0_20mA As UShort = &H440F
    ''' <summary>
    ''' The _20mA codes are FUN_F at &amp;H40F to &amp;H411. The dP raws are FUN_S, the dP and dPmax
    ''' values are FUN_F, and FUN_dPmax_n = FUN_dP_n + 2.
    ''' </summary>
    Public Const FUN_P1_20mA As UShort = &H4410
    Public Const FUN_P2_20mA As UShort = &H4411

    Public Const FUN_dP1_raw As UShort = &H2413
    Public Const FUN_dP2_raw As UShort = &H2414

    Public Const FUN_dP_1 As UShort = &H4415
    Public Const FUN_dP_2 As UShort = &H4416

    Public Const FUN_dPmax_1 As UShort = &H4417
    Public Const FUN_dPmax_2 As UShort = &H4418


    ''' <summary>
    ''' FUN_P0_raw (FUN_S) and FUN_P0_cali (FUN_C) sit at &amp;H41A and &amp;H41B. FUN_P0_BS and
    ''' FUN_P0_FS skip &amp;H41C and reuse the _BS and _FS endings of FUN_P1_BS and FUN_P1_FS.
    ''' </summary>
    Public Const FUN_P0_raw As UShort = &H241A ' &H2 MCU80A
    Public Const FUN_P0_cali As UShort = &H141B ' &H1 MCU80A
    Public Const FUN_P0_BS As UShort = &H441D
    Public Const FUN_P0_FS As UShort = &H441E

    Public Const FUN_Px_0 As UShort = &H441F

    Public Const FUN_W_heat As UShort = &H4422
    ''' <summary>
    ''' The _heat set places dW_heat between W and U, so its U, P, I, D, cP, cI and cD sit one
    ''' pointer later relative to W than in the _tube set. FUN_U_heat is W + 2 (&amp;H4424 against
    ''' &amp;H4422), where FUN_U_tube is W + 1.
    ''' </summary>
    Public Const FUN_dW_heat As UShort = &H4423

    Public Const FUN_U_heat As UShort = &H4424
    Public Const FUN_P_heat As UShort = &H4425
    Public Const FUN_I_heat As UShort = &H4426
    Public Const FUN_D_heat As UShort = &H4427

    Public Const FUN_cP_heat As UShort = &H4428
    Public Const FUN_cI_heat As UShort = &H4429
    Public Const FUN_cD_heat As UShort = &H442A

    Public Const FUN_T_limit As UShort = &H442B
    ''' <summary>
    ''' FUN_T_limit, FUN_T_safety, FUN_T_U150 and FUN_T_U50 are FUN_F at &amp;H42B to &amp;H42E.
    ''' </summary>
    Public Const FUN_T_safety As UShort = &H442C
    Public Const FUN_T_U150 As UShort = &H442D
    Public Const FUN_T_U50 As UShort = &H442E

    ' *****************************************************************************************
    '                           F 0x57 GLOBAL IO DRIVER
    ' *****************************************************************************************

    ' GIO output (2, read/write)
    Public Const FUN_pin_IOL_RESET As UShort = &H1437

    ''' <summary>
    ''' These FUN_C codes take pointers &amp;H437 to &amp;H442, which equal pin_IOL_RESET (1079)
    ''' through pin_O_AV (1090).
    ''' </summary>
    Public Const FUN_pin_RELAY As UShort = &H1438
    Public Const FUN_pin_O_TEMP As UShort = &H1439
    Public Const FUN_pin_O_IGAS As UShort = &H143A
    Public Const FUN_pin_O_AIR As UShort = &H143B
    Public Const FUN_pin_O_PUMP As UShort = &H143C
    Public Const FUN_pin_O_VAC As UShort = &H143D
    Public Const FUN_pin_O_MIX As UShort = &H143E
    Public Const FUN_pin_O_EV As UShort = &H143F
    Public Const FUN_pin_O_MZ As UShort = &H1440
    Public Const FUN_pin_O_ZG As UShort = &H1441
    Public Const FUN_pin_O_AV As UShort = &H1442

    ''' <summary>
    ''' The OE and CS codes sit at &amp;H443 to &amp;H446. FUN_pin_FB_IO starts at &amp;H448 after
    ''' one pointer with no code, which matches pin_FB_IO (1096).
    ''' </summary>
    Public Const FUN_pin_OE_IOL As UShort = &H1443
    Public Const FUN_pin_CS_IOL As UShort = &H1444
    Public Const FUN_pin_CS_DAC As UShort = &H1445
    Public Const FUN_pin_CS_SRAM As UShort = &H1446

    Public Const FUN_pin_FB_IO As UShort = &H1448
    Public Const FUN_pin_FB_ZG As UShort = &H1449
    Public Const FUN_pin_FB_RIGHT As UShort = &H144A
    Public Const FUN_pin_FB_LEFT As UShort = &H144B
    Public Const FUN_pin_FB_LEFT2 As UShort = &H144C

    ''' <summary>
    ''' FUN_pin_I_BU3, BU1 and BU2 are declared in that order at &amp;H44D to &amp;H44F, as are
    ''' their pin_ indexes. The wiring bits order the same names BU2, BU1, BU3 instead.
    ''' </summary>
    Public Const FUN_pin_I_BU3 As UShort = &H144D
    Public Const FUN_pin_I_BU1 As UShort = &H144E
    Public Const FUN_pin_I_BU2 As UShort = &H144F
    Public Const FUN_pin_I_SES As UShort = &H1450

    ' param (2, read/write)
    Public Const FUN_IO_remote As UShort = &H1452

    ' RAM (3, write only)
    Public Const FUN_StateIn As UShort = &H2453
    ''' <summary>
    ''' FUN_StateIn to FUN_ErrorOut are FUN_S at &amp;H453 to &amp;H458, in In/Out pairs where Out =
    ''' In + 1.
    ''' </summary>
    Public Const FUN_StateOut As UShort = &H2454
    Public Const FUN_SetupIn As UShort = &H2455
    Public Const FUN_SetupOut As UShort = &H2456
    Public Const FUN_ErrorIn As UShort = &H2457
    Public Const FUN_ErrorOut As UShort = &H2458

    ' *****************************************************************************************
    '                            LFL specific
    ' *****************************************************************************************
    Public Const FUN_LV_reset As UShort = &H145A

    ' *****************************************************************************************
    '                           GLOBAL  LV A-B-current - LVA-LVB -pertusion
    ' *****************************************************************************************


    ' -----------------------------------------------------------------------------------------
    ' GLOBAL Lineare Sensor
    ' -----------------------------------------------------------------------------------------

    ' *****************************************************************************************
    '                           LV A CURRENT  LVA
    ' ****************************************************************************************


    ' -----------------------------------------------------------------------------------------
    '                           LV A parameter
    ' -----------------------------------------------------------------------------------------
    ' LV raw (3, read only, not scaled)
    Public Const FUN_LVA_anraw As UShort = &H245B
    ''' <summary>
    ''' In the LVA fields, anraw is FUN_S, anP and ioP are FUN_F, and ioraw is FUN_L. From scale
    ''' onward the kind varies by field: scale, option, filter, time, active, units and cali are
    ''' FUN_C; sens, sens_set, range, analog, gain, offset and tcase are FUN_F; hours is FUN_S.
    ''' Every FUN_LVB_ code is its FUN_LVA_ twin + &amp;H18 (24): FUN_LVB_cali &amp;H1483 =
    ''' FUN_LVA_cali &amp;H146B + &amp;H18.
    ''' </summary>
    Public Const FUN_LVA_anP As UShort = &H445C
    Public Const FUN_LVA_ioP As UShort = &H445D
    Public Const FUN_LVA_ioraw As UShort = &H345E

    Public Const FUN_LVA_scale As UShort = &H145F
    Public Const FUN_LVA_option As UShort = &H1460
    Public Const FUN_LVA_sens As UShort = &H4461
    Public Const FUN_LVA_sens_set As UShort = &H4462
    Public Const FUN_LVA_range As UShort = &H4463
    Public Const FUN_LVA_analog As UShort = &H4464
    Public Const FUN_LVA_gain As UShort = &H4465
    Public Const FUN_LVA_offset As UShort = &H4466
    Public Const FUN_LVA_filter As UShort = &H1467
    Public Const FUN_LVA_time As UShort = &H1468
    Public Const FUN_LVA_active As UShort = &H1469
    Public Const FUN_LVA_units As UShort = &H146A
    Public Const FUN_LVA_cali As UShort = &H146B
    Public Const FUN_LVA_tcase As UShort = &H446C
    Public Const FUN_LVA_hours As UShort = &H246D

    ' LV status 2, read only L04
    Public Const FUN_LVA_status As UShort = &H146E
    ''' <summary>
    ''' status, status_0 and status_1 are consecutive FUN_C codes, and device_ID is FUN_L.
    ''' </summary>
    Public Const FUN_LVA_status_0 As UShort = &H146F
    Public Const FUN_LVA_status_1 As UShort = &H1470

    ' LV Sensor ID, 2, read only (protocol data, text max. 30 characters) L20..L21
    Public Const FUN_LVA_device_ID As UShort = &H3471

    ' *****************************************************************************************
    '                           LV B CURRENT  LVB
    ' ****************************************************************************************

    ' -----------------------------------------------------------------------------------------
    '                           LV B parameter
    ' -----------------------------------------------------------------------------------------
    ' LV raw (3, read only, not scaled)
    Public Const FUN_LVB_anraw As UShort = &H2473
    Public Const FUN_LVB_anP As UShort = &H4474
    Public Const FUN_LVB_ioP As UShort = &H4475
    Public Const FUN_LVB_ioraw As UShort = &H3476

    Public Const FUN_LVB_scale As UShort = &H1477
    Public Const FUN_LVB_option As UShort = &H1478
    Public Const FUN_LVB_sens As UShort = &H4479
    Public Const FUN_LVB_sens_set As UShort = &H447A
    Public Const FUN_LVB_range As UShort = &H447B
    Public Const FUN_LVB_analog As UShort = &H447C
    Public Const FUN_LVB_gain As UShort = &H447D
    Public Const FUN_LVB_offset As UShort = &H447E
    Public Const FUN_LVB_filter As UShort = &H147F
    Public Const FUN_LVB_time As UShort = &H1480
    Public Const FUN_LVB_active As UShort = &H1481
    Public Const FUN_LVB_units As UShort = &H1482
    Public Const FUN_LVB_cali As UShort = &H1483
    Public Const FUN_LVB_tcase As UShort = &H4484
    Public Const FUN_LVB_hours As UShort = &H2485

    ' LV status 2, read only L04
    Public Const FUN_LVB_status As UShort = &H1486
    Public Const FUN_LVB_status_0 As UShort = &H1487
    Public Const FUN_LVB_status_1 As UShort = &H1488

    ' LV Sensor ID, 2, read only (protocol data, text max. 30 characters) L20..L21
    Public Const FUN_LVB_device_ID As UShort = &H3489

    ' *****************************************************************************************
    '                           PA Pressure angle Winkeldruckaufnehmer
    ' ****************************************************************************************

    ' -----------------------------------------------------------------------------------------
    '                           PA parameter
    ' -----------------------------------------------------------------------------------------
    Public Const FUN_PA_P As UShort = &H448B

    ' pressure raw (3, read only, not scaled)
    Public Const FUN_PA_raw As UShort = &H348C

    ''' <summary>
    ''' The PA codes mix kinds. P is FUN_F; raw, zero, lower, upper, diagn and device_ID are FUN_L;
    ''' device and damping are FUN_S; mode, unit and the status codes are FUN_C. Each FUN_PB_ code
    ''' is its FUN_PA_ twin + &amp;HF (15): FUN_PB_damping &amp;H24A0 = &amp;H2491 + 15.
    ''' </summary>
    Public Const FUN_PA_device As UShort = &H248D


    Public Const FUN_PA_mode As UShort = &H148E
    Public Const FUN_PA_unit As UShort = &H148F
    Public Const FUN_PA_zero As UShort = &H3490
    Public Const FUN_PA_damping As UShort = &H2491
    Public Const FUN_PA_lower As UShort = &H3492
    Public Const FUN_PA_upper As UShort = &H3493
    Public Const FUN_PA_diagn As UShort = &H3494

    ' pressure status 2,read only, L04
    Public Const FUN_PA_status As UShort = &H1495
    Public Const FUN_PA_status_0 As UShort = &H1496
    Public Const FUN_PA_status_1 As UShort = &H1497

    ' pressure sensor ID, 2, read only (protocol data) L20..L21
    Public Const FUN_PA_device_ID As UShort = &H3498

    ' *****************************************************************************************
    '                           PB Pressure B
    ' ****************************************************************************************

    ' -----------------------------------------------------------------------------------------
    '                           PB parameter
    ' -----------------------------------------------------------------------------------------
    Public Const FUN_PB_P As UShort = &H449A ' Px TORDAVEX81 BPM80
    Public Const FUN_PB_raw As UShort = &H349B
    Public Const FUN_PB_device As UShort = &H249C
    Public Const FUN_PB_mode As UShort = &H149D
    Public Const FUN_PB_unit As UShort = &H149E
    Public Const FUN_PB_zero As UShort = &H349F
    Public Const FUN_PB_damping As UShort = &H24A0
    Public Const FUN_PB_lower As UShort = &H34A1
    Public Const FUN_PB_upper As UShort = &H34A2
    Public Const FUN_PB_diagn As UShort = &H34A3

    'status 2,read only, L04
    Public Const FUN_PB_status As UShort = &H14A4
    Public Const FUN_PB_status_0 As UShort = &H14A5
    Public Const FUN_PB_status_1 As UShort = &H14A6

    ' sensor ID, 2, read only (protocol data) L20..L21
    Public Const FUN_PB_device_ID As UShort = &H34A7


    ' *****************************************************************************************
    '                           RTD Water 
    ' *****************************************************************************************
    ' pin
    ' -----------------------------------------------------------------------------------------
    Public Const FUN_VREF As UShort = &H44A9
    ''' <summary>
    ''' The VREF and RTD chains share the suffix order value, raw, cali, gain, with kinds FUN_F,
    ''' FUN_S, FUN_C and FUN_F. RTD adds offset (FUN_F) and status (FUN_C).
    ''' </summary>
    Public Const FUN_VREF_raw As UShort = &H24AA
    Public Const FUN_VREF_cali As UShort = &H14AB
    Public Const FUN_VREF_gain As UShort = &H44AC

    Public Const FUN_RTD As UShort = &H44AF
    Public Const FUN_RTD_raw As UShort = &H24B0
    Public Const FUN_RTD_cali As UShort = &H14B1
    Public Const FUN_RTD_gain As UShort = &H44B2
    Public Const FUN_RTD_offset As UShort = &H44B3
    Public Const FUN_RTD_status As UShort = &H14B4

    ' 0x55 MODULE AUXILIARY
    Public Const FUN_K333_serial As UShort = &H34B6
    Public Const FUN_K333_unit As UShort = &H34B7
    Public Const FUN_K333_setup_date As UShort = &H34B8
    Public Const FUN_K333_setup_name As UShort = &H34B9
    Public Const FUN_K333_cali_date As UShort = &H34BA
    Public Const FUN_K333_cali_name As UShort = &H34BB


    ' *****************************************************************************************
    '                           F 0x98 I2C
    ' *****************************************************************************************

    ' global I2C (2, two bytes)
    Public Const FUN_request As UShort = &H14BE
    ''' <summary>
    ''' FUN_request_n = FUN_request + n for n = 1 to 47, all FUN_C: FUN_request_10 = &amp;H14BE + 10
    ''' = &amp;H14C8. The response run has the same shape from &amp;H14EF, so FUN_response_n =
    ''' FUN_request_n + &amp;H31 (49). Each run spans 48 codes, and pointer &amp;H4EE between them
    ''' has no code.
    ''' </summary>
    Public Const FUN_request_1 As UShort = &H14BF
    Public Const FUN_request_2 As UShort = &H14C0
    Public Const FUN_request_3 As UShort = &H14C1
    Public Const FUN_request_4 As UShort = &H14C2
    Public Const FUN_request_5 As UShort = &H14C3
    Public Const FUN_request_6 As UShort = &H14C4
    Public Const FUN_request_7 As UShort = &H14C5
    Public Const FUN_request_8 As UShort = &H14C6
    Public Const FUN_request_9 As UShort = &H14C7
    Public Const FUN_request_10 As UShort = &H14C8
    Public Const FUN_request_11 As UShort = &H14C9
    Public Const FUN_request_12 As UShort = &H14CA
    Public Const FUN_request_13 As UShort = &H14CB
    Public Const FUN_request_14 As UShort = &H14CC
    Public Const FUN_request_15 As UShort = &H14CD
    Public Const FUN_request_16 As UShort = &H14CE
    Public Const FUN_request_17 As UShort = &H14CF
    Public Const FUN_request_18 As UShort = &H14D0
    Public Const FUN_request_19 As UShort = &H14D1
    Public Const FUN_request_20 As UShort = &H14D2
    Public Const FUN_request_21 As UShort = &H14D3
    Public Const FUN_request_22 As UShort = &H14D4
    Public Const FUN_request_23 As UShort = &H14D5
    Public Const FUN_request_24 As UShort = &H14D6
    Public Const FUN_request_25 As UShort = &H14D7
    Public Const FUN_request_26 As UShort = &H14D8
    Public Const FUN_request_27 As UShort = &H14D9
    Public Const FUN_request_28 As UShort = &H14DA
    Public Const FUN_request_29 As UShort = &H14DB
    Public Const FUN_request_30 As UShort = &H14DC
    Public Const FUN_request_31 As UShort = &H14DD
    Public Const FUN_request_32 As UShort = &H14DE
    Public Const FUN_request_33 As UShort = &H14DF
    Public Const FUN_request_34 As UShort = &H14E0
    Public Const FUN_request_35 As UShort = &H14E1
    Public Const FUN_request_36 As UShort = &H14E2
    Public Const FUN_request_37 As UShort = &H14E3
    Public Const FUN_request_38 As UShort = &H14E4
    Public Const FUN_request_39 As UShort = &H14E5
    Public Const FUN_request_40 As UShort = &H14E6
    Public Const FUN_request_41 As UShort = &H14E7
    Public Const FUN_request_42 As UShort = &H14E8
    Public Const FUN_request_43 As UShort = &H14E9
    Public Const FUN_request_44 As UShort = &H14EA
    Public Const FUN_request_45 As UShort = &H14EB
    Public Const FUN_request_46 As UShort = &H14EC
    Public Const FUN_request_47 As UShort = &H14ED

    Public Const FUN_response As UShort = &H14EF
    Public Const FUN_response_1 As UShort = &H14F0
    Public Const FUN_response_2 As UShort = &H14F1
    Public Const FUN_response_3 As UShort = &H14F2
    Public Const FUN_response_4 As UShort = &H14F3
    Public Const FUN_response_5 As UShort = &H14F4
    Public Const FUN_response_6 As UShort = &H14F5
    Public Const FUN_response_7 As UShort = &H14F6
    Public Const FUN_response_8 As UShort = &H14F7
    Public Const FUN_response_9 As UShort = &H14F8
    Public Const FUN_response_10 As UShort = &H14F9
    Public Const FUN_response_11 As UShort = &H14FA
    Public Const FUN_response_12 As UShort = &H14FB
    Public Const FUN_response_13 As UShort = &H14FC
    Public Const FUN_response_14 As UShort = &H14FD
    Public Const FUN_response_15 As UShort = &H14FE
    Public Const FUN_response_16 As UShort = &H14FF
    Public Const FUN_response_17 As UShort = &H1500
    Public Const FUN_response_18 As UShort = &H1501
    Public Const FUN_response_19 As UShort = &H1502
    Public Const FUN_response_20 As UShort = &H1503
    Public Const FUN_response_21 As UShort = &H1504
    Public Const FUN_response_22 As UShort = &H1505
    Public Const FUN_response_23 As UShort = &H1506
    Public Const FUN_response_24 As UShort = &H1507
    Public Const FUN_response_25 As UShort = &H1508
    Public Const FUN_response_26 As UShort = &H1509
    Public Const FUN_response_27 As UShort = &H150A
    Public Const FUN_response_28 As UShort = &H150B
    Public Const FUN_response_29 As UShort = &H150C
    Public Const FUN_response_30 As UShort = &H150D
    Public Const FUN_response_31 As UShort = &H150E
    Public Const FUN_response_32 As UShort = &H150F
    Public Const FUN_response_33 As UShort = &H1510
    Public Const FUN_response_34 As UShort = &H1511
    Public Const FUN_response_35 As UShort = &H1512
    Public Const FUN_response_36 As UShort = &H1513
    Public Const FUN_response_37 As UShort = &H1514
    Public Const FUN_response_38 As UShort = &H1515
    Public Const FUN_response_39 As UShort = &H1516
    Public Const FUN_response_40 As UShort = &H1517
    Public Const FUN_response_41 As UShort = &H1518
    Public Const FUN_response_42 As UShort = &H1519
    Public Const FUN_response_43 As UShort = &H151A
    Public Const FUN_response_44 As UShort = &H151B
    Public Const FUN_response_45 As UShort = &H151C
    Public Const FUN_response_46 As UShort = &H151D
    Public Const FUN_response_47 As UShort = &H151E

    ' MCU,BPM80,SER,DAC, MMC81A,  MMC_MAN.vb  DAC value
    Public Const FUN_DAC_value As UShort = &H2521

    ' SRAM kontrol, Adresse
    Public Const FUN_SRAM_addr As UShort = &H3522
    ''' <summary>
    ''' FUN_SRAM_addr is FUN_L and FUN_SRAM_data8 is FUN_C, at &amp;H522 and &amp;H523.
    ''' </summary>
    Public Const FUN_SRAM_data8 As UShort = &H1523

    ' *****************************************************************************************
    '                           F 0x9E STOCHASTICA
    ' *****************************************************************************************
    Public Const FUN_injection As UShort = &H2525
    ''' <summary>
    ''' FUN_injection and FUN_closing are FUN_S. The A/B pairs after them are FUN_F, with B = A + 1
    ''' in each pair.
    ''' </summary>
    Public Const FUN_closing As UShort = &H2526

    Public Const FUN_Po_A As UShort = &H4527
    Public Const FUN_Po_B As UShort = &H4528

    Public Const FUN_Pi_A As UShort = &H4529
    Public Const FUN_Pi_B As UShort = &H452A
    Public Const FUN_Ps_A As UShort = &H452B
    Public Const FUN_Ps_B As UShort = &H452C

    Public Const FUN_td_A As UShort = &H452D
    Public Const FUN_td_B As UShort = &H452E

    ''' <summary>
    ''' The WpX and WpY groups interleave A and B by index (A0, B0, A1, B1), so FUN_WpX_A1 =
    ''' FUN_WpX_A0 + 2. The dPdt group follows the same pattern.
    ''' </summary>
    Public Const FUN_WpX_A0 As UShort = &H452F
    Public Const FUN_WpX_B0 As UShort = &H4530
    Public Const FUN_WpX_A1 As UShort = &H4531
    Public Const FUN_WpX_B1 As UShort = &H4532

    Public Const FUN_WpY_A0 As UShort = &H4533
    Public Const FUN_WpY_B0 As UShort = &H4534
    Public Const FUN_WpY_A1 As UShort = &H4535
    Public Const FUN_WpY_B1 As UShort = &H4536

    Public Const FUN_Pex_A As UShort = &H4537
    Public Const FUN_Pex_B As UShort = &H4538

    Public Const FUN_t1_A As UShort = &H4539
    Public Const FUN_t1_B As UShort = &H453A

    Public Const FUN_dPdt_A0 As UShort = &H453B
    Public Const FUN_dPdt_B0 As UShort = &H453C
    Public Const FUN_dPdt_A1 As UShort = &H453D
    Public Const FUN_dPdt_B1 As UShort = &H453E

    Public Const FUN_tvSet As UShort = &H453F
    Public Const FUN_tvEff As UShort = &H4540
    Public Const FUN_ti As UShort = &H4541

    ' BPR80 line S02 motion Bewewgungsrichtung
    Public Const FUN_S00 As UShort = &H2542
    ''' <summary>
    ''' FUN_S00 to FUN_S02 and FUN_Av_on are FUN_S at &amp;H542 to &amp;H545. FUN_SyncStat and
    ''' FUN_Rec_stat are FUN_C at &amp;H547 and &amp;H548.
    ''' </summary>
    Public Const FUN_S01 As UShort = &H2543
    Public Const FUN_S02 As UShort = &H2544

    Public Const FUN_Av_on As UShort = &H2545

    ' BPR80 L04/L08
    Public Const FUN_SyncStat As UShort = &H1547
    Public Const FUN_Rec_stat As UShort = &H1548

    ' *****************************************************************************************
    '                           F 0xA0 PERFUSION
    ' *****************************************************************************************

    ' IOL general
    Public Const FUN_IOL_setup As UShort = &H154B
    ''' <summary>
    ''' These IOL codes are FUN_C except FUN_IOL_err_code, which is FUN_S at &amp;H550. Pointers
    ''' &amp;H551 and &amp;H552 have no code before FUN_IOL_port.
    ''' </summary>
    Public Const FUN_IOL_ready As UShort = &H154C
    Public Const FUN_IOL_control As UShort = &H154D
    Public Const FUN_IOL_busy As UShort = &H154E

    Public Const FUN_IOL_result As UShort = &H154F
    Public Const FUN_IOL_err_code As UShort = &H2550
    Public Const FUN_IOL_port As UShort = &H1553


    ' IOL ISDU
    Public Const FUN_ISDU_Rport As UShort = &H1554
    ''' <summary>
    ''' In each ISDU read/write pair, the write code is one pointer after the read. The int8 pair is
    ''' FUN_C, int16 FUN_S, int32 FUN_L and float FUN_F, while the index pair is FUN_S and the port
    ''' pair FUN_C. For example, FUN_ISDU_Wint32 = &amp;H355C + 1.
    ''' </summary>
    Public Const FUN_ISDU_Wport As UShort = &H1555

    Public Const FUN_ISDU_Rindex As UShort = &H2556
    Public Const FUN_ISDU_Windex As UShort = &H2557

    Public Const FUN_ISDU_Rint8 As UShort = &H1558
    Public Const FUN_ISDU_Wint8 As UShort = &H1559

    Public Const FUN_ISDU_Rint16 As UShort = &H255A
    Public Const FUN_ISDU_Wint16 As UShort = &H255B

    Public Const FUN_ISDU_Rint32 As UShort = &H355C
    Public Const FUN_ISDU_Wint32 As UShort = &H355D

    Public Const FUN_ISDU_Rfloat As UShort = &H455E
    Public Const FUN_ISDU_Wfloat As UShort = &H455F

    ' added later during development opne specific
    Public Const FUN_CA_ioraw As UShort = &H3561
    ''' <summary>
    ''' The four C raw codes are FUN_L at &amp;H561 to &amp;H564.
    ''' </summary>
    Public Const FUN_CB_ioraw As UShort = &H3562
    Public Const FUN_CA_anraw As UShort = &H3563
    Public Const FUN_CB_anraw As UShort = &H3564

    ' impulse mode in LV_SER
    Public Const FUN_LVA_sens_impulse As UShort = &H4565
    ''' <summary>
    ''' FUN_LVB_sens_impulse is FUN_LVA_sens_impulse + 1, not + &amp;H18 as for the other LVB codes.
    ''' </summary>
    Public Const FUN_LVB_sens_impulse As UShort = &H4566

    ' added for TORDAVEX81 BPM80
    Public Const FUN_TempSett As UShort = &H1568

    ' added 07.07.2003
    Public Const FUN_TwSett As UShort = &H4569
    ''' <summary>
    ''' FUN_TwSett, FUN_ThSett and FUN_txSett are FUN_F at &amp;H569 to &amp;H56B, while
    ''' FUN_TempSett before them is FUN_C.
    ''' </summary>
    Public Const FUN_ThSett As UShort = &H456A
    Public Const FUN_txSett As UShort = &H456B

    ' added 10.09.2003
    Public Const FUN_Pv_setpoint As UShort = &H456C
    ''' <summary>
    ''' In this section each Pz_ code is its Pv_ twin + 1: setpoint, sim, wait, setCnt, type and
    ''' step here, and diff, rate and leak later. Kinds follow the group: setpoint and sim are
    ''' FUN_F, wait and setCnt are FUN_S, and type and step are FUN_C.
    ''' </summary>
    Public Const FUN_Pz_setpoint As UShort = &H456D
    Public Const FUN_Pv_sim As UShort = &H456E
    Public Const FUN_Pz_sim As UShort = &H456F

    Public Const FUN_Pv_wait As UShort = &H2570
    Public Const FUN_Pz_wait As UShort = &H2571
    Public Const FUN_Pv_setCnt As UShort = &H2572
    Public Const FUN_Pz_setCnt As UShort = &H2573

    Public Const FUN_Pv_type As UShort = &H1574
    Public Const FUN_Pz_type As UShort = &H1575
    Public Const FUN_Pv_step As UShort = &H1576
    Public Const FUN_Pz_step As UShort = &H1577

    Public Const FUN_K311_sim As UShort = &H1578
    ''' <summary>
    ''' FUN_K311_sim and FUN_use_AV are FUN_C at &amp;H578 and &amp;H579, and the DRO pair follows
    ''' at &amp;H57A and &amp;H57B with PB = PA + 1.
    ''' </summary>
    Public Const FUN_use_AV As UShort = &H1579

    Public Const FUN_PA_DRO As UShort = &H157A
    Public Const FUN_PB_DRO As UShort = &H157B

    Public Const FUN_PA_FH1 As UShort = &H357D
    ''' <summary>
    ''' The FH1 and FL1 codes are FUN_L, with PB = PA + 1 in each pair. Pointer &amp;H57C has no
    ''' code.
    ''' </summary>
    Public Const FUN_PB_FH1 As UShort = &H357E

    Public Const FUN_PA_FL1 As UShort = &H357F
    Public Const FUN_PB_FL1 As UShort = &H3580

    ' added 04.02.2014
    Public Const FUN_Pv_diff As UShort = &H4581
    ''' <summary>
    ''' FUN_Pv_diff through FUN_Vac_rate are FUN_F at &amp;H581 to &amp;H585, and FUN_Vac_rate has
    ''' no Pz twin.
    ''' </summary>
    Public Const FUN_Pz_diff As UShort = &H4582
    Public Const FUN_Pv_rate As UShort = &H4583
    Public Const FUN_Pz_rate As UShort = &H4584
    Public Const FUN_Vac_rate As UShort = &H4585


    ' added 02.12.2010
    Public Const FUN_Px_sim As UShort = &H1586
    ''' <summary>
    ''' FUN_Px_sim and the three Rec_ codes are FUN_C at &amp;H586 to &amp;H589. The leak pair is
    ''' FUN_F at &amp;H58A and &amp;H58B.
    ''' </summary>
    Public Const FUN_Rec_type As UShort = &H1587
    Public Const FUN_Rec_init As UShort = &H1588
    Public Const FUN_Rec_run As UShort = &H1589

    Public Const FUN_Pv_leak As UShort = &H458A
    Public Const FUN_Pz_leak As UShort = &H458B


    ' added 02.12.2010
    Public Const FUN_pin_LED_FAIL As UShort = &H158E
    ''' <summary>
    ''' These FUN_C codes have pointers equal to pin_LED_FAIL (1422, &amp;H58E) through pin_I_SAFEB
    ''' (1438, &amp;H59E). Pointer &amp;H598, between FUN_pin_ENA and FUN_pin_I_PWR, has no code,
    ''' just as pin_ENA is 1431 and pin_I_PWR is 1433.
    ''' </summary>
    Public Const FUN_pin_LED_HVGN As UShort = &H158F
    Public Const FUN_pin_LED_HVYE As UShort = &H1590
    Public Const FUN_pin_LED_WIRE As UShort = &H1591
    Public Const FUN_pin_LED_SES As UShort = &H1592

    Public Const FUN_pin_REL_SNO As UShort = &H1593
    Public Const FUN_pin_REL_SNC As UShort = &H1594
    Public Const FUN_pin_REL_CNX As UShort = &H1595
    Public Const FUN_pin_GATE As UShort = &H1596
    Public Const FUN_pin_ENA As UShort = &H1597

    Public Const FUN_pin_I_PWR As UShort = &H1599
    Public Const FUN_pin_I_SESB As UShort = &H159A
    Public Const FUN_pin_I_MZB As UShort = &H159B
    Public Const FUN_pin_I_ZGB As UShort = &H159C
    Public Const FUN_pin_I_WIREB As UShort = &H159D
    Public Const FUN_pin_I_SAFEB As UShort = &H159E

    ' added for TORDAVEX81 BPM80
    Public Const FUN_kxw_control As UShort = &H15A0

    ' added 07.05.2012 for KXW81 - preliminary
    Public Const FUN_VMON As UShort = &H45A1
    ''' <summary>
    ''' The VMON chain repeats the VREF suffix order (value FUN_F, raw FUN_S, cali FUN_C, gain
    ''' FUN_F) at &amp;H5A1 to &amp;H5A4, and FUN_VMON_ctrl (FUN_F) follows at &amp;H5A5.
    ''' </summary>
    Public Const FUN_VMON_raw As UShort = &H25A2
    Public Const FUN_VMON_cali As UShort = &H15A3
    Public Const FUN_VMON_gain As UShort = &H45A4
    Public Const FUN_VMON_ctrl As UShort = &H45A5

    ' *****************************************************************************************
    '                           0x99 KXxxx
    ' *****************************************************************************************
    Public Const FUN_K321_serial As UShort = &H35A6
    Public Const FUN_K321_unit As UShort = &H35A7
    Public Const FUN_K321_setup_date As UShort = &H35A8
    Public Const FUN_K321_setup_name As UShort = &H35A9
    Public Const FUN_K321_cali_date As UShort = &H35AA
    Public Const FUN_K321_cali_name As UShort = &H35AB

    ''' <summary>
    ''' FUN_tdX_set is FUN_S, FUN_fail_set is FUN_L and FUN_EXIS_sim is FUN_C. FUN_EXIS_sim's
    ''' pointer &amp;H5AE is the highest in the table and lies under FUN_All_max.
    ''' </summary>
    Public Const FUN_tdX_set As UShort = &H25AC

    Public Const FUN_fail_set As UShort = &H35AD

    Public Const FUN_EXIS_sim As UShort = &H15AE

    ' **********************************************************************************************
    '                           IO INDEX
    ' **********************************************************************************************

    Public Const pin_O_GN As UShort = 363
    ''' <summary>
    ''' Each pin_ index equals the pointer of the FUN_pin_ code of the same name; for example,
    ''' pin_O_RD 364 is &amp;H16C, which is FUN_pin_O_RD &amp;H116C And Mask_Ptr. So FUN_pin_X =
    ''' FUN_C Or pin_X for every pair here, and adding or moving a pin means changing both constants
    ''' together.
    ''' </summary>
    Public Const pin_O_RD As UShort = 364
    Public Const pin_I_PSOKB As UShort = 365

    Public Const pin_ID_1 As UShort = 366
    Public Const pin_ID_2 As UShort = 367
    Public Const pin_ID_4 As UShort = 368
    Public Const pin_ID_8 As UShort = 369

    Public Const pin_HW_1 As UShort = 370
    Public Const pin_HW_2 As UShort = 371
    Public Const pin_HW_4 As UShort = 372
    Public Const pin_HW_8 As UShort = 373

    Public Const pin_CAN_STB As UShort = 374
    Public Const pin_CAN_RXD As UShort = 375
    Public Const pin_CAN_TXD As UShort = 376

    ''' <summary>
    ''' pin_O_1JB starts at 378, and 377 is unnamed after pin_CAN_TXD, matching the pointer
    ''' &amp;H179 that has no code.
    ''' </summary>
    Public Const pin_O_1JB As UShort = 378
    Public Const pin_O_300MB As UShort = 379
    Public Const pin_O_100MB As UShort = 380
    Public Const pin_O_30MB As UShort = 381
    Public Const pin_O_10MB As UShort = 382
    Public Const pin_O_3MB As UShort = 383
    Public Const pin_O_HESWB As UShort = 384
    Public Const pin_O_INDB As UShort = 385
    Public Const pin_O_SAFB As UShort = 386
    Public Const pin_O_FLSB As UShort = 387
    Public Const pin_O_MEB As UShort = 388
    Public Const pin_O_CHARGEB As UShort = 389
    Public Const pin_O_15KVB As UShort = 390
    Public Const pin_O_LESWB As UShort = 391
    Public Const pin_O_INB As UShort = 392
    Public Const pin_O_OUTB As UShort = 393
    Public Const pin_O_BEEP As UShort = 394
    Public Const pin_O_24S As UShort = 395

    Public Const pin_I_DLB As UShort = 397
    Public Const pin_I_PBOB As UShort = 398
    Public Const pin_I_PBIB As UShort = 399
    Public Const pin_I_PBMB As UShort = 400
    Public Const pin_I_PREB As UShort = 401
    Public Const pin_I_LCB As UShort = 402
    Public Const pin_I_HCB As UShort = 403
    Public Const pin_I_SAFB As UShort = 404
    Public Const pin_I_INDB As UShort = 405
    Public Const pin_I_HESWB As UShort = 406
    Public Const pin_I_3MB As UShort = 407
    Public Const pin_I_10MB As UShort = 408
    Public Const pin_I_30MB As UShort = 409
    Public Const pin_I_100MB As UShort = 410
    Public Const pin_I_300MB As UShort = 411
    Public Const pin_I_1JB As UShort = 412
    Public Const pin_I_ST As UShort = 413
    Public Const pin_I_ST24S As UShort = 414
    Public Const pin_I_PBPB As UShort = 415

    Public Const pin_O_tube As UShort = 462

    Public Const pin_O_base As UShort = 474

    Public Const pin_O_rinse As UShort = 478

    ' KXR142 adapter pin_I_485A > pin_HW_16
    Public Const pin_HW_16 As UShort = 592

    Public Const pin_SW_1 As UShort = 593
    Public Const pin_SW_2 As UShort = 594
    Public Const pin_SW_3 As UShort = 595
    Public Const pin_SW_4 As UShort = 596

    ' SER Sensor V/W1..V/W3 changed into Point-to-Point wiring
    Public Const pin_I_DRDY As UShort = 958
    Public Const pin_I_SDA As UShort = 959

    Public Const pin_O_SDA As UShort = 960
    Public Const pin_O_SCL As UShort = 961

    ' SER Valve V/W1..V/W3 changed into Point-to-Point wiring
    Public Const pin_O_A12 As UShort = 962
    Public Const pin_O_A11 As UShort = 963
    Public Const pin_O_A10 As UShort = 964
    Public Const pin_O_EN1 As UShort = 965

    Public Const pin_O_A02 As UShort = 966
    Public Const pin_O_A01 As UShort = 967
    Public Const pin_O_A00 As UShort = 968
    Public Const pin_O_EN0 As UShort = 969
    Public Const pin_O3_SAFETY As UShort = 970 ' BPM80
    Public Const pin_O2_SAFETY As UShort = 971 ' BPM80
    Public Const pin_O1_SAFETY As UShort = 972 ' BPM80
    Public Const pin_O0_SAFETY As UShort = 973 ' BPM80

    Public Const pin_O3_HEAT As UShort = 974 ' BPM80
    Public Const pin_O2_HEAT As UShort = 975 ' BPM80
    Public Const pin_O1_HEAT As UShort = 976 ' BPM80
    Public Const pin_O0_HEAT As UShort = 977 ' BPM80
    Public Const pin_I_1B As UShort = 978
    Public Const pin_I_2B As UShort = 979
    Public Const pin_O_EN As UShort = 980
    Public Const pin_O_A0 As UShort = 981
    Public Const pin_O_A1 As UShort = 982
    Public Const pin_O_1B As UShort = 983
    Public Const pin_O_B_IN As UShort = 984
    Public Const pin_O_T_IN As UShort = 985
    Public Const pin_O_RELAY As UShort = 986
    Public Const pin_O_SAFETY As UShort = 987

    ' TORDAVEX81 BPM80 pump and gas control
    Public Const pin_IOL_RESET As UShort = 1079
    ''' <summary>
    ''' pin_RELAY (1080) and pin_O_RELAY (986) are different indexes, as are their FUN_pin_ codes
    ''' &amp;H1438 and &amp;H13DA.
    ''' </summary>
    Public Const pin_RELAY As UShort = 1080
    Public Const pin_O_TEMP As UShort = 1081
    Public Const pin_O_IGAS As UShort = 1082
    Public Const pin_O_AIR As UShort = 1083
    Public Const pin_O_PUMP As UShort = 1084
    Public Const pin_O_VAC As UShort = 1085
    Public Const pin_O_MIX As UShort = 1086
    Public Const pin_O_EV As UShort = 1087
    Public Const pin_O_MZ As UShort = 1088
    Public Const pin_O_ZG As UShort = 1089
    Public Const pin_O_AV As UShort = 1090

    'TORDAVEX SPI CS devices
    Public Const pin_OE_IOL As UShort = 1091
    Public Const pin_CS_IOL As UShort = 1092
    Public Const pin_CS_DAC As UShort = 1093
    Public Const pin_CS_SRAM As UShort = 1094

    ' TORDAVEX81 BPM80 io flashing
    Public Const pin_FB_IO As UShort = 1096
    Public Const pin_FB_ZG As UShort = 1097
    Public Const pin_FB_RIGHT As UShort = 1098
    Public Const pin_FB_LEFT As UShort = 1099
    Public Const pin_FB_LEFT2 As UShort = 1100

    ' TORDAVEX81 BPM80 pedal modes
    Public Const pin_I_BU3 As UShort = 1101 ' A3 AD15 TXD2 to OPT-GATE08 carrier
    Public Const pin_I_BU1 As UShort = 1102 ' A1 AD13 RXD2 to OPT-GATE06 carrier
    Public Const pin_I_BU2 As UShort = 1103 ' A2 AD14 CLK2 to OPT-GATE07 carrier
    Public Const pin_I_SES As UShort = 1104 ' RxQ swimming exercise series SIP80 flashing only

    'BPR UMS80 Relay board
    Public Const pin_LED_FAIL As UShort = 1422
    Public Const pin_LED_HVGN As UShort = 1423
    Public Const pin_LED_HVYE As UShort = 1424
    Public Const pin_LED_WIRE As UShort = 1425
    Public Const pin_LED_SES As UShort = 1426

    Public Const pin_REL_SNO As UShort = 1427
    Public Const pin_REL_SNC As UShort = 1428
    Public Const pin_REL_CNX As UShort = 1429
    Public Const pin_GATE As UShort = 1430
    Public Const pin_ENA As UShort = 1431

    Public Const pin_I_PWR As UShort = 1433
    Public Const pin_I_SESB As UShort = 1434
    Public Const pin_I_MZB As UShort = 1435
    Public Const pin_I_ZGB As UShort = 1436
    Public Const pin_I_WIREB As UShort = 1437
    Public Const pin_I_SAFEB As UShort = 1438

    ' MCU80 valve order
    Public Const Vc_max As UShort = 255 ' for dimensioning arrays
    ''' <summary>
    ''' These values are upper bounds. Visual Basic array bounds are inclusive, so an array declared
    ''' with Vc_max holds 256 entries (0 to 255), and one declared with Pf_max holds 64.
    ''' </summary>
    Public Const Vs_max As UShort = 255 ' for dimensioning arrays
    Public Const Vl_max As UShort = 63 ' for dimensioning arrays
    Public Const Vf_max As UShort = 127 ' for dimensioning arrays
    Public Const Pc_max As UShort = 127 ' for dimensioning arrays
    Public Const Ps_max As UShort = 127 ' for dimensioning arrays
    Public Const Pl_max As UShort = 63 ' for dimensioning arrays
    Public Const Pf_max As UShort = 63  ' for dimensioning

    ' **********************************************************************************************
    ' MENU definitions
    ' **********************************************************************************************



    Public TORDAVEX_Header As Param_Header
    ''' <summary>
    ''' These headers are module-level fields shared by all code that uses the module, and nothing
    ''' in this module assigns them.
    ''' </summary>
    Public KXW_Header As Param_Header
    Public MMC_Header As Param_Header
    Public MTC_Header As Param_Header
    Public SIP_Header As Param_Header

    ''' <summary>
    ''' Param_set (&amp;H80, 128) times Param_max + 1 (&amp;H7CF + 1 = 2000) gives Param_length: 128
    ''' × 2000 = 256000.
    ''' </summary>
    Public Const Param_max As Integer = &H7CF
    Public Const Param_set As Integer = &H80

    Public Const Param_length As Integer = 256000

    ''' <summary>
    ''' The per-board counts are Integer fields, separate from the Param_max constant. Like every
    ''' Integer, each starts at 0 until assigned.
    ''' </summary>
    Public TORDAVEX_Param_max As Integer
    Public KXW_Param_max As Integer
    Public MMC_Param_max As Integer
    Public MTC_Param_max As Integer
    Public SIP_Param_max As Integer

End Module
