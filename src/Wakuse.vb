''' <summary>
''' 惑星（水星・金星・火星・木星・土星）。月ごとの位置を、tukiShow(1～12)の月の１日と
''' tukiShow(13)の12月31日に描く。位置は、惑星の日心黄経・黄緯・動径（name & "U"・"V"・"W" の
''' 級数）と、太陽の黄経から求めた地球の位置とから、地心の赤経赤緯（J2000）にして求める。
''' </summary>
Public Class Wakuse
    Inherits ATaiyokeTentai
    Private myZahyo As TenkyuZahyo
    Private strName As String
    ''' <summary>
    ''' Declared with upper bound 13, so indices 0 to 13 exist; tukiShow reads and writes them with
    ''' no range check, and an index outside 0 to 13 throws IndexOutOfRangeException.
    ''' </summary>
    Private bolTukiShow(13) As Boolean
    ''' <summary>
    ''' The three series are loaded once by the constructor and summed again by getNisshin for every
    ''' time asked, so each position comes from the same tables.
    ''' </summary>
    Private pU() As ATaiyokeTentai.stcSsiSsk    '日心黄経[度]
    Private pV() As ATaiyokeTentai.stcSsiSsk    '日心黄緯[度]
    Private pW() As ATaiyokeTentai.stcSsiSsk    '動径[AU]
    Private d As New DrawWakuse

    Private clrMarkColor As Color = Color.Black
    Private bolMarkShow As Boolean = True
    Private bolShineShow As Boolean
    Private bolNameShow As Boolean = True
    ''' <summary>
    ''' Multiplied by zoom in draw; a size or zoom of 0 makes the product 0, and draw then skips the
    ''' label rather than build a zero-sized font.
    ''' </summary>
    Private intNameFontSize As Integer = 4
    Private strNameFontName As String = "ＭＳ ゴシック"
    Private clrNameFontColor As Color = Color.White
    Private bolNameWakuseColorShow As Boolean

    Public Property markColor() As Color
        Get
            Return clrMarkColor
        End Get
        Set(ByVal value As Color)
            clrMarkColor = value
        End Set
    End Property

    Public Property markShow() As Boolean
        Get
            Return bolMarkShow
        End Get
        Set(ByVal value As Boolean)
            bolMarkShow = value
        End Set
    End Property

    Public Property shineShow() As Boolean
        Get
            Return bolShineShow
        End Get
        Set(ByVal value As Boolean)
            bolShineShow = value
        End Set
    End Property

    Public Property nameShow() As Boolean
        Get
            Return bolNameShow
        End Get
        Set(ByVal value As Boolean)
            bolNameShow = value
        End Set
    End Property

    Public Property nameFontSize() As Integer
        Get
            Return intNameFontSize
        End Get
        Set(ByVal value As Integer)
            intNameFontSize = value
        End Set
    End Property

    Public Property nameFontName() As String
        Get
            Return strNameFontName
        End Get
        Set(ByVal value As String)
            strNameFontName = value
        End Set
    End Property

    Public Property nameFontColor() As Color
        Get
            Return clrNameFontColor
        End Get
        Set(ByVal value As Color)
            clrNameFontColor = value
        End Set
    End Property

    Public Property nameWakuseColorShow() As Boolean
        Get
            Return bolNameWakuseColorShow
        End Get
        Set(ByVal value As Boolean)
            bolNameWakuseColorShow = value
        End Set
    End Property

    ''' <summary>
    ''' name は MERCURY VENUS MARS JUPITER SATURN のいずれか。
    ''' </summary>
    Public Sub New(ByVal zahyo As TenkyuZahyo, ByVal name As String)
        myZahyo = zahyo
        strName = name
        width = 6
        fill = True
        show = True
        color = Color.White
        ' The same name also picks the Japanese label in wamei and the symbol in draw, so it has
        ' to match the resource keys (name plus U, V or W) and the Select Case strings alike.
        pU = readSsiSsk(My.Resources.ResourceManager.GetString(name & "U"))
        pV = readSsiSsk(My.Resources.ResourceManager.GetString(name & "V"))
        pW = readSsiSsk(My.Resources.ResourceManager.GetString(name & "W"))
    End Sub

    Public ReadOnly Property name() As String
        Get
            Return strName
        End Get
    End Property

    '月ごとの表示（1～12は各月の１日、13は12月31日）
    Public Property tukiShow(ByVal tuki As Integer) As Boolean
        Get
            Return bolTukiShow(tuki)
        End Get
        Set(ByVal value As Boolean)
            bolTukiShow(tuki) = value
        End Set
    End Property

    '赤緯[度]（地心、J2000）
    ReadOnly Property getSekii As Kaku
        Get
            ' Each read runs the whole of getChishin again, including both series evaluations;
            ' getSekkei does the same, so reading both costs two full computations.
            Dim s As Kaku = New Kaku()
            s.deg = getChishin().sekiiDo
            Return s
        End Get
    End Property

    '赤経[時]（地心、J2000）
    ReadOnly Property getSekkei As Kaku
        Get
            Dim s As Kaku = New Kaku()
            s.ji = getChishin().sekkeiJi
            Return s
        End Get
    End Property

    ''' <summary>
    ''' gdayJst の地心赤経赤緯（J2000 の平均赤道・春分点）。
    ''' 地球の日心位置は、太陽の黄経（TenmonLib.getTaiyoKoke、その日の春分点）を J2000 に直して
    ''' 180°回したもの。動径は太陽の平均近点角から。惑星は光が届く時間だけ前の位置を使う。
    ''' </summary>
    Private Function getChishin() As TenmonLib.stcSekkeiSekiiZahyo
        Const kodoRad As Double = Math.PI / 180
        Const kotenKeisha As Double = 23.4392911 * kodoRad   'J2000 の黄道傾斜角
        Dim gmtime, koke, m, r, ex, ey, gx, gy, gz, kyori As Double
        Dim x, y, z As Double
        Dim p As TenmonLib.stcSekkeiSekiiZahyo

        ' Everything below treats gmtime as Julian centuries: the mean anomaly rate is per
        ' century, and the light time in days is divided by 36525 before it is subtracted.
        gmtime = t.T(gdayJst)
        koke = t.getTaiyoKoke(gdayJst.Year, gdayJst.Month, gdayJst.Day, gdayJst.Hour, gdayJst.Minute, gdayJst.Second)
        ' 歳差（黄経で 1.39697°/世紀）を戻して J2000 の黄経にし、太陽の反対が地球。
        koke = (koke - 1.39697 * gmtime + 180.0) * kodoRad
        m = (357.52911 + 35999.05029 * gmtime) * kodoRad
        ' Earth–Sun distance in AU. At gmtime 0, m is 357.52911°, cos m ≈ 0.99907 and cos 2m ≈
        ' 0.99628, so r ≈ 1.00014 − 0.01669 − 0.00014 ≈ 0.9833.
        r = 1.00014 - 0.016708 * Math.Cos(m) - 0.000141 * Math.Cos(2 * m)
        ' Earth is put in the ecliptic plane with z taken as 0, so only gz enters the distance and
        ' the later subtraction.
        ex = r * Math.Cos(koke)
        ey = r * Math.Sin(koke)

        getNisshin(gmtime, gx, gy, gz)
        ' Geometric distance from the first, unretarded position; it sets the delay for the second
        ' getNisshin call, done once and not iterated. At 5 AU the delay is 5 × 0.0057755 ≈ 0.0289
        ' days, about 7.9e-7 centuries. Earth itself stays at gmtime.
        kyori = Math.Sqrt((gx - ex) ^ 2 + (gy - ey) ^ 2 + gz ^ 2)
        ' 光は 1AU を 0.0057755 日で進む。
        getNisshin(gmtime - kyori * 0.0057755 / 36525, gx, gy, gz)
        ' Planet minus Earth gives the geocentric vector; gz needs no change because Earth's z is
        ' 0.
        gx = gx - ex
        gy = gy - ey

        ' 黄道座標から赤道座標へ
        x = gx
        ' Rotation about the x axis, the equinox direction, by the obliquity turns ecliptic y and
        ' z into equatorial ones; x is shared by both frames.
        y = gy * Math.Cos(kotenKeisha) - gz * Math.Sin(kotenKeisha)
        z = gy * Math.Sin(kotenKeisha) + gz * Math.Cos(kotenKeisha)
        ' The first Atan2 gives the right ascension in −π to π; the second gives the declination
        ' in −π/2 to π/2 and stays finite even when x and y are both 0.
        p.setRadValue(Math.Atan2(y, x), Math.Atan2(z, Math.Sqrt(x * x + y * y)))
        ' Brings the western half into range, e.g. −π/2 gives −6 h, stored as 18 h.
        If p.sekkeiJi < 0 Then p.sekkeiJi += 24.0
        Return p
    End Function

    ''' <summary>
    ''' 日心黄道直交座標[AU]（J2000）。
    ''' </summary>
    Private Sub getNisshin(ByVal gmtime As Double, ByRef x As Double, ByRef y As Double, ByRef z As Double)
        Dim l, b, r As Double
        ' U and V are summed in degrees and turned into radians here; W is already a radius in AU.
        l = sumSsiSsk(pU, gmtime) / 180 * Math.PI
        b = sumSsiSsk(pV, gmtime) / 180 * Math.PI
        r = sumSsiSsk(pW, gmtime)
        x = r * Math.Cos(b) * Math.Cos(l)
        y = r * Math.Cos(b) * Math.Sin(l)
        z = r * Math.Sin(b)
    End Sub

    '惑星の和名
    Private ReadOnly Property wamei() As String
        Get
            Select Case strName
                Case "MERCURY" : Return "水星"
                Case "VENUS" : Return "金星"
                Case "MARS" : Return "火星"
                Case "JUPITER" : Return "木星"
                Case "SATURN" : Return "土星"
            End Select
            Return strName
        End Get
    End Property

