Imports System.Drawing.Drawing2D
Imports tenshogi.TenmonLib
''' <summary>
''' 架台の日付環：その年の日数（365または366）の目盛、月名と日の数字。
''' </summary>
Public Class Hizuke

    Private intYear As Integer                  '年
    Private intFontSizeGatsu As Integer = 8         '月の文字のサイズ
    Private intFontSizeNichi As Integer = 4         '日の文字のサイズ
    Private intLineWidth As Integer             '線の太さ
    Private intLineStyle As Integer             '線の種類
    Private strFontNameGatsu As String = "ＭＳ ゴシック" '月の書体
    Private strFontNameNichi As String = "ＭＳ ゴシック" '日の書体
    Private clrFontColorGatsu As Color = Color.Black '月の文字色
    Private clrFontColorNichi As Color = Color.Black '日の文字色
    Private clrColor As Color = Color.Black     '線の色
    Private clrBackColor As Color = Color.White '背景色
    Private myZahyo As TenkyuZahyo          '天球座標クラスの変数
    ''' <summary>
    ''' The TenmonLib instance is used here only for the local sidereal time in getHizukeJi.
    ''' </summary>
    Private t As New TenmonLib

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        ' The coordinate object is kept, not copied into fields, so its radii and centre are read
        ' afresh on each draw.
        myZahyo = zahyo
    End Sub

    '年プロパティ
    Public Property year() As Integer
        Get
            year = intYear
        End Get
        Set(ByVal value As Integer)
            intYear = value
        End Set
    End Property
    '線色プロパティ
    Public Property color() As Color
        Get
            color = clrColor
        End Get
        Set(ByVal value As Color)
            clrColor = value
        End Set
    End Property
    '背景色プロパティ
    Public Property backColor() As Color
        Get
            backColor = clrBackColor
        End Get
        Set(ByVal value As Color)
            clrBackColor = value
        End Set
    End Property
    '線の種類プロパティ
    Public Property lineStyle() As Integer
        Get
            lineStyle = intLineStyle
        End Get
        Set(ByVal value As Integer)
            intLineStyle = value
        End Set
    End Property
    '線の太さプロパティ
    Public Property lineWidth() As Integer
        Get
            lineWidth = intLineWidth
        End Get
        Set(ByVal value As Integer)
            intLineWidth = value
        End Set
    End Property
    Public Property fontSizeGatsu() As Integer
        Get
            fontSizeGatsu = intFontSizeGatsu
        End Get
        Set(ByVal value As Integer)
            intFontSizeGatsu = value
        End Set
    End Property
    Public Property fontSizeNichi() As Integer
        Get
            fontSizeNichi = intFontSizeNichi
        End Get
        Set(ByVal value As Integer)
            intFontSizeNichi = value
        End Set
    End Property
    Public Property fontNameGatsu() As String
        Get
            fontNameGatsu = strFontNameGatsu
        End Get
        Set(ByVal value As String)
            strFontNameGatsu = value
        End Set
    End Property
    Public Property fontNameNichi() As String
        Get
            fontNameNichi = strFontNameNichi
        End Get
        Set(ByVal value As String)
            strFontNameNichi = value
        End Set
    End Property
    Public Property fontColorGatsu() As Color
        Get
            fontColorGatsu = clrFontColorGatsu
        End Get
        Set(ByVal value As Color)
            clrFontColorGatsu = value
        End Set
    End Property
    Public Property fontColorNichi() As Color
        Get
            fontColorNichi = clrFontColorNichi
        End Get
        Set(ByVal value As Color)
            clrFontColorNichi = value
        End Set
    End Property

    ''' <summary>
    ''' 日付環を (rx0, ry0) を中心に描く。環は半径 memoriR から memoriR + memorikanWidth まで
    ''' （時刻環の白い内円と同じ大きさ）で、その年の毎日の目盛を外側の縁から内へ引く：
    ''' １日は環の幅いっぱい、5・10・15・20・25日は 1/3 で日の数字つき、ほかは 1/5。月名は16日の
    ''' 位置に書く。日付の目盛は、その日の平均太陽の赤経が天球の北極の面で向く方向に置くので、
    ''' 時刻環（Jikoku）の時刻と合わせると、その日その時刻の空になる。
    ''' </summary>
    Public Sub draw(ByVal rx0 As Integer, ByVal ry0 As Integer, _
                    ByVal g As Graphics, ByVal zoom As Double)

        Dim i, nissu As Integer
        Dim x0, y0, r1, r2, angFun, len As Single
        Dim tj As Double
        Dim hi As Date
        Dim p1, p2 As PointF
        Dim zahyo As New stcSekkeiSekiiZahyo

        Dim myPen As Pen = New Pen(clrColor)
        myPen.Width = intLineWidth
        Dim brush As SolidBrush = New SolidBrush(clrBackColor)
        Dim brushW As SolidBrush = New SolidBrush(Color.White)

        ' Any other style value keeps the pen's default solid line.
        Select Case intLineStyle
            Case tenshogi.LineStyle.solid
                myPen.DashStyle = Drawing2D.DashStyle.Solid
            Case tenshogi.LineStyle.dot
                myPen.DashStyle = Drawing2D.DashStyle.Dot
            Case tenshogi.LineStyle.dash
                myPen.DashStyle = Drawing2D.DashStyle.Dash
        End Select

        ' Points from toMemori are relative to the ring centre at zoom 1. Each one is scaled by
        ' zoom and then offset by this scaled centre.
        x0 = CSng(rx0 * zoom)
        y0 = CSng(ry0 * zoom)
        r2 = CSng((myZahyo.memoriR + myZahyo.memorikanWidth) * zoom)   '環の外円
        r1 = CSng(myZahyo.memoriR * zoom)                              '環の内円

        ' The outer disk is filled with the background colour, then the inner disk is painted
        ' white, which leaves only the ring coloured. The outlines are drawn last so they stay on
        ' top.
        g.FillEllipse(brush, x0 - r2, y0 - r2, r2 * 2, r2 * 2)
        g.FillEllipse(brushW, x0 - r1, y0 - r1, r1 * 2, r1 * 2)
        g.DrawEllipse(myPen, x0 - r2, y0 - r2, r2 * 2, r2 * 2)
        g.DrawEllipse(myPen, x0 - r1, y0 - r1, r1 * 2, r1 * 2)

        ' For a year outside 1 to 9998, only the empty ring is drawn.
        If intYear < 1 Or intYear > 9998 Then Exit Sub

        ' toMemori は赤緯 -90°を半径 memoriR + memorikanWidth に置くので、環の幅を赤緯の度にすると
        ' 180·memorikanWidth / (memoriR + memorikanWidth)。
        angFun = 180 * myZahyo.memorikanWidth / (myZahyo.memoriR + myZahyo.memorikanWidth)
        If Date.IsLeapYear(intYear) Then nissu = 366 Else nissu = 365
        ' Tick lengths in declination degrees: for example, with angFun 36, day 1 is 36, days 5 to
        ' 25 in steps of 5 are 12, and all others are 7.2. Day 30 fails the < 30 test and gets a
        ' short tick with no number.
        For i = 0 To nissu - 1
            hi = New Date(intYear, 1, 1).AddDays(i)
            tj = getHizukeJi(hi)
            If hi.Day = 1 Then
                len = angFun
            ElseIf hi.Day Mod 5 = 0 And hi.Day < 30 Then
                len = angFun / 3
            Else
                len = angFun / 5
            End If
            ' Declination -90 is the outer edge, and -90 + len moves inward by the tick length.
            zahyo.setValue(tj, -90)
            p1 = myZahyo.toMemori(zahyo)
            zahyo.setValue(tj, -90 + len)
            p2 = myZahyo.toMemori(zahyo)
            g.DrawLine(myPen, CSng(p1.X * zoom + x0), CSng(p1.Y * zoom + y0), CSng(p2.X * zoom + x0), CSng(p2.Y * zoom + y0))
            ' 文字は上を環の外へ向け、目盛の内側の端から内へ書く。
            If hi.Day Mod 5 = 0 And hi.Day < 30 Then
                ' The hour angle tj times 15 gives degrees, and adding 90 turns the text's top
                ' toward the outside of the ring. The text is anchored at the inner end of the
                ' tick.
                drawText(CStr(hi.Day), CSng(tj * 15 + 90), CSng(p2.X * zoom + x0), CSng(p2.Y * zoom + y0), _
                         CSng(intFontSizeNichi * zoom), clrFontColorNichi, strFontNameNichi, g)
            End If
            If hi.Day = 16 Then
                ' The month name sits 0.55 of the ring width inward on day 16, beyond the
                ' day-number ticks.
                zahyo.setValue(tj, -90 + angFun * 0.55)
                p2 = myZahyo.toMemori(zahyo)
                drawText(CStr(hi.Month) & "月", CSng(tj * 15 + 90), CSng(p2.X * zoom + x0), CSng(p2.Y * zoom + y0), _
                         CSng(intFontSizeGatsu * zoom), clrFontColorGatsu, strFontNameGatsu, g)
            End If
        Next

    End Sub

    ''' <summary>
    ''' 日付の目盛の向き（toMemori に渡す時[h]）。その日の日本時 12 時の東経 135°の地方恒星時
    ''' （平均太陽の赤経）の赤緯 80°の点が、天球の北極の面（ptype -3）でその中心から向く方向を、
    ''' toMemori の目盛盤の角度に直したもの。Kadai が日付環の中に描く北極の周りの星
    ''' （drawAroundPolaris）と同じ向きになる。
    ''' </summary>
    Private Function getHizukeJi(ByVal hi As Date) As Double
        Dim ji, a0, a6, muki, th As Double
        Dim zahyo As New stcSekkeiSekiiZahyo
        Dim p As Zahyo.stcTenkyugiZahyo
        Dim q As PointF

        ' The sidereal time is taken at noon on the given day, for longitude 135 degrees.
        ji = t.chihoKoseJi(New Date(hi.Year, hi.Month, hi.Day, 12, 0, 0), 135)
        zahyo.setValue(ji, 80)
        p = myZahyo.toTenkyugi(zahyo)
        ' 北極の面の中心は、Koses.drawAroundPolaris と同じく (x0 + 2.5·planeL, y0 − 2·planeL)。
        th = Math.Atan2(p.pY - (myZahyo.y0 - myZahyo.planeL * 2), p.pX - (myZahyo.x0 + myZahyo.planeL * 2.5))
        ' 目盛盤で 0 時の向き a0 と、時の増える回り（6 時が a0 から +90°なら 1、-90°なら -1）。
        zahyo.setValue(0, 0)
        q = myZahyo.toMemori(zahyo)
        a0 = Math.Atan2(q.Y, q.X)
        zahyo.setValue(6, 0)
        q = myZahyo.toMemori(zahyo)
        a6 = Math.Atan2(q.Y, q.X)
        ' The sign of sin(a6 - a0) tells whether hours run with or against increasing screen
        ' angle.
        muki = Math.Sign(Math.Sin(a6 - a0))
        ' Radians are converted to hours because π radians equals 12 hours. For example, a turn of
        ' π/2 from a0 gives 6. The result is not wrapped into 0 to 24.
        Return (th - a0) * muki * 12 / Math.PI
    End Function

    ''' <summary>
    ''' 文字を (x, y) を上端の中央にして、(x, y) の周りに ang 度回して書く。
    ''' </summary>
    Private Sub drawText(ByVal text As String, ByVal ang As Single, ByVal x As Single, _
                         ByVal y As Single, ByVal size As Single, ByVal fontColor As Color, _
                         ByVal fontName As String, ByVal g As Graphics)
        ' A size of zero or less is skipped, because a Font cannot be created with a non-positive
        ' size.
        If size <= 0 Then Exit Sub
        Dim p1 As Drawing2D.Matrix
        Dim myMatrix As Drawing2D.Matrix = New Drawing2D.Matrix
        Dim myFont As Font
        Dim myStringFormat As New StringFormat
        Dim myBrush As New SolidBrush(fontColor)

        myStringFormat.Alignment = StringAlignment.Center
        myStringFormat.LineAlignment = StringAlignment.Near

        myFont = New Font(New FontFamily(fontName), size, FontStyle.Regular)
        ' Rotating about (x, y) keeps the text's top-centre fixed at that point while the text
        ' turns.
        myMatrix.RotateAt(ang, New PointF(x, y), Drawing2D.MatrixOrder.Append)
        ' The rotation replaces any transform already set on g. The old transform is put back
        ' afterwards, so later drawing is not rotated.
        p1 = g.Transform
        g.Transform = myMatrix
        g.DrawString(text, myFont, myBrush, x, y, myStringFormat)
        g.Transform = p1
        myMatrix.Dispose()
        p1.Dispose()
        myFont.Dispose()
        myStringFormat.Dispose()
    End Sub
End Class
