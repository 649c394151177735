#Region "Imports"
Imports VB = Microsoft.VisualBasic
#End Region

Module K_PARAM
    Public ParamPathFile As String
    Private Ifs As System.IO.FileStream
    Private Iw As System.IO.BinaryWriter
    Private Ir As System.IO.BinaryReader

#Region "File handling"
    '------------ open a parameter-file for reading or writing
    Public Function Param_File_Open(ByVal myPathFile As String, ByVal write As Boolean) As Boolean
        Dim F As System.IO.FileInfo
        On Error Resume Next
        '
        Param_File_Open = False
        '
        If Not Ir Is Nothing Then Ir.Close()
        If Not Iw Is Nothing Then Iw.Close()
        If Not Ifs Is Nothing Then Ifs.Close()

        If write = False Then
            If Not System.IO.File.Exists(myPathFile) Then
                Exit Function
            Else
                F = New System.IO.FileInfo(myPathFile)
                ' 256000 bytes is 2000 slots of 128 bytes: slot 0 holds the header and slots 1 to
                ' 1999 hold one record each.
                If F.Length <> 256000 Then Exit Function 'the file has not the right length
                Ifs = New System.IO.FileStream(myPathFile, IO.FileMode.Open)
            End If
        Else
            ' OpenOrCreate keeps an existing file's bytes. Any byte the write below does not
            ' touch, such as the gaps between fields in a record, keeps its old value.
            Ifs = New System.IO.FileStream(myPathFile, IO.FileMode.OpenOrCreate)
        End If
        '
        Ir = New System.IO.BinaryReader(Ifs)
        Iw = New System.IO.BinaryWriter(Ifs)
        Param_File_Open = True
        '
    End Function
    Public Sub Param_File_Close()
        Try
            If Not Ir Is Nothing Then Ir.Close()
            If Not Iw Is Nothing Then Iw.Close()
            If Not Ifs Is Nothing Then Ifs.Close()
        Catch ex As Exception
            All_MsgBox("The process failed:  Param_File_Close" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    Public Function Param_File_Read(ByVal PathFile As String, ByVal myModule As UInt16, ByRef pHeader As Param_Header, ByRef pRecord() As Param_Record) As Boolean
        'this function reads a parameter-file and separate its content to memory
        Dim k As Integer
        Dim position As Integer
        Dim x As Boolean
        Dim data As String
        '
        Param_File_Read = False
        x = False
        data = ""
        '
        If Param_File_Open(PathFile, False) = False Then Exit Function
        '
        Try
            '
            '--- read and test file-header
            '
            position = 0
            Ifs.Position = position
            ' CBool turns any nonzero Int16 into True. The writer stores True as -1.
            pHeader.defined = CBool(Ir.ReadInt16)
            pHeader.TypeSel = Ir.ReadUInt16 : 'type
            pHeader.App_module = Ir.ReadUInt16 : 'application 8010 for TORDAVEX or 8011 for KXW
            pHeader.App_release = Ir.ReadUInt16 : 'application 9746 = 1992.6
            ' The date is stored as an OLE Automation double: whole days since the OLE base date,
            ' with the time of day as the fraction.
            pHeader.Backup_date = Date.FromOADate(Ir.ReadDouble)
            pHeader.company = Read_String(position + 20)
            pHeader.signature = Read_String(position + 20 + 52)
            '
            If pHeader.defined = False Then
                x = True : 'the header is undefined
                data = "undefined"
            End If
            ' Each failed check overwrites data, so the message names only the last check that
            ' failed. x still rejects the file if any check failed.
            If pHeader.TypeSel <> 3 Then
                x = True
                data = "not for TELTEFEN333"
            End If
            If pHeader.App_module <> myModule Then
                x = True
                data = "not for my module"
            End If

            If x = False Then
                ' the header is valid
                position = 128 : 'position at the beginning of the 2nd 128Byte-record
                For k = 1 To 1999 : 'read each following 128Byte data record
                    Ifs.Position = position
                    ' The caller's array must reach index 1999; element 0 is never used because
                    ' slot 0 is the header. A shorter array raises an exception, which is caught
                    ' below, and the read returns False.
                    With pRecord(k)
                        .defined = CBool(Ir.ReadInt16)
                        .valid = CBool(Ir.ReadInt16)
                        .FUN = Ir.ReadUInt16
                        .vInt32 = Ir.ReadInt32
                        .vSingle = Ir.ReadSingle
                        ' The numeric fields take bytes 0 to 13 of the record. The mnemonic string
                        ' starts at byte 22 and the description at byte 58. Each string carries
                        ' its own length prefix as written by BinaryWriter.
                        .ParMnemo = Read_String(position + 22)
                        .ParDescr = Read_String(position + 22 + 36)
                    End With
                    '
                    position = position + 128 : 'position at the next 128Byte record
                    If Ifs.Length < (position + 128) Then Exit For
                Next k
            Else
                MsgBox("Parameter-File is " & data, MsgBoxStyle.Exclamation)
            End If
            '
            Param_File_Read = Not x
            '
        Catch ex As Exception
            Param_File_Read = False
            All_MsgBox("Param_File_Read" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Exclamation, "")
        Finally
            Param_File_Close()
        End Try
    End Function

    Public Function Param_File_Write(ByVal PathFile As String, ByVal myModule As UInt16, ByRef pHeader As Param_Header, ByRef pRecord() As Param_Record) As Boolean
        Dim k, position As Integer
        '
        Param_File_Write = False
        '
        If Param_File_Open(PathFile, True) = False Then Exit Function
        '
        Try
            Ifs.Position = 0
            '
            'write the header information
            Iw.Write(CShort(-1)) : 'D0 -1 = defined true
            Iw.Write(CUShort(3)) : 'type = parameter-file
            Iw.Write(myModule) : 'application 8010 for TORDAVEX or 8011 for KXW
            Iw.Write(CUShort(9746)) : 'application 9746 = 1992.6
            ' The header always gets the time of writing, not the Backup_date held in pHeader.
            Iw.Write(Now.ToOADate) : 'D0-D7: 8Byte (64Bit) IEE-Format
            ' position is still 0 here, so the two header strings go to bytes 20 and 72, the same
            ' offsets Param_File_Read reads them from. Bytes 0 to 15 hold the fixed header fields.
            Write_String(position + 20, 24, myUser.username) 'D0-D51:  2 Byte per character : 26 characters max
            Write_String(position + 20 + 52, 24, myUser.signature) 'D0-D51:  2 Byte per character : 26 characters max
            '
            'write each parameter record to file
            position = 128 : 'position at the beginning of the 2nd 128Byte-record
            For k = 1 To 1999 : 'write each following 128Byte data record
                Ifs.Position = position
                With pRecord(k)
                    ' CShort(True) is -1 and CShort(False) is 0, so the field is 0 or -1 on disk.
                    Iw.Write(CShort(.defined))
                    Iw.Write(CShort(.valid))
                    Iw.Write(.FUN) : 'D0-D3 8bit-Byte : FUN-description
                    Iw.Write(.vInt32)
                    Iw.Write(.vSingle)
                    Write_String(position + 22, 16, .ParMnemo) 'D0-D31:  2 Byte per character : 16 characters max
                    Write_String(position + 22 + 36, 32, .ParDescr) 'D0-D63:  2 Byte per character : 32 characters max
                End With
                '
                position = position + 128 : 'position at the next 128Byte record
            Next k
            '
            'set a marker to the used file to show that this file had been filled with data to the end
            Ifs.Position = 256000 - 1
            ' Writing this last byte grows a new or shorter file to exactly 256000 bytes, the
            ' length Param_File_Open requires before it will read. Without it, a file whose last
            ' strings end early would be rejected on load.
            Iw.Write(True)
            '
            Param_File_Write = True
            '
        Catch ex As Exception
            Param_File_Write = False
            All_MsgBox("Param_File_Write" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Exclamation, "")
        Finally
            Param_File_Close()
        End Try
    End Function

#End Region

#Region "Subs"

    Public Sub Param_File_Save(ByRef pHeader As Param_Header, ByRef pRecord() As Param_Record)
        'this function generates a parameter-file from data in the memory
        On Error Resume Next
        Dim validPath As Boolean
        Dim pathFile, FN As String
        '
        pathFile = Get_Path(ParFile)
        FN = ""
        validPath = False
        '
        FN = Create_ParFilename(pHeader, pRecord) & ".par"
        '
        If Windows_Dialog Then
            '========================================================
            'this procedure uses a Windows-Dialog-box to write a file
            '========================================================
            With K_MAIN.SaveFileDialog
                .DefaultExt = "par"
                .Title = "Write a parameter-file"
                .Filter = "parameter-file  (*.par)|*.par"
                .InitialDirectory = pathFile
                .FileName = FN
                '
                If .ShowDialog() = DialogResult.OK Then
                    ParamPathFile = .FileName
                    validPath = True
                End If
            End With
        Else
            '================================================================
            'this procedure uses a TELTEFEN-made-dialog to search and write a file
            '================================================================
            sSave.DefaultExt = "par"
            sSave.Title = "Write a parameter-file"
            sSave.Filter = "*.par"
            sSave.InitialDirectory = pathFile
            sSave.FileName = FN
            '
            Menu_Branch(1070)
            If sSave.ok = True Then
                ParamPathFile = sSave.FileName
                validPath = True
            End If
        End If
        '
        '------------------------------------------------------------------------------------------
        'validPath is true if the file is to be saved
        '------------------------------------------------------------------------------------------
        If validPath Then
            FN = System.IO.Path.GetFileName(ParamPathFile)
            pathFile = Get_Path(ParamPathFile)
            validPath = False
            ' Only modules 10 and 11 are written. For any other module nothing is saved and no
            ' message appears.
            Select Case pHeader.App_module
                Case 10 : validPath = Param_File_Write(ParamPathFile, 10, TORDAVEX_Header, TORDAVEX_Param)
                Case 11 : validPath = Param_File_Write(ParamPathFile, 11, KXW_Header, KXW_Param)
            End Select
            '
            If validPath Then All_MsgBox("Parameters written to  " & FN, MsgBoxStyle.Information, "")
        End If
    End Sub

    Public Function Param_File_Load(ByVal myModule As UInt16) As Boolean
        'this procedure loads a parameterfile into the dedicated memory
        Dim pathFile, FN As String
        '
        pathFile = ""
        FN = ""
        Param_File_Load = False
        On Error Resume Next
        '
        If Windows_Dialog Then
            '==========================================================
            'this procedure uses a Windows-Dialog-box to handle the file
            '==========================================================
            With K_MAIN.OpenFileDialog
                '
                .Title = "Load a parameter-file"
                .DefaultExt = "par"
                .Filter = "parameter-file  (*.par)|*.par"
                .InitialDirectory = pathFile
                .FileName = FN
                '
                If .ShowDialog() = DialogResult.OK Then
                    ParamPathFile = .FileName
                    Param_File_Load = True
                End If
            End With
        Else
            '==================================================================
            'this procedure uses a TELTEFEN-made-Dialog to search and handle the file
            '==================================================================
            sOpen.Title = "Load a parameter-file"
            sOpen.DefaultExt = "par"
            sOpen.Filter = "*.par"
            sOpen.InitialDirectory = pathFile
            sOpen.FileName = FN
            sOpen.PathFile = FN
            Menu_Branch(1060)
            If sOpen.ok = True Then
                ParamPathFile = sOpen.FileName
                Param_File_Load = True
            End If
            '
        End If
        '
        If Param_File_Load Then
            Param_File_Load = False
            ' Any module other than 10 or 11 returns False without reading the chosen file.
            Select Case myModule
                Case 10
                    Param_File_Load = Param_File_Read(ParamPathFile, 10, TORDAVEX_Header, TORDAVEX_Param)
                Case 11
                    Param_File_Load = Param_File_Read(ParamPathFile, 11, KXW_Header, KXW_Param)
            End Select
            '

        End If
    End Function

    Private Sub Write_String(ByVal position As Integer, ByVal maxlen As Integer, ByVal myString As String)
        ' While FailNo is nonzero, every string write is skipped, so one failure leaves all later
        ' strings in this file unwritten.
        If FailNo <> 0 Then Exit Sub
        Try
            If myString Is Nothing Then myString = ""
            Ifs.Position = position
            If myString.Length > maxlen Then
                Iw.Write(myString.Substring(0, maxlen))
            Else
                Iw.Write(myString)
            End If
        Catch ex As Exception
            FailNo = Err.Number
            All_MsgBox(xInfo(561) & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Param-file:  Write_String")
        End Try
    End Sub
    Private Function Read_String(ByVal position As Integer) As String
        Read_String = ""
        If FailNo = 0 Then
            ' A failed string read returns "" and does not set FailNo, so the remaining fields are
            ' still read.
            Try
                Ifs.Position = position
                Read_String = Ir.ReadString
                If Read_String Is Nothing Then Read_String = ""
            Catch ex As Exception
                Read_String = ""
            End Try
        End If
    End Function

#End Region

#Region "Getter/Setter"

    ''' <summary>
    ''' Linear search over records 1 to 1999. The first record with a matching FUN wins, so
    ''' duplicates further on are never seen. An unknown FUN returns 0.
    ''' </summary>
    Function GetParam(ByRef myParam() As Param_Record, ByVal FUN As Integer) As Single
        Dim k As Integer
        '
        GetParam = 0
        For k = 1 To 1999
            If myParam(k).FUN = FUN Then
                GetParam = myParam(k).vSingle : Exit For
            End If
        Next k
    End Function
    ''' <summary>
    ''' Only a record that already carries this FUN is changed, and it is marked valid. An unknown
    ''' FUN changes nothing, and no record is added.
    ''' </summary>
    Sub SetParam(ByRef myParam() As Param_Record, ByVal FUN As Integer, ByVal vs As Single)
        Dim k As Integer

        For k = 1 To 1999
            If myParam(k).FUN = FUN Then
                myParam(k).vSingle = vs
                myParam(k).valid = True
                Exit For
            End If
        Next k
    End Sub

    Function GetParamInt(ByRef myParam() As Param_Record, ByVal FUN As Integer) As Integer
        Dim k As Integer
        '
        GetParamInt = 0
        For k = 1 To 1999
            If myParam(k).FUN = FUN Then
                GetParamInt = myParam(k).vInt32 : Exit For
            End If
        Next k
    End Function
    Sub SetParamInt(ByRef myParam() As Param_Record, ByVal FUN As Integer, ByVal vi As Integer)
        Dim k As Integer

        For k = 1 To 1999
            If myParam(k).FUN = FUN Then
                myParam(k).vInt32 = vi
                myParam(k).valid = True
                Exit For
            End If
        Next k
    End Sub
    Function GetParamDate(ByRef myParam() As Param_Record, ByVal FUN As Integer) As String
        On Error Resume Next

        Dim k As Integer
        Dim v As Double
        Dim dt As DateTime
        Dim i As Long
        '
        i = 0 : GetParamDate = "?"
        For k = 1 To 1999
            If myParam(k).FUN = FUN Then
                i = myParam(k).vInt32 : Exit For
            End If
        Next k
        ' vInt32 holds whole OLE Automation days, so the time of day is always midnight. A value
        ' of zero or less, or an unknown FUN, gives "?".
        v = i : dt = Date.FromOADate(v)
        If IsDate(dt) And v > 0 Then GetParamDate = dt.ToString("d", InfoCi)
    End Function
    Function GetParamInit(ByRef myParam() As Param_Record, ByVal FUN As Integer) As String
        Dim k, i As Integer
        '
        i = 0 : GetParamInit = "?"
        For k = 1 To 1999
            If myParam(k).FUN = FUN Then
                i = myParam(k).vInt32 : Exit For
            End If
        Next k
        ' Hex gives uppercase digits without leading zeros, for example 16706 gives "4142". A
        ' negative value gives eight digits, for example -1 gives "FFFFFFFF".
        GetParamInit = Hex_to_Characters(Hex(i))
    End Function

#End Region

#Region "functions"

    Function Create_ParFilename(ByRef pHeader As Param_Header, ByRef pRecord() As Param_Record) As String
        Dim FN As String
        FN = "P081_"
        Select Case pHeader.App_module
            ' Example: module 10 with FUN 8791 set to 3 gives "P081_503". Without that record
            ' GetParamInt returns 0, which gives "P081_500". Any other module gives just "P081_".
            Case 10 : FN = FN & CStr(500 + GetParamInt(pRecord, 8791))
            Case 11 : FN = FN & CStr(600 + GetParamInt(pRecord, 8791))
        End Select
        Create_ParFilename = FN
    End Function

#End Region

    ''' <summary>
    ''' SetParam and SetParamInt only touch records that already hold each FUN. Defaults for numbers
    ''' missing from TORDAVEX_Param are silently dropped. Every default that is applied marks its record
    ''' valid.
    ''' </summary>
    Sub TORDAVEX_IOL_Param_Default()
        SetParam(TORDAVEX_Param, 17506, Sensitivity_A)
        SetParam(TORDAVEX_Param, 17507, 20) : 'pattern delay time
        SetParam(TORDAVEX_Param, 17508, 10) : 'double track delay time
        '
        SetParamInt(TORDAVEX_Param, 5223, 0) : 'Pattern editor A
        SetParamInt(TORDAVEX_Param, 5224, 0) : 'Pattern editor A
        SetParamInt(TORDAVEX_Param, 5225, 1) : 'Pattern editor A
        SetParamInt(TORDAVEX_Param, 5226, 2) : 'Pattern editor A
        '
        SetParam(TORDAVEX_Param, 17530, Sensitivity_B)
        SetParam(TORDAVEX_Param, 17531, 20) : 'pattern delay time
        SetParam(TORDAVEX_Param, 17532, 10) : 'double track delay time
        '
        SetParamInt(TORDAVEX_Param, 5247, 0) : 'Pattern editor B
        SetParamInt(TORDAVEX_Param, 5248, 0) : 'Pattern editor B
        SetParamInt(TORDAVEX_Param, 5249, 1) : 'Pattern editor B
        SetParamInt(TORDAVEX_Param, 5250, 2) : 'Pattern editor B
        '
        SetParamInt(TORDAVEX_Param, 5262, 0) : 'KEY STOP serial interface
        SetParamInt(TORDAVEX_Param, 5263, 0) : 'KEY STOP parallel interface
        'Digital
        SetParamInt(TORDAVEX_Param, 13456, 0) : 'hold time A- input
        SetParamInt(TORDAVEX_Param, 9361, 0) : 'hold time A- threshold
        SetParamInt(TORDAVEX_Param, 13458, 0) : 'hold time A- delay
        SetParamInt(TORDAVEX_Param, 13459, 40000) : 'hold time A- holdounttime
        SetParamInt(TORDAVEX_Param, 5498, 0) : 'conveyor A function
        SetParamInt(TORDAVEX_Param, 13693, 25000) : 'Speed
        SetParamInt(TORDAVEX_Param, 13695, 23000) : 'Speed
        '
        SetParamInt(TORDAVEX_Param, 5277, 0) : 'hold time B- input
        SetParamInt(TORDAVEX_Param, 5278, 0) : 'hold time B- input
        SetParamInt(TORDAVEX_Param, 13471, 0) : 'hold time B- input
        SetParamInt(TORDAVEX_Param, 9376, 0) : 'hold time B- threshold
        SetParamInt(TORDAVEX_Param, 13473, 0) : ' hold time B- delay
        SetParamInt(TORDAVEX_Param, 13474, 2000) : ' hold time B - hold on-time
        SetParamInt(TORDAVEX_Param, 5499, 0) : 'conveyor B function
        SetParamInt(TORDAVEX_Param, 13694, 2000) : 'Speed
        SetParamInt(TORDAVEX_Param, 13696, 1950) : 'Speed
    End Sub
End Module
