' Draws printed pages on a System.Drawing.Printing document: the test report pages and two device
' parameter lists, with module-level state carrying the position from one page to the next.
' Print_Document selects the printer, shows the dialog, records the document kind and page range,
' and starts the job. The page routines then draw into the Graphics they are given, and all text
' goes through Print_Text and its coloured or width-limited variants, which treat the y coordinate
' as the middle of a text row. Report tables resume from TestIndex and AuditIndex, while the
' parameter pages resume from myPrintPage and last_param and return True while pages up to ToPage
' remain. Every coordinate comes from prLeft, prRight, prTop and prBottom and the grid steps prDx
' and prDy.
Imports System.Drawing.Printing

Module K_PRINT

    ''' <summary>
    ''' Document kinds passed to Print_Document as item. Only cReport gets its own page-range
    ''' handling there; any other value is treated as a parameter list whose page count is supplied
    ''' by the caller.
    ''' </summary>
    Public Const cReport As Integer = 100
    Public Const cTORDAVEX_Parameters As Integer = 110
    Public Const cKXW_Parameters As Integer = 120

    ''' <summary>
    ''' Page type codes for the four report page kinds. PageInfo_max is the highest code and sizes
    ''' PageRows, which the tests and audit pages index with their ptx argument to get the number of
    ''' rows that fit on one page.
    ''' </summary>
    Public Const cFrontPage As Integer = 1
    Public Const cTestsPage As Integer = 2
    Public Const cAuditPage As Integer = 3
    Public Const cCurvePage As Integer = 4
    Public Const PageInfo_max As Integer = 4

    ''' <summary>
    ''' Number of defined parameters listed per parameter page. Both parameter routines use it to
    ''' turn a page number into the first list position, so page 3 starts at position 80.
    ''' </summary>
    Public Const Kx_rows_per_page As Integer = 40
    Public tests_rows_per_page As Integer
    Public audit_rows_per_page As Integer

    Public print_rows As Integer

    ''' <summary>
    ''' Page counters for the report. Each table page keeps its own cursor, TestIndex or AuditIndex,
    ''' so consecutive calls continue where the previous page stopped.
    ''' </summary>
    Public printPages As Integer
    Public ResultIndex As Integer
    Public CurvePages As Integer
    Public TestIndex As Integer
    Public TestsPages As Integer
    Public AuditIndex As Integer
    Public AuditPages As Integer

    Public FrontPage_exists As Boolean
    Public CurvePage_exists As Boolean
    Public TestsPage_exists As Boolean
    Public AuditPage_exists As Boolean

    Public with_logo As Boolean

    ''' <summary>
    ''' Job state set by Print_Document. myDocument holds the item kind, and last_param is the array
    ''' cursor shared by consecutive parameter pages. myPrintPage is the page being drawn, and
    ''' myPrint_total_Pages is the count shown in the footer.
    ''' </summary>
    Public myDocument As Integer
    Public last_param As Integer
    Public myPrintPage As Integer
    Public myPrint_total_Pages As Integer
    Public myPrintHeader As String
    Public myParFile As String

    ''' <summary>
    ''' Shared black pen for every rule drawn here, including the footer line; it lives as long as
    ''' the module, so the routines must not dispose it.
    ''' </summary>
    Public prPenBlack As New Pen(Color.Black)

    'print Page types
    Public Const PageType_max As Integer = 100
    ''' <summary>
    ''' VB array bounds are upper indices, so PageType has slots 0 to 100 and PageRows has slots 0
    ''' to 4.
    ''' </summary>
    Public PageType(PageType_max) As Integer
    Public PageRows(PageInfo_max) As Integer
    Public PageCount As Integer
    Public PageIndex As Integer
    Public PageIndex_max As Integer

    ''' <summary>
    ''' Selects the configured printer, shows the print dialog and, when the user confirms, sets the
    ''' page counters and starts printing. pages is the total page count offered in the range
    ''' fields. With On Error Resume Next a failing step is skipped instead of aborting. A cancelled
    ''' dialog returns without printing because only DialogResult.OK reaches the print call.
    ''' </summary>
    Public Sub Print_Document(ByVal item As Integer, ByVal DocName As String, ByVal pages As Integer)
        'prepare for output to printer
        On Error Resume Next

        ' Per-job reset: the logo flag starts off, and myDocument records which kind of document
        ' the page routines are producing.
        with_logo = False
        myDocument = item
        K_MAIN.myPrinter.DocumentName = DocName

        Dim PName As String
        Dim drR As DialogResult

        'First see if we can find the right printer
        K_MAIN.myPrinter.PrinterSettings.PrinterName = ""
        ' Scans the installed printers for the configured name sPrinter and stops at the first
        ' match whose settings are valid. If no installed name matches, PrinterName keeps the
        ' value assigned just before the loop.
        For Each PName In PrinterSettings.InstalledPrinters
            If PName = sPrinter Then
                K_MAIN.myPrinter.PrinterSettings.PrinterName = sPrinter
                If K_MAIN.myPrinter.PrinterSettings.IsValid Then Exit For
            End If
        Next

        With K_MAIN.PrintDialog
            ' Assigning Document first makes the dialog work on the document's own
            ' PrinterSettings. The name and range set below, and the FromPage and ToPage the user
            ' picks, are therefore read back later from K_MAIN.myPrinter.PrinterSettings by the
            ' parameter pages.
            .Document = K_MAIN.myPrinter
            .PrinterSettings.PrinterName = sPrinter
            .PrinterSettings.PrintFileName = DocName
            .AllowPrintToFile = False
            .AllowSelection = False
            .ShowHelp = False
            .UseEXDialog = True
            ' A single-page job disables the range selection; otherwise the range is preset to the
            ' whole job, so pages = 5 offers 1 to 5.
            If pages = 1 Then
                .AllowSomePages = False
            Else
                .AllowSomePages = True
                .PrinterSettings.FromPage = 1
                .PrinterSettings.ToPage = pages
            End If
            drR = .ShowDialog()
            If drR = DialogResult.OK Then
                ' For the report, the chosen range sets PrFromPage, PrToPage and the starting
                ' PageIndex. When PageIndex_max is 1, the range is forced to that one page
                ' whatever the dialog returned.
                If item = K_PRINT.cReport Then
                    If PageIndex_max = 1 Then
                        PrToPage = 1
                        PrFromPage = 1
                        PageIndex = 1
                    Else
                        PrToPage = .PrinterSettings.ToPage
                        PrFromPage = .PrinterSettings.FromPage
                        PageIndex = .PrinterSettings.FromPage
                    End If
                    myPrintPage = 1
                    ' The footer total is the size of the chosen range, so From 2 and To 5 give 1
                    ' + 5 - 2 = 4 pages.
                    myPrint_total_Pages = 1 + PrToPage - PrFromPage
                Else
                    ' Parameter lists restart at array index 0 and page 1. The footer total stays
                    ' the full pages count even when a later start page is chosen, because the
                    ' parameter routines move myPrintPage to FromPage themselves.
                    last_param = 0
                    myPrintPage = 1
                    myPrint_total_Pages = pages
                    printPages = pages
                End If

                ' Portrait orientation is forced for every job. Print() then raises the document's
                ' PrintPage event for each page until HasMorePages is false.
                K_MAIN.myPrinter.DefaultPageSettings.Landscape = False
                K_MAIN.myPrinter.Print()
            End If

        End With
    End Sub


    ''' <summary>
    ''' Prints the two report title strings at the left margin: Kinfo(3) in priFont14bold 6 grid
    ''' steps below the top, and Kinfo(4) in priFont10bold 8 steps further down.
    ''' </summary>
    Public Sub Print_Report_Header(ByRef obj As Graphics)
        On Error Resume Next
        ' Both title rows hang from prTop in multiples of prDy, the vertical grid unit used by
        ' every routine here.
        Dim yy As Single = prTop + 6 * prDy
        Print_Text(obj, Kinfo(3), 0, prLeft, yy, priFont14bold)
        yy += 8 * prDy
        Print_Text(obj, Kinfo(4), 0, prLeft, yy, priFont10bold)

    End Sub
    ''' <summary>
    ''' Draws the top of a parameter page. The PicBelnonor image goes at the top-left margin at the
    ''' control's own size, then txt1 and txt2 are centred across the page 6 and 12 grid steps below
    ''' the top.
    ''' </summary>
    Public Sub Print_CAG_Header(ByRef obj As Graphics, ByVal txt1 As String, ByVal txt2 As String)
        On Error Resume Next

        'Draw pchBelnonor
        Dim Wwidth, Hheight, yy As Single
        Wwidth = K_MAIN.PicBelnonor.Width
        Hheight = K_MAIN.PicBelnonor.Height
        obj.DrawImage(K_MAIN.PicBelnonor.Image, prLeft, prTop, Wwidth, Hheight)

        yy = prTop + 6 * prDy
        Print_Text(obj, txt1, 2, (prLeft + prRight) / 2, yy, priFont10bold)
        yy += 6 * prDy
        Print_Text(obj, txt2, 2, (prLeft + prRight) / 2, yy, priFont10bold)
    End Sub
    ''' <summary>
    ''' Draws the page footer. A rule sits 6 grid steps above the bottom margin, and 2 steps above
    ''' the margin one text row holds a fixed label on the left, the page count in the centre and
    ''' the date and user right-aligned at prRight.
    ''' </summary>
    Public Sub Print_Footer(ByRef obj As Graphics, ByVal page As Integer, ByVal of_pages As Integer)
        On Error Resume Next

        Dim xStr As String
        Dim MyNow As DateTime

        Dim yy As Single

        'Draw footer line
        yy = prBottom - 6 * prDy
        ' The rule sits 4 grid steps above the footer text row, so the text never touches it.
        obj.DrawLine(prPenBlack, prLeft, yy, prRight, yy)

        'Draw footer 
        yy = prBottom - 2 * prDy
        ' Fixed label text followed by the hexadecimal text of a constant; it is the same on every
        ' page.
        xStr = "TELTEFEN 8.0 / " & Hex(&H2612)
        Print_Text(obj, xStr, 0, prLeft, yy, priFont10)

        'first, update date
        MyNow = Now
        ' Short date pattern of the RepoCi culture. The user name is appended only when it does
        ' not contain the text "--".
        xStr = MyNow.ToString("d", RepoCi)
        If InStr(myUser.username, "--") = 0 Then
            xStr &= "  " & myUser.username
        End If
        Print_Text(obj, xStr, 1, prRight, yy, priFont10)

        ' Page number over total, for example "2 / 5".
        xStr = page & " / " & of_pages
        Print_Text(obj, xStr, 2, (prLeft + prRight) / 2, yy, priFont10)

    End Sub
    ''' <summary>
    ''' Draws txt so that Xposition is its left edge (align 0 or any other value), its right edge
    ''' (align 1) or its centre (align 2), and Yposition is the vertical middle of the row. A string
    ''' 60 units wide at Xposition 300 starts at 240 when right-aligned and at 270 when centred.
    ''' </summary>
    Public Sub Print_Text(ByRef obj As Graphics, ByVal txt As String, ByVal align As Integer, ByVal Xposition As Single, ByVal Yposition As Single, ByRef txtFont As Font)
        'Print a string
        On Error Resume Next

        Dim strSize As SizeF
        ' The width of the full string decides the horizontal placement.
        strSize = obj.MeasureString(txt, txtFont)

        Dim Xkoor, Ykoor As Single
        Select Case align
            Case 1
                Xkoor = Xposition - strSize.Width
            Case 2
                Xkoor = Xposition - 0.5 * strSize.Width
            Case Else
                Xkoor = Xposition
        End Select

        ' Vertical centring uses the height of "X" rather than of txt, so all strings in one font
        ' share the same top offset within a row. Half that height is subtracted because
        ' DrawString expects the top edge.
        strSize = obj.MeasureString("X", txtFont)
        Ykoor = Yposition - 0.5 * strSize.Height

        'Draw it
        obj.DrawString(txt, txtFont, prBrushBlack, Xkoor, Ykoor)

    End Sub
    ''' <summary>
    ''' Places text the same way as Print_Text but picks font and colour from flags. Bit 1 wins over
    ''' bit 4, so flags = 5 prints red. When bold is True only bit 1 counts, and bit 4 has no
    ''' effect.
    ''' </summary>
    Public Sub Print_Flag_Text(ByRef obj As Graphics, ByVal txt As String, ByVal align As Integer, ByVal Xposition As Single, ByVal Yposition As Single, ByVal flags As Integer, ByVal bold As Boolean)
        'Print a flagged number
        '  flag bit 1 = red
        '  flag bit 4 = bold underlined green
        '  else black
        On Error Resume Next

        Dim strBrush As SolidBrush
        Dim strFont As Font

        If Not bold Then
            If (flags And 1) > 0 Then
                strBrush = prBrushRed
                strFont = priFont10
            ElseIf (flags And 4) > 0 Then
                strFont = priFont10boldUnderline
                strBrush = prBrushGreen
            Else
                strBrush = prBrushBlack
                strFont = priFont10
            End If
        Else
            If (flags And 1) > 0 Then
                strBrush = prBrushRed
                strFont = priFont10bold
            Else
                strBrush = prBrushBlack
                strFont = priFont10bold
            End If
        End If

        Dim strSize As SizeF
        strSize = obj.MeasureString(txt, strFont)

        Dim Xkoor, Ykoor As Single
        Select Case align
            Case 1
                Xkoor = Xposition - strSize.Width
            Case 2
                Xkoor = Xposition - 0.5 * strSize.Width
            Case Else
                Xkoor = Xposition
        End Select

        strSize = obj.MeasureString("X", strFont)
        Ykoor = Yposition - 0.5 * strSize.Height

        'Draw it
        obj.DrawString(txt, strFont, strBrush, Xkoor, Ykoor)

    End Sub
    ''' <summary>
    ''' Places text the same way as Print_Text in priFont10, red for any nonzero flag and black for
    ''' zero. The curve page passes each flag masked with And 1, so only its first bit decides.
    ''' </summary>
    Public Sub Print_Eval_Text(ByRef obj As Graphics, ByVal txt As String, ByVal align As Integer, ByVal Xposition As Single, ByVal Yposition As Single, ByVal flag As Integer)
        'Print a string, red if flagged
        On Error Resume Next

        Dim strBrush As SolidBrush
        Dim strFont As Font
        If flag = 0 Then
            strBrush = prBrushBlack
            strFont = priFont10
        Else
            strBrush = prBrushRed
            strFont = priFont10
        End If

        Dim strSize As SizeF
        strSize = obj.MeasureString(txt, strFont)

        Dim Xkoor, Ykoor As Single
        Select Case align
            Case 1
                Xkoor = Xposition - strSize.Width
            Case 2
                Xkoor = Xposition - 0.5 * strSize.Width
            Case Else
                Xkoor = Xposition
        End Select

        strSize = obj.MeasureString("X", strFont)
        Ykoor = Yposition - 0.5 * strSize.Height

        'Draw it
        obj.DrawString(txt, strFont, strBrush, Xkoor, Ykoor)

    End Sub
    ''' <summary>
    ''' Draws left-aligned black text cut to the longest prefix whose measured width fits between
    ''' Xposition and Xmax. The prefix grows one character at a time with one measurement per step,
    ''' so the cost rises with text length. A string that fits is printed whole, an empty txt draws
    ''' nothing, and if the first character alone is too wide an empty string is drawn.
    ''' </summary>
    Public Sub Print_Text_limited(ByRef obj As Graphics, ByVal txt As String, ByVal Xposition As Single, ByVal Yposition As Single, ByVal Xmax As Single, ByRef txtFont As Font)
        'Print a string
        On Error Resume Next

        Dim strSize As SizeF
        strSize = obj.MeasureString(txt, txtFont)

        Dim xstr As String
        Dim i, max_len As Integer
        Dim Xkoor, Ykoor, xAvail As Single

        Xkoor = Xposition
        ' xAvail is the room left for text; at zero or less no character fits.
        xAvail = Xmax - Xkoor

        max_len = Len(txt)

        If max_len > 0 Then
            xstr = ""
            For i = 1 To max_len
                xstr = Mid(txt, 1, i)
                strSize = obj.MeasureString(xstr, txtFont)
                If strSize.Width > xAvail Then
                    ' Back off to the prefix before the one that overflowed: when 12 characters
                    ' are wider than xAvail, 11 are printed.
                    xstr = Mid(txt, 1, i - 1)
                    Exit For
                End If
            Next

            ' Unlike Print_Text, the vertical offset uses the height of the last measured prefix
            ' rather than of "X".
            Ykoor = Yposition - 0.5 * strSize.Height

            'Draw it
            obj.DrawString(xstr, txtFont, prBrushBlack, Xkoor, Ykoor)
        End If

    End Sub
    ''' <summary>
    ''' Draws one page of the TORDAVEX parameter list and returns True while later pages up to the
    ''' chosen ToPage remain. Rows are numbered by position among defined entries, and undefined
    ''' array entries are skipped without using a row. last_param keeps the array index between
    ''' calls, so each page starts with the entry after the last one printed.
    ''' </summary>
    Public Function Print_TORDAVEX_parameters(ByRef obj As Graphics) As Boolean
        'Return true if print is continued, false if finished
        On Error Resume Next

        Dim row, rows_to_print As Integer
        Dim xStr, yStr As String
        Dim myDate As DateTime
        Dim nom_val As Double

        Dim xVal As Single
        Dim myFont As System.Drawing.Font
        Dim strBrush As System.Drawing.Brush

        Dim MyFun, MyData As Single
        Dim MyParam As Integer

        Dim Xper As Single = prLeft
        Dim Xml As Single = prLeft
        Dim Xmnemo As Single = prLeft + prDx * 8
        Dim Xvalue As Single = prLeft + prDx * 75
        Dim Xhex As Single = prLeft + prDx * 104
        Dim Xtypes As Single = prLeft + prDx * 113

        Dim Xdescr As Single = prLeft + prDx * 113
        Dim Xru As Single = prLeft + prDx * 143
        Dim Xrd As Single = prRight

        ' yy starts 15 grid steps below the top, under the header, and each printed parameter adds
        ' one row of 5 steps.
        Dim yy As Single = prTop + prDy * 15
        Dim yrow As Single = prDy * 5

        'find last page for TORDAVEX param >> reset myPrintPage if needed
        Dim Npages, frompage, topage As Integer
        ' TORDAVEX_Param_max = 95 gives 1 + Int(2.375) = 3 pages. With a single page the dialog
        ' offered no range, so the range is taken as 1 to 1 here.
        Npages = 1 + Int(TORDAVEX_Param_max / Kx_rows_per_page)
        If Npages > 1 Then
            frompage = K_MAIN.myPrinter.PrinterSettings.FromPage
            topage = K_MAIN.myPrinter.PrinterSettings.ToPage
        Else
            frompage = 1
            topage = 1
        End If
        ' On the first call myPrintPage is 1; when a later start page was chosen, this moves it to
        ' that page and moves last_param past the defined entries of the pages before it.
        If myPrintPage < frompage Then
            myPrintPage = frompage
            Dim skip_rows As Integer = Kx_rows_per_page * (frompage - 1)
            ' skip_rows counts only defined entries, so the scan passes exactly 40 defined entries
            ' per skipped page: FromPage 3 passes 80 of them. The scan also stops at array index
            ' 1999.
            Do While skip_rows > 0 And last_param <= 1999
                If TORDAVEX_Param(last_param).defined Then skip_rows -= 1
                last_param = last_param + 1
            Loop
        End If

        'print page header
        xStr = GetPcbName(11) & " - Parameters"
        ' The revision and number shown under the title are read from the TORDAVEX_Param array
        ' with GetParamInt.
        yStr = "rev. " & GetParamInt(TORDAVEX_Param, 8790) & "  no. " & GetParamInt(TORDAVEX_Param, 8791)
        Print_CAG_Header(obj, xStr, yStr)

        ' The footer uses myPrintPage before it is advanced at the end, so it shows the page being
        ' drawn.
        Print_Footer(obj, myPrintPage, myPrint_total_Pages)
        yy = yy + yrow + prDy * 3
        ' The column titles sit on a gradient band centred on the same yy, which Print_Label_Field
        ' extends 2.3 grid steps above and below.
        Print_Label_Field(obj, yy, cToolTitel, cToolForm)
        Print_Text(obj, "FUN", 0, Xmnemo, yy, priFont10)
        Print_Text(obj, "value", 1, Xvalue, yy, priFont10)
        Print_Text(obj, "hex", 1, Xhex, yy, priFont10)
        Print_Text(obj, "description", 0, Xdescr, yy, priFont10)

        yy = yy + prDy * 3
        'find starting parameter
        MyParam = Kx_rows_per_page * (myPrintPage - 1)
        ' Last list position on this page, capped so the final page stops at TORDAVEX_Param_max - 1.
        rows_to_print = MyParam + Kx_rows_per_page - 1
        ' With 95 entries, page 3 covers list positions 80 to 94.
        If rows_to_print > TORDAVEX_Param_max - 1 Then rows_to_print = TORDAVEX_Param_max - 1

        'print parameters
        For row = MyParam To rows_to_print
' Target of the skip jump. When the entry at last_param is undefined, last_param advances and
' control returns here with the same row value, so list numbers stay continuous. Reaching index
' 1999 ends the page early.
next_param:
            If TORDAVEX_Param(last_param).defined Then
                yy = yy + yrow

                'list nr
                xStr = row + 1
                ' The list number is the 1-based position, right-aligned 3 grid steps in from the
                ' left margin.
                If xStr <> "" Then Print_Text(obj, xStr, 1, Xml + prDx * 3, yy, priFont10)

                'mnemo code
                xStr = TORDAVEX_Param(last_param).ParMnemo
                If xStr <> "" Then Print_Text(obj, xStr, 0, Xmnemo, yy, priNumFont)

                'value
                MyFun = 28672 And TORDAVEX_Param(last_param).FUN
                ' 28672 is &H7000, so bits 12 to 14 of FUN select how the value is shown: FUN
                ' &H2345 masks to &H2000 and prints as a decimal plus at least four hex digits.
                ' X2, X4 and X8 set a minimum digit count, so larger values still print in full.
                Select Case MyFun
                    Case &H1000
                        xStr = TORDAVEX_Param(last_param).vInt32
                        yStr = "0x" & TORDAVEX_Param(last_param).vInt32.ToString("X2")
                    Case &H2000
                        xStr = TORDAVEX_Param(last_param).vInt32
                        yStr = "0x" & TORDAVEX_Param(last_param).vInt32.ToString("X4")
                    Case &H3000
                        xStr = TORDAVEX_Param(last_param).vInt32
                        yStr = "0x" & TORDAVEX_Param(last_param).vInt32.ToString("X8")
                    Case &H4000
                        ' &H4000 entries show the float view with four decimals in the InfoCi
                        ' culture, while the hex column shows the same stored bits through vInt32.
                        xStr = TORDAVEX_Param(last_param).vSingle.ToString("###0.0000", InfoCi)
                        yStr = "0x" & TORDAVEX_Param(last_param).vInt32.ToString("X8")
                    Case Else
                        ' Any other type code prints a dash in both the value and hex columns.
                        xStr = "-"
                        yStr = "-"
                End Select
                ' nom_val keeps the integer view for the date conversion below.
                nom_val = TORDAVEX_Param(last_param).vInt32
                'special cases
                Select Case TORDAVEX_Param(last_param).FUN

                    ' These FUN codes hold a date as an OLE Automation day count converted with
                    ' DateTime.FromOADate. Only a positive count replaces the decimal text, so
                    ' zero keeps the plain number.
                    Case 13496, 13498 'date d2000
                        xVal = CSng(nom_val)
                        myDate = DateTime.FromOADate(xVal)
                        If IsDate(myDate) And nom_val > 0 Then xStr = myDate.ToString("d", InfoCi)

                    Case 13497, 13499 'hardware
                        ' These FUN codes replace the value text with what Hex_to_Characters
                        ' returns for the eight-digit hex form; the hex column is not changed.
                        xStr = Hex_to_Characters(TORDAVEX_Param(last_param).vInt32.ToString("X8"))

                End Select
                ' Value and hex texts are right-aligned at their column edges; an empty string is
                ' not drawn.
                If xStr <> "" Then Print_Text(obj, xStr, 1, Xvalue, yy, priNumFont)
                If yStr <> "" Then Print_Text(obj, yStr, 1, Xhex, yy, priNumFont)

                'description
                xStr = TORDAVEX_Param(last_param).ParDescr
                If xStr <> "" Then Print_Text(obj, xStr, 0, Xdescr, yy, priNumFont)

                ' Step past the printed entry so the next row, or the next page, starts at the
                ' following index.
                last_param = last_param + 1
            Else
                last_param = last_param + 1
                If last_param > 1999 Then Exit For
                GoTo next_param
            End If
        Next row

        'return true if more rows to print
        myPrintPage = myPrintPage + 1
        ' myPrintPage now names the next page, and False is returned once it passes topage. With a
        ' range of 2 to 3 the function returns True after page 2 and False after page 3.
        If myPrintPage > topage Then Return False

        Return True

    End Function
    ''' <summary>
    ''' Draws one page of the KXW parameter list with the same layout, value formatting and row
    ''' skipping as Print_TORDAVEX_parameters. It reads KXW_Param and KXW_Param_max instead and has
    ''' its own FUN codes for dates and hardware values.
    ''' </summary>
    Public Function Print_KXW_parameters(ByRef obj As Graphics) As Boolean
        'Return true if print is continued, false if finished
        On Error Resume Next

        Dim row, rows_to_print As Integer
        Dim xStr, yStr As String
        Dim myDate As DateTime
        Dim nom_val As Double

        Dim xVal As Single
        Dim myFont As System.Drawing.Font
        Dim strBrush As System.Drawing.Brush

        Dim MyFun, MyData As Single
        Dim MyParam As Integer

        Dim Xper As Single = prLeft
        Dim Xml As Single = prLeft
        Dim Xmnemo As Single = prLeft + prDx * 8
        Dim Xvalue As Single = prLeft + prDx * 75
        Dim Xhex As Single = prLeft + prDx * 104
        Dim Xtypes As Single = prLeft + prDx * 113

        Dim Xdescr As Single = prLeft + prDx * 113
        Dim Xru As Single = prLeft + prDx * 143
        Dim Xrd As Single = prRight

        Dim yy As Single = prTop + prDy * 15
        Dim yrow As Single = prDy * 5

        'find last page for KXW param >> reset myPrintPage if needed
        Dim Npages, frompage, topage As Integer
        ' Page count for the KXW list, computed the same way as for TORDAVEX: 1 + Int(count / 40).
        Npages = 1 + Int(KXW_Param_max / Kx_rows_per_page)
        If Npages > 1 Then
            frompage = K_MAIN.myPrinter.PrinterSettings.FromPage
            topage = K_MAIN.myPrinter.PrinterSettings.ToPage
        Else
            frompage = 1
            topage = 1
        End If
        ' Only the page counter moves to FromPage here; last_param keeps the value it already has.
        If myPrintPage < frompage Then myPrintPage = frompage

        'print page header
        xStr = GetPcbName(12) & " - Parameters"
        ' The revision and number in the header are read from the KXW_Param array.
        yStr = "rev. " & GetParamInt(KXW_Param, 8790) & "  no. " & GetParamInt(KXW_Param, 8791)
        Print_CAG_Header(obj, xStr, yStr)

        Print_Footer(obj, myPrintPage, myPrint_total_Pages)
        ' The column title row is placed one row plus 3 grid steps below the starting yy, the same
        ' as on the TORDAVEX pages.
        yy = yy + yrow + prDy * 3
        Print_Label_Field(obj, yy, cToolTitel, cToolForm)
        Print_Text(obj, "FUN", 0, Xmnemo, yy, priFont10)
        Print_Text(obj, "value", 1, Xvalue, yy, priFont10)
        Print_Text(obj, "hex", 1, Xhex, yy, priFont10)
        Print_Text(obj, "description", 0, Xdescr, yy, priFont10)

        yy = yy + prDy * 3
        'find starting parameter
        MyParam = Kx_rows_per_page * (myPrintPage - 1)
        ' Rows cover list positions from 40 * (page - 1), capped at KXW_Param_max - 1 on the last
        ' page: with 50 entries, page 2 runs positions 40 to 49.
        rows_to_print = MyParam + Kx_rows_per_page - 1
        If rows_to_print > KXW_Param_max - 1 Then rows_to_print = KXW_Param_max - 1

        'print parameters
        For row = MyParam To rows_to_print
