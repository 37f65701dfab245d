''' <summary>
''' 恒星一つ。等級は小数（5.71など）、realcolorはB-Vから求めた色。
''' </summary>
Public Class AKose
    Inherits ATentai
    Private sngTokyu As Single
    Private clrRealColor As Color

    ''' <summary>
    ''' Shadows hides the inherited tokyu only through AKose-typed references; code holding the star
    ''' as ATentai reaches the base member, not this Single.
    ''' </summary>
    Public Shadows Property tokyu() As Single
        Get
            Return sngTokyu
        End Get
        Set(ByVal value As Single)
            sngTokyu = value
        End Set
    End Property

    Public Property realcolor() As Color
        Get
            Return clrRealColor
        End Get
        Set(ByVal value As Color)
            clrRealColor = value
        End Set
    End Property
End Class
