' Draws figure lines between stars and a coordinate grid onto a flat layout of panels, plus a copy
' of the figures that lie wholly in the type -3 region placed around a given point. The
' constructor reads comma-separated figure patterns from a resource. draw walks each pattern's
' star numbers through myKoses, while drawSekkei and drawSekii generate grid segments from fixed
' coordinate ranges. Every segment goes through DrawLineOnTenkyu, which asks myZahyo (taken from
' koses at construction) for each end's panel number, type and position. When the two ends sit on
' different panels, it splits the segment at the panel edges by rotating one end into the other's
' frame. Colour, width, dash style and visibility come from the property fields and are read at
' each draw call.
Imports System.Drawing.Drawing2D
Imports System.Math

Public Class Seiza
    ''' <summary>
    ''' After the constructor this holds the Split result, one resource line per element; the
    ''' declared bound of 200 does not limit it.
    ''' </summary>
    Private strSeiza(200) As String
    Private intSeizaNum As Integer
    ''' <summary>
    ''' This is the faintness limit: a star whose tokyu is greater than this is left out of every
    ''' figure line. The constructor sets it to 6.
    ''' </summary>
    Private intTokyuMin As Integer
    Private intWidth As Integer
    Private intKisetsuWidth As Integer
    Private intSekkeiSekiiWidth As Integer
    Private kakTokei As New Kaku
    Private kakHokui As New Kaku
    Private bolShow As Boolean
    Private bolKisetsuShow As Boolean
    Private bolSekkeiShow As Boolean
    Private bolSekiiShow As Boolean
    ''' <summary>
    ''' Dash styles are coded as 0 solid, 1 dot and 2 dash; any other value leaves the pen at the
    ''' GDI+ default, solid. Style fields not set in the constructor start at 0.
    ''' </summary>
    Private intStyle As Integer
    Private intKisetsuStyle As Integer
    Private intSekkeiSekiiStyle As Integer
    Private clrColor As New Color
    Private clrKisetsuColor As New Color
    ''' <summary>
    ''' The constructor leaves the grid colour and SekkeiSekiiWidth at their zero values, so both
    ''' are set through their properties before grid drawing.
    ''' </summary>
    Private clrSekkeiSekiiColor As New Color
    ''' <summary>
    ''' This is the star table indexed by star number; each entry supplies tokyu and sekkeiSekii().
    ''' myZahyo is read from it once, in the constructor.
    ''' </summary>
    Private myKoses As Koses
    ''' <summary>
    ''' It maps a coordinate pair to a panel number, type and position through toTenkyugi. It also
    ''' supplies the origin x0 and y0, the panel size planeL and the twoPages flag that every
    ''' geometry helper reads.
    ''' </summary>
    Private myZahyo As TenkyuZahyo

    ''' <summary>
    ''' This is the integer point returned by the rotation helpers; they round with CInt, so rotated
    ''' points snap to whole units.
    ''' </summary>
    Structure stcXy
        Dim x As Integer
        Dim y As Integer
    End Structure

    ''' <summary>
    ''' Reads the pattern resource and keeps koses and its zahyo. It sets a limit of 6, white main
    ''' lines and red Kisetsu lines, width 1 for both, and both shown; the grid flags stay False, so
    ''' the grid starts hidden.
    ''' </summary>
    Public Sub New(ByVal koses As Koses)
        ' In each pattern, field 0 is a type code and the remaining fields are star numbers. For
        ' example, "1,12,40,7" joins star 12 to 40 and 40 to 7.
        strSeiza = My.Resources.CONS_YALE.Split(vbCrLf)
        intSeizaNum = strSeiza.GetUpperBound(0) - 1
        '星図线最后一句是空句，
        myKoses = koses
        myZahyo = koses.zahyo
        intTokyuMin = 6
        kakTokei.deg = 135
        kakHokui.deg = 35
        clrColor = Color.White
        clrKisetsuColor = Color.Red
        intWidth = 1
        intKisetsuWidth = 1
        'Kisetsuにだけdraw()に必要なので。
        bolShow = True
        bolKisetsuShow = True
    End Sub

