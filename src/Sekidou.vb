Option Explicit On
''' <summary>
''' 天の赤道。黄道（Koudou）と同じ描き方で、赤緯0°の線を描く。
''' </summary>
Public Class Sekidou
  Private clrColor As Color
  Private intWidth As Integer
  ''' <summary>
  ''' Style 1 is dotted and 2 is dashed. Any other value leaves the pen solid.
  ''' </summary>
  Private intStyle As Integer
  Private bolShow As Boolean

  Private myZahyo As TenkyuZahyo

  Public Sub New(ByVal zahyo As TenkyuZahyo)
    myZahyo = zahyo
    clrColor = Color.Red
    intWidth = 1
    intStyle = 0
    bolShow = True
  End Sub
  Public Property show() As Boolean
    Get
      Return bolShow
    End Get
    Set(ByVal value As Boolean)
      bolShow = value
    End Set
  End Property
  Public Property width() As Integer
    Get
      Return intWidth
    End Get
    Set(ByVal value As Integer)
      intWidth = value
    End Set
  End Property
  Public Property color() As Color
    Get
      Return clrColor
    End Get
    Set(ByVal value As Color)
      clrColor = value
    End Set
  End Property
  Public Property style() As Integer
    Get
      Return intStyle
    End Get
    Set(ByVal value As Integer)
      intStyle = value
    End Set
  End Property

  ''' <summary>
  ''' 赤経を１度ずつ進めて点を求め、隣どうしを結ぶ。面の種類が変わるところや大きく飛ぶところは
  ''' 結ばない。
  ''' </summary>
  Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
    Dim i As Integer
    Dim x, x0, y, y0 As Single
    Dim type, type0 As Integer
    Dim p As TenmonLib.stcSekkeiSekiiZahyo

    If bolShow = False Then Exit Sub
    Dim pen As New Pen(clrColor)
    pen.Width = intWidth
    Select Case intStyle
      Case 1
        pen.DashStyle = Drawing2D.DashStyle.Dot
      Case 2
        pen.DashStyle = Drawing2D.DashStyle.Dash
    End Select
    ' There are 361 samples at i / 15 hours, from 0 h to 24 h, so the last point returns to the
    ' start of the circle. Declination is fixed at 0.
    For i = 0 To 360
      p.setValue(i / 15.0, 0)
      ' Each point is mapped three times with the same input, once for each of pX, pY and ptype.
      x = myZahyo.toTenkyugi(p).pX * zoom
      y = myZahyo.toTenkyugi(p).pY * zoom
      type = myZahyo.toTenkyugi(p).ptype
      ' A segment is drawn only when both points are on the same face type and the horizontal jump
      ' is under a quarter of a face side. This breaks the line where the equator crosses a cut in
      ' the net.
      If i <> 0 And Math.Abs(x - x0) < myZahyo.planeL / 4 * zoom And type = type0 Then g.DrawLine(pen, x, y, x0, y0)
      x0 = x
      y0 = y
      type0 = type
    Next
  End Sub
End Class
