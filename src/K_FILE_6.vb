' Loads a legacy binary test file into the application's globals. K6_File_Read opens the file,
' clears the old state and then runs K6_Global_Read, K6_Procedures, K6_Curve_Read and
' K6_AllTests_Read in that order. Each of these fills one of the raw record arrays declared here
' from fixed byte offsets, using little-endian 16-bit reads. If a companion file exists whose name
' has the first K swapped for C, it is opened on the same shared stream and every whole 2400-byte
' curve set in it is read into the same curve arrays. K6_Upgrade then converts the raw records
' into Kglobal, Kequipm, Kproc, Ktests and Kinfo, scaling stored integers and classifying
' procedures by name. The readers share the module's stream and reader and the global FailNo: the
' first failure sets it, and each reader returns at once while it is nonzero.
Option Strict Off
Option Explicit On

Imports System.IO

Module K_FILE_6
    ''' <summary>
    ''' Ifs and Ir are shared by every reader in this module: K6_File_Read opens them, and each
    ''' reader seeks on Ifs and reads through Ir, so the readers only work between K6_File_Read's
    ''' open and close calls.
    ''' </summary>
    Private Ifs As FileStream
    Private Iw As BinaryWriter
    Private Ir As BinaryReader

    '---------------------------
    '---------------------------
    Structure F6_Record_String
        ''' <summary>
        ''' Four text fields of one procedure, 20 + 40 + 20 + 20 = 100 bytes, read by K6_Procedures
        ''' from offsets 100 to 199 of the procedure's 200-byte block.
        ''' </summary>
        <VBFixedString(20)> Public Name As String
        <VBFixedString(40)> Public Info As String
        <VBFixedString(20)> Public XParName As String
        <VBFixedString(20)> Public tested_by As String
    End Structure
    ''' <summary>
    ''' Indexed 0 to 9 by procedure; K6_Upgrade builds plant text from tested_by of entries 0 to 4,
    ''' site text from entries 5 to 9, and header and comment text from Info.
    ''' </summary>
    Public Fstring_K6(9) As F6_Record_String
    Public Fstring_import(9) As F6_Record_String

    '-----------------------------------------
    '-----------------------------------------
    Structure G6_Record
        ''' <summary>
        ''' File header at offset 0: a 40-byte name, ten shorts at 40 to 59 and the ten Funct shorts
        ''' at 60 to 79, as read by K6_Global_Read; the trailing undef string is not read.
        ''' </summary>
        <VBFixedString(40)> Public ProdName As String
        Public TestNo As Short
        Public SerieNo As Short
        Public Proc_No As Short
        Public FileVersion As Short
        Public Sensor As Short
        Public Vessel As Short
        Public undef7 As Short
        Public undef8 As Short
        Public undef9 As Short
        ''' <summary>
        ''' Number of entries in the test table; K6_AllTests_Read and K6_Upgrade loop from 1 to this
        ''' value.
        ''' </summary>
        Public TestCnt As Short
        <VBFixedArray(9)> Public Funct() As Short
        <VBFixedString(20)> Public undef As String

        ''' <summary>
        ''' VBFixedArray does not allocate Funct, so this ReDim has to have run on Grec_K6 before
        ''' K6_File_Read or K6_Global_Read write Funct(0) to Funct(9).
        ''' </summary>
        Public Sub Initialize()
            ReDim Funct(9)
        End Sub
    End Structure

    Public Grec_K6 As G6_Record

    '---------------------------
    '---------------------------
    Structure F6_Record_Short
        ''' <summary>
        ''' Fifty shorts, 100 bytes, in file order: the first half of each 200-byte procedure block
        ''' read by K6_Procedures, stored 0 to 9 in Fshort_K6.
        ''' </summary>
        Public TestAct As Short
        Public SerieAct As Short
        Public Proc_act As Short
        Public CPointer As Short
        Public Resolution As Short
        Public Calculation As Short
        Public tvSet As Short
        Public IEmantissa As Short
        Public IEexponent As Short
        Public IgnSource As Short
        Public XPar As Short
        Public Conc As Short
        Public ConcType As Short
        Public XParMax As Short
        Public XParType As Short
        Public Evaluation As Short
        Public cFilter As Short
        Public Pu As Short
        Public Tu As Short
        Public modified As Short
        Public Pex As Short
        Public Pm As Short
        Public dPdt As Short
        Public Pd As Short
        Public td As Short
        Public tvEff As Short
        Public t1 As Short
        Public t2 As Short
        Public Pi As Short
        Public Kmax As Short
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
        Public Interpolation As Short
        Public Pic1_X As Short
        Public Pic1_Y As Short
        Public Pic2_X As Short
        Public Pic2_Y As Short
        Public Pic3_X As Short
        Public Pic3_Y As Short
        Public SCol As Short
        Public MCol As Short
        Public XCol As Short
    End Structure

    Public Fshort_K6(9) As F6_Record_Short
    Public Fshort_import(9) As F6_Record_Short

    '---------------------------
    '---------------------------
    Structure T6_Record
        ''' <summary>
        ''' One 100-byte test-table entry: 40 shorts (80 bytes), then a 20-byte comment, read by
        ''' K6_Test_Read from 4500 + 100 × (set - 1).
        ''' </summary>
        Public TestNo As Short
        Public SerieNo As Short
        Public Proc_No As Short
        Public CPointer As Short
        Public Resolution As Short
        Public Calculation As Short
        Public tvSet As Short
        Public IEmantissa As Short
        Public IEexponent As Short
        Public IgnSource As Short
        Public XPar As Short
        Public Conc As Short
        Public ConcType As Short
        Public XParMax As Short
        Public XParType As Short
        Public Evaluation As Short
        Public cFilter As Short
        Public Pu As Short
        Public Tu As Short
        Public modified As Short
        Public Pex As Short
        Public Pm As Short
        Public dPdt As Short
        Public Pd As Short
        Public td As Short
        Public tvEff As Short
        Public t1 As Short
        Public t2 As Short
        Public Pi As Short
        Public Kmax As Short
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
        <VBFixedString(20)> Public Comment As String
    End Structure

    ''' <summary>
    ''' Filled from index 1 in table order; the readers leave index 0 alone.
    ''' </summary>
    Public Test_K6(100) As T6_Record

    '---------------------------
    Structure C6_Record_1
        ''' <summary>
        ''' First 100 bytes (50 shorts) of a curve set; unlike T6_Record it carries tp, tz, Pa, Pz,
        ''' wpy and wpx, which K6_Upgrade takes from here.
        ''' </summary>
        Public TestNo As Short
        Public SerieNo As Short
        Public Proc_No As Short
        Public CPointer As Short
        Public Resolution As Short
        Public Calculation As Short
        Public tvSet As Short
        Public IEmantissa As Short
        Public IEexponent As Short
        Public IgnSource As Short
        Public XPar As Short
        Public Conc As Short
        Public ConcType As Short
        Public XParMax As Short
        Public XParType As Short
        Public Evaluation As Short
        Public cFilter As Short
        Public Pu As Short
        Public Tu As Short
        Public modified As Short
        Public Pex As Short
        Public Pm As Short
        Public dPdt As Short
        Public Pd As Short
        Public td As Short
        Public tvEff As Short
        Public t1 As Short
        Public t2 As Short
        Public tp As Short
        Public tz As Short
        Public Pa As Short
        Public Pz As Short
        Public wpy As Short
        Public wpx As Short
        Public undef35 As Short
        Public undef36 As Short
        Public undef37 As Short
        Public undef38 As Short
        Public Pi As Short
        Public undef40 As Short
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
    End Structure
    ''' <summary>
    ''' Indexed by the test number stored at the start of each curve set, not by the order in which
    ''' the sets are read.
    ''' </summary>
    Public ResB_K6(100) As C6_Record_1

    Structure C6_Record_2
        ''' <summary>
        ''' Second 100 bytes of a curve set, at offset +100: 20 shorts for channel A, 20 for channel
        ''' B, eight axis limits, one undefined value and Revision, which must equal 1 for the set
        ''' to keep its test number.
        ''' </summary>
        Public cA_Pex As Short
        Public cA_Pm As Short
        Public cA_dPdt As Short
        Public cA_Pd As Short
        Public cA_td As Short
        Public cA_tvEff As Short
        Public cA_t1 As Short
        Public cA_t2 As Short
        Public cA_tp As Short
        Public cA_tz As Short
        Public cA_Pa As Short
        Public cA_Pz As Short
        Public cA_Pi As Short
        Public cA_undef64 As Short
        Public cA_dPdta As Short
        Public cA_wpya As Short
        Public cA_wpxa As Short
        Public cA_dPdtb As Short
        Public cA_wpyb As Short
        Public cA_wpxb As Short
        Public cB_Pex As Short
        Public cB_Pm As Short
        Public cB_dPdt As Short
        Public cB_Pd As Short
        Public cB_td As Short
        Public cB_tvEff As Short
        Public cB_t1 As Short
        Public cB_t2 As Short
        Public cB_tp As Short
        Public cB_tz As Short
        Public cB_Pa As Short
        Public cB_Pz As Short
        Public cB_Pi As Short
        Public cB_undef64 As Short
        Public cB_dPdta As Short
        Public cB_wpya As Short
        Public cB_wpxa As Short
        Public cB_dPdtb As Short
        Public cB_wpyb As Short
        Public cB_wpxb As Short
        Public O_Ymin As Short
        Public O_Ymax As Short
        Public O_Xmin As Short
        Public O_Xmax As Short
        Public P_Ymin As Short
        Public P_Ymax As Short
        Public P_Xmin As Short
        Public P_Xmax As Short
        Public undef99 As Short
        Public Revision As Short
    End Structure
    Public ResI_K6(100) As C6_Record_2

    '---------------------------
    Structure C6_Record_3
        ''' <summary>
        ''' One raw 16-bit sample; K6_Upgrade copies it unscaled into pressure_A or pressure_B.
        ''' </summary>
        Public pressure As Short
    End Structure
    ''' <summary>
    ''' Indexed by channel (0 goes to pressure_A, 1 to pressure_B), test number and sample 1 to 500;
    ''' the readers fill only channels 0 and 1 and samples from 1.
    ''' </summary>
    Public PRec_K6(2, 100, 500) As C6_Record_3

    '---------------------------
    <VBFixedString(100)> Public CRec_K6(1, 100) As String

    '---------------------------
    '---------------------------
    Function K6_File_Read(ByVal myPath As String, ByVal myFile As String) As Boolean
        ' Errors not caught by the readers' own Try blocks, such as a failing FileStream open or
        ' an error inside K6_Upgrade, skip to the next statement here and are detected later
        ' through Err.Number.
        On Error Resume Next

        Dim myPathFile As String
        Dim myCurvePathFile As String
        Dim tno As Integer

        ' The result stays False for a missing or oversized file and when opening fails; only a
        ' K6_Upgrade call that leaves Err.Number at 0 makes it True.
        K6_File_Read = False
        Err.Clear()
        ' FailNo is the shared error gate: it is reset here, and each reader returns at once while
        ' it is nonzero.
        FailNo = 0

        ' myPath is joined without a separator, so it has to end with one.
        myPathFile = myPath & myFile
        ' Only the first K in the name is swapped, for example K123456 becomes C123456 in the same
        ' folder.
        myCurvePathFile = myPath & Replace(myFile, "K", "C", 1, 1)

        If Not File.Exists(myPathFile) Then
            Exit Function
        End If

        '------------------------------------
        Dim Fa As FileInfo = New FileInfo(myPathFile)

        ' 14500 equals 4500, the offset of test record 1, plus room for 100 records of 100 bytes,
        ' the most Test_K6 holds; any longer file is refused and the function returns False.
        If Fa.Length > 14500 Then
            'Some Files seem to be 16012 Bytes.
            'So I don't know what to do with these.
            'It is Not defined, what this 12 Bytes are, and even undoing does not help to figure this out!!

            Exit Function
        End If

        '---------------------------
        If Not ir Is Nothing Then ir.Close()
        ' Closing a reader or writer left open by an earlier call releases the old file before the
        ' shared stream is replaced.
        If Not iw Is Nothing Then iw.Close()
        If Not ifs Is Nothing Then ifs.Close()

        ' If the file vanished after the Exists check, this open raises an error; with Resume Next
        ' the following lines still run, and Err keeps a number that FailNo picks up.
        ifs = New FileStream(myPathFile, FileMode.Open)
        ir = New BinaryReader(ifs)

        '---------------------------
        maxrec = CType(ifs.Length \ 100, Integer)

        ' maxrec above counts 100-byte units, so a 14500-byte file gives 145. Copying Err into
        ' FailNo turns any open error into the gate that makes each reader return at once.
        FailNo = Err.Number
        FailText = ErrorToString()

        ' On success the prior load is cleared first (function counts, the test table and the test
        ' flags), so entries beyond the new file's TestCnt do not carry over from an earlier file.
        If FailNo = 0 Then
            For tno = 0 To 9
                Grec_K6.Funct(tno) = 0
                Kproc(tno).TestCnt = 0
            Next
            For tno = 1 To 100
                Test_K6(tno).TestNo = 0
                Test_K6(tno).CPointer = 0
                Ktests(tno).valid = False
                Ktests(tno).with_curve = False
            Next

            '---------------------------
            K6_Global_Read()
            ' Order matters: K6_Global_Read runs first because K6_Curve_Read needs Grec_K6.TestNo
            ' and K6_AllTests_Read needs Grec_K6.TestCnt; K6_Curve_Read(True, 1) reads the one
            ' curve set stored inside this file at offset 2100.
            K6_Procedures()
            K6_Curve_Read(True, 1)
            K6_AllTests_Read()
            '---------------------------

            K6_with_curve = False
            ' The companion file is read on the same shared stream and reader after the main file
            ' is closed; its sets fill the same ResB_K6, ResI_K6, PRec_K6 and CRec_K6 entries, so
            ' a set whose test number was already loaded from the main file overwrites it.
            If File.Exists(myCurvePathFile) Then
                K6_with_curve = True

                If Not ir Is Nothing Then ir.Close()
                If Not ifs Is Nothing Then ifs.Close()

                ifs = New FileStream(myCurvePathFile, FileMode.Open)
                ir = New BinaryReader(ifs)
                '---------------------------
                maxrec = CType(ifs.Length, Integer)

                ' maxrec now holds the byte length, not a count of 100-byte units.
                FailNo = Err.Number
                FailText = ErrorToString()

                ' Only whole 2400-byte sets are read: 6000 bytes give c_count 2 and the trailing
                ' 1200 bytes are ignored, and a file under 2400 bytes reads nothing.
                If FailNo = 0 And maxrec >= 2400 Then
                    Dim c_count As Integer, cset As Integer
                    c_count = maxrec \ 2400

                    For cset = 1 To c_count
                        K6_Curve_Read(False, cset)
                    Next
                End If
            End If

            ' Only existence is checked, so this is True even when reading the curve file failed.
            Kglobal.C6_exist = File.Exists(myCurvePathFile)

            ' Clearing Err first means the result below reflects only an error raised inside
            ' K6_Upgrade, which with Resume Next returns control to the next line here.
            Err.Clear()
            K6_Upgrade(myPathFile)

            K6_File_Read = (Err.Number = 0)
        Else
            ' Only an open failure reaches this message; reader failures show their own message
            ' and still go on to K6_Upgrade.
            MsgBox(xInfo(561) & vbCrLf & vbCrLf & FailText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "K6_File_Read")
        End If

        ' Both paths close the stream here; K6_Upgrade does not read from it.
        If Not ir Is Nothing Then ir.Close()
        If Not ifs Is Nothing Then ifs.Close()
    End Function

    Sub K6_Global_Read()
        ' A FailNo set by the open step leaves every Grec_K6 field as it was.
        If FailNo <> 0 Then Exit Sub

        Try
            ifs.Position = 0
            Grec_K6.ProdName = Read_String(40)
            ' Read_String consumes exactly 40 bytes, so this seek restates offset 40, where the
            ' shorts start.
            ifs.Position = 40
            '40
            Grec_K6.TestNo = ir.ReadInt16
            Grec_K6.SerieNo = ir.ReadInt16
            Grec_K6.Proc_No = ir.ReadInt16
            Grec_K6.FileVersion = ir.ReadInt16
            Grec_K6.Sensor = ir.ReadInt16
            Grec_K6.Vessel = ir.ReadInt16
            Grec_K6.undef7 = ir.ReadInt16
            Grec_K6.undef8 = ir.ReadInt16
            Grec_K6.undef9 = ir.ReadInt16
            '40+18=58
            Grec_K6.TestCnt = ir.ReadInt16
            '60
            For fo As Integer = 0 To 9
                ' Funct(0) to Funct(9) come from offsets 60 to 79; K6_Upgrade uses them as
                ' per-procedure test counts.
                Grec_K6.Funct(fo) = ir.ReadInt16
            Next
            '60+20=80
            fs = CShort(Grec_K6.Proc_No - 1)

            ' fs turns the 1-based Proc_No into a 0-based procedure index: Proc_No 3 gives 2,
            ' Proc_No 0 gives -1 and is raised to 0, and Proc_No 12 gives 11 and is set to 1.
            If fs < 0 Then fs = 0
            If fs > 9 Then fs = 1

        Catch E As Exception
            ' FailNo takes the caught error's number from Err, which stops the readers that
            ' follow.
            FailNo = Err.Number
            MsgBox(xInfo(561) & vbCrLf & vbCrLf & E.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "K6_Global")
        End Try
    End Sub

    Sub K6_Procedures()
        If FailNo <> 0 Then Exit Sub

        Try
            For fo As Integer = 0 To 9
                ' Procedure fo occupies 200 bytes from 100 + 200 × fo, so procedure 9 starts at
                ' 1900 and ends at 2099, just before the embedded curve set at 2100.
                Dim fpos As Integer = 100 + fo * 200

                ' The 50 shorts fill fpos to fpos + 99 in the declaration order of
                ' F6_Record_Short; reordering either side shifts every later field.
                ifs.Position = fpos
                Fshort_K6(fo).TestAct = ir.ReadInt16
                Fshort_K6(fo).SerieAct = ir.ReadInt16
                Fshort_K6(fo).Proc_act = ir.ReadInt16
                Fshort_K6(fo).CPointer = ir.ReadInt16
                Fshort_K6(fo).Resolution = ir.ReadInt16
                Fshort_K6(fo).Calculation = ir.ReadInt16
                Fshort_K6(fo).tvSet = ir.ReadInt16
                Fshort_K6(fo).IEmantissa = ir.ReadInt16
                Fshort_K6(fo).IEexponent = ir.ReadInt16
                Fshort_K6(fo).IgnSource = ir.ReadInt16

                Fshort_K6(fo).XPar = ir.ReadInt16
                Fshort_K6(fo).Conc = ir.ReadInt16
                Fshort_K6(fo).ConcType = ir.ReadInt16
                Fshort_K6(fo).XParMax = ir.ReadInt16
                Fshort_K6(fo).XParType = ir.ReadInt16
                Fshort_K6(fo).Evaluation = ir.ReadInt16
                Fshort_K6(fo).cFilter = ir.ReadInt16
                Fshort_K6(fo).Pu = ir.ReadInt16
                Fshort_K6(fo).Tu = ir.ReadInt16
                Fshort_K6(fo).modified = ir.ReadInt16
                'fpos+60
                Fshort_K6(fo).Pex = ir.ReadInt16
                Fshort_K6(fo).Pm = ir.ReadInt16
                Fshort_K6(fo).dPdt = ir.ReadInt16
                Fshort_K6(fo).Pd = ir.ReadInt16
                Fshort_K6(fo).td = ir.ReadInt16
                Fshort_K6(fo).tvEff = ir.ReadInt16
                Fshort_K6(fo).t1 = ir.ReadInt16
                Fshort_K6(fo).t2 = ir.ReadInt16
                Fshort_K6(fo).Pi = ir.ReadInt16
                Fshort_K6(fo).Kmax = ir.ReadInt16
                'fpos+80=180
                Fshort_K6(fo).PexFlag = ir.ReadInt16
                Fshort_K6(fo).PmFlag = ir.ReadInt16
                Fshort_K6(fo).dPdtFlag = ir.ReadInt16
                Fshort_K6(fo).PdFlag = ir.ReadInt16
                Fshort_K6(fo).tdFlag = ir.ReadInt16
                Fshort_K6(fo).tvEffFlag = ir.ReadInt16
                Fshort_K6(fo).t1Flag = ir.ReadInt16
                Fshort_K6(fo).t2Flag = ir.ReadInt16
                Fshort_K6(fo).PiFlag = ir.ReadInt16
                Fshort_K6(fo).IEFlag = ir.ReadInt16
                Fshort_K6(fo).Interpolation = ir.ReadInt16
                Fshort_K6(fo).Pic1_X = ir.ReadInt16
                Fshort_K6(fo).Pic1_Y = ir.ReadInt16
                Fshort_K6(fo).Pic2_X = ir.ReadInt16
                Fshort_K6(fo).Pic2_Y = ir.ReadInt16
                Fshort_K6(fo).Pic3_X = ir.ReadInt16
                Fshort_K6(fo).Pic3_Y = ir.ReadInt16
                Fshort_K6(fo).SCol = ir.ReadInt16
                Fshort_K6(fo).MCol = ir.ReadInt16
                Fshort_K6(fo).XCol = ir.ReadInt16
                'fpos+96=196-199
                '---------------------------
                Fstring_K6(fo).Name = Read_String(20)
                ' Name was read from fpos + 100 straight after the shorts; each seek below pins
                ' the next string to its fixed offset.
                ifs.Position = fpos + 120

                Fstring_K6(fo).Info = Read_String(40)
                ifs.Position = fpos + 160

                Fstring_K6(fo).XParName = Read_String(20)
                ifs.Position = fpos + 180

                ' tested_by spans fpos + 180 to fpos + 199, the end of the block.
                Fstring_K6(fo).tested_by = Read_String(20)
                '---------------------------
            Next
        Catch E As Exception
            ' A failure ends the loop, so later procedures keep their previous values.
            FailNo = Err.Number
            MsgBox(xInfo(561) & vbCrLf & vbCrLf & E.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "K6_Procedures")
        End Try
    End Sub

    Sub K6_Curve_Read(ByVal K_file As Boolean, ByVal cno As Integer)
        Dim tno As Integer
        Dim c_test_nr As Short
        Dim c_proc_nr As Short

        Dim test_part_2 As String
        Dim cformat As Integer

        ' Slot cno is cleared before the FailNo check, so even a skipped read leaves no test
        ' number there; the data below is stored under the test number read from the file, which
        ' may be a different slot.
        ResB_K6(cno).TestNo = 0

        If FailNo <> 0 Then Exit Sub

        Try
            ' K_file selects the set embedded in the main file at 2100, which is read only when
            ' the header's TestNo is positive; otherwise set cno of the curve file starts at (cno
            ' - 1) × 2400, so set 3 starts at 4800.
            If K_file Then
                cformat = 2100
                If Grec_K6.TestNo > 0 Then
                    tno = Grec_K6.TestNo
                Else
                    Exit Sub
                End If
            Else
                cformat = (cno - 1) * 2400
            End If

            '-------------------------------------
            ifs.Position = cformat
            c_test_nr = ir.ReadInt16
            ' A test number of 0 marks an empty set and leaves every array untouched.
            If c_test_nr = 0 Then Exit Sub

            ' Every array below is indexed by this number, so a negative value or one above 100
            ' raises an index error that the Catch turns into FailNo.
            tno = c_test_nr

            ResB_K6(tno).TestNo = c_test_nr
            ResB_K6(tno).SerieNo = ir.ReadInt16
            ResB_K6(tno).Proc_No = ir.ReadInt16
            ResB_K6(tno).CPointer = ir.ReadInt16
            ResB_K6(tno).Resolution = ir.ReadInt16
            ResB_K6(tno).Calculation = ir.ReadInt16
            ResB_K6(tno).tvSet = ir.ReadInt16
            ResB_K6(tno).IEmantissa = ir.ReadInt16
            ResB_K6(tno).IEexponent = ir.ReadInt16

            ResB_K6(tno).IgnSource = ir.ReadInt16
            ResB_K6(tno).XPar = ir.ReadInt16
            ResB_K6(tno).Conc = ir.ReadInt16
            ResB_K6(tno).ConcType = ir.ReadInt16
            ResB_K6(tno).XParMax = ir.ReadInt16
            ResB_K6(tno).XParType = ir.ReadInt16

            ResB_K6(tno).Evaluation = ir.ReadInt16
            ResB_K6(tno).cFilter = ir.ReadInt16
            ResB_K6(tno).Pu = ir.ReadInt16
            ResB_K6(tno).Tu = ir.ReadInt16
            ResB_K6(tno).modified = ir.ReadInt16
            '-----------Test Read---
            ResB_K6(tno).Pex = ir.ReadInt16
            ResB_K6(tno).Pm = ir.ReadInt16
            ResB_K6(tno).dPdt = ir.ReadInt16
            ResB_K6(tno).Pd = ir.ReadInt16
            ResB_K6(tno).td = ir.ReadInt16
            ResB_K6(tno).tvEff = ir.ReadInt16
            ResB_K6(tno).t1 = ir.ReadInt16
            ResB_K6(tno).t2 = ir.ReadInt16
            ResB_K6(tno).tp = ir.ReadInt16
            ResB_K6(tno).tz = ir.ReadInt16

            ResB_K6(tno).Pa = ir.ReadInt16
            ResB_K6(tno).Pz = ir.ReadInt16
            ResB_K6(tno).wpy = ir.ReadInt16
            ResB_K6(tno).wpx = ir.ReadInt16
            ResB_K6(tno).undef35 = ir.ReadInt16
            ResB_K6(tno).undef36 = ir.ReadInt16
            ResB_K6(tno).undef37 = ir.ReadInt16
            ResB_K6(tno).undef38 = ir.ReadInt16
            ResB_K6(tno).Pi = ir.ReadInt16
            ResB_K6(tno).undef40 = ir.ReadInt16

            ResB_K6(tno).PexFlag = ir.ReadInt16
            ResB_K6(tno).PmFlag = ir.ReadInt16
            ResB_K6(tno).dPdtFlag = ir.ReadInt16
            ResB_K6(tno).PdFlag = ir.ReadInt16
            ResB_K6(tno).tdFlag = ir.ReadInt16
            ResB_K6(tno).tvEffFlag = ir.ReadInt16
            ResB_K6(tno).t1Flag = ir.ReadInt16
            ResB_K6(tno).t2Flag = ir.ReadInt16
            ResB_K6(tno).PiFlag = ir.ReadInt16
            ResB_K6(tno).IEFlag = ir.ReadInt16

            '----------------------------------------
            ifs.Position = cformat + 100

            ' The 50 shorts above end exactly at cformat + 100; the seek before this line keeps
            ' ResI_K6 aligned to its fixed offset.
            ResI_K6(tno).cA_Pex = ir.ReadInt16
            ResI_K6(tno).cA_Pm = ir.ReadInt16
            ResI_K6(tno).cA_dPdt = ir.ReadInt16
            ResI_K6(tno).cA_Pd = ir.ReadInt16
            ResI_K6(tno).cA_td = ir.ReadInt16
            ResI_K6(tno).cA_tvEff = ir.ReadInt16
            ResI_K6(tno).cA_t1 = ir.ReadInt16
            ResI_K6(tno).cA_t2 = ir.ReadInt16
            ResI_K6(tno).cA_tp = ir.ReadInt16
            ResI_K6(tno).cA_tz = ir.ReadInt16

            ResI_K6(tno).cA_Pa = ir.ReadInt16
            ResI_K6(tno).cA_Pz = ir.ReadInt16
            ResI_K6(tno).cA_Pi = ir.ReadInt16
            ResI_K6(tno).cA_undef64 = ir.ReadInt16
            ResI_K6(tno).cA_dPdta = ir.ReadInt16
            ResI_K6(tno).cA_wpya = ir.ReadInt16
            ResI_K6(tno).cA_wpxa = ir.ReadInt16
            ResI_K6(tno).cA_dPdtb = ir.ReadInt16
            ResI_K6(tno).cA_wpyb = ir.ReadInt16
            ResI_K6(tno).cA_wpxb = ir.ReadInt16

            ResI_K6(tno).cB_Pex = ir.ReadInt16
            ResI_K6(tno).cB_Pm = ir.ReadInt16
            ResI_K6(tno).cB_dPdt = ir.ReadInt16
            ResI_K6(tno).cB_Pd = ir.ReadInt16
            ResI_K6(tno).cB_td = ir.ReadInt16
            ResI_K6(tno).cB_tvEff = ir.ReadInt16
            ResI_K6(tno).cB_t1 = ir.ReadInt16
            ResI_K6(tno).cB_t2 = ir.ReadInt16
            ResI_K6(tno).cB_tp = ir.ReadInt16
            ResI_K6(tno).cB_tz = ir.ReadInt16

            ResI_K6(tno).cB_Pa = ir.ReadInt16
            ResI_K6(tno).cB_Pz = ir.ReadInt16
            ResI_K6(tno).cB_Pi = ir.ReadInt16
            ResI_K6(tno).cB_undef64 = ir.ReadInt16
            ResI_K6(tno).cB_dPdta = ir.ReadInt16
            ResI_K6(tno).cB_wpya = ir.ReadInt16
            ResI_K6(tno).cB_wpxa = ir.ReadInt16
            ResI_K6(tno).cB_dPdtb = ir.ReadInt16
            ResI_K6(tno).cB_wpyb = ir.ReadInt16
            ResI_K6(tno).cB_wpxb = ir.ReadInt16

            ResI_K6(tno).O_Ymin = ir.ReadInt16
            ResI_K6(tno).O_Ymax = ir.ReadInt16
            ResI_K6(tno).O_Xmin = ir.ReadInt16
            ResI_K6(tno).O_Xmax = ir.ReadInt16
            ResI_K6(tno).P_Ymin = ir.ReadInt16
            ResI_K6(tno).P_Ymax = ir.ReadInt16
            ResI_K6(tno).P_Xmin = ir.ReadInt16
            ResI_K6(tno).P_Xmax = ir.ReadInt16
            ResI_K6(tno).undef99 = ir.ReadInt16
            ResI_K6(tno).Revision = ir.ReadInt16

            '----------------------------------------
            ifs.Position = cformat + 200
            ' Two 100-character text blocks, at +200 and +300, fill CRec_K6(0) and CRec_K6(1).
            CRec_K6(0, tno) = Read_String(100)

            test_part_2 = Mid(CRec_K6(0, tno), 61, 20)
            ifs.Position = cformat + 300
            CRec_K6(1, tno) = Read_String(100)

            '----------------------------------------
            ifs.Position = cformat + 400
            ' Channel A holds 500 shorts from +400 to +1399 and channel B from +1400 to +2399;
            ' together with the 400 header bytes this gives the 2400-byte set size that
            ' K6_File_Read divides by.
            For co As Integer = 1 To 500
                PRec_K6(0, tno, co).pressure = ir.ReadInt16
            Next

            ifs.Position = cformat + 1400

            For co As Integer = 1 To 500
                PRec_K6(1, tno, co).pressure = ir.ReadInt16
            Next

            ' --------------------------------------
            If ResI_K6(tno).Revision <> 1 Then
                ' A Revision other than 1 keeps the loaded values but zeroes TestNo, marking the
                ' set as not valid.
                ResB_K6(tno).TestNo = 0
            End If
            If K_file Then c_proc_nr = ResB_K6(tno).TestNo
            ' An XParType below 2 is replaced by type 2 with XParMax 21, the same defaulting that
            ' K6_Test_Read applies to table entries.
            If ResB_K6(tno).XParType < 2 Then
                ResB_K6(tno).XParType = 2
                ResB_K6(tno).XParMax = 21
                test_part_2 = "  O2    %    "
            End If
            If c_test_nr > 0 Then
                ' CPointer is set to the set's own test number, replacing the value read from the
                ' file.
                ResB_K6(tno).CPointer = c_test_nr
            End If

        Catch E As Exception
            ' An error here, including a short read near the end of the file, sets FailNo, so
            ' later sets in the K6_File_Read loop and K6_AllTests_Read are skipped.
            FailNo = Err.Number
            MsgBox(xInfo(561) & vbCrLf & vbCrLf & E.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "K6_Curve")
        End Try
    End Sub

    Sub K6_AllTests_Read()
        Dim test_set As Integer
        Dim test_no As Integer

        If FailNo <> 0 Then Exit Sub

        ' All 100 table slots and Bindex entries are cleared before reading, so a file with fewer
        ' tests leaves the rest at zero.
        For test_no = 1 To 100
            Test_K6(test_no).TestNo = 0
            Test_K6(test_no).Proc_No = 0
            Bindex(test_no) = 0
        Next

        test_no = 1

        ' A zero or negative TestCnt leaves the table empty.
        If Grec_K6.TestCnt <= 0 Then Exit Sub

        ' Set i of the file goes to Test_K6(i), since test_no advances in step with test_set;
        ' K6_Test_Read skips sets that lie past the end of the file without error, and with the
        ' 14500-byte cap that covers every set beyond 100.
        For test_set = 1 To CInt(Grec_K6.TestCnt)
            '----------------------
            K6_Test_Read(test_set, test_no)
            '----------------------
            If FailNo > 0 Then Exit Sub

            test_no = test_no + 1
        Next
    End Sub

    Sub K6_Test_Read(ByVal set_index As Integer, ByVal test_index As Integer)
        Dim fpos As Integer

        If FailNo <> 0 Then Exit Sub

        Try
            ' Test record set_index starts at 4500 + 100 × (set_index - 1), right after the
            ' embedded curve set that ends at 4499, so set 1 is at 4500 and set 100 at 14400.
            fpos = 4500 + 100 * (set_index - 1)
            ' A record that would not fit in the file is skipped silently, leaving its slot as
            ' K6_AllTests_Read cleared it.
            If fpos > (ifs.Length - 100) Then Exit Sub
            '-------------------------------------
            ifs.Position = fpos
            ' Forty shorts in T6_Record order fill 80 bytes, and the comment below fills the last
            ' 20 bytes of the 100-byte record.
            Test_K6(test_index).TestNo = ir.ReadInt16
            Test_K6(test_index).SerieNo = ir.ReadInt16
            Test_K6(test_index).Proc_No = ir.ReadInt16
            Test_K6(test_index).CPointer = ir.ReadInt16
            Test_K6(test_index).Resolution = ir.ReadInt16
            Test_K6(test_index).Calculation = ir.ReadInt16
            Test_K6(test_index).tvSet = ir.ReadInt16
            Test_K6(test_index).IEmantissa = ir.ReadInt16
            Test_K6(test_index).IEexponent = ir.ReadInt16

            Test_K6(test_index).IgnSource = ir.ReadInt16
            Test_K6(test_index).XPar = ir.ReadInt16
            Test_K6(test_index).Conc = ir.ReadInt16
            Test_K6(test_index).ConcType = ir.ReadInt16
            Test_K6(test_index).XParMax = ir.ReadInt16
            Test_K6(test_index).XParType = ir.ReadInt16

            Test_K6(test_index).Evaluation = ir.ReadInt16
            Test_K6(test_index).cFilter = ir.ReadInt16
            Test_K6(test_index).Pu = ir.ReadInt16
            Test_K6(test_index).Tu = ir.ReadInt16
            Test_K6(test_index).modified = ir.ReadInt16
            '-----------Test Read---
            Test_K6(test_index).Pex = ir.ReadInt16
            Test_K6(test_index).Pm = ir.ReadInt16
            Test_K6(test_index).dPdt = ir.ReadInt16
            Test_K6(test_index).Pd = ir.ReadInt16
            Test_K6(test_index).td = ir.ReadInt16
            Test_K6(test_index).tvEff = ir.ReadInt16
            Test_K6(test_index).t1 = ir.ReadInt16
            Test_K6(test_index).t2 = ir.ReadInt16
            Test_K6(test_index).Pi = ir.ReadInt16
            Test_K6(test_index).Kmax = ir.ReadInt16

            Test_K6(test_index).PexFlag = ir.ReadInt16
            Test_K6(test_index).PmFlag = ir.ReadInt16
            Test_K6(test_index).dPdtFlag = ir.ReadInt16
            Test_K6(test_index).PdFlag = ir.ReadInt16
            Test_K6(test_index).tdFlag = ir.ReadInt16
            Test_K6(test_index).tvEffFlag = ir.ReadInt16
            Test_K6(test_index).t1Flag = ir.ReadInt16
            Test_K6(test_index).t2Flag = ir.ReadInt16
            Test_K6(test_index).PiFlag = ir.ReadInt16
            Test_K6(test_index).IEFlag = ir.ReadInt16

            Test_K6(test_index).Comment = Read_String(20)

            ' Types 0 and 1 are raised to type 2 with a maximum of 21, matching K6_Curve_Read.
            If Test_K6(test_index).XParType < 2 Then
                Test_K6(test_index).XParType = 2
                Test_K6(test_index).XParMax = 21
            End If
            '-------------------------------------
        Catch E As Exception
            FailNo = Err.Number
            MsgBox(xInfo(561) & vbCrLf & vbCrLf & E.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "K6_Test")
        End Try
    End Sub

    Sub K6_Upgrade(ByVal myPathFile As String)
        Dim k_filename As String
        Dim tno As Integer
        Dim cno As Integer

        ' Only the file name, without its folder, is used for the date and for the two Kinfo title
        ' entries.
        k_filename = Path.GetFileName(myPathFile)

        ' The loaded data is marked as an unmodified, unsaved upgrade at version 6000; it starts
        ' locked and with audit off.
        Kglobal.FileVersion = 6000
        Kglobal.is_upgrade = True
        Kglobal.init_date = K6_Date(k_filename)
        Kglobal.saved_as = False
        Kglobal.modified = False
        Kglobal.locked = True

        Kglobal.with_audit = False
        Kglobal.last_audit = 0

        ' MELLALIO_rights is the only condition that unlocks the file at this point.
        If MELLALIO_rights Then
            Kglobal.locked = False
        End If

        '------------------------
        Kequipm.Sensor = Grec_K6.Sensor
        Kequipm.Vessel_type = Grec_K6.Vessel

        '------------------------
        Kglobal.TestCnt = Grec_K6.TestCnt

        ' Proc_No 4 gives index 3, while Proc_No 0 (index -1) and Proc_No 11 (index 10) both fall
        ' back to 1.
        fs = CShort(Grec_K6.Proc_No - 1)
        If fs < 0 Then fs = 1
        If fs > 9 Then fs = 1
        Kglobal.Proc_act = fs

        '------------------------
        Kproduct = Grec_K6.ProdName

        Kinfo(1) = k_filename
        Kinfo(2) = k_filename

        ' Plant text joins the non-blank tested_by fields of procedures 0 to 4 with no separator;
        ' Read_String already trimmed them, so AB and CD become ABCD.
        oldfile_Plant = ""

        If Fstring_K6(0).tested_by.Trim.Length > 0 Then
            oldfile_Plant += Fstring_K6(0).tested_by
        End If
        If Fstring_K6(1).tested_by.Trim.Length > 0 Then
            oldfile_Plant += Fstring_K6(1).tested_by
        End If
        If Fstring_K6(2).tested_by.Trim.Length > 0 Then
            oldfile_Plant += Fstring_K6(2).tested_by
        End If
        If Fstring_K6(3).tested_by.Trim.Length > 0 Then
            oldfile_Plant += Fstring_K6(3).tested_by
        End If
        If Fstring_K6(4).tested_by.Trim.Length > 0 Then
            oldfile_Plant += Fstring_K6(4).tested_by
        End If
        Kinfo(3) = oldfile_Plant

        ' This must follow the rights check, because it can lock again a file that MELLALIO_rights
        ' unlocked. That happens when the file's vessel type differs from Vessel_type and
        ' simulated is off. Kequipm.Vessel_type must already be set from the header at this point.
        If Not Kglobal.locked And Kequipm.Vessel_type <> Vessel_type Then
            'vessel set, user set, comming from Explorer (not direct)
            'if vessel_type is missing (e.g. K9 1 ?) or not defined by user
            'then file should not open as it is not sure to be REAL (not simulated type)
            If Not simulated Then
                Kglobal.locked = True
            End If
        End If
        '------------------------
        oldfile_Site = ""

        ' Site text is built the same way from procedures 5 to 9.
        If Fstring_K6(5).tested_by.Trim.Length > 0 Then
            oldfile_Site += Fstring_K6(5).tested_by
        End If
        If Fstring_K6(6).tested_by.Trim.Length > 0 Then
            oldfile_Site += Fstring_K6(6).tested_by
        End If
        If Fstring_K6(7).tested_by.Trim.Length > 0 Then
            oldfile_Site += Fstring_K6(7).tested_by
        End If
        If Fstring_K6(8).tested_by.Trim.Length > 0 Then
            oldfile_Site += Fstring_K6(8).tested_by
        End If
        If Fstring_K6(9).tested_by.Trim.Length > 0 Then
            oldfile_Site += Fstring_K6(9).tested_by
        End If
        Kinfo(4) = oldfile_Site

        ' Kinfo 5 to 9 take the Info texts of procedures 2, 0, 1, 4 and 3, in that order.
        Kinfo(5) = Fstring_K6(2).Info
        Kinfo(6) = Fstring_K6(0).Info
        Kinfo(7) = Fstring_K6(1).Info
        Kinfo(8) = Fstring_K6(4).Info
        Kinfo(9) = Fstring_K6(3).Info
        '------------------------
        Dim comment_lines As String = ""
        Dim kl As Integer

        ' The non-blank Info texts of procedures 5 to 9 become comment lines, each ended by CR LF,
        ' and are passed to Comment_to_Kinfo as one string.
        If Fstring_K6(5).Info.Trim.Length > 0 Then
            comment_lines += Fstring_K6(5).Info & vbCrLf
        End If
        If Fstring_K6(6).Info.Trim.Length > 0 Then
            comment_lines += Fstring_K6(6).Info & vbCrLf
        End If
        If Fstring_K6(7).Info.Trim.Length > 0 Then
            comment_lines += Fstring_K6(7).Info & vbCrLf
        End If
        If Fstring_K6(8).Info.Trim.Length > 0 Then
            comment_lines += Fstring_K6(8).Info & vbCrLf
        End If
        If Fstring_K6(9).Info.Trim.Length > 0 Then
            comment_lines += Fstring_K6(9).Info & vbCrLf
        End If
        Comment_to_Kinfo(comment_lines)

        '------------------------
        Procedures_Default()

        ' Every Kproc field set in this loop is assigned after Procedures_Default, so it replaces
        ' whatever that call put there.
        For kl = 0 To 9
            comment_lines = Fstring_K6(kl).Name.ToUpper
            ' The tests run in this order and the first match wins: a name containing both TEST
            ' and GAS is Unknown, HYBRID GAS is Gas because GAS is checked before HYBRID, and a
            ' name matching nothing counts as Indices.
            If comment_lines.Contains("TEST") Or comment_lines.Contains("CHECK") Then
                Kproc(kl).Ptype = ProcType.Unknown
            ElseIf comment_lines.Contains("INDICES") Or comment_lines.Contains("KENNZ") Then
                Kproc(kl).Ptype = ProcType.Indices
            ElseIf comment_lines.Contains("GAS") Then
                Kproc(kl).Ptype = ProcType.Gas
            ElseIf comment_lines.Contains("HYBRID") Then
                Kproc(kl).Ptype = ProcType.Hybrid
            ElseIf comment_lines.Contains("EXPLOSIBILITY") Then
                Kproc(kl).Ptype = ProcType.EX
            ElseIf comment_lines.Contains("EXPLOSIONSFÄHIG") Then
                Kproc(kl).Ptype = ProcType.EX
            ElseIf comment_lines.Contains("MIE") And comment_lines.Contains("DETERM") Then
                Kproc(kl).Ptype = ProcType.EX_M
            ElseIf comment_lines.Contains("MZE") And comment_lines.Contains("BESTIM") Then
                Kproc(kl).Ptype = ProcType.EX_M
            ElseIf comment_lines.Contains("MIE") And comment_lines.Contains("ESTIM") Then
                Kproc(kl).Ptype = ProcType.EX_M
            ElseIf comment_lines.Contains("MZE") And comment_lines.Contains("ABSCH") Then
                Kproc(kl).Ptype = ProcType.EX_M
            ElseIf comment_lines.Contains("MIE") And comment_lines.Contains("EXTRA") Then
                Kproc(kl).Ptype = ProcType.EX_M
            ElseIf comment_lines.Contains("MZE") And comment_lines.Contains("EXTRA") Then
                Kproc(kl).Ptype = ProcType.EX_M
            ElseIf comment_lines.Contains("LOC") Then
                Kproc(kl).Ptype = ProcType.EX_L
            ElseIf comment_lines.Contains("SGK") Then
                Kproc(kl).Ptype = ProcType.EX_L
            ElseIf comment_lines.Contains("LEL") Then
                Kproc(kl).Ptype = ProcType.EX_D
            ElseIf comment_lines.Contains("UEG") Then
                Kproc(kl).Ptype = ProcType.EX_D
            Else
                Kproc(kl).Ptype = ProcType.Indices
                'we may still check X-Parameter, but that should not make any difference
            End If

            ' All display flags are reset first, so Unknown and EX_M end with none set.
            Kproc(kl).show_Pmax = False
            Kproc(kl).show_dPdt = False
            Kproc(kl).show_Kmax = False
            Kproc(kl).show_LEL = False
            Kproc(kl).show_LOC = False
            Kproc(kl).show_t1min = False

            Select Case Kproc(kl).Ptype
                Case ProcType.Indices
                    Kproc(kl).show_Pmax = True
                    Kproc(kl).show_dPdt = True
                    Kproc(kl).show_Kmax = True
                    Kproc(kl).show_t1min = True
                Case ProcType.Hybrid, ProcType.Gas, ProcType.EX
                    Kproc(kl).show_Pmax = True
                    Kproc(kl).show_dPdt = True
                    Kproc(kl).show_Kmax = True
                Case ProcType.EX_D
                    Kproc(kl).show_LEL = True
                Case ProcType.EX_L ' software showed LOC, but did not print it out!
                    Kproc(kl).show_LOC = True
            End Select
            '------------------------
            If Kequipm.Vessel_type = VesselType.Standard_1l Then
                'not supported in K6 anyway, so initialisation to 2000 should not be necessary
                Select Case Get_IE_old(Fshort_K6(kl).IEmantissa, Fshort_K6(kl).IEexponent)
                    ' Only for Standard_1l do the two values depend on the Get_IE_old result:
                    ' below 100 gives 0.1 and 0.1, 100 to 2000 gives 0.5 and 0.2, and above 2000
                    ' gives 2.0 and 0.4; for example, 1000 gives 0.5 and 0.2.
                    Case Is < 100
                        Kproc(kl).Pex_NI = 0.1
                        Kproc(kl).Pm_NI = 0.1
                    Case Is <= 2000
                        Kproc(kl).Pex_NI = 0.5
                        Kproc(kl).Pm_NI = 0.2
                    Case Else
                        Kproc(kl).Pex_NI = 2.0
                        Kproc(kl).Pm_NI = 0.4
                End Select
            Else
                ' Every other vessel type gets 0.3 for both.
                Kproc(kl).Pex_NI = 0.3
                Kproc(kl).Pm_NI = 0.3
            End If
            '------------------------

            Kproc(kl).TestCnt = Grec_K6.Funct(kl)

            ' TestCnt above comes from the header's Funct entry for this procedure; the fields
            ' below copy the procedure block without scaling.
            Kproc(kl).TestAct = Fshort_K6(kl).TestAct
            Kproc(kl).SerieAct = Fshort_K6(kl).SerieAct

            Kproc(kl).tvSet = Fshort_K6(kl).tvSet
            Kproc(kl).IE = Get_IE_old(Fshort_K6(kl).IEmantissa, Fshort_K6(kl).IEexponent)
            Kproc(kl).IgnSource = Fshort_K6(kl).IgnSource

            Kproc(kl).XPar = Fshort_K6(kl).XPar
            Kproc(kl).Conc = Fshort_K6(kl).Conc
            Kproc(kl).ConcType = Fshort_K6(kl).ConcType
            Kproc(kl).XParMax = Fshort_K6(kl).XParMax
            Kproc(kl).XParType = Fshort_K6(kl).XParType

            '------------------------
            Kproc(kl).cFilter = Fshort_K6(kl).cFilter
            Kproc(kl).Pu = Fshort_K6(kl).Pu
            Kproc(kl).Tu = Fshort_K6(kl).Tu
            ' modified becomes True when the stored value is 0 and False for any other value;
            ' Ktests follows the same rule.
            Kproc(kl).modified = (Fshort_K6(kl).modified = 0)
            '------------------------
            Kproc(kl).Interpolation = Fshort_K6(kl).Interpolation

            Kproc(kl).Pic1_X = Fshort_K6(kl).Pic1_X
            Kproc(kl).Pic1_Y = Fshort_K6(kl).Pic1_Y
            Kproc(kl).Pic2_X = Fshort_K6(kl).Pic2_X
            Kproc(kl).Pic2_Y = Fshort_K6(kl).Pic2_Y

            ' Stored colours are QBColor indices, each converted to a system colour and then to an
            ' ARGB integer. QBColor accepts only 0 to 15, and since this sub has no handler, an
            ' error here returns to K6_File_Read, which then reports False.
            Kproc(kl).SCol = ColorTranslator.FromOle(QBColor(Fshort_K6(kl).SCol)).ToArgb
            Kproc(kl).MCol = ColorTranslator.FromOle(QBColor(Fshort_K6(kl).MCol)).ToArgb
            Kproc(kl).XCol = ColorTranslator.FromOle(QBColor(Fshort_K6(kl).XCol)).ToArgb

            Kproc(kl).Name = Fstring_K6(kl).Name

            ' The 20-byte XParName field holds a 5-character name followed by a 5-character unit,
            ' so O2   % gives the name O2 with padding and the unit %.
            Kproc(kl).XParName = Mid(Fstring_K6(kl).XParName, 1, 5)
            Kproc(kl).XParUnit = Mid(Fstring_K6(kl).XParName, 6, 5)
            ' Only EX_L procedures get an inert gas label, from xInfo(316).
            If Kproc(kl).Ptype = ProcType.EX_L Then
                Kproc(kl).Inertgas = xInfo(316)
            Else
                Kproc(kl).Inertgas = ""
            End If
            '------------------------
        Next

        ' Test flags are cleared for all 100 slots and then set only for 1 to TestCnt.
        For tno = 1 To 100
            Ktests(tno).valid = False
            Ktests(tno).with_curve = False
        Next
        If Grec_K6.TestCnt > 0 Then
            For tno = 1 To CInt(Grec_K6.TestCnt)

                Ktests(tno).test_date = Nothing
                Ktests(tno).user_index = 0
                ' A test counts as valid when its table entry has a positive test number.
                Ktests(tno).valid = (Test_K6(tno).TestNo > 0)

                Ktests(tno).SerieNo = Test_K6(tno).SerieNo
                ' Proc_No is stored 1-based and becomes a 0-based procedure index.
                Ktests(tno).Proc_No = CShort(Test_K6(tno).Proc_No - 1)

                ' with_curve starts from the table's curve pointer; the end of the loop can clear
                ' it again when there is no curve file.
                Ktests(tno).with_curve = (Test_K6(tno).CPointer > 0)

                Ktests(tno).Resolution = Test_K6(tno).Resolution
                ' Any positive Calculation counts as True.
                Ktests(tno).Calculation = (Test_K6(tno).Calculation > 0)

                Ktests(tno).tvSet = Test_K6(tno).tvSet
                Ktests(tno).IE = Get_IE_old(Test_K6(tno).IEmantissa, Test_K6(tno).IEexponent)
                Ktests(tno).IgnSource = Test_K6(tno).IgnSource

                Ktests(tno).ConcType = Test_K6(tno).ConcType

                If Ktests(tno).ConcType = 0 Then
                    Ktests(tno).Conc = Test_K6(tno).Conc
                Else
                    'before file V1_63 mg was recorded instead of g/cbm
                    Ktests(tno).Conc = Test_K6(tno).Conc / 10
                End If

                ' XPar and XParMax are stored in tenths, so 215 becomes 21.5.
                Ktests(tno).XPar = Test_K6(tno).XPar / 10
                Ktests(tno).XParMax = Test_K6(tno).XParMax / 10
                Ktests(tno).XParType = Test_K6(tno).XParType

                Ktests(tno).Evaluation = Test_K6(tno).Evaluation

                Ktests(tno).cFilter = Test_K6(tno).cFilter
                Ktests(tno).Pu = Test_K6(tno).Pu
                Ktests(tno).Tu = Test_K6(tno).Tu
                Ktests(tno).modified = (Test_K6(tno).modified = 0)

                Ktests(tno).comment = Test_K6(tno).Comment

                ' Pex, Pm, Pd and Pi are stored in hundredths, so Pex 845 gives 8.45; dPdt, td,
                ' tvEff, t1 and t2 are copied unscaled.
                Ktests(tno).Pex = Test_K6(tno).Pex / 100
                Ktests(tno).Pm = Test_K6(tno).Pm / 100
                Ktests(tno).dPdt = Test_K6(tno).dPdt
                Ktests(tno).Pd = Test_K6(tno).Pd / 100
                Ktests(tno).td = Test_K6(tno).td
                Ktests(tno).tvEff = Test_K6(tno).tvEff
                Ktests(tno).t1 = Test_K6(tno).t1
                Ktests(tno).t2 = Test_K6(tno).t2

                ' tp, tz, Pa, Pz, wpy and wpx come from the curve header, since the table record
                ' has no such fields; values divided by 5 are in fifths, so tp 60 gives 12.
                ' ResB_K6 is indexed here by table position tno, while K6_Curve_Read stored it
                ' under the set's test number, so the two have to agree.
                Ktests(tno).tp = ResB_K6(tno).tp / 5
                Ktests(tno).tz = ResB_K6(tno).tz / 5
                Ktests(tno).Pa = ResB_K6(tno).Pa / 100
                Ktests(tno).Pz = ResB_K6(tno).Pz / 100
                Ktests(tno).wpy = ResB_K6(tno).wpy / 100
                Ktests(tno).wpx = ResB_K6(tno).wpx / 5

                Ktests(tno).Pi = Test_K6(tno).Pi / 100

                Ktests(tno).PexFlag = Test_K6(tno).PexFlag
                Ktests(tno).PmFlag = Test_K6(tno).PmFlag
                Ktests(tno).dPdtFlag = Test_K6(tno).dPdtFlag
                Ktests(tno).PdFlag = Test_K6(tno).PdFlag
                Ktests(tno).tdFlag = Test_K6(tno).tdFlag
                Ktests(tno).tvEffFlag = Test_K6(tno).tvEffFlag
                Ktests(tno).t1Flag = Test_K6(tno).t1Flag
                Ktests(tno).t2Flag = Test_K6(tno).t2Flag
                Ktests(tno).PiFlag = Test_K6(tno).PiFlag
                Ktests(tno).IEFlag = Test_K6(tno).IEFlag

                ' Curve evaluation values follow one pattern: fields divided by 100 are in
                ' hundredths, those divided by 5 are in fifths, and the dPdt values are copied
                ' unscaled; for example, cA_td 25 gives 5.
                Ktests(tno).cA_Pex = ResI_K6(tno).cA_Pex / 100
                Ktests(tno).cA_Pm = ResI_K6(tno).cA_Pm / 100
                Ktests(tno).cA_dPdt = ResI_K6(tno).cA_dPdt
                Ktests(tno).cA_Pd = ResI_K6(tno).cA_Pd / 100
                Ktests(tno).cA_td = ResI_K6(tno).cA_td / 5
                Ktests(tno).cA_tvEff = ResI_K6(tno).cA_tvEff / 5
                Ktests(tno).cA_t1 = ResI_K6(tno).cA_t1 / 5
                Ktests(tno).cA_t2 = ResI_K6(tno).cA_t2 / 5
                Ktests(tno).cA_tp = ResI_K6(tno).cA_tp / 5
                Ktests(tno).cA_tz = ResI_K6(tno).cA_tz / 5
                Ktests(tno).cA_Pa = ResI_K6(tno).cA_Pa / 100
                Ktests(tno).cA_Pz = ResI_K6(tno).cA_Pz / 100
                Ktests(tno).cA_Pi = ResI_K6(tno).cA_Pi / 100
                Ktests(tno).cA_dPdta = ResI_K6(tno).cA_dPdta
                Ktests(tno).cA_wpya = ResI_K6(tno).cA_wpya / 100
                Ktests(tno).cA_wpxa = ResI_K6(tno).cA_wpxa / 5
                Ktests(tno).cA_dPdtb = ResI_K6(tno).cA_dPdtb
                Ktests(tno).cA_wpyb = ResI_K6(tno).cA_wpyb / 100
                Ktests(tno).cA_wpxb = ResI_K6(tno).cA_wpxb / 5

                Ktests(tno).cB_Pex = ResI_K6(tno).cB_Pex / 100
                Ktests(tno).cB_Pm = ResI_K6(tno).cB_Pm / 100
                Ktests(tno).cB_dPdt = ResI_K6(tno).cB_dPdt
                Ktests(tno).cB_Pd = ResI_K6(tno).cB_Pd / 100
                Ktests(tno).cB_td = ResI_K6(tno).cB_td / 5
                Ktests(tno).cB_tvEff = ResI_K6(tno).cB_tvEff / 5
                Ktests(tno).cB_t1 = ResI_K6(tno).cB_t1 / 5
                Ktests(tno).cB_t2 = ResI_K6(tno).cB_t2 / 5
                Ktests(tno).cB_tp = ResI_K6(tno).cB_tp / 5
                Ktests(tno).cB_tz = ResI_K6(tno).cB_tz / 5
                Ktests(tno).cB_Pa = ResI_K6(tno).cB_Pa / 100
                Ktests(tno).cB_Pz = ResI_K6(tno).cB_Pz / 100
                Ktests(tno).cB_Pi = ResI_K6(tno).cB_Pi / 100
                Ktests(tno).cB_dPdta = ResI_K6(tno).cB_dPdta
                Ktests(tno).cB_wpya = ResI_K6(tno).cB_wpya / 100
                Ktests(tno).cB_wpxa = ResI_K6(tno).cB_wpxa / 5
                Ktests(tno).cB_dPdtb = ResI_K6(tno).cB_dPdtb
                Ktests(tno).cB_wpyb = ResI_K6(tno).cB_wpyb / 100
                Ktests(tno).cB_wpxb = ResI_K6(tno).cB_wpxb / 5

                ' Axis limits use the same scales: Y values in hundredths, X values in fifths.
                Ktests(tno).O_Ymin = ResI_K6(tno).O_Ymin / 100
                Ktests(tno).O_Ymax = ResI_K6(tno).O_Ymax / 100
                Ktests(tno).O_Xmin = ResI_K6(tno).O_Xmin / 5
                Ktests(tno).O_Xmax = ResI_K6(tno).O_Xmax / 5
                Ktests(tno).P_Ymin = ResI_K6(tno).P_Ymin / 100
                Ktests(tno).P_Ymax = ResI_K6(tno).P_Ymax / 100
                Ktests(tno).P_Xmin = ResI_K6(tno).P_Xmin / 5
                Ktests(tno).P_Xmax = ResI_K6(tno).P_Xmax / 5

                ' Samples 1 to 500 of both channels are copied unscaled.
                For cno = 1 To 500
                    Ktests(tno).pressure_A(cno) = PRec_K6(0, tno, cno).pressure
                    Ktests(tno).pressure_B(cno) = PRec_K6(1, tno, cno).pressure
                Next
                ' Without a curve file only the last table entry can keep with_curve, because only
                ' the set embedded in the main file was loaded; with TestCnt 5, tests 1 to 4 are
                ' cleared and test 5 keeps its pointer-based value.
                If Not K6_with_curve Then
                    If tno < Grec_K6.TestCnt Then
                        Ktests(tno).with_curve = False
                    End If
                End If
            Next
        End If

        '------------------------
        Clear_Kusers()

        '------------------------------------------------
    End Sub

    Function K6_Date(ByVal filename As String) As Date
        Dim archiv_date As Date
        Dim ihm As Integer, iye As Integer, ida As Integer
        Dim schreib_datum As Date

        ' The current date and time is the fallback result whenever the name does not yield a
        ' date.
        archiv_date = Now
        K6_Date = archiv_date

        ' The name has to start with K followed by six digits; any other name returns the
        ' fallback.
        If filename.Chars(0) <> "K" Then Exit Function
        If Not Char.IsNumber(filename, 1) Then Exit Function
        If Not Char.IsNumber(filename, 2) Then Exit Function
        If Not Char.IsNumber(filename, 3) Then Exit Function
        If Not Char.IsNumber(filename, 4) Then Exit Function
        If Not Char.IsNumber(filename, 5) Then Exit Function
        If Not Char.IsNumber(filename, 6) Then Exit Function

        ' The digits are read first as YYMMDD, so K991231 gives year 99, month 12 and day 31.
        iye = CInt(filename.Substring(1, 2))
        ihm = CInt(filename.Substring(3, 2))
        ida = CInt(filename.Substring(5, 2))

        ' A day above 31 means the digits are MMDDYY instead, so K123199 gives month 12, day 31
        ' and year 99.
        If ida > 31 Then
            ihm = CInt(filename.Substring(1, 2))
            ida = CInt(filename.Substring(3, 2))
            iye = CInt(filename.Substring(5, 2))
        End If
        ' Two-digit years below 60 fall in the 2000s and the rest in the 1900s, so 05 gives 2005
        ' and 99 gives 1999.
        If iye < 60 Then
            iye = 2000 + iye
        Else
            iye = 1900 + iye
        End If
        ' Out-of-range parts keep the fallback; an accepted date is at midnight, unlike the
        ' fallback.
        If iye >= 1980 And iye <= 2050 And _
            ihm <= 12 And ihm >= 1 And ida <= 31 And ida >= 1 Then
            schreib_datum = New Date(iye, ihm, ida)
            archiv_date = schreib_datum.Date
        End If

        K6_Date = archiv_date
    End Function

    Private Function Read_String(ByVal maxlen As Integer) As String
        Dim chr_loop As Integer
        Dim chr_buf As String = ""
        Dim fstr_buf(maxlen) As Byte
        Read_String = ""

        ' Returns an empty string without reading when FailNo is already set, so the stream
        ' position does not move.
        If FailNo <> 0 Then Exit Function

        Try
            ' ReadBytes returns fewer than maxlen bytes at the end of the stream; the loop then
            ' indexes past them, and the Catch sets FailNo.
            fstr_buf = ir.ReadBytes(maxlen)
            ' Each byte becomes one character through Chr, which uses the system's ANSI code page
            ' for values above 127.
            For chr_loop = 0 To maxlen - 1
                chr_buf = chr_buf & Chr(fstr_buf(chr_loop))
            Next
            ' Trim removes only leading and trailing spaces, so zero bytes stay in the text.
            Read_String = Trim(chr_buf)

        Catch E As Exception
            FailNo = Err.Number
            MsgBox(xInfo(561) & vbCrLf & vbCrLf & E.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Read_String")
        End Try
    End Function
End Module
