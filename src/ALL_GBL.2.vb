' Shared helpers of ALL_GBL: gradient backgrounds painted into a bitmap and set as a control's
' BackgroundImage, a busy-wait delay, message-box wrappers, bit-mask tests, range checking,
' file-name and path cleanup, and the creation of the DataGridView cell styles. The three gradient
' routines share one Style table, where even numbers run from ColorBegin to ColorEnd and odd
' numbers run the other way. Many routines use On Error Resume Next, so a failing statement is
' skipped and the method returns whatever its result variable holds at that point.
' Init_Cell_Styles fills the public Style_ fields of the module from its color fields through
' New_Cell_Style.
Imports System.Drawing.Drawing2D

Partial Module ALL_GBL

    ''' <summary>
    ''' Draws the gradient into a new bitmap the size of the panel and installs it as
    ''' BackgroundImage, so the panel shows it without a Paint handler. Style pairs pick the
    ''' direction: 0/1 forward diagonal, 2/3 backward diagonal, 4/5 horizontal, 6/7 vertical. The
    ''' odd member of each pair swaps the colors, so Style 5 gives a horizontal gradient that starts
    ''' with ColorEnd at the left edge.
    ''' </summary>
    Public Sub Init_Panel_Color(ByVal myPanel As Panel, ByVal ColorBegin As Color, ByVal ColorEnd As Color, ByVal Style As Integer)
        ' With a zero width or height the Bitmap constructor fails; each statement that depends on
        ' it is then skipped, and the last line sets BackgroundImage to Nothing, clearing the
        ' panel's image.
        On Error Resume Next
        Dim bmp As Bitmap
        Dim gr As Graphics
        Dim colorA, colorB As Color
        Dim lgBrush As LinearGradientBrush
        Dim hh As Integer = myPanel.Height
        Dim mode As LinearGradientMode
        Dim rect As Rectangle
        Dim ww As Integer = myPanel.Width
        bmp = New Bitmap(ww, hh)
        gr = Graphics.FromImage(bmp)
        rect = New Rectangle(0, 0, ww, hh)
        ' A Style outside 0 to 7 matches no case, so both colors keep their empty default and mode
        ' keeps its zero member, Horizontal; the fill then comes out fully transparent.
        Select Case Style
            Case 0 : colorA = ColorBegin : colorB = ColorEnd : mode = LinearGradientMode.ForwardDiagonal
            Case 1 : colorA = ColorEnd : colorB = ColorBegin : mode = LinearGradientMode.ForwardDiagonal
            Case 2 : colorA = ColorBegin : colorB = ColorEnd : mode = LinearGradientMode.BackwardDiagonal
            Case 3 : colorA = ColorEnd : colorB = ColorBegin : mode = LinearGradientMode.BackwardDiagonal
            Case 4 : colorA = ColorBegin : colorB = ColorEnd : mode = LinearGradientMode.Horizontal
            Case 5 : colorA = ColorEnd : colorB = ColorBegin : mode = LinearGradientMode.Horizontal
            Case 6 : colorA = ColorBegin : colorB = ColorEnd : mode = LinearGradientMode.Vertical
            Case 7 : colorA = ColorEnd : colorB = ColorBegin : mode = LinearGradientMode.Vertical
        End Select
        lgBrush = New LinearGradientBrush(rect, colorA, colorB, mode)
        gr.FillRectangle(lgBrush, rect)
        lgBrush.Dispose()
        gr.Dispose()
        myPanel.BackgroundImage = bmp
    End Sub

    ''' <summary>
    ''' Same Style table as Init_Panel_Color, but the brush and the fill use myRect, so the whole
    ''' color range spans that rectangle. The rest of the panel-sized bitmap keeps the transparent
    ''' pixels of a new bitmap, so the panel's BackColor shows there.
    ''' </summary>
    Public Sub Init_Panel_Color_limited(ByVal myPanel As Panel, ByVal ColorBegin As Color, ByVal ColorEnd As Color, ByVal myRect As Rectangle, ByVal Style As Integer)
        On Error Resume Next
        Dim bmp As Bitmap
        Dim gr As Graphics
        Dim colorA, colorB As Color
        Dim lgBrush As LinearGradientBrush
        Dim hh As Integer = myPanel.Height
        Dim mode As LinearGradientMode
        Dim ww As Integer = myPanel.Width
        bmp = New Bitmap(ww, hh)
        gr = Graphics.FromImage(bmp)
        Select Case Style
            Case 0 : colorA = ColorBegin : colorB = ColorEnd : mode = LinearGradientMode.ForwardDiagonal
            Case 1 : colorA = ColorEnd : colorB = ColorBegin : mode = LinearGradientMode.ForwardDiagonal
            Case 2 : colorA = ColorBegin : colorB = ColorEnd : mode = LinearGradientMode.BackwardDiagonal
            Case 3 : colorA = ColorEnd : colorB = ColorBegin : mode = LinearGradientMode.BackwardDiagonal
            Case 4 : colorA = ColorBegin : colorB = ColorEnd : mode = LinearGradientMode.Horizontal
            Case 5 : colorA = ColorEnd : colorB = ColorBegin : mode = LinearGradientMode.Horizontal
            Case 6 : colorA = ColorBegin : colorB = ColorEnd : mode = LinearGradientMode.Vertical
            Case 7 : colorA = ColorEnd : colorB = ColorBegin : mode = LinearGradientMode.Vertical
        End Select
        ' An empty myRect makes the brush constructor fail; the fill is then skipped as well, and
        ' the panel still receives the untouched, fully transparent bitmap.
        lgBrush = New LinearGradientBrush(myRect, colorA, colorB, mode)
        gr.FillRectangle(lgBrush, myRect)
        lgBrush.Dispose()
        gr.Dispose()
        myPanel.BackgroundImage = bmp
    End Sub

    ''' <summary>
    ''' Form version of the same Style table. Without On Error Resume Next, a failure here reaches
    ''' the caller instead of being skipped. Form.Width and Height are the outer window size,
    ''' borders and title bar included, so the bitmap is larger than the client area it backs.
    ''' </summary>
    Public Sub Init_Form_Color(ByRef myForm As Form, ByVal ColorBegin As Color, ByVal ColorEnd As Color, ByVal Style As Integer)
        Dim bmp As Bitmap
        Dim gr As Graphics
        Dim colorA, colorB As Color
        Dim lgBrush As LinearGradientBrush
        Dim hh As Integer = myForm.Height
        Dim mode As LinearGradientMode
        Dim rect As Rectangle
        Dim ww As Integer = myForm.Width
        bmp = New Bitmap(ww, hh)
        gr = Graphics.FromImage(bmp)
        rect = New Rectangle(0, 0, ww, hh)
        Select Case Style
            Case 0 : colorA = ColorBegin : colorB = ColorEnd : mode = LinearGradientMode.ForwardDiagonal
            Case 1 : colorA = ColorEnd : colorB = ColorBegin : mode = LinearGradientMode.ForwardDiagonal
            Case 2 : colorA = ColorBegin : colorB = ColorEnd : mode = LinearGradientMode.BackwardDiagonal
            Case 3 : colorA = ColorEnd : colorB = ColorBegin : mode = LinearGradientMode.BackwardDiagonal
            Case 4 : colorA = ColorBegin : colorB = ColorEnd : mode = LinearGradientMode.Horizontal
            Case 5 : colorA = ColorEnd : colorB = ColorBegin : mode = LinearGradientMode.Horizontal
            Case 6 : colorA = ColorBegin : colorB = ColorEnd : mode = LinearGradientMode.Vertical
            Case 7 : colorA = ColorEnd : colorB = ColorBegin : mode = LinearGradientMode.Vertical
        End Select
        lgBrush = New LinearGradientBrush(rect, colorA, colorB, mode)
        gr.FillRectangle(lgBrush, rect)
        lgBrush.Dispose()
        gr.Dispose()
        myForm.BackgroundImage = bmp
    End Sub

    ''' <summary>
    ''' Busy-waits by polling Now until the wait has passed. A tick is 100 ns, hence the factor
    ''' 10000, so Wait_ms(50) sets tickEnd 500,000 ticks ahead. The loop runs on the caller's thread
    ''' and handles no window messages, so a form that calls it does not respond until it returns.
    ''' Zero or a negative value returns after one pass, because Loop Until tests at the bottom.
    ''' </summary>
    Public Sub Wait_ms(ByVal ms As Long)
        Const ms_Interval = 10000           '1 ms = 10000 Ticks
        Dim dtVar As Date
        Dim tickEnd As Long
        dtVar = Now
        tickEnd = dtVar.Ticks + CLng(ms) * ms_Interval
        Do
            dtVar = Now
        Loop Until dtVar.Ticks >= tickEnd
    End Sub

    Public Sub Info_Message(ByVal note As String)
        MsgBox(note, MsgBoxStyle.Information)
    End Sub

    Public Sub Error_Message(ByVal message As String)
        MsgBox(message, MsgBoxStyle.Exclamation, xInfo(163))
    End Sub

    ''' <summary>
    ''' Returns the button the user clicked, for callers that must act on the answer.
    ''' </summary>
    Public Function All_MsgBox(ByVal message As String, ByVal buttons As MsgBoxStyle, ByVal titel As String) As MsgBoxResult
        All_MsgBox = MsgBox(message, buttons, titel)
    End Function

