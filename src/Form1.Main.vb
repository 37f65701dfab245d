Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "起動"
    ''' <summary>
    ''' 起動時：各部を作り、コンボボックスを埋め、観測地と年月を表示して作図する。
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' True suppresses drawAll and the change handlers while controls are filled in code. It is
        ' set back to False just before the first drawAll.
        F_SetCntrl = True
        myTani = New Tani
        ' Unit factors are copied from Tani into form fields for the rest of the form to use.
        mmToPx = myTani.mmToPx
        pxTomm = myTani.pxTomm
        ptTomm = myTani.ptTomm
        mmToPt = myTani.mmToPt
        ptToPx = myTani.ptToPx
        pxToPt = myTani.pxToPt
        myOp = New Options
        myLocations = New Locations
        myTenshogi = New TenshogiMain
        myHdml = New Hdml
        myUserDraws = New UserDraws
        ' HowtoMake is built from myTenshogi.zahyo, so myTenshogi must be created first.
        myHowtoMake = New HowtoMake(myTenshogi.zahyo)
        PageSetting1 = New System.Drawing.Printing.PageSettings
        PageSetting2 = New System.Drawing.Printing.PageSettings
        ' Three elements, indexes 0 to 2.
        ReDim F_BtnDrawImage(2)
        ' These pages start in the tab controls, so their flags start True.
        F_tabPageTenkyu_exist = True
        F_tabPageKadai_exist = True
        F_tabPageDifference_exist = True

        '都道府県
        ComboBoxKen.Items.Clear()
        ' Column 0 of rows 1 to 47 of ken fills the list, so list index i − 1 is row i;
        ' ComboBoxKen_SelectedIndexChanged adds 1 back.
        For i = 1 To 47
            ComboBoxKen.Items.Add(myLocations.ken(i, 0))
        Next
        '年月
        For i = 1950 To 2050
            ComboBoxYear.Items.Add(i.ToString)
        Next
        For i = 1 To 12
            ComboBoxMonth.Items.Add(i.ToString)
        Next
        '倍率
        ComboBoxZoom.Items.AddRange(New String() {"25%", "50%", "75%", "100%", "150%", "200%", "300%"})
        '用紙
        ComboBoxSeiya.Items.AddRange(New String() {"A4", "A4*2", "A3", "A3*2", "B5", "B5*2", "B4", "B4*2"})
        '書体
        For Each cb As ComboBox In fontComboBoxes()
            ' Every font combo box gets every installed font family name.
            For Each ff As FontFamily In FontFamily.Families
                cb.Items.Add(ff.Name)
            Next
        Next
        '線の種類
        For Each cb As ComboBox In styleComboBoxes()
            cb.Items.AddRange(New String() {"実線", "点線", "破線"})
        Next
        ' Only the horizon line gets a fourth style, after the three common ones.
        ComboBoxStyleChihei.Items.Add("波線")
        ComboBoxLineStyleOnBar.Items.AddRange(New String() {"実線", "点線", "破線", "実線矢印", "点線矢印", "破線矢印"})
        ComboBoxImageSize.Items.AddRange(New String() {"25%", "50%", "100%", "200%"})
        'Mono は右寄せの NumericUpDown の数字を描かないので、Mono では左寄せにする。
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            For Each nud As NumericUpDown In allControls(Of NumericUpDown)(Me)
                nud.TextAlign = HorizontalAlignment.Left
            Next
        End If
        ComboBoxName.Items.AddRange(New String() {"小菱形立方八面体", "Rhombicuboctahedron"})
        myTenshogi.kadai.solidName = "小菱形立方八面体"

        '観測地・年月は既定の値、ほかは設計時の値を既定として作図データに読み込む。
        ComboBoxYear.Text = Now.Year.ToString
        ComboBoxMonth.Text = Now.Month.ToString
        ' Index 12 is the 13th entry. Its handler fills ComboBoxShi with that entry's cities and
        ' selects the first.
        ComboBoxKen.SelectedIndex = 12
        ComboBoxSeiya.Text = myTenshogi.paper
        LabelUserText1.Visible = False
        LabelUserText2.Visible = False
        LabelUserText3.Visible = False
        ComboBoxZoom.SelectedItem = "50%"
        ComboBoxLineStyleOnBar.SelectedIndex = 0
        ComboBoxImageSize.SelectedItem = "100%"
        ComboBoxFontNameOnBar.Text = "ＭＳ ゴシック"
        ' Defaults are applied after the lists are filled, since setControls writes the settings
        ' into these controls.
        applyDefaults()
        showFileName()
        F_SetCntrl = False
        ' This is the first drawing, now that the flag allows it.
        drawAll()
    End Sub

    ''' <summary>
    ''' A font combo box added to the form must also be listed here, or it gets no font names.
    ''' </summary>
    Private Function fontComboBoxes() As ComboBox()
        Return New ComboBox() {ComboBoxFontSeiza, ComboBoxFontKisetsu, ComboBoxFontKose, ComboBoxFontMyName, _
            ComboBoxFontHoui, ComboBoxFontLatLong, ComboBoxFontNichi, ComboBoxFontGatsu, ComboBoxFontJi, _
            ComboBoxFontFun, ComboBoxFontMoon, ComboBoxFontLocation, ComboBoxFontKoseNum, ComboBoxFontMessierNum, _
            ComboBoxFontWakuse, ComboBoxFontMessierName, ComboBoxFontSun, ComboBoxFontMaker, ComboBoxFontLegend, _
            ComboBoxFontYearMonth, ComboBoxFontNameOnBar}
    End Function

    Private Function styleComboBoxes() As ComboBox()
        Return New ComboBox() {ComboBoxStyleMemori, ComboBoxStyleTenkyu, ComboBoxStyleSekkeiSekii, ComboBoxStyleSekido, _
            ComboBoxStyleKodo, ComboBoxStyleKisetsu, ComboBoxStyleSeiza, ComboBoxStyleChihei, ComboBoxStyleKadai, ComboBoxStyleKose}
    End Function

    ''' <summary>
    ''' An empty HdmlFileName means no file is being edited.
    ''' </summary>
    Private Sub showFileName()
        TextBoxHdmlFilename.Text = HdmlFileName
        If HdmlFileName = "" Then
            Me.Text = "小菱形立方八面体型星座早見印刷ソフト「天象儀工舎」"
        Else
            Me.Text = HdmlFileName & " - 天象儀工舎"
        End If
    End Sub
