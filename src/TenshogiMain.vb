' Holds the print settings and the chart parts, and draws one sheet per call onto a Graphics. Each
' draw method first pushes the current year and month into the part it draws, and for the stand
' also the location and latitude-longitude. It then draws that part at the shared zoom, followed
' by the user lines, texts and images for the same sheet, in that order, so they land over the
' base drawing. Settings changed through the properties reach the parts only at the next draw
' call, and every part works through the one coordinate object held in myZahyo.
Imports tenshogi.Zahyo
Public Class TenshogiMain

    Private strPaper As String
    ''' <summary>
    ''' Zoom factor passed unchanged to every draw call; it starts at 1.0 and is not range-checked
    ''' here.
    ''' </summary>
    Private sngZoom As Single = 1.0
    ''' <summary>
    ''' Year and month stay 0 until set, and are copied into the parts on each draw.
    ''' </summary>
    Private intYear As Integer
    Private intMonth As Integer

    Private myTenkyu As Tenkyu
    Private myKadai As Kadai
    Private myZahyo As New TenkyuZahyo()
    Private myIdoKeido As TenmonLib.stcIdoKeidoZahyo
    Private myLocation As Locations.stcLocations

    Private myUserLines As UserLines
    Private myUserTexts As UserTexts
    Private myUserImages As UserImages

    ''' <summary>
    ''' Every part gets the same TenkyuZahyo instance, so a coordinate change made through zahyo
    ''' reaches the chart, the stand and all user items alike.
    ''' </summary>
    Public Sub New()
        myTenkyu = New Tenkyu(myZahyo)
        myKadai = New Kadai(myZahyo, myTenkyu)
        myUserTexts = New UserTexts(myZahyo)
        myUserLines = New UserLines(myZahyo)
        myUserImages = New UserImages(myZahyo, "mark.png")
        ' Default paper name; this class only stores it and never reads it itself.
        Me.strPaper = "A4*2"
    End Sub

    Public Property paper() As String
        Get
            Return strPaper
        End Get
        Set(ByVal strPaper As String)
            Me.strPaper = strPaper
        End Set
    End Property

    Public Property zoom() As Single
        Get
            Return Me.sngZoom
        End Get
        Set(ByVal sngZoom As Single)
            Me.sngZoom = sngZoom
        End Set
    End Property

    Public Property year() As Integer
        Get
            Return Me.intYear
        End Get
        Set(ByVal intYear As Integer)
            Me.intYear = intYear
        End Set
    End Property

    Public Property month() As Integer
        Get
            Return Me.intMonth
        End Get
        Set(ByVal intMonth As Integer)
            Me.intMonth = intMonth
        End Set
    End Property

    Public Property location() As Locations.stcLocations
        Get
            Return Me.myLocation
        End Get
        Set(ByVal myLocation As Locations.stcLocations)
            Me.myLocation = myLocation
        End Set
    End Property

    Public Property idoKeido() As TenmonLib.stcIdoKeidoZahyo
        Get
            Return Me.myIdoKeido
        End Get
        Set(ByVal myIdoKeido As TenmonLib.stcIdoKeidoZahyo)
            Me.myIdoKeido = myIdoKeido
        End Set
    End Property

    ''' <summary>
    ''' Has no setter, so the shared coordinate object handed to every part in the constructor
    ''' cannot be replaced through this class.
    ''' </summary>
    Public ReadOnly Property zahyo() As TenkyuZahyo
        Get
            Return Me.myZahyo
        End Get
    End Property

    Public Property kadai() As Kadai
        Get
            Return Me.myKadai
        End Get
        Set(ByVal myKadai As Kadai)
            Me.myKadai = myKadai
        End Set
    End Property


    Public Property tenkyu() As Tenkyu
        Get
            Return Me.myTenkyu
        End Get
        Set(ByVal myTenkyu As Tenkyu)
            Me.myTenkyu = myTenkyu
        End Set
    End Property

    ''' <summary>
    ''' Has no field of its own; it reads and writes the koses of whatever Tenkyu is current, so
    ''' replacing tenkyu also changes what this returns.
    ''' </summary>
    Public Property koses() As Koses
        Get
            Return myTenkyu.koses
        End Get
        Set(ByVal koses As Koses)
            myTenkyu.koses = koses
        End Set
    End Property


    Public Property userLines() As UserLines
        Get
            Return Me.myUserLines
        End Get
        Set(ByVal myLines As UserLines)
            Me.myUserLines = myLines
        End Set
    End Property

    Public Property userTexts() As UserTexts
        Get
            Return Me.myUserTexts
        End Get
        Set(ByVal myTexts As UserTexts)
            Me.myUserTexts = myTexts
        End Set
    End Property

    Public Property userImages() As UserImages
        Get
            Return Me.myUserImages
        End Get
        Set(ByVal myImages As UserImages)
            Me.myUserImages = myImages
        End Set
    End Property

    Public Sub drawTenkyu(ByVal g As System.Drawing.Graphics)
        ' Copied on every call, so a year or month set after the last draw takes effect only now.
        myTenkyu.year = Me.year
        myTenkyu.month = Me.month
        myTenkyu.draw(g, sngZoom)
        ' The first argument selects the sheet: 1 for the sky chart, 3 for the difference chart, 2
        ' for the stand.
        myUserLines.draw(1, g, sngZoom)
        myUserTexts.draw(1, g, sngZoom)
        myUserImages.draw(1, g, sngZoom)
    End Sub

    Public Sub drawTenkyuSabun(ByVal g As System.Drawing.Graphics)
        myTenkyu.year = Me.year
        myTenkyu.month = Me.month
        ' Same preparation as drawTenkyu, but the base drawing comes from drawDifference and the
        ' user items are drawn for sheet 3.
        myTenkyu.drawDifference(g, sngZoom)
        myUserLines.draw(3, g, sngZoom)
        myUserTexts.draw(3, g, sngZoom)
        myUserImages.draw(3, g, sngZoom)
    End Sub

    Public Sub drawKadai(ByVal g As System.Drawing.Graphics)
        myKadai.idoKeido = Me.idoKeido
        ' The stand takes year and month as text, so month 3 becomes "3" with no zero padding.
        myKadai.year = Me.year.ToString
        myKadai.month = Me.month.ToString
        myKadai.location = Me.location
        myKadai.draw(g, sngZoom)
        myUserLines.draw(2, g, sngZoom)
        myUserTexts.draw(2, g, sngZoom)
        myUserImages.draw(2, g, sngZoom)
    End Sub

    Public Sub drawPageBorderLine(ByVal g As System.Drawing.Graphics)
        ' Draws only the page border, at the same zoom, with no user items over it.
        myTenkyu.DrawPageBorderLine(g, sngZoom)
    End Sub

End Class
