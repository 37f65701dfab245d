Imports tenshogi

''' <summary>
''' 星表・メシエ天体・市町村・太陽のデータを、それぞれを読む第一版のクラスで確かめる。
''' </summary>
Public Class DataTests
    <Fact>
    Public Sub YaleCatalogueHoldsSiriusAndVega()
        Dim k As New Koses(New TenkyuZahyo, "yale")
        ' Index 2491 is Sirius; its magnitude of about −1.46 must fall inside −1.5 to −1.4, and
        ' its position within about 0.01 h and 0.01°.
        Assert.InRange(k(2491).tokyu, -1.5F, -1.4F)
        Assert.InRange(k(2491).sekkei.ji, 6.74, 6.76)
        Assert.InRange(k(2491).sekii.deg, -16.72, -16.70)
        ' Index 7001 is Vega: spectral class A, declination near +38.78°.
        Assert.Equal("A", k(7001).spectrum)
        Assert.InRange(k(7001).sekii.deg, 38.78, 38.79)
        Assert.True(k.starsNum > 5000)
    End Sub

    <Fact>
    Public Sub HipparcosCatalogueHoldsSiriusWithItsColour()
        Dim k As New Koses(New TenkyuZahyo, "yale45")
        ' After switching catalogues the same star is looked up by its other catalogue number,
        ' 32349, and must carry a real colour.
        k.setCatalog("hip_main", Nothing)
        Assert.Equal("hip_main", k.catalogName)
        Assert.InRange(k(32349).sekkei.ji, 6.74, 6.76)
        Assert.NotEqual(Color.Black.ToArgb, k(32349).realcolor.ToArgb)
    End Sub

    <Fact>
    Public Sub MessierCatalogueHasAll110()
        Dim m As New Messiers(New TenkyuZahyo)
        Assert.Equal(110, m.starsNum)
    End Sub

    <Fact>
    Public Sub TokyoIsAtItsCityOffice()
        Dim l As New Locations
        Assert.Equal("北海道", l.ken(1, 0))
        Assert.Equal("沖縄県", l.ken(47, 0))
        Assert.InRange(l.getHokuiDo("東京都", "新宿区"), 35.6, 35.8)
        Assert.InRange(l.getTokeiDo("東京都", "新宿区"), 139.6, 139.8)
    End Sub

    <Fact>
    Public Sub SunIsAtTheEquinoxAndTheSolstice()
        Dim s As New Sun(New TenkyuZahyo)
        ' 18:00 local time on 20 March 2025 is within minutes of the equinox, so the declination
        ' must be near 0 and the right ascension near 0 h.
        s.gdayJst = New Date(2025, 3, 20, 18, 0, 0)
        Assert.InRange(s.getSekii.deg, -0.05, 0.05)
        ' The double Mod wraps the hour into 0 to 24 before the check.
        Assert.InRange((s.getSekkei.ji Mod 24.0 + 24.0) Mod 24.0, 0.0, 0.01)
        s.gdayJst = New Date(2025, 6, 21, 11, 42, 0)
        ' Near the June solstice the declination must be close to the obliquity, about 23.44°, and
        ' the right ascension near 6 h.
        Assert.InRange(s.getSekii.deg, 23.38, 23.48)
        Assert.InRange(s.getSekkei.ji Mod 24.0, 5.99, 6.01)
    End Sub
End Class
