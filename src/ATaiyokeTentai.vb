''' <summary>
''' 太陽系の天体（太陽・月・惑星）。位置は級数の項 stcSsiSsk の和で求める。
''' </summary>
Public Class ATaiyokeTentai
    Inherits ATentai

    ''' <summary>
    ''' 級数の一項：a·cos(b·T + c)（t = 1 のときはさらにT倍）。Tはユリウス世紀。
    ''' </summary>
    Structure stcSsiSsk
        Dim n As Integer
        Dim a As Double
        Dim t As Integer
        Dim b As Double
        Dim c As Double
    End Structure
End Class
