' Declares record layouts for a parameter header, a parameter entry and a mnemonic/description
' pair, and fills the shared table SIP_Param with a fixed catalogue of parameter slots.
' SIP_Param_Assignments writes chosen slots directly by index. It marks each one defined and gives
' it a 16-bit FUN code, a FUN_ mnemonic and a readable description, then stores the number of
' slots it filled in SIP_Param_max. Only these catalogue fields are written; no parameter value is
' set. Because SIP_Param and SIP_Param_max are module state, readers see the catalogue only after
' this routine has run, and the table must reach at least index 1041.
Option Strict Off
Option Explicit On

Partial Module C_GEN

    ''' <summary>
    ''' Header fields grouped as one value type; SIP_Param_Assignments does not fill it. TypeSel,
    ''' App_module and App_release are UShort, so each holds 0 to 65535, and the two String fields
    ''' start as Nothing until assigned.
    ''' </summary>
    Public Structure Param_Header
        ''' <summary>
        ''' Starts False in a new instance, as every Boolean field of a Structure does.
        ''' </summary>
        Public defined As Boolean
        Public TypeSel As UShort
        Public App_module As UShort
        Public App_release As UShort
        ''' <summary>
        ''' Date is a value type, so an unassigned field holds the type's default value and is never
        ''' a null reference.
        ''' </summary>
        Public Backup_date As Date
        Public company As String
        Public signature As String
    End Structure
    ''' <summary>
    ''' One slot of the parameter catalogue; fields with these names are the ones
    ''' SIP_Param_Assignments writes per slot, namely defined, FUN, ParMnemo and ParDescr, while
    ''' valid, vInt32 and vSingle are left untouched there. Being a Structure, an element written
    ''' through its array index, as in SIP_Param(1).FUN = ..., changes the stored element in place;
    ''' copying an element into a local variable and editing that copy would leave the table as it
    ''' was.
    ''' </summary>
    Public Structure Param_Record
        ''' <summary>
        ''' True marks a catalogued slot. Indexes the routine skips, such as 35, 37 or 646, are not
        ''' written, so in a new array they keep the default False and can be told apart from
        ''' catalogued slots by this flag.
        ''' </summary>
        Public defined As Boolean
        ''' <summary>
        ''' Not assigned by SIP_Param_Assignments, so marking a slot defined says nothing about this
        ''' flag; in a new array it stays False.
        ''' </summary>
        Public valid As Boolean
        ''' <summary>
        ''' 16-bit code; in every slot filled below, its low 12 bits equal the slot index, for
        ''' example &amp;H3258 And &amp;HFFF = &amp;H258 = 600 for slot 600, while the top 4 bits
        ''' carry a separate digit from 1 to 4. A new entry that follows the same layout takes its
        ''' low 12 bits from its index, and the index must stay below 4096 to fit.
        ''' </summary>
        Public FUN As UShort
        ''' <summary>
        ''' Integer value holder; this routine writes neither it nor vSingle, so both keep whatever
        ''' the element held before, 0 in a new array.
        ''' </summary>
        Public vInt32 As Int32
        ''' <summary>
        ''' Single is 32-bit floating point with about seven significant decimal digits, so large
        ''' integers stored here lose precision, unlike in vInt32.
        ''' </summary>
        Public vSingle As Single
        ''' <summary>
        ''' Each mnemonic assigned below begins with FUN_ and no two catalogued slots share one, so
        ''' a lookup by mnemonic among them finds at most one slot.
        ''' </summary>
        Public ParMnemo As String
        ''' <summary>
        ''' Readable text; several entries end with a unit in square brackets, such as [°C], [s] or
        ''' [°C/s], and some are padded with spaces so that related entries have equal length.
        ''' </summary>
        Public ParDescr As String
    End Structure

    ''' <summary>
    ''' Pairs a mnemonic with a description, the same two texts Param_Record holds in ParMnemo and
    ''' ParDescr, but without flags, code or values.
    ''' </summary>
    Public Structure VxPx_Record
        Public mnemo As String
        Public descr As String
    End Structure

    ''' <summary>
    ''' Fills the catalogue with straight assignments, with no loop and no input, so the result is
    ''' the same each time it runs and the order of the blocks does not matter; running it twice
    ''' just rewrites the same values. Each statement indexes SIP_Param directly, so an array whose
    ''' upper bound is below 1041 raises IndexOutOfRangeException at the first slot past its end,
    ''' leaving the slots before it filled and the rest untouched.
    ''' </summary>
    Public Sub SIP_Param_Assignments()


        ' Slot 1: &H1001 has low 12 bits &H001 = 1, matching its index, and top digit 1.
        SIP_Param(1).defined = True 'Machine
        SIP_Param(1).FUN = &H1001US
        SIP_Param(1).ParMnemo = "FUN_machine"
        SIP_Param(1).ParDescr = "machine"

        ' Slots 30 to 34 run consecutively with codes &H101E to &H1022; &H01E is 30, so each code
        ' rises by one with its slot. Slot 35 is skipped and stays undefined.
        SIP_Param(30).defined = True 'Texas status
        SIP_Param(30).FUN = &H101EUS
        SIP_Param(30).ParMnemo = "FUN_txstatus"
        SIP_Param(30).ParDescr = "status of module"

        SIP_Param(31).defined = True 'Texas CPU Setup
        SIP_Param(31).FUN = &H101FUS
        SIP_Param(31).ParMnemo = "FUN_cpu_setup"
        SIP_Param(31).ParDescr = "cpu60 is setup"

        SIP_Param(32).defined = True 'Texas Module Setup
        SIP_Param(32).FUN = &H1020US
        SIP_Param(32).ParMnemo = "FUN_mod_setup"
        SIP_Param(32).ParDescr = "module is setup"

        SIP_Param(33).defined = True 'Texas Last Error
        SIP_Param(33).FUN = &H1021US
        SIP_Param(33).ParMnemo = "FUN_last_error"
        SIP_Param(33).ParDescr = "last serious error"

        SIP_Param(34).defined = True 'Texas Is Reset
        SIP_Param(34).FUN = &H1022US
        SIP_Param(34).ParMnemo = "FUN_is_reset"
        SIP_Param(34).ParDescr = "true: software reset"

        ' Slot 36 stands alone, with 35 and 37 left empty on either side; &H024 = 36.
        SIP_Param(36).defined = True 'Service-Settings
        SIP_Param(36).FUN = &H1024US
        SIP_Param(36).ParMnemo = "FUN_service"
        SIP_Param(36).ParDescr = "enabled: service settings"


        SIP_Param(38).defined = True 'Reset to default parameters
        ' Here the top digit is 2, not 1 as in the slots around it, while the low bits still give
        ' the index: &H026 = 38.
        SIP_Param(38).FUN = &H2026US
        SIP_Param(38).ParMnemo = "FUN_default_para"
        SIP_Param(38).ParDescr = "default parameters"


        SIP_Param(40).defined = True 'ID stored on module
        ' Slot 40, &H028 = 40, top digit 1 again; 41 is left empty between this and the next pair.
        SIP_Param(40).FUN = &H1028US
        SIP_Param(40).ParMnemo = "FUN_ID_eeprom"
        SIP_Param(40).ParDescr = "ID stored in EEPROM"

        SIP_Param(42).defined = True 'flash identity (by firmware)
        ' Slots 42 and 43 share top digit 2 and follow each other: &H02A = 42 and &H02B = 43.
        SIP_Param(42).FUN = &H202AUS
        SIP_Param(42).ParMnemo = "FUN_flash_ID"
        SIP_Param(42).ParDescr = "flash identity (by firmware)"

        SIP_Param(43).defined = True 'flash revision (by firmware)
        SIP_Param(43).FUN = &H202BUS
        SIP_Param(43).ParMnemo = "FUN_flash_rev"
        SIP_Param(43).ParDescr = "flash revision (by firmware)"

        SIP_Param(47).defined = True 'batch number
        ' Slot 47 is &H02F = 47; indexes 44 to 46 and 48 to 55 are left unassigned.
        SIP_Param(47).FUN = &H202FUS
        SIP_Param(47).ParMnemo = "FUN_mod_batch"
        SIP_Param(47).ParDescr = "module: batch number"

        SIP_Param(56).defined = True 'Time of cpu calibration
        ' Slots 56 and 57 form a pair with top digit 3: &H038 = 56, &H039 = 57. After them the
        ' catalogue jumps to 600.
        SIP_Param(56).FUN = &H3038US
        SIP_Param(56).ParMnemo = "FUN_cpu_time"
        SIP_Param(56).ParDescr = "CPU: time of calibration"

        SIP_Param(57).defined = True 'Date of cpu calibration
        SIP_Param(57).FUN = &H3039US
        SIP_Param(57).ParMnemo = "FUN_cpu_date"
        SIP_Param(57).ParDescr = "CPU: date of calibration"

        SIP_Param(600).defined = True 'Modulnummer
        ' Slots 600 to 605 are a block of six consecutive entries, codes &H3258 to &H325D, all
        ' with top digit 3; &H258 = 600.
        SIP_Param(600).FUN = &H3258US
        SIP_Param(600).ParMnemo = "FUN_Mod_serial"
        SIP_Param(600).ParDescr = "Module serial no"

        SIP_Param(601).defined = True 'Unitnummer
        SIP_Param(601).FUN = &H3259US
        SIP_Param(601).ParMnemo = "FUN_Mod_unit"
        SIP_Param(601).ParDescr = "Module unit no"

        SIP_Param(602).defined = True 'Einbaudatum
        SIP_Param(602).FUN = &H325AUS
        SIP_Param(602).ParMnemo = "FUN_Mod_setup_date"
        SIP_Param(602).ParDescr = "Module setup date"

        SIP_Param(603).defined = True 'Einbauer
        SIP_Param(603).FUN = &H325BUS
        SIP_Param(603).ParMnemo = "FUN_Mod_setup_name"
        SIP_Param(603).ParDescr = "Module setup name"

        SIP_Param(604).defined = True 'Eichdatum
        SIP_Param(604).FUN = &H325CUS
        SIP_Param(604).ParMnemo = "FUN_Mod_cali_date"
        SIP_Param(604).ParDescr = "Module calibration date"

        SIP_Param(605).defined = True 'Eicher
        SIP_Param(605).FUN = &H325DUS
        SIP_Param(605).ParMnemo = "FUN_Mod_cali_name"
        SIP_Param(605).ParDescr = "Module calibration name"
        '#################################################################################################
        '#################################################################################################

        SIP_Param(627).defined = True 'Definition der Temperaturfühler
        ' Definition block: Tref at 627, T1 to T16 at 628 to 643, then P1 and P2 at 644 and 645,
        ' nineteen slots with top digit 1 and codes &H1273 to &H1285. A sensor's slot here is 627
        ' plus its number, so T5 sits at 632 and carries &H1278, since &H278 = 632.
        SIP_Param(627).FUN = &H1273US
        SIP_Param(627).ParMnemo = "FUN_Tref_def"
        SIP_Param(627).ParDescr = "Tref definition"

        SIP_Param(628).defined = True 'Definition der Temperaturfühler
        SIP_Param(628).FUN = &H1274US
        SIP_Param(628).ParMnemo = "FUN_T1_def"
        ' The two spaces after T1 give T1 to T9 the same width as T10 to T16, which have one;
        ' trimming them changes each single-digit entry's length.
        SIP_Param(628).ParDescr = "T1  definition"

        SIP_Param(629).defined = True 'Definition der Temperaturfühler
        SIP_Param(629).FUN = &H1275US
        SIP_Param(629).ParMnemo = "FUN_T2_def"
        SIP_Param(629).ParDescr = "T2  definition"

        SIP_Param(630).defined = True 'Definition der Temperaturfühler
        SIP_Param(630).FUN = &H1276US
        SIP_Param(630).ParMnemo = "FUN_T3_def"
        SIP_Param(630).ParDescr = "T3  definition"

        SIP_Param(631).defined = True 'Definition der Temperaturfühler
        SIP_Param(631).FUN = &H1277US
        SIP_Param(631).ParMnemo = "FUN_T4_def"
        SIP_Param(631).ParDescr = "T4  definition"

        SIP_Param(632).defined = True 'Definition der Temperaturfühler
        SIP_Param(632).FUN = &H1278US
        SIP_Param(632).ParMnemo = "FUN_T5_def"
        SIP_Param(632).ParDescr = "T5  definition"

        SIP_Param(633).defined = True 'Definition der Temperaturfühler
        SIP_Param(633).FUN = &H1279US
        SIP_Param(633).ParMnemo = "FUN_T6_def"
        SIP_Param(633).ParDescr = "T6  definition"

        SIP_Param(634).defined = True 'Definition der Temperaturfühler
        SIP_Param(634).FUN = &H127AUS
        SIP_Param(634).ParMnemo = "FUN_T7_def"
        SIP_Param(634).ParDescr = "T7  definition"

        SIP_Param(635).defined = True 'Definition der Temperaturfühler
        SIP_Param(635).FUN = &H127BUS
        SIP_Param(635).ParMnemo = "FUN_T8_def"
        SIP_Param(635).ParDescr = "T8  definition"

        SIP_Param(636).defined = True 'Definition der Temperaturfühler
        SIP_Param(636).FUN = &H127CUS
        SIP_Param(636).ParMnemo = "FUN_T9_def"
        SIP_Param(636).ParDescr = "T9  definition"

        SIP_Param(637).defined = True 'Definition der Temperaturfühler
        SIP_Param(637).FUN = &H127DUS
        SIP_Param(637).ParMnemo = "FUN_T10_def"
        SIP_Param(637).ParDescr = "T10 definition"

        SIP_Param(638).defined = True 'Definition der Temperaturfühler
        SIP_Param(638).FUN = &H127EUS
        SIP_Param(638).ParMnemo = "FUN_T11_def"
        SIP_Param(638).ParDescr = "T11 definition"

        SIP_Param(639).defined = True 'Definition der Temperaturfühler
        SIP_Param(639).FUN = &H127FUS
        SIP_Param(639).ParMnemo = "FUN_T12_def"
        SIP_Param(639).ParDescr = "T12 definition"

        SIP_Param(640).defined = True 'Definition der Temperaturfühler
        SIP_Param(640).FUN = &H1280US
        SIP_Param(640).ParMnemo = "FUN_T13_def"
        SIP_Param(640).ParDescr = "T13 definition"

        SIP_Param(641).defined = True 'Definition der Temperaturfühler
        SIP_Param(641).FUN = &H1281US
        SIP_Param(641).ParMnemo = "FUN_T14_def"
        SIP_Param(641).ParDescr = "T14 definition"

        SIP_Param(642).defined = True 'Definition der Temperaturfühler
        SIP_Param(642).FUN = &H1282US
        SIP_Param(642).ParMnemo = "FUN_T15_def"
        SIP_Param(642).ParDescr = "T15 definition"

        SIP_Param(643).defined = True 'Definition der Temperaturfühler
        SIP_Param(643).FUN = &H1283US
        SIP_Param(643).ParMnemo = "FUN_T16_def"
        SIP_Param(643).ParDescr = "T16 definition"

        SIP_Param(644).defined = True 'Definition der Druckfühler
        ' Pressure entries continue the same run straight after T16, so P1 is 644 = &H284 and P2
        ' is 645; slot 646 after them is left empty.
        SIP_Param(644).FUN = &H1284US
        SIP_Param(644).ParMnemo = "FUN_P1_def"
        SIP_Param(644).ParDescr = "P1  definition"

        SIP_Param(645).defined = True 'Definition der Druckfühler
        SIP_Param(645).FUN = &H1285US
        SIP_Param(645).ParMnemo = "FUN_P2_def"
        SIP_Param(645).ParDescr = "P2  definition"

        '#################################################################################################
        '#################################################################################################
        SIP_Param(647).defined = True 'Calibration of Temperature Sensors
        ' Calibration block mirrors the definition block exactly 20 slots higher: Tref at 647, T1
        ' to T16 at 648 to 663, P1 and P2 at 664 and 665. For T1 the definition is slot 628 with
        ' &H1274 and the calibration is slot 648 with &H1288; both the index and the code differ
        ' by 20, which is &H14.
        SIP_Param(647).FUN = &H1287US
        SIP_Param(647).ParMnemo = "FUN_Tref_cali"
        SIP_Param(647).ParDescr = "Tref calibrated"

        SIP_Param(648).defined = True 'Calibration of Temperature Sensors
        SIP_Param(648).FUN = &H1288US
        SIP_Param(648).ParMnemo = "FUN_T1_cali"
        SIP_Param(648).ParDescr = "T1  calibrated"

        SIP_Param(649).defined = True 'Calibration of Temperature Sensors
        SIP_Param(649).FUN = &H1289US
        SIP_Param(649).ParMnemo = "FUN_T2_cali"
        SIP_Param(649).ParDescr = "T2  calibrated"

        SIP_Param(650).defined = True 'Calibration of Temperature Sensors
        SIP_Param(650).FUN = &H128AUS
        SIP_Param(650).ParMnemo = "FUN_T3_cali"
        SIP_Param(650).ParDescr = "T3  calibrated"

        SIP_Param(651).defined = True 'Calibration of Temperature Sensors
        SIP_Param(651).FUN = &H128BUS
        SIP_Param(651).ParMnemo = "FUN_T4_cali"
        SIP_Param(651).ParDescr = "T4  calibrated"

        SIP_Param(652).defined = True 'Calibration of Temperature Sensors
        SIP_Param(652).FUN = &H128CUS
        SIP_Param(652).ParMnemo = "FUN_T5_cali"
        SIP_Param(652).ParDescr = "T5  calibrated"

        SIP_Param(653).defined = True 'Calibration of Temperature Sensors
        SIP_Param(653).FUN = &H128DUS
        SIP_Param(653).ParMnemo = "FUN_T6_cali"
        SIP_Param(653).ParDescr = "T6  calibrated"

        SIP_Param(654).defined = True 'Calibration of Temperature Sensors
        SIP_Param(654).FUN = &H128EUS
        SIP_Param(654).ParMnemo = "FUN_T7_cali"
        SIP_Param(654).ParDescr = "T7  calibrated"

        SIP_Param(655).defined = True 'Calibration of Temperature Sensors
        SIP_Param(655).FUN = &H128FUS
        SIP_Param(655).ParMnemo = "FUN_T8_cali"
        SIP_Param(655).ParDescr = "T8  calibrated"

        SIP_Param(656).defined = True 'Calibration of Temperature Sensors
        SIP_Param(656).FUN = &H1290US
        SIP_Param(656).ParMnemo = "FUN_T9_cali"
        SIP_Param(656).ParDescr = "T9  calibrated"

        SIP_Param(657).defined = True 'Calibration of Temperature Sensors
        SIP_Param(657).FUN = &H1291US
        SIP_Param(657).ParMnemo = "FUN_T10_cali"
        SIP_Param(657).ParDescr = "T10 calibrated"

        SIP_Param(658).defined = True 'Calibration of Temperature Sensors
        SIP_Param(658).FUN = &H1292US
        SIP_Param(658).ParMnemo = "FUN_T11_cali"
        SIP_Param(658).ParDescr = "T11 calibrated"

        SIP_Param(659).defined = True 'Calibration of Temperature Sensors
        SIP_Param(659).FUN = &H1293US
        SIP_Param(659).ParMnemo = "FUN_T12_cali"
        SIP_Param(659).ParDescr = "T12 calibrated"

        SIP_Param(660).defined = True 'Calibration of Temperature Sensors
        SIP_Param(660).FUN = &H1294US
        SIP_Param(660).ParMnemo = "FUN_T13_cali"
        SIP_Param(660).ParDescr = "T13 calibrated"

        SIP_Param(661).defined = True 'Calibration of Temperature Sensors
        SIP_Param(661).FUN = &H1295US
        SIP_Param(661).ParMnemo = "FUN_T14_cali"
        SIP_Param(661).ParDescr = "T14 calibrated"

        SIP_Param(662).defined = True 'Calibration of Temperature Sensors
        SIP_Param(662).FUN = &H1296US
        SIP_Param(662).ParMnemo = "FUN_T15_cali"
        SIP_Param(662).ParDescr = "T15 calibrated"

        SIP_Param(663).defined = True 'Calibration of Temperature Sensors
        SIP_Param(663).FUN = &H1297US
        SIP_Param(663).ParMnemo = "FUN_T16_cali"
        SIP_Param(663).ParDescr = "T16 calibrated"

        SIP_Param(664).defined = True 'Calibration of Pressure Sensors
        ' P1 calibration at 664 is P1 definition 644 plus 20, keeping the pairing through the
        ' pressure entries.
        SIP_Param(664).FUN = &H1298US
        SIP_Param(664).ParMnemo = "FUN_P1_cali"
        SIP_Param(664).ParDescr = "P1  calibrated"

        SIP_Param(665).defined = True 'Calibration of Pressure Sensors
        SIP_Param(665).FUN = &H1299US
        SIP_Param(665).ParMnemo = "FUN_P2_cali"
        SIP_Param(665).ParDescr = "P2  calibrated"


        '#################################################################################################
        '#################################################################################################
        '                                             CPU
        '#################################################################################################
        '###############                    Calibration                     ##############################

        SIP_Param(666).defined = True 'Tref_cali_fix for T/C
        ' Slot 666 follows the calibration block directly but has top digit 4; the low bits of
        ' &H429A, &H29A, give 666. The catalogue then jumps to 870.
        SIP_Param(666).FUN = &H429AUS
        SIP_Param(666).ParMnemo = "FUN_Tref_fix"
        SIP_Param(666).ParDescr = "Tref fixed"

        '#################################################################################################
        'CPU-Calibration
        SIP_Param(870).defined = True 'Calibration-Data for temperature sensor
        ' Offset block: Tref at 870 and T1 to T16 at 871 to 886, with the pressure slots 887 and
        ' 888 holding begin scale instead of an offset. All carry top digit 4; for example T3 sits
        ' at 873 with &H4369 because &H369 = 873. Slot 889 is left empty.
        SIP_Param(870).FUN = &H4366US
        SIP_Param(870).ParMnemo = "FUN_Tref_offset"
        SIP_Param(870).ParDescr = "Tref cal offset"

        SIP_Param(871).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(871).FUN = &H4367US
        SIP_Param(871).ParMnemo = "FUN_T1_offset"
        SIP_Param(871).ParDescr = "T1  cal offset"

        SIP_Param(872).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(872).FUN = &H4368US
        SIP_Param(872).ParMnemo = "FUN_T2_offset"
        SIP_Param(872).ParDescr = "T2  cal offset"

        SIP_Param(873).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(873).FUN = &H4369US
        SIP_Param(873).ParMnemo = "FUN_T3_offset"
        SIP_Param(873).ParDescr = "T3  cal offset"

        SIP_Param(874).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(874).FUN = &H436AUS
        SIP_Param(874).ParMnemo = "FUN_T4_offset"
        SIP_Param(874).ParDescr = "T4  cal offset"

        SIP_Param(875).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(875).FUN = &H436BUS
        SIP_Param(875).ParMnemo = "FUN_T5_offset"
        SIP_Param(875).ParDescr = "T5  cal offset"

        SIP_Param(876).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(876).FUN = &H436CUS
        SIP_Param(876).ParMnemo = "FUN_T6_offset"
        SIP_Param(876).ParDescr = "T6  cal offset"

        SIP_Param(877).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(877).FUN = &H436DUS
        SIP_Param(877).ParMnemo = "FUN_T7_offset"
        SIP_Param(877).ParDescr = "T7  cal offset"

        SIP_Param(878).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(878).FUN = &H436EUS
        SIP_Param(878).ParMnemo = "FUN_T8_offset"
        SIP_Param(878).ParDescr = "T8  cal offset"

        SIP_Param(879).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(879).FUN = &H436FUS
        SIP_Param(879).ParMnemo = "FUN_T9_offset"
        SIP_Param(879).ParDescr = "T9  cal offset"

        SIP_Param(880).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(880).FUN = &H4370US
        SIP_Param(880).ParMnemo = "FUN_T10_offset"
        SIP_Param(880).ParDescr = "T10 cal offset"

        SIP_Param(881).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(881).FUN = &H4371US
        SIP_Param(881).ParMnemo = "FUN_T11_offset"
        SIP_Param(881).ParDescr = "T11 cal offset"

        SIP_Param(882).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(882).FUN = &H4372US
        SIP_Param(882).ParMnemo = "FUN_T12_offset"
        SIP_Param(882).ParDescr = "T12 cal offset"

        SIP_Param(883).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(883).FUN = &H4373US
        SIP_Param(883).ParMnemo = "FUN_T13_offset"
        SIP_Param(883).ParDescr = "T13 cal offset"

        SIP_Param(884).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(884).FUN = &H4374US
        SIP_Param(884).ParMnemo = "FUN_T14_offset"
        SIP_Param(884).ParDescr = "T14 cal offset"

        SIP_Param(885).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(885).FUN = &H4375US
        SIP_Param(885).ParMnemo = "FUN_T15_offset"
        SIP_Param(885).ParDescr = "T15 cal offset"

        SIP_Param(886).defined = True 'Calibration-Data for temperature sensor
        SIP_Param(886).FUN = &H4376US
        SIP_Param(886).ParMnemo = "FUN_T16_offset"
        SIP_Param(886).ParDescr = "T16 cal offset"

        SIP_Param(887).defined = True 'Calibration-Data for pressure sensor
        SIP_Param(887).FUN = &H4377US
        ' Begin scale for P1 sits where a seventeenth sensor offset would be; its full-scale
        ' partner is at 907, twenty slots higher.
        SIP_Param(887).ParMnemo = "FUN_P1_BS"
        SIP_Param(887).ParDescr = "P1 begin scale"

        SIP_Param(888).defined = True 'Calibration-Data for pressure sensor
        SIP_Param(888).FUN = &H4378US
        SIP_Param(888).ParMnemo = "FUN_P2_BS"
        SIP_Param(888).ParDescr = "P2 begin scale"

        SIP_Param(890).defined = True 'Calibration-Data-Gain for temperature sensor
        ' Gain block runs from 890 to 908, each slot exactly 20 above the matching offset: T1
        ' offset at 871 with &H4367 pairs with T1 gain at 891 with &H437B, a difference of &H14 =
        ' 20 in both.
        SIP_Param(890).FUN = &H437AUS
        SIP_Param(890).ParMnemo = "FUN_Tref_gain"
        SIP_Param(890).ParDescr = "Tref cal gain"

        SIP_Param(891).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(891).FUN = &H437BUS
        SIP_Param(891).ParMnemo = "FUN_T1_gain"
        SIP_Param(891).ParDescr = "T1  cal gain"

        SIP_Param(892).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(892).FUN = &H437CUS
        SIP_Param(892).ParMnemo = "FUN_T2_gain"
        SIP_Param(892).ParDescr = "T2  cal gain"

        SIP_Param(893).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(893).FUN = &H437DUS
        SIP_Param(893).ParMnemo = "FUN_T3_gain"
        SIP_Param(893).ParDescr = "T3  cal gain"

        SIP_Param(894).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(894).FUN = &H437EUS
        SIP_Param(894).ParMnemo = "FUN_T4_gain"
        SIP_Param(894).ParDescr = "T4  cal gain"

        SIP_Param(895).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(895).FUN = &H437FUS
        SIP_Param(895).ParMnemo = "FUN_T5_gain"
        SIP_Param(895).ParDescr = "T5  cal gain"

        SIP_Param(896).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(896).FUN = &H4380US
        SIP_Param(896).ParMnemo = "FUN_T6_gain"
        SIP_Param(896).ParDescr = "T6  cal gain"

        SIP_Param(897).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(897).FUN = &H4381US
        SIP_Param(897).ParMnemo = "FUN_T7_gain"
        SIP_Param(897).ParDescr = "T7  cal gain"

        SIP_Param(898).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(898).FUN = &H4382US
        SIP_Param(898).ParMnemo = "FUN_T8_gain"
        SIP_Param(898).ParDescr = "T8  cal gain"

        SIP_Param(899).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(899).FUN = &H4383US
        SIP_Param(899).ParMnemo = "FUN_T9_gain"
        SIP_Param(899).ParDescr = "T9  cal gain"

        SIP_Param(900).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(900).FUN = &H4384US
        SIP_Param(900).ParMnemo = "FUN_T10_gain"
        SIP_Param(900).ParDescr = "T10 cal gain"

        SIP_Param(901).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(901).FUN = &H4385US
        SIP_Param(901).ParMnemo = "FUN_T11_gain"
        SIP_Param(901).ParDescr = "T11 cal gain"

        SIP_Param(902).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(902).FUN = &H4386US
        SIP_Param(902).ParMnemo = "FUN_T12_gain"
        SIP_Param(902).ParDescr = "T12 cal gain"

        SIP_Param(903).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(903).FUN = &H4387US
        SIP_Param(903).ParMnemo = "FUN_T13_gain"
        SIP_Param(903).ParDescr = "T13 cal gain"

        SIP_Param(904).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(904).FUN = &H4388US
        SIP_Param(904).ParMnemo = "FUN_T14_gain"
        SIP_Param(904).ParDescr = "T14 cal gain"

        SIP_Param(905).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(905).FUN = &H4389US
        SIP_Param(905).ParMnemo = "FUN_T15_gain"
        SIP_Param(905).ParDescr = "T15 cal gain"

        SIP_Param(906).defined = True 'Calibration-Data-Gain for temperature sensor
        SIP_Param(906).FUN = &H438AUS
        SIP_Param(906).ParMnemo = "FUN_T16_gain"
        SIP_Param(906).ParDescr = "T16 cal gain"

        SIP_Param(907).defined = True 'Calibration-Data-Gain for pressure sensor
        SIP_Param(907).FUN = &H438BUS
        ' Full scale for P1 at 907 = 887 + 20 mirrors begin scale the same way the gains mirror
        ' the offsets; slot 909 stays empty.
        SIP_Param(907).ParMnemo = "FUN_P1_FS"
        SIP_Param(907).ParDescr = "P1 full scale"

        SIP_Param(908).defined = True 'Calibration-Data-Gain for pressure sensor
        SIP_Param(908).FUN = &H438CUS
        SIP_Param(908).ParMnemo = "FUN_P2_FS"
        SIP_Param(908).ParDescr = "P2 full scale"


        '#################################################################################################
        SIP_Param(910).defined = True 'c1
        ' From here entries come in groups of four, one per numbered controller, with controller n
        ' at a fixed distance from a base. Status takes 909 + n, so C1 is 910 with &H138E, since
        ' &H38E = 910.
        SIP_Param(910).FUN = &H138EUS
        SIP_Param(910).ParMnemo = "FUN_C1_stat"
        SIP_Param(910).ParDescr = "C1 status (off,iso,dyn)"

        SIP_Param(911).defined = True 'c_2
        SIP_Param(911).FUN = &H138FUS
        SIP_Param(911).ParMnemo = "FUN_C2_stat"
        SIP_Param(911).ParDescr = "C2 status (off,iso,dyn)"

        SIP_Param(912).defined = True 'c3
        SIP_Param(912).FUN = &H1390US
        SIP_Param(912).ParMnemo = "FUN_C3_stat"
        SIP_Param(912).ParDescr = "C3 status (off,iso,dyn)"

        SIP_Param(913).defined = True 'c4
        SIP_Param(913).FUN = &H1391US
        SIP_Param(913).ParMnemo = "FUN_C4_stat"
        SIP_Param(913).ParDescr = "C4 status (off,iso,dyn)"

        SIP_Param(914).defined = True 'Ulim.1
        ' Upper limits take slots 913 + n and lower limits 917 + n, so limit 3 of each kind lands
        ' at 916 and 920. These eight have top digit 2, and slot 922 after them is left empty.
        SIP_Param(914).FUN = &H2392US
        SIP_Param(914).ParMnemo = "FUN_Ulim_1"
        ' The degree sign is a non-ASCII character, so the encoding the source file is saved in
        ' decides what ends up in this string and the others like it.
        SIP_Param(914).ParDescr = "upper limit 1 [°C]"

        SIP_Param(915).defined = True 'Ulim2
        SIP_Param(915).FUN = &H2393US
        SIP_Param(915).ParMnemo = "FUN_Ulim_2"
        SIP_Param(915).ParDescr = "upper limit 2 [°C]"

        SIP_Param(916).defined = True 'Ulim3
        SIP_Param(916).FUN = &H2394US
        SIP_Param(916).ParMnemo = "FUN_Ulim_3"
        SIP_Param(916).ParDescr = "upper limit 3 [°C]"

        SIP_Param(917).defined = True 'Ulim.4
        SIP_Param(917).FUN = &H2395US
        SIP_Param(917).ParMnemo = "FUN_Ulim_4"
        SIP_Param(917).ParDescr = "upper limit 4 [°C]"

        SIP_Param(918).defined = True 'Llim1
        SIP_Param(918).FUN = &H2396US
        SIP_Param(918).ParMnemo = "FUN_Llim_1"
        SIP_Param(918).ParDescr = "lower limit 1 [°C]"

        SIP_Param(919).defined = True 'Llim2
        SIP_Param(919).FUN = &H2397US
        SIP_Param(919).ParMnemo = "FUN_Llim_2"
        SIP_Param(919).ParDescr = "lower limit 2 [°C]"

        SIP_Param(920).defined = True 'Llim3
        SIP_Param(920).FUN = &H2398US
        SIP_Param(920).ParMnemo = "FUN_Llim_3"
        SIP_Param(920).ParDescr = "lower limit 3 [°C]"

        SIP_Param(921).defined = True 'Llim4
        SIP_Param(921).FUN = &H2399US
        SIP_Param(921).ParMnemo = "FUN_Llim_4"
        SIP_Param(921).ParDescr = "lower limit 4 [°C]"

        SIP_Param(923).defined = True 'C_proportional
        ' Proportional entries sit at 922 + n with top digit 4, so ctrl 2 is 924 with &H439C; the
        ' Tn and Tv groups that follow drop back to top digit 2.
        SIP_Param(923).FUN = &H439BUS
        SIP_Param(923).ParMnemo = "FUN_cP_1"
        SIP_Param(923).ParDescr = "cP ctrl 1 [°C]"

        SIP_Param(924).defined = True 'c_P_2
        SIP_Param(924).FUN = &H439CUS
        SIP_Param(924).ParMnemo = "FUN_cP_2"
        SIP_Param(924).ParDescr = "cP ctrl 2 [°C]"

        SIP_Param(925).defined = True 'c_P_3
        SIP_Param(925).FUN = &H439DUS
        SIP_Param(925).ParMnemo = "FUN_cP_3"
        SIP_Param(925).ParDescr = "cP ctrl 3 [°C]"

        SIP_Param(926).defined = True 'c P_4
        SIP_Param(926).FUN = &H439EUS
        SIP_Param(926).ParMnemo = "FUN_cP_4"
        SIP_Param(926).ParDescr = "cP ctrl 4 [°C]"

        SIP_Param(927).defined = True 'C-1
        ' Tn values take 926 + n and Tv values 930 + n. Controller 1 therefore has 923, 927 and
        ' 931 for its three terms, each four apart, and controller 4 has 926, 930 and 934.
        SIP_Param(927).FUN = &H239FUS
        SIP_Param(927).ParMnemo = "FUN_cI_1"
        SIP_Param(927).ParDescr = "Tn ctrl 1 [s]"

        SIP_Param(928).defined = True 'c2
        SIP_Param(928).FUN = &H23A0US
        SIP_Param(928).ParMnemo = "FUN_cI_2"
        SIP_Param(928).ParDescr = "Tn ctrl 2 [s]"

        SIP_Param(929).defined = True 'c_3
        SIP_Param(929).FUN = &H23A1US
        SIP_Param(929).ParMnemo = "FUN_cI_3"
        SIP_Param(929).ParDescr = "Tn ctrl 3 [s]"

        SIP_Param(930).defined = True 'C_4
        SIP_Param(930).FUN = &H23A2US
        SIP_Param(930).ParMnemo = "FUN_cI_4"
        SIP_Param(930).ParDescr = "Tn ctrl 4 [s]"

        SIP_Param(931).defined = True 'C_1
        SIP_Param(931).FUN = &H23A3US
        SIP_Param(931).ParMnemo = "FUN_cD_1"
        SIP_Param(931).ParDescr = "Tv ctrl 1 [s]"

        SIP_Param(932).defined = True 'C_2
        SIP_Param(932).FUN = &H23A4US
        SIP_Param(932).ParMnemo = "FUN_cD_2"
        SIP_Param(932).ParDescr = "Tv ctrl 2 [s]"

        SIP_Param(933).defined = True 'C_3
        SIP_Param(933).FUN = &H23A5US
        SIP_Param(933).ParMnemo = "FUN_cD_3"
        SIP_Param(933).ParDescr = "Tv ctrl 3 [s]"

        SIP_Param(934).defined = True 'C4
        SIP_Param(934).FUN = &H23A6US
        SIP_Param(934).ParMnemo = "FUN_cD_4"
        SIP_Param(934).ParDescr = "Tv ctrl 4 [s]"

        SIP_Param(936).defined = True 'Incr 1
        ' Slot 935 is skipped; increments take 935 + n and the W iso entries 939 + n, all eight
        ' with top digit 4, so increment 1 is 936 with &H43A8 because &H3A8 = 936.
        SIP_Param(936).FUN = &H43A8US
        SIP_Param(936).ParMnemo = "FUN_Incr_1"
        SIP_Param(936).ParDescr = "increment 1 [°C/s]"

        SIP_Param(937).defined = True 'Incr.2
        SIP_Param(937).FUN = &H43A9US
        SIP_Param(937).ParMnemo = "FUN_Incr_2"
        SIP_Param(937).ParDescr = "increment 2 [°C/s]"

        SIP_Param(938).defined = True 'Incr.3
        SIP_Param(938).FUN = &H43AAUS
        SIP_Param(938).ParMnemo = "FUN_Incr_3"
        SIP_Param(938).ParDescr = "increment 3 [°C/s]"

        SIP_Param(939).defined = True 'Incr.4
        SIP_Param(939).FUN = &H43ABUS
        SIP_Param(939).ParMnemo = "FUN_Incr_4"
        SIP_Param(939).ParDescr = "increment 4 [°C/s]"

        SIP_Param(940).defined = True 'Wiso1
        SIP_Param(940).FUN = &H43ACUS
        SIP_Param(940).ParMnemo = "FUN_Wiso_1"
        ' The run of spaces is part of the stored text, which gives each of the four W iso
        ' descriptions the same length.
        SIP_Param(940).ParDescr = "W iso     1 [°C]"

        SIP_Param(941).defined = True 'Wiso2
        SIP_Param(941).FUN = &H43ADUS
        SIP_Param(941).ParMnemo = "FUN_Wiso_2"
        SIP_Param(941).ParDescr = "W iso     2 [°C]"

        SIP_Param(942).defined = True 'Wiso3
        SIP_Param(942).FUN = &H43AEUS
        SIP_Param(942).ParMnemo = "FUN_Wiso_3"
        SIP_Param(942).ParDescr = "W iso     3 [°C]"

        SIP_Param(943).defined = True 'Wiso4
        SIP_Param(943).FUN = &H43AFUS
        SIP_Param(943).ParMnemo = "FUN_Wiso_4"
        SIP_Param(943).ParDescr = "W iso     4 [°C]"

        SIP_Param(1040).defined = True 'c_p1_20ma
        ' Slots 1040 and 1041 are the highest indexes written, with &H410 = 1040, so SIP_Param
        ' needs an upper bound of at least 1041; everything from 944 to 1039 is left unassigned.
        SIP_Param(1040).FUN = &H4410US
        SIP_Param(1040).ParMnemo = "FUN_P1_20mA"
        SIP_Param(1040).ParDescr = "P1 raw @ 20mA"

        SIP_Param(1041).defined = True 'c_p2_20ma
        SIP_Param(1041).FUN = &H4411US
        SIP_Param(1041).ParMnemo = "FUN_P2_20mA"
        SIP_Param(1041).ParDescr = "P2 raw @ 20mA"


        ' 131 equals the number of slots marked defined above, not the highest index, which is
        ' 1041. The count is 14 below 600, 6 in the 600 block, 19 each for definitions,
        ' calibrations, offsets and gains, 1 at 666, 12 for status and limits, 12 for controller
        ' terms, 8 for increments and W iso, and 2 at the end. Adding or removing a catalogued
        ' slot changes that count.
        SIP_Param_max = 131
    End Sub

End Module
