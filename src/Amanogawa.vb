''' <summary>
''' 天の川。点描（realShow が False、密度 mitsudo）か、明るさの濃淡で描く。
''' </summary>
Public Class Amanogawa
    Private myZahyo As TenkyuZahyo

    Public Property show As Boolean = True
    Public Property realShow As Boolean
    Public Property Color As Color = Color.LightGray
    Public Property mitsudo As Integer = 5

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
    End Sub

    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
    End Sub
End Class