' Same skip loop as the TORDAVEX list: undefined entries do not use up a row, and last_param carries
' over to the next page.
next_param:
            If KXW_Param(last_param).defined Then
                yy = yy + yrow

                'list nr
                xStr = row + 1
                If xStr <> "" Then Print_Text(obj, xStr, 1, Xml + prDx * 3, yy, priFont10)

                'mnemo code
                xStr = KXW_Param(last_param).ParMnemo
                If xStr <> "" Then Print_Text(obj, xStr, 0, Xmnemo, yy, priNumFont)

                'value
                MyFun = 28672 And KXW_Param(last_param).FUN
                ' Same &H7000 type mask as the TORDAVEX list; the hex width follows the type code.
                Select Case MyFun
                    Case &H1000
                        xStr = KXW_Param(last_param).vInt32
                        yStr = "0x" & KXW_Param(last_param).vInt32.ToString("X2")
                    Case &H2000
                        xStr = KXW_Param(last_param).vInt32
                        yStr = "0x" & KXW_Param(last_param).vInt32.ToString("X4")
                    Case &H3000
                        xStr = KXW_Param(last_param).vInt32
                        yStr = "0x" & KXW_Param(last_param).vInt32.ToString("X8")
                    Case &H4000
                        xStr = KXW_Param(last_param).vSingle.ToString("###0.0000", InfoCi)
                        yStr = "0x" & KXW_Param(last_param).vInt32.ToString("X8")
                    Case Else
                        xStr = "-"
                        yStr = "-"
                End Select
                nom_val = KXW_Param(last_param).vInt32
                'special cases
                Select Case KXW_Param(last_param).FUN

                    ' Date codes for this list; only positive day counts are shown as dates.
                    Case 13736, 13738 'date d2000
                        xVal = CSng(nom_val)
                        myDate = DateTime.FromOADate(xVal)
                        If IsDate(myDate) And nom_val > 0 Then xStr = myDate.ToString("d", InfoCi)

                    ' Hardware codes for this list, shown as the characters returned for the
                    ' eight-digit hex form.
                    Case 13737, 13739 'hardware
                        xStr = Hex_to_Characters(KXW_Param(last_param).vInt32.ToString("X8"))

                End Select
                If xStr <> "" Then Print_Text(obj, xStr, 1, Xvalue, yy, priNumFont)
                If yStr <> "" Then Print_Text(obj, yStr, 1, Xhex, yy, priNumFont)

                'description
                xStr = KXW_Param(last_param).ParDescr
                If xStr <> "" Then Print_Text(obj, xStr, 0, Xdescr, yy, priNumFont)

                last_param = last_param + 1
            Else
                last_param = last_param + 1
                ' Index 1999 is the scan limit shared with the TORDAVEX list; past it the page
                ' ends even if rows remain.
                If last_param > 1999 Then Exit For
                GoTo next_param
            End If
        Next row

        'return true if more rows to print
        myPrintPage = myPrintPage + 1
        ' True tells the caller another page follows; False is returned once myPrintPage passes
        ' topage.
        If myPrintPage > topage Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Fills a band prWidth wide and 4.6 grid steps tall with a vertical gradient from gradTop to
    ''' gradBottom. The band is centred on yy, so text drawn at the same yy through Print_Text lands
    ''' inside it. The Single coordinates are converted to the Integer fields of Rectangle.
    ''' </summary>
    Public Sub Print_Label_Field(ByRef obj As Graphics, ByVal yy As Single, ByVal gradTop As Color, ByVal gradBottom As Color)
        'Draw a small gradiend area to be used as a label field
        On Error Resume Next

        ' The band top is 2.3 grid steps above yy and its height 4.6 steps, which makes yy its
        ' middle.
        Dim dy2 As Single = yy - 2.3 * prDy
        Dim dy, dx As Single
        dy = 4.6 * prDy
        Dim Rec As New Rectangle(prLeft, dy2, prWidth, dy)
        Dim fillBrush As New Drawing2D.LinearGradientBrush(Rec, gradTop, gradBottom, Drawing2D.LinearGradientMode.Vertical)

        'Draw it
        obj.FillRectangle(fillBrush, Rec)
        ' The gradient brush is created on each call, so it is disposed here.
        fillBrush.Dispose()
    End Sub
    ''' <summary>
    ''' Loads LogoFile into K_REPORT.PicLogo and draws it at the top-right corner, scaled to
    ''' LogoWidth grid steps wide with its aspect ratio kept.
    ''' </summary>
    Public Sub Print_Logo(ByRef obj As Graphics)
        'add logo to printed iamge
        On Error Resume Next
        ' When CheckFile rejects LogoFile, nothing is loaded or drawn.
        If Not CheckFile(LogoFile) Then Exit Sub

        With K_REPORT.PicLogo
            ' AutoSize makes the control's Width and Height follow the image, and the scaling
            ' below reads those values.
            .SizeMode = PictureBoxSizeMode.AutoSize
            Dim oldLogo As Image = .Image
            ' The file image is copied into a new Bitmap and the original is disposed at End
            ' Using, so the control holds no handle on the file between prints.
            Using logoImg As Image = Image.FromFile(LogoFile)
                .Image = New Bitmap(logoImg)
            End Using
            ' The previous image is disposed unless it is the same object shown in PicLogoSmall,
            ' which still uses it.
            If oldLogo IsNot Nothing AndAlso oldLogo IsNot K_REPORT.PicLogoSmall.Image Then oldLogo.Dispose()
            'draw
            Dim Wwidth, Hheight, Rwidth, Rheight, Rev_Ratio As Single
            Wwidth = .Width
            Hheight = .Height
            ' One scale factor maps the image width to prDx * LogoWidth and is applied to the
            ' height too. A 400 by 100 image with a target width of 40 gives a ratio of 0.1 and a
            ' 40 by 10 drawing.
            Rwidth = prDx * LogoWidth
            Rev_Ratio = Rwidth / Wwidth
            Rwidth = Rev_Ratio * Wwidth
            Rheight = Rev_Ratio * Hheight
            If Not .Image Is Nothing Then
                ' Drawn with its right edge on prRight and its top on prTop.
                obj.DrawImage(.Image, prRight - Rwidth, prTop, Rwidth, Rheight)
            End If

        End With
    End Sub
    ''' <summary>
    ''' Draws the report front page. It shows product and report information in a two-column block,
    ''' the procedure name with its result values, limits and tolerances, then two graphs and the
    ''' comment text. Label columns are sized by measuring the widest label with the page's own
    ''' Graphics, so they adapt to whatever texts xRepo holds.
    ''' </summary>
    Public Sub Print_FrontPage(ByVal ptx As Integer, ByRef obj As Graphics)
        On Error Resume Next

        Dim Xmid As Single = (prLeft + prRight) / 2
        Dim dy As Single = prDy * 5
        Dim bdy, Xmax, Ymax As Single
        Dim xStr As String

        Dim Xt2, Xt3, Xt4, Xt5, Xt6, Xt6a, Xt7, Xt8, Xt9, xField, yField As Single
        ' Ymax is the running row position, and dy, 5 grid steps, is the height of one text row.
        Ymax = prTop + 1.8 * dy
        bdy = prBottom - 6 * prDy
        Xt2 = prLeft
        Xt3 = prLeft + prDx * 30
        Xt4 = prLeft + prDx * 60
        Xt5 = prLeft + prDx * 81
        Xt6 = prLeft + prDx * 96
        Xt7 = prLeft + prDx * 113
        Xt8 = prRight - prDx * 55
        Xt9 = prRight - prDx * 27

        'Print headers
        Ymax += dy
        ' The graph offsets are set early; offsetY is set again just before the graphs are drawn.
        K_GRAPH.offsetY = Ymax
        K_GRAPH.offsetX = prLeft

        'find max width for text fields
        Dim msz As SizeF
        ' The value column Xt3 is placed after the widest left label plus the width of "--" as a
        ' gap: a widest label of 90 and a gap of 12 give Xt3 = prLeft + 102.
        Xmax = 0
        msz = obj.MeasureString(xRepo(419), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(343), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(104), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(435), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(302), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(404), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(191), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width

        ' The text chosen by Vessel_type also counts toward the widest label.
        If Kequipm.Vessel_type = 0 Then
            msz = obj.MeasureString(xRepo(4), priFont10)
        Else
            msz = obj.MeasureString(xRepo(3), priFont10)
        End If
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString("--", priFont10)
        Xt3 = Xt2 + Xmax + msz.Width

        Print_Report_Header(obj)
        Ymax += 3 * dy
        Print_Text(obj, xRepo(170), 2, Xmid, Ymax, priFont12bold)
        Ymax += 2 * dy
        Print_Text(obj, xRepo(419), 0, Xt2, Ymax, priFont10)
        Print_Text(obj, Kproduct, 0, Xt3, Ymax, priFont10bold)

        Ymax += dy
        Print_Text(obj, xRepo(343), 0, Xt2, Ymax, priFont10)
        Print_Text(obj, Kinfo(5), 0, Xt3, Ymax, priFont10)

        Ymax += dy
        Print_Text(obj, xRepo(104), 0, Xt2, Ymax, priFont10)
        Print_Text(obj, Kinfo(6), 0, Xt3, Ymax, priFont10)

        Ymax += dy
        Print_Text(obj, xRepo(435), 0, Xt2, Ymax, priFont10)
        Print_Text(obj, Kinfo(7), 0, Xt3, Ymax, priFont10)

        Ymax += dy
        Print_Text(obj, xRepo(302), 0, Xt2, Ymax, priFont10)
        Print_Text(obj, Kinfo(8), 0, Xt3, Ymax, priFont10)

        Ymax += dy
        Print_Text(obj, xRepo(404), 0, Xt2, Ymax, priFont10)
        Print_Text(obj, Kinfo(9), 0, Xt3, Ymax, priFont10)

        ' Right-aligned on the same row as xRepo(404): the xRepo(17) label followed by xRepo(4)
        ' when Vessel_type is 0, or xRepo(3) for any other value.
        xStr = xRepo(17) & "  "
        If Kequipm.Vessel_type = 0 Then
            xStr &= xRepo(4)
        Else
            xStr &= xRepo(3)
        End If
        Print_Text(obj, xStr, 1, prRight, Ymax, priFont10)

        Ymax += dy
        Print_Text(obj, xRepo(191), 0, Xt2, Ymax, priFont10)
        ' Kinfo(1) is cut 4 grid steps before Xt8 so it cannot run into the right-aligned date on
        ' the same row.
        Print_Text_limited(obj, Kinfo(1), Xt3, Ymax, Xt8 - (prDx * 4), priFont10)
        ' The date comes from Kglobal.init_date in the short date pattern of RepoCi.
        xStr = xRepo(99) & "  " & Kglobal.init_date.ToString("d", RepoCi)
        Print_Text(obj, xStr, 1, prRight, Ymax, priFont10)

        Ymax += dy
        ' A rule closes the information block.
        obj.DrawLine(prPenBlack, prLeft, Ymax, prRight, Ymax)

        'Print description and test conditions
        Ymax += 2 * dy

        ' This row uses the fixed Xt4 set at the start; Xt4 is recomputed from measured widths
        ' only after this row.
        Print_Text(obj, Get_Procedure(Kglobal.Proc_act), 0, Xt4, Ymax, priFont10bold)

        Ymax += 1.5 * dy
        'display analysis parameters and flags  (if valid)

        'Col 1
        Xmax = 0
        ' Four measured columns follow: labels at Xt2, symbols at Xt4, values right-aligned at
        ' Xt6, and units and tolerances at Xt6 and Xt7. Each column starts after the widest text
        ' of the previous column plus a gap.
        msz = obj.MeasureString(xRepo(372), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(128), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(272), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(287), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(292), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(508), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString("--", priFont10)
        ' Xt4 now becomes the symbol column, placed after the widest result label.
        Xt4 = Xt2 + Xmax + msz.Width

        'Col 2
        Xmax = 0
        msz = obj.MeasureString(xRepo(645), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(607), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(619), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(623), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(624), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(653), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString("--", priFont10)
        Xt5 = Xt4 + Xmax + msz.Width

        'Col 3
        Xmax = 0
        ' Values are measured in bold with the same formats used when drawing, so Xt6, the right
        ' edge of the value column, fits the longest number. The gap here is "---", one character
        ' wider than the others.
        msz = obj.MeasureString(Kproc(fs).Pmax.ToString("##0.0", RepoCi), priFont10bold)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(Kproc(fs).dPdt.ToString("####0", RepoCi), priFont10bold)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(Kproc(fs).Kmax.ToString("####0", RepoCi), priFont10bold)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(Kproc(fs).LEL.ToString("####0", RepoCi), priFont10bold)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(Kproc(fs).LOC.ToString("##0.0", RepoCi), priFont10bold)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(Kproc(fs).t1min.ToString("####0", RepoCi), priFont10bold)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString("---", priFont10)
        Xt6 = Xt5 + Xmax + msz.Width

        'Col 4
        Xmax = 0
        msz = obj.MeasureString(xRepo(600), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(603), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(628), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(612), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(666), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(639), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString(xRepo(630), priFont10)
        If Xmax < msz.Width Then Xmax = msz.Width
        msz = obj.MeasureString("--", priFont10)
        Xt7 = Xt6 + Xmax + msz.Width

        'PRINT
        If Kproc(fs).show_Pmax Then
            ' Each result row is printed only when its show flag is set and advances Ymax by one
            ' row, so hidden results leave no gap. The value is right-aligned at Xt6 with a colour
            ' from its err flag, the unit starts at Xt6 after a space, and the tolerance follows
            ' at Xt7.
            Print_Text(obj, xRepo(372), 0, Xt2, Ymax, priFont10)
            Print_Text(obj, xRepo(645), 0, Xt4, Ymax, priFont10)
            Print_Text(obj, "=", 0, Xt5, Ymax, priFont10)
            Print_Flag_Text(obj, Kproc(fs).Pmax.ToString("##0.0", RepoCi), 1, Xt6, Ymax, Kproc(fs).err_Pmax, True)
            Print_Text(obj, " " & xRepo(600), 0, Xt6, Ymax, priFont10)
            Print_Text(obj, "± " & Kproc(fs).tol_Pmax.ToString("##0", RepoCi) & xRepo(639), 0, Xt7, Ymax, priFont10)
            Ymax = Ymax + dy
        End If

        If Kproc(fs).show_dPdt Then
            Print_Text(obj, xRepo(128), 0, Xt2, Ymax, priFont10)
            Print_Text(obj, xRepo(607), 0, Xt4, Ymax, priFont10)
            Print_Text(obj, "=", 0, Xt5, Ymax, priFont10)
            Print_Flag_Text(obj, Kproc(fs).dPdt.ToString("####0", RepoCi), 1, Xt6, Ymax, Kproc(fs).err_dPdt, True)
            Print_Text(obj, " " & xRepo(603), 0, Xt6, Ymax, priFont10)
            Print_Text(obj, "± " & Kproc(fs).tol_dPdt.ToString("##0", RepoCi) & xRepo(639), 0, Xt7, Ymax, priFont10)
            Ymax = Ymax + dy
        End If

        If Kproc(fs).show_Kmax Then
            Print_Text(obj, xRepo(272), 0, Xt2, Ymax, priFont10)
            Print_Text(obj, xRepo(619), 0, Xt4, Ymax, priFont10)
            Print_Text(obj, "=", 0, Xt5, Ymax, priFont10)
            Print_Flag_Text(obj, Kproc(fs).Kmax.ToString("####0", RepoCi), 1, Xt6, Ymax, Kproc(fs).err_Kmax, True)
            Print_Text(obj, " " & xRepo(628), 0, Xt6, Ymax, priFont10)
            Print_Text(obj, "± " & Kproc(fs).tol_Kmax.ToString("##0", RepoCi) & xRepo(639), 0, Xt7, Ymax, priFont10)
            Ymax = Ymax + dy
        End If

        ' LEL is printed in one of two forms. ConcType 0 uses a whole number with unit xRepo(612),
        ' and any other ConcType uses one decimal with xRepo(666). The two conditions exclude each
        ' other, so at most one LEL row appears.
        If Kproc(fs).show_LEL And Kproc(fs).ConcType = 0 Then
            'gas
            Print_Text(obj, xRepo(287), 0, Xt2, Ymax, priFont10)
            Print_Text(obj, xRepo(623), 0, Xt4, Ymax, priFont10)
            Print_Text(obj, "=", 0, Xt5, Ymax, priFont10)
            Print_Flag_Text(obj, Kproc(fs).LEL.ToString("####0", RepoCi), 1, Xt6, Ymax, Kproc(fs).err_LEL, True)
            Print_Text(obj, " " & xRepo(612), 0, Xt6, Ymax, priFont10)
            Ymax = Ymax + dy
        End If
        If Kproc(fs).show_LEL And Kproc(fs).ConcType <> 0 Then
            'dust
            Print_Text(obj, xRepo(287), 0, Xt2, Ymax, priFont10)
            Print_Text(obj, xRepo(623), 0, Xt4, Ymax, priFont10)
            Print_Text(obj, "=", 0, Xt5, Ymax, priFont10)
            Print_Flag_Text(obj, Kproc(fs).LEL.ToString("##0.0", RepoCi), 1, Xt6, Ymax, Kproc(fs).err_LEL, True)
            Print_Text(obj, " " & xRepo(666), 0, Xt6, Ymax, priFont10)
            Ymax = Ymax + dy
        End If

        ' LOC shows one decimal with a fixed percent sign and no tolerance.
        If Kproc(fs).show_LOC Then
            Print_Text(obj, xRepo(292), 0, Xt2, Ymax, priFont10)
            Print_Text(obj, xRepo(624), 0, Xt4, Ymax, priFont10)
            Print_Text(obj, "=", 0, Xt5, Ymax, priFont10)
            Print_Flag_Text(obj, Kproc(fs).LOC.ToString("##0.0", RepoCi), 1, Xt6, Ymax, Kproc(fs).err_LOC, True)
            Print_Text(obj, "  %", 0, Xt6, Ymax, priFont10)
            Ymax = Ymax + dy
        End If

        If Kproc(fs).show_t1min Then
            Print_Text(obj, xRepo(508), 0, Xt2, Ymax, priFont10)
            Print_Text(obj, xRepo(653), 0, Xt4, Ymax, priFont10)
            Print_Text(obj, "=", 0, Xt5, Ymax, priFont10)
            Print_Flag_Text(obj, Kproc(fs).t1min.ToString("####0", RepoCi), 1, Xt6, Ymax, Kproc(fs).err_t1min, True)
            Print_Text(obj, " " & xRepo(630), 0, Xt6, Ymax, priFont10)
            Ymax = Ymax + dy
        End If

        'Print graphlines at offset 
        Ymax += 2 * dy
        ' The graphs start two rows below the last result row; that position is passed through
        ' K_GRAPH.offsetY.
        K_GRAPH.offsetY = Ymax

        'draw pressure graph   unit = 0
        Init_Print_Graph(0, obj)
        Draw_Print_Graph(obj, 0)

        ' draw rate graph   unit = 1
        Init_Print_Graph(1, obj)
        Draw_Print_Graph(obj, 1)

        ' The comment text is placed 3 rows below ggb(3) as it stands after both graphs are drawn.
        ' Trailing blanks are trimmed, and nothing is drawn for an empty comment.
        Ymax = ggb(3) + 3 * dy
        xStr = Kinfo_to_Comment().TrimEnd
        If xStr <> "" Then
            ' Each tab character is doubled before drawing.
            xStr = xStr.Replace(Chr(9), Chr(9) & Chr(9))
            Print_Text(obj, xStr, 0, prLeft, Ymax, priFont10)
        End If

    End Sub

    ''' <summary>
    ''' Draws one page of the test results table for procedure fs. It starts at the test index in
    ''' TestIndex and stops after PageRows(ptx) rows or at Kglobal.TestCnt. TestIndex is left
    ''' pointing past the last printed test, so the next call continues there.
    ''' </summary>
    Public Function Print_TestsPage(ByVal ptx As Integer, ByRef obj As Graphics) As Boolean
        On Error Resume Next

        Dim Xmid As Single = (prLeft + prRight) / 2
        Dim dy As Single = prDy * 5
        Dim bdy, Xmax, Ymax As Single
        Dim xStr As String
        Dim TestCounter As Integer

        Dim Xt2, Xt3, Xt6a, xField, yField As Single
        Ymax = prTop + 1.8 * dy
        bdy = prBottom - 6 * prDy
        Xmid = (prLeft + prRight) / 2
        Xt2 = prLeft
        Xt3 = prLeft + prDx * 10
        ' Column unit: 110 grid steps shared by 9 fields. Every column position below is a
        ' multiple of xField measured from Xt3.
        xField = 110 * prDx / 9

        ' identical print functions for test results
        Dim StT, EnT, rowC, myCol As Integer
        Dim Idx, LastPageOK As Boolean, Xt6, Xt7
        Dim lineRect As RectangleF
        Dim NoBrush As SolidBrush
        StT = TestIndex
        rowC = 0
        xStr = "-"

        Ymax = Ymax + dy
        ' lineRect spans the printable width and is one row tall; only its Y changes for each
        ' shaded row.
        lineRect = New RectangleF(Xt2, Ymax - dy / 2, prRight - prLeft, dy)
        NoBrush = New SolidBrush(Color.WhiteSmoke)

        'Print headers
        Print_Report_Header(obj)
        'document title
        Ymax = Ymax + dy
        Print_Text(obj, xRepo(524), 2, Xmid, Ymax, priFont12bold)
        ' empty 
        Ymax = Ymax + 1.5 * dy
        Print_Text(obj, Kproduct, 0, Xt2, Ymax, priFont10bold)
        Ymax = Ymax + dy
        Print_Text(obj, Get_Procedure(Kglobal.Proc_act), 0, Xt2, Ymax, priFont10bold)


        'empty
        Ymax = Ymax + 4 * dy / 5
        'Draw line
        obj.DrawLine(prPenBlack, prLeft, Ymax, prRight, Ymax)

        Ymax = Ymax + 4 * dy / 5

        ' Overwrites the shared text entries 611 and 665 with the extra parameter's name and
        ' bracketed unit, or empties them when the procedure has none. The header columns below
        ' then show the current procedure's values.
        If Kproc(fs).XParMax = 0 Then
            xRepo(611) = ""
            xRepo(665) = ""
        Else
            xRepo(611) = Kproc(fs).XParName.Trim
            xRepo(665) = "[" & Kproc(fs).XParUnit.Trim & "]"
        End If
        Dim xfact As Single
        ' The table is drawn only while tests remain; when TestIndex is above TestCnt, only the
        ' page header appears.
        If Kglobal.TestCnt > 0 And (Kglobal.TestCnt >= TestIndex) Then
            Print_Text(obj, xRepo(524), 2, (Xt3 + Xt2) / 2, Ymax, priFont10)
            Print_Text(obj, xRepo(474), 2, Xt3 + xField / 2, Ymax, priFont10)
            Print_Text(obj, xRepo(605), 2, Xt3 + 1.6 * xField, Ymax, priFont10)
            Print_Text(obj, xRepo(644), 2, Xt3 + 2.7 * xField, Ymax, priFont10)
            Print_Text(obj, xRepo(606), 2, Xt3 + 3.8 * xField, Ymax, priFont10)
            Print_Text(obj, xRepo(662), 2, Xt3 + 5 * xField, Ymax, priFont10)
            ' Optional columns each shift the position by 1.1 fields in a fixed order: tdi,
            ' explosion, extra parameter, Tu, Pu. The data rows follow the same order, so titles
            ' and values line up.
            xfact = 5

            If Show_tdi Then
                xfact = xfact + 1.1
                Print_Text(obj, xRepo(656), 2, Xt3 + xfact * xField, Ymax, priFont10)
            End If
            xfact = xfact + 1.1
            Print_Text(obj, xRepo(613), 2, Xt3 + xfact * xField, Ymax, priFont10)

            If Show_XPar Then
                xfact = xfact + 1.1
                Print_Text(obj, xRepo(611), 2, Xt3 + xfact * xField, Ymax, priFont10)
            End If
            If Show_Tu Then
                xfact = xfact + 1.1
                Print_Text(obj, xRepo(659), 2, Xt3 + xfact * xField, Ymax, priFont10)
            End If
            If Show_Pu Then
                xfact = xfact + 1.1
                Print_Text(obj, xRepo(647), 2, Xt3 + xfact * xField, Ymax, priFont10)
            End If
            Ymax = Ymax + prDy * 5

            ' The second title row holds the units; the concentration unit depends on ConcType, as
            ' on the front page.
            If Kproc(fs).ConcType = 0 Then
                Print_Text(obj, xRepo(612), 2, Xt3 + 1.6 * xField, Ymax, priFont10)
            Else
                Print_Text(obj, xRepo(666), 2, Xt3 + 1.6 * xField, Ymax, priFont10)
            End If
            Print_Text(obj, xRepo(600), 2, Xt3 + 2.7 * xField, Ymax, priFont10)
            Print_Text(obj, xRepo(603), 2, Xt3 + 3.8 * xField, Ymax, priFont10)
            Print_Text(obj, xRepo(630), 2, Xt3 + 5 * xField, Ymax, priFont10)
            xfact = 5
            If Show_tdi Then
                xfact = xfact + 1.1
                Print_Text(obj, xRepo(630), 2, Xt3 + xfact * xField, Ymax, priFont10)
            End If
            xfact = xfact + 1.1
            Print_Text(obj, xRepo(614), 2, Xt3 + xfact * xField, Ymax, priFont10)
            If Show_XPar Then
                xfact = xfact + 1.1
                Print_Text(obj, xRepo(665), 2, Xt3 + xfact * xField, Ymax, priFont10)
            End If
            If Show_Tu Then
                xfact = xfact + 1.1
                Print_Text(obj, xRepo(604), 2, Xt3 + xfact * xField, Ymax, priFont10)
            End If
            If Show_Pu Then
                xfact = xfact + 1.1
                Print_Text(obj, xRepo(626), 2, Xt3 + xfact * xField, Ymax, priFont10)
            End If
            ' A rule goes under the two title rows, and the first data row starts one row lower.
            Ymax = Ymax + 0.6 * dy
            obj.DrawLine(prPenBlack, prLeft, Ymax, prRight, Ymax)
            Ymax = Ymax + 4 * dy / 5
            ' Stripe toggle: it starts True and is inverted before each row, so the 2nd, 4th and
            ' later even rows are shaded.
            Idx = True

            'print all rows for test number
            For TestCounter = TestIndex To Kglobal.TestCnt

                ' Only tests of the current procedure fs are printed, and index 0 is skipped.
                If (TestCounter > 0 And (Ktests(TestCounter).Proc_No = fs)) Then

                    ' Points past the test just printed, so the next page continues from here.
                    TestIndex = TestCounter + 1
                    rowC = rowC + 1
                    Idx = Not (Idx)
                    'background color if required
                    If Idx Then
                        ' The shading rectangle is one row tall and starts just above the row's
                        ' middle.
                        lineRect.Y = Ymax - 0.52 * dy
                        obj.FillRectangle(NoBrush, lineRect)
                    End If

                    With Ktests(TestCounter)
                        'test number
                        If .Calculation Then
                            ' Tests not marked Calculation get their number in parentheses.
                            Print_Text(obj, TestCounter, 2, (Xt3 + Xt2) / 2, Ymax, priFont10)
                        Else
                            Print_Text(obj, "(" & TestCounter & ")", 2, (Xt3 + Xt2) / 2, Ymax, priFont10)
                        End If
                        'serie
                        Print_Text(obj, .SerieNo, 2, Xt3 + xField / 2, Ymax, priFont10)
                        'Concentration
                        If .ConcType = 0 Then
                            ' Values are right-aligned 0.3 fields past their title centres; the
                            ' concentration sits at 1.9 fields under a title centred at 1.6.
                            Print_Text(obj, .Conc.ToString("####0", RepoCi), 1, Xt3 + 1.9 * xField, Ymax, priFont10)
                        Else
                            Print_Text(obj, .Conc.ToString("##0.0", RepoCi), 1, Xt3 + 1.9 * xField, Ymax, priFont10)
                        End If
                        'Pmax[bar]
                        If (.Pm < 1) And (.Pm >= 0.01) Then
                            ' Pm between 0.01 and 1 gets two decimals and everything else one:
                            ' 0.25 prints 0.25, 1.5 prints 1.5 and 0.005 prints 0.0.
                            Print_Flag_Text(obj, .Pm.ToString("0.00", RepoCi), 1, Xt3 + 3 * xField, Ymax, .PmFlag, False)
                        Else
                            Print_Flag_Text(obj, .Pm.ToString("#0.0", RepoCi), 1, Xt3 + 3 * xField, Ymax, .PmFlag, False)
                        End If
                        'dPdt[barxs]
                        Print_Flag_Text(obj, .dPdt.ToString("####0", RepoCi), 1, Xt3 + 4.2 * xField, Ymax, .dPdtFlag, False)

                        'tvEff[s]
                        Print_Flag_Text(obj, .tvEff.ToString("####0", RepoCi), 1, Xt3 + 5.3 * xField, Ymax, .tvEffFlag, False)

                        ' Data positions start at 5.3 where the titles started at 5, which keeps
                        ' the 0.3 offset for right alignment.
                        xfact = 5.3
                        If Show_tdi Then
                            'also print tdi
                            xfact = xfact + 1.1
                            ' A tdi of 0.5 or less shows a dash.
                            If .tdi > 0.5 Then
                                Print_Flag_Text(obj, .tdi.ToString("####0", RepoCi), 1, Xt3 + xfact * xField, Ymax, .tdiFlag, False)
                            Else
                                Print_Text(obj, "-", 1, Xt3 + xfact * xField, Ymax, priFont10)
                            End If
                        End If

                        'Explosion yes/no
                        xfact = xfact + 1.1
                        Print_Text(obj, Get_IE_string(.IE), 1, Xt3 + xfact * xField, Ymax, priFont10)

                        If Show_XPar Then
                            'xP[ul]
                            xfact = xfact + 1.1
                            If .XParMax > 0 Then
                                Print_Text(obj, .XPar.ToString("###0.0", RepoCi), 1, Xt3 + xfact * xField, Ymax, priFont10)
                            End If
                        End If

                        If Show_Tu Then
                            'Tu
                            xfact = xfact + 1.1
                            If .Tu > 0 Then
                                ' Tu is shown plain for Vessel_type 0 or when Pex_Tu is set, and
                                ' in parentheses otherwise; zero or less shows a dash.
                                If Kequipm.Vessel_type = 0 Or .Pex_Tu Then
                                    Print_Text(obj, .Tu.ToString("###0", RepoCi) & "° ", 1, Xt3 + xfact * xField, Ymax, priFont10)
                                Else
                                    Print_Text(obj, "(" & .Tu.ToString("###0", RepoCi) & "°) ", 1, Xt3 + xfact * xField, Ymax, priFont10)
                                End If
                            Else
                                Print_Text(obj, "-", 1, Xt3 + xfact * xField, Ymax, priFont10)
                            End If
                        End If

                        If Show_Pu Then
                            'Pu[bar]
                            xfact = xfact + 1.1
                            If .Pu > 0 Then
                                ' Pu is shown plain for Vessel_type 0 or when Pex_Pu or dPdt_Pu is
                                ' set, and in parentheses otherwise; zero or less shows a dash.
                                If Kequipm.Vessel_type = 0 Or .Pex_Pu Or .dPdt_Pu Then
                                    Print_Text(obj, .Pu.ToString("###0", RepoCi) & "  ", 1, Xt3 + xfact * xField, Ymax, priFont10)
                                Else
                                    Print_Text(obj, "(" & .Pu.ToString("###0", RepoCi) & ") ", 1, Xt3 + xfact * xField, Ymax, priFont10)
                                End If
                            Else
                                Print_Text(obj, "-", 1, Xt3 + xfact * xField, Ymax, priFont10)
                            End If
                        End If

                        'test result comment limited in length
                        xStr = .comment
                        Dim nLen As Integer = Len(xStr)
                        If nLen > 0 Then
                            Dim indx As Integer
                            For indx = 1 To nLen
                                ' Control characters below code 32, such as tabs and line breaks,
                                ' become spaces so the comment stays on one row. It is then cut at
                                ' the right margin, starting 0.3 fields after the last column.
                                If Asc(Mid(xStr, indx, 1)) < 32 Then Mid(xStr, indx, 1) = " "
                            Next
                            Print_Text_limited(obj, xStr, Xt3 + (xfact + 0.3) * xField, Ymax, prRight, priFont10)
                        End If

                        ' Ymax moves one row per printed test. The loop ends after PageRows(ptx)
                        ' printed tests, with TestIndex already past the last one.
                        Ymax = Ymax + dy

                        'Print max rows/panel
                        If rowC >= PageRows(ptx) Then Exit For
                    End With

                End If


            Next

        End If

        ' The stripe brush is created for each page and disposed here.
        NoBrush.Dispose()
    End Function
    ''' <summary>
    ''' Draws one page of the audit trail table from AuditIndex up to Kglobal.last_audit, at most
    ''' PageRows(ptx) rows, and leaves AuditIndex at the next entry to print.
    ''' </summary>
    Public Function Print_AuditPage(ByVal ptx As Integer, ByRef obj As Graphics) As Boolean
        On Error Resume Next

        Dim Xmid As Single = (prLeft + prRight) / 2
        Dim dy As Single = prDy * 5
        Dim bdy, Xmax, Ymax As Single
        Dim xStr As String
        Dim rowC As Integer
        Dim Idx As Boolean
        Dim lineRect As RectangleF
        Dim NoBrush As SolidBrush

        'print rows index
        Dim StA As Integer
        Dim MyCnt As Integer
        Dim AuditCounter As Integer
        Dim col1, col2, col3, col4, col5, col6, col7, colmax As Single

        'column widths
        Dim myCol, Xt2, Xt3, Xt4, Xt5, Xt6, Xt7 As Single
        Ymax = prTop + 1.8 * dy
        bdy = prBottom - 6 * prDy
        Xmid = (prLeft + prRight) / 2
        ' Column edges are fixed multiples of prDx from the left margin. Cause and event texts are
        ' cut 10 units before the next column edge, and the value text is cut at the right margin.
        myCol = 110 * prDx / 9

        Xt2 = prLeft
        Xt3 = prLeft + prDx * 11
        Xt4 = prLeft + prDx * 33
        Xt5 = prLeft + prDx * 50
        Xt6 = prLeft + prDx * 75
        Xt7 = prLeft + prDx * 115

        StA = AuditIndex
        MyCnt = 0
        Ymax = Ymax + dy
        ' lineRect is one row tall across the printable width; only its Y moves for shaded rows.
        lineRect = New RectangleF(Xt2, Ymax - dy / 2, prRight - prLeft, dy)
        NoBrush = New SolidBrush(Color.WhiteSmoke)

        'Print headers
        Print_Report_Header(obj)

        'document title
        Ymax = Ymax + dy
        Print_Text(obj, xRepo(20), 2, Xmid, Ymax, priFont12bold)

        ' empty 0
        Ymax = Ymax + 1.5 * dy
        Print_Text(obj, Kproduct, 0, Xt2, Ymax, priFont10bold)
        ' empty  2
        Ymax = Ymax + 0.8 * dy

        'Draw line
        obj.DrawLine(prPenBlack, prLeft, Ymax, prRight, Ymax)

        Ymax = Ymax + 0.8 * dy
        rowC = 0

        ' Entries exist when last_audit is positive and the cursor has not passed it; otherwise
        ' only the page header is drawn.
        If Kglobal.last_audit > 0 And (Kglobal.last_audit >= AuditIndex) Then
            'histroy data exist :  print now until last page was achieved

            'titles
            Print_Text(obj, xRepo(632), 2, (Xt3 + Xt2) / 2, Ymax, priFont10)
            Print_Text(obj, xRepo(105), 2, (Xt4 + Xt3) / 2, Ymax, priFont10)
            Print_Text(obj, xRepo(533), 2, (Xt5 + Xt4) / 2, Ymax, priFont10)
            Print_Text(obj, xRepo(55), 0, Xt5, Ymax, priFont10)
            Print_Text(obj, xRepo(169), 0, Xt6, Ymax, priFont10)
            Print_Text(obj, xRepo(584), 0, Xt7, Ymax, priFont10)

            'first data row
            Ymax = Ymax + 0.6 * dy
            obj.DrawLine(prPenBlack, prLeft, Ymax, prRight, Ymax)

            Ymax = Ymax + 0.8 * dy
            Idx = True

            'print maximal a complete table
            For AuditCounter = AuditIndex To Kglobal.last_audit

                '---------- audit values
                AuditIndex = AuditIndex + 1
                rowC = rowC + 1
                Idx = Not (Idx)
                'background color if required
                If Idx Then
                    lineRect.Y = Ymax - 0.52 * dy
                    obj.FillRectangle(NoBrush, lineRect)
                End If

                'number
                Print_Text(obj, AuditCounter, 2, (Xt3 + Xt2) / 2, Ymax, priFont10)
                'date
                Print_Text(obj, Audit_Date(AuditCounter, RepoCi), 2, (Xt4 + Xt3) / 2, Ymax, priFont10)
                'time
                Print_Text(obj, Audit_Time(AuditCounter, RepoCi), 2, (Xt5 + Xt4) / 2, Ymax, priFont10)
                'cause
                Print_Text_limited(obj, Audit_Cause(AuditCounter, xRepo), Xt5, Ymax, Xt6 - 10, priFont10)
                'Event
                Print_Text_limited(obj, Audit_Event(AuditCounter, xRepo), Xt6, Ymax, Xt7 - 10, priFont10)
                'value
                Print_Text_limited(obj, Audit_Value(AuditCounter, xRepo, RepoCi), Xt7, Ymax, prRight, priFont10)

                ' One row per entry; the loop ends after PageRows(ptx) entries or at last_audit.
                Ymax = Ymax + dy

                'Print max rows/panel
                If rowC >= PageRows(ptx) Then Exit For

            Next

        End If

        ' The stripe brush for this page is released.
        NoBrush.Dispose()
    End Function
    ''' <summary>
    ''' Draws the page for the single test K_GBL.ti. It shows the tests table header with one data
    ''' row, the test's curve, then an evaluation table of cA_, cB_ and plain values. For
    ''' Vessel_type 0 it adds a table of set and effective pressures chosen by the test's CalcType.
    ''' </summary>
    Public Sub Print_CurvePage(ByVal ptx As Integer, ByRef obj As Graphics)
        On Error Resume Next

        Dim dy As Single = prDy * 5

        Dim rows As Integer
        Dim xStr As String
        Dim bdy, Xmax, Ymax As Single
        Dim Ystart As Single
        Dim Xt2, Xt3, Xt4, xField As Single

        xField = 110 * prDx / 9

        Ymax = prTop + 1.8 * dy
        bdy = prBottom - 6 * prDy
        Xt2 = prLeft
        Xt3 = prLeft + prDx * 10

        Dim Xmid As Single
        Xmid = (prLeft + prRight) / 2
        xStr = "-"

        Ymax = Ymax + dy
        Print_Report_Header(obj)
        ' empty 
        Ymax = Ymax + dy
        Print_Text(obj, xRepo(524), 2, Xmid, Ymax, priFont12bold)
        ' empty 
        Ymax = Ymax + 1.5 * dy
        Print_Text(obj, Kproduct, 0, Xt2, Ymax, priFont10bold)
        'procedure
        Ymax = Ymax + dy
        Print_Text(obj, Get_Procedure(Kglobal.Proc_act), 0, Xt2, Ymax, priFont10bold)

        'empty
        Ymax = Ymax + 4 * dy / 5
        'Draw line
        obj.DrawLine(prPenBlack, prLeft, Ymax, prRight, Ymax)

        Ymax = Ymax + 4 * dy / 5

        ' Same overwrite of the shared texts as on the tests page, so the extra parameter titles
        ' match procedure fs.
        If Kproc(fs).XParMax = 0 Then
            xRepo(611) = ""
            xRepo(665) = ""
        Else
            xRepo(611) = Kproc(fs).XParName.Trim
            xRepo(665) = "[" & Kproc(fs).XParUnit.Trim & "]"
        End If

        Dim xfact As Single
        ' The title rows repeat the tests table layout, with the same 1.1-field shifts for
        ' optional columns.
        Print_Text(obj, xRepo(524), 2, (Xt3 + Xt2) / 2, Ymax, priFont10)
        Print_Text(obj, xRepo(474), 2, Xt3 + xField / 2, Ymax, priFont10)
        Print_Text(obj, xRepo(605), 2, Xt3 + 1.6 * xField, Ymax, priFont10)
        Print_Text(obj, xRepo(644), 2, Xt3 + 2.7 * xField, Ymax, priFont10)
        Print_Text(obj, xRepo(606), 2, Xt3 + 3.8 * xField, Ymax, priFont10)
        Print_Text(obj, xRepo(662), 2, Xt3 + 5 * xField, Ymax, priFont10)
        xfact = 5
        If Show_tdi Then
            xfact = xfact + 1.1
            Print_Text(obj, xRepo(656), 2, Xt3 + xfact * xField, Ymax, priFont10)
        End If
        xfact = xfact + 1.1
        Print_Text(obj, xRepo(613), 2, Xt3 + xfact * xField, Ymax, priFont10)

        If Show_XPar Then
            xfact = xfact + 1.1
            Print_Text(obj, xRepo(611), 2, Xt3 + xfact * xField, Ymax, priFont10)
        End If

        If Show_Tu Then
            xfact = xfact + 1.1
            Print_Text(obj, xRepo(659), 2, Xt3 + xfact * xField, Ymax, priFont10)
        End If

        If Show_Pu Then
            xfact = xfact + 1.1
            Print_Text(obj, xRepo(647), 2, Xt3 + xfact * xField, Ymax, priFont10)
        End If

        Ymax = Ymax + dy
        If Kproc(fs).ConcType = 0 Then
            Print_Text(obj, xRepo(612), 2, Xt3 + 1.6 * xField, Ymax, priFont10)
        Else
            Print_Text(obj, xRepo(666), 2, Xt3 + 1.6 * xField, Ymax, priFont10)
        End If
        Print_Text(obj, xRepo(600), 2, Xt3 + 2.7 * xField, Ymax, priFont10)
        Print_Text(obj, xRepo(603), 2, Xt3 + 3.8 * xField, Ymax, priFont10)
        Print_Text(obj, xRepo(630), 2, Xt3 + 5 * xField, Ymax, priFont10)

        xfact = 5
        If Show_tdi Then
            xfact = xfact + 1.1
            Print_Text(obj, xRepo(630), 2, Xt3 + xfact * xField, Ymax, priFont10)
        End If
        xfact = xfact + 1.1
        Print_Text(obj, xRepo(614), 2, Xt3 + xfact * xField, Ymax, priFont10)
        If Show_XPar Then
            xfact = xfact + 1.1
            Print_Text(obj, xRepo(665), 2, Xt3 + xfact * xField, Ymax, priFont10)
        End If
        If Show_Tu Then
            xfact = xfact + 1.1
            Print_Text(obj, xRepo(604), 2, Xt3 + xfact * xField, Ymax, priFont10)
        End If
        If Show_Pu Then
            xfact = xfact + 1.1
            Print_Text(obj, xRepo(626), 2, Xt3 + xfact * xField, Ymax, priFont10)
        End If

        Ymax = Ymax + 0.6 * dy
        obj.DrawLine(prPenBlack, prLeft, Ymax, prRight, Ymax)

        Ymax = Ymax + 4 * dy / 5

        Dim Idx, Inc_MaxPrs, Inc_PartPrs, Inc_MaxRate, Inc_Effect As Boolean
        Dim Inc_Conc, Inc_Gas, Inc_Inert, Inc_Red As Boolean
        Dim Inc_Oxy, Inc_AvOn As Boolean
        Dim XtValue As Single
        Dim StTx As Integer
        Dim Pstart, Pstop, PP As Single
        Dim PCount As Integer

        ' StTx is the test shown on this page. Its number is printed even for an invalid test,
        ' while the series shows a dash in that case.
        StTx = K_GBL.ti
        '------------ test iinfo  --------------
        Print_Text(obj, StTx, 2, (Xt3 + Xt2) / 2, Ymax, priFont10)
        If Ktests(StTx).valid Then
            Print_Text(obj, Ktests(StTx).SerieNo, 2, Xt3 + xField / 2, Ymax, priFont10)
        Else
            Print_Text(obj, "-", 2, Xt3 + xField / 2, Ymax, priFont10)
        End If
        'Concentration
        If Ktests(StTx).ConcType = 0 Then
            Print_Text(obj, Ktests(StTx).Conc.ToString("####0", RepoCi), 1, Xt3 + 1.9 * xField, Ymax, priFont10)
        Else
            Print_Text(obj, Ktests(StTx).Conc.ToString("##0.0", RepoCi), 1, Xt3 + 1.9 * xField, Ymax, priFont10)
        End If
        'Pmax[bar]
        If (Ktests(StTx).Pm < 1) And (Ktests(StTx).Pm >= 0.01) Then
            Print_Flag_Text(obj, Ktests(StTx).Pm.ToString("#0.00", RepoCi), 1, Xt3 + 3 * xField, Ymax, Ktests(StTx).PmFlag, False)
        Else
            Print_Flag_Text(obj, Ktests(StTx).Pm.ToString("#0.0", RepoCi), 1, Xt3 + 3 * xField, Ymax, Ktests(StTx).PmFlag, False)
        End If
        'dPdt[barxs]
        Print_Flag_Text(obj, Ktests(StTx).dPdt.ToString("####0", RepoCi), 1, Xt3 + 4.2 * xField, Ymax, Ktests(StTx).dPdtFlag, False)
        'tvEff[s]
        Print_Flag_Text(obj, Ktests(StTx).tvEff.ToString("####0", RepoCi), 2, Xt3 + 5 * xField, Ymax, Ktests(StTx).tvEffFlag, False)
        ' tvEff above is centred at 5 fields under its title, not right-aligned as in the tests
        ' table; the later columns still count from 5.3.
        xfact = 5.3
        If Show_tdi Then
            'also print tdi
            xfact = xfact + 1.1
            If Ktests(StTx).tdi > 0.5 Then
                Print_Flag_Text(obj, Ktests(StTx).tdi.ToString("####0", RepoCi), 1, Xt3 + xfact * xField, Ymax, Ktests(StTx).tdiFlag, False)
            Else
                Print_Text(obj, "-", 1, Xt3 + xfact * xField, Ymax, priFont10)
            End If
        End If
        'Explosion yes/no
        xfact = xfact + 1.1
        Print_Text(obj, Get_IE_string(Ktests(StTx).IE), 1, Xt3 + xfact * xField, Ymax, priFont10)
        If Show_XPar Then
            'xP[ul]
            xfact = xfact + 1.1
            If Ktests(StTx).XParMax > 0 Then
                Print_Text(obj, Ktests(StTx).XPar.ToString("###0.0", RepoCi), 1, Xt3 + xfact * xField, Ymax, priFont10)
            End If
        End If
        If Show_Tu Then
            'Tu
            xfact = xfact + 1.1
            If Ktests(StTx).Tu > 0 Then
                If Kequipm.Vessel_type = 0 Or Ktests(StTx).Pex_Tu Then
                    Print_Text(obj, Ktests(StTx).Tu.ToString("###0", RepoCi) & "° ", 1, Xt3 + xfact * xField, Ymax, priFont10)
                Else
                    Print_Text(obj, "(" & Ktests(StTx).Tu.ToString("###0", RepoCi) & "°)", 1, Xt3 + xfact * xField, Ymax, priFont10)
                End If
            Else
                Print_Text(obj, "-", 1, Xt3 + xfact * xField, Ymax, priFont10)
            End If
        End If
        If Show_Pu Then
            'Pu[bar]
            xfact = xfact + 1.1
            If Ktests(StTx).Pu > 0 Then
                If Kequipm.Vessel_type = 0 Or Ktests(StTx).Pex_Pu Or Ktests(StTx).dPdt_Pu Then
                    Print_Text(obj, Ktests(StTx).Pu.ToString("###0", RepoCi), 1, Xt3 + xfact * xField, Ymax, priFont10)
                Else
                    Print_Text(obj, "(" & Ktests(StTx).Pu.ToString("###0", RepoCi) & ") ", 1, Xt3 + xfact * xField, Ymax, priFont10)
                End If
            Else
                Print_Text(obj, "-", 1, Xt3 + xfact * xField, Ymax, priFont10)
            End If
        End If
        'test result comment limited in length
        xStr = Ktests(StTx).comment
        Dim nLen As Integer = Len(xStr)
        If nLen > 0 Then
            Dim indx As Integer
            For indx = 1 To nLen
                If Asc(Mid(xStr, indx, 1)) < 32 Then Mid(xStr, indx, 1) = " "
            Next
            ' Control characters in the comment become spaces before it is cut at the right
            ' margin, as on the tests page.
            Print_Text_limited(obj, xStr, Xt3 + (xfact + 0.3) * xField, Ymax, prRight, priFont10)
        End If
        '------------------end data inset ------------------------

        'graphs
        Ymax = Ymax + 2.2 * dy
        ' The curve is drawn from K_GRAPH.offsetY. The tables below start 4.6 rows under ggb(2) as
        ' the curve drawing leaves it.
        K_GRAPH.offsetY = Ymax
        'draw accident graph   unit = 0
        Init_Print_Curve(0, obj)
        Draw_Print_Curve(obj)

        Ystart = ggb(2) + 4 * dy
        Ystart += 0.6 * dy

        Dim chx As Integer = K_GBL.ti

        ' The evaluation tables appear only for a test index above 0 whose with_curve flag is set.
        If K_GBL.ti > 0 And Ktests(chx).with_curve Then

            Ymax = Ystart
            'blank
            Print_Text(obj, xRepo(598), 1, Xt2 + 2.1 * xField, Ymax, priFont10)
            Print_Text(obj, xRepo(599), 1, Xt2 + 3.4 * xField, Ymax, priFont10)
            Print_Text(obj, xRepo(450), 1, Xt2 + 5.6 * xField, Ymax, priFont10)
            Ymax = Ymax + 0.6 * dy
            ' The rule under these titles runs from the left margin to 5.6 fields.
            obj.DrawLine(prPenBlack, Xt2, Ymax, CSng(Xt2 + 5.6 * xField), Ymax)

            Ymax = Ymax + 4 * dy / 5

            'test vessel

            If Kequipm.Vessel_type = 0 Then
                ' Vessel_type 0 lists eight quantities: Pex, Pm, dPdt, Pd, td, tvEff, t1 and tdi.
                ' Any other type lists Pex, Pm, dPdt and tvEff.
                Print_Text(obj, xRepo(641), 0, Xt2, Ymax, priFont10)
                If (Ktests(chx).cA_Pex < 1) And (Ktests(chx).cA_Pex >= 0.01) Then
                    ' Only bit 1 of each flag is passed, so only that bit turns a value red.
                    ' Values from 0.01 up to 1 get two decimals, as in the tests table.
                    Print_Eval_Text(obj, Ktests(chx).cA_Pex.ToString("#0.00", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).PexFlag And 1)
                Else
                    Print_Eval_Text(obj, Ktests(chx).cA_Pex.ToString("#0.0", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).PexFlag And 1)
                End If
                If (Ktests(chx).cB_Pex < 1) And (Ktests(chx).cB_Pex >= 0.01) Then
                    Print_Eval_Text(obj, Ktests(chx).cB_Pex.ToString("#0.00", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).PexFlag And 1)
                Else
                    Print_Eval_Text(obj, Ktests(chx).cB_Pex.ToString("#0.0", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).PexFlag And 1)
                End If
                If (Ktests(chx).Pex < 1) And (Ktests(chx).Pex >= 0.01) Then
                    Print_Eval_Text(obj, Ktests(chx).Pex.ToString("#0.00", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).PexFlag And 1)
                Else
                    Print_Eval_Text(obj, Ktests(chx).Pex.ToString("#0.0", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).PexFlag And 1)
                End If
                Print_Text(obj, xRepo(600), 0, Xt2 + 5 * xField, Ymax, priFont10)
                Ymax = Ymax + dy
                'test vessel

                Print_Text(obj, xRepo(644), 0, Xt2, Ymax, priFont10)
                If (Ktests(chx).cA_Pm < 1) And (Ktests(chx).cA_Pm >= 0.01) Then
                    Print_Eval_Text(obj, Ktests(chx).cA_Pm.ToString("#0.00", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).PmFlag And 1)
                Else
                    Print_Eval_Text(obj, Ktests(chx).cA_Pm.ToString("#0.0", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).PmFlag And 1)
                End If
                If (Ktests(chx).cB_Pm < 1) And (Ktests(chx).cB_Pm >= 0.01) Then
                    Print_Eval_Text(obj, Ktests(chx).cB_Pm.ToString("#0.00", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).PmFlag And 1)
                Else
                    Print_Eval_Text(obj, Ktests(chx).cB_Pm.ToString("#0.0", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).PmFlag And 1)
                End If
                If (Ktests(chx).Pm < 1) And (Ktests(chx).Pm >= 0.01) Then
                    Print_Eval_Text(obj, Ktests(chx).Pm.ToString("#0.00", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).PmFlag And 1)
                Else
                    Print_Eval_Text(obj, Ktests(chx).Pm.ToString("#0.0", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).PmFlag And 1)
                End If
                Print_Text(obj, xRepo(600), 0, Xt2 + 5 * xField, Ymax, priFont10)

                Ymax = Ymax + dy
                Print_Text(obj, xRepo(606), 0, Xt2, Ymax, priFont10)
                ' dPdt allows six digit placeholders here, one more than the other dPdt columns.
                Print_Eval_Text(obj, Ktests(chx).cA_dPdt.ToString("#####0", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).dPdtFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).cB_dPdt.ToString("#####0", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).dPdtFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).dPdt.ToString("#####0", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).dPdtFlag And 1)
                Print_Text(obj, xRepo(603), 0, Xt2 + 5 * xField, Ymax, priFont10)

                Ymax = Ymax + dy
                Print_Text(obj, xRepo(637), 0, Xt2, Ymax, priFont10)
                ' Pd is always shown with two decimals.
                Print_Eval_Text(obj, Ktests(chx).cA_Pd.ToString("#0.00", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).PdFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).cB_Pd.ToString("#0.00", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).PdFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).Pd.ToString("#0.00", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).PdFlag And 1)
                Print_Text(obj, xRepo(600), 0, Xt2 + 5 * xField, Ymax, priFont10)

                Ymax = Ymax + dy
                Print_Text(obj, xRepo(655), 0, Xt2, Ymax, priFont10)
                Print_Eval_Text(obj, Ktests(chx).cA_td.ToString("####0", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).tdFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).cB_td.ToString("####0", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).tdFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).td.ToString("####0", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).tdFlag And 1)
                Print_Text(obj, xRepo(630), 0, Xt2 + 5 * xField, Ymax, priFont10)

                Ymax = Ymax + dy
                Print_Text(obj, xRepo(661), 0, Xt2, Ymax, priFont10)
                Print_Eval_Text(obj, Ktests(chx).cA_tvEff.ToString("####0", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).tvEffFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).cB_tvEff.ToString("####0", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).tvEffFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).tvEff.ToString("####0", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).tvEffFlag And 1)
                Print_Text(obj, xRepo(630), 0, Xt2 + 5 * xField, Ymax, priFont10)

                Ymax = Ymax + dy
                Print_Text(obj, xRepo(652), 0, Xt2, Ymax, priFont10)
                Print_Eval_Text(obj, Ktests(chx).cA_t1.ToString("####0", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).t1Flag And 1)
                Print_Eval_Text(obj, Ktests(chx).cB_t1.ToString("####0", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).t1Flag And 1)
                Print_Eval_Text(obj, Ktests(chx).t1.ToString("####0", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).t1Flag And 1)
                Print_Text(obj, xRepo(630), 0, Xt2 + 5 * xField, Ymax, priFont10)

                Ymax = Ymax + dy
                Print_Text(obj, xRepo(656), 0, Xt2, Ymax, priFont10)
                Print_Eval_Text(obj, Ktests(chx).cA_tdi.ToString("####0", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).tdiFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).cB_tdi.ToString("####0", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).tdiFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).tdi.ToString("####0", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).tdiFlag And 1)
                Print_Text(obj, xRepo(630), 0, Xt2 + 5 * xField, Ymax, priFont10)

                Ymax = Ymax + dy
                '------------------------------------------------------------------------------
            Else

                ' Other vessel types: Pex, Pm and dPdt as above, then tvEff, with no Pd, td, t1 or
                ' tdi rows.
                Print_Text(obj, xRepo(641), 0, Xt2, Ymax, priFont10)
                If (Ktests(chx).cA_Pex < 1) And (Ktests(chx).cA_Pex >= 0.01) Then
                    Print_Eval_Text(obj, Ktests(chx).cA_Pex.ToString("#0.00", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).PexFlag And 1)
                Else
                    Print_Eval_Text(obj, Ktests(chx).cA_Pex.ToString("#0.0", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).PexFlag And 1)
                End If
                If (Ktests(chx).cB_Pex < 1) And (Ktests(chx).cB_Pex >= 0.01) Then
                    Print_Eval_Text(obj, Ktests(chx).cB_Pex.ToString("#0.00", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).PexFlag And 1)
                Else
                    Print_Eval_Text(obj, Ktests(chx).cB_Pex.ToString("#0.0", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).PexFlag And 1)
                End If
                If (Ktests(chx).Pex < 1) And (Ktests(chx).Pex >= 0.01) Then
                    Print_Eval_Text(obj, Ktests(chx).Pex.ToString("#0.00", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).PexFlag And 1)
                Else
                    Print_Eval_Text(obj, Ktests(chx).Pex.ToString("#0.0", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).PexFlag And 1)
                End If
                Print_Text(obj, xRepo(600), 0, Xt2 + 5 * xField, Ymax, priFont10)
                ' empty 10
                Ymax = Ymax + dy
                'test vessel

                Print_Text(obj, xRepo(644), 0, Xt2, Ymax, priFont10)
                If (Ktests(chx).cA_Pm < 1) And (Ktests(chx).cA_Pm >= 0.01) Then
                    Print_Eval_Text(obj, Ktests(chx).cA_Pm.ToString("#0.00", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).PmFlag And 1)
                Else
                    Print_Eval_Text(obj, Ktests(chx).cA_Pm.ToString("#0.0", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).PmFlag And 1)
                End If
                If (Ktests(chx).cB_Pm < 1) And (Ktests(chx).cB_Pm >= 0.01) Then
                    Print_Eval_Text(obj, Ktests(chx).cB_Pm.ToString("#0.00", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).PmFlag And 1)
                Else
                    Print_Eval_Text(obj, Ktests(chx).cB_Pm.ToString("#0.0", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).PmFlag And 1)
                End If
                If (Ktests(chx).Pm < 1) And (Ktests(chx).Pm >= 0.01) Then
                    Print_Eval_Text(obj, Ktests(chx).Pm.ToString("#0.00", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).PmFlag And 1)
                Else
                    Print_Eval_Text(obj, Ktests(chx).Pm.ToString("#0.0", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).PmFlag And 1)
                End If
                Print_Text(obj, xRepo(600), 0, Xt2 + 5 * xField, Ymax, priFont10)
                Ymax = Ymax + dy
                Print_Text(obj, xRepo(606), 0, Xt2, Ymax, priFont10)
                Print_Eval_Text(obj, Ktests(chx).cA_dPdt.ToString("####0", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).dPdtFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).cB_dPdt.ToString("####0", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).dPdtFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).dPdt.ToString("####0", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).dPdtFlag And 1)
                Print_Text(obj, xRepo(603), 0, Xt2 + 5 * xField, Ymax, priFont10)
                Ymax = Ymax + dy
                Print_Text(obj, xRepo(661), 0, Xt2, Ymax, priFont10)
                Print_Eval_Text(obj, Ktests(chx).cA_tvEff.ToString("####0", RepoCi), 1, Xt2 + 2.1 * xField, Ymax, Ktests(chx).tvEffFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).cB_tvEff.ToString("####0", RepoCi), 1, Xt2 + 3.4 * xField, Ymax, Ktests(chx).tvEffFlag And 1)
                Print_Eval_Text(obj, Ktests(chx).tvEff.ToString("####0", RepoCi), 1, Xt2 + 4.7 * xField, Ymax, Ktests(chx).tvEffFlag And 1)
                Print_Text(obj, xRepo(630), 0, Xt2 + 5 * xField, Ymax, priFont10)
                Ymax = Ymax + dy
            End If
        End If

        Dim Colx As Single
        ' The set and effective pressure table needs Vessel_type 0, a curve and at least one
        ' positive value among the five effective pressures tested. It is drawn to the right of
        ' the evaluation table, starting at the same Ystart.
        If K_GBL.ti > 0 And Ktests(chx).with_curve And Kequipm.Vessel_type = 0 And (Ktests(chx).PvEffVac > 0 Or Ktests(chx).PvEffFuel > 0 Or Ktests(chx).PvEffIgas > 0 Or Ktests(chx).PzEffAir > 0 Or Ktests(chx).PzEffMix > 0) Then
            With Ktests(chx)

                Ymax = Ystart
                'blank
                Print_Text(obj, xRepo(476), 1, Xt2 + 11.8 * xField, Ymax, priFont10)
                Print_Text_limited(obj, xRepo(142), Xt2 + 12 * xField, Ymax, Xt2 + 13.2 * xField, priFont10)
                Print_Text(obj, xRepo(608), 1, Xt2 + 14.4 * xField, Ymax, priFont10)
                Ymax = Ymax + 0.6 * dy
                ' The rule under these titles spans 6.8 to 14.4 fields.
                obj.DrawLine(prPenBlack, CSng(Xt2 + 6.8 * xField), Ymax, CSng(Xt2 + 14.4 * xField), Ymax)

                Ymax = Ymax + 4 * dy / 5

                ' identical print functions for:  test header with column numbers (if not Kg+autocalc)
                Inc_MaxPrs = False
                Inc_PartPrs = False
                Inc_MaxRate = False
                Inc_Effect = False
                Inc_Conc = False
                Inc_Gas = False
                Inc_Inert = False
                Inc_Red = False
                Inc_Oxy = False
                Inc_AvOn = False
                prep_rows = 0

                ' CalcType picks the rows. 4 gives MaxPrs, PartPrs and Conc; 5 gives MaxPrs,
                ' PartPrs, Inert, MaxRate, Conc and AvOn. 3 gives MaxPrs, Gas, Inert, Red,
                ' MaxRate, Effect, Oxy and AvOn, and any other value gives MaxPrs, Inert, MaxRate
                ' and AvOn. Rows always print in the order of the If blocks below.
                Select Case .CalcType
                    Case 4
                        Inc_MaxPrs = True
                        Inc_PartPrs = True
                        Inc_Conc = True
                    Case 5
                        Inc_MaxPrs = True
                        Inc_PartPrs = True
                        Inc_Inert = True
                        Inc_MaxRate = True
                        Inc_Conc = True
                        Inc_AvOn = True
                    Case 3
                        Inc_MaxPrs = True
                        Inc_Gas = True
                        Inc_Inert = True
                        Inc_Red = True
                        Inc_MaxRate = True
                        Inc_Effect = True
                        Inc_Oxy = True
                        Inc_AvOn = True
                    Case Else
                        Inc_MaxPrs = True
                        Inc_Inert = True
                        Inc_MaxRate = True
                        Inc_AvOn = True
                End Select
                If Inc_MaxPrs Then
                    'Stored pressure
                    Pstart = 1000 * .PvSetVac
                    ' Set values are scaled by 1000 to match the effective values, and the last
                    ' column shows (effective - set) / 10. PvSetVac 0.5 and PvEffVac 620 print
                    ' 500, 620 and 12.0.
                    Pstop = .PvEffVac

                    ' The label and set value need a positive set value; the effective value and
                    ' difference also need a positive effective value. Ymax advances either way,
                    ' so each enabled row keeps its slot.
                    If Pstart > 0 Then
                        'Set value label
                        Print_Text_limited(obj, xRepo(426).Trim, Xt2 + 6.8 * xField, Ymax, Xt2 + 10.7 * xField, priFont10)
                        'set value
                        Print_Text(obj, Pstart.ToString("#####0", RepoCi), 1, Xt2 + 11.8 * xField, Ymax, priFont10)
                    End If
                    If (Pstart > 0) And (Pstop > 0) Then
                        Print_Text(obj, Pstop.ToString("#####0", RepoCi), 1, Xt2 + 13.1 * xField, Ymax, priFont10)
                        'ratio
                        Print_Text(obj, ((Pstop - Pstart) / 10).ToString("###0.0", RepoCi), 1, Xt2 + 14.4 * xField, Ymax, priFont10)
                    End If

                    Ymax = Ymax + dy
                End If
                If Inc_PartPrs Then
                    'part pressure
                    Pstart = 1000 * .PvSetFuel
                    Pstop = .PvEffFuel

                    ' The part pressure row follows the same rules as the stored pressure row,
                    ' using PvSetFuel and PvEffFuel.
                    If Pstart > 0 Then
                        'Set value
                        Print_Text_limited(obj, xRepo(422), Xt2 + 6.8 * xField, Ymax, Xt2 + 10.7 * xField, priFont10)
                        'set value
                        Print_Text(obj, Pstart.ToString("#####0", RepoCi), 1, Xt2 + 11.8 * xField, Ymax, priFont10)
                    End If
                    If (Pstart > 0) And (Pstop > 0) Then
                        Print_Text(obj, Pstop.ToString("#####0", RepoCi), 1, Xt2 + 13.1 * xField, Ymax, priFont10)
                        'ratio
                        Print_Text(obj, ((Pstop - Pstart) / 10).ToString("###0.0", RepoCi), 1, Xt2 + 14.4 * xField, Ymax, priFont10)
                    End If

                    Ymax = Ymax + dy
                End If
                If Inc_Gas Then
                    'Pex
                    Pstart = 1000 * .PvSetIgas
                    Pstop = .PvEffIgas

                    If Pstart > 0 Then
                        'Set value
                        Print_Text_limited(obj, xRepo(423), Xt2 + 6.8 * xField, Ymax, Xt2 + 10.7 * xField, priFont10)
                        'set value
                        Print_Text(obj, Pstart.ToString("#####0", RepoCi), 1, Xt2 + 11.8 * xField, Ymax, priFont10)
                    End If
                    If (Pstart > 0) And (Pstop > 0) Then
                        Print_Text(obj, Pstop.ToString("#####0", RepoCi), 1, Xt2 + 13.1 * xField, Ymax, priFont10)
                        'ratio
                        Print_Text(obj, ((Pstop - Pstart) / 10).ToString("###0.0", RepoCi), 1, Xt2 + 14.4 * xField, Ymax, priFont10)
                    End If

                    Ymax = Ymax + dy
                End If
                If Inc_Inert Then
                    'Pinert start  ( as bar)
                    Pstart = 1000 * .PzSetAir
                    ' Inert and reduced rows print both values divided by 1000 with two decimals,
                    ' and their last column is (effective - set) / 200. PzSetAir 1 and PzEffAir
                    ' 1200 print 1.00, 1.20 and 1.0.
                    Pstop = .PzEffAir

                    If Pstart > 0 Then
                        'Set value
                        Print_Text_limited(obj, xRepo(428), Xt2 + 6.8 * xField, Ymax, Xt2 + 10.7 * xField, priFont10)
                        'set value
                        Print_Text(obj, (Pstart / 1000).ToString("##0.00", RepoCi), 1, Xt2 + 11.8 * xField, Ymax, priFont10)
                    End If
                    If (Pstart > 0) And (Pstop > 0) Then
                        Print_Text(obj, (Pstop / 1000).ToString("##0.00", RepoCi), 1, Xt2 + 13.1 * xField, Ymax, priFont10)
                        'ratio
                        Print_Text(obj, ((Pstop - Pstart) / 200).ToString("###0.0", RepoCi), 1, Xt2 + 14.4 * xField, Ymax, priFont10)
                    End If

                    Ymax = Ymax + dy
                End If

                If Inc_Red Then
                    'Pred start
                    Pstart = 1000 * .PzSetMix
                    Pstop = .PzEffMix

                    ' The reduced row follows the inert row's scaling, using PzSetMix and
                    ' PzEffMix.
                    If Pstart > 0 Then
                        'Set value
                        Print_Text_limited(obj, xRepo(429), Xt2 + 6.8 * xField, Ymax, Xt2 + 10.7 * xField, priFont10)
                        'set value
                        Print_Text(obj, (Pstart / 1000).ToString("##0.00", RepoCi), 1, Xt2 + 11.8 * xField, Ymax, priFont10)
                    End If
                    If (Pstart > 0) And (Pstop > 0) Then
                        Print_Text(obj, (Pstop / 1000).ToString("##0.00", RepoCi), 1, Xt2 + 13.1 * xField, Ymax, priFont10)
                        'ratio
                        Print_Text(obj, ((Pstop - Pstart) / 200).ToString("###0.0", RepoCi), 1, Xt2 + 14.4 * xField, Ymax, priFont10)
                    End If

                    Ymax = Ymax + dy
                End If
                If Inc_MaxRate Then
                    'Ppre start
                    Pstart = 1000 * .PiSet
                    Pstop = .PiEff

                    ' Without a stored effective value, the volume-weighted mean of PvEffIgas and
                    ' PzEffMix is used: 600 and 300 with VolSphere 20 and VolStorage 10 give
                    ' (12000 + 3000) / 30 = 500.
                    If Pstop = 0 Then
                        Pstop = (.PvEffIgas * VolSphere + .PzEffMix * VolStorage) / (VolSphere + VolStorage)
                    End If

                    If (Pstart > 0) And (Pstop > 0) Then
                        'Set value
                        Print_Text_limited(obj, xRepo(364), Xt2 + 6.8 * xField, Ymax, Xt2 + 10.7 * xField, priFont10)
                        'set value
                        Print_Text(obj, Pstart.ToString("#####0", RepoCi), 1, Xt2 + 11.8 * xField, Ymax, priFont10)
                        ' Effective values in this row and in the effect and concentration rows
                        ' carry a "* " mark, and these rows have no difference column.
                        Print_Text(obj, Pstop.ToString("#####0", RepoCi) & "* ", 1, Xt2 + 13.1 * xField, Ymax, priFont10)
                    End If

                    Ymax = Ymax + dy
                End If

                If Inc_Effect Then
                    'set barsegno
                    Pstart = .XParSet
                    ' The effect row compares XParSet and XPar directly, without scaling.
                    Pstop = .XPar
                    If (Pstart > 0) And (Pstop > 0) Then
                        'Set value
                        Print_Text_limited(obj, xRepo(336), Xt2 + 6.8 * xField, Ymax, Xt2 + 10.7 * xField, priFont10)
                        'set value
                        Print_Text(obj, Pstart.ToString("###0.0", RepoCi), 1, Xt2 + 11.8 * xField, Ymax, priFont10)
                        Print_Text(obj, Pstop.ToString("###0.0", RepoCi) & "* ", 1, Xt2 + 13.1 * xField, Ymax, priFont10)
                    End If

                    Ymax = Ymax + dy
                End If

                If Inc_Conc Then
                    ' The concentration row compares ConcSet with Conc for CalcType 4 and XParSet
                    ' with XPar for CalcType 5; Inc_Conc is set only for these two types.
                    Select Case .CalcType
                        Case 4
                            Pstart = .ConcSet
                            Pstop = .Conc
                        Case 5
                            Pstart = .XParSet
                            Pstop = .XPar
                    End Select

                    If (Pstart > 0) And (Pstop > 0) Then
                        'Set value
                        Print_Text_limited(obj, xRepo(220), Xt2 + 6.8 * xField, Ymax, Xt2 + 10.7 * xField, priFont10)
                        'set value
                        Print_Text(obj, Pstart.ToString("###0.0", RepoCi), 1, Xt2 + 11.8 * xField, Ymax, priFont10)
                        Print_Text(obj, Pstop.ToString("###0.0", RepoCi) & "* ", 1, Xt2 + 13.1 * xField, Ymax, priFont10)
                    End If

                    Ymax = Ymax + dy
                End If

                If Inc_Oxy Then
                    'inert oxygen
                    PP = .InertOxy
                    ' Inert oxygen is printed whenever its row is enabled, even when the value is
                    ' zero.
                    Print_Text_limited(obj, xRepo(209), Xt2 + 6.8 * xField, Ymax, Xt2 + 10.7 * xField, priFont10)
                    Print_Text(obj, PP.ToString("###0.0", RepoCi), 1, Xt2 + 11.8 * xField, Ymax, priFont10)
                    Ymax = Ymax + dy
                End If
                If Inc_AvOn Then
                    PP = .Av_on
                    ' Av_on is shown only when positive, but its row is still reserved.
                    If PP > 0 Then
                        Print_Text_limited(obj, xRepo(28), Xt2 + 6.8 * xField, Ymax, Xt2 + 10.7 * xField, priFont10)
                        Print_Text(obj, PP.ToString("###0", RepoCi), 1, Xt2 + 11.8 * xField, Ymax, priFont10)
                    End If
                    Ymax = Ymax + dy
                End If

            End With
        End If

    End Sub

    ''' <summary>
    ''' Maps a procedure code to its text in xRepo. Codes 0 to 6 and 9 have entries; any other code,
    ''' including 7 and 8, returns an empty string.
    ''' </summary>
    Public Function Get_Procedure(ByVal ix As Integer) As String
        Dim xStr As String = ""
        Select Case ix
            Case 0
                xStr = xRepo(523)

            Case 1
                xStr = xRepo(139)

            Case 2
                xStr = xRepo(137)

            Case 3
                xStr = xRepo(138)

            Case 4
                xStr = xRepo(136)

            Case 5
                xStr = xRepo(231)

            Case 6
                xStr = xRepo(221)

            Case 9
                xStr = xRepo(525)
        End Select
        Return xStr

    End Function

End Module
