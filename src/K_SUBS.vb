' Shared helpers for a Windows Forms program: a menu dispatcher that opens a modal dialog for a
' numeric code, path, file and range checks, boolean and date readers and writers, and many
' number-to-text formatters. Most formatters come in pairs that differ only in the format
' provider, InfoCi or RepoCi, and pick a pattern from the size of the value. The ignition-energy
' helpers convert between a numeric joule value and text with an m or k suffix. The module helpers
' read words through I_CAN.GetFunInt and map their bit fields to names. Methods read shared state
' such as Kequipm, Ktests, xInfo and myPath but need no particular call order.
Imports System.IO

Module K_SUBS
    ''' <summary>
    ''' Copies the main window's top, left, right edge, width and height into shared fields before a
    ''' dialog opens, so a dialog that reads them sees the current geometry. It then shows the
    ''' dialog bound to the code bb. ShowDialog blocks until that dialog closes. A code with no
    ''' matching Case opens nothing and only refreshes the main window.
    ''' </summary>
    Sub Menu_Branch(bb As Short)
        Dim MM As K_MAIN = K_MAIN
        K_USER.MainTop = MM.Top
        K_USER.MainLeft = MM.Left
        ' The right edge is derived, e.g. Left 100 and Width 800 give 900.
        MainRight = MM.Left + MM.Width
        MainWidth = MM.Width
        MainHeight = MM.Height
        MM.Refresh()
        ' This clears only the local reference; the main form itself stays open.
        MM = Nothing
        Select Case bb
            Case 300
                K_CAN.ShowDialog()
            Case 30
                K_COM.ShowDialog()
            Case 320
                C_TORDAVEX.ShowDialog()
            Case 325
                C_KXW.ShowDialog()
            Case 330
                C_TEC.ShowDialog()
            Case 340
                C_IOL.ShowDialog()
            Case 20
                K_CCTR.ShowDialog()
            Case 40
                K_EXPORT.ShowDialog()
            Case 70
                K_NEXT.ShowDialog()
            Case 80
                K_OPEN.ShowDialog()
            Case 170
                K_PART.ShowDialog()
            Case 50
                K_PROC.ShowDialog()
            Case 90
                K_REPORT.ShowDialog()
            Case 100
                K_VARS.ShowDialog()
                '   ESTIMATION ******************************* 
            Case 190
                E_ESTIM.ShowDialog()
            Case 65
                K_IO310.ShowDialog()
            Case 60
                K_IO311.ShowDialog()
            Case 150
                K_PIEZO.ShowDialog()
            Case 160
                K_FLOW.ShowDialog()
            Case 1015
                S_FLASH.ShowDialog()
            Case 120
                K_NXS310.ShowDialog()
            Case 130
                K_NXS311.ShowDialog()
            Case 140
                K_NXS1m3.ShowDialog()
            Case 180
                K_TRTOOL.ShowDialog()
            Case 110
                K_SETT.ShowDialog()
                '   AP ------------------------------------------------
            Case 1050
                ALL_COPY.ShowDialog()
            Case 1080
                ALL_INFO.ShowDialog()
            Case 1060
                ALL_OPEN.ShowDialog()
            Case 1070
                ALL_SAVE.ShowDialog()
            Case 1040
                ALL_INP.ShowDialog()
            Case 1020
                ALL_UPD.ShowDialog()
        End Select
        ' Runs only after the modal dialog has returned, so the main form repaints once the dialog
        ' is gone.
        K_MAIN.Refresh()
    End Sub

    ''' <summary>
    ''' Returns True for a non-blank string that holds none of the characters in
    ''' Path.GetInvalidPathChars. Any runtime error jumps to NameError, which leaves the default
    ''' result False.
    ''' </summary>
    Public Function IsValidFileNameOrPath(ByVal fname As String) As Boolean
        ' Determines if the name is Nothing.
        On Error GoTo NameError
        If fname Is Nothing Then
            Return False
        End If
        ' Determines if the name contains only white spaces.
        If fname.Trim() = "" Then
            Return False
        End If
        ' Determines if there are bad characters in the name.
        Dim BadChar As Char
        For Each BadChar In Path.GetInvalidPathChars()
            ' InStr is 1-based and returns 0 when the character is absent, so any positive result
            ' means it occurs.
            If InStr(fname, BadChar) > 0 Then
                Return False
            End If
        Next BadChar
        ' If we got to this point, the file name is valid.
        Return True
NameError:
    End Function

    ''' <summary>
    ''' Checks nmin &lt;= nn &lt;= nmax with both bounds inclusive. A value out of range shows an
    ''' information box listing the allowed range and returns False. An error jumps to Fehler and
    ''' returns the default False.
    ''' </summary>
    Function Check_Range(ByVal what As String, ByVal nn As Single, ByVal nmin As Single, ByVal nmax As Single) As Boolean
        On Error GoTo Fehler
        Dim ReturnCode As Boolean = True
        If nn < nmin Then
            ReturnCode = False
        End If
        If nn > nmax Then
            ReturnCode = False
        End If
        If Not ReturnCode Then
            Dim TEXT, nrmin, nrmax As String
            nrmin = CStr(nmin)
            nrmax = CStr(nmax)
            ' Example: what "Pressure", nn 12, nmin 0 and nmax 10 give "Pressure:", a carriage
            ' return, then "0 ... 10", under the title xInfo(60).
            TEXT = what & ":" & vbCr & nrmin & " ... " & nrmax
            MsgBox(TEXT, vbInformation, xInfo(60))
        End If
        Return ReturnCode
Fehler:
    End Function

    ''' <summary>
    ''' A case-insensitive containment test: text holding "WAHR" or "TRUE" anywhere reads as True,
    ''' and everything else, including empty text, reads as False. It therefore reads Bool_Write's
    ''' padded "True " back correctly.
    ''' </summary>
    Function Bool_Read(ByVal txt As String) As Boolean
        Dim NN As Boolean
        txt = UCase(txt)
        ' "WAHR" is folded into "TRUE" so that the single test below covers both tokens.
        If InStr(txt, "WAHR") > 0 Then
            txt = "TRUE"
        End If
        If InStr(txt, "TRUE") > 0 Then
            NN = True
        Else
            NN = False
        End If
        Bool_Read = NN
    End Function

    ''' <summary>
    ''' Nothing and unparsable values give DateTime's default value. Anything IsDate accepts is
    ''' converted with CDate. A non-date whose text contains an N in any case gives the fixed date
    ''' built below.
    ''' </summary>
    Public Function Fg_ReadDate(ByRef value As Object) As DateTime
        If value Is Nothing Then
            Fg_ReadDate = New DateTime()
        ElseIf IsDate(value) Then
            Fg_ReadDate = CDate(value)
        ElseIf (value.ToString.ToUpper.Contains("N")) Then
            Fg_ReadDate = New DateTime(1947, 2, 24)
        Else
            Fg_ReadDate = New DateTime()
        End If
    End Function

    ''' <summary>
    ''' Returns the trimmed text of value, or an empty string when value is Nothing.
    ''' </summary>
    Public Function Fg_ReadString(ByRef value As Object) As String
        If value Is Nothing Then
            Fg_ReadString = ""
        Else
            Fg_ReadString = Trim(value.ToString)
        End If
    End Function

    ''' <summary>
    ''' "True " carries a trailing space so both results are five characters wide. Bool_Read matches
    ''' by containment, so the padding does not affect reading the value back.
    ''' </summary>
    Function Bool_Write(ByVal bb As Boolean) As String
        If bb Then
            Bool_Write = "True "
        Else
            Bool_Write = "False"
        End If
    End Function

    ''' <summary>
    ''' Text whose first character is the null character is treated as empty and then trimmed.
    ''' Mid$(txt, 1) returns the whole string, and Asc takes its first character code. Errors go to
    ''' Fehler, which returns the trimmed input.
    ''' </summary>
    Function GetString(ByVal txt As String) As String
        On Error GoTo Fehler
        If (Len(txt) > 0) Then
            If Asc(Mid$(txt, 1)) = 0 Then
                txt = ""
            End If
        End If
        GetString = Trim(txt)
        Exit Function
