Imports System.Reflection

''' <summary>
''' メイン ウィンドウ：観測地、作図、オフセットのダイアログ、簡単設定。
''' </summary>
Public Class MainWindowTests
    Friend Shared Function model(ByVal f As tenshogi.Form1) As tenshogi.TenshogiMain
        Return CType(GetType(tenshogi.Form1).GetField("myTenshogi", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), tenshogi.TenshogiMain)
    End Function

    Friend Shared Function pixels(ByVal pb As PictureBox) As String
        Using ms As New IO.MemoryStream
            pb.Image.Save(ms, Imaging.ImageFormat.Png)
            Return Convert.ToBase64String(Security.Cryptography.MD5.Create().ComputeHash(ms.ToArray()))
        End Using
    End Function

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
        Assert.NotEqual(x0, model(f).zahyo.toTenkyugi(p).pX)
        f.Close()
    End Sub

    <Fact>
    Public Sub TheHipparcosCatalogueReplacesTheStarsAndStillDraws()
        Dim f = openForm()
        Dim before = pixels(f.PictureBoxTenkyu)
        f.RadioButtonCatalogHip.Checked = True
        Assert.Equal("hip_main", model(f).koses.catalogName)
        Assert.NotEqual(before, pixels(f.PictureBoxTenkyu))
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
End Class
