Imports System.Reflection

''' <summary>
''' HDML の設定ファイル：新規（既定の設定）、開く、保存、HDML タブ、この設定で作図。
''' ファイルのダイアログはモーダルなので、ダイアログの後でハンドラーが呼ぶ openHdmlFile・saveHdmlFile・
''' openHdmlText・saveHdmlText を呼ぶ。
''' </summary>
Public Class HdmlTests
    ''' <summary>
    ''' Reads a non-public instance field by name; a misspelt name makes GetField return Nothing,
    ''' and GetValue then throws.
    ''' </summary>
    Private Shared Function field(ByVal f As tenshogi.Form1, ByVal name As String) As Object
        Return GetType(tenshogi.Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>
    ''' f.getControls() runs before the model is serialised, and the whole HDML text is what the
    ''' tests compare between calls.
    ''' </summary>
    Private Shared Function hdmlOf(ByVal f As tenshogi.Form1) As String
        f.getControls()
        Dim h As New tenshogi.Hdml
        h.getParam(MainWindowTests.model(f))
        Return h.hdmlText
    End Function

    ''' <summary>
    ''' 右のタブ（図と HDML）とツールバーを除く、設定画面のコントロールの値を名前ごとに集める。
    ''' </summary>
    Private Shared Function controlValues(ByVal f As tenshogi.Form1) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)
        ' TabControlRight is passed as skip, so it is left out together with all its children.
        collect(f, "", d, f.TabControlRight)
        Return d
    End Function

    ''' <summary>
    ''' 二つの値の集まりの違う所を「名前: 前 → 後」の行にする（同じなら空）。
    ''' </summary>
    Private Shared Function differences(ByVal a As Dictionary(Of String, String), ByVal b As Dictionary(Of String, String)) As String
        ' Keys from both sides are used, so a control present on only one side shows as (なし) on
        ' the other; a changed checkbox gives a line such as /…/CheckBoxChihei: False → True.
        Dim s As String = ""
        For Each k As String In a.Keys.Union(b.Keys)
            Dim va As String = If(a.ContainsKey(k), a(k), "(なし)")
            Dim vb As String = If(b.ContainsKey(k), b(k), "(なし)")
            If va <> vb Then s &= k & ": " & va & " → " & vb & vbLf
        Next
        Return s
    End Function

    Private Shared Sub collect(ByVal parent As Control, ByVal path As String, ByVal d As Dictionary(Of String, String), ByVal skip As Control)
        For Each c As Control In parent.Controls
            If c Is skip Then Continue For
            ' Keys are the chain of control names from the form, so two controls with the same
            ' name under different parents stay apart.
            Dim key As String = path & "/" & c.Name
            ' Colour pickers record only their selected colour as an ARGB number and are not
            ' descended into, so their inner controls never appear.
            If TypeOf c Is tenshogi.UsrConColor Then
                d(key) = CType(c, tenshogi.UsrConColor).selectedColor.ToArgb.ToString
            ElseIf TypeOf c Is tenshogi.UserConColor2 Then
                d(key) = CType(c, tenshogi.UserConColor2).selectedColor.ToArgb.ToString
            Else
                ' A control can match none of these and is still recursed into, so containers add
                ' no entry of their own while their children do.
                If TypeOf c Is CheckBox Then d(key) = CType(c, CheckBox).Checked.ToString
                If TypeOf c Is RadioButton Then d(key) = CType(c, RadioButton).Checked.ToString
                If TypeOf c Is NumericUpDown Then d(key) = CType(c, NumericUpDown).Value.ToString
                If TypeOf c Is ComboBox Or TypeOf c Is TextBox Then d(key) = c.Text
                collect(c, key, d, skip)
            End If
        Next
    End Sub

    ''' <summary>
    ''' MsgBox はモーダルで、テストでは誰も閉じない。action の間、タイマーで開いたメッセージ
    ''' ボックスを閉じ、その文を集める（プログラムはそのまま、知らせが出たかを見る）。
    ''' </summary>
    Friend Shared Function messagesWhile(ByVal action As Action) As List(Of String)
        ' Each dialog that okDialogsWhile closes during action is passed to the callback, and its
        ' text is appended in order.
        Dim seen As New List(Of String)
        MainWindowTests.okDialogsWhile(action, Sub(fm) seen.Add(messageText(fm)))
        Return seen
    End Function

    Private Shared Function messageText(ByVal fm As Form) As String
        ' The title plus every non-public string field of the dialog's type, joined by |, so a
        ' message can be found wherever the dialog keeps it.
        Dim s As String = fm.Text
        For Each fi As FieldInfo In fm.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            If fi.FieldType Is GetType(String) Then s &= "|" & CStr(fi.GetValue(fm))
        Next
        Return s
    End Function

    Private Shared Function tempFile(ByVal name As String) As String
        ' One fixed folder under the temporary path; CreateDirectory does nothing when it already
        ' exists, so repeated runs share it.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "tenshogi-hdml-tests")
        IO.Directory.CreateDirectory(dir)
        Return IO.Path.Combine(dir, name)
    End Function

    <Fact>
    Public Sub NewGivesTheDesignerDefaultsAndClearsTheUserItems()
        Dim f = MainWindowTests.openForm()
        ' Snapshot of the designer values before anything is changed.
        Dim atStart = hdmlOf(f)
        Dim tg = MainWindowTests.model(f)
        ' Several controls and a user text are changed so that New has something to undo.
        f.ComboBoxKen.SelectedIndex = 0
        f.CheckBoxSeizaSen.Checked = False
        f.UsrConColorTenkyu.selectedIndex = 3
        f.CheckBoxKoseShineShow.Checked = False
        f.NumericUpDownWidthSekido.Value = 3
        f.NumericUpDownWidthKodo.Value = 2
        f.NumericUpDownWidthSekkeiSekii.Value = 3
        f.CheckBoxKoseRealColorShow.Checked = True
        tg.userTexts.addText(New tenshogi.AUserText With {.text = "x", .page = 1, .fontSize = 10, .color = Color.Red})
        f.ToolStripButtonNew.PerformClick()
        '既定の設定は設計時の値と同じ。ただし ComboBoxFontLocation は所在地とその他の文字の両方の
        '書体なので、設定画面に出すと所在地もその他の書体になる。その他の文字（地平線）の大きさは
        '設計時の 0 では描けないので 10。
        Assert.Equal(atStart.Replace("size=20 font="""" />" & vbLf & "   <yearMonth", "size=20 font=""ＭＳ ゴシック"" />" & vbLf & "   <yearMonth") _
                            .Replace("<other color=Blue size=0 ", "<other color=Blue size=10 "), hdmlOf(f))
        ' The defaults after New; pressing New again after another change must give exactly the
        ' same text.
        Dim defaults = hdmlOf(f)
        f.ComboBoxKen.SelectedIndex = 0
        f.ToolStripButtonNew.PerformClick()
        Assert.Equal(defaults, hdmlOf(f))
        Assert.Equal("東京都", f.ComboBoxKen.Text)
        Assert.True(f.CheckBoxSeizaSen.Checked)
        Assert.True(f.CheckBoxKoseShineShow.Checked)
        Assert.Equal(1D, f.NumericUpDownWidthSekido.Value)
        Assert.Equal(Color.Navy.ToArgb, tg.tenkyu.Color.ToArgb)
        Assert.Equal(0, tg.userTexts.textsNum)
        ' New sets the year to the current one, so this check follows the clock at run time.
        Assert.Equal(Now.Year, tg.year)
        Dim op = CType(field(f, "myOp"), tenshogi.Options)
        ' New also resets the options held in the private myOp field.
        Assert.Equal("home.html", op.urlHome)
        Assert.Equal("home.html", op.urlBookmark)
        ' The HDML file name box is cleared, as no file is open after New.
        Assert.Equal("", f.TextBoxHdmlFilename.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SavingAndOpeningBringsBackTheSettingsAndTheUserItems()
        Dim f = MainWindowTests.openForm()
        Dim tg = MainWindowTests.model(f)
        ' Starting from the defaults means every change below is one the file has to carry.
        f.ToolStripButtonNew.PerformClick()
        '観測地・年月・色と、読み書きで失われていた設定（架台、名前の大きさ、輝き、線の太さ、0.1mm の直径）
        f.ComboBoxKen.SelectedIndex = 0
        f.ComboBoxShi.SelectedIndex = 2
        f.ComboBoxYear.Text = "2031"
        f.ComboBoxMonth.Text = "3"
        '色は四色から選ぶ（五番目の「色の作成」は色のダイアログを開く）
        f.UsrConColorTenkyu.selectedIndex = 3
        f.UsrConColorKadai.selectedIndex = 2
        f.CheckBoxChihei.Checked = True
        f.NumericUpDownSizeSeiza.Value = 9
        f.CheckBoxKoseShineShow.Checked = False
        f.NumericUpDownWidthSekido.Value = 3
        f.NumericUpDownWidthMoon.Value = 4.5D
        f.NumericUpDownWidthWakuse.Value = 3.2D
        f.NumericUpDownSizeKisetsu.Value = 11
        ' A user text on page 2 with its own font, colour and size, placed at non-round pixel
        ' positions to test the rounding.
        Dim t As New tenshogi.AUserText With {.text = "わたしの天球儀", .page = 2, .fontSize = 14, .color = Color.Purple, .fontName = "IPAGothic"}
        t.x = 123.4F : t.y = 56.7F
        tg.userTexts.addText(t)
        ' One user line and one user image, which must come back with their style and zoom.
        tg.userLines.addLine(New tenshogi.AUserLine With {.page = 1, .p1 = New PointF(50, 123), .p2 = New PointF(400, 123), .color = Color.Red, .width = 2, .style = CInt(tenshogi.LineStyle.dashArrow)})
        tg.userImages.addImage(New tenshogi.AUserImage With {.imageNum = 2, .page = 2, .x = 150, .y = 160, .zoom = 0.25})
        f.ToolStripButtonDraw.PerformClick()
        ' The settings text and the control values are taken after drawing, and both are compared
        ' again after the file is read back.
        Dim settings = hdmlOf(f)
        Dim controls = controlValues(f)
        Dim file As String = tempFile("round.hdml")

        f.saveHdmlFile(file)
        ' New in between clears the prefecture and the user texts, so what follows can come only
        ' from the file.
        f.ToolStripButtonNew.PerformClick()
        Assert.Equal("東京都", f.ComboBoxKen.Text)
        Assert.Equal(0, tg.userTexts.textsNum)
        f.openHdmlFile(file)

        Assert.Equal("round.hdml", f.TextBoxHdmlFilename.Text)
        Assert.Contains("round.hdml", f.Text)
        Dim diff As String = differences(controls, controlValues(f))
        ' The list of differing controls serves as the failure message.
        Assert.True(diff = "", diff)
        Assert.Equal(settings, hdmlOf(f))
        Assert.Equal(2031, tg.year)
        ' selectedIndex 3 is the picker's color3 and index 2 is color2; these colours must reach
        ' the model.
        Assert.Equal(f.UsrConColorTenkyu.color3.ToArgb, tg.tenkyu.Color.ToArgb)
        Assert.Equal(f.UsrConColorKadai.color2.ToArgb, tg.kadai.Color.ToArgb)
        Assert.Equal(1, tg.userLines.linesNum)
        Assert.Equal(CInt(tenshogi.LineStyle.dashArrow), tg.userLines(1).style)
        Assert.Equal(1, tg.userImages.imageNum)
        Assert.Equal(0.25, tg.userImages(1).zoom)
        Assert.Equal(1, tg.userTexts.textsNum)
        With tg.userTexts(1)
            Assert.Equal("わたしの天球儀", .text)
            Assert.Equal(2, .page)
            Assert.Equal(14, .fontSize)
            Assert.Equal(Color.Purple.ToArgb, .color.ToArgb)
            '位置は mm 単位に丸めて保存する
            Const mm As Single = 96.0F / 25.4F
            ' At 96 pixels per inch one millimetre is about 3.78 px, so the tolerance is ±1.89 px;
            ' e.g. 123.4 px is 32.65 mm, rounds to 33 mm and returns as 124.72 px, 1.32 px away.
            Assert.InRange(.x, 123.4F - mm / 2, 123.4F + mm / 2)
            Assert.InRange(.y, 56.7F - mm / 2, 56.7F + mm / 2)
        End With
        '二度目の保存と読み込みでも変わらない（位置も大きさも動かない）
        f.saveHdmlFile(file)
        f.openHdmlFile(file)
        Assert.Equal(settings, hdmlOf(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub AFileOfAnotherVersionGivesTheVersionMessageAndChangesNothing()
        Dim f = MainWindowTests.openForm()
        Dim tg = MainWindowTests.model(f)
        Dim file As String = tempFile("old.hdml")
        ' The saved file is edited to an older version header and another prefecture; if it were
        ' applied, the prefecture would change.
        f.saveHdmlFile(file)
        IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("<hdml ver=2.1>", "<hdml ver=1.0>").Replace("東京都", "北海道"))
        f.ToolStripButtonNew.PerformClick()
        ' A user text and a different prefecture are set so that any reading of the file would
        ' show in the comparison.
        tg.userTexts.addText(New tenshogi.AUserText With {.text = "x", .page = 1, .fontSize = 10, .color = Color.Red})
        f.ComboBoxKen.SelectedIndex = 26
        Dim before = hdmlOf(f)
        Dim messages = messagesWhile(Sub() f.openHdmlFile(file))
        ' Exactly one message must appear.
        Assert.Single(messages)
        Assert.Contains("hdmlファイルのバージョンが違います", messages(0))
        ' Settings, user texts and the file name box are all left as they were.
        Assert.Equal(before, hdmlOf(f))
        Assert.Equal(1, tg.userTexts.textsNum)
        Assert.Equal("", f.TextBoxHdmlFilename.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' HDML の文字の読み方：setHdml は行をつなぐだけで字を落とさない。同じ名前の兄弟のタグは、
    ''' 前のタグが中にタグを持っていても一つにまとまらない。
    ''' </summary>
    <Fact>
    Public Sub HdmlTextIsReadWholeAndSiblingTagsStayApart()
        ' The newline is removed without adding anything; the space in the result is the one
        ' already in front of <a />.
        Assert.Equal("<hdml ver=2.1> <a />", New tenshogi.Hdml().setHdml("<hdml ver=2.1>" & Environment.NewLine & " <a />"))
        ' Each entry joins the tag path, an attribute and its value with ;, and each element also
        ' gets a value entry; the first entry is skipped and the list ends at the first Nothing.
        ' The two <a> elements give two separate a;value; entries, each followed only by its own
        ' child.
        Dim entries = New tenshogi.HbmlEngine().getHtbml("<a><b x=1 /></a><a><c y=2 /></a>")
        Assert.Equal(New String() {"a;value;", "a;b;x;1", "a;b;value;", "a;value;", "a;c;y;2", "a;c;value;"}, _
                     entries.Skip(1).TakeWhile(Function(e) e IsNot Nothing).ToArray())
    End Sub

    <Fact>
    Public Sub TheHdmlTabClosesAndOpensAgain()
        Dim f = MainWindowTests.openForm()
        ' The tab exists at start, and the private flag F_tabPageHtdml_exist must follow it
        ' through close and reopen.
        Assert.True(f.TabControlRight.TabPages.Contains(f.TabPageHdml))
        Assert.True(CBool(field(f, "F_tabPageHtdml_exist")))
        f.ToolStripHdmlButtonClose.PerformClick()
        Assert.False(f.TabControlRight.TabPages.Contains(f.TabPageHdml))
        Assert.False(CBool(field(f, "F_tabPageHtdml_exist")))
        ' The menu puts the tab back, selects it and fills the text box with the current settings.
        f.ToolStripMenuEditHdml.PerformClick()
        Assert.True(f.TabControlRight.TabPages.Contains(f.TabPageHdml))
        Assert.Same(f.TabPageHdml, f.TabControlRight.SelectedTab)
        Assert.True(CBool(field(f, "F_tabPageHtdml_exist")))
        Assert.Equal(hdmlOf(f), f.TextBoxEditHdml.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ApplyingEditedHdmlTextChangesTheSheet()
        Dim f = MainWindowTests.openForm()
        Dim tg = MainWindowTests.model(f)
        f.ToolStripMenuEditHdml.PerformClick()
        ' The default star limit is 6.
        Assert.Contains("minMag=6", f.TextBoxEditHdml.Text)
        Dim before = MainWindowTests.pixels(f.PictureBoxTenkyu)
        ' Replace changes every occurrence, so each color=Navy in the text becomes the hex colour
        ' #400000.
        f.TextBoxEditHdml.Text = f.TextBoxEditHdml.Text.Replace("minMag=6", "minMag=3").Replace("color=Navy", "color=#400000")
        ' The settings come from the text and must reach the controls and the model, and the sheet
        ' is redrawn.
        f.ToolStripHdmlButtonSetAndDraw.PerformClick()
        Assert.Equal(3D, f.NumericUpDownTokyu.Value)
        Assert.Equal(3.0F, tg.koses.minTokyu)
        Assert.Equal(Color.FromArgb(&H40, 0, 0).ToArgb, tg.tenkyu.Color.ToArgb)
        Assert.Equal(Color.FromArgb(&H40, 0, 0).ToArgb, f.UsrConColorTenkyu.selectedColor.ToArgb)
        ' The redrawn picture must differ from the one before.
        Assert.NotEqual(before, MainWindowTests.pixels(f.PictureBoxTenkyu))
        Assert.Contains("minMag=3", f.TextBoxEditHdml.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub HdmlTextSavedAndOpenedAsTextIsShownNotApplied()
        Dim f = MainWindowTests.openForm()
        Dim tg = MainWindowTests.model(f)
        Dim file As String = tempFile("text.hdml")
        f.ToolStripMenuEditHdml.PerformClick()
        ' Only the text box is changed; nothing is applied before saving.
        f.TextBoxEditHdml.Text = f.TextBoxEditHdml.Text.Replace("minMag=6", "minMag=4")
        f.saveHdmlText(file)
        Assert.Equal("text.hdml", f.TextBoxHdmlFilename.Text)
        f.ToolStripHdmlButtonClose.PerformClick()
        f.ToolStripButtonNew.PerformClick()
        ' New has reset the controls, so the text that comes back can come only from the file.
        f.openHdmlText(file)
        Assert.Same(f.TabPageHdml, f.TabControlRight.SelectedTab)
        Assert.Contains("minMag=4", f.TextBoxEditHdml.Text)
        '保存したときの観測地が、日本語のまま読み込まれる
        Assert.Contains("pref=東京都 city=新宿区", f.TextBoxEditHdml.Text)
        ' Opening as text only shows it: the star limit in the model stays at the default 6.
        Assert.Equal(6.0F, tg.koses.minTokyu)
        f.Close()
    End Sub

    <Fact>
    Public Sub ABadColourInHdmlGivesItsMessageAndTheRestIsApplied()
        Dim f = MainWindowTests.openForm()
        Dim tg = MainWindowTests.model(f)
        f.ToolStripMenuEditHdml.PerformClick()
        Dim before = MainWindowTests.pixels(f.PictureBoxTenkyu)
        ' One bad value and one good value in the same text, so the error can be seen not to stop
        ' the rest.
        f.TextBoxEditHdml.Text = f.TextBoxEditHdml.Text.Replace("color=Navy", "color=notacolour").Replace("minMag=6", "minMag=3")
        Dim messages = messagesWhile(Sub() f.ToolStripHdmlButtonSetAndDraw.PerformClick())
        '天球の色は天球と架台の二か所に入るので、知らせも二つ
        Assert.NotEmpty(messages)
        ' Every message collected must be the colour error; no other kind may appear.
        Assert.All(messages, Sub(m) Assert.Contains("hbmlエラー:<color>の値が不正です", m))
        Assert.Equal(3.0F, tg.koses.minTokyu)
        Assert.Equal(3D, f.NumericUpDownTokyu.Value)
        ' The sheet is redrawn with the values that were valid.
        Assert.NotEqual(before, MainWindowTests.pixels(f.PictureBoxTenkyu))
        f.Close()
    End Sub
End Class
