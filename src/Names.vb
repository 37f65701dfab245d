''' <summary>
''' 恒星名・星座名・季節の星座（大三角など）の名前。恒星名は NAME（赤経[時],赤緯[度],名前）、
''' 星座名と季節の星座の名前は NAMES（種類 1 星座・3 季節の星座,赤経[時],赤緯[度],名前）から
''' 読む。どちらも１行目は見出し。星座名と季節の星座の名前はその位置を中心に、恒星名は星の右に
''' 書く。文字の大きさはポイントで、拡大率をかける。
''' </summary>
Public Class Names
    Private myZahyo As TenkyuZahyo
    Private myKoseNames As List(Of stcName)
    Private mySeizaNames As List(Of stcName)
    ''' <summary>
    ''' The three lists are filled once in the constructor. Changing the resources later has no
    ''' effect on an existing instance.
    ''' </summary>
    Private myKisetsuNames As List(Of stcName)

    ''' <summary>
    ''' p holds right ascension in hours and declination in degrees, read through newName.
    ''' </summary>
    Private Structure stcName
        Dim p As TenmonLib.stcSekkeiSekiiZahyo
        Dim name As String
    End Structure

    ''' <summary>
    ''' By default only constellation names are shown; star names and seasonal names start hidden.
    ''' </summary>
    Private bolKoseShow As Boolean
    Private intKoseFontSize As Integer = 5
    Private strKoseFontName As String = "ＭＳ ゴシック"
    Private clrKoseFontColor As Color = Color.White
    Private bolSeizaShow As Boolean = True
    Private intSeizaFontSize As Integer = 8
    Private strSeizaFontName As String = "ＭＳ ゴシック"
    Private clrSeizaFontColor As Color = Color.White
    Private bolKisetsuShow As Boolean
    Private intKisetsuFontSize As Integer = 6
    Private strKisetsuFontName As String = "ＭＳ ゴシック"
    Private clrKisetsuFontColor As Color = Color.Red

    Public Property koseShow() As Boolean
        Get
            Return bolKoseShow
        End Get
        Set(ByVal value As Boolean)
            bolKoseShow = value
        End Set
    End Property

    Public Property koseFontSize() As Integer
        Get
            Return intKoseFontSize
        End Get
        Set(ByVal value As Integer)
            intKoseFontSize = value
        End Set
    End Property

    Public Property koseFontName() As String
        Get
            Return strKoseFontName
        End Get
        Set(ByVal value As String)
            strKoseFontName = value
        End Set
    End Property

    Public Property koseFontColor() As Color
        Get
            Return clrKoseFontColor
        End Get
        Set(ByVal value As Color)
            clrKoseFontColor = value
        End Set
    End Property

    Public Property seizaShow() As Boolean
        Get
            Return bolSeizaShow
        End Get
        Set(ByVal value As Boolean)
            bolSeizaShow = value
        End Set
    End Property

    Public Property seizaFontSize() As Integer
        Get
            Return intSeizaFontSize
        End Get
        Set(ByVal value As Integer)
            intSeizaFontSize = value
        End Set
    End Property

    Public Property seizaFontName() As String
        Get
            Return strSeizaFontName
        End Get
        Set(ByVal value As String)
            strSeizaFontName = value
        End Set
    End Property

    Public Property seizaFontColor() As Color
        Get
            Return clrSeizaFontColor
        End Get
        Set(ByVal value As Color)
            clrSeizaFontColor = value
        End Set
    End Property

    Public Property kisetsuShow() As Boolean
        Get
            Return bolKisetsuShow
        End Get
        Set(ByVal value As Boolean)
            bolKisetsuShow = value
        End Set
    End Property

    Public Property kisetsuFontSize() As Integer
        Get
            Return intKisetsuFontSize
        End Get
        Set(ByVal value As Integer)
            intKisetsuFontSize = value
        End Set
    End Property

    Public Property kisetsuFontName() As String
        Get
            Return strKisetsuFontName
        End Get
        Set(ByVal value As String)
            strKisetsuFontName = value
        End Set
    End Property

    Public Property kisetsuFontColor() As Color
        Get
            Return clrKisetsuFontColor
        End Get
        Set(ByVal value As Color)
            clrKisetsuFontColor = value
        End Set
    End Property

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
        myKoseNames = New List(Of stcName)
        mySeizaNames = New List(Of stcName)
        myKisetsuNames = New List(Of stcName)
        For Each f As String() In readLines(My.Resources.NAME)
            ' Rows with fewer than three fields are skipped. Extra fields are ignored.
            If f.Length >= 3 Then myKoseNames.Add(newName(f(0), f(1), f(2)))
        Next
        For Each f As String() In readLines(My.Resources.NAMES)
            If f.Length >= 4 Then
                ' Only type 1 (constellation) and type 3 (seasonal) rows are kept. Any other type
                ' is dropped.
                If f(0) = "1" Then
                    mySeizaNames.Add(newName(f(1), f(2), f(3)))
                ElseIf f(0) = "3" Then
                    myKisetsuNames.Add(newName(f(1), f(2), f(3)))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The name groups are drawn in a fixed order: constellations, then seasonal names, then star
    ''' names. A later group is painted over an earlier one where they overlap.
    ''' </summary>
    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        If seizaShow Then
            drawNames(mySeizaNames, seizaFontName, seizaFontSize, seizaFontColor, False, g, zoom)
        End If
        If kisetsuShow Then
            drawNames(myKisetsuNames, kisetsuFontName, kisetsuFontSize, kisetsuFontColor, False, g, zoom)
        End If
        If koseShow Then
            drawNames(myKoseNames, koseFontName, koseFontSize, koseFontColor, True, g, zoom)
        End If
    End Sub

    ''' <summary>
    ''' 名前を並べて書く。migi が True なら点の右（恒星名）、False なら点を中心に書く。
    ''' </summary>
    Private Sub drawNames(ByVal list As List(Of stcName), ByVal fontName As String, ByVal fontSize As Integer, _
                          ByVal fontColor As Color, ByVal migi As Boolean, ByVal g As Graphics, ByVal zoom As Double)
        ' A zero or negative point size, after zoom, skips the whole group.
        If fontSize * zoom <= 0 Then Exit Sub
        ' The font size is in points scaled by zoom. A font name that is not installed is left to
        ' Font to resolve.
        Dim f As New Font(fontName, CSng(fontSize * zoom))
        Dim br As New SolidBrush(fontColor)
        Dim fmt As New StringFormat
        Dim z As Zahyo.stcTenkyugiZahyo
        Dim x As Single
        ' Each name is centred vertically on its point. Near alignment starts star names at x;
        ' Center alignment centres the other names on x.
        fmt.LineAlignment = StringAlignment.Center
        If migi Then
            fmt.Alignment = StringAlignment.Near
        Else
            fmt.Alignment = StringAlignment.Center
        End If
        For Each n As stcName In list
            z = myZahyo.toTenkyugi(n.p)
            x = CSng(z.pX * zoom)
            '恒星名は星の円にかからないよう少し右へ
            If migi Then x += CSng(2 * zoom)
            g.DrawString(n.name, f, br, x, CSng(z.pY * zoom), fmt)
        Next
        f.Dispose()
        br.Dispose()
        fmt.Dispose()
    End Sub

    '見出しの１行目を除き、空でない行をカンマで分ける
    Private Function readLines(ByVal text As String) As List(Of String())
        Dim list As New List(Of String())
        ' Splitting on both CR and LF with RemoveEmptyEntries drops blank lines and the empty
        ' pieces between CR and LF. The loop from index 1 then skips the first non-empty line as
        ' the header. Empty text gives no rows.
        Dim lines() As String = text.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = 1 To lines.GetUpperBound(0)
            list.Add(lines(i).Split(","c))
        Next
        Return list
    End Function

    ''' <summary>
    ''' Val reads the leading number of each field and returns 0 when there is none, so a bad field
    ''' places the name at 0 h or 0°.
    ''' </summary>
    Private Function newName(ByVal ji As String, ByVal do_ As String, ByVal name As String) As stcName
        Dim n As stcName
        n.p.setValue(Val(ji), Val(do_))
        n.name = name
        Return n
    End Function
End Class
