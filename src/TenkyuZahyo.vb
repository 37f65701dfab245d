Imports tenshogi.Zahyo

Namespace Zahyo
    ''' <summary>
    ''' 展開図上の点：pX, pY はシート上の座標[pixel]、pNum は列（0～7）、ptype は面の種類
    ''' （0 赤道帯の正方形、±1 正方形、±2 三角形、±3 極の正方形。負は北側）。
    ''' </summary>
    Public Structure stcTenkyugiZahyo
        Dim pX As Single
        Dim pY As Single
        Dim pNum As Integer
        Dim ptype As Integer
    End Structure
End Namespace

''' <summary>
''' 天球を小菱形立方八面体の展開図に写す座標系と、架台の目盛環の大きさ。
''' </summary>
Public Class TenkyuZahyo
    Private sngTenkyuR As Single
    Private intWidth, intHeight As Integer
    Private intX0, intY0 As Integer
    Private sngOffset As Single
    Private bolHayamiMode As Boolean
    Private bolTwoPages As Boolean
    Private sngMemoriR As Single
    Private sngMemorikanWidth As Single
    Private sngMemorikanYohaku As Single
    Private myTani As New Tani

    Public Sub New()
        tenkyuR = 60 * myTani.mmToPx
        width = CInt(tenkyuR * 8.5 / (1 + Math.Sqrt(2)) * 2)
        height = CInt(width / Math.Sqrt(2))
        x0 = 0
        y0 = CInt(height / 2)
        bolTwoPages = True
        sngMemoriR = tenkyuR
        sngMemorikanWidth = 10 * myTani.mmToPx
        sngMemorikanYohaku = 5 * myTani.mmToPx
    End Sub

    '天球の半径（中心から正方形の面まで）[pixel]
    Public Property tenkyuR() As Single
        Get
            Return sngTenkyuR
        End Get
        Set(ByVal value As Single)
            sngTenkyuR = value
        End Set
    End Property

    '面の一辺の長さ[pixel]
    Public ReadOnly Property planeL() As Single
        Get
            Return sngTenkyuR * 2 / (1 + Math.Sqrt(2))
        End Get
    End Property

    Public Property width() As Integer
        Get
            Return intWidth
        End Get
        Set(ByVal value As Integer)
            intWidth = value
        End Set
    End Property

    Public Property height() As Integer
        Get
            Return intHeight
        End Get
        Set(ByVal value As Integer)
            intHeight = value
        End Set
    End Property

    Public Property x0() As Integer
        Get
            Return intX0
        End Get
        Set(ByVal value As Integer)
            intX0 = value
        End Set
    End Property

    Public Property y0() As Integer
        Get
            Return intY0
        End Get
        Set(ByVal value As Integer)
            intY0 = value
        End Set
    End Property

    '赤経オフセット[分]
    Public Property offset() As Single
        Get
            Return sngOffset
        End Get
        Set(ByVal value As Single)
            sngOffset = value
        End Set
    End Property

    '星座早見モード（東西が逆）
    Public Property hayamiMode() As Boolean
        Get
            Return bolHayamiMode
        End Get
        Set(ByVal value As Boolean)
            bolHayamiMode = value
        End Set
    End Property

    '２ページに分けて印刷する
    Public Property twoPages() As Boolean
        Get
            Return bolTwoPages
        End Get
        Set(ByVal value As Boolean)
            bolTwoPages = value
        End Set
    End Property

    '架台の目盛の内円の半径[pixel]
    Public Property memoriR() As Single
        Get
            Return sngMemoriR
        End Get
        Set(ByVal value As Single)
            sngMemoriR = value
        End Set
    End Property

    '目盛環の幅[pixel]
    Public Property memorikanWidth() As Single
        Get
            Return sngMemorikanWidth
        End Get
        Set(ByVal value As Single)
            sngMemorikanWidth = value
        End Set
    End Property

    '目盛環の余白[pixel]
    Public Property memorikanYohaku() As Single
        Get
            Return sngMemorikanYohaku
        End Get
        Set(ByVal value As Single)
            sngMemorikanYohaku = value
        End Set
    End Property

    ''' <summary>
    ''' 赤経赤緯を展開図上の点にする。
    ''' </summary>
    Public Function toTenkyugi(ByVal p As TenmonLib.stcSekkeiSekiiZahyo) As stcTenkyugiZahyo
        Dim z As stcTenkyugiZahyo
        Dim ra As Double = ((p.sekkeiJi + sngOffset / 60.0) Mod 24.0 + 24.0) Mod 24.0
        If bolHayamiMode Then ra = 24.0 - ra
        z.pX = CSng(x0 + ra / 24.0 * planeL * 8)
        z.pY = CSng(y0 - p.sekiiDo / 45.0 * planeL)
        z.pNum = Math.Min(7, CInt(Math.Floor(ra / 3.0)))
        z.ptype = 0
        Return z
    End Function

    ''' <summary>
    ''' 赤経赤緯を架台の目盛盤（北極が中心の極座標）の点にする。赤緯-90°は半径
    ''' memoriR + memorikanWidth、角度は赤経（時）×15°。
    ''' </summary>
    Public Function toMemori(ByVal p As TenmonLib.stcSekkeiSekiiZahyo) As PointF
        Dim r As Double = (sngMemoriR + sngMemorikanWidth) * (90.0 - p.sekiiDo) / 180.0
        Dim a As Double = p.sekkeiJi * 15.0 * Math.PI / 180.0
        Return New PointF(CSng(r * Math.Cos(a)), CSng(r * Math.Sin(a)))
    End Function
End Class
