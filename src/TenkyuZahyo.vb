Imports tenshogi.Zahyo

Namespace Zahyo
    ''' <summary>
    ''' 展開図上の点：pX, pY はシート上の座標[pixel]、pNum は列（0～7）、ptype は面の種類
    ''' （0 赤道帯の正方形、±1 正方形、±2 三角形、±3 極の正方形。負は北側）。
    ''' </summary>
    Public Structure stcTenkyugiZahyo
        Dim pX As Single
        Dim pY As Single
        Dim pNum As Integer
        Dim ptype As Integer
    End Structure
End Namespace

''' <summary>
''' 天球を小菱形立方八面体の展開図に写す座標系と、架台の目盛環の大きさ。
''' </summary>
Public Class TenkyuZahyo
    ''' <summary>
    ''' Held in pixels. The constructor derives width, height and y0 from it once, so setting
    ''' tenkyuR later leaves those three unchanged.
    ''' </summary>
    Private sngTenkyuR As Single
    Private intWidth, intHeight As Integer
    Private intX0, intY0 As Integer
    ''' <summary>
    ''' Minutes of right ascension. toTenkyugi and fromTenkyugi divide it by 60 to get hours.
    ''' </summary>
    Private sngOffset As Single
    Private bolHayamiMode As Boolean
    ''' <summary>
    ''' Starts True in the constructor. retsuCenterX and fromTenkyugi use it to add a half-column
    ''' gap before column 4.
    ''' </summary>
    Private bolTwoPages As Boolean
    Private sngMemorikanWidth As Single
    Private sngMemorikanYohaku As Single
    Private myTani As New Tani

    Public Sub New()
        tenkyuR = 60 * myTani.mmToPx
        ' planeL is tenkyuR×2/(1+√2), so the sheet is 8.5 face edges wide: eight columns plus the
        ' half-column gap used with two pages. With tenkyuR at 60 mm, planeL is about 49.7 mm and
        ' the width about 422.5 mm in pixels.
        width = CInt(tenkyuR * 8.5 / (1 + Math.Sqrt(2)) * 2)
        ' The height is width/√2, about 298.8 mm at the default size. Putting y0 at half of it
        ' puts the equator band across the middle of the sheet.
        height = CInt(width / Math.Sqrt(2))
        x0 = 0
        y0 = CInt(height / 2)
        bolTwoPages = True
        sngMemorikanWidth = 10 * myTani.mmToPx
        sngMemorikanYohaku = 5 * myTani.mmToPx
    End Sub

    '天球の半径（中心から正方形の面まで）[pixel]
    Public Property tenkyuR() As Single
        Get
            Return sngTenkyuR
        End Get
        Set(ByVal value As Single)
            sngTenkyuR = value
        End Set
    End Property

    '面の一辺の長さ[pixel]
    Public ReadOnly Property planeL() As Single
        Get
            ' In the solid with edge 2 the square faces lie 1+√2 from the centre, so the edge is
            ' tenkyuR scaled by 2/(1+√2). A radius of 60 gives an edge of about 49.7.
            Return sngTenkyuR * 2 / (1 + Math.Sqrt(2))
        End Get
    End Property

    Public Property width() As Integer
        Get
            Return intWidth
        End Get
        Set(ByVal value As Integer)
            intWidth = value
        End Set
    End Property

    Public Property height() As Integer
        Get
            Return intHeight
        End Get
        Set(ByVal value As Integer)
            intHeight = value
        End Set
    End Property

    Public Property x0() As Integer
        Get
            Return intX0
        End Get
        Set(ByVal value As Integer)
            intX0 = value
        End Set
    End Property

    Public Property y0() As Integer
        Get
            Return intY0
        End Get
        Set(ByVal value As Integer)
            intY0 = value
        End Set
    End Property

    '赤経オフセット[分]
    Public Property offset() As Single
        Get
            Return sngOffset
        End Get
        Set(ByVal value As Single)
            sngOffset = value
        End Set
    End Property

    '星座早見モード（東西が逆）
    Public Property hayamiMode() As Boolean
        Get
            Return bolHayamiMode
        End Get
        Set(ByVal value As Boolean)
            bolHayamiMode = value
        End Set
    End Property

    '２ページに分けて印刷する
    Public Property twoPages() As Boolean
        Get
            Return bolTwoPages
        End Get
        Set(ByVal value As Boolean)
            bolTwoPages = value
        End Set
    End Property

    '目盛の内円の半径[pixel]：北極の正方形の面に外接する円の半径で、天球の大きさに従う
    Public ReadOnly Property memoriR() As Single
        Get
            ' Half the diagonal of a square face, edge×√2/2. An edge of 49.7 gives about 35.1.
            Return CSng(planeL * Math.Sqrt(2) / 2)
        End Get
    End Property

    '目盛環の幅[pixel]
    Public Property memorikanWidth() As Single
        Get
            Return sngMemorikanWidth
        End Get
        Set(ByVal value As Single)
            sngMemorikanWidth = value
        End Set
    End Property

    '目盛環の余白[pixel]
    Public Property memorikanYohaku() As Single
        Get
            Return sngMemorikanYohaku
        End Get
        Set(ByVal value As Single)
            sngMemorikanYohaku = value
        End Set
    End Property

    ''' <summary>
    ''' 赤経赤緯を展開図上の点にする。
    ''' 天球の中心から見たその方向の半直線が最初に当たる小菱形立方八面体の面（頂点は
    ''' (±1, ±1, ±(1+√2)) の並べ替え）を選び、その面の平面に中心から投影して、面の展開図上の
    ''' 位置に置く。列 k（pNum）の赤道帯の正方形は方位角 45°×k を向き、展開図の右へ方位角が
    ''' 増える（外から見た天球儀の向き：東が右）。方位角は赤経から赤経オフセット（分）を引いた
    ''' もので、列 0 の中心が赤経 offset 分を向く。星座早見モードでは方位角の向きを逆にする
    ''' （東西の鏡像：東が左）。
    ''' </summary>
    Public Function toTenkyugi(ByVal p As TenmonLib.stcSekkeiSekiiZahyo) As stcTenkyugiZahyo
        Dim z As stcTenkyugiZahyo
        ' Shifts the hours so that column 0 faces the offset. An offset of 15 minutes removes 0.25
        ' h.
        Dim ji As Double = p.sekkeiJi - sngOffset / 60.0
        If bolHayamiMode Then ji = -ji
        ' Converts hours to radians at 15° per hour, so 6 h becomes π/2.
        Dim a As Double = ji * Math.PI / 12.0
        Dim b As Double = p.sekiiDo * Math.PI / 180.0
        ' d is the unit vector of the direction: x toward azimuth 0, y toward azimuth 90°, z
        ' toward the north pole.
        Dim d0 As Double = Math.Cos(b) * Math.Cos(a)
        Dim d1 As Double = Math.Cos(b) * Math.Sin(a)
        Dim d2 As Double = Math.Sin(b)
        Dim i, best As Integer
        Dim s, sMax As Double

        '半直線が最初に当たる面：法線との内積を面までの距離で割った値が最大の面
        sMax = Double.MinValue
        For i = 0 To men.GetUpperBound(0)
            With men(i)
                ' The ray d·t meets the plane n·x = kyori at t = kyori/(n·d), so the face reached
                ' first has the largest s. For d=(1,0,0), the column-0 square gives 1/(1+√2) ≈
                ' 0.414, while the column-1 triangle gives only (1/√3)/2.548 ≈ 0.227.
                s = (.n(0) * d0 + .n(1) * d1 + .n(2) * d2) / .kyori
            End With
            ' On an edge two faces tie, and the strict > keeps the one earlier in men.
            If s > sMax Then
                sMax = s
                best = i
            End If
        Next

        With men(best)
            '面の平面への投影点から面の中心を引き、面の右・下向きの成分を取る（一辺 2 の単位）
            Dim t As Double = 1.0 / sMax
            Dim q0 As Double = d0 * t - .n(0) * .kyori
            Dim q1 As Double = d1 * t - .n(1) * .kyori
            Dim q2 As Double = d2 * t - .n(2) * .kyori
            Dim l As Double = planeL
            ' Dotting the offset with u and v gives its rightward and downward parts, and l/2
            ' turns edge-2 units into pixels.
            z.pX = CSng(retsuCenterX(.pNum) + (q0 * .u(0) + q1 * .u(1) + q2 * .u(2)) * l / 2)
            ' dy places the face centre against the equator row: 0 for the band, ∓1 for the
            ' squares, about ∓0.789 for the triangles and ∓2 for the poles. Negative values
            ' (upward) are north.
            z.pY = CSng(y0 + .dy * l + (q0 * .v(0) + q1 * .v(1) + q2 * .v(2)) * l / 2)
            z.pNum = .pNum
            z.ptype = .ptype
        End With
        Return z
    End Function

    ''' <summary>
    ''' toTenkyugi の逆：シートの点 (x, y)[pixel、拡大前] が展開図の面の上なら、その方向の赤経赤緯を
    ''' p に入れて True を返す。面の外（のりしろ、余白）なら False。
    ''' </summary>
    Friend Function fromTenkyugi(ByVal x As Double, ByVal y As Double, ByRef p As TenmonLib.stcSekkeiSekiiZahyo) As Boolean
        Dim l As Double = planeL
        Dim xx As Double = x - x0
        Dim k, ptype As Integer
        '列：２ページのときは列 4 の前に半列のすき間
        If bolTwoPages And xx >= 4 * l Then
            If xx < 4.5 * l Then Return False
            xx -= l / 2
        End If
        If xx < 0 Or xx >= 8 * l Then Return False
        ' Once xx is inside [0, 8l), the floor gives a column from 0 to 7.
        k = CInt(Math.Floor(xx / l))
        '段：赤道帯から上下へ
        Dim yy As Double = (y - y0) / l
        If Math.Abs(yy) <= 0.5 Then
            ptype = 0
        ElseIf Math.Abs(yy) <= 1.5 Then
            ptype = 2
            If k Mod 2 = 0 Then ptype = 1
        ElseIf Math.Abs(yy) <= 2.5 And k = 2 Then
            ptype = 3
        Else
            Return False
        End If
        ' Follows the rule that northern faces carry a negative ptype.
        If yy < 0 Then ptype = -ptype
        Dim m As stcMen = men(menIndex(k, ptype))
        '面の中心からのずれ（一辺 2 の単位）
        Dim a As Double = (x - retsuCenterX(k)) / (l / 2)
        Dim b As Double = (y - y0 - m.dy * l) / (l / 2)
        If Math.Abs(ptype) = 2 Then
            '三角形：底辺は赤道帯の側（北は b = 1/√3、南は b = -1/√3）、頂点は外側の 2/√3
            Dim r3 As Double = Math.Sqrt(3)
            Dim bb As Double = b
            If ptype < 0 Then bb = -b
            If bb < -1 / r3 Or bb > 2 / r3 - r3 * Math.Abs(a) Then Return False
        End If
        ' Rebuilds a point on the face plane: the centre n·kyori, plus a along u and b along v. It
        ' needs no normalising, because both angles come from Atan2 ratios.
        Dim d0 As Double = m.n(0) * m.kyori + a * m.u(0) + b * m.v(0)
        Dim d1 As Double = m.n(1) * m.kyori + a * m.u(1) + b * m.v(1)
        Dim d2 As Double = m.n(2) * m.kyori + a * m.u(2) + b * m.v(2)
        Dim ji As Double = Math.Atan2(d1, d0) * 12.0 / Math.PI
        ' Negating before the offset is added undoes toTenkyugi, which subtracts the offset first
        ' and then negates.
        If bolHayamiMode Then ji = -ji
        ' VB Mod keeps the sign of the dividend, hence Mod, +24, Mod. For example, -1.5 h becomes
        ' 22.5 h, and 24 h becomes 0.
        ji = ((ji + sngOffset / 60.0) Mod 24.0 + 24.0) Mod 24.0
        ' The declination is the elevation of d above the equator plane.
        p.setValue(ji, Math.Atan2(d2, Math.Sqrt(d0 * d0 + d1 * d1)) * 180.0 / Math.PI)
        Return True
    End Function

    '列 pNum、種類 ptype の面の men の中の番号（makeMen の並び：列ごとに赤道帯・北・南、最後に北極・南極）
    Private Shared Function menIndex(ByVal pNum As Integer, ByVal ptype As Integer) As Integer
        ' Follows the makeMen order: three per column (band, north, south), then 24 and 25 for the
        ' poles. Example: column 5 with ptype 2 gives 17.
        If ptype = -3 Then Return 24
        If ptype = 3 Then Return 25
        If ptype = 0 Then Return pNum * 3
        If ptype < 0 Then Return pNum * 3 + 1
        Return pNum * 3 + 2
    End Function

    '列 pNum の中心のＸ（２ページのときは列 4～7 が半列右へずれる）
    Private Function retsuCenterX(ByVal pNum As Integer) As Double
        ' Example with planeL 100 and x0 0: column 3 is centred at 350, and column 4 at 450 on one
        ' page or 500 with two pages.
        Dim x As Double = x0 + (pNum + 0.5) * planeL
        If bolTwoPages And pNum >= 4 Then x += planeL / 2
        Return x
    End Function

    ''' <summary>
    ''' 赤経赤緯を架台の目盛盤（北極が中心の極座標）の点にする。目盛盤の中心からのずれを返す。
    ''' 半径は北極からの角度に比例し、赤緯-90°が memoriR + memorikanWidth。角度は赤経（時）×15°で、
    ''' 上（-Y）から時計回り。jikoku は時刻の文字を t×15°回して点に立てるので文字の上が外を向き、
    ''' 12 時（t = 18）が北の切れ目のある左に来る。
    ''' </summary>
    Public Function toMemori(ByVal p As TenmonLib.stcSekkeiSekiiZahyo) As PointF
        ' The radius grows linearly from 0 at the north pole, and declination 0 gives half of
        ' memoriR+memorikanWidth. Unlike toTenkyugi, neither offset nor hayamiMode is applied.
        Dim r As Double = (memoriR + sngMemorikanWidth) * (90.0 - p.sekiiDo) / 180.0
        Dim a As Double = p.sekkeiJi * 15.0 * Math.PI / 180.0
        ' Screen y grows downward, so (sin, -cos) puts 0 h straight up and 6 h to the right,
        ' turning clockwise.
        Return New PointF(CSng(r * Math.Sin(a)), CSng(-r * Math.Cos(a)))
    End Function

#Region "面"
    ''' <summary>
    ''' 面一つ：単位法線 n、中心からの距離 kyori、展開図の右向き u と下向き v（面の平面上の
    ''' 単位ベクトル、外から見て）、列 pNum、種類 ptype、面の中心の y0 からのずれ dy[planeL]。
    ''' </summary>
    Private Structure stcMen
        ''' <summary>
        ''' n, u and v are three-element (x, y, z) arrays, with z toward the north pole.
        ''' </summary>
        Dim n() As Double
        Dim kyori As Double
        Dim u() As Double
        Dim v() As Double
        Dim pNum As Integer
        Dim ptype As Integer
        Dim dy As Double
    End Structure

    ''' <summary>
    ''' Built once, when the class is first used, and shared by all instances, since the faces do
    ''' not depend on the sheet size.
    ''' </summary>
    Private Shared men() As stcMen = makeMen()

    ''' <summary>
    ''' 26 の面。列 k の赤道帯の正方形（ptype 0）は方位角 45°×k を向く。偶数列にはその上下に
    ''' 赤緯±45°を向く正方形（∓1）、奇数列には赤緯±35.26°を向く三角形（∓2、底辺で赤道帯に
    ''' つながり頂点が外を向く）。極の正方形（∓3）は列 2 の正方形（∓1）の外側につながる。
    ''' </summary>
    Private Shared Function makeMen() As stcMen()
        Dim list As New List(Of stcMen)
        Dim r2 As Double = Math.Sqrt(2)
        Dim r3 As Double = Math.Sqrt(3)
        ' The vertices are the permutations of (±1, ±1, ±(1+√2)), so the edge is 2. The vertex
        ' (1,1,1+√2) puts the top square at about 2.414.
        Dim sq As Double = 1 + r2               '正方形までの距離
        ' Along (1,1,1)/√3, the same vertex gives (3+√2)/√3 ≈ 2.548.
        Dim tr As Double = (3 + r2) / r3        '三角形までの距離
        ' The triangle's base meets the band edge at 0.5, and its centroid lies a third of its
        ' height √3/2 further out: 0.5+0.289 ≈ 0.789 edges.
        Dim trDy As Double = 0.5 + 0.5 / r3     '三角形の重心の y0 からのずれ
        Dim k As Integer
        Dim c, s As Double

        For k = 0 To 7
            c = Math.Cos(k * Math.PI / 4)
            s = Math.Sin(k * Math.PI / 4)
            ' u = (-s, c, 0) points toward increasing azimuth, so azimuth grows to the right in
            ' every column. v = (0,0,-1) points south, down the sheet.
            list.Add(newMen(New Double() {c, s, 0}, sq, New Double() {-s, c, 0}, New Double() {0, 0, -1}, k, 0, 0))
            If k Mod 2 = 0 Then
                ' This square faces declination 45°. Its v runs down toward the band, so it joins
                ' the top edge of the band square.
                list.Add(newMen(New Double() {c / r2, s / r2, 1 / r2}, sq, New Double() {-s, c, 0}, New Double() {c / r2, s / r2, -1 / r2}, k, -1, -1))
                list.Add(newMen(New Double() {c / r2, s / r2, -1 / r2}, sq, New Double() {-s, c, 0}, New Double() {-c / r2, -s / r2, -1 / r2}, k, 1, 1))
            Else
                ' The normal (c√2, s√2, 1)/√3 is a unit vector about 35.26° north, and tr is the
                ' face's distance along it.
                list.Add(newMen(New Double() {c * r2 / r3, s * r2 / r3, 1 / r3}, tr, New Double() {-s, c, 0}, New Double() {c / r3, s / r3, -r2 / r3}, k, -2, -trDy))
                list.Add(newMen(New Double() {c * r2 / r3, s * r2 / r3, -1 / r3}, tr, New Double() {-s, c, 0}, New Double() {-c / r3, -s / r3, -r2 / r3}, k, 2, trDy))
            End If
        Next
        '列 2（方位角 90°）の正方形につながる極の正方形
        list.Add(newMen(New Double() {0, 0, 1}, sq, New Double() {-1, 0, 0}, New Double() {0, 1, 0}, 2, -3, -2))
        ' Both poles keep column 2's u of (-1,0,0). For the north pole v points toward azimuth
        ' 90°, and for this south pole -v does, so each pole continues column 2 beyond its square
        ' at dy ∓2.
        list.Add(newMen(New Double() {0, 0, -1}, sq, New Double() {-1, 0, 0}, New Double() {0, -1, 0}, 2, 3, 2))
        ' 26 faces, in the order menIndex expects.
        Return list.ToArray
    End Function

    Private Shared Function newMen(ByVal n() As Double, ByVal kyori As Double, ByVal u() As Double, ByVal v() As Double, _
                                   ByVal pNum As Integer, ByVal ptype As Integer, ByVal dy As Double) As stcMen
        Dim m As stcMen
        m.n = n
        m.kyori = kyori
        m.u = u
        m.v = v
        m.pNum = pNum
        m.ptype = ptype
        m.dy = dy
        Return m
    End Function
#End Region
End Class