Fehler:
        GetString = Trim(txt)
    End Function

    ''' <summary>
    ''' Chooses the decimals from the magnitude using strict greater-than tests: above 100 none,
    ''' above 10 one, above 2 two, otherwise three, formatted with InfoCi. Example: 150.6 gives
    ''' "151", 12.34 gives "12.3", exactly 100 gives "100.0", 5 gives "5.00" and 1.5 gives "1.500".
    ''' The result starts as an empty string, which an error leaves in place.
    ''' </summary>
    Function NumInfo(ByVal nn As Double) As String
        On Error GoTo Fehler
        NumInfo = ""
        If (Math.Abs(nn) > 100) Then
            NumInfo = nn.ToString("######0", InfoCi)
            Exit Function
        End If
        If (Math.Abs(nn) > 10) Then
            NumInfo = nn.ToString("####0.0", InfoCi)
            Exit Function
        End If
        If (Math.Abs(nn) > 2) Then
            NumInfo = nn.ToString("###0.00", InfoCi)
            Exit Function
        End If
        NumInfo = nn.ToString("###0.000", InfoCi)
        Exit Function
Fehler:
    End Function

    ''' <summary>
    ''' Uses the same magnitude bands as NumInfo but formats with RepoCi, so the decimal separator
    ''' follows that provider.
    ''' </summary>
    Function NumRepo(ByVal nn As Double) As String
        On Error GoTo Fehler
        NumRepo = ""
        If (Math.Abs(nn) > 100) Then
            NumRepo = nn.ToString("######0", RepoCi)
            Exit Function
        End If
        If (Math.Abs(nn) > 10) Then
            NumRepo = nn.ToString("####0.0", RepoCi)
            Exit Function
        End If
        If (Math.Abs(nn) > 2) Then
            NumRepo = nn.ToString("####0.00", RepoCi)
            Exit Function
        End If
        NumRepo = nn.ToString("###0.000", RepoCi)
        Exit Function
Fehler:
    End Function

    ''' <summary>
    ''' Coarser bands for Single values: above 1000 no decimals, above 100 one decimal, otherwise
    ''' two. Example: 1500.4 gives "1500", 250.5 gives "250.5" and 3.14159 gives "3.14".
    ''' </summary>
    Function NumInfo2(ByVal nn As Single) As String
        On Error GoTo Fehler
        NumInfo2 = ""
        If (Math.Abs(nn) > 1000) Then
            NumInfo2 = nn.ToString("######0", InfoCi)
            Exit Function
        End If
        If (Math.Abs(nn) > 100) Then
            NumInfo2 = nn.ToString("####0.0", InfoCi)
            Exit Function
        End If
        NumInfo2 = nn.ToString("###0.00", InfoCi)
        Exit Function
Fehler:
    End Function

    ''' <summary>
    ''' The RepoCi counterpart of NumInfo2, with the same bands.
    ''' </summary>
    Function NumRepo2(ByVal nn As Single) As String
        On Error GoTo Fehler
        NumRepo2 = ""
        If (Math.Abs(nn) > 1000) Then
            NumRepo2 = nn.ToString("######0", RepoCi)
            Exit Function
        End If
        If (Math.Abs(nn) > 100) Then
            NumRepo2 = nn.ToString("####0.0", RepoCi)
            Exit Function
        End If
        NumRepo2 = nn.ToString("###0.00", RepoCi)
        Exit Function


Fehler:

    End Function

    ''' <summary>
    ''' Whole values print without decimals, and other values print with one mandatory and one
    ''' optional decimal. Example: 4 gives "4", 2.5 gives "2.5" and 2.75 gives "2.75". CInt raises
    ''' an overflow outside the Integer range, and Fehler then returns the empty result.
    ''' </summary>
    Function NumInfo3(ByVal nn As Single) As String
        On Error GoTo Fehler
        NumInfo3 = ""
        If CInt(nn) = nn Then
            NumInfo3 = nn.ToString("#####0", InfoCi)
            Exit Function
        End If
        NumInfo3 = nn.ToString("###0.0#", InfoCi)
        Exit Function
Fehler:
    End Function

    ''' <summary>
    ''' The RepoCi counterpart of NumInfo3, with the same whole-number test.
    ''' </summary>
    Function NumRepo3(ByVal nn As Single) As String
        On Error GoTo Fehler
        NumRepo3 = ""
        If CInt(nn) = nn Then
            NumRepo3 = nn.ToString("#####0", RepoCi)
            Exit Function
        End If
        NumRepo3 = nn.ToString("###0.0#", RepoCi)
        Exit Function
Fehler:
    End Function

    ''' <summary>
    ''' The format pattern rounds to a whole number rather than truncating, e.g. 7.6 gives "8".
    ''' </summary>
    Function NumInfoInteger(ByVal nn As Double) As String
        On Error GoTo Fehler
        NumInfoInteger = ""
        NumInfoInteger = nn.ToString("#####0", InfoCi)
        Exit Function
Fehler:
    End Function

    ''' <summary>
    ''' The RepoCi counterpart of NumInfoInteger.
    ''' </summary>
    Function NumRepoInteger(ByVal nn As Double) As String
        On Error GoTo Fehler
        NumRepoInteger = ""
        NumRepoInteger = nn.ToString("#####0", RepoCi)
        Exit Function
Fehler:
    End Function

    ''' <summary>
    ''' Prints one decimal only when rounding to one decimal differs from rounding to a whole
    ''' number. Example: 3.04 rounds to 3 and to 3.0, which are equal, so the result is "3". For
    ''' 3.06 the roundings are 3 and 3.1, so the result is "3.1".
    ''' </summary>
    Function NumInfoReal_1(ByVal nn As Double) As String
        Dim nr, rr As Double
        On Error GoTo Fehler
        NumInfoReal_1 = ""
        nr = Math.Round(nn, 0)
        rr = Math.Round(nn, 1)
        If nr = rr Then
            NumInfoReal_1 = nn.ToString("#####0", InfoCi)
            Exit Function
        End If
        NumInfoReal_1 = nn.ToString("####0.0", InfoCi)
        Exit Function
