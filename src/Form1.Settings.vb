Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "設定の読み書き"
    ''' <summary>True のとき設定画面から作図データへ、False のとき作図データから設定画面へ。</summary>
    Dim F_ToModel As Boolean
    ''' <summary>読み込んである星表</summary>
    Dim strLoadedCatalog As String = "yale"

    ''' <summary>
    ''' 左の設定タブの値を作図データ（TenshogiMain とその各部）に入れる。
    ''' </summary>
    Friend Sub getControls()
        Dim k, s As Integer
        ' F_ToModel must be set before exchangeControls and the x… helpers run, because it decides
        ' the direction of every transfer.
        F_ToModel = True
        ' SelectedIndex is −1 with nothing selected, giving 0, so the location changes only when
        ' both a ken and a shi are chosen. myLocations is indexed from 1.
        k = ComboBoxKen.SelectedIndex + 1
        s = ComboBoxShi.SelectedIndex + 1
        If k > 0 And s > 0 Then
            myTenshogi.location = myLocations(k, s)
            Dim ik As TenmonLib.stcIdoKeidoZahyo
            ik.setValue(myTenshogi.location.tokeiDo, myTenshogi.location.hokuiDo)
            myTenshogi.idoKeido = ik
            myTenshogi.userTexts.Location = myTenshogi.location
        End If
        ' Val gives 0 for non-numeric text. setControls later replaces a 0 year or month with the
        ' current one.
        myTenshogi.year = CInt(Val(ComboBoxYear.Text))
        myTenshogi.month = CInt(Val(ComboBoxMonth.Text))
        myTenshogi.userTexts.year = myTenshogi.year
        myTenshogi.userTexts.month = myTenshogi.month
        ' The zoom is a percentage: "150" becomes 1.5. Zero or non-numeric text keeps the old
        ' zoom.
        If Val(ComboBoxZoom.Text) > 0 Then myTenshogi.zoom = CSng(Val(ComboBoxZoom.Text) / 100)
        If ComboBoxSeiya.Text <> "" Then myTenshogi.paper = ComboBoxSeiya.Text
        ' loadCatalog runs only when the checked radio button names a catalog other than the one
        ' in strLoadedCatalog.
        If (RadioButtonCatalogHip.Checked And strLoadedCatalog <> "hip_main") Or _
           (RadioButtonCatalogYale.Checked And strLoadedCatalog <> "yale") Then loadCatalog()
        ' exchangeControls runs before the With block because the block uses tenkyuR, which
        ' exchangeControls has just set.
        exchangeControls()
        With myTenshogi.zahyo
            ' twoPages is derived from the paper name here and read by preparePageSetting1 and
            ' PrintDocument1_PrintPage.
            .twoPages = myTenshogi.paper.EndsWith("*2")
            ' With tenkyuR 100, width = CInt(100 × 8.5 / 2.4142 × 2) = 704 and height = CInt(704 /
            ' 1.4142) = 498, a 1:√2 sheet. y0 is then CInt(249) = 249.
            .width = CInt(.tenkyuR * 8.5 / (1 + Math.Sqrt(2)) * 2)
            .height = CInt(.width / Math.Sqrt(2))
            .x0 = 0
            .y0 = CInt(.height / 2)
        End With
    End Sub

    ''' <summary>
    ''' 作図データの値を左の設定タブに表示する。表示中は作図しない。
    ''' </summary>
    Friend Sub setControls()
        ' The previous F_SetCntrl is kept and restored, so a call made while it is already True
        ' leaves it True.
        Dim keep As Boolean = F_SetCntrl
        F_SetCntrl = True
        F_ToModel = False
        ' A year or month of 0, for example from non-numeric text in getControls, becomes the
        ' current year or month.
        If myTenshogi.year = 0 Then myTenshogi.year = Now.Year
        If myTenshogi.month = 0 Then myTenshogi.month = Now.Month
        ComboBoxYear.Text = myTenshogi.year.ToString
        ComboBoxMonth.Text = myTenshogi.month.ToString
        ' An empty ken is replaced by myLocations(13, 1) before the combo boxes are set.
        If myTenshogi.location.ken = "" Then myTenshogi.location = myLocations(13, 1)
        ' getKenNum and getShiNum count from 1, while SelectedIndex counts from 0.
        ComboBoxKen.SelectedIndex = myLocations.getKenNum(myTenshogi.location.ken) - 1
        ComboBoxShi.SelectedIndex = myLocations.getShiNum(myTenshogi.location.ken, myTenshogi.location.shi) - 1
        ComboBoxSeiya.Text = myTenshogi.paper
        ' The Hip button is checked only for catalog "hip_main". Every other name checks the Yale
        ' button.
        RadioButtonCatalogHip.Checked = (myTenshogi.koses.catalogName = "hip_main")
        RadioButtonCatalogYale.Checked = Not RadioButtonCatalogHip.Checked
        exchangeControls()
        F_SetCntrl = keep
    End Sub

    ''' <summary>
    ''' 設定画面の各コントロールと作図データの値を、F_ToModel の向きに受け渡す。
    ''' 大きさは画面で[mm]、作図データで[pixel]。
    ''' </summary>
    Private Sub exchangeControls()
        Dim tg As TenshogiMain = myTenshogi
        Dim tk As Tenkyu = tg.tenkyu
        Dim kd As Kadai = tg.kadai
        Dim i As Integer
        Dim w As Wakuse

        '天球全般
        xNum(NumericUpDownTenkyuR, tg.zahyo.tenkyuR, mmToPx)
        xNum(NumericUpDownOffset, tg.zahyo.offset)
        xChk(RadioButtonModeHayami, tg.zahyo.hayamiMode)
        '星座・恒星
        xChk(CheckBoxKoseFill, tk.koses.fill)
        xChk(CheckBoxKoseShineShow, tk.koses.shineShow)
        xChk(CheckBoxKoseSpectrumShow, tk.koses.spectrumShow)
        xChk(CheckBoxKoseRealColorShow, tk.koses.realColorShow)
        xNum(NumericUpDownTokyu, tk.koses.minTokyu)
        xChk(CheckBoxKosemei, tk.names.koseShow)
        xChk(CheckBoxKoseNum, tk.koses.numShow)
        xChk(CheckBoxKoseNumAsKoseColor, tk.koses.numColorKose)
        xChk(CheckBoxSeizaSen, tk.seiza.show)
        xChk(CheckBoxSeizamei, tk.names.seizaShow)
        xChk(CheckBoxKisetsu, tk.seiza.KisetsuShow)
        xChk(CheckBoxKisetsumei, tk.names.kisetsuShow)
        xChk(CheckBoxWidthAsMag, tk.koses.widthAsMagShow)
        '天の川
        xChk(CheckBoxAmanogawa, tk.amanogawa.show)
        xChk(RadioButtonMilkywayReal, tk.amanogawa.realShow)
        ' Only when filling the screen is the Dot button set to the opposite of Real. Going to the
        ' model, the Real button alone decides realShow.
        If Not F_ToModel Then RadioButtonMilkywayDot.Checked = Not RadioButtonMilkywayReal.Checked
        xNum(NumericUpDownAmanogawaMitsudo, tk.amanogawa.mitsudo)
        '太陽・月
        xChk(CheckBoxSun, tk.sun.show)
        xChk(CheckBoxSunFill, tk.sun.fill)
        xChk(CheckBoxMoon, tk.moon.show)
        xChk(CheckBoxMoonFill, tk.moon.fill)
        xChk(CheckBoxMoonKageBorder, tk.moon.borderShow)
        xChk(CheckBoxMoonFillKage, tk.moon.fillKage)
        'メシエ天体
        xChk(CheckBoxMessiers, tk.messiers.show)
        xChk(CheckBoxMessierNum, tk.messiers.numShow)
        xChk(CheckBoxMessierName, tk.messiers.nameShow)
        xChk(CheckBoxMessiersShowAsMinMag, tk.messiers.minMagShow)
        xChk(CheckBoxMessierNameColorAsMessierColor, tk.messiers.nameMessierColorShow)
        '天球上の線
        xChk(CheckBoxSekido, tk.sekidou.show)
        xChk(CheckBoxKodo, tk.koudou.show)
        xChk(CheckBoxSekkei, tk.seiza.SekkeiShow)
        xChk(CheckBoxSekii, tk.seiza.SekiiShow)
        '天体の表示直径（mm）
        xNum(NumericUpDownWidthKose, tk.koses.width, mmToPx)
        xNum(NumericUpDownWidthMoon, tk.sun.width, mmToPx)
        xNum(NumericUpDownWidthMoon, tk.moon.width, mmToPx)
        xNum(NumericUpDownWidthMessiers, tk.messiers.width, mmToPx)

        '惑星
        Dim planets() As Wakuse = {tk.mercury, tk.venus, tk.mars, tk.jupiter, tk.saturn}
        Dim planetShow() As CheckBox = {CheckBoxMercury, CheckBoxVenus, CheckBoxMars, CheckBoxJupiter, CheckBoxSaturn}
        Dim planetColor() As UsrConColor = {UsrConColorMercury, UsrConColorVenus, UsrConColorMars, UsrConColorJupiter, UsrConColorSaturn}
        Dim planetMonths() As String = {"Mrc", "Vns", "Mrs", "Jpt", "Stn"}
        For i = 0 To 4
            w = planets(i)
            xChk(planetShow(i), w.show)
            xClr(planetColor(i), w.color)
            ' These controls are shared by all planets. Going to the model, all five planets get
            ' the same value. Going to the screen, the values are written in turn and the last
            ' planet's value (tk.saturn) is what shows.
            xChk(CheckBoxWakuseMarkShow, w.markShow)
            xChk(CheckBoxWakuseFill, w.fill)
            xChk(CheckBoxWakuseShineShow, w.shineShow)
            xChk(CheckBoxWakuseName, w.nameShow)
            xChk(CheckBoxWakuseNameColorAsWakuseColor, w.nameWakuseColorShow)
            xNum(NumericUpDownWidthWakuse, w.width, mmToPx)
            xNum(NumericUpDownSizeWakuse, w.nameFontSize)
            xFont(ComboBoxFontWakuse, w.nameFontName)
            xClr(UsrConColorNameWakuse, w.nameFontColor)
            ' Month boxes are found by name, for example "CheckBoxMrc1" up to "CheckBoxMrc13",
            ' among the direct children of TableLayoutPanel1. A missing name gives Nothing and is
            ' skipped.
            For m As Integer = 1 To 13
                Dim cb As CheckBox = CType(TableLayoutPanel1.Controls("CheckBox" & planetMonths(i) & m.ToString), CheckBox)
                If cb IsNot Nothing Then xChk(cb, w.tukiShow(m))
            Next
        Next
        ' Only mars, jupiter and saturn have a mark color on the screen.
        xClr(UsrConColorMarsLine, tk.mars.markColor)
        xClr(UsrConColorJupiterLine, tk.jupiter.markColor)
        xClr(UsrConColorSaturnLine, tk.saturn.markColor)

        '架台上の表示
        xChk(CheckBoxChihei, kd.chiheiShow)
        xChk(CheckBoxHoui, kd.houiShow)
        xChk(CheckBoxKita, kd.kitaShow)
        ' One control can feed several model fields. Going to the screen, the field listed last
        ' decides what the control shows.
        xChk(CheckBoxKita, kd.JikokuMemori.kitaShow)
        xChk(CheckBoxLatLong, kd.latLongShow)
        xChk(CheckBoxLegend, kd.legendShow)
        xChk(CheckBoxLegendBackColor, kd.legendBackColorIsTenkyuColor)
        xChk(CheckBoxLocation, kd.locationShow)
        xChk(CheckBoxMaker, kd.makerShow)
        xChk(CheckBoxName, kd.myNameShow)
        xFont(ComboBoxName, kd.solidName)
        xChk(CheckBoxUserTitle, kd.userShow)
        xText(TextBoxUserText, kd.userText)
        xChk(CheckBoxYear, kd.yearShow)
        xNum(NumericUpDownWakuWidth, tg.zahyo.memorikanWidth, mmToPx)
        xNum(NumericUpDownYohakuWidth, tg.zahyo.memorikanYohaku, mmToPx)

        '天体の色
        xClr(UsrConColorTenkyu, tk.Color)
        xClr(UsrConColorTenkyu, kd.tenkyuColor)
        xClr(UsrConColorKadai, kd.color)
        xClr(UsrConColorKose, tk.koses.color)
        xClr(UsrConColorMessier, tk.messiers.color)
        xClr(UsrConColorAmanogawa, tk.amanogawa.Color)
        xClr(UsrConColorSun, tk.sun.color)
        xClr(UsrConColorMoon, tk.moon.color)
        xClr(UsrConColorMoonKage, tk.moon.kageColor)
        xClr(UsrConColorMoonBorder, tk.moon.borderColor)
        xClr(UsrConColorMemoriKan, kd.JikokuMemori.backColor)
        xClr(UsrConColorMemoriKan, kd.HizukeMemori.backColor)
        Dim spectra() As UserConColor2 = {UserConColor2SpectrumO, UserConColor2SpectrumB, UserConColor2SpectrumA, _
            UserConColor2SpectrumF, UserConColor2SpectrumG, UserConColor2SpectrumK, UserConColor2SpectrumM}
        For i = 0 To 6
            ' The letter is taken by position: i = 2 gives "A", which pairs with
            ' UserConColor2SpectrumA.
            xClr2(spectra(i), tk.koses("OBAFGKM".Substring(i, 1)))
        Next

        '文字・線の色
        xClr(UsrConColorLineTenkyu, tk.lineColor)
        xClr(UsrConColorLineSeiza, tk.seiza.color)
        xClr(UsrConColorLineKisetsu, tk.seiza.KisetsuColor)
        xClr(UsrConColorLineSekido, tk.sekidou.color)
        xClr(UsrConColorLineKodo, tk.koudou.color)
        xClr(UsrConColorLineSekkeiSekii, tk.seiza.SekkeiSekiiColor)
        xClr(UsrConColorLineKadai, kd.LineColor)
        xClr(UsrConColorLineChihei, kd.ChiheiLineColor)
        xClr(UsrConColorLineMemori, kd.JikokuMemori.color)
        xClr(UsrConColorLineMemori, kd.HizukeMemori.color)
        xClr(UsrConColorNameKose, tk.names.koseFontColor)
        xClr(UsrConColorNameSeiza, tk.names.seizaFontColor)
        xClr(UsrConColorNameKisetsu, tk.names.kisetsuFontColor)
        xClr(UsrConColorFontKoseNum, tk.koses.numFontColor)
        xClr(UsrConColorFontMessierNum, tk.messiers.numFontColor)
        xClr(UsrConColorFontMessierName, tk.messiers.nameFontColor)
        xClr(UsrConColorNameSun, tk.sun.fontColor)
        xClr(UsrConColorNameMoon, tk.moon.fontColor)
        xClr(UsrConColorHoui, kd.fontColorHoui)
        xClr(UsrConColorL, kd.fontColorLocation)
        xClr(UsrConColorL, kd.fontColorYearMonth)
        xClr(UsrConColorL, kd.fontColorLatLong)
        xClr(UsrConColorS, kd.fontColorMyName)
        xClr(UsrConColorS, kd.fontColorMaker)
        xClr(UsrConColorM, kd.fontColorLegend)
        xClr(UsrConColorJiFun, kd.JikokuMemori.fontColor)
        xClr(UsrConColorGatsuNichi, kd.HizukeMemori.fontColorGatsu)
        xClr(UsrConColorGatsuNichi, kd.HizukeMemori.fontColorNichi)

        '文字サイズ・フォント
        xNum(NumericUpDownSizeKose, tk.names.koseFontSize)
        xFont(ComboBoxFontKose, tk.names.koseFontName)
        xNum(NumericUpDownSizeSeiza, tk.names.seizaFontSize)
        xFont(ComboBoxFontSeiza, tk.names.seizaFontName)
        xNum(NumericUpDownSizeKisetsu, tk.names.kisetsuFontSize)
        xFont(ComboBoxFontKisetsu, tk.names.kisetsuFontName)
        xNum(NumericUpDownSizeKoseNum, tk.koses.numFontSize)
        xFont(ComboBoxFontKoseNum, tk.koses.numFontName)
        xNum(NumericUpDownSizeMessierNum, tk.messiers.numFontSize)
        xFont(ComboBoxFontMessierNum, tk.messiers.numFontName)
        xNum(NumericUpDownSizeMessierName, tk.messiers.nameFontSize)
        xFont(ComboBoxFontMessierName, tk.messiers.nameFontName)
        xNum(NumericUpDownSizeSun, tk.sun.fontSize)
        xFont(ComboBoxFontSun, tk.sun.fontName)
        xNum(NumericUpDownSizeMoon, tk.moon.fontSize)
        xFont(ComboBoxFontMoon, tk.moon.fontName)
        xNum(NumericUpDownSizeHoui, kd.fontSizeHoui)
        xFont(ComboBoxFontHoui, kd.fontNameHoui)
        xNum(NumericUpDownSizeMyName, kd.fontSizeMyName)
        xFont(ComboBoxFontMyName, kd.fontNameMyName)
        xNum(NumericUpDownSizeMaker, kd.fontSizeMaker)
        xFont(ComboBoxFontMaker, kd.fontNameMaker)
        xNum(NumericUpDownSizeLegend, kd.fontSizeLegend)
        xFont(ComboBoxFontLegend, kd.fontNameLegend)
        xNum(NumericUpDownSizeYearMonth, kd.fontSizeYearMonth)
        xFont(ComboBoxFontYearMonth, kd.fontNameYearMonth)
        xNum(NumericUpDownSizeLocation, kd.fontSizeLocation)
        xFont(ComboBoxFontLocation, kd.fontNameLocation)
        xNum(NumericUpDownSizeLatLong, kd.fontSizeLatLong)
        xFont(ComboBoxFontLatLong, kd.fontNameLatLong)
        xNum(NumericUpDownSizeGatsu, kd.HizukeMemori.fontSizeGatsu)
        xFont(ComboBoxFontGatsu, kd.HizukeMemori.fontNameGatsu)
        xNum(NumericUpDownSizeNichi, kd.HizukeMemori.fontSizeNichi)
        xFont(ComboBoxFontNichi, kd.HizukeMemori.fontNameNichi)
        xNum(NumericUpDownSizeJi, kd.JikokuMemori.fontSizeJi)
        xFont(ComboBoxFontJi, kd.JikokuMemori.fontName)
        xNum(NumericUpDownSizeFun, kd.JikokuMemori.fontSizeFun)
        xFont(ComboBoxFontFun, kd.JikokuMemori.fontName)

        '線の太さ・線種
        xNum(NumericUpDownWidthLineTenkyu, tk.lineWidth)
        xStyle(ComboBoxStyleTenkyu, tk.lineStyle)
        xNum(NumericUpDownWidthLineKose, tk.koses.lineWidth)
        xNum(NumericUpDownWidthSeiza, tk.seiza.width)
        xStyle(ComboBoxStyleSeiza, tk.seiza.style)
        xNum(NumericUpDownWidthKisetsu, tk.seiza.KisetsuWidth)
        xStyle(ComboBoxStyleKisetsu, tk.seiza.KisetsuStyle)
        xNum(NumericUpDownWidthSekido, tk.sekidou.width)
        xStyle(ComboBoxStyleSekido, tk.sekidou.style)
        xNum(NumericUpDownWidthKodo, tk.koudou.width)
        xStyle(ComboBoxStyleKodo, tk.koudou.style)
        xNum(NumericUpDownWidthSekkeiSekii, tk.seiza.SekkeiSekiiWidth)
        xStyle(ComboBoxStyleSekkeiSekii, tk.seiza.SekkeiSekiiStyle)
        xNum(NumericUpDownWidthLineKadai, kd.LineWidth)
        xStyle(ComboBoxStyleKadai, kd.LineStyle)
        xNum(NumericUpDownWidthChihei, kd.ChiheiLineWidth)
        xStyle(ComboBoxStyleChihei, kd.ChiheiLineStyle)
        xNum(NumericUpDownWidthMemori, kd.JikokuMemori.lineWidth)
        xStyle(ComboBoxStyleMemori, kd.JikokuMemori.lineStyle)
        xNum(NumericUpDownWidthMemori, kd.HizukeMemori.lineWidth)
        xStyle(ComboBoxStyleMemori, kd.HizukeMemori.lineStyle)
    End Sub

    '値の受け渡し：チェックボックス・ラジオボタン
    Private Sub xChk(ByVal cb As Object, ByRef v As Boolean)
        ' cb is typed Object, so Checked is resolved at run time. This lets one helper serve both
        ' CheckBox and RadioButton.
        If F_ToModel Then v = cb.Checked Else cb.Checked = v
    End Sub

    '値の受け渡し：数値（scale は画面の値から作図データへの倍率）
    Private Sub xNum(ByVal nud As NumericUpDown, ByRef v As Single, Optional ByVal scale As Single = 1.0F)
        If F_ToModel Then
            ' NumericUpDown.Value is Decimal. It is converted to Single and multiplied by scale,
            ' for example 3 mm × mmToPx for a pixel size.
            v = CSng(nud.Value) * scale
        Else
            ' The model value is divided back by scale, rounded to the control's DecimalPlaces,
            ' and clamped to Minimum..Maximum, since Value rejects anything outside that range.
            ' For example, 35.4 with Maximum 30 shows 30.
            nud.Value = Math.Max(nud.Minimum, Math.Min(nud.Maximum, Math.Round(CDec(v / scale), nud.DecimalPlaces)))
        End If
    End Sub

    '値の受け渡し：五色の色選択
    Private Sub xClr(ByVal c As UsrConColor, ByRef v As Color)
        If F_ToModel Then v = c.selectedColor Else c.selectedColor = v
    End Sub

    '値の受け渡し：二色の色選択
    Private Sub xClr2(ByVal c As UserConColor2, ByRef v As Color)
        If F_ToModel Then v = c.selectedColor Else c.selectedColor = v
    End Sub

    '値の受け渡し：書体名などの文字
    Private Sub xFont(ByVal cb As ComboBox, ByRef v As String)
        If F_ToModel Then
            ' An empty combo box text keeps the previous name, so the model never receives an
            ' empty font name from here.
            If cb.Text <> "" Then v = cb.Text
        Else
            cb.Text = v
        End If
    End Sub

    Private Sub xText(ByVal tb As TextBox, ByRef v As String)
        ' Unlike xFont, an empty text box is copied as it is, so the user text can be cleared.
        If F_ToModel Then v = tb.Text Else tb.Text = v
    End Sub

    '値の受け渡し：線の種類（0 実線、1 点線、2 破線、3 波線）
    Private Sub xStyle(ByVal cb As ComboBox, ByRef v As Integer)
        If F_ToModel Then
            ' With nothing selected, SelectedIndex is −1 and becomes 0, the solid line.
            v = Math.Max(cb.SelectedIndex, 0)
        ElseIf v < cb.Items.Count Then
            cb.SelectedIndex = v
        End If
    End Sub
#End Region
End Class
