Option Strict Off
Option Explicit On

Partial Module C_GEN

    '-------- MTC class ---------

    '-------- end of MTC class ---------

    '  Public's of whole class

    Public Enum UI
        ''' <summary>
        ''' PANEL_summary is the base that every TXT member adds to. Its value is 0, so each TXT
        ''' value equals its masked code. The sub subtracts PANEL_summary again, which makes the
        ''' slot equal to the masked code, whatever base is chosen.
        ''' </summary>
        PANEL_summary = 0
        ''' <summary>
        ''' Each member has an explicit value, so the order of members here has no effect on their
        ''' numbers. And keeps only the bits set in Mask_Ptr. For example, if FUN_txstatus And
        ''' Mask_Ptr gave 3, TXT_txstatus would be 0 + 3 = 3 and the sub would fill slot 3. Enum
        ''' initializers must be constant expressions, so both operands must be constants.
        ''' </summary>
        TXT_txstatus = PANEL_summary + (FUN_txstatus And Mask_Ptr)
        ''' <summary>
        ''' Visual Basic lets two enum members share a value without error. If two codes agree in
        ''' the bits kept by Mask_Ptr, both TXT members get the same number and nothing here reports
        ''' it.
        ''' </summary>
        TXT_mod_setup = PANEL_summary + (FUN_mod_setup And Mask_Ptr)
        TXT_last_error = PANEL_summary + (FUN_last_error And Mask_Ptr)
        TXT_is_reset = PANEL_summary + (FUN_is_reset And Mask_Ptr)
        TXT_default_para = PANEL_summary + (FUN_default_para And Mask_Ptr)
        TXT_ID_eeprom = PANEL_summary + (FUN_ID_eeprom And Mask_Ptr)
        TXT_flash_ID = PANEL_summary + (FUN_flash_ID And Mask_Ptr)
        TXT_flash_rev = PANEL_summary + (FUN_flash_rev And Mask_Ptr)
        TXT_cpu_date = PANEL_summary + (FUN_cpu_date And Mask_Ptr)
        ''' <summary>
        ''' The back sensor has six members, from gain to cal_B. Their numbers come from their
        ''' codes, not from standing next to each other in this list.
        ''' </summary>
        TXT_T_back_gain = PANEL_summary + (FUN_T_back_gain And Mask_Ptr)
        TXT_T_back_offset = PANEL_summary + (FUN_T_back_offset And Mask_Ptr)
        TXT_T_back_corr = PANEL_summary + (FUN_T_back_corr And Mask_Ptr)
        TXT_T_back_cali = PANEL_summary + (FUN_T_back_cali And Mask_Ptr)
        TXT_T_back_cal_A = PANEL_summary + (FUN_T_back_cal_A And Mask_Ptr)
        TXT_T_back_cal_B = PANEL_summary + (FUN_T_back_cal_B And Mask_Ptr)
        ''' <summary>
        ''' The front group repeats the back group's six suffixes. Keep the suffixes matched with
        ''' the FUN_ names, because the sub pairs them by name only.
        ''' </summary>
        TXT_T_front_gain = PANEL_summary + (FUN_T_front_gain And Mask_Ptr)
        TXT_T_front_offset = PANEL_summary + (FUN_T_front_offset And Mask_Ptr)
        TXT_T_front_corr = PANEL_summary + (FUN_T_front_corr And Mask_Ptr)
        TXT_T_front_cali = PANEL_summary + (FUN_T_front_cali And Mask_Ptr)
        TXT_T_front_cal_A = PANEL_summary + (FUN_T_front_cal_A And Mask_Ptr)
        TXT_T_front_cal_B = PANEL_summary + (FUN_T_front_cal_B And Mask_Ptr)
        TXT_T_base_gain = PANEL_summary + (FUN_T_base_gain And Mask_Ptr)
        TXT_T_base_offset = PANEL_summary + (FUN_T_base_offset And Mask_Ptr)
        TXT_T_base_corr = PANEL_summary + (FUN_T_base_corr And Mask_Ptr)
        TXT_T_base_cali = PANEL_summary + (FUN_T_base_cali And Mask_Ptr)
        TXT_T_base_cal_A = PANEL_summary + (FUN_T_base_cal_A And Mask_Ptr)
        TXT_T_base_cal_B = PANEL_summary + (FUN_T_base_cal_B And Mask_Ptr)
        ''' <summary>
        ''' The W, cP, cI and cD members for tube, base and heat form three groups of four.
        ''' </summary>
        TXT_W_tube = PANEL_summary + (FUN_W_tube And Mask_Ptr)
        TXT_cP_tube = PANEL_summary + (FUN_cP_tube And Mask_Ptr)
        TXT_cI_tube = PANEL_summary + (FUN_cI_tube And Mask_Ptr)
        TXT_cD_tube = PANEL_summary + (FUN_cD_tube And Mask_Ptr)
        TXT_W_base = PANEL_summary + (FUN_W_base And Mask_Ptr)
        TXT_cP_base = PANEL_summary + (FUN_cP_base And Mask_Ptr)
        TXT_cI_base = PANEL_summary + (FUN_cI_base And Mask_Ptr)
        TXT_cD_base = PANEL_summary + (FUN_cD_base And Mask_Ptr)
        TXT_pcb_rev = PANEL_summary + (FUN_pcb_rev And Mask_Ptr)
        TXT_pcb_nr = PANEL_summary + (FUN_pcb_nr And Mask_Ptr)
        TXT_P1_cali = PANEL_summary + (FUN_P1_cali And Mask_Ptr)
        TXT_P2_cali = PANEL_summary + (FUN_P2_cali And Mask_Ptr)
        TXT_P1_BS = PANEL_summary + (FUN_P1_BS And Mask_Ptr)
        TXT_P2_BS = PANEL_summary + (FUN_P2_BS And Mask_Ptr)
        TXT_P1_FS = PANEL_summary + (FUN_P1_FS And Mask_Ptr)
        TXT_P2_FS = PANEL_summary + (FUN_P2_FS And Mask_Ptr)
        ''' <summary>
        ''' TXT_cascade sits between the pressure members and the tube sensor group. Its slot still
        ''' comes only from its masked code.
        ''' </summary>
        TXT_cascade = PANEL_summary + (FUN_cascade And Mask_Ptr)
        TXT_T_tube_gain = PANEL_summary + (FUN_T_tube_gain And Mask_Ptr)
        TXT_T_tube_offset = PANEL_summary + (FUN_T_tube_offset And Mask_Ptr)
        TXT_T_tube_corr = PANEL_summary + (FUN_T_tube_corr And Mask_Ptr)
        TXT_T_tube_cali = PANEL_summary + (FUN_T_tube_cali And Mask_Ptr)
        TXT_T_tube_cal_A = PANEL_summary + (FUN_T_tube_cal_A And Mask_Ptr)
        TXT_T_tube_cal_B = PANEL_summary + (FUN_T_tube_cal_B And Mask_Ptr)
        ''' <summary>
        ''' T1 and T2 and B1 and B2 each have a gain member and a cali member. The sub's
        ''' descriptions name them tube 1, tube 2, base 1 and base 2.
        ''' </summary>
        TXT_T1_CS_gain = PANEL_summary + (FUN_T1_CS_gain And Mask_Ptr)
        TXT_T2_CS_gain = PANEL_summary + (FUN_T2_CS_gain And Mask_Ptr)
        TXT_B1_CS_gain = PANEL_summary + (FUN_B1_CS_gain And Mask_Ptr)
        TXT_B2_CS_gain = PANEL_summary + (FUN_B2_CS_gain And Mask_Ptr)
        TXT_T1_CS_cali = PANEL_summary + (FUN_T1_CS_cali And Mask_Ptr)
        TXT_T2_CS_cali = PANEL_summary + (FUN_T2_CS_cali And Mask_Ptr)
        TXT_B1_CS_cali = PANEL_summary + (FUN_B1_CS_cali And Mask_Ptr)
        TXT_B2_CS_cali = PANEL_summary + (FUN_B2_CS_cali And Mask_Ptr)
        TXT_P1_20mA = PANEL_summary + (FUN_P1_20mA And Mask_Ptr)
        TXT_P2_20mA = PANEL_summary + (FUN_P2_20mA And Mask_Ptr)
        TXT_dW_heat = PANEL_summary + (FUN_dW_heat And Mask_Ptr)
        TXT_cP_heat = PANEL_summary + (FUN_cP_heat And Mask_Ptr)
        TXT_cI_heat = PANEL_summary + (FUN_cI_heat And Mask_Ptr)
        TXT_cD_heat = PANEL_summary + (FUN_cD_heat And Mask_Ptr)
        TXT_T_limit = PANEL_summary + (FUN_T_limit And Mask_Ptr)
        TXT_T_safety = PANEL_summary + (FUN_T_safety And Mask_Ptr)
        TXT_T_U150 = PANEL_summary + (FUN_T_U150 And Mask_Ptr)
        ''' <summary>
        ''' This is the last member. A member appended after it with no initializer would take this
        ''' value plus one and would not follow any code, so give each new member the same masked
        ''' form.
        ''' </summary>
        TXT_T_U50 = PANEL_summary + (FUN_T_U50 And Mask_Ptr)
    End Enum


    ''' <summary>
    ''' Fills one table entry per parameter: its code, the mnemonic text and the description. An
    ''' entry's slot comes from its UI text box constant, not from where it sits in this sub, so
    ''' reordering the blocks moves nothing. If two blocks give the same slot, the later one
    ''' overwrites the earlier.
    ''' </summary>
    Sub MTC_Param_Assignments()
        ' The slot is the text box constant minus UI.PANEL_summary. A text box constant 5 above
        ' the panel constant fills slot 5. A new parameter needs its own UI constant, and the
        ' difference must stay inside the array bounds.
        With MTC_Param(UI.TXT_txstatus - UI.PANEL_summary)
            ' Marks the slot as filled. A slot that no block here reaches keeps whatever defined
            ' value it already held.
            .defined = True
            ' .FUN takes the UShort code from the constant block above, so changing a code there
            ' changes what this entry carries.
            .FUN = FUN_txstatus
            ' The mnemonic is a literal copy of the constant's name. Renaming a constant leaves
            ' this text unchanged, so both must be edited together.
            .ParMnemo = "FUN_txstatus"
            ' The description is free display text and need not repeat the mnemonic. Later entries
            ' show this, where cI_ appears as Tn and cD_ as Tv.
            .ParDescr = "status of module"
        End With
        ' The index in a With line is evaluated once, and the four assignments below it go to that
        ' one element. The TXT_ constant in the index and the FUN_ constant assigned must carry
        ' the same suffix. Otherwise a slot silently gets another parameter's code.
        With MTC_Param(UI.TXT_mod_setup - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_mod_setup
            .ParMnemo = "FUN_mod_setup"
            .ParDescr = "module is setup"
        End With
        With MTC_Param(UI.TXT_last_error - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_last_error
            .ParMnemo = "FUN_last_error"
            .ParDescr = "last serious error"
        End With

        ' The description gives the meaning of true only. It doesn't say what a false or other
        ' value means.
        With MTC_Param(UI.TXT_is_reset - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_is_reset
            .ParMnemo = "FUN_is_reset"
            .ParDescr = "true: software reset"
        End With

        With MTC_Param(UI.TXT_default_para - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_default_para
            .ParMnemo = "FUN_default_para"
            .ParDescr = "default parameters"
        End With

        ' The next three entries hold identity values: the ID in EEPROM, the flash identity and
        ' the flash revision. Each is filled the same way as the status entries.
        With MTC_Param(UI.TXT_ID_eeprom - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_ID_eeprom
            .ParMnemo = "FUN_ID_eeprom"
            .ParDescr = "ID stored in EEPROM"
        End With

        With MTC_Param(UI.TXT_flash_ID - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_flash_ID
            .ParMnemo = "FUN_flash_ID"
            .ParDescr = "flash identity (by firmware)"
        End With

        With MTC_Param(UI.TXT_flash_rev - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_flash_rev
            .ParMnemo = "FUN_flash_rev"
            .ParDescr = "flash revision (by firmware)"
        End With

        ' The description says this value is a calibration date. The entry stores only the code
        ' and texts, not the date's format.
        With MTC_Param(UI.TXT_cpu_date - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_cpu_date
            .ParMnemo = "FUN_cpu_date"
            .ParDescr = "CPU: date of calibration"
        End With


        ' This starts four sensor groups: back, front, base and tube. Each group has six entries
        ' with the suffixes gain, offset, corr, cali, cal_A and cal_B. Each description repeats
        ' the mnemonic in words, for example "T back gain" for FUN_T_back_gain.
        With MTC_Param(UI.TXT_T_back_gain - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_back_gain
            .ParMnemo = "FUN_T_back_gain"
            .ParDescr = "T back gain"
        End With


        With MTC_Param(UI.TXT_T_back_offset - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_back_offset
            .ParMnemo = "FUN_T_back_offset"
            .ParDescr = "T back offset"
        End With


        With MTC_Param(UI.TXT_T_back_corr - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_back_corr
            .ParMnemo = "FUN_T_back_corr"
            .ParDescr = "T back correction"
        End With


        With MTC_Param(UI.TXT_T_back_cali - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_back_cali
            .ParMnemo = "FUN_T_back_cali"
            .ParDescr = "T back calibrated"
        End With


        ' The cal_A and cal_B descriptions give only the letter. They say nothing of how A and B
        ' are used.
        With MTC_Param(UI.TXT_T_back_cal_A - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_back_cal_A
            .ParMnemo = "FUN_T_back_cal_A"
            .ParDescr = "T back cal A"
        End With


        With MTC_Param(UI.TXT_T_back_cal_B - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_back_cal_B
            .ParMnemo = "FUN_T_back_cal_B"
            .ParDescr = "T back cal B"
        End With

        ' The front group follows the back group's layout entry for entry. A change to one group's
        ' suffixes should be mirrored in the others to keep the pattern.
        With MTC_Param(UI.TXT_T_front_gain - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_front_gain
            .ParMnemo = "FUN_T_front_gain"
            .ParDescr = "T front gain"
        End With


        With MTC_Param(UI.TXT_T_front_offset - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_front_offset
            .ParMnemo = "FUN_T_front_offset"
            .ParDescr = "T front offset"
        End With


        With MTC_Param(UI.TXT_T_front_corr - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_front_corr
            .ParMnemo = "FUN_T_front_corr"
            .ParDescr = "T front correction"
        End With


        With MTC_Param(UI.TXT_T_front_cali - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_front_cali
            .ParMnemo = "FUN_T_front_cali"
            .ParDescr = "T front calibrated"
        End With


        With MTC_Param(UI.TXT_T_front_cal_A - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_front_cal_A
            .ParMnemo = "FUN_T_front_cal_A"
            .ParDescr = "T front cal A"
        End With


        With MTC_Param(UI.TXT_T_front_cal_B - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_front_cal_B
            .ParMnemo = "FUN_T_front_cal_B"
            .ParDescr = "T front cal B"
        End With

        ' The base sensor group is the third of the four six-entry sensor groups.
        With MTC_Param(UI.TXT_T_base_gain - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_base_gain
            .ParMnemo = "FUN_T_base_gain"
            .ParDescr = "T base gain"
        End With


        With MTC_Param(UI.TXT_T_base_offset - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_base_offset
            .ParMnemo = "FUN_T_base_offset"
            .ParDescr = "T base offset"
        End With


        With MTC_Param(UI.TXT_T_base_corr - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_base_corr
            .ParMnemo = "FUN_T_base_corr"
            .ParDescr = "T base correction"
        End With


        With MTC_Param(UI.TXT_T_base_cali - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_base_cali
            .ParMnemo = "FUN_T_base_cali"
            .ParDescr = "T base calibrated"
        End With


        With MTC_Param(UI.TXT_T_base_cal_A - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_base_cal_A
            .ParMnemo = "FUN_T_base_cal_A"
            .ParDescr = "T base cal A"
        End With


        With MTC_Param(UI.TXT_T_base_cal_B - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_base_cal_B
            .ParMnemo = "FUN_T_base_cal_B"
            .ParDescr = "T base cal B"
        End With


        ' The tube, base and heat groups each have four entries. In the descriptions cP carries
        ' [°C], while cI is shown as Tn and cD as Tv, both in seconds. W tube and W base carry no
        ' unit in their text.
        With MTC_Param(UI.TXT_W_tube - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_W_tube
            .ParMnemo = "FUN_W_tube"
            .ParDescr = "W tube"
        End With

        With MTC_Param(UI.TXT_cP_tube - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_cP_tube
            .ParMnemo = "FUN_cP_tube"
            ' The unit in brackets is part of the text shown for the value. The value itself
            ' carries no unit.
            .ParDescr = "cP tube [°C]"

        End With


        ' The mnemonic says cI and the description says Tn. A search of the descriptions for "cI"
        ' won't find this entry.
        With MTC_Param(UI.TXT_cI_tube - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_cI_tube
            .ParMnemo = "FUN_cI_tube"
            .ParDescr = "Tn tube [s]"
        End With


        ' cD appears in the description as Tv with unit [s]. This matches the base and heat
        ' groups.
        With MTC_Param(UI.TXT_cD_tube - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_cD_tube
            .ParMnemo = "FUN_cD_tube"
            .ParDescr = "Tv tube [s]"
        End With

        ' The base group repeats the tube group's four entries, with the same text pattern and
        ' units.
        With MTC_Param(UI.TXT_W_base - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_W_base
            .ParMnemo = "FUN_W_base"
            .ParDescr = "W base"
        End With


        With MTC_Param(UI.TXT_cP_base - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_cP_base
            .ParMnemo = "FUN_cP_base"
            .ParDescr = "cP base [°C]"
        End With


        With MTC_Param(UI.TXT_cI_base - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_cI_base
            .ParMnemo = "FUN_cI_base"
            .ParDescr = "Tn base [s]"
        End With


        With MTC_Param(UI.TXT_cD_base - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_cD_base
            .ParMnemo = "FUN_cD_base"
            .ParDescr = "Tv base [s]"
        End With

        ' The two pcb entries are a revision and a number, filled the same way as the identity
        ' entries.
        With MTC_Param(UI.TXT_pcb_rev - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_pcb_rev
            .ParMnemo = "FUN_pcb_rev"
            .ParDescr = "pcb revision"
        End With


        With MTC_Param(UI.TXT_pcb_nr - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_pcb_nr
            .ParMnemo = "FUN_pcb_nr"
            .ParDescr = "pcb number"
        End With

        ' P1 and P2 come in pairs: calibrated, begin scale and full scale here, and raw @ 20mA
        ' further down. The description text has two spaces before "calibrated".
        With MTC_Param(UI.TXT_P1_cali - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_P1_cali
            .ParMnemo = "FUN_P1_cali"
            .ParDescr = "P1  calibrated"
        End With


        With MTC_Param(UI.TXT_P2_cali - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_P2_cali
            .ParMnemo = "FUN_P2_cali"
            .ParDescr = "P2  calibrated"
        End With

        ' BS and FS give the two ends of each channel's scale, according to the descriptions.
        With MTC_Param(UI.TXT_P1_BS - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_P1_BS
            .ParMnemo = "FUN_P1_BS"
            .ParDescr = "P1 begin scale"
        End With


        With MTC_Param(UI.TXT_P2_BS - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_P2_BS
            .ParMnemo = "FUN_P2_BS"
            .ParDescr = "P2 begin scale"
        End With


        With MTC_Param(UI.TXT_P1_FS - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_P1_FS
            .ParMnemo = "FUN_P1_FS"
            .ParDescr = "P1 full scale"
        End With


        With MTC_Param(UI.TXT_P2_FS - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_P2_FS
            .ParMnemo = "FUN_P2_FS"
            .ParDescr = "P2 full scale"
        End With


        ' This is the only entry whose description lists allowed values.
        With MTC_Param(UI.TXT_cascade - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_cascade
            .ParMnemo = "FUN_cascade"
            ' The allowed values are stated only in the text. Nothing here checks what is written
            ' to the code.
            .ParDescr = "cascade (0=no, 1=yes)"
        End With

        ' The tube sensor group is filled after the cascade entry here. Where a block sits in the
        ' sub doesn't matter, because its slot comes from its constant.
        With MTC_Param(UI.TXT_T_tube_gain - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_tube_gain
            .ParMnemo = "FUN_T_tube_gain"
            .ParDescr = "T tube gain"
        End With


        With MTC_Param(UI.TXT_T_tube_offset - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_tube_offset
            .ParMnemo = "FUN_T_tube_offset"
            .ParDescr = "T tube offset"
        End With


        With MTC_Param(UI.TXT_T_tube_corr - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_tube_corr
            .ParMnemo = "FUN_T_tube_corr"
            .ParDescr = "T tube correction"
        End With


        With MTC_Param(UI.TXT_T_tube_cali - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_tube_cali
            .ParMnemo = "FUN_T_tube_cali"
            .ParDescr = "T tube calibrated"
        End With


        With MTC_Param(UI.TXT_T_tube_cal_A - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_tube_cal_A
            .ParMnemo = "FUN_T_tube_cal_A"
            .ParDescr = "T tube cal A"
        End With


        With MTC_Param(UI.TXT_T_tube_cal_B - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_tube_cal_B
            .ParMnemo = "FUN_T_tube_cal_B"
            .ParDescr = "T tube cal B"
        End With


        ' The mnemonics say T1, T2, B1 and B2, while the descriptions say tube 1, tube 2, base 1
        ' and base 2. Here the T in T1 stands for tube, unlike the T_ prefix of the sensor groups.
        With MTC_Param(UI.TXT_T1_CS_gain - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T1_CS_gain
            .ParMnemo = "FUN_T1_CS_gain"
            .ParDescr = "tube 1 gain"
        End With


        With MTC_Param(UI.TXT_T2_CS_gain - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T2_CS_gain
            .ParMnemo = "FUN_T2_CS_gain"
            .ParDescr = "tube 2 gain"
        End With

        ' The base gain pair follows the tube gain pair. The matching cali entries come next in
        ' the same order.
        With MTC_Param(UI.TXT_B1_CS_gain - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_B1_CS_gain
            .ParMnemo = "FUN_B1_CS_gain"
            .ParDescr = "base 1 gain"
        End With


        With MTC_Param(UI.TXT_B2_CS_gain - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_B2_CS_gain
            .ParMnemo = "FUN_B2_CS_gain"
            .ParDescr = "base 2 gain"
        End With

        ' These four cali entries mirror the four gain entries above, in the order tube 1, tube 2,
        ' base 1, base 2.
        With MTC_Param(UI.TXT_T1_CS_cali - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T1_CS_cali
            .ParMnemo = "FUN_T1_CS_cali"
            .ParDescr = "tube 1 calibrated"
        End With


        With MTC_Param(UI.TXT_T2_CS_cali - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T2_CS_cali
            .ParMnemo = "FUN_T2_CS_cali"
            .ParDescr = "tube 2 calibrated"
        End With


        With MTC_Param(UI.TXT_B1_CS_cali - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_B1_CS_cali
            .ParMnemo = "FUN_B1_CS_cali"
            .ParDescr = "base 1 calibrated"
        End With


        With MTC_Param(UI.TXT_B2_CS_cali - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_B2_CS_cali
            .ParMnemo = "FUN_B2_CS_cali"
            .ParDescr = "base 2 calibrated"
        End With

        ' P1 and P2 each get a raw 20 mA entry. This completes the pressure pairs begun with cali,
        ' BS and FS.
        With MTC_Param(UI.TXT_P1_20mA - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_P1_20mA
            .ParMnemo = "FUN_P1_20mA"
            ' Raw reading at 20 mA, next to the BS and FS scale values above. The text doesn't say
            ' how the three are combined.
            .ParDescr = "P1 raw @ 20mA"
        End With


        With MTC_Param(UI.TXT_P2_20mA - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_P2_20mA
            .ParMnemo = "FUN_P2_20mA"
            .ParDescr = "P2 raw @ 20mA"
        End With


        ' The heat group's first mnemonic uses dW where the tube and base groups use W. Unlike W
        ' tube and W base, its description carries [°C].
        With MTC_Param(UI.TXT_dW_heat - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_dW_heat
            .ParMnemo = "FUN_dW_heat"
            .ParDescr = "dW heat [°C]"
        End With

        ' The heat group has the same cP, Tn and Tv text and units as the tube and base groups.
        With MTC_Param(UI.TXT_cP_heat - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_cP_heat
            .ParMnemo = "FUN_cP_heat"
            .ParDescr = "cP heat [°C]"
        End With


        With MTC_Param(UI.TXT_cI_heat - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_cI_heat
            .ParMnemo = "FUN_cI_heat"
            .ParDescr = "Tn heat [s]"
        End With


        With MTC_Param(UI.TXT_cD_heat - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_cD_heat
            .ParMnemo = "FUN_cD_heat"
            .ParDescr = "Tv heat [s]"
        End With


        ' T_limit's description states a rule, not a name. It is the only description that refers
        ' to a second parameter.
        With MTC_Param(UI.TXT_T_limit - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_limit
            .ParMnemo = "FUN_T_limit"
            ' The rule W_heat < T_limit appears only in this description. This table does not
            ' enforce it.
            .ParDescr = "W_heat < T_limit"
        End With


        ' The description names this a safety limit but gives no unit. T_limit's description also
        ' gives no unit.
        With MTC_Param(UI.TXT_T_safety - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_safety
            .ParMnemo = "FUN_T_safety"
            .ParDescr = "safety limit"
        End With


        With MTC_Param(UI.TXT_T_U150 - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_U150
            .ParMnemo = "FUN_T_U150"
            ' The two heating entries differ only in the set point named in the text (150 °C and
            ' 50 °C). The space in "W= 50°C" lines the two texts up.
            .ParDescr = "heating @ W=150°C"
        End With


        ' This is the last With block. The count set after it must match the number of blocks in
        ' this sub, so adding an entry after this one means updating the count too.
        With MTC_Param(UI.TXT_T_U50 - UI.PANEL_summary)
            .defined = True
            .FUN = FUN_T_U50
            .ParMnemo = "FUN_T_U50"
            .ParDescr = "heating @ W= 50°C"
        End With

        ' 68 is the number of With blocks above. It isn't computed, so adding or removing an entry
        ' means changing it by hand. Until this sub runs, the module-level Integer reads 0.
        MTC_Param_max = 68

    End Sub

End Module
