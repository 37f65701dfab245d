''' <summary>
''' 惑星（水星・金星・火星・木星・土星）。月ごとの位置を、tukiShow(1～12)の月の１日と
''' tukiShow(13)の12月31日に描く。
''' </summary>
Public Class Wakuse
    Inherits ATaiyokeTentai
    Private myZahyo As TenkyuZahyo
    Private strName As String
    Private bolTukiShow(13) As Boolean

    Public Property markColor As Color = Color.Black
    Public Property markShow As Boolean = True
    Public Property shineShow As Boolean
    Public Property nameFontSize As Integer = 4
    Public Property nameFontName As String = "ＭＳ ゴシック"
    Public Property nameFontColor As Color = Color.White
    Public Property nameWakuseColorShow As Boolean

    ''' <summary>
    ''' name は MERCURY VENUS MARS JUPITER SATURN のいずれか。
    ''' </summary>
    Public Sub New(ByVal zahyo As TenkyuZahyo, ByVal name As String)
        myZahyo = zahyo
        strName = name
        width = 6
        fill = True
        show = True
        color = Color.White
    End Sub

    Public ReadOnly Property name() As String
        Get
            Return strName
        End Get
    End Property

    '月ごとの表示（1～12は各月の１日、13は12月31日）
    Public Property tukiShow(ByVal tuki As Integer) As Boolean
        Get
            Return bolTukiShow(tuki)
        End Get
        Set(ByVal value As Boolean)
            bolTukiShow(tuki) = value
        End Set
    End Property

    Public Overloads Sub draw(ByVal g As Graphics, ByVal zoom As Double)
    End Sub
End Class
