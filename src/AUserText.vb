' Holds one free text label for a chart: its text, colour, font, position, output page and
' placement flags, which UserTexts.draw reads when it paints the labels of a page.
Option Strict Off
Option Explicit On
Public Class AUserText
	''' <summary>
	''' draw paints the label only when this equals the page being drawn.
	''' </summary>
	Private intPage As Integer ' 印刷出力時のページ数
	Private strText As String
	''' <summary>
	''' Both x and y read and write this point, so setting p1 replaces both coordinates at once.
	''' </summary>
	Private pntP1 As System.Drawing.PointF
	Private clrColor As System.Drawing.Color
	''' <summary>
	''' Multiplied by the zoom factor when the font is built in draw.
	''' </summary>
	Private intFontSize As Integer 'フォントサイズ
	Private strFontName As String 'フォント名
	''' <summary>
	''' In UserTexts.draw, right measures x back from the chart's right edge with the text ending
	''' there, and bottom measures y up from the bottom edge.
	''' </summary>
	Private bolRight, bolBottom As Boolean
	''' <summary>
	''' When True, draw turns the text 90 degrees counterclockwise about the point and ignores right
	''' and bottom.
	''' </summary>
	Private bolRotate90 As Boolean
	
	'注意すべき点は、X、Yの中で、X座標がGDIの座標上で正確に算出出来ている点
	Public Property rotate90() As Boolean
		Get
			rotate90 = bolRotate90
		End Get
		Set(ByVal Value As Boolean)
			bolRotate90 = Value
		End Set
	End Property
	
	Public Property right() As Boolean
		Get
			right = bolRight
		End Get
		Set(ByVal Value As Boolean)
			bolRight = Value
		End Set
	End Property
	
	Public Property bottom() As Boolean
		Get
			bottom = bolBottom
		End Get
		Set(ByVal Value As Boolean)
			bolBottom = Value
		End Set
	End Property
	
    Public Property page() As Integer
        Get
            page = intPage
        End Get
        Set(ByVal Value As Integer)
            intPage = Value
        End Set
    End Property
	
    Public Property x() As Single         ' 座標-1
        Get
            x = pntP1.X
        End Get
        Set(ByVal Value As Single)
            pntP1.X = Value
        End Set
    End Property
	
    Public Property y() As Single     '座標-1
        Get
            y = pntP1.Y
        End Get
        Set(ByVal Value As Single)
            pntP1.Y = Value
        End Set
    End Property
	
	Public Property p1() As System.Drawing.PointF
		Get
			p1 = pntP1
		End Get
		Set(ByVal Value As System.Drawing.PointF)
			pntP1 = Value
		End Set
	End Property
	
	Public Property text() As System.String
		Get
			text = strText
		End Get
		Set(ByVal Value As System.String)
			strText = Value
		End Set
	End Property
	
	Public Property color() As System.Drawing.Color
		Get
			color = clrColor
		End Get
		Set(ByVal Value As System.Drawing.Color)
			clrColor = Value
		End Set
	End Property
	
	Public Property fontSize() As Integer
		Get
			fontSize = intFontSize
		End Get
		Set(ByVal Value As Integer)
			intFontSize = Value
		End Set
	End Property
	
	Public Property fontName() As String
		Get
			fontName = strFontName
		End Get
		Set(ByVal Value As String)
			strFontName = Value
		End Set
	End Property
End Class
