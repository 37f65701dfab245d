' Draws figures onto a Graphics supplied by the caller. Chihei works through 360 one-degree steps
' of spherical-triangle relations set by a latitude in degrees, turning each step into an angle
' pair. It asks the shared TenkyuZahyo to map each pair to a point, fills the resulting outline
' white, strokes it and places rotated text labels. UserImages keeps AUserImage records in slots 1
' to 100, each picking one of three loaded pictures, and draws those of one page, anchored from
' the edges of the TenkyuZahyo's size. DrawWakuse draws small glyphs, rotating most of them about
' their centre by swapping the Graphics transform and restoring it, and with Option Strict Off,
' Double results stored in Integer variables are rounded (ties to even) rather than truncated.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Drawing

''' <summary>
''' Holds the style and a latitude value for one outline and draws it in two layouts, draw and
''' drawNan; nothing is cached, so changed settings show on the next call.
''' </summary>
Public Class Chihei
    Private intFontSize As Integer
    Private intWidth As Integer
    ''' <summary>
    ''' Latitude in degrees; both draw methods convert it to radians as phi and also add it into the
    ''' east and west label angles.
    ''' </summary>
    Private sngHokuiDo As Single
    Private clrColor As Color
    Private clrFontColor As Color
    Private strFontName As String
    ''' <summary>
    ''' The TenkyuZahyo passed to the constructor, used to map each computed angle pair to a drawing
    ''' point.
    ''' </summary>
    Private myZahyo As TenkyuZahyo

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
        clrColor = Color.Black
        clrFontColor = Color.Black
        intWidth = 2
        intFontSize = 12
        ' Default font name; drawText builds a FontFamily from it, which throws ArgumentException
        ' when no such font is installed.
        strFontName = "ＭＳ ゴシック"
        sngHokuiDo = 35
    End Sub

    Public Property fontSize() As Integer
        Get
            Return intFontSize
        End Get
        Set(ByVal Value As Integer)
            intFontSize = Value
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

    Public Property fontName() As String
        Get
            Return strFontName
        End Get
        Set(ByVal value As String)
            strFontName = value
        End Set
    End Property

    Public Property color() As Color
        Get
            Return clrColor
        End Get
        Set(ByVal value As Color)
            clrColor = value
        End Set
    End Property

    Public Property hokuiDo() As Single
        Get
            Return sngHokuiDo
        End Get
        Set(ByVal value As Single)
            sngHokuiDo = value
        End Set
    End Property    '地平経緯度
    '***********************************
    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim i As Integer
        Dim T, PH, phi, t2, ph2, th, ak, s As Double
        Dim P As Double = PI '180°の定数
        Dim xx As Integer
        Dim yy As Integer
        Dim ang As Integer
        Dim strMoji As String
        Dim fontSize2 As Integer
        Dim myZ As New TenmonLib.stcSekkeiSekiiZahyo() '計算用構造体
        Dim penHokui As Pen = New Pen(clrColor)
        Dim fillBrush As Brush = New SolidBrush(Color.White)
        Dim myPointF(359) As PointF
        With myZahyo
            phi = sngHokuiDo * P / 180.0#
            ' With ak at 90 degrees, Cos(ak) is about zero and Sin(ak) is one, so t2 reduces to
            ' -Cos(phi)*Cos(th) and ph2 to Sin(phi)*Cos(th).
            ak = P / 2
            For i = 0 To 359
                th = P * i / 180.0#
                t2 = Sin(phi) * Cos(ak) - Cos(phi) * Sin(ak) * Cos(th)
                ph2 = Cos(phi) * Cos(ak) + Sin(phi) * Sin(ak) * Cos(th)

                ' Atan only returns -90 to +90 degrees, so a half turn is added for 90 < i <= 270;
                ' e.g. at i = 180 Sin(th) is about zero and ph2 is -Sin(phi), so Atan gives about
                ' 0 and T becomes PI.
                T = Atan(Sin(ak) * Sin(th) / ph2)
                If i <= 90 Then
                    '何もしない
                    T = T
                ElseIf i < 180 Then
                    T = P + T
                ElseIf i <= 270 Then
                    T = P + T
                Else
                    T = T
                End If

                ' At i = 0 and i = 180, Sin(th) and Sin(T) are zero or nearly so, making s a 0/0
                ' ratio, so PH is set directly: with the default 35 degrees, i = 0 gives -55
                ' degrees and i = 180 gives +55 degrees.
                If i = 0 Then
                    PH = phi - P / 2
                ElseIf i = 180 Then
                    PH = P / 2.0# - phi
                Else
                    ' Elsewhere t2 divided by s gives Tan(PH); at i = 90, T is about PI/2, s is 1
                    ' and t2 about 0, so PH is about 0.
                    s = Sin(ak) * Sin(th) / Sin(T)
                    PH = Atan(t2 / s)
                End If

                myZ.setRadValue(T, PH)
                ' setRadValue takes radians; the mapped X and Y times zoom are rounded into
                ' Integers here.
                xx = myZahyo.toMemori(myZ).X * zoom
                yy = myZahyo.toMemori(myZ).Y * zoom
                myPointF(i).X = xx
                myPointF(i).Y = yy
                ' Depends only on intFontSize and zoom, e.g. 12 at zoom 1.5 gives 18.
                fontSize2 = intFontSize * zoom
                ' This label is turned 180 degrees about its anchor, while the one at i = 180
                ' stays upright.
                If i = 0 Then
                    ang = 180
                    strMoji = "南"
                    Call drawText(strMoji, ang, xx, yy, fontSize2, clrFontColor, strFontName, g)
                End If
                If i = 180 Then
                    ang = 0
                    strMoji = "北"
                    Call drawText(strMoji, ang, xx, yy, fontSize2, clrFontColor, strFontName, g)
                End If
                ' With the default 35 this label turns 90 - 105 - 35 = -50 degrees, and the one at
                ' i = 270 turns 270 + 105 + 35 = 410, the same as 50.
                If i = 90 Then
                    ang = i - 105 - sngHokuiDo
                    strMoji = "東"
                    Call drawText(strMoji, ang, xx, yy, fontSize2, clrFontColor, strFontName, g)
                End If
                If i = 270 Then
                    ang = i + 105 + sngHokuiDo
                    strMoji = "西"
                    Call drawText(strMoji, ang, xx, yy, fontSize2, clrFontColor, strFontName, g)
                End If
            Next i
            ' The polygon needs all 360 points, so fill and stroke wait for the loop to end;
            ' stroking second keeps the white fill from covering the edge.
            g.FillPolygon(fillBrush, myPointF)
            g.DrawPolygon(penHokui, myPointF)
        End With
        penHokui.Dispose()
        fillBrush.Dispose()
    End Sub
    ''' <summary>
    ''' Walks three arcs from the same latitude: up to i = 90 th grows with ak at 270 degrees, for
    ''' 90 &lt; i &lt;= 270 ak follows i with th at 90 degrees, and above 270 th shrinks back with
    ''' ak at 90 degrees, so the outline returns to its start.
    ''' </summary>
    Public Sub drawNan(ByVal g As Graphics, ByVal zoom As Double)
        Dim i As Integer
        Dim T, PH, phi, t2, ph2, th, ak, s As Double
        Dim P As Double = PI '180°の定数
        Dim xx As Integer
        Dim yy As Integer
        Dim ang As Integer
        Dim strMoji As String
        Dim fontSize2 As Integer
        Dim myZ As New TenmonLib.stcSekkeiSekiiZahyo() '計算用構造体
        Dim penHokui As Pen = New Pen(clrColor)
        Dim fillBrush As Brush = New SolidBrush(Color.White)
        Dim myPointf(359) As PointF
        fontSize2 = intFontSize * zoom
        With myZahyo
            phi = sngHokuiDo * P / 180.0#
            For i = 0 To 359
                If i > 90 And i <= 270 Then
                    ak = P * i / 180.0#
                    th = P / 2.0#
                ElseIf i <= 90 Then
                    ak = P * 3.0# / 2.0#
                    th = i * P / 180.0#
                ElseIf i > 270 Then
                    ak = P / 2.0#
                    th = (360 - i) * P / 180.0#
                End If
                ' Same relations as in draw with th and ak in swapped roles; T gets a half turn
                ' added at every step except i = 90.
                t2 = Sin(phi) * Cos(th) - Cos(phi) * Sin(th) * Cos(ak)
                ph2 = Cos(phi) * Cos(th) + Sin(phi) * Sin(th) * Cos(ak)
                T = Atan(Sin(th) * Sin(ak) / ph2)
                If i = 90 Then
                    T = T
                Else
                    T = P + T
                End If
                ' Direct values avoid the 0/0 in s where Sin(th)*Sin(ak) vanishes: at i = 0 T is
                ' PI and PH is -phi (-35 degrees by default); at i = 180 ak is PI, T is PI and PH
                ' is 55 degrees.
                If i = 0 Or i = 360 Then
                    PH = -phi
                ElseIf i = 180 Then
                    PH = P / 2.0# - phi
                Else
                    s = Sin(th) * Sin(ak) / Sin(T)
                    PH = Atan(t2 / s)
                End If
                ' Unlike draw, T gets one more half turn before mapping, so both special points
                ' above are passed with T = 2 PI.
                myZ.setRadValue(T + P, PH)
                xx = myZahyo.toMemori(myZ).X * zoom
                yy = myZahyo.toMemori(myZ).Y * zoom
                myPointf(i).X = xx
                myPointf(i).Y = yy
                ' The label is lifted 1.2 font sizes above the point, e.g. yy = 100 at size 18
                ' gives 78.4, rounded to 78 for drawText's Integer y.
                If i = 0 Then
                    ang = 0
                    strMoji = "天頂"
                    Call drawText(strMoji, ang, xx, yy - fontSize2 * 1.2, fontSize2, clrFontColor, strFontName, g)
                End If
                If i = 180 Then
                    ang = 0
                    strMoji = "南"
                    Call drawText(strMoji, ang, xx, yy, fontSize2, clrFontColor, strFontName, g)
                End If
                ' With the default 35, this label turns 365 - 35 - 10 = 320 degrees and the one at
                ' i = 270 turns 45 degrees.
                If i = 90 Then
                    ang = 365 - sngHokuiDo - 10
                    strMoji = "東"
                    Call drawText(strMoji, ang, xx, yy, fontSize2, clrFontColor, strFontName, g)
                End If
                If i = 270 Then
                    ang = sngHokuiDo + 10
                    strMoji = "西"
                    Call drawText(strMoji, ang, xx, yy, fontSize2, clrFontColor, strFontName, g)
                End If
            Next i
            g.FillPolygon(fillBrush, myPointf)
            g.DrawPolygon(penHokui, myPointf)
        End With
        penHokui.Dispose()
        fillBrush.Dispose()
    End Sub
    ''' <summary>
    ''' Draws text centred horizontally on x with its top at y, rotated ang degrees clockwise about
    ''' (x, y); size is in points.
    ''' </summary>
    Private Sub drawText(ByVal text As String, ByVal ang As Integer, ByVal x As Integer, _
      ByVal y As Integer, ByVal size As Integer, ByVal fontColor As Color, _
      ByVal fontName As String, ByVal g As Graphics)
        Dim mtx As New Drawing2D.Matrix()
        Dim mtxCp As Drawing2D.Matrix
        Dim pt As New PointF()
        Dim sf As New StringFormat()
        Dim br As New SolidBrush(fontColor)
        Dim myFont As Font
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Near
        Dim ff As New FontFamily(fontName)
        myFont = New Font(ff, size, FontStyle.Regular)
        ' 回転の中心位置を決定するための設定
        pt = New PointF(x, y)
        ' 回転をセット
        mtx.Reset()
        ' The rotation replaces g.Transform rather than being multiplied onto it, so while the
        ' text is drawn any earlier scale or offset on g is not applied; the saved copy is put
        ' back afterwards.
        mtx.RotateAt(ang, pt, Drawing2D.MatrixOrder.Append)
        ' 現在のグラフィック オブジェクトの変換マトリックスを保存
        mtxCp = g.Transform
        ' 現在のグラフィック オブジェクトの変換マトリックスを設定
        g.Transform = mtx

        ' 回転した文字列を出力
        g.DrawString(text, myFont, br, x, y, sf)
        ' 変換マトリックスを戻す
        g.Transform = mtxCp

        ' g.Transform hands out and takes copies, so disposing both matrices here leaves g's
        ' restored transform intact.
        mtx.Dispose()
        mtxCp.Dispose()
        sf.Dispose()
        br.Dispose()
        myFont.Dispose()
        ff.Dispose()

    End Sub
End Class
''' <summary>
''' Settings for one placed picture: which UserImages picture, page, offset, size and anchoring; it
''' draws nothing itself.
''' </summary>
Public Class AUserImage
    'ユーザーの画像ファイルの設定を配置する
    Private imgImage As Image, intImageNum As Integer, intPage As Integer
    ''' <summary>
    ''' zoom starts at 1, so addImage keeps the picture's own size unless it is set first.
    ''' </summary>
    Private intX, intY, intWidth, intHeight, intAngle As Integer, dblZoom As Double = 1
    ''' <summary>
    ''' bolRight and bolBottom make x and y count in from the right and bottom edges in
    ''' UserImages.draw.
    ''' </summary>
    Private bolShow As Boolean = True, bolRight As Boolean, bolBottom As Boolean

    Public Property right() As Boolean
        Get
            Return bolRight
        End Get
        Set(ByVal value As Boolean)
            bolRight = value
        End Set
    End Property
    Public Property bottom() As Boolean
        Get
            Return bolBottom
        End Get
        Set(ByVal value As Boolean)
            bolBottom = value
        End Set
    End Property

    Public Property image() As Image
        Get
            Return imgImage
        End Get
        Set(ByVal Value As Image)
            imgImage = Value
        End Set
    End Property

    ''' <summary>
    ''' Index into the UserImages picture array; addImage reads that picture's size, so it must be
    ''' 0, 1 or 2 there.
    ''' </summary>
    Public Property imageNum() As Integer
        Get
            Return intImageNum
        End Get
        Set(ByVal Value As Integer)
            intImageNum = Value
        End Set
    End Property

    Public Property page() As Integer
        Get
            Return intPage
        End Get
        Set(ByVal Value As Integer)
            intPage = Value
        End Set
    End Property

    Public Property x() As Integer
        Get
            Return intX
        End Get
        Set(ByVal Value As Integer)
            intX = Value
        End Set
    End Property
    Public Property y() As Integer
        Get
            Return intY
        End Get
        Set(ByVal Value As Integer)
            intY = Value
        End Set
    End Property

    ''' <summary>
    ''' Set by UserImages.addImage from the picture size times zoom; draw uses this stored value, so
    ''' a later zoom change does not resize an added picture.
    ''' </summary>
    Public Property width() As Integer
        Get
            Return intWidth
        End Get
        Set(ByVal Value As Integer)
            intWidth = Value
        End Set
    End Property

    Public Property height() As Integer
        Get
            Return intHeight
        End Get
        Set(ByVal Value As Integer)
            intHeight = Value
        End Set
    End Property
    Public Property angle() As Integer
        Get
            Return intAngle
        End Get
        Set(ByVal Value As Integer)
            intAngle = Value
        End Set
    End Property

    Public Property zoom() As Double
        Get
            Return dblZoom
        End Get
        Set(ByVal Value As Double)
            dblZoom = Value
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

