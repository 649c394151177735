Imports System.IO

''' <summary>
''' Persists the program's user, device, printing and process settings in a fixed-layout binary
''' file, User.dat, under ALL_GBL.myPath, together with a ten-slot user table, an 8 by 32
''' access-rights grid and thirty translation headers. Writing builds the whole image in a memory
''' stream at fixed offsets and then copies it to the file. Reading checks the file length, then
''' seeks to the same offsets through a shared reader, so every offset and type used by the writer
''' must match the reader. USER_Read is the entry point: it reads the file, and when the file is
''' missing or rejected it falls back to USER_Write_NewFile, which loads defaults and writes a new
''' file. After a read, values are range-checked, older releases are upgraded, the user table is
''' compacted and fixed entries are forced, and User_modified is set whenever the in-memory settings
''' no longer match the file.
''' </summary>
Module K_USER

#Region "Members USER.DAT"

    ''' <summary>
    ''' Total size of the current layout in bytes. The writer always produces exactly this many
    ''' bytes, and the reader accepts it as the full format that includes translation headers.
    ''' </summary>
    Public Const User_length_80int As Int32 = 25000        'SB integer
    ''' <summary>
    ''' Size of a shorter accepted layout. It is read with the same offsets but has no translation
    ''' headers, so those are reset to English defaults.
    ''' </summary>
    Public Const User_length_80 As Int32 = 18000           'SE integer
    ''' <summary>
    ''' Used only by Read_Crypt: character n (counting from 1) is shifted by code_start + n *
    ''' code_diff, so the first character uses 5438 and the second 5444.
    ''' </summary>
    Public Const code_start As Int32 = 5432
    Public Const code_diff As Int32 = 6

    Public spare_0 As Int32            'SB integer
    ''' <summary>
    ''' Format marker. USER_Write_File always stores &amp;H100000 here, and USER_Read_80_File
    ''' rejects any file whose marker differs.
    ''' </summary>
    Public datType As Int32
    Public datVersion As Int32
    ''' <summary>
    ''' Release of the stored layout. Reading compares it with thresholds to decide whether to
    ''' decode old-style passwords and whether to reset process settings; writing always stamps
    ''' 9746.
    ''' </summary>
    Public datRelease As Int32
    Public spare_1 As Int32
    Public spare_2 As Int32
    ''' <summary>
    ''' Reset to 0 when the file is new or rejected, when it carries an early setup date, or when
    ''' user slot 1 has blank credentials.
    ''' </summary>
    Public datStatus As Int32
    Public datSetup As Date            'SE integer

    Public MainTop As Int32           'SB integer
    Public MainLeft As Int32
    ''' <summary>
    ''' Index of the logged-in user in the ten-slot user table. Reading accepts only 0 to 9 and
    ''' remaps the index when the table is compacted.
    ''' </summary>
    Public usrLogin As Int32
    Public ManuLang As Int32
    Public TransFiles As Int32
    Public spare_3 As Int32
    Public spare_4 As Int32
    Public spare_5 As Int32
    ''' <summary>
    ''' Boolean fields in this module are stored as Int32 via CInt, so True is written as -1 and any
    ''' nonzero value reads back as True.
    ''' </summary>
    Public auto_login As Boolean
    Public Windows_Dialog As Boolean
    Public spare_6 As Int32
    Public use_KeyFile As Boolean
    Public advSettings As Boolean
    '
    Public myFlash_ID As Int32
    Public myFlash_Rev As Int32
    Public master As Boolean
    Public RepMskCol As Int32
    Public RepVarCol As Int32
    Public RepErrCol As Int32
    Public MarginsTop As Int32
    Public MarginsLeft As Int32
    Public MarginsRight As Int32
    Public MarginsBottom As Int32
    Public TextCode As Int32
    Public DataCode As Int32
    Public AddHeader As Boolean
    Public ChkFront As Boolean
    Public ChkCurve As Boolean
    Public ChkTests As Boolean
    Public ChkAudit As Boolean
    Public LogoWidth As Int32
    '
    Public myK333 As Int32
    Public Device_ID As Int32
    Public Const AutoDef As Boolean = True
    Public Const PumpDef As Boolean = True
    Public Const TempCtrlDef As Boolean = True
    Public Const Pex_TuDef As Boolean = True
    Public Const Pex_PuDef As Boolean = True
    Public Const dPdt_PuDef As Boolean = True
    Public Const CleanDef As Boolean = True
    Public simulated As Boolean
    Public Peak_valid As Boolean
    Public COM_number As Int32
    ''' <summary>
    ''' Print geometry. A stored width under 10 is treated as unset, and the whole set is replaced
    ''' with the same values Default_Printer uses.
    ''' </summary>
    Public prWidth As Single       'SB single
    Public prHeight As Single
    Public prTop As Single
    Public prBottom As Single
    Public prLeft As Single
    Public prRight As Single
    Public prDx As Single
    Public prDy As Single          'SE single
    Public K333_serial As Int32         'SB integer
    Public K333_unit As Int32
    Public K333_date As Date
    Public Vessel_serial As Int32
    Public Vessel_unit As Int32
    Public Vessel_date As Date
    Public Vessel_type As Int32
    Public Nozzle_type As Int32
    Public Igniters_type As Int32
    Public Altitude_type As Int32
    Public Altitude As Single
    Public SensorA_type As Int32
    Public Sensitivity_A As Single
    Public SensorB_type As Int32
    Public Sensitivity_B As Single
    Public IOL_Pv As Boolean
    Public IOL_Pz As Boolean
    Public RTD As Boolean
    Public InertOxy As Single      'SE integer
    Public uPnType As Int32          'SB integer
    Public spare_7 As Boolean
    Public AutoSett As Boolean
    Public PumpSett As Boolean
    Public TempCtrl As Boolean      '4. 171201
    Public spare_8 As Boolean
    Public CtrlSett As Boolean
    Public CleanSett As Boolean
    Public Debug_info As Boolean      '3.191020
    Public spare_9 As Boolean
    Public Curve_dPdt As Boolean    '3.191020
    Public Const tdiMaxDef As Single = 15.0 ' 4.220628
    Public Const tsDef As Single = 8.0
    Public Const PiDef As Single = 1013
    Public Const PeDef As Single = 413
    Public Const PzDef As Single = 21013
    Public Const TuDef As Single = 20.0
    Public Const TwDef As Single = 20.0
    Public Const ThDef As Single = 0.5     ' 3.200509
    Public Const txDef As Single = 2.0     ' 3.200509
    Public Const tiDef As Single = 6.0     ' 3.200509
    Public Const tpDef As Single = 4.0     ' 3.200509
    Public tsSett As Single
    Public PiSett As Single
    Public PeSett As Single
    Public PzSett As Single
    Public TwSett As Single
    Public ThSett As Single
    Public txSett As Single
    Public spare_10 As Single
    Public spare_11 As Single
    Public tiSett As Single
    Public tpSett As Single
    Public uPex_Tu As Boolean
    Public uPex_Pu As Boolean       '3. 190321
    Public udPdt_Pu As Boolean
    ''' <summary>
    ''' Accepted range on reading is 1 to 20; anything else is replaced by tdiMaxDef.
    ''' </summary>
    Public tdiMax As Single
    Public Const SphereDef As Single = 20.0 '3. 190114
    Public Const StorageDef As Single = 0.6
    ''' <summary>
    ''' Accepted ranges on reading are 1 to 100 for VolSphere and 0.1 to 5 for VolStorage; values
    ''' outside them are replaced with defaults.
    ''' </summary>
    Public VolSphere As Single
    Public VolStorage As Single    'SE single
    Public datPlant As String    'SB string
    Public datSite As String
    Public datName As String
    Public datEmail As String
    Public DefFile As String
    Public DefPath As String
    Public UsrPath As String
    Public spare_21 As String
    Public ParFile As String
    Public ExpPath As String
    Public spare_22 As String
    Public LogoFile As String
    Public FlashFile As String
    Public sIdty As String
    Public nozzle As String
    Public vessel_sn As String
    Public ctrlsys As String
    Public igniters As String
    Public sPrinter As String
    Public RepoPath As String     'SE string
    Public InfoWIN3 As String
    Public InfoForm As String
    Public RepoWIN3 As String
    Public RepoForm As String
    ''' <summary>
    ''' Cleared after a successful write. Set on a failed write or whenever reading had to correct,
    ''' default or upgrade a value, so it marks settings that differ from the file.
    ''' </summary>
    Public User_modified As Boolean
    Private readChecksum As Int32
    Private dummy As Int32

    '-Serial access to file-----------------------------------------
    Private fms As IO.FileStream
    ''' <summary>
    ''' Stream and reader used by USER_Read_File and the Read_ helpers. They are open only while
    ''' USER_Read_File runs, so Read_String and Read_Crypt work only inside it.
    ''' </summary>
    Private fsr As IO.FileStream
    ''' <summary>
    ''' Memory image and writer used by USER_Write_File and Write_String. Write_String relies on
    ''' them being open, which is the case only inside USER_Write_File.
    ''' </summary>
    Private ms As IO.MemoryStream
    Private w As IO.BinaryWriter
    Private r As IO.BinaryReader

