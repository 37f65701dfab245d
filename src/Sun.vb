' Computes the Sun's position for the shared date gDayJst from two tables of cosine terms, then
' draws it as a disc labelled with that date. The constructor loads both tables from embedded
' resources. getSekii and getSekkei evaluate the tables for the time value t.T(gDayJst). draw
' stores both results, projects the position through the TenkyuZahyo passed in, paints the disc
' and passes the month-day text to drawText.
Imports System.Drawing.Drawing2D
Imports tenshogi.TenmonLib
Imports tenshogi.ATaiyokeTentai

Public Class Sun
    Inherits ATaiyokeTentai
    ''' <summary>
    ''' Entry 0 is not a term: its n holds the number of loaded rows, and the terms occupy 1 to that
    ''' count, at most 50.
    ''' </summary>
    Private pSsk(50) As ATaiyokeTentai.stcSsiSsk ''NASA  "SUNSSK.CSV" または "dertatenn.ssk"
    Private pSsi(50) As ATaiyokeTentai.stcSsiSsk ''NASA  "SUNSSI.CSV" または "dertatenn.ssi"
    Private myZahyo As TenkyuZahyo
    Private clrFontColor As Color
    Private intFontSize As Integer
    Private strFontName As String

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        Dim i, n1 As Integer            'インデックス
        Dim strBuf() As String       '文字列切り出し用
        Dim strPara() As String      '文字列でのパラメータ用

        myZahyo = zahyo

        width = 6.0!
        fill = True

        ' Rows are split at CR only; Val skips the line feed left at the start of each row, so CR
        ' LF text still parses. Row 0 is a header and is skipped.
        strBuf = My.Resources.SunSSI.Split(CChar(vbCr))
        n1 = strBuf.GetUpperBound(0)
        For i = 1 To n1
            strPara = strBuf(i).Split(CChar(","))
            ' Columns: 0 is n, 1 is the coefficient a, 2 is the flag t, 3 is the rate b in degrees
            ' per time unit, and 4 is the phase c in degrees.
            pSsi(i).n = CInt(Val(strPara(0)))
            pSsi(i).a = Val(strPara(1))
            pSsi(i).t = CInt(Val(strPara(2)))
            pSsi(i).b = Val(strPara(3))
            pSsi(i).c = Val(strPara(4))
        Next 'i
        pSsi(0).n = n1
        strBuf = My.Resources.SunSSK.Split(CChar(vbCr))
        n1 = strBuf.GetUpperBound(0)
        For i = 1 To n1
            strPara = strBuf(i).Split(CChar(","))
            pSsk(i).n = CInt(Val(strPara(0)))
            pSsk(i).a = Val(strPara(1))
            pSsk(i).t = CInt(Val(strPara(2)))
            pSsk(i).b = Val(strPara(3))
            pSsk(i).c = Val(strPara(4))
        Next 'i
        pSsk(0).n = n1

        clrFontColor = Color.White
        intFontSize = 4
        strFontName = "ＭＳ ゴシック"


    End Sub

    ''' <summary>
    ''' Label font size before zoom; draw multiplies it by zoom.
    ''' </summary>
    Public Property fontSize As Integer
        Get
            Return intFontSize
        End Get
        Set(ByVal value As Integer)
            intFontSize = value
        End Set
    End Property

    Public Property fontName As String
        Get
            Return strFontName
        End Get
        Set(ByVal value As String)
            strFontName = value
        End Set
    End Property

    Public Property fontColor As Color
        Get
            Return clrFontColor
        End Get
        Set(ByVal value As Color)
            clrFontColor = value
        End Set
    End Property

    ''' <summary>
    ''' Sums a·cos(b·T + c), with the angle in degrees, over all terms from the last row to the
    ''' first, multiplying a term by T as well when its t flag is 1; T is t.T(gDayJst). For example,
    ''' a = 2, b = 0, c = 0 adds 2, or adds 1 when the flag is set and T = 0.5. The sum goes into
    ''' deg.
    ''' </summary>
    ReadOnly Property getSekii As Kaku
        Get
            Dim i As Integer
            Dim a, b, c, gmtime As Double
            Dim s As Kaku = New Kaku()

            Dim n1 As Integer = pSsi(0).n
            gmtime = t.T(gDayJst)
            Dim sum As Double = 0.0
            For i = n1 To 1 Step -1
                a = pSsi(i).a
                b = pSsi(i).b
                c = pSsi(i).c
                If pSsi(i).t = 1 Then
                    sum += a * gmtime * Math.Cos((b * gmtime + c) / 180 * Math.PI)
                Else
                    sum += a * Math.Cos((b * gmtime + c) / 180 * Math.PI)
                End If
            Next 'i

            s.deg = sum
            Return s
        End Get
    End Property

    ''' <summary>
    ''' The same series over pSsk; the sum is stored in ji rather than deg.
    ''' </summary>
    ReadOnly Property getSekkei As Kaku
        Get
            Dim i As Integer
            Dim a, b, c, gmtime As Double
            Dim s As Kaku = New Kaku()

            Dim n1 As Integer = pSsk(0).n
            gmtime = t.T(gDayJst)
            Dim sum As Double = 0.0
            For i = n1 To 1 Step -1
                a = pSsk(i).a
                b = pSsk(i).b
                c = pSsk(i).c
                If pSsk(i).t = 1 Then
                    sum += a * gmtime * Math.Cos((b * gmtime + c) / 180 * Math.PI)
                Else
                    sum += a * Math.Cos((b * gmtime + c) / 180 * Math.PI)
                End If
            Next 'i

            s.ji = sum
            Return s
        End Get
    End Property