#Region "描画処理"

    ''' <summary>
    ''' gdayJst の位置に惑星を描く：markShow のときは DrawWakuse の記号、そうでなければ円。
    ''' shineShow のときは周りに輝き。nameShow のときは右に名前と月（12月31日は日も）。
    ''' </summary>
    Public Overloads Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        If Not show Then Exit Sub
        Dim r, x, y, rs As Single
        Dim i As Integer
        Dim p As Zahyo.stcTenkyugiZahyo
        Dim strText As String

        ' Radius in pixels: with the default width 6 and zoom 4, r is 12, which also scales the
        ' glow and the label offset.
        r = CSng(width / 2.0 * zoom)
        ' Stores into the inherited sekii and sekkei so that sekkeiSekii, read two lines down, is
        ' the position at the current gdayJst.
        sekii = getSekii
        sekkei = getSekkei
        p = myZahyo.toTenkyugi(sekkeiSekii)
        x = CSng(p.pX * zoom)
        y = CSng(p.pY * zoom)

        ' 輝き：半径 1.8r から r まで、外ほど薄い円を重ねる。
        If shineShow Then
            ' Discs from the outside in: i = 1 gives 1.8r at alpha 32, i = 4 gives 1.2r at alpha
            ' 128; each smaller disc is painted over the larger ones, so opacity builds toward the
            ' centre.
            For i = 1 To 4
                rs = CSng(r * (1.0 + 0.2 * (5 - i)))
                g.FillEllipse(New SolidBrush(Color.FromArgb(32 * i, color)), x - rs, y - rs, rs * 2, rs * 2)
            Next i
        End If

        ' A name not among the five draws no body at all while markShow is on.
        If markShow Then
            Select Case strName
                Case "MERCURY" : d.drawMercury(g, 0, x, y, r, color, markColor, fill)
                Case "VENUS" : d.drawVenus(g, 0, x, y, r, color, markColor, fill)
                Case "MARS" : d.drawMars(g, 0, x, y, r, color, markColor, fill)
                Case "JUPITER" : d.drawJupiter(g, 0, x, y, r, color, markColor, fill)
                Case "SATURN" : d.drawSaturn(g, 0, x, y, r, color, markColor, fill)
            End Select
        ElseIf fill Then
            g.FillEllipse(New SolidBrush(color), x - r, y - r, r * 2, r * 2)
        Else
            g.DrawEllipse(New Pen(color), x - r, y - r, r * 2, r * 2)
        End If

        ' The Font constructor rejects a size of 0 or less, so the product is checked before the
        ' font is built.
        If nameShow And nameFontSize * zoom > 0 Then
            ' Jupiter on January 1 gives 木星1月 and on December 31 gives 木星12月31日; only the first of
            ' a month leaves out the day.
            strText = wamei & CStr(gdayJst.Month) & "月"
            If gdayJst.Day <> 1 Then strText &= CStr(gdayJst.Day) & "日"
            Dim strFormat As New StringFormat
            strFormat.Alignment = StringAlignment.Near
            strFormat.LineAlignment = StringAlignment.Center
            Dim wf As New Font(New FontFamily(nameFontName), CSng(nameFontSize * zoom), FontStyle.Regular)
            Dim fontBrush As SolidBrush
            If nameWakuseColorShow Then
                fontBrush = New SolidBrush(color)
            Else
                fontBrush = New SolidBrush(nameFontColor)
            End If
            ' 土星の環は 1.5r まで出るので、その外から書く。
            g.DrawString(strText, wf, fontBrush, CSng(x + r * 1.6), y, strFormat)
            wf.Dispose()
            strFormat.Dispose()
        End If
    End Sub

#End Region
End Class
