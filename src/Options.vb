''' <summary>
''' プログラムの設定：HDMLファイルの場所、サポートページとブックマークのURL。
''' </summary>
Public Class Options
    ''' <summary>
    ''' All three settings start as empty strings and are stored as given; hbmlPath reads and writes
    ''' strHdmlPath. No path or URL is checked here.
    ''' </summary>
    Private strHdmlPath As String = ""
    Private strUrlHome As String = ""
    Private strUrlBookmark As String = ""

    Public Property hbmlPath() As String
        Get
            Return strHdmlPath
        End Get
        Set(ByVal value As String)
            strHdmlPath = value
        End Set
    End Property

    Public Property urlHome() As String
        Get
            Return strUrlHome
        End Get
        Set(ByVal value As String)
            strUrlHome = value
        End Set
    End Property

    Public Property urlBookmark() As String
        Get
            Return strUrlBookmark
        End Get
        Set(ByVal value As String)
            strUrlBookmark = value
        End Set
    End Property
End Class
