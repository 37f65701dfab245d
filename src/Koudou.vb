' Traces the great circle tilted 23.5° to the celestial equator (the ecliptic) in one-degree steps
' and draws it as short segments with the chosen colour, width and dash style. Each point is
' projected through myZahyo. Consecutive points are joined only when the projection keeps them
' together.
Option Explicit On
Public Class Koudou
  Private clrColor As Color
  Private intWidth As Integer
  Private intStyle As Integer
  Private bolShow As Boolean

  Private myZahyo As TenkyuZahyo

  Public Sub New(ByVal zahyo As TenkyuZahyo)
    myZahyo = zahyo
    clrColor = Color.Yellow
    intStyle = 1
    bolShow = True
  End Sub
  Public Property show()
    Get
      Return bolShow
    End Get
    Set(ByVal value)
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

  Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
    Dim i As Integer
    Dim rad As Double = Math.PI
    Dim r, r0 As Single
    Dim x, x0 As Single, y, y0 As Single
    Dim a, b, c As Single
    Dim type, type0 As Integer
    Dim p As TenmonLib.stcSekkeiSekiiZahyo

    Dim pen As New Pen(clrColor)
    If bolShow = False Then
    Else
      pen.Width = intWidth
      ' Styles outside 0 to 2 keep the pen's default dash style.
      Select Case intStyle
        Case 0
          pen.DashStyle = Drawing2D.DashStyle.Solid
        Case 1
          pen.DashStyle = Drawing2D.DashStyle.Dot
        Case 2
          pen.DashStyle = Drawing2D.DashStyle.Dash
      End Select
      ' Because a is −66.5°, c is atan(tan b·cos 23.5°). Adding π for 90 ≤ b < 270 puts r in the
      ' same half-turn as b, and r0 works out to atan(sin r·tan 23.5°).
      a = -66.5 * rad / 180
      For i = 0 To 360
        b = i * rad / 180
        c = Math.Atan(-Math.Tan(b) * Math.Sin(a))
        If i < 90 Then
          r = c
        ElseIf i < 180 Then
          r = c + rad
        ElseIf i < 270 Then
          r = c + rad
        Else
          r = c
        End If
        r0 = Math.Atan(-Math.Sin(r) / Math.Tan(a))
        p.setRadValue(r, r0)
        x = myZahyo.toTenkyugi(p).pX * zoom
        y = myZahyo.toTenkyugi(p).pY * zoom
        type = myZahyo.toTenkyugi(p).ptype
        ' A segment is skipped at the first point, across a change of ptype, or when x jumps by
        ' planeL/4·zoom or more, for example 100 pixels for planeL 400 at zoom 1.
        If i <> 0 And Math.Abs(x - x0) < myZahyo.planeL / 4 * zoom And type = type0 Then g.DrawLine(pen, x, y, x0, y0)

        x0 = x
        y0 = y
        type0 = type
      Next
    End If
    pen.Dispose()
  End Sub

End Class
