''' <summary>
''' Loads one of three embedded star catalogues into an array indexed by catalogue number, and draws
''' the stars through the projection in zahyo. The constructor sets display defaults and a colour
''' for each spectral letter, then calls setCatalog. setCatalog turns each CSV line into an AKose
''' holding tokyu, two coordinate strings, a spectral letter and, for hip_main, a colour computed
''' from B−V. draw and drawAroundPolaris walk indices 1 to starsNum, skip empty slots and draw only
''' stars whose tokyu is at most minTokyu. setCatalog replaces the array each time it runs.
''' </summary>
Public Class Koses
  Inherits Tentais

  ''' <summary>
  ''' A slot stays Nothing when no catalogue line gave that number, and numbers above 121000 do not
  ''' fit.
  ''' </summary>
  Private myKose(121000) As AKose

  Private bolRealColorShow As Boolean
  Private bolNumColorKose As Boolean
  Private bolShineShow As Boolean

  Public Sub New(ByVal myZahyo As TenkyuZahyo, ByVal myCatalogName As String)
    zahyo = myZahyo
    t = New TenmonLib
    gDayJST = Now
    ' The date joined with " 20:00:00" converts back to 20:00 of the current day.
    gDayJST = gDayJST.Date & " 20:00:00"

    color = Color.Yellow
    minTokyu = 6
    width = 2
    lineWidth = 1
    idoKeido.setValue(135, 35)
    kogaiLevel = 1

    numFontSize = 6
    numFontName = "ＭＳ ゴシック"

    fill = True

    show = True
    chukoHakumeShow = True
    kogaiShow = True
    numShow = False
    nameShow = False
    widthAsMagShow = False

    ' draw looks up a star's letter here when spectrumShow is on. "Z", used for lines with no
    ' usable letter, takes the base colour.
    Me.Item("O") = Color.DeepSkyBlue
    Me.Item("B") = Color.LightSkyBlue
    Me.Item("A") = Color.White
    Me.Item("F") = Color.Khaki
    Me.Item("G") = Color.Yellow
    Me.Item("K") = Color.Orange
    Me.Item("M") = Color.Red
    Me.Item("Z") = color

    setCatalog(myCatalogName, Nothing)
  End Sub

  Public Property shineShow() As Boolean
    Get
      Return bolShineShow
    End Get
    Set(ByVal value As Boolean)
      bolShineShow = value
    End Set
  End Property

  Public Property realColorShow() As Boolean
    Get
      Return bolRealColorShow
    End Get
    Set(ByVal value As Boolean)
      bolRealColorShow = value
    End Set
  End Property

  Public Property numColorKose() As Boolean
    Get
      Return bolNumColorKose
    End Get
    Set(ByVal value As Boolean)
      bolNumColorKose = value
    End Set
  End Property

  Default Public ReadOnly Overloads Property Item(ByVal i As Integer) As AKose
    Get
      Item = myKose(i)
    End Get
  End Property

  Public Sub setCatalog(ByVal catalogName As String, ByVal bar As System.Windows.Forms.ProgressBar)

    Dim k As Integer
    Dim k0 As Integer
    Dim m As Integer
    Dim n As Integer
    Dim h As String, d As String, t As Single
    Dim c As Color, s As String


    Dim x() As String
    Dim ky(100) As String

    ReDim x(121000)
    ' The stars of a catalogue read before are dropped, so none is drawn as part of this one.
    ReDim myKose(121000)
    Me.catalogName = catalogName.ToLower
    h = ""
    d = ""
    s = ""

    If catalogName.ToLower = "yale45" Then
      x = Split(My.Resources.YALE45, vbCrLf)
    ElseIf catalogName.ToLower = "yale" Then
      x = Split(My.Resources.YALE, vbCrLf)
    ElseIf catalogName.ToLower = "hip_main" Then
      x = Split(My.Resources.HIP_MAIN, vbCrLf)
    End If

    ' Element 0 is skipped as a header and the last element is not read. A header, three data
    ' lines and a trailing CrLf split into indices 0 to 4, which gives k0 = 3.
    k0 = x.GetUpperBound(0) - 1
    If bar IsNot Nothing Then bar.Maximum = k0

    For k = 1 To k0
      If bar IsNot Nothing Then bar.PerformStep()

      ' The fields are the number, the setHMS string, the setDMS string, tokyu, a spectral code
      ' and, for hip_main, B−V.
      ky = x(k).Split(",")
      m = Val(ky(0))
      h = ky(1)
      d = ky(2)
      t = Val(ky(3))

      If m > n Then n = m
      ' An empty or absent fifth field throws here, and the star gets "Z".
      Try
        s = ky(4).Substring(0, 1)
      Catch
        s = "Z"

      End Try
      s = s.ToUpper

      ' Other letters are folded onto one that has a colour, so "C" becomes "M", "W" becomes "O"
      ' and unknown letters become "Z".
      If s = "O" Or s = "B" Or s = "A" Or s = "F" Or s = "G" Or s = "K" Or s = "M" Or s = "Z" Then
      ElseIf s = "S" Or s = "N" Or s = "C" Then
        s = "M"
      ElseIf s = "R" Then
        s = "K"
      ElseIf s = "W" Then
        s = "O"
      ElseIf s = "D" Then
        s = "A"
      ElseIf s = "P" Then
        s = "O"
      ElseIf s = "L" Or s = "T" Or s = "Y" Then
        s = "M"
      ElseIf s = "s" Or s = "k" Or s = "p" Then
      Else
        s = "Z"
      End If
      ' A missing or bad B−V field gives white. Other catalogues store black, which draw never
      ' uses because it reads realcolor only for hip_main.
      If catalogName.ToLower = "hip_main" Then
        Try
          c = getRealColorByBV(Val(ky(5)))
        Catch ex As Exception
          c = Color.White
        End Try
      Else
        c = Color.Black
      End If
      ' Val gives 0 for a missing number, so the line index is used instead. A repeated number
      ' overwrites the earlier star, and a line lacking either coordinate string stores nothing.
      If m = 0 Then m = k
      If d <> "" And h <> "" Then
        myKose(m) = New AKose
        myKose(m).tokyu = t
        myKose(m).sekii.setDMS(d)
        myKose(m).sekkei.setHMS(h)
        myKose(m).spectrum = s
        myKose(m).realcolor = c
      End If
    Next
    ' starsNum is the larger of the top number and the line count, so the drawing loops reach
    ' every filled slot. Numbers 5, 7 and 12 in a three-line file give starsNum = 12.
    If n > k0 Then
      starsNum = n
    Else
      starsNum = k0
    End If

  End Sub
  Public Overridable Sub draw(ByVal g As Graphics, ByVal zoom As Double)
    If show = False Then Exit Sub
    Dim k As Integer
    Dim myTokyu As Single
    Dim myR As Single  '恒星の半径[pixel]
    Dim myX As Single
    Dim myY As Single
    Dim myPX As Single
    Dim myTenkyuX As Single
    Dim myTenkyuY As Single
    Dim pen As Pen
    Dim brush As SolidBrush, brushNum As SolidBrush, brush75 As SolidBrush, brush50 As SolidBrush
    Dim brush25 As SolidBrush, brush125 As SolidBrush
    Dim f As Font
    Dim r As Single
    pen = New Pen(color)
    brush = New SolidBrush(color)
    brushNum = New SolidBrush(numFontColor)
    brush75 = New SolidBrush(Color.FromArgb(192, brush.Color))
    brush50 = New SolidBrush(Color.FromArgb(128, brush.Color))
    brush25 = New SolidBrush(Color.FromArgb(64, brush.Color))
    brush125 = New SolidBrush(Color.FromArgb(32, brush.Color))

    f = New Font(numFontName, numFontSize * zoom)
    pen.Width = lineWidth

    For k = 1 To starsNum
      If myKose(k) IsNot Nothing Then
        myTokyu = myKose(k).tokyu
        myPX = getKoseR(myTokyu, widthAsMagShow)
        myTenkyuX = zahyo.toTenkyugi(myKose(k).sekkeiSekii).pX
        myTenkyuY = zahyo.toTenkyugi(myKose(k).sekkeiSekii).pY
        myR = myPX * zoom
        myX = myTenkyuX * zoom
        myY = myTenkyuY * zoom

        If myTokyu <= minTokyu Then
          ' When both tests pass, real colour wins. Neither test changes inside the loop, so in
          ' one call either every drawn star is recoloured or all of them keep the base colour.
          If catalogName = "hip_main" And bolRealColorShow = True Then
            pen.Color = myKose(k).realcolor
            brush.Color = myKose(k).realcolor
          ElseIf Me.spectrumShow Then
            If myKose(k).spectrum = "N" Then
              pen.Color = color
              brush.Color = color
            Else
              pen.Color = Item(myKose(k).spectrum)
              brush.Color = Item(myKose(k).spectrum)
            End If
          End If
          If fill = True Then
            ' Five discs are painted from largest to smallest, with radii of 8 down to 4 eighths
            ' of myR and alpha 32, 64, 128, 192 and 255, so they stack into a bright core. For
            ' example, myR = 8 gives radii of 8, 7, 6, 5 and 4 pixels. The translucent brushes are
            ' refreshed first because brush may have just been recoloured.
            If shineShow Then
              r = myR / 8
              Dim r4, r5, r6, r7 As Single
              r4 = r * 4
              r5 = r * 5
              r6 = r * 6
              r7 = r * 7
              brush75.Color = Color.FromArgb(192, brush.Color)
              brush50.Color = Color.FromArgb(128, brush.Color)
              brush25.Color = Color.FromArgb(64, brush.Color)
              brush125.Color = Color.FromArgb(32, brush.Color)
              g.FillEllipse(brush125, myX - myR, myY - myR, myR * 2, myR * 2)
              g.FillEllipse(brush25, myX - r7, myY - r7, r7 * 2, r7 * 2)
              g.FillEllipse(brush50, myX - r6, myY - r6, r6 * 2, r6 * 2)
              g.FillEllipse(brush75, myX - r5, myY - r5, r5 * 2, r5 * 2)
              g.FillEllipse(brush, myX - r4, myY - r4, r4 * 2, r4 * 2)
            Else
              g.FillEllipse(brush, myX - myR, myY - myR, myR * 2, myR * 2)
            End If
          Else
            g.DrawEllipse(pen, myX - myR, myY - myR, myR * 2, myR * 2)
          End If
          If numShow = True Then
            If numColorKose = True Then
              g.DrawString(k.ToString, f, brush, New Point(myX + myR, myY))
            Else
              g.DrawString(k.ToString, f, brushNum, New Point(myX + myR, myY))
            End If
          End If
        End If
      End If
    Next
    pen.Dispose()
    brush.Dispose()
    brushNum.Dispose()
    brush75.Dispose()
    brush50.Dispose()
    brush25.Dispose()
    brush125.Dispose()
    f.Dispose()
  End Sub

  ''' <summary>
  ''' Gives the radius in pixels at zoom 1. In magnitude mode the radius shrinks by a factor of √2.5
  ''' per unit of tokyu: with width 2, tokyu 1 gives 1 and tokyu 3 gives 0.4. Otherwise it falls
  ''' linearly, with tokyu capped at 6 but not floored: with width 2 it is 1 at tokyu 0, 1/13 at 6
  ''' and 16/13 at −1.5.
  ''' </summary>
  Public Function getKoseR(ByVal tokyu As Single, ByVal widthAsMagShow As Boolean) As Single
    Dim r As Single, t As Single
    If widthAsMagShow Then
      r = width / 2 / (Math.Sqrt(2.5) ^ (tokyu - 1.0))
    Else
      If tokyu > 6.0 Then
        t = 6.0
      Else
        t = tokyu
      End If
      r = width / 2 / 13.0 * (13.0 - t * 2)
    End If
    getKoseR = r
  End Function

  Private Function getRealColorByBV(ByVal B_V As Double) As Color
    Dim x, t As Double, p, q, q0, r0 As Double, z(3) As Double, m(9) As Double
    Dim i As Integer

    ' t is a temperature estimate. x and then p are the CIE 1931 x and y chromaticity of a black
    ' body at t, taken from cubic fits that switch at 2222 and 4000. For example, B−V = 0.65 gives
    ' t = 6000, x ≈ 0.322 and p ≈ 0.332.
    t = 9000 / (B_V + 0.85)

    m(0) = 3.241
    m(1) = -1.5374
    m(2) = -0.4986
    m(3) = -0.9692
    m(4) = 1.876
    m(5) = 0.0416
    m(6) = 0.05563
    m(7) = -0.204
    m(8) = 1.057
    If t < 4000 Then
      x = -0.2661239 * (10 ^ 9 / (t ^ 3))
      x = x - (0.234358 * (10 ^ 6 / (t ^ 2)))
      x = x + (0.8776956 * (10 ^ 3 / t))
      x = x + (0.179910)
    Else
      x = -3.0258469 * (10 ^ 9 / (t ^ 3))
      x = x + (2.1070379 * (10 ^ 6 / (t ^ 2)))
      x = x + (0.2226347 * (10 ^ 3 / t))
      x = x + (0.24039)
    End If

    If t < 2222 Then
      p = (-1.1063814 * (x ^ 3)) - (1.3481102 * (x ^ 2)) + (2.18555832 * x) - (0.20219683)
    ElseIf t >= 2222 And t < 4000 Then
      p = (-0.9549476 * (x ^ 3)) - (1.37418593 * (x ^ 2)) + (2.09137015 * x) - (0.16748867)
    Else
      p = (3.081758 * (x ^ 3)) - (5.8733867 * (x ^ 2)) + (3.75112997 * x) - (0.37001483)
    End If

    ' At luminance q0 = 0.5, q and r0 are the matching X and Z, and m maps X, Y and Z to linear
    ' red, green and blue. For t = 6000 this gives about 0.544, 0.489 and 0.477.
    q0 = 0.5
    q = q0 / p * x
    r0 = q0 / p * (1 - x - p)
    z(0) = m(0) * q + m(1) * q0 + m(2) * r0
    z(1) = m(3) * q + m(4) * q0 + m(5) * r0
    z(2) = m(6) * q + m(7) * q0 + m(8) * r0
    ' Each channel is clipped at 0, raised to the power 1/2.2, scaled by 256 and capped at 255, so
    ' the t = 6000 example ends near (194, 185, 183).
    For i = 0 To 2
      If z(i) < 0 Then z(i) = 0
      z(i) = z(i) ^ (1 / 2.2)
      z(i) = System.Math.Round(z(i) * 256) ' rgb 256階調
      If z(i) > 255 Then z(i) = 255      '255を越えたら255にする
    Next

    getRealColorByBV = System.Drawing.Color.FromArgb(z(0), z(1), z(2))

  End Function

  ''' <summary>
  ''' Draws in black only the stars whose projected ptype is −3. They are shifted so that a star at
  ''' (x0 + 2.5·planeL, y0 − 2·planeL) lands at (px, py) before zoom. The radius repeats the
  ''' getKoseR formula inline, and there is no colour, shine or label.
  ''' </summary>
  Public Sub drawAroundPolaris(ByVal px As Single, ByVal py As Single,
    ByVal g As Graphics, ByVal zoom As Double)
    If show = False Then Exit Sub
    Dim k As Integer
    Dim myR As Single  '恒星の半径[pixel]
    Dim myX As Single
    Dim myY As Single
    Dim myPX As Single
    Dim myTenkyuX As Single
    Dim myTenkyuY As Single
    Dim pen As Pen
    Dim brush As SolidBrush
    Dim x0 As Single, y0 As Single, pp As Single
    Dim r As Single
    pen = New Pen(Color.Black)
    brush = New SolidBrush(Color.Black)

    pen.Width = lineWidth

    x0 = zahyo.x0
    y0 = zahyo.y0
    pp = zahyo.planeL
    For k = 1 To starsNum
      If myKose(k) IsNot Nothing Then
        If widthAsMagShow Then
          myPX = width / 2 / (Math.Sqrt(2.5) ^ (myKose(k).tokyu - 1.0))
        Else
          If myKose(k).tokyu > 6.0 Then
            r = 6.0
          Else
            r = myKose(k).tokyu
          End If
          myPX = width / 2 / 13.0 * (13.0 - r * 2)
        End If
        myTenkyuX = zahyo.toTenkyugi(myKose(k).sekkeiSekii).pX
        myTenkyuY = zahyo.toTenkyugi(myKose(k).sekkeiSekii).pY

        If zahyo.toTenkyugi(myKose(k).sekkeiSekii).ptype = -3 Then
          myR = myPX * zoom
          myX = (myTenkyuX - x0 - pp * 2.5 + px)
          myY = py - (y0 - myTenkyuY - pp * 2)
          myX = myX * zoom
          myY = myY * zoom
          If myKose(k).tokyu <= minTokyu Then
            If fill = True Then
              g.FillEllipse(brush, myX - myR, myY - myR, myR * 2, myR * 2)
            Else
              g.DrawEllipse(pen, myX - myR, myY - myR, myR * 2, myR * 2)
            End If
          End If


        End If
      End If
    Next
    pen.Dispose()
    brush.Dispose()
  End Sub

  Public Function Clone() As Koses
    ' MemberwiseClone is shallow, so the clone shares myKose and its stars until the setCatalog of
    ' either instance ReDims that instance's own array.
    Clone = CType(MemberwiseClone(), Koses)
  End Function
End Class
