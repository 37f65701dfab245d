''' <summary>
''' 天の川。点描（realShow が False）は MILKYWAY の輪郭の内側に、密度 mitsudo（1～10）に比例
''' する数の点を決まった乱数で散らす。精密（realShow が True）は MILKYWAY2 の明るさ 1～5 の升を、
''' 明るさの段ごとに半透明の Color で重ねて塗る。どちらも Tenkyu.draw が面の内側に切り抜く。
''' MILKYWAY は赤緯+90°からの行ごとに、赤経0°から外・内・外…と交互に続く升の数。MILKYWAY2 は
''' 行ごとに「明るさ:升の数」。行の数から升の大きさ（180°÷行数）が決まり、列は行の２倍。
''' </summary>
Public Class Amanogawa
    Private myZahyo As TenkyuZahyo
    Private myTani As New Tani
    Private rinkaku(,) As Boolean   '輪郭の内側 [行（赤緯）, 列（赤経）]
    Private akarusa(,) As Byte      '明るさ 0～5 [行, 列]
    ''' <summary>
    ''' Set only at the end of load, so the two resources are parsed once per instance; if parsing
    ''' throws, it stays False and the next draw tries again.
    ''' </summary>
    Private bolLoaded As Boolean

    Private bolShow As Boolean = True
    Private bolRealShow As Boolean
    Private clrColor As Color = Color.LightGray
    Private intMitsudo As Integer = 5

    Public Property show() As Boolean
        Get
            Return bolShow
        End Get
        Set(ByVal value As Boolean)
            bolShow = value
        End Set
    End Property

    Public Property realShow() As Boolean
        Get
            Return bolRealShow
        End Get
        Set(ByVal value As Boolean)
            bolRealShow = value
        End Set
    End Property

    Public Property Color() As Color
        Get
            Return clrColor
        End Get
        Set(ByVal value As Color)
            clrColor = value
        End Set
    End Property

    Public Property mitsudo() As Integer
        Get
            Return intMitsudo
        End Get
        Set(ByVal value As Integer)
            intMitsudo = value
        End Set
    End Property

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
    End Sub

    ''' <summary>
    ''' MILKYWAY と MILKYWAY2 をまだ読んでいなければ読む。
    ''' </summary>
    Public Sub load()
        If bolLoaded Then Exit Sub
        ' splitLines drops empty lines, so element 0 is the header and elements 1 to the upper
        ' bound are grid rows.
        Dim r() As String = splitLines(My.Resources.MILKYWAY)
        Dim a() As String = splitLines(My.Resources.MILKYWAY2)
        Dim nr As Integer = r.GetUpperBound(0)
        Dim na As Integer = a.GetUpperBound(0)
        Dim i, j, c, n As Integer
        Dim naka As Boolean
        Dim s As String

        ' nr rows by 2·nr columns, so each cell is 180/nr degrees square: with 90 rows the cells
        ' are 2° and there are 180 columns.
        ReDim rinkaku(nr - 1, nr * 2 - 1)
        For i = 1 To nr
            c = 0
            naka = False
            ' Runs are separated by single spaces and alternate outside, inside, outside from RA
            ' 0°, and only inside runs are marked. Example: "3 2 5" leaves columns 0–2 and 5–9
            ' False and sets columns 3–4.
            For Each s In r(i).Split(" "c)
                n = CInt(s)
                If naka Then
                    ' A row whose runs add up to more than the column count fails with an index
                    ' error.
                    For j = c To c + n - 1
                        rinkaku(i - 1, j) = True
                    Next
                End If
                c += n
                naka = Not naka
            Next
        Next

        ReDim akarusa(na - 1, na * 2 - 1)
        For i = 1 To na
            c = 0
            For Each s In a(i).Split(" "c)
                ' Each item is brightness:count, so "4:3" fills the next three columns with
                ' brightness 4.
                Dim f() As String = s.Split(":"c)
                n = CInt(f(1))
                For j = c To c + n - 1
                    akarusa(i - 1, j) = CByte(f(0))
                Next
                c += n
            Next
        Next
        bolLoaded = True
    End Sub

    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        If Not show Then Exit Sub
        load()
        If realShow Then
            drawReal(g, zoom)
        Else
            drawDot(g, zoom)
        End If
    End Sub

    ''' <summary>
    ''' 点描：天球上に一様な点を mitsudo×4000 個作り（種を決めた乱数なので毎回同じ）、輪郭の
    ''' 内側のものを半径 0.25mm の点で描く。
    ''' </summary>
    Private Sub drawDot(ByVal g As Graphics, ByVal zoom As Double)
        ' A fixed seed produces the same points on every redraw, so the dots do not move when the
        ' sheet is redrawn.
        Dim rnd As New Random(1)
        Dim brush As New SolidBrush(Color)
        Dim r As Single = CSng(0.25 * myTani.mmToPx * zoom)
        Dim nr As Integer = rinkaku.GetLength(0)
        Dim nc As Integer = rinkaku.GetLength(1)
        Dim p As TenmonLib.stcSekkeiSekiiZahyo
        Dim t As Zahyo.stcTenkyugiZahyo
        Dim i, row, col As Integer
        Dim ra, dec As Double

        For i = 1 To mitsudo * 4000
            ' Taking the arcsine of a uniform value in −1…1 spreads declination so points are
            ' uniform per area on the sphere, not crowded at the poles.
            dec = Math.Asin(rnd.NextDouble * 2 - 1) * 180 / Math.PI
            ra = rnd.NextDouble * 360
            ' Row 0 is dec +90°. Dec −90° would give row nr, so Min clamps it to the last row.
            ' Example: nr = 90 and dec = 45 give floor(22.5), which is row 22.
            row = Math.Min(nr - 1, CInt(Math.Floor((90 - dec) / 180 * nr)))
            col = Math.Min(nc - 1, CInt(Math.Floor(ra / 360 * nc)))
            If rinkaku(row, col) Then
                ' setValue takes RA in hours, hence the division by 15.
                p.setValue(ra / 15, dec)
                t = myZahyo.toTenkyugi(p)
                g.FillEllipse(brush, CSng(t.pX * zoom) - r, CSng(t.pY * zoom) - r, r * 2, r * 2)
            End If
        Next
        brush.Dispose()
    End Sub

    ''' <summary>
    ''' 濃淡：シートと同じ大きさ（拡大率 2 まで）の画像の、面の上の画素ごとにその方向の明るさ
    ''' （升の明るさ 0～5 を赤経・赤緯の向きに直線補間したもの）を求め、明るさ 1 ごとに透明度
    ''' 56/255 の Color を重ねた濃さで塗って、シートに拡大して貼る。
    ''' </summary>
    Private Sub drawReal(ByVal g As Graphics, ByVal zoom As Double)
        Dim nr As Integer = akarusa.GetLength(0)
        Dim nc As Integer = akarusa.GetLength(1)
        Dim masu As Double = 180.0 / nr
        ' Capping the scale at 2 bounds the bitmap size; above zoom 2 the bitmap is stretched when
        ' it is drawn.
        Dim s As Double = Math.Min(zoom, 2.0)
        Dim bw As Integer = Math.Max(1, CInt(myZahyo.width * s))
        Dim bh As Integer = Math.Max(1, CInt(myZahyo.height * s))
        ' The array is zero-filled, so pixels off the face or with no brightness stay fully
        ' transparent.
        Dim px(bw * bh - 1) As Integer
        Dim p As TenmonLib.stcSekkeiSekiiZahyo
        Dim xx, yy, i0, j0, j1 As Integer
        Dim fi, fj, lv As Double
        ' Only the RGB part of Color is kept; the alpha is built for each pixel.
        Dim rgb As Integer = Color.ToArgb And &HFFFFFF

        For yy = 0 To bh - 1
            For xx = 0 To bw - 1
                ' Each pixel centre is mapped back to sheet units, and only pixels for which
                ' fromTenkyugi returns True are painted.
                If myZahyo.fromTenkyugi((xx + 0.5) / s, (yy + 0.5) / s, p) Then
                    '升の中心どうしの間で補間する
                    fi = (90.0 - p.sekiiDo) / masu - 0.5
                    fj = p.sekkeiJi * 15.0 / masu - 0.5
                    ' Subtracting 0.5 puts whole values of fi and fj on cell centres. Example: fj
                    ' = −0.3 gives j0 = −1 and a fraction of 0.7; then j0 wraps to nc − 1 and j1
                    ' to 0.
                    i0 = CInt(Math.Floor(fi))
                    j0 = CInt(Math.Floor(fj))
                    fi -= i0
                    fj -= j0
                    ' Columns wrap across RA 0h/24h. Rows do not wrap; level clamps them to the
                    ' top or bottom row instead.
                    j1 = (j0 + 1 + nc) Mod nc
                    j0 = (j0 + nc) Mod nc
                    lv = (1 - fi) * ((1 - fj) * level(i0, j0) + fj * level(i0, j1)) + _
                         fi * ((1 - fj) * level(i0 + 1, j0) + fj * level(i0 + 1, j1))
                    If lv > 0 Then
                        ' Alpha is 255·(1 − (1 − 56/255)^lv), the same as lv stacked layers of
                        ' alpha 56. So lv = 1 gives 56 and lv = 5 gives about 181.
                        px(yy * bw + xx) = (CInt(255 * (1 - (1 - 56 / 255.0) ^ lv)) << 24) Or rgb
                    End If
                End If
            Next
        Next

        Dim bmp As New Bitmap(bw, bh, Imaging.PixelFormat.Format32bppArgb)
        Dim bd As Imaging.BitmapData = bmp.LockBits(New Rectangle(0, 0, bw, bh), Imaging.ImageLockMode.WriteOnly, Imaging.PixelFormat.Format32bppArgb)
        ' Rows are copied one at a time because Stride may be larger than bw × 4 bytes.
        For yy = 0 To bh - 1
            Runtime.InteropServices.Marshal.Copy(px, yy * bw, bd.Scan0 + yy * bd.Stride, bw)
        Next
        bmp.UnlockBits(bd)
        ' The bitmap is drawn at width·zoom by height·zoom, so when zoom exceeds 2 it is enlarged
        ' by zoom/2.
        g.DrawImage(bmp, 0.0F, 0.0F, CSng(bw / s * zoom), CSng(bh / s * zoom))
        bmp.Dispose()
    End Sub

    '行 i（赤緯の向き、範囲外は端の行）、列 j の升の明るさ
    Private Function level(ByVal i As Integer, ByVal j As Integer) As Integer
        ' Only the row is clamped; j must already be in 0 to nc − 1, which drawReal ensures by
        ' wrapping.
        i = Math.Max(0, Math.Min(akarusa.GetUpperBound(0), i))
        Return akarusa(i, j)
    End Function

    '見出しの１行目も含めて、空でない行に分ける
    Private Function splitLines(ByVal text As String) As String()
        ' Splitting on both CR and LF with RemoveEmptyEntries means CRLF, LF and blank lines never
        ' yield empty rows.
        Return text.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
    End Function
End Class
