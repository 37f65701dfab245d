'線の種類
Public Enum LineStyle
    ''' <summary>
    ''' Values 3 to 5 are values 0 to 2 with an arrow added.
    ''' </summary>
    solid = 0
    dot = 1
    dash = 2
    solidArrow = 3
    dotArrow = 4
    dashArrow = 5
End Enum

'線の種類（波線あり）
Public Enum LineStyleWave
    solid = 0
    dot = 1
    dash = 2
    wave = 3
End Enum
