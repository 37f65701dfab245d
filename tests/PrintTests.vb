Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' 印刷プレビュー、組み立て方、サポートページ。
''' </summary>
Public Class PrintTests
    ''' <summary>
    ''' "A4*2" の印刷プレビュー（メニューから、PrintPreviewDialog1 で）：天球・架台がそれぞれ左右２ページ、
    ''' 差分をつけると６ページ。右半分のページは、画面の図の右半分と同じ（ラベルも左半分のものでない）。
    ''' </summary>
    <Fact>
    Public Sub PreviewOfA4x2ShowsEachSheetHalfForHalf()
        Dim f = MainWindowTests.openForm()
        f.ComboBoxSeiya.Text = "A4*2"
        f.CheckBoxSabun.Checked = False
        f.ComboBoxZoom.SelectedItem = "100%"
        Dim pages = previewThrough(f.ToolStripButtonView, f.PrintPreviewDialog1)
        Assert.Equal(4, pages.Length)
        '架台の右半分（４ページ目）
        Dim z As Single = MainWindowTests.model(f).zoom
        ' The fourth page is the right half of the stand sheet; it is compared with half 1 of the
        ' stand picture scaled by the model's zoom, and at most 0.6 of the blue count may differ.
        Assert.InRange(mismatch(pages(3), f.PictureBoxKadai.Image, 1, z), 0.0, 0.6)

        f.CheckBoxSabun.Checked = True
        Assert.Equal(6, previewThrough(f.ToolStripButtonView, f.PrintPreviewDialog1).Length)
        f.Close()
    End Sub

    ''' <summary>
    ''' プレビューのあとの印刷は、プリンタ（CUPS の PDF プリンタ、~/PDF に書く）に A4 の４ページを送る。
    ''' 印刷のあとのプレビューも、ページを出す。
    ''' </summary>
    <Fact>
    Public Sub PrintAfterPreviewPrintsAndPreviewAfterPrintShows()
        Dim f = MainWindowTests.openForm()
        f.ComboBoxSeiya.Text = "A4*2"
        f.CheckBoxSabun.Checked = False
        previewThrough(f.ToolStripButtonView, f.PrintPreviewDialog1)
        Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim since As Date = Now
        MainWindowTests.okDialogsWhile(Sub() f.ToolStripButtonPrint.PerformClick())
        Dim pdf As String = Nothing
        For i As Integer = 1 To 120
            ' Files written from one second before the print count, allowing for timestamp
            ' resolution; 120 tries 500 ms apart wait about a minute.
            If IO.Directory.Exists(folder) Then pdf = IO.Directory.GetFiles(folder, "*.pdf").FirstOrDefault(Function(n) IO.File.GetLastWriteTime(n) >= since.AddSeconds(-1))
            If pdf IsNot Nothing Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(pdf)
        ' The extra second lets the file be finished before it is read.
        Threading.Thread.Sleep(1000)
        Dim content As String = System.Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(pdf))
        ' A4 is about 595 × 842 PostScript points; the pattern takes 594 or 595 by 841 or 842 to
        ' allow for rounding, one MediaBox per page.
        Assert.Equal(4, System.Text.RegularExpressions.Regex.Matches(content, "/MediaBox \[0 0 59[45] 84[12]\]").Count)
        Assert.Equal(4, previewThrough(f.ToolStripButtonView, f.PrintPreviewDialog1).Length)
        f.Close()
    End Sub

    <Fact>
    Public Sub HowtoMakeTabShowsTheInstructions()
        Dim f = MainWindowTests.openForm()
        Assert.False(f.TabControlRight.TabPages.Contains(f.TabPageMake))
        f.ToolStripMenuHowToMake.PerformClick()
        Assert.Same(f.TabPageMake, f.TabControlRight.SelectedTab)
        Assert.NotNull(f.PictureBoxHowtoMake.Image)
        ' Dark pixels show the instructions image has content; its own preview dialog gives two
        ' pages.
        Assert.NotEmpty(MainWindowTests.rowsWith(f.PictureBoxHowtoMake, Function(p) p.GetBrightness < 0.3))
        Assert.Equal(2, previewThrough(f.ToolStripButtonHowtoPreview, f.PrintPreviewDialog2).Length)
        f.ToolStripButtonHowtoClose.PerformClick()
        Assert.False(f.TabControlRight.TabPages.Contains(f.TabPageMake))
        f.Close()
    End Sub

    <Fact>
    Public Sub DocumentTabShowsTheReadme()
        Dim f = MainWindowTests.openForm()
        f.ToolStripMenuDoc.PerformClick()
        Assert.Same(f.TabPageDoc, f.TabControlRight.SelectedTab)
        Assert.Contains("天象儀工舎", f.TextBoxDoc.Text)
        f.ToolStripDocButtonClose.PerformClick()
        Assert.False(f.TabControlRight.TabPages.Contains(f.TabPageDoc))
        f.Close()
    End Sub

    ''' <summary>
    ''' ホームは本プログラムの home.html、Go は書いたアドレスへ、戻るでホームに戻る。
    ''' </summary>
    <Fact>
    Public Sub GoWithAnAddressNavigatesTheBrowser()
        Dim f = MainWindowTests.openForm()
        f.ToolStripMenuHome.PerformClick()
        Assert.Same(f.TabPageHome, f.TabControlRight.SelectedTab)
        Dim home As String = f.ToolStripHomeTextBoxAdrs.Text
        Assert.StartsWith("file:", home)
        Assert.EndsWith("/home.html", home)

        ' A file URI in the temporary folder; only the address handling is checked, and the test
        ' does not create the file.
        Dim other As String = New Uri(IO.Path.Combine(IO.Path.GetTempPath(), "tenshogi-go.html")).AbsoluteUri
        f.ToolStripHomeTextBoxAdrs.Text = other
        f.ToolStripHomeButtonGo.PerformClick()
        Application.DoEvents()
        Assert.Equal(other, f.ToolStripHomeTextBoxAdrs.Text)
        If f.WebBrowser1.Url IsNot Nothing Then Assert.Equal(other, f.WebBrowser1.Url.AbsoluteUri)

        f.ToolStripHomeButtonBck.PerformClick()
        Application.DoEvents()
        Assert.Equal(home, f.ToolStripHomeTextBoxAdrs.Text)
        f.ToolStripHomeButtonClose.PerformClick()
        Assert.False(f.TabControlRight.TabPages.Contains(f.TabPageHome))
        f.Close()
    End Sub

    ''' <summary>
    ''' item で印刷プレビューを開き、dialog が描いたページ（Mono の PrintPreviewControl の page_infos）を写して閉じる。
    ''' </summary>
    Private Shared Function previewThrough(ByVal item As ToolStripItem, ByVal dialog As PrintPreviewDialog) As Image()
        ' page_infos is private, so it is read by reflection; the timer reads it every 200 ms
        ' while item.PerformClick blocks in the modal preview, whose message loop keeps ticking.
        Dim field As FieldInfo = GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim pages As Image() = Nothing
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim infos As PreviewPageInfo() = Nothing
                               If dialog.Visible Then infos = CType(field.GetValue(dialog.PrintPreviewControl), PreviewPageInfo())
                               ' Nothing is taken until the dialog shows laid-out pages; once
                               ' pages is set, ticks arriving before the close do nothing, and if
                               ' the dialog never opens, Nothing is returned.
                               If infos Is Nothing Or pages IsNot Nothing Then Exit Sub
                               ' Each page is copied into a new Bitmap so it stays usable after
                               ' the dialog closes; closing ends ShowDialog and lets PerformClick
                               ' return.
                               pages = infos.Select(Function(p) CType(New Bitmap(p.Image), Image)).ToArray()
                               dialog.Close()
                           End Sub
        t.Start()
        item.PerformClick()
        t.Stop()
        Return pages
    End Function

    ''' <summary>
    ''' プレビューのページ（1/100インチ＝1ピクセル）と、画面の図（倍率 zoom、1ピクセル＝1/96インチ）の半分 half を
    ''' 実寸で用紙の中央に置いたものとで、青い画素（架台のラベルと線）を 2 mm の升目ごとに数える。
    ''' 升目ごとの違いの和を、図の青い画素の数で割って返す。
    ''' </summary>
    Private Shared Function mismatch(ByVal page As Image, ByVal screen As Image, ByVal half As Integer, ByVal zoom As Single) As Double
        ' k turns a screen pixel at the given zoom into hundredths of an inch: at zoom 1 it is
        ' 100/96 ≈ 1.042, so a 480-px half becomes 500 units, five inches.
        Dim k As Single = 100.0F / 96.0F / zoom
        Dim w As Single = screen.Width / 2.0F
        Dim expected As New Bitmap(page.Width, page.Height)
        Using g As Graphics = Graphics.FromImage(expected)
            g.Clear(Color.White)
            ' The chosen half, scaled by k, is centred on a white page of the preview's size,
            ' giving what the printed page should look like.
            g.DrawImage(screen, New RectangleF((page.Width - w * k) / 2, (page.Height - screen.Height * k) / 2, w * k, screen.Height * k), New RectangleF(w * half, 0, w, screen.Height), GraphicsUnit.Pixel)
        End Using
        Dim actual As New Bitmap(page)
        ' Eight hundredths of an inch is about 2 mm; only whole cells are scanned, so narrower
        ' strips at the right and bottom edges are ignored.
        Const cell As Integer = 8
        Dim total, differ As Integer
        For x As Integer = 0 To page.Width - cell Step cell
            For y As Integer = 0 To page.Height - cell Step cell
                Dim a As Integer = 0, e As Integer = 0
                For i As Integer = 0 To cell - 1
                    For j As Integer = 0 To cell - 1
                        If blue(actual.GetPixel(x + i, y + j)) Then a += 1
                        If blue(expected.GetPixel(x + i, y + j)) Then e += 1
                    Next
                Next
                total += e
                ' Counting per cell tolerates small shifts; a cell with 10 expected and 7 actual
                ' blue pixels adds 10 to total and 3 to differ.
                differ += Math.Abs(a - e)
            Next
        Next
        ' If no blue pixel is expected, total is zero and this Double division gives NaN or
        ' infinity, which fails the callers' range check.
        Return differ / total
    End Function

    Private Shared Function blue(ByVal c As Color) As Boolean
        ' Channels are widened to Integer so the difference can go negative; (0, 0, 255) counts as
        ' blue, while (100, 100, 180) does not, being only 80 above.
        Return CInt(c.B) - Math.Max(CInt(c.R), CInt(c.G)) > 100
    End Function
End Class