Fehler:
    End Function

    ''' <summary>
    ''' The RepoCi counterpart of NumInfoReal_1, with the same whole-versus-one-decimal test.
    ''' </summary>
    Function NumRepoReal(ByVal nn As Double) As String
        Dim nr, rr As Double
        On Error GoTo Fehler
        NumRepoReal = ""
        nr = Math.Round(nn, 0)
        rr = Math.Round(nn, 1)
        If nr = rr Then
            NumRepoReal = nn.ToString("#####0", RepoCi)
            Exit Function
        End If
        NumRepoReal = nn.ToString("####0.0", RepoCi)
        Exit Function
Fehler:
    End Function

    ''' <summary>
    ''' Formats with more decimals for smaller magnitudes, then strips trailing zeros and a bare
    ''' separator. The bands use exclusive upper bounds: below 0.001 is scientific, below 0.01 has
    ''' five decimals, and the count falls to one decimal below 100. Below 1,000,000 there are no
    ''' decimals, and anything larger is scientific. Zero returns "0" directly because it would
    ''' otherwise fall into the scientific band. On Error Resume Next lets a failing step continue
    ''' with whatever text was already built.
    ''' </summary>
    Function NumInfoFlex(ByVal nn As Double) As String
        On Error Resume Next
        Dim ER, jj As Integer
        If nn = 0 Then
            NumInfoFlex = "0"
            Exit Function
        End If
        Select Case Math.Abs(nn)
            Case Is < 0.001
                NumInfoFlex = nn.ToString("0.0E+00", InfoCi)
            Case Is < 0.01
                NumInfoFlex = nn.ToString("#0.00000", InfoCi)
            Case Is < 0.1
                NumInfoFlex = nn.ToString("#0.0000", InfoCi)
            Case Is < 1
                NumInfoFlex = nn.ToString("#0.000", InfoCi)
            Case Is < 10
                NumInfoFlex = nn.ToString("#0.00", InfoCi)
            Case Is < 100
                NumInfoFlex = nn.ToString("##0.0", InfoCi)
            Case Is < 1000000
                NumInfoFlex = nn.ToString("######0", InfoCi)
            Case Else
                NumInfoFlex = nn.ToString("0.0E+00", InfoCi)
        End Select
        ' Scientific text is returned unstripped, since stripping zeros from the right would cut
        ' exponent digits, turning "2.0E+10" into "2.0E+1".
        If NumInfoFlex.Contains("E") Then
            NumInfoFlex = NumInfoFlex.Trim
            Exit Function
        End If
        ' The decimal separator is looked up as "." or "," since the provider may use either. The
        ' integer band has no separator, so ER stays 0 and trailing zeros such as those in "1200"
        ' are kept.
        ER = InStr(1, NumInfoFlex, ".")
        If ER = 0 Then
            ER = InStr(1, NumInfoFlex, ",")
        End If
        If ER > 0 Then
            ' Walks from the end back to the separator, blanking zeros and the separator itself,
            ' and stops at the first other character. The final Trim then removes the blanks.
            ' Example: 2.5 becomes "2.50" and then "2.5"; 12.0 becomes "12.0" and then "12".
            For jj = Len(NumInfoFlex) To ER Step -1
                If Mid$(NumInfoFlex, jj, 1) = "0" Then
                    Mid$(NumInfoFlex, jj, 1) = " "
                ElseIf Mid$(NumInfoFlex, jj, 1) = "." Then
                    Mid$(NumInfoFlex, jj, 1) = " "
                ElseIf Mid$(NumInfoFlex, jj, 1) = "," Then
                    Mid$(NumInfoFlex, jj, 1) = " "
                Else
                    Exit For
                End If
            Next jj
        End If
        NumInfoFlex = NumInfoFlex.Trim
    End Function

    ''' <summary>
    ''' Uses the same bands and trailing-zero stripping as NumInfoFlex, formatted with RepoCi.
    ''' </summary>
    Function NumRepoFlex(ByVal nn As Double) As String
        On Error Resume Next
        Dim ER, jj As Integer
        If nn = 0 Then
            NumRepoFlex = "0"
            Exit Function
        End If
        Select Case Math.Abs(nn)
            Case Is < 0.001
                NumRepoFlex = nn.ToString("0.0E+00", RepoCi)
            Case Is < 0.01
                NumRepoFlex = nn.ToString("#0.00000", RepoCi)
            Case Is < 0.1
                NumRepoFlex = nn.ToString("#0.0000", RepoCi)
            Case Is < 1
                NumRepoFlex = nn.ToString("#0.000", RepoCi)
            Case Is < 10
                NumRepoFlex = nn.ToString("#0.00", RepoCi)
            Case Is < 100
                NumRepoFlex = nn.ToString("##0.0", RepoCi)
            Case Is < 1000000
                NumRepoFlex = nn.ToString("######0", RepoCi)
            Case Else
                NumRepoFlex = nn.ToString("0.0E+00", RepoCi)
        End Select
        If NumRepoFlex.Contains("E") Then
            NumRepoFlex = NumRepoFlex.Trim
            Exit Function
        End If
        ER = InStr(1, NumRepoFlex, ".")
        If ER = 0 Then
            ER = InStr(1, NumRepoFlex, ",")
        End If
        If ER > 0 Then
            For jj = Len(NumRepoFlex) To ER Step -1
                If Mid$(NumRepoFlex, jj, 1) = "0" Then
                    Mid$(NumRepoFlex, jj, 1) = " "
                ElseIf Mid$(NumRepoFlex, jj, 1) = "." Then
                    Mid$(NumRepoFlex, jj, 1) = " "
                ElseIf Mid$(NumRepoFlex, jj, 1) = "," Then
                    Mid$(NumRepoFlex, jj, 1) = " "
                Else
                    Exit For
                End If
            Next jj
        End If
        NumRepoFlex = NumRepoFlex.Trim
    End Function

    ''' <summary>
    ''' A higher-resolution variant of NumInfoFlex. Each band below 100 shows one more decimal, and
    ''' an extra band from 100 up to 1000 keeps one decimal. Example: 123.46 gives "123.5" here but
    ''' "123" from NumInfoFlex. Zero handling, the scientific bypass and trailing-zero stripping
    ''' work as in NumInfoFlex.
    ''' </summary>
    Function NumInfoFlexHR(ByVal nn As Double) As String
        On Error Resume Next
        Dim ER, jj As Integer
        If nn = 0 Then
            NumInfoFlexHR = "0"
            Exit Function
        End If
        Select Case Math.Abs(nn)
            Case Is < 0.001
                NumInfoFlexHR = nn.ToString("0.0E+00", InfoCi)
            Case Is < 0.01
                NumInfoFlexHR = nn.ToString("#0.000000", InfoCi)
            Case Is < 0.1
                NumInfoFlexHR = nn.ToString("#0.00000", InfoCi)
            Case Is < 1
                NumInfoFlexHR = nn.ToString("#0.0000", InfoCi)
            Case Is < 10
                NumInfoFlexHR = nn.ToString("#0.000", InfoCi)
            Case Is < 100
                NumInfoFlexHR = nn.ToString("##0.00", InfoCi)
            Case Is < 1000
                NumInfoFlexHR = nn.ToString("##0.0", InfoCi)
            Case Is < 1000000
                NumInfoFlexHR = nn.ToString("######0", InfoCi)
            Case Else
                NumInfoFlexHR = nn.ToString("0.0E+00", InfoCi)
        End Select
        If NumInfoFlexHR.Contains("E") Then
            NumInfoFlexHR = NumInfoFlexHR.Trim
            Exit Function
        End If
        ER = InStr(1, NumInfoFlexHR, ".")
        If ER = 0 Then
            ER = InStr(1, NumInfoFlexHR, ",")
        End If
        If ER > 0 Then
            For jj = Len(NumInfoFlexHR) To ER Step -1
                If Mid$(NumInfoFlexHR, jj, 1) = "0" Then
                    Mid$(NumInfoFlexHR, jj, 1) = " "
                ElseIf Mid$(NumInfoFlexHR, jj, 1) = "." Then
                    Mid$(NumInfoFlexHR, jj, 1) = " "
                ElseIf Mid$(NumInfoFlexHR, jj, 1) = "," Then
                    Mid$(NumInfoFlexHR, jj, 1) = " "
                Else
                    Exit For
                End If
            Next jj
        End If
        NumInfoFlexHR = NumInfoFlexHR.Trim
    End Function

    ''' <summary>
    ''' The RepoCi counterpart of NumInfoFlexHR, with the same bands.
    ''' </summary>
    Function NumRepoFlexHR(ByVal nn As Double) As String
        On Error Resume Next
        Dim ER, jj As Integer
        If nn = 0 Then
            NumRepoFlexHR = "0"
            Exit Function
        End If
        Select Case Math.Abs(nn)
            Case Is < 0.001
                NumRepoFlexHR = nn.ToString("0.0E+00", RepoCi)
            Case Is < 0.01
                NumRepoFlexHR = nn.ToString("#0.000000", RepoCi)
            Case Is < 0.1
                NumRepoFlexHR = nn.ToString("#0.00000", RepoCi)
            Case Is < 1
                NumRepoFlexHR = nn.ToString("#0.0000", RepoCi)
            Case Is < 10
                NumRepoFlexHR = nn.ToString("#0.000", RepoCi)
            Case Is < 100
                NumRepoFlexHR = nn.ToString("##0.00", RepoCi)
            Case Is < 1000
                NumRepoFlexHR = nn.ToString("##0.0", RepoCi)
            Case Is < 1000000
                NumRepoFlexHR = nn.ToString("######0", RepoCi)
            Case Else
                NumRepoFlexHR = nn.ToString("0.0E+00", RepoCi)
        End Select
        If NumRepoFlexHR.Contains("E") Then
            NumRepoFlexHR = NumRepoFlexHR.Trim
            Exit Function
        End If
        ER = InStr(1, NumRepoFlexHR, ".")
        If ER = 0 Then
            ER = InStr(1, NumRepoFlexHR, ",")
        End If
        If ER > 0 Then
            For jj = Len(NumRepoFlexHR) To ER Step -1
                If Mid$(NumRepoFlexHR, jj, 1) = "0" Then
                    Mid$(NumRepoFlexHR, jj, 1) = " "
                ElseIf Mid$(NumRepoFlexHR, jj, 1) = "." Then
                    Mid$(NumRepoFlexHR, jj, 1) = " "
                ElseIf Mid$(NumRepoFlexHR, jj, 1) = "," Then
                    Mid$(NumRepoFlexHR, jj, 1) = " "
                Else
                    Exit For
                End If
            Next jj
        End If
        NumRepoFlexHR = NumRepoFlexHR.Trim
    End Function

    ''' <summary>
    ''' Zero and negative values give an empty string. The decimals argument picks a precision
    ''' table: 0 is the coarsest, 1 is one step finer, and any other value is the finest, which adds
    ''' a one-decimal band below 100. Example: 0.05 gives "0.05" with 0, "0.050" stripped to "0.05"
    ''' with 1, and "0.0500" stripped to "0.05" with 2. For 5.25 the three tables give "5", "5.3"
    ''' and "5.25".
    ''' </summary>
    Function NumInfoFlexWV(ByVal nn As Double, ByVal decimals As Integer) As String
        On Error Resume Next
        Dim ER, jj As Integer
        If nn <= 0 Then
            NumInfoFlexWV = ""
            Exit Function
        End If
        Select Case decimals
            Case 0
                Select Case Math.Abs(nn)
                    Case Is < 0.0001
                        NumInfoFlexWV = nn.ToString("0.0E+00", InfoCi)
                    Case Is < 0.001
                        NumInfoFlexWV = nn.ToString("0.0000", InfoCi)
                    Case Is < 0.01
                        NumInfoFlexWV = nn.ToString("0.000", InfoCi)
                    Case Is < 0.1
                        NumInfoFlexWV = nn.ToString("#0.00", InfoCi)
                    Case Is < 1
                        NumInfoFlexWV = nn.ToString("#0.0", InfoCi)
                    Case Is < 1000000
                        NumInfoFlexWV = nn.ToString("#0", InfoCi)
                    Case Else
                        NumInfoFlexWV = nn.ToString("0.0E+00", InfoCi)
                End Select
            Case 1
                Select Case Math.Abs(nn)
                    Case Is < 0.0001
                        NumInfoFlexWV = nn.ToString("0.0E+00", InfoCi)
                    Case Is < 0.001
                        NumInfoFlexWV = nn.ToString("0.00000", InfoCi)
                    Case Is < 0.01
                        NumInfoFlexWV = nn.ToString("0.0000", InfoCi)
                    Case Is < 0.1
                        NumInfoFlexWV = nn.ToString("#0.000", InfoCi)
                    Case Is < 1
                        NumInfoFlexWV = nn.ToString("#0.00", InfoCi)
                    Case Is < 10
                        NumInfoFlexWV = nn.ToString("#0.0", InfoCi)
                    Case Is < 1000000
                        NumInfoFlexWV = nn.ToString("#0", InfoCi)
                    Case Else
                        NumInfoFlexWV = nn.ToString("0.0E+00", InfoCi)
                End Select
            Case Else
                Select Case Math.Abs(nn)
                    Case Is < 0.0001
                        NumInfoFlexWV = nn.ToString("0.0E+00", InfoCi)
                    Case Is < 0.001
                        NumInfoFlexWV = nn.ToString("0.000000", InfoCi)
                    Case Is < 0.01
                        NumInfoFlexWV = nn.ToString("0.00000", InfoCi)
                    Case Is < 0.1
                        NumInfoFlexWV = nn.ToString("#0.0000", InfoCi)
                    Case Is < 1
                        NumInfoFlexWV = nn.ToString("#0.000", InfoCi)
                    Case Is < 10
                        NumInfoFlexWV = nn.ToString("#0.00", InfoCi)
                    Case Is < 100
                        NumInfoFlexWV = nn.ToString("#0.0", InfoCi)
                    Case Is < 1000000
                        NumInfoFlexWV = nn.ToString("#0", InfoCi)
                    Case Else
                        NumInfoFlexWV = nn.ToString("0.0E+00", InfoCi)
                End Select
        End Select
        If NumInfoFlexWV.Contains("E") Then
            NumInfoFlexWV = NumInfoFlexWV.Trim
            Exit Function
        End If
        ' The same stripping as NumInfoFlex follows, so with decimals 2 a value of 20 gives "20.0"
        ' and then "20".
        ER = InStr(1, NumInfoFlexWV, ".")
        If ER = 0 Then
            ER = InStr(1, NumInfoFlexWV, ",")
        End If
        If ER > 0 Then
            For jj = Len(NumInfoFlexWV) To ER Step -1
                If Mid$(NumInfoFlexWV, jj, 1) = "0" Then
                    Mid$(NumInfoFlexWV, jj, 1) = " "
                ElseIf Mid$(NumInfoFlexWV, jj, 1) = "." Then
                    Mid$(NumInfoFlexWV, jj, 1) = " "
                ElseIf Mid$(NumInfoFlexWV, jj, 1) = "," Then
                    Mid$(NumInfoFlexWV, jj, 1) = " "
                Else
                    Exit For
                End If
            Next jj
        End If
        NumInfoFlexWV = NumInfoFlexWV.Trim
    End Function

    ''' <summary>
    ''' The RepoCi counterpart of NumInfoFlexWV, with the same tables and the same empty result for
    ''' zero and negative values.
    ''' </summary>
    Function NumRepoFlexWV(ByVal nn As Double, ByVal decimals As Integer) As String
        On Error Resume Next
        Dim ER, jj As Integer
        If nn <= 0 Then
            NumRepoFlexWV = ""
            Exit Function
        End If
        Select Case decimals
            Case 0
                Select Case Math.Abs(nn)
                    Case Is < 0.0001
                        NumRepoFlexWV = nn.ToString("0.0E+00", RepoCi)
                    Case Is < 0.001
                        NumRepoFlexWV = nn.ToString("0.0000", RepoCi)
                    Case Is < 0.01
                        NumRepoFlexWV = nn.ToString("0.000", RepoCi)
                    Case Is < 0.1
                        NumRepoFlexWV = nn.ToString("#0.00", RepoCi)
                    Case Is < 1
                        NumRepoFlexWV = nn.ToString("#0.0", RepoCi)
                    Case Is < 1000000
                        NumRepoFlexWV = nn.ToString("#0", RepoCi)
                    Case Else
                        NumRepoFlexWV = nn.ToString("0.0E+00", RepoCi)
                End Select
            Case 1
                Select Case Math.Abs(nn)
                    Case Is < 0.0001
                        NumRepoFlexWV = nn.ToString("0.0E+00", RepoCi)
                    Case Is < 0.001
                        NumRepoFlexWV = nn.ToString("0.00000", RepoCi)
                    Case Is < 0.01
                        NumRepoFlexWV = nn.ToString("0.0000", RepoCi)
                    Case Is < 0.1
                        NumRepoFlexWV = nn.ToString("#0.000", RepoCi)
                    Case Is < 1
                        NumRepoFlexWV = nn.ToString("#0.00", RepoCi)
                    Case Is < 10
                        NumRepoFlexWV = nn.ToString("#0.0", RepoCi)
                    Case Is < 1000000
                        NumRepoFlexWV = nn.ToString("#0", RepoCi)
                    Case Else
                        NumRepoFlexWV = nn.ToString("0.0E+00", RepoCi)
                End Select
            Case Else
                Select Case Math.Abs(nn)
                    Case Is < 0.0001
                        NumRepoFlexWV = nn.ToString("0.0E+00", RepoCi)
                    Case Is < 0.001
                        NumRepoFlexWV = nn.ToString("0.000000", RepoCi)
                    Case Is < 0.01
                        NumRepoFlexWV = nn.ToString("0.00000", RepoCi)
                    Case Is < 0.1
                        NumRepoFlexWV = nn.ToString("#0.0000", RepoCi)
                    Case Is < 1
                        NumRepoFlexWV = nn.ToString("#0.000", RepoCi)
                    Case Is < 10
                        NumRepoFlexWV = nn.ToString("#0.00", RepoCi)
                    Case Is < 100
                        NumRepoFlexWV = nn.ToString("#0.0", RepoCi)
                    Case Is < 1000000
                        NumRepoFlexWV = nn.ToString("#0", RepoCi)
                    Case Else
                        NumRepoFlexWV = nn.ToString("0.0E+00", RepoCi)
                End Select
        End Select
        If NumRepoFlexWV.Contains("E") Then
            NumRepoFlexWV = NumRepoFlexWV.Trim
            Exit Function
        End If
        ER = InStr(1, NumRepoFlexWV, ".")
        If ER = 0 Then
            ER = InStr(1, NumRepoFlexWV, ",")
        End If
        If ER > 0 Then
            For jj = Len(NumRepoFlexWV) To ER Step -1
                If Mid$(NumRepoFlexWV, jj, 1) = "0" Then
                    Mid$(NumRepoFlexWV, jj, 1) = " "
                ElseIf Mid$(NumRepoFlexWV, jj, 1) = "." Then
                    Mid$(NumRepoFlexWV, jj, 1) = " "
                ElseIf Mid$(NumRepoFlexWV, jj, 1) = "," Then
                    Mid$(NumRepoFlexWV, jj, 1) = " "
                Else
                    Exit For
                End If
            Next jj
        End If
        NumRepoFlexWV = NumRepoFlexWV.Trim
    End Function

    ''' <summary>
    ''' Keeps at most the last four hex digits and does not pad shorter ones. Example: 255 gives
    ''' "FF", 70000 gives "11170" cut to "1170", and -1 gives "FFFFFFFF" cut to "FFFF".
    ''' </summary>
    Function IntegerToHex(ByVal vv As Integer) As String
        Dim hh As String
        Try
            hh = Hex(vv)
            If hh.Length > 4 Then
                IntegerToHex = Right(hh, 4)
                Exit Function
            End If
            IntegerToHex = hh
        Catch ex As Exception
            IntegerToHex = ""
        End Try
    End Function

    ''' <summary>
    ''' Rounds to two decimals with halves going up. After 0.5 is added, Int floors toward negative
    ''' infinity, so 1.234 gives 1.23, 1.236 gives 1.24 and -1.236 gives -1.24. Any exception gives
    ''' 0.
    ''' </summary>
    Function Round_2(Mv As Single) As Single
        Try
            Round_2 = CSng(Int(0.5 + Mv * 100)) / 100
        Catch ex As Exception
            Round_2 = 0
        End Try
    End Function

    ''' <summary>
    ''' Forces txt to exactly txtlen characters: shorter text is left-padded with "0", and longer
    ''' text keeps its rightmost characters. Example: "7" to 3 gives "007", and "12345" to 3 gives
    ''' "345". A negative txtlen makes Right raise an error, and Fehler then leaves the result
    ''' Nothing.
    ''' </summary>
    Function Stuff(ByVal txt As String, ByVal txtlen As Integer) As String
        Dim tl As Integer
        On Error GoTo Fehler
        tl = Len(txt)
        If tl < txtlen Then
            Stuff = New String("0", (txtlen - tl)) & txt
            Exit Function
        End If
        If tl > txtlen Then
            Stuff = Right(txt, txtlen)
            Exit Function
        End If
        Stuff = txt
Fehler:
    End Function

    ''' <summary>
    ''' Right-pads with spaces up to txtlen but, unlike Stuff, never truncates. Example: "ab" to 4
    ''' gives "ab  ", and "abcdef" to 4 stays as it is.
    ''' </summary>
    Function Stuff_space(ByVal txt As String, ByVal txtlen As Integer) As String
        Dim tl As Integer
        On Error GoTo Fehler
        tl = Len(txt)
        If tl < txtlen Then
            Stuff_space = txt & New String(" ", (txtlen - tl))
            Exit Function
        End If
        Stuff_space = txt
Fehler:
    End Function

    ''' <summary>
    ''' Returns True when ActVer, read as hex digits, is at or above RefVer. Both get the prefix
    ''' "19" when their first two digits exceed 80 and "20" otherwise. For example, "8512" becomes
    ''' "198512" and "0301" becomes "200301", so the latter compares higher. Any error returns
    ''' False.
    ''' </summary>
    Function Compare_Version(ByVal RefVer As String, ByVal ActVer As Short) As Boolean
        On Error GoTo Fehler
        Dim txt, txt1 As String
        Dim vv As String
        ' Hex of ActVer such as &H301 gives "301", which Format pads to "0301" so that Left(2)
        ' reads the first two digits.
        vv = Format(Hex(ActVer), "0000")
        If Val(Left(vv, 2)) > 80 Then
            txt = "19" & vv
        Else
            txt = "20" & vv
        End If
        If Val(Left(RefVer, 2)) > 80 Then
            txt1 = "19" & RefVer
        Else
            txt1 = "20" & RefVer
        End If
        If (Val(txt) >= Val(txt1)) Then
            Compare_Version = True
        Else
            Compare_Version = False
        End If
        Exit Function
Fehler:
        Compare_Version = False
    End Function

    ''' <summary>
    ''' Returns xPath only when it names an existing directory, otherwise the shared default myPath.
    ''' Empty text and any exception both fall back to myPath.
    ''' </summary>
    Function CheckSetPath(ByVal xPath As String) As String
        CheckSetPath = myPath
        Try
            If Len(xPath) > 0 Then
                If Directory.Exists(xPath) Then
                    CheckSetPath = xPath
                End If
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' The Boolean form of the same directory-existence test; empty text or an exception gives
    ''' False.
    ''' </summary>
    Function CheckPath(ByVal xPath As String) As Boolean
        CheckPath = False
        Try
            If Len(xPath) > 0 Then
                If Directory.Exists(xPath) Then
                    CheckPath = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' True only for an existing file. A directory path gives False because FileInfo.Exists is
    ''' False for directories. A malformed path that makes FileInfo throw is caught and also gives
    ''' False.
    ''' </summary>
    Function CheckFile(ByVal xFile As String) As Boolean
        Dim fi As FileInfo
        CheckFile = False
        Try
            If Len(xFile) > 0 Then
                fi = New FileInfo(xFile)
                If fi.Exists Then
                    CheckFile = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Paints a left-to-right linear gradient into a bitmap the size of the panel and sets it as
    ''' the panel's BackgroundImage. With leftside_dark the colours run from gradientEnd to
    ''' gradientBegin, otherwise the reverse. The panel needs a non-zero width and height when this
    ''' is called, since Bitmap rejects a zero size. The bitmap matches only the size at call time.
    ''' </summary>
    Public Sub Init_horizontal_Panel(ByRef myPanel As Panel, ByVal leftside_dark As Boolean)
        'Make an offscreen Bitmap.
        Dim dy As Integer = myPanel.Height
        Dim dx As Integer = myPanel.Width
        Dim bm As New Bitmap(dx, dy)
        Dim gr As Graphics = Graphics.FromImage(bm)
        Dim rect As New Rectangle(0, 0, dx, dy)
        If leftside_dark Then
            Dim lgBrush As New Drawing2D.LinearGradientBrush(rect, gradientEnd, gradientBegin, Drawing2D.LinearGradientMode.Horizontal)
            gr.FillRectangle(lgBrush, rect)
            lgBrush.Dispose()
        Else
            Dim lgBrush As New Drawing2D.LinearGradientBrush(rect, gradientBegin, gradientEnd, Drawing2D.LinearGradientMode.Horizontal)
            gr.FillRectangle(lgBrush, rect)
            lgBrush.Dispose()
        End If
        ' The Graphics is disposed before the bitmap is handed over. The bitmap itself stays
        ' alive, because the panel keeps drawing it.
        gr.Dispose()
        'Set the Bitmap as the BackgroundImage.
        myPanel.BackgroundImage = bm
    End Sub

    ''' <summary>
    ''' Rebuilds an energy from a mantissa and an exponent code: 3 multiplies by 1000, and -3
    ''' divides by 1000. Any other code, including the 1 that Convert_IE_to_IEexponent returns for
    ''' plain values, leaves the mantissa unchanged. Example: 5 with 3 gives 5000, and 250 with -3
    ''' gives 0.25.
    ''' </summary>
    Function Get_IE_old(ByVal IEmantissa As Integer, ByVal IEexponent As Integer) As Single
        Dim NN As Single
        NN = IEmantissa
        If IEexponent = 3 Then
            NN = NN * 1000
        ElseIf IEexponent = -3 Then
            NN = NN / 1000
        End If
        Get_IE_old = NN
    End Function

    ''' <summary>
    ''' Renders an energy as short text. Values below 0.001 print as "0", values below 1 as whole
    ''' thousandths with "m", and values below 1000 as a whole number. Larger values print in
    ''' thousands with "k", keeping one decimal only when the value is not an exact multiple of
    ''' 1000. Example: 0.25 gives "250m", 2000 gives "2k" and 2500 gives "2.5k".
    ''' </summary>
    Function Get_IE_string(ByVal IE As Single) As String
        Dim mm, xx As Single
        Select Case IE
            Case Is < 0.001
                Get_IE_string = "0"
            Case Is < 1
                Get_IE_string = (IE * 1000).ToString("###0", InfoCi) & "m"
            Case Is < 1000
                Get_IE_string = IE.ToString("###0", InfoCi)
            Case Else
                mm = CInt(IE / 1000)
                ' Mod on a Single keeps fractions, so 2000.5 leaves 0.5 and takes the one-decimal
                ' form, printing "2.0k".
                xx = IE Mod 1000
                If xx = 0 Then
                    Get_IE_string = (IE / 1000).ToString("###0", InfoCi) & "k"
                Else
                    Get_IE_string = (IE / 1000).ToString("##0.0", InfoCi) & "k"
                End If
        End Select
    End Function

    ''' <summary>
    ''' Builds a label for test idx from its IgnSource. Source 1 picks a text by
    ''' Kequipm.Igniter_type, falling back to Kequipm.igniters, or to xInfo(63) when that is blank.
    ''' Sources 2, 3 and 4 each map to one xInfo text. When a label is found, the energy and "J "
    ''' are appended, so source 1 with Igniter_type 0 and IE 2500 ends in ":  2.5kJ ". Any other
    ''' source returns an empty string with no energy.
    ''' </summary>
    Function Get_Ignition_string(ByVal idx As Integer) As String
        Dim NN As String = ""
        Select Case Ktests(idx).IgnSource
            Case 1
                Select Case Kequipm.Igniter_type
                    Case 0
                        NN = xInfo(498)
                    Case 1
                        NN = xInfo(493)
                    Case Else
                        If Kequipm.igniters.Trim = "" Then
                            NN = xInfo(63)
                        Else
                            NN = Kequipm.igniters
                        End If
                End Select
            Case 4
                NN = xInfo(593)
            Case 3
                NN = xInfo(359)
            Case 2
                NN = xInfo(89)
        End Select
        If NN <> "" Then
            NN &= ":  " & Get_IE_string(Ktests(idx).IE) & "J "
        End If
        Get_Ignition_string = NN
    End Function

    ''' <summary>
    ''' Val reads the leading number and stops at the first non-numeric character. A K anywhere then
    ''' scales by 1000, or else an M divides by 1000. Example: "2k" gives 2000, "250m" gives 0.25
    ''' and "10" gives 10. K is tested first, so text holding both letters is scaled up. A failure,
    ''' such as IEtxt being Nothing, returns 0.
    ''' </summary>
    Function Get_IE(ByVal IEtxt As String) As Single
        Dim NN As Single = 0
        Dim dd As Double
        Try
            dd = Val(IEtxt)
            If (IEtxt.ToUpper.Contains("K")) Then
                dd = dd * 1000
            ElseIf (IEtxt.ToUpper.Contains("M")) Then
                dd = dd / 1000
            End If
            NN = CSng(dd)
        Catch ex As Exception

        End Try
        Get_IE = NN
    End Function

    Function Convert_IE_to_IEmantissa(ByVal IE As String) As Short
        Convert_IE_to_IEmantissa = GetShort(IE)
    End Function

    ''' <summary>
    ''' Returns the exponent code that Get_IE_old understands: 3 for a K, -3 for an M, and 1
    ''' otherwise. K is checked first, as in Get_IE.
    ''' </summary>
    Function Convert_IE_to_IEexponent(ByVal IE As String) As Short
        If (IE.ToUpper.Contains("K")) Then
            Convert_IE_to_IEexponent = 3
        ElseIf (IE.ToUpper.Contains("M")) Then
            Convert_IE_to_IEexponent = -3
        Else
            Convert_IE_to_IEexponent = 1
        End If
    End Function

    ''' <summary>
    ''' Removes spaces and hyphens and upper-cases the text, then reports whether "BELNONOR" occurs
    ''' in it, so "bel-no nor" matches. Text shorter than two characters, or with no match, returns
    ''' the default False.
    ''' </summary>
    Function Get_CAG_rights(ByVal txt As String) As Boolean
        Dim NN As Boolean = False
        If Len(txt) > 1 Then
            txt = txt.Replace(" ", "")
            txt = txt.Replace("-", "")
            txt = txt.ToUpper
            If InStr(txt, "BELNONOR") > 0 Then
                Get_CAG_rights = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Applies the same normalisation and test as Get_CAG_rights, written as one expression, to the
    ''' token "MELLALIO".
    ''' </summary>
    Function Get_MELLALIO_rights(ByVal txt As String) As Boolean
        If Len(txt) > 1 Then
            Get_MELLALIO_rights = InStr(txt.Replace(" ", "").Replace("-", "").ToUpper, "MELLALIO") > 0
        End If
    End Function

    ''' <summary>
    ''' Applies the same normalisation and test as Get_CAG_rights to the token "RALVERIO"; short
    ''' text or no match gives False.
    ''' </summary>
    Function Get_RALVERIO_rights(ByVal txt As String) As Boolean
        Dim NN As Boolean = False
        If Len(txt) > 1 Then
            txt = txt.Replace(" ", "")
            txt = txt.Replace("-", "")
            txt = txt.ToUpper
            If InStr(txt, "RALVERIO") > 0 Then
                Get_RALVERIO_rights = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Reads a word for module index mi through I_CAN.GetFunInt with selector 8234, the same
    ''' selector GetCPU uses. The module is named from bits 4 to 11 (mask &amp;HFF0). An unmatched
    ''' value is named from the top four bits: &amp;H3000 gives "C_BOOT" and anything else gives
    ''' "C_B80". The table matches GetFlashID's without the "C_" prefix, so a new code belongs in
    ''' both.
    ''' </summary>
    Function GetModuleName(ByVal mi As Integer) As String
        Dim Val1 As Integer
        ' This call runs before On Error is set, so an exception from it reaches the caller
        ' instead of Fehler.
        Val1 = I_CAN.GetFunInt(mi, 8234)
        On Error GoTo Fehler
        ' Example: &H3B12 masks to &HB10 and gives "KMCA", while &H3005 masks to 0, matches
        ' nothing and falls through to "C_BOOT".
        Select Case Val1 And &HFF0
            Case &H200
                GetModuleName = "MMI"
                Exit Function
            Case &H300
                GetModuleName = "SIP"
                Exit Function
            Case &H500
                GetModuleName = "MMC"
                Exit Function
            Case &H600
                GetModuleName = "MTC"
                Exit Function
            Case &H400
                GetModuleName = "UNR"
                Exit Function
            Case &H700
                GetModuleName = "UMS"
                Exit Function
            Case &H800
                GetModuleName = "EMI"
                Exit Function
            Case &HB00
                GetModuleName = "TORDAVEX"
                Exit Function

            Case &HB20
                GetModuleName = "KXW"
                Exit Function
            Case &HC00
                GetModuleName = "NET"
                Exit Function
            Case &H900
                GetModuleName = "SOL"
                Exit Function
            Case &H910
                GetModuleName = "ALM"
                Exit Function

            Case &H510
                GetModuleName = "MMCA"
                Exit Function
            Case &H610
                GetModuleName = "MTCA"
                Exit Function
            Case &HB10
                GetModuleName = "KMCA"
                Exit Function

            Case Else
        End Select
        If (Val1 And &HF000) = &H3000 Then GetModuleName = "C_BOOT" Else GetModuleName = "C_B80"
        Exit Function

Fehler:
    End Function

    ''' <summary>
    ''' Maps the type numbers 1 to 15 to short names; any other number gives an empty string. These
    ''' numbers are not the bit codes that GetModuleName decodes.
    ''' </summary>
    Function GetModuleType(ByVal mm As Integer) As String
        Select Case mm
            Case 1
                GetModuleType = "MMI"
            Case 2
                GetModuleType = "SIP"
            Case 3
                GetModuleType = "UNR"
            Case 4
                GetModuleType = "MMC"
            Case 5
                GetModuleType = "MTC"
            Case 6
                GetModuleType = "UMS"
            Case 7
                GetModuleType = "EMI"
            Case 8
                GetModuleType = "MX8"
            Case 9
                GetModuleType = "MX9"
            Case 10
                GetModuleType = "TORDAVEX"
            Case 11
                GetModuleType = "KXW"
            Case 12
                GetModuleType = "MX12"
            Case 13
                GetModuleType = "MX13"
            Case 14
                GetModuleType = "MX14"
            Case 15
                GetModuleType = "NET"

            Case Else
                GetModuleType = ""
        End Select
    End Function

    ''' <summary>
    ''' Combines ll and mm into one index as ll + 8 * mm, so ll 2 and mm 3 give 26. It reads
    ''' selector 8234 for that index and names the CPU from the top four bits, the same bits
    ''' GetModuleName tests for "C_BOOT". An error leaves the result Nothing.
    ''' </summary>
    Function GetCPU(ByVal ll As Integer, ByVal mm As Integer) As String
        Dim Val1, ci As Integer
        On Error GoTo Fehler
        ci = ll + 8 * mm
        Val1 = I_CAN.GetFunInt(ci, 8234)
        Select Case Val1 And &HF000
            Case &H0
                GetCPU = "CPU60"
            Case &H2000
                GetCPU = "CPU80A"
            Case &H1000
                GetCPU = "CPU80"
            Case &H3000
                GetCPU = "CPU81"

            Case Else
                GetCPU = "???"
        End Select
