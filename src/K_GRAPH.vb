' Draws the two x/y result graphs of the active procedure from the test records in K_FILE_8,
' either on screen into bitmaps shown in K_MAIN.GrField0/GrField1 or onto a print Graphics. An
' Init routine must run first for each target. It fixes the frame geometry in the per-slot arrays
' (slot 1 screen, slot 3 print) and the font metrics that the matching Draw routine reads. Each
' Draw routine maps the chosen axis types to labels, units and a number format, loads values into
' the shared xreala/yreala arrays through Get_Values, sorts them by x and picks axis ranges. It
' then draws grid and ticks, raw point squares, per-x means, connecting lines and a calculated
' key-value marker, with XConvert and YConvert turning data values into drawing coordinates.
Option Strict Off
Option Explicit On
Imports System
Module K_GRAPH
    ' ----- Subroutines and functions in module K_GRAPH:
    ' Public Sub Init_Screen_Graph()
    ' Public Sub Draw_Screen_Graph(ByRef obj As Graphics, ByVal dest As Integer)
    ' Public Sub Init_Print_Graph(ByVal align As Short, ByRef obj As Graphics)
    ' Public Sub Draw_Print_Graph(ByRef obj As Graphics, ByVal dest As Integer)
    ' Public Function Get_XY_Type(ByVal CboIndex As Integer) As Short
    ' Public Function Get_XY_Label(ByVal Atype As Short, ByVal XParName As String, ByVal ConcType As Short) As String
    ' Public Function Get_XY_Unit(ByVal Atype As Short) As String
    ' Public Function Get_XY_cboLabel(ByVal Atype As Short) As String
    ' Public Function Get_XY_Format(ByVal Atype As Short, ByVal XParMax As Single, ByVal ConcType As Short) As Integer
    ' Private Function Get_Scale(ByVal Wmax As Single) As Single
    ' Private Function Get_Values(ByVal Atype As Integer, ByVal isX As Boolean) As Integer
    ' Private Sub Sort_Values(ByVal ptr As Integer)
    ' Private Function XConvert(ByVal xreal As Single, ByVal cd As Integer) As Single
    ' Private Function YConvert(ByVal yreal As Single, ByVal cd As Integer) As Single

    ' ----- constants
    Public Const gd_Screen_Curve As Integer = 0 ' must be 0 (see Draw_Screen_Graph)
    Public Const gd_Screen_Graph As Integer = 1 ' must be 1 (see Draw_Screen_Graph)
    ''' <summary>
    ''' Print slots follow the screen ones; the print routines index their arrays with slot 3, and
    ''' Draw_Print_Graph compares dest with the literals 0 and 1 rather than with these constants.
    ''' </summary>
    Public Const gd_Print_Curve As Integer = 2
    Public Const gd_Print_Graph As Integer = 3

    ' ----- variables
    Public Graph_Bmp(3, 1) As Bitmap
    ''' <summary>
    ''' Bitmap, bitmap graphics and control graphics are indexed by slot (a gd_* value) and by dest,
    ''' where dest 0 feeds GrField0 and dest 1 feeds GrField1; Init_Screen_Graph fills only slot 1.
    ''' </summary>
    Public Graph_Grf(3, 1) As Graphics
    Public Graph_Obj(3, 1) As Graphics
    Public Graph_Rect(3) As Rectangle
    'graph items (list for 4 screen graphs)
    Public pw(3) As Integer, ph(3) As Integer
    ''' <summary>
    ''' Print frame relative to the print image (gt, gb, gl, gr, with width gw and height gh);
    ''' Draw_Print_Graph adds the Graph_Rect origin to these to get the absolute gg* frame.
    ''' </summary>
    Public gw(3) As Single, gh(3) As Single
    Public gt(3) As Single, gb(3) As Single
    Public gl(3) As Single, gr(3) As Single
    Public fy(3) As Single, fx(3) As Single
    Public gpw(3) As Single, gph(3) As Single
    ''' <summary>
    ''' The gg* values are the absolute frame that XConvert and YConvert use: left, right, top,
    ''' bottom, width and height in drawing units.
    ''' </summary>
    Public ggw(3) As Single, ggh(3) As Single
    Public ggl(3) As Single, ggr(3) As Single
    Public ggt(3) As Single, ggb(3) As Single
    ''' <summary>
    ''' Axis range per slot, set by each Draw call before any conversion; gXmin is nonzero only for
    ''' axis types 8 and 11, and gYmin only for type 8.
    ''' </summary>
    Public gXmin(3) As Single, gXmax(3) As Single
    Public gYmax(3) As Single, gYmin(3) As Single
    ''' <summary>
    ''' Tick length and spacing unit, 2 % of the frame height, used in both directions so that ticks
    ''' and gaps have the same size in x and y.
    ''' </summary>
    Public gYunit(3) As Single, gXunit(3) As Single
    ''' <summary>
    ''' Drawing units per data value: the frame width or height divided by the axis range, so a
    ''' value at the axis maximum lands on the right or top edge.
    ''' </summary>
    Public gfy(3) As Single, gfx(3) As Single ' scaling factor
    Public penWidth(3) As Single
    Public ipolWidth(3) As Single
    ''' <summary>
    ''' gridWidth sets the width of the silver grid pen, the black tick pen and the frame pen in
    ''' Draw_Print_Graph.
    ''' </summary>
    Public gridWidth(3) As Single
    'graph items
    Public PexX As Single, dPdtX As Single, t1X As Single
    Public fsi As Short
    ''' <summary>
    ''' offsetY must hold the vertical position before Init_Print_Graph runs, because that routine
    ''' copies it into the print frame's top edge.
    ''' </summary>
    Public offsetX As Single, offsetY As Single ' distance from edge to image [cm]

    ''' <summary>
    ''' Recreates the screen bitmaps at the current size of the two picture boxes and derives the
    ''' slot 1 frame from GrField0's bitmap, so both graphs share one layout. Call it again after a
    ''' resize and before Refresh_Screen_Graph. Example: a 500 × 400 bitmap gives a frame right edge
    ''' at 420, a bottom at 356 and a unit of 7.12, leaving the right and bottom margins for labels.
    ''' </summary>
    Public Sub Init_Screen_Graph()
        Dim cd As Integer = 1 ' direct graph display

        'Panel width
        K_MAIN.PnlSG1.Width = CInt((K_MAIN.PnlTabGraph.Width - K_MAIN.PnlSG0.Width) / 2)

        ' The bitmaps and graphics of an earlier call are released first.
        K_MAIN.GrField0.Image = Nothing
        K_MAIN.GrField1.Image = Nothing
        For dest As Integer = 0 To 1
            ' Empty entries are skipped on the first call; both dest entries are released so the
            ' old GDI objects don't linger once the new ones replace them.
            If Graph_Grf(cd, dest) IsNot Nothing Then Graph_Grf(cd, dest).Dispose()
            If Graph_Obj(cd, dest) IsNot Nothing Then Graph_Obj(cd, dest).Dispose()
            If Graph_Bmp(cd, dest) IsNot Nothing Then Graph_Bmp(cd, dest).Dispose()
        Next

        ' Graphic: Dimensions
        Graph_Bmp(cd, 0) = New Bitmap(K_MAIN.GrField0.ClientRectangle.Width, K_MAIN.GrField0.ClientRectangle.Height)
        Graph_Bmp(cd, 1) = New Bitmap(K_MAIN.GrField1.ClientRectangle.Width, K_MAIN.GrField1.ClientRectangle.Height)

        ' Graphic: Field
        Graph_Obj(cd, 0) = K_MAIN.GrField0.CreateGraphics
        ' Control graphics are kept in Graph_Obj for direct drawing, while Refresh_Screen_Graph
        ' draws into the bitmap graphics instead.
        Graph_Obj(cd, 1) = K_MAIN.GrField1.CreateGraphics

        ' Graphic: Bitmap
        Graph_Grf(cd, 0) = Graphics.FromImage(Graph_Bmp(cd, 0))
        Graph_Grf(cd, 1) = Graphics.FromImage(Graph_Bmp(cd, 1))

        ' Axis x/y -  screen 0-curve, 1-graph

        gpw(cd) = Graph_Bmp(cd, 0).Width
        ' The frame of either graph is sized from bitmap 0 alone, so if GrField1 is smaller its
        ' graph is clipped at the bitmap edge.
        gph(cd) = Graph_Bmp(cd, 0).Height
        ggt(cd) = 0
        ' The frame fills the top 89 % and the left 84 % of the bitmap; the rest holds the x tick
        ' labels below and the y tick labels and axis captions to the right.
        ggb(cd) = 0.89F * gph(cd)
        ggl(cd) = 0
        ggr(cd) = 0.84F * gpw(cd)
        ggw(cd) = ggr(cd) - ggl(cd)
        ggh(cd) = ggb(cd) - ggt(cd)
        gYunit(cd) = 0.02F * ggh(cd)
        gXunit(cd) = gYunit(cd)
        ' helperframe
        Graph_Rect(cd).X = CInt(ggl(cd))
        Graph_Rect(cd).Y = CInt(ggt(cd))
        Graph_Rect(cd).Width = CInt(ggw(cd))
        Graph_Rect(cd).Height = CInt(ggh(cd))

        ' get screen font metrics; X spacing depends on font, YcorrDy is to center font in y
        K_GBL.scrSize = Graph_Grf(cd, 0).MeasureString("Y", K_GBL.scrFont)
        ' Half the height of a measured "Y" is subtracted from a text's y position so the line of
        ' text is centred on its tick; the width serves as a character spacing.
        K_GBL.scrYcorr = K_GBL.scrSize.Height / 2
        K_GBL.scrSpace = K_GBL.scrSize.Width
        K_GBL.scrSizeSmall = Graph_Grf(cd, 0).MeasureString("Y", K_GBL.scrFontSmall)
        K_GBL.scrYcorrSmall = K_GBL.scrSizeSmall.Height / 2
        K_GBL.scrSpaceSmall = K_GBL.scrSizeSmall.Width

    End Sub

    ''' <summary>
    ''' Draws both graphs of the active procedure into their bitmaps and shows them in GrField0 and
    ''' GrField1, as K_CURVE.Refresh_Screen_Curve does for the curve.
    ''' </summary>
    Public Sub Refresh_Screen_Graph()
        Dim cd As Integer = gd_Screen_Graph
        ' The Graph_Grf entries come from Init_Screen_Graph, which must run first; with On Error
        ' Resume Next a failing step is skipped rather than raised.
        On Error Resume Next
        For dest As Integer = 0 To 1
            ' Each bitmap is cleared to the form colour and then gets a fresh white, outlined plot
            ' area, so the grid drawn afterwards never overlays an earlier graph.
            Graph_Grf(cd, dest).Clear(ALL_GBL.cMainForm)
            Graph_Grf(cd, dest).FillRectangle(Brushes.White, Graph_Rect(cd))
            Graph_Grf(cd, dest).DrawRectangle(Pens.Black, Graph_Rect(cd))
            Draw_Screen_Graph(Graph_Grf(cd, dest), dest)
        Next
        ' Drawing is finished off-screen before the bitmap is handed to the control, so the
        ' control only ever shows complete graphs.
        K_MAIN.GrField0.Image = Graph_Bmp(cd, 0)
        K_MAIN.GrField1.Image = Graph_Bmp(cd, 1)
    End Sub
    ''' <summary>
    ''' Draws one graph into obj using the slot 1 geometry; dest picks the Pic1 (0) or Pic2 (1) axis
    ''' pair of procedure K_GBL.fs. The order of the steps matters. Values are loaded and sorted,
    ''' then the ranges that XConvert and YConvert need are set, then axes and raw points are drawn.
    ''' Only after that are xreala/yreala overwritten in place by the per-x means used for the
    ''' crosses and lines.
    ''' </summary>
    Public Sub Draw_Screen_Graph(ByRef obj As Graphics, ByVal dest As Integer)
        ' dest: 0=curves, 1=graph
        Dim cd As Integer = 1 'direct graph display
        ' Sized by cd so that xscale(cd) exists; only that element is used.
        Dim xscale(cd) As Single
        Dim atype As Integer
        Dim xatype As Short, yatype_Renamed As Short
        Dim xlbl As String, ylbl As String, xunit As String, yunit As String
        Dim format As Integer
        Dim XCnt As Integer, YCnt As Integer
        Dim sval As String
        Dim pixel As Single, ypixel As Single, xpixel As Single
        Dim yoffset As Single, xoffset As Single
        Dim pntr As Integer
        Dim yarr As Single
        Dim yscale As Single, ypoint As Single
        Dim cnt As Single
        Dim myBrush As SolidBrush
        Dim myPen As Pen, myXPen As Pen
        Dim dblX As Single, dblY As Single
        ' Any runtime error skips only the failing statement, so the rest of the graph is still
        ' drawn.
        On Error Resume Next

        ' Axis types are the codes from Get_XY_Type, stored per procedure for each of the two
        ' graphs.
        Select Case dest
            Case gd_Screen_Curve
                xatype = K_FILE_8.Kproc(K_GBL.fs).Pic1_X
                yatype_Renamed = K_FILE_8.Kproc(K_GBL.fs).Pic1_Y
            Case gd_Screen_Graph
                xatype = K_FILE_8.Kproc(K_GBL.fs).Pic2_X
                yatype_Renamed = K_FILE_8.Kproc(K_GBL.fs).Pic2_Y
        End Select

        ' Label
        ylbl = K_GRAPH.Get_XY_Label(yatype_Renamed, K_FILE_8.Kproc(K_GBL.fs).XParName, K_FILE_8.Kproc(K_GBL.fs).ConcType) ' 12.03.12
        yunit = K_GRAPH.Get_XY_Unit(yatype_Renamed)
        ' Measured Values and Format
        format = K_GRAPH.Get_XY_Format(yatype_Renamed, K_FILE_8.Kproc(K_GBL.fs).XParMax, K_FILE_8.Kproc(K_GBL.fs).ConcType) ' 12.03.12
        ' Format 0 marks an axis type without a graph (an unknown code, "none", or type 11 with
        ' XParMax 0); only the frame painted by the caller remains.
        If format = 0 Then Exit Sub
        ' Y values are loaded first and x values second. Both passes use the same test filter, so
        ' the i-th entries of yreala and xreala come from the same test.
        YCnt = K_GRAPH.Get_Values(yatype_Renamed, False)

        ' X-Axis
        xlbl = K_GRAPH.Get_XY_Label(xatype, K_FILE_8.Kproc(K_GBL.fs).XParName, K_FILE_8.Kproc(K_GBL.fs).ConcType) ' 12.03.12
        xunit = K_GRAPH.Get_XY_Unit(xatype)
        format = K_GRAPH.Get_XY_Format(xatype, K_FILE_8.Kproc(K_GBL.fs).XParMax, K_FILE_8.Kproc(K_GBL.fs).ConcType) ' 12.03.12
        If format = 0 Then Exit Sub
        XCnt = K_GRAPH.Get_Values(xatype, True)
        ' Sorting by x moves y along with it, keeping the pairs aligned; the per-value x ticks for
        ' types 11/12 and the mean step rely on ascending x.
        K_GRAPH.Sort_Values(XCnt)
        ' scaling
        If xatype = 1 Then
            gXmin(cd) = 0
            gXmax(cd) = K_FILE_8.Kproc(K_GBL.fs).TestCnt
            If gXmax(cd) < 10 Then gXmax(cd) = 10
        ElseIf xatype = 8 Then 'figure 8-1-4
            ' Fixed range in log space, which matches Get_Values storing the logarithm of IE for
            ' type 8 and the fixed tick positions drawn below.
            gXmax(cd) = 9.21
            gXmin(cd) = -6.9078
        ElseIf (xatype = 11) Then
            gXmax(cd) = 0.0#
            If XCnt > 0 Then
                For pntr = 1 To XCnt
                    If gXmax(cd) < xreala(pntr) Then gXmax(cd) = xreala(pntr)
                Next
            End If
            ' The minimum search starts from the maximum. Going 5 % below the smallest value keeps
            ' the first point off the left edge; x values 20, 30, 40 give a range of 19 to 40.
            gXmin(cd) = gXmax(cd)
            If XCnt > 0 Then
                For pntr = 1 To XCnt
                    If xreala(pntr) < gXmin(cd) Then gXmin(cd) = xreala(pntr)
                Next
            End If
            gXmin(cd) = 0.95 * gXmin(cd)
        ElseIf xatype > 0 Then
            ' Other positive types start at 0, and the maximum is the largest value; it stays 0
            ' when every value is 0 or negative.
            gXmax(cd) = 0
            gXmin(cd) = 0
            If XCnt > 0 Then
                For pntr = 1 To XCnt
                    If gXmax(cd) < xreala(pntr) Then gXmax(cd) = xreala(pntr)
                Next
            End If
        End If
        ' A zero maximum (no data) falls back to 10 so the scale factor below divides by a nonzero
        ' range.
        If gXmax(cd) = 0 Then gXmax(cd) = 10
        ' Types 1, 8, 11 and 12 keep their exact maximum, while other types are rounded up by
        ' Get_Scale so the five x ticks land on round numbers. Example: a maximum of 37 becomes
        ' 50, giving ticks at 10, 20, 30, 40 and 50.
        If xatype <> 1 And xatype <> 8 And xatype <> 11 And xatype <> 12 Then
            gXmax(cd) = K_GRAPH.Get_Scale(gXmax(cd))
        End If
        ' Example: a frame width of 420 and a range of 0 to 50 give 8.4 units per value and a tick
        ' step of 10.
        gfx(cd) = ggw(cd) / (gXmax(cd) - gXmin(cd))
        xscale(cd) = (gXmax(cd) - gXmin(cd)) / 5
        ' Y-Axis
        If yatype_Renamed = 1 Then
            gYmin(cd) = 0
            gYmax(cd) = K_FILE_8.Kproc(K_GBL.fs).TestCnt
        ElseIf yatype_Renamed = 8 Then 'Figure 8-1-4
            gYmax(cd) = 13.816
            gYmin(cd) = -9.21
        ElseIf yatype_Renamed > 0 Then
            gYmax(cd) = 0
            gYmin(cd) = 0
            If YCnt > 0 Then
                For pntr = 1 To YCnt
                    If gYmax(cd) < yreala(pntr) Then gYmax(cd) = yreala(pntr)
                Next
                gYmax(cd) = gYmax(cd) * 1.1F
            End If
        End If
        If gYmax(cd) = 0 Then gYmax(cd) = 10
        ' Get_Scale applies to every y type but 8, type 1 included. Example: a largest value of
        ' 8.2 becomes 9.02 and then 12.5, so yscale is 2.5.
        If yatype_Renamed <> 8 Then
            gYmax(cd) = K_GRAPH.Get_Scale(gYmax(cd))
        End If
        gfy(cd) = ggh(cd) / (gYmax(cd) - gYmin(cd))
        yscale = (gYmax(cd) - gYmin(cd)) / 5

        ' Only the four inner gridlines are drawn, because the fifth step equals gYmax, which is
        ' the frame's top edge. Labels get no decimals for whole values, one for exact tenths and
        ' two otherwise; with yscale 2.5 they read 2.5, 5, 7.5 and 10.
        For pntr = 1 To 4
            ypixel = pntr * yscale
            sval = ""
            ' For type 8 the step value is replaced by fixed positions with decade labels, since
            ' the stored data are logarithms.
            If yatype_Renamed = 8 Then
                Select Case pntr
                    Case 1
                        sval = "10m"
                        ypixel = -4.605
                    Case 2
                        sval = "1"
                        ypixel = 0
                    Case 3
                        sval = "100"
                        ypixel = 4.605
                    Case Else
                        sval = "10k"
                        ypixel = 9.21
                End Select
            Else
                ' Both branches choose among the same three formats, depending on whether the
                ' value is whole or has at most one decimal.
                If yatype_Renamed = 12 Or yatype_Renamed = 11 Then
                    If CInt(ypixel) = ypixel Then
                        sval = ypixel.ToString("#####0", K_TRANS.InfoCi)
                    ElseIf CInt(10 * ypixel) = 10 * ypixel Then
                        sval = ypixel.ToString("###0.0", K_TRANS.InfoCi)
                    Else
                        sval = ypixel.ToString("###0.00", K_TRANS.InfoCi)
                    End If
                Else
                    If CInt(ypixel) = ypixel Then
                        sval = ypixel.ToString("#####0", K_TRANS.InfoCi)
                    ElseIf CInt(10 * ypixel) = 10 * ypixel Then
                        sval = ypixel.ToString("###0.0", K_TRANS.InfoCi)
                    Else
                        sval = ypixel.ToString("###0.00", K_TRANS.InfoCi)
                    End If
                End If
            End If
            ypoint = YConvert(ypixel, cd)
            ' Gridlines within one unit of the top or bottom edge are skipped so they don't merge
            ' with the frame. Labels within four units of the top are skipped to leave room for
            ' the axis caption and unit printed there.
            If ypoint > ggt(cd) + gYunit(cd) And ypoint < ggb(cd) - gYunit(cd) Then
                obj.DrawLine(Pens.Silver, ggl(cd), ypoint, ggr(cd), ypoint)
                obj.DrawLine(Pens.Black, ggr(cd), ypoint, ggr(cd) + gXunit(cd), ypoint)
                ' displace to fit in ggrcut according to length
                If ypoint > ggt(cd) + 4 * gYunit(cd) Then obj.DrawString(sval, K_GBL.scrFont, Brushes.Black, ggr(cd) + 2 * gXunit(cd), ypoint - K_GBL.scrYcorr)
            End If
        Next pntr
        ' Ylabel
        obj.DrawString(ylbl, K_GBL.scrFontBold, Brushes.Black, ggr(cd) + 2 * gXunit(cd), ggt(cd) + K_GBL.scrYcorr)
        ' The unit is drawn one text line (two half-heights) below the axis caption.
        obj.DrawString(yunit, K_GBL.scrFont, Brushes.Black, ggr(cd) + 2 * gXunit(cd), ggt(cd) + 3 * K_GBL.scrYcorr)
        ' X-axis
        If xatype = 11 Or xatype = 12 Then
            pixel = ggl(cd) + 2 * gXunit(cd)
            For pntr = 1 To XCnt
                dblX = xreala(pntr)
                xpixel = XConvert(dblX, cd)
                If xpixel > pixel Then
                    If CInt(dblX) = dblX Then
                        sval = dblX.ToString("#####0", K_TRANS.InfoCi)
                    ElseIf CInt(10 * dblX) = 10 * dblX Then
                        sval = dblX.ToString("###0.0", K_TRANS.InfoCi)
                    Else
                        sval = dblX.ToString("###0.00", K_TRANS.InfoCi)
                    End If
                    K_GBL.scrSizeMeas = obj.MeasureString(sval, K_GBL.scrFont)
                    xoffset = xpixel - K_GBL.scrSizeMeas.Width / 2
                    obj.DrawLine(Pens.Silver, xpixel, ggt(cd), xpixel, ggb(cd))
                    obj.DrawLine(Pens.Black, xpixel, ggb(cd), xpixel, ggb(cd) + gYunit(cd))
                    obj.DrawString(sval, K_GBL.scrFont, Brushes.Black, xoffset, ggb(cd) + 2 * gYunit(cd))
                    pixel = xoffset + K_GBL.scrSizeMeas.Width + 2 * gXunit(cd)
                End If
            Next pntr
        ElseIf xatype = 8 Then 'Figure 8-1-4
            ' Seven fixed ticks with decade labels, placed on the same log scale as the data; no
            ' overlap check is made here.
            For pntr = 1 To 7
                Select Case pntr
                    Case 1
                        sval = "10m"
                        dblX = -4.605
                    Case 2
                        sval = "100m"
                        dblX = -2.303
                    Case 3
                        sval = "   1"
                        dblX = 0
                    Case 4
                        sval = " 10"
                        dblX = 2.303
                    Case 5
                        sval = "100"
                        dblX = 4.605
                    Case 6
                        sval = " 1k"
                        dblX = 6.908
                    Case Else
                        sval = "10k"
                        dblX = 9.21
                End Select
                xpixel = XConvert(dblX, cd)
                K_GBL.scrSizeMeas = obj.MeasureString(sval, K_GBL.scrFont)
                xoffset = xpixel - K_GBL.scrSizeMeas.Width / 2
                obj.DrawLine(Pens.Silver, xpixel, ggt(cd), xpixel, ggb(cd))
                obj.DrawLine(Pens.Black, xpixel, ggb(cd), xpixel, ggb(cd) + gYunit(cd))
                obj.DrawString(sval, K_GBL.scrFont, Brushes.Black, xoffset, ggb(cd) + 2 * gYunit(cd))
                pixel = xoffset + K_GBL.scrSizeMeas.Width + gXunit(cd)
            Next pntr
        Else
            ' Five evenly spaced ticks, the fifth landing on gXmax at the frame's right edge. The
            ' format code from Get_XY_Format picks the decimals, and any other code leaves the
            ' label empty.
            For pntr = 1 To 5
                dblX = pntr * xscale(cd)
                Select Case format
                    Case 1 : sval = dblX.ToString("###0", K_TRANS.InfoCi)
                    Case 10 : sval = dblX.ToString("##0.0", K_TRANS.InfoCi)
                    Case 100 : sval = dblX.ToString("#0.0", K_TRANS.InfoCi)
                    Case 1000 : sval = dblX.ToString("#0.00", K_TRANS.InfoCi)
                    Case Else : sval = ""
                End Select
                xpixel = XConvert(dblX, cd)
                K_GBL.scrSizeMeas = obj.MeasureString(sval, K_GBL.scrFont)
                xoffset = xpixel - K_GBL.scrSizeMeas.Width / 2
                obj.DrawLine(Pens.Silver, xpixel, ggt(cd), xpixel, ggb(cd))
                obj.DrawLine(Pens.Black, xpixel, ggb(cd), xpixel, ggb(cd) + gYunit(cd))
                obj.DrawString(sval, K_GBL.scrFont, Brushes.Black, xoffset, ggb(cd) + 2 * gYunit(cd))
                ' pixel is updated so that the axis caption below starts after the last tick
                ' label.
                pixel = xoffset + K_GBL.scrSizeMeas.Width + gXunit(cd)
            Next pntr
        End If
        ' The axis caption starts right of the frame, or after the last tick label if that reaches
        ' further.
        dblX = ggr(cd) + 2 * gXunit(cd)
        If dblX < pixel Then dblX = pixel
        obj.DrawString(xlbl & xunit, K_GBL.scrFontBold, Brushes.Black, dblX, ggb(cd) + 2 * gYunit(cd))

        ' grafic symbols
        If K_FILE_8.Kproc(K_GBL.fs).SCol <> 0 Then
            myBrush = New SolidBrush(System.Drawing.Color.FromArgb(K_FILE_8.Kproc(K_GBL.fs).SCol))
            xoffset = 0.4F * gXunit(cd)
            yoffset = 0.4F * gYunit(cd)
            If XCnt > 0 Then
                For pntr = 1 To XCnt
                    If xreala(pntr) >= 0 And yreala(pntr) >= 0 Then
                        xpixel = XConvert(xreala(pntr), cd)
                        ypixel = YConvert(yreala(pntr), cd)
                        obj.FillRectangle(myBrush, xpixel - xoffset, ypixel - yoffset, 2 * xoffset, 2 * yoffset)
                    End If
                Next pntr
            End If
            myBrush.Dispose()
        End If
        ' calculate mean values
        If XCnt > 1 Then
            dblX = xreala(1)
            dblY = yreala(1)
            atype = 1
            cnt = 1
            For pntr = 2 To XCnt
                If xreala(pntr) >= 0 And yreala(pntr) >= 0 Then
                    If dblX = xreala(pntr) Then
                        dblY += yreala(pntr)
                        cnt += 1
                    Else
                        xreala(atype) = dblX
                        yreala(atype) = dblY / cnt
                        dblX = xreala(pntr)
                        dblY = yreala(pntr)
                        atype += 1
                        cnt = 1
                    End If
                End If
            Next
            xreala(atype) = dblX
            yreala(atype) = dblY / cnt
            ' From here on xreala/yreala hold means, not raw values.
            XCnt = atype
        End If

        ' Plus-shaped crosses mark each mean and are twice the size of the point squares.
        If K_FILE_8.Kproc(K_GBL.fs).MCol <> 0 Then
            myPen = New Pen(System.Drawing.Color.FromArgb(K_FILE_8.Kproc(K_GBL.fs).MCol))
            myPen.Width = 2
            xoffset = 0.8F * gXunit(cd)
            yoffset = 0.8F * gYunit(cd)
            If XCnt > 0 Then
                For pntr = 1 To XCnt
                    If xreala(pntr) >= 0 And yreala(pntr) >= 0 Then
                        xpixel = XConvert(xreala(pntr), cd)
                        ypixel = YConvert(yreala(pntr), cd)
                        obj.DrawLine(myPen, xpixel - xoffset, ypixel, xpixel + xoffset, ypixel)
                        obj.DrawLine(myPen, xpixel, ypixel - yoffset, xpixel, ypixel + yoffset)
                    End If
                Next pntr
            End If
            myPen.Dispose()
        End If
        ' interpolation
        If K_FILE_8.Kproc(K_GBL.fs).Interpolation < 2 Then 'Linear
            If K_FILE_8.Kproc(K_GBL.fs).MCol <> 0 Then
                myPen = New Pen(System.Drawing.Color.FromArgb(K_FILE_8.Kproc(K_GBL.fs).MCol))
                myPen.Width = 1.2
                If XCnt > 1 Then
                    For pntr = 1 To XCnt - 1
                        If xreala(pntr) >= 0 And yreala(pntr) >= 0 Then
                            pixel = XConvert(xreala(pntr), cd)
                            xpixel = XConvert(xreala(pntr + 1), cd)
                            yarr = YConvert(yreala(pntr), cd)
                            ypixel = YConvert(yreala(pntr + 1), cd)
                            obj.DrawLine(myPen, pixel, yarr, xpixel, ypixel)
                        End If
                    Next
                End If
                myPen.Dispose()
            End If
        End If
        ' calculated values
        If K_FILE_8.Kproc(K_GBL.fs).XCol <> 0 Then
            ' Key values are marked only for the dust, gas and hybrid Pmax/Kmax procedures with
            ' concentration on the x axis.
            If (K_FILE_8.Kproc(K_GBL.fs).Ptype = K_GBL.Proc_Dust_PmaxKmax Or K_FILE_8.Kproc(K_GBL.fs).Ptype = K_GBL.Proc_Gas_PmaxKmax Or K_FILE_8.Kproc(K_GBL.fs).Ptype = K_GBL.Proc_Hybrid_PmaxKmax) And XCnt > 0 Then
                ' The marker is defined only for y types 22, 23 and 27; any other y type sets yarr
                ' to -1 so nothing is drawn.
                If xatype = 12 Then
                    myXPen = New Pen(System.Drawing.Color.FromArgb(K_FILE_8.Kproc(K_GBL.fs).XCol))
                    myXPen.Width = 2
                    xoffset = 0.8F * gXunit(cd)
                    yoffset = 0.8F * gYunit(cd)
                    Select Case yatype_Renamed
                        Case 22
                            yarr = K_FILE_8.Kproc(K_GBL.fs).Pmax
                            xpixel = K_GRAPH.PexX
                        Case 23
                            yarr = K_FILE_8.Kproc(K_GBL.fs).dPdt
                            xpixel = K_GRAPH.dPdtX
                        Case 27
                            yarr = K_FILE_8.Kproc(K_GBL.fs).t1min
                            xpixel = K_GRAPH.t1X
                        Case Else
                            yarr = -1
                    End Select
                    ' The key value must be positive and its x position non-negative; the marker
                    ' combines a plus and an x of the same size.
                    If yarr > 0 Then
                        If xpixel >= 0 And yarr >= 0 Then
                            pixel = XConvert(xpixel, cd)
                            ypixel = YConvert(yarr, cd)
                            ' draw special x (and not +)
                            obj.DrawLine(myXPen, pixel - xoffset, ypixel, pixel + xoffset, ypixel)
                            obj.DrawLine(myXPen, pixel, ypixel - yoffset, pixel, ypixel + yoffset)
                            obj.DrawLine(myXPen, pixel - xoffset, ypixel - yoffset, pixel + xoffset, ypixel + yoffset)
                            obj.DrawLine(myXPen, pixel + xoffset, ypixel - yoffset, pixel - xoffset, ypixel + yoffset)
                        End If
                    End If
                    myXPen.Dispose()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the slot 3 print frame from the printable width in K_USER and measures the print fonts
    ''' on obj. Example: prWidth 1000 gives pw 480 and ph 390 (both are Integer, so the values are
    ''' rounded). That yields a frame 408 wide and 358.8 high and a unit of about 7.18.
    ''' </summary>
    Public Sub Init_Print_Graph(ByVal align As Short, ByRef obj As Graphics)
        Dim cd As Integer = 3 'print
        On Error Resume Next
        'constants for output

        pw(cd) = 0.48 * K_USER.prWidth
        ph(cd) = pw(cd) * 6.5 / 8
        penWidth(cd) = 1
        gridWidth(cd) = 0.5
        ipolWidth(cd) = 1.0
        'graph frame in cm
        gt(cd) = 0
        gb(cd) = 0.92 * ph(cd)
        gl(cd) = 0
        gr(cd) = 0.85 * pw(cd)
        gw(cd) = gr(cd) - gl(cd)
        gh(cd) = gb(cd) - gt(cd)
        ' calculate offset (distance from edge to image)
        Select Case align
            Case 0 '(left)
                offsetX = K_USER.prLeft
            Case 1 '(right)
                offsetX = K_USER.prRight - pw(cd)
            Case Else 'CENTER
                offsetX = (K_USER.prLeft + K_USER.prRight) / 2 - pw(cd) / 2
        End Select

        ' helperframe
        Graph_Rect(cd).X = CInt(offsetX + gl(cd))
        Graph_Rect(cd).Y = CInt(offsetY) 'In Printdialog, don't align but set y
        ' X + Width lies within about one unit of the frame's right edge, inside the two-unit
        ' tolerance Draw_Print_Graph uses to leave out a grey line there.
        Graph_Rect(cd).Width = CInt(gw(cd) - 1)
        Graph_Rect(cd).Height = CInt(gh(cd))

        gYunit(cd) = 0.02F * gh(cd)
        gXunit(cd) = gYunit(cd)

        'get print font metrics; X spacing depends on font, YcorrDy is to center font in y
        K_GBL.priSize = obj.MeasureString("Y", K_GBL.priFont10)
        K_GBL.priYcorr = K_GBL.priSize.Height / 2
        K_GBL.priSpace = K_GBL.priSize.Width
        K_GBL.priSizeSmall = obj.MeasureString("Y", K_GBL.priFont8)
        K_GBL.priYcorrSmall = K_GBL.priSizeSmall.Height / 2
        K_GBL.priSpaceSmall = K_GBL.priSizeSmall.Width

    End Sub

    ''' <summary>
    ''' Print counterpart of Draw_Screen_Graph using slot 3. It has the same value loading, ranges,
    ''' points, means, lines and key-value marker, but uses pens of gridWidth, print fonts and an
    ''' overlap check on every x-axis type, and draws a black frame last over the grid.
    ''' Init_Print_Graph must run first on the same page so that Graph_Rect, the frame and the font
    ''' metrics are set.
    ''' </summary>
    Public Sub Draw_Print_Graph(ByRef obj As Graphics, ByVal dest As Integer)
        ' dest: 0=curves, 1=graph
        Dim cd As Integer = 3
        Dim xscale(3) As Single
        Dim atype As Integer
        Dim xatype As Short, yatype_Renamed As Short
        Dim xlbl As String, ylbl As String, xunit As String, yunit As String
        Dim format As Integer
        Dim XCnt As Integer, YCnt As Integer
        Dim sval As String
        Dim ypixel As Single, xpixel As Single
        Dim yoffset As Single, xoffset As Single
        Dim pntr As Integer
        Dim yarr As Single
        Dim yscale As Single, ypoint As Single
        Dim cnt As Single
        Dim myBrush As SolidBrush
        Dim myPen As Pen, myGrayPen As Pen, myGridPen As Pen, myXPen As Pen
        Dim xarr As Single
        Dim dblX As Single, dblY As Single
        ' The pens are created before the error handler and disposed on every exit path, including
        ' the early format-0 exits.
        myGrayPen = New Pen(System.Drawing.Color.Silver, gridWidth(cd))
        myGridPen = New Pen(System.Drawing.Color.Black, gridWidth(cd))
        On Error Resume Next

        Select Case dest
            Case 0
                xatype = K_FILE_8.Kproc(K_GBL.fs).Pic1_X
                yatype_Renamed = K_FILE_8.Kproc(K_GBL.fs).Pic1_Y
            Case 1
                xatype = K_FILE_8.Kproc(K_GBL.fs).Pic2_X
                yatype_Renamed = K_FILE_8.Kproc(K_GBL.fs).Pic2_Y
        End Select

        ' Label
        ylbl = K_GRAPH.Get_XY_Label(yatype_Renamed, K_FILE_8.Kproc(K_GBL.fs).XParName, K_FILE_8.Kproc(K_GBL.fs).ConcType) ' 12.03.12
        yunit = K_GRAPH.Get_XY_Unit(yatype_Renamed)
        ' Measured Values and Format
        format = K_GRAPH.Get_XY_Format(yatype_Renamed, K_FILE_8.Kproc(K_GBL.fs).XParMax, K_FILE_8.Kproc(K_GBL.fs).ConcType) ' 12.03.12
        ' Format 0 ends the call with nothing drawn; not even the frame is printed.
        If format = 0 Then myGrayPen.Dispose() : myGridPen.Dispose() : Exit Sub
        YCnt = K_GRAPH.Get_Values(yatype_Renamed, False)

        ' X-Axis
        xlbl = K_GRAPH.Get_XY_Label(xatype, K_FILE_8.Kproc(K_GBL.fs).XParName, K_FILE_8.Kproc(K_GBL.fs).ConcType) ' 12.03.12
        xunit = K_GRAPH.Get_XY_Unit(xatype)
        format = K_GRAPH.Get_XY_Format(xatype, K_FILE_8.Kproc(K_GBL.fs).XParMax, K_FILE_8.Kproc(K_GBL.fs).ConcType) ' 12.03.12
        If format = 0 Then myGrayPen.Dispose() : myGridPen.Dispose() : Exit Sub
        XCnt = K_GRAPH.Get_Values(xatype, True)
        K_GRAPH.Sort_Values(XCnt)
        ' scaling
        If xatype = 1 Then
            gXmin(cd) = 0
            gXmax(cd) = K_FILE_8.Kproc(K_GBL.fs).TestCnt
            If gXmax(cd) < 10 Then gXmax(cd) = 10
        ElseIf xatype = 8 Then 'Figure 8-1-4
            gXmax(cd) = 9.21
            gXmin(cd) = -6.9078
        ElseIf (xatype = 11) Then
            gXmax(cd) = 0.0#
            If XCnt > 0 Then
                For pntr = 1 To XCnt
                    If gXmax(cd) < xreala(pntr) Then gXmax(cd) = xreala(pntr)
                Next
            End If
            gXmin(cd) = gXmax(cd)
            If XCnt > 0 Then
                For pntr = 1 To XCnt
                    If xreala(pntr) < gXmin(cd) Then gXmin(cd) = xreala(pntr)
                Next
            End If
            gXmin(cd) = 0.95 * gXmin(cd)
        ElseIf xatype > 0 Then
            gXmax(cd) = 0
            gXmin(cd) = 0
            If XCnt > 0 Then
                For pntr = 1 To XCnt
                    If gXmax(cd) < xreala(pntr) Then gXmax(cd) = xreala(pntr)
                Next
            End If
        End If
        If gXmax(cd) = 0 Then gXmax(cd) = 10
        If xatype <> 1 And xatype <> 8 And xatype <> 11 And xatype <> 12 Then
            gXmax(cd) = K_GRAPH.Get_Scale(gXmax(cd))
        End If
        ' gw equals the absolute frame width ggw, so the scale factor can be computed before the
        ' absolute frame is set.
        gfx(cd) = gw(cd) / (gXmax(cd) - gXmin(cd))
        xscale(cd) = (gXmax(cd) - gXmin(cd)) / 5
        ' Y-Axis
        If yatype_Renamed = 1 Then
            gYmin(cd) = 0
            gYmax(cd) = K_FILE_8.Kproc(K_GBL.fs).TestCnt
        ElseIf yatype_Renamed = 8 Then 'Figure 8-1-4
            gYmax(cd) = 13.816
            gYmin(cd) = -9.21
        ElseIf yatype_Renamed > 0 Then
            gYmax(cd) = 0
            gYmin(cd) = 0
            If YCnt > 0 Then
                For pntr = 1 To YCnt
                    If gYmax(cd) < yreala(pntr) Then gYmax(cd) = yreala(pntr)
                Next
                gYmax(cd) = gYmax(cd) * 1.1F
            End If
        End If
        If gYmax(cd) = 0 Then gYmax(cd) = 10
        If yatype_Renamed <> 8 Then
            gYmax(cd) = K_GRAPH.Get_Scale(gYmax(cd))
        End If
        gfy(cd) = gh(cd) / (gYmax(cd) - gYmin(cd))
        yscale = (gYmax(cd) - gYmin(cd)) / 5

        ypoint = Graph_Rect(cd).Y
        For pntr = 1 To 4
            ypixel = pntr * yscale
            sval = ""
            If yatype_Renamed = 8 Then
                Select Case pntr
                    Case 1
                        sval = "10m"
                        ypixel = -4.605
                    Case 2
                        sval = "1"
                        ypixel = 0
                    Case 3
                        sval = "100"
                        ypixel = 4.605
                    Case Else
                        sval = "10k"
                        ypixel = 9.21
                End Select
            Else
                If yatype_Renamed = 12 Or yatype_Renamed = 11 Then
                    If CInt(ypixel) = ypixel Then
                        sval = ypixel.ToString("#####0", K_TRANS.InfoCi)
                    ElseIf CInt(10 * ypixel) = 10 * ypixel Then
                        sval = ypixel.ToString("###0.0", K_TRANS.InfoCi)
                    Else
                        sval = ypixel.ToString("###0.00", K_TRANS.InfoCi)
                    End If
                Else
                    If CInt(ypixel) = ypixel Then
                        sval = ypixel.ToString("#####0", K_TRANS.InfoCi)
                    ElseIf CInt(10 * ypixel) = 10 * ypixel Then
                        sval = ypixel.ToString("###0.0", K_TRANS.InfoCi)
                    Else
                        sval = ypixel.ToString("###0.00", K_TRANS.InfoCi)
                    End If
                End If
            End If
            ' The absolute frame (the g* values plus the Graph_Rect origin) is set inside the tick
            ' loop, before the first YConvert. Every later XConvert and YConvert depends on it, so
            ' it must stay ahead of any conversion; the same values are recomputed on each pass.
            ggt(cd) = gt(cd) + Graph_Rect(cd).Y
            ggb(cd) = gb(cd) + Graph_Rect(cd).Y
            ggl(cd) = gl(cd) + Graph_Rect(cd).X
            ggr(cd) = gr(cd) + Graph_Rect(cd).X
            ggw(cd) = ggr(cd) - ggl(cd)
            ggh(cd) = ggb(cd) - ggt(cd)

            ypoint = YConvert(ypixel, cd)
            If ypoint > ggt(cd) + gYunit(cd) And ypoint < ggb(cd) - gYunit(cd) Then
                obj.DrawLine(myGrayPen, ggl(cd), ypoint, ggr(cd), ypoint)
                obj.DrawLine(myGridPen, ggr(cd), ypoint, ggr(cd) + gXunit(cd), ypoint)
                ' displace to fit in graph according to length
                If ypoint > ggt(cd) + 4 * gYunit(cd) Then obj.DrawString(sval, K_GBL.priFont8, Brushes.Black, ggr(cd) + 2 * gXunit(cd), ypoint - K_GBL.priYcorrSmall)
            End If
        Next pntr
        ' Ylabel
        obj.DrawString(ylbl, K_GBL.priFont8Bold, Brushes.Black, ggr(cd) + 2 * gXunit(cd), ggt(cd) - K_GBL.priYcorrSmall)
        ' The unit is drawn 2.5 half-heights of the small print font below the axis caption, which
        ' itself starts half a line above the frame top.
        obj.DrawString(yunit, K_GBL.priFont8, Brushes.Black, ggr(cd) + 2 * gXunit(cd), ggt(cd) + 1.5F * K_GBL.priYcorrSmall)
        ' X-axis
        dblX = ggl(cd) + 2 * K_GBL.priSpaceSmall
        If xatype = 11 Or xatype = 12 Then
            For pntr = 1 To XCnt
                dblY = xreala(pntr)
                xpixel = XConvert(dblY, cd)
                If CInt(dblY) = dblY Then
                    sval = dblY.ToString("#####0", K_TRANS.InfoCi)
                ElseIf CInt(10 * dblY) = 10 * dblY Then
                    sval = dblY.ToString("###0.0", K_TRANS.InfoCi)
                Else
                    sval = dblY.ToString("###0.00", K_TRANS.InfoCi)
                End If
                K_GBL.priSizeMeas = obj.MeasureString(sval, K_GBL.priFont8)
                xoffset = xpixel - K_GBL.priSizeMeas.Width / 2
                'Dont draw grey lines that overlay black lines
                If Math.Abs(xpixel - Graph_Rect(cd).X - Graph_Rect(cd).Width) > 2 Then
                    obj.DrawLine(myGrayPen, xpixel, ggt(cd), xpixel, ggb(cd))
                End If
                obj.DrawLine(myGridPen, xpixel, ggb(cd), xpixel, ggb(cd) + gYunit(cd))
                'don't write if values merge into each other
                If (xoffset > dblX) Then
                    obj.DrawString(sval, K_GBL.priFont8, Brushes.Black, xoffset, ggb(cd) + 2 * gYunit(cd))
                    dblX = xoffset + K_GBL.priSizeMeas.Width + K_GBL.priSpaceSmall
                End If
            Next pntr
        ElseIf xatype = 8 Then 'Figure 8-1-4
            For pntr = 1 To 7
                Select Case pntr
                    Case 1 : sval = "10m" : dblY = -4.605
                    Case 2 : sval = "100m" : dblY = -2.303
                    Case 3 : sval = "   1" : dblY = 0
                    Case 4 : sval = " 10" : dblY = 2.303
                    Case 5 : sval = "100" : dblY = 4.605
                    Case 6 : sval = " 1k" : dblY = 6.908
                    Case Else : sval = "10k" : dblY = 9.21
                End Select
                xpixel = XConvert(dblY, cd)
                K_GBL.priSizeMeas = obj.MeasureString(sval, K_GBL.priFont8)
                xoffset = xpixel - K_GBL.priSizeMeas.Width / 2
                'Dont draw grey lines that overlay black lines
                If System.Math.Abs(xpixel - Graph_Rect(cd).X - Graph_Rect(cd).Width) > 2 Then
                    obj.DrawLine(myGrayPen, xpixel, ggt(cd), xpixel, ggb(cd))
                End If
                obj.DrawLine(myGridPen, xpixel, ggb(cd), xpixel, ggb(cd) + gYunit(cd))
                'don't write if values merge into each other
                If (xoffset > dblX) Then
                    obj.DrawString(sval, K_GBL.priFont8, Brushes.Black, xoffset, ggb(cd) + 2 * gYunit(cd))
                    dblX = xoffset + K_GBL.priSizeMeas.Width + K_GBL.priSpaceSmall
                End If
            Next pntr
        Else
            For pntr = 1 To 5
                ' The fifth step equals gXmax, which is the grid line that the right-edge check
                ' leaves out.
                dblY = pntr * xscale(cd)
                Select Case format
                    Case 1 : sval = dblY.ToString("###0", K_TRANS.InfoCi)
                    Case 10 : sval = dblY.ToString("##0.0", K_TRANS.InfoCi)
                    Case 100 : sval = dblY.ToString("#0.0", K_TRANS.InfoCi)
                    Case 1000 : sval = dblY.ToString("#0.00", K_TRANS.InfoCi)
                    Case Else : sval = ""
                End Select
                xpixel = XConvert(dblY, cd)
                K_GBL.priSizeMeas = obj.MeasureString(sval, K_GBL.priFont8)
                xoffset = xpixel - K_GBL.priSizeMeas.Width / 2
                'Dont draw grey lines that overlay black lines
                If Math.Abs(xpixel - Graph_Rect(cd).X - Graph_Rect(cd).Width) > 2 Then
                    obj.DrawLine(myGrayPen, xpixel, ggt(cd), xpixel, ggb(cd))
                End If
                obj.DrawLine(myGridPen, xpixel, ggb(cd), xpixel, ggb(cd) + gYunit(cd))
                'don't write if values merge into each other
                If (xoffset > dblX) Then
                    obj.DrawString(sval, K_GBL.priFont8, Brushes.Black, xoffset, ggb(cd) + 2 * gYunit(cd))
                    dblX = xoffset + K_GBL.priSizeMeas.Width + K_GBL.priSpaceSmall
                End If
            Next pntr
        End If
        ' The axis caption starts at the frame's right edge or after the last tick label,
        ' whichever is further; unlike the screen graph, no unit is appended.
        dblY = ggr(cd)
        If dblY < dblX Then dblY = dblX
        obj.DrawString(xlbl, K_GBL.priFont8Bold, Brushes.Black, dblY, ggb(cd) + 2 * gYunit(cd))

        ' grafic symbols
        If K_FILE_8.Kproc(K_GBL.fs).SCol <> 0 Then
            myBrush = New SolidBrush(System.Drawing.Color.FromArgb(K_FILE_8.Kproc(K_GBL.fs).SCol))
            xoffset = 0.4F * gXunit(cd)
            yoffset = 0.4F * gYunit(cd)
            If XCnt > 0 Then
                For pntr = 1 To XCnt
                    If xreala(pntr) >= 0 And yreala(pntr) >= 0 Then
                        xpixel = XConvert(xreala(pntr), cd)
                        ypixel = YConvert(yreala(pntr), cd)
                        obj.FillRectangle(myBrush, xpixel - xoffset, ypixel - yoffset, 2 * xoffset, 2 * yoffset)
                    End If
                Next pntr
            End If
            myBrush.Dispose()
        End If
        ' calculate mean values
        If XCnt > 1 Then
            ' Same in-place mean step as on screen, with dblY holding the group's x and ypixel the
            ' running y sum.
            dblY = xreala(1)
            ypixel = yreala(1)
            atype = 1
            cnt = 1
            For pntr = 2 To XCnt
                If xreala(pntr) >= 0 And yreala(pntr) >= 0 Then
                    If dblY = xreala(pntr) Then
                        ypixel += yreala(pntr)
                        cnt += 1
                    Else
                        xreala(atype) = dblY
                        yreala(atype) = ypixel / cnt
                        dblY = xreala(pntr)
                        ypixel = yreala(pntr)
                        atype += 1
                        cnt = 1
                    End If
                End If
            Next
            xreala(atype) = dblY
            yreala(atype) = ypixel / cnt
            XCnt = atype
        End If

        If K_FILE_8.Kproc(K_GBL.fs).MCol <> 0 Then
            myPen = New Pen(System.Drawing.Color.FromArgb(K_FILE_8.Kproc(K_GBL.fs).MCol))
            myPen.Width = 2
            xoffset = 0.8F * gXunit(cd)
            yoffset = 0.8F * gYunit(cd)
            If XCnt > 0 Then
                For pntr = 1 To XCnt
                    If xreala(pntr) >= 0 And yreala(pntr) >= 0 Then
                        xpixel = XConvert(xreala(pntr), cd)
                        ypixel = YConvert(yreala(pntr), cd)
                        obj.DrawLine(myPen, xpixel - xoffset, ypixel, xpixel + xoffset, ypixel)
                        obj.DrawLine(myPen, xpixel, ypixel - yoffset, xpixel, ypixel + yoffset)
                    End If
                Next pntr
            End If
            myPen.Dispose()
        End If
        ' interpolation
        If K_FILE_8.Kproc(K_GBL.fs).Interpolation < 2 Then 'Linear
            If K_FILE_8.Kproc(K_GBL.fs).MCol <> 0 Then
                myPen = New Pen(System.Drawing.Color.FromArgb(K_FILE_8.Kproc(K_GBL.fs).MCol))
                myPen.Width = 1.2
                If XCnt > 1 Then
                    For pntr = 1 To XCnt - 1
                        If xreala(pntr) >= 0 And yreala(pntr) >= 0 Then
                            xarr = XConvert(xreala(pntr), cd)
                            xpixel = XConvert(xreala(pntr + 1), cd)
                            yarr = YConvert(yreala(pntr), cd)
                            ypixel = YConvert(yreala(pntr + 1), cd)
                            obj.DrawLine(myPen, xarr, yarr, xpixel, ypixel)
                        End If
                    Next
                End If
                myPen.Dispose()
            End If
        End If
        ' calculated values
        If K_FILE_8.Kproc(K_GBL.fs).XCol <> 0 Then
            ' Key-value marker as on screen, with xarr holding the converted x.
            If (K_FILE_8.Kproc(K_GBL.fs).Ptype = K_GBL.Proc_Dust_PmaxKmax Or K_FILE_8.Kproc(K_GBL.fs).Ptype = K_GBL.Proc_Gas_PmaxKmax Or K_FILE_8.Kproc(K_GBL.fs).Ptype = K_GBL.Proc_Hybrid_PmaxKmax) And XCnt > 0 Then
                If xatype = 12 Then
                    myXPen = New Pen(System.Drawing.Color.FromArgb(K_FILE_8.Kproc(K_GBL.fs).XCol))
                    myXPen.Width = 2
                    xoffset = 0.8F * gXunit(cd)
                    yoffset = 0.8F * gYunit(cd)
                    Select Case yatype_Renamed
                        Case 22
                            yarr = K_FILE_8.Kproc(K_GBL.fs).Pmax
                            xpixel = K_GRAPH.PexX
                        Case 23
                            yarr = K_FILE_8.Kproc(K_GBL.fs).dPdt
                            xpixel = K_GRAPH.dPdtX
                        Case 27
                            yarr = K_FILE_8.Kproc(K_GBL.fs).t1min
                            xpixel = K_GRAPH.t1X
                        Case Else
                            yarr = -1
                    End Select
                    If yarr > 0 Then
                        If xpixel >= 0 And yarr >= 0 Then
                            xarr = XConvert(xpixel, cd)
                            ypixel = YConvert(yarr, cd)
                            ' draw special x (and not +)
                            obj.DrawLine(myXPen, xarr - xoffset, ypixel, xarr + xoffset, ypixel)
                            obj.DrawLine(myXPen, xarr, ypixel - yoffset, xarr, ypixel + yoffset)
                            obj.DrawLine(myXPen, xarr - xoffset, ypixel - yoffset, xarr + xoffset, ypixel + yoffset)
                            obj.DrawLine(myXPen, xarr + xoffset, ypixel - yoffset, xarr - xoffset, ypixel + yoffset)
                        End If
                    End If
                    myXPen.Dispose()
                End If
            End If
        End If
        ' The frame is drawn last so it covers the ends of the grid lines; ggw and ggh here are
        ' the values set in the tick loop.
        myPen = New Pen(System.Drawing.Color.Black, gridWidth(cd))
        obj.DrawRectangle(myPen, ggl(cd), ggt(cd), ggw(cd), ggh(cd))
        myPen.Dispose()
        myGrayPen.Dispose()
        myGridPen.Dispose()
    End Sub

    ''' <summary>
    ''' Maps a list index to the axis type code used throughout the module. Index 0 yields 0, which
    ''' Get_XY_Format treats as not drawable, and indexes outside 0 to 13 yield -1.
    ''' </summary>
    Public Function Get_XY_Type(ByVal CboIndex As Integer) As Short
        Select Case CboIndex
            Case 0 : Get_XY_Type = 0
            Case 1 : Get_XY_Type = 1
            Case 2 : Get_XY_Type = 11
            Case 3 : Get_XY_Type = 12
            Case 4 : Get_XY_Type = 21
            Case 5 : Get_XY_Type = 22
            Case 6 : Get_XY_Type = 23
            Case 7 : Get_XY_Type = 24
            Case 8 : Get_XY_Type = 25
            Case 9 : Get_XY_Type = 26
            Case 10 : Get_XY_Type = 27
            Case 11 : Get_XY_Type = 28
            Case 12 : Get_XY_Type = 8
            Case 13 : Get_XY_Type = 32 ' 19.04.2013 Messsignale
            Case Else : Get_XY_Type = -1
        End Select
    End Function

    ''' <summary>
    ''' Returns the translated axis caption for a type, or "----" for codes not listed (type 28
    ''' among them). Type 11 takes the procedure's own parameter name, trimmed, and type 12 uses a
    ''' different text when ConcType is 1.
    ''' </summary>
    Public Function Get_XY_Label(ByVal Atype As Short, ByVal XParName As String, ByVal ConcType As Short) As String
        Get_XY_Label = "----"
        Select Case Atype
            Case 1 : Get_XY_Label = K_TRANS.xInfo(524) 'Loop
            Case 11 : Get_XY_Label = K_TRANS.xInfo(633) 'XPar
            Case 12 : Get_XY_Label = K_TRANS.xInfo(612) 'Conc
            Case 23 : Get_XY_Label = K_TRANS.xInfo(606) 'Pmax
            Case 21 : Get_XY_Label = K_TRANS.xInfo(641) 'Pex
            Case 22 : Get_XY_Label = K_TRANS.xInfo(644) 'Pm [bar]
            Case 24 : Get_XY_Label = K_TRANS.xInfo(637) 'Pd
            Case 25 : Get_XY_Label = K_TRANS.xInfo(655) 'td
            Case 27 : Get_XY_Label = K_TRANS.xInfo(652) 't1
            Case 31 : Get_XY_Label = K_TRANS.xInfo(656) 'tm
            Case 26 : Get_XY_Label = K_TRANS.xInfo(661) 'tv
            Case 8 : Get_XY_Label = K_TRANS.xInfo(613) & K_TRANS.xInfo(614) 'Ignition Energy [mJ]
            Case 32 : Get_XY_Label = K_TRANS.xInfo(644) 'Pm [bar]
            Case Else : Exit Function
        End Select
        If Atype = 11 Then
            Get_XY_Label = XParName.Trim ' remove spaces
        End If
        If Atype = 12 And ConcType = 1 Then Get_XY_Label = K_TRANS.xInfo(666) 'Dust
    End Function

    ''' <summary>
    ''' Unit text drawn with a caption; types without a unit, such as 1, 8, 11 and 12, give an empty
    ''' string.
    ''' </summary>
    Public Function Get_XY_Unit(ByVal Atype As Short) As String
        Get_XY_Unit = ""
        Select Case Atype
            Case 23 : Get_XY_Unit = K_TRANS.xInfo(603) 'Pmax
            Case 21 : Get_XY_Unit = K_TRANS.xInfo(600) 'Pex
            Case 22 : Get_XY_Unit = K_TRANS.xInfo(600) 'Pm
            Case 24 : Get_XY_Unit = K_TRANS.xInfo(600) 'Pd
            Case 25 : Get_XY_Unit = K_TRANS.xInfo(630) 'td
            Case 27 : Get_XY_Unit = K_TRANS.xInfo(630) 't1
            Case 28 : Get_XY_Unit = K_TRANS.xInfo(630) 't2
            Case 31 : Get_XY_Unit = K_TRANS.xInfo(630) 'tm
            Case 26 : Get_XY_Unit = K_TRANS.xInfo(630) 'tv
            Case 32 : Get_XY_Unit = K_TRANS.xInfo(600) 'Pm
        End Select
    End Function

    ''' <summary>
    ''' Caption for the axis selection list. It uses the same type codes as Get_XY_Label but without
    ''' the XPar name or the ConcType substitution, and type 32 appends a second text.
    ''' </summary>
    Public Function Get_XY_cboLabel(ByVal Atype As Short) As String
        Get_XY_cboLabel = "----"
        Select Case Atype
            Case 1 : Get_XY_cboLabel = K_TRANS.xInfo(524) 'Loop
            Case 11 : Get_XY_cboLabel = K_TRANS.xInfo(667) 'Xpar
            Case 12 : Get_XY_cboLabel = K_TRANS.xInfo(605) 'Conc
            Case 23 : Get_XY_cboLabel = K_TRANS.xInfo(606) 'Pmax
            Case 21 : Get_XY_cboLabel = K_TRANS.xInfo(641) 'Pex
            Case 22 : Get_XY_cboLabel = K_TRANS.xInfo(644) 'Pm [bar]
            Case 24 : Get_XY_cboLabel = K_TRANS.xInfo(637) 'Pd
            Case 25 : Get_XY_cboLabel = K_TRANS.xInfo(655) 'td
            Case 27 : Get_XY_cboLabel = K_TRANS.xInfo(652) 't1
            Case 31 : Get_XY_cboLabel = K_TRANS.xInfo(656) 'tm
            Case 26 : Get_XY_cboLabel = K_TRANS.xInfo(661) 'tv
            Case 8 : Get_XY_cboLabel = K_TRANS.xInfo(613) 'Ignition Energy [mJ]
            Case 32 : Get_XY_cboLabel = K_TRANS.xInfo(644) & K_TRANS.xInfo(624) 'Pm [bar rel]
        End Select
    End Function

    ''' <summary>
    ''' Returns the decimals code for tick labels: 1 for whole numbers, 10 and 100 for one decimal,
    ''' 1000 for two decimals. 0 means the type has no graph and makes the draw routines stop. Type
    ''' 11 drops to 0 when XParMax is 0 and to whole numbers above 100, and type 12 with ConcType 1
    ''' gets one decimal.
    ''' </summary>
    Public Function Get_XY_Format(ByVal Atype As Short, ByVal XParMax As Single, ByVal ConcType As Short) As Integer
        Get_XY_Format = 0
        Select Case Atype
            Case 1 : Get_XY_Format = 1    ' Loop
            Case 11 : Get_XY_Format = 10  ' XParMax
            Case 12 : Get_XY_Format = 1   ' Conc
            Case 23 : Get_XY_Format = 1   ' Pmax
            Case 21 : Get_XY_Format = 100 ' Pex
            Case 22 : Get_XY_Format = 100 ' Pm
            Case 24 : Get_XY_Format = 100 ' Pd
            Case 25 : Get_XY_Format = 1   ' td
            Case 27 : Get_XY_Format = 1   ' t1
            Case 28 : Get_XY_Format = 1   ' t2
            Case 31 : Get_XY_Format = 1   ' tm
            Case 26 : Get_XY_Format = 1   ' tv
            Case 8 : Get_XY_Format = 1    ' Ignition Energy
            Case 32 : Get_XY_Format = 1000 ' Pm
            Case Else : Exit Function
        End Select
        If Atype = 11 Then
            If XParMax = 0 Then Get_XY_Format = 0
            If XParMax > 100 Then Get_XY_Format = 1
        End If
        If Atype = 12 And ConcType = 1 Then Get_XY_Format = 10 ' Dust
    End Function

    ''' <summary>
    ''' Rounds an axis maximum up to the next step of 0.1, 0.25, 0.5, 1.25, 2.5, 5, 12.5, 25, 50 and
    ''' so on up to 50000; each step divided by five gives a round tick spacing. A value equal to a
    ''' step keeps it (50 stays 50, 51 becomes 125). Anything at or below 0.1, negatives included,
    ''' gives 0.1, and anything above 25000 gives 50000.
    ''' </summary>
    Private Function Get_Scale(ByVal Wmax As Single) As Single
        Select Case Wmax
            Case Is > 25000 : Get_Scale = 50000
            Case Is > 12500 : Get_Scale = 25000
            Case Is > 5000 : Get_Scale = 12500
            Case Is > 2500 : Get_Scale = 5000
            Case Is > 1250 : Get_Scale = 2500
            Case Is > 500 : Get_Scale = 1250
            Case Is > 250 : Get_Scale = 500
            Case Is > 125 : Get_Scale = 250
            Case Is > 50 : Get_Scale = 125
            Case Is > 25 : Get_Scale = 50
            Case Is > 12.5 : Get_Scale = 25
            Case Is > 5 : Get_Scale = 12.5
            Case Is > 2.5 : Get_Scale = 5
            Case Is > 1.25 : Get_Scale = 2.5
            Case Is > 0.5 : Get_Scale = 1.25
            Case Is > 0.25 : Get_Scale = 0.5
            Case Is > 0.1F : Get_Scale = 0.25
            Case Else : Get_Scale = 0.1
        End Select
    End Function

    ''' <summary>
    ''' Scans test slots 1 to 100 for tests of procedure K_GBL.fs that are valid and marked for
    ''' calculation, and stores one value per test, in slot order, into xreala or yreala from index
    ''' 1. Returns the count, which is 0 when the procedure has no tests or Atype is not positive.
    ''' </summary>
    Private Function Get_Values(ByVal Atype As Integer, ByVal isX As Boolean) As Integer
        On Error Resume Next
        Dim ix As Integer, CNT As Integer, value As Single
        CNT = 0
        If K_FILE_8.Kproc(K_GBL.fs).TestCnt > 0 And Atype > 0 Then
            For ix = 1 To 100
                If K_FILE_8.Ktests(ix).Proc_No = K_GBL.fs Then
                    If K_FILE_8.Ktests(ix).valid Then
                        If K_FILE_8.Ktests(ix).Calculation Then
                            Select Case Atype
                                ' Type 1 gives the running number of the accepted test: 1, 2, 3
                                ' and so on.
                                Case 1 : value = CNT + 1
                                Case 8
                                    value = K_FILE_8.Ktests(ix).IE
                                    ' Ignition energy is stored as its natural logarithm; values
                                    ' at or below zero are raised to 0.1 first so the logarithm
                                    ' exists.
                                    If value <= 0 Then value = 0.1
                                    value = Math.Log(value)
                                Case 11 : value = K_FILE_8.Ktests(ix).XPar
                                Case 12 : value = K_FILE_8.Ktests(ix).Conc
                                Case 21 : value = K_FILE_8.Ktests(ix).Pex
                                Case 22 : value = K_FILE_8.Ktests(ix).Pm
                                Case 23 : value = K_FILE_8.Ktests(ix).dPdt
                                Case 24 : value = K_FILE_8.Ktests(ix).Pd
                                Case 25 : value = K_FILE_8.Ktests(ix).td
                                Case 26 : value = K_FILE_8.Ktests(ix).tvEff
                                Case 27 : value = K_FILE_8.Ktests(ix).t1
                                Case 28 : value = K_FILE_8.Ktests(ix).t2
                                Case 32 : value = K_FILE_8.Ktests(ix).Pm
                            End Select
                            ' At most 100 values are kept; later matches are dropped and the count
                            ' stops growing.
                            If CNT < 100 Then
                                CNT = CNT + 1
                                If isX Then xreala(CNT) = value Else yreala(CNT) = value
                            End If
                        End If
                    End If
                End If
            Next
        End If
        Get_Values = CNT
    End Function

    ''' <summary>
    ''' Bubble-sorts the first ptr pairs ascending by xreala, swapping yreala alongside, and repeats
    ''' passes until one makes no swap. Equal x values keep their relative order, and with 0 or 1
    ''' pair nothing happens.
    ''' </summary>
    Private Sub Sort_Values(ByVal ptr As Integer)
        ' smallest on top
        On Error Resume Next
        Dim ix As Integer, temp As Single, notsort As Boolean
        If ptr <= 1 Then Exit Sub
        Do
            notsort = True
            For ix = 1 To ptr - 1
                If xreala(ix) > xreala(ix + 1) Then
                    temp = xreala(ix) : xreala(ix) = xreala(ix + 1) : xreala(ix + 1) = temp
                    temp = yreala(ix) : yreala(ix) = yreala(ix + 1) : yreala(ix + 1) = temp
                    notsort = False
                End If
            Next
        Loop Until notsort
    End Sub

    ''' <summary>
    ''' Linear map from data x to drawing x using the slot's left edge, scale and minimum. Example:
    ''' ggl 0, gfx 8.4 and gXmin 0 put x = 25 at 210, and gXmax lands on the right edge.
    ''' </summary>
    Private Function XConvert(ByVal xreal As Single, ByVal cd As Integer) As Single
        XConvert = ggl(cd) + gfx(cd) * (xreal - gXmin(cd))
    End Function

    ''' <summary>
    ''' Drawing y grows downward, so the scaled value is subtracted from the bottom edge: gYmin
    ''' lands on ggb and gYmax on ggt. Example: ggb 356, gfy 28.48 and gYmin 0 put y = 5 at 213.6.
    ''' </summary>
    Private Function YConvert(ByVal yreal As Single, ByVal cd As Integer) As Single
        YConvert = ggb(cd) - gfy(cd) * (yreal - gYmin(cd))
    End Function

End Module