#Region "描画処理"

    ''' <summary>
    ''' The radius is half of width scaled by zoom, which is 3 at zoom 1 with the default width 6;
    ''' the top of the date label sits r below the disc centre.
    ''' </summary>
    Public Overloads Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        If Not show Then Exit Sub
        Dim r, x, y As Single
        Dim d, x1, y1 As Single
        Dim strText As String
        Dim myPen As New Pen(color)
        Dim mySBrush As New SolidBrush(color)
        Dim sDayM As String
        Dim sDayD As String
        Dim size As Single

        r = CSng(width / 2.0 * zoom)
        d = 0.0
        ' Both coordinates are refreshed from gDayJst before sekkeiSekii is projected.
        sekii = getSekii
        sekkei = getSekkei
        x = CSng(myZahyo.toTenkyugi(sekkeiSekii).pX * zoom)
        y = CSng(myZahyo.toTenkyugi(sekkeiSekii).pY * zoom)
        x1 = CSng(myZahyo.toTenkyugi(sekkeiSekii).pX * zoom)
        y1 = CSng(myZahyo.toTenkyugi(sekkeiSekii).pY * zoom + r)
        sDayM = CStr(gDayJst.Month)
        sDayD = CStr(gDayJst.Day)
        If fill Then
            g.FillEllipse(mySBrush, x - r, y - r, r * 2, r * 2)
        Else
            g.DrawEllipse(myPen, x - r, y - r, r * 2, r * 2)
        End If
        ' The label reads month 月 day 日, for example 3月21日.
        strText = sDayM & "月" & sDayD & "日"
        size = CSng(fontSize * zoom)

        drawText(strText, d, x1, y1, size, fontColor, fontName, g)
        myPen.Dispose()
        mySBrush.Dispose()

    End Sub

    ''' <summary>
    ''' Angle, position and size are Integer parameters, so Single arguments are rounded: fontSize 4
    ''' at zoom 1.3 gives 5.2, which is drawn at size 5. The text is centred horizontally on x with
    ''' its top at y, rotated by ang about that point.
    ''' </summary>
    Private Sub drawText(ByVal text As String, ByVal ang As Integer, ByVal x As Integer, ByVal y As Integer, ByVal size As Integer, ByVal fontColor As Color, ByVal fontName As String, ByVal g As Graphics)
        Dim tfMtrx As Matrix
        Dim bfMtrx As New Matrix
        Dim wf As Font
        Dim w As New PointF
        Dim strFormat As New StringFormat
        Dim brushFont As New SolidBrush(fontColor)

        strFormat.Alignment = StringAlignment.Center
        strFormat.LineAlignment = StringAlignment.Near

        Dim ff As New FontFamily(fontName)
        wf = New Font(ff, size, FontStyle.Regular)
        w = New PointF(x, y)
        bfMtrx.Reset()
        bfMtrx.RotateAt(ang, w, MatrixOrder.Append)
        ' The graphics transform is replaced by the rotation alone; the copy returned by
        ' g.Transform is put back after drawing and then disposed.
        tfMtrx = g.Transform
        g.Transform = bfMtrx

        g.DrawString(text, wf, brushFont, x, y, strFormat)

        g.Transform = tfMtrx
        bfMtrx.Dispose()
        tfMtrx.Dispose()
        strFormat.Dispose()
        wf.Dispose()
        ff.Dispose()
        brushFont.Dispose()

    End Sub

#End Region


End Class