#End Region

#Region "作図"
    ''' <summary>
    ''' 設定を読み込んで、天球・架台・差分の三つの図を描く。
    ''' </summary>
    Friend Sub drawAll()
        ' Nothing is drawn while controls are being set in code, or before Form1_Load has created
        ' myTenshogi.
        If F_SetCntrl Or myTenshogi Is Nothing Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        ' The controls are read into the drawing data once, before all three sheets are drawn.
        getControls()
        drawSheet(PictureBoxTenkyu, PanelTenkyuKage, 1)
        drawSheet(PictureBoxKadai, PanelKadaiKage, 2)
        drawSheet(PictureBoxSabun, PanelSabunKage, 3)
        ToolStripStatusLabel1.Text = myTenshogi.location.ken & myTenshogi.location.shi & " " & _
            myTenshogi.year.ToString & "年" & myTenshogi.month.ToString & "月の天球・架台・差分を作図しました"
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' page 1 天球、2 架台、3 差分を、図の大きさ×倍率の画像に描いて picture box に入れる。
    ''' 影のパネルは画像の右下にずらして置く。
    ''' </summary>
    Private Sub drawSheet(ByVal pb As PictureBox, ByVal kage As Panel, ByVal page As Integer)
        showSheetImage(pb, kage, sheetImage(page))
    End Sub

    ''' <summary>
    ''' page の図を、図の大きさ×倍率の画像に描く（画面にも印刷にも使う）。
    ''' </summary>
    Private Function sheetImage(ByVal page As Integer) As Bitmap
        ' The size is the sheet size times zoom. Max(…, 1) keeps Bitmap from receiving a zero
        ' size, which it rejects.
        Dim w As Integer = CInt(myTenshogi.zahyo.width * myTenshogi.zoom)
        Dim h As Integer = CInt(myTenshogi.zahyo.height * myTenshogi.zoom)
        Dim bmp As New Bitmap(Math.Max(w, 1), Math.Max(h, 1))
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            drawPage(g, page)
        End Using
        Return bmp
    End Function

    '画像を picture box に入れ、影のパネルを右下にずらして置く。
    Private Sub showSheetImage(ByVal pb As PictureBox, ByVal kage As Panel, ByVal bmp As Bitmap)
        ' The previous image is disposed before it is replaced, so each redraw frees the old
        ' bitmap.
        If pb.Image IsNot Nothing Then pb.Image.Dispose()
        pb.Image = bmp
        pb.Size = bmp.Size
        kage.Size = bmp.Size
        ' The shadow panel sits 5 px right of and 5 px below the picture.
        kage.Location = New Point(pb.Left + 5, pb.Top + 5)
    End Sub

    ''' <summary>
    ''' 一枚の図を g に描く（画面と印刷で共通）。
    ''' </summary>
    Private Sub drawPage(ByVal g As Graphics, ByVal page As Integer)
        ' Only pages 1 to 3 draw; any other number leaves the image white. Pages 1 and 3 also get
        ' the border line.
        Select Case page
            Case 1
                myTenshogi.drawTenkyu(g)
                myTenshogi.drawPageBorderLine(g)
            Case 2
                myTenshogi.drawKadai(g)
            Case 3
                myTenshogi.drawTenkyuSabun(g)
                myTenshogi.drawPageBorderLine(g)
        End Select
    End Sub

    Private Sub ToolStripButtonDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDraw.Click, ToolStripMenuDraw.Click
        drawAll()
    End Sub

    Private Sub LinkLabelDraw_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelDraw.LinkClicked, LinkLabelDraw2.LinkClicked
        drawAll()
    End Sub
#End Region

#Region "観測地・年月・倍率・用紙"
    Private Sub ComboBoxKen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxKen.SelectedIndexChanged
        Dim k, s As Integer
        ' The old flag is saved and restored rather than set False, so a call made while controls
        ' are set in code stays suppressed.
        Dim keep As Boolean = F_SetCntrl
        k = ComboBoxKen.SelectedIndex + 1
        F_SetCntrl = True
        ' Clearing may change ComboBoxShi's selection; with F_SetCntrl True that does not redraw.
        ComboBoxShi.Items.Clear()
        ' shi(k, 0) holds the city count as text, and shi(k, 1) up to that count hold the names.
        For s = 1 To CInt(Val(myLocations.shi(k, 0)))
            ComboBoxShi.Items.Add(myLocations.shi(k, s))
        Next
        F_SetCntrl = keep
        ' The city is selected after the flag is restored, so its SelectedIndexChanged reaches
        ' Setting_Changed and redraws once.
        If ComboBoxShi.Items.Count > 0 Then ComboBoxShi.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' 用紙を選ぶと、展開図がその用紙（横）の幅に収まる天球の半径[mm]になる。"*2"は２枚に分ける。
    ''' </summary>
    Private Sub ComboBoxSeiya_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSeiya.SelectedIndexChanged
        Dim w As Double
        ' Paper names not listed here change nothing.
        Select Case ComboBoxSeiya.Text
            Case "A4" : w = A4Hight
            Case "A4*2", "A3" : w = A3Hight
            Case "A3*2" : w = A3Width * 2
            Case "B5" : w = B5Hight
            Case "B5*2", "B4" : w = B4Hight
            Case "B4*2" : w = B4Width * 2
            Case Else : Exit Sub
        End Select
        Dim keep As Boolean = F_SetCntrl
        F_SetCntrl = True
        ' The radius is floor(w·(1 + √2)/17); for w = 297 this is floor(42.18) = 42. The flag
        ' keeps the ValueChanged handler from drawing, so only the drawAll below redraws.
        NumericUpDownTenkyuR.Value = CDec(Math.Floor(w * (1 + Math.Sqrt(2)) / 17.0))
        F_SetCntrl = keep
        drawAll()
    End Sub

    '設定が変わったら作図し直す。
    Private Sub Setting_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownTenkyuR.ValueChanged, NumericUpDownOffset.ValueChanged, RadioButtonModeHayami.CheckedChanged, _
        ComboBoxZoom.SelectedIndexChanged, CheckBoxWidthAsMag.CheckedChanged, ComboBoxShi.SelectedIndexChanged, ComboBoxYear.SelectedIndexChanged, ComboBoxMonth.SelectedIndexChanged
        ' Each of these controls redraws everything on change; drawAll itself skips while
        ' F_SetCntrl is True.
        drawAll()
    End Sub

    ''' <summary>
    ''' 赤経オフセット（分）を設定して作図する（オフセットのダイアログから呼ぶ）。
    ''' </summary>
    Friend Property offset() As Decimal
        Get
            Return NumericUpDownOffset.Value
        End Get
        Set(ByVal value As Decimal)
            ' Out-of-range values are clamped instead of rejected. Value raises ValueChanged only
            ' when it changes, and then Setting_Changed redraws.
            NumericUpDownOffset.Value = Math.Max(NumericUpDownOffset.Minimum, Math.Min(NumericUpDownOffset.Maximum, value))
        End Set
    End Property
#End Region

#Region "星表・天の川"
    Private Sub RadioButtonCatalogYale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCatalogYale.CheckedChanged, RadioButtonCatalogHip.CheckedChanged
        ' CheckedChanged fires for both the radio losing the check and the one gaining it. Only
        ' the checked one goes on, so the catalog loads once per switch.
        If Not CType(sender, RadioButton).Checked Or F_SetCntrl Or myTenshogi Is Nothing Then Exit Sub
        loadCatalog()
        ' Real colours can be chosen only with the hip_main catalog.
        CheckBoxKoseRealColorShow.Enabled = RadioButtonCatalogHip.Checked
        drawAll()
    End Sub

    ''' <summary>
    ''' 選ばれた星表を ProgressBarReadCatalog に進み具合を見せながら読み直す。
    ''' </summary>
    Private Sub loadCatalog()
        Dim name As String = "yale"
        If RadioButtonCatalogHip.Checked Then name = "hip_main"
        Cursor.Current = Cursors.WaitCursor
        ProgressBarReadCatalog.Value = 0
        ProgressBarReadCatalog.Step = 1
        ProgressBarReadCatalog.Visible = True
        ' setCatalog is handed the progress bar so it can show how far reading has got.
        myTenshogi.koses.setCatalog(name, ProgressBarReadCatalog)
        ' strLoadedCatalog records which catalog is now loaded.
        strLoadedCatalog = name
        ProgressBarReadCatalog.Visible = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub RadioButtonMilkywayDot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMilkywayDot.CheckedChanged, RadioButtonMilkywayReal.CheckedChanged
        If Not CType(sender, RadioButton).Checked Or F_SetCntrl Or myTenshogi Is Nothing Then Exit Sub
        ' Density applies only to the dot drawing.
        NumericUpDownAmanogawaMitsudo.Enabled = RadioButtonMilkywayDot.Checked
        drawAll()
    End Sub
