' Vl_Assignments labels the slots of the module-level VxPx array for one hardware version. It
' writes a short mnemonic and a description into each slot that the chosen version uses. The
' caller passes a version number, and a Select Case picks one block of assignments. Versions 0, 1,
' 3, 6, 7, 15, 16, 17 and 18 write nothing, and so does any number not listed as a Case. The sub
' only writes and never clears, so any slot the chosen version does not name keeps whatever label
' it held before the call, including labels left by an earlier call with another version.
Imports System.IO.Ports
Imports System.Threading

Partial Module C_GEN
#Region " --- Public Declarations -------------------------------------------"
    ' *** user-coded ***
    ' see $user-code section for the definition of the VxPx arrays
    '
    ' *** version 0 : TELTEFEN 1.ooo *** LVA-G165 A PCAN100
    ' *** version 1 : TELTEFEN 1.ooo *** LVA-G165 B PCAN100
    ' *** version 2 : TELTEFEN 1.ooo *** LVA-VDO backup PCAN100
    ' *** version 3 : TELTEFEN 4.ooo *** e.g. LVA-GETR65 B1 PCAN100
    ' *** version 4 : TELTEFEN 5.ooo *** e.g. LVA-S1N Argentina PCAN100
    ' *** version 5 : TELTEFEN 5.ooo QC LVA-3001.4908.98-A1 PCAN100
    ' *** version 6 : TELTEFEN 6.ooo *** e.g. Reserve
    ' *** version 7 : TELTEFEN 8.ooo 16.05.2023 Trial // LVB-SEMT55 //
    ' *** version 10: Special for QC //SPI//
    ' *** version 11: Special for QC //ADC//
    ' *** ---------------------------------------------------------------- ***

    ' *** Global parameters for Sysbase - V3.3 RWTH ISA 6000 Board ***

    ' *** $user-code - VxPx-Definitions of connected devices ***
    ' *** only tasks TSK_02_ser and TSK_09_spi are allowed to access to data within the dataview - array vx ***

    ' *** GetVX ranges 0.:255_ / 2.:767_ / 12.:pow2(?) are permitted for TSK_09_spi - V3.3 RWTH ISA6000 Board ***

    ' *** define valves VxPx ***
    ' calling of Vl_Assignments(version) to distinguish between different versions
    Public Sub Vl_Assignments(ByVal mm As Integer)
        ' Each Case value appears only once, so the order of the blocks does not change which one
        ' runs. VB never falls through from one block into the next, so an empty block ends the
        ' call with no slot changed.
        Select Case mm

            Case 0
            ' The block for version 1 holds only a comment and no statements, so VxPx is left
            ' exactly as it was, including the three shared slots 0 to 2.
            Case 1
                ' *** LVA-G-Super, LVA-G A2 ***
            Case 3
                ' *** LVA-G-Super, LVA-G B2 ***
            Case 2
                ' *** LVA-G165_Angola (test-object) ***


                VxPx(0).mnemo = "mycmd" : VxPx(0).descr = "command + data"
                ' Slots 0, 1 and 2 get identical labels in every case that writes anything (2, 4,
                ' 5, 10 and 11), so code that reads these three mnemonics finds them for any of
                ' those versions.
                VxPx(1).mnemo = "ret_data" : VxPx(1).descr = "cmd-return data"

                ' Version 2 skips slots 3 to 7, so they keep any labels they held before this
                ' call.
                VxPx(2).mnemo = "com_CAN" : VxPx(2).descr = "com-test on CAN-channel"

                ' Tref-H takes four consecutive slots: the mean at 8, then three history entries,
                ' so the entry k seconds back sits at 8 + k (for example, -3s is at 11).
                VxPx(8).mnemo = "TrH_raw" : VxPx(8).descr = "Tref-H raw mean"
                VxPx(9).mnemo = "TrH_raw0" : VxPx(9).descr = "Tref-H raw -1s"
                VxPx(10).mnemo = "TrH_raw1" : VxPx(10).descr = "Tref-H raw -2s"
                VxPx(11).mnemo = "TrH_raw2" : VxPx(11).descr = "Tref-H raw -3s"

                ' Tref-L repeats the same four-slot layout starting at 12, so its -2s entry is at
                ' 12 + 2 = 14.
                VxPx(12).mnemo = "TrL_raw" : VxPx(12).descr = "Tref-L raw mean"
                VxPx(13).mnemo = "TrL_raw0" : VxPx(13).descr = "Tref-L raw -1s"
                VxPx(14).mnemo = "TrL_raw1" : VxPx(14).descr = "Tref-L raw -2s"
                VxPx(15).mnemo = "TrL_raw2" : VxPx(15).descr = "Tref-L raw -3s"

                ' From here on, each sensor Tn takes three slots starting at 16 + 3·(n − 1). The
                ' mnemonic without a digit is -1s, and the suffixes 1 and 2 are -2s and -3s. For
                ' T5 the triple starts at 16 + 12 = 28, which matches the T5 lines below.
                VxPx(16).mnemo = "T1_raw" : VxPx(16).descr = "T1  raw -1s"
                VxPx(17).mnemo = "T1_raw1" : VxPx(17).descr = "T1  raw -2s"
                VxPx(18).mnemo = "T1_raw2" : VxPx(18).descr = "T1  raw -3s"

                VxPx(19).mnemo = "T2_raw" : VxPx(19).descr = "T2  raw -1s"
                VxPx(20).mnemo = "T2_raw1" : VxPx(20).descr = "T2  raw -2s"
                VxPx(21).mnemo = "T2_raw2" : VxPx(21).descr = "T2  raw -3s"

                VxPx(22).mnemo = "T3_raw" : VxPx(22).descr = "T3  raw -1s"
                VxPx(23).mnemo = "T3_raw1" : VxPx(23).descr = "T3  raw -2s"
                VxPx(24).mnemo = "T3_raw2" : VxPx(24).descr = "T3  raw -3s"

                VxPx(25).mnemo = "T4_raw" : VxPx(25).descr = "T4  raw -1s"
                VxPx(26).mnemo = "T4_raw1" : VxPx(26).descr = "T4  raw -2s"
                VxPx(27).mnemo = "T4_raw2" : VxPx(27).descr = "T4  raw -3s"

                VxPx(28).mnemo = "T5_raw" : VxPx(28).descr = "T5  raw -1s"
                VxPx(29).mnemo = "T5_raw1" : VxPx(29).descr = "T5  raw -2s"
                VxPx(30).mnemo = "T5_raw2" : VxPx(30).descr = "T5  raw -3s"

                VxPx(31).mnemo = "T6_raw" : VxPx(31).descr = "T6  raw -1s"
                VxPx(32).mnemo = "T6_raw1" : VxPx(32).descr = "T6  raw -2s"
                VxPx(33).mnemo = "T6_raw2" : VxPx(33).descr = "T6  raw -3s"

                VxPx(34).mnemo = "T7_raw" : VxPx(34).descr = "T7  raw -1s"
                VxPx(35).mnemo = "T7_raw1" : VxPx(35).descr = "T7  raw -2s"
                VxPx(36).mnemo = "T7_raw2" : VxPx(36).descr = "T7  raw -3s"

                VxPx(37).mnemo = "T8_raw" : VxPx(37).descr = "T8  raw -1s"
                VxPx(38).mnemo = "T8_raw1" : VxPx(38).descr = "T8  raw -2s"
                VxPx(39).mnemo = "T8_raw2" : VxPx(39).descr = "T8  raw -3s"

                VxPx(40).mnemo = "T9_raw" : VxPx(40).descr = "T9  raw -1s"
                VxPx(41).mnemo = "T9_raw1" : VxPx(41).descr = "T9  raw -2s"
                VxPx(42).mnemo = "T9_raw2" : VxPx(42).descr = "T9  raw -3s"

                VxPx(43).mnemo = "T10_raw" : VxPx(43).descr = "T10 raw -1s"
                VxPx(44).mnemo = "T10_raw1" : VxPx(44).descr = "T10 raw -2s"
                VxPx(45).mnemo = "T10_raw2" : VxPx(45).descr = "T10 raw -3s"

                VxPx(46).mnemo = "T11_raw" : VxPx(46).descr = "T11 raw -1s"
                VxPx(47).mnemo = "T11_raw1" : VxPx(47).descr = "T11 raw -2s"
                VxPx(48).mnemo = "T11_raw2" : VxPx(48).descr = "T11 raw -3s"

                VxPx(49).mnemo = "T12_raw" : VxPx(49).descr = "T12 raw -1s"
                VxPx(50).mnemo = "T12_raw1" : VxPx(50).descr = "T12 raw -2s"
                VxPx(51).mnemo = "T12_raw2" : VxPx(51).descr = "T12 raw -3s"

                VxPx(52).mnemo = "T13_raw" : VxPx(52).descr = "T13 raw -1s"
                VxPx(53).mnemo = "T13_raw1" : VxPx(53).descr = "T13 raw -2s"
                VxPx(54).mnemo = "T13_raw2" : VxPx(54).descr = "T13 raw -3s"

                VxPx(55).mnemo = "T14_raw" : VxPx(55).descr = "T14 raw -1s"
                VxPx(56).mnemo = "T14_raw1" : VxPx(56).descr = "T14 raw -2s"
                VxPx(57).mnemo = "T14_raw2" : VxPx(57).descr = "T14 raw -3s"

                VxPx(58).mnemo = "T15_raw" : VxPx(58).descr = "T15 raw -1s"
                VxPx(59).mnemo = "T15_raw1" : VxPx(59).descr = "T15 raw -2s"
                VxPx(60).mnemo = "T15_raw2" : VxPx(60).descr = "T15 raw -3s"

                ' T16 is the last triple and ends at slot 63, the highest index any case writes.
                ' VxPx therefore needs at least 64 entries, or version 2 raises an
                ' IndexOutOfRangeException.
                VxPx(61).mnemo = "T16_raw" : VxPx(61).descr = "T16 raw -1s"
                VxPx(62).mnemo = "T16_raw1" : VxPx(62).descr = "T16 raw -2s"
                VxPx(63).mnemo = "T16_raw2" : VxPx(63).descr = "T16 raw -3s"

            ' Versions 15 and 7 both have empty blocks and change nothing.
            Case 15
                ' *** LVA-G-Flat ***
            Case 7
                ' *** LVA-G-Antara 4s ***

            Case 4
                ' *** G-41 GETR65_B1 4s & SCC for QC_test ***
                VxPx(0).mnemo = "mycmd" : VxPx(0).descr = "command + data"
                ' Version 4 writes only the three shared slots, and every other slot is left as
                ' before.
                VxPx(1).mnemo = "ret_data" : VxPx(1).descr = "cmd-return data"

                VxPx(2).mnemo = "com_CAN" : VxPx(2).descr = "com-test on CAN-channel"
            ' Version 10 writes its labels in small groups and leaves slots 7, 10, 15, 20, 25 and
            ' 31 unlabelled between them.
            Case 10
                ' *** Special for QC SPI-channel ***
                VxPx(0).mnemo = "mycmd" : VxPx(0).descr = "command + data"
                VxPx(1).mnemo = "ret_data" : VxPx(1).descr = "cmd-return data"

                VxPx(2).mnemo = "com_CAN" : VxPx(2).descr = "com-test on CAN-channel"

                ' *** iGVX / iSPI ranges 0.:255_ / 2.:767_ / 12.:pow2(?) are permitted for TSK_09_spi ***

                VxPx(3).mnemo = "ISDU_Rint32" : VxPx(3).descr = "ISDU read  int32"
                VxPx(4).mnemo = "ISDU_Wint32" : VxPx(4).descr = "ISDU write int32"

                VxPx(5).mnemo = "SRAM_addr" : VxPx(5).descr = "SRAM address (128K)"
                VxPx(6).mnemo = "iSPDR" : VxPx(6).descr = "data"

                ' In each pair below, the A item comes just before the B item, at 8/9, 11/12,
                ' 13/14, 16/17, 18/19, 21/22 and 23/24, so B is always A + 1.
                VxPx(8).mnemo = "LVA_ioraw" : VxPx(8).descr = "LVA iol press. raw"
                VxPx(9).mnemo = "LVB_ioraw" : VxPx(9).descr = "LVB iol press. raw"

                VxPx(11).mnemo = "PA_raw" : VxPx(11).descr = "PA pressure raw"
                VxPx(12).mnemo = "PB_raw" : VxPx(12).descr = "PB pressure raw"
                VxPx(13).mnemo = "PA_diagn" : VxPx(13).descr = "PA diagnostic"
                VxPx(14).mnemo = "PB_diagn" : VxPx(14).descr = "PB diagnostic"

                VxPx(16).mnemo = "CA_ioraw" : VxPx(16).descr = "Cal. LVA press. raw"
                VxPx(17).mnemo = "CB_ioraw" : VxPx(17).descr = "Cal. LVB press. raw"
                VxPx(18).mnemo = "CA_anraw" : VxPx(18).descr = "Cal. LVA adc raw"
                VxPx(19).mnemo = "CB_anraw" : VxPx(19).descr = "Cal. LVB adc raw"

                VxPx(21).mnemo = "LVA_device_ID" : VxPx(21).descr = "LVA device ID"
                VxPx(22).mnemo = "LVB_device_ID" : VxPx(22).descr = "LVB device ID"
                VxPx(23).mnemo = "PA_device_ID" : VxPx(23).descr = "PA device ID"
                VxPx(24).mnemo = "PB_device_ID" : VxPx(24).descr = "PB device ID"

                ' for 600Hz-control-task
                VxPx(26).mnemo = "Pv10msCnt" : VxPx(26).descr = "Pv10ms-counter"
                ' The Pv counter sits at 26, followed by four count slots; suffix digit d maps to
                ' slot 27 + d, so Pv10ms_3 is at 30.
                VxPx(27).mnemo = "Pv10ms_0" : VxPx(27).descr = "Pv10ms-count"
                VxPx(28).mnemo = "Pv10ms_1" : VxPx(28).descr = "Pv10ms-count"
                VxPx(29).mnemo = "Pv10ms_2" : VxPx(29).descr = "Pv10ms-count"
                VxPx(30).mnemo = "Pv10ms_3" : VxPx(30).descr = "Pv10ms-count"

                ' for 600Hz-control-task
                VxPx(32).mnemo = "Pz10msCnt" : VxPx(32).descr = "Pz10ms-counter"
                ' The Pz group repeats the Pv layout six slots higher: the counter is at 32 and
                ' suffix digit d maps to slot 33 + d.
                VxPx(33).mnemo = "Pz10ms_0" : VxPx(33).descr = "Pz10ms-count"
                VxPx(34).mnemo = "Pz10ms_1" : VxPx(34).descr = "Pz10ms-count"
                VxPx(35).mnemo = "Pz10ms_2" : VxPx(35).descr = "Pz10ms-count"
                VxPx(36).mnemo = "Pz10ms_3" : VxPx(36).descr = "Pz10ms-count"
            Case 11
                ' *** Special for QC ADC-channel ***
                VxPx(0).mnemo = "mycmd" : VxPx(0).descr = "command + data"
                VxPx(1).mnemo = "ret_data" : VxPx(1).descr = "cmd-return data"

                VxPx(2).mnemo = "com_CAN" : VxPx(2).descr = "com-test on CAN-channel"
                ' Version 11 leaves slot 3 unlabelled and puts fail_cnt at slot 4. Going by its
                ' description, the count is in steps of 2 ms, so a count of 50 would mean 100 ms.
                VxPx(4).mnemo = "fail_cnt" : VxPx(4).descr = "discharge time cnt [2ms]"
            ' Version 5 stores each of T1 to T4 as two four-slot blocks (H, then L), followed by
            ' one unlabelled slot. Sensor n's H block therefore starts at 4 + 9·(n − 1): T3 starts
            ' at 22, its L block at 26, and slot 30 stays empty.
            Case 5
                ' ***  G155/VDC405/GEN3F PB-1 4.3bar incl. SemT PbET curve PBET128
                VxPx(0).mnemo = "mycmd" : VxPx(0).descr = "command + data"
                VxPx(1).mnemo = "ret_data" : VxPx(1).descr = "cmd-return data"

                VxPx(2).mnemo = "com_CAN" : VxPx(2).descr = "com-test on CAN-channel"

                ' Within each four-slot block, suffix digit k means k × 250 ms back, so 0 is the
                ' latest value and 3 is -750ms. The latest H entry is described as AIN0 and the
                ' latest L entry as AIN1.
                VxPx(4).mnemo = "T1H0_raw" : VxPx(4).descr = "T1 latest AIN0"
                VxPx(5).mnemo = "T1H1_raw" : VxPx(5).descr = "T1 -250ms"
                VxPx(6).mnemo = "T1H2_raw" : VxPx(6).descr = "T1 -500ms"
                VxPx(7).mnemo = "T1H3_raw" : VxPx(7).descr = "T1 -750ms"

                VxPx(8).mnemo = "T1L0_raw" : VxPx(8).descr = "T1 latest AIN1"
                VxPx(9).mnemo = "T1L1_raw" : VxPx(9).descr = "T1 -250ms"
                VxPx(10).mnemo = "T1L2_raw" : VxPx(10).descr = "T1 -500ms"
                VxPx(11).mnemo = "T1L3_raw" : VxPx(11).descr = "T1 -750ms"

                VxPx(13).mnemo = "T2H0_raw" : VxPx(13).descr = "T2 latest AIN0"
                VxPx(14).mnemo = "T2H1_raw" : VxPx(14).descr = "T2 -250ms"
                VxPx(15).mnemo = "T2H2_raw" : VxPx(15).descr = "T2 -500ms"
                VxPx(16).mnemo = "T2H3_raw" : VxPx(16).descr = "T2 -750ms"

                VxPx(17).mnemo = "T2L0_raw" : VxPx(17).descr = "T2 latest AIN1"
                VxPx(18).mnemo = "T2L1_raw" : VxPx(18).descr = "T2 -250ms"
                VxPx(19).mnemo = "T2L2_raw" : VxPx(19).descr = "T2 -500ms"
                VxPx(20).mnemo = "T2L3_raw" : VxPx(20).descr = "T2 -750ms"

                VxPx(22).mnemo = "T3H0_raw" : VxPx(22).descr = "T3 latest AIN0"
                VxPx(23).mnemo = "T3H1_raw" : VxPx(23).descr = "T3 -250ms"
                VxPx(24).mnemo = "T3H2_raw" : VxPx(24).descr = "T3 -500ms"
                VxPx(25).mnemo = "T3H3_raw" : VxPx(25).descr = "T3 -750ms"

                VxPx(26).mnemo = "T3L0_raw" : VxPx(26).descr = "T3 latest AIN1"
                VxPx(27).mnemo = "T3L1_raw" : VxPx(27).descr = "T3 -250ms"
                VxPx(28).mnemo = "T3L2_raw" : VxPx(28).descr = "T3 -500ms"
                VxPx(29).mnemo = "T3L3_raw" : VxPx(29).descr = "T3 -750ms"

                VxPx(31).mnemo = "T4H0_raw" : VxPx(31).descr = "T4 latest AIN0"
                VxPx(32).mnemo = "T4H1_raw" : VxPx(32).descr = "T4 -250ms"
                VxPx(33).mnemo = "T4H2_raw" : VxPx(33).descr = "T4 -500ms"
                VxPx(34).mnemo = "T4H3_raw" : VxPx(34).descr = "T4 -750ms"

                VxPx(35).mnemo = "T4L0_raw" : VxPx(35).descr = "T4 latest AIN1"
                VxPx(36).mnemo = "T4L1_raw" : VxPx(36).descr = "T4 -250ms"
                VxPx(37).mnemo = "T4L2_raw" : VxPx(37).descr = "T4 -500ms"
                VxPx(38).mnemo = "T4L3_raw" : VxPx(38).descr = "T4 -750ms"

                ' Slots 40 to 51 hold four locations of three slots each (sum, A, B) in the order
                ' back, front, base, tube. Location i (counting from 0) starts at 40 + 3i, so tube
                ' starts at 40 + 9 = 49.
                VxPx(40).mnemo = "T_back_raw" : VxPx(40).descr = "T back raw sum(10)"
                VxPx(41).mnemo = "T_back_raw_A" : VxPx(41).descr = "T back raw A"
                VxPx(42).mnemo = "T_back_raw_B" : VxPx(42).descr = "T back raw B"
                VxPx(43).mnemo = "T_front_raw" : VxPx(43).descr = "T front raw sum(10)"
                VxPx(44).mnemo = "T_front_raw_A" : VxPx(44).descr = "T front raw A"
                VxPx(45).mnemo = "T_front_raw_B" : VxPx(45).descr = "T front raw B"
                VxPx(46).mnemo = "T_base_raw" : VxPx(46).descr = "T base raw sum(10)"
                VxPx(47).mnemo = "T_base_raw_A" : VxPx(47).descr = "T base raw A"
                VxPx(48).mnemo = "T_base_raw_B" : VxPx(48).descr = "T base raw B"
                VxPx(49).mnemo = "T_tube_raw" : VxPx(49).descr = "T tube raw sum(10)"
                VxPx(50).mnemo = "T_tube_raw_A" : VxPx(50).descr = "T tube raw A"
                VxPx(51).mnemo = "T_tube_raw_B" : VxPx(51).descr = "T tube raw B"

            ' Versions 6, 16, 17 and 18 end here without writing anything. Any mm that matches no
            ' Case also reaches End Select with VxPx unchanged.
            Case 6
                ' *** LVL-M ***

            Case 16
                ' *** LVP-L101II-10H ***

            Case 17
                ' *** LVP-L101II-10H ***

            Case 18
                ' *** LVP-L103I-12H ***

        End Select
    End Sub

#End Region 'Public Declarations

End Module
