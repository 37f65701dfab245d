''' <summary>
''' 恒星名・星座名・季節の星座（大三角など）の名前。
''' </summary>
Public Class Names
    Private myZahyo As TenkyuZahyo

    Public Property koseShow As Boolean
    Public Property koseFontSize As Integer = 5
    Public Property koseFontName As String = "ＭＳ ゴシック"
    Public Property koseFontColor As Color = Color.White
    Public Property seizaShow As Boolean = True
    Public Property seizaFontSize As Integer = 8
    Public Property seizaFontName As String = "ＭＳ ゴシック"
    Public Property seizaFontColor As Color = Color.White
    Public Property kisetsuShow As Boolean
    Public Property kisetsuFontSize As Integer = 6
    Public Property kisetsuFontName As String = "ＭＳ ゴシック"
    Public Property kisetsuFontColor As Color = Color.Red

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
    End Sub

    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
    End Sub
End Class
