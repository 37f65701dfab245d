Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "書き込み：道具の選択"
    ''' <summary>線を引いている図（左ボタンを押した図）。線の仮表示はこの図にだけ描く。</summary>
    Private pbUserDraw As PictureBox
    ''' <summary>書き込む線・文字の色（UsrOdCombo1 で選んだ色）</summary>
    Private clrUserItem As Color = Color.Black

    ''' <summary>
    ''' 書き込みの道具を一つだけ選ぶ。0 線、1 文字、2 文字（90度回転）、3～5 画像1～3、-1 なし。
    ''' 選んだ道具のボタンは押された形に、メニューはチェック付きになり、ほかは外れる。
    ''' </summary>
    Private Sub setDrawTool(ByVal tool As Integer)
        ' The single tool number is turned into a set of flags. Tool 2 sets both F_BtnDrawText and
        ' F_BtnDrawTextRtt90, so every text code path serves both text tools, and the rotation is
        ' read only when the text is stored. For example, tool 4 sets F_BtnDrawImage(1),
        ' F_BtnDrawImages and UserImageNum = 1. Tool -1 clears every flag.
        Dim i As Integer
        F_BtnDrawLine = (tool = 0)
        F_BtnDrawText = (tool = 1 Or tool = 2)
        F_BtnDrawTextRtt90 = (tool = 2)
        F_BtnDrawSquare = False
        For i = 0 To 2
            F_BtnDrawImage(i) = (tool = i + 3)
        Next
        F_BtnDrawImages = (tool >= 3)
        If tool >= 3 Then UserImageNum = tool - 3
        ' Clearing the press flag and pbUserDraw cancels any line still being dragged, so the
        ' Invalidate calls below repaint the sheets without a rubber line.
        F_MusDown = False
        pbUserDraw = Nothing

        ToolStripButtonLine.Checked = F_BtnDrawLine
        ToolStripMenuLine.Checked = F_BtnDrawLine
        ' The text buttons compare the tool number directly, because F_BtnDrawText is true for
        ' both 1 and 2 and would check both buttons.
        ToolStripButtonText.Checked = (tool = 1)
        ToolStripMenuText.Checked = (tool = 1)
        ToolStripButtonTextR90.Checked = (tool = 2)
        ToolStripMenuTextR90.Checked = (tool = 2)
        ToolStripButtonImage0.Checked = F_BtnDrawImage(0)
        ToolStripMenuImage0.Checked = F_BtnDrawImage(0)
        ToolStripButtonImage1.Checked = F_BtnDrawImage(1)
        ToolStripMenuImage1.Checked = F_BtnDrawImage(1)
        ToolStripButtonImage2.Checked = F_BtnDrawImage(2)
        ToolStripMenuImage2.Checked = F_BtnDrawImage(2)

        '文字の位置を示すラベルは、文字の道具のときだけ図の上でマウスについてくる
        For Each lb As Label In sheetLabels()
            ' Labels are only hidden here. moveUserTextLabel shows them again once the mouse moves
            ' over a sheet with a text tool selected.
            If Not F_BtnDrawText Then lb.Visible = False
        Next
        For Each pb As PictureBox In sheetPictureBoxes()
            ' Any selected tool gives a cross cursor, and -1 restores the default cursor. Each
            ' sheet is invalidated so that a half-drawn line is wiped from all three.
            If tool >= 0 Then pb.Cursor = Cursors.Cross Else pb.Cursor = Cursors.Default
            pb.Invalidate()
        Next
    End Sub

    ''' <summary>いま選ばれている道具（setDrawTool の番号）</summary>
    Private Function drawTool() As Integer
        Dim i As Integer
        ' This is the inverse of setDrawTool: after setDrawTool(n) it returns n. For text,
        ' F_BtnDrawTextRtt90 decides between 1 and 2. It returns -1 when no flag is set.
        If F_BtnDrawLine Then Return 0
        If F_BtnDrawText Then
            If F_BtnDrawTextRtt90 Then Return 2 Else Return 1
        End If
        For i = 0 To 2
            If F_BtnDrawImage(i) Then Return i + 3
        Next
        Return -1
    End Function

    ''' <summary>
    ''' ボタンかメニューで道具を選ぶ。選ばれている道具をもう一度選ぶと、道具を外す。
    ''' （ボタンは CheckOnClick で押す前に形が変わっているので、状態は F_BtnDraw* で見る）
    ''' </summary>
    Private Sub chooseDrawTool(ByVal tool As Integer)
        ' The current tool is read before anything changes, so selecting the active tool again
        ' turns it off. For example, with 3 active, choosing 3 gives -1, and choosing 4 gives 4.
        If drawTool() = tool Then
            setDrawTool(-1)
        Else
            setDrawTool(tool)
        End If
    End Sub

    ''' <summary>
    ''' The button and the menu item share one handler, and setDrawTool resets the checked state of
    ''' both together.
    ''' </summary>
    Private Sub ToolStripButtonLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLine.Click, ToolStripMenuLine.Click
        chooseDrawTool(0)
    End Sub

    Private Sub ToolStripButtonText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonText.Click, ToolStripMenuText.Click
        chooseDrawTool(1)
    End Sub

    Private Sub ToolStripButtonTextR90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTextR90.Click, ToolStripMenuTextR90.Click
        chooseDrawTool(2)
    End Sub

    Private Sub ToolStripButtonImage0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonImage0.Click, ToolStripMenuImage0.Click
        chooseDrawTool(3)
    End Sub

    Private Sub ToolStripButtonImage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonImage1.Click, ToolStripMenuImage1.Click
        chooseDrawTool(4)
    End Sub

    Private Sub ToolStripButtonImage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonImage2.Click, ToolStripMenuImage2.Click
        chooseDrawTool(5)
    End Sub

    ''' <summary>
    ''' ツールバーの色：書き込む線・文字の色として覚え、文字の位置を示すラベルもその色にする。
    ''' </summary>
    Private Sub UsrOdCombo1_ColorSelected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrOdCombo1.ColorSelected
        ' Only future items take this colour. makeUserLine and addUserText copy clrUserItem into
        ' each item when it is created.
        clrUserItem = UsrOdCombo1.selectedColor
        For Each lb As Label In sheetLabels()
            lb.ForeColor = clrUserItem
        Next
    End Sub
