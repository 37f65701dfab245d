Imports System.Drawing.Drawing2D

''' <summary>
''' 月。gdayJst の位置（赤経赤緯）を MOONSSK・MOONSSI の級数の和で求め、月齢による満ち欠けの形と
''' 日の数字を描く。
''' </summary>
Public Class Moon
    Inherits ATaiyokeTentai
    ''' <summary>
    ''' 級数の項（Sun と同じ並び：n,a,t,b,c）。要素 0 は使わない。
    ''' </summary>
    Private pSsk() As ATaiyokeTentai.stcSsiSsk ''赤経[時] "MOONSSK.txt"
    ''' <summary>
    ''' Both term arrays are read once in the constructor. sumSsiSsk sums them at t.T(gdayJst) each
    ''' time a position is asked for.
    ''' </summary>
    Private pSsi() As ATaiyokeTentai.stcSsiSsk ''赤緯[度] "MOONSSI.txt"
    Private myZahyo As TenkyuZahyo

    ''' <summary>
    ''' These are the phase-drawing defaults: a gray shadow, a black outline, and a white day number
    ''' at 4 points before zoom.
    ''' </summary>
    Private clrKageColor As Color = Color.Gray
    Private clrBorderColor As Color = Color.Black
    Private bolBorderShow As Boolean = True
    Private bolFillKage As Boolean = True
    Private intFontSize As Integer = 4
    Private strFontName As String = "ＭＳ ゴシック"
    Private clrFontColor As Color = Color.White

    Public Property kageColor() As Color
        Get
            Return clrKageColor
        End Get
        Set(ByVal value As Color)
            clrKageColor = value
        End Set
    End Property

    Public Property borderColor() As Color
        Get
            Return clrBorderColor
        End Get
        Set(ByVal value As Color)
            clrBorderColor = value
        End Set
    End Property

    Public Property borderShow() As Boolean
        Get
            Return bolBorderShow
        End Get
        Set(ByVal value As Boolean)
            bolBorderShow = value
        End Set
    End Property

    Public Property fillKage() As Boolean
        Get
            Return bolFillKage
        End Get
        Set(ByVal value As Boolean)
            bolFillKage = value
        End Set
    End Property

    Public Property fontSize() As Integer
        Get
            Return intFontSize
        End Get
        Set(ByVal value As Integer)
            intFontSize = value
        End Set
    End Property

    Public Property fontName() As String
        Get
            Return strFontName
        End Get
        Set(ByVal value As String)
            strFontName = value
        End Set
    End Property

    Public Property fontColor() As Color
        Get
            Return clrFontColor
        End Get
        Set(ByVal value As Color)
            clrFontColor = value
        End Set
    End Property

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
        ' color, width, fill and show are inherited. Here width is the disc diameter before zoom,
        ' so the drawn radius is width / 2 × zoom.
        color = Color.Yellow
        width = 8
        fill = True
        show = True
        pSsi = readSsiSsk(My.Resources.MOONSSI)
        pSsk = readSsiSsk(My.Resources.MOONSSK)
    End Sub

    '赤緯[度]（地心、J2000）
    ReadOnly Property getSekii As Kaku
        Get
            Dim s As Kaku = New Kaku()
            ' The declination is the plain sum of the series terms, with no wrapping.
            s.deg = sumSsiSsk(pSsi, t.T(gdayJst))
            Return s
        End Get
    End Property

    '赤経[時]（地心、J2000）。級数の和は月の運行とともに増え続けるので 0～24 時に直す。
    ReadOnly Property getSekkei As Kaku
        Get
            Dim s As Kaku = New Kaku()
            Dim ji As Double = sumSsiSsk(pSsk, t.T(gdayJst))
            ' This wraps the sum into the range 0 to below 24. For example, 27.5 − floor(1.15) ×
            ' 24 = 3.5, and −1 − (−1) × 24 = 23.
            ji = ji - Math.Floor(ji / 24.0) * 24.0
            s.ji = ji
            Return s
        End Get
    End Property

#Region "描画処理"

    ''' <summary>
    ''' gdayJst の月を描く：光る部分を color、影を kageColor（fillKage のとき）、輪郭を borderColor
    ''' （borderShow のとき）、右に日の数字。光る側は展開図の上で太陽のある向き（満月までは赤経の
    ''' 小さい方、満月のあとは大きい方）。
    ''' </summary>
    Public Overloads Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        If Not show Then Exit Sub
        Dim r, x, y, ux, uy As Single
        Dim p, q As Zahyo.stcTenkyugiZahyo
        Dim zahyo As TenmonLib.stcSekkeiSekiiZahyo
        Dim age, cosPhase, len As Double
        Dim i, n As Integer
        Dim s, yy, xx As Double
        Dim lit(), kage() As PointF

        r = CSng(width / 2.0 * zoom)
        ' Setting sekii and sekkei fills the inherited sekkeiSekii that toTenkyugi reads. Both
        ' getters recompute from gdayJst, so gdayJst must be set before draw.
        sekii = getSekii
        sekkei = getSekkei
        p = myZahyo.toTenkyugi(sekkeiSekii)
        x = CSng(p.pX * zoom)
        y = CSng(p.pY * zoom)

        ' 満月までの太陽の向き：展開図の上で赤経が小さくなる向き。少しずらした点が別の面に入るときは、
        ' 逆にずらして向きを反対にする。
        zahyo.setValue(sekkeiSekii.sekkeiJi - 0.05, sekkeiSekii.sekiiDo)
        q = myZahyo.toTenkyugi(zahyo)
        ux = q.pX - p.pX
        uy = q.pY - p.pY
        ' If the probe falls on another face number or type, its net position is unrelated.
        ' Probing the other way and subtracting in reverse order keeps u pointing toward smaller
        ' right ascension.
        If q.pNum <> p.pNum Or q.ptype <> p.ptype Then
            zahyo.setValue(sekkeiSekii.sekkeiJi + 0.05, sekkeiSekii.sekiiDo)
            q = myZahyo.toTenkyugi(zahyo)
            ux = p.pX - q.pX
            uy = p.pY - q.pY
        End If
        len = Math.Sqrt(ux * ux + uy * uy)
        ' When both points coincide, the direction defaults to screen left.
        If len > 0 Then
            ux = CSng(ux / len)
            uy = CSng(uy / len)
        Else
            ux = -1
            uy = 0
        End If

        ' 月齢から位相角：新月 0°、満月 180°。getMoonAge は世界時 0 時（日本時 9 時）の月齢なので、
        ' 時刻の分を足す。光る部分は、太陽の向きを +u とする座標で u > cos(位相角)·√(r² − v²) のところ。
        age = t.getMoonAge(gdayJst) + (gdayJst.TimeOfDay.TotalHours - 9.0) / 24.0
        ' The phase angle is age / 29.530589 × 360°. At age ≈ 7.38 the angle is 90° and cos is 0,
        ' so the terminator is a straight diameter and half the disc is lit.
        cosPhase = Math.Cos(age / 29.530589 * 2 * Math.PI)
        ' 満月を過ぎると月は太陽の西にあり、太陽は赤経の大きい方になる。
        If Math.Sin(age / 29.530589 * 2 * Math.PI) < 0 Then
            ux = -ux
            uy = -uy
        End If
        ' With 16 steps, each outline has 17 points on the rim and 17 on the terminator, giving 2n
        ' + 2 = 34 points.
        n = 16
        ReDim lit(2 * n + 1)
        ReDim kage(2 * n + 1)
        For i = 0 To n
            ' v = r·cos(πi / n) runs from r down to −r, and s is the half-chord √(r² − v²) at that
            ' v. Max(0, …) guards against tiny negative rounding.
            yy = r * Math.Cos(Math.PI * i / n)
            s = Math.Sqrt(Math.Max(0.0, r * r - yy * yy))
            xx = cosPhase * s
            ' 周（光る側・影の側）を v = r から -r へ、明暗の境を -r から r へ戻る。
            lit(i) = New PointF(CSng(x + s * ux - yy * uy), CSng(y + s * uy + yy * ux))
            kage(i) = New PointF(CSng(x - s * ux - yy * uy), CSng(y - s * uy + yy * ux))
            ' The terminator sits at u = cosPhase × s. At full moon cos is −1, so the lit polygon
            ' covers the whole disc. At new moon cos is 1, so it shrinks to nothing.
            lit(2 * n + 1 - i) = New PointF(CSng(x + xx * ux - yy * uy), CSng(y + xx * uy + yy * ux))
            ' The shadow reuses the terminator points, so the two polygons meet with no gap.
            kage(2 * n + 1 - i) = lit(2 * n + 1 - i)
        Next i

        ' The shadow is filled first so the lit part is painted over it.
        If fillKage Then
            g.FillPolygon(New SolidBrush(kageColor), kage)
        End If
        If fill Then
            g.FillPolygon(New SolidBrush(color), lit)
        Else
            g.DrawPolygon(New Pen(color), lit)
        End If
        If borderShow Then
            g.DrawEllipse(New Pen(borderColor), x - r, y - r, r * 2, r * 2)
        End If

        ' The day of the month is written just outside the right edge of the disc, at its vertical
        ' centre.
        drawText(CStr(gdayJst.Day), x + r, y, CSng(fontSize * zoom), g)
    End Sub

    ''' <summary>
    ''' 日の数字を x の右、y を中心の高さに書く。
    ''' </summary>
    Private Sub drawText(ByVal text As String, ByVal x As Single, ByVal y As Single, ByVal size As Single, ByVal g As Graphics)
        ' A size of zero or less draws no number. This avoids building a font with a non-positive
        ' size.
        If size <= 0 Then Exit Sub
        Dim strFormat As New StringFormat
        strFormat.Alignment = StringAlignment.Near
        strFormat.LineAlignment = StringAlignment.Center
        Dim wf As New Font(New FontFamily(fontName), size, FontStyle.Regular)
        g.DrawString(text, wf, New SolidBrush(fontColor), x, y, strFormat)
        wf.Dispose()
        strFormat.Dispose()
    End Sub

#End Region
End Class
