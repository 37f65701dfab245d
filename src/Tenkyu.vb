Imports System.Drawing.Drawing2D

''' <summary>
''' 天球：展開図の面と、その上に描く恒星・星座・メシエ天体・天の川・赤道・黄道・名前、
''' 日付で変わる太陽・月・惑星を持つ。
''' </summary>
Public Class Tenkyu
    ''' <summary>
    ''' Every part gets the same TenkyuZahyo, so everything shares one mapping from sky coordinates
    ''' to the net.
    ''' </summary>
    Private myZahyo As TenkyuZahyo
    Private myKoses As Koses
    Private mySeiza As Seiza
    Private myMessiers As Messiers
    Private mySun As Sun
    Private myMoon As Moon
    Private myMercury, myVenus, myMars, myJupiter, mySaturn As Wakuse
    Private myAmanogawa As Amanogawa
    Private myNames As Names
    Private mySekidou As Sekidou
    Private myKoudou As Koudou

    Private clrColor As Color = Color.Navy
    Private clrLineColor As Color = Color.Black
    Private intLineWidth As Integer = 1
    Private intLineStyle As Integer = 0
    ''' <summary>
    ''' year and month start at 0. drawDated draws nothing dated until year is set to between 1 and
    ''' 9998.
    ''' </summary>
    Private intYear As Integer
    Private intMonth As Integer

    Public Property Color() As Color
        Get
            Return clrColor
        End Get
        Set(ByVal value As Color)
            clrColor = value
        End Set
    End Property

    Public Property lineColor() As Color
        Get
            Return clrLineColor
        End Get
        Set(ByVal value As Color)
            clrLineColor = value
        End Set
    End Property

    Public Property lineWidth() As Integer
        Get
            Return intLineWidth
        End Get
        Set(ByVal value As Integer)
            intLineWidth = value
        End Set
    End Property

    Public Property lineStyle() As Integer
        Get
            Return intLineStyle
        End Get
        Set(ByVal value As Integer)
            intLineStyle = value
        End Set
    End Property

    Public Property year() As Integer
        Get
            Return intYear
        End Get
        Set(ByVal value As Integer)
            intYear = value
        End Set
    End Property

    Public Property month() As Integer
        Get
            Return intMonth
        End Get
        Set(ByVal value As Integer)
            intMonth = value
        End Set
    End Property

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
        myKoses = New Koses(zahyo, "yale")
        '星座線は星表を替えても HR 番号で引けるよう、イェール輝星目録で持つ。
        mySeiza = New Seiza(New Koses(zahyo, "yale"))
        myMessiers = New Messiers(zahyo)
        mySun = New Sun(zahyo)
        myMoon = New Moon(zahyo)
        myMercury = New Wakuse(zahyo, "MERCURY")
        myVenus = New Wakuse(zahyo, "VENUS")
        myMars = New Wakuse(zahyo, "MARS")
        myJupiter = New Wakuse(zahyo, "JUPITER")
        mySaturn = New Wakuse(zahyo, "SATURN")
        myAmanogawa = New Amanogawa(zahyo)
        myNames = New Names(zahyo)
        mySekidou = New Sekidou(zahyo)
        myKoudou = New Koudou(zahyo)
    End Sub

    ''' <summary>
    ''' Setting koses changes only the stars that are drawn. mySeiza keeps the separate Yale
    ''' catalogue it was built with.
    ''' </summary>
    Public Property koses() As Koses
        Get
            Return myKoses
        End Get
        Set(ByVal value As Koses)
            myKoses = value
        End Set
    End Property

    Public ReadOnly Property seiza() As Seiza
        Get
            Return mySeiza
        End Get
    End Property

    Public ReadOnly Property messiers() As Messiers
        Get
            Return myMessiers
        End Get
    End Property

    Public ReadOnly Property sun() As Sun
        Get
            Return mySun
        End Get
    End Property

    Public ReadOnly Property moon() As Moon
        Get
            Return myMoon
        End Get
    End Property

    Public ReadOnly Property mercury() As Wakuse
        Get
            Return myMercury
        End Get
    End Property

    Public ReadOnly Property venus() As Wakuse
        Get
            Return myVenus
        End Get
    End Property

    Public ReadOnly Property mars() As Wakuse
        Get
            Return myMars
        End Get
    End Property

    Public ReadOnly Property jupiter() As Wakuse
        Get
            Return myJupiter
        End Get
    End Property

    Public ReadOnly Property saturn() As Wakuse
        Get
            Return mySaturn
        End Get
    End Property

    Public ReadOnly Property amanogawa() As Amanogawa
        Get
            Return myAmanogawa
        End Get
    End Property

    Public ReadOnly Property names() As Names
        Get
            Return myNames
        End Get
    End Property

    Public ReadOnly Property sekidou() As Sekidou
        Get
            Return mySekidou
        End Get
    End Property

    Public ReadOnly Property koudou() As Koudou
        Get
            Return myKoudou
        End Get
    End Property

    ''' <summary>
    ''' 天球の展開図を描く：面、天の川、赤経赤緯線、赤道、黄道、星座線、恒星、メシエ天体、名前、
    ''' 太陽・月・惑星の順。
    ''' </summary>
    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        ' The net is drawn before clipping, because the glue tabs lie outside the faces and would
        ' be cut away by the clip.
        drawNet(g, zoom)
        '空に描くものは面の内側に切り抜く
        Dim oldClip As Region = g.Clip
        Dim path As GraphicsPath = menPath(zoom)
        g.SetClip(path, CombineMode.Intersect)
        ' The clip holds its own region once SetClip returns, so the path can be disposed at once.
        path.Dispose()
        myAmanogawa.draw(g, zoom)
        mySeiza.drawSekkei(g, zoom)
        mySeiza.drawSekii(g, zoom)
        mySekidou.draw(g, zoom)
        myKoudou.draw(g, zoom)
        mySeiza.draw(g, zoom)
        myKoses.draw(g, zoom)
        myMessiers.draw(g, zoom)
        myNames.draw(g, zoom)
        drawDated(g, zoom)
        g.Clip = oldClip
    End Sub

    ''' <summary>
    ''' 差分の図：展開図の輪郭と、日付で変わる太陽・月・惑星。
    ''' </summary>
    Public Sub drawDifference(ByVal g As Graphics, ByVal zoom As Double)
        drawNetOutline(g, zoom)
        ' Tenkyu.draw と同じく面の内側に切り抜く
        Dim oldClip As Region = g.Clip
        Dim path As GraphicsPath = menPath(zoom)
        g.SetClip(path, CombineMode.Intersect)
        path.Dispose()
        drawDated(g, zoom)
        g.Clip = oldClip
    End Sub

    ''' <summary>
    ''' 展開図の面（Color）と輪郭、のりしろ。輪郭とのりしろの線は lineColor、lineWidth、
    ''' lineStyle（0 実線、1 点線、2 破線）。
    ''' </summary>
    Private Sub drawNet(ByVal g As Graphics, ByVal zoom As Double)
        Dim brush As New SolidBrush(Color)
        Dim pen As Pen = netPen()
        Dim p() As PointF
        ' All faces are filled before any outline is drawn, so no later fill covers an outline
        ' shared with a neighbouring face.
        For Each p In menPolygons(zoom)
            g.FillPolygon(brush, p)
        Next
        For Each p In menPolygons(zoom)
            g.DrawPolygon(pen, p)
        Next
        For Each p In norishiroPolygons(zoom)
            g.DrawPolygon(pen, p)
        Next
        brush.Dispose()
        pen.Dispose()
    End Sub

    ''' <summary>
    ''' 26 の面を合わせた形（拡大率をかけた座標）。空に描くものをこの内側に切り抜く。
    ''' </summary>
    Private Function menPath(ByVal zoom As Double) As GraphicsPath
        ' The Winding fill mode joins the face polygons into one area for clipping.
        Dim path As New GraphicsPath(FillMode.Winding)
        For Each p As PointF() In menPolygons(zoom)
            path.AddPolygon(p)
        Next
        Return path
    End Function

    '列 k の左のＸ（２ページのときは列 4～7 が半列右へずれる）
    Private Function retsuLeftX(ByVal k As Integer) As Single
        ' Column k starts at x0 + k·l. On two pages, columns 4 to 7 move right by l/2, leaving a
        ' half-face gap at the join. For example, with l = 100 and x0 = 20, column 4 starts at 420
        ' on one page and 470 on two.
        Dim x As Single = myZahyo.x0 + k * myZahyo.planeL
        If myZahyo.twoPages And k >= 4 Then x += myZahyo.planeL / 2
        Return x
    End Function

    ''' <summary>
    ''' 面の多角形：列ごとに赤道帯の正方形、偶数列はその上下の正方形、奇数列は上下の三角形
    ''' （底辺で赤道帯につながる）、列 2 の上下に極の正方形。
    ''' </summary>
    Private Function menPolygons(ByVal zoom As Double) As List(Of PointF())
        Dim list As New List(Of PointF())
        Dim l As Single = myZahyo.planeL
        Dim y0 As Single = myZahyo.y0
        ' h3 is the height of an equilateral triangle with side l.
        Dim h3 As Single = CSng(l * Math.Sqrt(3) / 2)
        Dim x As Single
        Dim k As Integer
        ' Per column there is 1 equator square and 2 more faces above and below it, giving 8 × 3 =
        ' 24. The two pole squares bring the total to 26 faces.
        For k = 0 To 7
            x = retsuLeftX(k)
            ' The equator band runs from y0 − l/2 to y0 + l/2.
            list.Add(shikaku(x, y0 - l / 2, l, zoom))
            If k Mod 2 = 0 Then
                list.Add(shikaku(x, y0 - l * 1.5F, l, zoom))
                list.Add(shikaku(x, y0 + l / 2, l, zoom))
            Else
                ' The upper triangle's base is the top edge of the equator square, with its apex
                ' h3 above. The lower triangle mirrors it below.
                list.Add(tenZoom(zoom, New PointF(x, y0 - l / 2), New PointF(x + l / 2, y0 - l / 2 - h3), New PointF(x + l, y0 - l / 2)))
                list.Add(tenZoom(zoom, New PointF(x, y0 + l / 2), New PointF(x + l, y0 + l / 2), New PointF(x + l / 2, y0 + l / 2 + h3)))
            End If
        Next
        x = retsuLeftX(2)
        ' The poles sit one face beyond column 2's upper and lower squares: from y0 − 2.5l to y0 −
        ' 1.5l, and from y0 + 1.5l to y0 + 2.5l.
        list.Add(shikaku(x, y0 - l * 2.5F, l, zoom))
        list.Add(shikaku(x, y0 + l * 1.5F, l, zoom))
        Return list
    End Function

    ''' <summary>
    ''' のりしろ：三角形の斜めの辺（隣の列の正方形に貼る）、列 0・4・6 の上下の正方形の外の辺
    ''' （極の正方形に貼る）、赤道帯の継ぎ目（１ページは列 7 の右、２ページは列 3 の右のすき間）。
    ''' 三角形の辺の角の側は、隣の正方形との 30°のすき間に収まるよう 25°で細くする。
    ''' </summary>
    Private Function norishiroPolygons(ByVal zoom As Double) As List(Of PointF())
        Dim list As New List(Of PointF())
        Dim l As Single = myZahyo.planeL
        Dim y0 As Single = myZahyo.y0
        Dim h3 As Single = CSng(l * Math.Sqrt(3) / 2)
        ' Each glue tab is l/8 tall.
        Dim h As Single = l / 8
        Dim x As Single
        Dim k As Integer
        For k = 0 To 7
            x = retsuLeftX(k)
            ' Each edge is passed in the direction that puts its outward side on the left of a →
            ' b, so every tab points away from its triangle. The base-corner end is cut at 25° and
            ' the apex end at 45°.
            If k Mod 2 = 1 Then
                Dim t1 As New PointF(x + l / 2, y0 - l / 2 - h3)
                Dim t2 As New PointF(x + l / 2, y0 + l / 2 + h3)
                list.Add(norishiro(New PointF(x, y0 - l / 2), t1, h, 25, 45, zoom))
                list.Add(norishiro(t1, New PointF(x + l, y0 - l / 2), h, 45, 25, zoom))
                list.Add(norishiro(t2, New PointF(x, y0 + l / 2), h, 45, 25, zoom))
                list.Add(norishiro(New PointF(x + l, y0 + l / 2), t2, h, 25, 45, zoom))
            ElseIf k <> 2 Then
                ' The top edge runs left to right, so its tab points up. The bottom edge runs
                ' right to left, so its tab points down.
                list.Add(norishiro(New PointF(x, y0 - l * 1.5F), New PointF(x + l, y0 - l * 1.5F), h, 45, 45, zoom))
                list.Add(norishiro(New PointF(x + l, y0 + l * 1.5F), New PointF(x, y0 + l * 1.5F), h, 45, 45, zoom))
            End If
        Next
        ' There is one seam tab on the right side of the equator square, at the right end of the
        ' band (column 7) on one page, or before the half-face gap (column 3) on two pages.
        If myZahyo.twoPages Then
            x = retsuLeftX(3) + l
        Else
            x = retsuLeftX(7) + l
        End If
        ' The edge runs top to bottom, so its left-side normal points right. The tab sits in the
        ' gap or beyond the last column.
        list.Add(norishiro(New PointF(x, y0 - l / 2), New PointF(x, y0 + l / 2), h, 45, 45, zoom))
        Return list
    End Function

    ''' <summary>
    ''' 辺 a→b の左側（画面で見て。a→b が右向きなら上）に高さ h の台形ののりしろ。両端を
    ''' 辺から angA、angB 度の線で切る。
    ''' </summary>
    Private Function norishiro(ByVal a As PointF, ByVal b As PointF, ByVal h As Single, _
                               ByVal angA As Double, ByVal angB As Double, ByVal zoom As Double) As PointF()
        Dim len As Single = CSng(Math.Sqrt((b.X - a.X) ^ 2 + (b.Y - a.Y) ^ 2))
        Dim ex As Single = (b.X - a.X) / len
        Dim ey As Single = (b.Y - a.Y) / len
        ' (ey, −ex) is the left side of a → b in screen coordinates, where y grows downward. For
        ' example, a → b = (1, 0) gives (0, −1), which points up.
        Dim nx As Single = ey
        Dim ny As Single = -ex
        ' The inset along the edge is h / tan(angle): h at 45°, about 2.14h at 25°. The tab's four
        ' corners are a, a + e·da + n·h, b − e·db + n·h, and b.
        Dim da As Single = CSng(h / Math.Tan(angA * Math.PI / 180))
        Dim db As Single = CSng(h / Math.Tan(angB * Math.PI / 180))
        Return tenZoom(zoom, a, New PointF(a.X + ex * da + nx * h, a.Y + ey * da + ny * h), _
                       New PointF(b.X - ex * db + nx * h, b.Y - ey * db + ny * h), b)
    End Function

    '左上 (x, y)、一辺 l の正方形
    Private Function shikaku(ByVal x As Single, ByVal y As Single, ByVal l As Single, ByVal zoom As Double) As PointF()
        Return tenZoom(zoom, New PointF(x, y), New PointF(x + l, y), New PointF(x + l, y + l), New PointF(x, y + l))
    End Function

    ''' <summary>
    ''' Each point is multiplied by zoom into a new array, and the input points are left unchanged.
    ''' </summary>
    Private Function tenZoom(ByVal zoom As Double, ByVal ParamArray p() As PointF) As PointF()
        Dim q(p.GetUpperBound(0)) As PointF
        For i As Integer = 0 To p.GetUpperBound(0)
            q(i) = New PointF(CSng(p(i).X * zoom), CSng(p(i).Y * zoom))
        Next
        Return q
    End Function

    ''' <summary>
    ''' 日付で変わるもの：太陽・月・惑星。太陽は year の二十四節気（黄経 15°ごと）の日時に、
    ''' 惑星は tukiShow の月の１日（13 は 12月31日）の、月は year・month の毎日の、観測時刻
    ''' 20 時の位置に描く。月が上になるよう、太陽・惑星・月の順。
    ''' </summary>
    Private Sub drawDated(ByVal g As Graphics, ByVal zoom As Double)
        Dim i, tuki As Integer
        ' Outside years 1 to 9998, nothing dated is drawn. This includes the default year of 0,
        ' and it keeps the dates built below within range.
        If year < 1 Or year > 9998 Then Exit Sub

        ' These are the 24 solar terms, at ecliptic longitudes 0°, 15°, …, 345°.
        ' getGdayJstFromKoke gives each term's date and time.
        For i = 0 To 23
            mySun.gdayJst = mySun.t.getGdayJstFromKoke(year, i * 15)
            mySun.draw(g, zoom)
        Next i

        For Each w As Wakuse In New Wakuse() {myMercury, myVenus, myMars, myJupiter, mySaturn}
            ' Months 1 to 12 mean the first of the month at 20:00. Month 13 means 31 December at
            ' 20:00, so the end of the year can be shown too.
            For tuki = 1 To 13
                If w.tukiShow(tuki) Then
                    If tuki <= 12 Then
                        w.gdayJst = New Date(year, tuki, 1, 20, 0, 0)
                    Else
                        w.gdayJst = New Date(year, 12, 31, 20, 0, 0)
                    End If
                    w.draw(g, zoom)
                End If
            Next tuki
        Next w

        ' A month outside 1 to 12 draws no Moon. Otherwise one Moon is drawn per day; February
        ' 2024, for example, gives 29.
        If month >= 1 And month <= 12 Then
            For i = 1 To Date.DaysInMonth(year, month)
                myMoon.gdayJst = New Date(year, month, i, 20, 0, 0)
                myMoon.draw(g, zoom)
            Next i
        End If
    End Sub

    ''' <summary>
    ''' 展開図の輪郭だけ（面の多角形の線。塗りとのりしろはなし）を lineColor・lineWidth・
    ''' lineStyle で描く。差分の図に使う。
    ''' </summary>
    Private Sub drawNetOutline(ByVal g As Graphics, ByVal zoom As Double)
        ' This uses the same pen as drawNet but has no fill and no glue tabs, so the difference
        ' sheet lines up with the full net.
        Dim pen As Pen = netPen()
        For Each p As PointF() In menPolygons(zoom)
            g.DrawPolygon(pen, p)
        Next
        pen.Dispose()
    End Sub

    ''' <summary>
    ''' 展開図の線のペン：lineColor、lineWidth、lineStyle（0 実線、1 点線、2 破線）。
    ''' </summary>
    Private Function netPen() As Pen
        Dim pen As New Pen(lineColor, lineWidth)
        ' Any style other than 1 or 2 leaves the pen solid.
        Select Case lineStyle
            Case 1
                pen.DashStyle = DashStyle.Dot
            Case 2
                pen.DashStyle = DashStyle.Dash
        End Select
        Return pen
    End Function

    ''' <summary>
    ''' 用紙の縁（２ページのときは境目も）を描く。
    ''' </summary>
    Public Sub DrawPageBorderLine(ByVal g As Graphics, ByVal zoom As Double)
        ' The frame is myZahyo.width × height, zoomed. On two pages, a dashed line at half the
        ' width marks where the sheets meet.
        Dim z As Single = CSng(zoom)
        Dim pen As New Pen(Color.Gray)
        pen.DashStyle = DashStyle.Dash
        g.DrawRectangle(pen, 0, 0, myZahyo.width * z, myZahyo.height * z)
        If myZahyo.twoPages Then
            g.DrawLine(pen, myZahyo.width / 2.0F * z, 0, myZahyo.width / 2.0F * z, myZahyo.height * z)
        End If
    End Sub
End Class
