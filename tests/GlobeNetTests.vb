Imports tenshogi

''' <summary>
''' 展開図：切り離した辺の両側の点が Seiza の回し方で展開すると重なる、極が極の正方形の中心に来る、
''' オフセットと星座早見モードで赤道帯の並びが回り裏返る、描いたシートのシリウスとベガの位置に星がある。
''' </summary>
Public Class GlobeNetTests
    ''' <summary>
    ''' With this value the points used below, permutations of (±1, ±1, ±s), are vertices of a
    ''' rhombicuboctahedron of edge 2, and every square face lies at distance s from the centre.
    ''' </summary>
    Private Shared ReadOnly s As Double = 1 + Math.Sqrt(2)

    '立体の中心から見た方向の赤経赤緯（赤経オフセット 0 では方位角が赤経）
    Private Shared Function hoko(ByVal v() As Double) As TenmonLib.stcSekkeiSekiiZahyo
        ' Right ascension is the azimuth wrapped into 0 to 24 h, e.g. (0, −1, 0) gives −6 + 24 =
        ' 18 h; declination is the elevation above the xy plane.
        Dim p As TenmonLib.stcSekkeiSekiiZahyo
        p.setValue((Math.Atan2(v(1), v(0)) * 12 / Math.PI + 24) Mod 24, _
                   Math.Atan2(v(2), Math.Sqrt(v(0) ^ 2 + v(1) ^ 2)) * 180 / Math.PI)
        Return p
    End Function

    '正方形・三角形の面の中心（法線の向き × 面までの距離）
    Private Shared Function sq(ByVal x As Double, ByVal y As Double, ByVal z As Double) As Double()
        Dim l As Double = Math.Sqrt(x * x + y * y + z * z)
        ' For a square with normal (1, 1, 0), vertex (s, 1, 1) projects to (s + 1)/√2 = s, so the
        ' same distance holds for diagonal squares as for axis squares.
        Return {x / l * s, y / l * s, z / l * s}
    End Function

    Private Shared Function tri(ByVal x As Double, ByVal y As Double, ByVal z As Double) As Double()
        ' Vertex (s, 1, 1) projects on the unit normal (1, 1, 1)/√3 to (s + 2)/√3; multiplying
        ' back by (1, 1, 1)/√3 gives the factor (3 + √2)/3.
        Dim k As Double = (3 + Math.Sqrt(2)) / 3
        Return {x * k, y * k, z * k}
    End Function

    ''' <summary>
    ''' 辺 a–b 上の点を面 P の側（中心 cp）と面 Q の側（中心 cq）へわずかにずらして写す。Q の点を
    ''' (cx, cy) の周りに theta（Seiza.RotateXy と同じ向き）回して dx ずらすと P の点と１画素以内で重なる。
    ''' </summary>
    Private Shared Sub orime(ByVal z As TenkyuZahyo, ByVal a() As Double, ByVal b() As Double, _
                             ByVal cp() As Double, ByVal tp As Integer, ByVal cq() As Double, ByVal tq As Integer, _
                             ByVal cx As Double, ByVal cy As Double, ByVal theta As Double, ByVal dx As Double)
        ' Two points on the edge test both the rotation and the shift; a single point could match
        ' with a wrong angle.
        For Each t As Double In {0.25, 0.75}
            Dim vp(2), vq(2) As Double
            For i As Integer = 0 To 2
                Dim m As Double = a(i) + (b(i) - a(i)) * t
                ' Moving 0.2 % toward each face centre keeps the point just inside that face, so
                ' toTenkyugi places it on the intended face and not on the shared edge.
                vp(i) = m + (cp(i) - m) * 0.002
                vq(i) = m + (cq(i) - m) * 0.002
            Next
            Dim zp As Zahyo.stcTenkyugiZahyo = z.toTenkyugi(hoko(vp))
            Dim zq As Zahyo.stcTenkyugiZahyo = z.toTenkyugi(hoko(vq))
            ' In these calls −3 and 3 are the polar caps, −1 and 1 the square rows beside them, −2
            ' and 2 the triangles, 0 the equatorial band.
            Assert.Equal(tp, zp.ptype)
            Assert.Equal(tq, zq.ptype)
            Dim x As Double = zq.pX - cx
            Dim y As Double = zq.pY - cy
            ' Rotation by theta about (cx, cy), then a horizontal shift dx, in sheet pixel
            ' coordinates.
            Dim ux As Double = x * Math.Cos(theta) - y * Math.Sin(theta) + cx + dx
            Dim uy As Double = x * Math.Sin(theta) + y * Math.Cos(theta) + cy
            ' The two images must coincide within one pixel.
            Assert.InRange(Math.Sqrt((ux - zp.pX) ^ 2 + (uy - zp.pY) ^ 2), 0.0, 1.0)
        Next
    End Sub

    <Fact>
    Public Sub PointsOnACutEdgeMeetWhenUnfolded()
        Dim z As TenkyuZahyo = New TenshogiMain().zahyo
        Dim l As Double = z.planeL
        Dim y0 As Double = z.y0
        Dim r As Double = Math.PI / 6
        ' The cut edges checked below hold for the two-page layout of the net.
        Assert.True(z.twoPages)
        '北・南の正方形と三角形（角で 30°回す）
        orime(z, {s, 1, 1}, {1, 1, s}, sq(1, 0, 1), -1, tri(1, 1, 1), -2, l, y0 - l / 2, -r, 0)
        orime(z, {1, s, 1}, {1, 1, s}, sq(0, 1, 1), -1, tri(1, 1, 1), -2, 2 * l, y0 - l / 2, r, 0)
        orime(z, {s, 1, -1}, {1, 1, -s}, sq(1, 0, -1), 1, tri(1, 1, -1), 2, l, y0 + l / 2, r, 0)
        '北の極の正方形と列 0・4・6 の正方形（列２つごとに 90°、列 4 からは半列のすき間）
        orime(z, {-1, 1, s}, {-1, -1, s}, sq(-1, 0, 1), -1, sq(0, 0, 1), -3, 2.5 * l, y0 - 2 * l, Math.PI / 2, 2.5 * l)
        orime(z, {1, -1, s}, {1, 1, s}, sq(1, 0, 1), -1, sq(0, 0, 1), -3, 2.5 * l, y0 - 2 * l, -Math.PI / 2, -2 * l)
        orime(z, {-1, -1, s}, {1, -1, s}, sq(0, -1, 1), -1, sq(0, 0, 1), -3, 2.5 * l, y0 - 2 * l, Math.PI, 4.5 * l)
        orime(z, {-1, 1, -s}, {-1, -1, -s}, sq(-1, 0, -1), 1, sq(0, 0, -1), 3, 2.5 * l, y0 + 2 * l, -Math.PI / 2, 2.5 * l)
        '赤道帯の継ぎ目（列 7 と列 0）と２ページの境（列 3 と列 4）、継ぎ目をまたぐ三角形
        orime(z, {s, -1, 1}, {s, -1, -1}, sq(1, -1, 0), 0, sq(1, 0, 0), 0, 0, 0, 0, 8.5 * l)
        orime(z, {-s, 1, 1}, {-s, 1, -1}, sq(-1, 1, 0), 0, sq(-1, 0, 0), 0, 0, 0, 0, -0.5 * l)
        orime(z, {s, -1, 1}, {1, -1, s}, sq(1, 0, 1), -1, tri(1, -1, 1), -2, 8.5 * l, y0 - l / 2, r, -8.5 * l)
    End Sub

    <Fact>
    Public Sub PolesLandOnTheCentresOfTheCaps()
        Dim z As TenkyuZahyo = New TenshogiMain().zahyo
        Dim p As TenmonLib.stcSekkeiSekiiZahyo
        ' Any right ascension must give the same point at a pole; 5 h and 17 h are arbitrary.
        p.setValue(5, 90)
        Dim n As Zahyo.stcTenkyugiZahyo = z.toTenkyugi(p)
        Assert.Equal(-3, n.ptype)
        Assert.Equal(2, n.pNum)
        Assert.InRange(n.pX, z.x0 + 2.5 * z.planeL - 0.5, z.x0 + 2.5 * z.planeL + 0.5)
        Assert.InRange(n.pY, z.y0 - 2 * z.planeL - 0.5, z.y0 - 2 * z.planeL + 0.5)
        p.setValue(17, -90)
        Dim sp As Zahyo.stcTenkyugiZahyo = z.toTenkyugi(p)
        Assert.Equal(3, sp.ptype)
        Assert.InRange(sp.pY, z.y0 + 2 * z.planeL - 0.5, z.y0 + 2 * z.planeL + 0.5)
    End Sub

    <Fact>
    Public Sub OffsetTurnsAndHayamiModeMirrorsTheBand()
        Dim z As TenkyuZahyo = New TenshogiMain().zahyo
        Dim p As TenmonLib.stcSekkeiSekiiZahyo
        z.offset = 90
        p.setValue(1.5, 0)
        ' With offset 90, 1.5 h falls at the middle of column 0 and 4.5 h in column 1, so each
        ' band column spans 3 h and eight cover 24 h.
        Assert.Equal(0, z.toTenkyugi(p).pNum)
        Assert.InRange(z.toTenkyugi(p).pX, z.x0 + z.planeL / 2 - 0.5, z.x0 + z.planeL / 2 + 0.5)
        p.setValue(4.5, 0)
        Assert.Equal(1, z.toTenkyugi(p).pNum)
        z.hayamiMode = True
        ' hayamiMode moves the same point from column 1 to column 7, reversing the order of the
        ' band.
        Assert.Equal(7, z.toTenkyugi(p).pNum)
    End Sub

    <Fact>
    Public Sub DrawnSheetHasStarsAtSiriusAndVega()
        Dim tm As New TenshogiMain()
        ' Constellation names and Messier objects are hidden so nothing else can put the star
        ' colour at the test points.
        tm.tenkyu.names.seizaShow = False
        tm.tenkyu.messiers.show = False
        Dim star As Integer = tm.koses.color.ToArgb
        Dim withStars As Bitmap = drawSheet(tm)
        ' The second sheet, without stars, shows that the colour found on the first comes from the
        ' stars themselves.
        tm.koses.show = False
        Dim withoutStars As Bitmap = drawSheet(tm)
        For Each hr As Integer In {2491, 7001}
            ' Both sheets are checked at the same coordinates, so any difference comes from
            ' koses.show alone.
            Dim t As Zahyo.stcTenkyugiZahyo = tm.zahyo.toTenkyugi(tm.koses(hr).sekkeiSekii)
            Assert.True(hasColor(withStars, t, star))
            Assert.False(hasColor(withoutStars, t, star))
        Next
    End Sub

    ''' <summary>
    ''' 列 7 の北の三角形から継ぎ目の向こうの列 0 の赤道帯へ、赤道帯の中で辺を越える星座線：
    ''' 両端の列の近くにだけ描かれ、展開図の中ほど（列 1～6）を横切らない。
    ''' </summary>
    <Fact>
    Public Sub ALineFromTheSeamTriangleIntoTheBandStaysByTheSeam()
        Dim tm As New TenshogiMain()
        Dim z As TenkyuZahyo = tm.zahyo
        Dim a, b As TenmonLib.stcSekkeiSekiiZahyo
        a.setValue(21.5, 30)
        b.setValue(0.3, -20)
        Assert.Equal(7, z.toTenkyugi(a).pNum)
        Assert.Equal(-2, z.toTenkyugi(a).ptype)
        Assert.Equal(0, z.toTenkyugi(b).pNum)
        Assert.Equal(0, z.toTenkyugi(b).ptype)
        Dim bmp As New Bitmap(z.width, z.height)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            ' DrawLineOnTenkyu is not public, so it is called by reflection with the two end
            ' points, a black pen and the graphics.
            GetType(Seiza).GetMethod("DrawLineOnTenkyu", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                .Invoke(tm.tenkyu.seiza, New Object() {a, b, Pens.Black, g, 1.0})
        End Using
        Dim across As Integer = 0
        ' The scan covers x0 + 1.5 l to x0 + 6.5 l, and from 1.5 l above y0 to 0.5 l below it: the
        ' middle of the net between the two end columns.
        For x As Integer = CInt(z.x0 + 1.5 * z.planeL) To CInt(z.x0 + 6.5 * z.planeL)
            For y As Integer = CInt(z.y0 - 1.5 * z.planeL) To CInt(z.y0 + 0.5 * z.planeL)
                If bmp.GetPixel(x, y).ToArgb = Color.Black.ToArgb Then across += 1
            Next
        Next
        Assert.Equal(0, across)
    End Sub

    '点 t の周り（±1 画素）に色 c の画素がある
    Private Shared Function hasColor(ByVal bmp As Bitmap, ByVal t As Zahyo.stcTenkyugiZahyo, ByVal c As Integer) As Boolean
        ' Floors the point to its pixel and looks at the 3×3 block around it; a point within one
        ' pixel of the bitmap border makes GetPixel throw.
        For x As Integer = CInt(Math.Floor(t.pX)) - 1 To CInt(Math.Floor(t.pX)) + 1
            For y As Integer = CInt(Math.Floor(t.pY)) - 1 To CInt(Math.Floor(t.pY)) + 1
                If bmp.GetPixel(x, y).ToArgb = c Then Return True
            Next
        Next
        Return False
    End Function

    Private Shared Function drawSheet(ByVal tm As TenshogiMain) As Bitmap
        Dim bmp As New Bitmap(tm.zahyo.width, tm.zahyo.height)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            tm.drawTenkyu(g)
        End Using
        Return bmp
    End Function
End Class
