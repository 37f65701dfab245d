''' <summary>
''' Draws a flat chart layout: a row of panels along x, centred vertically on myZahyo.y0, with
''' slanted triangles and flaps set by the latitude, a time dial, a date dial with the stars drawn
''' around the pole, horizon lines, and vertical text columns for the title, legend and maker line.
''' The constructor takes the shared coordinate object and the collections held by a Tenkyu, and
''' builds the Jikoku and Hizuke scales from the same coordinates. Callers set the appearance
''' properties and the location, then call draw with a Graphics and a zoom. draw works out every
''' panel size from tenkyuR, memoriR and myLocation.hokuiDo, and hands positions to the private
''' shape helpers and to drawTitle, which lays out text columns through drawText1. The helpers take
''' unzoomed coordinates and multiply by zoom themselves; drawImage is the one exception and gets
''' values that are already zoomed.
''' </summary>
Public Class Kadai

    ''' <summary>
    ''' Fill colour for the panels and triangles; the constructor sets it to Cyan.
    ''' </summary>
    Dim clrColor As Color
    Dim intYear As Integer
    Dim intMonth As Integer
    ''' <summary>
    ''' Compared in draw with the tenshogi.LineStyle values; a value matching none of them leaves
    ''' the pen at its default solid style.
    ''' </summary>
    Dim intLineStyle As Integer
    ''' <summary>
    ''' Compared with the LineStyleWave values; wave draws with a solid pen and sends the horizon
    ''' lines through drawWave.
    ''' </summary>
    Dim intChiheiLineStyle As Integer
    Dim intLineWidth As Integer
    Dim intChiheiLineWidth As Integer
    ''' <summary>
    ''' Font sizes are in points. drawTitle and drawText1 turn them into layout units with
    ''' myTani.ptToPx, while the Font objects take size * zoom directly.
    ''' </summary>
    Dim intFontSizeLegend As Integer
    Dim intFontSizeLatLong As Integer
    Dim intFontSizeMaker As Integer
    Dim intFontSizeLocation As Integer
    Dim intFontSizeYearMonth As Integer
    Dim intFontSizeMyName As Integer
    Dim intFontSizeOther As Integer
    Dim intFontSizeHoui As Integer

    Dim clrLineColor As Color
    Dim clrChiheiLineColor As Color
    Dim clrFontColorLegend As Color
    Dim clrFontColorLatLong As Color
    Dim clrFontColorMaker As Color
    Dim clrFontColorLocation As Color
    Dim clrFontColorYearMonth As Color
    Dim clrFontColorMyName As Color
    Dim clrFontColorOther As Color
    Dim clrFontColorHoui As Color
    ''' <summary>
    ''' Read only as the legend box fill, and only when bolLegendBackColorIsTenkyuColor is set.
    ''' </summary>
    Dim clrTenkyuColor As Color

    Dim strFontNameLegend As String
    Dim strFontNameLatLong As String
    Dim strFontNameMaker As String
    Dim strFontNameLocation As String
    Dim strFontNameYearMonth As String
    Dim strFontNameMyName As String
    Dim strFontNameOther As String
    Dim strFontNameHoui As String

    ''' <summary>
    ''' Shown in the maker column in place of the maker line when bolUserShow is set.
    ''' </summary>
    Dim strUserText As String
    Dim strUserNanText As String
    Dim strMaker As String
    ''' <summary>
    ''' Its first character picks the script of the title, so it needs at least one character
    ''' whenever bolMyNameShow is set; Substring(0, 1) throws on an empty string.
    ''' </summary>
    Dim strSolidName As String

    Dim bolChiheiShow As Boolean
    Dim bolHouiShow As Boolean
    Dim bolKitaShow As Boolean
    Dim bolMyNameShow As Boolean
    Dim bolYearShow As Boolean
    Dim bolLocationShow As Boolean
    Dim bolLatLongShow As Boolean
    Dim bolMakerShow As Boolean
    Dim bolYearMonthShow As Boolean
    Dim bolUserShow As Boolean
    Dim bolLegendShow As Boolean
    Dim bolLegendBackColorIsTenkyuColor As Boolean

    ''' <summary>
    ''' Rotated once in the constructor; drawImage draws it as it stands for each "■" symbol.
    ''' </summary>
    Dim imgIcon As Image

    ''' <summary>
    ''' hokuiDo, in degrees, sets every slanted shape in draw; ken, shi and tokeiHokui feed the
    ''' title text.
    ''' </summary>
    Dim myLocation As Locations.stcLocations
    Dim myIdokeido As TenmonLib.stcIdoKeidoZahyo
    Dim myJikoku As Jikoku
    Dim myHizuke As Hizuke
    Dim myZahyo As TenkyuZahyo
    Dim myKoses As Koses
    Dim mySeiza As Seiza
    Dim myMercury As Wakuse
    Dim myVenus As Wakuse
    Dim myMars As Wakuse
    Dim myJupiter As Wakuse
    Dim mySaturn As Wakuse
    Dim d As New DrawWakuse
    Dim myMessier As Messiers
    ''' <summary>
    ''' ptToPx converts the point sizes above into layout units.
    ''' </summary>
    Dim myTani As New Tani

    Public Sub New(zahyo As TenkyuZahyo, tenkyu As Tenkyu)
        ' Jikoku and Hizuke are built from this same zahyo below, so their dials share draw's
        ' centre and radii.
        myZahyo = zahyo

        myKoses = tenkyu.koses
        mySeiza = tenkyu.seiza
        myMercury = tenkyu.mercury
        myVenus = tenkyu.venus
        myMars = tenkyu.mars
        myJupiter = tenkyu.jupiter
        mySaturn = tenkyu.saturn

        myMessier = tenkyu.messiers

        ' Built here so that JikokuMemori and HizukeMemori can be set up right after construction,
        ' before the first draw.
        myJikoku = New Jikoku(myZahyo)
        myHizuke = New Hizuke(myZahyo)

        ' Only the legend, maker and other font names get defaults; the rest stay Nothing and must
        ' be set before draw shows the matching text, since each one is passed to New FontFamily.
        clrColor = Color.Cyan
        strFontNameLegend = "ＭＳ ゴシック"
        strFontNameMaker = "ＭＳ ゴシック"
        strFontNameOther = "ＭＳ ゴシック"
        strUserText = ""
        strUserNanText = ""
        strMaker = ""

        ' RotateFlip changes the image in place, so the turned icon is what drawImage uses
        ' afterwards.
        imgIcon = My.Resources.tenshogi_icoC256
        imgIcon.RotateFlip(RotateFlipType.Rotate90FlipX)
    End Sub

    Public Property kitaShow As Boolean
        Set(value As Boolean)
            bolKitaShow = value
        End Set
        Get
            Return (bolKitaShow)
        End Get
    End Property
    Public Property houiShow As Boolean
        Set(value As Boolean)
            bolHouiShow = value
        End Set
        Get
            Return (bolHouiShow)
        End Get
    End Property
    Public Property chiheiShow As Boolean
        Set(value As Boolean)
            bolChiheiShow = value
        End Set
        Get
            Return (bolChiheiShow)
        End Get
    End Property
    Public Property yearShow As Boolean
        Set(value As Boolean)
            bolYearShow = value
        End Set
        Get
            Return (bolYearShow)
        End Get
    End Property
    Public Property legendShow As Boolean
        Set(value As Boolean)
            bolLegendShow = value
        End Set
        Get
            Return (bolLegendShow)
        End Get
    End Property

    Public Property locationShow As Boolean
        Set(value As Boolean)
            bolLocationShow = value
        End Set
        Get
            Return (bolLocationShow)
        End Get
    End Property
    Public Property latLongShow As Boolean
        Set(value As Boolean)
            bolLatLongShow = value
        End Set
        Get
            Return (bolLatLongShow)
        End Get
    End Property
    Public Property myNameShow As Boolean
        Set(value As Boolean)
            bolMyNameShow = value
        End Set
        Get
            Return (bolMyNameShow)
        End Get
    End Property
    Public Property userShow As Boolean
        Set(value As Boolean)
            bolUserShow = value
        End Set
        Get
            Return (bolUserShow)
        End Get
    End Property
    Public Property makerShow As Boolean
        Set(value As Boolean)
            bolMakerShow = value
        End Set
        Get
            Return (bolMakerShow)
        End Get
    End Property
    Public Property yearMonthShow As Boolean
        Set(value As Boolean)
            bolYearMonthShow = value
        End Set
        Get
            Return (bolYearMonthShow)
        End Get
    End Property

    Public Property legendBackColorIsTenkyuColor As Boolean
        Set(value As Boolean)
            bolLegendBackColorIsTenkyuColor = value
        End Set
        Get
            Return (bolLegendBackColorIsTenkyuColor)
        End Get
    End Property

    Public Property solidName As String
        Set(value As String)
            strSolidName = value
        End Set
        Get
            Return (strSolidName)
        End Get
    End Property
    Public Property maker As String
        Set(value As String)
            strMaker = value
        End Set
        Get
            Return (strMaker)
        End Get
    End Property
    Public Property userText As String
        Set(value As String)
            strUserText = value
        End Set
        Get
            Return (strUserText)
        End Get
    End Property
    Public Property year As Integer
        Set(value As Integer)
            intYear = value
        End Set
        Get
            Return (intYear)
        End Get
    End Property
    Public Property month As Integer
        Set(value As Integer)
            intMonth = value
        End Set
        Get
            Return (intMonth)
        End Get
    End Property
    Public Property location As Locations.stcLocations
        Set(value As Locations.stcLocations)
            myLocation = value
        End Set
        Get
            Return (myLocation)
        End Get
    End Property

    Public Property fontSizeLatLong As Integer
        Set(value As Integer)
            intFontSizeLatLong = value
        End Set
        Get
            Return (intFontSizeLatLong)
        End Get
    End Property

    Public Property fontSizeLocation As Integer
        Set(value As Integer)
            intFontSizeLocation = value
        End Set
        Get
            Return (intFontSizeLocation)
        End Get
    End Property

    Public Property fontSizeLegend As Integer
        Set(value As Integer)
            intFontSizeLegend = value
        End Set
        Get
            Return (intFontSizeLegend)
        End Get
    End Property

    Public Property fontSizeYearMonth As Integer
        Set(value As Integer)
            intFontSizeYearMonth = value
        End Set
        Get
            Return (intFontSizeYearMonth)
        End Get
    End Property

    Public Property fontSizeMyName As Integer
        Set(value As Integer)
            intFontSizeMyName = value
        End Set
        Get
            Return (intFontSizeMyName)
        End Get
    End Property

    Public Property fontSizeMaker As Integer
        Set(value As Integer)
            intFontSizeMaker = value
        End Set
        Get
            Return (intFontSizeMaker)
        End Get
    End Property

    Public Property fontSizeOther As Integer
        Set(value As Integer)
            intFontSizeOther = value
        End Set
        Get
            Return (intFontSizeOther)
        End Get
    End Property

    Public Property fontSizeHoui As Integer
        Set(value As Integer)
            intFontSizeHoui = value
        End Set
        Get
            Return (intFontSizeHoui)
        End Get
    End Property


    Public Property tenkyuColor As Color
        Set(value As Color)
            clrTenkyuColor = value
        End Set
        Get
            Return (clrTenkyuColor)
        End Get
    End Property

    Public Property fontColorLegend As Color
        Set(value As Color)
            clrFontColorLegend = value
        End Set
        Get
            Return (clrFontColorLegend)
        End Get
    End Property

    Public Property fontColorLatLong As Color
        Set(value As Color)
            clrFontColorLatLong = value
        End Set
        Get
            Return (clrFontColorLatLong)
        End Get
    End Property

    Public Property fontColorLocation As Color
        Set(value As Color)
            clrFontColorLocation = value
        End Set
        Get
            Return (clrFontColorLocation)
        End Get
    End Property

    Public Property fontColorYearMonth As Color
        Set(value As Color)
            clrFontColorYearMonth = value
        End Set
        Get
            Return (clrFontColorYearMonth)
        End Get
    End Property

    Public Property fontColorMaker As Color
        Set(value As Color)
            clrFontColorMaker = value
        End Set
        Get
            Return (clrFontColorMaker)
        End Get
    End Property

    Public Property fontColorMyName As Color
        Set(value As Color)
            clrFontColorMyName = value
        End Set
        Get
            Return (clrFontColorMyName)
        End Get
    End Property

    Public Property fontColorOther As Color
        Set(value As Color)
            clrFontColorOther = value
        End Set
        Get
            Return (clrFontColorOther)
        End Get
    End Property

    Public Property fontColorHoui As Color
        Set(value As Color)
            clrFontColorHoui = value
        End Set
        Get
            Return (clrFontColorHoui)
        End Get
    End Property

    Public Property fontNameLatLong As String
        Set(value As String)
            strFontNameLatLong = value
        End Set
        Get
            Return (strFontNameLatLong)
        End Get
    End Property

    Public Property fontNameLegend As String
        Set(value As String)
            strFontNameLegend = value
        End Set
        Get
            Return (strFontNameLegend)
        End Get
    End Property

    Public Property fontNameLocation As String
        Set(value As String)
            strFontNameLocation = value
        End Set
        Get
            Return (strFontNameLocation)
        End Get
    End Property

    Public Property fontNameYearMonth As String
        Set(value As String)
            strFontNameYearMonth = value
        End Set
        Get
            Return (strFontNameYearMonth)
        End Get
    End Property

    Public Property fontNameMaker As String
        Set(value As String)
            strFontNameMaker = value
        End Set
        Get
            Return (strFontNameMaker)
        End Get
    End Property

    Public Property fontNameMyName As String
        Set(value As String)
            strFontNameMyName = value
        End Set
        Get
            Return (strFontNameMyName)
        End Get
    End Property

    Public Property fontNameOther As String
        Set(value As String)
            strFontNameOther = value
        End Set
        Get
            Return (strFontNameOther)
        End Get
    End Property


    Public Property fontNameHoui As String
        Set(value As String)
            strFontNameHoui = value
        End Set
        Get
            Return (strFontNameHoui)
        End Get
    End Property

    Public Property idoKeido As TenmonLib.stcIdoKeidoZahyo
        Set(value As TenmonLib.stcIdoKeidoZahyo)
            myIdokeido = value
            ' Also copies tokeiDo into myJikoku, so the time scale follows each new position
            ' without a separate call.
            myJikoku.tokeiDo = myIdokeido.tokeiDo
        End Set
        Get
            Return (myIdokeido)
        End Get
    End Property

    ''' <summary>
    ''' The same Jikoku instance that draw paints, exposed so callers can set it up.
    ''' </summary>
    Public ReadOnly Property JikokuMemori() As Jikoku
        Get
            Return myJikoku
        End Get
    End Property
    ''' <summary>
    ''' The same Hizuke instance that draw paints; draw overwrites its year with intYear each time.
    ''' </summary>
    Public ReadOnly Property HizukeMemori() As Hizuke
        Get
            Return myHizuke
        End Get
    End Property

    ''' <summary>
    ''' Fill colour used by fillRectangle1 and fillTriangle1.
    ''' </summary>
    Public Property color() As Color
        Get
            Return (clrColor)
        End Get
        Set(ByVal value As Color)
            clrColor = value
        End Set
    End Property

    ''' <summary>
    ''' Put straight into Pen.Width in draw, so line width does not grow with zoom.
    ''' </summary>
    Public Property LineWidth() As Integer
        Get
            Return (intLineWidth)
        End Get
        Set(ByVal value As Integer)
            intLineWidth = value
        End Set
    End Property

    Public Property ChiheiLineWidth() As Integer
        Get
            Return (intChiheiLineWidth)
        End Get
        Set(ByVal value As Integer)
            intChiheiLineWidth = value
        End Set
    End Property

    Public Property LineStyle() As Integer
        Get
            Return (intLineStyle)
        End Get
        Set(ByVal value As Integer)
            intLineStyle = value
        End Set
    End Property

    Public Property ChiheiLineStyle() As Integer
        Get
            Return (intChiheiLineStyle)
        End Get
        Set(ByVal value As Integer)
            intChiheiLineStyle = value
        End Set
    End Property

    Public Property LineColor() As Color
        Get
            Return (clrLineColor)
        End Get
        Set(ByVal value As Color)
            clrLineColor = value
        End Set
    End Property

    Public Property ChiheiLineColor() As Color
        Get
            Return (clrChiheiLineColor)
        End Get
        Set(ByVal value As Color)
            clrChiheiLineColor = value
        End Set
    End Property

    ''' <summary>
    ''' Draws a filled and outlined rectangle that starts at x and is centred vertically on
    ''' myZahyo.y0, so only its width and height vary. Example: y0 300 and height 200 give a top at
    ''' 200 and a bottom at 400, each then scaled by zoom.
    ''' </summary>
    Private Sub fillRectangle1(pn As Pen, x As Single, width As Single, height As Single,
           g As System.Drawing.Graphics, zoom As Single)
        Dim br = New SolidBrush(clrColor)
        Dim w, h, x1, y1 As Single

        x1 = x
        y1 = myZahyo.y0 - height / 2
        w = width
        h = height

        g.FillRectangle(br, x1 * zoom, y1 * zoom, w * zoom, h * zoom)
        g.DrawRectangle(pn, x1 * zoom, y1 * zoom, w * zoom, h * zoom)
        br.Dispose()
    End Sub

    ''' <summary>
    ''' Same placement as fillRectangle1 but outline only, for panels that stay unfilled.
    ''' </summary>
    Private Sub drawRectangle1(pn As Pen, x As Single, width As Single, height As Single,
           g As System.Drawing.Graphics, zoom As Single)
        Dim br = New SolidBrush(clrColor)
        Dim w, h, x1, y1 As Single

        x1 = x
        y1 = myZahyo.y0 - height / 2
        w = width
        h = height

        g.DrawRectangle(pn, x1 * zoom, y1 * zoom, w * zoom, h * zoom)
        br.Dispose()
    End Sub
    ''' <summary>
    ''' Circle of radius r centred on (x, y); GDI+ wants the bounding box, hence the shift by r on
    ''' both axes.
    ''' </summary>
    Private Sub drawEllipse1(pn As Pen, x As Single, y As Single, r As Single,
           g As System.Drawing.Graphics, zoom As Single)
        Dim x1, y1 As Single

        x1 = x - r
        y1 = y - r

        g.DrawEllipse(pn, x1 * zoom, y1 * zoom, r * 2 * zoom, r * 2 * zoom)
    End Sub
    ''' <summary>
    ''' Triangle on a horizontal base from (x, y) to (x + width, y), with angle th1 at the left
    ''' corner and th2 at the right. w is where the apex falls above the base and h is its height,
    ''' since h = w tan th1 = (width - w) tan th2. Example: width 100, th1 = th2 = 45 degrees gives
    ''' w 50 and h 50.
    ''' </summary>
    Private Sub fillTriangle1(pn As Pen,
              upOrDown As Boolean, x As Single, y As Single, width As Single,
           th1 As Single, th2 As Single,
           g As System.Drawing.Graphics, zoom As Single)
        Dim br = New SolidBrush(clrColor)
        Dim w, h As Single
        Dim pts(3) As Point

        w = width * Math.Tan(th2) / (Math.Tan(th1) + Math.Tan(th2))
        h = w * Math.Tan(th1)

        pts(0).X = CInt(x * zoom)
        pts(0).Y = CInt(y * zoom)
        pts(1).X = CInt((x + width) * zoom)
        pts(1).Y = pts(0).Y
        pts(2).X = CInt((x + w) * zoom)
        ' upOrDown True puts the apex above the base (smaller y); False mirrors it below.
        If upOrDown Then
            pts(2).Y = CInt((y - h) * zoom)
        Else
            pts(2).Y = CInt((y + h) * zoom)
        End If
        ' The fourth point repeats the first to close the outline.
        pts(3) = pts(0)
        g.FillPolygon(br, pts)
        g.DrawPolygon(pn, pts)
        br.Dispose()
    End Sub

    ''' <summary>
    ''' Same geometry as fillTriangle1, outline only. Called from draw with th2 = pi/2: the huge
    ''' tangent makes w about equal to width, so the right angle sits at the right corner and the
    ''' height is width * tan th1.
    ''' </summary>
    Private Sub drawTriangle1(pn As Pen,
              upOrDown As Boolean, x As Single, y As Single, width As Single,
           th1 As Single, th2 As Single,
           g As System.Drawing.Graphics, zoom As Single)
        Dim br = New SolidBrush(clrColor)
        Dim w, h As Single
        Dim pts(3) As Point

        w = width * Math.Tan(th2) / (Math.Tan(th1) + Math.Tan(th2))
        h = w * Math.Tan(th1)

        pts(0).X = CInt(x * zoom)
        pts(0).Y = CInt(y * zoom)
        pts(1).X = CInt((x + width) * zoom)
        pts(1).Y = pts(0).Y
        pts(2).X = CInt((x + w) * zoom)
        If upOrDown Then
            pts(2).Y = CInt((y - h) * zoom)
        Else
            pts(2).Y = CInt((y + h) * zoom)
        End If
        pts(3) = pts(0)
        g.DrawPolygon(pn, pts)
        br.Dispose()

    End Sub
    ''' <summary>
    ''' Outlines a rectangle tilted by th: the first edge runs width along (cos th, -/+ sin th) from
    ''' (x, y), the second runs height at right angles to it, away from the base line. Each corner
    ''' is built from the previous rounded corner, so rounding can add up to a pixel or so.
    ''' </summary>
    Private Sub drawRectangle2(pn As Pen, upOrDown As Boolean,
              x As Single, y As Single, width As Single, height As Single,
           th As Single,
           g As System.Drawing.Graphics, zoom As Single)
        Dim br = New SolidBrush(clrColor)
        Dim pts(4) As Point

        pts(0).X = CInt(x * zoom)
        pts(1).X = CInt(pts(0).X + width * Math.Cos(th) * zoom)
        pts(2).X = CInt(pts(1).X - height * Math.Sin(th) * zoom)
        pts(3).X = CInt(pts(2).X - width * Math.Cos(th) * zoom)

        pts(0).Y = CInt(y * zoom)
        ' upOrDown chooses the upward or the downward mirror image, matching the triangle it
        ' stands on.
        If upOrDown Then
            pts(1).Y = CInt(pts(0).Y - width * Math.Sin(th) * zoom)
            pts(2).Y = CInt(pts(1).Y - height * Math.Cos(th) * zoom)
            pts(3).Y = CInt(pts(2).Y + width * Math.Sin(th) * zoom)
        Else
            pts(1).Y = CInt(pts(0).Y + width * Math.Sin(th) * zoom)
            pts(2).Y = CInt(pts(1).Y + height * Math.Cos(th) * zoom)
            pts(3).Y = CInt(pts(2).Y - width * Math.Sin(th) * zoom)
        End If
        pts(4) = pts(0)


        g.DrawPolygon(pn, pts)
        br.Dispose()
    End Sub

    ''' <summary>
    ''' Lays out the whole chart from left to right: a 66-wide strip, a flap panel, a filled panel
    ''' with the time dial and two triangles, then a filled panel with horizon, title and legend,
    ''' and finally the date dial. Each panel's width comes from tenkyuR and the latitude, so
    ''' location must be set first; with hokuiDo 0 the tangents are 0 and the slanted parts
    ''' collapse.
    ''' </summary>
    Public Sub draw(g As System.Drawing.Graphics, zoom As Single)

        Dim wls, wrs, hrs As Single
        Dim trs As Single
        Dim pos As Single
        Dim x, x1, x2, x3, y, y1, y2, y3 As Single
        Dim r, r1, r2, w, h, hs1 As Single
        Dim chiheiShowFlag, kitaMinamiShowFlag, dashOK As Boolean

        Dim pt1(3), pt2(3) As Point
        Dim pnLine As Pen = New Pen(clrLineColor)
        Dim pnChihei As Pen = New Pen(clrChiheiLineColor)
        Dim br As SolidBrush
        Dim lw As Single
        Dim bd As Boolean

        ' bd marks wave mode; the horizon lines then go through drawWave rather than DrawLine.
        bd = False

        br = New SolidBrush(clrColor)

        pnLine.Width = intLineWidth
        pnChihei.Width = intChiheiLineWidth

        Select Case intLineStyle
            Case tenshogi.LineStyle.solid
                pnLine.DashStyle = Drawing2D.DashStyle.Solid
            Case tenshogi.LineStyle.dot
                pnLine.DashStyle = Drawing2D.DashStyle.Dot
            Case tenshogi.LineStyle.dash
                pnLine.DashStyle = Drawing2D.DashStyle.Dash
        End Select
        Select Case intChiheiLineStyle
            Case LineStyleWave.solid
                pnChihei.DashStyle = Drawing2D.DashStyle.Solid
            Case LineStyleWave.dot
                pnChihei.DashStyle = Drawing2D.DashStyle.Dot
            Case LineStyleWave.dash
                pnChihei.DashStyle = Drawing2D.DashStyle.Dash
            ' The wave style has no GDI+ dash pattern, so the pen stays solid and bd carries the
            ' choice.
            Case LineStyleWave.wave
                pnChihei.DashStyle = Drawing2D.DashStyle.Solid
                bd = True
        End Select

        With myZahyo
            ' hrs is the radius that, times tan(latitude), places the horizon away from the panel
            ' edge.
            hrs = .tenkyuR
        End With

        With myLocation
            ' Latitude in radians; wrs below is its complement, the angle used for the flap and
            ' the upper and lower triangles.
            trs = CSng(.hokuiDo / 180 * Math.PI)
        End With

        wrs = CSng(Math.PI / 2 - trs)
        wls = CSng(Math.PI / 2)

        x = myZahyo.x0
        y = myZahyo.y0
        r = myZahyo.memoriR
        lw = myZahyo.memorikanWidth
        ' r1 is half the strip height: dial radius, two ring widths and the margin. r2 is the dial
        ' radius plus one ring width.
        r1 = r + lw * 2 + myZahyo.memorikanYohaku
        r2 = r + lw

        ' When the horizon offset hrs * tan(trs) exceeds r1, the panels grow to fit it. Example:
        ' tenkyuR 100, latitude 35 degrees gives 70; with r1 60 the flag is set.
        If (hrs * Math.Tan(trs) > r1) Then
            chiheiShowFlag = True
        Else
            chiheiShowFlag = False
        End If
        ' The first strip is 66 wide; drawRectangle1 takes width before height, so h is the width
        ' and w = 2 * r1 the height.
        x1 = x
        w = r1 * 2
        h = 66
        drawRectangle1(pnLine, x1, h, w, g, zoom)
        x1 = x1 + h
        If chiheiShowFlag Then
            ' Flap panel width: the next panel's width times sin(latitude). Example: (70 + 60) *
            ' sin 35 degrees gives about 74.6.
            h = CSng((hrs * Math.Tan(trs) + r1) * Math.Sin(trs))
        Else
            h = CSng(r1 * 2 * Math.Sin(trs))
        End If
        ' hs1 keeps this width for the flaps drawn on the triangles below.
        hs1 = h

        drawRectangle1(pnLine, x1, h, w, g, zoom)

        x1 = x1 + h
        ' x3 keeps the left edge of the dial panel for the north label.
        x3 = x1
        If chiheiShowFlag Then
            ' Dial panel width: the horizon offset plus r1, or 2 * r1 when the horizon fits
            ' inside.
            h = CSng(hrs * Math.Tan(trs) + r1)
        Else
            h = r1 * 2
        End If
        '背景を塗る
        fillRectangle1(pnLine, x1, h, w, g, zoom)

        ' Top edge of the strip; the upper triangle and flap hang from it.
        y1 = y - r1
        ' With angles wrs and trs the apex sits at x1 + h sin^2(trs), h sin(trs) cos(trs) above,
        ' with a right angle there. Example: h 130 at 35 degrees puts it 42.8 right and 61.1 up.
        fillTriangle1(pnLine, True, x1, y1, h, wrs, trs, g, zoom)
        ' The flap's first edge runs along the triangle's left leg and has that leg's length, h *
        ' sin(trs) = hs1, and it reaches r1 outward from it.
        drawRectangle2(pnLine, True, x1, y1, hs1, w / 2, wrs, g, zoom)

        If bolHouiShow Then
            ' hayamiMode swaps which of the two labels goes on the upper triangle and which on the
            ' lower one.
            If myZahyo.hayamiMode = True Then
                drawNishiHigashi("西", x1, y1, h, g, zoom)
            Else
                drawNishiHigashi("東", x1, y1, h, g, zoom)
            End If
        End If

        ' The short horizon line on the triangle is drawn only when the horizon falls inside the
        ' dial panel.
        If bolChiheiShow And (chiheiShowFlag = False) Then
            drawChihei(pnChihei, x1, y1, g, zoom)
        End If

        ' Bottom edge: the same triangle, flap and labels, mirrored downward.
        y1 = y + r1
        fillTriangle1(pnLine, False, x1, y1, h, wrs, trs, g, zoom)
        drawRectangle2(pnLine, False, x1, y1, hs1, w / 2, wrs, g, zoom)

        If bolHouiShow Then
            If myZahyo.hayamiMode = True Then
                drawNishiHigashi("東", x1, y1, h, g, zoom)
            Else
                drawNishiHigashi("西", x1, y1, h, g, zoom)
            End If
        End If
        If bolChiheiShow And (chiheiShowFlag = False) Then
            drawChihei(pnChihei, x1, y1, g, zoom)
        End If

        '地平線を描く
        If bolChiheiShow = True Then
            ' The horizon lies r1 + hrs * tan(trs) right of the dial panel's left edge; when the
            ' flag is set this is exactly the panel width, so the line runs along its right edge.
            pos = CSng(r1 + hrs * Math.Tan(trs))
            If pos > 0 Then
                If bd = False Then
                    g.DrawLine(pnChihei, (x1 + pos) * zoom, (y - r1) * zoom, (x1 + pos) * zoom, (y + r1) * zoom)
                Else
                    drawWave(pnChihei, x1 + pos, y - r1, x1 + pos, y + r1, g, zoom)
                End If
            End If

        End If
        '時刻目盛りを描く
        x2 = x1 + r1
        y2 = y
        ' x2 = x1 + r1 puts the dial centre r1 in from the panel's left edge; Jikoku takes
        ' whole-number coordinates, so the centre is rounded for it only.
        myJikoku.draw(CInt(x2), CInt(y2), g, zoom)
        drawEllipse1(pnLine, x2, y2, r, g, zoom)
        drawEllipse1(pnLine, x2, y2, 4, g, zoom)
        ' The north label needs both flags; the south label further down needs only bolHouiShow.
        If bolHouiShow And bolKitaShow Then
            drawKitaMinami("北", True, x3, y2, 0, g, zoom)
        End If

        ' With two pages the next panel starts at the middle of the page width after an lw-wide
        ' strip. Otherwise x1 and h still hold the dial panel, so the next panel follows straight
        ' on from it.
        If myZahyo.twoPages Then
            x1 = CSng(myZahyo.width / 2 + x)
            h = lw
            drawRectangle1(pnLine, x1, h, w, g, zoom)
        End If
        x1 = x1 + h
        If chiheiShowFlag Then
            ' Title panel width is the dial panel width times cos(latitude). Example: 130 * cos 35
            ' degrees gives about 106.5.
            h = CSng((hrs * Math.Tan(trs) + r1) * Math.Cos(trs))
        Else
            h = CSng(r1 * 2 * Math.Cos(trs))
        End If
        fillRectangle1(pnLine, x1, h, w, g, zoom)

        ' pos stays 0 when the horizon is hidden; drawTitle receives it and starts the title after
        ' the horizon.
        pos = 0
        If bolChiheiShow = True Then
            If chiheiShowFlag Then
                pos = 0
            Else
                ' Without the flag the horizon line sits inside this panel, at the gap to r1
                ' scaled by cos(latitude).
                pos = CSng((r1 - hrs * Math.Tan(trs)) * Math.Cos(trs))
                If bd = False Then
                    g.DrawLine(pnChihei, (x1 + pos) * zoom, (y - r1) * zoom, (x1 + pos) * zoom, (y + r1) * zoom)
                Else
                    drawWave(pnChihei, x1 + pos, y - r1, x1 + pos, y + r1, g, zoom)
                End If

            End If

            ' In wave mode the label moves 4 right, beyond the arcs, which reach 2 to each side of
            ' the line.
            If bd = False Then
                drawText("地平線", -90, "near", x1 + pos, y + r1, intFontSizeOther, strFontNameOther, clrChiheiLineColor, g, zoom)
            Else
                drawText("地平線", -90, "near", x1 + pos + 4, y + r1, intFontSizeOther, strFontNameOther, clrChiheiLineColor, g, zoom)
            End If


        End If

        drawTitle(x1, pos, h, g, zoom)

        If bolHouiShow = True Then
            ' The south label stands at the panel's right edge, rotated the other way from the
            ' north one.
            drawKitaMinami("南", False, x1, y2, h, g, zoom)
        End If

        '目盛りの三角印を描く
        y1 = y - r1
        ' Right-angled at the right corner, height h * tan(trs). Example: width 106.5 at 35
        ' degrees reaches about 74.6 above the top edge.
        drawTriangle1(pnLine, True, x1, y1, h, trs, wls, g, zoom)

        y1 = y + r1
        drawTriangle1(pnLine, False, x1, y1, h, trs, wls, g, zoom)

        ' Date dial centre: past the title panel by r2 plus a fixed 16.5 gap, and raised so its
        ' circle clears the strip.
        x2 = x1 + h + r2 + 16.5F

        y2 = y - r2 - lw
        ' The year must be on Hizuke before it draws.
        myHizuke.year = intYear
        myHizuke.draw(CInt(x2), CInt(y2), g, zoom)

        '極星の周りを描く
        myKoses.drawAroundPolaris(x2, y2, g, zoom)
        ' Drawn at the same centre as the stars so that the two layers line up.
        mySeiza.drawAroundPolaris(x2, y2, g, zoom)

        drawEllipse1(pnLine, x2, y2, 4, g, zoom)

        ' A second ring of radius r2 is centred below the strip, with marks from
        ' drawHizukeNorishiro.
        y2 = y + r2 + lw


        ''極星と北極星の目盛りを描く
        drawEllipse1(pnLine, x2, y2, r2, g, zoom)
        drawEllipse1(pnLine, x2, y2, 4, g, zoom)

        '向き
        drawHizukeNorishiro(x2, y2, r, g, zoom)
        ' The pens and the brush are created for each call, so each call disposes them.
        pnLine.Dispose()
        pnChihei.Dispose()
        br.Dispose()
    End Sub

    ''' <summary>
    ''' Draws the short horizon stub on a triangle when the horizon falls inside the dial panel. It
    ''' starts on the triangle's base at the same horizon position draw uses, r1 + rs tan(ts) from
    ''' x, and drops at right angles onto the triangle's other leg. Its length is L sin(ts), where L
    ''' = r1 - rs tan(ts) is the distance from the right corner. x must be the dial panel's left
    ''' edge and y its top or bottom edge.
    ''' </summary>
    Private Sub drawChihei(pn As Pen, x As Single, y As Single, g As System.Drawing.Graphics, zoom As Single)
        Dim rs, x0, y0, x1, x2, y1, y2, lw, r2 As Single
        Dim ts As Double

        rs = myZahyo.tenkyuR
        ts = myLocation.hokuiDo / 180 * Math.PI
        y0 = myZahyo.y0
        lw = myZahyo.memorikanWidth
        r2 = myZahyo.memoriR + myZahyo.memorikanYohaku

        x1 = x + lw * 2 + r2 + rs * Math.Tan(ts)
        x2 = x1 + (r2 + lw * 2 - rs * Math.Tan(ts)) * Math.Sin(ts) * Math.Sin(ts)
        y1 = y
        ' A y above the centre picks the upper triangle and an upward stub; otherwise the stub
        ' mirrors downward.
        If y < y0 Then
            y2 = y1 - (r2 + lw * 2 - rs * Math.Tan(ts)) * Math.Sin(ts) * Math.Cos(ts)
        Else
            y2 = y1 + (r2 + lw * 2 - rs * Math.Tan(ts)) * Math.Sin(ts) * Math.Cos(ts)
        End If
        g.DrawLine(pn, x1 * zoom, y1 * zoom, x2 * zoom, y2 * zoom)
    End Sub

    ''' <summary>
    ''' Draws four tabs at the top, left, bottom and right inside a circle of radius r around (x,
    ''' y). Each tab is 2 r sin 10 degrees long and lw thick, and its outer edge sits r cos 10
    ''' degrees from the centre, so that edge's corners lie on the circle. Example: r 100 gives tabs
    ''' 34.7 long with the outer edge at 98.5.
    ''' </summary>
    Private Sub drawHizukeNorishiro(x As Single, y As Single, r As Single, g As System.Drawing.Graphics, zoom As Single)

        Dim pn3 As Pen = New Pen(Color.Black)
        Dim pn4 As Pen = New Pen(Color.Black)
        Dim pn5 As Pen = New Pen(Color.White)
        Dim lw As Single

        lw = myZahyo.memorikanWidth
        pn4.DashStyle = Drawing2D.DashStyle.Dot

        Dim xs, ys, x1, y1, w, h, x2, y2, w2, r3, th As Single


        th = 10 / 180 * Math.PI
        r3 = r * Math.Sin(th)
        w2 = r * Math.Cos(th)
        ' w and h are already zoomed here, unlike in the other helpers, so the rectangles below
        ' use them without multiplying again.
        w = r3 * zoom
        h = lw * zoom

        x1 = (x - r3) * zoom
        y1 = (y - w2) * zoom

        x2 = x1 + w * 2
        y2 = y1

        g.DrawRectangle(pn3, x1, y1, w * 2, h)
        ' The outer edge is drawn white and then dotted black on top, so it shows as a dotted line
        ' over the black outline.
        g.DrawLine(pn5, x1, y1, x2, y2)
        g.DrawLine(pn4, x1, y1, x2, y2)

        x1 = (x - w2) * zoom
        y1 = (y - r3) * zoom

        x2 = x1
        y2 = y1 + w * 2

        g.DrawRectangle(pn3, x1, y1, h, w * 2)
        g.DrawLine(pn5, x1, y1, x2, y2)
        g.DrawLine(pn4, x1, y1, x2, y2)

        x1 = (x - r3) * zoom
        y1 = (y + w2 - lw) * zoom
        x2 = x1 + w * 2
        y2 = y1

        g.DrawRectangle(pn3, x1, y1, w * 2, h)
        ' For the bottom and right tabs the outer edge is the far side, so the line is moved by
        ' the thickness h.
        g.DrawLine(pn5, x1, y1 + h, x2, y2 + h)
        g.DrawLine(pn4, x1, y1 + h, x2, y2 + h)

        x1 = (x + w2 - lw) * zoom
        y1 = (y - r3) * zoom
        x2 = x1
        y2 = y1 + w * 2
        g.DrawRectangle(pn3, x1, y1, h, w * 2)
        g.DrawLine(pn5, x1 + h, y1, x2 + h, y2)
        g.DrawLine(pn4, x1 + h, y1, x2 + h, y2)
        pn3.Dispose()
        pn4.Dispose()
        pn5.Dispose()



    End Sub


    ''' <summary>
    ''' Draws a label rotated a quarter turn about its anchor, centred on it and with its bottom at
    ''' the anchor before rotation. rotateRight turns it +90 degrees and sets the anchor 2 left of x
    ''' + w; otherwise -90 degrees, 2 right.
    ''' </summary>
    Private Sub drawKitaMinami(text As String, rotateRight As Boolean, x As Single, y As Single, w As Single,
                               g As System.Drawing.Graphics, zoom As Single)
        Dim x0, y0 As Single
        Dim angle As Integer
        Dim ft As Font
        Dim br As SolidBrush
        Dim tm As Drawing2D.Matrix
        Dim rm As Drawing2D.Matrix = New Drawing2D.Matrix()
        Dim ps As PointF = New PointF()
        Dim stf As New StringFormat

        Dim ff As New FontFamily(strFontNameHoui)
        ft = New Font(ff, intFontSizeHoui * zoom, FontStyle.Regular)
        br = New SolidBrush(clrFontColorHoui)

        stf.Alignment = StringAlignment.Center
        stf.LineAlignment = StringAlignment.Far
        If rotateRight Then
            angle = 90
            x0 = (x + w - 2) * zoom
        Else
            angle = -90
            x0 = (x + w + 2) * zoom
        End If
        y0 = y * zoom
        ps = New PointF(x0, y0)

        rm.Reset()
        ' rm replaces g.Transform rather than adding to it, and the saved copy is put back after
        ' the string is drawn.
        rm.RotateAt(angle, ps, Drawing2D.MatrixOrder.Append)
        tm = g.Transform
        g.Transform = rm
        g.DrawString(text, ft, br, x0, y0, stf)
        g.Transform() = tm
        rm.Dispose()
        tm.Dispose()
        stf.Dispose()
        ft.Dispose()
        ff.Dispose()
        br.Dispose()

    End Sub

    ''' <summary>
    ''' Puts a label at the middle of a triangle's left leg, turned to run along that leg. The
    ''' anchor is offset by half of (w sin^2 ts, -/+ w sin ts cos ts), the vector from the corner to
    ''' the apex in fillTriangle1.
    ''' </summary>
    Private Sub drawNishiHigashi(text As String, x As Single, y As Single, w As Single,
                               g As System.Drawing.Graphics, zoom As Single)
        Dim x0, y0, yc, ts, dy As Single
        Dim angle As Integer
        Dim ft As Font
        Dim br As SolidBrush
        Dim tm As Drawing2D.Matrix
        Dim rm As Drawing2D.Matrix = New Drawing2D.Matrix()
        Dim ps As PointF = New PointF()
        Dim stf As New StringFormat

        Dim ff As New FontFamily(strFontNameHoui)
        ft = New Font(ff, intFontSizeHoui * zoom, FontStyle.Regular)
        br = New SolidBrush(clrFontColorHoui)

        stf.Alignment = StringAlignment.Center
        stf.LineAlignment = StringAlignment.Far
        yc = myZahyo.y0
        ts = CSng(myLocation.hokuiDo / 180 * Math.PI)
        dy = CSng(w * Math.Sin(ts))
        x0 = CSng(x * zoom + dy * Math.Sin(ts) / 2 * zoom)
        ' Example at 35 degrees: the upper label turns 125 degrees and the lower one 55, so each
        ' follows its own leg.
        If y < yc Then
            angle = CInt(myLocation.hokuiDo + 90)
            y0 = CSng(y * zoom - dy * Math.Cos(ts) / 2 * zoom)
        Else
            angle = CInt(-myLocation.hokuiDo + 90)
            y0 = CSng(y * zoom + dy * Math.Cos(ts) / 2 * zoom)
        End If

        ps = New PointF(x0, y0)

        rm.Reset()
        rm.RotateAt(angle, ps, Drawing2D.MatrixOrder.Append)
        tm = g.Transform
        g.Transform = rm
        g.DrawString(text, ft, br, x0, y0, stf)
        g.Transform() = tm
        rm.Dispose()
        tm.Dispose()
        stf.Dispose()
        ft.Dispose()
        ff.Dispose()
        br.Dispose()

    End Sub


    ''' <summary>
    ''' Lays out vertical text columns from left to right in the title panel: title, edition, place,
    ''' coordinates, legend, and finally the maker or user line at the panel's right end. Each
    ''' drawText1 call returns x moved past its column.
    ''' </summary>
    Private Sub drawTitle(x As Single, chihei As Single, w1 As Single,
           g As System.Drawing.Graphics, zoom As Double)

        Dim r, r1, r2 As Single
        Dim y0 As Single
        Dim x1 As Single
        Dim w, h, w2, x2, y2 As Single
        Dim t1 As String
        Dim i As Integer
        Dim pn1 As New Pen(LineColor)
        Dim bs1 As New SolidBrush(tenkyuColor)
        Dim x0 As Single

        y0 = myZahyo.y0
        x0 = x

        ' Starts at the horizon line, and at least 10 in when the horizon is near the panel's left
        ' edge.
        x = x + chihei
        If chihei < 10 Then
            x = x + 10
        End If
        If bolMyNameShow Then
            ' If the gap before the horizon can hold one title column plus 10, the title moves
            ' into that gap; otherwise it starts 6 past the horizon.
            If chihei > intFontSizeMyName * myTani.ptToPx + 10 Then
                x = x - (intFontSizeMyName * myTani.ptToPx + 4)
            Else
                x = x + 6
            End If
            t1 = strSolidName

            i = Asc(t1.Substring(0, 1))
            ' A first character code from 0 to &HFF picks the Latin prefix and suffix, any other
            ' the Japanese ones; the hayamiMode test changes only the Japanese suffix.
            If (&H0 <= i) And (i <= &HFF) Then
                t1 = "Fenrelix" & t1
            Else
                t1 = "北斗式" & t1
            End If

            If myZahyo.hayamiMode = True Then
                If (&H0 <= i) And (i <= &HFF) Then
                    t1 = t1 & "Planisphere"
                Else
                    t1 = t1 & "星座早見"
                End If
            Else
                If (&H0 <= i) And (i <= &HFF) Then
                    t1 = t1 & "Planisphere"
                Else
                    t1 = t1 & "天象儀"
                End If
            End If

            x = drawText1(t1, x, intFontSizeMyName, strFontNameMyName, clrFontColorMyName, g, zoom)
        End If
        If bolYearShow Then
            t1 = intYear.ToString("") & "年"
            ' A month of 0 leaves it out, so only the year is printed.
            If intMonth Then
                t1 = t1 & intMonth.ToString("") & "月"
            End If
            t1 = t1 & "版 "
            x = x + 6
            x = drawText1(t1, x, intFontSizeYearMonth, strFontNameYearMonth, clrFontColorYearMonth, g, zoom)
        End If

        If bolLocationShow Then
            t1 = myLocation.ken & myLocation.shi & "用"
            x = drawText1(t1, x, intFontSizeLocation, strFontNameLocation, clrFontColorLocation, g, zoom)
        End If
        If bolLatLongShow Then
            ' The marks inside tokeiHokui are replaced by kanji units before drawing.
            t1 = "(" & myLocation.tokeiHokui & ")"
            t1 = t1.Replace("E", "東経")
            t1 = t1.Replace("N", "北緯")
            t1 = t1.Replace("°", "度")
            t1 = t1.Replace("′", "分")
            t1 = t1.Replace("″", "秒")
            x = drawText1(t1, x, intFontSizeLatLong, strFontNameLatLong, clrFontColorLatLong, g, zoom)
        End If
        If bolLegendShow Then
            ' r1 estimates the legend's total width: 1.4 times the font size per column plus the
            ' gaps that the drawing code below adds. The box is sized from this estimate, not from
            ' the advances drawText1 returns.
            r1 = 0
            r1 = r1 + intFontSizeLegend * 1.4
            If myKoses.spectrumShow Then
                r1 = CSng(r1 + intFontSizeLegend * 0.25)
                r1 = CSng(r1 + intFontSizeLegend * 1.4)
            End If
            If myMercury.show Or myVenus.show Or myMars.show Or myJupiter.show Or mySaturn.show Then
                r1 = CSng(r1 + intFontSizeLegend * 0.5)
                r1 = CSng(r1 + intFontSizeLegend * 1.4)
            End If
            If myMessier.show Then
                r1 = CSng(r1 + intFontSizeLegend * 0.5)
                r1 = CSng(r1 + intFontSizeLegend * 0.14)
                r1 = CSng(r1 + intFontSizeLegend * 0.1)
                r1 = CSng(r1 + intFontSizeLegend * 1.4)
                r1 = CSng(r1 + intFontSizeLegend * 0.1)
                r1 = CSng(r1 + intFontSizeLegend * 1.4)
                r1 = CSng(r1 + intFontSizeLegend * 1.4)
            End If

            w = 5
            ' A margin w of 5 is added on each side. Example: font 10 with only the magnitude
            ' column gives 14 + 10 = 24.
            r1 = r1 + w * 2
            h = r1 * zoom
            x2 = (x + intFontSizeLegend * 0.75 - w) * zoom
            ' The box starts 5 inside the strip's top edge and is as tall as the strip less 5 at
            ' each end.
            y2 = (y0 - myZahyo.memoriR - myZahyo.memorikanWidth * 2 + 5) * zoom
            w2 = ((myZahyo.memoriR + myZahyo.memorikanWidth * 2 - 5) * 2) * zoom
            If legendBackColorIsTenkyuColor Then
                ' The box is passed width h and height w2, so it spans the columns across and the
                ' strip's height down.
                g.FillRectangle(bs1, x2, y2, h, w2)
            End If
            g.DrawRectangle(pn1, x2, y2, h, w2)
        End If
        If bolLegendShow Then
            x = x + intFontSizeLegend * 0.75
            ' In each ★ group the character right after ★ selects the symbol and is used up; the
            ' repeated character that follows is printed as ordinary text.
            t1 = "★００等星★１１等星★２２等星★３３等星★４４等星以下"
            x = drawText1(t1, x, intFontSizeLegend, strFontNameLegend, clrFontColorLegend, g, zoom)
            If myKoses.spectrumShow Then
                x = CSng(x + intFontSizeLegend * 0.25)
                t1 = "★ＯＯ型★ＢＢ型★ＡＡ型★ＦＦ型★ＧＧ型★ＫＫ型★ＭＭ型"
                x = drawText1(t1, x, intFontSizeLegend, strFontNameLegend, clrFontColorLegend, g, zoom)
            End If
            t1 = ""
            ' Planet symbols are listed only for shown planets, and the column is drawn only if at
            ' least one is shown.
            If myMercury.show Or myVenus.show Or myMars.show Or myJupiter.show Or mySaturn.show Then
                x = CSng(x + intFontSizeLegend * 0.5)
            End If
            If myMercury.show Then
                t1 = t1 & "★水水星"
            End If
            If myVenus.show Then
                t1 = t1 & "★金金星"
            End If
            If myMars.show Then
                t1 = t1 & "★火火星"
            End If
            If myJupiter.show Then
                t1 = t1 & "★木木星"
            End If
            If mySaturn.show Then
                t1 = t1 & "★土土星"
            End If
            If t1 <> "" Then
                x = drawText1(t1, x, intFontSizeLegend, strFontNameLegend, clrFontColorLegend, g, zoom)
            End If
            t1 = ""
            ' The three Messier columns use two-letter codes after ★, which drawText1 reads as one
            ' symbol.
            If myMessier.show Then
                x = CSng(x + intFontSizeLegend * 0.5)
                t1 = "★SR超新星残骸★PN惑星状星雲★DN散光星雲"
                x = drawText1(t1, x, intFontSizeLegend, strFontNameLegend, clrFontColorLegend, g, zoom)
                x = CSng(x + intFontSizeLegend * 0.1)
                t1 = "★OC散開星団★GC球状星団★SG渦巻銀河★BM多重星"
                x = drawText1(t1, x, intFontSizeLegend, strFontNameLegend, clrFontColorLegend, g, zoom)
                x = CSng(x + intFontSizeLegend * 0.1)
                t1 = "★LGレンズ状銀河,楕円銀河,不規則銀河"
                x = drawText1(t1, x, intFontSizeLegend, strFontNameLegend, clrFontColorLegend, g, zoom)
            End If
        End If

        ' The last column is placed at the panel's right end, leaving room for it and for the
        ' south label.
        x = x0 + w1 - intFontSizeMaker * 1.4 - intFontSizeHoui * 1.4

        ' The user text takes the place of the maker line whenever bolUserShow is set, whatever
        ' bolMakerShow holds.
        If bolMakerShow And bolUserShow = False Then
            t1 = "★■北斗光学製作所謹製"
            x = drawText1(t1, x, intFontSizeMaker, strFontNameMaker, clrFontColorMaker, g, zoom)
        Else
            If bolUserShow Then
                t1 = strUserText
                x = drawText1(t1, x, intFontSizeMaker, strFontNameMaker, clrFontColorMaker, g, zoom)
            End If
        End If
        pn1.Dispose()
        bs1.Dispose()

    End Sub

    ''' <summary>
    ''' Draws one text column rotated -90 degrees, read from bottom to top, centred on y0 at x. A
    ''' first pass measures the column length and a second pass draws it, moving y1 upward by the
    ''' same amount for each item. A ★ followed by a code draws a symbol in place of text.
    ''' </summary>
    Private Function drawText1(text As String, x As Single, fontSize As Single, fontName As String, fontColor As Color,
                      g As System.Drawing.Graphics, zoom As Double) As Single

        Dim dix As Single
        Dim i, j, k As Integer
        Dim ft As Font
        Dim ft2 As Font
        Dim br As SolidBrush
        Dim tm As Drawing2D.Matrix = New Drawing2D.Matrix()
        Dim rm As Drawing2D.Matrix = New Drawing2D.Matrix()
        Dim ps As PointF = New PointF()
        Dim stf1 As New StringFormat
        Dim w As Single
        Dim y0, x1, y1, y2 As Single
        Dim r1, fh, sw, w2, w3, mag As Single
        Dim flg, kflg As Boolean
        Dim t1, t2 As String
        ' ft2 is built from this name but no text is drawn with it.
        Dim strFontNameKoseSu As String = "ＭＳ ゴシック"
        Dim pnSpectrum As New Pen(myKoses.color)
        Dim bsSpectrum As New SolidBrush(myKoses.color)
        Dim br0 As New SolidBrush(Color.White)
        Dim flagText As Boolean


        flagText = False
        y0 = myZahyo.y0

        ' Font size in points times zoom, which the Font constructor treats as its size.
        y1 = CSng(fontSize * zoom)
        Dim ff As New FontFamily(fontName)
        Dim ff2 As New FontFamily(strFontNameKoseSu)
        ft = New Font(ff, y1, FontStyle.Regular)
        ft2 = New Font(ff2, y1, FontStyle.Regular)
        br = New SolidBrush(fontColor)
        stf1.Alignment = StringAlignment.Near
        stf1.LineAlignment = StringAlignment.Near
        i = text.Length
        w = 0
        j = 0
        ' Measuring pass: w adds up the column length in unzoomed units.
        Do While (j < i)
            t1 = text.Substring(j, 1)
            t2 = ""
            k = Asc(t1)

            If (t1 = "★") Then
                j = j + 1
                ' These guards keep Substring inside the string: t1 needs one character at j and
                ' t2 needs two.
                If (i - j + 1) > 1 Then t1 = text.Substring(j, 1)
                If (i - j + 1) > 2 Then t2 = text.Substring(j, 2)
                ' Full-width digits 0 to 4 are star magnitudes; StrConv and Val turn them into a
                ' number for getKoseR, and the column advances by the star's diameter.
                If (t1 = "０") Or (t1 = "１") Or (t1 = "２") Or (t1 = "３") Or (t1 = "４") Then
                    t1 = StrConv(t1, VbStrConv.Narrow, 0)
                    mag = CSng(Val(t1))
                    r1 = myKoses.getKoseR(mag, myKoses.widthAsMagShow)
                    w = w + r1 * 2

                ElseIf (t1 = "Ｏ") Or (t1 = "Ｂ") Or (t1 = "Ａ") Or (t1 = "Ｆ") _
                    Or (t1 = "Ｇ") Or (t1 = "Ｋ") Or (t1 = "Ｍ") Then

                    ' Spectral letters use the magnitude-1 star size.
                    r1 = myKoses.getKoseR(1, myKoses.widthAsMagShow)
                    w = w + r1 * 2
                Else
                    If (t1 = "水") Or (t1 = "金") Or (t1 = "火") Or (t1 = "木") Or (t1 = "土") Then
                        ' All five planet symbols use Venus's width, with 1.5 diameters of advance
                        ' each.
                        r1 = myVenus.width / 2
                        w = w + r1 * 3
                    Else
                        If (t1 = "■") Then
                            ' The icon takes 1.5 full-width characters.
                            w = w + fontSize * myTani.ptToPx * 1.5F
                        Else
                            If (t2 = "SR") Or (t2 = "PN") Or (t2 = "DN") Or (t2 = "OC") Or (t2 = "GC") Or (t2 = "SG") Or (t2 = "LG") Or (t2 = "BM") Then
                                w = w + myMessier.width
                                ' Two-letter Messier codes use up one extra character.
                                j = j + 1
                            Else
                                w = w + fontSize * myTani.ptToPx
                                ' No symbol code follows: the "★" is measured as text, and the
                                ' character after it on the next turn, as the drawing pass does.
                                j = j - 1
                            End If
                        End If
                    End If
                End If


            Else
                ' A code from 0 to &HFF counts as half a full-width character.
                If (&H0 <= k) And (k <= &HFF) Then
                    w = w + fontSize / 2 * myTani.ptToPx
                Else
                    w = w + fontSize * myTani.ptToPx
                End If


            End If
            j = j + 1
        Loop
        x1 = x * zoom
        ' Starts half the length below y0 and then climbs, so the column centres on y0, shifted
        ' down a quarter of the font size. Example: fontSize 10, zoom 1, y0 300 and a length of 40
        ' start at 322 and end at 282.
        y1 = CSng((y0 + w / 2 + fontSize / 4) * zoom)
        j = 0
        Do While (j < i)

            t1 = text.Substring(j, 1)
            k = Asc(t1)

            ' fh is the character width, used for text advance and to centre symbols across the
            ' column.
            If (&H0 <= k) And (k <= &HFF) Then
                fh = fontSize / 2 * myTani.ptToPx
            Else
                fh = fontSize * myTani.ptToPx

            End If
            If (t1 = "★") Then
                j = j + 1
                If (i - j + 1) > 1 Then t1 = text.Substring(j, 1)
                If (i - j + 1) > 2 Then t2 = text.Substring(j, 2)
                ' Each advance in this pass must equal the one measured for the same item, or the
                ' column stops being centred on y0.
                If (t1 = "０") Or (t1 = "１") Or (t1 = "２") Or (t1 = "３") Or (t1 = "４") Then
                    w2 = CSng(myKoses.width * zoom)
                    t1 = StrConv(t1, VbStrConv.Narrow, 0)
                    mag = CSng(Val(t1))
                    r1 = myKoses.getKoseR(mag, myKoses.widthAsMagShow) * zoom
                    sw = fh * zoom
                    w3 = sw / 5

                    ' Stars are filled or outlined according to myKoses.fill, in myKoses.color,
                    ' centred at x1 + sw / 2 and lifted by w3.
                    If myKoses.fill Then
                        g.FillEllipse(bsSpectrum, x1 - r1 + sw / 2, y1 - (r1 * 2) - w3, r1 * 2, r1 * 2)
                    Else
                        g.DrawEllipse(pnSpectrum, x1 - r1 + sw / 2, y1 - (r1 * 2) - w3, r1 * 2, r1 * 2)
                    End If

                    t1 = "　"
                    y1 = y1 - (r1 * 2)
                ElseIf (t1 = "Ｏ") Or (t1 = "Ｂ") Or (t1 = "Ａ") Or (t1 = "Ｆ") _
                   Or (t1 = "Ｇ") Or (t1 = "Ｋ") Or (t1 = "Ｍ") Then

                    ' Each spectral letter takes its colour from myKoses's default indexer, keyed
                    ' by the ASCII letter.
                    Select Case t1
                        Case "Ｏ"
                            br0.Color = myKoses("O")
                        Case "Ｂ"
                            br0.Color = myKoses("B")
                        Case "Ａ"
                            br0.Color = myKoses("A")
                        Case "Ｆ"
                            br0.Color = myKoses("F")
                        Case "Ｇ"
                            br0.Color = myKoses("G")
                        Case "Ｋ"
                            br0.Color = myKoses("K")
                        Case "Ｍ"
                            br0.Color = myKoses("M")
                    End Select


                    r1 = myKoses.getKoseR(1, myKoses.widthAsMagShow) * zoom
                    sw = fh * zoom
                    w3 = sw / 6
                    g.FillEllipse(br0, x1 - r1 + sw / 2, y1 - (r1 * 2) - w3, r1 * 2, r1 * 2)
                    y1 = y1 - (r1 * 2)
                Else
                    If (t1 = "水") Or (t1 = "金") Or (t1 = "火") Or (t1 = "木") Or (t1 = "土") Then
                        r1 = myVenus.width / 2 * zoom
                        sw = fh * zoom
                        w3 = sw / 5
                        Select Case t1
                            Case "水"
                                d.drawMercury(g, -90, x1 + sw / 2, y1 - r1 * 2, CInt(r1), myMercury.color, myMercury.markColor, myMercury.fill)
                            Case "金"
                                d.drawVenus(g, -90, x1 + sw / 2, y1 - r1 * 2, CInt(r1), myVenus.color, myVenus.markColor, myVenus.fill)
                            Case "火"
                                d.drawMars(g, -90, x1 + sw / 2, y1 - r1 * 2, CInt(r1), myMars.color, myMars.markColor, myMars.fill)
                            Case "木"
                                d.drawJupiter(g, -90, x1 + sw / 2, y1 - r1 * 2, CInt(r1), myJupiter.color, myJupiter.markColor, myJupiter.fill)
                            Case "土"
                                d.drawSaturn(g, -90, x1 + sw / 2, y1 - r1 * 2, CInt(r1), mySaturn.color, mySaturn.markColor, mySaturn.fill)
                        End Select

                        ' Matches the 3 radii measured for planet symbols.
                        y1 = y1 - r1 * 3
                    Else
                        If (t1 = "■") Then
                            r1 = CSng(fh * 1.5F * zoom)
                            sw = CSng(fh / 2 * zoom)
                            ' drawImage gets zoomed values, unlike the other helpers.
                            drawImage(x1 + sw / 2, y1 - r1 / 2, r1, g)
                            y1 = y1 - r1
                        Else
                            If (t2 = "SR") Or (t2 = "PN") Or (t2 = "DN") Or (t2 = "OC") Or (t2 = "GC") Or (t2 = "SG") Or (t2 = "LG") Or (t2 = "BM") Then

                                sw = CSng(fh * zoom)
                                w3 = sw / 6
                                r1 = CSng(myMessier.width / 2 * zoom)

                                ' drawFace gets the two-letter code and draws the matching Messier
                                ' symbol.
                                myMessier.drawFace(0, t2, x1 + sw / 2, y1 - r1 - w3, r1, g)

                                y1 = y1 - (r1 * 2)
                                j = j + 1
                            Else
                                flagText = True
                                ' No symbol code: j steps back so the ★ itself is printed as text
                                ' and the next character comes on the next turn.
                                j = j - 1
                                t1 = text.Substring(j, 1)
                                ps = New PointF(x1, y1)
                                rm.Reset()
                                rm.RotateAt(-90, ps, Drawing2D.MatrixOrder.Append)
                                ' Graphics.Transform returns a copy, so the copy saved for the
                                ' previous character is disposed before a new one is taken.
                                tm.Dispose()
                                tm = g.Transform
                                g.Transform = rm
                                g.DrawString(t1, ft, br, x1, y1, stf1)
                                g.Transform() = tm
                                y1 = CSng(y1 - (fh * zoom))
                            End If

                        End If
                    End If
                End If
            Else
                ' Plain characters are drawn one at a time, each rotated -90 degrees about its own
                ' anchor.
                flagText = True
                ps = New PointF(x1, y1)
                rm.Reset()
                rm.RotateAt(-90, ps, Drawing2D.MatrixOrder.Append)
                tm.Dispose()
                tm = g.Transform
                g.Transform = rm
                g.DrawString(t1, ft, br, x1, y1, stf1)
                g.Transform() = tm
                y1 = CSng(y1 - (fh * zoom))
            End If
            j = j + 1
        Loop

        If flagText Then
            rm.Dispose()
            tm.Dispose()
            stf1.Dispose()
        Else
            ' A text of symbols alone draws no character, and its matrices and format go here.
            rm.Dispose()
            tm.Dispose()
            stf1.Dispose()
        End If
        ' Fonts, families, brushes and pens are made on each call and disposed here.
        ft.Dispose()
        ft2.Dispose()
        ff.Dispose()
        ff2.Dispose()
        br.Dispose()
        pnSpectrum.Dispose()
        bsSpectrum.Dispose()
        br0.Dispose()

        ' The column advance is the larger of 1.4 times the font size and half the font size plus
        ' r1 / zoom. r1 holds the zoomed radius of the last symbol, or 0 when the text had none.
        ' Example: fontSize 10 gives 14 unless r1 / zoom exceeds 9.
        If ((fontSize * 1.4) < (fontSize / 2 + r1 / zoom)) Then
            dix = fontSize / 2 + r1 / zoom
        Else
            dix = CSng(fontSize * 1.4)
        End If

        Return (x + dix)

    End Function

    ''' <summary>
    ''' Draws a text string rotated ang degrees about (x, y). align chooses near, center or far; any
    ''' other value leaves the StringFormat's default alignment.
    ''' </summary>
    Private Sub drawText(text As String, ang As Single, align As String, x As Single, y As Single, size As Single, fontName As String,
                         fontColor As Color, g As System.Drawing.Graphics, zoom As Single)

        Dim ft As Font
        Dim br As SolidBrush
        Dim tm As Drawing2D.Matrix
        Dim rm As Drawing2D.Matrix = New Drawing2D.Matrix()
        Dim ps As PointF = New PointF()
        Dim stf1 As New StringFormat
        Dim x1, y1 As Single


        Dim ff As New FontFamily(fontName)
        ft = New Font(ff, size * zoom, FontStyle.Regular)
        br = New SolidBrush(fontColor)

        stf1.LineAlignment = StringAlignment.Near
        Select Case align
            Case "near"
                stf1.Alignment = StringAlignment.Near
            Case "center"
                stf1.Alignment = StringAlignment.Center
            Case "far"
                stf1.Alignment = StringAlignment.Far
        End Select

        x1 = x * zoom
        y1 = y * zoom
        ps = New PointF(x1, y1)
        rm.Reset()
        ' As in the other text helpers, rm replaces the Graphics transform and the saved copy is
        ' put back afterwards.
        rm.RotateAt(ang, ps, Drawing2D.MatrixOrder.Append)
        tm = g.Transform
        g.Transform = rm
        g.DrawString(text, ft, br, x1, y1, stf1)
        g.Transform() = tm
        rm.Dispose()
        tm.Dispose()
        stf1.Dispose()
        ft.Dispose()
        ff.Dispose()
        br.Dispose()
    End Sub

    ''' <summary>
    ''' Draws a wavy vertical line from (x1, y1) down to y2 out of half circles of radius 2, each
    ''' covering 4 in y and curving to alternate sides; a last partial arc covers what is left.
    ''' </summary>
    Private Sub drawWave(pn As Pen, x1 As Single, y1 As Single, x2 As Single, y2 As Single, g As System.Drawing.Graphics, zoom As Single)
        Dim a, x, y As Single
        Dim r, f, i As Integer

        r = 2
        ' f counts whole half circles. Example: a length of 122 gives f 30, covering 120.
        f = CInt(Int((y2 - y1) / r / 2))
        ' The arcs' bounding box is centred on x1, so the wave swings 2 to each side of the line.
        x = x1 - r
        For i = 0 To f - 1
            y = y1 + r * 2 * i
            ' Even arcs sweep +180 and odd ones -180, so each bulges to the side opposite the one
            ' before it.
            If i Mod 2 = 0 Then
                a = 180
            Else
                a = -180
            End If
            g.DrawArc(pn, x * zoom, y * zoom, r * 2 * zoom, r * 2 * zoom, -90, a)
        Next
        a = 90 + 180 * f
        ' d is what is left after the whole arcs, rounded to an integer; in the example above it
        ' is 2.
        Dim d As Integer = CInt(y2 - y1 - r * 2 * f)
        ' The sweep angle is the one whose drop from the arc's top equals d: r(1 - cos a) for d
        ' below r. Example: d 1 gives 60 degrees; d 2 gives 90.
        If d < r Then
            a = CSng(Math.Acos((r - d) / r) * 180 / Math.PI)
        Else
            a = CSng(180 - Math.Acos((d - r) / r) * 180 / Math.PI)
        End If
        ' After the For loop i equals f, so the last arc carries on the alternation.
        If i Mod 2 = 0 Then
            a = a * 1
        Else
            a = a * -1
        End If
        y = y1 + r * 2 * f
        g.DrawArc(pn, x * zoom, y * zoom, r * 2 * zoom, r * 2 * zoom, -90, a)
    End Sub

    ''' <summary>
    ''' Draws the icon as a w by w square centred on (x, y); the caller passes zoomed values.
    ''' </summary>
    Private Sub drawImage(x As Single, y As Single, w As Single, g As System.Drawing.Graphics)
        Dim x1, y1 As Single
        x1 = x - w / 2
        y1 = y - w / 2
        g.DrawImage(imgIcon, x1, y1, w, w)
    End Sub
End Class
