''' <summary>
''' 恒星・メシエ天体などの天体群の共通部分。表示の有無、色、大きさ、番号と名前の書体、
''' スペクトル型ごとの色（Item("O")～Item("M")、Item("Z")は不明な型）を持つ。
''' </summary>
Public Class Tentais
    Public zahyo As TenkyuZahyo
    Public t As TenmonLib
    Public gDayJST As Date
    Public idoKeido As TenmonLib.stcIdoKeidoZahyo

    ''' <summary>
    ''' All of these switches start False until set.
    ''' </summary>
    Private bolShow, bolFill, bolSpectrumShow, bolWidthAsMagShow As Boolean
    Private bolKogaiShow, bolChukoHakumeShow, bolNumShow, bolNameShow As Boolean
    ''' <summary>
    ''' The base colour. It also stands in for every spectral type that has no entry of its own in
    ''' Item.
    ''' </summary>
    Private clrColor As Color
    Private sngWidth As Single
    Private intLineWidth As Integer
    Private sngMinTokyu As Single
    Private intStarsNum As Integer
    ''' <summary>
    ''' Starts as an empty string rather than Nothing.
    ''' </summary>
    Private strCatalogName As String = ""
    Private intKogaiLevel As Integer
    ''' <summary>
    ''' Both sizes start at 0 until set.
    ''' </summary>
    Private intNumFontSize, intNameFontSize As Integer
    ''' <summary>
    ''' Number labels and name labels each have their own font, size and colour, with the same
    ''' defaults.
    ''' </summary>
    Private strNumFontName As String = "ＭＳ ゴシック"
    Private strNameFontName As String = "ＭＳ ゴシック"
    Private clrNumFontColor As Color = Color.White
    Private clrNameFontColor As Color = Color.White
    ''' <summary>
    ''' Starts empty. Entries appear only through the Item setter and are never removed.
    ''' </summary>
    Private spectrumColor As New Dictionary(Of String, Color)

    Public Property show() As Boolean
        Get
            Return bolShow
        End Get
        Set(ByVal value As Boolean)
            bolShow = value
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

    '大きさ（直径）[pixel]
    Public Property width() As Single
        Get
            Return sngWidth
        End Get
        Set(ByVal value As Single)
            sngWidth = value
        End Set
    End Property

    Public Property lineWidth() As Integer
        Get
            Return intLineWidth
        End Get
        Set(ByVal value As Integer)
            intLineWidth = value
        End Set
    End Property

    Public Property fill() As Boolean
        Get
            Return bolFill
        End Get
        Set(ByVal value As Boolean)
            bolFill = value
        End Set
    End Property

    '表示する最も暗い等級
    Public Property minTokyu() As Single
        Get
            Return sngMinTokyu
        End Get
        Set(ByVal value As Single)
            sngMinTokyu = value
        End Set
    End Property

    Public Property starsNum() As Integer
        Get
            Return intStarsNum
        End Get
        Set(ByVal value As Integer)
            intStarsNum = value
        End Set
    End Property

    Public Property catalogName() As String
        Get
            Return strCatalogName
        End Get
        Set(ByVal value As String)
            strCatalogName = value
        End Set
    End Property

    Public Property spectrumShow() As Boolean
        Get
            Return bolSpectrumShow
        End Get
        Set(ByVal value As Boolean)
            bolSpectrumShow = value
        End Set
    End Property

    Public Property widthAsMagShow() As Boolean
        Get
            Return bolWidthAsMagShow
        End Get
        Set(ByVal value As Boolean)
            bolWidthAsMagShow = value
        End Set
    End Property

    Public Property kogaiLevel() As Integer
        Get
            Return intKogaiLevel
        End Get
        Set(ByVal value As Integer)
            intKogaiLevel = value
        End Set
    End Property

    Public Property kogaiShow() As Boolean
        Get
            Return bolKogaiShow
        End Get
        Set(ByVal value As Boolean)
            bolKogaiShow = value
        End Set
    End Property

    Public Property chukoHakumeShow() As Boolean
        Get
            Return bolChukoHakumeShow
        End Get
        Set(ByVal value As Boolean)
            bolChukoHakumeShow = value
        End Set
    End Property

    Public Property numShow() As Boolean
        Get
            Return bolNumShow
        End Get
        Set(ByVal value As Boolean)
            bolNumShow = value
        End Set
    End Property

    Public Property nameShow() As Boolean
        Get
            Return bolNameShow
        End Get
        Set(ByVal value As Boolean)
            bolNameShow = value
        End Set
    End Property

    Public Property numFontSize() As Integer
        Get
            Return intNumFontSize
        End Get
        Set(ByVal value As Integer)
            intNumFontSize = value
        End Set
    End Property

    Public Property numFontName() As String
        Get
            Return strNumFontName
        End Get
        Set(ByVal value As String)
            strNumFontName = value
        End Set
    End Property

    Public Property numFontColor() As Color
        Get
            Return clrNumFontColor
        End Get
        Set(ByVal value As Color)
            clrNumFontColor = value
        End Set
    End Property

    Public Property nameFontSize() As Integer
        Get
            Return intNameFontSize
        End Get
        Set(ByVal value As Integer)
            intNameFontSize = value
        End Set
    End Property

    Public Property nameFontName() As String
        Get
            Return strNameFontName
        End Get
        Set(ByVal value As String)
            strNameFontName = value
        End Set
    End Property

    Public Property nameFontColor() As Color
        Get
            Return clrNameFontColor
        End Get
        Set(ByVal value As Color)
            clrNameFontColor = value
        End Set
    End Property

    ''' <summary>
    ''' スペクトル型（O B A F G K M Z）ごとの色。未設定の型は基本色。
    ''' </summary>
    Default Public Property Item(ByVal spectrum As String) As Color
        Get
            ' The dictionary uses the default string comparer, so keys are case-sensitive: "g" and
            ' "G" are separate entries. A Nothing key makes ContainsKey throw
            ' ArgumentNullException.
            If spectrumColor.ContainsKey(spectrum) Then Return spectrumColor(spectrum)
            ' The base colour is read at call time, so changing color later also changes every
            ' type that has not been set, including "Z".
            Return clrColor
        End Get
        Set(ByVal value As Color)
            ' Adds or overwrites the entry. Afterwards, changing the base colour no longer affects
            ' that type.
            spectrumColor(spectrum) = value
        End Set
    End Property
End Class
