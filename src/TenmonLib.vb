' Astronomical helpers: Julian day numbers from calendar dates, sidereal time, hour angle,
' conversion from right ascension and declination to horizontal coordinates, the Sun's ecliptic
' longitude and the time at which a longitude is reached, conversion of a Julian day back to a
' Date, and moon age. Input dates are taken as 9 hours ahead of the time the formulas use, which
' is why several methods take 9 off the hour. getChihei ends one chain: julianDayTime feeds
' mJulianDayTime, then greenwichKoseJi, chihoKoseJi and jikakuDo. The class has no fields, so
' calls share no state and may run in any order.
Option Strict Off
Option Explicit On 
Imports System.Math

Public Class TenmonLib
	
	''' <summary>
	''' Horizontal coordinates as getChihei returns them: hoiJi is the azimuth in hours, from -12 to
	''' 12 because it comes from Atan2, and kodoDo is the altitude in degrees.
	''' </summary>
	Structure stcChiheiZahyo
		Dim hoiJi As Double
		Dim kodoDo As Double
		'                                ■■■■■■■■■■■■■■
		'Name:stcChiheiZahyo.setValue
		'
		'Param:
		'   dblHouiJi - (引数)
		'      詳細説明：方位時[-6～+6]
		'   dblKodoDo - (引数)
		'      詳細説明：高度度
		'
		'Return:
		'   無し
		'
		'Description:
		'   データを設定します。
		'                                ■■■■■■■■■■■■■■
		Sub setValue(ByVal dblHouiJi As Double, ByVal dblKodoDo As Double)
			hoiJi = dblHouiJi
			kodoDo = dblKodoDo
		End Sub
	End Structure
	
	'                                ■■■■■■■■■■■■■■
	'Name:stcSekkeiSekiiZahyo
	'
	'Description:
	'   赤経赤緯座標
	'                                ■■■■■■■■■■■■■■
	Structure stcSekkeiSekiiZahyo
		Dim sekkeiJi As Double
		Dim sekiiDo As Double
		'                                ■■■■■■■■■■■■■■
		'Name:stcSekkeiSekiiZahyo.setValue
		'
		'Param:
		'   dblSekkeiJi - (引数)
		'      詳細説明：赤経時
		'   dblSekiiDo - (引数)
		'      詳細説明：赤緯度
		'
		'Return:
		'   無し
		'
		'Description:
		'   new
		'                                ■■■■■■■■■■■■■■
		Sub setValue(ByVal dblSekkeiJi As Double, ByVal dblSekiiDo As Double)
            sekkeiJi = dblSekkeiJi
			sekiiDo = dblSekiiDo
		End Sub
		'                                ■■■■■■■■■■■■■■
		'Name:stcSekkeiSekiiZahyo.setRadValue
		'
		'Param:
		'   dblSekkeiRad - (引数)
		'      詳細説明：ラジアン単位の赤経
		'   dblSekiiRad - (引数)
		'      詳細説明：ラジアン単位の赤緯
		'
		'Return:
		'   無し
		'
		'Description:
		' ラジアン単位の赤経赤緯を設定する
		'                                ■■■■■■■■■■■■■■
		Sub setRadValue(ByVal dblSekkeiRad As Double, ByVal dblSekiiRad As Double)
            ' π radians of right ascension give 12 hours, and π/2 radians of declination give 90
            ' degrees.
            sekkeiJi = dblSekkeiRad / PI * 12
			sekiiDo = dblSekiiRad / PI * 180
		End Sub
	End Structure
	
	'                                ■■■■■■■■■■■■■■
	'Name:stcIdoKeidoZahyo
	'
	'Description:
	'   緯度経度座標
	'                                ■■■■■■■■■■■■■■
	Structure stcIdoKeidoZahyo
		Dim tokeiDo As Double
		Dim hokuiDo As Double
		'                                ■■■■■■■■■■■■■■
		'Name:stcIdoKeidoZahyo.setValue
		'
		'Param:
		'   dblTokeiDo - (引数)
		'      詳細説明：東経度
		'   dblHokuiDo - (引数)
		'      詳細説明：北緯度
		'
		'Return:
		'   無し
		'
		'Description:
		'   データを設定します。
		'                                ■■■■■■■■■■■■■■
		
		Sub setValue(ByVal dblTokeiDo As Double, ByVal dblHokuiDo As Double)
			tokeiDo = dblTokeiDo
			hokuiDo = dblHokuiDo
		End Sub
	End Structure
	
	''' <summary>
	''' Uses only the date part, so the result is the Julian day at the start of that calendar date
	''' and always ends in .5. For year 2000, month 1, day 1 the month becomes 13 of 1999, giving A
	''' 19, B -13, C 730134 and Int(30.6001 × 14) = 428, so the result is 2451544.5.
	''' </summary>
	Public Function julianDay(ByVal gregorianDayJST As Date) As Double
		'                                ■■■■■■■■■■■■■■
		'Name:TenmonLib.julianDay
		'
		'Param:
		'   gregorianDayJST - (引数)
		'      詳細説明：標準時
		'
		'Return:
		'   なし
		'
		'Description:
		'   グレゴリオ日から、ユリウス日を計算する
		'                                ■■■■■■■■■■■■■■
		Dim lngYear, lngMonth, lngDay As Integer
		Dim lngA, lngB, lngC As Integer
		
		'グレゴリオ暦からユリウス日に変換
		lngYear = gregorianDayJST.Year
		lngMonth = gregorianDayJST.Month
		lngDay = gregorianDayJST.Day
		
		' January and February count as months 13 and 14 of the previous year, so the leap day
		' falls at the end of the counted year.
		If lngMonth <= 2 Then
			lngYear = lngYear - 1
			lngMonth = lngMonth + 12
		End If
		
		lngA = CInt(Int(lngYear / 100))
		' A is the number of whole centuries; B takes away century years and adds back every
		' fourth one.
		lngB = CInt(2 - lngA + Int(lngA / 4))
		
		' For year 0 or earlier, 0.75 is subtracted before Int, which rounds toward minus
		' infinity.
		If lngYear > 0 Then
			lngC = CInt(Int(365.25 * lngYear))
		Else
			lngC = CInt(Int(365.25 * lngYear - 0.75))
		End If
		
		julianDay = 1720994.5 + Int(30.6001 * (lngMonth + 1)) + lngB + lngC + lngDay
	End Function
	
	''' <summary>
	''' Same calculation as julianDay from separate year, month and day; y and m are ByVal, so the
	''' month shift does not reach the caller.
	''' </summary>
	Public Function julianDay2(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As Double
		
		Dim a, b, c As Integer
		
		If m <= 2 Then
			y = y - 1
			m = m + 12
		End If
		
		a = CInt(Int(y / 100))
		b = CInt(2 - a + Int(a / 4))
		
		If y > 0 Then
			c = CInt(Int(365.25 * y))
		Else
			c = CInt(Int(365.25 * y - 0.75))
		End If
		
		julianDay2 = 1720994.5 + Int(30.6001 * (m + 1)) + b + c + d
		
	End Function
	
	''' <summary>
	''' Adds the time of day to julianDay's value with 9 taken off the hour; seconds are ignored. At
	''' 12:00 on the day giving 2451544.5 the result is 2451544.5 + 3/24 = 2451544.625, and an hour
	''' below 9 gives a negative part that lands on the previous day.
	''' </summary>
	Public Function julianDayTime(ByVal gregorianDayJST As Date) As Double
		'                                ■■■■■■■■■■■■■■
		'Name:TenmonLib.julianDayTime
		'
		'Param:
		'   gregorianDayJST - (引数)
		'      詳細説明：標準時日
		'
		'Return:
		'   なし
		'
		'Description:
		'   グレゴリオ日をユリウス日と時間に変換する
		'                                ■■■■■■■■■■■■■■
		Dim lngYear, lngMonth, lngDay, lngHour, lngMinute As Integer
		Dim lngA, lngB, lngC As Integer
		
		'グレゴリオ暦からユリウス日に変換
		lngYear = gregorianDayJST.Year
		lngMonth = gregorianDayJST.Month
		lngDay = gregorianDayJST.Day
		lngHour = gregorianDayJST.Hour
		lngMinute = gregorianDayJST.Minute
		
		If lngMonth <= 2 Then
			lngYear = lngYear - 1
			lngMonth = lngMonth + 12
		End If
		
		lngA = CInt(Int(lngYear / 100))
		lngB = CInt(2 - lngA + Int(lngA / 4))
		
		If lngYear > 0 Then
			lngC = CInt(Int(365.25 * lngYear))
		Else
			lngC = CInt(Int(365.25 * lngYear - 0.75))
		End If
		
		julianDayTime = 1720994.5 + Int(30.6001 * (lngMonth + 1)) + lngB + lngC + lngDay + (lngHour - 9) / 24 + lngMinute / 1440
	End Function
	
	''' <summary>
	''' Subtracting 2400000.5 turns 2451544.625 into 51544.125.
	''' </summary>
	Public Function mJulianDayTime(ByVal gregorianDayJST As Date) As Double
		mJulianDayTime = julianDayTime(gregorianDayJST) - 2400000.5
	End Function
	
	''' <summary>
	''' Counts days from modified Julian day 40000, scales them by 1.00273781, adds 0.67239, then
	''' keeps only the fractional part and turns it into hours. Int rounds down, so the result lies
	''' from 0 up to but not including 24, even for days before 40000.
	''' </summary>
	Public Function greenwichKoseJi(ByVal gregorianDayJST As Date) As Double
		'                                ■■■■■■■■■■■■■■
		'Name:TenmonLib.greenwichKoseJi
		'
		'Param:
		'   gregorianDayJST - (引数)
		'      詳細説明：標準時
		'
		'Return:
		'   なし
		'
		'Description:
		'   グレゴリオ日からグリニッジ恒星時を計算する
		'                                ■■■■■■■■■■■■■■
		Dim dblJ As Double
		Dim dblG As Double
		dblJ = mJulianDayTime(gregorianDayJST)
		dblG = (0.67239 + 1.00273781 * (dblJ - 40000)) ' R160, JD2415020.5( 1899/12/31, 12h UC),AP5
		greenwichKoseJi = (dblG - Int(dblG)) * 24
	End Function
	
	''' <summary>
	''' Adds the east longitude divided by 15 (degrees to hours) to Greenwich sidereal time; the
	''' double minus is a plus. Only results above 24 are wrapped: 20 hours at 135 degrees east
	''' gives 20 + 9 = 29, which becomes 5. Negative longitudes can leave a negative value, and
	''' jikakuDo passes that on unchanged.
	''' </summary>
	Public Function chihoKoseJi(ByVal gregorianDayJST As Date, ByVal tokeiDo As Double) As Double
		'                                ■■■■■■■■■■■■■■
		'Name:TenmonLib.chihoKoseJi
		'
		'Param:
		'   gregorianDayJST - (引数)
		'      詳細説明：Greenwich 標準時
		'
		'   tokeiDo - (引数)
		'      詳細説明：経度
		'
		'Return:
		'   なし
		'
		'Description:
		'   地方恒星時を計算する
		'                                ■■■■■■■■■■■■■■
		Dim dblSeikeiJi As Double
		
		dblSeikeiJi = greenwichKoseJi(gregorianDayJST) - -tokeiDo / 15
		If dblSeikeiJi > 24 Then
			dblSeikeiJi = dblSeikeiJi - 24
		End If
		chihoKoseJi = dblSeikeiJi
		
	End Function
	
	''' <summary>
	''' Returns hours, not a date: the hour less 9, plus minutes, plus seconds and dblDeltaT seconds
	''' turned into hours. For year 2000 dblDeltaT is 58 + 8 = 66, so 10:30:00 gives 1.5 + 66/3600 ≈
	''' 1.5183. Before 9:00 the value is negative, which T absorbs because it adds the value to the
	''' Julian day of the date's start.
	''' </summary>
	Public Function rikigakuJi(ByVal gregorianDayJST As Date) As Double
		
		'                                ■■■■■■■■■■■■■■
		'Name:TenmonLib.rikigakuJi
		'
		'Param:
		'   gregorianDayJST - (引数)
		'      詳細説明：標準時日
		'
		'Return:
		'   なし
		'
		'Description:
		'   地球潮汐の補正込み時間を計算する
		'                                ■■■■■■■■■■■■■■
		
		Dim lngYear, lngHour, lngMinute, lngSecond As Integer
		Dim dblDeltaT As Double
		Dim dblHourSecond As Double
		
		lngYear = gregorianDayJST.Year
		lngHour = gregorianDayJST.Hour
		lngMinute = gregorianDayJST.Minute
		lngSecond = gregorianDayJST.Second
		
		'地球の自転周期、1900年から1992年にかけ、
		'10年毎に0.8秒ずつ増大している。
		'1990-60=29年では31.2秒増えている。秒以下も含めると31.61594秒。
		dblDeltaT = 58 + 0.8 * (lngYear - 1990)
		
		dblHourSecond = (lngSecond + dblDeltaT) / 3600
		rikigakuJi = lngHour - 9 + lngMinute / 60 + dblHourSecond
	End Function
	
	''' <summary>
	''' Julian centuries from Julian day 2451545: julianDay's date part plus rikigakuJi's hours
	''' divided by 36525 × 24. At 21:00 on the day giving 2451544.5 in year 2000, (2451544.5 -
	''' 2451545) / 36525 + (12 + 66/3600) / 876600 comes to about 2e-8.
	''' </summary>
	Public Function T(ByVal gregorianDayJST As Date) As Double
		'                                ■■■■■■■■■■■■■■
		'Name:TenmonLib.T
		'
		'Param:
		'   gregorianDayJST - (引数)
		'      詳細説明：Greenwich 標準時
		'
		'Return:
		'   なし
		'
		'Description:
		'   黄道座標、赤道座標を計算する
		'                                ■■■■■■■■■■■■■■
		Dim dblR As Double
		
		dblR = rikigakuJi(gregorianDayJST)
		T = (julianDay(gregorianDayJST) - 2451545#) / 36525 + dblR / (36525 * 24)
	End Function
	
	''' <summary>
	''' Hour angle in degrees, (local sidereal time - right ascension) × 15, with no reduction to a
	''' range. Local sidereal time 5 h and right ascension 3 h give 30; 3 h and 5 h give -30, which
	''' getChihei's sine and cosine treat like 330.
	''' </summary>
	Function jikakuDo(ByVal gregorianDayJST As Date, ByVal tokeiDo As Double, ByVal sekikeiJi As Double) As Double
		
		Dim dblT As Double
		
		dblT = chihoKoseJi(gregorianDayJST, tokeiDo)
		jikakuDo = dblT * 15 - sekikeiJi * 15
    End Function
    ''' <summary>
    ''' Whole-number day count from year, month and day alone. For a year one past 2009, month 3 and
    ''' day 15: (1 Mod 19) × 11 + 3 + 15 = 29, and 29 Mod 30 stays 29.
    ''' </summary>
    Public Function getsurei(ByVal gregorianDayJST As Date) As Integer
        Dim myGetsurei As Integer
        Dim myYear As Integer
        Dim myMonth As Integer
        Dim myDay As Integer

        myYear = gregorianDayJST.Year
        myMonth = gregorianDayJST.Month
        myDay = gregorianDayJST.Day
        myGetsurei = (myYear - 2009) Mod 19
        myGetsurei = (myGetsurei * 11 + myMonth + myDay) Mod 30
        ' VB's Mod keeps the sign of its left operand, so years before 2009 can leave a negative
        ' remainder; adding 30 moves it into 0 to 29.
        If myGetsurei < 0 Then
            myGetsurei = myGetsurei + 30
        End If
        ' The +2 comes after the Mod, so January and February can return 30 or 31.
        If (myMonth = 1) Or (myMonth = 2) Then
            myGetsurei = myGetsurei + 2
        End If
        Return myGetsurei
    End Function
    ''' <summary>
    ''' Both Julian days come from julianDay, so the time of day is ignored and the result is in
    ''' days.
    ''' </summary>
    Public Function getMoonAge(ByVal gregorianDay As Date) As Double
        Dim myJDay, myNewMoon As Double

        myJDay = julianDay(gregorianDay)
        myNewMoon = getNewMoon(gregorianDay)
        Return myJDay - myNewMoon
    End Function
	
    ''' <summary>
    ''' dblI counts whole periods of 29.530589 days between 2451550.09765 and the date's Julian day,
    ''' rounding down, so earlier dates give a negative count. The result starts that many periods
    ''' after the constant, adds a small quadratic term in dblI / 1236.85 and two sine terms whose
    ''' degree arguments 0.017453292519943 turns into radians.
    ''' </summary>
    Function getNewMoon(ByVal gregorianDayJST As Date)
        '                                ■■■■■■■■■■■■■■
		'Name:TenmonLib.getNewMoon
		'
		'Param:
		'   gregorianDayJST - (引数)
		'      詳細説明：標準時日
		'
		'Return:
        '   ニューモンのユリウス時
		'
		'Description:
		'   最初のニューモンのユリウス時を求める
		'                                ■■■■■■■■■■■■■■
		Dim dblJd As Double
		Dim dblI As Double
		Dim dblT As Double
		dblJd = julianDay(gregorianDayJST)
		dblI = System.Math.Floor((dblJd - 2451550.09765) / 29.530589)
		dblT = dblI / 1236.85
		getNewMoon = 2451550.09765 + 29.530589 * dblI + 0.0001337 * dblT * dblT - 0.4072 * Math.Sin((201.5643 + 385.8169 * dblI) * 0.017453292519943) + 0.17241 * Math.Sin((2.5534 + 29.1054 * dblI) * 0.017453292519943)
	End Function
	
	''' <summary>
	''' Converts declination, latitude and hour angle to radians and applies spherical formulas:
	''' sinA and cosA are cos(altitude) times the sine and cosine of the azimuth, and sinH is
	''' sin(altitude). Example: latitude 35, declination 0 and hour angle 0 give sinA 0, cosA -0.574
	''' and sinH 0.819, so hoiJi is 12 and kodoDo is 55.
	''' </summary>
	Public Function getChihei(ByVal gregorianDayJST As Date, ByVal tokeiDo As Double, ByVal hokuiDo As Double, ByVal sekkeiJi As Double, ByVal sekiiDo As Double) As stcChiheiZahyo
		'                                ■■■■■■■■■■■■■■
		'Name:TenmonLib.getChihei
		'
		'Param:
		'   gregorianDayJST - (引数)
		'
		'   tokeiDo - (引数)
		'      詳細説明：東経
		'
		'   hokuiDo - (引数)
		'      詳細説明：北緯
		'
		'   sekkeiJi - (引数)
		'      詳細説明：赤経
		'
		'   sekiiDo - (引数)
		'      詳細説明：赤緯
		'
		'Return:
		'   なし
		'
		'Description:
		'   地平座標へ変換する
		'                                ■■■■■■■■■■■■■■
		Dim dblSekiiRad As Double
		Dim dblIdoRad As Double
		Dim dblJikakuRad As Double
		
		Dim sinA, cosA As Double
		
		dblSekiiRad = sekiiDo / 180 * PI
		
		dblIdoRad = hokuiDo / 180 * PI
		dblJikakuRad = jikakuDo(gregorianDayJST, tokeiDo, sekkeiJi) / 180 * PI
		
		' A positive hour angle below 180 degrees makes sinA negative, so hoiJi is negative on
		' that side.
		sinA = -Math.Cos(dblSekiiRad) * Math.Sin(dblJikakuRad)
		cosA = Math.Cos(dblIdoRad) * Math.Sin(dblSekiiRad) - Math.Sin(dblIdoRad) * Math.Cos(dblSekiiRad) * Math.Cos(dblJikakuRad)
		Dim sinH As Double
		sinH = Math.Sin(dblIdoRad) * Math.Sin(dblSekiiRad) + Math.Cos(dblIdoRad) * Math.Cos(dblSekiiRad) * Math.Cos(dblJikakuRad)
		
		Dim hoi, kodo, cosHoi As Double
		
		hoi = Math.Atan2(sinA, cosA)
		cosHoi = Math.Cos(hoi)
		' Dividing cosA by cos(azimuth) recovers cos(altitude), so this Atan2 yields the altitude
		' with its sign.
		kodo = Math.Atan2(sinH, cosA / cosHoi)
		Dim myChihei As stcChiheiZahyo
		myChihei.hoiJi = hoi / PI * 12
		myChihei.kodoDo = kodo / PI * 180
		getChihei = myChihei
	End Function
	
	'                                ■■■■■■■■■■■■■■
	'Name:TenmonLib.getChiheiB
	'
	'Param:
	'   gDayJST - (引数)
	'
	'Return:
	'   なし
	'
	'Description:
	'   地平座標へ変換する
	'                                ■■■■■■■■■■■■■■
	Public Function getChiheiB(ByVal gDayJST As Date, ByVal idoKeido As TenmonLib.stcIdoKeidoZahyo, ByVal sekkeiSekii As TenmonLib.stcSekkeiSekiiZahyo) As stcChiheiZahyo
		
		' sekkeiJi must be in hours and sekiiDo in degrees, as getChihei expects.
		getChiheiB = getChihei(gDayJST, idoKeido.tokeiDo, idoKeido.hokuiDo, sekkeiSekii.sekkeiJi, sekkeiSekii.sekiiDo)
	End Function
	
	''' <summary>
	''' Both arguments are Integer, so only whole hours and degrees can be set this way.
	''' </summary>
	Function setChihei(ByVal houiJi As Integer, ByVal kodoDo As Integer) As stcChiheiZahyo
		setChihei.hoiJi = houiJi
		setChihei.kodoDo = kodoDo
	End Function
	
	''' <summary>
	''' Builds the time in Julian centuries from Julian day 2451545 with julianDay2 plus the time of
	''' day, taking 9 off the hour and adding a fixed 57 seconds, then sums the longitude series in
	''' degrees.
	''' </summary>
	Function getTaiyoKoke2(ByVal intYear As Integer, ByVal intMonth As Integer, ByVal intDay As Integer, ByVal intHour As Integer, ByVal intMin As Integer, ByVal intSec As Integer) As Double
		
		Dim jj2000r, tirituRedian, sekkiTaiyoRikigakuJi, jj2000 As Double
		Dim deltaT As Double
		
		tirituRedian = PI / 180
		deltaT = 57
		jj2000r = (julianDay2(intYear, intMonth, intDay) - 2451545) / 36525 '・・世紀
		sekkiTaiyoRikigakuJi = (intSec + deltaT) / 60
		sekkiTaiyoRikigakuJi = ((sekkiTaiyoRikigakuJi + intMin) / 60 + intHour - 9) / 24
		sekkiTaiyoRikigakuJi = sekkiTaiyoRikigakuJi / 36525#
        jj2000 = jj2000r + sekkiTaiyoRikigakuJi
		
		Dim a, at, ax As Double
		
		a = 280.4659 + 36000.7695 * jj2000 + 1.9147 * Math.Cos(tirituRedian * (35999.05 * jj2000 + 267.52)) - 0.0048 * jj2000 * Math.Cos(tirituRedian * (35999.05 * jj2000 + 267.52)) + 0.02 * Math.Cos(tirituRedian * (71998.1 * jj2000 + 265.1)) + 0.002 * Math.Cos(tirituRedian * (32964 * jj2000 + 158)) + 0.0018 * Math.Cos(tirituRedian * (19 * jj2000 + 159)) + 0.0018 * Math.Cos(tirituRedian * (445267 * jj2000 + 208)) + 0.0015 * Math.Cos(tirituRedian * (45038 * jj2000 + 254)) + 0.0013 * Math.Cos(tirituRedian * (22519 * jj2000 + 352)) + 0.0007 * Math.Cos(tirituRedian * (65929 * jj2000 + 45)) + 0.0007 * Math.Cos(tirituRedian * (3035 * jj2000 + 110)) + 0.0007 * Math.Cos(tirituRedian * (9038 * jj2000 + 64)) + 0.0006 * Math.Cos(tirituRedian * (33718 * jj2000 + 316)) + 0.0005 * Math.Cos(tirituRedian * (155 * jj2000 + 118)) + 0.0005 * Math.Cos(tirituRedian * (2281 * jj2000 + 221)) + 0.0004 * Math.Cos(tirituRedian * (29930 * jj2000 + 48)) + 0.0004 * Math.Cos(tirituRedian * (31557 * jj2000 + 161))
		' at and ax bring the total into 0 up to 360: -30 gives at -0.0833, ax 0.9167 and 330
		' degrees, and 390 gives at 1.0833 and 30 degrees.
		at = a / 360
		ax = at - Fix(at) + 1
		getTaiyoKoke2 = (ax - Fix(ax)) * 360
		
	End Function
	
	''' <summary>
	''' Finds when getTaiyoKoke2 reaches dblKoke within intYear by narrowing in four passes: the
	''' first day of each month, then days, hours and minutes, each pass keeping the last value
	''' whose longitude has not yet passed the target by kokeSa. The result is cut down to the
	''' minute and parsed from text.
	''' </summary>
	Function getGdayJstFromKoke(ByVal intYear As Integer, ByVal dblKoke As Double) As Date
		
		Dim i, ri, tuki As Integer
		Dim hi As Integer
		Dim ji As Integer
		Dim hun As Integer
		Dim dblKokeTwo As Double
		Dim kof As Boolean
		
		kof = False
		ri = 1
		' kof turns True once a month start lies behind the target, and only then can a month
		' start past it end the loop; without it a January already past the target would stop the
		' search at once. For target 0, if months 3 and 4 start at 340 and 11 degrees, kokeSa
		' gives -20 then 11, so ri stays 3.
		For tuki = 1 To 12
			dblKokeTwo = getTaiyoKoke2(intYear, tuki, 1, 0, 0, 0)
			If kokeSa(dblKokeTwo, dblKoke) < 0 Then
				kof = True
			End If
			
			If kof And kokeSa(dblKokeTwo, dblKoke) > 0 Then
				Exit For
			End If
			ri = tuki
		Next 
		
		' Days 1 to 31 of month ri; hi is the last day still before the crossing, and the hour and
		' minute passes follow the same rule starting from 0.
		For i = 1 To 31
			dblKokeTwo = getTaiyoKoke2(intYear, ri, i, 0, 0, 0)
			If kokeSa(dblKokeTwo, dblKoke) > 0 Then
				Exit For
			End If
			hi = i
		Next 
		
		For i = 0 To 23
			dblKokeTwo = getTaiyoKoke2(intYear, ri, hi, i, 0, 0)
			If kokeSa(dblKokeTwo, dblKoke) > 0 Then
				Exit For
			End If
			ji = i
		Next 
		
		For i = 0 To 59
			dblKokeTwo = getTaiyoKoke2(intYear, ri, hi, ji, i, 0)
			If kokeSa(dblKokeTwo, dblKoke) > 0 Then
				Exit For
			End If
			hun = i
		Next 
		getGdayJstFromKoke = Date.Parse(intYear.ToString & "/" & ri.ToString & "/" & hi.ToString & " " & ji.ToString & ":" & hun.ToString)
	End Function
	
	''' <summary>
	''' 黄経の差 a − b を -180 以上 180 未満にする。春分（0°）の前後で 360°から 0°へ戻っても
	''' 前後を比べられるように。例：a = 350、b = 0 は -10。
	''' </summary>
	Private Function kokeSa(ByVal a As Double, ByVal b As Double) As Double
		Dim d As Double = a - b
		Return d - Math.Floor((d + 180) / 360) * 360
	End Function
	
	''' <summary>
	''' Shifts January and February to months 13 and 14 of the previous year, then counts 365 days
	''' per year, 30 per month, Math.Floor(3(m+1)/5) and Math.Floor(year/4). intYear 2000, intMonth
	''' 1 and intDay 1 give -365 + 390 + 1 - 33.875 + 8 - 1 = -0.875; the / is floating division, so
	''' Floor also works for negative years.
	''' </summary>
	Function getJ2000(ByVal intYear As Integer, ByVal intMonth As Integer, ByVal intDay As Integer) As Double
		'                                ■■■■■■■■■■■■■■
		'Name:TenmonLib.getJ2000
		'
		'Param:
		'   intYear - (引数)
		'      詳細説明：年
		'
		'   intMonth - (引数)
		'
		'   intDay - (引数)
		'      詳細説明：
		'
		'Return:
		'   なし
		'
		'Description:
		'   西暦2000/1/1 の午前0時(世界標準時)を起点として何日目かを返す
		'                                ■■■■■■■■■■■■■■
		intYear = intYear - 2000
		If intMonth <= 2 Then
			intMonth = intMonth + 12
			intYear = intYear - 1
		End If
		getJ2000 = 365 * intYear + 30 * intMonth + intDay - 33.5 - 0.375 + Math.Floor(3 * (intMonth + 1) / 5) + Math.Floor(intYear / 4)
	End Function
	
	''' <summary>
	''' Removes whole turns. 370 gives 10 and -30 gives 330, while an exact negative multiple such
	''' as -360 gives 360, since the subtraction from 360 follows a remainder of 0.
	''' </summary>
	Function angle(ByVal ang As Double) As Double
		
		Dim d, f As Double
		If ang < 0 Then
			d = ang * -1
			f = Math.Floor(d / 360)
			d = d - 360 * f
			d = 360 - d
		Else
			d = Math.Floor(ang / 360)
			d = ang - 360 * d
		End If
		angle = d
	End Function
	
	''' <summary>
	''' Turns the time of day into a fraction of a day, adds 57 + 0.8 × (year - 1990) seconds in
	''' days to getJ2000's count, and divides by 365.25 to get JS1900 in years. Each periodic term
	''' is a small amplitude in degrees; the last two lines add the largest term and the linear term
	''' 280.4603 + 360.00769 × JS1900, and angle keeps each argument and the total within 0 to 360.
	''' </summary>
	Function getTaiyoKoke(ByVal intYear As Integer, ByVal intMonth As Integer, ByVal intDay As Integer, ByVal intHour As Integer, ByVal intMin As Integer, ByVal intSec As Integer) As Double
		
		'                                ■■■■■■■■■■■■■■
		'Name:TenmonLib.getTaiyoKoke
		'
		'Param:
		'   intYear - (引数)
		'      詳細説明：年
		'
		'   intMonth - (引数)
		'      詳細説明：月
		'
		'   intDay - (引数)
		'      詳細説明：日
		'
		'   intHour - (引数)
		'      詳細説明：時 (UTC)
		'
		'   intMin - (引数)
		'      詳細説明：分
		'
		'   intSec - (引数)
		'      詳細説明：秒
		'
		'Return:
		'   なし
		'
		'Description:
		'   太陽黄経を計算する
		'                                ■■■■■■■■■■■■■■
		Dim d, JS1900, Ax As Double
		Dim deltaT As Double
		Dim radTir As Double
		radTir = PI / 180
		d = intHour * 60 * 60
		d = d + intMin * 60
		d = d + intSec
		d = d / 86400
		
		deltaT = 57 + 0.8 * (intYear - 1990)
		deltaT = deltaT / 86400
		JS1900 = (getJ2000(intYear, intMonth, intDay) + d + deltaT) / 365.25
		
		Ax = 0.0003 * Math.Sin(radTir * angle(329.7 + 44.43 * JS1900))
		Ax = Ax + 0.0003 * Math.Sin(radTir * angle(352.5 + 1079.97 * JS1900))
		Ax = Ax + 0.0004 * Math.Sin(radTir * angle(21.1 + 720.02 * JS1900))
		Ax = Ax + 0.0004 * Math.Sin(radTir * angle(157.3 + 299.3 * JS1900))
		Ax = Ax + 0.0004 * Math.Sin(radTir * angle(234.9 + 315.56 * JS1900))
		Ax = Ax + 0.0005 * Math.Sin(radTir * angle(291.2 + 22.81 * JS1900))
		Ax = Ax + 0.0005 * Math.Sin(radTir * angle(207.4 + 1.5 * JS1900))
		Ax = Ax + 0.0006 * Math.Sin(radTir * angle(29.8 + 337.18 * JS1900))
		Ax = Ax + 0.0007 * Math.Sin(radTir * angle(206.8 + 30.35 * JS1900))
		Ax = Ax + 0.0007 * Math.Sin(radTir * angle(153.3 + 90.38 * JS1900))
		Ax = Ax + 0.0008 * Math.Sin(radTir * angle(132.5 + 659.29 * JS1900))
		Ax = Ax + 0.0013 * Math.Sin(radTir * angle(81.4 + 225.18 * JS1900))
		Ax = Ax + 0.0015 * Math.Sin(radTir * angle(343.2 + 450.37 * JS1900))
		Ax = Ax + 0.0018 * Math.Sin(radTir * angle(251.3 + 0.2 * JS1900))
		Ax = Ax + 0.0018 * Math.Sin(radTir * angle(297.8 + 4452.67 * JS1900))
		Ax = Ax + 0.002 * Math.Sin(radTir * angle(247.1 + 329.64 * JS1900))
		Ax = Ax + 0.0048 * Math.Sin(radTir * angle(234.95 + 19.341 * JS1900))
		Ax = Ax + 0.02 * Math.Sin(radTir * angle(355.05 + 719.981 * JS1900))
		Ax = Ax + (1.9146 - 0.00005 * JS1900) * Math.Sin(radTir * angle(357.538 + 359.991 * JS1900))
		Ax = Ax + angle(280.4603 + 360.00769 * JS1900)
		getTaiyoKoke = angle(Ax)
	End Function
	
	''' <summary>
	''' Estimates in one pass, without the search of getGdayJstFromKoke, the Julian day at which
	''' longitude dblKoke is reached in intYear. dblKoke is raised by 75, q combines years from 1975
	''' with the longitude, e sums periodic terms in q and w is a slowly varying rate near 0.985648;
	''' the day count q × 365.25 - e / w is then scaled and offset into a Julian day.
	''' </summary>
	Function getJdayFromKoke(ByVal intYear As Integer, ByVal dblKoke As Double) As Double
		
		Dim q, e, w As Double
		
		dblKoke = dblKoke + 75
		q = (intYear - 1975) * 0.999978626 + dblKoke * 0.0027777184 + 0.016566868
		e = Math.Sin(-0.7754 * q + 4.21) * 0.0003
		e = e + Math.Sin(18.849 * q + 6.102) * 0.0003
		e = e - Math.Sin(12.5667 * q + 3.457) * 0.0004
		e = e + Math.Sin(5.2238 * q + 4.081) * 0.0004
		e = e + Math.Sin(5.5076 * q + 4.622) * 0.0004
		e = e + Math.Sin(-0.3981 * q + 1.73) * 0.0005
		e = e + Math.Sin(-0.0262 * q + 0.176) * 0.0005
		e = e + Math.Sin(5.8849 * q + 4.173) * 0.0006
		e = e + Math.Sin(-0.5297 * q + 0.211) * 0.0007
		e = e + Math.Sin(1.5774 * q + 0.934) * 0.0007
		e = e + Math.Sin(11.5068 * q + 3.63) * 0.0008
		e = e + Math.Sin(3.9301 * q + 3.684) * 0.0013
		e = e + Math.Sin(7.8604 * q + 4.231) * 0.0015
		e = e + Math.Sin(-0.0035 * q + 5.126) * 0.0018
		e = e + Math.Sin(-77.7138 * q + 5.833) * 0.0018
		e = e + Math.Sin(5.7533 * q + 4.974) * 0.002
		e = e - Math.Sin(-0.33756 * q + 4.3396) * 0.0048
		e = e + Math.Sin(12.566 * q + 6.1621) * 0.02
		e = e + Math.Sin(6.28302 * q + 6.22264) * (1.9159 - 0.000048 * q)
		w = Math.Sin(12.566 * q + 1.44971) * 0.000688
		w = w + Math.Sin(6.28302 * q + 1.51025) * (0.032957 - 0.00000083 * q)
		w = w + 0.985648
		getJdayFromKoke = (q * 365.25 - e / w + 42412.0008347) / 1.0000000317 + 2400000 + 0.375
		
	End Function
	
	''' <summary>
	''' Adding 0.875 before splitting into whole day y and fraction g moves the day boundary so that
	''' g counts hours on the local clock. ko counts Gregorian century corrections after day
	''' 1867216.25, and kk, ri, k and i then peel off years, days and months by the 365.25 and
	''' 30.6001 rules.
	''' </summary>
	Function gregorianDayJST(ByVal dblJday As Double) As Date
		
		Dim k, ri, i, ko, kk, y, g, Bf As Double
		Dim hi, Bm, By, Bd As Integer
		Dim ji, hun As Integer
		
		dblJday = dblJday + 0.875
		y = Math.Floor(dblJday)
		g = dblJday - y
		
		' グレゴリオ暦への変換
		ko = Math.Floor((y - 1867216.25) / 36524.25)
		kk = Math.Floor(y + 1 + ko - Math.Floor(ko / 4)) + 1524
		ri = Math.Floor((kk - 122.1) / 365.25)
		k = Math.Floor(365.25 * ri)
		i = Math.Floor((kk - k) / 30.6001)
		hi = Math.Floor(kk - k - Math.Floor(30.6001 * i))
		' By holds the year and Bm the month. i of 14 or 15 means January or February of the next
		' year. Example: 2451544.5 gives ko 15, kk 2453082, ri 6715, i 14 and hi 1, which is
		' 2000/1/1 9:00.
		If i < 13.5 Then Bm = i - 1 Else Bm = i - 13
		If Bm > 2.5 Then
			By = ri - 4716
		Else
			By = ri - 4715
		End If
		Bd = hi
		Bf = g * 24
		ji = Math.Floor(Bf)
		' Minutes are rounded to the nearest whole minute and seconds are dropped. They are added
		' to the hour, so a minute rounded up to 60 carries into the next hour.
		hun = Math.Floor((Bf - ji) * 60 + 0.5)
		' The text is parsed with the current culture, and the rounded minutes are added
		' afterwards.
		gregorianDayJST = Date.Parse(By.ToString & "/" & Bm.ToString & "/" & Bd.ToString & " " & ji.ToString & ":00").AddMinutes(hun)
		
	End Function
End Class
