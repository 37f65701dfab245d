Imports System.Drawing.Printing

''' <summary>
''' 印刷プレビュー、組み立て方、サポートページ。
''' </summary>
Public Class PrintTests
    ''' <summary>
    ''' "A4*2" では天球・架台がそれぞれ左右２ページ、差分をつけると６ページ。ページはプログラムの
    ''' PrintPage の処理で描かれる（プリンタがあれば PreviewPrintController、なければ同じ処理で画像に）。
    ''' </summary>
    <Fact>
    Public Sub PreviewOfA4x2HasTwoPagesPerSheet()
        Dim f = MainWindowTests.openForm()
        f.ComboBoxSeiya.Text = "A4*2"
        f.CheckBoxSabun.Checked = False
        f.ToolStripButtonDraw.PerformClick()
        Assert.True(MainWindowTests.model(f).zahyo.twoPages)
        Dim pages As Image() = f.previewPages(f.PrintDocument1)
        Assert.Equal(4, pages.Length)
        '左半分と右半分は違う絵
        Assert.NotEqual(hash(pages(0)), hash(pages(1)))
        Assert.False(blank(pages(0)))
        '作図の倍率は元に戻る
        Assert.Equal(0.5F, MainWindowTests.model(f).zoom)

        f.CheckBoxSabun.Checked = True
        Assert.Equal(6, f.previewPages(f.PrintDocument1).Length)

        f.ComboBoxSeiya.Text = "A3"
        f.ToolStripButtonDraw.PerformClick()
        Assert.Equal(3, f.previewPages(f.PrintDocument1).Length)
        f.Close()
    End Sub

    <Fact>
    Public Sub HowtoMakeTabShowsTheInstructions()
        Dim f = MainWindowTests.openForm()
        Assert.False(f.TabControlRight.TabPages.Contains(f.TabPageMake))
        f.ToolStripMenuHowToMake.PerformClick()
        Assert.Same(f.TabPageMake, f.TabControlRight.SelectedTab)
        Assert.NotNull(f.PictureBoxHowtoMake.Image)
        Assert.True(inked(f.PictureBoxHowtoMake.Image))
        Assert.Equal(2, f.previewPages(f.PrintDocument2).Length)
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

    Private Shared Function hash(ByVal img As Image) As String
        Using ms As New IO.MemoryStream
            img.Save(ms, Imaging.ImageFormat.Png)
            Return Convert.ToBase64String(Security.Cryptography.MD5.Create().ComputeHash(ms.ToArray()))
        End Using
    End Function

    ''' <summary>黒っぽい点（文字や線）があるか</summary>
    Private Shared Function inked(ByVal img As Image) As Boolean
        Dim bmp As New Bitmap(img)
        For x As Integer = 0 To bmp.Width - 1 Step 2
            For y As Integer = 0 To bmp.Height - 1 Step 2
                If bmp.GetPixel(x, y).GetBrightness < 0.3 Then Return True
            Next
        Next
        Return False
    End Function

    Private Shared Function blank(ByVal img As Image) As Boolean
        Dim bmp As New Bitmap(img)
        Dim first As Color = bmp.GetPixel(0, 0)
        For x As Integer = 0 To bmp.Width - 1 Step 3
            For y As Integer = 0 To bmp.Height - 1 Step 3
                If bmp.GetPixel(x, y).ToArgb <> first.ToArgb Then Return False
            Next
        Next
        Return True
    End Function
End Class
