Imports System.Reflection

''' <summary>
''' 書き込み：線・文字（90度回転も）・画像を図の上のマウスで書き込み、元に戻す・全消去、HDML への出し入れ。
''' マウスは図の PictureBox のイベントを起こして（OnMouseDown などを呼んで）動かす。
''' </summary>
Public Class UserItemsTests
    Private Shared Function model(ByVal f As tenshogi.Form1) As tenshogi.TenshogiMain
        Return MainWindowTests.model(f)
    End Function

    ''' <summary>ctl の OnMouseDown / OnMouseMove / OnMouseUp を呼んで、そのイベントを起こす。</summary>
    Private Shared Sub mouse(ByVal ctl As Control, ByVal what As String, ByVal button As MouseButtons, ByVal x As Integer, ByVal y As Integer)
        ' Move events carry zero clicks and Down or Up one; what is joined to "OnMouse" to name
        ' the protected handler, so it has to match such a method or GetMethod returns Nothing.
        Dim clicks As Integer = If(what = "Move", 0, 1)
        ' Invoking the protected OnMouse method raises the control's mouse event to its handlers
        ' with these coordinates and a wheel delta of 0.
        GetType(Control).GetMethod("OnMouse" & what, BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(ctl, New Object() {New MouseEventArgs(button, clicks, x, y, 0)})
    End Sub

    Private Shared Sub drag(ByVal pb As PictureBox, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        mouse(pb, "Down", MouseButtons.Left, x1, y1)
        ' The midpoint move gives handlers movement between press and release; for (100, 60) to
        ' (300, 260) it is (200, 160).
        mouse(pb, "Move", MouseButtons.Left, (x1 + x2) \ 2, (y1 + y2) \ 2)
        mouse(pb, "Move", MouseButtons.Left, x2, y2)
        mouse(pb, "Up", MouseButtons.Left, x2, y2)
    End Sub

    Private Shared Sub click(ByVal pb As PictureBox, ByVal x As Integer, ByVal y As Integer)
        mouse(pb, "Down", MouseButtons.Left, x, y)
        mouse(pb, "Up", MouseButtons.Left, x, y)
    End Sub

    <Fact>
    Public Sub ALineDraggedAtZoom2IsStoredUnzoomedOnItsPage()
        Dim f = MainWindowTests.openForm()
        f.ComboBoxZoom.SelectedItem = "200%"
        Assert.Equal(2.0F, model(f).zoom)
        f.UsrOdCombo1.selectedColor = Color.Red
        f.ComboBoxLineStyleOnBar.SelectedIndex = 2 '破線
        f.NumericUpDownLineWidthOnBar.Value = 3
        f.TabControlRight.SelectedTab = f.TabPageKadai
        f.ToolStripButtonLine.PerformClick()
        Dim before = MainWindowTests.pixels(f.PictureBoxKadai)

        drag(f.PictureBoxKadai, 100, 60, 300, 260)

        Dim lines = model(f).userLines
        Assert.Equal(1, lines.linesNum)
        Assert.Equal(2, lines(1).page)
        ' At zoom 2 screen points are halved before storing: (100, 60) becomes (50, 30) and (300,
        ' 260) becomes (150, 130); items are indexed from 1, and PictureBoxKadai stores page 2.
        Assert.Equal(New PointF(50, 30), lines(1).p1)
        Assert.Equal(New PointF(150, 130), lines(1).p2)
        Assert.Equal(Color.Red.ToArgb, lines(1).color.ToArgb)
        Assert.Equal(3, lines(1).width)
        ' Style index 2 of the bar's combo maps to LineStyle.dash.
        Assert.Equal(CInt(tenshogi.LineStyle.dash), lines(1).style)
        Assert.NotEqual(before, MainWindowTests.pixels(f.PictureBoxKadai))

        'ほかの図には書き込まない。倍率を変えても線の座標は変わらない。
        Assert.Equal(0, model(f).userTexts.textsNum)
        f.ComboBoxZoom.SelectedItem = "100%"
        ' Stored coordinates do not depend on zoom, so switching to 100% leaves p1 as it was.
        Assert.Equal(New PointF(50, 30), model(f).userLines(1).p1)
        f.Close()
    End Sub

    <Fact>
    Public Sub UndoFollowsUserDrawsOrderAcrossKinds()
        Dim f = MainWindowTests.openForm()
        f.ComboBoxZoom.SelectedItem = "100%"
        Dim tg = model(f)
        f.ToolStripButtonLine.PerformClick()
        drag(f.PictureBoxTenkyu, 10, 10, 200, 10)
        f.ToolStripButtonImage2.PerformClick()
        f.ComboBoxImageSize.SelectedItem = "50%"
        click(f.PictureBoxKadai, 40, 50)
        f.ToolStripButtonText.PerformClick()
        f.TextBox1.Text = "テスト"
        click(f.PictureBoxTenkyu, 40, 50)

        Assert.Equal(1, tg.userLines.linesNum)
        Assert.Equal(1, tg.userImages.imageNum)
        Assert.Equal(2, tg.userImages(1).imageNum)
        Assert.Equal(2, tg.userImages(1).page)
        Assert.Equal(0.5, tg.userImages(1).zoom)
        Assert.Equal(1, tg.userTexts.textsNum)
        Assert.Equal("テスト", tg.userTexts(1).text)
        ' At 100% the click point is stored unchanged.
        Assert.Equal(New PointF(40, 50), tg.userTexts(1).p1)

        ' Undo removes the most recent item whatever its kind: the text first, then the image,
        ' then the line; the toolbar button and the menu item both undo.
        f.ToolStripButtonUnDo.PerformClick()
        Assert.Equal(0, tg.userTexts.textsNum)
        Assert.Equal(1, tg.userImages.imageNum)
        Assert.Equal(1, tg.userLines.linesNum)
        f.ToolStripMenuUndo.PerformClick()
        Assert.Equal(0, tg.userImages.imageNum)
        Assert.Equal(1, tg.userLines.linesNum)
        f.ToolStripButtonUnDo.PerformClick()
        Assert.Equal(0, tg.userLines.linesNum)
        f.Close()
    End Sub

    <Fact>
    Public Sub OneToolAtATimeShownPressedAndChecked()
        Dim f = MainWindowTests.openForm()
        f.ToolStripButtonLine.PerformClick()
        Assert.True(f.ToolStripButtonLine.Checked)
        Assert.True(f.ToolStripMenuLine.Checked)
        ' Choosing a tool from the menu unchecks the previous tool on both the toolbar and the
        ' menu, and each tool's button and menu item show the same state.
        f.ToolStripMenuImage1.PerformClick()
        Assert.False(f.ToolStripButtonLine.Checked)
        Assert.False(f.ToolStripMenuLine.Checked)
        Assert.True(f.ToolStripButtonImage1.Checked)
        Assert.True(f.ToolStripMenuImage1.Checked)
        f.ToolStripButtonTextR90.PerformClick()
        Assert.False(f.ToolStripButtonImage1.Checked)
        Assert.True(f.ToolStripButtonTextR90.Checked)
        Assert.True(f.ToolStripMenuTextR90.Checked)
        Assert.False(f.ToolStripButtonText.Checked)
        'もう一度選ぶと外れ、クリックしても何も書き込まない
        f.ToolStripButtonTextR90.PerformClick()
        Assert.False(f.ToolStripButtonTextR90.Checked)
        Assert.False(f.ToolStripMenuTextR90.Checked)
        f.TextBox1.Text = "x"
        click(f.PictureBoxTenkyu, 20, 20)
        drag(f.PictureBoxTenkyu, 20, 20, 90, 90)
        Assert.Equal(0, model(f).userTexts.textsNum)
        Assert.Equal(0, model(f).userLines.linesNum)
        f.Close()
    End Sub

    <Fact>
    Public Sub ATurnedTextGoesWhereItsLabelShows()
        Dim f = MainWindowTests.openForm()
        f.ComboBoxZoom.SelectedItem = "200%"
        f.TabControlRight.SelectedTab = f.TabPageKadai
        f.UsrOdCombo1.selectedColor = Color.Blue
        f.NumericUpDownFontSizeOnBar.Value = 14
        f.ToolStripButtonTextR90.PerformClick()
        f.TextBox2.Text = "天象儀"
        ' A move with no button pressed shows the rotated-text label at the picture's position
        ' plus the mouse point, here 120 and 80 from the picture's corner.
        mouse(f.PictureBoxKadai, "Move", MouseButtons.None, 120, 80)
        Assert.True(f.LabelUserText2.Visible)
        Assert.Equal("天象儀", f.LabelUserText2.Text)
        Assert.Equal(New Point(f.PictureBoxKadai.Left + 120, f.PictureBoxKadai.Top + 80), f.LabelUserText2.Location)

        ' Clicking the label, not the picture, places the text; at zoom 2 (120, 80) is stored as
        ' (60, 40). The text is typed into TextBox2 here, while the sky tests use TextBox1 and the
        ' PictureBoxSabun test TextBox3.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.LabelUserText2, New Object() {EventArgs.Empty})

        Dim t = model(f).userTexts
        Assert.Equal(1, t.textsNum)
        Assert.Equal(2, t(1).page)
        Assert.True(t(1).rotate90)
        Assert.Equal(New PointF(60, 40), t(1).p1)
        Assert.Equal(Color.Blue.ToArgb, t(1).color.ToArgb)
        Assert.Equal(14, t(1).fontSize)
        Assert.Equal(f.ComboBoxFontNameOnBar.Text, t(1).fontName)
        f.Close()
    End Sub

    ''' <summary>
    ''' 百一枚目の画像は入らず、数は百のまま、図は描き直せる。
    ''' </summary>
    <Fact>
    Public Sub APictureBeyondTheHundredthIsRefusedAndTheSheetsStillDraw()
        Dim f = MainWindowTests.openForm()
        Dim tg = model(f)
        ' Filling the list directly to 100 images sets up the limit without 100 clicks.
        For i As Integer = 1 To 100
            tg.userImages.addImage(New tenshogi.AUserImage With {.imageNum = 2, .page = 2, .x = i, .y = 10, .zoom = 0.1})
        Next
        f.ToolStripButtonImage2.PerformClick()
        ' The 101st image by click must raise some exception, while the count stays at 100 and
        ' Draw still runs without throwing.
        Assert.ThrowsAny(Of Exception)(Sub() click(f.PictureBoxKadai, 40, 50))
        Assert.Equal(100, tg.userImages.imageNum)
        f.ToolStripButtonDraw.PerformClick()
        f.Close()
    End Sub

    <Fact>
    Public Sub ClearRemovesEveryItem()
        Dim f = MainWindowTests.openForm()
        Dim tg = model(f)
        f.ToolStripButtonLine.PerformClick()
        drag(f.PictureBoxSabun, 10, 10, 60, 80)
        f.ToolStripButtonImage0.PerformClick()
        click(f.PictureBoxTenkyu, 30, 30)
        f.ToolStripButtonText.PerformClick()
        f.TextBox3.Text = "差分"
        click(f.PictureBoxSabun, 30, 30)
        Assert.Equal(3, tg.userLines.linesNum + tg.userImages.imageNum + tg.userTexts.textsNum)
        ' Lines drawn on PictureBoxSabun are stored with page 3.
        Assert.Equal(3, tg.userLines(1).page)

        f.clearUserItems()
        Assert.Equal(0, tg.userLines.linesNum)
        Assert.Equal(0, tg.userImages.imageNum)
        Assert.Equal(0, tg.userTexts.textsNum)
        '順番も消えているので、次の書き込みと元に戻すが合う
        click(f.PictureBoxSabun, 50, 50)
        f.ToolStripButtonUnDo.PerformClick()
        Assert.Equal(0, tg.userTexts.textsNum)
        f.Close()
    End Sub

    <Fact>
    Public Sub TheRightButtonDragsTheView()
        Dim f = MainWindowTests.openForm()
        f.ComboBoxZoom.SelectedItem = "300%"
        ' From scroll (0, 0), a right-button drag from (300, 300) to (200, 250) moves by (−100,
        ' −50); AutoScrollPosition reports scrolled offsets as negatives, so the view scrolls 100
        ' right and 50 down, and no line is stored because the right button does not draw.
        f.PanelTenkyu.AutoScrollPosition = New Point(0, 0)
        mouse(f.PictureBoxTenkyu, "Down", MouseButtons.Right, 300, 300)
        mouse(f.PictureBoxTenkyu, "Move", MouseButtons.Right, 200, 250)
        mouse(f.PictureBoxTenkyu, "Up", MouseButtons.Right, 200, 250)
        Assert.Equal(New Point(-100, -50), f.PanelTenkyu.AutoScrollPosition)
        Assert.Equal(0, model(f).userLines.linesNum)
        f.Close()
    End Sub
End Class