#End Region

#Region "チェックボックス"
    Private Sub CheckBoxKoseSpectrumShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKoseSpectrumShow.CheckedChanged
        ' The spectral colour group is usable only while spectral colours are shown.
        GroupBox23.Enabled = CheckBoxKoseSpectrumShow.Checked
        drawAll()
    End Sub

    Private Sub CheckBoxKoseRealColorShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKoseRealColorShow.CheckedChanged
        ' Real colours and spectral colours exclude each other.
        CheckBoxKoseSpectrumShow.Enabled = Not CheckBoxKoseRealColorShow.Checked
        drawAll()
    End Sub

    Private Sub CheckBoxWakuseMarkShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWakuseMarkShow.CheckedChanged
        ' The planet line colours matter only when the marks are shown.
        UsrConColorMarsLine.Enabled = CheckBoxWakuseMarkShow.Checked
        UsrConColorJupiterLine.Enabled = CheckBoxWakuseMarkShow.Checked
        UsrConColorSaturnLine.Enabled = CheckBoxWakuseMarkShow.Checked
        drawAll()
    End Sub

    Private Sub CheckBoxWakuseFill_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWakuseFill.CheckedChanged
        ' Shine can be chosen only when planets are filled.
        CheckBoxWakuseShineShow.Enabled = CheckBoxWakuseFill.Checked
        drawAll()
    End Sub

    Private Sub CheckBoxHoui_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxHoui.CheckedChanged
        NumericUpDownSizeHoui.Enabled = CheckBoxHoui.Checked
        ComboBoxFontHoui.Enabled = CheckBoxHoui.Checked
        drawAll()
    End Sub

    Private Sub CheckBoxMaker_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMaker.CheckedChanged
        CheckBoxUserTitle.Enabled = CheckBoxMaker.Checked
        ' The user text box is enabled only when both the maker line and the user title are
        ' checked.
        TextBoxUserText.Enabled = CheckBoxMaker.Checked And CheckBoxUserTitle.Checked
        drawAll()
    End Sub

    Private Sub CheckBoxUserTitle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxUserTitle.CheckedChanged
        TextBoxUserText.Enabled = CheckBoxMaker.Checked And CheckBoxUserTitle.Checked
        drawAll()
    End Sub
