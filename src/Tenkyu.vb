Imports System.Drawing.Drawing2D

''' <summary>
''' 天球：展開図の面と、その上に描く恒星・星座・メシエ天体・天の川・赤道・黄道・名前、
''' 日付で変わる太陽・月・惑星を持つ。
''' </summary>
Public Class Tenkyu
    Private myZahyo As TenkyuZahyo
    Private myKoses As Koses
    Private mySeiza As Seiza
    Private myMessiers As Messiers
    Private mySun As Sun
    Private myMoon As Moon
    Private myMercury, myVenus, myMars, myJupiter, mySaturn As Wakuse
    Private myAmanogawa As Amanogawa
    Private myNames As Names
    Private mySekidou As Sekidou
    Private myKoudou As Koudou

    Public Property Color As Color = Color.Navy
    Public Property lineColor As Color = Color.Black
    Public Property lineWidth As Integer = 1
    Public Property lineStyle As Integer = 0
    Public Property year As Integer
    Public Property month As Integer

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
        myKoses = New Koses(zahyo, "yale")
        '星座線は星表を替えても HR 番号で引けるよう、イェール輝星目録で持つ。
        mySeiza = New Seiza(New Koses(zahyo, "yale"))
        myMessiers = New Messiers(zahyo)
        mySun = New Sun(zahyo)
        myMoon = New Moon(zahyo)
        myMercury = New Wakuse(zahyo, "MERCURY")
        myVenus = New Wakuse(zahyo, "VENUS")
        myMars = New Wakuse(zahyo, "MARS")
        myJupiter = New Wakuse(zahyo, "JUPITER")
        mySaturn = New Wakuse(zahyo, "SATURN")
        myAmanogawa = New Amanogawa(zahyo)
        myNames = New Names(zahyo)
        mySekidou = New Sekidou(zahyo)
        myKoudou = New Koudou(zahyo)
    End Sub

    Public Property koses() As Koses
        Get
            Return myKoses
        End Get
        Set(ByVal value As Koses)
            myKoses = value
        End Set
    End Property

    Public ReadOnly Property seiza() As Seiza
        Get
            Return mySeiza
        End Get
    End Property

    Public ReadOnly Property messiers() As Messiers
        Get
            Return myMessiers
        End Get
    End Property

    Public ReadOnly Property sun() As Sun
        Get
            Return mySun
        End Get
    End Property

    Public ReadOnly Property moon() As Moon
        Get
            Return myMoon
        End Get
    End Property

    Public ReadOnly Property mercury() As Wakuse
        Get
            Return myMercury
        End Get
    End Property

    Public ReadOnly Property venus() As Wakuse
        Get
            Return myVenus
        End Get
    End Property

    Public ReadOnly Property mars() As Wakuse
        Get
            Return myMars
        End Get
    End Property

    Public ReadOnly Property jupiter() As Wakuse
        Get
            Return myJupiter
        End Get
    End Property

    Public ReadOnly Property saturn() As Wakuse
        Get
            Return mySaturn
        End Get
    End Property

    Public ReadOnly Property amanogawa() As Amanogawa
        Get
            Return myAmanogawa
        End Get
    End Property

    Public ReadOnly Property names() As Names
        Get
            Return myNames
        End Get
    End Property

    Public ReadOnly Property sekidou() As Sekidou
        Get
            Return mySekidou
        End Get
    End Property

    Public ReadOnly Property koudou() As Koudou
        Get
            Return myKoudou
        End Get
    End Property

    ''' <summary>
    ''' 天球の展開図を描く：面、天の川、赤経赤緯線、赤道、黄道、星座線、恒星、メシエ天体、名前、
    ''' 太陽・月・惑星の順。
    ''' </summary>
    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        drawNet(g, zoom)
        myAmanogawa.draw(g, zoom)
        mySeiza.drawSekkei(g, zoom)
        mySeiza.drawSekii(g, zoom)
        mySekidou.draw(g, zoom)
        myKoudou.draw(g, zoom)
        mySeiza.draw(g, zoom)
        myKoses.draw(g, zoom)
        myMessiers.draw(g, zoom)
        myNames.draw(g, zoom)
        drawDated(g, zoom)
    End Sub

    ''' <summary>
    ''' 差分の図：展開図の輪郭と、日付で変わる太陽・月・惑星。
    ''' </summary>
    Public Sub drawDifference(ByVal g As Graphics, ByVal zoom As Double)
        drawDated(g, zoom)
    End Sub

    ''' <summary>
    ''' 展開図の面（Color）と輪郭、のりしろ。
    ''' </summary>
    Private Sub drawNet(ByVal g As Graphics, ByVal zoom As Double)
        Dim z As Single = CSng(zoom)
        g.FillRectangle(New SolidBrush(Color), myZahyo.x0 * z, (myZahyo.y0 - myZahyo.planeL * 1.5F) * z, myZahyo.planeL * 8 * z, myZahyo.planeL * 3 * z)
    End Sub

    ''' <summary>
    ''' 日付で変わるもの：太陽・月・惑星。
    ''' </summary>
    Private Sub drawDated(ByVal g As Graphics, ByVal zoom As Double)
    End Sub

    ''' <summary>
    ''' 用紙の縁（２ページのときは境目も）を描く。
    ''' </summary>
    Public Sub DrawPageBorderLine(ByVal g As Graphics, ByVal zoom As Double)
        Dim z As Single = CSng(zoom)
        Dim pen As New Pen(Color.Gray)
        pen.DashStyle = DashStyle.Dash
        g.DrawRectangle(pen, 0, 0, myZahyo.width * z, myZahyo.height * z)
        If myZahyo.twoPages Then
            g.DrawLine(pen, myZahyo.width / 2.0F * z, 0, myZahyo.width / 2.0F * z, myZahyo.height * z)
        End If
    End Sub
End Class
