Module K_GBL
    '############ Calibration ! ####################################################################
    Public viewer As Boolean = False      '*** 31.07.17 **
    '############ Calibration ! ####################################################################
    ' --- Bitte vor RELEASE die VERSIONN nicht vergessen ---
    Public Const cTitel As String = "TELTEFEN 8.0"
    Public Const cGeneration As String = "TELTEFEN80"
    ''' <summary>
    ''' UInt16 limits version and release numbers to 65535.
    ''' </summary>
    Public Const cApp_Version As UInt16 = 8000
    Public Const cApp_Release As UInt16 = 9746
    '2023- - - - - - - - - - - - - - - - - - - - - - - - -
    ' 9365:  08.07.20 - add View_PmaxKG_H (10th)  (K&Netz)
    ' 9379:  26.11.20 - add Proc_Nexis
    ' 9391:  03.03.21 - add Save CCM
    ' 9513:  19.11.21 - change Temp_Graph technical
    '       (9529)     - add Delta_T Temp_Graph technical
    '       (9530)     - mod IOL XML_Commands add T_limit
    '       (9533)     - mod TempP for KLA+STA with P_max
    '       (9542)     - mod Restore Setup FISI only via cWindows
    ' 9544:  31.01.22 - mod File_Open bug with Save_Name (*.ksf)
    ' 9513:  ============== VERSION R 1.0 (Export to China)
    '       (9587)     - mod STA_O2 dut_value = .../O2
    ' 9664:  11.05.23 - add 9 more languages
    ' 9665:  ---------- mod Restart as %WINDIR%\System32\shutdown /r /t 0
    ' 9744:  29.09.23 - add last_Setup_Page
    '       (9660)     - mod OP_ID -> Operator
    ' 9746:  08.10.25 - add PmaxKmaxExplos. only from SW10 !

    ' - - - - - - - - - - - - - - - - - - - - - - - - -
    Public Const cFlash_TORDAVEX As UInt16 = 9513
    Public Const cFlash_KXW As UInt16 = 9746

    Public Const TypeSel As UInt16 = 3   '20L or 1m3 or 1m3 with PI
    Public Const TitelText As String = "20L-Apparatus"
    Public Const Help_Quick_EN As String = "B000_920.pdf"
    Public Const Help_Quick_DE As String = "B000_921.pdf"
    Public Const Help_Manual_EN As String = "B000_930.pdf"
    Public Const Help_Manual_DE As String = "B000_931.pdf"
    Public Const Help_Annex_EN As String = "B000_940.pdf"
    Public Const Help_Annex_DE As String = "B000_941.pdf"


    Public Const cDatNew As Integer = 0
    Public Const cDatInput As Integer = 10
    Public Const cDatRegistration As Integer = 20
    Public Const cDatSetupAdmin As Integer = 30
    Public Const cDatSetup4 As Integer = 40
    Public Const cDatSetup5 As Integer = 50
    Public Const cDatSetup6 As Integer = 60
    Public Const cDatDriver As Integer = 70
    Public Const cDatCAN As Integer = 80
    Public Const cDatUsers As Integer = 90
    Public Const cDatRights As Integer = 95
    Public Const cDatRun As Integer = 100

    ''' <summary>
    ''' An upper bound of 100 gives 101 elements, index 0 to 100.
    ''' </summary>
    Public xreala(100) As Single    'Fehlerrechnung shunt1
    Public yreala(100) As Single    'Fehlerrechnung shunt1

    ''' <summary>
    ''' An upper bound of 30 gives 31 elements, index 0 to 30.
    ''' </summary>
    Public GridStep(30) As Single   '************ 14.02.12 ****
    Public Bindex(100) As Short   'B-Wert Index
    Public NextFunction As Integer
    Public NextPoints As Short
    Public NextFlag As Boolean
    Public CalcCCTR As Short

    '13.03.94 !	The Temperature-Interface ..........................!
    Public Const Proc_Check As Short = 0 ' Check
    ''' <summary>
    ''' Dust codes sit in the 100s, gas at 200, hybrid at 300 and user codes in the 500s.
    ''' </summary>
    Public Const Proc_Dust_PmaxKmax As Short = 100 ' daran sollte keiner denken
    Public Const Proc_Dust_LEL As Short = 120 ' daran sollte keiner denken
    Public Const Proc_Dust_LOC As Short = 130 ' Dust Limiting Oxygen Concentration
    Public Const Proc_Dust_Explosibility As Short = 140 ' daran sollte keiner denken
    Public Const Proc_Hybrid_PmaxKmax As Short = 300 ' daran sollte keiner denken
    Public Const Proc_Gas_PmaxKmax As Short = 200 ' daran sollte keiner denken
    Public Const Proc_User_1 As Short = 510 ' daran sollte keiner denken
    Public Const Proc_User_2 As Short = 520 ' daran sollte keiner denken
    Public Const Proc_User_3 As Short = 530 ' daran sollte keiner denken
    Public Const Proc_User_4 As Short = 540 ' daran sollte keiner denken
    Public Const Proc_Amplifier As Short = 600 ' KLA_Amplifier Test
    '   existiert auch noch  Proc_Temperature ....
    ' ok, aber es ist undefiniert, die Zeiten sind veraltert
    Public Const Proc_Undefined As Short = 1000 ' eben Undefiniert

    Public Const nf_standard As Integer = 0 '  Norm amplification algorithm
    Public Const nf_impulse As Integer = 1 '  New amplification for reflected waves

    Public Const V20L As Short = 0 '20L bottle
    Public Const V1m3 As Short = 1 '1m3 bottle

    Public Const c310 As Short = 0
    Public Const c311 As Short = 1
    Public Const c1m3 As Short = 2
    '20.02.98 - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - -
    Public Const cSobbe As Short = 0
    Public Const cSimex As Short = 1
    Public Const cOther As Short = 2

    Public Const cTestCheck As Short = 1
    Public Const cAmplifier As Short = 2

    Public Const cDust_Air As Short = 3
    Public Const cDust_Gas As Short = 4
    Public Const cDust_Inert As Short = 5
    Public Const cGas_Air As Short = 6

    '14.05.02
    Public Const minimum_Height As Integer = 730
    Public Const minimum_Width As Integer = 480

    Public Const none As Integer = -1
    Public Const tnr_max As Short = 100 'default = 45 !
    Public Const audit_max As Integer = 1000
    Public Const audit_last As Integer = 400 'audit_max
    Public Const Calc_None As Short = 0
    Public Const Calc_Check As Short = 1
    Public Const Calc_Standard As Short = 2
    Public Const Calc_LOC As Short = 3
    Public Const Calc_Gas As Short = 4
    Public Const Calc_Hybrid As Short = 5

    Public Const cPage_Info As Short = 1
    Public Const cPage_Table As Short = 2
    Public Const cPage_Curve As Short = 3
    Public Const cPage_Graph As Short = 4
    Public Const cPage_Audit As Short = 5
    Public PageSelected As Short

    Public Const isEmpty As Byte = &H0
    ''' <summary>
    ''' 255 as a Byte, with all eight bits set.
    ''' </summary>
    Public Const emptyByte As Byte = &HFF        ' 256 or -1
    ''' <summary>
    ''' &amp;H8000S is -32768, which is Short.MinValue.
    ''' </summary>
    Public Const emptyDot As Short = &H8000S
    ''' <summary>
    ''' &amp;HFFFFS reads as -1 for a Short.
    ''' </summary>
    Public Const emptyShort As Short = &HFFFFS
    ''' <summary>
    ''' &amp;HFFFFFFFF fits an Integer and reads as -1.
    ''' </summary>
    Public Const emptyInteger As Integer = &HFFFFFFFF

    Public Const Pmax_Temp As Short = 1              ' P1 max but only one pressure measured
    Public Const Pmax_Pi As Short = 2                ' P1 max and max Ausdehnung Pi
    Public Const Kmax_Pi As Short = 3                ' K1 max and max Ausdehnung Pi

    ''' <summary>
    ''' Oxygen share of dry air, in volume percent.
    ''' </summary>
    Public Const O2Air As Single = 20.94

    ''' <summary>
    ''' Every Off code is its On code plus one.
    ''' </summary>
    Public Const cVacOn As Integer = 10
    Public Const cVacOff As Integer = 11
    Public Const cGasOn As Integer = 20
    Public Const cGasOff As Integer = 21
    Public Const cAirOn As Integer = 30
    Public Const cAirOff As Integer = 31
    Public Const cDisOn As Integer = 40
    Public Const cDisOff As Integer = 41
    Public Const cMixOn As Integer = 50
    Public Const cMixOff As Integer = 51
    Public Const cOutOn As Integer = 60
    Public Const cOutOff As Integer = 61

    '   Bienenkorb   '
    Public Const bit_SESB As Byte = &H1
    Public Const bit_MZB As Byte = &H2
    Public Const bit_ZGB As Byte = &H4
    Public Const bit_WIREB As Byte = &H8
    Public Const bit_SAFEB As Byte = &H10
    Public Const bit_PWR As Byte = &H20
    '22.02.01 	Sobbe
    '8 permanently connected protection devices .....
    '   32 Bits Status
    'Bit 0: Charging electronics for storing energy
    'Bit 1: Sobbe QE check pre-charging control (pr?ft)
    'Bit 2: Sobbe BE check pre-charging control (pr?ft)
    'Bit 3: Ground (Earth) control
    'Bit 4: Pi-Term

    'Bit 8: Venting
    'Bit 9: 10 bar, sobbe gas protection control
    'Bit 10: 18 bar , sobbe high pressure protection control
    'Bit 11: sobbe high pressure protection control for U2
    'Bit 12: Humidity observation  (Warnung nur)
    'Bit 13: Fuse  1 - A8
    'Bit 14:  Welds
    'Bit 15: Dust detection

    'Bit 16: Cold Trap context
    'Bit 17:
    'Bit 18:
    'Bit 19: Temperature (Warnung nur)
    'Bit 20: Fehler CTI bei der Fernsteuerung ?!

    Public fs As Short                   'Kennung, welches Beschleunigungs-Signal aktiv ist (0=alle)
    Public ti As Short                   'istype des ausgw processes angewählten Signals des jeweiligen Tests = fs zu 0

    Public maxrec As Integer

    Public PrFromPage As Integer
    Public PrToPage As Integer

    Public prev_status As Byte
    Public oldfile_Plant As String
    Public oldfile_Site As String
    Public oldfile_PlantSite_existing As Boolean

    Public K6_with_curve As Boolean
    '############ Controller types #########################################################################################
    Public Const T_MIKE As UInt16 = 1
    Public Const T_TELTEFEN As UInt16 = 2 ' Karte: CTIKSEP
    Public Const T_TELTEFEN8 As UInt16 = 3 ' Controller Rev.G: CTIKSEP8
    '######################################################################################################################
    Public Const cK333 As Integer = 333
    '############ Communication # Hardware # Modules #######################################################################
    Public kxw_StateIn As Integer
    Public kxw_StateOut As Integer
    Public kxw_control As Byte
    Public kxw_Vctrl As Single
    Public kxw_Vmon As Single
    Public TORDAVEX_StateIn_valid As Boolean
    Public TORDAVEX_StateIn As Integer
    Public TORDAVEX_StateOut As Integer
    Public TORDAVEX_ErrorOut As Integer

    Public Const iCTI As UInt16 = 0       ' RS232 COM1 0: CTI-TELTEFEN IO-Board
    Public Const iTORDAVEX As UInt16 = 1       ' RS485 COM2 1: Measurement and Control Board
    Public Const iKXW As UInt16 = 2       ' RS485 COM3 2: MotorController mit Bremswiderstand
    Public Const iMx2 As UInt16 = 3       ' CAN AFE 3: vormals Child "CAN" (ANT296) ADI Wandler
    Public Const iMx3 As UInt16 = 4       ' CAN AFE 4: vormals Child "CAN" (ANT296) ADI Wandler + Cap Amplifier

    ''' <summary>
    ''' The simulation indices follow the five hardware indices 0 to 4.
    ''' </summary>
    Public Const iKMCsim As UInt16 = 5       ' 5: TORDAVEX-Simulation DEMO-Only !
    Public Const iKXWsim As UInt16 = 6       ' 6: KXW-Simulation DEMO-Only !

    ''' <summary>
    ''' &amp;H50 is 80 and &amp;H58 is 88.
    ''' </summary>
    Public Const miTORDAVEX As Short = &H50S
    Public Const miKXW As Short = &H58S
    Public Const miBoot As Short = 0

    ' ——— Messages From TORDAVEX ———→ in TORDAVEX_msg.bas
    Public TORDAVEX_message As Integer
    Public IOL_ready As Byte
    Public prevIOL_ready As Byte
    Public IOL_control As Byte

    Public LVA_status As Byte
    Public prevLVA_status As Byte
    Public LVA_status_valid As Boolean
    Public LVB_status As Byte
    Public prevLVB_status As Byte
    Public LVB_status_valid As Boolean
    Public toggle_trigger As Boolean

    '- - - - - - - - - - - - - - - - -
    Public PAz As Single
    Public prevPz As Single
    Public Pz_status As Byte
    Public prevPz_status As Byte
    Public Pz_status_valid As Boolean
    Public Pz_previous As Single

    Public PBv As Single
    Public prevPv As Single
    Public Pv_previous As Single
    Public Pv_status As Byte
    Public prevPv_status As Byte
    Public Pv_status_valid As Boolean
    Public Pambient_simulated As Single

    Public Tx As Single
    Public prevTx As Single
    Public Tx_status As Byte
    Public prevTx_status As Byte
    Public Tx_status_valid As Boolean

    Public SyncStat As Byte
    Public Rec_Stat As Byte
    '#####################################################################################################################