#End Region

#Region "色"
    ''' <summary>
    ''' 色が選ばれたら、「色の作成」（五番目）なら ColorDialog1 で色を作り、設定を読み込んで作図する。
    ''' </summary>
    Private Sub UsrConColor_ColorSelected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        UsrConColorAmanogawa.ColorSelected, UsrConColorFontKoseNum.ColorSelected, UsrConColorFontMessierName.ColorSelected, _
        UsrConColorFontMessierNum.ColorSelected, UsrConColorGatsuNichi.ColorSelected, UsrConColorHoui.ColorSelected, _
        UsrConColorJiFun.ColorSelected, UsrConColorJupiter.ColorSelected, UsrConColorJupiterLine.ColorSelected, _
        UsrConColorKadai.ColorSelected, UsrConColorKose.ColorSelected, UsrConColorL.ColorSelected, _
        UsrConColorLineChihei.ColorSelected, UsrConColorLineKadai.ColorSelected, UsrConColorLineKisetsu.ColorSelected, _
        UsrConColorLineKodo.ColorSelected, UsrConColorLineSeiza.ColorSelected, UsrConColorLineSekido.ColorSelected, _
        UsrConColorLineSekkeiSekii.ColorSelected, UsrConColorLineTenkyu.ColorSelected, UsrConColorM.ColorSelected, _
        UsrConColorMars.ColorSelected, UsrConColorMarsLine.ColorSelected, UsrConColorMemoriKan.ColorSelected, _
        UsrConColorMercury.ColorSelected, UsrConColorMessier.ColorSelected, UsrConColorMoon.ColorSelected, _
        UsrConColorMoonBorder.ColorSelected, UsrConColorMoonKage.ColorSelected, UsrConColorNameKisetsu.ColorSelected, _
        UsrConColorNameKose.ColorSelected, UsrConColorNameMoon.ColorSelected, UsrConColorNameSeiza.ColorSelected, _
        UsrConColorNameWakuse.ColorSelected, UsrConColorS.ColorSelected, UsrConColorSaturn.ColorSelected, _
        UsrConColorSaturnLine.ColorSelected, UsrConColorSun.ColorSelected, UsrConColorTenkyu.ColorSelected, _
        UsrConColorVenus.ColorSelected, UsrConColorLineMemori.ColorSelected, UsrConColorNameSun.ColorSelected
        ' findParent returns the sender when it is already a UsrConColor, otherwise its nearest
        ' UsrConColor ancestor, or Nothing.
        Dim c As UsrConColor = findParent(Of UsrConColor)(sender)
        ' Item 5 is the custom colour, and the dialog starts from the colour made last time.
        ' AndAlso skips selectedIndex when c is Nothing.
        If Not F_SetCntrl And c IsNot Nothing AndAlso c.selectedIndex = 5 Then
            ColorDialog1.Color = c.color5
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                ' The flag keeps the colour assignment from redrawing, so the drawAll below runs
                ' exactly once, even when the dialog is cancelled.
                F_SetCntrl = True
                c.color5 = ColorDialog1.Color
                F_SetCntrl = False
            End If
        End If
        drawAll()
    End Sub

    ''' <summary>
    ''' スペクトル型の色（二色）：「色の作成」なら ColorDialog1 で色を作る。
    ''' </summary>
    Private Sub UserConColor2Spectrum_ColorSelected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        UserConColor2SpectrumA.ColorSelected, UserConColor2SpectrumB.ColorSelected, UserConColor2SpectrumF.ColorSelected, _
        UserConColor2SpectrumG.ColorSelected, UserConColor2SpectrumK.ColorSelected, UserConColor2SpectrumM.ColorSelected, _
        UserConColor2SpectrumO.ColorSelected
        Dim c As UserConColor2 = findParent(Of UserConColor2)(sender)
        ' For the two-colour control the custom item is index 2, and the chosen colour goes to
        ' selectedColor.
        If Not F_SetCntrl And c IsNot Nothing AndAlso c.selectedIndex = 2 Then
            ColorDialog1.Color = c.color2
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                F_SetCntrl = True
                c.selectedColor = ColorDialog1.Color
                F_SetCntrl = False
            End If
        End If
        drawAll()
    End Sub

    Private Function findParent(Of T As Control)(ByVal sender As Object) As T
        Dim ctl As Control = TryCast(sender, Control)
        ' Walks up the Parent chain until a control of type T is found.
        While ctl IsNot Nothing AndAlso Not TypeOf ctl Is T
            ctl = ctl.Parent
        End While
        ' CType of Nothing gives Nothing when no ancestor matches.
        Return CType(ctl, T)
    End Function

    ''' <summary>
    ''' 簡単設定（白黒印刷用）：天球・架台・目盛環を白、線と文字と天体を黒にする。
    ''' </summary>
    Private Sub ButtonMonoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMonoc.Click
        ' The flag stops each colour change from redrawing; one drawAll follows at the end.
        F_SetCntrl = True
        ' Only controls found under TabControlLeft are changed.
        For Each c As UsrConColor In allControls(Of UsrConColor)(TabControlLeft)
            If c Is UsrConColorTenkyu Or c Is UsrConColorKadai Or c Is UsrConColorMemoriKan Then
                c.selectedColor = Color.White
            Else
                c.selectedColor = Color.Black
            End If
        Next
        For Each c As UserConColor2 In allControls(Of UserConColor2)(TabControlLeft)
            c.selectedColor = Color.Black
        Next
        F_SetCntrl = False
        drawAll()
    End Sub

    Private Function allControls(Of T As Control)(ByVal parent As Control) As List(Of T)
        Dim list As New List(Of T)
        ' A control of type T is added but not searched further; other controls are searched
        ' recursively, so a T nested inside another T is not found.
        For Each ctl As Control In parent.Controls
            If TypeOf ctl Is T Then list.Add(CType(ctl, T)) Else list.AddRange(allControls(Of T)(ctl))
        Next
        Return list
    End Function
#End Region

#Region "終了・バージョン情報"
    Private Sub ToolStripMenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuExit.Click
        ' Close raises FormClosing, just as the window's close button does.
        Me.Close()
    End Sub

    Private Sub ToolStripMenuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuAbout.Click
        With My.Application.Info
            MsgBox(.Title & System.Environment.NewLine & _
                   "バージョン " & .Version.ToString & System.Environment.NewLine & _
                   .Copyright & " " & .CompanyName, MsgBoxStyle.Information, "バージョン情報")
        End With
    End Sub
#End Region
End Class
