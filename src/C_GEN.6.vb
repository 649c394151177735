Option Strict Off
Option Explicit On

Partial Module C_GEN

    '----------------------------------------------------------------------------------
    'weitere Belegungen in Abhängigkeit von LVx.Modus

    Public Sub Vf_Assignments(ByVal mm As Integer)
        ' Only the slots listed under the matching Case are written. Every other slot keeps the
        ' mnemo and descr it held before, because nothing here clears the array. Switching modes
        ' therefore leaves labels from the previous mode in any slot the new mode does not
        ' overwrite.
        Select Case mm
            Case 0
            Case 1
            Case 3
            ' Select Case never falls through, so the empty Case 0, 1 and 3 above change no labels
            ' and do not share this block. The same holds for 15 and 7 before Case 4.
            Case 2
                'TKD 5
                VxPx(1 + 00).mnemo = "Tx_ref" : VxPx(1 + 00).descr = "Tx ref  [°C]"
                ' Each slot number is one above the offset written inside the brackets, so Tx_ref
                ' goes to slot 1 and Tx_k goes to slot k + 1. For example, Tx_9 at 1 + 09 lands in
                ' slot 10, and Tx_16 lands in slot 17. The temperature run therefore fills slots 1
                ' to 17 without a gap.
                VxPx(1 + 01).mnemo = "Tx_1" : VxPx(1 + 01).descr = "Tx (1)  [°C]"
                VxPx(1 + 02).mnemo = "Tx_2" : VxPx(1 + 02).descr = "Tx (2)  [°C]"
                VxPx(1 + 03).mnemo = "Tx_3" : VxPx(1 + 03).descr = "Tx (3)  [°C]"
                VxPx(1 + 04).mnemo = "Tx_4" : VxPx(1 + 04).descr = "Tx (4)  [°C]"
                VxPx(1 + 05).mnemo = "Tx_5" : VxPx(1 + 05).descr = "Tx (5)  [°C]"
                VxPx(1 + 06).mnemo = "Tx_6" : VxPx(1 + 06).descr = "Tx (6)  [°C]"
                VxPx(1 + 07).mnemo = "Tx_7" : VxPx(1 + 07).descr = "Tx (7)  [°C]"
                VxPx(1 + 08).mnemo = "Tx_8" : VxPx(1 + 08).descr = "Tx (8)  [°C]"
                VxPx(1 + 09).mnemo = "Tx_9" : VxPx(1 + 09).descr = "Tx (9)  [°C]"
                ' One space is dropped here so two-digit channel numbers keep the unit bracket in
                ' the same column as the single-digit ones.
                VxPx(1 + 10).mnemo = "Tx_10" : VxPx(1 + 10).descr = "Tx (10) [°C]"
                VxPx(1 + 11).mnemo = "Tx_11" : VxPx(1 + 11).descr = "Tx (11) [°C]"
                VxPx(1 + 12).mnemo = "Tx_12" : VxPx(1 + 12).descr = "Tx (12) [°C]"
                VxPx(1 + 13).mnemo = "Tx_13" : VxPx(1 + 13).descr = "Tx (13) [°C]"
                VxPx(1 + 14).mnemo = "Tx_14" : VxPx(1 + 14).descr = "Tx (14) [°C]"
                VxPx(1 + 15).mnemo = "Tx_15" : VxPx(1 + 15).descr = "Tx (15) [°C]"
                ' Tx_16 in slot 17 is the last temperature label. The pressure labels follow
                ' directly, so Px_1 takes slot 18 and Px_2 takes slot 19, with no unwritten slot
                ' between the two groups.
                VxPx(1 + 16).mnemo = "Tx_16" : VxPx(1 + 16).descr = "Tx (16) [°C]"
                ' The spacing inside these descr strings lines Px_1 up with max(Px_1), so the unit
                ' brackets share a column. Keep the widths when editing.
                VxPx(1 + 17).mnemo = "Px_1" : VxPx(1 + 17).descr = "Px_1      [bar]"
                VxPx(1 + 18).mnemo = "Px_2" : VxPx(1 + 18).descr = "Px_2      [bar]"
                VxPx(1 + 19).mnemo = "Pmax_1" : VxPx(1 + 19).descr = "max(Px_1) [bar]"
                VxPx(1 + 20).mnemo = "Pmax_2" : VxPx(1 + 20).descr = "max(Px_2) [bar]"
                ' The dP labels carry bar/s. A rise of 0.5 bar over 0.25 s would read 2 bar/s. The
                ' max(dP) slots 24 and 25 below use the same unit.
                VxPx(1 + 21).mnemo = "dP_1" : VxPx(1 + 21).descr = "dP_1      [bar/s]"
                VxPx(1 + 22).mnemo = "dP_2" : VxPx(1 + 22).descr = "dP_2      [bar/s]"
                VxPx(1 + 23).mnemo = "dPmax_1" : VxPx(1 + 23).descr = "max(dP_1) [bar/s]"
                ' dPmax_2 in slot 25 is the last pressure label. Slots 26 to 60 are not written by
                ' this Case, so they keep whatever an earlier call put there, possibly labels from
                ' another mode.
                VxPx(1 + 24).mnemo = "dPmax_2" : VxPx(1 + 24).descr = "max(dP_2) [bar/s]"
                'TKR
                'TKL
                VxPx(1 + 60).mnemo = "Wdyn_1" : VxPx(1 + 60).descr = "W dyn   1 [°C]"
                ' Each controller block uses sixteen consecutive slots: Wdyn, Y, ten dY values,
                ' then P, I, D and U. Controller 1 occupies slots 61 to 76.
                VxPx(1 + 61).mnemo = "Y_1" : VxPx(1 + 61).descr = "Y ctrl  1 [°C]"
                ' In dY_nk, n is the controller number and k the index 0 to 9 shown in the descr.
                VxPx(1 + 62).mnemo = "dY_10" : VxPx(1 + 62).descr = "dY ctrl 1 (0)"
                ' The ten dY slots of a block begin two slots after its Wdyn. Here dY_10 to dY_19
                ' use slots 63 to 72, and P_1 follows at 73.
                VxPx(1 + 63).mnemo = "dY_11" : VxPx(1 + 63).descr = "dY ctrl 1 (1)"
                VxPx(1 + 64).mnemo = "dY_12" : VxPx(1 + 64).descr = "dY ctrl 1 (2)"
                VxPx(1 + 65).mnemo = "dY_13" : VxPx(1 + 65).descr = "dY ctrl 1 (3)"
                VxPx(1 + 66).mnemo = "dY_14" : VxPx(1 + 66).descr = "dY ctrl 1 (4)"
                VxPx(1 + 67).mnemo = "dY_15" : VxPx(1 + 67).descr = "dY ctrl 1 (5)"
                VxPx(1 + 68).mnemo = "dY_16" : VxPx(1 + 68).descr = "dY ctrl 1 (6)"
                VxPx(1 + 69).mnemo = "dY_17" : VxPx(1 + 69).descr = "dY ctrl 1 (7)"
                VxPx(1 + 70).mnemo = "dY_18" : VxPx(1 + 70).descr = "dY ctrl 1 (8)"
                VxPx(1 + 71).mnemo = "dY_19" : VxPx(1 + 71).descr = "dY ctrl 1 (9)"
                VxPx(1 + 72).mnemo = "P_1" : VxPx(1 + 72).descr = "P  ctrl 1 [°C]"
                VxPx(1 + 73).mnemo = "I_1" : VxPx(1 + 73).descr = "I  ctrl 1 [s]"
                VxPx(1 + 74).mnemo = "D_1" : VxPx(1 + 74).descr = "D  ctrl 1 [s]"
                ' U_1 at slot 76 closes block 1. Blocks start 17 slots apart, and slot 77 is left
                ' unwritten. Wdyn_n sits at 1 + 60 + 17 * (n - 1), so n = 2 gives slot 78, as the
                ' line below writes.
                VxPx(1 + 75).mnemo = "U_1" : VxPx(1 + 75).descr = "U  ctrl 1 [%]"
                'TKR
                VxPx(1 + 77).mnemo = "Wdyn_2" : VxPx(1 + 77).descr = "W dyn   2 [°C]"
                VxPx(1 + 78).mnemo = "Y_2" : VxPx(1 + 78).descr = "Y ctrl  2 [°C]"
                VxPx(1 + 79).mnemo = "dY_20" : VxPx(1 + 79).descr = "dY ctrl 2 (0)"
                VxPx(1 + 80).mnemo = "dY_21" : VxPx(1 + 80).descr = "dY ctrl 2 (1)"
                VxPx(1 + 81).mnemo = "dY_22" : VxPx(1 + 81).descr = "dY ctrl 2 (2)"
                VxPx(1 + 82).mnemo = "dY_23" : VxPx(1 + 82).descr = "dY ctrl 2 (3)"
                VxPx(1 + 83).mnemo = "dY_24" : VxPx(1 + 83).descr = "dY ctrl 2 (4)"
                VxPx(1 + 84).mnemo = "dY_25" : VxPx(1 + 84).descr = "dY ctrl 2 (5)"
                VxPx(1 + 85).mnemo = "dY_26" : VxPx(1 + 85).descr = "dY ctrl 2 (6)"
                VxPx(1 + 86).mnemo = "dY_27" : VxPx(1 + 86).descr = "dY ctrl 2 (7)"
                VxPx(1 + 87).mnemo = "dY_28" : VxPx(1 + 87).descr = "dY ctrl 2 (8)"
                VxPx(1 + 88).mnemo = "dY_29" : VxPx(1 + 88).descr = "dY ctrl 2 (9)"
                VxPx(1 + 89).mnemo = "P_2" : VxPx(1 + 89).descr = "P  ctrl 2 [°C]"
                VxPx(1 + 90).mnemo = "I_2" : VxPx(1 + 90).descr = "I  ctrl 2 [s]"
                VxPx(1 + 91).mnemo = "D_2" : VxPx(1 + 91).descr = "D  ctrl 2 [s]"
                VxPx(1 + 92).mnemo = "U_2" : VxPx(1 + 92).descr = "U  ctrl 2 [%]"
                'TKR
                VxPx(1 + 94).mnemo = "Wdyn_3" : VxPx(1 + 94).descr = "W dyn   3 [°C]"
                ' Controller 3 keeps the same layout: 1 + 60 + 17 * 2 = 95 for Wdyn_3 just above.
                ' Slot 94 stays as it was, and U_3 ends this block at slot 110.
                VxPx(1 + 95).mnemo = "Y_3" : VxPx(1 + 95).descr = "Y ctrl  3 [°C]"
                VxPx(1 + 96).mnemo = "dY_30" : VxPx(1 + 96).descr = "dY ctrl 3 (0)"
                VxPx(1 + 97).mnemo = "dY_31" : VxPx(1 + 97).descr = "dY ctrl 3 (1)"
                VxPx(1 + 98).mnemo = "dY_32" : VxPx(1 + 98).descr = "dY ctrl 3 (2)"
                VxPx(1 + 99).mnemo = "dY_33" : VxPx(1 + 99).descr = "dY ctrl 3 (3)"
                VxPx(1 + 100).mnemo = "dY_34" : VxPx(1 + 100).descr = "dY ctrl 3 (4)"
                VxPx(1 + 101).mnemo = "dY_35" : VxPx(1 + 101).descr = "dY ctrl 3 (5)"
                VxPx(1 + 102).mnemo = "dY_36" : VxPx(1 + 102).descr = "dY ctrl 3 (6)"
                VxPx(1 + 103).mnemo = "dY_37" : VxPx(1 + 103).descr = "dY ctrl 3 (7)"
                VxPx(1 + 104).mnemo = "dY_38" : VxPx(1 + 104).descr = "dY ctrl 3 (8)"
                VxPx(1 + 105).mnemo = "dY_39" : VxPx(1 + 105).descr = "dY ctrl 3 (9)"
                VxPx(1 + 106).mnemo = "P_3" : VxPx(1 + 106).descr = "P  ctrl 3 [°C]"
                VxPx(1 + 107).mnemo = "I_3" : VxPx(1 + 107).descr = "I  ctrl 3 [s]"
                VxPx(1 + 108).mnemo = "D_3" : VxPx(1 + 108).descr = "D  ctrl 3 [s]"
                VxPx(1 + 109).mnemo = "U_3" : VxPx(1 + 109).descr = "U  ctrl 3 [%]"
                'TKR
                VxPx(1 + 111).mnemo = "Wdyn_4" : VxPx(1 + 111).descr = "W dyn   4 [°C]"
                ' Controller 4 ends this Case at slot 127 (1 + 126), the highest slot any mode
                ' writes. VxPx must therefore reach index 127 before mm = 2 is passed. Otherwise
                ' indexing past its end fails partway through, after the earlier slots have
                ' already been relabelled.
                VxPx(1 + 112).mnemo = "Y_4" : VxPx(1 + 112).descr = "Y ctrl  4 [°C]"
                VxPx(1 + 113).mnemo = "dY_40" : VxPx(1 + 113).descr = "dY ctrl 4 (0)"
                VxPx(1 + 114).mnemo = "dY_41" : VxPx(1 + 114).descr = "dY ctrl 4 (1)"
                VxPx(1 + 115).mnemo = "dY_42" : VxPx(1 + 115).descr = "dY ctrl 4 (2)"
                VxPx(1 + 116).mnemo = "dY_43" : VxPx(1 + 116).descr = "dY ctrl 4 (3)"
                VxPx(1 + 117).mnemo = "dY_44" : VxPx(1 + 117).descr = "dY ctrl 4 (4)"
                VxPx(1 + 118).mnemo = "dY_45" : VxPx(1 + 118).descr = "dY ctrl 4 (5)"
                VxPx(1 + 119).mnemo = "dY_46" : VxPx(1 + 119).descr = "dY ctrl 4 (6)"
                VxPx(1 + 120).mnemo = "dY_47" : VxPx(1 + 120).descr = "dY ctrl 4 (7)"
                VxPx(1 + 121).mnemo = "dY_48" : VxPx(1 + 121).descr = "dY ctrl 4 (8)"
                VxPx(1 + 122).mnemo = "dY_49" : VxPx(1 + 122).descr = "dY ctrl 4 (9)"
                VxPx(1 + 123).mnemo = "P_4" : VxPx(1 + 123).descr = "P  ctrl 4 [°C]"
                VxPx(1 + 124).mnemo = "I_4" : VxPx(1 + 124).descr = "I  ctrl 4 [s]"
                VxPx(1 + 125).mnemo = "D_4" : VxPx(1 + 125).descr = "D  ctrl 4 [s]"
                VxPx(1 + 126).mnemo = "U_4" : VxPx(1 + 126).descr = "U  ctrl 4 [%]"
                'TKR
            Case 15
            Case 7
            ' This Case writes only slots 2 and 3 by plain index, and slot 5 through the 1 +
            ' offset form. Slots 1 and 4 are never touched, so they keep the labels of the
            ' previous mode.
            Case 4
                'KL-GSx
                VxPx(2).mnemo = "Iload" : VxPx(2).descr = "I load  [mA]"
                VxPx(3).mnemo = "U24S" : VxPx(3).descr = "24V-HV  [V]"
                'KR-GSx
                VxPx(1 + 4).mnemo = "Px_0" : VxPx(1 + 4).descr = "Px (0) [bar]"
                'KL-GSx
            Case 10
                'KL-XSx 
                VxPx(1).mnemo = "ISDU_Rfloat" : VxPx(1).descr = "ISDU read  float"
                ' Slots 1 and 2 are addressed directly. Offset 3 on the following lines then names
                ' slot 4, so slot 3 is never written in this mode.
                VxPx(2).mnemo = "ISDU_Wfloat" : VxPx(2).descr = "ISDU write float"
                'KR-XSx
                VxPx(1 + 3).mnemo = "LVA_sens" : VxPx(1 + 3).descr = "LVA sensitivity"
                VxPx(1 + 4).mnemo = "LVB_sens" : VxPx(1 + 4).descr = "LVB sensitivity"
                ' The LVA and LVB labels alternate, with A on the even slots 4 to 10 and B on the
                ' odd slots 5 to 11. Each quantity therefore has its B partner one slot higher.
                VxPx(1 + 5).mnemo = "LVA_anP" : VxPx(1 + 5).descr = "LVA adc press. [bar]"
                VxPx(1 + 6).mnemo = "LVB_anP" : VxPx(1 + 6).descr = "LVB adc press. [bar]"
                ' The same kind of pressure is labelled from two sources, adc and iol, both in
                ' bar. Slots 6 and 8 pair up for LVA, and slots 7 and 9 for LVB.
                VxPx(1 + 7).mnemo = "LVA_ioP" : VxPx(1 + 7).descr = "LVA iol press. [bar]"
                VxPx(1 + 8).mnemo = "LVB_ioP" : VxPx(1 + 8).descr = "LVB iol press. [bar]"
                VxPx(1 + 9).mnemo = "LVA_tcase" : VxPx(1 + 9).descr = "LVA temp case"
                VxPx(1 + 10).mnemo = "LVB_tcase" : VxPx(1 + 10).descr = "LVB temp case"
                'KL-XSx
                VxPx(1 + 12).mnemo = "PA_P" : VxPx(1 + 12).descr = "PA pressure Pz [bar]"
                ' Slot 12 is skipped. PA_P in slot 13 and PB_P in slot 14 are labelled in bar,
                ' whereas the Pv and Pz labels from slot 68 on are in mbar, so 1.2 bar here
                ' matches 1200 mbar there.
                VxPx(1 + 13).mnemo = "PB_P" : VxPx(1 + 13).descr = "PB pressure Pv [bar]"
                VxPx(1 + 14).mnemo = "VREF" : VxPx(1 + 14).descr = "VREF reference [V]"
                VxPx(1 + 15).mnemo = "RTD" : VxPx(1 + 15).descr = "RTD temperature [°C]"
                'KL-XSx
                VxPx(1 + 17).mnemo = "DA_0" : VxPx(1 + 17).descr = "Buffer for dP/dt-calc (A)"
                ' DA_1 to DA_9 get a blank descr, so only DA_0 names the buffer. The blank still
                ' overwrites any descr that an earlier mode left in slots 19 to 27.
                VxPx(1 + 18).mnemo = "DA_1" : VxPx(1 + 18).descr = ""
                VxPx(1 + 19).mnemo = "DA_2" : VxPx(1 + 19).descr = ""
                VxPx(1 + 20).mnemo = "DA_3" : VxPx(1 + 20).descr = ""
                VxPx(1 + 21).mnemo = "DA_4" : VxPx(1 + 21).descr = ""
                VxPx(1 + 22).mnemo = "DA_5" : VxPx(1 + 22).descr = ""
                VxPx(1 + 23).mnemo = "DA_6" : VxPx(1 + 23).descr = ""
                VxPx(1 + 24).mnemo = "DA_7" : VxPx(1 + 24).descr = ""
                VxPx(1 + 25).mnemo = "DA_8" : VxPx(1 + 25).descr = ""
                VxPx(1 + 26).mnemo = "DA_9" : VxPx(1 + 26).descr = ""
                'KL-XSx
                VxPx(1 + 28).mnemo = "DB_0" : VxPx(1 + 28).descr = "Buffer for dP/dt-calc (B)"
                ' The second buffer mirrors the first eleven slots later: DA_k sits in slot 18 + k
                ' and DB_k in slot 29 + k. Slot 28 is left unwritten between the two buffers.
                VxPx(1 + 29).mnemo = "DB_1" : VxPx(1 + 29).descr = ""
                VxPx(1 + 30).mnemo = "DB_2" : VxPx(1 + 30).descr = ""
                VxPx(1 + 31).mnemo = "DB_3" : VxPx(1 + 31).descr = ""
                VxPx(1 + 32).mnemo = "DB_4" : VxPx(1 + 32).descr = ""
                VxPx(1 + 33).mnemo = "DB_5" : VxPx(1 + 33).descr = ""
                VxPx(1 + 34).mnemo = "DB_6" : VxPx(1 + 34).descr = ""
                VxPx(1 + 35).mnemo = "DB_7" : VxPx(1 + 35).descr = ""
                VxPx(1 + 36).mnemo = "DB_8" : VxPx(1 + 36).descr = ""
                VxPx(1 + 37).mnemo = "DB_9" : VxPx(1 + 37).descr = ""
                'KL-XSx
                VxPx(1 + 39).mnemo = "Po_A" : VxPx(1 + 39).descr = "initial pressure   (A)"
                ' From slot 40 on, each quantity comes as an A/B pair, with A on the even slot and
                ' B on the odd slot. The pairs run up to dPdt_B1 at slot 63. Po_A is slot 40 and
                ' Po_B slot 41.
                VxPx(1 + 40).mnemo = "Po_B" : VxPx(1 + 40).descr = "initial pressure   (B)"
                VxPx(1 + 41).mnemo = "Pi_A" : VxPx(1 + 41).descr = "press. at ignition (A)"
                VxPx(1 + 42).mnemo = "Pi_B" : VxPx(1 + 42).descr = "press. at ignition (B)"
                ' The label gives Ps_A as Po_A plus 0.05 bar, e.g. an initial pressure of 1.00 bar
                ' gives 1.05 bar.
                VxPx(1 + 43).mnemo = "Ps_A" : VxPx(1 + 43).descr = "Po_A + 0.05bar (temporary)"
                VxPx(1 + 44).mnemo = "Ps_B" : VxPx(1 + 44).descr = "Po_B + 0.05bar (temporary)"
                VxPx(1 + 45).mnemo = "td_A" : VxPx(1 + 45).descr = "start of pressure rise (A)"
                VxPx(1 + 46).mnemo = "td_B" : VxPx(1 + 46).descr = "start of pressure rise (B)"
                ' The 0 and 1 suffixes split each inflexion coordinate, and the dP/dt values
                ' further down, at 50 ms: 0 for at most 50 ms, 1 for above.
                VxPx(1 + 47).mnemo = "WpX_A0" : VxPx(1 + 47).descr = "inflexion X <= 50ms (A)"
                VxPx(1 + 48).mnemo = "WpX_B0" : VxPx(1 + 48).descr = "inflexion X <= 50ms (B)"
                VxPx(1 + 49).mnemo = "WpX_A1" : VxPx(1 + 49).descr = "inflexion X >  50ms (A)"
                VxPx(1 + 50).mnemo = "WpX_B1" : VxPx(1 + 50).descr = "inflexion X >  50ms (B)"
                VxPx(1 + 51).mnemo = "WpY_A0" : VxPx(1 + 51).descr = "inflexion Y <= 50ms (A)"
                VxPx(1 + 52).mnemo = "WpY_B0" : VxPx(1 + 52).descr = "inflexion Y <= 50ms (B)"
                VxPx(1 + 53).mnemo = "WpY_A1" : VxPx(1 + 53).descr = "inflexion Y >  50ms (A)"
                VxPx(1 + 54).mnemo = "WpY_B1" : VxPx(1 + 54).descr = "inflexion Y >  50ms (B)"
                ' Pex_A and Pex_B take slots 56 and 57 as the maxima, and t1_A and t1_B at 58 and
                ' 59 hold the time of each maximum. Each side keeps its own pair.
                VxPx(1 + 55).mnemo = "Pex_A" : VxPx(1 + 55).descr = "max. pressure Pex (A)"
                VxPx(1 + 56).mnemo = "Pex_B" : VxPx(1 + 56).descr = "max. pressure Pex (B)"
                VxPx(1 + 57).mnemo = "t1_A" : VxPx(1 + 57).descr = "time of Pex       (A)"
                VxPx(1 + 58).mnemo = "t1_B" : VxPx(1 + 58).descr = "time of Pex       (B)"
                VxPx(1 + 59).mnemo = "dPdt_A0" : VxPx(1 + 59).descr = "dP/dt <= 50ms (A)"
                VxPx(1 + 60).mnemo = "dPdt_B0" : VxPx(1 + 60).descr = "dP/dt <= 50ms (B)"
                VxPx(1 + 61).mnemo = "dPdt_A1" : VxPx(1 + 61).descr = "dP/dt >  50ms (A)"
                VxPx(1 + 62).mnemo = "dPdt_B1" : VxPx(1 + 62).descr = "dP/dt >  50ms (B)"
                ' The A/B pairs end at slot 63. tvSet, tvEff and ti in slots 64 to 66 are single
                ' values, not split into A and B.
                VxPx(1 + 63).mnemo = "tvSet" : VxPx(1 + 63).descr = "tv set value"
                VxPx(1 + 64).mnemo = "tvEff" : VxPx(1 + 64).descr = "tv eff value"
                VxPx(1 + 65).mnemo = "ti" : VxPx(1 + 65).descr = "ignition delay"
                'KL-XSx
                VxPx(1 + 67).mnemo = "Pv_setpoint" : VxPx(1 + 67).descr = "Pv setpoint   [mbar]"
                ' Slot 67 is skipped. The setpoint, simulated and difference labels come in Pv/Pz
                ' pairs, with Pv first, across slots 68 to 73.
                VxPx(1 + 68).mnemo = "Pz_setpoint" : VxPx(1 + 68).descr = "Pz setpoint   [mbar]"
                VxPx(1 + 69).mnemo = "Pv_sim" : VxPx(1 + 69).descr = "Pv simulated  [mbar]"
                VxPx(1 + 70).mnemo = "Pz_sim" : VxPx(1 + 70).descr = "Pz simulated  [mbar]"
                VxPx(1 + 71).mnemo = "Pv_diff" : VxPx(1 + 71).descr = "Pv difference [mbar]"
                VxPx(1 + 72).mnemo = "Pz_diff" : VxPx(1 + 72).descr = "Pz difference [mbar]"
                ' The rates are per 10 ms, so 5 mbar/10ms equals 500 mbar/s, or 0.5 bar/s in the
                ' unit of the dP labels under mm = 2.
                VxPx(1 + 73).mnemo = "Pv_rate" : VxPx(1 + 73).descr = "Pv  rate [mbar/10ms]"
                VxPx(1 + 74).mnemo = "Pz_rate" : VxPx(1 + 74).descr = "Pz  rate [mbar/10ms]"
                ' Vac_rate in slot 76 has no Pv/Pz partner and is the last slot written for mm =
                ' 10.
                VxPx(1 + 75).mnemo = "Vac_rate" : VxPx(1 + 75).descr = "Vac rate [mbar/10ms]"
            ' Only slots 1 and 2 change in this Case. After a call with mm = 10, slots 4 to 76
            ' still carry the Case 10 labels. For example, slot 13 still reads PA_P.
            Case 11
                'KL-XSx
                VxPx(1).mnemo = "VMON" : VxPx(1).descr = "VMON reference [V]"
                VxPx(2).mnemo = "VMON_sim" : VxPx(2).descr = "VMON simulated"
            ' Tx_1 lands in slot 1 here but in slot 2 under mm = 2. A slot number therefore means
            ' a different quantity in each mode, and the same mnemo can sit in different slots.
            Case 5
                'Kanal 6
                'KL-BSx
                VxPx(1 + 0).mnemo = "Tx_1" : VxPx(1 + 0).descr = "Tx (1)  [°C]"
                VxPx(1 + 1).mnemo = "Tx_2" : VxPx(1 + 1).descr = "Tx (2)  [°C]"
                VxPx(1 + 2).mnemo = "Tx_3" : VxPx(1 + 2).descr = "Tx (3)  [°C]"
                VxPx(1 + 3).mnemo = "Tx_4" : VxPx(1 + 3).descr = "Tx (4)  [°C]"
                'KL-BSx
                VxPx(1 + 5).mnemo = "T_base" : VxPx(1 + 5).descr = "T base         (Tx_1)"
                ' Slots 6 to 9 restate slots 1 to 4 under role names. The bracketed Tx_k in each
                ' descr names the slot k it pairs with, for example T_back with Tx_2 in slot 2.
                ' Slot 5 is not written.
                VxPx(1 + 6).mnemo = "T_back" : VxPx(1 + 6).descr = "T heater back  (Tx_2)"
                VxPx(1 + 7).mnemo = "T_front" : VxPx(1 + 7).descr = "T heater front (Tx_3)"
                VxPx(1 + 8).mnemo = "T_tube" : VxPx(1 + 8).descr = "T tube (glass) (Tx_4)"
                ' U12V in slot 10 closes the temperature group. Slot 11 is left as it was.
                VxPx(1 + 9).mnemo = "U12V" : VxPx(1 + 9).descr = "12V supply [V]"
                'KL-BSx
                VxPx(1 + 11).mnemo = "T1_CS" : VxPx(1 + 11).descr = "tube 1 [A]"
                ' The four current labels take slots 12 to 15, all in amperes, two for the tube
                ' and two for the base.
                VxPx(1 + 12).mnemo = "T2_CS" : VxPx(1 + 12).descr = "tube 2 [A]"
                VxPx(1 + 13).mnemo = "B1_CS" : VxPx(1 + 13).descr = "base 1 [A]"
                VxPx(1 + 14).mnemo = "B2_CS" : VxPx(1 + 14).descr = "base 2 [A]"
                'KL-BSx
                'KL-BSx
                VxPx(1 + 17).mnemo = "P_tube" : VxPx(1 + 17).descr = "P tube"
                ' Slots 16 and 17 are both unwritten. The tube block then runs P, I, D and U,
                ' followed by ten dT/dt values, over slots 18 to 31.
                VxPx(1 + 18).mnemo = "I_tube" : VxPx(1 + 18).descr = "I tube"
                VxPx(1 + 19).mnemo = "D_tube" : VxPx(1 + 19).descr = "D tube"
                VxPx(1 + 20).mnemo = "U_tube" : VxPx(1 + 20).descr = "U tube"
                VxPx(1 + 21).mnemo = "dTdt_t0" : VxPx(1 + 21).descr = "dT/dt 0 tube"
                VxPx(1 + 22).mnemo = "dTdt_t1" : VxPx(1 + 22).descr = "dT/dt 1 tube"
                VxPx(1 + 23).mnemo = "dTdt_t2" : VxPx(1 + 23).descr = "dT/dt 2 tube"
                VxPx(1 + 24).mnemo = "dTdt_t3" : VxPx(1 + 24).descr = "dT/dt 3 tube"
                VxPx(1 + 25).mnemo = "dTdt_t4" : VxPx(1 + 25).descr = "dT/dt 4 tube"
                VxPx(1 + 26).mnemo = "dTdt_t5" : VxPx(1 + 26).descr = "dT/dt 5 tube"
                VxPx(1 + 27).mnemo = "dTdt_t6" : VxPx(1 + 27).descr = "dT/dt 6 tube"
                VxPx(1 + 28).mnemo = "dTdt_t7" : VxPx(1 + 28).descr = "dT/dt 7 tube"
                VxPx(1 + 29).mnemo = "dTdt_t8" : VxPx(1 + 29).descr = "dT/dt 8 tube"
                VxPx(1 + 30).mnemo = "dTdt_t9" : VxPx(1 + 30).descr = "dT/dt 9 tube"
                'KL-BSx
                VxPx(1 + 32).mnemo = "W_heat" : VxPx(1 + 32).descr = "W heat"
                ' The heat block has one more label than the tube and base blocks: W_heat in slot
                ' 33 comes before P, I, D and U. Its dT/dt values then fill slots 38 to 47.
                VxPx(1 + 33).mnemo = "P_heat" : VxPx(1 + 33).descr = "P heat"
                VxPx(1 + 34).mnemo = "I_heat" : VxPx(1 + 34).descr = "I heat"
                VxPx(1 + 35).mnemo = "D_heat" : VxPx(1 + 35).descr = "D heat"
                VxPx(1 + 36).mnemo = "U_heat" : VxPx(1 + 36).descr = "U heat"
                VxPx(1 + 37).mnemo = "dTdt_h0" : VxPx(1 + 37).descr = "dT/dt 0 heat"
                VxPx(1 + 38).mnemo = "dTdt_h1" : VxPx(1 + 38).descr = "dT/dt 1 heat"
                VxPx(1 + 39).mnemo = "dTdt_h2" : VxPx(1 + 39).descr = "dT/dt 2 heat"
                VxPx(1 + 40).mnemo = "dTdt_h3" : VxPx(1 + 40).descr = "dT/dt 3 heat"
                VxPx(1 + 41).mnemo = "dTdt_h4" : VxPx(1 + 41).descr = "dT/dt 4 heat"
                VxPx(1 + 42).mnemo = "dTdt_h5" : VxPx(1 + 42).descr = "dT/dt 5 heat"
                VxPx(1 + 43).mnemo = "dTdt_h6" : VxPx(1 + 43).descr = "dT/dt 6 heat"
                VxPx(1 + 44).mnemo = "dTdt_h7" : VxPx(1 + 44).descr = "dT/dt 7 heat"
                VxPx(1 + 45).mnemo = "dTdt_h8" : VxPx(1 + 45).descr = "dT/dt 8 heat"
                VxPx(1 + 46).mnemo = "dTdt_h9" : VxPx(1 + 46).descr = "dT/dt 9 heat"
                'KL-BSx
                VxPx(1 + 48).mnemo = "P_base" : VxPx(1 + 48).descr = "P base"
                ' The base block returns to the tube layout with no W slot. P_base is in slot 49
                ' and dTdt_b9 in slot 62, after slot 48 is skipped.
                VxPx(1 + 49).mnemo = "I_base" : VxPx(1 + 49).descr = "I base"
                VxPx(1 + 50).mnemo = "D_base" : VxPx(1 + 50).descr = "D base"
                VxPx(1 + 51).mnemo = "U_base" : VxPx(1 + 51).descr = "U base"
                VxPx(1 + 52).mnemo = "dTdt_b0" : VxPx(1 + 52).descr = "dT/dt 0 base"
                VxPx(1 + 53).mnemo = "dTdt_b1" : VxPx(1 + 53).descr = "dT/dt 1 base"
                VxPx(1 + 54).mnemo = "dTdt_b2" : VxPx(1 + 54).descr = "dT/dt 2 base"
                VxPx(1 + 55).mnemo = "dTdt_b3" : VxPx(1 + 55).descr = "dT/dt 3 base"
                VxPx(1 + 56).mnemo = "dTdt_b4" : VxPx(1 + 56).descr = "dT/dt 4 base"
                VxPx(1 + 57).mnemo = "dTdt_b5" : VxPx(1 + 57).descr = "dT/dt 5 base"
                VxPx(1 + 58).mnemo = "dTdt_b6" : VxPx(1 + 58).descr = "dT/dt 6 base"
                VxPx(1 + 59).mnemo = "dTdt_b7" : VxPx(1 + 59).descr = "dT/dt 7 base"
                VxPx(1 + 60).mnemo = "dTdt_b8" : VxPx(1 + 60).descr = "dT/dt 8 base"
                VxPx(1 + 61).mnemo = "dTdt_b9" : VxPx(1 + 61).descr = "dT/dt 9 base"
                'KL-BSx
                VxPx(1 + 63).mnemo = "Px_1" : VxPx(1 + 63).descr = "Px (1) [bar]"
                ' Px_1 and Px_2 take slots 64 and 65 here, against 18 and 19 under mm = 2. Their
                ' descr uses the bracketed Px (1) form rather than the aligned one.
                VxPx(1 + 64).mnemo = "Px_2" : VxPx(1 + 64).descr = "Px (2) [bar]"
                'KL-BSx
                VxPx(1 + 66).mnemo = "Wheat_0" : VxPx(1 + 66).descr = "Wheat 0"
                ' Wheat_0 to Wheat_9 fill slots 67 to 76 after the unwritten slot 66. That makes
                ' 76 the highest slot this mode writes, the same as for mm = 10.
                VxPx(1 + 67).mnemo = "Wheat_1" : VxPx(1 + 67).descr = "Wheat 1"
                VxPx(1 + 68).mnemo = "Wheat_2" : VxPx(1 + 68).descr = "Wheat 2"
                VxPx(1 + 69).mnemo = "Wheat_3" : VxPx(1 + 69).descr = "Wheat 3"
                VxPx(1 + 70).mnemo = "Wheat_4" : VxPx(1 + 70).descr = "Wheat 4"
                VxPx(1 + 71).mnemo = "Wheat_5" : VxPx(1 + 71).descr = "Wheat 5"
                VxPx(1 + 72).mnemo = "Wheat_6" : VxPx(1 + 72).descr = "Wheat 6"
                VxPx(1 + 73).mnemo = "Wheat_7" : VxPx(1 + 73).descr = "Wheat 7"
                VxPx(1 + 74).mnemo = "Wheat_8" : VxPx(1 + 74).descr = "Wheat 8"
                VxPx(1 + 75).mnemo = "Wheat_9" : VxPx(1 + 75).descr = "Wheat 9"
            ' These modes, and any mm not listed at all (negative values included), leave every
            ' label unchanged, since there is no Case Else.
            Case 6
            Case 16
            Case 17
            Case 18
        End Select

    End Sub

End Module