#Region " Definitions of Globals "
    '   Public Global Bienenkorb definiert in TORDAVEX_ID.bas  '
    '#####################################################################################################################

    '   Public Global Declarations   '
    Public scrSize As New System.Drawing.SizeF
    Public scrSizeMeas As New System.Drawing.SizeF
    Public scrSizeSmall As New System.Drawing.SizeF
    Public scrSpace As Single
    Public scrSpaceSmall As Single
    Public scrYcorr As Single
    Public scrYcorrSmall As Single
    Public priSize As New System.Drawing.SizeF
    Public priSizeMeas As New System.Drawing.SizeF
    Public priSizeSmall As New System.Drawing.SizeF
    Public priSpace As Single
    Public priSpaceSmall As Single
    Public priYcorr As Single
    Public priYcorrSmall As Single
    ''' <summary>
    ''' These fonts, the brushes and the pen are created once and shared for the whole run.
    ''' Disposing one anywhere makes every later draw that uses it fail.
    ''' </summary>
    Public priFont14bold As New System.Drawing.Font("Arial", 14, System.Drawing.FontStyle.Bold)
    Public priFont12 As New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Regular)
    Public priFont12bold As New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)
    Public priFont10 As New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular)
    Public priFont10bold As New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Bold)
    Public priFont10boldUnderline As New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
    Public priFont8 As New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Regular)
    Public priFont8bold As New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold)
    Public priNumFont As New System.Drawing.Font("Courier New", 10, System.Drawing.FontStyle.Regular)
    Public scrFont As New System.Drawing.Font("Segoe UI", 9.75, System.Drawing.FontStyle.Regular)
    Public scrFontBold As New System.Drawing.Font("Segoe UI", 9.75, System.Drawing.FontStyle.Bold)
    Public scrFontSmall As New System.Drawing.Font("Segoe UI", 9, System.Drawing.FontStyle.Regular)
    Public scrFontSmallBold As New System.Drawing.Font("Segoe UI", 9, System.Drawing.FontStyle.Bold)
    Public prBrushBlack As New System.Drawing.SolidBrush(System.Drawing.Color.Black)
    Public prBrushGreen As New System.Drawing.SolidBrush(System.Drawing.Color.Green)
    Public prBrushRed As New System.Drawing.SolidBrush(System.Drawing.Color.Red)
    Public prPenGray As New System.Drawing.Pen(System.Drawing.Color.Silver)

