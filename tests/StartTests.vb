<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' 起動：プログラムが使う既定のインスタンス（My.Forms.Form1）でメイン ウィンドウを作り、表示して閉じる。
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensAndCloses()
        Dim f As tenshogi.Form1 = tenshogi.My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Assert.True(f.Visible)
        Assert.NotNull(f.MainMenuStrip)
        f.Close()
        Application.DoEvents()
        Assert.True(f.IsDisposed)
    End Sub
End Class
