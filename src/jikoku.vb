' Draws a 24-hour dial ring with tick marks and hour and minute labels onto a Graphics surface,
' positioned through the TenkyuZahyo passed to the constructor. Callers set the colour, font,
' line, offset and kitaShow properties first, then call draw with a centre point, the Graphics and
' a zoom factor. draw reads the ring radii, the hayamiMode flag and the toMemori mapping from that
' TenkyuZahyo, and hands each label to drawText, which rotates it to its tick's angle.
Imports Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports tenshogi.TenmonLib
Public Class Jikoku

    Private intYear As Integer                  '年
    Private intMonth As Integer                 '月
    Private intFontSizeJi As Integer = 8            '時間文字のサイズ
    Private intFontSizeFun As Integer = 4           '分文字のサイズ
    Private intLineWidth As Integer             '線の太さ
    Private intLineStyle As Integer             '線の種類
    Private strFontName As String = "ＭＳ ゴシック" '書体
    Private clrFontColor As Color = Color.Black '文字色
    Private clrColor As Color = Color.Black     '線の色
    Private clrBackColor As Color = Color.White '背景色
    ''' <summary>
    ''' The default of 135 gives a zero hour offset in draw; each further 15 shifts every tick and
    ''' label by one hour, so 165 shifts them by two.
    ''' </summary>
    Private sngTokeiDo As Single = 135          '時計盤の度数
    Private myZahyo As TenkyuZahyo          '天球座標クラスの変数
    ''' <summary>
    ''' When set, draw leaves a gap in the outer circle and shrinks or hides the labels near 11 and
    ''' 12 o'clock.
    ''' </summary>
    Private bolKitaShow As Boolean          '北表示の有無

    ''' <summary>
    ''' draw reads the ring radii, hayamiMode and toMemori from this object on every call, so it has
    ''' to be given before draw runs.
    ''' </summary>
    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
    End Sub

    Public Property kitaShow() As Boolean
        Get
            kitaShow = bolKitaShow
        End Get
        Set(ByVal Value As Boolean)
            bolKitaShow = Value
        End Set
    End Property


    '年プロパティ
    Public Property year() As Integer
        Get
            year = intYear
        End Get
        Set(ByVal value As Integer)
            intYear = value
        End Set
    End Property

    '月プロパティ
    Public Property month() As Integer
        Get
            month = intMonth
        End Get
        Set(ByVal value As Integer)
            intMonth = value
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
    '時計盤の度数プロパティ
    Public Property tokeiDo() As Single
        Get
            tokeiDo = sngTokeiDo
        End Get
        Set(ByVal value As Single)
            sngTokeiDo = value
        End Set
    End Property
    '時間文字のサイズプロパティ
    Public Property fontSizeJi() As Integer
        Get
            fontSizeJi = intFontSizeJi
        End Get
        Set(ByVal value As Integer)
            intFontSizeJi = value
        End Set
    End Property
    '分文字のサイズプロパティ
    Public Property fontSizeFun() As Integer
        Get
            fontSizeFun = intFontSizeFun
        End Get
        Set(ByVal value As Integer)
            intFontSizeFun = value
        End Set
    End Property
    '文字色プロパティ
    Public Property fontColor() As Color
        Get
            fontColor = clrFontColor
        End Get
        Set(ByVal value As Color)
            clrFontColor = value
        End Set
    End Property
    '書体プロパティ
    Public Property fontName() As String
        Get
            fontName = strFontName
        End Get
        Set(ByVal value As String)
            strFontName = value
        End Set
    End Property


    ''' <summary>
    ''' rx0 and ry0 are the unscaled centre; both they and every point from toMemori are multiplied
    ''' by zoom, and the toMemori points are then offset by the scaled centre.
    ''' </summary>
    Public Sub draw(ByVal rx0 As Integer, ByVal ry0 As Integer, _
                    ByVal g As Graphics, ByVal zoom As Double)

        Dim i As Integer, j As Integer
        Dim drawX1 As Single, drawY1 As Single, drawX2 As Single, drawY2 As Single
        Dim shinR As Single, shinWidth As Single
        Dim x0 As Single, y0 As Single, r2 As Single, r3 As Single, widthR2 As Single, widthR3 As Single
        Dim t As Single, widthT1 As Single, widthT2 As Single, widthT3 As Single, widthT4 As Single
        Dim hh As Single, mi As Single, ang As Single, angPer15 As Single, angFun15Per As Single
        Dim drawAngle As Single, drawX3 As Single, drawY3 As Single, drawAng As Single
        Dim drawFontSize As Single, moji As String
        Dim zahyo As New stcSekkeiSekiiZahyo

        Dim myPen As Pen = New Pen(clrColor)                '線を描画するペン
        myPen.Width = intLineWidth                    'ペンの幅を設定
        myPen.Color = clrColor                         'ペンの色を設定
        Dim brush As SolidBrush = New SolidBrush(clrBackColor) '背景の塗りつぶしに使うブラシ
        Dim brushW As SolidBrush = New SolidBrush(Color.White) '白い塗りつぶしに使うブラシ

        ' Any other value leaves the pen at its default dash style.
        Select Case intLineStyle
            Case tenshogi.LineStyle.solid
                myPen.DashStyle = Drawing2D.DashStyle.Solid
            Case tenshogi.LineStyle.dot
                myPen.DashStyle = Drawing2D.DashStyle.Dot
            Case tenshogi.LineStyle.dash
                myPen.DashStyle = Drawing2D.DashStyle.Dash
        End Select

        shinR = myZahyo.memoriR                 '時計盤の内円の半径
        shinWidth = myZahyo.memorikanWidth          '時計盤の内外環幅

        x0 = rx0 * zoom                                    '時計盤の中心座標のＸ座標
        y0 = ry0 * zoom                                    '時計盤の中心座標のＹ座標

        r2 = (shinR + shinWidth) * zoom                      '時計盤の内円の２半径
        r3 = (shinR + shinWidth + shinWidth) * zoom          '時計盤の内外環の外円の２半径

        drawX1 = x0 - r2                                   '半径ｒ２の円を描画しようとするその円の外接する長方形の
        drawY1 = y0 - r2                                   '左上の座標

        drawX2 = x0 - r3                                   '半径ｒ３の円を描画しようとするその円の外接する長方形の
        drawY2 = y0 - r3                                   '左上の座標

        ' Order matters: the outer disk is filled first and the white inner disk is painted over
        ' it, so only the ring between r2 and r3 keeps the background colour.
        g.FillEllipse(brush, drawX2, drawY2, r3 * 2, r3 * 2)  '背景色で塗りつぶし
        g.FillEllipse(brushW, drawX1, drawY1, r2 * 2, r2 * 2) '内円は白で塗りつぶし
        g.DrawEllipse(myPen, drawX1, drawY1, r2 * 2, r2 * 2)  '内円を線の種類色幅で描画
        If kitaShow = True Then
            ' Starting at 185° and sweeping 350° leaves a 10° gap between 175° and 185°.
            g.DrawArc(myPen, drawX2, drawY2, r3 * 2, r3 * 2, 185, 350)  '外円をaRCで描画
        Else
            g.DrawEllipse(myPen, drawX2, drawY2, r3 * 2, r3 * 2)  '外円を線の種類色幅で描画
        End If
        angPer15 = (sngTokeiDo - 135) / 15                   '円形盤の方角と時計盤の角度のずれ/15=時間のずれ
        ' For shinR 100 and shinWidth 20 this is 180 * 20 / 120 = 30, which makes widthR2 -105,
        ' widthR3 -100, widthT3 -96 and widthT4 -93.75 below.
        angFun15Per = 180 * (shinWidth) / (shinR + shinWidth)  '時間線の角度15°の場合の長さを計算1日は15°
        ' r2 is reused here as the second coordinate of each tick's inner end, not as a radius;
        ' the label offsets are taken from it, so hour labels lie farthest away, then 30-minute
        ' labels, then the other minute labels, then the blank ticks.
        r2 = -90
        widthR2 = r2 - angFun15Per / 2                      '文字（時）の座標 r2から時計盤外側へ
        widthR3 = r2 - angFun15Per / 3                      '文字（分10分毎）の座標
        widthT3 = r2 - angFun15Per / 5                      '文字（分1分毎）の座標
        widthT4 = r2 - angFun15Per / 8                      '文字（分1分毎）の座標

        ' Twenty-four hours by six ten-minute steps give 144 ticks; t counts in hours with j/6 as
        ' the fraction, and the +6 and angPer15 terms set where on the dial each hour falls.
        For i = 0 To 23
            For j = 0 To 5
                ' hayamiMode runs the dial the other way. With tokeiDo 135, i = 3 and j = 2, t is
                ' 9.33 normally (label angle 140°) and 2.67 in hayamiMode (label angle 40°).
                If myZahyo.hayamiMode = True Then
                    t = -(i + j / 6) - angPer15 + 6        '時計盤の15度単位の度数
                Else
                    t = i + j / 6 + angPer15 + 6        '時計盤の15度単位の度数
                End If
                ' widthT1 becomes the label's rotation in degrees.
                widthT1 = t * 15                    '以下の計算には度を使うため１５をかける
                zahyo.setValue(t, r2)             '外側の時刻点の半径内円の半径座標
                drawX1 = myZahyo.toMemori(zahyo).x * zoom + x0  '外円時刻点のX座標
                drawY1 = myZahyo.toMemori(zahyo).y * zoom + y0  '外円時刻点のY座標
                If j = 0 Then
                    ' Str puts a leading space before a positive number, so Trim keeps it off the
                    ' label.
                    moji = Str(i).Trim & "時"                   '時刻を示す文字列
                    ' With the gap shown, the 12 o'clock label is drawn smaller and closer in than
                    ' the other hour labels.
                    If i = 12 And kitaShow = True Then
                        drawFontSize = intFontSizeFun * 1.4 * zoom  '文字サイズ
                        zahyo.setValue(t, widthT3)                '時刻点の半径からフォントサイズ分ずらした座標
                    Else
                        drawFontSize = intFontSizeJi * zoom       '文字サイズ
                        zahyo.setValue(t, widthR2)                '時刻点の半径からフォントサイズ分ずらした座標
                    End If
                ElseIf j = 3 Then
                    drawFontSize = intFontSizeFun * 1.2 * zoom
                    moji = Str(j * 10).Trim & "分"
                    If kitaShow = True And (i = 11 Or i = 12) Then
                        zahyo.setValue(t, widthT3)
                    Else
                        zahyo.setValue(t, widthR3)
                    End If
                Else
                    ' Next to the gap the 10, 20, 40 and 50 minute labels are dropped and their
                    ' ticks are drawn shorter.
                    If kitaShow = True And (i = 11 Or i = 12) Then
                        moji = ""
                        zahyo.setValue(t, widthT4)
                    Else
                        moji = Str(j * 10).Trim
                        zahyo.setValue(t, widthT3)
                    End If
                    drawFontSize = intFontSizeFun * zoom
                End If
                ' The tick runs from the -90 point to this point, and the label is anchored at
                ' this same point.
                drawX2 = myZahyo.toMemori(zahyo).x * zoom + x0 ' 内円時刻点のX座標
                drawY2 = myZahyo.toMemori(zahyo).y * zoom + y0 ' 内円時刻点のY座標
                g.DrawLine(myPen, drawX1, drawY1, drawX2, drawY2)
                ' drawText takes Integer parameters, so the angle, position and font size are
                ' rounded to whole numbers here.
                drawText(moji, widthT1, drawX2, drawY2, drawFontSize, clrFontColor, strFontName, g)
            Next
        Next
        myPen.Dispose()
        brush.Dispose()
        brushW.Dispose()


    End Sub

    ''' <summary>
    ''' Draws text rotated by ang degrees about (x, y), then puts back the Graphics transform that
    ''' was in force before the call.
    ''' </summary>
    Private Sub drawText(ByVal text As String, ByVal ang As Integer, ByVal x As Integer, _
                         ByVal y As Integer, ByVal size As Integer, ByVal fontColor As Color, _
                         ByVal fontName As String, ByVal g As Graphics)

        Dim p1 As Drawing2D.Matrix
        Dim myMatrix As Drawing2D.Matrix = New Drawing2D.Matrix
        Dim myFont As Font
        Dim myPoint As PointF = New PointF

        Dim myStringFormat As New StringFormat
        Dim myBrush As New SolidBrush(fontColor)

        myStringFormat.Alignment = StringAlignment.Center
        ' Center and Far alignment anchor the text by its bottom centre at (x, y), which is also
        ' the rotation point, so the text turns around that anchor.
        myStringFormat.LineAlignment = StringAlignment.Far

        Dim myFamily As New FontFamily(fontName)
        myFont = New Font(myFamily, CSng(size), FontStyle.Regular)
        myPoint = New PointF(x, y)

        ' The rotation matrix replaces g.Transform outright instead of being combined with it, so
        ' a transform the caller had set does not apply to the text; p1 holds the transform read
        ' before the change and is assigned back after drawing.
        myMatrix.Reset()                                         '変換行列の初期化
        myMatrix.RotateAt(ang, myPoint, Drawing2D.MatrixOrder.Append) '回転の設定
        p1 = g.Transform                                         '変換前の変換行列の記憶
        g.Transform = myMatrix                                   '上記変換を行う変換の設定
        g.DrawString(text, myFont, myBrush, _
                          x, y, myStringFormat)               '文字列の描画
        g.Transform = p1                                         '変換行列を回転前に戻す
        myMatrix.Dispose()
        p1.Dispose()
        myStringFormat.Dispose()
        myFont.Dispose()
        myFamily.Dispose()
        myBrush.Dispose()

    End Sub
End Class