Fehler:
    End Function

    ''' <summary>
    ''' Reads selector 8235 and prints the value as hex left-padded to four digits, so &amp;H12
    ''' gives "0012". Zero or an error gives "???". PadLeft never shortens, so a value above
    ''' &amp;HFFFF prints all of its digits.
    ''' </summary>
    Function GetModuleRev(ByVal mi As Integer) As String
        On Error GoTo Fehler
        Dim Val1 As Integer
        Val1 = I_CAN.GetFunInt(mi, 8235)
        If Val1 = 0 Then
            GetModuleRev = "???"
            Exit Function
        End If
        GetModuleRev = Hex(Val1).PadLeft(4, "0")
        Exit Function
Fehler:
        GetModuleRev = "???"
    End Function

    ''' <summary>
    ''' Formats selector 8790 the same way GetModuleRev formats its value, with "???" for zero or an
    ''' error.
    ''' </summary>
    Function GetPcbRev(ByVal mi As Integer) As String
        On Error GoTo Fehler
        Dim Val1 As Integer
        Val1 = I_CAN.GetFunInt(mi, 8790)
        If Val1 = 0 Then
            GetPcbRev = "???"
            Exit Function
        End If
        GetPcbRev = Hex(Val1).PadLeft(4, "0")
        Exit Function
Fehler:
        GetPcbRev = "???"
    End Function

    ''' <summary>
    ''' Maps a board index to a name. The indices are listed out of numeric order, and 9, 16 to 19
    ''' and any other index give "???".
    ''' </summary>
    Function GetPcbName(ByVal pcb_ix As Integer) As String
        GetPcbName = ""
        Select Case pcb_ix
            Case 0
                GetPcbName = "CTI-60"
            Case 1
                GetPcbName = "CTI-80"
            Case 4
                GetPcbName = "MMI-80"
            Case 5
                GetPcbName = "EMI-80"
            Case 6
                GetPcbName = "UMS-80"
            Case 7
                GetPcbName = "EMR-80"
            Case 10
                GetPcbName = "UNR-80"
            Case 13
                GetPcbName = "BPR-80"
            Case 14
                GetPcbName = "BPM-80"
            Case 15
                GetPcbName = "NET-80"
            Case 20
                GetPcbName = "MMC81"
            Case 2
                GetPcbName = "MMC81A"
            Case 3
                GetPcbName = "MTC81A"
            Case 8
                GetPcbName = "SIP81"
            Case 11
                GetPcbName = "TORDAVEX81A"
            Case 12
                GetPcbName = "KXW81"

            Case Else
                GetPcbName = "???"
        End Select
    End Function

    ''' <summary>
    ''' Uses the same &amp;HFF0 mask, codes and &amp;H3000 fallback as GetModuleName, but returns
    ''' names with a "C_" prefix and takes the raw word directly.
    ''' </summary>
    Function GetFlashID(ByVal ID As Integer) As String
        Select Case ID And &HFF0
            Case &H200
                GetFlashID = "C_MMI"
            Case &H300
                GetFlashID = "C_SIP"
            Case &H500
                GetFlashID = "C_MMC"
            Case &H600
                GetFlashID = "C_MTC"
            Case &H400
                GetFlashID = "C_UNR"
            Case &H700
                GetFlashID = "C_UMS"
            Case &H800
                GetFlashID = "C_EMI"
            Case &HB00
                GetFlashID = "C_TORDAVEX"
            Case &HB20
                GetFlashID = "C_KXW"
            Case &HC00
                GetFlashID = "C_NET"
            Case &H900
                GetFlashID = "C_SOL"
            Case &H910
                GetFlashID = "C_ALM"
            Case &H510
                GetFlashID = "C_MMCA"
            Case &H610
                GetFlashID = "C_MTCA"
            Case &HB10
                GetFlashID = "C_KMCA"
            Case Else
                If (ID And &HF000) = &H3000 Then GetFlashID = "C_BOOT" Else GetFlashID = "C_B80"
        End Select
    End Function

    ''' <summary>
    ''' Trims the path, replaces "*" and "@" with "_", then drops the directory and the extension.
    ''' Example: " C:\data\run*1.txt " gives "run_1". Blank input gives an empty string. An error,
    ''' such as PathFile being Nothing, leaves the result Nothing.
    ''' </summary>
    Function Get_File_without_extension(ByVal PathFile As String) As String
        On Error GoTo Fehler
        Dim xx As String
        xx = PathFile.Trim
        If xx <> "" Then
            xx = Replace(xx, "*", "_")
            xx = Replace(xx, "@", "_")
            xx = Path.GetFileNameWithoutExtension(xx)
        End If
        Get_File_without_extension = xx
        Exit Function
