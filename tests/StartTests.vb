<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' 起動と終了：プログラムが使う既定のインスタンス（My.Forms.Form1）でメイン ウィンドウを開く。
''' </summary>
Public Class StartTests
    ''' <summary>
    ''' 起動すると、既定の観測地と今の年月で天球を作図し、ステータスバーにそれを出す。
    ''' </summary>
    <Fact>
    Public Sub TheStartDrawsTheSkyForTheDefaultPlaceAndThisMonth()
        ' Uses the default instance the program itself starts with, not a new Form1.
        Dim f As tenshogi.Form1 = tenshogi.My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Assert.True(f.Visible)
        Assert.NotEmpty(MainWindowTests.rowsWith(f.PictureBoxTenkyu, Function(p) p.GetBrightness < 0.3))
        ' The expected text is built from Now, so it follows the clock when the test runs.
        Assert.StartsWith("東京都新宿区 " & Now.Year.ToString & "年" & Now.Month.ToString & "月", f.ToolStripStatusLabel1.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' バージョン情報は題名と版を知らせ、終了でウィンドウが閉じる。
    ''' </summary>
    <Fact>
    Public Sub AboutTellsTheVersionAndExitClosesTheWindow()
        Dim f = MainWindowTests.openForm()
        Dim messages = HdmlTests.messagesWhile(Sub() f.ToolStripMenuAbout.PerformClick())
        Assert.Single(messages)
        Assert.Contains("天象儀工舎", messages(0))
        Assert.Contains("バージョン 1.0.0", messages(0))
        f.ToolStripMenuExit.PerformClick()
        ' DoEvents lets the close started by Exit finish, so the form is disposed before the
        ' check.
        Application.DoEvents()
        Assert.True(f.IsDisposed)
    End Sub
End Class
