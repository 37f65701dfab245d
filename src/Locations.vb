''' <summary>
''' Loads place rows holding ken and shi names, a yubin string and decimal longitude and latitude
''' from data\SHICHOSON.DAT or, on any failure, from an embedded copy. It files them in h by ken
''' number and row order. Slot (k, 0) also carries, in its shi field, the count of further rows,
''' which getShiNum relies on. The name lookups turn ken and shi into indices that the getters use
''' on the same array.
''' </summary>
Public Class Locations
  Structure stcLocations
    Dim ken As String
    Dim shi As String
    Dim yubin As String
    Dim tokeiHokui As String
    Dim tokeiDo As Double
    Dim hokuiDo As Double
  End Structure

  ''' <summary>
  ''' The array is indexed by ken number (0 to 48) and row (0 to 400), so rows beyond 400 in one ken
  ''' do not fit.
  ''' </summary>
  Private h(48, 400) As stcLocations

  Default Public ReadOnly Property Location(ByVal k As Integer, ByVal s As Integer) As stcLocations
    Get
      Location = h(k, s)
    End Get
  End Property

  Public ReadOnly Property ken(ByVal k As Integer, ByVal s As Integer) As String
    Get
      ken = h(k, s).ken
    End Get
  End Property

  Public ReadOnly Property shi(ByVal k As Integer, ByVal s As Integer) As String
    Get
      shi = h(k, s).shi
    End Get
  End Property

  Public ReadOnly Property yubin(ByVal k As Integer, ByVal s As Integer) As String
    Get
      yubin = h(k, s).yubin
    End Get
  End Property

  Public ReadOnly Property tokeiHokui(ByVal k As Integer, ByVal s As Integer) As String
    Get
      tokeiHokui = h(k, s).tokeiHokui
    End Get
  End Property

  Public ReadOnly Property tokeiDo(ByVal k As Integer, ByVal s As Integer) As Double
    Get
      tokeiDo = h(k, s).tokeiDo
    End Get
  End Property

  Public ReadOnly Property hokuiDo(ByVal k As Integer, ByVal s As Integer) As Double
    Get
      hokuiDo = h(k, s).hokuiDo
    End Get
  End Property

  Public Function getTokeiDo(ByVal ken As String, ByVal shi As String) As Double
    Dim kk As Integer, ss As Integer
    kk = getKenNum(ken)
    ss = getShiNum(ken, shi)

    getTokeiDo = h(kk, ss).tokeiDo
  End Function

  Public Function getHokuiDo(ByVal ken As String, ByVal shi As String) As Double
    Dim kk As Integer, ss As Integer
    kk = getKenNum(ken)
    ss = getShiNum(ken, shi)

    getHokuiDo = h(kk, ss).hokuiDo
  End Function

  Public Function getTokeiHokui(ByVal ken As String, ByVal shi As String) As String
    Dim kk As Integer, ss As Integer
    kk = getKenNum(ken)
    ss = getShiNum(ken, shi)

    getTokeiHokui = h(kk, ss).tokeiHokui
  End Function

  Public Function getKenNum(ByVal ken As String) As Integer
    Dim k As Integer
    Dim ka As String
    ka = ken.Trim
    For k = 1 To 48
      ' Every ken is scanned and the last match wins. An unknown name leaves the result at 0.
      If h(k, 0).ken = ka Then getKenNum = k
    Next
  End Function
  Public Function getShiNum(ByVal ken As String, ByVal shi As String) As Integer
    Dim k As Integer, s As Integer
    Dim si As String
    si = shi.Trim
    k = getKenNum(ken)
    ' Val reads the count stored as text in slot 0. When no shi matches, the result is 0, so the
    ' getters above read slot 0 of that ken.
    For s = 1 To Val(Me.Location(k, 0).shi)
      If h(k, s).shi = si Then
        getShiNum = s
      End If
    Next
  End Function

  Public Function Clone() As Locations
    ' The clone shares the array h with the original.
    Clone = CType(MemberwiseClone(), Locations)
  End Function

  Public Sub New()
    Dim a, k, k0, s, t As Integer
    Dim l, b As Double
    Dim myKenNo As String = ""
    Dim myKen As String = ""
    Dim myShi As String = ""
    Dim myYubin As String = ""
    Dim StrTokeiDo As String = ""
    Dim StrHokuiDo As String = ""
    Dim stk, shk As Integer
    Dim kek, snk As Integer
    Dim byo, byo1 As Single

    Dim myHokui As String = ""
    Dim tokei As String = ""
    Dim hokui As String = ""


    k = 0
    k0 = 0
    t = 0
    stk = 0
    shk = 0
    kek = 0
    snk = 0
    byo = 0
    byo1 = 0
    l = 0
    b = 0

    Try
      s = FreeFile()
      FileOpen(s, "data\SHICHOSON.DAT", OpenMode.Input)

      ' The first field is read and discarded as a header.
      Input(s, myHokui)
      While EOF(s) = False
        Input(s, myKenNo)
        Input(s, myKen)
        Input(s, myShi)
        Input(s, myYubin)
        Input(s, StrHokuiDo)
        Input(s, StrTokeiDo)
        k = Val(myKenNo)

        ' Rows must arrive grouped by ken number. A change of number closes the previous group by
        ' writing its last row index into slot 0's shi, overwriting that row's shi name. Rows
        ' numbered 1, 1, 1, 2 fill (1,0) to (1,2) and then set h(1,0).shi to " 2". A number seen
        ' again later restarts at row 0 and overwrites.
        If k = k0 Then
          t = t + 1
        Else
          h(k0, 0).shi = Str(t)
          t = 0
        End If

        h(k, t).ken = myKen
        h(k, t).shi = myShi
        h(k, t).yubin = myYubin
        l = Val(StrTokeiDo)
        b = Val(StrHokuiDo)
        h(k, t).tokeiDo = l
        h(k, t).hokuiDo = b

        ' Builds degrees, minutes and seconds truncated to tenths: 139.6917 gives 139, 41 and
        ' 30.1, which becomes "E139°41′30.1″".
        stk = Int(l)
        shk = Int(b)
        kek = Int((l - stk) * 60)
        snk = Int((b - shk) * 60)
        byo = Int(((l - stk) * 60 - kek) * 60 * 10) / 10
        byo1 = Int(((b - shk) * 60 - snk) * 60 * 10) / 10

        tokei = "E" + stk.ToString + "°" + kek.ToString + "′" + byo.ToString + "″"
        hokui = "N" + shk.ToString + "°" + snk.ToString + "′" + byo1.ToString + "″"

        h(k, t).tokeiHokui = tokei + hokui

        k0 = k
      End While
      ' Closes the last group, which the loop itself never closes.
      h(k, 0).shi = Str(t)
      FileClose(s)
    Catch ex As Exception
      Dim strBuf() As String
      ' A file opened before the failure is closed, and the rows start again from the first.
      FileClose(s)
      k0 = 0
      t = 0
      ' Any failure opening or reading the file falls back to the embedded copy. Splitting on Cr
      ' leaves each line's Lf at the front of strPara(0), which Val ignores. Index 0 is skipped as the
      ' header.
      strBuf = My.Resources.SHICHOSON.Split(ControlChars.Cr)
      For a = 1 To strBuf.GetUpperBound(0)
        Dim strPara() As String = strBuf(a).Split(","c)
        myKenNo = strPara(0)
        myKen = strPara(1)
        myShi = strPara(2)
        myYubin = strPara(3)
        StrHokuiDo = strPara(4)
        StrTokeiDo = strPara(5)


        ' Uses the same grouping and formatting as the file path above. strPara(4) is the latitude
        ' and strPara(5) the longitude, matching the file's column order.
        k = Val(myKenNo)

        If k = k0 Then
          t = t + 1
        Else
          h(k0, 0).shi = Str(t)
          t = 0
        End If

        h(k, t).ken = myKen
        h(k, t).shi = myShi
        h(k, t).yubin = myYubin
        l = Val(StrTokeiDo)
        b = Val(StrHokuiDo)
        h(k, t).tokeiDo = l
        h(k, t).hokuiDo = b

        stk = Int(l)
        shk = Int(b)
        kek = Int((l - stk) * 60)
        snk = Int((b - shk) * 60)
        byo = Int(((l - stk) * 60 - kek) * 60 * 10) / 10
        byo1 = Int(((b - shk) * 60 - snk) * 60 * 10) / 10

        tokei = "E" + stk.ToString + "°" + kek.ToString + "′" + byo.ToString + "″"
        hokui = "N" + shk.ToString + "°" + snk.ToString + "′" + byo1.ToString + "″"

        h(k, t).tokeiHokui = tokei + hokui

        k0 = k
      Next
      h(k, 0).shi = Str(t)
    End Try
  End Sub

End Class