Fehler:
    End Function

    ''' <summary>
    ''' Reads up to four characters from an eight-digit hex string, two digits per character, and
    ''' skips null characters. Shorter input is left-padded with "0", so "4142" becomes "00004142"
    ''' and gives "AB". Only the first eight digits of longer input are used. An all-zero value or
    ''' any parse error gives "?".
    ''' </summary>
    Function Hex_to_Characters(ByVal hexdata As String) As String
        On Error GoTo Fehler
        Dim BB, SS As String
        Dim zz As Integer
        SS = ""
        zz = hexdata.Length
        If zz < 8 Then

            hexdata = hexdata.PadLeft(8, "0")
        End If
        ' The "&H" prefix makes CInt read the pair as hex, so "41" becomes 65 and ChrW gives "A".
        BB = ChrW(CInt("&H" & hexdata.Substring(0, 2)))
        If BB <> vbNullChar Then SS &= BB
        BB = ChrW(CInt("&H" & hexdata.Substring(2, 2)))
        If BB <> vbNullChar Then SS &= BB
        BB = ChrW(CInt("&H" & hexdata.Substring(4, 2)))
        If BB <> vbNullChar Then SS &= BB
        BB = ChrW(CInt("&H" & hexdata.Substring(6, 2)))
        If BB <> vbNullChar Then SS &= BB
        If SS = "" Then
            Hex_to_Characters = "?"
        Else
            Hex_to_Characters = SS
        End If

        Exit Function
