Option Strict Off
Option Explicit On

Module K_FILE_8
    ''' <summary>
    ''' The TELTEFEN8 test file (version 8000), *.K20 for the 20-litre sphere and *.1m3 for the
    ''' 1 m3 vessel. Fixed positions as in User.dat: the product name as a length-prefixed string
    ''' at byte 0 (K_OPEN lists it with ReadString), the sections below, and from Head_length one
    ''' slot of Test_length bytes per test. Files shorter than 64000 bytes are old-format files.
    ''' </summary>
    Private Const Head_length As Integer = 100000
    Private Const Test_length As Integer = 62100         ' values, then curves A and B (count + samples)
    Private Const pGlobal As Integer = 1000
    Private Const pEquipm As Integer = 1200
    Private Const pPrhead As Integer = 2400
    Private Const pInfo As Integer = 2500                 ' Kinfo(0..20)
    Private Const pProc As Integer = 20000                ' Kproc(0..9), 1500 bytes each
    Private Const pUser As Integer = 35000                ' Kuser(0..9), 1000 bytes each
    Private Const pAudit As Integer = 45000               ' Audit(1..audit_max), 32 bytes each

    Public Const Curve_max As Integer = 15000             ' 5 samples per ms, 3000 ms
    Private Const Keyfile_name As String = "Keyfile.dat"  ' copy of the last written file, in DefPath
    Private Const Procedures_name As String = "Procedures.dat"

    Enum ProcType As Short
        Unknown = 0
        Indices = 100
        EX_D = 120
        EX_L = 130
        EX = 140
        Gas = 200
        Hybrid = 300
        EX_M = 510
    End Enum

    Enum VesselType
        Standard_1l = 1
    End Enum

    ' ignition source, as K_NEXT stores it
    Public Const HIGH_ENERGY As Short = 1
    Public Const CONDUCTIVE As Short = 2
    Public Const PERMANENT As Short = 3
    Public Const WIRE As Short = 4
    ' concentration type: 0 dust in g/m3, 1 gas in %
    Public Const FUEL_DUST As Integer = 0
    Public Const FUEL_GAS As Integer = 1
    ' interpolation of the graphs: below 2 is linear
    Public Const CURVE_DEFAULT As Short = 1
    Public Const CURVE_LOG_BEZIER As Short = 2

    '---------------------------
    Structure Test_Record
        Public valid As Boolean
        Public with_curve As Boolean
        Public Calculation As Boolean
        Public modified As Boolean
        Public Pex_Pu As Boolean
        Public Pex_Tu As Boolean
        Public dPdt_Pu As Boolean
        Public test_date As Date
        Public user_index As Integer
        Public SerieNo As Integer
        Public Proc_No As Integer
        Public Evaluation As Integer
        Public FsType As Integer
        Public CalcType As Integer
        Public ConcType As Integer
        Public IgnSource As Short
        Public XParType As Short
        Public cFilter As Short
        Public Resolution As Single
        Public tvSet As Single
        Public IE As Single
        Public Conc As Single
        Public ConcSet As Single
        Public XPar As Single
        Public XParSet As Single
        Public XParMax As Single
        Public Pu As Single
        Public Tu As Single
        Public comment As String
        Public Pex As Single
        Public Pm As Single
        Public dPdt As Single
        Public Pd As Single
        Public td As Single
        Public tvEff As Single
        Public t1 As Single
        Public t2 As Single
        Public tp As Single
        Public tz As Single
        Public Pa As Single
        Public Pz As Single
        Public Pi As Single
        Public wpy As Single
        Public wpx As Single
        Public tdi As Single
        Public PexFlag As Short
        Public PmFlag As Short
        Public dPdtFlag As Short
        Public PdFlag As Short
        Public tdFlag As Short
        Public tvEffFlag As Short
        Public t1Flag As Short
        Public t2Flag As Short
        Public PiFlag As Short
        Public IEFlag As Short
        Public tdiFlag As Short
        Public cA_Pex As Single
        Public cA_Pm As Single
        Public cA_dPdt As Single
        Public cA_Pd As Single
        Public cA_td As Single
        Public cA_tvEff As Single
        Public cA_t1 As Single
        Public cA_t2 As Single
        Public cA_tp As Single
        Public cA_tz As Single
        Public cA_Pa As Single
        Public cA_Pz As Single
        Public cA_Pi As Single
        Public cA_tdi As Single
        Public cA_dPdta As Single
        Public cA_wpya As Single
        Public cA_wpxa As Single
        Public cA_dPdtb As Single
        Public cA_wpyb As Single
        Public cA_wpxb As Single
        Public cB_Pex As Single
        Public cB_Pm As Single
        Public cB_dPdt As Single
        Public cB_Pd As Single
        Public cB_td As Single
        Public cB_tvEff As Single
        Public cB_t1 As Single
        Public cB_t2 As Single
        Public cB_tp As Single
        Public cB_tz As Single
        Public cB_Pa As Single
        Public cB_Pz As Single
        Public cB_Pi As Single
        Public cB_tdi As Single
        Public cB_dPdta As Single
        Public cB_wpya As Single
        Public cB_wpxa As Single
        Public cB_dPdtb As Single
        Public cB_wpyb As Single
        Public cB_wpxb As Single
        Public O_Ymin As Single
        Public O_Ymax As Single
        Public O_Xmin As Single
        Public O_Xmax As Single
        Public P_Ymin As Single
        Public P_Ymax As Single
        Public P_Xmin As Single
        Public P_Xmax As Single
        Public Xmax_ms As Single
        Public PvSetVac As Single
        Public PvSetFuel As Single
        Public PvSetIgas As Single
        Public PzSetAir As Single
        Public PzSetMix As Single
        Public PvEffVac As Single
        Public PvEffFuel As Single
        Public PvEffIgas As Single
        Public PzEffAir As Single
        Public PzEffAir0 As Single
        Public PzEffMix As Single
        Public PvSphere As Single
        Public PzStorage As Single
        Public PiSet As Single
        Public PiEff As Single
        Public InertOxy As Single
        Public Av_on As Single
        Public leak_sphere As Single
        Public leak_vacuum As Single
        Public pressure_A() As Short
        Public pressure_B() As Short

        Public Sub Initialize()
            ReDim pressure_A(Curve_max)
            ReDim pressure_B(Curve_max)
            comment = ""
        End Sub
    End Structure

    ''' <summary>
    ''' Index 0 is a scratch slot; tests are 1 to tnr_max.
    ''' </summary>
    Public Ktests() As Test_Record = New_Tests(tnr_max)
    ''' <summary>
    ''' Reference curves of the simulated apparatus (SimCurve.dat): 0 other procedures, 1 dust
    ''' without concentration, 2 dust, 3 gas, 4 1 m3 vessel.
    ''' </summary>
    Public SimCurve() As Test_Record = New_Tests(4)
    Public SimCurve_valid As Boolean

    '---------------------------
    Structure Proc_Record
        Public Ptype As Short
        Public Name As String
        Public TestCnt As Integer
        Public TestAct As Short
        Public SerieAct As Short
        Public tvSet As Single
        Public IE As Single
        Public IgnSource As Integer
        Public XPar As Single
        Public Conc As Single
        Public ConcType As Integer
        Public XParMax As Single
        Public XParType As Integer
        Public XParName As String
        Public XParUnit As String
        Public Inertgas As String
        Public cFilter As Short
        Public Pu As Single
        Public Tu As Single
        Public modified As Boolean
        Public Pex_NI As Single
        Public Pm_NI As Single
        Public Interpolation As Integer
        Public Pic1_X As Short
        Public Pic1_Y As Short
        Public Pic2_X As Short
        Public Pic2_Y As Short
        Public SCol As Integer
        Public MCol As Integer
        Public XCol As Integer
        Public show_Pmax As Boolean
        Public show_dPdt As Boolean
        Public show_Kmax As Boolean
        Public show_LEL As Boolean
        Public show_LOC As Boolean
        Public show_t1min As Boolean
        Public tol_Pmax As Single
        Public tol_dPdt As Single
        Public tol_Kmax As Single
        Public tol_LEL As Single
        Public tol_LOC As Single
        Public Pmax As Single
        Public dPdt As Single
        Public Kmax As Single
        Public LEL As Single
        Public LOC As Single
        Public t1min As Single
        Public err_Pmax As Integer
        Public err_dPdt As Integer
        Public err_Kmax As Integer
        Public err_LEL As Integer
        Public err_LOC As Integer
        Public err_t1min As Integer
    End Structure
    Public Kproc(9) As Proc_Record

    ''' <summary>
    ''' The part of a procedure that K_PROC edits.
    ''' </summary>
    Structure ProcDef_Record
        Public Ptype As Short
        Public Name As String
        Public tvSet As Single
        Public IE As Single
        Public IgnSource As Integer
        Public Conc As Single
        Public ConcType As Integer
        Public XParName As String
        Public XParUnit As String
        Public XParMax As Single
        Public XParType As Integer
        Public Inertgas As String
        Public Pex_NI As Single
        Public Pm_NI As Single
        Public Interpolation As Integer
        Public Pic1_X As Short
        Public Pic1_Y As Short
        Public Pic2_X As Short
        Public Pic2_Y As Short
        Public SCol As Integer
        Public MCol As Integer
        Public XCol As Integer
        Public show_Pmax As Boolean
        Public show_dPdt As Boolean
        Public show_Kmax As Boolean
        Public show_LEL As Boolean
        Public show_LOC As Boolean
        Public show_t1min As Boolean
    End Structure
    Public newDef(9) As ProcDef_Record
    Public tmpDef(9) As ProcDef_Record
    ''' <summary>
    ''' General procedures for a new file, per vessel type (0 20-L sphere, 1 1 m3), in
    ''' Procedures.dat beside User.dat.
    ''' </summary>
    Private ProcDef(1, 9) As ProcDef_Record

    Structure PHeader_Record
        Public modi_date As Date
        Public modified As Boolean
    End Structure
    Public Kprhead As PHeader_Record
    Public newPHeader As PHeader_Record
    Private ProcHead(1) As PHeader_Record

    '---------------------------
    Structure Global_Record
        Public FileVersion As Integer
        Public TestCnt As Integer
        Public Proc_act As Short
        Public locked As Boolean
        Public with_audit As Boolean
        Public last_audit As Integer
        Public init_date As Date
        Public saved_as As Boolean
        Public modified As Boolean
        Public imported As Boolean
        Public C6_exist As Boolean
        Public is_upgrade As Boolean
    End Structure
    Public Kglobal As Global_Record

    Structure Equipm_Record
        Public Vessel_type As Integer
        Public Vessel_serial As Integer
        Public Vessel_unit As Integer
        Public ctrlsys As String
        Public Ctrlsys_serial As Integer
        Public Ctrlsys_unit As Integer
        Public Sensor As Integer
        Public PnType As Integer
        Public SensorA_type As Integer
        Public Sensitivity_A As Single
        Public SensorB_type As Integer
        Public Sensitivity_B As Single
        Public Altitude As Single
        Public Nozzle_type As Integer
        Public nozzle As String
        Public Igniter_type As Integer
        Public igniters As String
        Public Flash_ID As Integer
        Public Flash_rev As Integer
    End Structure
    Public Kequipm As Equipm_Record

    Public Kinfo(20) As String
    Public Kproduct As String = ""
    ''' <summary>
    ''' Users recorded in the file: 0 is the program itself, 1 to 9 the users who worked on it.
    ''' </summary>
    Public Kuser(9) As UserStruct

    Private ifs As FileStream
    Private iw As BinaryWriter
    Private ir As BinaryReader

    Private Function New_Tests(ByVal last As Integer) As Test_Record()
        Dim t(last) As Test_Record
        For i As Integer = 0 To last
            t(i).Initialize()
        Next
        Return t
    End Function

    '===========================================================================================
    ' New, open, save as, start
    '===========================================================================================
    ''' <summary>
    ''' A new file gets its name at once, from sIdty and the date (xInfo 256: 'Lab' gives
    ''' 'Lab_250729A.K20'), in DefPath, and is written there.
    ''' </summary>
    Function Product_New() As Boolean
        Dim myDir As String = Data_Path()
        Dim myFile As String = Auto_FileName(myDir)

        If myFile = "" Then Return False
        New_Data()
        Set_File(myDir, myFile)
        Kinfo(1) = myFile
        Write_AuditEvent(atyUserCmd, acoFileNew, aKeyFile)
        KeyFile_Write(True)
        Return True
    End Function

    Function Product_Open_Dialog() As Boolean
        Dim myPathFile As String = ""

        If Windows_Dialog Then
            With K_MAIN.OpenFileDialog
                .Title = xInfo(341)
                .Filter = xInfo(187) & "|" & xInfo(186) & "|" & xInfo(277)
                .FilterIndex = If(Kequipm.Vessel_type = 1, 2, 1)
                .InitialDirectory = Data_Path()
                .FileName = DefFile
                If .ShowDialog() = DialogResult.OK Then myPathFile = .FileName
            End With
        Else
            sOpen.Title = xInfo(341)
            sOpen.Filter = If(Kequipm.Vessel_type = 1, "*.1m3", "*.K20")
            sOpen.DefaultExt = sOpen.Filter.Substring(2)
            sOpen.InitialDirectory = Data_Path()
            sOpen.FileName = DefFile
            Menu_Branch(psw_all_open)
            If sOpen.ok Then myPathFile = sOpen.FileName
        End If
        If myPathFile = "" Then Return False

        Dim myDir As String = Get_Path(myPathFile)
        Dim myFile As String = Get_FileName(myPathFile)
        If myFile.ToUpper = Keyfile_name.ToUpper Then
            MsgBox(xInfo(269), vbInformation, Nothing)
            Return False
        End If
        ' As in K_OPEN: the newer reader first, then the TELTEFEN6 reader.
        If K78_File_Read(myDir & myFile) OrElse K6_File_Read(myDir, myFile) Then
            Set_File(myDir, myFile)
            Return True
        End If
        MsgBox(xInfo(322) & vbCrLf & myPathFile, vbInformation, Nothing)
        Return False
    End Function

    Function Product_Save_Dialog() As Boolean
        Dim myPathFile As String = ""
        Dim ext As String = If(Kequipm.Vessel_type = 1, "1m3", "K20")
        Dim myDir As String = Data_Path()

        If Windows_Dialog Then
            With K_MAIN.SaveFileDialog
                .Title = xInfo(458)
                .Filter = If(ext = "1m3", xInfo(186), xInfo(187))
                .DefaultExt = ext
                .InitialDirectory = myDir
                .FileName = Auto_FileName(myDir)
                If .ShowDialog() = DialogResult.OK Then myPathFile = .FileName
            End With
        Else
            sSave.Title = xInfo(458)
            sSave.Filter = "*." & ext
            sSave.DefaultExt = ext
            sSave.InitialDirectory = myDir
            sSave.FileName = Auto_FileName(myDir)
            Menu_Branch(psw_all_save)
            If sSave.ok Then myPathFile = sSave.FileName
        End If
        If myPathFile = "" Then Return False

        Set_File(Get_Path(myPathFile), Get_FileName(myPathFile))
        Kinfo(1) = DefFile
        Kglobal.saved_as = True
        Write_AuditEvent(atyUserCmd, acoFileSaved, aFilename)
        Check_Info()
        KeyFile_Write(True)
        Return True
    End Function

    ''' <summary>
    ''' Opens DefPath + DefFile from User.dat, otherwise starts a new file.
    ''' </summary>
    Sub Product_Start()
        ' K6_File_Read writes into the header record's Funct array.
        Grec_K6.Initialize()
        If DefFile <> "" AndAlso File.Exists(DefPath & DefFile) Then
            If K78_File_Read(DefPath & DefFile) OrElse K6_File_Read(DefPath, DefFile) Then
                DefPathFile = DefPath & DefFile
                Exit Sub
            End If
        End If
        If Not Product_New() Then New_Data()
    End Sub

    Private Function Data_Path() As String
        If DefPath = "" OrElse Not Directory.Exists(DefPath) Then
            DefPath = myPath & "KSEPDAT\"
            Directory.CreateDirectory(DefPath)
            User_modified = True
        End If
        Return DefPath
    End Function

    ''' <summary>
    ''' sIdty, "_", the date as yyMMdd and the first free letter A..Z, with the vessel's extension.
    ''' </summary>
    Private Function Auto_FileName(ByVal myDir As String) As String
        Dim prefix As String = sIdty & ""
        If prefix.Trim = "" Then prefix = "TELTEFEN"
        prefix = prefix.Trim & "_" & Now.ToString("yyMMdd")
        For c As Integer = Asc("A") To Asc("Z")
            Dim f As String = prefix & Chr(c) & If(Vessel_type = 1, ".1m3", ".K20")
            If Not File.Exists(myDir & f) Then Return f
        Next
        Return ""
    End Function

    Private Sub Set_File(ByVal myDir As String, ByVal myFile As String)
        DefPath = myDir
        DefFile = myFile
        DefPathFile = myDir & myFile
        User_modified = True
    End Sub

    ''' <summary>
    ''' An empty version-8000 file for this apparatus, with the general procedures.
    ''' </summary>
    Private Sub New_Data()
        Dim i As Integer

        Kglobal = New Global_Record
        Kglobal.FileVersion = 8000
        Kglobal.with_audit = True
        Kglobal.init_date = Now
        fs = 0
        ti = 0
        For i = 0 To tnr_max
            Ktests(i).valid = False
            Ktests(i).with_curve = False
        Next
        ' K_OPEN lists only files with a product name.
        Kproduct = xInfo(312).Trim
        For i = 0 To 20
            Kinfo(i) = ""
        Next
        With Kequipm
            .Vessel_type = Vessel_type
            .Vessel_serial = Vessel_serial
            .Vessel_unit = Vessel_unit
            .ctrlsys = ctrlsys
            .Ctrlsys_serial = K333_serial
            .Ctrlsys_unit = K333_unit
            .PnType = uPnType
            .SensorA_type = SensorA_type
            .Sensitivity_A = Sensitivity_A
            .SensorB_type = SensorB_type
            .Sensitivity_B = Sensitivity_B
            .Altitude = Altitude
            .Nozzle_type = Nozzle_type
            .nozzle = nozzle
            .Igniter_type = Igniters_type
            .igniters = igniters
            .Flash_ID = myFlash_ID
            .Flash_rev = myFlash_Rev
        End With
        For i = 0 To 9
            Kproc(i) = New Proc_Record
        Next
        If ProcDef(0, 0).Name Is Nothing Then Procedures_Read()
        Copy_ProcDef_to_newDef(Vessel_type)
        Copy_newDef_to_Kproc()
        Clear_Kusers()
    End Sub

    '===========================================================================================
    ' The file
    '===========================================================================================
    ''' <summary>
    ''' Writes the whole open file; backup as in KeyFile_Update.
    ''' </summary>
    Sub KeyFile_Write(ByVal backup As Boolean)
        KeyFile_Update(True, True, True, True, True, True, -1, 0, backup)
    End Sub

    ''' <summary>
    ''' Writes parts of the open file in place: the header (Kglobal), the procedures, product and
    ''' info, users and equipment, the procedure header, all tests, the audit entry audit_index (-1
    ''' all) and the test test_index. backup then copies the file to Keyfile.dat in DefPath. Only
    ''' unlocked version-8000 files are written.
    ''' </summary>
    Sub KeyFile_Update(Optional ByVal do_global As Boolean = False, Optional ByVal do_proc As Boolean = False,
                       Optional ByVal do_info As Boolean = False, Optional ByVal do_user As Boolean = False,
                       Optional ByVal do_prhead As Boolean = False, Optional ByVal do_tests As Boolean = False,
                       Optional ByVal audit_index As Integer = 0, Optional ByVal test_index As Integer = 0,
                       Optional ByVal backup As Boolean = True)
        Dim i As Integer

        If viewer Or Kglobal.FileVersion <> 8000 Or Kglobal.locked Then Exit Sub
        If DefPathFile = "" Then Exit Sub

        Try
            ifs = New FileStream(DefPathFile, FileMode.OpenOrCreate, FileAccess.ReadWrite)
            iw = New BinaryWriter(ifs)
            ' A new or foreign file gets every part.
            If ifs.Length < Head_length Then
                ifs.SetLength(0)
                ifs.SetLength(Head_length)
                do_global = True : do_proc = True : do_info = True : do_user = True
                do_prhead = True : do_tests = True : audit_index = -1
            End If

            If do_info Then
                ifs.Position = 0
                iw.Write(Left(Kproduct & "", 100))
                ifs.Position = pInfo
                For i = 0 To 20
                    iw.Write(Left(Kinfo(i) & "", 250))
                Next
            End If
            If do_global Then
                ifs.Position = pGlobal
                Write_Record(iw, Kglobal)
            End If
            If do_user Then
                ifs.Position = pEquipm
                Write_Record(iw, Kequipm)
                ifs.Position = pUser
                For i = 0 To 9
                    ' passwords stay out of test files
                    Dim u As UserStruct = Kuser(i)
                    u.password = ""
                    Write_Record(iw, u)
                Next
            End If
            If do_prhead Then
                ifs.Position = pPrhead
                Write_Record(iw, Kprhead)
            End If
            If do_proc Then
                ifs.Position = pProc
                For i = 0 To 9
                    Write_Record(iw, Kproc(i))
                Next
            End If
            For i = 1 To Kglobal.last_audit
                If audit_index = -1 Or audit_index = i Then
                    ifs.Position = pAudit + (i - 1) * 32
                    Write_Record(iw, Audit(i))
                End If
            Next
            For i = 1 To Kglobal.TestCnt
                If do_tests Or test_index = i Then
                    ifs.Position = Head_length + (i - 1) * Test_length
                    Test_Write(iw, Ktests(i))
                End If
            Next
            If do_tests Or ifs.Length < Head_length + Kglobal.TestCnt * Test_length Then
                ifs.SetLength(Head_length + Kglobal.TestCnt * Test_length)
            End If
            iw.Close()

            If backup And DefPath <> "" And (DefFile & "").ToUpper <> Keyfile_name.ToUpper Then
                File.Copy(DefPathFile, DefPath & Keyfile_name, True)
            End If
        Catch ex As Exception
            All_MsgBox("KeyFile_Update" & vbCrLf & vbCrLf & ex.Message, vbExclamation, DefPathFile)
        Finally
            If iw IsNot Nothing Then iw.Close()
            If ifs IsNot Nothing Then ifs.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads a version-7000/8000 file. A file too short for the header, or whose header does not
    ''' hold a known version and plausible counts, is refused without a message, so the caller can
    ''' try the next reader.
    ''' </summary>
    Function K78_File_Read(ByVal myPathFile As String) As Boolean
        Dim g As Global_Record
        Dim started As Boolean = False
        Dim i As Integer

        K78_File_Read = False
        If Not File.Exists(myPathFile) Then Exit Function

        Try
            ifs = New FileStream(myPathFile, FileMode.Open, FileAccess.Read)
            ir = New BinaryReader(ifs)
            If ifs.Length < Head_length Then Exit Function

            ifs.Position = pGlobal
            g = Read_Record(ir, g)
            If g.FileVersion <> 7000 And g.FileVersion <> 8000 Then Exit Function
            If g.TestCnt < 0 Or g.TestCnt > tnr_max Or g.last_audit < 0 Or g.last_audit > audit_max Then Exit Function
            If ifs.Length < Head_length + g.TestCnt * Test_length Then Exit Function

            Kglobal = g
            started = True
            ifs.Position = 0
            Kproduct = ir.ReadString
            ifs.Position = pInfo
            For i = 0 To 20
                Kinfo(i) = ir.ReadString
            Next
            ifs.Position = pEquipm
            Kequipm = Read_Record(ir, Kequipm)
            ifs.Position = pUser
            For i = 0 To 9
                Kuser(i) = Read_Record(ir, Kuser(i))
            Next
            ifs.Position = pPrhead
            Kprhead = Read_Record(ir, Kprhead)
            ifs.Position = pProc
            For i = 0 To 9
                Kproc(i) = Read_Record(ir, Kproc(i))
            Next
            For i = 1 To Kglobal.last_audit
                ifs.Position = pAudit + (i - 1) * 32
                Audit(i) = Read_Record(ir, Audit(i))
            Next
            For i = 1 To tnr_max
                If i <= Kglobal.TestCnt Then
                    ifs.Position = Head_length + (i - 1) * Test_length
                    Test_Read(ir, Ktests(i))
                Else
                    Ktests(i).valid = False
                    Ktests(i).with_curve = False
                End If
            Next

            Kglobal.C6_exist = False
            Kglobal.is_upgrade = False
            ' As in K6_Upgrade: a file of another vessel type is not changed on a real apparatus.
            If Kequipm.Vessel_type <> Vessel_type And Not simulated Then Kglobal.locked = True
            fs = Kglobal.Proc_act
            If fs < 0 Or fs > 9 Then fs = 0
            K78_File_Read = True
        Catch ex As Exception
            ' A file damaged past its header leaves the data half read: it is not written back.
            If started Then Kglobal.locked = True
            K78_File_Read = False
        Finally
            If ir IsNot Nothing Then ir.Close()
            If ifs IsNot Nothing Then ifs.Close()
            ir = Nothing
            ifs = Nothing
        End Try
    End Function

    Private Sub Test_Write(ByVal bw As BinaryWriter, ByRef t As Test_Record)
        Dim start As Long = bw.BaseStream.Position
        Write_Record(bw, t)
        bw.BaseStream.Position = start + 2000
        Curve_Write(bw, t.pressure_A)
        Curve_Write(bw, t.pressure_B)
    End Sub

    Private Sub Test_Read(ByVal br As BinaryReader, ByRef t As Test_Record)
        Dim start As Long = br.BaseStream.Position
        t = Read_Record(br, t)
        br.BaseStream.Position = start + 2000
        Curve_Read(br, t.pressure_A)
        Curve_Read(br, t.pressure_B)
    End Sub

    ''' <summary>
    ''' The number of samples up to the last one that is not zero, then those samples.
    ''' </summary>
    Private Sub Curve_Write(ByVal bw As BinaryWriter, ByVal p() As Short)
        Dim n As Integer = Curve_max + 1
        Do While n > 0 AndAlso p(n - 1) = 0
            n -= 1
        Loop
        bw.Write(n)
        For i As Integer = 0 To n - 1
            bw.Write(p(i))
        Next
    End Sub

    Private Sub Curve_Read(ByVal br As BinaryReader, ByVal p() As Short)
        Dim n As Integer = br.ReadInt32
        If n < 0 Or n > Curve_max + 1 Then Throw New InvalidDataException()
        For i As Integer = 0 To Curve_max
            p(i) = If(i < n, br.ReadInt16, 0S)
        Next
    End Sub

    ''' <summary>
    ''' Every public field of a record in declaration order; arrays are left to the caller.
    ''' </summary>
    Private Function Fields(ByVal t As Type) As Reflection.FieldInfo()
        Return t.GetFields().OrderBy(Function(f) f.MetadataToken).ToArray
    End Function

    Private Sub Write_Record(ByVal bw As BinaryWriter, ByVal rec As Object)
        For Each fi As Reflection.FieldInfo In Fields(rec.GetType)
            Dim v As Object = fi.GetValue(rec)
            Select Case Type.GetTypeCode(fi.FieldType)
                Case TypeCode.Boolean : bw.Write(CBool(v))
                Case TypeCode.Int16 : bw.Write(CShort(v))
                Case TypeCode.Int32 : bw.Write(CInt(v))
                Case TypeCode.Single : bw.Write(CSng(v))
                Case TypeCode.DateTime : bw.Write(CDate(v).Ticks)
                Case TypeCode.String : bw.Write(Left(TryCast(v, String) & "", 100))
            End Select
        Next
    End Sub

    Private Function Read_Record(Of T As Structure)(ByVal br As BinaryReader, ByVal rec As T) As T
        ' ValueType, not Object: an Object variable would hand SetValue a copy of the box.
        Dim o As ValueType = rec
        For Each fi As Reflection.FieldInfo In Fields(GetType(T))
            Select Case Type.GetTypeCode(fi.FieldType)
                Case TypeCode.Boolean : fi.SetValue(o, br.ReadBoolean)
                Case TypeCode.Int16 : fi.SetValue(o, br.ReadInt16)
                Case TypeCode.Int32 : fi.SetValue(o, br.ReadInt32)
                Case TypeCode.Single : fi.SetValue(o, br.ReadSingle)
                Case TypeCode.DateTime : fi.SetValue(o, New Date(br.ReadInt64))
                Case TypeCode.String : fi.SetValue(o, br.ReadString)
            End Select
        Next
        Return DirectCast(o, T)
    End Function

    '===========================================================================================
    ' Info page
    '===========================================================================================
    ''' <summary>
    ''' Takes the edits of the Info page into Kinfo and Kproduct. True when an unlocked
    ''' version-8000 file changed.
    ''' </summary>
    Function Check_Info() As Boolean
        Dim changed As Boolean = False
        Dim lines() As String

        If viewer Or Kglobal.FileVersion <> 8000 Or Kglobal.locked Then Return False
        With K_MAIN
            Take_Info(Kproduct, .ProdText_0.Text, changed)
            Take_Info(Kinfo(3), .TxtPlant.Text, changed)
            Take_Info(Kinfo(4), .TxtSite.Text, changed)
            Take_Info(Kinfo(5), .ProdText_1.Text, changed)
            Take_Info(Kinfo(6), .ProdText_2.Text, changed)
            Take_Info(Kinfo(7), .ProdText_3.Text, changed)
            Take_Info(Kinfo(8), .ProdText_4.Text, changed)
            Take_Info(Kinfo(9), .ProdText_5.Text, changed)
            lines = Split_Comment(.ProdText_comment.Text)
        End With
        For i As Integer = 0 To 7
            Take_Info(Kinfo(10 + i), lines(i), changed)
        Next
        Return changed
    End Function

    Private Sub Take_Info(ByRef kx As String, ByVal tx As String, ByRef changed As Boolean)
        tx = tx.Trim
        If (kx & "").Trim <> tx Then
            kx = tx
            changed = True
        End If
    End Sub

    ''' <summary>
    ''' The comment is kept in Kinfo(10) to Kinfo(17), one non-blank line each.
    ''' </summary>
    Function Kinfo_to_Comment() As String
        Dim s As String = ""
        For i As Integer = 10 To 17
            If (Kinfo(i) & "").Trim <> "" Then s &= Kinfo(i) & vbCrLf
        Next
        Return s
    End Function

    Sub Comment_to_Kinfo(ByVal comment_lines As String)
        Dim lines() As String = Split_Comment(comment_lines)
        For i As Integer = 0 To 7
            Kinfo(10 + i) = lines(i)
        Next
    End Sub

    ''' <summary>
    ''' Eight lines: the non-blank lines of the text, any beyond the eighth joined to the last.
    ''' </summary>
    Private Function Split_Comment(ByVal tx As String) As String()
        Dim lines() As String = {"", "", "", "", "", "", "", ""}
        Dim n As Integer = 0
        For Each s As String In (tx & "").Replace(vbCr, vbLf).Split(vbLf(0))
            s = s.Trim
            If s <> "" Then
                If n < 8 Then
                    lines(n) = s
                    n += 1
                Else
                    lines(7) &= " " & s
                End If
            End If
        Next
        Return lines
    End Function

    ''' <summary>
    ''' An imported file shows the name of its source with the extension set off by "_"
    ''' (K123456.001 gives K123456_001).
    ''' </summary>
    Sub ExtToUde()
        Dim k As Integer = (Kinfo(2) & "").LastIndexOf(".")
        If k > 0 Then Kinfo(2) = Kinfo(2).Substring(0, k) & "_" & Kinfo(2).Substring(k + 1)
    End Sub

    '===========================================================================================
    ' Procedures
    '===========================================================================================
    Sub Copy_Kproc_to_newDef()
        For i As Integer = 0 To 9
            newDef(i) = Copy_Fields(Kproc(i), newDef(i))
        Next
        newPHeader = Kprhead
    End Sub

    Sub Copy_newDef_to_Kproc()
        For i As Integer = 0 To 9
            Kproc(i) = Copy_Fields(newDef(i), Kproc(i))
        Next
        Kprhead = newPHeader
    End Sub

    Sub Copy_newDef_to_tmpDef()
        Array.Copy(newDef, tmpDef, newDef.Length)
    End Sub

    Sub Copy_ProcDef_to_newDef(ByVal myVessel As Integer)
        If myVessel <> 1 Then myVessel = 0
        For i As Integer = 0 To 9
            newDef(i) = ProcDef(myVessel, i)
        Next
        newPHeader = ProcHead(myVessel)
    End Sub

    Sub Copy_newDef_to_ProcDef(ByVal myVessel As Integer)
        If myVessel <> 1 Then myVessel = 0
        For i As Integer = 0 To 9
            ProcDef(myVessel, i) = newDef(i)
        Next
        ProcHead(myVessel) = newPHeader
    End Sub

    ''' <summary>
    ''' Copies the fields of the same name from one record to the other.
    ''' </summary>
    Private Function Copy_Fields(Of T As Structure)(ByVal src As Object, ByVal dst As T) As T
        Dim o As ValueType = dst
        For Each fi As Reflection.FieldInfo In Fields(GetType(T))
            Dim sf As Reflection.FieldInfo = src.GetType.GetField(fi.Name)
            If sf IsNot Nothing Then fi.SetValue(o, sf.GetValue(src))
        Next
        Return DirectCast(o, T)
    End Function

    ''' <summary>
    ''' The general procedures, in Procedures.dat beside User.dat; the defaults when the file is
    ''' missing or cannot be read.
    ''' </summary>
    Sub Procedures_Read()
        Dim f As String = myPath & Procedures_name
        If File.Exists(f) Then
            Try
                Using br As New BinaryReader(File.OpenRead(f))
                    If br.ReadInt32 = 8000 Then
                        For v As Integer = 0 To 1
                            ProcHead(v) = Read_Record(br, ProcHead(v))
                            For i As Integer = 0 To 9
                                ProcDef(v, i) = Read_Record(br, ProcDef(v, i))
                            Next
                        Next
                        Exit Sub
                    End If
                End Using
            Catch ex As Exception
            End Try
        End If
        Procedures_Default()
    End Sub

    Sub Procedures_Write()
        Try
            Using bw As New BinaryWriter(File.Create(myPath & Procedures_name))
                bw.Write(8000)
                For v As Integer = 0 To 1
                    Write_Record(bw, ProcHead(v))
                    For i As Integer = 0 To 9
                        Write_Record(bw, ProcDef(v, i))
                    Next
                Next
            End Using
        Catch ex As Exception
            All_MsgBox("Procedures_Write" & vbCrLf & vbCrLf & ex.Message, vbExclamation, "")
        End Try
    End Sub

    ''' <summary>
    ''' Factory procedures for both vessels: dust Pmax/Kmax, LEL, LOC, explosibility, gas, hybrid,
    ''' user types 1 and 2 (named by the user), test check and the charge amplifier test.
    ''' </summary>
    Sub Procedures_Default()
        Dim types() As Short = {Proc_Dust_PmaxKmax, Proc_Dust_LEL, Proc_Dust_LOC, Proc_Dust_Explosibility, Proc_Gas_PmaxKmax, Proc_Hybrid_PmaxKmax, Proc_User_1, Proc_User_2, Proc_Check, Proc_Amplifier}
        Dim names() As Integer = {139, 137, 138, 136, 221, 231, 0, 0, 523, 525}

        For v As Integer = 0 To 1
            ProcHead(v).modi_date = Now
            ProcHead(v).modified = False
            For i As Integer = 0 To 9
                Dim d As New ProcDef_Record
                d.Ptype = types(i)
                d.Name = If(names(i) > 0, xInfo(names(i)), "")
                d.XParName = ""
                d.XParUnit = ""
                d.Inertgas = ""
                d.tvSet = If(v = 1, 600, 60)
                d.IgnSource = HIGH_ENERGY
                d.IE = 10000
                d.ConcType = FUEL_DUST
                d.Conc = 1
                d.Interpolation = CURVE_DEFAULT
                d.Pic1_X = 12 : d.Pic1_Y = 22     ' concentration : Pm
                d.Pic2_X = 12 : d.Pic2_Y = 23     ' concentration : dP/dt
                d.SCol = Color.Blue.ToArgb
                d.MCol = Color.Green.ToArgb
                d.XCol = Color.Red.ToArgb
                Select Case d.Ptype
                    Case ProcType.Indices, ProcType.Hybrid
                        d.show_Pmax = True : d.show_dPdt = True : d.show_Kmax = True : d.show_t1min = True
                    Case ProcType.EX_D
                        d.IE = 2000
                        d.show_LEL = True
                    Case ProcType.EX_L
                        d.IE = 2000
                        d.XParName = "O2" : d.XParUnit = "%" : d.XParType = 2 : d.XParMax = 21
                        d.Inertgas = xInfo(316)
                        d.Pic1_X = 11 : d.Pic2_X = 11
                        d.show_LOC = True
                    Case ProcType.EX
                        d.show_Pmax = True : d.show_dPdt = True : d.show_Kmax = True
                    Case ProcType.Gas
                        d.IgnSource = PERMANENT
                        d.IE = 10
                        d.ConcType = FUEL_GAS
                        d.Conc = 60
                        d.show_Pmax = True : d.show_dPdt = True : d.show_Kmax = True
                    Case ProcType.Unknown, Proc_Amplifier
                        d.IgnSource = 0
                        d.IE = 0
                        d.Conc = 0
                        d.Pic1_X = 1 : d.Pic2_X = 1       ' test number
                End Select
                ' noise limits as K6_Upgrade sets them
                If v = 1 Then
                    d.Pex_NI = If(d.IE < 100, 0.1F, If(d.IE <= 2000, 0.5F, 2.0F))
                    d.Pm_NI = If(d.IE < 100, 0.1F, If(d.IE <= 2000, 0.2F, 0.4F))
                Else
                    d.Pex_NI = 0.3F
                    d.Pm_NI = 0.3F
                End If
                ProcDef(v, i) = d
            Next
        Next
    End Sub

    '===========================================================================================
    ''' <summary>
    ''' SimCurve.dat beside the program: the number of curves, then each as a test record. The
    ''' simulated test run takes curve 0 to 4 (see Adapt_simulated_curve).
    ''' </summary>
    Function SimCurve_Read() As Boolean
        Dim f As String = myPath & "SimCurve.dat"
        If Not File.Exists(f) Then Return False
        Try
            Using br As New BinaryReader(File.OpenRead(f))
                If br.ReadInt32 < 5 Then Return False
                For ix As Integer = 0 To 4
                    Test_Read(br, SimCurve(ix))
                Next
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