#Region "bit functions"

    ''' <summary>
    ''' Uses the ratio of natural logarithms. Any X at or below 0.00001, including zero and
    ''' negatives, returns -5, the logarithm of that threshold, so such input gives no error or
    ''' negative infinity. Example: X = 1E-07 returns -5, not -7.
    ''' </summary>
    Public Function Log10(ByVal X As Double) As Double
        On Error Resume Next
        If X > 0.00001 Then
            Log10 = Math.Log(X) / Math.Log(10)
        Else
            Log10 = -5
        End If
    End Function

    ''' <summary>
    ''' The five mask helpers all take the mask first and the port value second. ToggleBit flips the
    ''' masked bits: ToggleBit(&amp;H4, &amp;H5) gives &amp;H1.
    ''' </summary>
    Public Function ToggleBit(ByVal pinmask As Integer, ByVal port As Integer) As Integer
        On Error Resume Next
        ToggleBit = port Xor pinmask
    End Function

    Public Function SetBit(ByVal pinmask As Integer, ByVal port As Integer) As Integer
        On Error Resume Next
        SetBit = port Or pinmask
    End Function

    ''' <summary>
    ''' Not pinmask inverts all 32 bits, so only the masked bits are cleared: ClrBit(&amp;H6,
    ''' &amp;HF) gives &amp;H9.
    ''' </summary>
    Public Function ClrBit(ByVal pinmask As Integer, ByVal port As Integer) As Integer
        On Error Resume Next
        ClrBit = port And Not pinmask
    End Function

    ''' <summary>
    ''' True only when every bit of the mask is set in port; mask &amp;H3 with port &amp;H1 gives
    ''' False. A zero mask always counts as set.
    ''' </summary>
    Public Function BitisH(ByVal pinmask As Integer, ByVal port As Integer) As Boolean
        On Error Resume Next
        If (port And pinmask) = pinmask Then BitisH = True : Exit Function   '1 1 is true
        BitisH = False
    End Function

    ''' <summary>
    ''' True only when none of the mask's bits is set in port; mask &amp;H3 with port &amp;H1 gives
    ''' False. A zero mask makes this True as well, so BitisH and BitisL are both True for it.
    ''' </summary>
    Public Function BitisL(ByVal pinmask As Integer, ByVal port As Integer) As Boolean
        On Error Resume Next
        If (port And pinmask) = 0 Then BitisL = True : Exit Function         '0 0 is H
        BitisL = False
    End Function

    ''' <summary>
    ''' Takes a bit number from 0 to 15 instead of a mask, with the value second. A number outside
    ''' that range matches no case, so xtmp stays 0 and the result is False whatever bVar holds.
    ''' Example: Bitis1(3, &amp;HC) masks with &amp;H8 and returns True.
    ''' </summary>
    Public Function Bitis1(ByVal Bitno As Integer, ByVal bVar As Integer) As Boolean
        On Error Resume Next
        Dim xtmp As Integer
        Select Case Bitno
            Case 0 : xtmp = &H1         '#Bit &H1
            Case 1 : xtmp = &H2         '#Bit &H2
            Case 2 : xtmp = &H4         '#Bit &H4
            Case 3 : xtmp = &H8         '#Bit &H8
            Case 4 : xtmp = &H10        '#Bit &H10
            Case 5 : xtmp = &H20        '#Bit &H20
            Case 6 : xtmp = &H40        '#Bit &H40
            Case 7 : xtmp = &H80        '#Bit &H80
            Case 8 : xtmp = &H100       '#Bit &H100
            Case 9 : xtmp = &H200       '#Bit &H200
            Case 10 : xtmp = &H400      '#Bit &H400
            Case 11 : xtmp = &H800      '#Bit &H800
            Case 12 : xtmp = &H1000     '#Bit &H1000
            Case 13 : xtmp = &H2000     '#Bit &H2000
            Case 14 : xtmp = &H4000     '#Bit &H4000
            Case 15 : xtmp = &H8000     '#Bit &H8000
        End Select
        If (bVar And xtmp) = 0 Then
            Bitis1 = False          'bit is 0
        Else
            Bitis1 = True           'bit is 1
        End If
    End Function

