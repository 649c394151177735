' Global state and helpers shared across the program: the Update.dat file list, the user table
' with its access-right lookup, text-to-number parsers, number formatting for display, and the
' program's colors, pens and brushes. Update_Read sets update_busy, loads Update.dat through
' Update_Read_File into ldFile and myFile, and falls back to Update_Setup_NewFile and
' Update_Write_File when the file is missing or cannot be read. Rights come from myUser.power,
' which is mapped to a row of AR, and myUser is kept as a copy of one allUser slot. The parsers
' return 0 or the type's default when text does not parse.
Partial Module ALL_GBL

    ''' <summary>
    ''' True for the whole of Update_Read, including the writes it may trigger, and False again at
    ''' its end.
    ''' </summary>
    Public update_busy As Boolean = False

    ''' <summary>
    ''' Update_Read_File returns False for any exception, including a file shorter than its header
    ''' or a truncated record, so a missing or damaged Update.dat is rebuilt from
    ''' Update_Setup_NewFile and written out. The path is myPath plus the file name, so myPath must
    ''' end with a separator.
    ''' </summary>
    Public Sub Update_Read()
        update_busy = True
        If IO.File.Exists(myPath & "Update.dat") Then
            If Not Update_Read_File() Then
                Call Update_Setup_NewFile()
                Call Update_Write_File()
            End If
        Else
            Call Update_Setup_NewFile()
            Call Update_Write_File()
        End If
        update_busy = False
    End Sub

    ''' <summary>
    ''' Reads Update.dat into ldFile, copies the first entries (header count, at most the records
    ''' found) into myFile and returns
    ''' True only when the record loop reached the end of the file. Layout: Int16 count at 0, OA
    ''' date Double at 2, Int16 at 10, string at 12, string at 64, then one 64-byte record per entry
    ''' starting at (ii + 4) * 64, so entry 1 starts at 320.
    ''' </summary>
    Public Function Update_Read_File() As Boolean
        Dim last_read As Short
        Dim myPath_file As String = myPath & "Update.dat"
        Dim fs As IO.FileStream = Nothing
        Dim ii, newFile As Short
        Dim reader As IO.BinaryReader = Nothing
        ' Set by each correction made while loading; a True value makes the function rewrite the
        ' file at its end.
        Dim changed As Boolean = False
        '
        Try
            fs = New IO.FileStream(myPath_file, IO.FileMode.Open, IO.FileAccess.Read)
            reader = New IO.BinaryReader(fs)
            ' Stays False unless the loop reaches its end branch; the Catch sets it back to False
            ' if a later step throws.
            Update_Read_File = False
            ' last_read is the entry count from the header. At most that many entries are copied
            ' into myFile below, and never more than the number of records the loop finds.
            last_read = reader.ReadInt16
            last_update = Date.FromOADate(reader.ReadDouble)
            use_ftp = reader.ReadInt16
            generation = reader.ReadString              'not used now, maybe later for avoiding upload of old kernel
            ' Seeking the FileStream also repositions the BinaryReader, so intranet is read at
            ' offset 64 however long generation was; each record below is located the same way.
            fs.Position = 64
            intranet = reader.ReadString                'intranet for install program
            ii = 1
            Do
                ' A record counts as present when its start lies before the end of the file.
                ' Example: two records whose names are 12 single-byte characters end at 384 + 12 +
                ' 1 + 12 = 409, so the test for ii = 3 (448) fails and last_myFile becomes 2. A
                ' record that starts before the end but is cut short throws at its read, and the
                ' function returns False.
                If (ii + 4) * 64 < fs.Length Then
                    fs.Position = (ii + 4) * 64
                    ' ldFile only reaches index 100, so a file long enough for a 101st record
                    ' raises IndexOutOfRangeException here, which the Catch turns into False.
                    ldFile(ii).ActVer = reader.ReadInt16
                    ldFile(ii).PreVer = reader.ReadInt16
                    ldFile(ii).NewVer = reader.ReadInt16
                    ldFile(ii).Downloaded = reader.ReadInt16
                    ' The name starts 12 bytes into the record, after the four 2-byte version
                    ' fields and four bytes that are skipped.
                    fs.Position = 12 + (ii + 4) * 64
                    ldFile(ii).Filename = reader.ReadString
                    ' Each entry whose name contains myExeName, ignoring case, gets ActVer set to
                    ' 9746; a correction sets changed so that the file is rewritten.
                    If ldFile(ii).Filename.ToUpper.Contains(myExeName.ToUpper) Then
                        If ldFile(ii).ActVer <> 9746 Then ldFile(ii).ActVer = 9746 : changed = True
                    End If
                    ii += 1
                Else
                    last_myFile = ii - 1
                    Update_Read_File = True
                    Exit Do
                End If
            Loop
            ' When update_c.exe sits in slot 2, slots 1 and 2 are swapped through the global
            ' tmpFile, which puts it first; the checks below then apply to the former slot 1. A
            ' slot 2 whose Filename is Nothing makes ToLower throw, and the Catch returns False.
            If ldFile(2).Filename.ToLower.Contains("update_c.exe") Then
                tmpFile.ActVer = ldFile(2).ActVer
                tmpFile.PreVer = ldFile(2).PreVer
                tmpFile.NewVer = ldFile(2).NewVer
                tmpFile.Downloaded = ldFile(2).Downloaded
                tmpFile.Filename = ldFile(2).Filename
                ldFile(2).ActVer = ldFile(1).ActVer
                ldFile(2).PreVer = ldFile(1).PreVer
                ldFile(2).NewVer = ldFile(1).NewVer
                ldFile(2).Downloaded = ldFile(1).Downloaded
                ldFile(2).Filename = ldFile(1).Filename
                ldFile(1).ActVer = tmpFile.ActVer
                ldFile(1).PreVer = tmpFile.PreVer
                ldFile(1).NewVer = tmpFile.NewVer
                ldFile(1).Downloaded = tmpFile.Downloaded
                ldFile(1).Filename = tmpFile.Filename
                changed = True
            End If
            ' Slot 2 must name the program itself; otherwise only its Filename is replaced, its
            ' version fields stay, and ActVer is then set to 9746 as for other entries of the
            ' program.
            If ldFile(2).Filename.ToUpper.Contains(myExeName.ToUpper) = False Then
                ldFile(2).Filename = myExeName & ".exe" : changed = True
            End If
            If ldFile(2).ActVer <> 9746 Then
                ldFile(2).ActVer = 9746 : changed = True
            End If
        Catch ex As Exception
            ' Also reached after the loop succeeded, when a later step such as the slot swap
            ' throws.
            Update_Read_File = False
        Finally
            ' BinaryReader.Close also closes fs, and the second Close then has no further effect.
            ' The file must be closed here because the function may open it again for writing at
            ' its end.
            If reader IsNot Nothing Then reader.Close()
            If fs IsNot Nothing Then fs.Close()
        End Try
        ' This runs after the Try, also after a failed read. myFile and ldFile have indices 0 to
        ' 100, so the copy is limited to the records found by the loop.
        newFile = 1
        ' UpdateStruct is a Structure, so each assignment copies the fields and later edits in
        ' myFile leave ldFile alone. Example: a header count of 3 with 5 records found copies
        ' entries 1 to 3; a count of 0 or less copies nothing and leaves last_myFile at 0.
        For ii = 1 To Math.Min(last_read, last_myFile)
            myFile(newFile) = ldFile(ii)
            newFile += 1
        Next
        ' last_myFile ends as the smaller of last_read and the count found by the loop, so a
        ' header count above the records present makes the file be rewritten.
        last_myFile = newFile - 1
        ' 
        If changed Or last_myFile < last_read Then Call Update_Write_File()
    End Function

    ''' <summary>
    ''' Writes the header and records 1 to last_myFile from myFile at the fixed offsets that
    ''' Update_Read_File reads. Strings are written length-prefixed and cut with Left so that, with
    ''' single-byte characters, they fit their slots. On failure a message shows the exception text
    ''' and Update_modified keeps its value.
    ''' </summary>
    Public Sub Update_Write_File()
        Dim myPath_file As String = myPath & "Update.dat"
        Dim fs As IO.FileStream = Nothing
        Dim ii As Integer
        Dim writer As IO.BinaryWriter = Nothing
        '
        Try
            ' OpenOrCreate does not shorten an existing file, so bytes from an earlier, longer
            ' list remain past the last record written; Update_Read_File keeps them out by copying
            ' no more entries than the header count.
            fs = New IO.FileStream(myPath_file, IO.FileMode.OpenOrCreate)
            writer = New IO.BinaryWriter(fs)
            ' last_myFile is a Short, so it fills exactly the two bytes before the date at offset
            ' 2.
            writer.Write(last_myFile)                       'offset:0     max_file
            writer.Write(last_update.ToOADate)              'offset:2
            writer.Write(use_ftp)                           'offset:10
            ' With single-byte characters, 24 characters plus the one-byte length prefix end at
            ' offset 37, before the seek to 64.
            writer.Write(Left(generation, 24))              'offset:12
            fs.Position = 64
            ' At 126 characters the length prefix stays one byte, and the string ends by offset
            ' 191, before the first record at 320.
            writer.Write(Left(intranet, 126))               'offset:64
            For ii = 1 To last_myFile
                fs.Position = (ii + 4) * 64
                writer.Write(myFile(ii).ActVer)                         'offset:(4+ii)*64
                writer.Write(myFile(ii).PreVer)                         'offset:(4+ii)*64+2
                writer.Write(myFile(ii).NewVer)                         'offset:(4+ii)*64+4
                writer.Write(myFile(ii).Downloaded)                     'offset:(4+ii)*64+6
                fs.Position = 12 + (ii + 4) * 64
                ' A 24-character single-byte name ends 37 bytes into its 64-byte record.
                writer.Write(Left(myFile(ii).Filename, 24))             'offset:(4+ii)*64+12
            Next
            Update_modified = False
        Catch ex As Exception
            Call All_MsgBox("Update.dat" & vbNewLine & vbNewLine & ex.Message, vbExclamation, "")
        Finally
            If writer IsNot Nothing Then writer.Close()
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adds up the UTF-16 code of each character of the computer name and multiplies by 10; for a
    ''' name 'AB' that is 10 * (65 + 66) = 1310. The sum ignores order, so names with the same
    ''' characters in another order get the same code. Any exception gives 0.
    ''' </summary>
    Public Function Code_Computername() As Integer
        Try
            Dim hh, ii As Integer
            Dim aa As String
            Dim ll As Integer
            aa = System.Windows.Forms.SystemInformation.ComputerName
            hh = 0
            ll = Len(aa)
            If ll > 0 Then
                For ii = 1 To ll
                    hh += AscW(Mid(aa, ii))
                Next
            End If
            Code_Computername = 10 * hh
        Catch ex As Exception
            Code_Computername = 0
        End Try
    End Function

    ''' <summary>
    ''' True when checkCode equals the code of the machine it runs on, such as the coCode that
    ''' Clear_all_users stores.
    ''' </summary>
    Public Function Decode_Computername(checkCode As Integer) As Boolean
        If checkCode = Code_Computername() Then
            Decode_Computername = True
        Else
            Decode_Computername = False
        End If
    End Function

    Public MELLALIO_rights As Boolean = False
    Public RALVERIO_rights As Boolean = False
    Public CAG_rights As Boolean = False
    Public movable As Boolean = True
    Public do_exit As Boolean = False
    Public do_update As Boolean = False

    ''' <summary>
    ''' Members are numbered 0 (Setup) to 6 (SystemSettings); the AccessRight functions use these
    ''' values as the column index into AR.
    ''' </summary>
    Public Enum SP_task As Short
        Setup               'cannot be modified
        NewTests            'new tests
        Filemanager         'filemanager
        TableModification   'conditions of tests
        TestConditions      'regulative test modifications
        SoftwareUpdate      'allows for Software Updates
        SystemSettings      'print setup, sucosoft, modbus, temperatures, mode (generator)
    End Enum

    ''' <summary>
    ''' Maps myUser.power to an AR row: 50 to 0, 40 to 1, 30 to 2, 20 to 3, 15 to 4 and 10 to 5, the
    ''' same order as iSetup to iViewer. Any other power keeps level 0, the row used for 50.
    ''' Example: power 15 with SP_task.Filemanager reads AR(4, 2). A task below 0 or above 32 raises
    ''' IndexOutOfRangeException to the caller.
    ''' </summary>
    Public Function AccessRight(ByVal myTask As Short) As Boolean
        Dim level As Short = 0
        Select Case myUser.power
            Case 50 : level = 0
            Case 40 : level = 1
            Case 30 : level = 2
            Case 20 : level = 3
            Case 15 : level = 4
            Case 10 : level = 5
        End Select
        AccessRight = AR(level, myTask)
    End Function

    ''' <summary>
    ''' True when the user's row allows either task; Or does not short-circuit, so both cells are
    ''' read.
    ''' </summary>
    Public Function AccessRight2(ByVal myTask1 As Short, ByVal myTask2 As Short) As Boolean
        Dim level As Short = 0
        Select Case myUser.power
            Case 50 : level = 0
            Case 40 : level = 1
            Case 30 : level = 2
            Case 20 : level = 3
            Case 15 : level = 4
            Case 10 : level = 5
        End Select
        AccessRight2 = AR(level, myTask1) Or AR(level, myTask2)
    End Function

    ''' <summary>
    ''' True when any of the three AR cells in the user's row is set.
    ''' </summary>
    Public Function AccessRight3(ByVal myTask1 As Short, ByVal myTask2 As Short, ByVal myTask3 As Short) As Boolean
        Dim level As Short = 0
        Select Case myUser.power
            Case 50 : level = 0
            Case 40 : level = 1
            Case 30 : level = 2
            Case 20 : level = 3
            Case 15 : level = 4
            Case 10 : level = 5
        End Select
        AccessRight3 = AR(level, myTask1) Or AR(level, myTask2) Or AR(level, myTask3)
    End Function

    ''' <summary>
    ''' Returns the xInfo entry for each value of the power enum and '?' for anything else, such as
    ''' the 0 that Clear_all_users gives to empty slots.
    ''' </summary>
    Public Function GetAuthorizationName(ByVal myPower As Integer) As String
        Select Case myPower
            Case 40 : GetAuthorizationName = xInfo(8)
            Case 30 : GetAuthorizationName = xInfo(475)
            Case 20 : GetAuthorizationName = xInfo(505)
            Case 15 : GetAuthorizationName = xInfo(342)
            Case 10 : GetAuthorizationName = xInfo(585)
            Case 50 : GetAuthorizationName = xInfo(482)
            Case Else : GetAuthorizationName = "?"
        End Select
    End Function

    ''' <summary>
    ''' New Boolean(8, 32) gives upper bounds, so the table is 9 rows by 33 columns, all False at
    ''' start; the AccessRight functions read only rows 0 to 5.
    ''' </summary>
    Public AR(,) As Boolean = New Boolean(8, 32) {}
    ''' <summary>
    ''' power holds a value of the power enum and status one of the cUser constants, or cfalse in
    ''' empty slots; Clear_all_users sets coCode from Code_Computername.
    ''' </summary>
    Public Structure UserStruct
        Public audit As Boolean
        Public activated As Boolean
        Public automatic As Boolean
        Public status As Short
        Public power As Short
        Public date_setup As Date
        Public date_expired As Date
        Public coCode As Integer
        Public password As String
        Public username As String
        Public signature As String
    End Structure

    ''' <summary>
    ''' The four Short fields are the first 8 bytes of each 64-byte record in Update.dat, and
    ''' Filename is stored 12 bytes into the record.
    ''' </summary>
    Public Structure UpdateStruct
        Public ActVer, PreVer, NewVer, Downloaded As Short
        Public Spare As String
        Public Filename As String
    End Structure

    Public Structure copy_struct
        Public Title As String
        Public Filter As String
        Public ImportPath As String
        Public ExportPath As String
        Public DefaultPath As String
        Public UserPath As String
        Public newUserPath As Boolean
        Public ok As Boolean
    End Structure

    Public Structure input_struct
        Public top As Integer
        Public left As Integer
        Public header As String
        Public check As Boolean
        Public range_min As Double
        Public range_max As Double
        Public value As Double
        Public isNew As Boolean
    End Structure

    Public Structure open_struct
        Public DefaultExt As String
        Public Title As String
        Public Filter As String
        Public FileName As String
        Public PathFile As String
        Public InitialDirectory As String
        Public DefaultPath As String
        Public UserPath As String
        Public optUserPath As Boolean
        Public newUserPath As Boolean
        Public ok As Boolean
    End Structure

    Public Structure save_struct
        Public DefaultExt As String
        Public Title As String
        Public Filter As String
        Public FileName As String
        Public InitialDirectory As String
        Public DefaultPath As String
        Public UserPath As String
        Public optUserPath As Boolean
        Public newUserPath As Boolean
        Public ok As Boolean
    End Structure

    ''' <summary>
    ''' Eleven slots, 0 to 10; Clear_all_users reserves 0, 1 and 10 for fixed accounts and empties 2
    ''' to 9.
    ''' </summary>
    Public allUser(10) As UserStruct
    Public Const psw_none As Short = 0
    Public Const psw_help As Short = 1010           'help
    Public Const psw_flash As Short = 1015          'flash memory
    Public Const psw_all_update As Short = 1020     'update program
    Public Const psw_all_login As Short = 1030      'login
    Public Const psw_all_input As Short = 1040      'small menu
    Public Const psw_all_copy As Short = 1050       'copy
    Public Const psw_all_open As Short = 1060       'open window
    Public Const psw_all_save As Short = 1070       'save window
    Public Const psw_all_info As Short = 1080       'info window
    Public Const psw_all_conv As Short = 1090       'convertion window PST->flash upon computer

    Public Const cUserNew As Short = 10
    Public Const cUserNewPassword As Short = 11
    Public Const cUserConfirmPassword As Short = 12
    Public Const cUserActive As Short = 20
    Public Const cUserInactive As Short = 30
    Public Const cUserLocked As Short = 50

    ''' <summary>
    ''' Each value is a single bit, 2^20, 2^16 and 2^12, so they stay apart when ORed into one
    ''' integer.
    ''' </summary>
    Public Const cDatType_TELTEFEN = 1048576
    Public Const cDatType_MIKE As Integer = 65536
    Public Const cDatType_WinVent As Integer = 4096

    Public Const all_left As Short = 0
    Public Const all_right As Short = 1
    Public Const all_center As Short = 2

    Public Const ctrue As Short = 1
    Public Const cfalse As Short = 0

    Public Const idle As Short = -1
    Public Const undefined As Short = 0
    Public Const isOK As Short = 1
    Public Const isFail As Short = 2
    Public Const tested As Short = 3
    Public Const isBreak As Short = 4

    ''' <summary>
    ''' Counts of DateTime ticks of 100 ns each; ticks_1000ms equals the per-second factor in
    ''' RealTime and ticks_1ms the factor in Wait_ms.
    ''' </summary>
    Public Const ticks_1ms As Long = 10000
    Public Const ticks_10ms As Long = 100000
    Public Const ticks_100ms As Long = 1000000
    Public Const ticks_1000ms As Long = 10000000

    ''' <summary>
    ''' Working copy of one allUser slot, filled by AllUser_copy_to_myUser; the AccessRight
    ''' functions and GetUserString read it.
    ''' </summary>
    Public myUser As UserStruct                     'specific user being in use
    Public myUser_index As Byte                     'actual user index

    ''' <summary>
    ''' Same order as the AR rows chosen in AccessRight: iSetup is row 0 for power 50 and iViewer
    ''' row 5 for power 10.
    ''' </summary>
    Public Const iSetup As Short = 0
    Public Const iAdministrator As Short = 1
    Public Const iService As Short = 2
    Public Const iSupervisor As Short = 3
    Public Const iOperator As Short = 4
    Public Const iViewer As Short = 5

    ''' <summary>
    ''' Indices 0 to 100. The update routines use 1 to last_myFile: ldFile takes the records as read
    ''' and corrected, and myFile holds the list that Update_Write_File saves.
    ''' </summary>
    Public myFile(100), ldFile(100) As UpdateStruct
    ''' <summary>
    ''' Written as the 2-byte count at offset 0 of Update.dat.
    ''' </summary>
    Public last_myFile As Short                     'last index read from update.dat
    Public last_update As Date                      'date of last update
    Public use_ftp As Short                         'ftp active ?
    Public generation, intranet As String
    ''' <summary>
    ''' Swap buffer for Update_Read_File; its contents are overwritten there.
    ''' </summary>
    Public tmpFile As UpdateStruct

    Public sInput As input_struct
    Public sOpen As open_struct
    Public sSave As save_struct
    Public sCopy As copy_struct

    Public MScreen As Rectangle
    Public MainRight, MainWidth, MainHeight As Integer
    Public MaxTop, MaxHeight As Integer
    Public FormBorderHeight, FormBorderWidth As Integer
    Public pnlMeHeight As Integer
    Public MainDispHeight, MainDispWidth As Integer
    Public TabStripHeight, TabStripWidth As Integer
    Public TabDispHeight, TabDispWidth As Integer
    Public DispHeight As Integer
    Public row_height, layer_height, defaultHeight As Integer
    ''' <summary>
    ''' Base folder of Update.dat; file names are appended to it directly, so it must end with a
    ''' backslash.
    ''' </summary>
    Public myPath As String
    Public Autostart As Boolean
    Public next_branch As Short
    Public LoadTop, LoadLeft, LoadWidth, LoadHeight As Integer
    Public ParentTop, ParentLeft, ParentRight, ParentWidth, ParentHeight As Integer
    Public bus, buh, buw As Integer

    Public Style_empty, Style_empty_left, Style_empty_right, Style_empty_gray As DataGridViewCellStyle
    Public Style_white, Style_white_sel, Style_white_left, Style_white_right As DataGridViewCellStyle
    Public Style_Lyellow As DataGridViewCellStyle
    Public Style_gray, Style_gray_left, Style_gray_right As DataGridViewCellStyle
    Public Style_dgray, Style_dgray_left, Style_dgray_right As DataGridViewCellStyle
    Public Style_yellow_right As DataGridViewCellStyle
    Public Style_green_bold, Style_green_right, Style_Lgreen_right As DataGridViewCellStyle
    Public Style_orange, Style_orange_left, Style_orange_bold, Style_orange_right As DataGridViewCellStyle
    Public Style_gray_bold_right As DataGridViewCellStyle
    Public Style_curve_selected, Style_curve_unselected As DataGridViewCellStyle
    Public Style_sBlue, Style_sBlue_left As DataGridViewCellStyle
    Public Style_sEmpty, Style_sEmpty_left, Style_sEmpty_right As DataGridViewCellStyle
    Public Style_sGray, Style_sGray_left, Style_sGray_right As DataGridViewCellStyle
    Public Style_CanHeader As DataGridViewCellStyle
    Public Style_CanMback, Style_CanMmod, Style_CanMsel As DataGridViewCellStyle
    Public Style_CanPback, Style_CanPmod, Style_CanPsel As DataGridViewCellStyle
    Public Style_Atm, Style_Tx, Style_O2, Style_Es As DataGridViewCellStyle
    Public Style_TestH, Style_TestH_left, Style_TestH_bold, Style_TestH_bold_left As DataGridViewCellStyle
    Public Style_TestL, Style_TestL_left, Style_TestL_bold, Style_TestL_bold_left As DataGridViewCellStyle
    Public Style_TestV, Style_TestV_left, Style_TestV_bold, Style_TestV_bold_left As DataGridViewCellStyle
    Public Style_TestW, Style_TestW_left As DataGridViewCellStyle
    Public Style_PropH, Style_PropH_left, Style_PropH_bold As DataGridViewCellStyle
    Public Style_PropL, Style_PropL_left, Style_PropL_blue, Style_PropL_bold As DataGridViewCellStyle
    Public Style_PropV, Style_PropV_left, Style_PropV_bold, Style_PropV_small, Style_PropV_blue As DataGridViewCellStyle
    Public Style_CaliH, Style_CaliH_left, Style_CaliH_bold As DataGridViewCellStyle
    Public Style_CaliL, Style_CaliL_left, Style_CaliL_bold As DataGridViewCellStyle
    Public Style_CaliV, Style_CaliV_left, Style_CaliV_bold, Style_CaliV_ok, Style_CaliV_fail As DataGridViewCellStyle
    Public Style_CaliW As DataGridViewCellStyle

    Public myFont9, myFont10, myFontBold9, myFontBold10 As Font

    ''' <summary>
    ''' Cleared by Update_Write_File after a successful write; a failed write leaves it as it was.
    ''' </summary>
    Public Update_modified As Boolean

    ''' <summary>
    ''' Used as both the setup date and the expiry date of the fixed accounts in Clear_all_users.
    ''' </summary>
    Public Const forEver As Date = #2/24/1947#

    ''' <summary>
    ''' Copies each field of slot ii; afterwards myUser is independent, and edits reach allUser only
    ''' through MyUser_copy_to_allUser. An ii outside 0 to 10 raises IndexOutOfRangeException.
    ''' </summary>
    Public Sub AllUser_copy_to_myUser(ByVal ii As Integer)
        myUser.audit = allUser(ii).audit
        myUser.activated = allUser(ii).activated
        myUser.automatic = allUser(ii).automatic
        myUser.status = allUser(ii).status
        myUser.power = allUser(ii).power
        myUser.date_setup = allUser(ii).date_setup
        myUser.date_expired = allUser(ii).date_expired
        myUser.coCode = allUser(ii).coCode
        myUser.password = allUser(ii).password
        myUser.username = allUser(ii).username
        myUser.signature = allUser(ii).signature
    End Sub

    ''' <summary>
    ''' Reverse of AllUser_copy_to_myUser: writes all eleven fields back into slot ii.
    ''' </summary>
    Public Sub MyUser_copy_to_allUser(ByVal ii As Integer)
        allUser(ii).audit = myUser.audit
        allUser(ii).activated = myUser.activated
        allUser(ii).automatic = myUser.automatic
        allUser(ii).status = myUser.status
        allUser(ii).power = myUser.power
        allUser(ii).date_setup = myUser.date_setup
        allUser(ii).date_expired = myUser.date_expired
        allUser(ii).coCode = myUser.coCode
        allUser(ii).password = myUser.password
        allUser(ii).username = myUser.username
        allUser(ii).signature = myUser.signature
    End Sub

    ''' <summary>
    ''' Rebuilds the whole table from password_0. Slot 0 gets that password and pSetup, slot 1 an
    ''' administrator with empty name and password and status cUserNew, and slot 10 a viewer with
    ''' status cUserActive. Slots 0, 1 and 10 are bound to this machine through Code_Computername,
    ''' and usrLogin is reset to 0.
    ''' </summary>
    Public Sub Clear_all_users(ByVal password_0 As String)
        '
        'set superVisor first
        '
        allUser(0).audit = True
        allUser(0).activated = True
        allUser(0).automatic = True
        allUser(0).status = cUserActive
        allUser(0).power = power.pSetup
        allUser(0).date_setup = ALL_GBL.forEver
        allUser(0).date_expired = ALL_GBL.forEver
        allUser(0).coCode = Code_Computername()
        allUser(0).password = password_0
        allUser(0).username = xInfo(309)
        allUser(0).signature = "Example Instruments Ltd"
        '
        'now all others
        '
        allUser(1).audit = False
        allUser(1).activated = True
        allUser(1).automatic = True
        allUser(1).status = cUserNew
        allUser(1).power = power.pAdministrator
        allUser(1).date_setup = ALL_GBL.forEver
        allUser(1).date_expired = ALL_GBL.forEver
        allUser(1).coCode = Code_Computername()
        allUser(1).password = ""
        allUser(1).username = ""
        allUser(1).signature = ""
        allUser(10).audit = True
        allUser(10).activated = True
        allUser(10).automatic = True
        allUser(10).status = cUserActive
        allUser(10).power = power.pViewer
        allUser(10).date_setup = ALL_GBL.forEver
        allUser(10).date_expired = ALL_GBL.forEver
        allUser(10).coCode = Code_Computername()
        allUser(10).password = ""                           'viewer has no password
        allUser(10).username = "--"
        allUser(10).signature = xInfo(585)
        usrLogin = 0
        'users(0) is Setup
        'users(1) is Administrator
        'users(10) is viewer
        '
        'must have new definitions
        '
        For ii As Short = 2 To 9
            ' Empty slots get power and status cfalse, 0, which GetAuthorizationName shows as '?';
            ' their coCode is left as it was.
            allUser(ii).audit = False
            allUser(ii).activated = False
            allUser(ii).automatic = True
            allUser(ii).status = cfalse
            allUser(ii).power = cfalse
            allUser(ii).date_setup = #1/1/2007#
            allUser(ii).date_expired = #1/1/2007#
            allUser(ii).password = ""
            allUser(ii).username = ""
            allUser(ii).signature = ""
        Next
    End Sub

    ''' <summary>
    ''' Joins name, signature and role name with a semicolon and two spaces between each.
    ''' </summary>
    Public Function GetUserString() As String
        GetUserString = myUser.username & ";  " & myUser.signature & ";  " & GetAuthorizationName(myUser.power)
    End Function

#Region "special functions for numbers and colors"

    ''' <summary>
    ''' Both '.' and ',' become the current culture's decimal separator and '%' is dropped before
    ''' Double.TryParse, so '12.5%' and '12,5' both give 12.5. A grouping separator breaks parsing:
    ''' '1,234.5' ends up with two separators and returns 0, as any unparsable text does. txt.Trim
    ''' runs before the Try, so Nothing raises NullReferenceException to the caller.
    ''' </summary>
    Public Function GetNumber(ByVal txt As String) As Double
        Dim xNumber As Double = 0
        txt = txt.Trim
        Try
            If txt.Length > 0 Then
                Dim xDez As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
                txt = Replace(Replace(txt, ".", xDez), ",", xDez) 'ersetzen
                txt = Replace(txt, "%", "")
                Double.TryParse(txt, xNumber)
            End If
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' Single version of GetNumber, with the same separator and '%' handling; Nothing also raises
    ''' here.
    ''' </summary>
    Public Function GetNumberS(ByVal txt As String) As Single
        Dim xNumber As Single = 0
        txt = txt.Trim
        Try
            If txt.Length > 0 Then
                Dim xDez As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
                txt = Replace(Replace(txt, ".", xDez), ",", xDez) 'ersetzen
                txt = Replace(txt, "%", "")
                Single.TryParse(txt, xNumber)
            End If
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' Parses with the current culture's date formats; empty or unparsable text returns the Date
    ''' default value, DateTime.MinValue.
    ''' </summary>
    Public Function GetDate(ByVal txt As String) As Date
        Dim xNumber As Date = Nothing
        txt = txt.Trim
        Try
            If txt.Length > 0 Then DateTime.TryParse(txt, xNumber)
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' '&amp;H' or '0X' anywhere in the text, in either case, selects hex, and every occurrence is
    ''' removed: '0x1F' gives 31. The test is Contains, so '10X5' also counts as hex, becomes '15'
    ''' and gives 21. Other text goes to DecimalToByte, so '-1' gives 255.
    ''' </summary>
    Public Function GetByte(ByVal txt As String) As Byte
        Dim xNumber As Byte = 0
        txt = txt.Trim
        Try
            If txt.Length > 0 Then
                If txt.ToUpper.Contains("&H") Then
                    txt = Replace(txt.ToUpper, "&H", "")
                    xNumber = HexToByte(txt)
                ElseIf txt.ToUpper.Contains("0X") Then
                    txt = Replace(txt.ToUpper, "0X", "")
                    xNumber = HexToByte(txt)
                Else
                    xNumber = DecimalToByte(txt)
                End If
            End If
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' Short.TryParse with its default Integer style accepts no decimals or group separators, so
    ''' '2.5' and '40000' both return 0.
    ''' </summary>
    Public Function GetShort(ByVal txt As String) As Short
        Dim xNumber As Short = 0
        txt = txt.Trim
        Try
            If txt.Length > 0 Then Short.TryParse(txt, xNumber)
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' Same rules as GetShort for Integer: '1,000' returns 0.
    ''' </summary>
    Public Function GetInteger(ByVal txt As String) As Integer
        Dim xNumber As Integer = 0
        txt = txt.Trim
        Try
            If txt.Length > 0 Then Integer.TryParse(txt, xNumber)
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' Like GetNumber, but '%' is not stripped, so '12%' returns 0; Trim sits inside the Try, so
    ''' Nothing returns 0 instead of raising.
    ''' </summary>
    Public Function GetSingle(ByVal txt As String) As Single
        Dim xNumber As Single = 0
        Try
            txt = txt.Trim
            If txt.Length > 0 Then
                Dim xDez As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
                txt = Replace(Replace(txt, ".", xDez), ",", xDez) 'ersetzen
                Single.TryParse(txt, xNumber)
            End If
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' Double counterpart of GetSingle, with the same rules.
    ''' </summary>
    Public Function GetDouble(ByVal txt As String) As Double
        Dim xNumber As Double = 0
        Try
            txt = txt.Trim
            If txt.Length > 0 Then
                Dim xDez As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
                txt = Replace(Replace(txt, ".", xDez), ",", xDez) 'ersetzen
                Double.TryParse(txt, xNumber)
            End If
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' Wraps any Integer into a byte: a negative value gets 256 added and the result is masked with
    ''' 255. So -1 gives 255, 300 gives 44, and -300 becomes -44, whose low byte is 212.
    ''' </summary>
    Public Function DecimalToByte(ByVal txt As String) As Byte
        Dim xNumber As Byte = 0
        Try
            txt = txt.Trim
            If txt.Length > 0 Then
                Dim xy As Integer = GetInteger(txt)
                If xy < 0 Then xy = 256 + xy
                xNumber = CByte(255 And xy)
            End If
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' Digits only, without an '&amp;H' or '0x' prefix, which GetByte removes first: '1F' gives 31,
    ''' while '100' does not fit a byte and returns 0.
    ''' </summary>
    Public Function HexToByte(ByVal txt As String) As Byte
        Dim xNumber As Byte = 0
        Try
            txt = txt.Trim
            If txt.Length > 0 Then Byte.TryParse(txt, System.Globalization.NumberStyles.HexNumber, Nothing, xNumber)
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' Hex returns uppercase digits without leading zeros, so the padding makes 10 come out as '0A'
    ''' and 255 as 'FF'.
    ''' </summary>
    Public Function ByteToHex(ByVal bb As Byte) As String
        ByteToHex = Hex(bb)
        If ByteToHex.Length = 1 Then ByteToHex = "0" & ByteToHex
    End Function

    ''' <summary>
    ''' Hex parsing of a signed type reads the digits as two's complement: 'FFFF' gives -1 and
    ''' '7FFF' 32767; more than four significant digits overflow and return 0.
    ''' </summary>
    Public Function HexToShort(ByVal txt As String) As Short
        Dim xNumber As Short = 0
        Try
            txt = txt.Trim
            If txt.Length > 0 Then Short.TryParse(txt, System.Globalization.NumberStyles.HexNumber, Nothing, xNumber)
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' Same as HexToShort for 32 bits: 'FFFFFFFF' gives -1.
    ''' </summary>
    Public Function HexToInteger(ByVal txt As String) As Integer
        Dim xNumber As Integer = 0
        Try
            txt = txt.Trim
            If txt.Length > 0 Then Integer.TryParse(txt, System.Globalization.NumberStyles.HexNumber, Nothing, xNumber)
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' Pads to at least two digits but never cuts a longer result: 5 gives '05', 4096 gives '1000',
    ''' and -1 gives 'FFFFFFFF'.
    ''' </summary>
    Public Function IntegerToHex2(ByVal num As Integer) As String
        Dim xS As String = ""
        Try
            xS = Hex(num)
            If xS.Length = 1 Then xS = "0" & xS
        Catch ex As Exception
        End Try
        Return xS
    End Function

    ''' <summary>
    ''' Reads eight hex digits as an IEEE 754 single-precision bit pattern, most significant byte
    ''' first, and left-pads shorter text with zeros. Example: '3F800000' gives the bytes 3F 80 00
    ''' 00, reversed to 00 00 80 3F because BitConverter expects the low byte first on little-endian
    ''' machines, which yields 1.0. Digits after the eighth are ignored, and a non-hex pair makes
    ''' Byte.Parse throw, giving 0.
    ''' </summary>
    Public Function HexToSingle(ByVal txt As String) As Single
        Dim xNumber As Single = 0
        Try
            txt = txt.Trim
            If txt.Length > 0 Then
                If txt.Length < 8 Then txt = txt.PadLeft(8, "0"c)
                Dim buf(3) As Byte
                Dim ii As Integer
                For ii = 0 To 3
                    buf(ii) = Byte.Parse(txt.Substring(ii * 2, 2), System.Globalization.NumberStyles.HexNumber)
                Next ii
                Array.Reverse(buf) ' Es muß umgedreht werden
                xNumber = BitConverter.ToSingle(buf, 0)
            End If
        Catch ex As Exception
        End Try
        Return xNumber
    End Function

    ''' <summary>
    ''' Prints yyww as at least four lowercase hex digits, then reads the first two as a two-digit
    ''' year and the next two as the week; a year part above 70 gets '19' in front, otherwise '20'.
    ''' The year digits are parsed as decimal, so a value such as &amp;H1A05, whose year digits
    ''' contain a letter, throws and returns an empty string. A fifth digit is ignored.
    ''' </summary>
    Public Function YearWeek(ByVal yyww As Integer) As String
        Dim txt As String = ""
        Dim ww As String = ""
        Dim yy As String = ""
        Dim yyyy As String = ""
        Try
            txt = yyww.ToString("x4")
            yy = txt.Substring(0, 2)
            ww = txt.Substring(2, 2)
            If Convert.ToInt16(yy) > 70 Then
                yy = "19" & yy
            Else
                yy = "20" & yy
            End If
            yyyy = yy & " - " & ww
        Catch ex As Exception
        End Try
        Return yyyy
    End Function

#End Region

#Region "special functions for presentation"

    ''' <summary>
    ''' Picks a format by magnitude, then strips trailing zeros and a trailing separator: 2.5
    ''' formats as '2.50' and ends as '2.5', and 12 formats as '12.0' and ends as '12'. Values below
    ''' 0.001 or from 1,000,000 up use exponent form, such as '2.5E+06', and are returned
    ''' unstripped. Zero returns '0'.
    ''' </summary>
    Public Function ShowNumber(ByVal nn As Double) As String
        On Error Resume Next
        Dim i, j As Integer
        '
        ShowNumber = ""
        If nn = 0 Then
            ShowNumber = "0"
            Exit Function
        End If
        '
        Select Case Math.Abs(nn)
            Case Is < 0.001 : ShowNumber = nn.ToString("0.0E+00")
            Case Is < 0.01 : ShowNumber = nn.ToString("#0.00000")
            Case Is < 0.1 : ShowNumber = nn.ToString("#0.0000")
            Case Is < 1 : ShowNumber = nn.ToString("#0.000")
            Case Is < 10 : ShowNumber = nn.ToString("#0.00")
            Case Is < 100 : ShowNumber = nn.ToString("##0.0")
            Case Is < 1000000 : ShowNumber = nn.ToString("######0")
            Case Else : ShowNumber = nn.ToString("0.0E+00")
        End Select
        If ShowNumber.Contains("E") Then Exit Function
        '
        i = InStr(1, ShowNumber, ".")
        If i = 0 Then i = InStr(1, ShowNumber, ",")
        If i > 0 Then
            For j = Len(ShowNumber) To i Step -1
                If Mid(ShowNumber, j, 1) = "0" Then
                    ' The Mid$ statement overwrites the character in place with a space; the Trim
                    ' at the end removes those spaces.
                    Mid$(ShowNumber, j, 1) = " "
                ElseIf Mid(ShowNumber, j, 1) = "." Then
                    Mid$(ShowNumber, j, 1) = " "
                ElseIf Mid(ShowNumber, j, 1) = "," Then
                    Mid$(ShowNumber, j, 1) = " "
                Else
                    Exit For
                End If
            Next
        End If
        '
        ShowNumber = ShowNumber.Trim
    End Function

    ''' <summary>
    ''' Finer variant of ShowNumber, with one more decimal in each band and an extra band from 100
    ''' to 1000 with one decimal, so 123.4 gives '123.4' here but '123' from ShowNumber. Trailing
    ''' zeros are stripped the same way.
    ''' </summary>
    Public Function ShowNumberHR(ByVal nn As Double) As String
        On Error Resume Next
        Dim i, j As Integer
        '
        ShowNumberHR = ""
        If nn = 0 Then
            ShowNumberHR = "0"
            Exit Function
        End If
        '
        Select Case Math.Abs(nn)
            Case Is < 0.001 : ShowNumberHR = nn.ToString("0.0E+00")
            Case Is < 0.01 : ShowNumberHR = nn.ToString("#0.000000")
            Case Is < 0.1 : ShowNumberHR = nn.ToString("#0.00000")
            Case Is < 1 : ShowNumberHR = nn.ToString("#0.0000")
            Case Is < 10 : ShowNumberHR = nn.ToString("#0.000")
            Case Is < 100 : ShowNumberHR = nn.ToString("##0.00")
            Case Is < 1000 : ShowNumberHR = nn.ToString("##0.0")
            Case Is < 1000000 : ShowNumberHR = nn.ToString("######0")
            Case Else : ShowNumberHR = nn.ToString("0.0E+00")
        End Select
        If ShowNumberHR.Contains("E") Then Exit Function
        '
        i = InStr(1, ShowNumberHR, ".")
        If i = 0 Then i = InStr(1, ShowNumberHR, ",")
        If i > 0 Then
            For j = Len(ShowNumberHR) To i Step -1
                If Mid(ShowNumberHR, j, 1) = "0" Then
                    Mid$(ShowNumberHR, j, 1) = " "
                ElseIf Mid(ShowNumberHR, j, 1) = "." Then
                    Mid$(ShowNumberHR, j, 1) = " "
                ElseIf Mid(ShowNumberHR, j, 1) = "," Then
                    Mid$(ShowNumberHR, j, 1) = " "
                Else
                    Exit For
                End If
            Next
        End If
        '
        ShowNumberHR = ShowNumberHR.Trim
    End Function

    ''' <summary>
    ''' AccessRight maps these values to AR rows 0 to 5, and GetAuthorizationName maps them to
    ''' display names.
    ''' </summary>
    Enum power As Short
        pSetup = 50
        pAdministrator = 40
        pService = 30
        pSupervisor = 20
        pOperator = 15
        pViewer = 10
    End Enum

    ''' <summary>
    ''' Zero and negative values return an empty string. decimals 0, 1 and any other value select
    ''' coarser to finer formats, so 3.14159 gives '3', '3.1' and '3.14'. Trailing zeros are then
    ''' stripped as in ShowNumber, so 0.05 with decimals 1 formats as '0.050' and ends as '0.05'.
    ''' </summary>
    Public Function ShowNumberWV(ByVal nn As Double, ByVal decimals As Integer) As String
        On Error Resume Next
        Dim i, j As Integer
        '
        ShowNumberWV = ""
        If nn <= 0 Then
            ShowNumberWV = ""
            Exit Function
        End If
        '
        Select Case decimals
            Case 0
                Select Case Math.Abs(nn)
                    Case Is < 0.0001 : ShowNumberWV = nn.ToString("0.0E+00")
                    Case Is < 0.001 : ShowNumberWV = nn.ToString("0.0000")
                    Case Is < 0.01 : ShowNumberWV = nn.ToString("0.000")
                    Case Is < 0.1 : ShowNumberWV = nn.ToString("#0.00")
                    Case Is < 1 : ShowNumberWV = nn.ToString("#0.0")
                    Case Is < 1000000 : ShowNumberWV = nn.ToString("#0")
                    Case Else : ShowNumberWV = nn.ToString("0.0E+00")
                End Select
            Case 1
                Select Case Math.Abs(nn)
                    Case Is < 0.0001 : ShowNumberWV = nn.ToString("0.0E+00")
                    Case Is < 0.001 : ShowNumberWV = nn.ToString("0.00000")
                    Case Is < 0.01 : ShowNumberWV = nn.ToString("0.0000")
                    Case Is < 0.1 : ShowNumberWV = nn.ToString("#0.000")
                    Case Is < 1 : ShowNumberWV = nn.ToString("#0.00")
                    Case Is < 10 : ShowNumberWV = nn.ToString("#0.0")
                    Case Is < 1000000 : ShowNumberWV = nn.ToString("#0")
                    Case Else : ShowNumberWV = nn.ToString("0.0E+00")
                End Select
            Case Else
                Select Case Math.Abs(nn)
                    Case Is < 0.0001 : ShowNumberWV = nn.ToString("0.0E+00")
                    Case Is < 0.001 : ShowNumberWV = nn.ToString("0.000000")
                    Case Is < 0.01 : ShowNumberWV = nn.ToString("0.00000")
                    Case Is < 0.1 : ShowNumberWV = nn.ToString("#0.0000")
                    Case Is < 1 : ShowNumberWV = nn.ToString("#0.000")
                    Case Is < 10 : ShowNumberWV = nn.ToString("#0.00")
                    Case Is < 100 : ShowNumberWV = nn.ToString("#0.0")
                    Case Is < 1000000 : ShowNumberWV = nn.ToString("#0")
                    Case Else : ShowNumberWV = nn.ToString("0.0E+00")
                End Select
        End Select
        If ShowNumberWV.Contains("E") Then Exit Function
        '
        i = InStr(1, ShowNumberWV, ".")
        If i = 0 Then i = InStr(1, ShowNumberWV, ",")
        If i > 0 Then
            For j = Len(ShowNumberWV) To i Step -1
                If Mid(ShowNumberWV, j, 1) = "0" Then
                    Mid$(ShowNumberWV, j, 1) = " "
                ElseIf Mid(ShowNumberWV, j, 1) = "." Then
                    Mid$(ShowNumberWV, j, 1) = " "
                ElseIf Mid(ShowNumberWV, j, 1) = "," Then
                    Mid$(ShowNumberWV, j, 1) = " "
                Else
                    Exit For
                End If
            Next
        End If
        ShowNumberWV = ShowNumberWV.Trim
    End Function

#End Region

    ''' <summary>
    ''' ColorTranslator.FromOle takes an OLE color whose low byte is red and whose third byte is
    ''' blue, the reverse of the order in which FromArgb's arguments read.
    ''' </summary>
    Public ReadOnly color_MELLALIO As Color = ColorTranslator.FromOle(&H754200)
    ''' <summary>
    ''' Init_Cell_Styles uses cSel and cUnsel for the curve selected and unselected cell styles.
    ''' </summary>
    Public ReadOnly cUnsel As Color = Color.FromArgb(211, 208, 203)
    Public ReadOnly cSel As Color = Color.White

    ''' <summary>
    ''' cBackInfo and cBackLow hold the same color, as do cBackFail and cBackHigh; each declaration
    ''' has to be edited on its own.
    ''' </summary>
    Public ReadOnly cBackInfo As Color = Color.FromArgb(204, 219, 242)
    Public ReadOnly cBackFail As Color = Color.FromArgb(239, 207, 209)
    Public ReadOnly cBackHigh As Color = Color.FromArgb(239, 207, 209)
    Public ReadOnly cBackLow As Color = Color.FromArgb(204, 219, 242)
    Public ReadOnly cBackOK As Color = Color.FromArgb(204, 240, 238)
    Public ReadOnly cBackIE As Color = Color.FromArgb(231, 234, 242)
    Public ReadOnly cNextBack As Color = Color.FromArgb(214, 217, 220)
    Public ReadOnly cNextBackLight As Color = Color.FromArgb(219, 231, 251)
    Public ReadOnly cNextBackPanel As Color = Color.FromArgb(232, 233, 234)
    Public ReadOnly cNextLight As Color = Color.FromArgb(210, 216, 223)
    Public ReadOnly cNextIeLight As Color = Color.FromArgb(248, 228, 188)
    Public ReadOnly cNextO2Light As Color = Color.FromArgb(204, 219, 242)
    Public ReadOnly cNextAtmLight As Color = Color.FromArgb(165, 212, 212)
    Public ReadOnly cNextTempLight As Color = Color.FromArgb(239, 207, 209)
    Public ReadOnly cNextEsLight As Color = Color.FromArgb(211, 235, 235)
    Public ReadOnly cNextDark As Color = Color.FromArgb(145, 158, 174)
    Public ReadOnly cNextIeDark As Color = Color.FromArgb(231, 203, 109)
    Public ReadOnly cNextO2Dark As Color = Color.FromArgb(102, 148, 217)
    Public ReadOnly cNextAtmDark As Color = Color.FromArgb(52, 139, 139)
    Public ReadOnly cNextTempDark As Color = Color.FromArgb(207, 112, 117)
    Public ReadOnly cNextTempUnSel As Color = Color.FromArgb(239, 207, 209)
    Public ReadOnly cNextTempSel As Color = Color.FromArgb(207, 112, 117)
    Public ReadOnly cNextO2UnSel As Color = Color.FromArgb(204, 219, 242)
    Public ReadOnly cNextO2Sel As Color = Color.FromArgb(103, 149, 217)
    Public ReadOnly cNextIeUnSel As Color = Color.FromArgb(251, 240, 196)
    Public ReadOnly cNextIeSel As Color = Color.FromArgb(239, 207, 80)
    Public ReadOnly cNextConcUnSel As Color = Color.FromArgb(223, 223, 229)
    Public ReadOnly cNextConcSel As Color = Color.FromArgb(154, 159, 159)
    Public ReadOnly cNextTvUnSel As Color = Color.FromArgb(218, 225, 228)
    Public ReadOnly cNextTvSel As Color = Color.FromArgb(145, 166, 174)
    Public ReadOnly cNextAtmo As Color = Color.FromArgb(201, 233, 233)
    Public ReadOnly cNextAtm As Color = Color.FromArgb(165, 212, 212)
    Public ReadOnly cNextCmds As Color = Color.FromArgb(59, 97, 156)
    Public ReadOnly cNextCmdh As Color = Color.FromArgb(186, 206, 238)
    Public ReadOnly cNextTooHigh As Color = Color.FromArgb(207, 112, 117)
    Public ReadOnly cNextTooLow As Color = Color.FromArgb(102, 133, 184)
    Public ReadOnly cNextOK As Color = Color.FromArgb(109, 167, 167)
    Public ReadOnly cCurve1 As Color = Color.FromArgb(0, 138, 0)
    Public ReadOnly cCurve2 As Color = Color.FromArgb(0, 80, 239)
    Public ReadOnly cCurve3 As Color = Color.FromArgb(229, 20, 0)
    Public ReadOnly cCurve4 As Color = Color.FromArgb(240, 163, 10)
    Public ReadOnly cCurve5 As Color = Color.FromArgb(164, 196, 0)
    Public ReadOnly cCurve6 As Color = Color.FromArgb(27, 161, 226)
    Public ReadOnly cCurve7 As Color = Color.FromArgb(250, 104, 0)
    Public ReadOnly cCurve8 As Color = Color.FromArgb(244, 114, 208)
    Public ReadOnly cCurve9 As Color = Color.FromArgb(149, 173, 206)
    Public ReadOnly cCurve10 As Color = Color.FromArgb(167, 167, 167)

    Public ReadOnly cSettMe As Color = Color.FromArgb(0, 90, 158)
    Public ReadOnly cSettMeEnd As Color = Color.FromArgb(203, 225, 243)
    ''' <summary>
    ''' Selection color of Style_white_sel and background of Style_CanMsel, and so of its clone
    ''' Style_CanPsel, in Init_Cell_Styles.
    ''' </summary>
    Public ReadOnly cSettSel As Color = Color.FromArgb(27, 116, 188)
    Public ReadOnly cSettPic As Color = Color.FromArgb(232, 234, 236)
    Public ReadOnly cSettForm As Color = Color.FromArgb(197, 203, 210)
    Public ReadOnly cSettCmds As Color = Color.FromArgb(194, 219, 239)
    Public ReadOnly cSettCmdsGray As Color = Color.FromArgb(145, 160, 181)
    Public ReadOnly cSettPanel As Color = Color.FromArgb(232, 234, 236)
    Public ReadOnly cSettTitel As Color = Color.FromArgb(206, 211, 216)
    Public ReadOnly cSettStatus As Color = Color.FromArgb(197, 203, 210)

    Public ReadOnly cMainMe As Color = Color.FromArgb(145, 160, 181)
    Public ReadOnly cMainMeEnd As Color = Color.FromArgb(145, 160, 181)
    Public ReadOnly cMainSel As Color = Color.FromArgb(224, 224, 224)
    Public ReadOnly cMainPic As Color = Color.FromArgb(232, 234, 236)
    Public ReadOnly cMainForm As Color = Color.FromArgb(227, 225, 219)
    Public ReadOnly cMainCmds As Color = Color.FromArgb(145, 160, 181)
    Public ReadOnly cMainCmdsEnd As Color = Color.FromArgb(210, 214, 217)
    Public ReadOnly cMainPanel As Color = Color.FromArgb(241, 240, 235)
    Public ReadOnly cMainTitel As Color = Color.FromArgb(208, 205, 196)
    Public ReadOnly cMainStatus As Color = Color.FromArgb(197, 203, 210)
    Public ReadOnly cMainAtm As Color = Color.FromArgb(231, 222, 216)
    Public ReadOnly cMainTemp As Color = Color.FromArgb(231, 222, 216)
    Public ReadOnly cMainO2 As Color = Color.FromArgb(223, 224, 223)

    Public ReadOnly TabUnsel As Color = Color.FromArgb(210, 214, 217)
    Public ReadOnly TabIsSel As Color = Color.White
    '
    'colors for the setup menue
    'orange background for entering numbers
    '
    Public ReadOnly Color_OffSel As Color = Color.FromArgb(254, 222, 180)
    'dark background for main menu colums
    Public ReadOnly cSettMeSel As Color = Color.FromArgb(118, 169, 208)
    'offwhite
    Public ReadOnly Color_Alternate As Color = Color.FromArgb(252, 252, 252)
    '
    'background color of tablelayout ToolPanel (sf)
    '
    Public ReadOnly cToolMe As Color = Color.FromArgb(31, 110, 106)
    '
    'background color of tab ToolCmd (sf)
    '
    Public ReadOnly cToolMeEnd As Color = Color.FromArgb(204, 240, 238)
    '
    'background color of panel ToolCmds (sf)
    '
    Public ReadOnly cToolCmds As Color = Color.FromArgb(193, 232, 230)
    '
    ' background color of Form of functional buttons used
    '
    Public ReadOnly cToolForm As Color = Color.FromArgb(214, 217, 220)
    '
    ' background color of Form of functional buttons not used
    '
    Public ReadOnly cToolFormD As Color = Color.FromArgb(214, 217, 220)
    '
    'background color of tablelayout TitelPanel (sf)
    '
    Public ReadOnly cToolTitel As Color = Color.FromArgb(206, 211, 216)
    '
    'background color of tablelayout ToolStatus (sf)
    '
    Public ReadOnly cToolBack As Color = Color.FromArgb(237, 238, 239)

    Public ReadOnly cIO_off As Color = Color.FromArgb(192, 219, 253)

    Public ReadOnly cRalverio As Color = Color.FromArgb(0, 154, 147)
    Public ReadOnly cRalverioD As Color = Color.FromArgb(0, 115, 109)
    Public ReadOnly cRalverioM As Color = Color.FromArgb(147, 203, 200)
    Public ReadOnly cRalverioH As Color = Color.FromArgb(180, 222, 220)

    Public ReadOnly cFileMe As Color = Color.FromArgb(31, 110, 106)
    Public ReadOnly cFileMeEnd As Color = Color.FromArgb(204, 240, 238)
    Public ReadOnly cFileCmds As Color = Color.FromArgb(193, 232, 230)
    Public ReadOnly cFileForm As Color = Color.FromArgb(214, 217, 220)

    Public ReadOnly gradientBegin As Color = Color.FromArgb(224, 236, 254)
    Public ReadOnly gradientEnd As Color = Color.FromArgb(59, 97, 156)

    Public ReadOnly wvEnd As Color = Color.FromArgb(207, 203, 197)

    Public ReadOnly cBackColor_bag As Color = Color.FromArgb(187, 238, 210)
    Public ReadOnly cBackColor_body As Color = Color.FromArgb(206, 218, 240)
    Public ReadOnly cBackColor_hopper As Color = Color.FromArgb(255, 230, 206)
    Public ReadOnly cBackColor_settling As Color = Color.FromArgb(230, 197, 196)
    Public ReadOnly cBackColor_top As Color = Color.FromArgb(230, 197, 196)
    Public ReadOnly cBackColor_vent As Color = Color.FromArgb(252, 216, 218)

    Public ReadOnly cForeColor_bag As Color = Color.FromArgb(20, 136, 20)
    Public ReadOnly cForeColor_body As Color = Color.FromArgb(0, 128, 255)
    Public ReadOnly cForeColor_hopper As Color = Color.FromArgb(140, 113, 85)
    Public ReadOnly cForeColor_settling As Color = Color.FromArgb(122, 94, 92)
    Public ReadOnly cForeColor_top As Color = Color.FromArgb(122, 94, 92)
    Public ReadOnly cForeColor_vent As Color = Color.FromArgb(235, 18, 29)

    ''' <summary>
    ''' Same FromOle byte order as color_MELLALIO. Several names here share one value, such as dblue
    ''' and darkblue or dred and darkred, and MixRed equals LMixRed, so editing one declaration does
    ''' not change its twin.
    ''' </summary>
    Public ReadOnly black As Color = ColorTranslator.FromOle(&H0)
    Public ReadOnly red As Color = ColorTranslator.FromOle(&HFF)
    Public ReadOnly green As Color = ColorTranslator.FromOle(&HFF00)
    Public ReadOnly yellow As Color = ColorTranslator.FromOle(&HFFFF)
    Public ReadOnly blue As Color = ColorTranslator.FromOle(&HFF0000)
    Public ReadOnly magenta As Color = ColorTranslator.FromOle(&HFF00FF)
    Public ReadOnly cyan As Color = ColorTranslator.FromOle(&HFFFF00)
    Public ReadOnly white As Color = ColorTranslator.FromOle(&HFFFFFF)
    Public ReadOnly dgray As Color = ColorTranslator.FromOle(&H808080)
    Public ReadOnly gray As Color = ColorTranslator.FromOle(&HC0C0C0)
    Public ReadOnly ccol As Color = ColorTranslator.FromOle(&H808000)
    Public ReadOnly dblue As Color = ColorTranslator.FromOle(&H800000)
    Public ReadOnly dred As Color = ColorTranslator.FromOle(&H80)
    Public ReadOnly dgreen As Color = ColorTranslator.FromOle(&H8000)
    Public ReadOnly darkblue As Color = ColorTranslator.FromOle(&H800000)
    Public ReadOnly darkgreen As Color = ColorTranslator.FromOle(&H8000)
    Public ReadOnly darkcyan As Color = ColorTranslator.FromOle(&H808000)
    Public ReadOnly darkred As Color = ColorTranslator.FromOle(&H80)
    Public ReadOnly darkpurple As Color = ColorTranslator.FromOle(&H800080)
    Public ReadOnly darkyellow As Color = ColorTranslator.FromOle(&H8080)
    Public ReadOnly darkgray As Color = ColorTranslator.FromOle(&H808080)
    Public ReadOnly sYellow As Color = Color.FromArgb(254, 243, 192)

    Public ReadOnly MixGray As Color = ColorTranslator.FromOle(&HE0E0E0)
    Public ReadOnly LMixGray As Color = ColorTranslator.FromOle(&HFAFAFA)
    Public ReadOnly LLMixYellow As Color = ColorTranslator.FromOle(&HE0FFFF)
    Public ReadOnly LMixYellow As Color = ColorTranslator.FromOle(&HD0FFFF)
    Public ReadOnly MixYellow As Color = ColorTranslator.FromOle(&HC0FFFF)
    Public ReadOnly DMixYellow As Color = ColorTranslator.FromOle(&HB0FFFF)
    Public ReadOnly LLMixGreen As Color = ColorTranslator.FromOle(&HE0FFE0)
    Public ReadOnly LMixGreen As Color = ColorTranslator.FromOle(&HD0FFD0)
    Public ReadOnly MixGreen As Color = ColorTranslator.FromOle(&HC0FFC0)
    Public ReadOnly DMixGreen As Color = ColorTranslator.FromOle(&HB0FFB0)
    Public ReadOnly MixOrange As Color = ColorTranslator.FromOle(&HC0E0FF)
    Public ReadOnly MixBlue As Color = ColorTranslator.FromOle(&HFFFFC0)
    Public ReadOnly MixDGray As Color = ColorTranslator.FromOle(&HB0B0B0)
    Public ReadOnly LMixRed As Color = ColorTranslator.FromOle(&HC0C0FF)
    Public ReadOnly MixRed As Color = ColorTranslator.FromOle(&HC0C0FF)

    Public ReadOnly CanHeader As Color = Color.FromArgb(188, 192, 199)
    Public ReadOnly CanMback As Color = Color.FromArgb(224, 236, 254)
    Public ReadOnly CanMmod As Color = Color.FromArgb(146, 186, 245)
    Public ReadOnly CanMsel As Color = Color.FromArgb(40, 94, 174)
    Public ReadOnly CanPback As Color = Color.FromArgb(202, 221, 251)
    Public ReadOnly CanPmod As Color = Color.FromArgb(146, 186, 245)
    Public ReadOnly CanPsel As Color = Color.FromArgb(40, 94, 174)

    Public ReadOnly Color_Aut As Color = Color.FromArgb(187, 255, 187)
    Public ReadOnly Color_Alm As Color = Color.FromArgb(255, 249, 187)
    Public ReadOnly Color_Man As Color = Color.FromArgb(187, 249, 255)
    Public ReadOnly Color_Off As Color = Color.FromArgb(221, 221, 221)
    Public ReadOnly Color_Err As Color = Color.FromArgb(245, 197, 209)
    Public ReadOnly Color_OK As Color = Color.FromArgb(199, 241, 235)

    Public ReadOnly PropH As Color = Color.FromArgb(49, 89, 149)
    Public ReadOnly PropL As Color = Color.FromArgb(183, 215, 236)
    Public ReadOnly PropV As Color = Color.FromArgb(228, 242, 250)
    Public ReadOnly AtmoL As Color = Color.FromArgb(190, 228, 228)
    Public ReadOnly AtmoV As Color = Color.FromArgb(216, 241, 241)
    Public ReadOnly AtmoW As Color = Color.FromArgb(239, 250, 250)
    Public ReadOnly TestH As Color = Color.FromArgb(172, 168, 153)
    Public ReadOnly TestL As Color = Color.FromArgb(247, 233, 157)
    Public ReadOnly TestV As Color = Color.FromArgb(254, 243, 192)
    Public ReadOnly TestW As Color = Color.FromArgb(255, 253, 234)

    Public ReadOnly SelFill As Color = Color.FromArgb(204, 240, 238)
    Public ReadOnly SelBorder As Color = Color.FromArgb(41, 204, 196)
    ''' <summary>
    ''' Module fields are initialized in declaration order, so SelFill and SelBorder already hold
    ''' their colors when these pens and brushes are created. ReadOnly only fixes the field:
    ''' changing a property such as PenSelFill.Color would affect each user of the shared object.
    ''' </summary>
    Public ReadOnly PenSelFill As New Pen(SelFill)
    Public ReadOnly PenSelBorder As New Pen(SelBorder)
    Public ReadOnly BrushSelFill As New SolidBrush(SelFill)
    Public ReadOnly PenUnSelFill As New Pen(Color.White)
    Public ReadOnly PenUnSelBorder As New Pen(Color.White)
    Public ReadOnly BrushUnSelFill As New SolidBrush(Color.White)
    Public ReadOnly BrushDisabledFill As New SolidBrush(Color.Gainsboro)
End Module
