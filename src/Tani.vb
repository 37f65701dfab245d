''' <summary>
''' 単位の換算。画面のピクセル（96dpi）、ミリメートル、ポイント。
''' </summary>
Public Class Tani
    Const Dpi As Single = 96.0F
    Const MmPerInch As Single = 25.4F
    Const PtPerInch As Single = 72.0F

    ''' <summary>
    ''' 96 / 25.4 ≈ 3.78 px per mm, so A4's 210 mm comes to about 793.7 px.
    ''' </summary>
    Public ReadOnly Property mmToPx() As Single
        Get
            Return Dpi / MmPerInch
        End Get
    End Property

    Public ReadOnly Property pxTomm() As Single
        Get
            Return MmPerInch / Dpi
        End Get
    End Property

    ''' <summary>
    ''' One point is 25.4 / 72 ≈ 0.353 mm.
    ''' </summary>
    Public ReadOnly Property ptTomm() As Single
        Get
            Return MmPerInch / PtPerInch
        End Get
    End Property

    Public ReadOnly Property mmToPt() As Single
        Get
            Return PtPerInch / MmPerInch
        End Get
    End Property

    ''' <summary>
    ''' 96 / 72 = 4/3, so a 9 pt font is 12 px.
    ''' </summary>
    Public ReadOnly Property ptToPx() As Single
        Get
            Return Dpi / PtPerInch
        End Get
    End Property

    Public ReadOnly Property pxToPt() As Single
        Get
            Return PtPerInch / Dpi
        End Get
    End Property
End Class
