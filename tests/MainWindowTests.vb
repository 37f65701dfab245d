Imports System.Reflection

''' <summary>
''' メイン ウィンドウ：観測地、作図、オフセットのダイアログ、簡単設定。
''' </summary>
Public Class MainWindowTests
    ''' <summary>
    ''' Reads the form's private field myTenshogi by reflection to reach the model behind the
    ''' window; if that field is renamed, GetField returns Nothing and the call fails with a
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function model(ByVal f As tenshogi.Form1) As tenshogi.TenshogiMain
        Return CType(GetType(tenshogi.Form1).GetField("myTenshogi", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), tenshogi.TenshogiMain)
    End Function

    Friend Shared Function pixels(ByVal pb As PictureBox) As String
        Using ms As New IO.MemoryStream
            ' The image is encoded as PNG and the MD5 of those bytes is returned in Base64, so two
            ' results match only when the encodings match byte for byte; the picture box must hold
            ' an image.
            pb.Image.Save(ms, Imaging.ImageFormat.Png)
            Return Convert.ToBase64String(Security.Cryptography.MD5.Create().ComputeHash(ms.ToArray()))
        End Using
    End Function

    '画像の中で、色が test に合う画素のある行
    Friend Shared Function rowsWith(ByVal pb As PictureBox, ByVal test As Func(Of Color, Boolean)) As List(Of Integer)
        Dim bmp As Bitmap = CType(pb.Image, Bitmap)
        Dim rows As New List(Of Integer)
        For y As Integer = 0 To bmp.Height - 1
            For x As Integer = 0 To bmp.Width - 1
                ' The inner loop stops at the first match, so each row is listed once and in
                ' ascending order; a picture with no match gives an empty list, on which Max or
                ' Min would throw.
                If test(bmp.GetPixel(x, y)) Then
                    rows.Add(y)
                    Exit For
                End If
            Next
        Next
        Return rows
    End Function

    ''' <summary>
    ''' action の間、開いたモーダルのダイアログ（色、印刷、メッセージ ボックスなど）を OK で閉じる。
    ''' 閉じる前に answer を呼ぶ。
    ''' </summary>
    Friend Shared Sub okDialogsWhile(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing)
        Dim t As New Timer With {.Interval = 200}
        ' The timer ticks on the UI thread; while action waits inside a modal ShowDialog, that
        ' dialog's message loop still dispatches ticks, so every 200 ms each modal form gets
        ' answer and then DialogResult OK, which closes it.
        AddHandler t.Tick, Sub()
                               ' The form list is copied first so forms closing meanwhile cannot
                               ' disturb the enumeration; the non-modal main window is skipped.
                               For Each fm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not fm.Modal Then Continue For
                                   If answer IsNot Nothing Then answer(fm)
                                   fm.DialogResult = DialogResult.OK
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' Stopping in Finally keeps the timer from closing dialogs of later tests even when
            ' action throws.
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    Friend Shared Function openForm() As tenshogi.Form1
        Dim f As New tenshogi.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub ChoosingAPrefectureRefillsTheCitiesAndMovesTheObserver()
        Dim f = openForm()
        f.ComboBoxKen.SelectedIndex = 0
        Assert.Equal("北海道", f.ComboBoxKen.Text)
        Assert.True(f.ComboBoxShi.Items.Count > 1)
        Assert.Equal(f.ComboBoxShi.Items(0), model(f).location.shi)
        Assert.InRange(model(f).idoKeido.hokuiDo, 41.0, 46.0)
        f.Close()
    End Sub

    <Fact>
    Public Sub DrawingAfterASettingChangeChangesTheSheet()
        Dim f = openForm()
        Dim before = pixels(f.PictureBoxTenkyu)
        f.CheckBoxSeizaSen.Checked = Not f.CheckBoxSeizaSen.Checked
        f.ToolStripButtonDraw.PerformClick()
        Assert.Equal(f.CheckBoxSeizaSen.Checked, model(f).tenkyu.seiza.show)
        Assert.NotEqual(before, pixels(f.PictureBoxTenkyu))
        f.Close()
    End Sub

    <Fact>
    Public Sub TheOffsetDialogTurnsTheSky()
        ' Works on the My.Forms default instances, so the window and the offset dialog are the
        ' ones the program shares.
        Dim f = tenshogi.My.MyProject.Forms.Form1
        f.Show()
        Dim p As tenshogi.TenmonLib.stcSekkeiSekiiZahyo
        p.setValue(6.75, -16.7)
        Dim x0 = model(f).zahyo.toTenkyugi(p).pX
        Dim d = tenshogi.My.MyProject.Forms.DialogOffset
        d.Show()
        d.NumericUpDownOffset.Value = 60
        d.OK_Button.PerformClick()
        Assert.False(d.Visible)
        Assert.Equal(60.0F, model(f).zahyo.offset)
        ' The same fixed point must land at another X once the offset is applied.
        Assert.NotEqual(x0, model(f).zahyo.toTenkyugi(p).pX)
        f.Close()
    End Sub

    <Fact>
    Public Sub TheHipparcosCatalogueReplacesTheStarsAndStillDraws()
        Dim f = openForm()
        Dim before = pixels(f.PictureBoxTenkyu)
        f.RadioButtonCatalogHip.Checked = True
        Assert.Equal("hip_main", model(f).koses.catalogName)
        ' Checking the radio button redraws without the draw button; returning to the first
        ' catalogue must restore the exact first hash.
        Assert.NotEqual(before, pixels(f.PictureBoxTenkyu))
        'イェール輝星目録に戻すと、ヒッパルコス星表の星は残らない
        f.RadioButtonCatalogYale.Checked = True
        Assert.Equal(before, pixels(f.PictureBoxTenkyu))
        f.Close()
    End Sub

    <Fact>
    Public Sub PlainColoursSetBlackOnWhite()
        Dim f = openForm()
        f.TabControlLeft.SelectedTab = f.TabPageStand
        f.ButtonMonoc.PerformClick()
        Assert.Equal(Color.White.ToArgb, model(f).tenkyu.Color.ToArgb)
        Assert.Equal(Color.Black.ToArgb, model(f).koses.color.ToArgb)
        Assert.Equal(Color.Black.ToArgb, model(f).tenkyu.seiza.color.ToArgb)
        f.Close()
    End Sub

    ''' <summary>
    ''' 架台：天球立体の名称と観測地を描く。全角の字は一字が文字の大きさの幅を取る
    ''' （Asc が二バイトの値を返す日本語のコード ページでだけ成り立つ）。
    ''' </summary>
    <Fact>
    Public Sub TheStandDrawsItsTextsWithFullWidthCharactersSpacedWhole()
        Dim f = openForm()
        f.ComboBoxZoom.SelectedItem = "100%"
        f.CheckBoxName.Checked = True
        f.CheckBoxLocation.Checked = True
        f.UsrConColorL.selectedIndex = 2
        f.ToolStripButtonDraw.PerformClick()
        Assert.Equal("小菱形立方八面体", model(f).kadai.solidName)
        Dim rows = rowsWith(f.PictureBoxKadai, Function(p) p.R > 200 And p.B > 200 And p.G < 80)
        '東京都新宿区用：七字、20 pt は 96 dpi で一字約 26.7 px
        Dim need As Single = 7 * model(f).kadai.fontSizeLocation * 96.0F / 72.0F
        ' With fontSizeLocation 20, need is 7 × 20 × 96 / 72 ≈ 186.7 px, so the span of coloured
        ' rows must lie between about 158.7 and 196.0 px.
        Assert.InRange(rows.Max - rows.Min, need * 0.85F, need * 1.05F)
        f.Close()
    End Sub

    ''' <summary>
    ''' 架台の製作者名：頭の■（ロゴ）を測ったとおりの大きさで描き、列は y0 を中心にする。
    ''' </summary>
    <Fact>
    Public Sub TheMakerCreditWithItsLogoIsCentredOnTheStand()
        Dim f = openForm()
        f.ComboBoxZoom.SelectedItem = "100%"
        f.CheckBoxMaker.Checked = True
        f.UsrConColorS.selectedIndex = 2
        f.ToolStripButtonDraw.PerformClick()
        Dim rows = rowsWith(f.PictureBoxKadai, Function(p) p.R > 200 And p.B > 200 And p.G < 80)
        '「北斗光学製作所謹製」九字の下端は、列の下端から■一つ分（文字の大きさの 1.5 倍）上
        Dim px As Single = model(f).kadai.fontSizeMaker * 96.0F / 72.0F
        ' The column is 1.5 × px of logo plus 9 × px of text, centred on y0, so it ends at y0 +
        ' 5.25 × px; a quarter of the point size is added and one logo taken off, e.g. at 12
        ' points px is 16 and bottom is y0 + 84 + 3 − 24 = y0 + 63.
        Dim bottom As Single = model(f).zahyo.y0 + (1.5F * px + 9 * px) / 2 + model(f).kadai.fontSizeMaker / 4 - 1.5F * px
        Assert.InRange(rows.Max, bottom - 5, bottom + 5)
        f.Close()
    End Sub

    ''' <summary>
    ''' スペクトル型の二色目「色の作成」：ダイアログで作った色で、その型の恒星がすぐ描かれる。
    ''' コードから二色目を選んでも、選んだ番号・前の番号・色がそろう。
    ''' </summary>
    <Fact>
    Public Sub AColourMadeForASpectralTypeIsDrawnAtOnce()
        Dim f = openForm()
        Dim k = f.UserConColor2SpectrumK
        k.selectedColor = k.color2
        ' Assigning the second stock colour must act like clicking it: index 2 selected, with 1
        ' kept as the previous index.
        Assert.Equal(2, k.selectedIndex)
        Assert.Equal(1, k.prevIndex)
        k.selectedIndex = 1
        k.selectedIndex = 2
        Assert.Equal(k.color2.ToArgb, k.selectedColor.ToArgb)
        f.CheckBoxKoseSpectrumShow.Checked = True
        f.CheckBoxKoseShineShow.Checked = False
        Dim made As Color = Color.FromArgb(250, 5, 250)
        ' The G type's second radio button opens a colour dialog; answer sets ColorDialog1.Color
        ' before OK closes it, so the dialog hands back the made colour.
        okDialogsWhile(Sub() f.UserConColor2SpectrumG.RadioButton2.PerformClick(), Sub(fm) f.ColorDialog1.Color = made)
        Assert.Equal(made.ToArgb, model(f).koses("G").ToArgb)
        ' Pixels of exactly that colour on the sky show the stars were redrawn at once.
        Assert.NotEmpty(rowsWith(f.PictureBoxTenkyu, Function(p) p.ToArgb = made.ToArgb))
        f.Close()
    End Sub
End Class
