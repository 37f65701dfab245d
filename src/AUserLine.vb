''' <summary>
''' Holds one drawn line as a page number, a start and an end point, a colour, a width and a style
''' number. The x1, y1, x2 and y2 properties read and write the coordinates of the two stored
''' points. The p1 and p2 properties replace a whole point at once. Clone gives an independent copy
''' for callers that need to keep or change a line separately.
''' </summary>
Public Class AUserLine
    '線の属性を保持するクラス

    Private intPage As Integer
    ''' <summary>
    ''' The X and Y setters change these fields in place, because a structure held in a field can be
    ''' altered member by member.
    ''' </summary>
    Private pntP1 As New PointF
    Private pntP2 As New PointF
    Private clrColor As Color
    Private intWidth As Integer
    Private intStyle As Integer

    ''' <summary>ページ番号</summary>
    Public Property page As Integer
        Get
            Return intPage
        End Get
        Set(value As Integer)
            intPage = value
        End Set
    End Property
    ''' <summary>始点Ｘ座標</summary>
    Public Property x1 As Single
        Get
            Return pntP1.X
        End Get
        Set(value As Single)
            pntP1.X = value
        End Set
    End Property
    ''' <summary>始点Ｙ座標</summary>
    Public Property y1 As Single
        Get
            Return pntP1.Y
        End Get
        Set(value As Single)
            pntP1.Y = value
        End Set
    End Property
    ''' <summary>終点Ｘ座標</summary>
    Public Property x2 As Single
        Get
            Return pntP2.X
        End Get
        Set(value As Single)
            pntP2.X = value
        End Set
    End Property
    ''' <summary>終点Ｙ座標</summary>
    Public Property y2 As Single
        Get
            Return pntP2.Y
        End Get
        Set(value As Single)
            pntP2.Y = value
        End Set
    End Property
    ''' <summary>始点座標を取得</summary>
    Public Property p1 As PointF
        Get
            ' PointF is a structure, so this returns a copy; setting X on the returned value
            ' leaves this line unchanged, and the x1 setter or the p1 setter must be used instead.
            Return pntP1
        End Get
        Set(value As PointF)
            pntP1 = value
        End Set
    End Property
    ''' <summary>終点座標を取得</summary>
    Public Property p2 As PointF
        Get
            Return pntP2
        End Get
        Set(value As PointF)
            pntP2 = value
        End Set
    End Property
    ''' <summary>線の色</summary>
    Public Property color As Color
        Get
            Return clrColor
        End Get
        Set(value As Color)
            clrColor = value
        End Set
    End Property
    ''' <summary>線の太さ</summary>
    Public Property width As Integer
        Get
            Return intWidth
        End Get
        Set(value As Integer)
            intWidth = value
        End Set
    End Property
    ''' <summary>線の種類</summary>
    Public Property style As Integer
        Get
            Return intStyle
        End Get
        Set(value As Integer)
            intStyle = value
        End Set
    End Property

    ''' <summary>
    ''' MemberwiseClone copies every field, and all of them are value types (Integer, PointF,
    ''' Color), so the clone shares no state with the original and editing one never alters the
    ''' other.
    ''' </summary>
    Public Function Clone() As AUserLine
        '自身を複製する
        Clone = CType(Me.MemberwiseClone, AUserLine)
    End Function
End Class
