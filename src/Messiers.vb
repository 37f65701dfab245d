' Loads the Messier catalogue from an embedded CSV resource into an array indexed by catalogue
' number, then draws each object as a symbol chosen by its type, with optional number and name
' labels. The constructor fills myMessiers and sets the inherited style fields. draw walks indices
' 1 to starsNum, projects each object through the shared TenkyuZahyo and scales the result by
' zoom. It then calls drawFace for the symbol and drawNum for the number. Objects that sit close
' together share one label: one member prints a combined list and the others print nothing, and
' draw handles names around M60 and M87 the same way.
Imports System.Drawing.Drawing2D
Imports tenshogi.ATaiyokeTentai
Imports tenshogi.TenmonLib

Public Class Messiers
    Inherits Tentais
    ''' <summary>
    ''' Slot m holds object Mm, so indices 0 to 200 are available; unused slots stay Nothing and
    ''' draw skips them.
    ''' </summary>
    Private myMessiers(200) As AMessier
    Private bolMinMagShow As Boolean
    Private bolNameColorAsMessierColor As Boolean

    ''' <summary>
    ''' When True, draw shows only objects whose tokyu is at or below the inherited minTokyu; when
    ''' False, every loaded object is drawn.
    ''' </summary>
    Public Property minMagShow As Boolean
        Get
            Return bolMinMagShow
        End Get
        Set(ByVal value As Boolean)
            bolMinMagShow = value
        End Set
    End Property

    ''' <summary>
    ''' When True, draw paints name and number labels in the symbol color instead of nameFontColor
    ''' and numFontColor.
    ''' </summary>
    Public Property nameMessierColorShow As Boolean
        Get
            Return bolNameColorAsMessierColor
        End Get
        Set(ByVal value As Boolean)
            bolNameColorAsMessierColor = value
        End Set
    End Property

    Sub New(ByVal myZahyo As TenkyuZahyo)
        Dim i, m, n As Integer
        Dim strBuf(200) As String
        Dim strPara(200) As String

        zahyo = myZahyo
        t = New TenmonLib

        '各メシエ天体データを持つAMessierクラス配列を作る
        strBuf = Split(My.Resources.Resources.Messier, vbCrLf)
        ' Row 0 is skipped as a header, and the last split element is skipped too, so a resource
        ' ending in CrLf gives no empty row; n is the number of data rows.
        n = strBuf.GetUpperBound(0) - 1

        '一行に対するパラメータ処理
        For i = 1 To n
            ' Columns read: 0 is the number, 1 is the text for sekkei.setHMS, 2 is the text for
            ' sekii.setDMS, 3 is the type code for drawFace, 4 is the magnitude and 7 is the name;
            ' columns 5 and 6 are not read.
            strPara = strBuf(i).Split(CChar(","))
            ' The catalogue number, not the row position, chooses the slot, so rows may come in
            ' any order, and a repeated number replaces the earlier object.
            m = Val(strPara(0))
            myMessiers(m) = New AMessier
            myMessiers(m).messirNum = m
            myMessiers(m).sekkei.setHMS(strPara(1))
            myMessiers(m).sekii.setDMS(strPara(2))
            myMessiers(m).type = strPara(3)
            myMessiers(m).tokyu = Val(strPara(4))
            myMessiers(m).name = ""
            myMessiers(m).name = strPara(7)
        Next 'i

        ' draw loops from 1 up to this row count, so an object is drawn only if its catalogue
        ' number is no greater than the number of rows.
        starsNum = n
        lineWidth = 1
        width = 10.0F
        nameFontSize = 6
        numFontSize = 6
        color = Color.White
        nameFontColor = Color.White
        numFontColor = Color.White
        nameFontName = "ＭＳ ゴシック"
        numFontName = "ＭＳ ゴシック"
        show = True
        nameShow = True
        numShow = True


    End Sub

    Public Overloads Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        If Not show Then Exit Sub

        Dim tkyu As Single
        Dim x, y, r As Single
        Dim linePen As New Pen(color)
        Dim Brush As New SolidBrush(color)
        Dim i As Integer
        Dim tenkyuX, tenkyuY, ang, faceR, labelOffset As Single
        Dim brName As New SolidBrush(nameFontColor)
        Dim brNum As New SolidBrush(numFontColor)
        Dim fntNum As New Font(numFontName, CSng(numFontSize * zoom))
        Dim fmt As New StringFormat
        Dim p As New PointF
        Dim tfMtrx As New Matrix
        Dim bfMtrx As New Matrix
        Dim name As String
        Dim offset, offset1, offset2 As Single

        If nameMessierColorShow = True Then
            brName.Color = color
            brNum.Color = color
        End If
        fmt.Alignment = StringAlignment.Center
        fmt.LineAlignment = StringAlignment.Near
        linePen.Width = CType(lineWidth, Single)
        ' Label offsets below the symbol centre, in unzoomed units: with width 10 and numFontSize
        ' 6, r is 5, numbers sit 5 below, names 11.6 below, and the name under the two-line M60
        ' group 18.2 below.
        r = CSng(width / 2.0)
        offset = r
        offset1 = CSng(r + (numFontSize * 1.1))
        offset2 = CSng(r + (numFontSize * 2.2))

        For i = 1 To starsNum
            If myMessiers(i) IsNot Nothing Then
                tkyu = myMessiers(i).tokyu
                If (minTokyu >= tkyu And minMagShow = True) Or minMagShow = False Then
                    tenkyuX = zahyo.toTenkyugi(myMessiers(i).sekkeiSekii).pX
                    tenkyuY = zahyo.toTenkyugi(myMessiers(i).sekkeiSekii).pY
                    ang = 0
                    faceR = CSng(r * zoom)
                    x = CSng(tenkyuX * zoom)
                    y = CSng(tenkyuY * zoom)
                    p.X = x
                    p.Y = y
                    ' ang is always 0 here, so bfMtrx is an identity rotation about p; drawFace
                    ' draws with the graphics transform replaced by this matrix, and the saved
                    ' transform is restored right after.
                    bfMtrx.Reset()
                    bfMtrx.RotateAt(ang, p, MatrixOrder.Append)
                    ' g.Transform returns a copy, so the copy kept from the previous object is
                    ' disposed before a new one is taken.
                    tfMtrx.Dispose()
                    tfMtrx = g.Transform
                    g.Transform = bfMtrx
                    drawFace(i, myMessiers(i).type, x, y, faceR, g)
                    g.Transform = tfMtrx
                    labelOffset = offset
                    If numShow Then
                        drawNum(i, x, y, fntNum, brNum, fmt, labelOffset, g, zoom)
                    End If
                    If nameShow Then
                        name = myMessiers(i).name
                        ' M60's name label shows M87's name tagged "(M87)" and sits below
                        ' drawNum's second line, while M87 gets no name of its own, matching the
                        ' grouped numbers; this reads myMessiers(87), so that slot must be loaded.
                        If i = 60 Then
                            name = myMessiers(87).name & "(M87)"
                            labelOffset = offset2
                        ElseIf i = 87 Then
                            name = ""
                        Else
                            labelOffset = offset1
                        End If
                        ' Point takes integers, so the scaled coordinates are rounded to whole
                        ' pixels; names are drawn with the number font fntNum.
                        g.DrawString(name, fntNum, brName, New Point(x, y + labelOffset * zoom), fmt)
                    End If
                End If
            End If
        Next 'i
        '座標変換を解除
        bfMtrx.Dispose()
        tfMtrx.Dispose()
        linePen.Dispose()
        Brush.Dispose()
        brName.Dispose()
        brNum.Dispose()
        fntNum.Dispose()
        fmt.Dispose()
    End Sub

    ''' <summary>
    ''' Draws one symbol of radius r centred on (x, y), chosen by the type code; an unlisted code
    ''' draws nothing. n matters only for the spiral case, where M31 gets a larger symbol.
    ''' </summary>
    Public Overloads Sub drawFace(ByVal n As Integer, ByVal type As String, ByVal x As Single, ByVal y As Single, ByVal r As Single, ByVal g As Graphics)
        Dim i As Integer      'インデックス
        Dim r2, r4, r6, d, k, m, a, b, t As Single
        Dim linePen As New Pen(color)
        Dim Brush As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, color)

        linePen.Width = CSng(lineWidth)
        Select Case type
            Case "SR" '超新星残骸
                r4 = CSng(r * 0.8)
                linePen.DashStyle = Drawing2D.DashStyle.Dash
                g.DrawEllipse(linePen, x - r4, y - r4, r4 * 2, r4 * 2)
                linePen.DashStyle = Drawing2D.DashStyle.Solid

            Case "PN" '惑星状星雲
                r4 = CSng(r * 0.8)
                r2 = r4 / 2
                g.DrawEllipse(linePen, x - r4, y - r4, r4 * 2, r4 * 2)
                g.DrawEllipse(linePen, x - r2, y - r2, r2 * 2, r2 * 2)

            Case "DN" 'ディフューズネビュラ
                ' Fills the circle with diagonal chords on the lines u + v = a, where u and v are
                ' offsets from the centre; b and t solve u² + v² = r² on that line, so both ends
                ' touch the circle. a steps down by r/3 from √2·r, and the exit test stops before
                ' |a| exceeds √2·r, where the square root would be negative. This gives eight
                ' chords: for r = 3, a runs 3.24, 2.24 … -3.76.
                r6 = r / 3
                For i = 1 To 20
                    a = CSng(Math.Sqrt(2) * r - (r6 * i))
                    If a < -Math.Sqrt(2) * r Then Exit For
                    b = CSng(-a / 2 + Math.Sqrt(r * r / 2 - (a * a) / 4))
                    t = CSng(-a / 2 - Math.Sqrt(r * r / 2 - (a * a) / 4))
                    m = b + a
                    k = t + a
                    g.DrawLine(linePen, x - b, y + m, x - t, y + k)
                Next 'i

            Case "OC" 'オープンクラスター
                ' A centre circle of radius r/4 and four more of radius r/4 at distance 2r/3, one
                ' every 90 degrees.
                r2 = r * 2 / 3
                r4 = r / 4
                r6 = r / 4
                g.DrawEllipse(linePen, x - r4, y - r4, r4 * 2, r4 * 2)
                d = CSng(2 * Math.PI / 4)
                For i = 0 To 3
                    t = CSng(x + Math.Cos(d * i) * r2)
                    k = CSng(y + Math.Sin(d * i) * r2)
                    g.DrawEllipse(linePen, t - r6, k - r6, r6 * 2, r6 * 2)
                Next 'i

            Case "GC" 'グロブラ－クラスター
                ' A centre circle of radius r/3 and six circles of radius r/6 at distance 2r/3,
                ' one every 60 degrees.
                r2 = r * 2 / 3
                r4 = r / 3
                r6 = r / 6
                g.DrawEllipse(linePen, x - r4, y - r4, r4 * 2, r4 * 2)
                d = CSng(2 * Math.PI / 6)
                For i = 0 To 5
                    t = CSng(x + Math.Cos(d * i) * r2)
                    k = CSng(y + Math.Sin(d * i) * r2)
                    g.DrawEllipse(linePen, t - r6, k - r6, r6 * 2, r6 * 2)
                Next 'i

            Case "SG" 'スパイラル銀河
                ' Two half circles of diameter r4, shifted r4/4 to each side, form an S: the left
                ' one sweeps 0 to 180 degrees (the lower half, since y grows downwards) and the
                ' right one 180 to 360. A core of radius r4/4 sits at the centre. r4 is 1.25r, or
                ' 2r for M31.
                r4 = r / 4 * 5
                If n = 31 Then
                    r4 = r * 2
                End If
                g.DrawArc(linePen, x - (r4 / 4 * 3), y - (r4 / 2), r4, r4, 0, 180)
                g.DrawArc(linePen, x - (r4 / 4), y - (r4 / 2), r4, r4, 180, 180)
                g.DrawEllipse(linePen, x - (r4 / 4), y - (r4 / 4), r4 / 2, r4 / 2)

            Case "EG", "IG", "LG" '楕円銀河、不定形銀河、レンズ状銀河
                ' A flattened ellipse 2r wide and r tall.
                r4 = r / 2
                r2 = r
                g.DrawEllipse(linePen, x - r2, y - r4, r2 * 2, r4 * 2)

            Case "BM" 'バイナリ銀河
                ' Two touching circles of radius r/2 centred at x - r/2 and x + r/2; r is reused
                ' to hold the left centre.
                r4 = r / 2
                r = x - r4
                d = x + r4
                g.DrawEllipse(linePen, r - r4, y - r4, r4 * 2, r4 * 2)
                g.DrawEllipse(linePen, d - r4, y - r4, r4 * 2, r4 * 2)

        End Select
        linePen.Dispose()
        Brush.Dispose()


    End Sub

    ''' <summary>
    ''' Writes the number label offset below (x1, y1), scaled by zoom. Members of a close group
    ''' share one label: the lead object prints the whole group and the others print an empty
    ''' string, so the group text appears once. Only M60 has a second line, drawn numFontSize
    ''' further down: with offset 5 and size 6 at zoom 1, the lines sit at y1 + 5 and y1 + 11.
    ''' </summary>
    Private Overloads Sub drawNum(ByVal n As Integer, ByVal x1 As Single, ByVal y1 As Single, ByVal fnt As Font, ByVal br_fnt As Brush, ByVal fmt As StringFormat, ByVal offset As Single, ByVal g As Graphics, ByVal zoom As Double)
        Dim messiers As String = ""
        Dim messiers2 As String = ""
        Dim offset2 As Single

        Select Case n
            Case 31
                messiers = "M31,32,110"
            Case 32, 110
                messiers = ""
            Case 42
                messiers = "M42,43"
            Case 43
                messiers = ""
            Case 46
                messiers = "M46,47"
            Case 47
                messiers = ""
            Case 65
                messiers = "M65,66"
            Case 66
                messiers = ""
            Case 82
                messiers = "M81,82"
            Case 81
                messiers = ""
            Case 95
                messiers = "M95,96,105"
            Case 96, 105
                messiers = ""
            Case 97
                messiers = "M97,108"
            Case 108
                messiers = ""
            Case 60
                messiers = "M58-60,84-91"
                messiers2 = "98-100"
            Case 58, 59, 84, 85, 86, 87, 88, 89, 90, 91, 98, 99, 100
                messiers = ""
            Case Else
                ' Any other number prints M followed by messirNum, for example M13.
                messiers = "M" + myMessiers(n).messirNum.ToString
        End Select

        g.DrawString(messiers, fnt, br_fnt, New Point(x1, y1 + offset * zoom), fmt)
        If messiers2 <> "" Then
            offset2 = offset + numFontSize
            g.DrawString(messiers2, fnt, br_fnt, New Point(x1, y1 + offset2 * zoom), fmt)
            messiers2 = ""
        End If

    End Sub

End Class
