Imports System.Drawing.Drawing2D
Imports tenshogi.TenmonLib
''' <summary>
''' 架台の日付環：その年の日数（365または366）の目盛、月名と日の数字。
''' </summary>
Public Class Hizuke

    Private intYear As Integer                  '年
    Private intFontSizeGatsu As Integer = 8         '月の文字のサイズ
    Private intFontSizeNichi As Integer = 4         '日の文字のサイズ
    Private intLineWidth As Integer             '線の太さ
    Private intLineStyle As Integer             '線の種類
    Private strFontNameGatsu As String = "ＭＳ ゴシック" '月の書体
    Private strFontNameNichi As String = "ＭＳ ゴシック" '日の書体
    Private clrFontColorGatsu As Color = Color.Black '月の文字色
    Private clrFontColorNichi As Color = Color.Black '日の文字色
    Private clrColor As Color = Color.Black     '線の色
    Private clrBackColor As Color = Color.White '背景色
    Private myZahyo As TenkyuZahyo          '天球座標クラスの変数

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
    End Sub

    '年プロパティ
    Public Property year() As Integer
        Get
            year = intYear
        End Get
        Set(ByVal value As Integer)
            intYear = value
        End Set
    End Property
    '線色プロパティ
    Public Property color() As Color
        Get
            color = clrColor
        End Get
        Set(ByVal value As Color)
            clrColor = value
        End Set
    End Property
    '背景色プロパティ
    Public Property backColor() As Color
        Get
            backColor = clrBackColor
        End Get
        Set(ByVal value As Color)
            clrBackColor = value
        End Set
    End Property
    '線の種類プロパティ
    Public Property lineStyle() As Integer
        Get
            lineStyle = intLineStyle
        End Get
        Set(ByVal value As Integer)
            intLineStyle = value
        End Set
    End Property
    '線の太さプロパティ
    Public Property lineWidth() As Integer
        Get
            lineWidth = intLineWidth
        End Get
        Set(ByVal value As Integer)
            intLineWidth = value
        End Set
    End Property
    Public Property fontSizeGatsu() As Integer
        Get
            fontSizeGatsu = intFontSizeGatsu
        End Get
        Set(ByVal value As Integer)
            intFontSizeGatsu = value
        End Set
    End Property
    Public Property fontSizeNichi() As Integer
        Get
            fontSizeNichi = intFontSizeNichi
        End Get
        Set(ByVal value As Integer)
            intFontSizeNichi = value
        End Set
    End Property
    Public Property fontNameGatsu() As String
        Get
            fontNameGatsu = strFontNameGatsu
        End Get
        Set(ByVal value As String)
            strFontNameGatsu = value
        End Set
    End Property
    Public Property fontNameNichi() As String
        Get
            fontNameNichi = strFontNameNichi
        End Get
        Set(ByVal value As String)
            strFontNameNichi = value
        End Set
    End Property
    Public Property fontColorGatsu() As Color
        Get
            fontColorGatsu = clrFontColorGatsu
        End Get
        Set(ByVal value As Color)
            clrFontColorGatsu = value
        End Set
    End Property
    Public Property fontColorNichi() As Color
        Get
            fontColorNichi = clrFontColorNichi
        End Get
        Set(ByVal value As Color)
            clrFontColorNichi = value
        End Set
    End Property

    Public Sub draw(ByVal rx0 As Integer, ByVal ry0 As Integer, _
                    ByVal g As Graphics, ByVal zoom As Double)
    End Sub
End Class
