' Holds a numbering of module types and four routines that label one board's entries in the shared
' VxPx table, each entry with a short mnemonic and a longer description. Each routine works the
' same way: a Select Case on the board number picks a block of fixed index-to-label writes, and a
' number that matches no Case writes nothing. All four write into the same VxPx table and none of
' them clears it. An index a block does not name keeps whatever label an earlier call left there,
' so the caller has to reset or read out the table between calls. Index positions belong to one
' board and one group: the same mnemonic can sit at different indices on different boards.
Partial Module C_GEN

    ''' <summary>
    ''' Module types of the Pc/Ps/Pl/Pf assignments. The five with labels carry the board number
    ''' K_VARS passes as mm (SIP, MMC, MTC, TORDAVEX, KXW); the others follow NA.
    ''' </summary>
    Public Enum Modultyp
        ''' <summary>
        ''' The first five members are bound to constants defined elsewhere. Their numbers, and with
        ''' them which mm reaches each board's blocks in all four routines, change whenever those
        ''' constants change.
        ''' </summary>
        CPU80 = SIP
        MIKE_CPU = MMC
        K334 = MTC
        K333 = TORDAVEX
        K321 = KXW
        ''' <summary>
        ''' MIO230 is NA + 1 and each later member counts on by one, so CAN_MB is NA + 2, hv_15kv NA
        ''' + 3 and K331 NA + 9. Inserting or reordering a member here shifts the number of every
        ''' member after it.
        ''' </summary>
        MIO230 = NA + 1
        CAN_MB
        hv_15kv
        A521
        A522
        A531
        K330
        K330_e
        ''' <summary>
        ''' K331 has a Case in each of the four routines, but none of them writes a label for it.
        ''' </summary>
        K331
    End Enum

#Region "==== Modul Parameter/Status for PC-Display ===="

    '=========================================================================================
    '== assign mnemonics and descriptions to PC-parameters ===================================
    '=========================================================================================
    Public Sub Pc_Assignments(ByVal mm As Integer)

        ' mm is compared with the integer values of the enum members. A number that matches none
        ' of them leaves the Select with nothing written, since there is no Case Else.
        Select Case mm

            ' MIO230, CAN_MB and hv_15kv, like A521, A522, A531, K330, K330_e and K331 further
            ' down, hold only range notes and assign nothing here or in the other three routines.
            ' For those boards the table keeps its earlier contents.
            Case Modultyp.MIO230
                'par 0-1

                'par 2
                'par 3-15
                'par 16-18
            Case Modultyp.CAN_MB
                'par 0-1

                'par 2

                'par 5-10

                'par 11-12

            Case Modultyp.hv_15kv
                'par 0-1

                'par 2

                'par 5-11

                'par 12-14

            Case Modultyp.CPU80
                'par 0-1

                'par 2
                VxPx(0).mnemo = "ID_eeprom" : VxPx(0).descr = "CAN-ID stored in EEPROM"
                ' Every assignment in this module sets mnemo and descr together on the same entry,
                ' so no entry is ever left with one field updated and the other stale by these
                ' routines. For CPU80, indices 0 to 2 are the stored CAN-ID, the service flag and
                ' the machine number.
                VxPx(1).mnemo = "service" : VxPx(1).descr = "enabled: service settings"
                VxPx(2).mnemo = "machine" : VxPx(2).descr = "machine    (e.g. 21=MIKE)"
                'par 3-4

                'par 5-8
                VxPx(5).mnemo = "txstatus" : VxPx(5).descr = "send-status"
                ' CPU80 labels all four setup flags at 5 to 8. Index 9 is skipped, so VxPx(9)
                ' keeps any older label when this board is shown.
                VxPx(6).mnemo = "cpu_setup" : VxPx(6).descr = "cpu  is setup"
                VxPx(7).mnemo = "mod_setup" : VxPx(7).descr = "module is setup"
                VxPx(8).mnemo = "mac_setup" : VxPx(8).descr = "machine is setup"
                'par 9

                'par 10
                VxPx(10).mnemo = "is_reset" : VxPx(10).descr = "true: software reset"
                'par 11
                VxPx(11).mnemo = "last_error" : VxPx(11).descr = "last serious error"
                'par 12-14

                'par 15-18
                VxPx(15).mnemo = "C1_stat" : VxPx(15).descr = "C1 status (off,iso,dyn)"
                ' Channel status entries follow the rule channel n at 14 + n, so C2 is at 16 and
                ' C4 at 18.
                VxPx(16).mnemo = "C2_stat" : VxPx(16).descr = "C2 status (off,iso,dyn)"
                VxPx(17).mnemo = "C3_stat" : VxPx(17).descr = "C3 status (off,iso,dyn)"
                VxPx(18).mnemo = "C4_stat" : VxPx(18).descr = "C4 status (off,iso,dyn)"
                'par 19

                'par 20
                VxPx(20).mnemo = "Tref_def" : VxPx(20).descr = "Tref definition"
                'par 21
                VxPx(21).mnemo = "T1_def" : VxPx(21).descr = "T1  definition"
                'par 22
                VxPx(22).mnemo = "T2_def" : VxPx(22).descr = "T2  definition"
                'par 23
                VxPx(23).mnemo = "T3_def" : VxPx(23).descr = "T3  definition"
                'par 24
                VxPx(24).mnemo = "T4_def" : VxPx(24).descr = "T4  definition"
                'par 25
                VxPx(25).mnemo = "T5_def" : VxPx(25).descr = "T5  definition"
                'par 26
                VxPx(26).mnemo = "T6_def" : VxPx(26).descr = "T6  definition"
                'par 27
                VxPx(27).mnemo = "T7_def" : VxPx(27).descr = "T7  definition"
                'par 28
                VxPx(28).mnemo = "T8_def" : VxPx(28).descr = "T8  definition"
                'par 29
                VxPx(29).mnemo = "T9_def" : VxPx(29).descr = "T9  definition"
                'par 30
                VxPx(30).mnemo = "T10_def" : VxPx(30).descr = "T10 definition"
                'par 31
                VxPx(31).mnemo = "T11_def" : VxPx(31).descr = "T11 definition"
                'par 32
                VxPx(32).mnemo = "T12_def" : VxPx(32).descr = "T12 definition"
                'par 33
                VxPx(33).mnemo = "T13_def" : VxPx(33).descr = "T13 definition"
                'par 34
                VxPx(34).mnemo = "T14_def" : VxPx(34).descr = "T14 definition"
                'par 35
                VxPx(35).mnemo = "T15_def" : VxPx(35).descr = "T15 definition"
                'par 36
                VxPx(36).mnemo = "T16_def" : VxPx(36).descr = "T16 definition"
                'par 37
                VxPx(37).mnemo = "P1_def" : VxPx(37).descr = "P1  definition"
                'par 38
                VxPx(38).mnemo = "P2_def" : VxPx(38).descr = "P2  definition"
                'par 39

                'par 40
                VxPx(40).mnemo = "Tref_cali" : VxPx(40).descr = "Tref calibrated"
                'par 41
                VxPx(41).mnemo = "T1_cali" : VxPx(41).descr = "T1  calibrated"
                'par 42
                VxPx(42).mnemo = "T2_cali" : VxPx(42).descr = "T2  calibrated"
                'par 43
                VxPx(43).mnemo = "T3_cali" : VxPx(43).descr = "T3  calibrated"
                'par 44
                VxPx(44).mnemo = "T4_cali" : VxPx(44).descr = "T4  calibrated"
                'par 45
                VxPx(45).mnemo = "T5_cali" : VxPx(45).descr = "T5  calibrated"
                'par 46
                VxPx(46).mnemo = "T6_cali" : VxPx(46).descr = "T6  calibrated"
                'par 47
                VxPx(47).mnemo = "T7_cali" : VxPx(47).descr = "T7  calibrated"
                'par 48
                VxPx(48).mnemo = "T8_cali" : VxPx(48).descr = "T8  calibrated"
                'par 49
                VxPx(49).mnemo = "T9_cali" : VxPx(49).descr = "T9  calibrated"
                'par 50
                VxPx(50).mnemo = "T10_cali" : VxPx(50).descr = "T10 calibrated"
                'par 51
                VxPx(51).mnemo = "T11_cali" : VxPx(51).descr = "T11 calibrated"
                'par 52
                VxPx(52).mnemo = "T12_cali" : VxPx(52).descr = "T12 calibrated"
                'par 53
                VxPx(53).mnemo = "T13_cali" : VxPx(53).descr = "T13 calibrated"
                'par 54
                VxPx(54).mnemo = "T14_cali" : VxPx(54).descr = "T14 calibrated"
                'par 55
                VxPx(55).mnemo = "T15_cali" : VxPx(55).descr = "T15 calibrated"
                'par 56
                VxPx(56).mnemo = "T16_cali" : VxPx(56).descr = "T16 calibrated"
                'par 57
                VxPx(57).mnemo = "P1_cali" : VxPx(57).descr = "P1  calibrated"
                'par 58
                VxPx(58).mnemo = "P2_cali" : VxPx(58).descr = "P2  calibrated"
                'par 59

            Case Modultyp.A521
                'par 0-1

            Case Modultyp.A522
                'par 6-39

            Case Modultyp.MIKE_CPU
                'par 0 cpu-ID
                VxPx(0).mnemo = "ID_eeprom" : VxPx(0).descr = "CAN-ID stored in EEPROM"

                'par 3-4

                'par 5-8
                VxPx(5).mnemo = "txstatus" : VxPx(5).descr = "send-status"
                ' MIKE_CPU keeps the CPU80 positions for its shared entries 0, 5, 7, 10 and 11. It
                ' leaves 6 and 8 unlabelled, so cpu_setup and mac_setup do not exist for this
                ' board.
                VxPx(7).mnemo = "mod_setup" : VxPx(7).descr = "module is setup"
                'par 9

                'par 10
                VxPx(10).mnemo = "is_reset" : VxPx(10).descr = "true: software reset"
                'par 11
                VxPx(11).mnemo = "last_error" : VxPx(11).descr = "last serious error"
                'par 12-13

                'par  14 - 17
                VxPx(13).mnemo = "no_cyl_check" : VxPx(13).descr = "no check of cylinders"
                ' These two labels land at 13 and 14, and index 12 stays unlabelled for MIKE_CPU.
                ' The index written in code is the position that counts, whatever the surrounding
                ' range notes say.
                VxPx(14).mnemo = "spark_sim" : VxPx(14).descr = "spark simulated"


                'par  18-20
                VxPx(16).mnemo = "Iload_cali" : VxPx(16).descr = "Iload   calibrated"
                ' The Iload and 24V-HV calibration flags at 16 and 17 go with the Iload_gain and
                ' U24S_gain float entries that Pf_Assignments writes at 0 and 1 for the same
                ' board.
                VxPx(17).mnemo = "U24S_cali" : VxPx(17).descr = "24V-HV  calibrated"

                'par 21 - 39
                VxPx(20).mnemo = "P0_cali" : VxPx(20).descr = "P0 calibrated"

            ' K333 repeats the shared header at 0, 5, 7, 10 and 11 exactly as MIKE_CPU does. It
            ' then labels two parallel channels, LVA and LVB, and two pressure channels, PA and
            ' PB.
            Case Modultyp.K333
                VxPx(0).mnemo = "ID_eeprom" : VxPx(0).descr = "CAN-ID stored in EEPROM"

                'par 3-4

                'par 5-8
                VxPx(5).mnemo = "txstatus" : VxPx(5).descr = "send-status"
                VxPx(7).mnemo = "mod_setup" : VxPx(7).descr = "module is setup"
                VxPx(10).mnemo = "is_reset" : VxPx(10).descr = "true: software reset"
                VxPx(11).mnemo = "last_error" : VxPx(11).descr = "last serious error"

                ' From 14 to 23 the LVA and LVB entries alternate, LVA on the even index and LVB
                ' on the odd one. For example, LVA_time is at 16 and LVB_time at 17.
                VxPx(14).mnemo = "LVA_filter" : VxPx(14).descr = "LVA low-pass filter"
                VxPx(15).mnemo = "LVB_filter" : VxPx(15).descr = "LVB low-pass filter"

                VxPx(16).mnemo = "LVA_time" : VxPx(16).descr = "LVA time constant"
                VxPx(17).mnemo = "LVB_time" : VxPx(17).descr = "LVB time constant"

                VxPx(18).mnemo = "LVA_active" : VxPx(18).descr = "LVA active"
                VxPx(19).mnemo = "LVB_active" : VxPx(19).descr = "LVB active"

                VxPx(20).mnemo = "LVA_units" : VxPx(20).descr = "LVA units"
                VxPx(21).mnemo = "LVB_units" : VxPx(21).descr = "LVB units"

                ' The calibration pair ends the LV run at 23. Index 24 is skipped before the
                ' pressure entries start at 25.
                VxPx(22).mnemo = "LVA_cali" : VxPx(22).descr = "LVA calibrated"
                VxPx(23).mnemo = "LVB_cali" : VxPx(23).descr = "LVB calibrated"

                'par 24

                VxPx(25).mnemo = "PA_mode" : VxPx(25).descr = "PA operating mode"
                VxPx(26).mnemo = "PB_mode" : VxPx(26).descr = "PB operating mode"

                ' The pressure entries flip parity compared with LVA/LVB: PA takes the odd indices
                ' 25, 27 and 29 and PB the even index right after each. Code that steps through
                ' pairs must start at 25, not 24.
                VxPx(27).mnemo = "PA_unit" : VxPx(27).descr = "PA unit (0=bar)"
                VxPx(28).mnemo = "PB_unit" : VxPx(28).descr = "PB unit (0=bar)"

                VxPx(29).mnemo = "PA_DRO" : VxPx(29).descr = "PA display (1=180°)"
                VxPx(30).mnemo = "PB_DRO" : VxPx(30).descr = "PB display (1=180°)"

                'par 31

                VxPx(32).mnemo = "VREF_cali" : VxPx(32).descr = "VREF calibrated"
                ' 32 to 34 close the K333 block. Indices 31 and 35 to 39 stay unlabelled.
                VxPx(33).mnemo = "RTD_cali" : VxPx(33).descr = "RTD  calibrated"
                ' TempSett at 34 is the on/off entry for the temperature controller. The wall
                ' temperature set and TW off time entries for this board are in the float group,
                ' at 17 and 18.
                VxPx(34).mnemo = "TempSett" : VxPx(34).descr = "Temp.controller on/off"

                'par 35-39


            Case Modultyp.K321
                ' K321 packs the shared status entries tighter than the other boards: send-status
                ' at 2, module setup at 3, reset at 4 and last error at 5. MIKE_CPU, K333 and K334
                ' put these at 5, 7, 10 and 11, so any code reading these values by index has to
                ' use this board's own positions.
                VxPx(0).mnemo = "ID_eeprom" : VxPx(0).descr = "CAN-ID stored in EEPROM"

                'par 3-4

                'par 5-8
                VxPx(2).mnemo = "txstatus" : VxPx(2).descr = "send-status"
                VxPx(3).mnemo = "mod_setup" : VxPx(3).descr = "module is setup"
                VxPx(4).mnemo = "is_reset" : VxPx(4).descr = "true: software reset"
                VxPx(5).mnemo = "last_error" : VxPx(5).descr = "last serious error"

                ' VMON_cali at 7 goes with the VMON_gain and VMON_ctrl entries that the float
                ' group writes at 0 and 1 for K321.
                VxPx(7).mnemo = "VMON_cali" : VxPx(7).descr = "VMON calibrated"
            ' K334 shares the 0, 5, 7, 10, 11 header with MIKE_CPU and K333 before its own sensor
            ' and calibration entries.
            Case Modultyp.K334
                'par 0 cpu-ID
                VxPx(0).mnemo = "ID_eeprom" : VxPx(0).descr = "CAN-ID stored in EEPROM"

                'par 3-4

                'par 5-8
                VxPx(5).mnemo = "txstatus" : VxPx(5).descr = "send-status"
                VxPx(7).mnemo = "mod_setup" : VxPx(7).descr = "module is setup"
                'par 9

                'par 10
                VxPx(10).mnemo = "is_reset" : VxPx(10).descr = "true: software reset"
                'par 11
                VxPx(11).mnemo = "last_error" : VxPx(11).descr = "last serious error"
                'par 12-13

                'par 13 - 15
                VxPx(13).mnemo = "T_back_cali" : VxPx(13).descr = "T back  calibrated"
                ' The four sensor calibration flags run back, front, base, tube at 13 to 16. The
                ' float group keeps the same sensor order, with five entries per sensor from 0 to
                ' 19.
                VxPx(14).mnemo = "T_front_cali" : VxPx(14).descr = "T front calibrated"
                VxPx(15).mnemo = "T_base_cali" : VxPx(15).descr = "T base  calibrated"
                VxPx(16).mnemo = "T_tube_cali" : VxPx(16).descr = "T tube  calibrated"

                ' cascade is a 0/1 switch at 17, between the sensor flags and the CS flags that
                ' begin at 19.
                VxPx(17).mnemo = "cascade" : VxPx(17).descr = "cascade (0=no, 1=yes)"

                'par 18
                VxPx(19).mnemo = "T1_CS_cali" : VxPx(19).descr = "tube 1  calibrated"
                ' Indices 18 and 23 are left unlabelled. Tube 1, tube 2, base 1 and base 2 run
                ' from 19 to 22 in that order, the same order as the CS gains at 35 to 38 in the
                ' float group.
                VxPx(20).mnemo = "T2_CS_cali" : VxPx(20).descr = "tube 2  calibrated"
                VxPx(21).mnemo = "B1_CS_cali" : VxPx(21).descr = "base 1  calibrated"
                VxPx(22).mnemo = "B2_CS_cali" : VxPx(22).descr = "base 2  calibrated"

                'par 23
                VxPx(24).mnemo = "P1_cali" : VxPx(24).descr = "P1 calibrated"
                ' P1_cali and P2_cali sit at 24 and 25 here, but at 57 and 58 for CPU80. A lookup
                ' by mnemonic and a lookup by index therefore give different positions across
                ' boards.
                VxPx(25).mnemo = "P2_cali" : VxPx(25).descr = "P2 calibrated"

                'par 27-39

            Case Modultyp.A531
                ' par0-1
            Case Modultyp.K330
                ' par 0-1
            Case Modultyp.K330_e
                ' par 0-1
            Case Modultyp.K331


        End Select
    End Sub


#End Region

#Region "==== Modul Parameters for PC-Display ===="

    '=========================================================================================
    '== assign mnemonics and descriptions to PC-parameters ===================================
    '=========================================================================================
    Public Sub Ps_Assignments(ByVal mm As Integer)

        ' This is the same dispatch as the status group, but it writes to indices 0 and up of the
        ' same VxPx table. Calling both routines back to back leaves this group's labels wherever
        ' the indices overlap, and the status labels only where this group is silent.
        Select Case mm
            Case Modultyp.MIO230

            Case Modultyp.CAN_MB

            Case Modultyp.hv_15kv

            ' CPU80 starts with two batch numbers at 0 and 1. Every other board that labels this
            ' group uses those two slots for pcb revision and pcb number, and all of them, CPU80
            ' included, skip index 2.
            Case Modultyp.CPU80

                VxPx(0).mnemo = "pcb_batch" : VxPx(0).descr = "pcb:    batch number"
                VxPx(1).mnemo = "mod_batch" : VxPx(1).descr = "module: batch number"

                ' flash_ID, flash_rev, default_para and vee_writes occupy 3 to 6 on every board
                ' that labels this group. Those four can be read at the same position on any of
                ' them.
                VxPx(3).mnemo = "flash_ID" : VxPx(3).descr = "flash identity"
                VxPx(4).mnemo = "flash_rev" : VxPx(4).descr = "flash revision"

                VxPx(5).mnemo = "default_para" : VxPx(5).descr = "default parameters"
                VxPx(6).mnemo = "vee_writes" : VxPx(6).descr = "count vee updates"

                ' The four CPU80 control loops use blocks of five with the fifth index empty:
                ' upper limits 10 to 13, lower limits 15 to 18, Tn 20 to 23 and Tv 25 to 28. Loop
                ' n of the upper-limit block is at 9 + n, so loop 3 is at 12.
                VxPx(10).mnemo = "Ulim_1" : VxPx(10).descr = "upper limit 1 [°C]"
                VxPx(11).mnemo = "Ulim_2" : VxPx(11).descr = "upper limit 2 [°C]"
                VxPx(12).mnemo = "Ulim_3" : VxPx(12).descr = "upper limit 3 [°C]"
                VxPx(13).mnemo = "Ulim_4" : VxPx(13).descr = "upper limit 4 [°C]"

                VxPx(15).mnemo = "Llim_1" : VxPx(15).descr = "lower limit 1 [°C]"
                VxPx(16).mnemo = "Llim_2" : VxPx(16).descr = "lower limit 2 [°C]"
                VxPx(17).mnemo = "Llim_3" : VxPx(17).descr = "lower limit 3 [°C]"
                VxPx(18).mnemo = "Llim_4" : VxPx(18).descr = "lower limit 4 [°C]"

                ' Tn values are given in seconds per descr. The proportional entries cP_1 to cP_4
                ' for the same four loops live in the float group at 40 to 43.
                VxPx(20).mnemo = "cI_1" : VxPx(20).descr = "Tn ctrl 1 [s]"
                VxPx(21).mnemo = "cI_2" : VxPx(21).descr = "Tn ctrl 2 [s]"
                VxPx(22).mnemo = "cI_3" : VxPx(22).descr = "Tn ctrl 3 [s]"
                VxPx(23).mnemo = "cI_4" : VxPx(23).descr = "Tn ctrl 4 [s]"

                ' The Tv block ends at 28. Nothing from 29 upward is labelled for CPU80 in this
                ' group.
                VxPx(25).mnemo = "cD_1" : VxPx(25).descr = "Tv ctrl 1 [s]"
                VxPx(26).mnemo = "cD_2" : VxPx(26).descr = "Tv ctrl 2 [s]"
                VxPx(27).mnemo = "cD_3" : VxPx(27).descr = "Tv ctrl 3 [s]"
                VxPx(28).mnemo = "cD_4" : VxPx(28).descr = "Tv ctrl 4 [s]"

            ' A521 and A522 carry only range notes and write no labels.
            Case Modultyp.A521
                'par 0-1

            Case Modultyp.A522
                'par 4-9

            Case Modultyp.MIKE_CPU

                ' MIKE_CPU uses slots 0 and 1 for pcb revision and pcb number instead of batch
                ' numbers.
                VxPx(0).mnemo = "pcb_rev" : VxPx(0).descr = "pcb revision"
                VxPx(1).mnemo = "pcb_nr" : VxPx(1).descr = "pcb number"


                VxPx(3).mnemo = "flash_ID" : VxPx(3).descr = "flash identity"
                VxPx(4).mnemo = "flash_rev" : VxPx(4).descr = "flash revision"

                VxPx(5).mnemo = "default_para" : VxPx(5).descr = "default parameters"
                VxPx(6).mnemo = "vee_writes" : VxPx(6).descr = "count vee updates"

                ' MP10 to MP18 are named after their own index, so MPn sits at VxPx(n). The descr
                ' gives the timing step, for example t3 at MP13 and t8 at MP18.
                VxPx(10).mnemo = "MP10" : VxPx(10).descr = "tv: default"
                VxPx(11).mnemo = "MP11" : VxPx(11).descr = "t1: safety - charge"
                VxPx(12).mnemo = "MP12" : VxPx(12).descr = "t2: inlet  hold"
                VxPx(13).mnemo = "MP13" : VxPx(13).descr = "t3: inlet  - outlet"
                VxPx(14).mnemo = "MP14" : VxPx(14).descr = "t4: outlet hold"
                VxPx(15).mnemo = "MP15" : VxPx(15).descr = "t5: flush"
                VxPx(16).mnemo = "MP16" : VxPx(16).descr = "t6: tv - LE-switch"
                VxPx(17).mnemo = "MP17" : VxPx(17).descr = "t7: tv - ME"
                VxPx(18).mnemo = "MP18" : VxPx(18).descr = "t8: charge hold"

                ' Three energy levels, 1mJ, 3mJ and 10mJ, each get a pair of 0/1 switches,
                ' ME-cycle then HV15KV, in steps of three: 20/21, 23/24 and 26/27. Indices 22 and
                ' 25 stay empty.
                VxPx(20).mnemo = "MP20" : VxPx(20).descr = "1mJ:  ME-cycle: 0=no,1=yes"
                VxPx(21).mnemo = "MP21" : VxPx(21).descr = "1mJ:  HV15KV  : 0=no,1=yes"

                VxPx(23).mnemo = "MP23" : VxPx(23).descr = "3mJ:  ME-cycle: 0=no,1=yes"
                VxPx(24).mnemo = "MP24" : VxPx(24).descr = "3mJ:  HV15KV  : 0=no,1=yes"

                VxPx(26).mnemo = "MP26" : VxPx(26).descr = "10mJ: ME-cycle: 0=no,1=yes"
                VxPx(27).mnemo = "MP27" : VxPx(27).descr = "10mJ: HV15KV  : 0=no,1=yes"

                ' The Iload maximum appears twice, as a raw value at 29 and in mA at 30. Index 28
                ' and index 31 are left empty around the pair.
                VxPx(29).mnemo = "Imax_raw" : VxPx(29).descr = "Iload maximum [raw]"
                VxPx(30).mnemo = "Imax_mA" : VxPx(30).descr = "Iload maximum [mA]"

                ' The typical currents fill 32 to 49 without a gap, eighteen entries from 1J to
                ' BEEP. Adding one more item would take index 50.
                VxPx(32).mnemo = "typ_1J" : VxPx(32).descr = "I typical of 1J"
                VxPx(33).mnemo = "typ_300M" : VxPx(33).descr = "I typical of 300M"
                VxPx(34).mnemo = "typ_100M" : VxPx(34).descr = "I typical of 100M"
                VxPx(35).mnemo = "typ_30M" : VxPx(35).descr = "I typical of 30M"
                VxPx(36).mnemo = "typ_10M" : VxPx(36).descr = "I typical of 10M"
                VxPx(37).mnemo = "typ_3M" : VxPx(37).descr = "I typical of 3M"
                VxPx(38).mnemo = "typ_HESW" : VxPx(38).descr = "I typical of HESW"
                VxPx(39).mnemo = "typ_IND" : VxPx(39).descr = "I typical of IND"
                VxPx(40).mnemo = "typ_SAF" : VxPx(40).descr = "I typical of SAF"
                VxPx(41).mnemo = "typ_FLS" : VxPx(41).descr = "I typical of FLS"
                VxPx(42).mnemo = "typ_ME" : VxPx(42).descr = "I typical of ME"
                VxPx(43).mnemo = "typ_CHARGE" : VxPx(43).descr = "I typical of CHARGE"
                VxPx(44).mnemo = "typ_15KV" : VxPx(44).descr = "I typical of 15KV"
                VxPx(45).mnemo = "typ_LESW" : VxPx(45).descr = "I typical of LESW"
                VxPx(46).mnemo = "typ_IN" : VxPx(46).descr = "I typical of IN"
                VxPx(47).mnemo = "typ_OUT" : VxPx(47).descr = "I typical of OUT"
                VxPx(48).mnemo = "typ_24S" : VxPx(48).descr = "I typical of 24S"
                VxPx(49).mnemo = "typ_BEEP" : VxPx(49).descr = "I typical of BEEP"

            ' K333 shares 0 to 6 with MIKE_CPU and adds the input and output setup at 8 and 9.
            ' Index 7 is skipped.
            Case Modultyp.K333

                VxPx(0).mnemo = "pcb_rev" : VxPx(0).descr = "pcb revision"
                VxPx(1).mnemo = "pcb_nr" : VxPx(1).descr = "pcb number"


                VxPx(3).mnemo = "flash_ID" : VxPx(3).descr = "flash identity"
                VxPx(4).mnemo = "flash_rev" : VxPx(4).descr = "flash revision"

                VxPx(5).mnemo = "default_para" : VxPx(5).descr = "default parameters"
                VxPx(6).mnemo = "vee_writes" : VxPx(6).descr = "count vee updates"

                VxPx(8).mnemo = "SetupIn" : VxPx(8).descr = "setup inputs"
                VxPx(9).mnemo = "SetupOut" : VxPx(9).descr = "setup outputs"

                ' PA and PB damping are at 12 and 13. Index 14 is skipped before the AV injection
                ' and closing times at 15 and 16.
                VxPx(12).mnemo = "PA_damping" : VxPx(12).descr = "PA damping"
                VxPx(13).mnemo = "PB_damping" : VxPx(13).descr = "PB damping"
                VxPx(15).mnemo = "injection" : VxPx(15).descr = "AV injection time"
                VxPx(16).mnemo = "closing" : VxPx(16).descr = "AV closing time"


            ' K321 matches K333 exactly at 0 to 9 and adds one ignition delay setting at 10. Its
            ' descr gives the unit as 2 ms steps, so a stored 5 would read as 10 ms.
            Case Modultyp.K321


                VxPx(0).mnemo = "pcb_rev" : VxPx(0).descr = "pcb revision"
                VxPx(1).mnemo = "pcb_nr" : VxPx(1).descr = "pcb number"


                VxPx(3).mnemo = "flash_ID" : VxPx(3).descr = "flash identity"
                VxPx(4).mnemo = "flash_rev" : VxPx(4).descr = "flash revision"
                VxPx(5).mnemo = "default_para" : VxPx(5).descr = "default parameters"
                VxPx(6).mnemo = "vee_writes" : VxPx(6).descr = "count vee updates"
                VxPx(8).mnemo = "SetupIn" : VxPx(8).descr = "setup inputs"
                VxPx(9).mnemo = "SetupOut" : VxPx(9).descr = "setup outputs"
                VxPx(10).mnemo = "tdX_set" : VxPx(10).descr = "ign. delay set [2ms]"


            ' K334's entries in this group are only the shared block 0 to 6, without index 2.
            Case Modultyp.K334
                'par 0


                VxPx(0).mnemo = "pcb_rev" : VxPx(0).descr = "pcb revision"
                VxPx(1).mnemo = "pcb_nr" : VxPx(1).descr = "pcb number"


                VxPx(3).mnemo = "flash_ID" : VxPx(3).descr = "flash identity"
                VxPx(4).mnemo = "flash_rev" : VxPx(4).descr = "flash revision"

                VxPx(5).mnemo = "default_para" : VxPx(5).descr = "default parameters"
                VxPx(6).mnemo = "vee_writes" : VxPx(6).descr = "count vee updates"



            ' A531, K330, K330_e and K331 write no labels in this group either.
            Case Modultyp.A531
                ' par 0-1
            Case Modultyp.K330
                'par 0-1
            Case Modultyp.K330_e
                'par 0-1
            Case Modultyp.K331

        End Select


    End Sub

#End Region


#Region "==== Modul Logdata Assignment for PC-Display ===="

    '=========================================================================================
    '== assign mnemonics and descriptions to log- and other data =============================
    '=========================================================================================
    Public Sub Pl_Assignments(ByVal mm As Integer)

        ' This is the same board dispatch for the log-data labels. CPU80, MIKE_CPU, K333 and K321
        ' all place serial, unit, setup date, setup name, calibration date and calibration name at
        ' 3 to 8.
        Select Case mm
            Case Modultyp.MIO230

            Case Modultyp.CAN_MB

            Case Modultyp.hv_15kv

            Case Modultyp.CPU80
                ' CPU80 is the only board that labels index 0 in this group, with the setup time
                ' there next to the setup date at 1.
                VxPx(0).mnemo = "cpu_time" : VxPx(0).descr = "CPU80: time of setup"
                VxPx(1).mnemo = "cpu_date" : VxPx(1).descr = "CPU80: date of setup"
                ' Index 2 is skipped for every board in this group that has entries.
                VxPx(3).mnemo = "Mod_serial" : VxPx(3).descr = "Module serial no"
                VxPx(4).mnemo = "Mod_unit" : VxPx(4).descr = "Module unit no"
                VxPx(5).mnemo = "Mod_setup_date" : VxPx(5).descr = "Module setup date"
                VxPx(6).mnemo = "Mod_setup_name" : VxPx(6).descr = "Module setup name"
                VxPx(7).mnemo = "Mod_cali_date" : VxPx(7).descr = "Module calibration date"
                VxPx(8).mnemo = "Mod_cali_name" : VxPx(8).descr = "Module calibration name"

            Case Modultyp.A521

            Case Modultyp.A522

            ' MIKE_CPU leaves 0 unlabelled and prefixes its record mnemonics with MIKE_ rather
            ' than Mod_. Code matching by mnemonic has to know the board to find the serial entry.
            Case Modultyp.MIKE_CPU
                VxPx(1).mnemo = "cpu_date" : VxPx(1).descr = "CPU date of setup"
                VxPx(3).mnemo = "MIKE_serial" : VxPx(3).descr = "MIKE serial no"
                VxPx(4).mnemo = "MIKE_unit" : VxPx(4).descr = "MIKE unit no"
                VxPx(5).mnemo = "MIKE_setup_date" : VxPx(5).descr = "MIKE setup date"
                VxPx(6).mnemo = "MIKE_setup_name" : VxPx(6).descr = "MIKE setup name"
                VxPx(7).mnemo = "MIKE_cali_date" : VxPx(7).descr = "MIKE calibration date"
                VxPx(8).mnemo = "MIKE_cali_name" : VxPx(8).descr = "MIKE calibration name"
            Case Modultyp.K333
                VxPx(1).mnemo = "cpu_date" : VxPx(1).descr = "CPU date of setup"
                VxPx(3).mnemo = "K333_serial" : VxPx(3).descr = "K333 serial no"
                VxPx(4).mnemo = "K333_unit" : VxPx(4).descr = "K333 unit no"
                VxPx(5).mnemo = "K333_setup_date" : VxPx(5).descr = "K333 setup date"
                VxPx(6).mnemo = "K333_setup_name" : VxPx(6).descr = "K333 setup name"
                VxPx(7).mnemo = "K333_cali_date" : VxPx(7).descr = "K333 calibration date"
                VxPx(8).mnemo = "K333_cali_name" : VxPx(8).descr = "K333 calibration name"

                ' K333's pressure channels pair PA on the even index and PB on the odd one from 10
                ' to 19: zero point, 4 mA value, 20 mA value, high switch and low switch. PA's 20
                ' mA value is therefore at 14 and PB's at 15.
                VxPx(10).mnemo = "PA_zero" : VxPx(10).descr = "PA zero point"
                VxPx(11).mnemo = "PB_zero" : VxPx(11).descr = "PB zero point"

                VxPx(12).mnemo = "PA_lower" : VxPx(12).descr = "PA value for 4mA"
                VxPx(13).mnemo = "PB_lower" : VxPx(13).descr = "PB value for 4mA"

                VxPx(14).mnemo = "PA_upper" : VxPx(14).descr = "PA value for 20mA"
                VxPx(15).mnemo = "PB_upper" : VxPx(15).descr = "PB value for 20mA"

                VxPx(16).mnemo = "PA_FH1" : VxPx(16).descr = "PA switch high"
                VxPx(17).mnemo = "PB_FH1" : VxPx(17).descr = "PB switch high"

                VxPx(18).mnemo = "PA_FL1" : VxPx(18).descr = "PA switch low"
                VxPx(19).mnemo = "PB_FL1" : VxPx(19).descr = "PB switch low"
            ' K321 follows the K333 record at 1 to 8 and adds a discharge time at 10, which its
            ' descr gives in 2 ms steps. Index 9 is left empty.
            Case Modultyp.K321
                VxPx(1).mnemo = "cpu_date" : VxPx(1).descr = "CPU date of setup"
                VxPx(3).mnemo = "K321_serial" : VxPx(3).descr = "K321 serial no"
                VxPx(4).mnemo = "K321_unit" : VxPx(4).descr = "K321 unit no"
                VxPx(5).mnemo = "K321_setup_date" : VxPx(5).descr = "K321 setup date"
                VxPx(6).mnemo = "K321_setup_name" : VxPx(6).descr = "K321 setup name"
                VxPx(7).mnemo = "K321_cali_date" : VxPx(7).descr = "K321 calibration date"
                VxPx(8).mnemo = "K321_cali_name" : VxPx(8).descr = "K321 calibration name"
                VxPx(10).mnemo = "fail_set" : VxPx(10).descr = "discharge time set [2ms]"

            ' K334 labels only the CPU setup date at 1 in this group.
            Case Modultyp.K334
                VxPx(1).mnemo = "cpu_date" : VxPx(1).descr = "CPU date of setup"

            ' A531 holds only range notes, and K330, K330_e and K331 are empty. None of them
            ' writes a log-data label.
            Case Modultyp.A531
                ' par 0-1



                'par 5-9

            Case Modultyp.K330

            Case Modultyp.K330_e

            Case Modultyp.K331

        End Select

    End Sub

#End Region


#Region "==== Modul Float Parameters for PC-Display ===="

    '=========================================================================================
    '== assign mnemonics and descriptions to PC-float-parameters ==============================
    '=========================================================================================
    Public Sub Pf_Assignments(ByVal mm As Integer)

        ' This is the same board dispatch for the float entries. Their indices are independent of
        ' the integer groups, even where a name repeats.
        Select Case mm
            Case Modultyp.MIO230

            Case Modultyp.CAN_MB

            Case Modultyp.hv_15kv

            Case Modultyp.CPU80
                ' CPU80 lists offsets for Tref and T1 to T16 at 0 to 16, so sensor Tn's offset is
                ' at n. The matching gains run from 20 to 36, so Tn's gain is at 20 + n; T7_gain,
                ' for example, is at 27.
                VxPx(0).mnemo = "Tref_offset" : VxPx(0).descr = "Tref cal offset"
                VxPx(1).mnemo = "T1_offset" : VxPx(1).descr = "T1   cal offset"
                VxPx(2).mnemo = "T2_offset" : VxPx(2).descr = "T2   cal offset"
                VxPx(3).mnemo = "T3_offset" : VxPx(3).descr = "T3   cal offset"
                VxPx(4).mnemo = "T4_offset" : VxPx(4).descr = "T4   cal offset"
                VxPx(5).mnemo = "T5_offset" : VxPx(5).descr = "T5   cal offset"
                VxPx(6).mnemo = "T6_offset" : VxPx(6).descr = "T6   cal offset"
                VxPx(7).mnemo = "T7_offset" : VxPx(7).descr = "T7   cal offset"
                VxPx(8).mnemo = "T8_offset" : VxPx(8).descr = "T8   cal offset"
                VxPx(9).mnemo = "T9_offset" : VxPx(9).descr = "T9   cal offset"
                VxPx(10).mnemo = "T10_offset" : VxPx(10).descr = "T10  cal offset"
                VxPx(11).mnemo = "T11_offset" : VxPx(11).descr = "T11  cal offset"
                VxPx(12).mnemo = "T12_offset" : VxPx(12).descr = "T12  cal offset"
                VxPx(13).mnemo = "T13_offset" : VxPx(13).descr = "T13  cal offset"
                VxPx(14).mnemo = "T14_offset" : VxPx(14).descr = "T14  cal offset"
                VxPx(15).mnemo = "T15_offset" : VxPx(15).descr = "T15  cal offset"
                VxPx(16).mnemo = "T16_offset" : VxPx(16).descr = "T16  cal offset"
                ' The P1 and P2 begin-scale values come right after the offset run at 17 and 18.
                ' Their full-scale values come right after the gain run at 37 and 38. The raw 20
                ' mA readings sit apart at 55 and 56.
                VxPx(17).mnemo = "P1_BS" : VxPx(17).descr = "P1 begin scale"
                VxPx(18).mnemo = "P2_BS" : VxPx(18).descr = "P2 begin scale"
                ' Tref_fix at 19 sits between the offset run and the gain run, so the two runs are
                ' not exactly 20 apart for every entry.
                VxPx(19).mnemo = "Tref_fix" : VxPx(19).descr = "Tref fixed"
                VxPx(20).mnemo = "Tref_gain" : VxPx(20).descr = "Tref cal gain"
                VxPx(21).mnemo = "T1_gain" : VxPx(21).descr = "T1   cal gain"
                VxPx(22).mnemo = "T2_gain" : VxPx(22).descr = "T2   cal gain"
                VxPx(23).mnemo = "T3_gain" : VxPx(23).descr = "T3   cal gain"
                VxPx(24).mnemo = "T4_gain" : VxPx(24).descr = "T4   cal gain"
                VxPx(25).mnemo = "T5_gain" : VxPx(25).descr = "T5   cal gain"
                VxPx(26).mnemo = "T6_gain" : VxPx(26).descr = "T6   cal gain"
                VxPx(27).mnemo = "T7_gain" : VxPx(27).descr = "T7   cal gain"
                VxPx(28).mnemo = "T8_gain" : VxPx(28).descr = "T8   cal gain"
                VxPx(29).mnemo = "T9_gain" : VxPx(29).descr = "T9   cal gain"
                VxPx(30).mnemo = "T10_gain" : VxPx(30).descr = "T10  cal gain"
                VxPx(31).mnemo = "T11_gain" : VxPx(31).descr = "T11  cal gain"
                VxPx(32).mnemo = "T12_gain" : VxPx(32).descr = "T12  cal gain"
                VxPx(33).mnemo = "T13_gain" : VxPx(33).descr = "T13  cal gain"
                VxPx(34).mnemo = "T14_gain" : VxPx(34).descr = "T14  cal gain"
                VxPx(35).mnemo = "T15_gain" : VxPx(35).descr = "T15  cal gain"
                VxPx(36).mnemo = "T16_gain" : VxPx(36).descr = "T16  cal gain"
                VxPx(37).mnemo = "P1_FS" : VxPx(37).descr = "P1 full scale"
                VxPx(38).mnemo = "P2_FS" : VxPx(38).descr = "P2 full scale"
                ' The loop entries use the same five-step stride as the integer control block: cP
                ' at 40 to 43, increments at 45 to 48 and W iso at 50 to 53. Loop n's cP is at 39
                ' + n, and 44, 49 and 54 stay empty.
                VxPx(40).mnemo = "cP_1" : VxPx(40).descr = "cP ctrl 1 [°C]"
                VxPx(41).mnemo = "cP_2" : VxPx(41).descr = "cP ctrl 2 [°C]"
                VxPx(42).mnemo = "cP_3" : VxPx(42).descr = "cP ctrl 3 [°C]"
                VxPx(43).mnemo = "cP_4" : VxPx(43).descr = "cP ctrl 4 [°C]"
                VxPx(45).mnemo = "Incr_1" : VxPx(45).descr = "increment 1 [°C/s]"
                VxPx(46).mnemo = "Incr_2" : VxPx(46).descr = "increment 2 [°C/s]"
                VxPx(47).mnemo = "Incr_3" : VxPx(47).descr = "increment 3 [°C/s]"
                VxPx(48).mnemo = "Incr_4" : VxPx(48).descr = "increment 4 [°C/s]"
                VxPx(50).mnemo = "Wiso_1" : VxPx(50).descr = "W iso     1 [°C]"
                VxPx(51).mnemo = "Wiso_2" : VxPx(51).descr = "W iso     2 [°C]"
                VxPx(52).mnemo = "Wiso_3" : VxPx(52).descr = "W iso     3 [°C]"
                VxPx(53).mnemo = "Wiso_4" : VxPx(53).descr = "W iso     4 [°C]"
                VxPx(55).mnemo = "P1_20mA" : VxPx(55).descr = "P1 raw @ 20mA"
                VxPx(56).mnemo = "P2_20mA" : VxPx(56).descr = "P2 raw @ 20mA"

            Case Modultyp.A521

            Case Modultyp.A522

            ' MIKE_CPU labels the gains that belong to the Iload and 24V-HV calibration flags at 0
            ' and 1. P0's raw 20 mA value, begin scale and full scale follow at 3 to 5, and index
            ' 2 is skipped.
            Case Modultyp.MIKE_CPU
                VxPx(0).mnemo = "Iload_gain" : VxPx(0).descr = "Iload   gain"
                VxPx(1).mnemo = "U24S_gain" : VxPx(1).descr = "24V-HV  gain"
                VxPx(3).mnemo = "P0_20mA" : VxPx(3).descr = "P0 raw @ 20mA"
                VxPx(4).mnemo = "P0_BS" : VxPx(4).descr = "P0 begin scale"
                VxPx(5).mnemo = "P0_FS" : VxPx(5).descr = "P0 full scale"

            Case Modultyp.K333
                ' LVA and LVB alternate through 0 to 11, with LVA on the even indices, just as in
                ' K333's status entries. Index 12 is empty, the VREF and RTD constants follow at
                ' 13 to 15, and index 16 is empty before the temperature settings at 17 and 18.
                VxPx(0).mnemo = "LVA_sens_set" : VxPx(0).descr = "LVA sensitivity set"
                VxPx(1).mnemo = "LVB_sens_set" : VxPx(1).descr = "LVB sensitivity set"
                VxPx(2).mnemo = "LVA_range" : VxPx(2).descr = "LVA range"
                VxPx(3).mnemo = "LVB_range" : VxPx(3).descr = "LVB range"
                VxPx(4).mnemo = "LVA_analog" : VxPx(4).descr = "LVA analog output"
                VxPx(5).mnemo = "LVB_analog" : VxPx(5).descr = "LVB analog output"
                VxPx(6).mnemo = "LVA_gain" : VxPx(6).descr = "LVA gain"
                VxPx(7).mnemo = "LVB_gain" : VxPx(7).descr = "LVB gain"
                VxPx(8).mnemo = "LVA_offset" : VxPx(8).descr = "LVA offset"
                VxPx(9).mnemo = "LVB_offset" : VxPx(9).descr = "LVB offset"
                VxPx(10).mnemo = "LVA_sens_impulse" : VxPx(10).descr = "LVA sensitivity impulse"
                VxPx(11).mnemo = "LVB_sens_impulse" : VxPx(11).descr = "LVB sensitivity impulse"
                VxPx(13).mnemo = "VREF_gain" : VxPx(13).descr = "VREF gain"
                VxPx(14).mnemo = "RTD_gain" : VxPx(14).descr = "RTD gain"
                VxPx(15).mnemo = "RTD_offset" : VxPx(15).descr = "RTD offset"
                VxPx(17).mnemo = "TwSett" : VxPx(17).descr = "wall temperature set"
                VxPx(18).mnemo = "ThSett" : VxPx(18).descr = "TW off time"

            Case Modultyp.K321
                ' K321 has only two float entries, the VMON gain and the VMON ctrl value.
                VxPx(0).mnemo = "VMON_gain" : VxPx(0).descr = "VMON gain"
                VxPx(1).mnemo = "VMON_ctrl" : VxPx(1).descr = "VMON ctrl"

            Case Modultyp.K334
                ' Each of the four sensors, back, front, base and tube, takes five consecutive
                ' entries: gain, offset, correction, cal A and cal B. Sensor k (back 0 to tube 3)
                ' starts at 5k, so the tube's cal B is at 5 × 3 + 4 = 19.
                VxPx(0).mnemo = "T_back_gain" : VxPx(0).descr = "T back gain"
                VxPx(1).mnemo = "T_back_offset" : VxPx(1).descr = "T back offset"
                VxPx(2).mnemo = "T_back_corr" : VxPx(2).descr = "T back correction"
                VxPx(3).mnemo = "T_back_cal_A" : VxPx(3).descr = "T back cal A"
                VxPx(4).mnemo = "T_back_cal_B" : VxPx(4).descr = "T back cal B"
                VxPx(5).mnemo = "T_front_gain" : VxPx(5).descr = "T front gain"
                VxPx(6).mnemo = "T_front_offset" : VxPx(6).descr = "T front offset"
                VxPx(7).mnemo = "T_front_corr" : VxPx(7).descr = "T front correction"
                VxPx(8).mnemo = "T_front_cal_A" : VxPx(8).descr = "T front cal A"
                VxPx(9).mnemo = "T_front_cal_B" : VxPx(9).descr = "T front cal B"
                VxPx(10).mnemo = "T_base_gain" : VxPx(10).descr = "T base gain"
                VxPx(11).mnemo = "T_base_offset" : VxPx(11).descr = "T base offset"
                VxPx(12).mnemo = "T_base_corr" : VxPx(12).descr = "T base correction"
                VxPx(13).mnemo = "T_base_cal_A" : VxPx(13).descr = "T base cal A"
                VxPx(14).mnemo = "T_base_cal_B" : VxPx(14).descr = "T base cal B"
                VxPx(15).mnemo = "T_tube_gain" : VxPx(15).descr = "T tube gain"
                VxPx(16).mnemo = "T_tube_offset" : VxPx(16).descr = "T tube offset"
                VxPx(17).mnemo = "T_tube_corr" : VxPx(17).descr = "T tube correction"
                VxPx(18).mnemo = "T_tube_cal_A" : VxPx(18).descr = "T tube cal A"
                VxPx(19).mnemo = "T_tube_cal_B" : VxPx(19).descr = "T tube cal B"
                ' The tube controller has W, Tn and Tv at 20 to 22 but no cP entry. The base
                ' controller has W, cP, Tn and Tv at 25 to 28. Indices 23, 24 and 29 stay empty.
                VxPx(20).mnemo = "W_tube" : VxPx(20).descr = "W tube"
                VxPx(21).mnemo = "cI_tube" : VxPx(21).descr = "Tn tube [s]"
                VxPx(22).mnemo = "cD_tube" : VxPx(22).descr = "Tv tube [s]"
                VxPx(25).mnemo = "W_base" : VxPx(25).descr = "W base"
                VxPx(26).mnemo = "cP_base" : VxPx(26).descr = "cP base [°C]"
                VxPx(27).mnemo = "cI_base" : VxPx(27).descr = "Tn base [s]"
                VxPx(28).mnemo = "cD_base" : VxPx(28).descr = "Tv base [s]"
                ' K334 puts P1/P2 begin and full scale at 30 to 33, away from CPU80's 17/18 and
                ' 37/38. Only P2 gets a raw 20 mA entry, at 34.
                VxPx(30).mnemo = "P1_BS" : VxPx(30).descr = "P1 begin scale"
                VxPx(31).mnemo = "P2_BS" : VxPx(31).descr = "P2 begin scale"
                VxPx(32).mnemo = "P1_FS" : VxPx(32).descr = "P1 full scale"
                VxPx(33).mnemo = "P2_FS" : VxPx(33).descr = "P2 full scale"
                VxPx(34).mnemo = "P2_20mA" : VxPx(34).descr = "P2 raw @ 20mA"
                ' The CS gains at 35 to 38 keep the order tube 1, tube 2, base 1, base 2, the same
                ' as the CS calibration flags at 19 to 22 of the status group.
                VxPx(35).mnemo = "T1_CS_gain" : VxPx(35).descr = "tube 1 gain"
                VxPx(36).mnemo = "T2_CS_gain" : VxPx(36).descr = "tube 2 gain"
                VxPx(37).mnemo = "B1_CS_gain" : VxPx(37).descr = "base 1 gain"
                VxPx(38).mnemo = "B2_CS_gain" : VxPx(38).descr = "base 2 gain"
                ' The heater control entries at 40 to 43 follow the dW, cP, Tn, Tv order, and
                ' index 39 is empty. T_safety and T_U50 close the block at 44 and 45.
                VxPx(40).mnemo = "dW_heat" : VxPx(40).descr = "dW heat [°C]"
                VxPx(41).mnemo = "cP_heat" : VxPx(41).descr = "cP heat [°C]"
                VxPx(42).mnemo = "cI_heat" : VxPx(42).descr = "Tn heat [s]"
                VxPx(43).mnemo = "cD_heat" : VxPx(43).descr = "Tv heat [s]"
                VxPx(44).mnemo = "T_safety" : VxPx(44).descr = "safety limit"
                VxPx(45).mnemo = "T_U50" : VxPx(45).descr = "heating @ W= 50°C"

            ' A531, K330, K330_e and K331 write no float labels, so the table is left as it was
            ' for them.
            Case Modultyp.A531

            Case Modultyp.K330

            Case Modultyp.K330_e

            Case Modultyp.K331

        End Select

    End Sub

#End Region


End Module
