' Loads the program's interface and report texts from brace-keyed translation files in myPath and
' keeps them in module-level arrays indexed by the xKey enumeration. Setup_Translations scans the
' folder and builds the language list in myTrans. When that list has changed, it also picks
' defaults from the current culture. It must run before the Translate_ functions, because Get_ID
' resolves a three-letter Windows language code through myTrans and K_USER.TransFiles. Each
' Translate_ function fills its array with Default_English first, then overwrites each key that a
' matching "{key} value" line supplies, so missing terms stay English. The remaining methods map
' language codes to cultures and open PDF help files.
Option Explicit On

Imports System.Globalization
Imports System.IO

''' <summary>
''' All state below is public and shared by every caller of the module. The xKey order, the
''' Default_English indices and the sizes of the text arrays must be changed together.
''' </summary>
Module K_TRANS

#Region " Enumerations / Structures "

    ''' <summary>
    ''' One available language. English is the name part of the file name, Language is the native
    ''' name read from its "aLanguage" line, FileWIN3 is the three-letter Windows language code from
    ''' the end of the file name, and User is 1 when a TELTEFEN8u file supplies it.
    ''' </summary>
    Structure TransStruct
        Dim English As String
        Dim Language As String
        Dim FileWIN3 As String
        Dim User As Byte
    End Structure

    ''' <summary>
    ''' Each member's numeric value is the index used in xInfo, xRepo, xLangSrc and xLangDst, from 0
    ''' for xaEnglish up to 668 for xsYes. Default_English writes the English text at that same
    ''' index. A file line "{iAbs} ..." is matched by putting "x" in front of the text between the
    ''' braces, so file keys are the member names without their leading x, and matching is
    ''' case-sensitive. Inserting a member anywhere but at the end shifts every later value, so
    ''' every Default_English index after it must shift too. The arrays have room for at most 901
    ''' members.
    ''' </summary>
    Public Enum xKey
        ''' <summary>
        ''' The first three members are header entries: a file line keyed aEnglish, aLanguage or
        ''' aWIN3 fills index 0, 1 or 2. Setup_Translations separately reads the aLanguage line to
        ''' get the native name for myTrans.
        ''' </summary>
        xaEnglish
        xaLanguage
        xaWIN3
        xi1m3
        xi20L
        xiAbs
        xiActive
        xiAdjFlow
        xiAdministrator
        xiAir
        xiAir21
        xiAirPurge
        xiAltitude
        xiAmbientPress
        xiAmplifier
        xiAnnex
        xiAnnular
        xiApparatus
        xiApply
        xiAskAdmin
        xiAudit
        xiAuditEnd
        xiAutoCleaning
        xiAutologin
        xiAutoPreparation
        xiAutorisation
        xiAutoStart
        xiAV_SUC
        xiAvOn
        xiBaroPress
        xiBuAIR
        xiBuFuel
        xiBuIGAS
        xiBuIN
        xiBuNext
        xiBuOK
        xiBuOUT
        xiBuVAC
        xiBvalves
        xiCalculate
        xiCan1
        xiCan3
        xiCanAPI
        xiCancel
        xiCancelEsc
        xiCancelFlash
        xiCanConn
        xiCanDriver
        xiCANerr
        xiCANerrRestart
        xiCanID
        xiCANmod
        xiCANnotFound
        xiCANnumber
        xiCanUsb
        xiCause
        xiChangeConc
        xiChangeDir
        xiChangeSN
        xiChannel
        xiCheck
        xiCheckConn
        xiCheckPi
        xiChemical
        xiCleaning
        xiClipboard
        xiClose
        xiCloseFor
        xiCmdCopy
        xiCmdEval_A
        xiCmdEval_AB
        xiCmdEval_B
        xiCmdEval_M
        xiCmdExport
        xiCmdNew
        xiCmdNext
        xiCmdNextP
        xiCmdOpen
        xiCmdOver
        xiCmdPart
        xiCmdPrevP
        xiCmdPrint
        xiCmdSave
        xiComFound
        xiComLost
        xiComma
        xiComment
        xiConcentration_1m3
        xiConcentration_20L
        xiCondenser
        xiConfirmPassword
        xiControl
        xiCopied
        xiCopy
        xiCopyData
        xiCopyFail
        xiCopying
        xiCopyPicture
        xiCopyQuest
        xiCreated
        xiCriterion
        xiCup
        xiCurrent
        xiCurve
        xiCustomer
        xiDate
        xiDef_Pd
        xiDef_Pe
        xiDef_Pex
        xiDef_Pi
        xiDef_Pz
        xiDef_relay
        xiDef_ta
        xiDef_td
        xiDef_tdi
        xiDef_ti
        xiDef_tp
        xiDef_ts
        xiDef_tv
        xiDefault
        xIdenticalMod
        xiDevice
        xiDifferent
        xiDLLnotFound
        xIDnot
        xiDownloadError
        xidPdt_Pu
        xidPdt_text
        xidPdtmax_text
        xiDrift
        xiDriftLim
        xiDrive
        xiDriverInstalled
        xiDriverMust
        xiDriverNot
        xiDriverNow
        xiDust_Explosibility
        xiDust_LEL
        xiDust_LOC
        xiDust_PmaxKmax
        xiDust
        xiDuststor
        xiEffective
        xiElSett
        xiEmail
        xiEnabled
        xiEnglish
        xiEnterAltitude
        xiEnterCompany
        xiEnterEmail
        xiEnterIdentity
        xiEnterNewPassword
        xiEnterPassword
        xiEnterSensitivity
        xiEnterSignature
        xiEnterSN
        xiEnterTestcenter
        xiEnterUsername
        xiEntries
        xiEquip1
        xiEquipI
        xiEquipN
        xiEquipV
        xiError
        xiEvacClose
        xiEval_A
        xiEval_B
        xiEval_Both
        xiEval_Manuel
        xiEvent
        xiExIndices
        xiEXISdown
        xiExit
        xiExplos
        xiExpoAudit
        xiExpoCdata
        xiExpoCresu
        xiExport
        xiExpoTest
        xiExtrapol
        xiFactory
        xiFBigniter
        xiFBright_1
        xiFBright_2
        xiFBsupply
        xiFile
        xiFile1m3
        xiFile20L
        xiFileError
        xiFileFormat
        xiFilemanager
        xiFilename
        xiFilenameLim
        xiFileNew
        xiFileNot
        xiFileOpen
        xiFileSaved
        xiFileUnlocked
        xiFillDust
        xiFirstAdmin
        xiFlashAnyway
        xiFlashCurrent
        xiFlashErase
        xiFlashError
        xiFlashFile
        xiFlashIDRev
        xiFlashProgr
        xiFlashS1S3
        xiFlashUpdated
        xiFlaskO2
        xiFlowRate
        xiFont
        xiFormat
        xiFrEV
        xiFrGAS
        xiFrMIX
        xiFront
        xiFrRate
        xiFrVAC
        xiFuel
        xiFuelCalc
        xiGas_PmaxKmax
        xiGas
        xiGasConcentration
        xiGeneration
        xiGerman
        xiGraph
        xiHead_PartPress
        xiHead_System
        xiHelp
        xiHscreen
        xiHybrid_PmaxKmax
        xiHybrid
        xiI_BU1
        xiI_BU2
        xiI_BU3
        xiIEdepend
        xiIEmax
        xiIEmin
        xiIEto
        xiIgnition
        xiIgnitionDelay
        xiIgnitionEnergy
        xiIgnSrc
        xiImMaster
        xiImported
        xiImportTELTEFEN
        xiInactive
        xiInappl
        xiInert21
        xiInertFuel
        xiInertgas_oxygen
        xiInertgas
        xiInflParam
        xiInfo
        xiInfo3_2
        xiInfo3_TELTEFEN
        xiInfo4_1
        xiInfo4_2
        xiInlet
        xiInterface
        xiInterfaceNot
        xiInternet
        xiInterpol
        xiIOport
        xiK333_off
        xiK333setup
        xiK601
        xiK701
        xiKeyfileNot
        xiKmax_Pi
        xiKmax_Po
        xiKmax_text
        xiKmaxPi
        xiKMCA
        xiKMCnotCali
        xiTELTEFEN_Idty
        xiTELTEFEN6file
        xiKSEPconn
        xiTeltefenDir
        xiKSEPdown
        xiKSEPerror
        xiKSEPsimu
        xiKSEPup
        xiKXW
        xiLeakSphere
        xiLeakVacuum
        xiLEL_text
        xiLinear
        xiLoadDefault
        xiLoaded
        xiLoading
        xiLOC_text
        xiLocked
        xiLogin
        xiLogo
        xiLogoFile
        xiManuals
        xiMaster
        xiMax
        xiMaxPassword
        xiMean
        xiMedian
        xiMessages
        xiMinPassword
        xiMissing
        xiMixClose
        xiName
        xiNever
        xiNew
        xiNewFile
        xiNewID
        xiNewProd
        xiNewTests
        xiNextCurve
        xiNextTest
        xiNitrogen
        xiNoAnswer
        xiNoConn
        xiNoIgn
        xiNoTeltefenDir
        xiNoNewUpdate
        xiNoRead
        xiNoReader
        xiNotFilename
        xiNozzle
        xiO_AIR
        xiO_AV
        xiO_EV
        xiO_IGAS
        xiO_MIX
        xiO_MZ
        xiO_PUMP
        xiO_TEMP
        xiO_VAC
        xiO_ZG
        xiO2Calc
        xiOK
        xiOn_ms
        xiOneMaster
        xiOpen
        xiOpenFile
        xiOperator
        xiOrder
        xiOrigin
        xiOS
        xiOtherType
        xiOverwrite
        xiOverwriteAll
        xiPabsmbar
        xiPabsolut
        xiPage
        xiPages
        xiParam
        xiParXpar
        xiPassword
        xiPasswordDifferent
        xiPcb
        xiPeakTry
        xiPermanent
        xiPex_Pu
        xiPex_Tu
        xiPi_1
        xiPi_2
        xiPiCalc
        xiPiezo
        xiPiezo2
        xiPiezoA
        xiPiezoB
        xiPlant
        xiPlatform
        xiPmax_20
        xiPmax_max
        xiPmax_Pi
        xiPmax_PiA
        xiPmax_Po
        xiPmax_PoA
        xiPmax_T
        xiPmax_text
        xiPmaxPi
        xiPmaxT
        xiPneum
        xiPnType
        xiPoverpress
        xiPPaddFuel
        xiPPaddInert
        xiPPerr0
        xiPPerr2
        xiPPerr3
        xiPPerr4
        xiPPerr5
        xiPPerr7
        xiPPerrElse
        xiPPevac
        xiPPfuel
        xiPPmethod_1
        xiPPmethod_2
        xiPPmethod_3
        xiPPmethod_4
        xiPPmethod_5
        xiPPmethod
        xiPPO2air
        xiPPoxyg
        xiPPreco1
        xiPreparation
        xiPrepareMixture
        xiPressures
        xiPrevCurve
        xiPrint
        xiPriority
        xiProcCancel
        xiProcCurrent
        xiProcCurrentUpdated
        xiProcedure
        xiProcInappl
        xiProcNew
        xiProcNewUpdated
        xiProcQuit
        xiProcUndefined
        xiProduct
        xiProgram
        xiPumpCtrl
        xiPvGas
        xiPvInert
        xiPvLimit
        xiPvmbar
        xiPvVac
        xiPwConf
        xiPzAir
        xiPzInert
        xiPzLimit
        xiQuick
        xiRange
        xiRangeIs
        xiReady
        xiReason
        xiRebound
        xiRecoEV
        xiRecoGAS
        xiRecoMIX
        xiRecoVAC
        xiRegi
        xiRelease
        xiRemote
        xiReplace
        xiReport
        xiReRead
        xiReset
        xiRestartEXIS
        xiRestartTELTEFEN
        xiResult
        xiRev
        xiRights
        xiRinseSphere
        xiRinseValve
        xiRTD
        xiSafety
        xiSaveFile
        xiSaveFileAs
        xiSaveSettings
        xiScreen
        xiSelectDevice
        xiSelectDir
        xiSelInfoTranslation
        xiSelLogo
        xiSelNone
        xiSelRepoTranslation
        xiSelRow
        xiSemicolon
        xiSensor
        xiSensorA
        xiSensorB
        xiSenspC
        xiSerial
        xiSeries
        xiService
        xiSetpoint
        xiSett1m3
        xiSett310
        xiSettings_OK
        xiSettings
        xiSettQuit
        xiSetup
        xiSetup1
        xiSetup2
        xiSetup3
        xiSetup4
        xiSetup5
        xiSetup6
        xiSetupIncompl
        xiSetupQuit
        xiSetupRunning
        xiSignature
        xiSimex
        xiSimulated
        xiSite
        xiSize
        xiSlave
        xiSobbe
        xiSpecifyIgniters
        xiSpecifyNozzle
        xiSphere
        xiStart
        xiStatus
        xiStop
        xiSupervisor
        xiSWupdate
        xiSystemSett
        xit1_min
        xiTab
        xiTabAudit
        xiTabCurve
        xiTabGraph
        xiTabInfo
        xiTableModi
        xiTabTable
        xiTabTemp
        xiTCfailed
        xiTemp_T
        xiTemp_Tu
        xiTempAuto
        xiTempCtrl
        xiTempSet
        xiTest_Check
        xiTest
        xiTestAmplifier
        xiTestCond
        xiTestedby
        xiTesting
        xiTestMax
        xiTestSett
        xiTestSim
        xiThisPage
        xiTime
        xiTitel
        xiTransfer
        xiTranslate
        xiTrCheck
        xiTrCulture
        xiTrDisplay
        xiTrEdit
        xiTrEmail
        xiTrEmpty
        xiTrEnglish
        xiTrExists
        xiTrNative
        xiTrNew
        xiTrNewLang
        xiTrNewTerms
        xiTrNoModi
        xiTrnotfound
        xiTrOpen
        xiTrQuestion
        xiTrReady
        xiTrSaved
        xiTrTempl
        xiTrTool
        xiTrWeCan
        xiTrWrite
        xiType601
        xiType701
        xiUnexpErr
        xiUnit
        xiUnlocked
        xiUpdateCancel
        xiUpdateEXIS
        xiUpdateFlash
        xiUpdateFlashMust
        xiUpdateTELTEFEN
        xiUpdateLoaded
        xiUpdateMissing
        xiUser
        xiUserDef
        xiUserManipTELTEFEN
        xiUserModi
        xiUsername
        xiVacuum
        xiVal_1
        xiVal_2
        xiVal_3
        xiVal_4
        xiVal_5
        xiVal_6
        xiVal_7
        xiValue
        xiViewer
        xiVtemp_Tu
        xiWait
        xiWidthLogo
        xiWinStyle
        xiWriteToFile
        xiWritten
        xiWrongPassword
        xiXWire
        xiXWireSys
        xiYearWeek
        xs64
        xs86
        xsA
        xsB
        xsBar
        xsBarAbs
        xsBarMin
        xsBarS
        xsC
        xsConc
        xsdPdt
        xsdPdtmax
        xsFS
        xsFt
        xsG20
        xsGas
        xsGm3
        xsIE
        xsJ
        xsK310
        xsK311
        xsK333
        xsKB
        xsKmax
        xsTELTEFEN6
        xsTELTEFEN7
        xsTELTEFEN8
        xsLEL
        xsLOC
        xsM
        xsMbar
        xsMbarAbs
        xsMbars
        xsMin
        xsMs
        xsNo
        xsNr
        xsO2
        xsOk
        xsOS32
        xsOS64
        xsPd
        xsPe
        xsPercent
        xsPex_bar
        xsPex
        xsPi
        xsPm_bar
        xsPm
        xsPmax
        xsPo
        xsPu
        xsPv
        xsPz_bar
        xsPz
        xsShowOK
        xst1
        xst1min
        xsta
        xstd
        xstdi
        xsti
        xstp
        xsTu
        xstv_ms
        xstv
        xstveff
        xstvMs
        xstvset
        xsVol
        xsVV
        xsXpar
        xsYes
    End Enum

#End Region

#Region " Variables "

    ''' <summary>
    ''' Scratch list that every Setup_Translations call rebuilds from the folder. It is compared
    ''' slot by slot with myTrans to decide whether the language list changed. The upper bound of 30
    ''' gives 31 slots.
    ''' </summary>
    Public tmpTrans(30) As TransStruct
    ''' <summary>
    ''' Language list that the rest of the module reads; only the first K_USER.TransFiles slots are
    ''' meaningful. Setup_Translations overwrites it only when the folder content differs from it,
    ''' and Get_ID returns indexes into it.
    ''' </summary>
    Public myTrans(30) As TransStruct

    ''' <summary>
    ''' Interface texts, indexed by xKey value. The upper bound of 900 gives 901 slots for the 669
    ''' keys, and this module never writes the slots beyond the last key.
    ''' </summary>
    Public xInfo(900) As String
    ''' <summary>
    ''' Report texts, filled by Translate_Repo in the same index layout as xInfo. Because it is a
    ''' separate array, interface and report can be in different languages.
    ''' </summary>
    Public xRepo(900) As String
    ''' <summary>
    ''' Source and destination texts for the language editor, filled by Translate_LangSrc and
    ''' Translate_LangDst with the same index layout.
    ''' </summary>
    Public xLangSrc(900) As String
    Public xLangDst(900) As String
    ''' <summary>
    ''' Set by Translate_LangDst. True at a key's index means the destination file had no line for
    ''' that key, so xLangDst holds the English default there.
    ''' </summary>
    Public NewTermDst(900) As Boolean

    ''' <summary>
    ''' KeyCnt is the number of xKey members, set in Setup_Translations. InfoCnt, RepoCnt,
    ''' LangSrcCnt and LangDstCnt count the file lines that matched a key in the last load. Every
    ''' matching line counts, so a key that appears twice in a file is counted twice.
    ''' </summary>
    Public KeyCnt, InfoCnt, RepoCnt, LangSrcCnt, LangDstCnt, TrFunction As Integer
    ''' <summary>
    ''' cUI is set to the current culture by Setup_Translations. InfoCi and RepoCi are chosen from a
    ''' three-letter code by Setup_Info_Culture and Setup_Repo_Culture, and fall back to the current
    ''' culture when no culture has that code.
    ''' </summary>
    Public cUI, InfoCi, RepoCi As CultureInfo

    ''' <summary>
    ''' Written only by Translate_Info: True when its file matched fewer lines than there are keys,
    ''' which flags terms still shown in English.
    ''' </summary>
    Public NewTerms As Boolean = False
    Public RefreshTranslation As Boolean

    Public Const cTrEdit As Integer = 0
    Public Const cTrNew As Integer = 1
    Public Const cTrAdd As Integer = 2

    Public Const cInfo As Integer = 0
    Public Const cRepo As Integer = 1

    ''' <summary>
    ''' Setup_Translations clears tmpTrans slots 0 to TransMax - 1, that is 0 to 29, while the
    ''' arrays declared with bound 30 hold 31 slots.
    ''' </summary>
    Public Const TransMax As Integer = 30
#End Region

#Region " Translations "
    '=========================================================================================
    Public Sub Default_English(ByRef myArray() As String)
        '-----------------------------------------------------------------------------------------
        ' Fill the array with the English default terms
        '-----------------------------------------------------------------------------------------
        myArray(0) = "English"
        ' Writes from index 0 onward in xKey order, so myArray must have at least 669 slots, and
        ' each text's index must equal its key's value. The caller's array is overwritten in
        ' place. The Translate_ functions call this first, so any key missing from a file keeps
        ' its English text. They call it again after a failed read, so no half-loaded set remains.
        myArray(1) = "English"
        myArray(2) = "ENU"
        ' From index 3 on, the texts follow the enum order: index 3 is xi1m3, index 4 is xi20L,
        ' and so on. Several keys share the same text, which causes no clash because lookups go by
        ' index, never by text.
        myArray(3) = "1m³-vessel"
        myArray(4) = "20L-sphere"
        myArray(5) = "absolut"
        myArray(6) = "active"
        myArray(7) = "adjust flow rate using ..."
        myArray(8) = "Administrator"
        myArray(9) = "Air"
        myArray(10) = "air 21 bar,abs"
        myArray(11) = "air (purge)"
        myArray(12) = "Altitude above sea"
        myArray(13) = "ambient pressure"
        myArray(14) = "output 'Test' connected to input 'A' or 'B'?"
        myArray(15) = "Annex"
        myArray(16) = "Annular nozzle"
        myArray(17) = "Apparatus"
        myArray(18) = "apply these changes."
        myArray(19) = "Ask the administrator ..."
        myArray(20) = "Audit"
        myArray(21) = "Audit terminated"
        myArray(22) = "automatic cleaning"
        myArray(23) = "Automatic login after 60s"
        myArray(24) = "automatic preparation"
        myArray(25) = "Autorisation "
        myArray(26) = "automatic start after [s]"
        myArray(27) = "AV_SUC"
        myArray(28) = "ta  AV power-on [ms]"
        myArray(29) = "barometric pressure at sea level  [mbar]"
        myArray(30) = "AIR"
        myArray(31) = "Fuel"
        myArray(32) = "IGas"
        myArray(33) = "IN"
        myArray(34) = "Next"
        myArray(35) = "OK"
        myArray(36) = "OUT"
        myArray(37) = "VAC"
        myArray(38) = "ball valves"
        myArray(39) = "Calculate"
        myArray(40) = "Make sure the adapter is not connected"
        myArray(41) = "Restart computer and connect the adapter"
        myArray(42) = "CAN API"
        myArray(43) = "cancel "
        myArray(44) = "cancel (Esc key)"
        myArray(45) = "Cancel programming?"
        myArray(46) = "CAN-device connected ?"
        myArray(47) = "CAN driver"
        myArray(48) = "CAN write error"
        myArray(49) = "CAN write error!  Restart the machine ..."
        myArray(50) = "CAN ID"
        myArray(51) = "CAN-modules"
        myArray(52) = "CAN-device not found"
        myArray(53) = "change number of CAN-device "
        myArray(54) = "CAN - USB"
        myArray(55) = "Cause"
        myArray(56) = "change concentration"
        myArray(57) = "change directory"
        myArray(58) = "change series number"
        myArray(59) = "channel"
        myArray(60) = "Check"
        myArray(61) = "Check connection and/or settings"
        myArray(62) = "check: Initial pressure Pi"
        myArray(63) = "chemical igniters"
        myArray(64) = "cleaning"
        myArray(65) = "sent to clipboard"
        myArray(66) = "close"
        myArray(67) = "will be closed for update(s) ..."
        myArray(68) = "Copy - files   "
        myArray(69) = "evaluate channel A only  "
        myArray(70) = "evaluate both channels   "
        myArray(71) = "evaluate channel B only  "
        myArray(72) = "manual evaluation    "
        myArray(73) = "Export     "
        myArray(74) = "New file    "
        myArray(75) = "next test    "
        myArray(76) = "forward"
        myArray(77) = "Open file    "
        myArray(78) = "show overview    "
        myArray(79) = "show partview    "
        myArray(80) = "back"
        myArray(81) = "Report     "
        myArray(82) = "Save file as ...  "
        myArray(83) = "Connection established"
        myArray(84) = "Connection cut off"
        myArray(85) = "Comma"
        myArray(86) = "comment"
        myArray(87) = "concentration normalized for 1m3"
        myArray(88) = "concentration for 20 liter"
        myArray(89) = "condenser discharge"
        myArray(90) = "Please confirm the new password ... "
        myArray(91) = "control"
        myArray(92) = "file(s) copied ..."
        myArray(93) = "Copy"
        myArray(94) = "copy data to clipboard for Excel, Word, etc."
        myArray(95) = "Copy failed ..."
        myArray(96) = "Copying"
        myArray(97) = "copy picture to clipboard"
        myArray(98) = "Do you want to copy the selected files to:"
        myArray(99) = "Created"
        myArray(100) = "Criterion"
        myArray(101) = "dispersion cup"
        myArray(102) = "Current"
        myArray(103) = "Curve"
        myArray(104) = "Customer"
        myArray(105) = "Date"
        myArray(106) = "blow-in pressure difference"
        myArray(107) = "evacuation  [mbar,abs]"
        myArray(108) = "explosion overpressure"
        myArray(109) = "initial  pressure [mbar,abs]"
        myArray(110) = "dispersion pressure  [mbar,abs]"
        myArray(111) = "relay for vacuum pump"
        myArray(112) = "power-on time of outlet valve"
        myArray(113) = "opening time of the outlet valve"
        myArray(114) = "ignition delay of igniters [ms]"
        myArray(115) = "dust storage refill  [s]"
        myArray(116) = "flushing the right-hand ball valve [s]"
        myArray(117) = "dust storage filling  [s]"
        myArray(118) = "ignition delay time"
        myArray(119) = "reset to default values"
        myArray(120) = "Identical modules on same layer"
        myArray(121) = "Interface"
        myArray(122) = "The vessels are different!  Import nevertheless?"
        myArray(123) = "DLL not found"
        myArray(124) = "The ID has not been changed!"
        myArray(125) = "Download unsuccessful"
        myArray(126) = "dP/dt:  correction for influence of  'Pu'"
        myArray(127) = "rate of pressure rise"
        myArray(128) = "max. rate of pressure rise"
        myArray(129) = "drift"
        myArray(130) = "limit for drift  =  1bar/min  =  0.05bar/3s"
        myArray(131) = "Drive"
        myArray(132) = "Peak-Driver installed:"
        myArray(133) = "The driver must be installed!"
        myArray(134) = "Peak-Driver is not required!"
        myArray(135) = "Install the driver now ?"
        myArray(136) = "Dust:  Explosibility"
        myArray(137) = "Dust:  Lower explosion limit"
        myArray(138) = "Dust:  Limiting oxygen conc."
        myArray(139) = "Dust:  Pmax, Kmax"
        myArray(140) = "Dust"
        myArray(141) = "dust storage"
        myArray(142) = "effective"
        myArray(143) = "Electronics settings   (in English only)"
        myArray(144) = "e-mail"
        myArray(145) = "enabled"
        ' Index 146 belongs to xiEnglish. The header entry at index 0 belongs to xaEnglish, and a
        ' file fills the two from different keys.
        myArray(146) = "English"
        myArray(147) = "The barometric pressure always refers to sea level."
        myArray(148) = "Please enter name of your company"
        myArray(149) = "Please enter a valid e-mail address"
        myArray(150) = "Please enter the identity for MIKE-files"
        myArray(151) = "Please enter and confirm the new password ... "
        myArray(152) = "Please enter a password"
        myArray(153) = "Enter a correct sensitivity: -10...-200 [pC/bar]"
        myArray(154) = "Please enter your full name"
        myArray(155) = "Please enter the serial no of your vessel"
        myArray(156) = "Please enter name of your test center"
        myArray(157) = "Please enter the username"
        myArray(158) = "check entries!"
        myArray(159) = "Equipment"
        myArray(160) = "Igniters"
        myArray(161) = "Nozzle"
        myArray(162) = "Vessel"
        myArray(163) = "Error"
        myArray(164) = "evacuate sphere and close right valve when ready."
        myArray(165) = "evaluate only channel (A)"
        myArray(166) = "evaluate only channel (B)"
        myArray(167) = "evaluate both channels"
        myArray(168) = "manual evaluation"
        myArray(169) = "Event"
        myArray(170) = "Explosion Characteristics"
        myArray(171) = "EXIS shut-down"
        myArray(172) = "Exit"
        myArray(173) = "Explosibility"
        myArray(174) = "Export: Audit"
        myArray(175) = "Curve - Data"
        myArray(176) = "Curve - Results"
        myArray(177) = "Export data"
        myArray(178) = "Tests - table"
        myArray(179) = "Extrapolation"
        myArray(180) = "factory settings"
        myArray(181) = "FB igniters"
        myArray(182) = "to activate O_MIX, O_EV or O_AV"
        myArray(183) = "the valve on the right 'FB-right' must be closed."
        myArray(184) = "FB supply"
        myArray(185) = "File"
        myArray(186) = "1m3-vessel  (*.1m3)|*.1m3"
        myArray(187) = "20L-apparatus  (*.K20)|*.K20"
        myArray(188) = "File error"
        myArray(189) = "Unknown file format"
        myArray(190) = "Filemanager (new, save)"
        myArray(191) = "Filename"
        myArray(192) = "Length of filename is limited to 126 characters !"
        myArray(193) = "New file created"
        myArray(194) = "File not found"
        myArray(195) = "File open"
        myArray(196) = "File saved as ..."
        myArray(197) = "File unlocked"
        myArray(198) = "filling of dust storage with compressed air."
        myArray(199) = "1. Administrator"
        myArray(200) = "new revision is older! flash anyway?"
        myArray(201) = "Flash is up to date"
        myArray(202) = "Erase error"
        myArray(203) = "Flash error"
        myArray(204) = "open Flash File"
        myArray(205) = "Flash ID, Revision"
        myArray(206) = "Flash"
        myArray(207) = "Error? Only S1-S3 possible?"
        myArray(208) = "Flash is updated"
        myArray(209) = "inertgas oxygen [vol%]"
        myArray(210) = "Flow rate"
        myArray(211) = "font  (WxH)"
        myArray(212) = "Formatting"
        myArray(213) = "EV     air"
        myArray(214) = "GAS   inert / fuel"
        myArray(215) = "MIX   inert"
        myArray(216) = "Front page"
        myArray(217) = "rate [L/min]"
        myArray(218) = "VAC   vacuum"
        myArray(219) = "Fuel"
        myArray(220) = "fuel calculated* [vol%]"
        myArray(221) = "Gas:  Pmax, Kmax"
        myArray(222) = "Gas"
        myArray(223) = "gas concentration"
        myArray(224) = "generation"
        myArray(225) = "German"
        myArray(226) = "Graph"
        myArray(227) = "Partial Pressure Method"
        myArray(228) = "System"
        myArray(229) = "Help"
        myArray(230) = "Height of screen"
        myArray(231) = "Hybrid:  Pmax, Kmax"
        myArray(232) = "Hybrid mixture"
        myArray(233) = "I_BU1"
        myArray(234) = "I_BU2"
        myArray(235) = "I_BU3"
        myArray(236) = "Dust dependent on ignition energy"
        myArray(237) = "IE maximum, measured"
        myArray(238) = "IE minimum, measured"
        myArray(239) = "extrapolated to  IE"
        myArray(240) = "ignition"
        myArray(241) = "ignition delay time"
        myArray(242) = "ignition energy"
        myArray(243) = "ignition source"
        myArray(244) = "I'm the master computer"
        myArray(245) = "imported"
        myArray(246) = "Import data into a new TELTEFEN8-file?"
        myArray(247) = "inactive"
        myArray(248) = "inapplicable!"
        myArray(249) = "inert gas 21 bar,abs"
        myArray(250) = "inert or fuel gas"
        myArray(251) = "inert gas oxygen [%]"
        myArray(252) = "Inertgas"
        myArray(253) = "Influential parameters"
        myArray(254) = "Info"
        myArray(255) = "Automatic generated filenames begin with the identity defined here."
        myArray(256) = "Enter an abbreviation specific to you.    e.g. 'Lab'  generates  'Lab_250729A.K20"
        myArray(257) = "The barometric pressure always refers to sea level."
        myArray(258) = "Enter sensitivity according to the calibration data sheet."
        myArray(259) = "inlet valve"
        myArray(260) = "interface"
        myArray(261) = "Interface is not required !"
        myArray(262) = "Internet"
        myArray(263) = "interpolate"
        myArray(264) = "IO-Port"
        myArray(265) = "TELTEFEN333 switched off?"
        myArray(266) = "TELTEFEN333 setup"
        myArray(267) = "Kistler 601"
        myArray(268) = "Kistler 701"
        myArray(269) = "do not open the file 'Keyfile.dat'"
        myArray(270) = "Kmax at Pi "
        myArray(271) = "Kmax at Po"
        myArray(272) = "Product specific constant"
        myArray(273) = "Kmax - influence of initial pressure  Pi"
        myArray(274) = "Flash  C_KMCA"
        myArray(275) = "TORDAVEX not calibrated"
        myArray(276) = "TELTEFEN-filename starts with ..."
        myArray(277) = "TELTEFEN6 - file  (K*.*)|K*.*"
        myArray(278) = "TELTEFEN is connected     ( CAN  -  PC )"
        myArray(279) = "directory for TELTEFEN files"
        myArray(280) = "TELTEFEN shut-down"
        myArray(281) = "TELTEFEN error"
        myArray(282) = "TELTEFEN is simulated     ( office )"
        myArray(283) = "TELTEFEN started"
        myArray(284) = "Flash  C_KXW"
        myArray(285) = "leak at sphere [mbar/s]"
        myArray(286) = "leak at vacuum [mbar/s]"
        myArray(287) = "Lower explosion limit"
        myArray(288) = "linear"
        myArray(289) = "Load factory default settings ?"
        myArray(290) = "lines loaded"
        myArray(291) = "loading"
        myArray(292) = "Limiting oxygen concentration"
        myArray(293) = "locked"
        myArray(294) = "Login"
        myArray(295) = "Logo"
        myArray(296) = "logo-file"
        myArray(297) = "Manual"
        myArray(298) = "Master"
        myArray(299) = "maximum"
        myArray(300) = "Maximum length of password  =  14 characters ! "
        myArray(301) = "mean"
        myArray(302) = "Median"
        myArray(303) = "Messages"
        myArray(304) = "Minimum length of password  =  4 characters ! "
        myArray(305) = "is missing"
        myArray(306) = "prepare gas mixture and close right ball valve when ready."
        myArray(307) = "name"
        myArray(308) = "never"
        myArray(309) = "new"
        myArray(310) = "New file"
        myArray(311) = "new CAN-ID"
        myArray(312) = "New  Product"
        myArray(313) = "New tests"
        myArray(314) = "next curve"
        myArray(315) = "Next Test ?"
        myArray(316) = "nitrogen"
        myArray(317) = "No answer from CPU.   Please try it again."
        myArray(318) = "no connection"
        myArray(319) = "no ignition"
        myArray(320) = "Directory for TELTEFEN-files not found:"
        myArray(321) = "there are no new updates available ..."
        myArray(322) = "cannot read:"
        myArray(323) = "Pdf-reader not installed ?"
        myArray(324) = "is not a valid filename !"
        myArray(325) = "Dispersion"
        myArray(326) = "O_AIR"
        myArray(327) = "O_AV"
        myArray(328) = "O_EV"
        myArray(329) = "O_IGAS"
        myArray(330) = "O_MIX"
        myArray(331) = "O_MZ"
        myArray(332) = "O_PUMP"
        myArray(333) = "O_TEMP"
        myArray(334) = "O_VAC"
        myArray(335) = "O_ZG"
        myArray(336) = "oxygen calculated* [vol%]"
        myArray(337) = "valid"
        myArray(338) = "on  [ms]"
        myArray(339) = "Only one 'Master' is allowed!"
        myArray(340) = "Open"
        myArray(341) = "Open file"
        myArray(342) = "Operator"
        myArray(343) = "Order"
        myArray(344) = "Origin"
        myArray(345) = "operating system"
        myArray(346) = "other type"
        myArray(347) = "Overwrite existing file"
        myArray(348) = "Overwrite all files"
        myArray(349) = "Po and  Pi  are absolute values in mbar."
        myArray(350) = "P absolute"
        myArray(351) = "page setup"
        myArray(352) = "pages"
        myArray(353) = "parameters"
        myArray(354) = "Parameter  (XPar)"
        myArray(355) = "Password"
        myArray(356) = "Passwords are different !   Please enter a new password ... "
        myArray(357) = "pcb - board"
        myArray(358) = "Peak-Driver not installed ?  Try again with another system setting."
        myArray(359) = "permanent spark"
        myArray(360) = "Pex:     correction for influence of  'Pu'"
        myArray(361) = "Pex:     correction for influence of  'Tu'"
        myArray(362) = "For Pi above 3000 mbar,abs  the Kmax"
        myArray(363) = "is not anymore proportional to Pi."
        myArray(364) = "Pi  calculated* [mbar]"
        myArray(365) = "Piezoelectric"
        myArray(366) = "Piezoelectric pressure sensors"
        myArray(367) = "Sensor A"
        myArray(368) = "Sensor B"
        myArray(369) = "Plant"
        myArray(370) = "system type"
        myArray(371) = "Pmax at 20°C"
        myArray(372) = "max. explosion pressure"
        myArray(373) = "Pmax at Pi "
        myArray(374) = "Pmax at  Pi  is the pressure above  Pi."
        myArray(375) = "Pmax at Po"
        myArray(376) = "Pmax at  Po is the pressure above Po."
        myArray(377) = "Pmax at T"
        myArray(378) = "Explosion overpressure"
        myArray(379) = "Pmax - influence of initial pressure  Pi"
        myArray(380) = "Pmax - influence of temperature  T"
        myArray(381) = "pneumatic control:"
        myArray(382) = "Pneumatic unit"
        myArray(383) = "P overpressure"
        myArray(384) = "add fuel gas to"
        myArray(385) = "add inert gas to"
        myArray(386) = "error in input data !"
        myArray(387) = "0 <= Pi <= 3000  [mbar, abs]"
        myArray(388) = "20000 <= Pz <= 30000  [mbar, abs]"
        myArray(389) = "0 <= oxygen <= 20.94  [%]"
        myArray(390) = "0 <= gas <= 100  [%]"
        myArray(391) = "oxygen concentration reduced !"
        myArray(392) = "not applicable !"
        myArray(393) = "evacuate to "
        myArray(394) = "fuel gas   [%]"
        myArray(395) = "quiescent:    Gas  /  Air"
        myArray(396) = "quiescent:    Gas  /  Air  /  Inert gas"
        myArray(397) = "turbulent:    Dust  /  Gas  /  Air"
        myArray(398) = "turbulent:    Dust  /  Gas  /  Air  /  Inert gas"
        myArray(399) = "turbulent:    Dust  /  Air  /  Inert gas"
        myArray(400) = "Method"
        myArray(401) = "Pz:  O2 in air  [%]"
        myArray(402) = "oxygen   [%]"
        myArray(403) = "With TELTEFEN311 recommended procedure:"
        myArray(404) = "Preparation"
        myArray(405) = "prepare gas mixture in the sphere."
        myArray(406) = "Pressures"
        myArray(407) = "previous curve"
        myArray(408) = "print"
        myArray(409) = "priority"
        myArray(410) = "Procedure cancelled!"
        myArray(411) = "of the current TELTEFEN file"
        myArray(412) = "Procedures of current file updated."
        myArray(413) = "Procedure"
        myArray(414) = "Procedure is not applicable!"
        myArray(415) = "for a new TELTEFEN file"
        myArray(416) = "Procedures for a new file updated."
        myArray(417) = "Procedure changed !  Quit anyway ?"
        myArray(418) = "Procedure not yet defined."
        myArray(419) = "Product"
        myArray(420) = "Program"
        myArray(421) = "pump control"
        myArray(422) = "Pv  fuel gas [mbar]"
        myArray(423) = "Pv  inert gas [mbar]"
        myArray(424) = "Pv out limit!  Sphere leak?"
        myArray(425) = "Pv [mbar]"
        myArray(426) = "Pv  vacuum [mbar]"
        myArray(427) = "Password  confirmation"
        myArray(428) = "Pz  air [bar]"
        myArray(429) = "Pz  inert gas [bar]"
        myArray(430) = "Pz out limit!  Dust storage leak?"
        myArray(431) = "Quick guide"
        myArray(432) = "Check range!"
        myArray(433) = "Range"
        myArray(434) = "ready for the test?"
        myArray(435) = "Reason"
        myArray(436) = "Rebound nozzle"
        myArray(437) = "recommended:    2 L/min @ 10bar"
        myArray(438) = "recommended:    10 L/min @ 400mbar"
        myArray(439) = "recommended:    1 L/min @ 10bar"
        myArray(440) = "recommended:   -20 L/min @ 400mbar"
        myArray(441) = "Registration"
        myArray(442) = "release"
        myArray(443) = "Remote control"
        myArray(444) = "Replace"
        myArray(445) = "Report"
        myArray(446) = "reread"
        myArray(447) = "reset counter"
        myArray(448) = "Restart PC, connect the CAN-adapter and start the EXIS-program."
        myArray(449) = "Restart PC, connect the CAN-adapter and start the TELTEFEN-program."
        myArray(450) = "Result"
        myArray(451) = "revision"
        myArray(452) = "Rights"
        myArray(453) = "rinse sphere"
        myArray(454) = "rinse right ball valve"
        myArray(455) = "RTD"
        myArray(456) = "Safety"
        myArray(457) = "save file"
        myArray(458) = "save file as …"
        myArray(459) = "save settings and close"
        myArray(460) = "screen  (WxH)"
        myArray(461) = "select a CAN-device "
        myArray(462) = "select directory"
        myArray(463) = "Select a translation-file for info-text  (.txt)"
        myArray(464) = "select Logo file"
        myArray(465) = "Nothing selected !"
        myArray(466) = "Select a translation-file for the report-text  (.txt)"
        myArray(467) = "Please select row(s) ..."
        myArray(468) = "Semicolon"
        myArray(469) = "Sensor"
        myArray(470) = "Sensor A"
        myArray(471) = "Sensor B"
        myArray(472) = "Sensitivity  [pC/bar]"
        myArray(473) = "Serial no"
        myArray(474) = "Series"
        myArray(475) = "Service"
        myArray(476) = "Setpoint"
        myArray(477) = "Test settings  (1m3)"
        myArray(478) = "Test settings (TELTEFEN310)"
        myArray(479) = "settings OK?"
        myArray(480) = "Settings"
        myArray(481) = "Settings changed !  Quit anyway ?"
        myArray(482) = "Setup"
        myArray(483) = "Languages"
        myArray(484) = "Company"
        myArray(485) = "Administrator"
        myArray(486) = "Equipment"
        myArray(487) = "Pneumatic"
        myArray(488) = "System"
        myArray(489) = "Setup incomplete"
        myArray(490) = "Setup not finished !  Quit anyway ?"
        myArray(491) = "Setup already running!  Proceed ?"
        myArray(492) = "Full name"
        myArray(493) = "Simex"
        myArray(494) = "simulated"
        myArray(495) = "Site"
        myArray(496) = "size"
        myArray(497) = "Slave"
        myArray(498) = "Sobbe"
        myArray(499) = "Please specify type of igniters"
        myArray(500) = "Please specify type of nozzle"
        myArray(501) = "sphere"
        myArray(502) = "Start"
        myArray(503) = "Status"
        myArray(504) = "Stop"
        myArray(505) = "Supervisor"
        myArray(506) = "Software Update"
        myArray(507) = "System - Settings"
        myArray(508) = "min. duration of combustion"
        myArray(509) = "Tab"
        myArray(510) = "Audit"
        myArray(511) = "Curve"
        myArray(512) = "Graph"
        myArray(513) = "Info"
        myArray(514) = "Table modification"
        myArray(515) = "Table"
        myArray(516) = "Temperature"
        myArray(517) = "Test check failed (Pex > 0.5bar)!"
        myArray(518) = "Temperature T"
        myArray(519) = "temperature Tu"
        myArray(520) = "temperature automatic  "
        myArray(521) = "temperature control"
        myArray(522) = "temperature setpoint  [°C]"
        myArray(523) = "Test check"
        myArray(524) = "Test"
        myArray(525) = "Test:  charge amplifier"
        myArray(526) = "Test conditions"
        myArray(527) = "Tested by"
        myArray(528) = "testing ..."
        myArray(529) = "Number of tests limited to:"
        myArray(530) = "Test settings"
        myArray(531) = "Test (simulated)"
        myArray(532) = "print this page"
        myArray(533) = "Time"
        myArray(534) = "titel"
        myArray(535) = "data transfer."
        myArray(536) = "Translate"
        myArray(537) = "Check installation."
        myArray(538) = "CultureInfo"
        myArray(539) = "DisplayName"
        myArray(540) = "Edit translation"
        myArray(541) = "Send an Email to info@vendor.example"
        myArray(542) = "Empty field on row"
        myArray(543) = "EnglishName"
        myArray(544) = "This translation already exists."
        myArray(545) = "NativeName"
        myArray(546) = "New translation"
        myArray(547) = "New language"
        myArray(548) = "New terms have been added."
        myArray(549) = "No changes found"
        myArray(550) = "No translation files found!"
        myArray(551) = "open translation file"
        myArray(552) = "Do you have a translation program e.g. DeepL?"
        myArray(553) = "New language is ready. For corrections:"
        myArray(554) = "saved"
        myArray(555) = "template"
        myArray(556) = "Translation Tool"
        myArray(557) = "We can do it for you."
        myArray(558) = "Write to file:"
        myArray(559) = "typical sensitivity of Kistler type 601: -37 [pC/bar]"
        myArray(560) = "typical sensitivity of Kistler type 701: -80 [pC/bar]"
        myArray(561) = "Unexpected error"
        myArray(562) = "unit"
        myArray(563) = "unlocked"
        myArray(564) = "update cancelled ..."
        myArray(565) = "Update EXIS"
        myArray(566) = "Update  Flash"
        myArray(567) = "The flash program must be updated to:"
        myArray(568) = "Update  TELTEFEN8"
        myArray(569) = "update-information loaded ..."
        myArray(570) = "Update_c.exe' is missing!   Contact:  info@vendor.example"
        myArray(571) = "User"
        myArray(572) = "user defined"
        myArray(573) = "User.dat  corrupted or manipulated!  TELTEFEN creates a new file …"
        myArray(574) = "User management"
        myArray(575) = "User name   (abbreviation)"
        myArray(576) = "vacuum"
        myArray(577) = "valid only for Pmax-values:  0 ... 12 bar"
        myArray(578) = "valid only for temperatures:  20 ... 300°C"
        myArray(579) = "valid only for Po:  800 ... 1100 mbar,abs"
        myArray(580) = "valid only for Pi:  0 ... 11000 mbar,abs"
        myArray(581) = "valid only for Kmax-values:  0 ... 800 bar·m/s"
        myArray(582) = "valid only for Po:  800 ... 1100 mbar,abs"
        myArray(583) = "valid only for Pi:  0 ... 3000 mbar,abs"
        myArray(584) = "Value"
        myArray(585) = "viewer"
        myArray(586) = "vessel temperature  'Tu'"
        myArray(587) = "please wait ..."
        myArray(588) = "width of the Logo [mm]"
        myArray(589) = "Windows-style file dialog"
        myArray(590) = "Write results to file:"
        myArray(591) = "lines written"
        myArray(592) = "Password is not correct !"
        myArray(593) = "exploding wire"
        myArray(594) = "EXploding wire Ignition System"
        myArray(595) = "version: year/week"
        myArray(596) = "X64  (64bit)"
        myArray(597) = "X86  (32bit)"
        myArray(598) = "( A )"
        myArray(599) = "( B )"
        myArray(600) = "bar"
        myArray(601) = "bar,abs"
        myArray(602) = "bar/min"
        myArray(603) = "bar/s"
        myArray(604) = "°C"
        myArray(605) = "Conc."
        myArray(606) = "dP/dt"
        myArray(607) = "(dP/dt)max"
        myArray(608) = "FS [%]"
        myArray(609) = "ft"
        myArray(610) = "g/20L"
        myArray(611) = "Gas"
        myArray(612) = "g/m3"
        myArray(613) = "IE"
        myArray(614) = "J"
        myArray(615) = "TELTEFEN310"
        myArray(616) = "TELTEFEN311"
        myArray(617) = "TELTEFEN333"
        myArray(618) = "KB"
        myArray(619) = "Kmax"
        myArray(620) = "TELTEFEN6"
        myArray(621) = "TELTEFEN7"
        myArray(622) = "TELTEFEN8"
        myArray(623) = "LEL"
        myArray(624) = "LOC"
        myArray(625) = "m"
        myArray(626) = "mbar"
        myArray(627) = "mbar,abs"
        myArray(628) = "m∙bar/s"
        myArray(629) = "min"
        myArray(630) = "ms"
        myArray(631) = "no"
        myArray(632) = "no"
        myArray(633) = "O2"
        myArray(634) = "ok"
        myArray(635) = "32bit"
        myArray(636) = "64bit"
        myArray(637) = "Pd"
        myArray(638) = "Pe"
        myArray(639) = "%"
        myArray(640) = "Pex [bar]"
        myArray(641) = "Pex"
        myArray(642) = "Pi "
        myArray(643) = "Pm [bar]"
        myArray(644) = "Pm"
        myArray(645) = "Pmax"
        myArray(646) = "Po"
        myArray(647) = "Pu"
        myArray(648) = "Pv"
        myArray(649) = "Pz [bar]"
        myArray(650) = "Pz"
        myArray(651) = "OK"
        myArray(652) = "t1"
        myArray(653) = "t1 min"
        myArray(654) = "ta"
        myArray(655) = "td"
        myArray(656) = "tdi"
        myArray(657) = "ti"
        myArray(658) = "tp"
        myArray(659) = "Tu"
        myArray(660) = "tv  [ms]"
        myArray(661) = "tv  "
        myArray(662) = "tv eff"
        myArray(663) = "tv [ms]"
        myArray(664) = "tv set"
        myArray(665) = "vol%"
        myArray(666) = "%V/V"
        myArray(667) = "Xpar"
        ' Index 668 is xsYes, the last member, so KeyCnt is 669, and Translate_Info sets NewTerms
        ' whenever fewer than 669 lines match.
        myArray(668) = "yes"
    End Sub
    '=========================================================================================
    Sub Setup_Translations()
        '-----------------------------------------------------------------------------------------
        ' Set up the list of translations and the common language between languages
        '-----------------------------------------------------------------------------------------
        Dim DirSEL As New DirectoryInfo(myPath)
        ' Works in four steps. It collects the translation file names from myPath and builds
        ' tmpTrans from them, merging a user file into the shipped entry with the same code. It
        ' replaces myTrans when the list differs from the stored one. On such a change, it picks
        ' defaults from the current culture. File paths are built as myPath & name, so myPath must
        ' end with a directory separator.
        Dim teltefenFile As FileInfo

        Dim InfoPath As String = ""
        Dim s As String = ""
        Dim Found, NewInstall As Boolean

        ' Language read from input file
        Dim v As Integer
        Dim tInfoFiles(30) As String
        Dim tUserFiles(30) As String
        Dim InfoFiles, UserFiles, i, j As Integer

        Dim UsrEnglish As String = ""
        Dim UsrWIN3 As String = ""
        Dim InfoEnglish As String = ""
        Dim InfoWIN3 As String = ""

        Dim UsrTransID As Integer = -1
        Dim InfoTransID As Integer = -1

        Dim UsrCmd24h As Byte = 0
        Dim UsrUScale As Byte = 0

        Dim ManuLang As Integer

        ManuLang = K_USER.ManuLang

        ' The number of enum members, 669. Translate_Info compares its matched-line count with
        ' this value.
        KeyCnt = [Enum].GetNames(GetType(xKey)).Length

        '------------------------------------------------------------------------------------
        ' Check for any user specific translation files
        '------------------------------------------------------------------------------------
        UserFiles = 0
        InfoFiles = 0
        ' The pattern "TELTEFEN8*.txt" lists shipped files, whose names contain "TELTEFEN8_", and user
        ' files, whose names contain "TELTEFEN8u". Any other name that matches the pattern is ignored.
        ' Only names are kept, without folder.
        For Each teltefenFile In DirSEL.GetFiles("TELTEFEN8*.txt")
            Try
                If teltefenFile.Name.Contains("TELTEFEN8_") Then
                    tInfoFiles(InfoFiles) = teltefenFile.Name
                    ' At most 29 names of each kind are counted. Once the count reaches 29,
                    ' further names are written into slot 29, which lies past the count and is not
                    ' read.
                    If InfoFiles < 29 Then InfoFiles = InfoFiles + 1
                ElseIf teltefenFile.Name.Contains("TELTEFEN8u") Then
                    tUserFiles(UserFiles) = teltefenFile.Name
                    If UserFiles < 29 Then UserFiles = UserFiles + 1
                End If
            Catch ex As Exception
            End Try
        Next
        '----------------------------------------------------------------------------------------------------------
        ' The English name for Info and Repo need to be identical.  They are used as common language between them.
        '----------------------------------------------------------------------------------------------------------
        For i = 0 To TransMax - 1
            ' Only slots 0 to 29 are cleared. The entries built below start at slot 0, so stale
            ' entries from an earlier call are never mixed into the new list.
            tmpTrans(i).English = ""
            tmpTrans(i).Language = ""
            tmpTrans(i).FileWIN3 = ""
            tmpTrans(i).User = 0
        Next

        If InfoFiles > 0 Then
            ' Shipped entries take slots 0 to InfoFiles - 1, in the order GetFiles returned their
            ' names, with User left at 0 until the matching step below.
            v = 0
            For i = 0 To InfoFiles - 1
                tmpTrans(v).English = Get_EnglishName(tInfoFiles(i))
                tmpTrans(v).FileWIN3 = Get_WIN3(tInfoFiles(i))
                v = v + 1
            Next
        End If

        ' A user file with the same three-letter code as a shipped file is folded into that entry:
        ' its name is blanked so the next step skips it, and User becomes 1. Only the English part
        ' of the shipped name is kept, so the Translate_ functions find the user file only if it
        ' uses the same English name. Example: shipped and user files for German both ending in
        ' _DEU give one entry with User = 1, and the user file is read from then on.
        If UserFiles > 0 Then ' Check if Info + User with same language are matching
            For i = 0 To InfoFiles - 1
                For j = 0 To UserFiles - 1
                    If tmpTrans(i).FileWIN3 = Get_WIN3(tUserFiles(j)) Then
                        tUserFiles(j) = "" ' Remove from userfile
                        tmpTrans(i).User = 1
                        Exit For
                    End If
                Next
            Next
        End If

        ' A user file with no shipped counterpart is appended after the shipped entries, and from
        ' here on InfoFiles holds the total number of entries. Example: three shipped files and
        ' one unmatched user file give InfoFiles = 4, with the user entry in slot 3.
        If UserFiles > 0 Then
            For j = 0 To UserFiles - 1
                If Not tUserFiles(j) = "" Then
                    tmpTrans(InfoFiles).English = Get_EnglishName(tUserFiles(j))
                    tmpTrans(InfoFiles).FileWIN3 = Get_WIN3(tUserFiles(j))
                    tmpTrans(InfoFiles).User = 1
                    InfoFiles = InfoFiles + 1
                End If
            Next
        End If

        '----------------------------------------------------------------------------------------------------------
        ' Check if the common language is installed and copy to myTrans
        '----------------------------------------------------------------------------------------------------------
        NewInstall = False
        ' The list counts as new when the number of entries differs from K_USER.TransFiles, or
        ' when any slot's code differs from myTrans at the same position. The same files returned
        ' in another order therefore also count as new.
        If InfoFiles > 0 Then
            If InfoFiles <> K_USER.TransFiles Then
                NewInstall = True
            Else
                For i = 0 To InfoFiles - 1
                    If Not myTrans(i).FileWIN3 = tmpTrans(i).FileWIN3 Then
                        NewInstall = True
                        Exit For
                    End If
                Next
            End If

            ' Recreate the language list
            If NewInstall Then
                For i = 0 To InfoFiles - 1
                    myTrans(i).English = tmpTrans(i).English
                    ' Language is cleared here and refilled from the file below. If the file
                    ' cannot be read, Language stays empty.
                    myTrans(i).Language = ""
                    myTrans(i).FileWIN3 = tmpTrans(i).FileWIN3
                    myTrans(i).User = tmpTrans(i).User
                    If myTrans(i).User = 0 Then
                        InfoPath = "TELTEFEN8_"
                    Else
                        InfoPath = "TELTEFEN8u"
                    End If
                    ' Rebuilds the file name from its parts, for example "TELTEFEN8u" + "German" + "_"
                    ' + "DEU" + ".txt". A user entry is read from its TELTEFEN8u file, not from the
                    ' shipped one.
                    InfoPath = InfoPath + myTrans(i).English + "_" + myTrans(i).FileWIN3 + ".txt"

                    Try
                        ' The reader opens the file under myPath, the directory scanned above, so
                        ' the current directory does not matter.
                        Using myInfoFile As New StreamReader(myPath & InfoPath, System.Text.Encoding.Unicode)
                            ' Reads lines up to the first one containing "aLanguage" and keeps the
                            ' text after it. Example: "{aLanguage}<Tab>Deutsch" first loses its
                            ' braces, then "aLanguage" and the tab, leaving "Deutsch". Lines of
                            ' three characters or fewer are skipped.
                            Do ' Loop until nothing left to read
                                s = myInfoFile.ReadLine()
                                ' On an empty file, ReadLine returns Nothing and reading its
                                ' Length throws. The Catch below takes the exception, so Language
                                ' stays empty and the loop moves on to the next entry.
                                If s.Length > 3 Then
                                    s = s.Replace("{", "")
                                    s = s.Replace("}", "")

                                    If s.Contains("aLanguage") Then
                                        s = s.Replace("aLanguage" & vbTab, "")
                                        myTrans(i).Language = s
                                        Exit Do
                                    End If
                                End If
                            Loop Until myInfoFile.EndOfStream
                        End Using
                    Catch ex As Exception
                    End Try
                Next

                ' The new count is stored before the culture lookup below, which loops up to
                ' K_USER.TransFiles and so needs the updated value.
                K_USER.TransFiles = InfoFiles
                ' Marks the user settings as changed. Each Translate_ function also sets this flag
                ' when it falls back to English.
                User_modified = True
            End If
        End If
        ' This check uses the count just scanned, so a folder that is empty now stops the program
        ' even if an earlier run stored a non-zero count. End stops the program at once,
        ' without closing forms.
        If InfoFiles = 0 Then
            MsgBox("No translation files found!" & vbCr & vbLf &
                   "Check installation.",
                   MsgBoxStyle.Exclamation)
            End
        End If

        '----------------------------------------------------------------------------------------------------------
        ' Find the language of the current culture and find the ID in the available language list
        '----------------------------------------------------------------------------------------------------------
        cUI = CultureInfo.CurrentCulture
        ' Culture-based defaults apply only when the list changed. Otherwise the language choices
        ' already held in K_USER are kept.
        If NewInstall Then
            Dim UserWin3 As String = cUI.ThreeLetterWindowsLanguageName
            Found = False
            For i = 0 To K_USER.TransFiles - 1
                If myTrans(i).FileWIN3 = UserWin3 Then
                    UsrEnglish = myTrans(i).English
                    UsrWIN3 = myTrans(i).FileWIN3
                    UsrTransID = i
                    InfoEnglish = myTrans(i).English
                    InfoWIN3 = myTrans(i).FileWIN3
                    InfoTransID = i
                    ' Codes starting with "DE" set ManuLang to 1 and all others set it to 0; for
                    ' example "DEU" gives 1 and "ENU" gives 0.
                    If UserWin3.StartsWith("DE") Then
                        K_USER.ManuLang = 1
                    Else
                        K_USER.ManuLang = 0
                    End If
                    ' The info and report settings switch to the culture's code only while the
                    ' info code is still "ENU", so a user who already chose another language keeps
                    ' it. Example: with InfoWIN3 "ENU" and a culture code "DEU" that has a file,
                    ' all four settings become "DEU".
                    If K_USER.InfoWIN3 = "ENU" And Not K_USER.InfoWIN3 = UserWin3 Then
                        K_USER.InfoWIN3 = UserWin3
                        K_USER.InfoForm = UserWin3
                        K_USER.RepoWIN3 = UserWin3
                        K_USER.RepoForm = UserWin3
                    End If
                    Found = True
                    Exit For
                End If
            Next
            ' if nothing found then default English
            If Not Found Then
                For i = 0 To K_USER.TransFiles - 1
                    If myTrans(i).FileWIN3 = "ENU" Then
                        UsrEnglish = "English"
                        UsrWIN3 = "ENU"
                        UsrTransID = i
                        InfoEnglish = "English"
                        InfoWIN3 = "ENU"
                        InfoTransID = i
                        Found = True
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub
    '=========================================================================================
    Public Sub Setup_Info_Culture(ByVal WIN3 As String)
        '-----------------------------------------------------------------------------------------
        ' Find the language of the current culture
        '-----------------------------------------------------------------------------------------
        Dim thisCulture As CultureInfo
        ' Sets InfoCi to the first specific culture, in the order GetCultures returns them, whose
        ' three-letter Windows language name equals WIN3; neutral cultures are skipped. When none
        ' matches, InfoCi falls back to the current culture, so this call always leaves InfoCi
        ' set.
        Dim Found As Boolean = False

        For Each thisCulture In CultureInfo.GetCultures(CultureTypes.AllCultures)
            Try
                ' An exception while a culture is inspected only skips that culture; the search
                ' goes on with the next one.
                If thisCulture.IsNeutralCulture = False Then
                    If thisCulture.ThreeLetterWindowsLanguageName = WIN3 Then
                        InfoCi = thisCulture
                        Found = True
                        Exit For
                    End If
                End If
            Catch ex As Exception
            End Try
        Next
        If Not Found Then
            InfoCi = CultureInfo.CurrentCulture
        End If

    End Sub
    '=========================================================================================
    Public Sub Setup_Repo_Culture(ByVal WIN3 As String)
        '-----------------------------------------------------------------------------------------
        ' Find the language of the current culture
        '-----------------------------------------------------------------------------------------
        Dim thisCulture As CultureInfo
        ' Runs the same search as Setup_Info_Culture, but stores the result in RepoCi, so reports
        ' can be formatted for a culture other than the interface's.
        Dim Found As Boolean = False

        For Each thisCulture In CultureInfo.GetCultures(CultureTypes.AllCultures)
            Try
                If thisCulture.IsNeutralCulture = False Then
                    If thisCulture.ThreeLetterWindowsLanguageName = WIN3 Then
                        RepoCi = thisCulture
                        Found = True
                        Exit For
                    End If
                End If
            Catch ex As Exception
            End Try
        Next
        If Not Found Then
            RepoCi = CultureInfo.CurrentCulture
        End If

    End Sub
    '=========================================================================================
    Public Function Get_EnglishName(ByVal fname As String) As String
        '-----------------------------------------------------------------------------------------
        ' Get English name of translation file
        '-----------------------------------------------------------------------------------------
        Dim LineIn As String = ""
        ' Returns "" when the name is 12 characters or shorter, lacks the common prefix, or has no
        ' underscore at index 2 or later.
        Dim j As Integer

        ' The name must be longer than 12 characters and contain "TELTEFEN8"; otherwise "" is
        ' returned. Worked example: "TELTEFEN8_German_DEU.txt" becomes "German_DEU", and the text
        ' before the first underscore, "German", is returned.
        If fname.Length > 12 And fname.Contains("TELTEFEN8") Then

            ' Replace acts anywhere in the string and is case-sensitive, so only a lowercase
            ' ".txt" is removed. Both prefixes are stripped, so shipped and user names give the
            ' same result.
            fname = fname.Replace(".txt", "")
            fname = fname.Replace("TELTEFEN8_", "")
            fname = fname.Replace("TELTEFEN8u", "")

            j = fname.IndexOf("_")
            ' IndexOf returns -1 when there is no underscore. The test j > 1 also rejects a name
            ' part shorter than two characters: "X_DEU" gives j = 1 and the result "".
            If j > 1 Then
                LineIn = fname.Substring(0, j)
            End If

        End If
        Get_EnglishName = LineIn

    End Function
    '=========================================================================================
    Public Function Get_ID(ByVal WIN3 As String) As Integer
        '-----------------------------------------------------------------------------------------
        ' Get the translation ID of the WIN3
        '-----------------------------------------------------------------------------------------
        Dim Found As Boolean = False
        ' Returns the first of the first K_USER.TransFiles myTrans slots whose code equals WIN3,
        ' and otherwise the slot coded "ENU". Example: WIN3 "FRA" with no such entry and "ENU" in
        ' slot 2 returns 2. When neither is found, or TransFiles is 0, the function returns its
        ' default value 0, so the Translate_ functions then use slot 0.
        Dim i As Integer = 0

        ' This test keeps both loops from running when no language list is stored yet.
        If K_USER.TransFiles > 0 Then
            For i = 0 To K_USER.TransFiles - 1
                If myTrans(i).FileWIN3 = WIN3 Then
                    Get_ID = i
                    Found = True
                    Exit For
                End If
            Next
            If Not Found Then
                For i = 0 To K_USER.TransFiles - 1
                    If myTrans(i).FileWIN3 = "ENU" Then
                        Get_ID = i
                        Exit For
                    End If
                Next
            End If
        End If
    End Function
    '=========================================================================================
    Public Function Get_WIN3(ByVal fname As String) As String
        '-----------------------------------------------------------------------------------------
        ' Get WIN3 name of translation file
        '-----------------------------------------------------------------------------------------
        Dim LineIn As String = ""
        ' Returns "" for names of 12 characters or fewer, or without the common prefix. Otherwise
        ' the Substring cannot fail, because the name keeps at least that nine-character prefix
        ' after ".txt" is removed.
        Dim j As Integer

        If fname.Length > 12 And fname.Contains("TELTEFEN8") Then

            ' Only a lowercase ".txt" is removed. A name whose extension is written in other
            ' letter case gives the last three letters of the extension instead of the code.
            fname = fname.Replace(".txt", "")

            j = fname.Length
            ' The last three characters before ".txt" are the code, for example "DEU" from
            ' "TELTEFEN8_German_DEU". No underscore is required, so any name that passes the length
            ' test yields some three characters.
            LineIn = fname.Substring(j - 3, 3)

        End If

        Get_WIN3 = LineIn
    End Function
    '=========================================================================================
    Public Function Get_FullDisplayName(ByVal WIN3 As String) As String
        '-----------------------------------------------------------------------------------------
        ' Get the full display name of translation
        '-----------------------------------------------------------------------------------------
        Dim thisCulture As CultureInfo
        ' Returns the DisplayName of the first specific culture whose three-letter Windows name
        ' equals WIN3, or "" when none matches. Unlike the Setup_ culture methods, it has no
        ' fallback to the current culture.
        Dim LineIn As String = ""

        For Each thisCulture In CultureInfo.GetCultures(CultureTypes.AllCultures)
            Try
                If thisCulture.IsNeutralCulture = False Then
                    If thisCulture.ThreeLetterWindowsLanguageName = WIN3 Then
                        LineIn = thisCulture.DisplayName
                        Exit For
                    End If
                End If
            Catch ex As Exception
            End Try
        Next
        Return LineIn
    End Function
    '=========================================================================================
    Public Function Translate_Info(ByVal WIN3 As String) As Boolean
        '-----------------------------------------------------------------------------------------
        ' Gets the current info translation file for the current language ID
        '-----------------------------------------------------------------------------------------
        Dim dpos1, dpos2 As Integer
        ' Loads interface texts for WIN3 into xInfo. Get_ID picks the myTrans entry, and the user
        ' file is read when it exists, otherwise the shipped one. English defaults are laid down
        ' first, then each line whose key, with "x" in front, names an xKey member overwrites that
        ' index. Returns True when the file was read to the end. On any exception it reports the
        ' path, restores all English defaults and returns False.
        Dim InfoPath As String = ""
        Dim id As Integer
        Dim xKeyNum As Object
        Dim StringIn As String = ""
        Dim dposs As Integer
        Dim StringDisplay As String = ""
        Dim StringValue As String = ""
        Dim Translated As Boolean = False

        ' An unknown code falls back to the "ENU" entry inside Get_ID, so id is a slot index even
        ' then.
        id = Get_ID(WIN3)

        InfoCnt = 0
        ' NewTerms is cleared before reading, so a failed read leaves it False.
        NewTerms = False

        ' Default to English at the start
        Try
            Default_English(xInfo)
            ' A user file of the same language takes priority over the shipped TELTEFEN8_ file.
            InfoPath = "TELTEFEN8u" & myTrans(id).English & "_" & myTrans(id).FileWIN3
            If Not File.Exists(myPath & InfoPath & ".txt") Then
                InfoPath = "TELTEFEN8_" & myTrans(id).English & "_" & myTrans(id).FileWIN3
            End If
            InfoPath = InfoPath & ".txt"
            ' Existence is tested and the file is read under myPath, so the current directory
            ' does not matter. The encoding is
            ' UTF-16 little-endian, although a byte-order mark in the file overrides it.
            Using myInfoFile As New StreamReader(myPath & InfoPath, System.Text.Encoding.Unicode)
                Do ' Loop until nothing left to read
                    StringIn = myInfoFile.ReadLine
                    If StringIn IsNot Nothing Then
                        If StringIn.Length > 0 Then
                            ' InStr is 1-based and returns 0 when "{" is absent, so lines without
                            ' an opening brace are skipped.
                            dpos1 = InStr(StringIn, "{") ' first bracket
                            If dpos1 > 0 Then
                                ' InStr finds the first "}", so a value may itself contain braces.
                                ' A line whose first "}" comes before its "{" is skipped by the
                                ' test below.
                                dpos2 = InStr(StringIn, "}") ' last bracket
                                dposs = StringIn.Length
                                ' The line must be at least two characters longer than the
                                ' position of "}", so a value needs a separator in front of it.
                                ' For example, "{iOK} A" (length 7, "}" at 5) passes, while
                                ' "{iOK}A" (length 6) is ignored.
                                If dpos2 > dpos1 And dposs > (dpos2 + 1) Then
                                    ' Worked example for "{iAbs}<Tab>absolut": dpos1 = 1, dpos2 =
                                    ' 6 and dposs = 14. The key is Substring(0, 6) = "{iAbs}",
                                    ' which becomes "iAbs" once spaces and braces are removed, so
                                    ' "{ iAbs }" is read the same way.
                                    StringDisplay = StringIn.Substring(dpos1 - 1, dpos2 - dpos1 + 1) ' Display string
                                    StringDisplay = Replace(StringDisplay, " ", "")
                                    StringDisplay = Replace(StringDisplay, "{", "")
                                    StringDisplay = Replace(StringDisplay, "}", "")

                                    ' Substring(6, 8) takes everything after the "}", here
                                    ' "<Tab>absolut", and Trim leaves "absolut". Carriage-return
                                    ' and line-feed characters are removed as well.
                                    StringValue = StringIn.Substring(dpos2, dposs - dpos2).Trim ' Value string
                                    StringValue = Replace(StringValue, vbCr, "")
                                    StringValue = Replace(StringValue, vbLf, "")

                                    ' The key gets a leading "x", so "iAbs" becomes "xiAbs". Names
                                    ' are compared case-sensitively, and unknown keys are skipped
                                    ' without an error. If a key is listed twice, the later line's
                                    ' value wins.
                                    If [Enum].IsDefined(GetType(xKey), "x" & StringDisplay) Then
                                        xKeyNum = [Enum].Parse(GetType(xKey), "x" & StringDisplay)
                                        ' xKeyNum holds the boxed enum value and serves directly
                                        ' as the array index. For example, xiAbs is 5, the same
                                        ' index where Default_English put "absolut".
                                        xInfo(xKeyNum) = StringValue.Trim
                                        InfoCnt += 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                Loop Until myInfoFile.EndOfStream
            End Using
            Translated = True
            ' Fewer matched lines than keys flags missing terms. Example: 600 matching lines
            ' against 669 keys sets NewTerms. Repeated keys are counted each time, so the count
            ' can exceed the number of distinct keys found.
            NewTerms = InfoCnt < KeyCnt
        Catch ex As Exception
            ' The message names the file that failed, and Translated stays False, so the English
            ' reset below runs.
            Error_Message("Translate_Info" & vbCr & vbLf & InfoPath)
        End Try

        ' Any texts read before the failure are replaced by the full English set.
        If Not Translated Then
            Default_English(xInfo)
            User_modified = True
        End If
        ' Called after both outcomes, once xInfo holds its final texts.
        Audit_Assignments()
        Translate_Info = Translated

    End Function

    '=========================================================================================
    Public Function Translate_Repo(ByVal WIN3 As String) As Boolean
        '-----------------------------------------------------------------------------------------
        ' Gets the current translation file for the current language ID
        '-----------------------------------------------------------------------------------------
        Dim dpos1, dpos2 As Integer
        ' Uses the same file choice and line parsing as Translate_Info, but writes to xRepo and
        ' RepoCnt, so reports can use a different language from the interface. It leaves NewTerms
        ' untouched.
        Dim StringPath As String = ""
        Dim StringIn As String = ""
        Dim id As Integer
        Dim xKeyNum As Object
        Dim dposs As Integer
        Dim StringDisplay As String = ""
        Dim StringValue As String = ""
        Dim Translated As Boolean = False

        id = Get_ID(WIN3)

        RepoCnt = 0

        ' Default to English at the start
        Try
            ' English defaults come first, so any key missing from the report file prints its
            ' English text.
            Default_English(xRepo)
            StringPath = "TELTEFEN8u" & myTrans(id).English & "_" & myTrans(id).FileWIN3
            If Not File.Exists(myPath & StringPath & ".txt") Then
                StringPath = "TELTEFEN8_" & myTrans(id).English & "_" & myTrans(id).FileWIN3
            End If
            StringPath = StringPath & ".txt"
            Using myInfoFile As New StreamReader(myPath & StringPath, System.Text.Encoding.Unicode)
                Do ' Loop until nothing left to read
                    StringIn = myInfoFile.ReadLine()
                    If StringIn IsNot Nothing Then
                        If StringIn.Length > 0 Then
                            dpos1 = InStr(StringIn, "{")
                            If dpos1 > 0 Then
                                dpos2 = InStr(StringIn, "}")
                                dposs = StringIn.Length
                                If dpos2 > dpos1 And dposs > (dpos2 + 1) Then
                                    StringDisplay = StringIn.Substring(dpos1 - 1, dpos2 - dpos1 + 1) ' Display string
                                    StringDisplay = Replace(StringDisplay, " ", "")
                                    StringDisplay = Replace(StringDisplay, "{", "")
                                    StringDisplay = Replace(StringDisplay, "}", "")

                                    StringValue = StringIn.Substring(dpos2, dposs - dpos2).Trim ' Value string
                                    StringValue = Replace(StringValue, vbCr, "")
                                    StringValue = Replace(StringValue, vbLf, "")

                                    If [Enum].IsDefined(GetType(xKey), "x" & StringDisplay) Then
                                        xKeyNum = [Enum].Parse(GetType(xKey), "x" & StringDisplay)
                                        xRepo(xKeyNum) = StringValue.Trim
                                        RepoCnt += 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                Loop Until myInfoFile.EndOfStream
            End Using
            Translated = True
        Catch ex As Exception
            Error_Message("Translate_Repo" & vbCr & vbLf & StringPath)
        End Try
        If Not Translated Then
            Default_English(xRepo)
            User_modified = True
        End If
        ' Called after both outcomes, as in Translate_Info, once xRepo holds its final texts.
        Audit_Assignments()
        Translate_Repo = Translated

    End Function
    '=========================================================================================
    Public Function Translate_LangSrc(ByVal WIN3 As String) As Boolean
        '-----------------------------------------------------------------------------------------
        ' Get the translations for the language editor source
        '-----------------------------------------------------------------------------------------
        Dim dpos1, dpos2 As Integer
        ' Fills xLangSrc and LangSrcCnt for the editor's source side, using the same file choice
        ' and parsing. Unlike Translate_Info and Translate_Repo, it neither calls
        ' Audit_Assignments nor touches NewTerms.
        Dim StringPath As String = ""
        Dim StringIn As String = ""
        Dim id As Integer
        Dim xKeyNum As Object
        Dim dposs As Integer
        Dim StringDisplay As String = ""
        Dim StringValue As String = ""
        Dim Translated As Boolean = False

        id = Get_ID(WIN3)

        LangSrcCnt = 0

        ' Now get the displayed language
        Try
            ' English defaults come first, so keys missing from the source file show their English
            ' text in the editor.
            Default_English(xLangSrc)
            StringPath = "TELTEFEN8u" & myTrans(id).English & "_" & myTrans(id).FileWIN3
            If Not File.Exists(myPath & StringPath & ".txt") Then
                StringPath = "TELTEFEN8_" & myTrans(id).English & "_" & myTrans(id).FileWIN3
            End If
            StringPath = StringPath & ".txt"
            Using myInfoFile As New StreamReader(myPath & StringPath, System.Text.Encoding.Unicode)
                Do ' Loop until nothing left to read
                    StringIn = myInfoFile.ReadLine()
                    If StringIn IsNot Nothing Then
                        If StringIn.Length > 0 Then
                            dpos1 = InStr(StringIn, "{")
                            If dpos1 > 0 Then
                                dpos2 = InStr(StringIn, "}")
                                dposs = StringIn.Length
                                If dpos2 > dpos1 And dposs > (dpos2 + 1) Then
                                    StringDisplay = StringIn.Substring(dpos1 - 1, dpos2 - dpos1 + 1) ' Display string
                                    StringDisplay = Replace(StringDisplay, " ", "")
                                    StringDisplay = Replace(StringDisplay, "{", "")
                                    StringDisplay = Replace(StringDisplay, "}", "")

                                    StringValue = StringIn.Substring(dpos2, dposs - dpos2).Trim ' Value string
                                    StringValue = Replace(StringValue, vbCr, "")
                                    StringValue = Replace(StringValue, vbLf, "")

                                    If [Enum].IsDefined(GetType(xKey), "x" & StringDisplay) Then
                                        xKeyNum = [Enum].Parse(GetType(xKey), "x" & StringDisplay)
                                        xLangSrc(xKeyNum) = StringValue.Trim
                                        LangSrcCnt += 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                Loop Until myInfoFile.EndOfStream
            End Using
            Translated = True
        Catch ex As Exception
            Error_Message("Translate_LangSrc" & vbCr & vbLf & StringPath)
        End Try
        If Not Translated Then
            Default_English(xLangSrc)
            User_modified = True
        End If
        Translate_LangSrc = Translated

    End Function
    '=========================================================================================
    Public Function Translate_LangDst(ByVal WIN3 As String) As Boolean
        '-----------------------------------------------------------------------------------------
        ' Get the translations for the language editor destination
        '-----------------------------------------------------------------------------------------
        Dim dpos1, dpos2 As Integer
        ' Fills xLangDst for the editor's target side and records in NewTermDst which keys the
        ' target file lacks.
        Dim StringPath As String = ""
        Dim StringIn As String = ""
        Dim j As Integer
        Dim id As Integer
        Dim xKeyNum As Object
        Dim dposs As Integer
        Dim StringDisplay As String = ""
        Dim StringValue As String = ""
        Dim Translated As Boolean = False

        id = Get_ID(WIN3)

        LangDstCnt = 0

        ' Now get the displayed language
        Try
            Default_English(xLangDst)
            ' All 901 flags start True, including the slots past the last key. Each key read from
            ' the file clears its own flag below.
            For j = 0 To UBound(xLangDst)
                NewTermDst(j) = True
            Next
            StringPath = "TELTEFEN8u" & myTrans(id).English & "_" & myTrans(id).FileWIN3
            If Not File.Exists(myPath & StringPath & ".txt") Then
                StringPath = "TELTEFEN8_" & myTrans(id).English & "_" & myTrans(id).FileWIN3
            End If
            StringPath = StringPath & ".txt"
            Using myInfoFile As New StreamReader(myPath & StringPath, System.Text.Encoding.Unicode)
                Do ' Loop until nothing left to read
                    StringIn = myInfoFile.ReadLine()
                    If StringIn IsNot Nothing Then
                        If StringIn.Length > 0 Then
                            dpos1 = InStr(StringIn, "{")
                            If dpos1 > 0 Then
                                dpos2 = InStr(StringIn, "}")
                                dposs = StringIn.Length
                                If dpos2 > dpos1 And dposs > (dpos2 + 1) Then
                                    StringDisplay = StringIn.Substring(dpos1 - 1, dpos2 - dpos1 + 1) ' Display string
                                    StringDisplay = Replace(StringDisplay, " ", "")
                                    StringDisplay = Replace(StringDisplay, "{", "")
                                    StringDisplay = Replace(StringDisplay, "}", "")

                                    StringValue = StringIn.Substring(dpos2, dposs - dpos2).Trim ' Value string
                                    StringValue = Replace(StringValue, vbCr, "")
                                    StringValue = Replace(StringValue, vbLf, "")

                                    If [Enum].IsDefined(GetType(xKey), "x" & StringDisplay) Then
                                        xKeyNum = [Enum].Parse(GetType(xKey), "x" & StringDisplay)
                                        xLangDst(xKeyNum) = StringValue.Trim
                                        LangDstCnt += 1
                                        ' After a complete read, NewTermDst(k) is False exactly
                                        ' for the keys the file supplied. Example: a file without
                                        ' an iAbs line leaves NewTermDst(5) True and xLangDst(5)
                                        ' as "absolut".
                                        NewTermDst(xKeyNum) = False
                                    End If
                                End If
                            End If
                        End If
                    End If
                Loop Until myInfoFile.EndOfStream
            End Using
            Translated = True
        Catch ex As Exception
            Error_Message("Translate_LangDst" & vbCr & vbLf & StringPath)
        End Try
        If Not Translated Then
            Default_English(xLangDst)
            User_modified = True
        End If
        Translate_LangDst = Translated

    End Function
    '=========================================================================================
    Public Sub GetHelp(item As String)
        ' Opens a file in myPath with a new Process whose FileName is the document path. A missing
        ' file shows its full path followed by the xiFileNot text. Any exception while starting
        ' shows the xiNoReader text, so xInfo must already be loaded.
        Dim Pdf As New Process
        Try
            ' Path.Combine inserts a separator when myPath lacks one, unlike the plain
            ' concatenation used for the translation files.
            item = IO.Path.Combine(myPath, item)
            If IO.File.Exists(item) Then
                Pdf.StartInfo.FileName = item
                Pdf.Start()
            Else
                All_MsgBox(item & vbCr & vbLf & vbCr & vbLf & xInfo(K_TRANS.xKey.xiFileNot),
                           vbInformation, "")
            End If
        Catch ex As Exception
            All_MsgBox(xInfo(K_TRANS.xKey.xiNoReader),
                            vbQuestion, "")
        End Try
    End Sub

    '=========================================================================================
    Public Sub HelpQuick(language As Integer)
        '-----------------------------------------------------------------------------------------
        '  Opens the Quick Reference Guide
        '-----------------------------------------------------------------------------------------
        Select Case language
            ' Language 0 and language 1 each select one guide file; any other value opens nothing.
            Case 0
                GetHelp("B000_920.pdf")
            Case 1
                GetHelp("B000_921.pdf")
        End Select
    End Sub

    '=========================================================================================
    Public Sub HelpManual(language As Integer)
        '-----------------------------------------------------------------------------------------
        ' Loads the manual
        '-----------------------------------------------------------------------------------------
        Select Case language
            ' Uses the same 0/1 selection as HelpQuick with the manual files; any other value
            ' opens nothing.
            Case 0
                GetHelp("B000_930.pdf")
            Case 1
                GetHelp("B000_931.pdf")
        End Select

    End Sub

    '=========================================================================================
    Public Sub HelpAnnex(language As Integer)
        '-----------------------------------------------------------------------------------------
        ' Loads the manual Annex
        '-----------------------------------------------------------------------------------------
        Select Case ManuLang
            ' The choice is made on ManuLang, and the language argument is not read. Values other
            ' than 0 and 1 open nothing.
            Case 0
                GetHelp("B000_940.pdf")
            Case 1
                GetHelp("B000_941.pdf")
        End Select

    End Sub

#End Region

End Module
