' Keeps the labels placed on a chart and paints those of one page onto a Graphics surface. Labels
' arrive through addText and leave through undo or clearAll. draw reads each stored AUserText,
' expands its $...$ tags from year, month and Location, and places it relative to the chart
' geometry of the TenkyuZahyo given to the constructor. Set year, month and Location before
' drawing, because tag expansion reads them at draw time.
Option Strict Off
Option Explicit On
Imports System.Drawing.Drawing2D

''' <summary>
''' Labels sit in slots 1 to 100, and slot 0 is never used. textsNum is both the count and the last
''' used index, so a 101st addText raises IndexOutOfRangeException and leaves the count at 100.
''' </summary>
Public Class UserTexts
	Private myUserText(100) As AUserText
	Private intTextsNum As Integer
	Private intX0, intY0 As Integer
	Private intYear, intMonth As Integer
	Private stcLocation As Locations.stcLocations
	Private datGdayJST As Date
	''' <summary>
	''' Supplies x0, width and height each time draw runs, so later changes to it show in the next
	''' drawing.
	''' </summary>
	Private myZahyo As TenkyuZahyo
	
	Sub New(ByVal zahyo As TenkyuZahyo)
		intTextsNum = 0
		myZahyo = zahyo
		' draw reads myZahyo.x0 itself, so X0 and Y0 do not move the labels it paints.
		intX0 = myZahyo.x0
		intY0 = 0
	End Sub
	
	Public Property X0() As Integer
		Get
			X0 = intX0
		End Get
		Set(ByVal Value As Integer)
			intX0 = Value
		End Set
	End Property
	
	Public Property Y0() As Integer
		Get
			Y0 = intY0
		End Get
		Set(ByVal Value As Integer)
			intY0 = Value
		End Set
	End Property
	
	Public ReadOnly Property textsNum() As Integer
		Get
			textsNum = intTextsNum
		End Get
	End Property
	
    ''' <summary>
    ''' Slot 0 and slots above textsNum return Nothing; an index above 100 raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Default Public ReadOnly Property userText(ByVal n As Integer) As AUserText
        Get
            userText = myUserText(n)
        End Get
    End Property
	
    Public Property year() As Integer
        Get
            year = intYear
        End Get
        Set(ByVal Value As Integer)
            intYear = Value
        End Set
    End Property
	
	Public Property month() As Integer
		Get
			month = intMonth
		End Get
		Set(ByVal Value As Integer)
			intMonth = Value
		End Set
	End Property
	
    Public Property Location() As Locations.stcLocations
        Get
            Location = stcLocation
        End Get
        Set(ByVal Value As Locations.stcLocations)
            stcLocation = Value
        End Set
    End Property
	
    Public Property gDayJST() As Date
        Get
            gDayJST = datGdayJST
        End Get
        Set(ByVal Value As Date)
            datGdayJST = Value
        End Set
    End Property
	
	Public Sub clearAll()
		Dim n As Integer
		For n = 0 To 100
			myUserText(n) = Nothing
		Next 
		intTextsNum = 0
	End Sub
	
	''' <summary>
	''' Clears the current last slot, then lowers the count; at count 0 it clears the unused slot 0
	''' and the count stays 0.
	''' </summary>
	Public Sub undo()
		myUserText(intTextsNum) = Nothing
		If intTextsNum > 0 Then
			intTextsNum = intTextsNum - 1
		End If
	End Sub
	
	Public Sub addText(ByVal userText As AUserText)
		myUserText(intTextsNum + 1) = userText
		intTextsNum = intTextsNum + 1
	End Sub
	
	Public Sub draw(ByVal page As Integer, ByVal g As System.Drawing.Graphics, ByVal zoom As Double)
		
		Dim i, x, y, xx As Integer
		Dim MyBrush As Brush
		Dim strText As String
		Dim hFont As System.Drawing.Font
		Dim moji As New System.Drawing.StringFormat
		
		' Horizontal offset added to each label's x before zooming.
		xx = myZahyo.x0
		
		For i = 1 To intTextsNum
			If page = myUserText(i).page Then
				MyBrush = New System.Drawing.SolidBrush(myUserText(i).color)
				
				' If the named family cannot be built, the label falls back to a fixed family.
				Try ' フォントを設定する
					hFont = New System.Drawing.Font(New System.Drawing.FontFamily(myUserText(i).fontName), myUserText(i).fontSize * zoom)
				Catch ex As Exception
					' The fallback is written into the stored label, so later draws use it
					' directly.
					myUserText(i).fontName = "ＭＳ ゴシック"
					hFont = New System.Drawing.Font(New System.Drawing.FontFamily(myUserText(i).fontName), myUserText(i).fontSize * zoom)
				End Try
				
				strText = myUserText(i).text
				strText = getTagtoMyString(strText)
				x = CInt(myUserText(i).p1.X)
				y = CInt(myUserText(i).p1.Y)
				
				If myUserText(i).rotate90 = True Then
					Dim xxx, yyy As Integer
					xxx = CInt((x + xx) * zoom)
					yyy = CInt(y * zoom)
					' Move the origin to the zoomed point, rotate, draw at the new origin, then
					' undo the rotation and the move in reverse order, so later labels see the
					' Graphics transform as it was.
					g.TranslateTransform(xxx, yyy)
					g.RotateTransform(-90)
					g.DrawString(strText, hFont, MyBrush, 0, 0)
					g.RotateTransform(90)
					g.TranslateTransform(-xxx, -yyy)
				Else
					If myUserText(i).right = False Then
						moji.Alignment = StringAlignment.Near
						x = CInt((x + xx) * zoom)
					Else
						moji.Alignment = StringAlignment.Far
						' With Far alignment the text ends at this point; width 800, x 20, x0 50
						' and zoom 1 make it end at 830.
						x = CInt((myZahyo.width - x + xx) * zoom)
					End If
					
					If myUserText(i).bottom = False Then
						moji.LineAlignment = StringAlignment.Near
						y = CInt(y * zoom)
					Else
						moji.LineAlignment = StringAlignment.Far
						' Far line alignment puts the bottom of the text at this point, y units
						' above the bottom edge.
						y = CInt((myZahyo.height - y) * zoom)
					End If
					g.DrawString(strText, hFont, MyBrush, x, y, moji)
				End If
				' Font and brush are made per label, so they are disposed here; moji is shared by
				' all labels and disposed after the loop.
				hFont.Dispose()
				MyBrush.Dispose()
			End If
		Next 
		moji.Dispose()
		
	End Sub
	
	''' <summary>
	''' Replaces each of five tags wherever it appears; text without tags comes back unchanged.
	''' </summary>
	Private Function getTagtoMyString(ByVal myString As String) As String
		
		'                                ■■■■■■■■■■■■■■
		'Name:UserTexts.getTagtoMyString
		'
		'Param:
		'   myString - (引数)
		'
		'Return:
		'   なし
		'
		'Description:
		'   特殊なTagをもつ文字列を、プログラム上の値に置き換える
		'                                ■■■■■■■■■■■■■■
		Dim cpright, prefcity, locationText, yearmonth As String
		
		cpright = "Copyright(c)2005-" & Now.Year.ToString & " Example Author サンプル工房"
		prefcity = stcLocation.ken & stcLocation.shi
		' The letters and marks become Japanese words: E135°30′N35° turns into 東経135度30分/北緯35度.
		locationText = stcLocation.tokeiHokui
		locationText = locationText.Replace("E", "東経")
		locationText = locationText.Replace("N", "/北緯")
		locationText = locationText.Replace("°", "度")
		locationText = locationText.Replace("′", "分")
		locationText = locationText.Replace("″", "秒")
		yearmonth = year.ToString & "年"
		' A month of 0 or less leaves only the year.
		If month > 0 Then
			yearmonth = yearmonth & month.ToString & "月"
		End If
		
		myString = myString.Replace("$Copyright$", cpright)
		myString = myString.Replace("$PrefCity$", prefcity)
		myString = myString.Replace("$Location$", locationText)
		myString = myString.Replace("$YearMonth$", yearmonth)
		myString = myString.Replace("$MyName$", "小菱形立方八面体型天象儀")
		
		getTagtoMyString = myString
	End Function
	
	''' <summary>
	''' MemberwiseClone copies the fields only, so the clone shares the label array and TenkyuZahyo
	''' with this object; a label added through either one lands in the array both use, though only
	''' that object's count changes.
	''' </summary>
	Public Function Clone() As UserTexts
		Clone = Me.MemberwiseClone()
	End Function
End Class
