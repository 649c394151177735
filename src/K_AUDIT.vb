' Keeps and displays an audit trail: Write_AuditEvent appends dated records to Audit, and
' Refresh_Audit renders the records not yet shown into the FgAudit grid, one row per record.
' Audit_Date, Audit_Time, Audit_Cause, Audit_Event and Audit_Value each turn one record into the
' text of one column. The last two are steered by the record's disp kind, and event text also
' comes from the code-to-text table acoList. Audit_Assignments must fill acoList, after xInfo and
' xRepo hold their texts, before any event text is built. Init_fgAudit and Init_fgUsers rebuild
' the two grids; Refresh_Audit calls both when isnew is set or the trail shrinks.
Option Strict On
Option Explicit On
Module K_AUDIT

    '-------------------------------------------------------------------------------
    ' Audit
    Public Const atySystem As Integer = 110
    ''' <summary>
    ''' With atySystem above, these are the record origins stored in audit_type; Audit_Cause turns
    ''' each into the Cause column, and Audit_Event returns empty text for any other value.
    ''' </summary>
    Public Const atyMachine As Integer = 120
    Public Const atyUserCmd As Integer = 130
    Public Const atyInterface As Integer = 140

    ''' <summary>
    ''' Event codes stored in audit_code and matched against auCode in acoList; each code here has
    ''' one entry in Audit_Assignments.
    ''' </summary>
    Public Const acoTest As Integer = 300
    Public Const acoTestSim As Integer = 301
    Public Const acoComLost As Integer = 400
    Public Const acoComFound As Integer = 410
    Public Const acoFileNew As Integer = 500
    Public Const acoFileOpen As Integer = 510
    Public Const acoFileSaved As Integer = 520
    Public Const acoFileError As Integer = 530
    Public Const acoImport80 As Integer = 560
    Public Const acoUnlocked As Integer = 570
    Public Const acoApplDown As Integer = 600
    Public Const acoApplUp As Integer = 610
    Public Const acoApplError As Integer = 620
    Public Const acoAuditEnd As Integer = 800
    Public Const acoUserModi As Integer = 900

    Public Const acoVessel As Integer = 1010
    Public Const acoControl As Integer = 1020
    Public Const acoSensor As Integer = 1030
    Public Const acoNozzle As Integer = 1040
    Public Const acoIgniters As Integer = 1050
    Public Const acoProc As Integer = 1060
    Public Const acoPnType As Integer = 1070
    Public Const acoSensA As Integer = 1080
    Public Const acoSensB As Integer = 1090
    Public Const acoHeight As Integer = 1100
    Public Const acoK333 As Integer = 1110
    Public Const acoFlash As Integer = 1120

    ''' <summary>
    ''' One row of the code lookup: auCode is matched against a record's audit_code, auInfo and
    ''' auRepo hold the event text from the two text sets, and auDisp holds a display kind from the
    ''' a-constants below.
    ''' </summary>
    Public Structure acoList_Record
        Public auCode As Integer
        Public auInfo As String
        Public auRepo As String
        Public auDisp As Integer
    End Structure
    ''' <summary>
    ''' Set by Audit_Assignments to the index of its last entry; Audit_Event searches indices 0 to
    ''' this value only.
    ''' </summary>
    Public acoList_max As Integer            ' index of last audit list entry
    ''' <summary>
    ''' Indices 0 to 30; Audit_Assignments fills 0 to 26, so at most four more codes fit before the
    ''' fill runs past the end.
    ''' </summary>
    Public acoList() As acoList_Record = New acoList_Record(30) {}

    ''' <summary>
    ''' The audit trail of the open file, entries 1 to Kglobal.last_audit.
    ''' </summary>
    Public Structure Audit_Record
        Public date_time As Date
        Public audit_type As Integer
        Public user_index As Integer
        Public audit_code As Integer
        Public value_1 As Integer
        Public value_2 As Integer
        Public disp As Integer
    End Structure
    ''' <summary>
    ''' Write_AuditEvent raises last_audit before writing, so it never writes index 0, and slot
    ''' audit_max ends up holding the end-of-trail record.
    ''' </summary>
    Public Audit(audit_max) As Audit_Record

    ''' <summary>
    ''' Display kinds stored in a record's disp; Audit_Event and Audit_Value choose their formatting
    ''' by them, and a kind that neither one handles gives the plain list text and an empty value.
    ''' </summary>
    Public Const aNone As Short = 0
    Public Const aOK As Short = 1
    Public Const aYN As Short = 2
    Public Const aItem As Short = 3
    Public Const aSelect As Short = 4

    Public Const aNum0 As Short = 5
    Public Const aNum1 As Short = 6
    Public Const aNum2 As Short = 7
    Public Const aNum3 As Short = 8

    Public Const aPercent As Short = 16
    Public Const aVolt As Short = 17
    Public Const aPcb As Short = 18
    Public Const aOnOff As Short = 19
    Public Const aHex As Short = 20

    Public Const ahrs As Short = 24
    Public Const amin As Short = 25
    Public Const asec As Short = 26
    Public Const amsec As Short = 27

    Public Const aPercent1 As Short = 28
    Public Const aPercent2 As Short = 29
    Public Const aWatt As Short = 30

    Public Const aBatch As Short = 40
    Public Const aDate As Short = 43
    Public Const aError As Short = 44
    Public Const aLanguage As Short = 45

    Public Const aKeyFile As Short = 52
    Public Const aFilename As Short = 53
    Public Const aFileError As Short = 54
    Public Const aApplError As Short = 55

    Public Const aInterface As Short = 56
    Public Const aTest As Short = 57

    Public Const aVessel As Short = 58
    Public Const aControl As Short = 59
    Public Const aSensor As Short = 60
    Public Const aNozzle As Short = 61
    Public Const aIgniters As Short = 62
    Public Const aProc As Short = 63
    Public Const aPnType As Short = 64
    Public Const aSensA As Short = 65
    Public Const aSensB As Short = 66
    Public Const aHeight As Short = 67
    Public Const aK333 As Short = 68
    Public Const aFlash As Integer = 69


    '-------------------------------------------------------------------------------
    Public Sub Audit_Assignments()

        ' Fills acoList in the order shown, raising a before each entry, and leaves acoList_max at
        ' 26. The texts are read from xInfo and xRepo during this call, so it must run after those
        ' hold their current texts, and again if they change.
        Dim a As Integer
        a = -1                                                                      'a will be incremented before each entry

        a += 1                                                                      ' 300
            acoList(a).auCode = acoTest
            acoList(a).auDisp = aTest
            acoList(a).auInfo = xInfo(524)
            acoList(a).auRepo = xRepo(524)

        a += 1                                                                      ' 301
            acoList(a).auCode = acoTestSim
            acoList(a).auDisp = aTest
            acoList(a).auInfo = xInfo(531)
            acoList(a).auRepo = xRepo(531)

        a += 1                                                                      ' 400
            acoList(a).auCode = acoComLost
            acoList(a).auDisp = aInterface
            acoList(a).auInfo = xInfo(84)
            acoList(a).auRepo = xRepo(84)

        a += 1                                                                      ' 410
            acoList(a).auCode = acoComFound
            acoList(a).auDisp = aInterface
            acoList(a).auInfo = xInfo(83)
            acoList(a).auRepo = xRepo(83)

        a += 1                                                                      ' 500
            acoList(a).auCode = acoFileNew
            acoList(a).auDisp = aKeyFile
            acoList(a).auInfo = xInfo(193)
            acoList(a).auRepo = xRepo(193)

        a += 1                                                                      ' 510
            acoList(a).auCode = acoFileOpen
            acoList(a).auDisp = aNone
            acoList(a).auInfo = xInfo(195)
            acoList(a).auRepo = xRepo(195)

        a += 1                                                                      ' 520
            acoList(a).auCode = acoFileSaved
            acoList(a).auDisp = aFilename
            acoList(a).auInfo = xInfo(196)
            acoList(a).auRepo = xRepo(196)

        a += 1                                                                      ' 530
            acoList(a).auCode = acoFileError
            acoList(a).auDisp = aFileError
            acoList(a).auInfo = xInfo(188)
            acoList(a).auRepo = xRepo(188)

        a += 1                                                                      ' 560
            acoList(a).auCode = acoImport80
            acoList(a).auDisp = aNone
            acoList(a).auInfo = xInfo(245)
            acoList(a).auRepo = xRepo(245)

        a += 1                                                                      ' 570
            acoList(a).auCode = acoUnlocked
            acoList(a).auDisp = aNone
            acoList(a).auInfo = xInfo(563)
            acoList(a).auRepo = xRepo(563)

        a += 1                                                                      ' 600
            acoList(a).auCode = acoApplDown
            acoList(a).auDisp = aNone
            acoList(a).auInfo = xInfo(280)
            acoList(a).auRepo = xRepo(280)

        a += 1                                                                      ' 610
            acoList(a).auCode = acoApplUp
            acoList(a).auDisp = aNone
            acoList(a).auInfo = xInfo(283)
            acoList(a).auRepo = xRepo(283)

        a += 1                                                                      ' 620
            acoList(a).auCode = acoApplError
            acoList(a).auDisp = aApplError
            acoList(a).auInfo = xInfo(281)
            acoList(a).auRepo = xRepo(281)

        a += 1                                                                      ' 800
            acoList(a).auCode = acoAuditEnd
            acoList(a).auDisp = aNone
            acoList(a).auInfo = xInfo(21)
            acoList(a).auRepo = xRepo(21)

        a += 1                                                                      ' 900
            acoList(a).auCode = acoUserModi
            acoList(a).auDisp = aNone
            acoList(a).auInfo = xInfo(574)
            acoList(a).auRepo = xRepo(574)

        a += 1                                                                      ' 1010
            acoList(a).auCode = acoVessel
            acoList(a).auDisp = aVessel
            acoList(a).auInfo = xInfo(162)
            acoList(a).auRepo = xRepo(162)
        a += 1                                                                      ' 1020
            acoList(a).auCode = acoControl
            acoList(a).auDisp = aControl
            acoList(a).auInfo = xInfo(91)
            acoList(a).auRepo = xRepo(91)

        a += 1                                                                      ' 1030
            acoList(a).auCode = acoSensor
            acoList(a).auDisp = aSensor
            acoList(a).auInfo = xInfo(469)
            acoList(a).auRepo = xRepo(469)

        a += 1                                                                      ' 1040
            acoList(a).auCode = acoNozzle
            acoList(a).auDisp = aNozzle
            acoList(a).auInfo = xInfo(325)
            acoList(a).auRepo = xRepo(325)

        a += 1                                                                      ' 1050
            acoList(a).auCode = acoIgniters
            acoList(a).auDisp = aIgniters
            acoList(a).auInfo = xInfo(160)
            acoList(a).auRepo = xRepo(160)

        a += 1                                                                      ' 1060
            acoList(a).auCode = acoProc
            acoList(a).auDisp = aProc
            acoList(a).auInfo = xInfo(413)
            acoList(a).auRepo = xRepo(413)

        a += 1                                                                      ' 1070
            acoList(a).auCode = acoPnType
            acoList(a).auDisp = aPnType
            acoList(a).auInfo = xInfo(382)
            acoList(a).auRepo = xRepo(382)

        a += 1                                                                      ' 1080
            acoList(a).auCode = acoSensA
            acoList(a).auDisp = aSensA
            acoList(a).auInfo = xInfo(470)
            acoList(a).auRepo = xRepo(470)

        a += 1                                                                      ' 1090
            acoList(a).auCode = acoSensB
            acoList(a).auDisp = aSensB
            acoList(a).auInfo = xInfo(471)
            acoList(a).auRepo = xRepo(471)

        a += 1                                                                      ' 1100
            acoList(a).auCode = acoHeight
            acoList(a).auDisp = aHeight
            acoList(a).auInfo = xInfo(12)
            acoList(a).auRepo = xRepo(12)

        a += 1                                                                                  ' 1110
            acoList(a).auCode = acoK333
        acoList(a).auDisp = aK333
        acoList(a).auInfo = xInfo(617)
        acoList(a).auRepo = xRepo(617)

        a += 1                                                                                  ' 1120
            acoList(a).auCode = acoFlash
        acoList(a).auDisp = aFlash
        acoList(a).auInfo = xInfo(205)
        acoList(a).auRepo = xRepo(205)


        ' With the 27 entries above this is 26. A new code needs only its own block above this
        ' line, within the 31 slots.
        acoList_max = a
    End Sub

    '-------------------------------------------------------------------------------
    Public Sub Refresh_Audit(ByVal isnew As Boolean, ByRef myArray As String(), ByVal ci As System.Globalization.CultureInfo)
        ' called by Update_DataBase_8910(), i.e. every plot interval (0.5 s)

        Dim last_index As Integer                       ' Formerly: bottom_1
        Dim new_last As Integer
        Dim new_end = False

        ' Brings FgAudit up to date with Audit: row j-1 shows record j, and cell 0 holds its
        ' number as a marker of what is already shown. Example: a fresh grid (one row numbered
        ' "0") with last_audit 3 gets two rows added and rows 0 to 2 filled. A later call with
        ' last_audit 4 adds one row, finds row 2 already numbered 3 and fills only row 3.
        With K_MAIN.FgAudit
            .SuspendLayout()
            last_index = .RowCount
            new_last = K_FILE_8.Kglobal.last_audit

            ' dimension the table again if more or less lines are displayed
            If last_index > new_last Or isnew Then
                Init_fgUsers()
                Init_fgAudit()
                ' Init_fgAudit leaves a single row, so the pass restarts at record 1.
                last_index = 1
            End If
            ' Grows the grid to exactly new_last rows; rows are removed only by the rebuild above,
            ' never here.
            If last_index < new_last Then .Rows.AddCopies(0, new_last - last_index)


            ' Without audit the rows are sized but left unfilled.
            If K_FILE_8.Kglobal.with_audit Then

                For j As Integer = last_index To new_last

                    ' A new row may have no value yet; an empty string keeps the ToString below
                    ' from failing.
                    If .Rows(j - 1).Cells(0).Value Is Nothing Then .Rows(j - 1).Cells(0).Value = ""

                    ' The loop starts at the last existing row, which is checked again. Rows whose
                    ' number already equals j are skipped, so each call formats only records not
                    ' shown before.
                    If .Rows(j - 1).Cells(0).Value.ToString() <> CStr(j) Then ' if there is new entry
                        .Rows(j - 1).Cells(0).Value = CStr(j)               ' Lfd. Nummer
                        .Rows(j - 1).Cells(1).Value = Audit_Date(j, ci)     ' Datum
                        .Rows(j - 1).Cells(2).Value = Audit_Time(j, ci)     ' Zeit
                        .Rows(j - 1).Cells(3).Value = " " & Audit_Cause(j, myArray)    ' Ursache
                        .Rows(j - 1).Cells(4).Value = " " & Audit_Event(j, myArray)    ' Ereignis
                        .Rows(j - 1).Cells(5).Value = " " & Audit_Value(j, myArray, ci)    ' Wert
                        new_end = True
                    End If
                Next j

                ' scroll to the last audit entry
                If new_end And new_last > 2 Then
                    ' Reached only when this call wrote a row and there are more than two records;
                    ' it makes the newest row the first one displayed.
                    .FirstDisplayedScrollingRowIndex = new_last - 1
                End If
            End If

            .ResumeLayout()
        End With
    End Sub

    '-------------------------------------------------------------------------------
    Public Function Audit_Date(ByVal index As Integer, ByVal ci As System.Globalization.CultureInfo) As String
        ' Uses the short date pattern "d" of ci. An index outside Audit is skipped by On Error and
        ' leaves the result Nothing.
        On Error Resume Next
        ' Datum: io string
        Audit_Date = CStr(Audit(index).date_time.ToString("d", ci))
    End Function

    '-------------------------------------------------------------------------------
    Public Function Audit_Time(ByVal index As Integer, ByVal ci As System.Globalization.CultureInfo) As String
        ' Uses the short time pattern "t" of ci; an error leaves the result Nothing, as in
        ' Audit_Date.
        On Error Resume Next
        Audit_Time = Audit(index).date_time.ToString("t", ci)
    End Function
    '-------------------------------------------------------------------------------
    Public Function Audit_Cause(ByVal index As Integer, ByRef myArray As String()) As String
        ' Gives the stored user's name for user commands, texts from the passed set for system and
        ' interface records, a fixed name for machine records and "-" for any other type.
        On Error Resume Next

        Select Case Audit(index).audit_type
            Case atyUserCmd
                Audit_Cause = CStr(Kuser(Audit(index).user_index).username)
            Case atySystem
                Audit_Cause = myArray(228)          ' "System"
            Case atyMachine
                Audit_Cause = "TELTEFEN"
            Case atyInterface
                Audit_Cause = myArray(260)          ' Interface 
            Case Else
                Audit_Cause = "-"
        End Select

    End Function
    '-------------------------------------------------------------------------------

    Public Function Audit_Event(ByVal index As Integer, ByRef myArray As String()) As String
        On Error Resume Next

        Dim auKind As Integer
        Dim iAuValue As Integer
        ' Stays empty for unknown record types and for codes that acoList lacks.
        Audit_Event = ""

        ' The empty cases act as a filter: only the four record origins go on to the lookup below.
        Select Case Audit(index).audit_type
            Case atyUserCmd
            Case atySystem
            Case atyMachine
            Case atyInterface
            Case Else
                Exit Function
        End Select

        ' Linear search; the first entry with the record's code wins, and the loop ends after
        ' handling it.
        For auKind = 0 To acoList_max                                                       ' find audit code within audit list
            If acoList(auKind).auCode = Audit(index).audit_code Then
                ' found, then find type

                If myArray.Equals(xInfo) Then
                    ' Reached only when myArray is the xInfo array itself, since arrays compare by
                    ' reference; any other array, even one with equal contents, takes auRepo
                    ' below.
                    Audit_Event &= acoList(auKind).auInfo
                Else
                    Audit_Event &= acoList(auKind).auRepo
                End If

                ' The record's own disp, not the list entry's auDisp, picks the form below.
                iAuValue = Audit(index).value_1
                Select Case Audit(index).disp
                    Case aTest
                        ' Appends value_1; for example, value_1 = 2 adds " - 2" after the list
                        ' text.
                        Audit_Event &= " - " & CStr(iAuValue)

                    ' This case and the next three replace the list text with current Kequipm
                    ' data, not values kept in the record, so older entries show the present
                    ' equipment.
                    Case aControl
                        Audit_Event = Kequipm.ctrlsys.Trim

                    Case aVessel
                        ' Vessel types other than 0 and 1 keep the list text.
                        Select Case Kequipm.Vessel_type
                            Case 0
                                Audit_Event = myArray(4)
                            Case 1
                                Audit_Event = myArray(3)
                        End Select

                    Case aSensA
                        Select Case Kequipm.SensorA_type
                            Case 0
                                Audit_Event = myArray(598) & ": " & myArray(267)
                            Case 1
                                Audit_Event = myArray(598) & ": " & myArray(268)
                            Case Else
                                ' Any other sensor type gets a single text without the prefix.
                                Audit_Event = myArray(367)
                        End Select

                    Case aSensB
                        Select Case Kequipm.SensorB_type
                            Case 0
                                Audit_Event = myArray(599) & ": " & myArray(267)
                            Case 1
                                Audit_Event = myArray(599) & ": " & myArray(268)
                            Case Else
                                Audit_Event = myArray(368)
                        End Select

                    ' These keep the list text; their detail appears only in the Value column.
                    Case aSensor, aNozzle, aIgniters, aProc, aPnType        ' no event

                End Select

                Exit For
            End If
        Next
    End Function

    '-------------------------------------------------------------------------------
    Public Function Audit_Value(ByVal index As Integer, ByRef myArray As String(), ByVal ci As System.Globalization.CultureInfo) As String
        ' Builds the Value column for a record, chosen by its disp. Error kinds show value_1,
        ' tests use value_2 as an index into Kproc, and the other kinds read current header or
        ' equipment data. Kinds not listed give an empty string.
        On Error Resume Next
        Dim s_value1 As Integer    ' s = sonst, sonstige
        Dim s_value2 As Integer
        Audit_Value = ""

        s_value1 = Audit(index).value_1
        s_value2 = Audit(index).value_2
        Select Case Audit(index).disp
            Case aFileError, aApplError
                Audit_Value = CStr(s_value1)
            Case aProc
                Audit_Value = CStr(Kprhead.modi_date.ToString("d", ci))    ' Datum
            Case aVessel
                Audit_Value = Get_Vessel_Serial()
            Case aControl
                ' Joins serial and unit with a dot; for example, 123 and 4 give "123.4". aK333
                ' shows the same.
                Audit_Value = CStr(Kequipm.Ctrlsys_serial) & "." & CStr(Kequipm.Ctrlsys_unit)
            Case aK333
                Audit_Value = CStr(Kequipm.Ctrlsys_serial) & "." & CStr(Kequipm.Ctrlsys_unit)
            Case aSensA
                ' Two decimals in ci's format: 1.5 gives "1.50", or "1,50" under a culture with a
                ' decimal comma.
                Audit_Value = Kequipm.Sensitivity_A.ToString("###0.00", ci)
            Case aSensB
                Audit_Value = Kequipm.Sensitivity_B.ToString("###0.00", ci)
            Case aHeight
                ' Rounded to whole metres; for example, 450.6 gives "451 m".
                Audit_Value = Kequipm.Altitude.ToString("####0", ci) & " m"
            Case aFlash
                ' The flash ID text with every "C_" removed, a comma and two spaces, then the
                ' revision in upper-case hex padded to four digits; for example, Flash_rev 26
                ' gives "001A".
                Audit_Value = Replace(GetFlashID(Kequipm.Flash_ID), "C_", "") & ",  " & Hex(Kequipm.Flash_rev).PadLeft(4, "0"c)

            Case aTest
                ' The Ptype of the procedure at index value_2 selects a text. The case labels
                ' include atyMachine, atyUserCmd, atyInterface, acoTest and acoApplDown, so they
                ' match Ptype 120, 130, 140, 300 and 600. Any other Ptype shows the procedure's
                ' name.
                Select Case Kproc(s_value2).Ptype                               ' value_2 used in aTest
                    Case 0
                        Audit_Value = myArray(523)
                    Case 100
                        Audit_Value = myArray(139)
                    Case atyMachine
                        Audit_Value = myArray(137)
                    Case atyUserCmd
                        Audit_Value = myArray(138)
                    Case atyInterface
                        Audit_Value = myArray(136)
                    Case acoTest
                        Audit_Value = myArray(231)
                    Case 200
                        Audit_Value = myArray(221)
                    Case acoApplDown
                        Audit_Value = myArray(525)
                    Case Else
                        Audit_Value = Kproc(s_value2).Name
                End Select

            Case aNozzle
                Select Case Kequipm.Nozzle_type
                    Case 0
                        Audit_Value = myArray(436)
                    Case 1
                        Audit_Value = myArray(16)
                    Case 2
                        Audit_Value = myArray(101)
                    Case Else
                        ' Types beyond the listed ones show the stored free text, trimmed.
                        Audit_Value = Kequipm.nozzle.Trim
                End Select

            Case aIgniters
                Select Case Kequipm.Igniter_type
                    Case 0
                        Audit_Value = myArray(498)
                    Case 1
                        Audit_Value = myArray(493)
                    Case Else
                        Audit_Value = Kequipm.igniters.Trim
                End Select

            Case aSensor
                Select Case Kequipm.Sensor
                    Case 0
                        Audit_Value = myArray(365)
                    Case Else
                        Audit_Value = myArray(5)
                End Select

            Case aPnType
                Select Case Kequipm.PnType
                    Case 0
                        Audit_Value = myArray(615)
                    Case 2
                        Audit_Value = myArray(3)
                    Case Else
                        Audit_Value = myArray(616)
                End Select

        End Select

        ' eliminate "typical" false 
        If Audit_Value = Nothing Then
            ' A Nothing result, such as one left by an error under On Error, becomes empty. In VB
            ' this test is also true for an empty string.
            Audit_Value = ""
        End If
        ' A bare "0.0" is shown as blank.
        If Audit_Value = "0.0" Then
            Audit_Value = ""
        End If
        ' Cut to the first 40 characters, such as for a long procedure name.
        If Audit_Value.Length > 40 Then
            Audit_Value = Left(Audit_Value, 40)
        End If

    End Function
    '-------------------------------------------------------------------------------
    Public Sub Init_fgAudit()
        ' Resets FgAudit to one row numbered "0" and sizes its six columns in proportion. The
        ' units sum to 187 of the divisor 193, so the columns fill about 97% of the width; for
        ' example, width 386 gives stretch 2 and widths 20, 46, 38, 62, 88 and 120. The "0" never
        ' equals a record number, so Refresh_Audit overwrites this row with record 1.
        On Error Resume Next
        Dim stretch As Double

        With K_MAIN.FgAudit
            stretch = .Width / 193.0                                            ' size of FgAudit window in external units
            .SuspendLayout()
            .Rows.Clear()
            .Rows.Add(1)
            .Columns(0).Width = CInt(10.0 * stretch)                           ' column 0: "Layer" (e.g. 2)
            .Columns(1).Width = CInt(23.0 * stretch)                           ' column 1: "Date" (e.g. "28.08.07")
            .Columns(2).Width = CInt(19.0 * stretch)                           ' column 2: "Time" (e.g. "12:17")
            .Columns(3).Width = CInt(31.0 * stretch)                           ' column 3: "Cause" (e.g. "System" or a user name)
            .Columns(4).Width = CInt(44.0 * stretch)                           ' column 4: "Event" (e.g. "Start of test")
            .Columns(5).Width = CInt(60.0 * stretch)                           ' column 5: "Value" (e.g. "2")

            .Rows(0).Height = layer_height

            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Rows(0).Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Rows(0).Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Rows(0).Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Rows(0).Cells(3).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Rows(0).Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Rows(0).Cells(5).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Rows(0).Cells(0).Value = "0"
            .ResumeLayout()
        End With
    End Sub

    '-------------------------------------------------------------------------------
    Public Sub Init_fgUsers()

        ' Shows each of users 1 to 9 that has audit or activated set, one row each in slot order,
        ' and hides the grid when there are none. The column units sum to 325, the divisor, so the
        ' columns span the width exactly: width 650 gives 170, 280 and 200. The height fits all
        ' rows, for example 25 + 3 × 20 + 2 = 87 for a 25 header and three rows of 20.
        On Error Resume Next
        ' list of recently logged on users.


        ' count users with audit codes or access authorisation
        Dim no_user = 0
        Dim stretch As Double
        For j = 1 To 9
            If Kuser(j).audit Or Kuser(j).activated Then no_user += 1
        Next

        ' activate users window
        With K_MAIN.FgUsers
            stretch = .Width / 325.0                                        ' such stretch = 1.0 if windows have same width

            .SuspendLayout()
            .Rows.Clear()
            If no_user > 0 Then

                ' resize users window
                .Rows.Add(no_user)
                .Columns(0).Width = CInt(85.0 * stretch)                               ' column 0: Username
                .Columns(1).Width = CInt(140.0 * stretch)                              ' column 1: Signature
                .Columns(2).Width = CInt(100.0 * stretch)                              ' column 2: Authorization (e.g. Techniker)

                .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' ix counts filled rows; it stays below no_user because this loop applies the same
                ' test as the count above.
                Dim ix As Integer = 0

                For j = 1 To 9
                    With Kuser(j)
                        If .audit Or .activated Then
                            K_MAIN.FgUsers.Rows(ix).Height = layer_height
                            K_MAIN.FgUsers.Rows(ix).Cells(0).Style = Style_white_left
                            K_MAIN.FgUsers.Rows(ix).Cells(0).Value = " " & .username
                            K_MAIN.FgUsers.Rows(ix).Cells(1).Style = Style_white_left
                            K_MAIN.FgUsers.Rows(ix).Cells(1).Value = " " & .signature
                            K_MAIN.FgUsers.Rows(ix).Cells(2).Style = Style_white_left
                            K_MAIN.FgUsers.Rows(ix).Cells(2).Value = " " & GetAuthorizationName(.power)
                            ix += 1
                        End If
                    End With
                Next
                .Height = CInt(.ColumnHeadersHeight + no_user * layer_height + 2)

                .ResumeLayout()
                .Visible = True
            Else
                .ResumeLayout()
                .Visible = False
            End If
        End With
    End Sub

    '-------------------------------------------------------------------------------
    ''' <summary>
    ''' Adds an entry to the audit trail of the open file; save writes it at once. The user of a
    ''' command is entered in the file's user list. The last free entry records the end of the
    ''' trail.
    ''' </summary>
    Public Sub Write_AuditEvent(ByVal kind As Integer, ByVal code As Integer, ByVal disp As Integer, Optional ByVal value_1 As Integer = 0, Optional ByVal value_2 As Integer = 0, Optional ByVal save As Boolean = False)
        ' Nothing is written when audit is off or the trail is full. When only one slot is free,
        ' the requested record is replaced by a system end-of-trail record that keeps only value_1
        ' and value_2. For example, with last_audit at audit_max - 1 the call fills slot
        ' audit_max, and every later call exits here.
        If Not Kglobal.with_audit Or Kglobal.last_audit >= audit_max Then Exit Sub
        If Kglobal.last_audit = audit_max - 1 Then
            kind = atySystem
            code = acoAuditEnd
            disp = aNone
        End If
        ' Raised before writing, so records occupy slots 1 to last_audit.
        Kglobal.last_audit += 1
        With Audit(Kglobal.last_audit)
            .date_time = Now
            .audit_type = kind
            ' Only user commands look up a user index; other records store 0.
            .user_index = If(kind = atyUserCmd, Audit_User(), 0)
            .audit_code = code
            .value_1 = value_1
            .value_2 = value_2
            .disp = disp
        End With
        ' With save set, the file is updated at once, passing the index of this record.
        If save Then KeyFile_Update(True, False, False, True, False, False, Kglobal.last_audit)
    End Sub

    ''' <summary>
    ''' Returns 0 when the current user has no name. Otherwise it returns the first of slots 1 to 9
    ''' whose name equals that name exactly, or else the first empty slot, after calling
    ''' Update_Kuser for that slot. It returns 0 when all nine slots hold other names.
    ''' </summary>
    Private Function Audit_User() As Integer
        If myUser.username Is Nothing OrElse myUser.username.Trim = "" Then Return 0
        For j As Integer = 1 To 9
            If Kuser(j).username = myUser.username Then Return j
        Next
        For j As Integer = 1 To 9
            If Kuser(j).username Is Nothing OrElse Kuser(j).username.Trim = "" Then
                Update_Kuser(j)
                Return j
            End If
        Next
        Return 0
    End Function
End Module
