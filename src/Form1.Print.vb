Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>PageSetting1 の用紙を合わせた用紙の名前（myTenshogi.paper）</summary>
    Dim strPaperOfPageSetting1 As String = ""
    ''' <summary>PageSetting2 を A4 縦にしたか</summary>
    Dim F_PageSetting2Set As Boolean
    ''' <summary>サポートページの履歴（表示エンジンのないとき、Mono など）</summary>
    Dim listHomeHistory As New List(Of String)
    Dim intHomeHistory As Integer = -1
    ''' <summary>印刷の解像度[dpi]。図はこの解像度の画像に描いてから用紙に置く。</summary>
    Const printDpi As Integer = 200
    ''' <summary>印刷中の図の画像（"*2" の用紙では左半分と右半分に同じ画像を使う）</summary>
    Dim imgPrintSheet As Bitmap

#Region "印刷"
    ''' <summary>
    ''' 印刷：PrintDialog1 でプリンタを選んで、天球・架台（・差分）を印刷する。
    ''' </summary>
    Private Sub ToolStripButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonPrint.Click, ToolStripMenuPrint.Click
        ' PageSetting1 is brought in line with the current paper before the dialog opens, so
        ' PrintDocument1 already carries the right size and orientation when printing starts.
        preparePageSetting1()
        printWithDialog(PrintDialog1, "印刷")
    End Sub

    ''' <summary>
    ''' 印刷プレビュー：PrintPreviewDialog1 に天球・架台（・差分）を出す。
    ''' </summary>
    Private Sub ToolStripButtonView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonView.Click, ToolStripMenuView.Click
        ' The same preparation as for printing runs here, so the preview shows the same paper and
        ' layout that printing would use.
        preparePageSetting1()
        showPreview(PrintPreviewDialog1, PrintDocument1)
    End Sub

    ''' <summary>
    ''' ページ設定：PageSetupDialog1 で PageSetting1 を設定する。
    ''' </summary>
    Private Sub ToolStripMenuItemPageSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPageSet.Click
        preparePageSetting1()
        showPageSetup(PageSetupDialog1, PageSetting1)
    End Sub

    ''' <summary>
    ''' 用紙が変わったら PageSetting1 をその用紙（"*2" は縦、ほかは横）にする。
    ''' ページ設定で選んだ用紙は、用紙を変えるまでそのまま使う。
    ''' </summary>
    Private Sub preparePageSetting1()
        ' The paper is chosen again only when the paper name has changed since the last time.
        ' Until then, whatever the user picked in the page setup dialog is kept.
        If myTenshogi.paper <> strPaperOfPageSetting1 Then
            Dim kind As PaperKind
            ' The "*2" suffix is stripped, so "A3*2" and "A3" both map to A3. Any name not listed
            ' falls back to A4.
            Select Case myTenshogi.paper.Replace("*2", "")
                Case "A3" : kind = PaperKind.A3
                Case "B4" : kind = PaperKind.B4
                Case "B5" : kind = PaperKind.B5
                Case Else : kind = PaperKind.A4
            End Select
            ' twoPages is set in getControls from the "*2" suffix, so split papers get portrait
            ' and all others landscape. The name is remembered even if choosePaper found no
            ' matching paper, so the search is not repeated until the paper changes.
            choosePaper(PageSetting1, kind, Not myTenshogi.zahyo.twoPages)
            strPaperOfPageSetting1 = myTenshogi.paper
        End If
        ' The document gets the result of printPageSettings each time, so the CUPS swap is applied
        ' to a copy and PageSetting1 itself keeps the user's landscape setting.
        PrintDocument1.DefaultPageSettings = printPageSettings(PageSetting1)
    End Sub

    ''' <summary>
    ''' 印刷に使うページ設定。Mono の CUPS（用紙の種類が Custom）では、横向きを横長の用紙の縦向きにする：
    ''' Mono は横向きの PostScript にさらに landscape を付けて送るので、CUPS で２ページ目から図が回る。
    ''' </summary>
    Private Function printPageSettings(ByVal ps As PageSettings) As PageSettings
        ' ps itself, not a copy, is returned unless the printer is valid, the orientation is
        ' landscape and the paper kind is Custom.
        If Not ps.PrinterSettings.IsValid OrElse Not ps.Landscape OrElse ps.PaperSize.Kind <> PaperKind.Custom Then Return ps
        Dim turned As PageSettings = CType(ps.Clone(), PageSettings)
        ' Width and height swap: a Custom paper of 827 × 1169 (1/100 inch) becomes 1169 × 827 in
        ' portrait, so the printable shape stays the same as the landscape page.
        turned.PaperSize = New PaperSize(ps.PaperSize.PaperName, ps.PaperSize.Height, ps.PaperSize.Width)
        turned.Landscape = False
        Return turned
    End Function

    ''' <summary>
    ''' プリンタにその用紙があれば ps をその用紙と向きにする。用紙は種類か、大きさ（B4・B5 は JIS）で探す：
    ''' Mono の CUPS では用紙の種類がみな Custom になる。
    ''' </summary>
    Private Sub choosePaper(ByVal ps As PageSettings, ByVal kind As PaperKind, ByVal landscape As Boolean)
        ' PaperSizes cannot be listed without a valid printer, so ps is left as it is.
        If Not ps.PrinterSettings.IsValid Then Exit Sub
        ' These are portrait paper sizes in mm, used for the fallback size match when the printer
        ' reports every kind as Custom.
        Dim w, h As Double
        Select Case kind
            Case PaperKind.A3 : w = 297 : h = 420
            Case PaperKind.B4 : w = 257 : h = 364
            Case PaperKind.B5 : w = 182 : h = 257
            Case Else : w = 210 : h = 297
        End Select
        For Each size As PaperSize In ps.PrinterSettings.PaperSizes
            '大きさは 1/100インチ、2 mm まで違ってよい
            If size.Kind = kind Or (Math.Abs(size.Width - w / 0.254) < 8 And Math.Abs(size.Height - h / 0.254) < 8) Then
                ps.PaperSize = size
                ps.Landscape = landscape
                Exit For
            End If
        Next
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Both counters are reset at the start of every run, because each print or preview run
        ' calls PrintPage again from the first page.
        Next_Page = 0
        F_MorePage = True
    End Sub

    ''' <summary>
    ''' 一ページ印刷する。天球、架台、（差分）の順。２ページに分ける用紙（"*2"）では、それぞれ左半分、右半分の順。
    ''' 図は画面と同じように printDpi の画像に一度だけ描き、実寸（図の1ピクセル＝1/96インチ）で用紙の中央に置く。
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim parts As Integer = 1
        If myTenshogi.zahyo.twoPages Then parts = 2
        ' These are the sheet numbers passed to sheetImage: 1 and 2 always, and 3 only while
        ' CheckBoxSabun is checked.
        Dim sheets As New List(Of Integer)(New Integer() {1, 2})
        If CheckBoxSabun.Checked Then sheets.Add(3)
        ' Next_Page \ parts picks the sheet and Next_Page Mod parts picks the half. With two parts
        ' and three sheets, Next_Page 3 gives sheet index 1 (sheet 2) and half 1 (the right half).
        ' Math.Min keeps the index inside the list.
        Dim sheet As Integer = sheets(Math.Min(Next_Page \ parts, sheets.Count - 1))
        Dim half As Integer = Next_Page Mod parts
        ' The image is drawn only on the first half of a sheet. The second half reuses
        ' imgPrintSheet, so the halves of one sheet must be printed one right after the other.
        If half = 0 Then
            Dim keep As Single = myTenshogi.zoom
            zoomForPrint = pxTomm * printDpi / 25.4F   '図のピクセル → mm → 印刷の画像のピクセル
            ' sheetImage draws at myTenshogi.zoom, so the zoom is switched to print scale only
            ' while the image is made.
            myTenshogi.zoom = zoomForPrint
            Try
                imgPrintSheet = sheetImage(sheet)
            Finally
                myTenshogi.zoom = keep
            End Try
        End If
        Dim w As Single = CSng(imgPrintSheet.Width / parts)
        putOnPage(sender, e, imgPrintSheet, New RectangleF(w * half, 0, w, imgPrintSheet.Height))
        ' The image is disposed after its last half is placed. The next sheet's first half then
        ' draws a new one.
        If half = parts - 1 Then imgPrintSheet.Dispose()
        Next_Page += 1
        ' The total page count is sheets.Count × parts. For example, three sheets split into two
        ' halves give 6 pages, and the run stops after Next_Page reaches 6.
        F_MorePage = Next_Page < sheets.Count * parts
        e.HasMorePages = F_MorePage
    End Sub

    ''' <summary>
    ''' 画像の part を実寸（printDpi）で用紙の中央に置く。プリンタへの印刷では原点が印刷できる範囲の左上なので、
    ''' 用紙の左上に戻す（プレビューは用紙の左上）。
    ''' </summary>
    Private Sub putOnPage(ByVal sender As System.Object, ByVal e As PrintPageEventArgs, ByVal img As Image, ByVal part As RectangleF)
        ' Image pixels at printDpi become 1/100 inch. For example, 2000 px / 200 dpi × 100 = 1000,
        ' which is 10 inches at real size.
        Dim w As Single = part.Width * 100.0F / printDpi   '1/100インチ
        Dim h As Single = part.Height * 100.0F / printDpi
        ' The image is centred within PageBounds. An image larger than the paper gets a negative
        ' offset and overhangs equally on both sides.
        Dim x As Single = (e.PageBounds.Width - w) / 2
        Dim y As Single = (e.PageBounds.Height - h) / 2
        Dim k As Single = 1.0F   '1/100インチ → 置く単位
        If Not CType(sender, PrintDocument).PrintController.IsPreview Then
            x -= e.PageSettings.HardMarginX
            y -= e.PageSettings.HardMarginY
            'Mono の印刷では DrawImage が PageUnit によらず、ポイント（1/72インチ）で置く。
            If Type.GetType("Mono.Runtime") IsNot Nothing Then k = 0.72F
        End If
        ' Save and Restore keep the PageUnit change from leaking into anything drawn later on the
        ' same Graphics.
        Dim state As Drawing2D.GraphicsState = e.Graphics.Save()
        ' For printer graphics the Display unit is 1/100 inch, the same unit as x, y, w and h.
        e.Graphics.PageUnit = GraphicsUnit.Display
        ' part, given in source pixels, selects the whole image or only one half of it.
        e.Graphics.DrawImage(img, New RectangleF(x * k, y * k, w * k, h * k), part, GraphicsUnit.Pixel)
        e.Graphics.Restore(state)
    End Sub

    ''' <summary>
    ''' 印刷のダイアログでプリンタを選んで、その文書を印刷する。
    ''' </summary>
    Private Sub printWithDialog(ByVal dialog As PrintDialog, ByVal title As String)
        ' Without a valid printer the user is told and the dialog never opens.
        If noPrinter(dialog.Document.PrinterSettings, title) Then Exit Sub
        Try
            If dialog.ShowDialog() = DialogResult.OK Then
                'Mono のプレビューは文書の PrintController をプレビューのものにしたままにする。
                dialog.Document.PrintController = New StandardPrintController
                dialog.Document.Print()
            End If
        Catch ex As Exception
            MsgBox("印刷できません。" & ex.Message, MsgBoxStyle.Exclamation, title)
        End Try
    End Sub

    ''' <summary>
    ''' プリンタがなければ知らせて True を返す。
    ''' </summary>
    Private Function noPrinter(ByVal ps As PrinterSettings, ByVal title As String) As Boolean
        ' IsValid is False when the printer name does not match an installed printer.
        If ps.IsValid Then Return False
        MsgBox("プリンタがインストールされていないため、" & title & "はできません。", MsgBoxStyle.Exclamation, title)
        Return True
    End Function
