Option Strict Off
''' <summary>
''' Holds one HDML text in strHdml and moves it between the chart and a file. getParam builds it
''' from the chart and saveHdml writes it out. openHdml or setHdml fills it from text, and setParam
''' applies it to the chart. Each of these methods replaces strHdml, so the last one called decides
''' what the others see.
''' </summary>
Public Class Hdml
    ''' <summary>
    ''' Tani supplies the unit factors. It is read only in the constructor, which copies its six
    ''' values into the fields below.
    ''' </summary>
    Private myTani As New Tani
    ''' <summary>
    ''' pxTomm turns pixel lengths into millimetres when getParam writes them, and mmToPx turns
    ''' millimetres back into pixels in setParam. A saved and reloaded length goes through both, so
    ''' it can only change by the rounding getParam applies. pxToPt is the multiplier for the font
    ''' sizes written on the scale and compass tags.
    ''' </summary>
    Private mmToPx, pxTomm, ptTomm, mmToPt, ptToPx, pxToPt As Single
    ''' <summary>
    ''' Its layout depends on which method filled it. getParam starts with a '#' header line and
    ''' ends every tag with Environment.NewLine, while openHdml and setHdml join lines with no
    ''' breaks at all. Within this class it is read only by saveHdml, hdmlText and Engine.getHtbml
    ''' in setParam.
    ''' </summary>
    Private strHdml As String
    Private intTagsNum As Integer
    ''' <summary>
    ''' 101 slots each. setParam fills slots from 1 upward.
    ''' </summary>
    Private userText(100) As AUserText
    ''' <summary>
    ''' Line slots work like the text slots: setParam fills them from index 1 and steps to the next
    ''' slot on each "value" entry. The arrays live as long as the instance and setParam does not
    ''' clear them. A second call writes over the same slots, and any field a later file leaves out
    ''' keeps the value from the earlier one.
    ''' </summary>
    Private userLine(100) As AUserLine
    ''' <summary>
    ''' Image slots for setParam, indexed the same way as userText and userLine. Only the object is
    ''' created here; its page, position, zoom and image number are set from the file.
    ''' </summary>
    Private chuji(100) As AUserImage
    ''' <summary>
    ''' Engine turns strHdml into the semicolon-separated entries that setParam walks through.
    ''' </summary>
    Private Engine As New HbmlEngine
    ''' <summary>
    ''' Every slot from 0 to 100 is filled in advance, so setParam can set fields on any slot
    ''' without creating it first. Points start at the origin.
    ''' </summary>
    Public Sub New()
        Dim i As Integer
        ' The loop runs over all 101 indices, matching the upper bound of 100 given to each array,
        ' so no slot is left as Nothing.
        For i = 0 To 100
            ' Each text and line gets its own object, so setting a field on one slot never changes
            ' another.
            userText(i) = New AUserText
            userText(i).p1 = New Point(0, 0)
            userLine(i) = New AUserLine
            userLine(i).p1 = New Point(0, 0)
            userLine(i).p2 = New Point(0, 0)
            chuji(i) = New AUserImage
        Next
        ' The conversion factors are copied once from Tani and stay fixed for the life of this
        ' instance.
        mmToPx = myTani.mmToPx
        pxTomm = myTani.pxTomm
        ptTomm = myTani.ptTomm
        mmToPt = myTani.mmToPt
        ptToPx = myTani.ptToPx
        pxToPt = myTani.pxToPt
        ' This replaces the value just taken from Tani. Point sizes written by getParam therefore
        ' pass through unchanged apart from rounding.
        pxToPt = 1
    End Sub
    ''' <summary>
    ''' Returns the text last built or read. It is Nothing before any of those calls, or when
    ''' openHdml finds only '#' lines.
    ''' </summary>
    Public ReadOnly Property hdmlText() As String
        Get
            Return strHdml
        End Get
    End Property
    ''' <summary>
    ''' Writes strHdml exactly as it is. Print adds no line break of its own, and OpenMode.Output
    ''' creates the file or empties an existing one.
    ''' </summary>
    Public Sub saveHdml(ByVal filePathFileName As String)
        ' FreeFile returns a file number that is not in use at the moment of the call, so this
        ' does not collide with a file already opened through FileOpen.
        Dim fileN As Integer
        fileN = FreeFile()
        FileOpen(fileN, filePathFileName, OpenMode.Output)
        ' getParam ends every line with Environment.NewLine, so text built by it lands in the file
        ' one tag per line with a final break. Text from openHdml or setHdml has no breaks and is
        ' written as a single line.
        Print(fileN, strHdml)
        ' FileClose with no argument closes every file opened through FileOpen, not only fileN.
        FileClose()
    End Sub
    ''' <summary>
    ''' Declared without a return type, so under Option Strict Off the result is an Object that
    ''' holds the joined String.
    ''' </summary>
    Public Function setHdml(ByVal str As String)
        ' The split is on the whole Environment.NewLine string, not on single characters, so only
        ' complete line-break sequences are removed. A lone LF inside text where NewLine is CR LF
        ' stays. Unlike openHdml, no line is dropped here, so a '#' header line passed in stays in
        ' strHdml and reaches Engine.getHtbml. If str is Nothing, calling Split on it throws
        ' NullReferenceException.
        Dim strAr() As String = str.Split(New String() {System.Environment.NewLine}, StringSplitOptions.None)
        Dim i, ii As Integer
        ' Split always returns at least one element, so the loop runs at least once. An empty str
        ' gives one empty element, and strHdml ends as "".
        ii = strAr.GetUpperBound(0)
        ' Starting from "" rather than Nothing means setHdml leaves strHdml as an empty string,
        ' never Nothing, even for empty input. Earlier text is discarded, so repeated calls do not
        ' pile up.
        strHdml = ""
        For i = 0 To ii
            ' The lines are joined with no separator, so the input comes out with no line breaks.
            strHdml &= strAr(i)
        Next
        ' The same string is both stored and returned, so hdmlText returns it afterwards.
        Return strHdml
    End Function

    ''' <summary>
    ''' The path and name are joined with "\". Lines that start with '#' are skipped, including the
    ''' header that getParam writes.
    ''' </summary>
    Public Function openHdml(ByVal filePath As String, ByVal fileName As String) As String
        Dim fileN As Integer
        Dim hdmlLine As String
        ' As in saveHdml, FreeFile picks a file number that is not in use.
        fileN = FreeFile()
        ' OpenMode.Input needs an existing file. If the file is missing, FileOpen throws before
        ' strHdml is touched, so the previous text survives a failed open.
        FileOpen(fileN, filePath & "\" & fileName, OpenMode.Input)
        ' Clearing to Nothing drops any earlier text. The &= below treats Nothing as an empty
        ' string, so the first kept line simply becomes the start of strHdml.
        strHdml = Nothing
        ' EOF is checked before each read. An empty file runs the loop zero times, and strHdml
        ' stays Nothing.
        Do While Not EOF(fileN)
            ' LineInput strips the line ending. The kept lines are joined with nothing between
            ' them, so a <text> body runs straight into the tags around it.
            hdmlLine = LineInput(fileN)
            ' Only the first character is tested. A '#' after leading spaces does not mark the
            ' line, and a blank line, whose Left is "", is kept but adds nothing. A '#' line in
            ' the middle of the file is dropped just like the header.
            If Left(hdmlLine, 1) <> "#" Then strHdml &= hdmlLine
        Loop
        ' Only this file number is closed, unlike saveHdml, which closes every open file.
        FileClose(fileN)
        Return strHdml
    End Function
    'hdmlファイルをパラメータ設定用画面に設定するためのパラメータ取得
    Public Sub getParam(ByVal tg As TenshogiMain)
        ' i indexes the user text, line and image collections below, each of which is read from 1.
        Dim i As Integer
        ' These hold the attribute names, with a leading space and a trailing '=', for the edges
        ' the current user text or image is measured from. Each loop pass sets both before they
        ' are used.
        Dim strXAttr As String
        Dim strYAttr As String

        ' The first line starts with '#', so openHdml drops it on read and Engine never sees it.
        ' setHdml does not drop it.
        strHdml = "#天象儀工房 HDML:HayamiDamaMarkupLanguage" & System.Environment.NewLine
        ' setParam refuses any version other than "2.1". Changing this string needs the matching
        ' change there.
        strHdml &= "<hdml ver=2.1>" & System.Environment.NewLine
        ' The watcher block holds the place and the date the chart is drawn for. setParam reads
        ' its children as element "watcher", with the child tag's name in the attribute field.
        strHdml &= " <watcher>" & System.Environment.NewLine
        ' pref and city are written as they are, without quotes. setParam passes both names back
        ' to getKenNum and getShiNum to find the location again.
        strHdml &= "   <location pref=" & tg.location.ken & " city=" & tg.location.shi & " />" & System.Environment.NewLine
        ' Year and month go out through ToString, and setParam assigns the text straight back to
        ' tg.year and tg.month.
        strHdml &= "   <date year=" & tg.year.ToString & " month=" & tg.month.ToString & " />" & System.Environment.NewLine
        strHdml &= " </watcher>" & System.Environment.NewLine
        ' The offset is written as it is held, with no unit change, and setParam reads it back
        ' with Val.
        strHdml &= " <ball paper=" & tg.paper & " offset=" & tg.zahyo.offset.ToString
        ' Int rounds down. Adding 0.1 first keeps a value just below a whole millimetre from
        ' losing it. 59.93 mm becomes Int(60.03) = 60, while 59.8 mm stays 59.
        strHdml &= " width=" & Int(tg.zahyo.tenkyuR * pxTomm + 0.1).ToString & " color=" & toHtmlColor(tg.tenkyu.Color)
        ' lineWidth is written as stored, with no millimetre conversion, and setParam reads it
        ' back the same way. Only the ball width above goes through pxTomm. The line style is
        ' written as a name by toLineStyle.
        strHdml &= " lineWidth=" & tg.tenkyu.lineWidth.ToString & " lineStyle=" & toLineStyle(tg.tenkyu.lineStyle)
        strHdml &= " lineColor=" & toHtmlColor(tg.tenkyu.lineColor) & " >" & System.Environment.NewLine
        ' The catalog name is written bare, and setParam assigns the text back to catalogName
        ' unchanged.
        strHdml &= "   <stars catalog=" & tg.koses.catalogName & " color=" & toHtmlColor(tg.koses.Color)
        ' Math.Round with one decimal keeps tenths of a millimetre and rounds a tie to the even
        ' digit, so 1.25 mm is written as 1.2 and 2.46 mm as 2.5. setParam multiplies by mmToPx to
        ' get pixels back.
        strHdml &= " minMag=" & tg.koses.minTokyu.ToString & " width=" & Math.Round(tg.koses.Width * pxTomm, 1).ToString
        ' The star line width and the widthAsMag flag are written as stored.
        strHdml &= " lineWidth=" & tg.koses.lineWidth.ToString & " widthAsMag=" & tg.koses.widthAsMagShow.ToString
        ' Booleans go out through ToString as "True" or "False". getBoolean lowercases before
        ' comparing, so both read back correctly.
        strHdml &= " fill=" & tg.koses.fill.ToString
        strHdml &= " realColorShow=" & tg.koses.realColorShow.ToString & " shineShow=" & tg.koses.shineShow.ToString
        strHdml &= " spectrum=" & tg.koses.spectrumShow.ToString
        ' The star colors are indexed by spectral letter, O B A F G K M. setParam reads the same
        ' names as lowercase attributes.
        strHdml &= " O=" & toHtmlColor(tg.koses("O"))
        strHdml &= " B=" & toHtmlColor(tg.koses("B"))
        strHdml &= " A=" & toHtmlColor(tg.koses("A"))
        strHdml &= " F=" & toHtmlColor(tg.koses("F"))
        strHdml &= " G=" & toHtmlColor(tg.koses("G"))
        strHdml &= " K=" & toHtmlColor(tg.koses("K"))
        strHdml &= " M=" & toHtmlColor(tg.koses("M"))
        ' The stars tag closes itself with "/>", so it has no body text.
        strHdml &= " />" & System.Environment.NewLine
        ' The constellation line width is written raw, not converted to millimetres, unlike the
        ' star, sun, moon, messier and planet widths.
        strHdml &= "   <constellations show=" & tg.tenkyu.seiza.show.ToString & " color=" & toHtmlColor(tg.tenkyu.seiza.Color) & " width=" & tg.tenkyu.seiza.width.ToString & " style=" & toLineStyle(tg.tenkyu.seiza.style) & " />" & System.Environment.NewLine
        ' density is written from mitsudo as a plain number and read back with Val.
        strHdml &= "   <milkyway show=" & tg.tenkyu.amanogawa.show.ToString & " realShow=" & tg.tenkyu.amanogawa.realShow.ToString & " color=" & toHtmlColor(tg.tenkyu.amanogawa.Color) & " density=" & tg.tenkyu.amanogawa.mitsudo.ToString & " />" & System.Environment.NewLine
        ' triangles takes its four values from the Kisetsu fields of seiza, the same object that
        ' holds the constellation lines.
        strHdml &= "   <triangles show=" & tg.tenkyu.seiza.KisetsuShow.ToString & " color=" & toHtmlColor(tg.tenkyu.seiza.KisetsuColor) & " width=" & tg.tenkyu.seiza.KisetsuWidth.ToString & " style=" & toLineStyle(tg.tenkyu.seiza.KisetsuStyle) & " />" & System.Environment.NewLine
        ' sekido and kodo each write their own show, color, width and style, with the style turned
        ' into a name by toLineStyle.
        strHdml &= "   <sekido show=" & tg.tenkyu.sekidou.show.ToString & " color=" & toHtmlColor(tg.tenkyu.sekidou.color) & " width=" & tg.tenkyu.sekidou.width.ToString & " style=" & toLineStyle(tg.tenkyu.sekidou.style) & " />" & System.Environment.NewLine
        strHdml &= "   <kodo show=" & tg.tenkyu.koudou.show.ToString & " color=" & toHtmlColor(tg.tenkyu.koudou.color) & " width=" & tg.tenkyu.koudou.width.ToString & " style=" & toLineStyle(tg.tenkyu.koudou.style) & " />" & System.Environment.NewLine
        strHdml &= "   <sekkei show=" & tg.tenkyu.seiza.SekkeiShow.ToString & " color=" & toHtmlColor(tg.tenkyu.seiza.SekkeiSekiiColor) & " width=" & tg.tenkyu.seiza.SekkeiSekiiWidth.ToString & " style=" & toLineStyle(tg.tenkyu.seiza.SekkeiSekiiStyle) & " />" & System.Environment.NewLine
        ' sekii is written with the same color, width and style as sekkei, because the two share
        ' these fields.
        strHdml &= "   <sekii show=" & tg.tenkyu.seiza.SekiiShow.ToString & " color=" & toHtmlColor(tg.tenkyu.seiza.SekkeiSekiiColor) & " width=" & tg.tenkyu.seiza.SekkeiSekiiWidth.ToString & " style=" & toLineStyle(tg.tenkyu.seiza.SekkeiSekiiStyle) & " />" & System.Environment.NewLine
        ' The sun's width is converted to millimetres and rounded to one decimal, like the star
        ' width.
        strHdml &= "   <sun show=" & tg.tenkyu.sun.show.ToString & " color=" & toHtmlColor(tg.tenkyu.sun.color) & " fill=" & tg.tenkyu.sun.fill.ToString & " width=" & Math.Round(tg.tenkyu.sun.width * pxTomm, 1).ToString & " />" & System.Environment.NewLine
        ' The moon tag is built over four statements. Two attribute names differ from their
        ' fields: shadowColor carries kageColor and shadowFill carries fillKage, and setParam maps
        ' them back the same way.
        strHdml &= "   <moon show=" & tg.tenkyu.moon.show.ToString & " color=" & toHtmlColor(tg.tenkyu.moon.color)
        strHdml &= " shadowColor=" & toHtmlColor(tg.tenkyu.moon.kageColor) & " borderColor=" & toHtmlColor(tg.tenkyu.moon.borderColor)
        strHdml &= " borderShow=" & tg.tenkyu.moon.borderShow.ToString & " fill=" & tg.tenkyu.moon.fill.ToString
        strHdml &= " shadowFill=" & tg.tenkyu.moon.fillKage.ToString & " width=" & Math.Round(tg.tenkyu.moon.width * pxTomm, 1).ToString & " />" & System.Environment.NewLine
        ' This tag is named messier, while the label tag under names is messiers. setParam matches
        ' each under its own parent, so the two names have to stay as they are.
        strHdml &= "   <messier show=" & tg.tenkyu.messiers.show.ToString & " color=" & toHtmlColor(tg.tenkyu.messiers.color) & " minMagShow=" & tg.tenkyu.messiers.minMagShow.ToString & " width=" & Math.Round(tg.tenkyu.messiers.width * pxTomm, 1).ToString & " />" & System.Environment.NewLine
        ' The planets tag takes markShow, shineShow, fill and width from venus only. On load,
        ' setParam gives those values to all five planets.
        strHdml &= "   <planets markShow=" & tg.tenkyu.venus.markShow.ToString & " shineShow=" & tg.tenkyu.venus.shineShow.ToString & " fill=" & tg.tenkyu.venus.fill.ToString & " width=" & Math.Round(tg.tenkyu.venus.width * pxTomm, 1).ToString & " />" & System.Environment.NewLine
        ' tukiShow is indexed 1 to 13. Index 13 is written as dec31.
        strHdml &= "   <mercury show=" & tg.tenkyu.mercury.show.ToString & " jan=" & tg.tenkyu.mercury.tukiShow(1).ToString & " feb=" & tg.tenkyu.mercury.tukiShow(2).ToString & " mar=" & tg.tenkyu.mercury.tukiShow(3).ToString & " apr=" & tg.tenkyu.mercury.tukiShow(4).ToString & " may=" & tg.tenkyu.mercury.tukiShow(5).ToString & " jun=" & tg.tenkyu.mercury.tukiShow(6).ToString & " jul=" & tg.tenkyu.mercury.tukiShow(7).ToString & " aug=" & tg.tenkyu.mercury.tukiShow(8).ToString & " sep=" & tg.tenkyu.mercury.tukiShow(9).ToString & " oct=" & tg.tenkyu.mercury.tukiShow(10).ToString & " nov=" & tg.tenkyu.mercury.tukiShow(11).ToString & " dec=" & tg.tenkyu.mercury.tukiShow(12).ToString & " dec31=" & tg.tenkyu.mercury.tukiShow(13).ToString & " color=" & toHtmlColor(tg.tenkyu.mercury.Color) & " />" & System.Environment.NewLine
        strHdml &= "   <venus show=" & tg.tenkyu.venus.show.ToString & " jan=" & tg.tenkyu.venus.tukiShow(1).ToString & " feb=" & tg.tenkyu.venus.tukiShow(2).ToString & " mar=" & tg.tenkyu.venus.tukiShow(3).ToString & " apr=" & tg.tenkyu.venus.tukiShow(4).ToString & " may=" & tg.tenkyu.venus.tukiShow(5).ToString & " jun=" & tg.tenkyu.venus.tukiShow(6).ToString & " jul=" & tg.tenkyu.venus.tukiShow(7).ToString & " aug=" & tg.tenkyu.venus.tukiShow(8).ToString & " sep=" & tg.tenkyu.venus.tukiShow(9).ToString & " oct=" & tg.tenkyu.venus.tukiShow(10).ToString & " nov=" & tg.tenkyu.venus.tukiShow(11).ToString & " dec=" & tg.tenkyu.venus.tukiShow(12).ToString & " dec31=" & tg.tenkyu.venus.tukiShow(13).ToString & " color=" & toHtmlColor(tg.tenkyu.venus.Color) & " />" & System.Environment.NewLine
        ' mars, jupiter and saturn also write markColor, which setParam reads back through each
        ' planet's markcolor case.
        strHdml &= "   <mars show=" & tg.tenkyu.mars.show.ToString & " jan=" & tg.tenkyu.mars.tukiShow(1).ToString & " feb=" & tg.tenkyu.mars.tukiShow(2).ToString & " mar=" & tg.tenkyu.mars.tukiShow(3).ToString & " apr=" & tg.tenkyu.mars.tukiShow(4).ToString & " may=" & tg.tenkyu.mars.tukiShow(5).ToString & " jun=" & tg.tenkyu.mars.tukiShow(6).ToString & " jul=" & tg.tenkyu.mars.tukiShow(7).ToString & " aug=" & tg.tenkyu.mars.tukiShow(8).ToString & " sep=" & tg.tenkyu.mars.tukiShow(9).ToString & " oct=" & tg.tenkyu.mars.tukiShow(10).ToString & " nov=" & tg.tenkyu.mars.tukiShow(11).ToString & " dec=" & tg.tenkyu.mars.tukiShow(12).ToString & " dec31=" & tg.tenkyu.mars.tukiShow(13).ToString & " color=" & toHtmlColor(tg.tenkyu.mars.Color) & " markColor=" & toHtmlColor(tg.tenkyu.mars.markColor) & " />" & System.Environment.NewLine
        strHdml &= "   <jupiter show=" & tg.tenkyu.jupiter.show.ToString & " jan=" & tg.tenkyu.jupiter.tukiShow(1).ToString & " feb=" & tg.tenkyu.jupiter.tukiShow(2).ToString & " mar=" & tg.tenkyu.jupiter.tukiShow(3).ToString & " apr=" & tg.tenkyu.jupiter.tukiShow(4).ToString & " may=" & tg.tenkyu.jupiter.tukiShow(5).ToString & " jun=" & tg.tenkyu.jupiter.tukiShow(6).ToString & " jul=" & tg.tenkyu.jupiter.tukiShow(7).ToString & " aug=" & tg.tenkyu.jupiter.tukiShow(8).ToString & " sep=" & tg.tenkyu.jupiter.tukiShow(9).ToString & " oct=" & tg.tenkyu.jupiter.tukiShow(10).ToString & " nov=" & tg.tenkyu.jupiter.tukiShow(11).ToString & " dec=" & tg.tenkyu.jupiter.tukiShow(12).ToString & " dec31=" & tg.tenkyu.jupiter.tukiShow(13).ToString & " color=" & toHtmlColor(tg.tenkyu.jupiter.Color) & " markColor=" & toHtmlColor(tg.tenkyu.jupiter.markColor) & " />" & System.Environment.NewLine
        strHdml &= "   <saturn show=" & tg.tenkyu.saturn.show.ToString & " jan=" & tg.tenkyu.saturn.tukiShow(1).ToString & " feb=" & tg.tenkyu.saturn.tukiShow(2).ToString & " mar=" & tg.tenkyu.saturn.tukiShow(3).ToString & " apr=" & tg.tenkyu.saturn.tukiShow(4).ToString & " may=" & tg.tenkyu.saturn.tukiShow(5).ToString & " jun=" & tg.tenkyu.saturn.tukiShow(6).ToString & " jul=" & tg.tenkyu.saturn.tukiShow(7).ToString & " aug=" & tg.tenkyu.saturn.tukiShow(8).ToString & " sep=" & tg.tenkyu.saturn.tukiShow(9).ToString & " oct=" & tg.tenkyu.saturn.tukiShow(10).ToString & " nov=" & tg.tenkyu.saturn.tukiShow(11).ToString & " dec=" & tg.tenkyu.saturn.tukiShow(12).ToString & " dec31=" & tg.tenkyu.saturn.tukiShow(13).ToString & " color=" & toHtmlColor(tg.tenkyu.saturn.Color) & " markColor=" & toHtmlColor(tg.tenkyu.saturn.markColor) & " />" & System.Environment.NewLine
        strHdml &= " </ball>" & System.Environment.NewLine

        ' Multiplying by 10, truncating and dividing by 10 rounds down to 0.1 mm. 12.37 mm is
        ' written as 12.3.
        strHdml &= " <scale width=" & (Int(tg.zahyo.memorikanWidth * pxTomm * 10.0F) / 10.0F).ToString & " margin=" & (Int(tg.zahyo.memorikanYohaku * pxTomm * 10.0F) / 10.0F).ToString & " color=" & toHtmlColor(tg.kadai.JikokuMemori.backColor) & " lineColor=" & toHtmlColor(tg.kadai.JikokuMemori.Color) & " lineWidth=" & tg.kadai.JikokuMemori.lineWidth.ToString & " lineStyle=" & toLineStyle(tg.kadai.JikokuMemori.lineStyle) & " >" & System.Environment.NewLine
        ' pxToPt was set to 1, so these sizes are written in their stored units. Adding 0.3 rounds
        ' up from .7 and above: 10.7 gives 11 and 10.6 gives 10.
        strHdml &= "   <date Color = " & toHtmlColor(tg.kadai.HizukeMemori.fontColorGatsu) & " monthSize=" & Int(tg.kadai.HizukeMemori.fontSizeGatsu * pxToPt + 0.3).ToString & " daySize=" & Int(tg.kadai.HizukeMemori.fontSizeNichi * pxToPt + 0.3).ToString & " font=" & ControlChars.Quote & tg.kadai.HizukeMemori.fontNameGatsu & ControlChars.Quote & " />" & System.Environment.NewLine
        ' The hour and minute sizes use the same +0.3 rounding. Only the font color is written for
        ' the time labels; the line color comes from the scale tag.
        strHdml &= "   <time Color = " & toHtmlColor(tg.kadai.JikokuMemori.fontColor) & " hourSize=" & Int(tg.kadai.JikokuMemori.fontSizeJi * pxToPt + 0.3).ToString & " minuteSize=" & Int(tg.kadai.JikokuMemori.fontSizeFun * pxToPt + 0.3).ToString & " font=" & ControlChars.Quote & tg.kadai.JikokuMemori.fontName & ControlChars.Quote & " />" & System.Environment.NewLine
        strHdml &= " </scale>" & System.Environment.NewLine

        ' The mount's border width is written raw and its border style goes through toLineStyle.
        ' The color here is kadai.Color, not the copy of the ball color that setParam stores in
        ' kadai.tenkyuColor.
        strHdml &= " <mount color=" & toHtmlColor(tg.kadai.Color) & " borderColor=" & toHtmlColor(tg.kadai.LineColor) & " borderWidth=" & tg.kadai.LineWidth.ToString & " borderStyle=" & toLineStyle(tg.kadai.LineStyle) & " >" & System.Environment.NewLine
        ' The horizon line can also be a wave, so it is written with toLineStyleWave. getStyle
        ' maps "wave" back when the file is read.
        strHdml &= "   <horizon show=" & tg.kadai.chiheiShow.ToString & " color=" & toHtmlColor(tg.kadai.ChiheiLineColor) & " width=" & tg.kadai.ChiheiLineWidth.ToString & " style=" & toLineStyleWave(tg.kadai.ChiheiLineStyle) & " />" & System.Environment.NewLine
        ' Among the mount's labels, only the compass size goes through pxToPt and the +0.3
        ' rounding. The location, yearMonth, latLong, legend, maker and other sizes below are
        ' written as stored, with ToString.
        strHdml &= "   <compass show=" & tg.kadai.houiShow.ToString & " northShow=" & tg.kadai.kitaShow.ToString & " color=" & toHtmlColor(tg.kadai.fontColorHoui) & " size=" & Int(tg.kadai.fontSizeHoui * pxToPt + 0.3).ToString & " font=" & ControlChars.Quote & tg.kadai.fontNameHoui & ControlChars.Quote & " />" & System.Environment.NewLine
        strHdml &= "   <location show=" & tg.kadai.locationShow.ToString & " color=" & toHtmlColor(tg.kadai.fontColorLocation) & " size=" & tg.kadai.fontSizeLocation.ToString & " font=" & ControlChars.Quote & tg.kadai.fontNameLocation & ControlChars.Quote & " />" & System.Environment.NewLine
        strHdml &= "   <yearMonth show=" & tg.kadai.yearShow.ToString & " color=" & toHtmlColor(tg.kadai.fontColorYearMonth) & " size=" & tg.kadai.fontSizeYearMonth.ToString & " font=" & ControlChars.Quote & tg.kadai.fontNameYearMonth & ControlChars.Quote & " />" & System.Environment.NewLine
        strHdml &= "   <latLong show=" & tg.kadai.latLongShow.ToString & " color=" & toHtmlColor(tg.kadai.fontColorLatLong) & " size=" & tg.kadai.fontSizeLatLong.ToString & " font=" & ControlChars.Quote & tg.kadai.fontNameLatLong & ControlChars.Quote & " />" & System.Environment.NewLine
        strHdml &= "   <legend show=" & tg.kadai.legendShow.ToString & " backColorIsBallColor=" & tg.kadai.legendBackColorIsTenkyuColor.ToString & " color=" & toHtmlColor(tg.kadai.fontColorLegend) & " size=" & tg.kadai.fontSizeLegend.ToString & " font=" & ControlChars.Quote & tg.kadai.fontNameLegend & ControlChars.Quote & " />" & System.Environment.NewLine
        ' The user caption is wrapped in quotes like the font names. setParam stores the read text
        ' in kadai.userText.
        strHdml &= "   <maker show=" & tg.kadai.makerShow.ToString & " userShow=" & tg.kadai.userShow.ToString & " user=" & ControlChars.Quote & tg.kadai.userText & ControlChars.Quote & " color=" & toHtmlColor(tg.kadai.fontColorMaker) & " size=" & tg.kadai.fontSizeMaker.ToString & " font=" & ControlChars.Quote & tg.kadai.fontNameMaker & ControlChars.Quote & " />" & System.Environment.NewLine
        strHdml &= "   <other color=" & toHtmlColor(tg.kadai.fontColorOther) & " size=" & tg.kadai.fontSizeOther.ToString & " font=" & ControlChars.Quote & tg.kadai.fontNameOther & ControlChars.Quote & " />" & System.Environment.NewLine
        strHdml &= " </mount>" & System.Environment.NewLine
        strHdml &= " <names>" & System.Environment.NewLine
        strHdml &= "   <stars show=" & tg.tenkyu.names.koseShow.ToString & " color=" & toHtmlColor(tg.tenkyu.names.koseFontColor) & " size=" & tg.tenkyu.names.koseFontSize.ToString & " font=" & ControlChars.Quote & tg.tenkyu.names.koseFontName & ControlChars.Quote & " />" & System.Environment.NewLine
        ' hrnum takes its values from tg.tenkyu.koses, while the stars tag in the ball block reads
        ' tg.koses.
        strHdml &= "   <hrnum show=" & tg.tenkyu.koses.numShow.ToString & " color=" & toHtmlColor(tg.tenkyu.koses.numFontColor) & " size=" & tg.tenkyu.koses.numFontSize.ToString & " font=" & ControlChars.Quote & tg.tenkyu.koses.numFontName & ControlChars.Quote & " />" & System.Environment.NewLine
        strHdml &= "   <sun color=" & toHtmlColor(tg.tenkyu.sun.fontColor) & " size=" & tg.tenkyu.sun.fontSize.ToString & " font=" & ControlChars.Quote & tg.tenkyu.sun.fontName & ControlChars.Quote & " />" & System.Environment.NewLine
        strHdml &= "   <moon color=" & toHtmlColor(tg.tenkyu.moon.fontColor) & " size=" & tg.tenkyu.moon.fontSize.ToString & " font=" & ControlChars.Quote & tg.tenkyu.moon.fontName & ControlChars.Quote & " />" & System.Environment.NewLine
        ' The planet label settings come from venus only, and setParam gives them to all five
        ' planets.
        strHdml &= "   <planets color=" & toHtmlColor(tg.tenkyu.venus.nameFontColor) & " planetColorShow=" & tg.tenkyu.venus.nameWakuseColorShow.ToString & " size=" & tg.tenkyu.venus.nameFontSize.ToString & " font=" & ControlChars.Quote & tg.tenkyu.venus.nameFontName & ControlChars.Quote & " />" & System.Environment.NewLine
        ' Messier number labels and name labels have separate sizes, colors and fonts, each
        ' written under its own attribute name.
        strHdml &= "   <messiers numColor=" & toHtmlColor(tg.tenkyu.messiers.numFontColor) & " nameColor=" & toHtmlColor(tg.tenkyu.messiers.nameFontColor) & " messiersColorShow=" & tg.tenkyu.messiers.nameMessierColorShow.ToString & " numSize=" & tg.tenkyu.messiers.numFontSize.ToString & " nameSize=" & tg.tenkyu.messiers.nameFontSize.ToString & " numFont=" & ControlChars.Quote & tg.tenkyu.messiers.numFontName & ControlChars.Quote & " nameFont=" & ControlChars.Quote & tg.tenkyu.messiers.nameFontName & ControlChars.Quote & " />" & System.Environment.NewLine
        strHdml &= "   <constellations show=" & tg.tenkyu.names.seizaShow.ToString & " color=" & toHtmlColor(tg.tenkyu.names.seizaFontColor) & " size=" & tg.tenkyu.names.seizaFontSize.ToString & " font=" & ControlChars.Quote & tg.tenkyu.names.seizaFontName & ControlChars.Quote & " />" & System.Environment.NewLine
        strHdml &= "   <triangles show=" & tg.tenkyu.names.kisetsuShow.ToString & " color=" & toHtmlColor(tg.tenkyu.names.kisetsuFontColor) & " size=" & tg.tenkyu.names.kisetsuFontSize.ToString & " font=" & ControlChars.Quote & tg.tenkyu.names.kisetsuFontName & ControlChars.Quote & " />" & System.Environment.NewLine
        strHdml &= " </names>" & System.Environment.NewLine
        ' The user text, line and image collections are read with indices 1 to their count.
        Dim textN, lineN, imageN As Integer
        ' The counts are read once, before the loops. A count of 0 skips its loop, and nothing is
        ' written for that collection.
        textN = tg.userTexts.textsNum()
        lineN = tg.userLines.linesNum()
        imageN = tg.userImages.imageNum()
        For i = 1 To textN
            ' Each position is written as a distance from one edge, and the attribute name says
            ' which edge. For texts, strXAttr holds the horizontal edge and strYAttr the vertical
            ' one.
            If tg.userTexts(i).bottom = True Then
                strYAttr = " bottom="
            Else
                strYAttr = " top="
            End If
            If tg.userTexts(i).right = True Then
                strXAttr = " right="
            Else
                strXAttr = " left="
            End If
            ' Positions are rounded to whole millimetres, so 37.9 mm is saved as 38. Truncated, a whole
            ' millimetre read back into pixels (8.9999 mm for 9, or a whole pixel below it) lost a
            ' millimetre on the next save.
            strHdml &= " <text page=" & tg.userTexts(i).page.ToString & " rotate90=" & tg.userTexts(i).rotate90.ToString & strXAttr & Math.Round(tg.userTexts(i).x * pxTomm).ToString & strYAttr & Math.Round(tg.userTexts(i).y * pxTomm).ToString
            strHdml &= " color=" & toHtmlColor(tg.userTexts(i).color) & " size=" & tg.userTexts(i).fontSize.ToString & " font=" & ControlChars.Quote & tg.userTexts(i).fontName & ControlChars.Quote & " >" & System.Environment.NewLine
            ' The text body goes on its own line, indented, between the open and close tags.
            strHdml &= "   " & tg.userTexts(i).text & System.Environment.NewLine
            strHdml &= " </text>" & System.Environment.NewLine
        Next
        For i = 1 To lineN
            ' Both end points are rounded to whole millimetres with Math.Round, so they reload the
            ' same way as the text positions.
            strHdml &= " <line page=" & tg.userLines(i).page.ToString & " color=" & toHtmlColor(tg.userLines(i).color) & " x1=" & Math.Round(tg.userLines(i).p1.X * pxTomm).ToString & " y1=" & Math.Round(tg.userLines(i).p1.Y * pxTomm).ToString & " x2=" & Math.Round(tg.userLines(i).p2.X * pxTomm).ToString & " y2=" & Math.Round(tg.userLines(i).p2.Y * pxTomm).ToString
            ' The line width is written raw, and the style is written as a name by toLineStyle.
            strHdml &= " width=" & tg.userLines(i).width.ToString & " style=" & toLineStyle(tg.userLines(i).style) & " />" & System.Environment.NewLine
        Next
        For i = 1 To imageN
            If tg.userImages(i).bottom = True Then
                strYAttr = " bottom="
            Else
                strYAttr = " top="
            End If
            If tg.userImages(i).right = True Then
                strXAttr = " right="
            Else
                strXAttr = " left="
            End If
            ' The vertical edge comes before the horizontal one here, the reverse of texts.
            ' setParam dispatches each attribute by name, so the order does not matter when
            ' reading.
            strHdml &= " <image num=" & tg.userImages(i).imageNum.ToString & " page=" & tg.userImages(i).page.ToString & strYAttr & Math.Round(tg.userImages(i).y * pxTomm).ToString & strXAttr & Math.Round(tg.userImages(i).x * pxTomm).ToString
            ' zoom and the image number are written as plain numbers and read back with Val.
            strHdml &= " zoom=" & tg.userImages(i).zoom.ToString & " />" & System.Environment.NewLine
        Next
        ' The closing tag is followed by a final line break, like every other line.
        strHdml &= "</hdml>" & System.Environment.NewLine
    End Sub
    'Color型をHTML用の文字列（#FF12EF形式）に変換
    Private Function toHtmlColor(ByVal c As Color) As String
        ' ToHtml gives a name such as "Red" for a named color and "#RRGGBB" otherwise, and it
        ' drops the alpha channel. getColor parses both forms back with FromHtml, so a translucent
        ' color comes back opaque.
        Return System.Drawing.ColorTranslator.ToHtml(c)
    End Function
    'LineStyle型を文字列に変換
    Private Function toLineStyle(ByVal styleNum As Integer) As String
        ' The style arrives as an Integer and is compared with the LineStyle members. A number
        ' outside the six gives "solid", so the file only ever holds one of six names, and
        ' getStyle reads each of them back.
        Select Case styleNum
            Case LineStyle.solid
                Return "solid"
            Case LineStyle.dot
                Return "dot"
            Case LineStyle.dash
                Return "dash"
            Case LineStyle.solidArrow
                Return "solidarrow"
            Case LineStyle.dotArrow
                Return "dotarrow"
            Case LineStyle.dashArrow
                Return "dasharrow"
            Case Else
                Return "solid"
        End Select
    End Function
    'LineStyle型を文字列に変換
    Private Function toLineStyleWave(ByVal styleNum As Integer) As String
        ' This is the same mapping for the horizon, with wave in place of the arrow styles. Any
        ' number outside these four is written as "solid".
        Select Case styleNum
            Case LineStyleWave.solid
                Return "solid"
            Case LineStyleWave.dot
                Return "dot"
            Case LineStyleWave.dash
                Return "dash"
            Case LineStyleWave.wave
                Return "wave"
            Case Else
                Return "solid"
        End Select
    End Function
    ''' <summary>
    ''' Applies strHdml to the chart, the options and the location list. Engine.getHtbml returns up
    ''' to 501 entries. This code reads each entry as "hdml;element;attribute;value;target;extra"
    ''' split on ';'. A top-level attribute such as &lt;ball width=50&gt; reads as element "ball",
    ''' attribute "width", value "50". A child attribute such as &lt;ball&gt;&lt;stars minMag=6&gt;
    ''' reads as element "ball", attribute "stars", value "minMag", target "6". That is why nested
    ''' cases read hdmlTagAttributeTarget and flat cases read hdmlTagAttributeValue.
    ''' </summary>
    Public Sub setParam(ByVal op As Options, ByVal tg As TenshogiMain, ByVal lc As Locations)
        ' i walks the parsed entries. prefNum and city_Num hold the location indices found once
        ' pref and city are both known.
        Dim i, iLine, prefNum, city_Num As Integer
        ' kugiri holds the fields of one entry after it is split on ';'.
        Dim kugiri() As String
        Dim iText, iImage As Integer
        ' This 501-element array is replaced by whatever getHtbml returns. The loop below reads
        ' indices 0 to 500 of that result.
        Dim hdml(500) As String
        Dim hdmlValue As String
        Dim hdmlTagAttribute As String = ""
        Dim hdmlTagAttributeValue As String = ""
        Dim hdmlTagElements As String = ""
        Dim hdmlTagAttributeTarget As String = ""
        ' pref and city start as Nothing and keep their values from one entry to the next, so the
        ' two watcher attributes can arrive in separate entries.
        Dim city As String = Nothing
        Dim pref As String = Nothing
        Dim hdmlTagExtra As String
        ' The text, line and image counters start at 1, so slot 0 of each array is never filled.
        ' Each counter ends one past the last entry used.
        iText = 1 : iLine = 1 : iImage = 1
        ' strHdml must already hold text from openHdml, setHdml or getParam before this call,
        ' because setParam never fills it itself.
        hdml = Engine.getHtbml(strHdml)
        ' The four fields are cleared before each entry, so an empty entry matches no Case and is
        ' skipped. The first non-empty entry whose first field is not "hdml" ends the loop, and
        ' nothing after it is applied.
        For i = 0 To 500
            hdmlTagElements = ""
            hdmlTagAttribute = ""
            hdmlTagAttributeValue = ""
            hdmlTagAttributeTarget = ""
            ' An entry that is Nothing compares equal to "" in VB, so it is skipped the same way
            ' as an empty one.
            hdmlValue = hdml(i)
            If hdmlValue <> "" Then
                ' Every ';' in an entry counts as a field break, so a value holding ';' is split
                ' across the later fields.
                kugiri = hdmlValue.Split(";")
                If kugiri(0) <> "hdml" Then Exit For
                Dim kugiriii As Integer
                ' Fields are copied by position, from field 1 to field 5. Any field past the sixth
                ' is ignored, and a field the entry lacks stays "" from the clearing above. For
                ' "hdml;ball;width;50", the target stays "".
                For kugiriii = 1 To kugiri.GetUpperBound(0)
                    If kugiriii = 1 Then hdmlTagElements = kugiri(1)
                    If kugiriii = 2 Then hdmlTagAttribute = kugiri(2)
                    If kugiriii = 3 Then hdmlTagAttributeValue = kugiri(3)
                    If kugiriii = 4 Then hdmlTagAttributeTarget = kugiri(4)
                    If kugiriii = 5 Then hdmlTagExtra = kugiri(5)
                Next
            End If
            ' Element names are matched in lowercase, so "Ball" and "ball" reach the same case. An
            ' element with no case here is ignored.
            Select Case hdmlTagElements.ToLower
                ' hdmlpath, urlhome and urlbookmark go to Options, not to the chart. getParam
                ' writes none of them, so only a file that carries them changes these options.
                Case "hdmlpath"
                    Select Case hdmlTagAttribute.ToLower
                        Case "value"
                            op.hbmlPath = hdmlTagAttributeValue
                    End Select
                ' The version number arrives in the attribute field, as in "hdml;ver;2.1", and is
                ' compared as text, so "2.10" is refused.
                Case "ver"
                    ' Only "2.1" is accepted. On any other version the method returns at once.
                    ' Settings applied from earlier entries stay applied, and no user texts, lines
                    ' or images are added.
                    If hdmlTagAttribute <> "2.1" Then
                        MsgBox("hdmlファイルのバージョンが違います" & System.Environment.NewLine & "Ver.2.1が必要です", , "天象儀工舎")
                        Exit Sub
                    End If
                Case "urlhome"
                    Select Case hdmlTagAttribute.ToLower
                        Case "value"
                            op.urlHome = hdmlTagAttributeValue
                    End Select
                Case "urlbookmark"
                    ' This attribute is compared without ToLower, so only the exact lowercase
                    ' "value" sets urlBookmark, unlike the other two option entries.
                    Select Case hdmlTagAttribute
                        Case "value"
                            op.urlBookmark = hdmlTagAttributeValue
                    End Select
                Case "watcher"
                    Select Case hdmlTagAttribute.ToLower
                        Case "location"
                            Select Case hdmlTagAttributeValue.ToLower
                                ' pref and city are kept across entries. The location is looked up
                                ' once both are set, and looked up again on every later
                                ' watcher/location entry. A string compared with Nothing compares
                                ' equal to "", so an empty pref or city counts as not set.
                                Case "pref" : pref = hdmlTagAttributeTarget
                                Case "city" : city = hdmlTagAttributeTarget
                            End Select
                            ' And evaluates both sides. The lookup runs only when pref and city
                            ' are both non-empty.
                            If pref <> Nothing And city <> Nothing Then
                                prefNum = lc.getKenNum(pref)
                                city_Num = lc.getShiNum(pref, city)
                                ' The location found in lc replaces tg.location, and the result is
                                ' also given to userTexts.Location.
                                tg.location = lc(prefNum, city_Num)
                                tg.userTexts.Location = tg.location
                            End If
                        Case "date"
                            ' An empty target leaves year and month unchanged. A year of "0" is
                            ' replaced by the current year before it is assigned.
                            If hdmlTagAttributeTarget = "" Then Exit Select
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "year"
                                    If hdmlTagAttributeTarget = "0" Then
                                        hdmlTagAttributeTarget = Today.Year.ToString
                                    End If
                                    ' Under Option Strict Off, the string is converted implicitly
                                    ' to whatever types tg.year and tg.month have.
                                    tg.year = hdmlTagAttributeTarget
                                Case "month"
                                    tg.month = hdmlTagAttributeTarget
                            End Select
                    End Select

                Case "ball"
                    Select Case hdmlTagAttribute.ToLower
                        ' paper is stored as text, without Val.
                        Case "paper" : tg.paper = hdmlTagAttributeValue
                        ' Val reads the leading number and ignores the rest, so "12mm" gives 12
                        ' and "abc" gives 0.
                        Case "offset" : tg.zahyo.offset = Val(hdmlTagAttributeValue)
                        ' The file holds millimetres. Multiplying by mmToPx turns the value back
                        ' into the pixel radius that getParam divided.
                        Case "width" : tg.zahyo.tenkyuR = Val(hdmlTagAttributeValue) * mmToPx
                        ' One ball color sets both the sky color and the mount's copy of it.
                        Case "color" : tg.tenkyu.Color = getColor(hdmlTagAttributeValue) : tg.kadai.tenkyuColor = getColor(hdmlTagAttributeValue)
                        Case "linecolor" : tg.tenkyu.lineColor = getColor(hdmlTagAttributeValue)
                        Case "linewidth" : tg.tenkyu.lineWidth = Val(hdmlTagAttributeValue)
                        ' getStyle matches exact lowercase names. The style string is passed to it
                        ' without ToLower.
                        Case "linestyle" : tg.tenkyu.lineStyle = getStyle(hdmlTagAttributeValue)


                        Case "stars"
                            Select Case hdmlTagAttributeValue.ToLower
                                ' Width is the only stars attribute held in millimetres. minMag
                                ' and lineWidth are read as plain numbers.
                                Case "width" : tg.koses.width = Val(hdmlTagAttributeTarget) * mmToPx
                                Case "catalog" : tg.koses.catalogName = hdmlTagAttributeTarget
                                Case "minmag" : tg.koses.minTokyu = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.koses.Color = getColor(hdmlTagAttributeTarget)
                                Case "fill" : tg.koses.fill = getBoolean(hdmlTagAttributeTarget)
                                Case "widthasmag" : tg.koses.widthAsMagShow = getBoolean(hdmlTagAttributeTarget)
                                ' Either attribute name sets lineWidth, and getParam writes only
                                ' linewidth.
                                Case "linestyle", "linewidth" : tg.koses.lineWidth = Val(hdmlTagAttributeTarget)
                                Case "spectrum" : tg.koses.spectrumShow = getBoolean(hdmlTagAttributeTarget)
                                Case "realcolorshow" : tg.koses.realColorShow = getBoolean(hdmlTagAttributeTarget)
                                Case "shineshow" : tg.koses.shineShow = getBoolean(hdmlTagAttributeTarget)
                                Case "o" : tg.koses("O") = getColor(hdmlTagAttributeTarget)
                                Case "b" : tg.koses("B") = getColor(hdmlTagAttributeTarget)
                                Case "a" : tg.koses("A") = getColor(hdmlTagAttributeTarget)
                                Case "f" : tg.koses("F") = getColor(hdmlTagAttributeTarget)
                                Case "g" : tg.koses("G") = getColor(hdmlTagAttributeTarget)
                                Case "k" : tg.koses("K") = getColor(hdmlTagAttributeTarget)
                                Case "m" : tg.koses("M") = getColor(hdmlTagAttributeTarget)
                            End Select
                        Case "milkyway"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.amanogawa.show = getBoolean(hdmlTagAttributeTarget)
                                Case "realshow" : tg.tenkyu.amanogawa.realShow = getBoolean(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.amanogawa.Color = getColor(hdmlTagAttributeTarget)
                                ' density is read with Val into mitsudo.
                                Case "density" : tg.tenkyu.amanogawa.mitsudo = Val(hdmlTagAttributeTarget)
                            End Select
                        Case "constellations"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.seiza.show = getBoolean(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.seiza.Color = getColor(hdmlTagAttributeTarget)
                                ' The style goes through getStyle, which also accepts "wave" and
                                ' returns LineStyleWave.wave for it.
                                Case "style" : tg.tenkyu.seiza.style = getStyle(hdmlTagAttributeTarget)
                                Case "width" : tg.tenkyu.seiza.width = Val(hdmlTagAttributeTarget)
                            End Select
                        Case "triangles"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.seiza.KisetsuShow = getBoolean(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.seiza.KisetsuColor = getColor(hdmlTagAttributeTarget)
                                Case "style" : tg.tenkyu.seiza.KisetsuStyle = getStyle(hdmlTagAttributeTarget)
                                Case "width" : tg.tenkyu.seiza.KisetsuWidth = Val(hdmlTagAttributeTarget)
                            End Select
                        Case "sekkei"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.seiza.SekkeiShow = getBoolean(hdmlTagAttributeTarget)
                                ' sekkei and sekii share SekkeiSekiiColor and SekkeiSekiiStyle.
                                ' Whichever of the two tags comes later sets both lines.
                                Case "color" : tg.tenkyu.seiza.SekkeiSekiiColor = getColor(hdmlTagAttributeTarget)
                                Case "style" : tg.tenkyu.seiza.SekkeiSekiiStyle = getStyle(hdmlTagAttributeTarget)
                                Case "width" : tg.tenkyu.seiza.SekkeiSekiiWidth = Val(hdmlTagAttributeTarget)
                            End Select
                        ' sekii has its own show flag, while its color, style and width land in
                        ' the fields it shares with sekkei.
                        Case "sekii"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.seiza.SekiiShow = getBoolean(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.seiza.SekkeiSekiiColor = getColor(hdmlTagAttributeTarget)
                                Case "style" : tg.tenkyu.seiza.SekkeiSekiiStyle = getStyle(hdmlTagAttributeTarget)
                                Case "width" : tg.tenkyu.seiza.SekkeiSekiiWidth = Val(hdmlTagAttributeTarget)
                            End Select
                        Case "sekido"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.sekidou.show = getBoolean(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.sekidou.color = getColor(hdmlTagAttributeTarget)
                                Case "style" : tg.tenkyu.sekidou.style = getStyle(hdmlTagAttributeTarget)
                                Case "width" : tg.tenkyu.sekidou.width = Val(hdmlTagAttributeTarget)
                            End Select
                        Case "kodo"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.koudou.show = getBoolean(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.koudou.color = getColor(hdmlTagAttributeTarget)
                                Case "style" : tg.tenkyu.koudou.style = getStyle(hdmlTagAttributeTarget)
                                Case "width" : tg.tenkyu.koudou.width = Val(hdmlTagAttributeTarget)
                            End Select
                        ' Mercury has no width case here, so its width only changes through the
                        ' planets tag. It does accept markcolor, which getParam does not write for
                        ' it.
                        Case "mercury"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.mercury.show = getBoolean(hdmlTagAttributeTarget)
                                Case "jan" : tg.tenkyu.mercury.tukiShow(1) = getBoolean(hdmlTagAttributeTarget)
                                Case "feb" : tg.tenkyu.mercury.tukiShow(2) = getBoolean(hdmlTagAttributeTarget)
                                Case "mar" : tg.tenkyu.mercury.tukiShow(3) = getBoolean(hdmlTagAttributeTarget)
                                Case "apr" : tg.tenkyu.mercury.tukiShow(4) = getBoolean(hdmlTagAttributeTarget)
                                Case "may" : tg.tenkyu.mercury.tukiShow(5) = getBoolean(hdmlTagAttributeTarget)
                                Case "jun" : tg.tenkyu.mercury.tukiShow(6) = getBoolean(hdmlTagAttributeTarget)
                                Case "jul" : tg.tenkyu.mercury.tukiShow(7) = getBoolean(hdmlTagAttributeTarget)
                                Case "aug" : tg.tenkyu.mercury.tukiShow(8) = getBoolean(hdmlTagAttributeTarget)
                                Case "sep" : tg.tenkyu.mercury.tukiShow(9) = getBoolean(hdmlTagAttributeTarget)
                                Case "oct" : tg.tenkyu.mercury.tukiShow(10) = getBoolean(hdmlTagAttributeTarget)
                                Case "nov" : tg.tenkyu.mercury.tukiShow(11) = getBoolean(hdmlTagAttributeTarget)
                                Case "dec" : tg.tenkyu.mercury.tukiShow(12) = getBoolean(hdmlTagAttributeTarget)
                                Case "dec31" : tg.tenkyu.mercury.tukiShow(13) = getBoolean(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.mercury.color = getColor(hdmlTagAttributeTarget)
                                Case "markcolor" : tg.tenkyu.mercury.markColor = getColor(hdmlTagAttributeTarget)
                            End Select
                        Case "venus"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.venus.show = getBoolean(hdmlTagAttributeTarget)
                                Case "jan" : tg.tenkyu.venus.tukiShow(1) = getBoolean(hdmlTagAttributeTarget)
                                Case "feb" : tg.tenkyu.venus.tukiShow(2) = getBoolean(hdmlTagAttributeTarget)
                                Case "mar" : tg.tenkyu.venus.tukiShow(3) = getBoolean(hdmlTagAttributeTarget)
                                Case "apr" : tg.tenkyu.venus.tukiShow(4) = getBoolean(hdmlTagAttributeTarget)
                                Case "may" : tg.tenkyu.venus.tukiShow(5) = getBoolean(hdmlTagAttributeTarget)
                                Case "jun" : tg.tenkyu.venus.tukiShow(6) = getBoolean(hdmlTagAttributeTarget)
                                Case "jul" : tg.tenkyu.venus.tukiShow(7) = getBoolean(hdmlTagAttributeTarget)
                                Case "aug" : tg.tenkyu.venus.tukiShow(8) = getBoolean(hdmlTagAttributeTarget)
                                Case "sep" : tg.tenkyu.venus.tukiShow(9) = getBoolean(hdmlTagAttributeTarget)
                                Case "oct" : tg.tenkyu.venus.tukiShow(10) = getBoolean(hdmlTagAttributeTarget)
                                Case "nov" : tg.tenkyu.venus.tukiShow(11) = getBoolean(hdmlTagAttributeTarget)
                                Case "dec" : tg.tenkyu.venus.tukiShow(12) = getBoolean(hdmlTagAttributeTarget)
                                Case "dec31" : tg.tenkyu.venus.tukiShow(13) = getBoolean(hdmlTagAttributeTarget)
                                ' This width sets only venus. Whichever of this and the planets
                                ' width comes later in the entries wins for venus.
                                Case "width" : tg.tenkyu.venus.width = Val(hdmlTagAttributeTarget) * mmToPx
                                Case "color" : tg.tenkyu.venus.color = getColor(hdmlTagAttributeTarget)
                                Case "markcolor" : tg.tenkyu.venus.markColor = getColor(hdmlTagAttributeTarget)
                            End Select
                        Case "mars"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.mars.show = getBoolean(hdmlTagAttributeTarget)
                                Case "jan" : tg.tenkyu.mars.tukiShow(1) = getBoolean(hdmlTagAttributeTarget)
                                Case "feb" : tg.tenkyu.mars.tukiShow(2) = getBoolean(hdmlTagAttributeTarget)
                                Case "mar" : tg.tenkyu.mars.tukiShow(3) = getBoolean(hdmlTagAttributeTarget)
                                Case "apr" : tg.tenkyu.mars.tukiShow(4) = getBoolean(hdmlTagAttributeTarget)
                                Case "may" : tg.tenkyu.mars.tukiShow(5) = getBoolean(hdmlTagAttributeTarget)
                                Case "jun" : tg.tenkyu.mars.tukiShow(6) = getBoolean(hdmlTagAttributeTarget)
                                Case "jul" : tg.tenkyu.mars.tukiShow(7) = getBoolean(hdmlTagAttributeTarget)
                                Case "aug" : tg.tenkyu.mars.tukiShow(8) = getBoolean(hdmlTagAttributeTarget)
                                Case "sep" : tg.tenkyu.mars.tukiShow(9) = getBoolean(hdmlTagAttributeTarget)
                                Case "oct" : tg.tenkyu.mars.tukiShow(10) = getBoolean(hdmlTagAttributeTarget)
                                Case "nov" : tg.tenkyu.mars.tukiShow(11) = getBoolean(hdmlTagAttributeTarget)
                                Case "dec" : tg.tenkyu.mars.tukiShow(12) = getBoolean(hdmlTagAttributeTarget)
                                Case "dec31" : tg.tenkyu.mars.tukiShow(13) = getBoolean(hdmlTagAttributeTarget)
                                Case "width" : tg.tenkyu.mars.width = Val(hdmlTagAttributeTarget) * mmToPx
                                Case "color" : tg.tenkyu.mars.color = getColor(hdmlTagAttributeTarget)
                                Case "markcolor" : tg.tenkyu.mars.markColor = getColor(hdmlTagAttributeTarget)
                            End Select
                        Case "jupiter"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.jupiter.show = getBoolean(hdmlTagAttributeTarget)
                                Case "jan" : tg.tenkyu.jupiter.tukiShow(1) = getBoolean(hdmlTagAttributeTarget)
                                Case "feb" : tg.tenkyu.jupiter.tukiShow(2) = getBoolean(hdmlTagAttributeTarget)
                                Case "mar" : tg.tenkyu.jupiter.tukiShow(3) = getBoolean(hdmlTagAttributeTarget)
                                Case "apr" : tg.tenkyu.jupiter.tukiShow(4) = getBoolean(hdmlTagAttributeTarget)
                                Case "may" : tg.tenkyu.jupiter.tukiShow(5) = getBoolean(hdmlTagAttributeTarget)
                                Case "jun" : tg.tenkyu.jupiter.tukiShow(6) = getBoolean(hdmlTagAttributeTarget)
                                Case "jul" : tg.tenkyu.jupiter.tukiShow(7) = getBoolean(hdmlTagAttributeTarget)
                                Case "aug" : tg.tenkyu.jupiter.tukiShow(8) = getBoolean(hdmlTagAttributeTarget)
                                Case "sep" : tg.tenkyu.jupiter.tukiShow(9) = getBoolean(hdmlTagAttributeTarget)
                                Case "oct" : tg.tenkyu.jupiter.tukiShow(10) = getBoolean(hdmlTagAttributeTarget)
                                Case "nov" : tg.tenkyu.jupiter.tukiShow(11) = getBoolean(hdmlTagAttributeTarget)
                                Case "dec" : tg.tenkyu.jupiter.tukiShow(12) = getBoolean(hdmlTagAttributeTarget)
                                Case "dec31" : tg.tenkyu.jupiter.tukiShow(13) = getBoolean(hdmlTagAttributeTarget)
                                Case "width" : tg.tenkyu.jupiter.width = Val(hdmlTagAttributeTarget) * mmToPx
                                Case "color" : tg.tenkyu.jupiter.color = getColor(hdmlTagAttributeTarget)
                                Case "markcolor" : tg.tenkyu.jupiter.markColor = getColor(hdmlTagAttributeTarget)
                            End Select
                        Case "saturn"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.saturn.show = getBoolean(hdmlTagAttributeTarget)
                                Case "jan" : tg.tenkyu.saturn.tukiShow(1) = getBoolean(hdmlTagAttributeTarget)
                                Case "feb" : tg.tenkyu.saturn.tukiShow(2) = getBoolean(hdmlTagAttributeTarget)
                                Case "mar" : tg.tenkyu.saturn.tukiShow(3) = getBoolean(hdmlTagAttributeTarget)
                                Case "apr" : tg.tenkyu.saturn.tukiShow(4) = getBoolean(hdmlTagAttributeTarget)
                                Case "may" : tg.tenkyu.saturn.tukiShow(5) = getBoolean(hdmlTagAttributeTarget)
                                Case "jun" : tg.tenkyu.saturn.tukiShow(6) = getBoolean(hdmlTagAttributeTarget)
                                Case "jul" : tg.tenkyu.saturn.tukiShow(7) = getBoolean(hdmlTagAttributeTarget)
                                Case "aug" : tg.tenkyu.saturn.tukiShow(8) = getBoolean(hdmlTagAttributeTarget)
                                Case "sep" : tg.tenkyu.saturn.tukiShow(9) = getBoolean(hdmlTagAttributeTarget)
                                Case "oct" : tg.tenkyu.saturn.tukiShow(10) = getBoolean(hdmlTagAttributeTarget)
                                Case "nov" : tg.tenkyu.saturn.tukiShow(11) = getBoolean(hdmlTagAttributeTarget)
                                Case "dec" : tg.tenkyu.saturn.tukiShow(12) = getBoolean(hdmlTagAttributeTarget)
                                Case "dec31" : tg.tenkyu.saturn.tukiShow(13) = getBoolean(hdmlTagAttributeTarget)
                                Case "width" : tg.tenkyu.saturn.width = Val(hdmlTagAttributeTarget) * mmToPx
                                Case "color" : tg.tenkyu.saturn.color = getColor(hdmlTagAttributeTarget)
                                Case "markcolor" : tg.tenkyu.saturn.markColor = getColor(hdmlTagAttributeTarget)
                            End Select
                        Case "planets"
                            Select Case hdmlTagAttributeValue.ToLower
                                ' The single planets tag sets these fields on all five planets at
                                ' once.
                                Case "markshow"
                                    tg.tenkyu.mercury.markShow = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.venus.markShow = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.mars.markShow = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.jupiter.markShow = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.saturn.markShow = getBoolean(hdmlTagAttributeTarget)
                                Case "shineshow"
                                    tg.tenkyu.mercury.shineShow = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.venus.shineShow = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.mars.shineShow = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.jupiter.shineShow = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.saturn.shineShow = getBoolean(hdmlTagAttributeTarget)
                                Case "width"
                                    tg.tenkyu.mercury.width = Val(hdmlTagAttributeTarget) * mmToPx
                                    tg.tenkyu.venus.width = Val(hdmlTagAttributeTarget) * mmToPx
                                    tg.tenkyu.mars.width = Val(hdmlTagAttributeTarget) * mmToPx
                                    tg.tenkyu.jupiter.width = Val(hdmlTagAttributeTarget) * mmToPx
                                    tg.tenkyu.saturn.width = Val(hdmlTagAttributeTarget) * mmToPx
                                Case "fill"
                                    tg.tenkyu.mercury.fill = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.venus.fill = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.mars.fill = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.jupiter.fill = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.saturn.fill = getBoolean(hdmlTagAttributeTarget)
                            End Select
                        Case "sun"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.sun.show = getBoolean(hdmlTagAttributeTarget)
                                ' The sun width is read in millimetres and turned back into pixels
                                ' with mmToPx.
                                Case "width" : tg.tenkyu.sun.width = Val(hdmlTagAttributeTarget) * mmToPx
                                Case "color" : tg.tenkyu.sun.color = getColor(hdmlTagAttributeTarget)
                                Case "fill" : tg.tenkyu.sun.fill = getBoolean(hdmlTagAttributeTarget)
                            End Select
                        Case "moon"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.moon.show = getBoolean(hdmlTagAttributeTarget)
                                Case "bordershow" : tg.tenkyu.moon.borderShow = getBoolean(hdmlTagAttributeTarget)
                                ' The moon width is converted from millimetres the same way as the
                                ' sun's.
                                Case "width" : tg.tenkyu.moon.width = Val(hdmlTagAttributeTarget) * mmToPx
                                Case "color" : tg.tenkyu.moon.color = getColor(hdmlTagAttributeTarget)
                                Case "bordercolor" : tg.tenkyu.moon.borderColor = getColor(hdmlTagAttributeTarget)
                                Case "shadowcolor" : tg.tenkyu.moon.kageColor = getColor(hdmlTagAttributeTarget)
                                Case "fill" : tg.tenkyu.moon.fill = getBoolean(hdmlTagAttributeTarget)
                                Case "shadowfill" : tg.tenkyu.moon.fillKage = getBoolean(hdmlTagAttributeTarget)
                            End Select
                        Case "messier"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.messiers.show = getBoolean(hdmlTagAttributeTarget)
                                ' The messier symbol width is converted from millimetres to pixels
                                ' like the other body widths.
                                Case "width" : tg.tenkyu.messiers.width = Val(hdmlTagAttributeTarget) * mmToPx
                                Case "color" : tg.tenkyu.messiers.color = getColor(hdmlTagAttributeTarget)
                                Case "minmagshow" : tg.tenkyu.messiers.minMagShow = getBoolean(hdmlTagAttributeTarget)
                            End Select
                    End Select
                    ' This runs after every ball entry, so the page size always follows the latest
                    ' tenkyuR. Width is tenkyuR * 8.5 / (1 + Sqrt(2)) * 2, and height is width /
                    ' Sqrt(2), which gives a Sqrt(2):1 page. For tenkyuR = 400 px: 3400 / 2.41421
                    ' = 1408.33, times 2 is 2816.65, so width is 2817. Height is 2817 / 1.41421 =
                    ' 1991.9, rounded to 1992, and y0 is 996. CInt rounds halves to the even
                    ' number.
                    tg.zahyo.width = CInt(tg.zahyo.tenkyuR * 8.5 / (1 + Math.Sqrt(2)) * 2)
                    tg.zahyo.height = CInt(tg.zahyo.width / Math.Sqrt(2))
                    ' x0 is reset to 0 on every ball entry.
                    tg.zahyo.x0 = 0
                    tg.zahyo.y0 = CInt(tg.zahyo.height / 2)

                Case "scale"
                    Select Case hdmlTagAttribute.ToLower
                        Case "width"
                            ' Width and margin are millimetres in the file and are turned back
                            ' into pixels here.
                            tg.zahyo.memorikanWidth = Val(hdmlTagAttributeValue) * mmToPx
                        Case "margin"
                            tg.zahyo.memorikanYohaku = Val(hdmlTagAttributeValue) * mmToPx
                        Case "color"
                            ' One scale color is applied to both the date scale and the time
                            ' scale. The line color, width and style below are shared the same
                            ' way.
                            tg.kadai.HizukeMemori.backColor = getColor(hdmlTagAttributeValue)
                            tg.kadai.JikokuMemori.backColor = getColor(hdmlTagAttributeValue)
                        Case "linecolor"
                            tg.kadai.HizukeMemori.color = getColor(hdmlTagAttributeValue)
                            tg.kadai.JikokuMemori.color = getColor(hdmlTagAttributeValue)
                        Case "linewidth"
                            tg.kadai.HizukeMemori.lineWidth = Val(hdmlTagAttributeValue)
                            tg.kadai.JikokuMemori.lineWidth = Val(hdmlTagAttributeValue)
                        Case "linestyle"
                            tg.kadai.HizukeMemori.lineStyle = getStyle(hdmlTagAttributeValue)
                            tg.kadai.JikokuMemori.lineStyle = getStyle(hdmlTagAttributeValue)
                        Case "date"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "monthsize"
                                    ' Sizes are read as plain numbers, which matches getParam
                                    ' writing them through a pxToPt of 1.
                                    tg.kadai.HizukeMemori.fontSizeGatsu = Val(hdmlTagAttributeTarget)
                                Case "daysize"
                                    tg.kadai.HizukeMemori.fontSizeNichi = Val(hdmlTagAttributeTarget)
                                Case "color"
                                    ' One color is applied to both the month and the day labels,
                                    ' because getParam writes only the month values.
                                    tg.kadai.HizukeMemori.fontColorGatsu = getColor(hdmlTagAttributeTarget)
                                    tg.kadai.HizukeMemori.fontColorNichi = getColor(hdmlTagAttributeTarget)
                                Case "font"
                                    tg.kadai.HizukeMemori.fontNameGatsu = hdmlTagAttributeTarget
                                    tg.kadai.HizukeMemori.fontNameNichi = hdmlTagAttributeTarget
                            End Select
                        Case "time"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "hoursize"
                                    ' The hour and minute sizes are read with Val and no unit
                                    ' change, matching how getParam writes them.
                                    tg.kadai.JikokuMemori.fontSizeJi = Val(hdmlTagAttributeTarget)
                                Case "minutesize"
                                    tg.kadai.JikokuMemori.fontSizeFun = Val(hdmlTagAttributeTarget)
                                Case "color"
                                    tg.kadai.JikokuMemori.fontColor = getColor(hdmlTagAttributeTarget)
                                Case "font"
                                    tg.kadai.JikokuMemori.fontName = hdmlTagAttributeTarget
                            End Select

                    End Select


                Case "mount"
                    Select Case hdmlTagAttribute.ToLower
                        Case "color" : tg.kadai.Color = getColor(hdmlTagAttributeValue)
                        Case "bordercolor" : tg.kadai.LineColor = getColor(hdmlTagAttributeValue)
                        Case "borderwidth" : tg.kadai.LineWidth = Val(hdmlTagAttributeValue)
                        Case "borderstyle" : tg.kadai.LineStyle = getStyle(hdmlTagAttributeValue)
                        ' The horizon style may be "wave". getStyle returns LineStyleWave.wave for
                        ' it, and LineStyle members for the other names.
                        Case "horizon"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.kadai.chiheiShow = getBoolean(hdmlTagAttributeTarget)
                                Case "color" : tg.kadai.ChiheiLineColor = getColor(hdmlTagAttributeTarget)
                                Case "width" : tg.kadai.ChiheiLineWidth = Val(hdmlTagAttributeTarget)
                                Case "style" : tg.kadai.ChiheiLineStyle = getStyle(hdmlTagAttributeTarget)
                            End Select
                        Case "compass"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.kadai.houiShow = getBoolean(hdmlTagAttributeTarget)
                                ' northshow is copied to both the mount and the time scale.
                                Case "northshow" : tg.kadai.kitaShow = getBoolean(hdmlTagAttributeTarget) : tg.kadai.JikokuMemori.kitaShow = getBoolean(hdmlTagAttributeTarget)
                                Case "size" : tg.kadai.fontSizeHoui = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.kadai.fontColorHoui = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.kadai.fontNameHoui = hdmlTagAttributeTarget
                            End Select
                        Case "legend"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "size" : tg.kadai.fontSizeLegend = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.kadai.fontColorLegend = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.kadai.fontNameLegend = hdmlTagAttributeTarget
                                Case "show" : tg.kadai.legendShow = getBoolean(hdmlTagAttributeTarget)
                                Case "backcolorisballcolor" : tg.kadai.legendBackColorIsTenkyuColor = getBoolean(hdmlTagAttributeTarget)
                            End Select
                        Case "latlong"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "size" : tg.kadai.fontSizeLatLong = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.kadai.fontColorLatLong = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.kadai.fontNameLatLong = hdmlTagAttributeTarget
                                Case "show" : tg.kadai.latLongShow = getBoolean(hdmlTagAttributeTarget)
                            End Select
                        Case "location"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "size" : tg.kadai.fontSizeLocation = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.kadai.fontColorLocation = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.kadai.fontNameLocation = hdmlTagAttributeTarget
                                Case "show" : tg.kadai.locationShow = getBoolean(hdmlTagAttributeTarget)
                            End Select
                        Case "yearmonth"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "size" : tg.kadai.fontSizeYearMonth = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.kadai.fontColorYearMonth = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.kadai.fontNameYearMonth = hdmlTagAttributeTarget
                                Case "show" : tg.kadai.yearShow = getBoolean(hdmlTagAttributeTarget)
                            End Select
                        Case "maker"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "size" : tg.kadai.fontSizeMaker = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.kadai.fontColorMaker = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.kadai.fontNameMaker = hdmlTagAttributeTarget
                                Case "show" : tg.kadai.makerShow = getBoolean(hdmlTagAttributeTarget)
                                Case "usershow" : tg.kadai.userShow = getBoolean(hdmlTagAttributeTarget)
                                ' The target text is stored as the caption, the same field
                                ' getParam writes in quotes.
                                Case "user" : tg.kadai.userText = hdmlTagAttributeTarget
                            End Select
                        ' getParam writes no myname tag. These settings only change when a file
                        ' contains one.
                        Case "myname"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "size" : tg.kadai.fontSizeMyName = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.kadai.fontColorMyName = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.kadai.fontNameMyName = hdmlTagAttributeTarget
                                Case "show" : tg.kadai.myNameShow = getBoolean(hdmlTagAttributeTarget)
                            End Select
                        Case "other"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "size" : tg.kadai.fontSizeOther = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.kadai.fontColorOther = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.kadai.fontNameOther = hdmlTagAttributeTarget
                            End Select
                    End Select
                Case "names"
                    Select Case hdmlTagAttribute.ToLower
                        Case "stars"
                            Select Case hdmlTagAttributeValue.ToLower
                                ' The star-name flag and font settings go to tenkyu.names, the
                                ' same fields the names/stars tag is written from.
                                Case "show" : tg.tenkyu.names.koseShow = getBoolean(hdmlTagAttributeTarget)
                                Case "size" : tg.tenkyu.names.koseFontSize = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.names.koseFontColor = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.tenkyu.names.koseFontName = hdmlTagAttributeTarget
                            End Select
                        Case "hrnum"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.koses.numShow = getBoolean(hdmlTagAttributeTarget)
                                Case "size" : tg.tenkyu.koses.numFontSize = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.koses.numFontColor = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.tenkyu.koses.numFontName = hdmlTagAttributeTarget
                            End Select
                        Case "sun"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "size" : tg.tenkyu.sun.fontSize = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.sun.fontColor = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.tenkyu.sun.fontName = hdmlTagAttributeTarget
                            End Select
                        Case "moon"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "size" : tg.tenkyu.moon.fontSize = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.moon.fontColor = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.tenkyu.moon.fontName = hdmlTagAttributeTarget
                            End Select
                        Case "messiers"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "namesize" : tg.tenkyu.messiers.nameFontSize = Val(hdmlTagAttributeTarget)
                                Case "namecolor" : tg.tenkyu.messiers.nameFontColor = getColor(hdmlTagAttributeTarget)
                                Case "namefont" : tg.tenkyu.messiers.nameFontName = hdmlTagAttributeTarget
                                Case "numsize" : tg.tenkyu.messiers.numFontSize = Val(hdmlTagAttributeTarget)
                                Case "numcolor" : tg.tenkyu.messiers.numFontColor = getColor(hdmlTagAttributeTarget)
                                Case "numfont" : tg.tenkyu.messiers.numFontName = hdmlTagAttributeTarget
                                Case "messierscolorshow" : tg.tenkyu.messiers.nameMessierColorShow = getBoolean(hdmlTagAttributeTarget)
                            End Select

                        Case "planets"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "size"
                                    tg.tenkyu.mercury.nameFontSize = Val(hdmlTagAttributeTarget)
                                    tg.tenkyu.venus.nameFontSize = Val(hdmlTagAttributeTarget)
                                    tg.tenkyu.mars.nameFontSize = Val(hdmlTagAttributeTarget)
                                    tg.tenkyu.jupiter.nameFontSize = Val(hdmlTagAttributeTarget)
                                    tg.tenkyu.saturn.nameFontSize = Val(hdmlTagAttributeTarget)
                                Case "color"
                                    ' getColor is called once per planet, so a bad color value
                                    ' shows five message boxes.
                                    tg.tenkyu.mercury.nameFontColor = getColor(hdmlTagAttributeTarget)
                                    tg.tenkyu.venus.nameFontColor = getColor(hdmlTagAttributeTarget)
                                    tg.tenkyu.mars.nameFontColor = getColor(hdmlTagAttributeTarget)
                                    tg.tenkyu.jupiter.nameFontColor = getColor(hdmlTagAttributeTarget)
                                    tg.tenkyu.saturn.nameFontColor = getColor(hdmlTagAttributeTarget)
                                Case "font"
                                    tg.tenkyu.mercury.nameFontName = hdmlTagAttributeTarget
                                    tg.tenkyu.venus.nameFontName = hdmlTagAttributeTarget
                                    tg.tenkyu.mars.nameFontName = hdmlTagAttributeTarget
                                    tg.tenkyu.jupiter.nameFontName = hdmlTagAttributeTarget
                                    tg.tenkyu.saturn.nameFontName = hdmlTagAttributeTarget
                                Case "planetcolorshow"
                                    tg.tenkyu.mercury.nameWakuseColorShow = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.venus.nameWakuseColorShow = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.mars.nameWakuseColorShow = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.jupiter.nameWakuseColorShow = getBoolean(hdmlTagAttributeTarget)
                                    tg.tenkyu.saturn.nameWakuseColorShow = getBoolean(hdmlTagAttributeTarget)
                            End Select
                        Case "constellations"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.names.seizaShow = getBoolean(hdmlTagAttributeTarget)
                                Case "size" : tg.tenkyu.names.seizaFontSize = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.names.seizaFontColor = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.tenkyu.names.seizaFontName = hdmlTagAttributeTarget
                            End Select
                        Case "triangles"
                            Select Case hdmlTagAttributeValue.ToLower
                                Case "show" : tg.tenkyu.names.kisetsuShow = getBoolean(hdmlTagAttributeTarget)
                                Case "size" : tg.tenkyu.names.kisetsuFontSize = Val(hdmlTagAttributeTarget)
                                Case "color" : tg.tenkyu.names.kisetsuFontColor = getColor(hdmlTagAttributeTarget)
                                Case "font" : tg.tenkyu.names.kisetsuFontName = hdmlTagAttributeTarget
                            End Select
                    End Select
                Case "text"
                    Select Case hdmlTagAttribute.ToLower
                        Case "value"
                            ' "value" closes the current text entry. Attributes that arrive after
                            ' it go into the next slot, so a text's own attributes must come
                            ' before its value.
                            userText(iText).text = hdmlTagAttributeValue
                            iText += 1
                        ' rotate90 is read through getBoolean, so anything other than 1, true or
                        ' yes leaves it False.
                        Case "rotate90" : userText(iText).rotate90 = getBoolean(hdmlTagAttributeValue)
                        ' top and bottom each set the offset and the edge it is measured from. If
                        ' both appear, the later one wins. The same holds for left and right.
                        Case "top" : userText(iText).y = Val(hdmlTagAttributeValue) * mmToPx : userText(iText).bottom = False
                        Case "bottom" : userText(iText).y = Val(hdmlTagAttributeValue) * mmToPx : userText(iText).bottom = True
                        Case "left" : userText(iText).x = Val(hdmlTagAttributeValue) * mmToPx : userText(iText).right = False
                        Case "right" : userText(iText).x = Val(hdmlTagAttributeValue) * mmToPx : userText(iText).right = True
                        ' The font size is read with Val and no unit change.
                        Case "size" : userText(iText).fontSize = Val(hdmlTagAttributeValue)
                        Case "color" : userText(iText).color = getColor(hdmlTagAttributeValue)
                        Case "font" : userText(iText).fontName = hdmlTagAttributeValue
                        ' The page number is read with Val, so a missing or non-numeric value
                        ' gives page 0.
                        Case "page" : userText(iText).page = Val(hdmlTagAttributeValue)
                    End Select
                Case "line"
                    Select Case hdmlTagAttribute.ToLower
                        ' As with texts, "value" moves on to the next slot. Attributes after it
                        ' belong to the next line.
                        Case "value" : iLine += 1
                        ' Line end points are read from millimetres into x1 to y2 and converted
                        ' with mmToPx.
                        Case "x1" : userLine(iLine).x1 = Val(hdmlTagAttributeValue) * mmToPx
                        Case "y1" : userLine(iLine).y1 = Val(hdmlTagAttributeValue) * mmToPx
                        Case "x2" : userLine(iLine).x2 = Val(hdmlTagAttributeValue) * mmToPx
                        Case "y2" : userLine(iLine).y2 = Val(hdmlTagAttributeValue) * mmToPx
                        Case "color" : userLine(iLine).color = getColor(hdmlTagAttributeValue)
                        Case "width" : userLine(iLine).width = Val(hdmlTagAttributeValue)
                        Case "style" : userLine(iLine).style = getStyle(hdmlTagAttributeValue)
                        Case "page" : userLine(iLine).page = Val(hdmlTagAttributeValue)
                    End Select
                Case "image"
                    Select Case hdmlTagAttribute.ToLower
                        ' As with texts, "value" moves on to the next slot. Attributes after it
                        ' belong to the next image.
                        Case "value" : iImage += 1
                        ' num selects which image the slot shows. It is read with Val, like the
                        ' page and zoom below.
                        Case "num" : chuji(iImage).imageNum = Val(hdmlTagAttributeValue)
                        Case "page" : chuji(iImage).page = Val(hdmlTagAttributeValue)
                        Case "top" : chuji(iImage).y = Val(hdmlTagAttributeValue) * mmToPx : chuji(iImage).bottom = False
                        Case "bottom" : chuji(iImage).y = Val(hdmlTagAttributeValue) * mmToPx : chuji(iImage).bottom = True
                        Case "left" : chuji(iImage).x = Val(hdmlTagAttributeValue) * mmToPx : chuji(iImage).right = False
                        Case "right" : chuji(iImage).x = Val(hdmlTagAttributeValue) * mmToPx : chuji(iImage).right = True
                        ' zoom is read as a plain number, matching getParam, which writes it
                        ' unconverted.
                        Case "zoom" : chuji(iImage).zoom = Val(hdmlTagAttributeValue)
                    End Select
            End Select
        Next
        ' Each count is one less than its counter. Two text values leave iText at 3, which gives
        ' maxUserText = 2.
        Dim maxUserText, maxUserLine, maxUserImage As Integer
        maxUserText = iText - 1
        maxUserLine = iLine - 1
        maxUserImage = iImage - 1
        ' The parsed items are appended through addText, addLine and addImage. This method removes
        ' nothing from the chart's existing collections.
        For iText = 1 To maxUserText
            ' Each filled slot is handed to the collection in file order.
            tg.userTexts.addText(userText(iText))
        Next
        For iLine = 1 To maxUserLine
            ' Lines are appended in the order their value entries appeared.
            tg.userLines.addLine(userLine(iLine))
        Next

        For iImage = 1 To maxUserImage
            ' Images are appended the same way, from slot 1 up to the last one closed by a value
            ' entry.
            tg.userImages.addImage(chuji(iImage))
        Next


    End Sub

    'LineStyle型をint型に変換（ストリングをintに変換）
    Private Function getStyle(ByVal value As String) As Integer
        ' The value is matched exactly as given, so "Solid" or "DOT" fall to Case Else and become
        ' solid. Both the spelling dusharrow and dasharrow give dashArrow.
        Select Case value
            Case "solid" : Return LineStyle.solid
            Case "dot" : Return LineStyle.dot
            Case "dash" : Return LineStyle.dash
            Case "solidarrow" : Return LineStyle.solidArrow
            Case "dotarrow" : Return LineStyle.dotArrow
            Case "dusharrow", "dasharrow" : Return LineStyle.dashArrow
            ' "wave" returns a LineStyleWave member from a function that otherwise returns
            ' LineStyle members, and any field read with getStyle can receive it.
            Case "wave" : Return LineStyleWave.wave
            Case Else : Return LineStyle.solid
        End Select
    End Function
    'strinyをTrue/Falseに変換
    ''trueと判断される値：1 true yes　それ以外はFalse扱い
    Private Function getBoolean(ByVal value As String) As Boolean
        ' value must not be Nothing, because ToLower is called on it. Lowercasing lets the "True"
        ' and "False" that getParam writes match.
        Dim valueLo As String = value.ToLower
        ' Or evaluates every comparison, and the result here is the same as with OrElse.
        If valueLo = "1" Or valueLo = "true" Or valueLo = "yes" Then
            Return True
        ElseIf valueLo = "0" Or valueLo = "false" Or valueLo = "no" Then
            Return False
        End If
    End Function
    ''' <summary>
    ''' FromHtml accepts "#RRGGBB" and known color names. If it throws, a message box is shown and
    ''' the function returns the default Color, which is Color.Empty.
    ''' </summary>
    Private Function getColor(ByVal strRGB As String) As Color

        Try
            ' Assigning to the function name sets the result without leaving the function. If
            ' FromHtml throws, the assignment never happens.
            getColor = System.Drawing.ColorTranslator.FromHtml(strRGB)
        Catch ex As Exception
            ' Parsing goes on after the message, so each bad color in a file shows its own box,
            ' and that field gets the empty color.
            MsgBox("hbmlエラー:<color>の値が不正です")
        End Try

    End Function
End Class