End Class

''' <summary>
''' Owns three pictures and a fixed array of placed pictures where slot 0 stays empty and slots 1 to
''' intUserImageNum hold pictures in the order added.
''' </summary>
Public Class UserImages
    Private imgImage(2) As Image
    Private myUserImage(100) As AUserImage
    Private intUserImageNum As Integer
    Private intX0, intY0 As Integer 'ユーザーの最初の座標
    Private bolShow As Boolean
    Private myZahyo As TenkyuZahyo

    ''' <summary>
    ''' The first picture is read from a file under a "data" folder relative to the current
    ''' directory; any failure there falls back to a built-in resource, and the other two are always
    ''' built-in.
    ''' </summary>
    Public Sub New(ByVal zahyo As TenkyuZahyo, ByVal fileName As String)
        Try
            imgImage(0) = System.Drawing.Image.FromFile("data" & "\" & fileName)
        Catch ex As Exception
            imgImage(0) = My.Resources.tenshogi_icoC256
        End Try
        imgImage(1) = My.Resources.小菱形立方八面体256
        imgImage(2) = My.Resources.天象儀
        bolShow = True
        intUserImageNum = 0
        myZahyo = zahyo
        intX0 = myZahyo.x0
        intY0 = 0
    End Sub
    Public ReadOnly Property imageNum() As Integer
        Get
            Return intUserImageNum
        End Get
    End Property
    ''' <summary>
    ''' n must be 0 to 2; other values throw IndexOutOfRangeException.
    ''' </summary>
    Public ReadOnly Property image(ByVal n As Integer) As Image
        Get
            Return imgImage(n)
        End Get
    End Property
    ''' <summary>
    ''' Slot 0 and slots above imageNum return Nothing.
    ''' </summary>
    Default Public ReadOnly Property userImage(ByVal n As Integer) As AUserImage
        Get
            Return myUserImage(n)
        End Get
    End Property

    Public Property show() As Boolean
        Get
            Return bolShow
        End Get
        Set(ByVal Value As Boolean)
            bolShow = Value
        End Set
    End Property
    ''' <summary>
    ''' Fixes the record's width and height from the chosen picture, e.g. a 256 by 256 picture at
    ''' zoom 0.5 gives 128 by 128; an imageNum outside 0 to 2 throws before anything is stored.
    ''' </summary>
    Public Sub addImage(ByVal image As AUserImage)
        '新しい画像を追加する
        image.width = imgImage(image.imageNum).Width * image.zoom
        image.height = imgImage(image.imageNum).Height * image.zoom
        ' The picture is stored before the count is raised, so the 101st add throws
        ' IndexOutOfRangeException and leaves the count at 100.
        myUserImage(intUserImageNum + 1) = image
        intUserImageNum += 1
    End Sub
    ''' <summary>
    ''' Removes only the most recently added picture; with none added it does nothing.
    ''' </summary>
    Public Sub undo()
        If intUserImageNum > 0 Then
            myUserImage(intUserImageNum) = Nothing
            intUserImageNum -= 1
        End If
    End Sub
    ''' <summary>
    ''' Clears every slot including slot 0 and resets the count, so the next add goes to slot 1.
    ''' </summary>
    Public Sub clearAll()
        Dim i As Integer
        For i = 0 To 100
            myUserImage(i) = Nothing
        Next i
        intUserImageNum = 0
    End Sub
    ''' <summary>
    ''' Draws one of the three pictures straight at (x, y), sized by its pixel size times z and
    ''' zoom, e.g. 256 * 0.5 * 2 = 256; the placed list is neither read nor changed.
    ''' </summary>
    Public Sub drawImage(ByVal g As Graphics, ByVal num As Integer, ByVal x As Integer, _
      ByVal y As Integer, ByVal z As Single, ByVal zoom As Double)

        Dim width As Integer = imgImage(num).Width * z * zoom
        Dim height As Integer = imgImage(num).Height * z * zoom
        g.DrawImage(imgImage(num), x, y, width, height)
    End Sub
    ''' <summary>
    ''' Draws, in adding order, each placed picture whose page matches; nothing is drawn while show
    ''' is False, and offsets and sizes are scaled by zoom at the end.
    ''' </summary>
    Public Sub draw(ByVal page As Integer, ByVal g As Graphics, ByVal zoom As Double)
        If bolShow = True Then
            Dim X0 As Integer = myZahyo.x0
            Dim x, y, x2, y2, w, h, w2, h2 As Integer
            Dim i, num As Integer
            Dim mW, mH As Integer
            For i = 1 To intUserImageNum
                If page = myUserImage(i).page Then
                    With myUserImage(i)
                        x = .x
                        y = .y
                        w = .width
                        h = .height
                        num = .imageNum
                        mW = myZahyo.width '幅
                        mH = myZahyo.height '高さ
                        ' Right-anchored pictures keep their right edge x units inside mW + X0:
                        ' with mW = 800, X0 = 50, x = 10, w = 100 at zoom 1, x2 = 740 and the edge
                        ' is at 840; left-anchored ones start at x + X0 = 60.
                        If myUserImage(i).right Then
                            x2 = (mW - x - w + X0) * zoom
                        Else
                            x2 = (x + X0) * zoom
                        End If
                        ' Bottom anchoring has no X0-like shift: mH = 600, y = 20, h = 50 gives y2
                        ' = 530, bottom edge at 580.
                        If myUserImage(i).bottom Then
                            y2 = (mH - y - h) * zoom
                        Else
                            y2 = y * zoom
                        End If
                        w2 = w * zoom
                        h2 = h * zoom
                        g.DrawImage(imgImage(num), x2, y2, w2, h2)
                    End With
                End If
            Next i
        End If
    End Sub
    Public Function Clone() As UserImages
        ' The clone shares the three pictures, but gets its own copy of the placed pictures, so
        ' adding or undoing on one leaves the other's slots alone.
        Dim c As UserImages = DirectCast(MemberwiseClone(), UserImages)
        ' Array.Clone copies only references, so the AUserImage objects themselves are shared and
        ' changing one's x or page shows in both.
        c.myUserImage = CType(myUserImage.Clone(), AUserImage())
        Return c
    End Function
End Class
''' <summary>
''' Draws small glyphs centred at (x, y) with radius r; fill picks solid shapes or outlines in cl,
''' and drawJupiter, drawMars and drawSaturn add accents in cl2 when filled.
''' </summary>
Public Class DrawWakuse
    'ワクセ内の天体の図
    Public Sub New()
    End Sub
    Public Sub draw(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal r As Integer, _
         ByVal cl As Color, ByVal fill As Boolean)
        '天体を描く最小の図形：点
    End Sub
    ''' <summary>
    ''' Draws only a circle of radius r at (x, y), solid or outlined in cl, with no rotation
    ''' applied.
    ''' </summary>
    Public Sub drawMercury(ByVal g As Graphics, ByVal ang As Integer, ByVal x As Integer, ByVal y As Integer, ByVal r As Integer, _
       ByVal cl As Color, ByVal cl2 As Color, ByVal fill As Boolean)
        '水星
        Dim br As Brush = New SolidBrush(cl)
        Dim br2 As Brush = New SolidBrush(cl2)
        Dim fillBrush As Brush = New SolidBrush(Color.White)
        Dim pen As Pen = New Pen(cl)

        '座標計算と描画処理

        If fill Then
            g.FillEllipse(br, x - r, y - r, r * 2, r * 2)
        Else
            g.DrawEllipse(pen, x - r, y - r, r * 2, r * 2)
        End If
        br.Dispose()
        br2.Dispose()
        fillBrush.Dispose()
        pen.Dispose()

    End Sub
    ''' <summary>
    ''' Rotates g about (x, y) by ang degrees, draws the disc and bands, then restores the saved
    ''' transform; during drawing the rotation replaces any transform g had.
    ''' </summary>
    Public Sub drawJupiter(ByVal g As Graphics, ByVal ang As Integer, ByVal x As Integer, ByVal y As Integer, ByVal r As Integer, _
       ByVal cl As Color, ByVal cl2 As Color, ByVal fill As Boolean)
        Dim br As Brush = New SolidBrush(cl)
        Dim br2 As Brush = New SolidBrush(cl2)
        Dim pen As Pen = New Pen(cl)
        Dim pen2 As Pen = New Pen(br2, 2)
        '座標計算用のパラメータ宣言
        Dim myZ As PointF = New PointF, mat As Drawing2D.Matrix
        Dim mat2 As Drawing2D.Matrix = New Drawing2D.Matrix
        myZ = New PointF(x, y) 'X,Yを座標として設定
        '座標を回転させる処理
        mat2.Reset()
        mat2.RotateAt(ang, myZ, Drawing2D.MatrixOrder.Append)
        ' 現在のグラフィック オブジェクトの変換マトリックスを保存
        mat = g.Transform
        ' 現在のグラフィック オブジェクトの変換マトリックスを設定
        g.Transform = mat2

        ' Offsets are rounded to Integer: for r = 10, r5 = 10 Sin 18 degrees = 3.09 -> 3, rx =
        ' 9.51 -> 10, r1 = 7, r2 = 2, r3 = 3, so bands lie 3 above and below the centre and the
        ' spot spans x to x + 6.
        Dim r5, rx, r1, r2, r3 As Integer
        r5 = (r) * Sin(PI / 180 * 18)
        rx = (r) * Cos(PI / 180 * 18)
        r1 = CInt(r / 3 * 2)
        r2 = CInt(r / 5)
        r3 = CInt(r / 3)
        If fill Then
            g.FillEllipse(br, x - r, y - r, r * 2, r * 2)
            ' The upper band runs full width; the lower band is split, from -rx to the centre and
            ' from r1 to rx, leaving a gap for the small ellipse.
            g.DrawLine(pen2, x - rx, y - r5, x + rx, y - r5)
            g.DrawLine(pen2, x - rx, y + r5, x, y + r5)
            g.DrawLine(pen2, x + r1, y + r5, x + rx, y + r5)
            g.FillEllipse(br2, x, y + r5 - r2, r3 * 2, r2 * 2)
        Else
            g.DrawEllipse(pen, x - r, y - r, r * 2, r * 2)
            g.DrawLine(pen, x - rx, y - r5, x + rx, y - r5)
            g.DrawLine(pen, x - rx, y + r5, x, y + r5)
            g.DrawLine(pen, x + r1, y + r5, x + rx, y + r5)
            g.DrawEllipse(pen, x, y + r5 - r2, r3 * 2, r2 * 2)
        End If

        ' 変換マトリックスを戻す
        g.Transform = mat
        mat2.Dispose()
        mat.Dispose()
        br.Dispose()
        br2.Dispose()
        pen.Dispose()
        pen2.Dispose()
    End Sub
    ''' <summary>
    ''' Shrinks r to 80 percent, then draws four points reaching 2r out, based on the rim 10 degrees
    ''' either side, and a tick between each pair of points.
    ''' </summary>
    Public Sub drawVenus(ByVal g As Graphics, ByVal ang As Integer, ByVal x As Integer, ByVal y As Integer, ByVal r As Integer, _
       ByVal cl As Color, ByVal cl2 As Color, ByVal fill As Boolean)
        '金星
        Dim br As Brush = New SolidBrush(cl)
        Dim br2 As Brush = New SolidBrush(cl2)
        Dim pen As Pen = New Pen(cl)
        Dim pen2 As Pen = New Pen(cl2)
        '座標計算用のパラメータ宣言
        Dim myZ As PointF = New PointF, mat As Drawing2D.Matrix
        Dim mat2 As Drawing2D.Matrix = New Drawing2D.Matrix
        myZ = New PointF(x, y) 'X,Yを座標として設定
        '座標を回転させる処理
        mat2.Reset()
        mat2.RotateAt(ang, myZ, Drawing2D.MatrixOrder.Append)
        ' 現在のグラフィック オブジェクトの変換マトリックスを保存
        mat = g.Transform
        ' 現在のグラフィック オブジェクトの変換マトリックスを設定
        g.Transform = mat2

        Dim x1, y1, x2, y2, x3, y3 As Single
        Dim i As Integer
        Dim pts(3) As PointF
        '座標計算と描画処理
        r = CInt(r * 0.8)
        If fill Then
            g.FillEllipse(br, x - r, y - r, r * 2, r * 2)
            For i = 0 To 3
                ' Sin gives x and Cos gives y, so angle 0 points along +y, down on screen before
                ' rotation; for r = 10 (now 8), i = 0 puts the tip at (x, y + 16).
                x1 = x + (r * 2) * Sin((PI / 2) * i)
                y1 = y + (r * 2) * Cos((PI / 2) * i)
                x2 = x + r * Sin((PI / 2) * i - PI / 180 * 10)
                y2 = y + r * Cos((PI / 2) * i - PI / 180 * 10)
                x3 = x + r * Sin((PI / 2) * i + PI / 180 * 10)
                y3 = y + r * Cos((PI / 2) * i + PI / 180 * 10)
                pts(0) = New PointF(x1, y1)
                pts(1) = New PointF(x2, y2)
                pts(2) = New PointF(x3, y3)
                ' The tip is repeated last so the filled triangle closes on itself.
                pts(3) = New PointF(x1, y1)

                g.FillPolygon(br, pts)
                '円弧を作る目盛
                x2 = x + (r * 1.8) * Sin((PI / 4) + (PI / 2) * i)
                y2 = y + (r * 1.8) * Cos((PI / 4) + (PI / 2) * i)
                x3 = x + r * Sin((PI / 4) + (PI / 2) * i)
                y3 = y + r * Cos((PI / 4) + (PI / 2) * i)

                ' Ticks sit at 45 degrees between points and run from 1.8r to the rim, e.g. 14.4
                ' to 8 for r = 8.
                g.DrawLine(pen, x2, y2, x3, y3)
            Next i
        Else
            g.DrawEllipse(pen, x - r, y - r, r * 2, r * 2)
            For i = 0 To 3
                x1 = x + (r * 2) * Sin((PI / 2) * i)
                y1 = y + (r * 2) * Cos((PI / 2) * i)
                x2 = x + r * Sin((PI / 2) * i - PI / 180 * 10)
                y2 = y + r * Cos((PI / 2) * i - PI / 180 * 10)
                x3 = x + r * Sin((PI / 2) * i + PI / 180 * 10)
                y3 = y + r * Cos((PI / 2) * i + PI / 180 * 10)
                ' The outline version draws only the two long sides of each point, leaving the
                ' base open on the circle.
                g.DrawLine(pen, x1, y1, x2, y2)
                g.DrawLine(pen, x1, y1, x3, y3)
                '円弧を作る目盛
                x2 = x + (r * 1.8) * Sin((PI / 4) + (PI / 2) * i)
                y2 = y + (r * 1.8) * Cos((PI / 4) + (PI / 2) * i)
                x3 = x + r * Sin((PI / 4) + (PI / 2) * i)
                y3 = y + r * Cos((PI / 4) + (PI / 2) * i)
                g.DrawLine(pen, x2, y2, x3, y3)
            Next i
        End If
        ' 変換マトリックスを戻す
        g.Transform = mat
        mat2.Dispose()
        mat.Dispose()
        br.Dispose()
        br2.Dispose()
        pen.Dispose()
        pen2.Dispose()
    End Sub
    ''' <summary>
    ''' Draws a disc, a small flat white ellipse near its top and two arcs joining rim points, all
    ''' rotated about (x, y) by ang.
    ''' </summary>
    Public Sub drawMars(ByVal g As Graphics, ByVal ang As Integer, ByVal x As Integer, ByVal y As Integer, ByVal r As Integer, _
       ByVal cl As Color, ByVal cl2 As Color, ByVal fill As Boolean)
        Dim br As Brush = New SolidBrush(cl)
        Dim br2 As Brush = New SolidBrush(cl2)
        Dim br3 As Brush = New SolidBrush(Color.White)
        Dim pen As Pen = New Pen(cl)
        Dim pen2 As Pen = New Pen(br2, 2)
        '座標計算用のパラメータ宣言
        Dim myZ As PointF = New PointF, mat As Drawing2D.Matrix
        Dim mat2 As Drawing2D.Matrix = New Drawing2D.Matrix
        myZ = New PointF(x, y) 'X,Yを座標として設定
        '座標を回転させる処理
        mat2.Reset()
        mat2.RotateAt(ang, myZ, Drawing2D.MatrixOrder.Append)
        ' 現在のグラフィック オブジェクトの変換マトリックスを保存
        mat = g.Transform
        ' 現在のグラフィック オブジェクトの変換マトリックスを設定
        g.Transform = mat2
        Dim rx, ry, rsx, rsy As Single, rarcx, rarcy As Single, stx, sty As Single
        Dim angx, angy As Single, sangx, sangy As Single
        rx = CSng(r / 3.0)
        ry = CSng(r / 8.0)
        ' For r = 9: rx = 3, ry = 1.125, rsy = 7.875, so the white ellipse is 6 by 2.25 with its
        ' top 7.875 above the centre.
        rsx = rx
        rsy = CSng(r / 8.0 * 7.0)
        ' The first arc's ellipse is centred at (x - r, y - 0.707r) with radii 1.707r and 0.707r;
        ' sweeping 0 to 90 degrees it runs from (x + 0.707r, y - 0.707r) on the rim to the rim's
        ' left point (x - r, y).
        rarcx = CSng(r + r * Math.Sin(PI / 4))
        rarcy = r * Math.Cos(PI / 4)
        ' The second arc's ellipse is centred at (x, y + r/2) with radii 0.866r and r/2; from 180
        ' degrees sweeping 180 it goes from (x - 0.866r, y + r/2) over (x, y) to (x + 0.866r, y +
        ' r/2), both ends on the rim.
        stx = r * Math.Sin(PI / 3 * 2)
        sty = CSng(r / 2.0)
        angx = 0
        angy = 90
        sangx = 180
        sangy = 180
        If fill Then
            g.FillEllipse(br, x - r, y - r, r * 2, r * 2)
            g.FillEllipse(br3, x - rsx, y - rsy, rx * 2, ry * 2)
            g.DrawArc(pen2, x - r - rarcx, y - rarcy * 2, rarcx * 2, rarcy * 2, angx, angy)
            g.DrawArc(pen2, x - stx, y, stx * 2, sty * 2, sangx, sangy)

        Else
            g.DrawEllipse(pen, x - r, y - r, r * 2, r * 2)
            g.DrawEllipse(pen, x - rsx, y - rsy, rx * 2, ry * 2)
            g.DrawArc(pen, x - r - rarcx, y - rarcy * 2, rarcx * 2, rarcy * 2, angx, angy)
            g.DrawArc(pen, x - stx, y, stx * 2, sty * 2, sangx, sangy)
        End If
        ' 変換マトリックスを戻す
        g.Transform = mat
        mat2.Dispose()
        mat.Dispose()
        br.Dispose()
        br2.Dispose()
        br3.Dispose()
        pen.Dispose()
        pen2.Dispose()
    End Sub
    ''' <summary>
    ''' Draws a smaller disc with two ring arcs; for r = 8 the rings are 12 by 3 and 9.6 by 2.4, and
    ''' the disc radius becomes CInt(6) = 6.
    ''' </summary>
    Public Sub drawSaturn(ByVal g As Graphics, ByVal ang As Integer, ByVal x As Integer, ByVal y As Integer, ByVal r As Integer, _
       ByVal cl As Color, ByVal cl2 As Color, ByVal fill As Boolean)
        Dim br As Brush = New SolidBrush(cl)
        Dim br2 As Brush = New SolidBrush(cl2)
        Dim pen As Pen = New Pen(cl)
        Dim pen2 As Pen = New Pen(br2, 2)
        '座標計算用のパラメータ宣言
        Dim myZ As PointF = New PointF, mat As Drawing2D.Matrix
        Dim mat2 As Drawing2D.Matrix = New Drawing2D.Matrix
        myZ = New PointF(x, y) 'X,Yを座標として設定
        '座標を回転させる処理
        mat2.Reset()
        mat2.RotateAt(ang, myZ, Drawing2D.MatrixOrder.Append)
        ' 現在のグラフィック オブジェクトの変換マトリックスを保存
        mat = g.Transform
        ' 現在のグラフィック オブジェクトの変換マトリックスを設定
        g.Transform = mat2
        Dim rax, ray, rbx, rby As Single
        Dim saox, saoy, sbox, sboy As Single
        rax = CSng((r / 2) * 3.0)
        ray = rax / 4
        rbx = CSng(rax * 0.8)
        rby = CSng(ray * 0.8)
        r = CInt((r / 4) * 3.0)
        ' Arcs start above the right end (-25 and -15 degrees), sweep clockwise under the disc and
        ' stop as far above the left end (205 and 195), so each ring's top part is left out; drawn
        ' after the disc, they lie over it.
        saox = -25
        saoy = 230
        sbox = -15
        sboy = 210
        If fill Then
            g.FillEllipse(br, x - r, y - r, r * 2, r * 2)
            g.DrawArc(pen2, x - rax, y - ray, rax * 2, ray * 2, saox, saoy)
            g.DrawArc(pen2, x - rbx, y - rby, rbx * 2, rby * 2, sbox, sboy)
        Else
            g.DrawEllipse(pen, x - r, y - r, r * 2, r * 2)
            g.DrawArc(pen, x - rax, y - ray, rax * 2, ray * 2, saox, saoy)
            g.DrawArc(pen, x - rbx, y - rby, rbx * 2, rby * 2, sbox, sboy)
        End If
        ' 変換マトリックスを戻す
        g.Transform = mat
        mat2.Dispose()
        mat.Dispose()
        br.Dispose()
        br2.Dispose()
        pen.Dispose()
        pen2.Dispose()
    End Sub
End Class