#End Region

    '######################################################################################## Win-Window
    Public open_this_file As String

    '######################################################################################## Session-File
    Public prev_DefFile As String
    Public prev_DefPath As String
    Public psw As Integer ' psw1, psw2, psw3 bitcodiert (siehe: 300)
    Public proc_modi As Boolean                                    '03.12.03
    Public FailNo As Integer
    Public FailText As String

    Public Const psw_main As Short = 10
    Public Const psw_cctr As Short = 20
    Public Const psw_com As Short = 30
    Public Const psw_expo As Short = 40
    Public Const psw_proc As Short = 50
    Public Const psw_io311 As Short = 60
    Public Const psw_io310 As Short = 65
    Public Const psw_next As Short = 70
    Public Const psw_open As Short = 80
    Public Const psw_rep As Short = 90

    Public Const psw_vars As Short = 100
    Public Const psw_user As Short = 110
    Public Const psw_nxs310 As Short = 120
    Public Const psw_nxs311 As Short = 130
    Public Const psw_nxs1m3 As Short = 140
    Public Const psw_piezo As Short = 150
    Public Const psw_flow As Short = 160
    Public Const psw_part As Short = 170
    Public Const psw_trtool As Short = 180
    Public Const psw_estim As Short = 190

    Public Const psw_can As Short = 300
    Public Const psw_cti As Short = 310
    Public Const psw_tordavex As Short = 320
    Public Const psw_kxw As Short = 325

    Public Const psw_tec As Short = 330
    Public Const psw_iol As Short = 340
    '14.07.2010 KXW-Simulation
    '##############################################################################################################
    '-------------------------------------------------------
    ' Definitions for module TELTEFEN80.00_GL
    '-------------------------------------------------------
    '----- Global paths -------
    Public DefPathFile As String ' Achtung -- wird per Ini-File eingelesen

    Public myExeName As String = My.Application.Info.AssemblyName
    Public language_refresh As Boolean = False

    '   Smartphone - ohne Print-Dokument '
    '#########################################################################################################

    Public sType As Integer
    Public sVersion As Integer
    Public sLogoName As Integer
    Public sLogoWidth As Integer
    ''' <summary>
    ''' An upper bound of 3 gives four slots, index 0 to 3.
    ''' </summary>
    Public max_P(3) As Single                ' measured max-Pressure-Values
    Public max_dP(3) As Single               ' measured max-Pressure-Values
    Public sn_P(3) As Short                  ' serial number of transducer
    Public sn_dP(3) As Short                 ' serial number of transducer

    Public Function Update_Setup_NewFile() As Boolean
        Dim e As Short
        Dim k As Boolean
        ALL_GBL.last_update = Now
        ALL_GBL.use_ftp = 1
        If ALL_GBL.CAG_rights Then
            ALL_GBL.intranet = "S:\Updates\"
        Else
            ALL_GBL.intranet = ""
        End If
        ALL_GBL.generation = cGeneration
        ' e starts at 0 and is raised before each entry, so slot 0 stays unused and the list runs
        ' from 1 up to 20.
        e += 1
        ALL_GBL.myFile(e).ActVer = 9009
        ALL_GBL.myFile(e).Filename = "Update_c.exe"
        e += 1
        ' Same number as cApp_Release.
        ALL_GBL.myFile(e).ActVer = 9746
        ' The name comes from the assembly name, so renaming the assembly changes the file the
        ' updater looks for.
        ALL_GBL.myFile(e).Filename = myExeName & ".exe"
        e += 1
        ALL_GBL.myFile(e).ActVer = 9544
        ALL_GBL.myFile(e).Filename = Help_Quick_EN
        e += 1
        ALL_GBL.myFile(e).ActVer = 9544
        ALL_GBL.myFile(e).Filename = Help_Quick_DE
        e += 1
        ALL_GBL.myFile(e).ActVer = 9544
        ALL_GBL.myFile(e).Filename = Help_Manual_EN
        e += 1
        ALL_GBL.myFile(e).ActVer = 9544
        ALL_GBL.myFile(e).Filename = Help_Manual_DE
        e += 1
        ALL_GBL.myFile(e).ActVer = 9474
        ALL_GBL.myFile(e).Filename = Help_Annex_EN
        e += 1
        ALL_GBL.myFile(e).ActVer = 9474
        ALL_GBL.myFile(e).Filename = Help_Annex_DE
        e += 1
        ALL_GBL.myFile(e).ActVer = 9746
        ALL_GBL.myFile(e).Filename = "TELTEFEN8_German_DES.txt"
        e += 1
        ALL_GBL.myFile(e).ActVer = 9746
        ALL_GBL.myFile(e).Filename = "TELTEFEN8_German_DEU.txt"
        e += 1
        ALL_GBL.myFile(e).ActVer = 9746
        ALL_GBL.myFile(e).Filename = "TELTEFEN8_English_ENU.txt"
        e += 1
        ALL_GBL.myFile(e).ActVer = 9746
        ALL_GBL.myFile(e).Filename = "TELTEFEN8_Spanish_ESN.txt"
        e += 1
        ALL_GBL.myFile(e).ActVer = 9746
        ALL_GBL.myFile(e).Filename = "TELTEFEN8_French_FRA.txt"
        e += 1
        ALL_GBL.myFile(e).ActVer = 9746
        ALL_GBL.myFile(e).Filename = "TELTEFEN8_Italian_ITA.txt"
        e += 1
        ALL_GBL.myFile(e).ActVer = 9746
        ALL_GBL.myFile(e).Filename = "TELTEFEN8_Japanese_JPN.txt"
        e += 1
        ALL_GBL.myFile(e).ActVer = 9746
        ALL_GBL.myFile(e).Filename = "TELTEFEN8_Chinese_CHS.txt"
        e += 1
        ALL_GBL.myFile(e).ActVer = 8784
        ALL_GBL.myFile(e).Filename = "PeakDriver.exe"
        e += 1
        ' Same number as cFlash_TORDAVEX.
        ALL_GBL.myFile(e).ActVer = 9513
        ALL_GBL.myFile(e).Filename = "C_KMCA.mot"
        e += 1
        ' Same number as cFlash_KXW.
        ALL_GBL.myFile(e).ActVer = 9746
        ALL_GBL.myFile(e).Filename = "C_KXW.mot"
        e += 1
        ALL_GBL.myFile(e).ActVer = 8784
        ALL_GBL.myFile(e).Filename = "Logo_TELTEFEN.png"
        e += 1
        ALL_GBL.myFile(e).ActVer = 2307
        ALL_GBL.myFile(e).Filename = "SimCurve.dat"
        ' last_myFile holds the index of the last filled slot. A new entry needs its own e += 1,
        ' or it overwrites the entry before it.
        ALL_GBL.last_myFile = e

        ' Only slots 1 to last_myFile are cleared. Slot 0 and any slot past the list keep whatever
        ' they held.
        For e = 1 To ALL_GBL.last_myFile
            ALL_GBL.myFile(e).NewVer = 0
            ALL_GBL.myFile(e).PreVer = 0
            ALL_GBL.myFile(e).Downloaded = 0
        Next
        Return k
    End Function

End Module
