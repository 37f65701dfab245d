' Holds one sky object for drawing: screen position, size, line and fill settings, colour,
' magnitude and spectrum text, plus right ascension and declination as Kaku objects, an
' observation time and an observer longitude and latitude. The coordinate properties feed
' TenmonLib: sekkeiSekii packs the two Kaku values into a structure, and chihei converts them to
' horizontal coordinates for the stored time and place through the t instance. Nothing is cached
' between reads, so set gdayJst, idokeido, sekkei and sekii before reading chihei.
Option Strict Off
Option Explicit On
Imports System.Drawing


Public Class ATentai
	
	''' <summary>
	''' Within this class only chihei uses this calculator; TenmonLib has no fields, so one instance
	''' serves any number of reads.
	''' </summary>
	Public t As New TenmonLib
	Private intX, intY As Integer 'X座標,Y座標
	Private intTokyu As Integer ' 等級
	Private strSpectrum As String ' 星座種類
	Private sngWidth As Single ' 大きさ
	Private intLineWidth As Integer ' 線の太さ
	Private intLineStyle As Integer '線の種類
	Private bolShow, bolFill As Boolean
	'位置は、是非とも恒星の名前が分かる様にする。
	Private mySekii As New Kaku
	Private mySekkei As New Kaku
	Private clrColor As Color
	Private datGdayJst As Date
	Private myChihei As TenmonLib.stcChiheiZahyo
	Private myIdoKeido As TenmonLib.stcIdoKeidoZahyo
	Private mySekkeiSekii As TenmonLib.stcSekkeiSekiiZahyo
	
	Sub New()
		'                                ■■■■■■■■■■■■■■
		'Name:ATentai.New
		'
		'Param:
		'   無し
		'
		'Return:
		'   無し
		'
		'Description:
		'   初期化処理
		'                                ■■■■■■■■■■■■■■
		intX = 0
		intY = 0
		sngWidth = 10
		clrColor = System.Drawing.Color.Black
		' Now is the local clock time; TenmonLib treats dates as 9 hours ahead of the time its
		' formulas use. bolShow and bolFill keep their default False.
		datGdayJst = Now
		myIdoKeido.setValue(135, 35) '経度、緯度
	End Sub
	
	Public Property show() As Boolean
		Get
			show = bolShow
		End Get
		Set(ByVal Value As Boolean)
			bolShow = Value
		End Set
	End Property
	
	Public Property lineWidth() As Integer
		Get
			lineWidth = intLineWidth
		End Get
		Set(ByVal Value As Integer)
			intLineWidth = Value
		End Set
	End Property
	
	Public Property lineStyle() As Integer
		Get
			lineStyle = intLineStyle
		End Get
		Set(ByVal Value As Integer)
			intLineStyle = Value
		End Set
	End Property
	
	Public Property width() As Integer
		Get
			width = sngWidth
		End Get
		Set(ByVal Value As Integer)
			sngWidth = Value
		End Set
	End Property
	
	Public Property fill() As Boolean
		Get
			fill = bolFill
		End Get
		Set(ByVal Value As Boolean)
			bolFill = Value
		End Set
	End Property
	
	Public Property X() As Integer
		Get
			X = intX
		End Get
		Set(ByVal Value As Integer)
			intX = Value
		End Set
	End Property
	
	Public Property Y() As Integer
		Get
			Y = intY
		End Get
		Set(ByVal Value As Integer)
			intY = Value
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
	
	Public Property gdayJst() As Date
		Get
			gdayJst = datGdayJst
		End Get
		Set(ByVal Value As Date)
			datGdayJst = Value
		End Set
	End Property
	
    Public Overridable Property sekii() As Kaku
        Get   ' 赤緯
            sekii = mySekii
        End Get
        Set(ByVal Value As Kaku)
            mySekii = Value
        End Set
    End Property
	
    Public Overridable Property sekkei() As Kaku   ' 赤経
        Get
			sekkei = mySekkei
		End Get
		Set(ByVal Value As Kaku)
			mySekkei = Value
		End Set
	End Property
	
	Public Property tokyu() As Integer
		Get
			tokyu = intTokyu
		End Get
		Set(ByVal Value As Integer)
			intTokyu = Value
		End Set
	End Property
	
	Public Property spectrum() As String
		Get
			spectrum = strSpectrum
		End Get
		Set(ByVal Value As String)
			strSpectrum = Value
		End Set
	End Property
	
	''' <summary>
	''' Built afresh on each read from sekkei's ji and sekii's deg, so it follows any later change
	''' to those Kaku objects; the stored structure is only scratch space.
	''' </summary>
	Public ReadOnly Property sekkeiSekii() As TenmonLib.stcSekkeiSekiiZahyo
		Get
			mySekkeiSekii.sekiiDo = mySekii.deg
			mySekkeiSekii.sekkeiJi = mySekkei.ji
			sekkeiSekii = mySekkeiSekii
		End Get
	End Property
	
    ''' <summary>
    ''' A structure is returned by value, so changing a member of the result does not reach this
    ''' object; change a local copy, for example with setValue, and assign the whole structure back.
    ''' </summary>
    Public Property idokeido() As TenmonLib.stcIdoKeidoZahyo
        Get
            idokeido = myIdoKeido
        End Get
        Set(ByVal Value As TenmonLib.stcIdoKeidoZahyo)
            myIdoKeido = Value
        End Set
    End Property
	
	Public ReadOnly Property chihei() As TenmonLib.stcChiheiZahyo
		Get
			' Passes the stored time, longitude, latitude, right ascension in hours and
			' declination in degrees to getChihei, then copies back hoiJi (hours, -12 to 12) and
			' kodoDo (degrees).
			myChihei.hoiJi = t.getChihei(datGdayJst, myIdoKeido.tokeiDo, myIdoKeido.hokuiDo, sekkei.ji, sekii.deg).hoiJi
			myChihei.kodoDo = t.getChihei(datGdayJst, myIdoKeido.tokeiDo, myIdoKeido.hokuiDo, sekkei.ji, sekii.deg).kodoDo
			chihei = myChihei
		End Get
	End Property
End Class