#End Region

#Region "印刷プレビュー・ページ設定（共通）"
    ''' <summary>
    ''' doc のプレビューを出す。Document を渡し直すと、前のページを捨て、doc の PrintController を
    ''' プレビューのものにする（Mono）。
    ''' </summary>
    Private Sub showPreview(ByVal dialog As PrintPreviewDialog, ByVal doc As PrintDocument)
        If noPrinter(doc.PrinterSettings, "印刷プレビュー") Then Exit Sub
        dialog.Document = doc
        dialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' ページ設定のダイアログ。プリンタがないときは知らせる。
    ''' </summary>
    Private Sub showPageSetup(ByVal dialog As PageSetupDialog, ByVal ps As PageSettings)
        ' The same check as for printing and preview runs here, so the dialog never opens without
        ' a printer.
        If noPrinter(ps.PrinterSettings, "ページ設定") Then Exit Sub
        Try
            ' The assignment is inside the Try, so a failure to open the dialog with these
            ' settings is reported instead of thrown.
            dialog.PageSettings = ps
            dialog.ShowDialog()
        Catch ex As Exception
            MsgBox("ページ設定ができません。" & ex.Message, MsgBoxStyle.Exclamation, "ページ設定")
        End Try
    End Sub
#End Region

#Region "組み立て方"
    ''' <summary>
    ''' 組み立て方のタブを開いて、組み立て方を描く。
    ''' </summary>
    Private Sub ToolStripMenuHowToMake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuHowToMake.Click
        openHelpTab(TabPageMake, F_tabPageHowto_exist)
        ' Drawing runs after the tab is opened and selected, so it uses the tab's current size.
        drawHowtoMake()
    End Sub

    Private Sub ToolStripButtonHowtoClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonHowtoClose.Click
        closeHelpTab(TabPageMake, F_tabPageHowto_exist)
    End Sub

    ''' <summary>
    ''' タブを選び直したときも、今の大きさで描き直す。
    ''' </summary>
    Private Sub TabControlRight_SelectedHowtoMake(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControlRight.Selected
        If e.TabPage Is TabPageMake Then drawHowtoMake()
    End Sub

    ''' <summary>
    ''' 組み立て方の全ページを縦に並べて PictureBoxHowtoMake に描く。
    ''' </summary>
    Private Sub drawHowtoMake()
        Const gap As Integer = 20
        Dim w As Integer = CInt(myHowtoMake.width)
        Dim h As Integer = CInt(myHowtoMake.height)
        ' Pages are stacked with a gap between them but none after the last one. With h = 1000,
        ' gap = 20 and 3 pages, the height is 3 × 1020 − 20 = 3040.
        Dim bmp As New Bitmap(w, (h + gap) * myHowtoMake.pageCount - gap)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Gainsboro)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For page As Integer = 1 To myHowtoMake.pageCount
                ' The transform is reset before each translation so the page offsets do not add
                ' up.
                g.ResetTransform()
                g.TranslateTransform(0, (h + gap) * (page - 1))
                g.FillRectangle(Brushes.White, 0, 0, w, h)
                ' Scale 1.0 draws at screen size. Printing uses zoomForPrint instead.
                myHowtoMake.draw(g, 1.0, page)
            Next
        End Using
        showSheetImage(PictureBoxHowtoMake, PanelHowtoMakeKage, bmp)
    End Sub

    Private Sub ToolStripButtonHowtoPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonHowtoPrint.Click, ToolStripMenuPrintHowto.Click
        preparePageSetting2()
        printWithDialog(PrintDialog2, "組み立て方の印刷")
    End Sub

    Private Sub ToolStripButtonHowtoPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonHowtoPreview.Click, ToolStripMenuViewHowto.Click
        preparePageSetting2()
        showPreview(PrintPreviewDialog2, PrintDocument2)
    End Sub

    Private Sub ToolStripButtonHowtoSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonHowtoSetting.Click, ToolStripMenuPageSetHowto.Click
        preparePageSetting2()
        showPageSetup(PageSetupDialog2, PageSetting2)
    End Sub

    ''' <summary>
    ''' PageSetting2 を一度だけ A4 縦にして PrintDocument2 に渡す。
    ''' </summary>
    Private Sub preparePageSetting2()
        ' A4 portrait is set only the first time. The flag is set even if no A4 paper was found,
        ' so later page setup choices are never overwritten.
        If Not F_PageSetting2Set Then
            choosePaper(PageSetting2, PaperKind.A4, False)
            F_PageSetting2Set = True
        End If
        PrintDocument2.DefaultPageSettings = printPageSettings(PageSetting2)
    End Sub

    Private Sub PrintDocument2_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument2.BeginPrint
        ' Pages are counted from 1 because myHowtoMake.draw takes 1-based page numbers, the same
        ' as drawHowtoMake uses.
        Next_Page_Howto = 1
    End Sub

    ''' <summary>
    ''' 組み立て方を一ページずつ、printDpi の画像に描き、実寸で用紙の中央に印刷する。
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        zoomForPrint = pxTomm * printDpi / 25.4F   '図のピクセル → mm → 印刷の画像のピクセル
        ' A new bitmap at print scale is made for every page and disposed once it has been placed.
        Using bmp As New Bitmap(CInt(myHowtoMake.width * zoomForPrint), CInt(myHowtoMake.height * zoomForPrint))
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                myHowtoMake.draw(g, zoomForPrint, Next_Page_Howto)
            End Using
            putOnPage(sender, e, bmp, New RectangleF(0, 0, bmp.Width, bmp.Height))
        End Using
        Next_Page_Howto += 1
        ' Printing stops after the last page. With pageCount 3, pages 1 to 3 are printed.
        e.HasMorePages = Next_Page_Howto <= myHowtoMake.pageCount
    End Sub
#End Region

#Region "ドキュメント"
    Private Sub ToolStripMenuDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuDoc.Click, ToolStripButtonHelp.Click
        ' First every CRLF becomes LF, then every LF becomes CRLF, so text with either line ending
        ' ends up as CRLF without doubled breaks.
        TextBoxDoc.Text = My.Resources.Readme.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
        ' The caret moves to the start and nothing is left selected.
        TextBoxDoc.SelectionStart = 0
        TextBoxDoc.SelectionLength = 0
        openHelpTab(TabPageDoc, F_tabPageDoc_exist)
    End Sub

    Private Sub ToolStripDocButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDocButtonClose.Click
        closeHelpTab(TabPageDoc, F_tabPageDoc_exist)
    End Sub
#End Region

#Region "サポートページ"
    Private Sub ToolStripMenuHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuHome.Click
        openHelpTab(TabPageHome, F_tabPageHome_exist)
        ' History True adds the page to the form's own history list.
        browse(homeAddress(), True)
    End Sub

    Private Sub ToolStripHomeButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripHomeButtonClose.Click
        closeHelpTab(TabPageHome, F_tabPageHome_exist)
    End Sub

    Private Sub ToolStripHomeButtonHm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripHomeButtonHm.Click
        browse(homeAddress(), True)
    End Sub

    Private Sub ToolStripHomeButtonGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripHomeButtonGo.Click
        ' Blank input is ignored. Otherwise the text is turned into an address by toAddress.
        If ToolStripHomeTextBoxAdrs.Text.Trim <> "" Then browse(toAddress(ToolStripHomeTextBoxAdrs.Text.Trim), True)
    End Sub

    ''' <summary>
    ''' 戻る・進む：表示エンジンの履歴を使う。エンジンがないとき（Mono）は自分の履歴のアドレスへ行く。
    ''' </summary>
    Private Sub ToolStripHomeButtonBck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripHomeButtonBck.Click
        ' The engine's own history is used while it has a Url. The form's list is used only when
        ' Url is Nothing and there is an earlier entry.
        If WebBrowser1.Url IsNot Nothing AndAlso WebBrowser1.CanGoBack Then
            WebBrowser1.GoBack()
        ElseIf WebBrowser1.Url Is Nothing And intHomeHistory > 0 Then
            intHomeHistory -= 1
            ' History False, so stepping back does not cut off the forward entries.
            browse(listHomeHistory(intHomeHistory), False)
        End If
    End Sub

    Private Sub ToolStripHomeButtonFwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripHomeButtonFwd.Click
        If WebBrowser1.Url IsNot Nothing AndAlso WebBrowser1.CanGoForward Then
            WebBrowser1.GoForward()
        ElseIf WebBrowser1.Url Is Nothing And intHomeHistory < listHomeHistory.Count - 1 Then
            intHomeHistory += 1
            ' History False here too, so going forward leaves the list as it is.
            browse(listHomeHistory(intHomeHistory), False)
        End If
    End Sub

    Private Sub ToolStripHomeButtonRld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripHomeButtonRld.Click
        Try
            WebBrowser1.Refresh()
        Catch ex As Exception
            ToolStripStatusLabel1.Text = ex.Message
        End Try
    End Sub

    Private Sub ToolStripHomeButtonStp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripHomeButtonStp.Click
        Try
            WebBrowser1.Stop()
        Catch ex As Exception
            ToolStripStatusLabel1.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' 表示エンジンが移動したら、そのアドレスをアドレス欄に出す。
    ''' </summary>
    Private Sub WebBrowser1_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        ' Addresses reached through links or the engine's own back and forward also appear in the
        ' address box.
        If e.Url IsNot Nothing Then showAddress(e.Url.ToString)
    End Sub

    ''' <summary>
    ''' アドレス欄に出す。Mono ではアドレス欄の幅が文字に合わせて変わり、中の TextBox がずれるので、
    ''' 大きさを決め直して並べ直す。
    ''' </summary>
    Private Sub showAddress(ByVal address As String)
        ToolStripHomeTextBoxAdrs.Text = address
        ' The width is set back to 400 each time a new address is shown.
        ToolStripHomeTextBoxAdrs.Size = New Size(400, ToolStripHomeTextBoxAdrs.Height)
        ToolStripHome.PerformLayout()
    End Sub

    ''' <summary>
    ''' address へ行き、アドレス欄に出す。history が True なら自分の履歴に足す（進む側は捨てる）。
    ''' </summary>
    Private Sub browse(ByVal address As String, ByVal history As Boolean)
        If history Then
            ' Entries after the current one are dropped before adding. For example, with [a, b, c]
            ' at index 0, browsing to d gives [a, d] at index 1.
            If intHomeHistory < listHomeHistory.Count - 1 Then listHomeHistory.RemoveRange(intHomeHistory + 1, listHomeHistory.Count - intHomeHistory - 1)
            listHomeHistory.Add(address)
            intHomeHistory = listHomeHistory.Count - 1
        End If
        showAddress(address)
        Try
            ' A failed Navigate is reported only in the status bar. The address box and the
            ' history keep the new address.
            WebBrowser1.Navigate(address)
        Catch ex As Exception
            ToolStripStatusLabel1.Text = "ページを表示できません：" & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' サポートページのアドレス（Options.urlHome。未設定なら本プログラムの home.html）。
    ''' 相対パスは本プログラム（exe）と同じフォルダのファイル。
    ''' </summary>
    Private Function homeAddress() As String
        Dim url As String = ""
        ' A missing myOp or urlHome, or a blank value, falls back to "home.html".
        If myOp IsNot Nothing AndAlso myOp.urlHome IsNot Nothing Then url = myOp.urlHome.Trim
        If url = "" Then url = "home.html"
        Dim u As Uri = Nothing
        ' An absolute address is returned in normalised form. Otherwise the name is joined to the
        ' program folder, so "home.html" becomes a file URI in the exe's folder.
        If Uri.TryCreate(url, UriKind.Absolute, u) Then Return u.AbsoluteUri
        Return New Uri(IO.Path.Combine(programFolder(), url)).AbsoluteUri
    End Function

    ''' <summary>
    ''' アドレス欄の文字：絶対アドレスはそのまま、本プログラムのフォルダにあるファイルはそのアドレス、ほかは書いたまま。
    ''' </summary>
    Private Function toAddress(ByVal url As String) As String
        Dim u As Uri = Nothing
        If Uri.TryCreate(url, UriKind.Absolute, u) Then Return u.AbsoluteUri
        Dim file As String = IO.Path.Combine(programFolder(), url)
        ' A relative name becomes a file URI only if that file exists in the program folder.
        ' Anything else goes to the browser as typed.
        If IO.File.Exists(file) Then Return New Uri(file).AbsoluteUri
        Return url
    End Function

    Private Function programFolder() As String
        ' This is the folder of the assembly containing Form1, taken from its Location.
        Return IO.Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    End Function
#End Region

#Region "右のタブの開閉"
    ''' <summary>
    ''' タブページを TabControlRight に加えて（既にあればそのまま）選ぶ。
    ''' </summary>
    Private Sub openHelpTab(ByVal page As TabPage, ByRef exist As Boolean)
        ' exist is ByRef, so the caller's F_tab… flag follows whether the page is open.
        If Not TabControlRight.TabPages.Contains(page) Then TabControlRight.TabPages.Add(page)
        exist = True
        TabControlRight.SelectedTab = page
    End Sub

    Private Sub closeHelpTab(ByVal page As TabPage, ByRef exist As Boolean)
        ' The removed page is not disposed here. Form1_Disposed disposes pages that are still
        ' closed when the form goes away.
        If TabControlRight.TabPages.Contains(page) Then TabControlRight.TabPages.Remove(page)
        exist = False
    End Sub

    ''' <summary>
    ''' 閉じてあるタブページはフォームの子でないので、フォームといっしょに破棄する。
    ''' </summary>
    Private Sub Form1_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        For Each page As TabPage In New TabPage() {TabPageMake, TabPageDoc, TabPageHome, TabPageHdml, TabPageYobi2}
            ' A page with no Parent is closed. Open pages are disposed along with TabControlRight.
            If page IsNot Nothing AndAlso page.Parent Is Nothing Then page.Dispose()
        Next
    End Sub
#End Region
End Class
