''' <summary>
''' メシエ天体一つ。番号、名前、種類（SR PN DN OC GC SG EG IG LG BM）、等級。
''' </summary>
Public Class AMessier
    Inherits ATentai
    Private intMessierNum As Integer
    ''' <summary>
    ''' name and type start as empty strings, so reading them before they are set gives an empty
    ''' string rather than Nothing.
    ''' </summary>
    Private strName As String = ""
    Private strType As String = ""
    Private sngTokyu As Single

    Public Property messirNum() As Integer
        Get
            Return intMessierNum
        End Get
        Set(ByVal value As Integer)
            intMessierNum = value
        End Set
    End Property

    Public Property name() As String
        Get
            Return strName
        End Get
        Set(ByVal value As String)
            strName = value
        End Set
    End Property

    Public Property type() As String
        Get
            Return strType
        End Get
        Set(ByVal value As String)
            strType = value
        End Set
    End Property

    ''' <summary>
    ''' As in AKose, Shadows means this Single magnitude is reached only through an AMessier-typed
    ''' reference, not through ATentai.
    ''' </summary>
    Public Shadows Property tokyu() As Single
        Get
            Return sngTokyu
        End Get
        Set(ByVal value As Single)
            sngTokyu = value
        End Set
    End Property
End Class
