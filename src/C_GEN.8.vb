Partial Module C_GEN


''' <summary>
''' Fills the 22 defined KXW entries at their code-derived indexes. Slots that are not written here
''' are never touched, and this routine does not clear anything. Calling it on an array that was
''' used before therefore keeps whatever those slots already held.
''' </summary>
Public Sub KXW_Param_Assignments()
    ' The entries from 30 to 57 are identical in both tables, in index, code, mnemonic and
    ' description. Keep the two copies in step.
    KXW_Param(30).defined = True
    KXW_Param(30).FUN = FUN_txstatus
    ' ParMnemo repeats the constant's name as text, so renaming a constant means editing this
    ' string by hand.
    KXW_Param(30).ParMnemo = "FUN_txstatus"
    KXW_Param(30).ParDescr = "status of module"
    KXW_Param(32).defined = True
    KXW_Param(32).FUN = FUN_mod_setup
    KXW_Param(32).ParMnemo = "FUN_mod_setup"
    KXW_Param(32).ParDescr = "module is setup"
    KXW_Param(33).defined = True
    KXW_Param(33).FUN = FUN_last_error
    KXW_Param(33).ParMnemo = "FUN_last_error"
    KXW_Param(33).ParDescr = "last serious error"
    KXW_Param(34).defined = True
    KXW_Param(34).FUN = FUN_is_reset
    KXW_Param(34).ParMnemo = "FUN_is_reset"
    KXW_Param(34).ParDescr = "true: software reset"
    KXW_Param(38).defined = True
    KXW_Param(38).FUN = FUN_default_para
    KXW_Param(38).ParMnemo = "FUN_default_para"
    KXW_Param(38).ParDescr = "default parameters"
    KXW_Param(40).defined = True
    KXW_Param(40).FUN = FUN_ID_eeprom
    KXW_Param(40).ParMnemo = "FUN_ID_eeprom"
    KXW_Param(40).ParDescr = "ID stored in EEPROM"
    KXW_Param(42).defined = True
    KXW_Param(42).FUN = FUN_flash_ID
    KXW_Param(42).ParMnemo = "FUN_flash_ID"
    KXW_Param(42).ParDescr = "flash identity (by firmware)"
    KXW_Param(43).defined = True
    KXW_Param(43).FUN = FUN_flash_rev
    KXW_Param(43).ParMnemo = "FUN_flash_rev"
    KXW_Param(43).ParDescr = "flash revision (by firmware)"
    KXW_Param(57).defined = True
    KXW_Param(57).FUN = FUN_cpu_date
    KXW_Param(57).ParMnemo = "FUN_cpu_date"
    KXW_Param(57).ParDescr = "CPU: date of calibration"
    KXW_Param(598).defined = True
    KXW_Param(598).FUN = FUN_pcb_rev
    KXW_Param(598).ParMnemo = "FUN_pcb_rev"
    KXW_Param(598).ParDescr = "pcb revision"
    KXW_Param(599).defined = True
    KXW_Param(599).FUN = FUN_pcb_nr
    KXW_Param(599).ParMnemo = "FUN_pcb_nr"
    KXW_Param(599).ParDescr = "pcb number"
    ' Index 1443 matches 5539 = &H15A3. The three VMON entries sit at 1443, 1444 and 1445 even
    ' though their top nibbles differ (1, 4 and 4).
    KXW_Param(1443).defined = True
    KXW_Param(1443).FUN = FUN_VMON_cali
    KXW_Param(1443).ParMnemo = "FUN_VMON_cali"
    KXW_Param(1443).ParDescr = "VMON calibrated"
    KXW_Param(1444).defined = True
    KXW_Param(1444).FUN = FUN_VMON_gain
    KXW_Param(1444).ParMnemo = "FUN_VMON_gain"
    KXW_Param(1444).ParDescr = "VMON gain"
    KXW_Param(1445).defined = True
    KXW_Param(1445).FUN = FUN_VMON_ctrl
    KXW_Param(1445).ParMnemo = "FUN_VMON_ctrl"
    KXW_Param(1445).ParDescr = "VMON ctrl"
    KXW_Param(1446).defined = True
    KXW_Param(1446).FUN = FUN_K321_serial
    KXW_Param(1446).ParMnemo = "FUN_K321_serial"
    KXW_Param(1446).ParDescr = "K321 serial no"
    KXW_Param(1447).defined = True
    KXW_Param(1447).FUN = FUN_K321_unit
    KXW_Param(1447).ParMnemo = "FUN_K321_unit"
    KXW_Param(1447).ParDescr = "K321 unit no"
    KXW_Param(1448).defined = True
    KXW_Param(1448).FUN = FUN_K321_setup_date
    KXW_Param(1448).ParMnemo = "FUN_K321_setup_date"
    KXW_Param(1448).ParDescr = "K321 setup date"
    KXW_Param(1449).defined = True
    KXW_Param(1449).FUN = FUN_K321_setup_name
    KXW_Param(1449).ParMnemo = "FUN_K321_setup_name"
    KXW_Param(1449).ParDescr = "K321 setup name"
    KXW_Param(1450).defined = True
    KXW_Param(1450).FUN = FUN_K321_cali_date
    KXW_Param(1450).ParMnemo = "FUN_K321_cali_date"
    KXW_Param(1450).ParDescr = "K321 calibration date"
    KXW_Param(1451).defined = True
    KXW_Param(1451).FUN = FUN_K321_cali_name
    KXW_Param(1451).ParMnemo = "FUN_K321_cali_name"
    KXW_Param(1451).ParDescr = "K321 calibration name"
    KXW_Param(1452).defined = True
    KXW_Param(1452).FUN = FUN_tdX_set
    KXW_Param(1452).ParMnemo = "FUN_tdX_set"
    ' The value is counted in steps of 2 ms, according to the unit in the description.
    KXW_Param(1452).ParDescr = "ign. delay set [2ms]"
    KXW_Param(1453).defined = True
    KXW_Param(1453).FUN = FUN_fail_set
    KXW_Param(1453).ParMnemo = "FUN_fail_set"
    KXW_Param(1453).ParDescr = "discharge time set [2ms]"
    ' This is the count of entries set above: 9 shared low entries, 2 pcb entries and 11 from 1443
    ' to 1453, which makes 22. Update it whenever an entry is added or removed.
    KXW_Param_max = 22
End Sub

''' <summary>
''' Fills the 62 defined MMC entries at their code-derived indexes. As with the KXW routine, slots
''' that are not written here keep their previous contents.
''' </summary>
Public Sub MMC_Param_Assignments()
    MMC_Param(30).defined = True
    MMC_Param(30).FUN = FUN_txstatus
    MMC_Param(30).ParMnemo = "FUN_txstatus"
    MMC_Param(30).ParDescr = "status of module"
    MMC_Param(32).defined = True
    MMC_Param(32).FUN = FUN_mod_setup
    MMC_Param(32).ParMnemo = "FUN_mod_setup"
    MMC_Param(32).ParDescr = "module is setup"
    MMC_Param(33).defined = True
    MMC_Param(33).FUN = FUN_last_error
    MMC_Param(33).ParMnemo = "FUN_last_error"
    MMC_Param(33).ParDescr = "last serious error"
    MMC_Param(34).defined = True
    MMC_Param(34).FUN = FUN_is_reset
    MMC_Param(34).ParMnemo = "FUN_is_reset"
    MMC_Param(34).ParDescr = "true: software reset"
    MMC_Param(38).defined = True
    MMC_Param(38).FUN = FUN_default_para
    MMC_Param(38).ParMnemo = "FUN_default_para"
    MMC_Param(38).ParDescr = "default parameters"
    MMC_Param(40).defined = True
    MMC_Param(40).FUN = FUN_ID_eeprom
    MMC_Param(40).ParMnemo = "FUN_ID_eeprom"
    MMC_Param(40).ParDescr = "ID stored in EEPROM"
    MMC_Param(42).defined = True
    MMC_Param(42).FUN = FUN_flash_ID
    MMC_Param(42).ParMnemo = "FUN_flash_ID"
    MMC_Param(42).ParDescr = "flash identity (by firmware)"
    MMC_Param(43).defined = True
    MMC_Param(43).FUN = FUN_flash_rev
    MMC_Param(43).ParMnemo = "FUN_flash_rev"
    MMC_Param(43).ParDescr = "flash revision (by firmware)"
    MMC_Param(57).defined = True
    MMC_Param(57).FUN = FUN_cpu_date
    MMC_Param(57).ParMnemo = "FUN_cpu_date"
    MMC_Param(57).ParDescr = "CPU: date of calibration"
    MMC_Param(280).defined = True
    MMC_Param(280).FUN = FUN_MIKE_serial
    MMC_Param(280).ParMnemo = "FUN_MIKE_serial"
    MMC_Param(280).ParDescr = "MIKE serial no"
    MMC_Param(281).defined = True
    MMC_Param(281).FUN = FUN_MIKE_unit
    MMC_Param(281).ParMnemo = "FUN_MIKE_unit"
    MMC_Param(281).ParDescr = "MIKE unit no"
    MMC_Param(282).defined = True
    MMC_Param(282).FUN = FUN_MIKE_setup_date
    MMC_Param(282).ParMnemo = "FUN_MIKE_setup_date"
    MMC_Param(282).ParDescr = "MIKE setup date"
    MMC_Param(283).defined = True
    MMC_Param(283).FUN = FUN_MIKE_setup_name
    MMC_Param(283).ParMnemo = "FUN_MIKE_setup_name"
    MMC_Param(283).ParDescr = "MIKE setup name"
    MMC_Param(284).defined = True
    MMC_Param(284).FUN = FUN_MIKE_cali_date
    MMC_Param(284).ParMnemo = "FUN_MIKE_cali_date"
    MMC_Param(284).ParDescr = "MIKE calibration date"
    MMC_Param(285).defined = True
    MMC_Param(285).FUN = FUN_MIKE_cali_name
    MMC_Param(285).ParMnemo = "FUN_MIKE_cali_name"
    MMC_Param(285).ParDescr = "MIKE calibration name"
    MMC_Param(291).defined = True
    MMC_Param(291).FUN = FUN_Iload_gain
    MMC_Param(291).ParMnemo = "FUN_Iload_gain"
    ' The extra spaces in these descriptions are part of the text. Keep them if the labels need to
    ' stay aligned with the "24V-HV  " entries.
    MMC_Param(291).ParDescr = "Iload   gain"
    MMC_Param(294).defined = True
    MMC_Param(294).FUN = FUN_U24S_gain
    MMC_Param(294).ParMnemo = "FUN_U24S_gain"
    MMC_Param(294).ParDescr = "24V-HV  gain"
    MMC_Param(295).defined = True
    MMC_Param(295).FUN = FUN_Iload_cali
    MMC_Param(295).ParMnemo = "FUN_Iload_cali"
    MMC_Param(295).ParDescr = "Iload   calibrated"
    MMC_Param(298).defined = True
    MMC_Param(298).FUN = FUN_U24S_cali
    MMC_Param(298).ParMnemo = "FUN_U24S_cali"
    MMC_Param(298).ParDescr = "24V-HV  calibrated"
    MMC_Param(320).defined = True
    MMC_Param(320).FUN = FUN_MP10
    MMC_Param(320).ParMnemo = "FUN_MP10"
    MMC_Param(320).ParDescr = "tv: default"
    MMC_Param(321).defined = True
    MMC_Param(321).FUN = FUN_MP11
    MMC_Param(321).ParMnemo = "FUN_MP11"
    MMC_Param(321).ParDescr = "t1: safety - charge"
    MMC_Param(322).defined = True
    MMC_Param(322).FUN = FUN_MP12
    MMC_Param(322).ParMnemo = "FUN_MP12"
    MMC_Param(322).ParDescr = "t2: inlet  hold"
    MMC_Param(323).defined = True
    MMC_Param(323).FUN = FUN_MP13
    MMC_Param(323).ParMnemo = "FUN_MP13"
    MMC_Param(323).ParDescr = "t3: inlet  - outlet"
    MMC_Param(324).defined = True
    MMC_Param(324).FUN = FUN_MP14
    MMC_Param(324).ParMnemo = "FUN_MP14"
    MMC_Param(324).ParDescr = "t4: outlet hold"
    MMC_Param(325).defined = True
    MMC_Param(325).FUN = FUN_MP15
    MMC_Param(325).ParMnemo = "FUN_MP15"
    MMC_Param(325).ParDescr = "t5: flush"
    MMC_Param(326).defined = True
    MMC_Param(326).FUN = FUN_MP16
    MMC_Param(326).ParMnemo = "FUN_MP16"
    MMC_Param(326).ParDescr = "t6: tv - LE-switch"
    MMC_Param(327).defined = True
    MMC_Param(327).FUN = FUN_MP17
    MMC_Param(327).ParMnemo = "FUN_MP17"
    MMC_Param(327).ParDescr = "t7: tv - ME"
    MMC_Param(328).defined = True
    MMC_Param(328).FUN = FUN_MP18
    MMC_Param(328).ParMnemo = "FUN_MP18"
    MMC_Param(328).ParDescr = "t8: charge hold"
    MMC_Param(329).defined = True
    MMC_Param(329).FUN = FUN_MP20
    MMC_Param(329).ParMnemo = "FUN_MP20"
    ' The ME-cycle and HV15KV entries are flags, where 0 means no and 1 means yes. They are
    ' grouped in pairs for 1mJ, 3mJ and 10mJ.
    MMC_Param(329).ParDescr = "1mJ:  ME-cycle: 0=no,1=yes"
    MMC_Param(330).defined = True
    MMC_Param(330).FUN = FUN_MP21
    MMC_Param(330).ParMnemo = "FUN_MP21"
    MMC_Param(330).ParDescr = "1mJ:  HV15KV  : 0=no,1=yes"
    MMC_Param(331).defined = True
    MMC_Param(331).FUN = FUN_MP23
    MMC_Param(331).ParMnemo = "FUN_MP23"
    MMC_Param(331).ParDescr = "3mJ:  ME-cycle: 0=no,1=yes"
    MMC_Param(332).defined = True
    MMC_Param(332).FUN = FUN_MP24
    MMC_Param(332).ParMnemo = "FUN_MP24"
    MMC_Param(332).ParDescr = "3mJ:  HV15KV  : 0=no,1=yes"
    MMC_Param(333).defined = True
    MMC_Param(333).FUN = FUN_MP26
    MMC_Param(333).ParMnemo = "FUN_MP26"
    MMC_Param(333).ParDescr = "10mJ: ME-cycle: 0=no,1=yes"
    MMC_Param(334).defined = True
    MMC_Param(334).FUN = FUN_MP27
    MMC_Param(334).ParMnemo = "FUN_MP27"
    MMC_Param(334).ParDescr = "10mJ: HV15KV  : 0=no,1=yes"
    MMC_Param(338).defined = True
    MMC_Param(338).FUN = FUN_no_cyl_check
    MMC_Param(338).ParMnemo = "FUN_no_cyl_check"
    MMC_Param(338).ParDescr = "no check of cylinders"
    MMC_Param(339).defined = True
    MMC_Param(339).FUN = FUN_spark_sim
    MMC_Param(339).ParMnemo = "FUN_spark_sim"
    MMC_Param(339).ParDescr = "spark simulated"
    ' Imax appears twice, once as a raw value at 342 and once in mA at 343. The typical-current
    ' entries continue without a gap from 344 to 361.
    MMC_Param(342).defined = True
    MMC_Param(342).FUN = FUN_Imax_raw
    MMC_Param(342).ParMnemo = "FUN_Imax_raw"
    MMC_Param(342).ParDescr = "Iload maximum [raw]"
    MMC_Param(343).defined = True
    MMC_Param(343).FUN = FUN_Imax_mA
    MMC_Param(343).ParMnemo = "FUN_Imax_mA"
    MMC_Param(343).ParDescr = "Iload maximum [mA]"
    MMC_Param(344).defined = True
    MMC_Param(344).FUN = FUN_typ_1J
    MMC_Param(344).ParMnemo = "FUN_typ_1J"
    MMC_Param(344).ParDescr = "I typical of 1J"
    MMC_Param(345).defined = True
    MMC_Param(345).FUN = FUN_typ_300M
    MMC_Param(345).ParMnemo = "FUN_typ_300M"
    MMC_Param(345).ParDescr = "I typical of 300M"
    MMC_Param(346).defined = True
    MMC_Param(346).FUN = FUN_typ_100M
    MMC_Param(346).ParMnemo = "FUN_typ_100M"
    MMC_Param(346).ParDescr = "I typical of 100M"
    MMC_Param(347).defined = True
    MMC_Param(347).FUN = FUN_typ_30M
    MMC_Param(347).ParMnemo = "FUN_typ_30M"
    MMC_Param(347).ParDescr = "I typical of 30M"
    MMC_Param(348).defined = True
    MMC_Param(348).FUN = FUN_typ_10M
    MMC_Param(348).ParMnemo = "FUN_typ_10M"
    MMC_Param(348).ParDescr = "I typical of 10M"
    MMC_Param(349).defined = True
    MMC_Param(349).FUN = FUN_typ_3M
    MMC_Param(349).ParMnemo = "FUN_typ_3M"
    MMC_Param(349).ParDescr = "I typical of 3M"
    MMC_Param(350).defined = True
    MMC_Param(350).FUN = FUN_typ_HESW
    MMC_Param(350).ParMnemo = "FUN_typ_HESW"
    MMC_Param(350).ParDescr = "I typical of HESW"
    MMC_Param(351).defined = True
    MMC_Param(351).FUN = FUN_typ_IND
    MMC_Param(351).ParMnemo = "FUN_typ_IND"
    MMC_Param(351).ParDescr = "I typical of IND"
    MMC_Param(352).defined = True
    MMC_Param(352).FUN = FUN_typ_SAF
    MMC_Param(352).ParMnemo = "FUN_typ_SAF"
    MMC_Param(352).ParDescr = "I typical of SAF"
    MMC_Param(353).defined = True
    MMC_Param(353).FUN = FUN_typ_FLS
    MMC_Param(353).ParMnemo = "FUN_typ_FLS"
    MMC_Param(353).ParDescr = "I typical of FLS"
    MMC_Param(354).defined = True
    MMC_Param(354).FUN = FUN_typ_ME
    MMC_Param(354).ParMnemo = "FUN_typ_ME"
    MMC_Param(354).ParDescr = "I typical of ME"
    MMC_Param(355).defined = True
    MMC_Param(355).FUN = FUN_typ_CHARGE
    MMC_Param(355).ParMnemo = "FUN_typ_CHARGE"
    MMC_Param(355).ParDescr = "I typical of CHARGE"
    MMC_Param(356).defined = True
    MMC_Param(356).FUN = FUN_typ_15KV
    MMC_Param(356).ParMnemo = "FUN_typ_15KV"
    MMC_Param(356).ParDescr = "I typical of 15KV"
    MMC_Param(357).defined = True
    MMC_Param(357).FUN = FUN_typ_LESW
    MMC_Param(357).ParMnemo = "FUN_typ_LESW"
    MMC_Param(357).ParDescr = "I typical of LESW"
    MMC_Param(358).defined = True
    MMC_Param(358).FUN = FUN_typ_IN
    MMC_Param(358).ParMnemo = "FUN_typ_IN"
    MMC_Param(358).ParDescr = "I typical of IN"
    MMC_Param(359).defined = True
    MMC_Param(359).FUN = FUN_typ_OUT
    MMC_Param(359).ParMnemo = "FUN_typ_OUT"
    MMC_Param(359).ParDescr = "I typical of OUT"
    MMC_Param(360).defined = True
    MMC_Param(360).FUN = FUN_typ_24S
    MMC_Param(360).ParMnemo = "FUN_typ_24S"
    MMC_Param(360).ParDescr = "I typical of 24S"
    MMC_Param(361).defined = True
    MMC_Param(361).FUN = FUN_typ_BEEP
    MMC_Param(361).ParMnemo = "FUN_typ_BEEP"
    MMC_Param(361).ParDescr = "I typical of BEEP"
    MMC_Param(598).defined = True
    MMC_Param(598).FUN = FUN_pcb_rev
    MMC_Param(598).ParMnemo = "FUN_pcb_rev"
    MMC_Param(598).ParDescr = "pcb revision"
    MMC_Param(599).defined = True
    MMC_Param(599).FUN = FUN_pcb_nr
    MMC_Param(599).ParMnemo = "FUN_pcb_nr"
    MMC_Param(599).ParDescr = "pcb number"
    ' The P0 indexes are not contiguous: they are 1039, 1051, 1053 and 1054. The highest, 1054,
    ' sets the minimum size of MMC_Param.
    MMC_Param(1039).defined = True
    MMC_Param(1039).FUN = FUN_P0_20mA
    MMC_Param(1039).ParMnemo = "FUN_P0_20mA"
    MMC_Param(1039).ParDescr = "P0 raw @ 20mA"
    MMC_Param(1051).defined = True
    MMC_Param(1051).FUN = FUN_P0_cali
    MMC_Param(1051).ParMnemo = "FUN_P0_cali"
    MMC_Param(1051).ParDescr = "P0 calibrated"
    MMC_Param(1053).defined = True
    MMC_Param(1053).FUN = FUN_P0_BS
    MMC_Param(1053).ParMnemo = "FUN_P0_BS"
    MMC_Param(1053).ParDescr = "P0 begin scale"
    MMC_Param(1054).defined = True
    MMC_Param(1054).FUN = FUN_P0_FS
    MMC_Param(1054).ParMnemo = "FUN_P0_FS"
    MMC_Param(1054).ParDescr = "P0 full scale"
    ' This is the count of entries set above: 9 shared, 6 MIKE, 4 gain and calibrated, 15 MP, 2
    ' check and simulation, 20 Imax and typical, 2 pcb and 4 P0, which makes 62.
    MMC_Param_max = 62
End Sub

End Module