#Region "Property"
    ''' <summary>
    ''' Replacing koses here does not update myZahyo, which stays the one taken in the constructor.
    ''' </summary>
    Public Property koses() As Koses
        Get
            Return myKoses
        End Get
        Set(ByVal Value As Koses)
            myKoses = Value
        End Set
    End Property

    Public Property color() As Color
        Get
            Return clrColor
        End Get
        Set(ByVal Value As Color)
            clrColor = Value
        End Set
    End Property

    Public Property KisetsuColor() As Color
        Get
            Return clrKisetsuColor
        End Get
        Set(ByVal Value As Color)
            clrKisetsuColor = Value
        End Set
    End Property
    Public Property SekkeiSekiiColor() As Color
        Get
            Return clrSekkeiSekiiColor
        End Get
        Set(ByVal Value As Color)
            clrSekkeiSekiiColor = Value
        End Set
    End Property

    Public Property tokyuMin() As Integer
        Get
            Return intTokyuMin
        End Get
        Set(ByVal Value As Integer)
            intTokyuMin = Value
        End Set
    End Property
    Public Property width() As Integer
        Get
            Return intWidth
        End Get
        Set(ByVal Value As Integer)
            intWidth = Value
        End Set
    End Property
    Public Property KisetsuWidth() As Integer
        Get
            Return intKisetsuWidth
        End Get
        Set(ByVal Value As Integer)
            intKisetsuWidth = Value
        End Set
    End Property
    Public Property SekkeiSekiiWidth() As Integer
        Get
            Return intSekkeiSekiiWidth
        End Get
        Set(ByVal Value As Integer)
            intSekkeiSekiiWidth = Value
        End Set
    End Property
    Public Property style() As Integer
        Get
            Return intStyle
        End Get
        Set(ByVal Value As Integer)
            intStyle = Value
        End Set
    End Property
    Public Property KisetsuStyle() As Integer
        Get
            Return intKisetsuStyle
        End Get
        Set(ByVal Value As Integer)
            intKisetsuStyle = Value
        End Set
    End Property

    Public Property SekkeiSekiiStyle() As Integer
        Get
            Return intSekkeiSekiiStyle
        End Get
        Set(ByVal Value As Integer)
            intSekkeiSekiiStyle = Value
        End Set
    End Property

    Public Property KisetsuShow() As Boolean
        Get
            Return bolKisetsuShow
        End Get
        Set(ByVal Value As Boolean)
            bolKisetsuShow = Value
        End Set
    End Property
    Public Property show() As Boolean
        Get
            Return bolShow
        End Get
        Set(ByVal Value As Boolean)
            bolShow = Value
        End Set
    End Property
    Public Property SekiiShow() As Boolean
        Get
            Return bolSekiiShow
        End Get
        Set(ByVal Value As Boolean)
            bolSekiiShow = Value
        End Set
    End Property
    Public Property SekkeiShow() As Boolean
        Get
            Return bolSekkeiShow
        End Get
        Set(ByVal Value As Boolean)
            bolSekkeiShow = Value
        End Set
    End Property
#End Region

#Region "Method.public"
    ''' <summary>
    ''' Draws each type 1 pattern with the main pen and each type 3 pattern with the Kisetsu pen,
    ''' each as a polyline over its star numbers; other type codes are ignored. Both pens are built
    ''' fresh for each call and disposed at the end. Zoom is applied inside DrawLineOnTenkyu.
    ''' </summary>
    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim i As Integer
        Dim j As Integer
        Dim lngStarNum As Integer
        Dim lngPreviousStarNum As Integer
        Dim lp1 As TenmonLib.stcSekkeiSekiiZahyo
        Dim lp2 As TenmonLib.stcSekkeiSekiiZahyo
        Dim p1 As New Pen(clrKisetsuColor)
        Dim p2 As Pen
        Dim pen As Pen

        p1.Width = intKisetsuWidth
        p2 = New Pen(clrColor)
        p2.Width = intWidth

        ' Maps the style code onto the pen; any value other than 0, 1 or 2 leaves the pen solid.
        Select Case intStyle
            Case 0
                p2.DashStyle = DashStyle.Solid
            Case 1
                p2.DashStyle = DashStyle.Dot
            Case 2
                p2.DashStyle = DashStyle.Dash
        End Select

        Select Case intKisetsuStyle
            Case 0
                p1.DashStyle = DashStyle.Solid
            Case 1
                p1.DashStyle = DashStyle.Dot
            Case 2
                p1.DashStyle = DashStyle.Dash
        End Select

        ' The loop starts at 1, so element 0 of the resource is never drawn.
        For i = 1 To intSeizaNum
            ' Both counters reset for each pattern, so a chain never joins the last star of one
            ' pattern to the first star of the next.
            lngStarNum = 0
            lngPreviousStarNum = 0
            Dim strPattern() As String = strSeiza(i).Split(",")
            ' The test below groups as (bolShow And type 1) Or (bolKisetsuShow And type 3),
            ' because And binds tighter than Or. The text in field 0 is converted to a number for
            ' the comparison.
            pen = p2
            '読込前のクリア
            If bolShow And strPattern(0) = 1 Or _
                bolKisetsuShow And strPattern(0) = 3 Then

                If strPattern(0) = 1 Then
                    pen = p2
                ElseIf strPattern(0) = 3 Then
                    pen = p1
                End If

                ' A zero star number, whether from a star over the limit or a field that Val reads
                ' as 0, breaks the chain, because a segment is drawn only when this star and the
                ' previous one are both non-zero. Example: for "1,10,20,30" with star 20 over the
                ' limit, 20 becomes 0, both of its segments are dropped, and nothing is drawn.
                For j = 1 To strPattern.GetUpperBound(0)
                    lngStarNum = Val(strPattern(j))
                    If myKoses(lngStarNum).tokyu > intTokyuMin Then
                        lngStarNum = 0
                    End If
                    If lngStarNum <> 0 And lngPreviousStarNum <> 0 Then
                        ' The current star becomes the first end and the previous star the second;
                        ' DrawLineOnTenkyu reorders the ends by panel anyway.
                        lp1 = myKoses(lngStarNum).sekkeiSekii()
                        lp2 = myKoses(lngPreviousStarNum).sekkeiSekii()
                        DrawLineOnTenkyu(lp1, lp2, pen, g, zoom)
                    End If
                    lngPreviousStarNum = lngStarNum
                Next
            End If
        Next
        p1.Dispose()
        p2.Dispose()
    End Sub

    ''' <summary>
    ''' When SekkeiShow is set, draws one line for each first-coordinate value from 0 to 23. Each
    ''' line is built from 5-unit steps of the second coordinate, from 0 up to 80 and from 0 down to
    ''' -80, and every step goes through DrawLineOnTenkyu so it is split at panel edges. The pen is
    ''' created even when nothing is drawn and is always disposed.
    ''' </summary>
    Public Sub drawSekkei(ByVal g As Graphics, ByVal zoom As Double)
        Dim i As Integer
        Dim j As Integer
        Dim myKisyo As Integer
        Dim lp1, lp2 As TenmonLib.stcSekkeiSekiiZahyo
        Dim p1 As New System.Drawing.Pen(SekkeiSekiiColor)

        If SekkeiShow = True Then

            p1.Width = SekkeiSekiiWidth
            For i = 0 To 23
                ' Values 0, 6, 12 and 18 are drawn solid whatever SekkeiSekiiStyle says, so they
                ' stand out from the styled lines between them.
                If i = 0 Or i = 6 Or i = 12 Or i = 18 Then
                    p1.DashStyle = DashStyle.Solid
                Else
                    Select Case SekkeiSekiiStyle
                        Case 0
                            p1.DashStyle = DashStyle.Solid
                        Case 1
                            p1.DashStyle = DashStyle.Dot
                        Case 2
                            p1.DashStyle = DashStyle.Dash
                    End Select
                End If
                myKisyo = 5
                ' j runs 0, 5, ..., 75, so the last upward segment ends at 80 and the last
                ' downward one at -80. Each 5-unit step is one straight piece on the layout.
                For j = 0 To 80 - myKisyo Step myKisyo
                    lp1.setValue(i, j)
                    lp2.setValue(i, j + myKisyo)
                    DrawLineOnTenkyu(lp1, lp2, p1, g, zoom)
                    lp1.setValue(i, -j)
                    lp2.setValue(i, -j - myKisyo)
                    DrawLineOnTenkyu(lp1, lp2, p1, g, zoom)
                Next
            Next
        End If
        p1.Dispose()
    End Sub

    ''' <summary>
    ''' When SekiiShow is set, draws lines of constant second coordinate at 0, ±10, ..., ±80. Each
    ''' line is made of 0.5-unit steps of the first coordinate starting at 0. At 0, the positive and
    ''' negative passes trace the same line twice.
    ''' </summary>
    Public Sub drawSekii(ByVal g As Graphics, ByVal zoom As Double)
        Dim i As Integer
        Dim j As Single
        Dim myKisyo As Single
        Dim lp1, lp2 As TenmonLib.stcSekkeiSekiiZahyo

        If SekiiShow = True Then
            Dim p1 As New System.Drawing.Pen(SekkeiSekiiColor)

            p1.Width = SekkeiSekiiWidth

            For i = 0 To 80 Step 10

                ' Multiples of 20 (0, 20, 40, 60, 80) stay solid; the 10, 30, 50 and 70 lines use
                ' SekkeiSekiiStyle.
                If i Mod 20 = 0 Then
                    p1.DashStyle = DashStyle.Solid
                Else
                    Select Case SekkeiSekiiStyle
                        Case 0
                            p1.DashStyle = DashStyle.Solid
                        Case 1
                            p1.DashStyle = DashStyle.Dot
                        Case 2
                            p1.DashStyle = DashStyle.Dash
                    End Select
                End If

                myKisyo = 0.5
                ' The Single loop includes j = 24, so the final segment runs from 24 to 24.5.
                For j = 0 To 24 Step myKisyo
                    lp1.setValue(j, i)
                    lp2.setValue(j + myKisyo, i)
                    DrawLineOnTenkyu(lp1, lp2, p1, g, zoom)
                    lp1.setValue(j, -i)
                    lp2.setValue(j + myKisyo, -i)
                    DrawLineOnTenkyu(lp1, lp2, p1, g, zoom)
                Next
            Next
            p1.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Draws the segment between two coordinates on the panel layout as one, two or three straight
    ''' pieces. Each end is mapped by myZahyo.toTenkyugi. Where the ends lie on different panels,
    ''' one end is rotated about the shared corner or cap centre so that both lie in one flat frame.
    ''' The crossing with the panel edge is then found by interpolation and rotated back to give the
    ''' matching point on the other panel. All positions stay in unzoomed layout units until the
    ''' final scaling.
    ''' </summary>
    Private Sub DrawLineOnTenkyu(ByVal lp1 As TenmonLib.stcSekkeiSekiiZahyo, ByVal lp2 As TenmonLib.stcSekkeiSekiiZahyo, _
        ByVal p As Pen, ByVal g As Graphics, ByVal zoom As Double)

        '１ページ版と2ページ版の区別用
        Dim bolTwoPages As Boolean = myZahyo.twoPages

        Dim x1 As Single
        Dim y1 As Single
        Dim x2 As Single
        Dim y2 As Single
        Dim plane_3_x As Single
        Dim plane_3_y As Single
        Dim px1 As Single
        Dim py1 As Single
        Dim px2 As Single
        Dim py2 As Single
        Dim x00 As Single
        Dim y00 As Single
        'planeRotate後の中間座標
        Dim plane_2_x As Single
        Dim plane_2_y As Single
        Dim x3_1 As Single
        Dim y3_1 As Single
        Dim x3_2 As Single
        Dim y3_2 As Single

        Dim x0 As Single = myZahyo.x0
        Dim y0 As Single = myZahyo.y0
        Dim planel As Single = myZahyo.planeL

        Dim centerX As Single
        Dim centerY As Single
        Dim centerX1 As Single
        Dim centerY1 As Single
        Dim centerX2 As Single
        Dim centerY2 As Single
        Dim pnum1 As Single
        Dim pnum2 As Single
        Dim ptype1 As Single
        Dim ptype2 As Single
        Dim ret As Integer
        Dim all_planel As Single
        Dim half_planel As Single
        Dim theta As Double
        Dim theta2 As Double

        '２ページ版の区別用定数
        If bolTwoPages Then
            ' Panels are planel wide in a row of 8. In two-page mode, panels 4 to 7 are pushed
            ' right by a half-panel gap, so all_planel, the row width used for wrap-around,
            ' becomes 8.5 panels. Example: planel 100 gives a width of 850 and a gap of 50, or 800
            ' and no gap in one-page mode.
            half_planel = planel / 2
            all_planel = planel * 8.5
        Else
            half_planel = 0
            all_planel = planel * 8
        End If

        ' Orders the ends by panel number so that later cases can assume pnum1 <= pnum2.
        pnum1 = myZahyo.toTenkyugi(lp1).pNum
        pnum2 = myZahyo.toTenkyugi(lp2).pNum
        'numが小さい星をlp1にする
        If pnum2 < pnum1 Then
            Dim temp_pt As TenmonLib.stcSekkeiSekiiZahyo = lp1
            lp1 = lp2
            lp2 = temp_pt
        End If

        '必要な部分を抜き出す
        ptype1 = myZahyo.toTenkyugi(lp1).ptype
        ptype2 = myZahyo.toTenkyugi(lp2).ptype

        ' A ±3 end becomes lp1 even if this undoes the panel ordering, because the ±3 cases below
        ' rotate lp1 about the cap centre.
        If ptype2 = -3 Or ptype2 = 3 Then
            Dim temp_pt As TenmonLib.stcSekkeiSekiiZahyo = lp1
            lp1 = lp2
            lp2 = temp_pt
        End If

        ' Every value is reread after the swaps so that pnum, ptype and position match the current
        ' lp1 and lp2.
        pnum1 = myZahyo.toTenkyugi(lp1).pNum
        pnum2 = myZahyo.toTenkyugi(lp2).pNum
        ptype1 = myZahyo.toTenkyugi(lp1).ptype
        ptype2 = myZahyo.toTenkyugi(lp2).ptype
        x1 = myZahyo.toTenkyugi(lp1).pX
        y1 = myZahyo.toTenkyugi(lp1).pY
        x2 = myZahyo.toTenkyugi(lp2).pX
        y2 = myZahyo.toTenkyugi(lp2).pY

        ' A panel-0 end paired with panel 6 or 7 is treated as virtual panel 8, one row width to
        ' the right, so the pair counts as neighbours. Example (one-page, planel 100): the panel 7
        ' end at x 760 becomes lp1, and the panel 0 end at x 20 becomes x2 = 820 on panel 8.
        If pnum1 = 0 And pnum2 > 5 Then
            Dim temp_pt As TenmonLib.stcSekkeiSekiiZahyo = lp1
            lp1 = lp2
            lp2 = temp_pt
            pnum1 = myZahyo.toTenkyugi(lp1).pNum
            pnum2 = 8
            ptype1 = myZahyo.toTenkyugi(lp1).ptype
            ptype2 = myZahyo.toTenkyugi(lp2).ptype
            x1 = myZahyo.toTenkyugi(lp1).pX
            y1 = myZahyo.toTenkyugi(lp1).pY
            x2 = myZahyo.toTenkyugi(lp2).pX + all_planel
            y2 = myZahyo.toTenkyugi(lp2).pY
        End If
        ' ret selects the drawing. 0 draws one straight line. 1 draws from lp1 to (plane_2_x,
        ' plane_2_y) and from (x00, y00) to lp2. 2 adds a middle piece from (x3_1, y3_1) to (x3_2,
        ' y3_2).
        If pnum1 = pnum2 Then
            ret = 0
        ElseIf ptype1 = 0 And ptype2 = 0 And pnum2 <> 8 And pnum2 <> 4 Then
            ret = 0
        '0-0
        ElseIf ptype1 = 0 And ptype2 = 0 And pnum2 = 8 Then
            ' Splits the line at the seam x0 + all_planel. Example (x0 0, planel 100): from (760,
            ' 50) to virtual (820, 70), the crossing is at x 800, y 50 + 20 * 40 / 60 ≈ 63.3. The
            ' wrap correction then moves the second piece to run from (0, 63.3) to (20, 70).
            ret = 1
            plane_2_x = x0 + all_planel
            plane_2_y = GetTochuY(CInt(plane_2_x), CInt(x1), CInt(y1), CInt(x2), CInt(y2))
            x00 = plane_2_x
            y00 = plane_2_y
        ElseIf ptype1 = 0 And ptype2 = 0 And pnum2 = 4 Then
            ' Closes the two-page gap by moving lp2 left half a panel and finds the crossing with
            ' the right edge of panel pnum1 on that joined line. The second piece then starts half
            ' a panel further right, beyond the gap. In one-page mode half_planel is 0 and this is
            ' a plain split.
            ret = 1
            px2 = x2 - half_planel
            py2 = y2
            plane_2_x = GetPlaneRightX(CInt(pnum1))
            plane_2_y = GetTochuY(CInt(plane_2_x), CInt(x1), CInt(y1), CInt(px2), CInt(py2))
            x00 = plane_2_x + half_planel
            y00 = plane_2_y
        '1-2,-1-2
        ElseIf ptype1 = 1 And ptype2 = 2 Or _
                ptype1 = -1 And ptype2 = -2 Then
            ' Rotates lp2 by PI/6 about the corner formed by panel pnum1's right edge and the
            ' near-Y line of lp1's type, laying lp2's part flat against lp1's part. The line to
            ' that image crosses the shared edge x = centerX. Rotating the crossing back by -theta
            ' gives the start of the piece on lp2's side. The sign of theta follows the sign of
            ' the type.
            ret = 1
            centerX = GetPlaneRightX(CInt(pnum1))
            centerY = GetPlaneNearY(CInt(ptype1))
            If ptype1 = 1 Then
                theta = PI / 6
            Else
                theta = -PI / 6
            End If
            plane_3_x = RotateXy(theta, x2, y2, centerX, centerY).x
            plane_3_y = RotateXy(theta, x2, y2, centerX, centerY).y
            plane_2_x = centerX
            plane_2_y = GetTochuY(CInt(plane_2_x), CInt(x1), CInt(y1), CInt(plane_3_x), CInt(plane_3_y))
            x00 = RotateXy((-theta), plane_2_x, plane_2_y, centerX, centerY).x
            y00 = RotateXy((-theta), plane_2_x, plane_2_y, centerX, centerY).y
        '2-1,2-0,-2-1,-2-0
        ElseIf ptype1 = 2 And (ptype2 = 1 Or _
                ptype2 = 0 And pnum2 = pnum1 + 1) Or _
                ptype1 = -2 And (ptype2 = -1 Or _
                ptype2 = 0 And pnum2 = pnum1 + 1) Then
            ' This mirrors the 1-2 case. lp1 is rotated by -theta into lp2's frame, and shifted
            ' half a panel when lp2 is on panel 4. The crossing is taken on panel pnum2's left
            ' edge, theta rotates it back for lp1's side, and the gap shift is then removed.
            ret = 1
            centerX = GetPlaneRightX(CInt(pnum1))
            centerY = GetPlaneNearY(CInt(ptype1))
            If ptype1 = 2 Then
                theta = PI / 6
            Else
                theta = -PI / 6
            End If
            plane_3_x = RotateXy((-theta), x1, y1, centerX, centerY).x
            plane_3_y = RotateXy((-theta), x1, y1, centerX, centerY).y
            If pnum2 = 4 Then
                plane_3_x += half_planel
            End If
            x00 = GetPlaneLeftX(CInt(pnum2))
            y00 = GetTochuY(CInt(x00), CInt(x2), CInt(y2), CInt(plane_3_x), CInt(plane_3_y))
            centerX = GetPlaneLeftX(CInt(pnum2))
            plane_2_x = RotateXy(theta, x00, y00, centerX, centerY).x
            plane_2_y = RotateXy(theta, x00, y00, centerX, centerY).y
            If pnum2 = 4 Then
                plane_2_x -= half_planel
            End If
            If ptype1 = 2 And y00 < centerY Or _
                    ptype1 = -2 And y00 > centerY Then
                ' A crossing on the band side of the corner is not on the shared edge, so the
                ' segment is drawn straight, split only at the seam or the two-page gap as in the
                ' 0-0 cases.
                ret = 0
                If pnum2 = 8 Or pnum2 = 4 Then
                    ret = 1
                    px2 = x2
                    If pnum2 = 4 Then px2 -= half_planel
                    plane_2_x = GetPlaneRightX(CInt(pnum1))
                    plane_2_y = GetTochuY(CInt(plane_2_x), CInt(x1), CInt(y1), CInt(px2), CInt(y2))
                    x00 = plane_2_x
                    If pnum2 = 4 Then x00 += half_planel
                    y00 = plane_2_y
                End If
            End If
        '3-x,-3-x
        ElseIf (ptype1 = -3 Or _
                ptype1 = 3) And _
                (pnum2 = 4 Or pnum2 = 6 Or _
                pnum2 = 0) Then
            ' lp1 is on a ±3 part. It is rotated about the cap centre (panel 2's centre, at y0 ± 2
            ' planel) by a quarter turn for every two panels between pnum1 and pnum2.
            ' GetPlaneDistanceX then shifts it to lie over panel pnum2. The crossing with the
            ' cap's near-Y line gives (x00, y00); rotating that back about panel pnum2's centre
            ' and removing the shift gives the end of the cap-side piece. Only pnum2 is tested
            ' here, not ptype2.
            ret = 1
            centerX = GetPlaneCenterX(2)
            centerY = GetPlaneCenterY(CInt(ptype1))
            centerX1 = GetPlaneCenterX(CInt(pnum2))
            centerY1 = centerY
            If ptype1 = 3 Then
                ' Example: pnum1 2 and pnum2 6 give -PI / 2 * 4 / 2 = -PI, a half turn; pnum2 0
                ' gives +PI/2 for type 3.
                theta = -PI / 2 * (pnum2 - pnum1) / 2
            Else
                theta = PI / 2 * (pnum2 - pnum1) / 2
            End If
            plane_3_x = RotateXy(theta, x1, y1, centerX, centerY).x + GetPlaneDistanceX(CInt(pnum1), CInt(pnum2))
            plane_3_y = RotateXy(theta, x1, y1, centerX, centerY).y
            y00 = GetPlaneNearY(CInt(ptype1))
            x00 = GetTochuX(y00, x2, y2, plane_3_x, plane_3_y)
            plane_2_x = RotateXy((-theta), x00, y00, centerX1, centerY1).x - GetPlaneDistanceX(CInt(pnum1), CInt(pnum2))
            plane_2_y = RotateXy((-theta), x00, y00, centerX1, centerY1).y
        '1-1,-1-1
        ElseIf (ptype1 = 1 And ptype2 = 1 Or _
                ptype1 = -1 And ptype2 = -1) And _
                pnum2 - pnum1 = 2 Then
            ' The ends are on same-sign type 1 parts two panels apart, so the segment folds twice
            ' and is drawn in three pieces. Rotate2LeftOxy folds lp2 into lp1's frame to find the
            ' crossing on pnum1's right edge, which is rotated back into (x3_1, y3_1).
            ' Rotate2RightOxy folds lp1 into lp2's frame for the crossing on pnum2's left edge,
            ' giving (x3_2, y3_2). The half_planel shifts bridge the two-page gap when pnum2 is 4.
            ret = 2
            centerX1 = GetPlaneLeftX(CInt(pnum2))
            centerY1 = GetPlaneNearY(CInt(ptype2))
            centerX = GetPlaneRightX(CInt(pnum1))
            centerY = GetPlaneNearY(CInt(ptype1))
            If ptype1 = 1 Then
                theta = PI / 6
            Else
                theta = -PI / 6
            End If
            '第1，2象限目線
            px2 = x2
            py2 = y2
            If pnum2 = 4 Then
                px2 -= half_planel
            End If
            plane_3_x = Rotate2LeftOxy(theta, px2, py2, centerX, centerY).x
            plane_3_y = Rotate2LeftOxy(theta, px2, py2, centerX, centerY).y
            plane_2_x = centerX
            plane_2_y = GetTochuY(CInt(plane_2_x), CInt(x1), CInt(y1), CInt(plane_3_x), CInt(plane_3_y))
            x3_1 = RotateXy((-theta), plane_2_x, plane_2_y, centerX, centerY).x
            y3_1 = RotateXy((-theta), plane_2_x, plane_2_y, centerX, centerY).y
            '第3，4象限目線
            px1 = x1
            py1 = y1
            If pnum2 = 4 Then
                px1 += half_planel
            End If
            plane_3_x = Rotate2RightOxy((-theta), px1, py1, centerX1, centerY1).x
            plane_3_y = Rotate2RightOxy((-theta), px1, py1, centerX1, centerY1).y
            x00 = centerX1
            y00 = GetTochuY(CInt(x00), CInt(x2), CInt(y2), CInt(plane_3_x), CInt(plane_3_y))
            x3_2 = RotateXy(theta, x00, y00, centerX1, centerY1).x
            y3_2 = RotateXy(theta, x00, y00, centerX1, centerY1).y
            If pnum2 = 4 Then
                x3_2 -= half_planel
            End If
        '1-0,-1-0
        ElseIf (ptype1 = -1 Or _
                ptype1 = 1) And _
                ptype2 = 0 And pnum2 - pnum1 = 1 Then
            ' Type 1 to the next band panel: the straight line's crossing with pnum1's right edge
            ' decides the case. If the crossing lies beyond the corner on the type 1 side (larger
            ' y for 1, smaller for -1), the line folds as in the 1-2 case. Otherwise the shared
            ' edge is on the band and the line stays straight.
            centerX = GetPlaneRightX(CInt(pnum1))
            centerY = GetPlaneNearY(CInt(ptype1))
            plane_2_x = centerX
            plane_2_y = GetTochuY(CInt(plane_2_x), CInt(x1), CInt(y1), CInt(x2), CInt(y2))
            If ptype1 = -1 And plane_2_y < centerY Or _
                    ptype1 = 1 And plane_2_y > centerY Then
                ret = 1
                If ptype1 = 1 Then
                    theta = PI / 6
                Else
                    theta = -PI / 6
                End If
                plane_3_x = RotateXy((theta), x2, y2, centerX, centerY).x
                plane_3_y = RotateXy((theta), x2, y2, centerX, centerY).y
                plane_2_x = centerX
                plane_2_y = GetTochuY(CInt(plane_2_x), CInt(x1), CInt(y1), CInt(plane_3_x), CInt(plane_3_y))
                x00 = RotateXy((-theta), plane_2_x, plane_2_y, centerX, centerY).x
                y00 = RotateXy((-theta), plane_2_x, plane_2_y, centerX, centerY).y
            Else
                ret = 0
            End If
        '0-1,0--1
        ElseIf ptype1 = 0 And _
                (ptype2 = -1 Or ptype2 = 1) _
                And pnum2 - pnum1 = 1 Then
            ' This mirrors the 1-0 case, with the crossing tested on pnum2's left edge. When no
            ' fold is needed, the two-page gap at 4 and the wrap seam at 8 still split the line as
            ' in the 0-0 cases.
            centerX = GetPlaneLeftX(CInt(pnum2))
            centerY = GetPlaneNearY(CInt(ptype2))
            plane_2_x = centerX
            plane_2_y = GetTochuY(CInt(plane_2_x), CInt(x1), CInt(y1), CInt(x2), CInt(y2))
            If ptype2 = -1 And plane_2_y < centerY Or _
                    ptype2 = 1 And plane_2_y > centerY Then
                ret = 1
                If ptype2 = -1 Then
                    theta = PI / 6
                Else
                    theta = -PI / 6
                End If
                px1 = x1
                py1 = y1
                If pnum2 = 4 Then
                    px1 += half_planel
                End If
                plane_3_x = RotateXy((theta), px1, py1, centerX, centerY).x
                plane_3_y = RotateXy((theta), px1, py1, centerX, centerY).y
                x00 = centerX
                y00 = GetTochuY(CInt(x00), CInt(x2), CInt(y2), CInt(plane_3_x), CInt(plane_3_y))
                plane_2_x = RotateXy((-theta), x00, y00, centerX, centerY).x
                plane_2_y = RotateXy((-theta), x00, y00, centerX, centerY).y
                If pnum2 = 4 Then
                    plane_2_x -= half_planel
                End If
            ElseIf pnum2 = 4 Then
                ret = 1
                px2 = x2 - half_planel
                py2 = y2
                plane_2_x = GetPlaneRightX(CInt(pnum1))
                plane_2_y = GetTochuY(CInt(plane_2_x), CInt(x1), CInt(y1), CInt(px2), CInt(py2))
                x00 = plane_2_x + half_planel
                y00 = plane_2_y
            ElseIf pnum2 = 8 Then
                ret = 1
                plane_2_x = x0 + all_planel
                plane_2_y = GetTochuY(CInt(plane_2_x), CInt(x1), CInt(y1), CInt(x2), CInt(y2))
                x00 = plane_2_x
                y00 = plane_2_y
            Else
                ret = 0
            End If
        '3-2,-3-2
        ElseIf ptype1 = 3 _
                And ptype2 = 2 _
                Or ptype1 = -3 _
                And ptype2 = -2 Then
            ' lp1 is turned about the cap centre to lie over panel pnum2 - 1, and lp2 is turned by
            ' theta2 about the corner at that panel's right edge. The line between the two images
            ' gives the crossing with that corner edge (x3_2, y3_2) and with the cap's near-Y line
            ' (x3_1, y3_1). Each crossing is rotated back to give x00, y00 on lp2's side and
            ' plane_2 on the cap side. The middle piece is drawn between the unrotated crossings.
            ret = 2
            centerX = GetPlaneCenterX(CInt(pnum1))
            centerY = GetPlaneCenterY(CInt(ptype1))
            centerX1 = GetPlaneCenterX(CInt(pnum2 - 1))
            centerY1 = centerY
            centerX2 = GetPlaneRightX(CInt(pnum2 - 1))
            centerY2 = GetPlaneNearY(CInt(ptype2))
            If ptype1 = 3 Then
                theta = -PI / 2 * (pnum2 - 1 - pnum1) / 2
                theta2 = PI / 6
            Else
                theta = PI / 2 * (pnum2 - 1 - pnum1) / 2
                theta2 = -PI / 6
            End If
            plane_3_x = RotateXy((theta), x1, y1, centerX, centerY).x + GetPlaneDistanceX(CInt(pnum1), CInt(pnum2 - 1))
            plane_3_y = RotateXy((theta), x1, y1, centerX, centerY).y
            px2 = RotateXy((theta2), x2, y2, centerX2, centerY2).x
            py2 = RotateXy((theta2), x2, y2, centerX2, centerY2).y
            x3_2 = centerX2
            y3_2 = GetTochuY(CInt(x3_2), CInt(plane_3_x), CInt(plane_3_y), CInt(px2), CInt(py2))
            y3_1 = GetPlaneNearY(CInt(ptype1))
            x3_1 = GetTochuX(y3_1, px2, py2, plane_3_x, plane_3_y)
            x00 = RotateXy((-theta2), x3_2, y3_2, centerX2, centerY2).x
            y00 = RotateXy((-theta2), x3_2, y3_2, centerX2, centerY2).y
            plane_2_x = RotateXy((-theta), x3_1, y3_1, centerX1, centerY1).x - GetPlaneDistanceX(CInt(pnum1), CInt(pnum2 - 1))
            plane_2_y = RotateXy((-theta), x3_1, y3_1, centerX1, centerY1).y
            '逆行星は交界アリ
            If ptype1 = 3 And y3_2 > GetPlaneNearY(CInt(ptype1)) Or _
                    ptype1 = -3 And y3_2 < GetPlaneNearY(CInt(ptype1)) Then
                ' When the edge crossing falls on the cap side of the cap's near-Y line, the fold
                ' is redone through panel pnum2 + 1 and its left-edge corner, with theta2 turned
                ' the other way.
                centerX1 = GetPlaneCenterX(CInt(pnum2 + 1))
                centerY1 = centerY
                centerX2 = GetPlaneLeftX(CInt(pnum2 + 1))
                centerY2 = GetPlaneNearY(CInt(ptype2))
                If ptype1 = 3 Then
                    theta = -PI / 2 * (pnum2 + 1 - pnum1) / 2
                    theta2 = -PI / 6
                Else
                    theta = PI / 2 * (pnum2 + 1 - pnum1) / 2
                    theta2 = PI / 6
                End If
                plane_3_x = RotateXy((theta), x1, y1, centerX, centerY).x + GetPlaneDistanceX(CInt(pnum1), CInt(pnum2 + 1))
                plane_3_y = RotateXy((theta), x1, y1, centerX, centerY).y
                px2 = RotateXy((theta2), x2, y2, centerX2, centerY2).x
                py2 = RotateXy((theta2), x2, y2, centerX2, centerY2).y
                x3_2 = centerX2
                y3_2 = GetTochuY(CInt(x3_2), CInt(plane_3_x), CInt(plane_3_y), CInt(px2), CInt(py2))
                y3_1 = GetPlaneNearY(CInt(ptype1))
                x3_1 = GetTochuX(y3_1, px2, py2, plane_3_x, plane_3_y)
                x00 = RotateXy((-theta2), x3_2, y3_2, centerX2, centerY2).x
                y00 = RotateXy((-theta2), x3_2, y3_2, centerX2, centerY2).y
                plane_2_x = RotateXy((-theta), x3_1, y3_1, centerX1, centerY1).x - GetPlaneDistanceX(CInt(pnum1), CInt(pnum2 + 1))
                plane_2_y = RotateXy((-theta), x3_1, y3_1, centerX1, centerY1).y
            End If
        Else
            ret = 0
        End If
        '座標の修正
        If pnum2 = 8 Then
            ' Undoes the virtual panel 8 shift for the points on lp2's side; plane_2 stays because
            ' it belongs to lp1's side.
            x2 -= all_planel
            x00 -= all_planel
            x3_1 -= all_planel
            x3_2 -= all_planel
        End If
        ' Zoom is applied only after all the geometry, so the edge and corner helpers work in
        ' unzoomed units.
        x1 *= zoom
        y1 *= zoom
        x2 *= zoom
        y2 *= zoom
        x00 *= zoom
        y00 *= zoom
        plane_2_x *= zoom
        plane_2_y *= zoom
        x3_1 *= zoom
        y3_1 *= zoom
        x3_2 *= zoom
        y3_2 *= zoom
        If ret = 0 Then
            g.DrawLine(p, x1, y1, x2, y2)
        ElseIf ret = 1 Then
            g.DrawLine(p, x1, y1, plane_2_x, plane_2_y)
            g.DrawLine(p, x00, y00, x2, y2)
        ElseIf ret = 2 Then
            g.DrawLine(p, x1, y1, plane_2_x, plane_2_y)
            g.DrawLine(p, x00, y00, x2, y2)
            g.DrawLine(p, x3_1, y3_1, x3_2, y3_2)
        End If
    End Sub

    ''' <summary>
    ''' Draws the type 1 patterns in black, using the main width and style and the same star
    ''' chaining as draw. Only segments whose ends are both on type -3 parts are drawn, moved so
    ''' that the -3 cap is centred on (px, py). Kisetsu patterns are not read here.
    ''' </summary>
    Public Sub drawAroundPolaris(ByVal px As Single, ByVal py As Single, _
        ByVal g As Graphics, ByVal zoom As Double)
        Dim i As Integer
        Dim j As Integer
        Dim lngStarNum As Integer
        Dim lngPreviousStarNum As Integer
        Dim lp1 As TenmonLib.stcSekkeiSekiiZahyo
        Dim lp2 As TenmonLib.stcSekkeiSekiiZahyo
        Dim p1 As New Pen(Color.Black)

        p1.Width = intWidth

        Select Case intStyle
            Case 0
                p1.DashStyle = DashStyle.Solid
            Case 1
                p1.DashStyle = DashStyle.Dot
            Case 2
                p1.DashStyle = DashStyle.Dash
        End Select

        For i = 1 To intSeizaNum
            lngStarNum = 0
            lngPreviousStarNum = 0
            Dim strPattern() As String = strSeiza(i).Split(",")
            '座標データ読込前のクリア
            If bolShow And strPattern(0) = 1 Then
                ' As in draw, a star over the limit or a star numbered 0 breaks the polyline.
                For j = 1 To strPattern.GetUpperBound(0)	'座標データ読込み
                    lngStarNum = Val(strPattern(j))
                    If myKoses(lngStarNum).tokyu > intTokyuMin Then
                        lngStarNum = 0
                    End If
                    If lngStarNum <> 0 And lngPreviousStarNum <> 0 Then
                        lp1 = myKoses(lngStarNum).sekkeiSekii()
                        lp2 = myKoses(lngPreviousStarNum).sekkeiSekii()
                        DrawLineAroundPolaris(px, py, lp1, lp2, p1, g, zoom)
                    End If
                    lngPreviousStarNum = lngStarNum
                Next
            End If
        Next
        p1.Dispose()
    End Sub

    Private Sub DrawLineAroundPolaris(ByVal px As Single, ByVal py As Single, _
        ByVal lp1 As TenmonLib.stcSekkeiSekiiZahyo, ByVal lp2 As TenmonLib.stcSekkeiSekiiZahyo, _
        ByVal p As Pen, ByVal g As Graphics, ByVal zoom As Double)

        Dim x0 As Integer
        Dim y0 As Integer
        Dim planel As Integer
        Dim pt1x As Integer
        Dim pt1y As Integer
        Dim pt2x As Integer
        Dim pt2y As Integer
        Dim ptype1 As Integer
        Dim ptype2 As Integer

        x0 = myZahyo.x0
        y0 = myZahyo.y0
        planel = myZahyo.planeL
        '必要な部分を抜き出す
        ptype1 = myZahyo.toTenkyugi(lp1).ptype
        ptype2 = myZahyo.toTenkyugi(lp2).ptype
        pt1x = myZahyo.toTenkyugi(lp1).pX
        pt1y = myZahyo.toTenkyugi(lp1).pY
        pt2x = myZahyo.toTenkyugi(lp2).pX
        pt2y = myZahyo.toTenkyugi(lp2).pY

        ' Subtracting x0 + 2.5 planel (panel 2's centre, the same in both page modes) and y0 - 2
        ' planel (the -3 cap centre) makes each point relative to the cap centre, and px, py then
        ' place it. Example: with x0 0, y0 300, planel 100, point (260, 110), px 50 and py 40, x =
        ' 260 - 250 + 50 = 60 and y = 40 - (300 - 110 - 200) = 50, before zoom.
        If ptype1 = -3 And ptype2 = -3 Then
            pt1x = CInt(pt1x - x0 - planel * 2.5 + px)
            pt1y = CInt(py - (y0 - pt1y - planel * 2))
            pt2x = CInt(pt2x - x0 - planel * 2.5 + px)
            pt2y = CInt(py - (y0 - pt2y - planel * 2))
            ' Zoom also scales px and py, so they are given in unzoomed units. CInt rounds each
            ' stage to whole units.
            pt1x = CInt(pt1x * zoom)
            pt1y = CInt(pt1y * zoom)
            pt2x = CInt(pt2x * zoom)
            pt2y = CInt(pt2y * zoom)
            g.DrawLine(p, pt1x, pt1y, pt2x, pt2y)
        End If
    End Sub

    '回転後のXy座標を求める
    Private Function RotateXy(ByVal d As Double, ByVal x As Single, _
                                                   ByVal y As Single, _
                                                   ByVal x0 As Single, _
                                                   ByVal y0 As Single) As stcXy
        Dim x_0 As Single
        Dim y_0 As Single
        Dim st As stcXy

        ' Rotates (x, y) by d radians about (x0, y0) using the usual formula. With y growing
        ' downward on screen, a positive d turns clockwise. Example: (10, 0) about (0, 0) by PI/2
        ' gives (0, 10).
        x_0 = x - x0
        y_0 = y - y0
        st.x = CInt(x_0 * Cos(d) - y_0 * Sin(d) + x0)
        st.y = CInt(x_0 * Sin(d) + y_0 * Cos(d) + y0)
        Return st
    End Function

    '第2象限用
    Private Function Rotate2LeftOxy(ByVal d As Double, ByVal x As Single, _
                                                    ByVal y As Single, _
                                                    ByVal x0 As Single, _
                                                    ByVal y0 As Single) As stcXy
        Dim x_0 As Single
        Dim y_0 As Single
        Dim rx As Single
        Dim ry As Single
        Dim st As stcXy

        ' Applies two rotations by the same angle, first about (x0 + planeL, y0) and then about
        ' (x0, y0); rx and ry hold the first result relative to (x0, y0). This folds a point
        ' across two corners one panel apart. With d = 0 the point comes back unchanged.
        x_0 = x - x0 - myZahyo.planeL
        y_0 = y - y0
        rx = CSng(x_0 * Cos(d) - y_0 * Sin(d) + myZahyo.planeL)
        ry = CSng(x_0 * Sin(d) + y_0 * Cos(d))
        st.x = CInt(rx * Cos(d) - ry * Sin(d) + x0)
        st.y = CInt(rx * Sin(d) + ry * Cos(d) + y0)
        Return st
    End Function

    '第3象限用
    Private Function Rotate2RightOxy(ByVal d As Double, ByVal x As Single, _
                                                     ByVal y As Single, _
                                                     ByVal x0 As Single, _
                                                     ByVal y0 As Single) As stcXy
        Dim x_0 As Single
        Dim y_0 As Single
        Dim rx As Single
        Dim ry As Single
        Dim st As stcXy

        ' Works as Rotate2LeftOxy, but the first rotation is about (x0 - planeL, y0), the corner
        ' one panel to the left.
        x_0 = x - x0 + myZahyo.planeL
        y_0 = y - y0
        rx = CSng(x_0 * Cos(d) - y_0 * Sin(d) - myZahyo.planeL)
        ry = CSng(x_0 * Sin(d) + y_0 * Cos(d))
        st.x = CInt(rx * Cos(d) - ry * Sin(d) + x0)
        st.y = CInt(rx * Sin(d) + ry * Cos(d) + y0)
        Return st
    End Function

    '同一直線上の座標
    Private Function GetTochuX(ByVal tochu_y As Single, ByVal x As Single, _
                                        ByVal y As Single, _
                                        ByVal henkan_x As Single, _
                                        ByVal henkan_y As Single) As Single
        ' Returns the x at height tochu_y on the line through (x, y) and (henkan_x, henkan_y). A
        ' horizontal line has no single answer, so henkan_x is returned. Example: from (0, 0) to
        ' (10, 20), y 5 gives 2.5.
        If henkan_y - y <> 0 Then
            GetTochuX = (henkan_x - x) * (tochu_y - y) / (henkan_y - y) + x
        Else
            GetTochuX = henkan_x
        End If
    End Function

    '同一直線上の座標
    Private Function GetTochuY(ByVal tochu_x As Integer, ByVal x As Integer, _
                                        ByVal y As Integer, _
                                        ByVal henkan_x As Integer, _
                                        ByVal henkan_y As Integer) As Single
        ' Returns the y at tochu_x on the line through (x, y) and (henkan_x, henkan_y). Callers
        ' pass values already rounded by CInt, and / gives a fractional result. A vertical line
        ' returns henkan_y. Example: from (0, 0) to (10, 20), x 5 gives 10.
        If henkan_x - x <> 0 Then
            GetTochuY = CSng((henkan_y - y) * (tochu_x - x) / (henkan_x - x) + y)
        Else
            GetTochuY = henkan_y
        End If
    End Function

    '画区の内側Y
    Private Function GetPlaneNearY(ByVal pType As Integer) As Single
        Dim y0 As Integer
        Dim planel As Integer

        y0 = myZahyo.y0
        planel = myZahyo.planeL
        ' Returns the boundary of a type's part that lies nearest y0: y0 ± planel/2 for types ±1
        ' and ±2, and y0 ± 1.5 planel for ±3. Any other type, including 0, returns 0.
        If pType = 1 Or pType = 2 Then
            GetPlaneNearY = CSng(y0 + planel / 2)
        ElseIf pType = -1 Or pType = -2 Then
            GetPlaneNearY = y0 - planel / 2
        ElseIf pType = 3 Then
            GetPlaneNearY = CSng(y0 + planel * 1.5)
        ElseIf pType = -3 Then
            GetPlaneNearY = CSng(y0 - planel * 1.5)
        End If
    End Function

    '内半径
    Private Function GetPlaneCenterY(ByVal pType As Integer) As Single
        Dim y0 As Single
        Dim planel As Integer

        y0 = myZahyo.y0
        planel = myZahyo.planeL
        ' Returns y0 ± planel for types ±1 and ±2 and y0 ± 2 planel for ±3; the ±3 values serve as
        ' cap rotation centres. Any other type returns 0.
        If pType = 1 Or _
                pType = 2 Then
            GetPlaneCenterY = y0 + planel
        ElseIf pType = -1 Or _
                pType = -2 Then
            GetPlaneCenterY = y0 - planel
        ElseIf pType = 3 Then '3
            GetPlaneCenterY = y0 + planel * 2
        ElseIf pType = -3 Then '-3
            GetPlaneCenterY = y0 - planel * 2
        End If
    End Function

    '画区の右Ｘ
    Private Function GetPlaneRightX(ByVal pNum As Integer) As Single
        Dim bolTwoPages As Boolean = myZahyo.twoPages
        Dim x0 As Single
        Dim planel As Integer

        x0 = myZahyo.x0
        planel = myZahyo.planeL
        ' Gives the right edge of panel pNum; in two-page mode, panels 4 and up sit half a panel
        ' further right. Example: with x0 0 and planel 100, panel 4 gives 550 in two-page mode and
        ' 500 otherwise.
        If bolTwoPages = True Then
            If pNum < 4 Then
                GetPlaneRightX = x0 + (pNum + 1) * planel
            Else
                GetPlaneRightX = CSng(x0 + (pNum + 1.5) * planel)
            End If
        Else
            GetPlaneRightX = x0 + (pNum + 1) * planel
        End If
    End Function

    '画区の左Ｘ
    Private Function GetPlaneLeftX(ByVal pNum As Integer) As Single
        Dim bolTwoPages As Boolean = myZahyo.twoPages
        Dim x0 As Integer
        Dim planel As Integer

        x0 = myZahyo.x0
        planel = myZahyo.planeL
        ' Gives the left edge, with the same half-panel offset for panels 4 and up. Example: panel
        ' 4 with planel 100 and x0 0 gives 450 in two-page mode and 400 in one-page mode.
        If bolTwoPages = True Then
            If pNum < 4 Then
                GetPlaneLeftX = x0 + pNum * planel
            Else
                GetPlaneLeftX = CInt(x0 + (pNum + 0.5) * planel)
            End If
        Else
            GetPlaneLeftX = x0 + pNum * planel
        End If
    End Function

    '画区の中Ｘ
    Private Function GetPlaneCenterX(ByVal pNum As Integer) As Single
        Dim bolTwoPages As Boolean = myZahyo.twoPages
        Dim x0 As Integer
        Dim planel As Integer

        x0 = myZahyo.x0
        planel = myZahyo.planeL
        ' For two-page panels 4 and up, (pNum + 1) planel combines the half-panel gap with the
        ' half panel to the centre. Example: panel 4 with planel 100 gives 500 in two-page mode
        ' and 450 in one-page mode.
        If bolTwoPages = True Then
            If pNum < 4 Then
                GetPlaneCenterX = CInt(x0 + (pNum + 0.5) * planel)
            Else
                GetPlaneCenterX = x0 + (pNum + 1) * planel
            End If
        Else
            GetPlaneCenterX = CInt(x0 + (pNum + 0.5) * planel)
        End If
    End Function

    '画区間距離
    Private Function GetPlaneDistanceX(ByVal pNum1 As Integer, ByVal pNum2 As Integer) As Single
        Dim bolTwoPages As Boolean = myZahyo.twoPages
        Dim x0 As Integer
        Dim planel As Integer

        x0 = myZahyo.x0
        planel = myZahyo.planeL
        ' Gives the horizontal offset from panel pNum1 to pNum2, adding half a panel when the pair
        ' straddles the two-page gap going right, or subtracting it going left. Example: with
        ' planel 100, panels 2 to 6 give 450 in two-page mode and 400 in one-page mode, and panels
        ' 6 to 2 give -450.
        If bolTwoPages = True Then
            If pNum1 < 4 And pNum2 >= 4 Then
                GetPlaneDistanceX = CInt((pNum2 - pNum1 + 0.5) * planel)
            ElseIf pNum1 >= 4 And pNum2 < 4 Then
                GetPlaneDistanceX = CInt((pNum2 - pNum1 - 0.5) * planel)
            Else
                GetPlaneDistanceX = (pNum2 - pNum1) * planel
            End If
        Else
            GetPlaneDistanceX = (pNum2 - pNum1) * planel
        End If
    End Function

    ''' <summary>
    ''' Makes a shallow copy with MemberwiseClone. The strSeiza array is shared with the copy, while
    ''' the Integer, Boolean and Color settings are copied, so display settings can then differ
    ''' between the two.
    ''' </summary>
    Public Function Clone() As Seiza
        Clone = DirectCast(Me.MemberwiseClone(), Seiza)
    End Function
#End Region
End Class
