Imports System.Drawing.Drawing2D

''' <summary>
''' 月。位置と満ち欠けを求めて、月の日ごとに描く。
''' </summary>
Public Class Moon
    Inherits ATaiyokeTentai
    Private myZahyo As TenkyuZahyo

    Public Property kageColor As Color = Color.Gray
    Public Property borderColor As Color = Color.Black
    Public Property borderShow As Boolean = True
    Public Property fillKage As Boolean = True
    Public Property fontSize As Integer = 4
    Public Property fontName As String = "ＭＳ ゴシック"
    Public Property fontColor As Color = Color.White

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
        color = Color.Yellow
        width = 8
        fill = True
        show = True
    End Sub

    Public Overloads Sub draw(ByVal g As Graphics, ByVal zoom As Double)
    End Sub
End Class