#End Region

#Region "special functions for numbers and colors"

    ''' <summary>
    ''' Both bounds are inclusive. On failure it shows what, a line break and the allowed range
    ''' formatted by NumInfoReal_1, then returns False, so the caller only has to act on the result.
    ''' Example: nn = 12 with a range of 0 to 10 returns False after the message. A NaN nn fails
    ''' both comparisons and passes.
    ''' </summary>
    Public Function Check_Range(ByVal what As String, ByVal nn As Double, ByVal nmin As Double, ByVal nmax As Double) As Boolean
        On Error Resume Next
        Dim txt, s1, s2 As String
        Check_Range = True
        If nn < nmin Then Check_Range = False
        If nn > nmax Then Check_Range = False
        If Not Check_Range Then
            s1 = NumInfoReal_1(nmin)
            s2 = NumInfoReal_1(nmax)
            txt = what & ":" & vbCr & s1 & " ... " & s2
            Call All_MsgBox(txt, vbInformation, "")
        End If
    End Function

    ''' <summary>
    ''' Only the text is normalized and nothing is created on disk. ' C:\data ' becomes 'C:\data\';
    ''' empty or blank input stays empty and does not become a lone backslash.
    ''' </summary>
    Public Function CreatePath(ByVal tx As String) As String
        On Error Resume Next
        tx = Trim(tx)
        If tx <> "" Then
            If Not tx.EndsWith("\") Then tx = tx & "\"
        End If
        CreatePath = tx
    End Function

    ''' <summary>
    ''' CInt(nn) = nn tests for a whole number: whole values print without decimals, others with one
    ''' or two, so 2.5 gives '2.5' and 3.14159 gives '3.14' in the current culture. Outside the
    ''' Integer range CInt throws OverflowException, which the Catch turns into an empty string, for
    ''' example for 3E9.
    ''' </summary>
    Public Function NumForm3(ByVal nn As Double) As String
        NumForm3 = ""
        Try
            If CInt(nn) = nn Then
                NumForm3 = nn.ToString("#####0")
            Else
                NumForm3 = nn.ToString("###0.0#")
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Int floors, so adding 0.5 rounds halves toward positive infinity: 0.125 gives 12.5 + 0.5 =
    ''' 13 and so 0.13, while -0.125 gives -12.5 + 0.5 = -12 and so -0.12.
    ''' </summary>
    Public Function Round_2(ByVal Mv As Double) As Double
        Try
            Round_2 = Int(0.5 + Mv * 100) / 100
        Catch
            Round_2 = 0
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Returns a deadline in DateTime ticks, 10,000,000 per second, so RealTime(1.5) is the current
    ''' Now.Ticks plus 15,000,000; a later Now.Ticks compared with it tells whether that time has
    ''' passed.
    ''' </summary>
    Public Function RealTime(ByVal add_Seconds As Double) As Long
        RealTime = Now.Ticks + CLng(add_Seconds * 10000000.0)      'value in seconds
    End Function

    ''' <summary>
    ''' '-X' is collapsed before hyphens become underscores, since the other order would give '_X':
    ''' 'Test-X 1.2' becomes 'TestX_1_2'. Dots are replaced too, so an extension passed in is
    ''' flattened, 'run.dat' giving 'run_dat'. Double quotes become single quotes.
    ''' </summary>
    Public Function Adjust_Filename(ByVal txt As String) As String      'ok
        On Error Resume Next
        txt = txt.Trim
        If txt <> "" Then
            txt = Replace(txt, "-X", "X")
            txt = Replace(txt, "-", "_")
            txt = Replace(txt, " ", "_")
            txt = Replace(txt, ".", "_")
            txt = Replace(txt, "\", "_")
            txt = Replace(txt, "/", "_")
            txt = Replace(txt, "?", "_")
            txt = Replace(txt, ":", "_")
            txt = Replace(txt, "*", "_")
            txt = Replace(txt, ">", "_")
            txt = Replace(txt, "<", "_")
            txt = Replace(txt, "|", "_")
            txt = Replace(txt, "¦", "_")
            txt = Replace(txt, "@", "_")
            txt = Replace(txt, """", "'")
        End If
        Adjust_Filename = txt
    End Function

    ''' <summary>
    ''' Nothing and "" compare equal in VB, so either one returns an empty string at once. The * and
    ''' @ replacement also changes the folder that is returned: 'C:\a@b\run.dat' gives 'C:\a_b\'. A
    ''' bare file name gives an empty string.
    ''' </summary>
    Public Function Get_Path(ByVal PathFile As String) As String
        On Error Resume Next
        If PathFile = "" Or PathFile = Nothing Then
            Get_Path = ""
            Exit Function
        End If
        Dim tmp As String = PathFile.Trim
        '
        tmp = Replace(tmp, "*", "_")
        tmp = Replace(tmp, "@", "_")
        '
        If tmp <> "" Then
            ' For a root such as 'C:\' GetDirectoryName returns Nothing; the test below treats it
            ' as empty and it is returned unchanged.
            Get_Path = System.IO.Path.GetDirectoryName(tmp)
            If Get_Path <> "" AndAlso Not Get_Path.EndsWith("\") Then Get_Path &= "\"
        Else
            Get_Path = ""
        End If
    End Function

    ''' <summary>
    ''' Same guards and replacement as Get_Path. 'C:\data\run.dat' gives 'run.dat', and a path
    ''' ending in a backslash gives ''.
    ''' </summary>
    Public Function Get_FileName(ByVal PathFile As String) As String
        On Error Resume Next
        If PathFile = "" Or PathFile = Nothing Then
            Get_FileName = ""
            Exit Function
        End If
        Dim tmp As String = PathFile.Trim
        '
        tmp = Replace(tmp, "*", "_")
        tmp = Replace(tmp, "@", "_")
        '
        tmp = System.IO.Path.GetFileName(tmp)
        Get_FileName = tmp
    End Function

    ''' <summary>
    ''' Removes only the last extension: 'C:\data\run.v2.dat' gives 'run.v2'.
    ''' </summary>
    Public Function Get_FileName_without_extension(ByVal PathFile As String) As String
        On Error Resume Next
        If PathFile = "" Or PathFile = Nothing Then
            Get_FileName_without_extension = ""
            Exit Function
        End If
        Dim tmp As String = PathFile.Trim
        '
        tmp = Replace(tmp, "*", "_")
        tmp = Replace(tmp, "@", "_")
        '
        tmp = System.IO.Path.GetFileNameWithoutExtension(tmp)
        Get_FileName_without_extension = tmp
    End Function

    ''' <summary>
    ''' Works on a new Bitmap copy of the current image, because MakeTransparent changes the bitmap
    ''' it is called on. Pixels of exactly red 255, green 0, blue 255 become fully transparent, and
    ''' the copy replaces pic.Image.
    ''' </summary>
    Public Sub Make_transparent(ByRef pic As PictureBox)
        Dim btm As New Bitmap((pic.Image))
        btm.MakeTransparent(Color.FromArgb(255, 0, 255))
        pic.Image = btm
    End Sub
    ''' <summary>
    ''' Creates the grid cell styles that the forms share, the grid row heights and the bottom margin
    ''' bus. Runs once at the start, before the first form opens.
    ''' </summary>
    Public Sub Init_Cell_Styles()
        ' Style_empty and Style_empty_gray start out identical; only the ForeColor set further
        ' down tells them apart.
        Style_empty = New_Cell_Style(cMainForm, DataGridViewContentAlignment.MiddleCenter)
        Style_empty_gray = New_Cell_Style(cMainForm, DataGridViewContentAlignment.MiddleCenter)
        Style_white = New_Cell_Style(Color.White, DataGridViewContentAlignment.MiddleCenter)
        Style_white_left = New_Cell_Style(Color.White, DataGridViewContentAlignment.MiddleLeft)
        Style_white_right = New_Cell_Style(Color.White, DataGridViewContentAlignment.MiddleRight)
        Style_gray = New_Cell_Style(cMainTitel, DataGridViewContentAlignment.MiddleCenter)
        Style_gray_left = New_Cell_Style(cMainTitel, DataGridViewContentAlignment.MiddleLeft)
        Style_gray_right = New_Cell_Style(cMainTitel, DataGridViewContentAlignment.MiddleRight)
        Style_gray_bold_right = New_Cell_Style(cMainTitel, DataGridViewContentAlignment.MiddleRight, True)
        Style_dgray = New_Cell_Style(cMainMe, DataGridViewContentAlignment.MiddleCenter)
        Style_dgray_left = New_Cell_Style(cMainMe, DataGridViewContentAlignment.MiddleLeft)
        Style_dgray_right = New_Cell_Style(cMainMe, DataGridViewContentAlignment.MiddleRight)
        Style_green_bold = New_Cell_Style(cBackOK, DataGridViewContentAlignment.MiddleCenter, True)
        Style_green_right = New_Cell_Style(cBackOK, DataGridViewContentAlignment.MiddleRight)
        Style_Lgreen_right = New_Cell_Style(cNextEsLight, DataGridViewContentAlignment.MiddleRight)
        Style_yellow_right = New_Cell_Style(Color.LightYellow, DataGridViewContentAlignment.MiddleRight)
        Style_orange = New_Cell_Style(cNextIeLight, DataGridViewContentAlignment.MiddleCenter)
        Style_orange_left = New_Cell_Style(cNextIeLight, DataGridViewContentAlignment.MiddleLeft)
        Style_orange_bold = New_Cell_Style(cNextIeLight, DataGridViewContentAlignment.MiddleCenter, True)
        Style_orange_right = New_Cell_Style(cNextIeLight, DataGridViewContentAlignment.MiddleRight)
        Style_curve_selected = New_Cell_Style(cSel, DataGridViewContentAlignment.MiddleCenter)
        Style_curve_unselected = New_Cell_Style(cUnsel, DataGridViewContentAlignment.MiddleCenter)
        Style_sBlue = New_Cell_Style(cBackInfo, DataGridViewContentAlignment.MiddleCenter)
        Style_sBlue_left = New_Cell_Style(cBackInfo, DataGridViewContentAlignment.MiddleLeft)
        Style_sEmpty = New_Cell_Style(cSettPanel, DataGridViewContentAlignment.MiddleCenter)
        Style_sEmpty_left = New_Cell_Style(cSettPanel, DataGridViewContentAlignment.MiddleLeft)
        Style_sEmpty_right = New_Cell_Style(cSettPanel, DataGridViewContentAlignment.MiddleRight)
        Style_sGray_left = New_Cell_Style(cSettTitel, DataGridViewContentAlignment.MiddleLeft)
        Style_sGray_right = New_Cell_Style(cSettTitel, DataGridViewContentAlignment.MiddleRight)
        Style_CanMback = New_Cell_Style(cSettPanel, DataGridViewContentAlignment.MiddleCenter)
        Style_CanMmod = New_Cell_Style(cBackOK, DataGridViewContentAlignment.MiddleCenter)
        Style_CanPback = New_Cell_Style(cSettPanel, DataGridViewContentAlignment.MiddleCenter)
        Style_CanPmod = New_Cell_Style(cBackOK, DataGridViewContentAlignment.MiddleCenter)
        Style_CaliH_left = New_Cell_Style(cSettTitel, DataGridViewContentAlignment.MiddleLeft)
        Style_TestL_left = New_Cell_Style(cSettTitel, DataGridViewContentAlignment.MiddleLeft)
        Style_TestV_left = New_Cell_Style(Color.White, DataGridViewContentAlignment.MiddleLeft)
        Style_PropV = New_Cell_Style(Color.White, DataGridViewContentAlignment.MiddleCenter)
        ' This must come after New_Cell_Style, which sets the ForeColor of each new style to
        ' black.
        Style_empty_gray.ForeColor = Color.Gray
        ' Style_white_sel is the style here whose selection gets a visible highlight, cSettSel
        ' with white text; the other styles have selection colors equal to their normal ones.
        Style_white_sel = New_Cell_Style(Color.White, DataGridViewContentAlignment.MiddleCenter)
        Style_white_sel.SelectionBackColor = cSettSel
        Style_white_sel.SelectionForeColor = Color.White
        Style_CanMsel = New_Cell_Style(cSettSel, DataGridViewContentAlignment.MiddleCenter)
        Style_CanMsel.ForeColor = Color.White
        Style_CanMsel.SelectionForeColor = Color.White
        ' Clone gives Style_CanPsel its own copy, so a later change to one of the two styles does
        ' not show in the other.
        Style_CanPsel = Style_CanMsel.Clone
        ' row_height copies the value of layer_height, 20, once, so a later change to layer_height
        ' does not carry over.
        bus = 6
        layer_height = 20
        row_height = layer_height
    End Sub

    ''' <summary>
    ''' The selection colors are set equal to the normal colors, so a selected cell looks unchanged.
    ''' Only bold styles get a Font, Segoe UI 9 pt bold; in the others Font stays Nothing and the
    ''' cell inherits the grid's font.
    ''' </summary>
    Private Function New_Cell_Style(ByVal back As Color, ByVal align As DataGridViewContentAlignment, Optional ByVal bold As Boolean = False) As DataGridViewCellStyle
        New_Cell_Style = New DataGridViewCellStyle
        New_Cell_Style.Alignment = align
        New_Cell_Style.BackColor = back
        New_Cell_Style.ForeColor = Color.Black
        New_Cell_Style.SelectionBackColor = back
        New_Cell_Style.SelectionForeColor = Color.Black
        If bold Then New_Cell_Style.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
    End Function

End Module
