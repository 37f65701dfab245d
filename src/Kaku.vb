' Holds one angle, a declination or right ascension, in degrees, hours and radians at once; every
' setter and parser rewrites all three fields together, so any getter reads matching values.
' Values come in through the deg, ji or rad properties, or by parsing fixed-width digit strings
' with setDMS, setHM or setHMS, which also return the radian value.
Imports System
Imports System.IO '20150314Ａ--
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D

'------------------------------------------------------------------------------------
'   赤緯・赤経値のクラス
'------------------------------------------------------------------------------------
Public Class Kaku

#Region "変数・プロパティーの定義"
    '変数
    Private dblDeg As Double    '赤緯・赤経（度）
    Private dblJi As Double     '赤緯・赤経（時）
    Private dblRad As Double    '赤緯・赤経（ラジアン）

    'コンストラクタ
    Sub New()
        dblDeg = 0.0
        dblJi = 0.0
        dblRad = 0.0
    End Sub

    '左辺値呼出しプロパティー
    Property deg() As Double
        Get
            deg = dblDeg
        End Get
        Set(ByVal Value As Double)
            dblDeg = Value
            dblRad = dblDeg / 180 * Math.PI      '赤経値（ラジアン）
            ' Hours are rad/π×12, which equals degrees/15; for example, 90° gives π/2 rad, which
            ' gives 6 h.
            dblJi = dblRad / Math.PI * 12        '赤緯値（時）
        End Set
    End Property

    Property ji() As Double
        Get
            ji = dblJi
        End Get
        Set(ByVal Value As Double)
            dblJi = Value
            ' One hour is 15 degrees, so 1.5 h becomes 22.5° and then π/8 rad.
            dblDeg = dblJi * 15                 '赤経値（度）
            dblRad = dblDeg / 180 * Math.PI     '赤経値（ラジアン）
        End Set
    End Property

    Property rad() As Double
        Get
            rad = dblRad
        End Get
        Set(ByVal Value As Double)
            dblRad = Value
            dblDeg = dblRad / Math.PI * 180     '赤緯値（度）
            dblJi = dblDeg / 15                 '赤緯値（時）
        End Set
    End Property

#End Region

#Region "設定"
    ''' <summary>
    ''' Expects an optional sign followed by DDMMSS; unsigned input is taken as positive.
    ''' </summary>
    Function setDMS(ByVal DMS As String) As Double  '度分秒の格納
        Dim work As String

        If Left(DMS, 1) = "+" Or Left(DMS, 1) = "-" Then
            work = DMS
        Else
            work = "+" & DMS
        End If
        ' Degrees come from characters 2–3, minutes from 4–5 and seconds from the last two; for
        ' example, "-123045" gives 12 + 30/60 + 45/3600 = 12.5125.
        dblDeg = Val(Mid(work, 2, 2)) + Val(Mid(work, 4, 2)) / 60 + Val(Right(work, 2)) / 3600    'dblDeg:赤緯の度数値
        ' Appending "1" to the sign character gives Val of +1 or -1, so "-123045" ends as
        ' -12.5125°.
        dblDeg = Val(Left(work, 1) & "1") * dblDeg

        dblRad = dblDeg / 180 * Math.PI      '赤緯値（ラジアン）
        dblJi = dblRad / Math.PI * 12        '赤緯値（時）

        setDMS = dblRad
    End Function

    Function setHM(ByVal HM As String) As Double    '時分の格納
        Dim work As String

        ' Only the first four characters (HHMM) are used; input shorter than four characters gives
        ' zero hours.
        If Len(HM) > 4 Then
            work = Left(HM, 4)
        ElseIf Len(HM) = 4 Then
            work = HM
        Else
            work = "0000"
        End If

        ' For example, "0530" gives 5 + 30/60 = 5.5 h, then 82.5°.
        dblJi = Val(Left(work, 2)) + Val(Right(work, 2)) / 60           '赤経値（時）
        dblDeg = dblJi * 15                                             '赤経値（度）
        dblRad = dblDeg / 180 * Math.PI     '赤経値（ラジアン）

        setHM = dblRad
    End Function

    Function setHMS(ByVal HMS As String) As Double  '時分秒の格納
        Dim work As String = ""

        ' Missing trailing seconds digits are padded with zeros, so "05301" becomes "053010";
        ' fewer than four characters give zero.
        If Len(HMS) > 6 Then
            work = Left(HMS, 6)
        ElseIf Len(HMS) = 6 Then
            work = HMS
        ElseIf Len(HMS) = 5 Then
            work = HMS & "0"
        ElseIf Len(HMS) = 4 Then
            work = HMS & "00"
        Else
            work = "000000"
        End If

        dblJi = Val(Left(work, 2)) + Val(Mid(work, 3, 2)) / 60 + Val(Mid(work, 5, 2)) / 60 / 60      '赤経値（時）
        dblDeg = dblJi * 15                                             '赤経値（度）
        dblRad = dblDeg / 180 * Math.PI                                 '赤経値（ラジアン）

        setHMS = dblRad
    End Function

#End Region

End Class
'------------------------------------------------------------------------------------
'   赤緯・赤経値のクラス
'------------------------------------------------------------------------------------
