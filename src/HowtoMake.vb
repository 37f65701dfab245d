''' <summary>
''' 組み立て方：展開図の切り抜き、折り、貼り合わせ、架台への取り付けと目盛の合わせ方を描く。
''' </summary>
Public Class HowtoMake
    Private myZahyo As TenkyuZahyo

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
    End Sub

    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
    End Sub
End Class
