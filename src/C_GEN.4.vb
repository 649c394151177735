Partial Module C_GEN


    '--- VxPx command record 

    ''' <summary>
    ''' This writes only the indices named for module type mm and clears nothing, so every other
    ''' entry keeps what a previous call or the caller left in it. Types that are not listed, and
    ''' the empty branches, change nothing and raise no error.
    ''' </summary>
    Public Sub Vs_Assignments(ByVal mm As Integer)

        ' The array index is the variable number being labelled, so the same index means different
        ' things per type. For example, 35 is dP2_raw for 2, P0_raw for 4, PA_device for 10,
        ' tdX_cnt for 11 and is unwritten for 5.
        Select Case mm
            ' Types 0, 1 and 3 receive no labels and leave the table unchanged.
            Case 0, 1, 3   'printer --> undefined
            ' Type 2 writes indices 0 to 28, 32 to 35 and 37 to 40, which is 37 entries in all, so
            ' VxPx needs at least 41 elements for this branch. An index past its upper bound would
            ' stop the method with a run-time exception, and the lower indices written before it
            ' would already be relabelled.
            Case 2      'PAB internal
                ' Indices 0 to 9 and 11 to 27 carry identical labels in types 2, 4, 5, 10 and 11.
                ' A change to one of them has to be repeated in every branch, or the types will
                ' show different names for the same variable.
                VxPx(0).mnemo = "M_command" : VxPx(0).descr = "command"
                ' For indices 1 to 9, the element number equals the digit in both texts, so
                ' return_4 sits at index 4 with the description "set / return  4". Index 0 is the
                ' only entry in this run that breaks the pattern.
                VxPx(1).mnemo = "return_1" : VxPx(1).descr = "set / return  1"
                VxPx(2).mnemo = "return_2" : VxPx(2).descr = "set / return  2"
                VxPx(3).mnemo = "return_3" : VxPx(3).descr = "set / return  3"
                VxPx(4).mnemo = "return_4" : VxPx(4).descr = "set / return  4"
                VxPx(5).mnemo = "return_5" : VxPx(5).descr = "set / return  5"
                VxPx(6).mnemo = "return_6" : VxPx(6).descr = "set / return  6"
                VxPx(7).mnemo = "return_7" : VxPx(7).descr = "set / return  7"
                VxPx(8).mnemo = "return_8" : VxPx(8).descr = "set / return  8"
                VxPx(9).mnemo = "return_9" : VxPx(9).descr = "set / return  9"
                ' Only type 2 labels index 10. Its stated range of 0..500 is twice that of ssw at
                ' index 11 (0..250).
                VxPx(10).mnemo = "ssw_stat" : VxPx(10).descr = "sync-status (0..500)"
                ' Only type 2 puts the range into the description at 11. Types 4, 5, 10 and 11
                ' write the plain text "sync-status", so the mnemonic ssw stays the same across
                ' types while its description changes with mm.
                VxPx(11).mnemo = "ssw" : VxPx(11).descr = "sync-status (0..250)"
                ' The description names ssw by its mnemonic, and ssw is index 11 in every branch
                ' that writes index 12.
                VxPx(12).mnemo = "sync" : VxPx(12).descr = "send-status (ssw=sync)"
                VxPx(13).mnemo = "ct1" : VxPx(13).descr = "can start-delay"
                VxPx(14).mnemo = "start_dly" : VxPx(14).descr = "start delay counter"
                ' The eight psw counters follow the rule index = 15 + n, so cnt_psw_0 is at 15 and
                ' cnt_psw_7 is at 22. The same rule holds in all five branches that write them.
                VxPx(15).mnemo = "cnt_psw_0" : VxPx(15).descr = "counter for psw0"
                VxPx(16).mnemo = "cnt_psw_1" : VxPx(16).descr = "counter for psw1"
                VxPx(17).mnemo = "cnt_psw_2" : VxPx(17).descr = "counter for psw2"
                VxPx(18).mnemo = "cnt_psw_3" : VxPx(18).descr = "counter for psw3"
                VxPx(19).mnemo = "cnt_psw_4" : VxPx(19).descr = "counter for psw4"
                VxPx(20).mnemo = "cnt_psw_5" : VxPx(20).descr = "counter for psw5"
                VxPx(21).mnemo = "cnt_psw_6" : VxPx(21).descr = "counter for psw6"
                VxPx(22).mnemo = "cnt_psw_7" : VxPx(22).descr = "counter for psw7"
                VxPx(23).mnemo = "can_cnt_error" : VxPx(23).descr = "counter for can-errors"
                VxPx(24).mnemo = "slot_step" : VxPx(24).descr = "slot width (2ms)"
                VxPx(25).mnemo = "slot_total" : VxPx(25).descr = "slot number total"
                VxPx(26).mnemo = "slot_before" : VxPx(26).descr = "slot number before me"
                VxPx(27).mnemo = "slot_valid" : VxPx(27).descr = "slot numbers are valid"
                ' Only types 2, 4 and 5 write heartbeat at 28. After a call with type 11, index 28
                ' still carries whatever label an earlier call left, because that branch never
                ' writes it.
                VxPx(28).mnemo = "heartbeat" : VxPx(28).descr = "heartbeat 0=off"
                ' For this type, indices 29 to 31 and 36 are not written and keep their earlier
                ' contents.
                VxPx(32).mnemo = "P1_raw" : VxPx(32).descr = "P1  raw data"
                ' The mnemonics P1_raw and P2_raw sit at 32 and 33 here but at 41 and 42 for type
                ' 5. A lookup by index and a lookup by mnemonic therefore give different answers
                ' depending on mm.
                VxPx(33).mnemo = "P2_raw" : VxPx(33).descr = "P2  raw data"
                VxPx(34).mnemo = "dP1_raw" : VxPx(34).descr = "dP1 raw data"
                ' dP1_raw and dP2_raw sit two places after P1_raw and P2_raw, at 34 and 35 against
                ' 32 and 33. Index 36 is skipped before the heater controllers.
                VxPx(35).mnemo = "dP2_raw" : VxPx(35).descr = "dP2 raw data"
                ' The four controllers follow index = 36 + n, so controller 1 is at 37 and
                ' controller 4 is at 40, the last index type 2 writes.
                VxPx(37).mnemo = "cnt_heat_1" : VxPx(37).descr = "controller 1 pwm"
                VxPx(38).mnemo = "cnt_heat_2" : VxPx(38).descr = "controller 2 pwm"
                VxPx(39).mnemo = "cnt_heat_3" : VxPx(39).descr = "controller 3 pwm"
                VxPx(40).mnemo = "cnt_heat_4" : VxPx(40).descr = "controller 4 pwm"

            Case 15     'reserved for future use
            Case 7      'ME+extern
            ' Visual Basic cases never fall through. The empty branches for 15 and 7 above
            ' therefore write nothing, and only mm = 4 reaches these assignments. A value shares
            ' this table only when it is listed on this Case line.
            Case 4      'PAF+ME power (old version&FPGA version)
                ' Type 4 writes indices 0 to 9, 11 to 28, 30, 31, 35 to 40, 42 to 49 and 51 to 56.
                ' Its highest index is 56, so VxPx needs at least 57 elements here.
                VxPx(0).mnemo = "M_command" : VxPx(0).descr = "command"
                VxPx(1).mnemo = "return_1" : VxPx(1).descr = "set / return  1"
                VxPx(2).mnemo = "return_2" : VxPx(2).descr = "set / return  2"
                VxPx(3).mnemo = "return_3" : VxPx(3).descr = "set / return  3"
                VxPx(4).mnemo = "return_4" : VxPx(4).descr = "set / return  4"
                VxPx(5).mnemo = "return_5" : VxPx(5).descr = "set / return  5"
                VxPx(6).mnemo = "return_6" : VxPx(6).descr = "set / return  6"
                VxPx(7).mnemo = "return_7" : VxPx(7).descr = "set / return  7"
                VxPx(8).mnemo = "return_8" : VxPx(8).descr = "set / return  8"
                VxPx(9).mnemo = "return_9" : VxPx(9).descr = "set / return  9"
                VxPx(11).mnemo = "ssw" : VxPx(11).descr = "sync-status"
                VxPx(12).mnemo = "sync" : VxPx(12).descr = "send-status (ssw=sync)"
                VxPx(13).mnemo = "ct1" : VxPx(13).descr = "can start-delay"
                VxPx(14).mnemo = "start_dly" : VxPx(14).descr = "start delay counter"
                VxPx(15).mnemo = "cnt_psw_0" : VxPx(15).descr = "counter for psw0"
                VxPx(16).mnemo = "cnt_psw_1" : VxPx(16).descr = "counter for psw1"
                VxPx(17).mnemo = "cnt_psw_2" : VxPx(17).descr = "counter for psw2"
                VxPx(18).mnemo = "cnt_psw_3" : VxPx(18).descr = "counter for psw3"
                VxPx(19).mnemo = "cnt_psw_4" : VxPx(19).descr = "counter for psw4"
                VxPx(20).mnemo = "cnt_psw_5" : VxPx(20).descr = "counter for psw5"
                VxPx(21).mnemo = "cnt_psw_6" : VxPx(21).descr = "counter for psw6"
                VxPx(22).mnemo = "cnt_psw_7" : VxPx(22).descr = "counter for psw7"
                VxPx(23).mnemo = "can_cnt_error" : VxPx(23).descr = "counter for can-errors"
                VxPx(24).mnemo = "slot_step" : VxPx(24).descr = "slot width (2ms)"
                VxPx(25).mnemo = "slot_total" : VxPx(25).descr = "slot number total"
                VxPx(26).mnemo = "slot_before" : VxPx(26).descr = "slot number before me"
                VxPx(27).mnemo = "slot_valid" : VxPx(27).descr = "slot numbers are valid"
                VxPx(28).mnemo = "heartbeat" : VxPx(28).descr = "heartbeat 0=off"
                ' For this type, index 10 and indices 29, 32 to 34, 41 and 50 are not written and
                ' keep their earlier contents.
                VxPx(30).mnemo = "Iload_raw" : VxPx(30).descr = "Iload   raw data"
                ' Indices 30 and 31 are Iload_raw and U24S_raw only for this type. The same index
                ' 30 is response_length for type 10 and cnt_base for type 5.
                VxPx(31).mnemo = "U24S_raw" : VxPx(31).descr = "24V-HV  raw data"
                ' This branch does not write 32 to 34. A call with 2 followed by a call with 4
                ' therefore leaves P1_raw, P2_raw and dP1_raw at 32 to 34, next to P0_raw at 35.
                VxPx(35).mnemo = "P0_raw" : VxPx(35).descr = "P0 raw data"
                ' pwmPin at 36 opens a run of pwm entries from 36 to 39 that continues below.
                VxPx(36).mnemo = "pwmPin" : VxPx(36).descr = "pwm pin"
                ' pwmTon and pwmTotal are both counted in 1 ms steps, so the on-fraction is pwmTon
                ' / pwmTotal. For example, 30 and 100 give 30 ms on and 70 ms off in each 100 ms
                ' period.
                VxPx(37).mnemo = "pwmTon" : VxPx(37).descr = "pwm Ton      [1ms]"
                VxPx(38).mnemo = "pwmTotal" : VxPx(38).descr = "pwm Ton+Toff [1ms]"
                ' pwmCnt is kept in the same 1 ms unit as pwmTon and pwmTotal, so the three values
                ' can be compared directly without conversion.
                VxPx(39).mnemo = "pwmCnt" : VxPx(39).descr = "pwm counter  [1ms]"

                ' omon_img at 40 is followed by a gap at 41 before the MV entries start.
                VxPx(40).mnemo = "omon_img" : VxPx(40).descr = "output monitor image"
                ' MV10 to MV17 sit at index n + 32, so MV13 is at 45. Each description starts with
                ' the matching t number, such as t13 for MV13.
                VxPx(42).mnemo = "MV10" : VxPx(42).descr = "t10: tv set value"
                VxPx(43).mnemo = "MV11" : VxPx(43).descr = "t11: charge on"
                VxPx(44).mnemo = "MV12" : VxPx(44).descr = "t12: inlet  off"
                VxPx(45).mnemo = "MV13" : VxPx(45).descr = "t13: outlet on"
                VxPx(46).mnemo = "MV14" : VxPx(46).descr = "t14: LE-switch on / ME on"
                VxPx(47).mnemo = "MV15" : VxPx(47).descr = "t15: outlet off"
                VxPx(48).mnemo = "MV16" : VxPx(48).descr = "t16: all    off"
                VxPx(49).mnemo = "MV17" : VxPx(49).descr = "t17: charge off"
                ' The second MV run uses index n + 31, from MV20 at 51 to MV24 at 55. Because 50
                ' is skipped, MV17 at 49 and MV20 at 51 are two apart, and MV18 and MV19 have no
                ' entry.
                VxPx(51).mnemo = "MV20" : VxPx(51).descr = "IE (mJ)"
                ' The descriptions of indices 52 to 55 describe 0/1 switches, with 0 meaning no
                ' and 1 meaning with or yes as each description states.
                VxPx(52).mnemo = "MV21" : VxPx(52).descr = "Induct. : 0=no, 1=with"
                VxPx(53).mnemo = "MV22" : VxPx(53).descr = "ME-cycle: 0=no, 1=yes"
                VxPx(54).mnemo = "MV23" : VxPx(54).descr = "HV15KV  : 0=no, 1=yes"
                VxPx(55).mnemo = "MV24" : VxPx(55).descr = "Dust    : 0=no, 1=yes"
                ' MVcorr at 56 carries no MV number and is the last entry this branch writes.
                VxPx(56).mnemo = "MVcorr" : VxPx(56).descr = "ME correction"

            ' Type 10 reaches index 79, so VxPx needs at least 80 elements before this branch
            ' runs. Besides 10 and 28, this branch also skips 31, 34, 37, 47, 51, 56 and 66, and
            ' those indices keep their earlier labels.
            Case 10
                VxPx(0).mnemo = "M_command" : VxPx(0).descr = "command"
                VxPx(1).mnemo = "return_1" : VxPx(1).descr = "set / return  1"
                VxPx(2).mnemo = "return_2" : VxPx(2).descr = "set / return  2"
                VxPx(3).mnemo = "return_3" : VxPx(3).descr = "set / return  3"
                VxPx(4).mnemo = "return_4" : VxPx(4).descr = "set / return  4"
                VxPx(5).mnemo = "return_5" : VxPx(5).descr = "set / return  5"
                VxPx(6).mnemo = "return_6" : VxPx(6).descr = "set / return  6"
                VxPx(7).mnemo = "return_7" : VxPx(7).descr = "set / return  7"
                VxPx(8).mnemo = "return_8" : VxPx(8).descr = "set / return  8"
                VxPx(9).mnemo = "return_9" : VxPx(9).descr = "set / return  9"
                VxPx(11).mnemo = "ssw" : VxPx(11).descr = "sync-status"
                VxPx(12).mnemo = "sync" : VxPx(12).descr = "send-status (ssw=sync)"
                VxPx(13).mnemo = "ct1" : VxPx(13).descr = "can start-delay"
                VxPx(14).mnemo = "start_dly" : VxPx(14).descr = "start delay counter"
                VxPx(15).mnemo = "cnt_psw_0" : VxPx(15).descr = "counter for psw0"
                VxPx(16).mnemo = "cnt_psw_1" : VxPx(16).descr = "counter for psw1"
                VxPx(17).mnemo = "cnt_psw_2" : VxPx(17).descr = "counter for psw2"
                VxPx(18).mnemo = "cnt_psw_3" : VxPx(18).descr = "counter for psw3"
                VxPx(19).mnemo = "cnt_psw_4" : VxPx(19).descr = "counter for psw4"
                VxPx(20).mnemo = "cnt_psw_5" : VxPx(20).descr = "counter for psw5"
                VxPx(21).mnemo = "cnt_psw_6" : VxPx(21).descr = "counter for psw6"
                VxPx(22).mnemo = "cnt_psw_7" : VxPx(22).descr = "counter for psw7"
                VxPx(23).mnemo = "can_cnt_error" : VxPx(23).descr = "counter for can-errors"
                VxPx(24).mnemo = "slot_step" : VxPx(24).descr = "slot width (2ms)"
                VxPx(25).mnemo = "slot_total" : VxPx(25).descr = "slot number total"
                VxPx(26).mnemo = "slot_before" : VxPx(26).descr = "slot number before me"
                VxPx(27).mnemo = "slot_valid" : VxPx(27).descr = "slot numbers are valid"
                ' Type 10 has no heartbeat label at 28, and from here on its layout departs from
                ' all other types.
                VxPx(29).mnemo = "request_length" : VxPx(29).descr = "length of request"
                ' The request and response lengths at 29 and 30 come before the A/B device pairs,
                ' and index 31 is skipped.
                VxPx(30).mnemo = "response_length" : VxPx(30).descr = "length of response"
                ' The A and B entries come in adjacent pairs with A first: LVA at 32 and LVB at
                ' 33, PA at 35 and PB at 36, and LVA_anraw at 38 and LVB_anraw at 39. An unwritten
                ' index follows each of the first two pairs, at 34 and 37.
                VxPx(32).mnemo = "LVA_hours" : VxPx(32).descr = "LVA operating"
                VxPx(33).mnemo = "LVB_hours" : VxPx(33).descr = "LVB operating"
                VxPx(35).mnemo = "PA_device" : VxPx(35).descr = "PA device type"
                VxPx(36).mnemo = "PB_device" : VxPx(36).descr = "PB device type"
                VxPx(38).mnemo = "LVA_anraw" : VxPx(38).descr = "LVA adc press. raw"
                VxPx(39).mnemo = "LVB_anraw" : VxPx(39).descr = "LVB adc press. raw"
                VxPx(40).mnemo = "VREF_raw" : VxPx(40).descr = "VREF reference raw"
                VxPx(41).mnemo = "RTD_raw" : VxPx(41).descr = "RTD temperature raw"
                ' A 12-bit value spans 0 to 4095.
                VxPx(42).mnemo = "DAC_value" : VxPx(42).descr = "DAC value 12bit"
                VxPx(43).mnemo = "StateIn" : VxPx(43).descr = "state inputs"
                VxPx(44).mnemo = "ErrorIn" : VxPx(44).descr = "error inputs"
                VxPx(45).mnemo = "StateOut" : VxPx(45).descr = "state outputs"
                VxPx(46).mnemo = "ErrorOut" : VxPx(46).descr = "error outputs"
                ' All three SPCMD entries share the description "command", the same text as index
                ' 0. Only the mnemonics at 48, 49 and 50 set them apart.
                VxPx(48).mnemo = "DAC_SPCMD" : VxPx(48).descr = "command"
                VxPx(49).mnemo = "IOL_SPCMD" : VxPx(49).descr = "command"
                VxPx(50).mnemo = "RAM_SPCMD" : VxPx(50).descr = "command"
                ' The ISDU entries alternate between read and write, with read at the even indices
                ' 52 and 54 and write at the odd indices 53 and 55.
                VxPx(52).mnemo = "ISDU_Rindex" : VxPx(52).descr = "ISDU read  index"
                VxPx(53).mnemo = "ISDU_Windex" : VxPx(53).descr = "ISDU write index"
                VxPx(54).mnemo = "ISDU_Rint16" : VxPx(54).descr = "ISDU read  int16"
                VxPx(55).mnemo = "ISDU_Wint16" : VxPx(55).descr = "ISDU write int16"
                ' S00's description is in milliseconds (200 to 3000), while S01 and S02 below use
                ' counts of 1250 per 0.1 ms. The three S entries therefore do not share a unit.
                VxPx(57).mnemo = "S00" : VxPx(57).descr = "scale (200,...,3000ms)"
                ' 1250 counts equal 0.1 ms, so one count is 80 ns. A reading of 12500 is 1 ms, and
                ' 25000 is 2 ms.
                VxPx(58).mnemo = "S01" : VxPx(58).descr = "check 1 (1250 = 0.1ms)"
                VxPx(59).mnemo = "S02" : VxPx(59).descr = "check 2 (1250 = 0.1ms)"
                ' The IOL entries fill 60 to 65 without a gap. Indices 61 to 64 describe the error
                ' code, the error count, and the FID and setup of the last error.
                VxPx(60).mnemo = "IOL_wait" : VxPx(60).descr = "IOL wait counter"
                VxPx(61).mnemo = "IOL_err_code" : VxPx(61).descr = "IOL code of error"
                VxPx(62).mnemo = "IOL_err_cnt" : VxPx(62).descr = "IOL number of errors"
                VxPx(63).mnemo = "IOL_err_FID" : VxPx(63).descr = "IOL FID of last error"
                VxPx(64).mnemo = "IOL_err_setup" : VxPx(64).descr = "IOL setup of last error"
                VxPx(65).mnemo = "IOL_repeated" : VxPx(65).descr = "IOL max.cnt of repetitions"
                ' The Pv and Pz entries come in pairs with Pv first: 67/68 and 69/70, then Av_on
                ' alone at 71, then 72/73 through 78/79. As a result, Pv sits on odd indices
                ' before 71 and on even indices after it.
                VxPx(67).mnemo = "Pv_wait" : VxPx(67).descr = "Pv wait time"
                VxPx(68).mnemo = "Pz_wait" : VxPx(68).descr = "Pz wait time"
                VxPx(69).mnemo = "Pv_wcnt" : VxPx(69).descr = "Pv counter for wait"
                VxPx(70).mnemo = "Pz_wcnt" : VxPx(70).descr = "Pz counter for wait"
                VxPx(71).mnemo = "Av_on" : VxPx(71).descr = "Av power-on time"
                VxPx(72).mnemo = "Pv_time" : VxPx(72).descr = "Pv record time"
                VxPx(73).mnemo = "Pz_time" : VxPx(73).descr = "Pz record time"
                VxPx(74).mnemo = "Pv_cnt" : VxPx(74).descr = "Pv record counter"
                VxPx(75).mnemo = "Pz_cnt" : VxPx(75).descr = "Pz record counter"
                VxPx(76).mnemo = "Pv_onCnt" : VxPx(76).descr = "Pv valve on counter"
                VxPx(77).mnemo = "Pz_onCnt" : VxPx(77).descr = "Pz valve on counter"
                VxPx(78).mnemo = "Pv_setCnt" : VxPx(78).descr = "Pv set on counter"
                ' Pz_setCnt at 79 is the highest index any branch of this method writes.
                VxPx(79).mnemo = "Pz_setCnt" : VxPx(79).descr = "Pz set on counter"

            ' Type 11 writes 0 to 9, 11 to 27, 29 to 32 and 34 to 36, so its highest index is 36.
            ' Besides 10 and 28 it also skips 33, and those indices keep their earlier labels.
            Case 11     'PAF (30. version) & PAM+ME power
                VxPx(0).mnemo = "M_command" : VxPx(0).descr = "command"
                VxPx(1).mnemo = "return_1" : VxPx(1).descr = "set / return  1"
                VxPx(2).mnemo = "return_2" : VxPx(2).descr = "set / return  2"
                VxPx(3).mnemo = "return_3" : VxPx(3).descr = "set / return  3"
                VxPx(4).mnemo = "return_4" : VxPx(4).descr = "set / return  4"
                VxPx(5).mnemo = "return_5" : VxPx(5).descr = "set / return  5"
                VxPx(6).mnemo = "return_6" : VxPx(6).descr = "set / return  6"
                VxPx(7).mnemo = "return_7" : VxPx(7).descr = "set / return  7"
                VxPx(8).mnemo = "return_8" : VxPx(8).descr = "set / return  8"
                VxPx(9).mnemo = "return_9" : VxPx(9).descr = "set / return  9"
                VxPx(11).mnemo = "ssw" : VxPx(11).descr = "sync-status"
                VxPx(12).mnemo = "sync" : VxPx(12).descr = "send-status (ssw=sync)"
                VxPx(13).mnemo = "ct1" : VxPx(13).descr = "can start-delay"
                VxPx(14).mnemo = "start_dly" : VxPx(14).descr = "start delay counter"
                VxPx(15).mnemo = "cnt_psw_0" : VxPx(15).descr = "counter for psw0"
                VxPx(16).mnemo = "cnt_psw_1" : VxPx(16).descr = "counter for psw1"
                VxPx(17).mnemo = "cnt_psw_2" : VxPx(17).descr = "counter for psw2"
                VxPx(18).mnemo = "cnt_psw_3" : VxPx(18).descr = "counter for psw3"
                VxPx(19).mnemo = "cnt_psw_4" : VxPx(19).descr = "counter for psw4"
                VxPx(20).mnemo = "cnt_psw_5" : VxPx(20).descr = "counter for psw5"
                VxPx(21).mnemo = "cnt_psw_6" : VxPx(21).descr = "counter for psw6"
                VxPx(22).mnemo = "cnt_psw_7" : VxPx(22).descr = "counter for psw7"
                VxPx(23).mnemo = "can_cnt_error" : VxPx(23).descr = "counter for can-errors"
                VxPx(24).mnemo = "slot_step" : VxPx(24).descr = "slot width (2ms)"
                VxPx(25).mnemo = "slot_total" : VxPx(25).descr = "slot number total"
                VxPx(26).mnemo = "slot_before" : VxPx(26).descr = "slot number before me"
                VxPx(27).mnemo = "slot_valid" : VxPx(27).descr = "slot numbers are valid"
                ' Indices 29 to 32 hold the same four state and error words as indices 43 to 46 of
                ' type 10. Code that reads them by number has to know which type is installed.
                VxPx(29).mnemo = "StateIn" : VxPx(29).descr = "state inputs"
                VxPx(30).mnemo = "ErrorIn" : VxPx(30).descr = "error inputs"
                VxPx(31).mnemo = "StateOut" : VxPx(31).descr = "state outputs"
                VxPx(32).mnemo = "ErrorOut" : VxPx(32).descr = "error outputs"
                ' VMON_raw at 34 is the only raw reading that type 11 labels. Index 33 before it
                ' is left unwritten.
                VxPx(34).mnemo = "VMON_raw" : VxPx(34).descr = "VMON reference raw"
                ' This counts 2 ms ticks, so a count of 50 is 100 ms.
                VxPx(35).mnemo = "tdX_cnt" : VxPx(35).descr = "ign. delay cnt [2ms]"
                ' wait_cnt uses the same 2 ms tick as tdX_cnt above, so the two counts compare
                ' directly; a count of 25 in either is 50 ms.
                VxPx(36).mnemo = "wait_cnt" : VxPx(36).descr = "wait counter [2ms]"

            ' Type 5 writes 0 to 9, 11 to 30, 36 to 39, 41 and 42, so its highest index is 42.
            ' Indices 10, 31 to 35 and 40 are skipped and keep their earlier labels.
            Case 5     'PAM+extern (old version)
                VxPx(0).mnemo = "M_command" : VxPx(0).descr = "command"
                VxPx(1).mnemo = "return_1" : VxPx(1).descr = "set / return  1"
                VxPx(2).mnemo = "return_2" : VxPx(2).descr = "set / return  2"
                VxPx(3).mnemo = "return_3" : VxPx(3).descr = "set / return  3"
                VxPx(4).mnemo = "return_4" : VxPx(4).descr = "set / return  4"
                VxPx(5).mnemo = "return_5" : VxPx(5).descr = "set / return  5"
                VxPx(6).mnemo = "return_6" : VxPx(6).descr = "set / return  6"
                VxPx(7).mnemo = "return_7" : VxPx(7).descr = "set / return  7"
                VxPx(8).mnemo = "return_8" : VxPx(8).descr = "set / return  8"
                VxPx(9).mnemo = "return_9" : VxPx(9).descr = "set / return  9"
                VxPx(11).mnemo = "ssw" : VxPx(11).descr = "sync-status"
                VxPx(12).mnemo = "sync" : VxPx(12).descr = "send-status (ssw=sync)"
                VxPx(13).mnemo = "ct1" : VxPx(13).descr = "can start-delay"
                VxPx(14).mnemo = "start_dly" : VxPx(14).descr = "start delay counter"
                VxPx(15).mnemo = "cnt_psw_0" : VxPx(15).descr = "counter for psw0"
                VxPx(16).mnemo = "cnt_psw_1" : VxPx(16).descr = "counter for psw1"
                VxPx(17).mnemo = "cnt_psw_2" : VxPx(17).descr = "counter for psw2"
                VxPx(18).mnemo = "cnt_psw_3" : VxPx(18).descr = "counter for psw3"
                VxPx(19).mnemo = "cnt_psw_4" : VxPx(19).descr = "counter for psw4"
                VxPx(20).mnemo = "cnt_psw_5" : VxPx(20).descr = "counter for psw5"
                VxPx(21).mnemo = "cnt_psw_6" : VxPx(21).descr = "counter for psw6"
                VxPx(22).mnemo = "cnt_psw_7" : VxPx(22).descr = "counter for psw7"
                VxPx(23).mnemo = "can_cnt_error" : VxPx(23).descr = "counter for can-errors"
                VxPx(24).mnemo = "slot_step" : VxPx(24).descr = "slot width (2ms)"
                VxPx(25).mnemo = "slot_total" : VxPx(25).descr = "slot number total"
                VxPx(26).mnemo = "slot_before" : VxPx(26).descr = "slot number before me"
                VxPx(27).mnemo = "slot_valid" : VxPx(27).descr = "slot numbers are valid"
                VxPx(28).mnemo = "heartbeat" : VxPx(28).descr = "heartbeat 0=off"
                ' Indices 29 and 30 have the same description, so only the mnemonic tells the tube
                ' counter from the base counter.
                VxPx(29).mnemo = "cnt_tube" : VxPx(29).descr = "pwm- & PID-counter"
                VxPx(30).mnemo = "cnt_base" : VxPx(30).descr = "pwm- & PID-counter"
                ' The tube readings T1 and T2 sit at 36 and 37 and the base readings B1 and B2 at
                ' 38 and 39. This is the same tube-then-base order as cnt_tube and cnt_base at 29
                ' and 30.
                VxPx(36).mnemo = "T1_CS_raw" : VxPx(36).descr = "tube 1  raw data"
                VxPx(37).mnemo = "T2_CS_raw" : VxPx(37).descr = "tube 2  raw data"
                VxPx(38).mnemo = "B1_CS_raw" : VxPx(38).descr = "base 1  raw data"
                VxPx(39).mnemo = "B2_CS_raw" : VxPx(39).descr = "base 2  raw data"

                ' Here P1_raw and P2_raw are at 41 and 42, nine places above where type 2 puts
                ' them (32 and 33). Index 40 between the two groups is unwritten.
                VxPx(41).mnemo = "P1_raw" : VxPx(41).descr = "P1  raw data"
                VxPx(42).mnemo = "P2_raw" : VxPx(42).descr = "P2  raw data"

            ' Types 6, 16, 17 and 18 write nothing. Like any unlisted value, such as 8 or 12, they
            ' leave the table exactly as it was.
            Case 6     'Ident
            ' This Select has no Case Else, so these listed values and any unmatched value behave
            ' alike: each returns without touching VxPx.
            Case 16    'Peltier
            Case 17    'pH
            Case 18    'RS232
        End Select

    End Sub

End Module