#End Region

    ''' <summary>
    ''' Serialises the module fields, ALL_GBL.allUser, ALL_GBL.AR and K_TRANS.myTrans into a
    ''' 25000-byte image at fixed offsets, then copies the image to User.dat. Does nothing in viewer
    ''' mode. On any exception User_modified is set and the error is shown; the streams are closed
    ''' in every case.
    ''' </summary>
    Sub USER_Write_File()

        If K_GBL.viewer Then Exit Sub

        Dim i, j, k, p As Int32
        Dim MsgAns As MsgBoxResult
        Dim myfile As String

        myfile = ALL_GBL.myPath + "User" + ".dat"

        fms = Nothing           'SB serial access
        ms = Nothing
        w = Nothing

        Try
            ' The read-only attribute is cleared first because opening a read-only file for
            ' writing with FileStream throws.
            If File.Exists(myfile) AndAlso (File.GetAttributes(myfile) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then    'change attribute
                File.SetAttributes(myfile, File.GetAttributes(myfile) And Not FileAttributes.ReadOnly)
            End If
            ' OpenOrCreate does not truncate an existing file, so the file length is forced to the
            ' expected size before the image is copied over it.
            fms = New IO.FileStream(myfile, IO.FileMode.OpenOrCreate)
            ' Only the initial capacity. The stream's length grows as bytes are written past its
            ' end, and gaps left between the fixed offsets are filled with zeros.
            ms = New IO.MemoryStream(User_length_80int)
            w = New IO.BinaryWriter(ms)
            If fms.Length <> User_length_80int Then
                fms.SetLength(User_length_80int)
            End If

            datType = &H100000
            datVersion = 8000         '3. 190320
            datRelease = 9746         '4. 220322
            ' Each group starts at a round offset (0, 100, 200 and so on up to 600) with room to
            ' spare. USER_Read_80_File seeks to the same offsets and reads the same types in the
            ' same order, so a field added here must be added there at the same place. Example:
            ' this header uses 7 Int32 plus one Double, which is 36 bytes of its 100-byte slot.
            ms.Position = 0
            w.Write(spare_0%)
            w.Write(datType%)
            w.Write(datVersion%)
            w.Write(datRelease%)
            w.Write(spare_1%)
            w.Write(spare_2%)
            w.Write(datStatus%)
            ' Dates are stored as OLE Automation doubles and restored with Date.FromOADate.
            w.Write(datSetup.ToOADate)              '4. 220301

            ms.Position = 100
            w.Write(MainTop%)
            w.Write(MainLeft%)
            w.Write(usrLogin%)
            w.Write(ManuLang%)
            w.Write(TransFiles%)      ' 3. 190619
            w.Write(spare_3%)
            w.Write(spare_4%)
            w.Write(spare_5%)
            w.Write(CInt(auto_login))
            w.Write(CInt(Windows_Dialog))
            w.Write(spare_6%)
            w.Write(CInt(use_KeyFile))
            w.Write(CInt(advSettings))
            w.Write(myFlash_ID%)
            w.Write(myFlash_Rev%)
            w.Write(CInt(master))
            '                                         '4.211202
            ms.Position = 200
            w.Write(RepMskCol%)
            w.Write(RepVarCol%)
            w.Write(RepErrCol%)
            w.Write(MarginsTop%)
            w.Write(MarginsLeft%)
            w.Write(MarginsRight%)
            w.Write(MarginsBottom%)
            w.Write(TextCode%)
            w.Write(DataCode%)
            w.Write(CInt(AddHeader))
            w.Write(CInt(ChkFront))
            w.Write(CInt(ChkCurve))
            w.Write(CInt(ChkTests))
            w.Write(CInt(ChkAudit))
            w.Write(LogoWidth%)

            ms.Position = 300
            w.Write(myK333%)
            w.Write(Device_ID%)
            w.Write(CInt(simulated))
            w.Write(CInt(Peak_valid))
            w.Write(COM_number%)
            w.Write(prWidth)
            w.Write(prHeight)
            w.Write(prTop)
            w.Write(prBottom)
            w.Write(prLeft)
            w.Write(prRight)
            w.Write(prDx)
            w.Write(prDy)

            ms.Position = 400
            w.Write(K333_serial%)
            w.Write(K333_unit%)
            w.Write(K333_date.ToOADate)
            w.Write(Vessel_serial%)
            w.Write(Vessel_unit%)
            w.Write(Vessel_date.ToOADate)
            w.Write(Vessel_type%)
            w.Write(Nozzle_type%)
            w.Write(Igniters_type%)
            w.Write(Altitude_type%)
            w.Write(Altitude)
            w.Write(SensorA_type%)
            w.Write(Sensitivity_A)
            w.Write(SensorB_type%)
            w.Write(Sensitivity_B)
            w.Write(CInt(IOL_Pv))
            w.Write(CInt(IOL_Pz))
            w.Write(CInt(RTD))
            ' The block from 400 ends at byte 484: 14 Int32, 2 Doubles and 4 Singles, plus the
            ' three Boolean-as-Int32 values.
            w.Write(InertOxy)

            ms.Position = 500
            w.Write(uPnType%)
            w.Write(CInt(spare_7))          ' uPn_Pr(0)
            w.Write(CInt(AutoSett))
            w.Write(CInt(PumpSett))
            w.Write(CInt(TempCtrl))         ' 4. 171201
            w.Write(CInt(spare_8))          ' 3. 190219
            w.Write(CInt(CtrlSett))
            w.Write(CInt(CleanSett))
            w.Write(CInt(Debug_info))       '3.191020
            w.Write(CInt(spare_9))          '3.191020
            w.Write(CInt(Curve_dPdt))       '3.191020

            ms.Position = 600
            w.Write(tsSett)
            w.Write(PiSett)
            w.Write(PeSett)
            w.Write(PzSett)
            w.Write(TwSett)
            w.Write(ThSett)
            w.Write(txSett)
            w.Write(spare_10!)
            w.Write(spare_11!)
            w.Write(tiSett)
            w.Write(tpSett)
            w.Write(CInt(uPex_Tu))
            w.Write(CInt(uPex_Pu))
            w.Write(CInt(udPdt_Pu))
            w.Write(tdiMax)

            w.Write(VolSphere)      '3. 190120
            w.Write(VolStorage)

            ' Each of the ten user records gets a 200-byte slot from 1000, so record 9 starts at
            ' 2800 and the table ends before the access grid at 3000. Inside a slot the fixed
            ' fields come first, followed by the password at +40, the username at +72 and the
            ' signature at +136 as length-prefixed strings.
            For j = 0 To 9     'UsrIdx_max                   'SB write users status
                p = 1000 + j * 200
                ms.Position = p
                w.Write(ALL_GBL.allUser(j).audit)
                w.Write(ALL_GBL.allUser(j).activated)
                w.Write(ALL_GBL.allUser(j).automatic)
                w.Write(ALL_GBL.allUser(j).status)
                w.Write(ALL_GBL.allUser(j).power)
                w.Write(ALL_GBL.allUser(j).date_setup.ToOADate)
                w.Write(ALL_GBL.allUser(j).date_expired.ToOADate)
                w.Write(ALL_GBL.allUser(j).coCode)
                Write_String(p + 40, 14, ALL_GBL.allUser(j).password)
                Write_String(p + 72, 30, ALL_GBL.allUser(j).username)
                Write_String(p + 136, 30, ALL_GBL.allUser(j).signature)
            Next                           'SE write users status

            ms.Position = 3000
            ' The 8 by 32 grid is written row by row. The reader takes one ReadBoolean per entry,
            ' so the grid fills 256 bytes from 3000.
            For k = 0 To 7
                For j = 0 To 31
                    w.Write(ALL_GBL.AR(k, j))
                Next
            Next

            ' String slots are 500 bytes apart from 5000. BinaryWriter prefixes each string with
            ' its encoded length, which is how Read_String finds where the string ends.
            Write_String(5000, 123, datPlant)   'SB strings
            Write_String(5500, 123, datSite)
            Write_String(6000, 248, datName)
            Write_String(6500, 248, datEmail)
            Write_String(7000, 248, DefFile)
            Write_String(7500, 248, DefPath)
            Write_String(8000, 248, UsrPath)
            Write_String(8500, 248, spare_21)
            Write_String(9000, 248, ParFile)
            Write_String(9500, 248, ExpPath)
            Write_String(10000, 248, spare_22)
            Write_String(10500, 248, LogoFile)
            Write_String(11000, 248, FlashFile)
            Write_String(11500, 248, sIdty)
            Write_String(12000, 248, nozzle)
            Write_String(12500, 248, vessel_sn)
            Write_String(13000, 248, ctrlsys)
            Write_String(13500, 248, igniters)
            Write_String(14000, 248, sPrinter)
            Write_String(14500, 248, RepoPath)
            'Rev 9737-9738
            Write_String(15500, 3, InfoWIN3)         'SB 
            Write_String(15510, 3, InfoForm)
            Write_String(15520, 3, RepoWIN3)
            Write_String(15530, 3, RepoForm)
            '
            For i = 0 To 29
                ' Translation header k occupies 300 bytes from 16000 + k*300, so header 29 starts
                ' at 24700. The User value follows directly after the FileWIN3 string, which is
                ' where the reader expects its byte.
                k = i
                p = 16000 + k * 300
                Write_String(p, 68, K_TRANS.myTrans(k).English)
                Write_String(p + 140, 68, K_TRANS.myTrans(k).Language)
                Write_String(p + 280, 3, K_TRANS.myTrans(k).FileWIN3)
                w.Write(K_TRANS.myTrans(k).User)
            Next i
            'NUL                               'SE strings

            ms.Position = 24999
            ' Writing one byte at the last offset makes the image exactly 25000 bytes long. This
            ' matches User_length_80int and therefore the length check in USER_Read_File.
            w.Write(True)

            ' WriteTo copies the whole image from the stream's start regardless of its Position,
            ' at the file's position, which is 0 right after opening.
            ms.WriteTo(fms)

            User_modified = False

        Catch ex As Exception
            User_modified = True
            MsgAns = All_MsgBox("User_Write_File" + vbCrLf + vbCrLf + ex.ToString, vbExclamation, "")
        Finally
            If w IsNot Nothing Then w.Close()                       'SB 
            If ms IsNot Nothing Then ms.Close()
            If fms IsNot Nothing Then fms.Close()                   'SE 
        End Try

    End Sub

    '------------------------------------------------------------------------
    Function USER_Read() As Boolean

        ' Resets the three rights flags and User_modified, then reads User.dat when it exists.
        ' When the file is missing or the read is rejected, it writes a fresh default file
        ' instead. Returns True only when an existing file was read successfully.
        Dim MsgAns As MsgBoxResult

        Try

            ALL_GBL.MELLALIO_rights = False             'SB 3.191224
            ALL_GBL.RALVERIO_rights = False           'SE 3.191224
            ALL_GBL.CAG_rights = False

            USER_Read = False
            User_modified = False

            If System.IO.File.Exists(ALL_GBL.myPath + "User.dat") Then
                If USER_Read_File() Then
                    USER_Read = True
                Else
                    USER_Write_NewFile()
                End If
            Else
                'No own User.dat exists
                USER_Write_NewFile()
            End If
        Catch ex As Exception
            MsgAns = All_MsgBox("USER_Read" + vbCrLf + vbCrLf + ex.ToString, vbExclamation, "")
        End Try

    End Function

    ''' <summary>
    ''' Opens User.dat read-only, accepts only the two known lengths and delegates parsing to
    ''' USER_Read_80_File. It then compacts the user table and derives the rights flags from
    ''' datPlant. On rejection it clears all users, shows a message and restarts the setup date and
    ''' status. The reader and stream are closed in every case, including the early return for an
    ''' unknown length.
    ''' </summary>
    Private Function USER_Read_File() As Boolean     '4. 170719

        Dim fname As String
        Dim i, j As Int32
        Dim newLogin As Int32
        Dim userUI As String = ""
        Dim UserOK As Boolean
        Dim MsgAns As MsgBoxResult

        Dim length As Long

        fname = ALL_GBL.myPath + "User.dat"

        USER_Read_File = False                      'SB serial access

        Try
            fsr = Nothing
            r = Nothing

            fsr = New IO.FileStream(fname, IO.FileMode.Open, IO.FileAccess.Read)
            r = New IO.BinaryReader(fsr)
            length = fsr.Length

            ' Both lengths share one parser, and the length is passed on so the parser can tell
            ' whether translation headers are present. Any other size is rejected without reading.
            Select Case length

                Case User_length_80int
                    USER_Read_File = USER_Read_80_File(fsr.Length)

                Case User_length_80
                    USER_Read_File = USER_Read_80_File(fsr.Length)

                Case Else
                    Return False

            End Select

            If USER_Read_File Then
                'check existence usrLogin  (may be changed or deleted)

                If (0 <= usrLogin And usrLogin <= 9) Then
                    ' Valid users (status 10 or more) are moved down to the lowest slots in their
                    ' original order, and usrLogin follows its user. Example: statuses 20, 5, 20,
                    ' 15 in slots 0 to 3 with usrLogin 2 give three valid users in slots 0 to 2
                    ' and usrLogin 1. If usrLogin pointed at an invalid slot, it becomes 1.
                    j = 0                                               'index new user array
                    newLogin = usrLogin
                    For i = 0 To 9
                        If allUser(i).status < 10 Then                 'not a valid User
                            If usrLogin = i Then newLogin = 1
                        Else
                            If usrLogin = i Then newLogin = j
                            allUser(j).audit = allUser(i).audit        'save status in new user array
                            allUser(j).activated = allUser(i).activated
                            allUser(j).automatic = allUser(i).automatic
                            allUser(j).status = allUser(i).status
                            allUser(j).power = allUser(i).power
                            allUser(j).date_setup = allUser(i).date_setup
                            allUser(j).date_expired = allUser(i).date_expired
                            allUser(j).coCode = allUser(i).coCode
                            allUser(j).password = allUser(i).password
                            allUser(j).username = allUser(i).username
                            allUser(j).signature = allUser(i).signature
                            j += 1
                        End If
                    Next
                    usrLogin = newLogin
                    ' Slots from the first unused index up to 9 are blanked, so no stale record
                    ' remains behind the compacted users.
                    For i = j To 9
                        allUser(i).audit = False                         '  clear rest of users
                        allUser(i).activated = False
                        allUser(i).automatic = True
                        allUser(i).status = 0
                        allUser(i).power = 0
                        allUser(i).date_setup = #1/1/2007#
                        allUser(i).date_expired = #1/1/2007#
                        allUser(i).password = ""
                        allUser(i).username = ""
                        allUser(i).signature = ""
                    Next
                Else
                    ' A login index outside 0 to 9 rejects the whole file.
                    USER_Read_File = False                       'error multiple use
                End If
            End If

            If USER_Read_File Then
                UserOK = True

                ' The three rights flags are computed from the trimmed, upper-cased plant name.
                ' Debug output is switched off unless MELLALIO_rights is granted.
                userUI = datPlant.Trim.ToUpper
                MELLALIO_rights = Get_MELLALIO_rights(userUI)             'SB 3.190227
                RALVERIO_rights = Get_RALVERIO_rights(userUI)
                CAG_rights = Get_CAG_rights(userUI)
                If Not MELLALIO_rights Then Debug_info = False
            Else
                UserOK = False

                ' Because this function then returns False, USER_Read goes on to write a new
                ' default file.
                Clear_all_users("TELTEFEN")
                MsgAns = All_MsgBox(K_TRANS.xInfo(573), vbExclamation, "")

                datSetup = Now                                   '3. 190708
                datStatus = 0
            End If

            ' A setup date earlier than the fixed cut-off in the code is treated as unset and
            ' restarted from now.
            If datSetup < #1/1/2007# Then
                datSetup = Now
                datStatus = 0
            End If

            ' An empty or missing flash file name falls back to the default file under myPath.
            If (FlashFile = "") Or FlashFile Is Nothing Then         '3. 171204
                FlashFile = myPath + "C_KMCA.mot"
            End If

        Catch ex As Exception
            USER_Read_File = False
            MsgAns = All_MsgBox("USER_Read_File" + vbCrLf + vbCrLf + ex.ToString, vbExclamation, "")
        Finally
            If r IsNot Nothing Then r.Close()              'SB once more
            If fsr IsNot Nothing Then fsr.Close()
        End Try                                           'SE once more

    End Function

    ''' <summary>
    ''' Parses the file through the shared reader r, seeking to each block's fixed offset and
    ''' reading the same types in the order USER_Write_File wrote them. It then applies upgrades,
    ''' range checks and forced entries. Returns True only if everything ran without exception. An
    ''' unexpected marker shows a message and returns False before any further field is read. The
    ''' length argument selects whether translation headers are read or reset.
    ''' </summary>
    Private Function USER_Read_80_File(ByVal length As Long) As Boolean

        Dim i, j, k, p As Int32
        Dim dirExisting As Boolean
        Dim MsgAns As MsgBoxResult

        Try

            USER_Read_80_File = False

            fsr.Position = 0

            spare_0 = r.ReadInt32
            datType = r.ReadInt32
            If Not datType = &H100000 Then
                MsgAns = All_MsgBox(K_TRANS.xInfo(573), vbExclamation, "")
                Return False
            End If
            datVersion = r.ReadInt32
            datRelease = r.ReadInt32
            spare_1 = r.ReadInt32
            spare_2 = r.ReadInt32
            datStatus = r.ReadInt32
            datSetup = Date.FromOADate(r.ReadDouble)

            fsr.Position = 100
            MainTop = r.ReadInt32
            MainLeft = r.ReadInt32
            usrLogin = r.ReadInt32
            ManuLang = r.ReadInt32
            TransFiles = r.ReadInt32
            spare_3 = r.ReadInt32
            spare_4 = r.ReadInt32
            spare_5 = r.ReadInt32
            ' Booleans were written as Int32. Assigning the Int32 to a Boolean field maps 0 to
            ' False and any other value to True.
            auto_login = r.ReadInt32
            Windows_Dialog = r.ReadInt32
            spare_6 = r.ReadInt32
            use_KeyFile = r.ReadInt32
            advSettings = r.ReadInt32
            myFlash_ID = r.ReadInt32
            myFlash_Rev = r.ReadInt32
            master = r.ReadInt32
            '                                         '4.211202

            fsr.Position = 200
            RepMskCol = r.ReadInt32
            RepVarCol = r.ReadInt32
            RepErrCol = r.ReadInt32
            MarginsTop = r.ReadInt32
            MarginsLeft = r.ReadInt32
            MarginsRight = r.ReadInt32
            MarginsBottom = r.ReadInt32
            TextCode = r.ReadInt32
            DataCode = r.ReadInt32
            AddHeader = r.ReadInt32
            ChkFront = r.ReadInt32
            ChkCurve = r.ReadInt32
            ChkTests = r.ReadInt32
            ChkAudit = r.ReadInt32
            LogoWidth = r.ReadInt32

            fsr.Position = 300
            myK333 = r.ReadInt32
            Device_ID = r.ReadInt32
            simulated = r.ReadInt32
            Peak_valid = r.ReadInt32
            COM_number = r.ReadInt32
            prWidth = r.ReadSingle
            prHeight = r.ReadSingle
            prTop = r.ReadSingle
            prBottom = r.ReadSingle
            prLeft = r.ReadSingle
            prRight = r.ReadSingle
            prDx = r.ReadSingle
            prDy = r.ReadSingle

            fsr.Position = 400
            K333_serial = r.ReadInt32
            K333_unit = r.ReadInt32
            K333_date = Date.FromOADate(r.ReadDouble)
            Vessel_serial = r.ReadInt32
            Vessel_unit = r.ReadInt32
            Vessel_date = Date.FromOADate(r.ReadDouble)
            Vessel_type = r.ReadInt32
            Nozzle_type = r.ReadInt32
            Igniters_type = r.ReadInt32
            Altitude_type = r.ReadInt32
            Altitude = r.ReadSingle
            SensorA_type = r.ReadInt32
            Sensitivity_A = r.ReadSingle
            SensorB_type = r.ReadInt32
            Sensitivity_B = r.ReadSingle
            IOL_Pv = r.ReadInt32
            IOL_Pz = r.ReadInt32
            RTD = r.ReadInt32
            InertOxy = r.ReadSingle

            'NUL
            fsr.Position = 500
            uPnType = r.ReadInt32        '' Active pressure sensor Pn(0/1)
            spare_7 = r.ReadInt32        '' uPn_Pr(0) : out of pressure, control by physics sensor
            AutoSett = r.ReadInt32       '' Auto-levelling
            PumpSett = r.ReadInt32       '' Stop pump while deionization
            TempCtrl = r.ReadInt32       '4. 171201
            spare_8 = r.ReadInt32        '3. 190219     
            CtrlSett = r.ReadInt32       '' Stop temperature control
            CleanSett = r.ReadInt32      '' Cleaning and rinsing
            Debug_info = r.ReadInt32     '3.191020
            spare_9 = r.ReadInt32        '3.191020
            Curve_dPdt = r.ReadInt32     '3.191020

            fsr.Position = 600
            tsSett = r.ReadSingle        '' Duration of stabilisation.
            PiSett = r.ReadSingle        '' Injection pressure 
            PeSett = r.ReadSingle        ''  Equilibrium pressure
            PzSett = r.ReadSingle        '' SP pressure
            TwSett = r.ReadSingle        '' Temperature water bath
            ThSett = r.ReadSingle        '' Inject.-level
            txSett = r.ReadSingle        '' Time x for del.-cond. conduc.measur.
            spare_10 = r.ReadSingle      '   spare; for later use
            spare_11 = r.ReadSingle      '   spare; for later use
            tiSett = r.ReadSingle        '' Time x for del.-cond. conduc.measur.
            tpSett = r.ReadSingle        '' Time for pressure measur.
            uPex_Tu = r.ReadInt32
            uPex_Pu = r.ReadInt32        '3. 190321
            udPdt_Pu = r.ReadInt32
            tdiMax = r.ReadSingle        '4. 220628

            VolSphere = r.ReadSingle    '2. 181204
            VolStorage = r.ReadSingle

            'NUL

            For j = 0 To 9                   'SB read users status
                p = 1000 + j * 200
                fsr.Position = p
                allUser(j).audit = r.ReadBoolean
                allUser(j).activated = r.ReadBoolean
                allUser(j).automatic = r.ReadBoolean
                ' The fixed part of each record is read as three one-byte Booleans, two Int16, two
                ' Doubles and one Int32. The writer must emit these exact sizes for the strings at
                ' +40, +72 and +136 to line up.
                allUser(j).status = r.ReadInt16
                allUser(j).power = r.ReadInt16
                allUser(j).date_setup = Date.FromOADate(r.ReadDouble)
                allUser(j).date_expired = Date.FromOADate(r.ReadDouble)
                allUser(j).coCode = r.ReadInt32            '4. 221207  
                ' Files older than release 9506 hold the password in the shifted form that
                ' Read_Crypt reverses. Later files store it as a plain length-prefixed string.
                If datRelease < 9506 Then
                    allUser(j).password = Read_Crypt(p + 40)
                Else
                    allUser(j).password = Read_String(p + 40)
                End If
                allUser(j).username = Read_String(p + 72)
                allUser(j).signature = Read_String(p + 136)
            Next                               'SE read users status

            'NUL

            fsr.Position = 3000
            For i = 0 To 7
                For k = 0 To 31
                    AR(i, k) = r.ReadBoolean
                Next
            Next

            datPlant = Read_String(5000)
            datSite = Read_String(5500)
            datName = Read_String(6000)
            datEmail = Read_String(6500)
            DefFile = Read_String(7000)
            DefPath = Read_String(7500)
            UsrPath = Read_String(8000)
            spare_21 = Read_String(8500)
            ParFile = Read_String(9000)
            ExpPath = Read_String(9500)
            spare_22 = Read_String(10000)
            LogoFile = Read_String(10500)
            FlashFile = Read_String(11000)
            sIdty = Read_String(11500)
            nozzle = Read_String(12000)
            vessel_sn = Read_String(12500)
            ctrlsys = Read_String(13000)
            igniters = Read_String(13500)
            sPrinter = Read_String(14000)
            RepoPath = Read_String(14500)


            InfoWIN3 = Read_String(15500)
            InfoForm = Read_String(15510)
            RepoWIN3 = Read_String(15520)
            RepoForm = Read_String(15530)

            ' Only the full-length layout contains translation headers. For the shorter layout the
            ' language settings fall back to ENU with default English texts, and all thirty
            ' headers are blanked.
            If length = User_length_80int Then

                For k = 0 To 29                              'SB read transfile headers
                    p = 16000 + k * 300
                    myTrans(k).English = Read_String(p)
                    myTrans(k).Language = Read_String(p + 140)
                    myTrans(k).FileWIN3 = Read_String(p + 280)
                    ' A single byte directly after the FileWIN3 string, matching the writer's
                    ' position.
                    myTrans(k).User = r.ReadByte
                    'NUL
                Next                                         'SE read transfile headers

            Else
                TransFiles = 0                   'SB reset
                InfoWIN3 = "ENU"
                InfoForm = "ENU"
                RepoWIN3 = "ENU"
                RepoForm = "ENU"
                Default_English(xInfo)
                Default_English(xRepo)

                For k = 0 To 29
                    myTrans(k).English = ""
                    myTrans(k).Language = ""
                    myTrans(k).FileWIN3 = ""
                    myTrans(k).User = 0
                Next                             'SE reset

            End If

            ' Files before release 9473 get the default volumes, pressures and timings. The
            ' release is raised to the current value, so once the file is written back this
            ' upgrade does not run again.
            If datRelease < 9473 Then
                datRelease = 9746
                VolSphere = 20.0!
                VolStorage = StorageDef
                PiSett = PiDef
                PeSett = PeDef
                PzSett = PzDef
                ThSett = thDef
                txSett = txDef
                tiSett = tiDef
                tpSett = tpDef
                User_modified = True

            End If
            '
            If (tdiMax < 1 Or tdiMax > 20) Then
                ' Out-of-range values are replaced with defaults and flagged through User_modified
                ' so that they are written back.
                tdiMax = tdiMaxDef
                User_modified = True
            End If

            If (VolSphere < 1 Or VolSphere > 100) Then
                VolSphere = 20.0!
                User_modified = True
            End If                                       '3. 190120

            If (VolStorage < 0.1 Or VolStorage > 5) Then
                VolStorage = StorageDef
                User_modified = True
            End If
            '
            If ctrlsys.Trim = "" Then
                ' A blank control-system name gets the same default as Default_Settings.
                ctrlsys = "TELTEFEN333"
            End If

            ' Set only if the stored logo is usable: a non-empty name containing .PNG in any case,
            ' an existing file, and a width of 10 to 80. Otherwise the default logo under myPath
            ' with width 20 is used.
            dirExisting = False

            If Not LogoFile.Trim = "" Then
                If LogoFile.ToUpper.Contains(".PNG") Then
                    If System.IO.File.Exists(LogoFile) Then
                        If 10 <= LogoWidth And LogoWidth <= 80 Then
                            dirExisting = True
                        End If
                    End If
                End If
            End If

            If dirExisting = False Then
                LogoFile = myPath + "Logo_TELTEFEN.png"
                LogoWidth = 20
                User_modified = True
            End If
            '
            If ManuLang > 1 Then
                ' Manual language values above 1 are reset to 0.
                ManuLang = 0
            End If

            '
            allUser(0).audit = True
            ' User slot 0 is overwritten with the built-in account after every read, including its
            ' code from Code_Computername, so any stored data for that slot is discarded.
            allUser(0).activated = True
            allUser(0).automatic = True
            allUser(0).status = 20
            allUser(0).power = 50
            allUser(0).date_setup = #2/24/1947#
            allUser(0).date_expired = #2/24/1947#
            allUser(0).coCode = Code_Computername()    '4. 280622
            allUser(0).password = "TELTEFEN"
            allUser(0).username = "New"
            allUser(0).signature = "Belnonor AG"

            ' Slot 1 is forced active with status 20 and power 40 but keeps its stored
            ' credentials. If any credential is blank, the setup status is reset.
            allUser(1).activated = True
            allUser(1).power = 40
            allUser(1).date_setup = #2/24/1947#
            allUser(1).date_expired = #2/24/1947#
            allUser(1).status = 20
            allUser(1).audit = True

            If (allUser(1).username.Trim = "") Or (allUser(1).signature.Trim = "") Or (allUser(1).password.Trim = "") Then    '3. 190121
                datStatus = 0                                      '3. 190721
                User_modified = True
            End If
            '
            AR(0, 6) = True
            ' These three column-6 entries of the access grid are forced after every read,
            ' whatever the stored grid holds.
            AR(2, 6) = False
            AR(1, 6) = True

            If prWidth < 10 Then                           '3. 190807
                prWidth = 669.0!
                prHeight = 1047.0!
                prTop = 59.0!
                prBottom = 1106.0!
                prLeft = 79.0!
                prRight = 748.0!
                prDx = 3.94
                prDy = 3.95
                User_modified = True
            End If
            '
            USER_Read_80_File = True

        Catch ex As Exception
            ' The result stays False because it was set at the start and only becomes True after
            ' every step succeeds.
            MsgAns = All_MsgBox("USER_Read_80_File" + vbCrLf + vbCrLf + ex.ToString, vbExclamation, "")
        End Try


    End Function

    '-------------------------------------------------------------------------

    Private Function USER_Write_NewFile() As Boolean

        ' Builds a complete default configuration: process and device defaults, paths under
        ' myPath, English-only translations, the default printer and access grid, and a cleared
        ' user table. It then writes this configuration with USER_Write_File. Default_Settings
        ' runs first because it blanks sIdty and RepoPath, which are set again below.
        Dim transf As Int32

        Default_Settings()
        datPlant = ""
        datSite = ""
        datEmail = "" '2. 180131
        sIdty = myUser.username
        myK333 = 333

        simulated = False
        Device_ID = -1     ' No device attached yet
        Peak_valid = False
        datSetup = Now
        datStatus = 0

        use_KeyFile = False
        DefFile = ""
        DefPath = myPath + "KSEPDAT" + "\"
        UsrPath = DefPath
        ParFile = myPath
        ExpPath = DefPath
        RepoPath = DefPath
        LogoFile = myPath + "Logo_TELTEFEN.png"
        LogoWidth = 20
        FlashFile = myPath + "C_KMCA.mot"

        TransFiles = 0           '1. 220406
        InfoWIN3 = "ENU"
        InfoForm = "ENU"
        RepoWIN3 = "ENU"
        RepoForm = "ENU"
        K_TRANS.Default_English(K_TRANS.xInfo)
        K_TRANS.Default_English(K_TRANS.xRepo)
        For transf = 0 To 29
            myTrans(transf).English = ""
            myTrans(transf).Language = ""
            myTrans(transf).FileWIN3 = ""
            myTrans(transf).User = 0
        Next

        ' only in case of delete of KCOM.DAT
        K333_serial = 100300
        ' Default device serial and unit stored in the new file.
        K333_unit = 0

        Default_Printer()
        Default_AccessRights()
        ALL_GBL.Clear_all_users("TELTEFEN")
        USER_Write_File()
    End Function

    ''' <summary>
    ''' Resets vessel, sensor, process-control and timing values to their defaults, using the
    ''' module's *Def constants where they exist. It also blanks several identity strings and
    ''' RepoPath, so callers that need those must set them afterwards.
    ''' </summary>
    Sub Default_Settings()
        Vessel_serial = 0
        Vessel_unit = 0
        Vessel_date = Now                        '3. 190904
        Vessel_type = 0
        Nozzle_type = 0
        Igniters_type = 0
        Altitude_type = 0
        Altitude = 0
        SensorA_type = 0
        Sensitivity_A = -37
        SensorB_type = 0
        Sensitivity_B = -37
        IOL_Pv = True
        IOL_Pz = True
        RTD = True
        InertOxy = 0.5

        uPnType = 1
        AutoSett = True        '' Click_Test
        PumpSett = True        ' permanent for bug in V.3.13
        TempCtrl = True
        CleanSett = True
        Debug_info = False          '3.191020
        Curve_dPdt = False          '3.191020

        advSettings = False


        tsSett = 8.0
        PiSett = PiDef
        PeSett = PeDef
        PzSett = PzDef
        TwSett = 20.0
        ThSett = thDef
        txSett = txDef
        tiSett = tiDef
        tpSett = tpDef
        uPex_Tu = True
        uPex_Pu = True
        udPdt_Pu = True
        tdiMax = tdiMaxDef
        '
        VolSphere = 20.0
        VolStorage = StorageDef
        sIdty = ""
        nozzle = ""
        vessel_sn = ""
        ctrlsys = "TELTEFEN333"       '3. 190807  
        igniters = ""
        sPrinter = ""
        RepoPath = ""
        auto_login = True
        Windows_Dialog = False
        master = True
    End Sub

    Sub Default_Printer()
        ' Colours are stored as OLE colour integers so they fit the file's Int32 slots.
        RepMskCol = ColorTranslator.ToOle(dblue)
        RepVarCol = ColorTranslator.ToOle(black)
        RepErrCol = ColorTranslator.ToOle(red)
        MarginsTop = 60
        MarginsLeft = 79
        MarginsRight = 60
        MarginsBottom = 60
        prWidth = 669.0!
        prHeight = 1047.0!
        prTop = 59.0!
        prBottom = 1106.0!
        prLeft = 79.0!
        prRight = 748.0!
        prDx = 3.94
        prDy = 3.95
        sPrinter = ""
    End Sub

    ''' <summary>
    ''' Clears the whole 8 by 32 grid, then grants a fixed set of entries in rows 0 to 4. Rows 5 to
    ''' 7 and column 0 stay False.
    ''' </summary>
    Private Sub Default_AccessRights()
        Dim i, j As Int32
        For i = 0 To 7
            For j = 0 To 31
                AR(i, j) = False
            Next
        Next

        AR(0, 6) = True
        AR(1, 1) = True
        AR(1, 2) = True   '' analyse
        AR(1, 3) = True   '' printer
        AR(1, 4) = True   '' diagnostic	
        AR(1, 5) = True   '' Len_Launch
        AR(1, 6) = True   '' defaults

        AR(2, 1) = True   '' start-up
        AR(2, 2) = True   '' pre-cleaning
        AR(2, 3) = True   '' deionization
        AR(2, 4) = True   '' injection
        AR(2, 5) = True   '' post-cleaning

        AR(3, 1) = True   '' Length
        AR(3, 2) = True   '' Error messages
        AR(3, 3) = True   '' Coefficients
        AR(3, 4) = True   '' deviations

        AR(4, 1) = True   '' pulses	
        AR(4, 2) = True   '' settings
        AR(4, 3) = True   '' FW
    End Sub

    ''' <summary>
    ''' Checks myUser for a non-blank username and password, activation, and non-zero status and
    ''' power. The result goes into myUser.audit and is returned, and myUser's fields are copied
    ''' into Kuser(ii) whether or not the check passes. The slot's setup and expiry dates are not
    ''' touched.
    ''' </summary>
    Function Update_Kuser(ByVal ii As Int32) As Boolean     '4. 170719

        Update_Kuser = True
        If myUser.username.Trim = "" Then Update_Kuser = False
        If myUser.password.Trim = "" Then Update_Kuser = False
        If Not myUser.activated Then Update_Kuser = False
        If myUser.status = 0 Then Update_Kuser = False
        If myUser.power = 0 Then Update_Kuser = False

        myUser.audit = Update_Kuser

        Kuser(ii).audit = myUser.audit       '3. 180629
        Kuser(ii).activated = myUser.activated
        Kuser(ii).automatic = myUser.automatic
        Kuser(ii).status = myUser.status
        Kuser(ii).power = myUser.power
        Kuser(ii).coCode = myUser.coCode     '4. 221207
        Kuser(ii).password = myUser.password
        Kuser(ii).username = myUser.username
        Kuser(ii).signature = myUser.signature

    End Function           '4. 170719

    ''' <summary>
    ''' Resets Kuser to the built-in account in slot 0, named by translation text 309, followed by
    ''' nine blank, inactive slots.
    ''' </summary>
    Sub Clear_Kusers()

        Kuser(0).audit = True
        Kuser(0).activated = True
        Kuser(0).automatic = True
        Kuser(0).status = 20
        Kuser(0).power = 50
        Kuser(0).date_setup = #2/24/1947#                       '3. 190701
        Kuser(0).date_expired = #2/24/1947#
        Kuser(0).coCode = Code_Computername()
        Kuser(0).password = "TELTEFEN"
        Kuser(0).username = K_TRANS.xInfo(309)
        Kuser(0).signature = "Belnonor AG"

        For i As Int16 = 1 To 9
            Kuser(i).audit = False
            Kuser(i).activated = False
            Kuser(i).automatic = True
            Kuser(i).status = 0
            Kuser(i).power = 0
            Kuser(i).date_setup = #1/1/2007#
            Kuser(i).date_expired = #1/1/2007#
            Kuser(i).password = ""
            Kuser(i).username = ""
            Kuser(i).signature = ""
        Next

    End Sub

    ''' <summary>
    ''' Writes myString as a length-prefixed string at a fixed offset in the memory image, so its
    ''' length never shifts the next slot. Nothing is stored as an empty string. A string longer
    ''' than maxlen keeps its first maxlen-1 characters: with maxlen 3, "ENGL" is stored as "EN".
    ''' Errors are reported and not rethrown.
    ''' </summary>
    Private Sub Write_String(ByVal position As Int32, ByVal maxlen As Int32, ByVal myString As String)

        Dim MsgAns As MsgBoxResult

        Try
            If myString Is Nothing Then
                myString = ""
            End If

            ms.Position = position
            If myString.Length > maxlen Then
                w.Write(myString.Substring(0, maxlen - 1))
            Else
                w.Write(myString)
            End If
        Catch ex As Exception
            MsgAns = All_MsgBox(K_TRANS.xInfo(561) + CStr(Err.Number) + vbCr + ErrorToString(Err.Number), vbExclamation, "User.dat:  Write_String")
        End Try

    End Sub

    ''' <summary>
    ''' Reads a length-prefixed string at position and reverses a per-character shift. Character n
    ''' has code_start + n*code_diff subtracted, e.g. 5438 for the first character and 5444 for the
    ''' second, unless the difference is 60000 or more, in which case the character is kept. Returns
    ''' "" if the read itself fails.
    ''' </summary>
    Private Function Read_Crypt(ByVal position As Int32) As String

        Dim y, X As Int32
        Dim hold As String
        Dim ii, len_ As Int32
        Dim MsgAns As MsgBoxResult

        Read_Crypt = ""
        Try
            fsr.Position = position
            hold = r.ReadString
            If hold Is Nothing Then
                hold = ""
            End If
            Read_Crypt = hold

            y = code_start
            len_ = Len(hold)
            If len_ > 0 Then
                For ii = 1 To len_
                    y += code_diff
                    ' Mid is 1-based, so ii runs from 1 to the string length.
                    X = AscW(Mid(hold, ii))
                    If X - y < 60000 Then X -= y
                    Mid(Read_Crypt, ii) = ChrW(X)
                Next ii
            End If
        Catch ex As Exception
            MsgAns = All_MsgBox(K_TRANS.xInfo(561) + CStr(Err.Number) + vbCr + ErrorToString(Err.Number), vbExclamation, "User.dat:  Read_Crypt")
        End Try

    End Function

    ''' <summary>
    ''' Seeks the shared reader to position and reads one length-prefixed string as written by
    ''' Write_String. On error it shows a message and returns "".
    ''' </summary>
    Private Function Read_String(ByVal position As Int32) As String

        Dim hold As String
        Dim MsgAns As MsgBoxResult

        Read_String = ""
        Try
            fsr.Position = position
            hold = r.ReadString
            If hold Is Nothing Then
                hold = ""
            End If
            Read_String = hold
        Catch ex As Exception
            MsgAns = All_MsgBox(K_TRANS.xInfo(561) + CStr(Err.Number) + vbCr + ErrorToString(Err.Number), vbExclamation, "User.dat:  Read_String")
        End Try

    End Function

End Module