Fehler:
        Hex_to_Characters = "?"
    End Function

    ''' <summary>
    ''' Maps status codes 255, 130 and 129 to texts from xInfo; any other code gives "- - -". An
    ''' error jumps to Fehler before the assignment, which returns Nothing.
    ''' </summary>
    Function Get_Status_Text(ByVal errno As Integer) As String
        Dim txt As String = ""
        On Error GoTo Fehler
        Select Case errno
            Case 255
                txt = xInfo(120)
            Case 130
                txt = xInfo(275)
            Case 129
                txt = xInfo(489)
            Case Else
                txt = "- - -"
        End Select
        Get_Status_Text = txt
Fehler:
        Exit Function
    End Function

    ''' <summary>
    ''' Joins Kequipm.Vessel_serial and Vessel_unit with a dot when both are positive, so 1234 and 2
    ''' give "1234.2". When only one is positive it is returned alone. When neither is positive the
    ''' result is an empty string.
    ''' </summary>
    Public Function Get_Vessel_Serial() As String
        Dim txt As String = ""
        If Kequipm.Vessel_serial > 0 And Kequipm.Vessel_unit > 0 Then
            txt = Kequipm.Vessel_serial & "." & Kequipm.Vessel_unit
        ElseIf Kequipm.Vessel_serial > 0 And Kequipm.Vessel_unit = 0 Then
            txt = Kequipm.Vessel_serial
        ElseIf Kequipm.Vessel_serial = 0 And Kequipm.Vessel_unit > 0 Then
            txt = Kequipm.Vessel_unit
        End If
        Get_Vessel_Serial = txt
    End Function
End Module
