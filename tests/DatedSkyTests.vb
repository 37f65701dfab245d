''' <summary>
''' 日付で変わる空：月と惑星の位置、閏年の日付環、差分の図。比べる値は astronomy-engine 2.1.19
''' （地心、J2000 の赤道座標。惑星は光行時と光行差の補正つき）で求めたもの。
''' </summary>
Public Class DatedSkyTests

    ''' <summary>
    ''' 二つの赤経[時]・赤緯[度]の間の角[度]。
    ''' </summary>
    Private Shared Function kaku(ByVal ra1 As Double, ByVal dec1 As Double, ByVal ra2 As Double, ByVal dec2 As Double) As Double
        ' Spherical law of cosines; the right ascension difference in hours is turned into degrees
        ' by × 15.
        Dim r As Double = Math.PI / 180
        Dim c As Double = Math.Sin(dec1 * r) * Math.Sin(dec2 * r) + Math.Cos(dec1 * r) * Math.Cos(dec2 * r) * Math.Cos((ra1 - ra2) * 15 * r)
        ' Rounding can push c a little above 1, where Acos returns NaN and InRange would fail;
        ' clamping makes identical points give exactly 0.
        Return Math.Acos(Math.Min(1.0, c)) / r
    End Function

    <Fact>
    Public Sub MoonAndJupiterStandWhereTheEphemerisPutsThem()
        Dim m As New tenshogi.TenshogiMain()
        Dim moon As tenshogi.Moon = m.tenkyu.moon
        moon.gdayJst = New Date(2026, 3, 15, 20, 0, 0)
        ' The allowed error is half a degree in any direction on the sky.
        Assert.InRange(kaku(moon.getSekkei.ji, moon.getSekii.deg, 20.8785, -20.1653), 0.0, 0.5)
        moon.gdayJst = New Date(2026, 1, 20, 20, 0, 0)
        Assert.InRange(kaku(moon.getSekkei.ji, moon.getSekii.deg, 21.4663, -16.8119), 0.0, 0.5)

        Dim jupiter As tenshogi.Wakuse = m.tenkyu.jupiter
        jupiter.gdayJst = New Date(2026, 2, 1, 20, 0, 0)
        Assert.InRange(kaku(jupiter.getSekkei.ji, jupiter.getSekii.deg, 7.2273, 22.6655), 0.0, 0.5)
        Dim mars As tenshogi.Wakuse = m.tenkyu.mars
        mars.gdayJst = New Date(2026, 2, 1, 20, 0, 0)
        Assert.InRange(kaku(mars.getSekkei.ji, mars.getSekii.deg, 20.6259, -19.6012), 0.0, 0.5)
    End Sub

    ''' <summary>
    ''' 日付環の目盛を、環の外の縁のすぐ内側の円に沿って数える（どの目盛もそこを横切る）。
    ''' </summary>
    Private Shared Function countDayMarks(ByVal year As Integer) As Integer
        Dim m As New tenshogi.TenshogiMain()
        Dim h As tenshogi.Hizuke = m.kadai.HizukeMemori
        Dim z As tenshogi.TenkyuZahyo = m.zahyo
        Dim zoom As Double = 4
        ' c is both the ring centre in sheet units and half the bitmap size, with a 10-unit margin
        ' beyond the ring's outer edge.
        Dim c As Integer = CInt(z.memoriR + z.memorikanWidth + 10)
        ' Sampling radius in pixels, 90 % of the way across the ring from memoriR, where every
        ' mark is crossed.
        Dim r As Double = (z.memoriR + z.memorikanWidth * 0.9) * zoom
        Dim n As Integer = 0
        Dim dark, before As Boolean
        h.year = year
        h.color = Color.Black
        h.backColor = Color.White
        ' 1 画素の斜めの線は角でしかつながらず、円に沿って調べると間をすり抜けるので 2 画素にする。
        h.lineWidth = 2
        Using bmp As New Bitmap(CInt(c * 2 * zoom), CInt(c * 2 * zoom))
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                h.draw(c, c, g, zoom)
            End Using
            ' 36001 samples at 0.01° steps; the last repeats angle 0, so a mark that begins just
            ' before 360° is still counted.
            For i As Integer = 0 To 36000
                Dim a As Double = i / 36000.0 * 2 * Math.PI
                Dim p As Color = bmp.GetPixel(CInt(c * zoom + r * Math.Cos(a)), CInt(c * zoom + r * Math.Sin(a)))
                ' Dark means an average channel value below 128, so anti-aliased edge pixels count
                ' by their brightness.
                dark = CInt(p.R) + p.G + p.B < 384
                If i = 0 Then
                    before = dark
                ElseIf dark And Not before Then
                    n += 1
                End If
                before = dark
            Next
        End Using
        Return n
    End Function

    <Fact>
    Public Sub DateRingHas366DaysIn2028()
        ' 2028 is a leap year and 2027 is not, so the ring must gain exactly one mark.
        Assert.Equal(366, countDayMarks(2028))
        Assert.Equal(365, countDayMarks(2027))
    End Sub

    <Fact>
    Public Sub DifferenceSheetHasTheDatedObjectsAndNoStars()
        Dim m As New tenshogi.TenshogiMain()
        m.year = 2026
        m.month = 3
        ' With zoom 1 the sheet coordinates from toTenkyugi serve directly as pixel coordinates.
        m.zoom = 1
        m.tenkyu.moon.color = Color.Red
        m.tenkyu.moon.kageColor = Color.Red
        m.tenkyu.jupiter.color = Color.Lime
        ' Without the symbol Jupiter is a plain circle in its color, so the pixel at its centre
        ' can be compared with Lime exactly.
        m.tenkyu.jupiter.markShow = False
        ' Turns on the January 1 position, the date checked below.
        m.tenkyu.jupiter.tukiShow(1) = True
        Dim sirius As New tenshogi.TenmonLib.stcSekkeiSekiiZahyo
        sirius.setValue(6.7525, -16.7161)
        Dim ps As tenshogi.Zahyo.stcTenkyugiZahyo = m.zahyo.toTenkyugi(sirius)

        Using bmp As New Bitmap(m.zahyo.width, m.zahyo.height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                m.drawTenkyu(g)
            End Using
            ' 天球の図では、シリウスの所が面の色でも白でもない（星が描いてある）。
            Dim c As Integer = bmp.GetPixel(CInt(ps.pX), CInt(ps.pY)).ToArgb()
            Assert.NotEqual(m.tenkyu.Color.ToArgb(), c)
            Assert.NotEqual(Color.White.ToArgb(), c)
        End Using

        Using bmp As New Bitmap(m.zahyo.width, m.zahyo.height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                m.drawTenkyuSabun(g)
            End Using
            ' The difference sheet must leave Sirius's spot as background.
            Assert.Equal(Color.White.ToArgb(), bmp.GetPixel(CInt(ps.pX), CInt(ps.pY)).ToArgb())
            ' 3月15日の月と1月1日の木星が、Tenkyu.draw と同じ場所にある。
            Dim moon As tenshogi.Moon = m.tenkyu.moon
            moon.gdayJst = New Date(2026, 3, 15, 20, 0, 0)
            ' Same steps as Wakuse.draw: refresh sekkei and sekii so sekkeiSekii gives the
            ' position for the new date.
            moon.sekkei = moon.getSekkei
            moon.sekii = moon.getSekii
            Dim pm As tenshogi.Zahyo.stcTenkyugiZahyo = m.zahyo.toTenkyugi(moon.sekkeiSekii)
            Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(CInt(pm.pX), CInt(pm.pY)).ToArgb())
            Dim jupiter As tenshogi.Wakuse = m.tenkyu.jupiter
            jupiter.gdayJst = New Date(2026, 1, 1, 20, 0, 0)
            jupiter.sekkei = jupiter.getSekkei
            jupiter.sekii = jupiter.getSekii
            Dim pj As tenshogi.Zahyo.stcTenkyugiZahyo = m.zahyo.toTenkyugi(jupiter.sekkeiSekii)
            Assert.Equal(Color.Lime.ToArgb(), bmp.GetPixel(CInt(pj.pX), CInt(pj.pY)).ToArgb())
        End Using
    End Sub
End Class