#End Region

#Region "書き込み：図の上のマウス"
    ''' <summary>図（頁 1 天球、2 架台、3 差分の順）</summary>
    Private Function sheetPictureBoxes() As PictureBox()
        ' Each call builds a new array. Index i is page i + 1 in every sheet* function, which is
        ' why page - 1 indexes any of them.
        Return New PictureBox() {PictureBoxTenkyu, PictureBoxKadai, PictureBoxSabun}
    End Function

    ''' <summary>図を入れたスクロールするパネル</summary>
    Private Function sheetPanels() As Panel()
        Return New Panel() {PanelTenkyu, PanelKadai, PanelSabun}
    End Function

    ''' <summary>図の影のパネル</summary>
    Private Function sheetKages() As Panel()
        Return New Panel() {PanelTenkyuKage, PanelKadaiKage, PanelSabunKage}
    End Function

    ''' <summary>書き込む文字を入力するテキストボックス</summary>
    Private Function sheetTextBoxes() As TextBox()
        Return New TextBox() {TextBox1, TextBox2, TextBox3}
    End Function

    ''' <summary>文字を書き込む位置を示すラベル</summary>
    Private Function sheetLabels() As Label()
        Return New Label() {LabelUserText1, LabelUserText2, LabelUserText3}
    End Function

    ''' <summary>図・パネル・ラベルから頁番号（1～3、ほかは 0）</summary>
    Private Function sheetPage(ByVal ctl As Object) As Integer
        ' Picture boxes are searched first, then labels. A control in neither gives -1 + 1 = 0.
        ' For example, LabelUserText2 is not a picture box, is at label index 1, and so gives page
        ' 2.
        Dim i As Integer = Array.IndexOf(sheetPictureBoxes(), ctl)
        If i < 0 Then i = Array.IndexOf(sheetLabels(), ctl)
        Return i + 1
    End Function

    ''' <summary>
    ''' 右ボタン：図を動かし始める。左ボタン：道具が選ばれていれば書き込みを始め、線なら始点を X1,Y1 に取る。
    ''' </summary>
    Private Sub PictureBoxTenkyu_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTenkyu.MouseDown, PictureBoxKadai.MouseDown, PictureBoxSabun.MouseDown
        Dim pb As PictureBox = CType(sender, PictureBox)
        Dim page As Integer = sheetPage(pb)
        If e.Button = MouseButtons.Right Then
            'パネル上のマウスの位置とスクロールの位置を覚える
            pntDrag = New Point(pb.Left + e.X, pb.Top + e.Y)
            pntScrollPosition = sheetPanels()(page - 1).AutoScrollPosition
            F_MusDrag = True
        ElseIf e.Button = MouseButtons.Left And drawTool() >= 0 Then
            ' Start and end both begin at the press point, so the rubber line starts with zero
            ' length. The line style is read once here, so changing the combo box mid-drag does
            ' not affect this line. pbUserDraw restricts the preview to this sheet.
            X1 = e.X
            Y1 = e.Y
            X2 = e.X
            Y2 = e.Y
            LineStyle = ComboBoxLineStyleOnBar.SelectedIndex
            pbUserDraw = pb
            F_MusDown = True
        End If
    End Sub

    ''' <summary>
    ''' 右ドラッグ：パネルをスクロールする。線の道具で左ドラッグ中：終点を X2,Y2 に取り、仮の線を描き直す。
    ''' 文字の道具：書き込む位置にラベルを動かす。
    ''' </summary>
    Private Sub PictureBoxTenkyu_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTenkyu.MouseMove, PictureBoxKadai.MouseMove, PictureBoxSabun.MouseMove
        Dim pb As PictureBox = CType(sender, PictureBox)
        Dim page As Integer = sheetPage(pb)
        If F_MusDrag Then
            ' For example, a stored AutoScrollPosition of (-100, -50) with the mouse moved 20
            ' right and 10 down sets (80, 40), so the picture follows the mouse.
            Dim pnt As New Point(pb.Left + e.X, pb.Top + e.Y)
            'AutoScrollPosition は読むと負、書くときは正の値
            sheetPanels()(page - 1).AutoScrollPosition = New Point(-pntScrollPosition.X - (pnt.X - pntDrag.X), _
                                                                   -pntScrollPosition.Y - (pnt.Y - pntDrag.Y))
        ElseIf F_MusDown And F_BtnDrawLine Then
            X2 = e.X
            Y2 = e.Y
            ' Only the end point changes here. The rubber line itself is drawn in the Paint
            ' handler.
            pb.Invalidate()
        ElseIf F_BtnDrawText Then
            ' The label is placed in the same coordinates as pb.Left/Top. LabelUserText1_Click
            ' undoes this by subtracting pb.Left/Top.
            moveUserTextLabel(page, pb.Left + e.X, pb.Top + e.Y)
        End If
    End Sub

    ''' <summary>
    ''' 右ボタン：図を動かし終える。左ボタン：線を終点 X2,Y2 まで引く、文字・画像をその位置に書き込む。
    ''' </summary>
    Private Sub PictureBoxTenkyu_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTenkyu.MouseUp, PictureBoxKadai.MouseUp, PictureBoxSabun.MouseUp
        Dim pb As PictureBox = CType(sender, PictureBox)
        Dim page As Integer = sheetPage(pb)
        If e.Button = MouseButtons.Right Then
            F_MusDrag = False
        ElseIf e.Button = MouseButtons.Left And F_MusDown Then
            ' The press state is cleared before the item is added, so the redraw that follows no
            ' longer paints the rubber line.
            F_MusDown = False
            pbUserDraw = Nothing
            If F_BtnDrawLine Then
                X2 = e.X
                Y2 = e.Y
                ' A click without movement adds no line. It only repaints, which erases the
                ' zero-length preview now that F_MusDown is False.
                If X1 <> X2 Or Y1 <> Y2 Then
                    addUserLine(page)
                Else
                    pb.Invalidate()
                End If
            ElseIf F_BtnDrawText Then
                ' Text and images are placed at the release point, in picture-box coordinates.
                addUserText(page, e.X, e.Y)
            ElseIf F_BtnDrawImages Then
                addUserImage(page, e.X, e.Y)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 線を引いている間、X1,Y1 から X2,Y2 へ仮の線を、書き込むときと同じ色・太さ・線の種類で描く。
    ''' </summary>
    Private Sub PictureBoxTenkyu_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxTenkyu.Paint, PictureBoxKadai.Paint, PictureBoxSabun.Paint
        ' Only the sheet where the press began draws the preview. The preview is a temporary
        ' UserLines built from the same line that addUserLine would store, so it looks exactly
        ' like the final line.
        If F_MusDown And F_BtnDrawLine And sender Is pbUserDraw Then
            Dim page As Integer = sheetPage(sender)
            Dim rubber As New UserLines(myTenshogi.zahyo)
            rubber.addLine(makeUserLine(page))
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            rubber.draw(page, e.Graphics, myTenshogi.zoom)
        End If
    End Sub

    ''' <summary>
    ''' 文字の道具のとき、テキストボックスの文字をツールバーの書体・大きさ・色でラベルに入れ、
    ''' パネル上の x,y（書き込む位置）に置く。文字が空ならラベルを隠す。
    ''' </summary>
    Private Sub moveUserTextLabel(ByVal page As Integer, ByVal x As Integer, ByVal y As Integer)
        Dim lb As Label = sheetLabels()(page - 1)
        Dim moji As String = sheetTextBoxes()(page - 1).Text
        ' A text box holding only spaces still shows the label, but addUserText rejects that text
        ' with a status message.
        If Not F_BtnDrawText Or moji = "" Then
            lb.Visible = False
            Exit Sub
        End If
        ' The font size is multiplied by zoom so the label matches the size the stored text will
        ' have on screen. For example, 10 at zoom 1.5 gives 15. A new Font is created only when
        ' the name or size changes, not on every mouse move.
        Dim size As Single = NumericUpDownFontSizeOnBar.Value * myTenshogi.zoom
        If lb.Font.Name <> ComboBoxFontNameOnBar.Text Or lb.Font.Size <> size Then
            lb.Font = New Font(ComboBoxFontNameOnBar.Text, size)
        End If
        lb.Text = moji
        lb.ForeColor = clrUserItem
        lb.Location = New Point(x, y)
        lb.Visible = True
        lb.BringToFront()
    End Sub

    ''' <summary>ラベルの上でマウスを動かしても、ラベルがマウスについてくる。</summary>
    Private Sub LabelUserText1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelUserText1.MouseMove, LabelUserText2.MouseMove, LabelUserText3.MouseMove
        Dim lb As Label = CType(sender, Label)
        ' After a move, the label's top-left sits under the cursor, so a move at label point (0,0)
        ' is skipped as it would change nothing. Label-local points are turned into parent
        ' coordinates with lb.Left/Top.
        If e.X <> 0 Or e.Y <> 0 Then moveUserTextLabel(sheetPage(lb), lb.Left + e.X, lb.Top + e.Y)
    End Sub

    ''' <summary>ラベルをクリックすると、ラベルの位置に文字を書き込む。</summary>
    Private Sub LabelUserText1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelUserText1.Click, LabelUserText2.Click, LabelUserText3.Click
        Dim lb As Label = CType(sender, Label)
        Dim page As Integer = sheetPage(lb)
        Dim pb As PictureBox = sheetPictureBoxes()(page - 1)
        ' Subtracting the picture box's position gives the same picture coordinates that MouseUp
        ' passes to addUserText.
        If F_BtnDrawText Then addUserText(page, lb.Left - pb.Left, lb.Top - pb.Top)
    End Sub
#End Region

#Region "書き込み：線・文字・画像を加える"
    ''' <summary>
    ''' 図の上の X1,Y1 から X2,Y2 の線を、拡大前の座標にして、ツールバーの色・太さ・線の種類で作る。
    ''' </summary>
    Private Function makeUserLine(ByVal page As Integer) As AUserLine
        Dim zoom As Single = myTenshogi.zoom
        Dim ul As New AUserLine
        ul.page = page
        ' Points are stored at zoom 1. For example, X1 = 300 at zoom 1.5 is stored as 200. Lines
        ' are not offset by zahyo.x0, unlike text and images.
        ul.p1 = New PointF(X1 / zoom, Y1 / zoom)
        ul.p2 = New PointF(X2 / zoom, Y2 / zoom)
        ul.color = clrUserItem
        ul.width = CInt(NumericUpDownLineWidthOnBar.Value)
        ul.style = LineStyle
        Return ul
    End Function

    Private Sub addUserLine(ByVal page As Integer)
        myTenshogi.userLines.addLine(makeUserLine(page))
        ' myUserDraws records the kind of each addition in order, so undoUserItem knows which list
        ' to take the last item from.
        myUserDraws.add(UserDraws.enmItems.line)
        redrawSheet(page)
    End Sub

    ''' <summary>
    ''' 図の上の x,y に、その図のテキストボックスの文字を書き込む。x は図の原点（zahyo.x0）から、拡大前の座標で持つ。
    ''' </summary>
    Private Sub addUserText(ByVal page As Integer, ByVal x As Integer, ByVal y As Integer)
        Dim moji As String = sheetTextBoxes()(page - 1).Text
        ' Blank or whitespace-only text is refused with a status message and nothing is stored.
        If moji.Trim = "" Then
            ToolStripStatusLabel1.Text = "書き込む文字を図の上の欄に入力してください"
            Exit Sub
        End If
        Dim ut As New AUserText
        ut.page = page
        ut.text = moji
        ' For example, x = 300 at zoom 1.5 with zahyo.x0 = 50 gives 150. Only x is measured from
        ' x0.
        ut.x = x / myTenshogi.zoom - myTenshogi.zahyo.x0
        ut.y = y / myTenshogi.zoom
        ut.color = clrUserItem
        ut.fontName = ComboBoxFontNameOnBar.Text
        ut.fontSize = CInt(NumericUpDownFontSizeOnBar.Value)
        ut.rotate90 = F_BtnDrawTextRtt90
        myTenshogi.userTexts.addText(ut)
        myUserDraws.add(UserDraws.enmItems.text)
        ' The label is hidden once the text is written, until the mouse moves again.
        sheetLabels()(page - 1).Visible = False
        redrawSheet(page)
    End Sub

    ''' <summary>
    ''' 図の上の x,y に画像 UserImageNum（0～2）を ComboBoxImageSize の大きさで貼る。
    ''' </summary>
    Private Sub addUserImage(ByVal page As Integer, ByVal x As Integer, ByVal y As Integer)
        Dim ui As New AUserImage
        ' Val reads the leading number, so "150%" gives 1.5. Empty or non-numeric text gives 0,
        ' and 0 or negative values fall back to 1.
        Dim size As Double = Val(ComboBoxImageSize.Text) / 100
        If size <= 0 Then size = 1
        ui.imageNum = UserImageNum
        ui.page = page
        ' Unlike text, the position is rounded to an integer by CInt before x0 is subtracted.
        ui.x = CInt(x / myTenshogi.zoom) - myTenshogi.zahyo.x0
        ui.y = CInt(y / myTenshogi.zoom)
        ui.zoom = size
        myTenshogi.userImages.addImage(ui)
        ' Images are recorded under the chuji kind, which undoUserItem matches to userImages.
        myUserDraws.add(UserDraws.enmItems.chuji)
        redrawSheet(page)
    End Sub

    ''' <summary>頁 page（1 天球、2 架台、3 差分）の図だけを描き直す。</summary>
    Private Sub redrawSheet(ByVal page As Integer)
        ' Pages outside 1 to 3 do nothing. undoUserItem relies on this when it finds nothing to
        ' undo and passes page 0.
        If myTenshogi Is Nothing Or page < 1 Or page > 3 Then Exit Sub
        drawSheet(sheetPictureBoxes()(page - 1), sheetKages()(page - 1), page)
    End Sub
#End Region

#Region "書き込み：元に戻す・全消去"
    Private Sub ToolStripButtonUnDo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonUnDo.Click, ToolStripMenuUndo.Click
        undoUserItem()
    End Sub

    ''' <summary>
    ''' UserDraws が覚えている最後の種類（線・文字・画像）の、最後の一つを消して、その図を描き直す。
    ''' </summary>
    Private Sub undoUserItem()
        ' The page stays 0 when the chosen list is empty or the recorded kind matches no case, and
        ' then redrawSheet skips the redraw.
        Dim page As Integer = 0
        With myTenshogi
            Select Case myUserDraws.currentItem
                Case UserDraws.enmItems.line
                    ' The page is read before undo removes the item. The last item is taken at the
                    ' index equal to the count.
                    If .userLines.linesNum > 0 Then page = .userLines(.userLines.linesNum).page
                    .userLines.undo()
                Case UserDraws.enmItems.text
                    If .userTexts.textsNum > 0 Then page = .userTexts(.userTexts.textsNum).page
                    .userTexts.undo()
                Case UserDraws.enmItems.chuji
                    If .userImages.imageNum > 0 Then page = .userImages(.userImages.imageNum).page
                    .userImages.undo()
            End Select
        End With
        ' The kind record is popped after the list itself, keeping the two in step for the next
        ' undo.
        myUserDraws.undo()
        redrawSheet(page)
    End Sub

    Private Sub ToolStripButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonClear.Click, ToolStripMenuClear.Click
        If MsgBox("書き込んだ線・文字・画像をすべて消去します。よろしいですか？", _
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "全消去") = MsgBoxResult.Yes Then
            clearUserItems()
        End If
    End Sub

    ''' <summary>
    ''' 書き込んだ線・文字・画像と、その順番をすべて消して、三つの図を描き直す（確認は呼ぶ側で）。
    ''' </summary>
    Friend Sub clearUserItems()
        Dim page As Integer
        ' All three pages are redrawn, because the cleared items may have been on any of them.
        clearUserItemsOfHdml()
        For page = 1 To 3
            redrawSheet(page)
        Next
    End Sub
#End Region
End Class
