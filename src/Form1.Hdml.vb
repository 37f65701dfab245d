Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "HDML ファイル：新規・開く・保存"
    ''' <summary>
    ''' 起動時：右のタブに HDML のページがあるかをフラグに写す（デザイナーで最初から並べてある）。
    ''' </summary>
    Private Sub Form1_LoadHdml(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag records whether the HDML page is in the right tab control at start;
        ' showTabPageHdml later sets it True.
        F_tabPageHtdml_exist = TabControlRight.TabPages.Contains(TabPageHdml)
    End Sub

    ''' <summary>
    ''' 既定の設定（資源 tenshogi_ini）を作図データと Options に読み込み、設定画面に表示する。
    ''' ユーザーの線・文字・画像は消す。
    ''' </summary>
    Friend Sub applyDefaults()
        ' Order matters here. setParam adds user lines, texts and images, so they are cleared
        ' first. Then the resource text is loaded into myHdml, applied, and shown in the controls.
        clearUserItemsOfHdml()
        setHdmlFromText(My.Resources.tenshogi_ini)
        myHdml.setParam(myOp, myTenshogi, myLocations)
        setControls()
    End Sub

    Private Sub ToolStripButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonNew.Click, ToolStripMenuNew.Click
        applyDefaults()
        ' An empty path makes hdmlFolder fall back to Options, and showFileName then shows the
        ' default title.
        HdmlPath = ""
        HdmlFileName = ""
        showFileName()
        drawAll()
        ' Regenerates the HDML tab from the settings just drawn and marks the tab as unedited.
        showHdmlOfSettings()
    End Sub

    Private Sub ToolStripButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonOpen.Click, ToolStripMenuOpen.Click
        OpenFileDialog1.InitialDirectory = hdmlFolder()
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then openHdmlFile(OpenFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' HDML ファイルを開いて設定し、作図する。版が違えば setParam の知らせが出て、何も変わらない。
    ''' </summary>
    Friend Sub openHdmlFile(ByVal fileName As String)
        myHdml.openHdml(IO.Path.GetDirectoryName(fileName), IO.Path.GetFileName(fileName))
        ' When nothing was loaded or the version differs, the file name and the drawing stay as
        ' they were.
        If Not applyLoadedHdml() Then Exit Sub
        setHdmlFileName(fileName)
        drawAll()
        showHdmlOfSettings()
    End Sub

    Private Sub ToolStripButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSave.Click, ToolStripMenuItemSave.Click
        SaveFileDialog1.InitialDirectory = hdmlFolder()
        SaveFileDialog1.FileName = HdmlFileName
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then saveHdmlFile(SaveFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' 今の設定を HDML ファイルに保存する。
    ''' </summary>
    Friend Sub saveHdmlFile(ByVal fileName As String)
        ' getControls copies the controls into the drawing data, and getParam writes that data
        ' into myHdml's text before it is saved.
        getControls()
        myHdml.getParam(myTenshogi)
        myHdml.saveHdml(fileName)
        setHdmlFileName(fileName)
        showHdmlOfSettings()
    End Sub

    ''' <summary>
    ''' myHdml に読み込んだ HDML を作図データに当てはめ、設定画面に表示する。
    ''' setParam は線・文字・画像を追加するので先に消す。ただし版が違うときは setParam が知らせて
    ''' すぐ戻るだけなので、消さずに False を返す。
    ''' </summary>
    Private Function applyLoadedHdml() As Boolean
        Dim i As Integer
        If myHdml.hdmlText Is Nothing Then Return False
        If isOtherHdmlVersion(myHdml.hdmlText) Then
            ' setParam is called here only so it shows its version notice; nothing is cleared.
            myHdml.setParam(myOp, myTenshogi, myLocations)
            Return False
        End If
        clearUserItemsOfHdml()
        myHdml.setParam(myOp, myTenshogi, myLocations)
        '読み込んだ線・文字・画像も「元に戻す」で消せるように
        For i = 1 To myTenshogi.userLines.linesNum
            myUserDraws.add(UserDraws.enmItems.line)
        Next
        For i = 1 To myTenshogi.userTexts.textsNum
            myUserDraws.add(UserDraws.enmItems.text)
        Next
        For i = 1 To myTenshogi.userImages.imageNum
            myUserDraws.add(UserDraws.enmItems.chuji)
        Next
        setControls()
        Return True
    End Function

    ''' <summary>
    ''' HDML の版が setParam の受け付ける 2.1 と違うか（ver がなければ違わないとみる）。
    ''' </summary>
    Private Function isOtherHdmlVersion(ByVal text As String) As Boolean
        ' The first entry starting with "hdml;ver;" decides. "hdml;ver;2.1" gives False and
        ' "hdml;ver;2.0" gives True; text with no such entry gives False.
        For Each entry As String In New HbmlEngine().getHtbml(text)
            If entry IsNot Nothing AndAlso entry.StartsWith("hdml;ver;") Then Return entry <> "hdml;ver;2.1"
        Next
        Return False
    End Function

    Private Sub clearUserItemsOfHdml()
        myTenshogi.userTexts.clearAll()
        myTenshogi.userLines.clearAll()
        myTenshogi.userImages.clearAll()
        myUserDraws.clearAll()
    End Sub

    ''' <summary>
    ''' ファイルのダイアログを開く場所：編集中のファイルの場所、なければ Options の hbmlPath。
    ''' </summary>
    Private Function hdmlFolder() As String
        If HdmlPath <> "" Then Return HdmlPath
        Return myOp.hbmlPath
    End Function

    ''' <summary>
    ''' 編集中の HDML ファイルの場所と名前を覚えて、タイトルと HDML タブに表示する。
    ''' </summary>
    Private Sub setHdmlFileName(ByVal fileName As String)
        HdmlPath = IO.Path.GetDirectoryName(fileName)
        HdmlFileName = IO.Path.GetFileName(fileName)
        showFileName()
    End Sub
#End Region

#Region "HDML タブ"
    ''' <summary>
    ''' HDML の文字（画面や資源のもの）を myHdml に入れる。openHdml と同じく '#' で始まる行を除いて
    ''' 行をつなぐ（つなぎ目は空白）。
    ''' </summary>
    Private Sub setHdmlFromText(ByVal text As String)
        Dim lines As New List(Of String)
        ' vbCrLf is listed first so a CRLF counts as one break. Blank lines are kept and joined as
        ' extra spaces. Only lines whose first character is '#' are dropped, so an indented '#'
        ' line stays.
        For Each line As String In text.Split(New String() {vbCrLf, vbLf, vbCr}, StringSplitOptions.None)
            If Not line.StartsWith("#") Then lines.Add(line)
        Next
        myHdml.setHdml(String.Join(" ", lines.ToArray))
    End Sub

    ''' <summary>
    ''' 今の設定を getParam の書く HDML にして HDML タブに表示する。
    ''' </summary>
    Private Sub showHdmlOfSettings()
        getControls()
        myHdml.getParam(myTenshogi)
        TextBoxEditHdml.Text = myHdml.hdmlText
        ' This must follow the assignment above, since setting Text raises TextChanged and turns
        ' the flag back on.
        F_EditOptionsAsHdml = False
    End Sub

    Private Sub TextBoxEditHdml_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxEditHdml.TextChanged
        ' Any change, typed or assigned in code, marks the tab as edited, so switching tabs stops
        ' replacing its text with the settings.
        F_EditOptionsAsHdml = True
    End Sub

    ''' <summary>
    ''' HDML タブを選んだら、書き換え中でなければ今の設定を表示する。
    ''' </summary>
    Private Sub TabControlRight_SelectedIndexChangedHdml(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControlRight.SelectedIndexChanged
        ' F_SetCntrl is True while controls are filled in code, and myTenshogi is Nothing before
        ' Form1_Load.
        If F_SetCntrl Or myTenshogi Is Nothing Then Exit Sub
        If TabControlRight.SelectedTab Is TabPageHdml And Not F_EditOptionsAsHdml Then showHdmlOfSettings()
    End Sub

    Private Sub ToolStripMenuEditHdml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuEditHdml.Click
        showTabPageHdml()
        If Not F_EditOptionsAsHdml Then showHdmlOfSettings()
    End Sub

    ''' <summary>
    ''' HDML タブがなければ右のタブに加え、選ぶ。
    ''' </summary>
    Private Sub showTabPageHdml()
        ' The page is added only when missing, so repeated calls do not add it twice.
        If Not TabControlRight.TabPages.Contains(TabPageHdml) Then TabControlRight.TabPages.Add(TabPageHdml)
        F_tabPageHtdml_exist = True
        TabControlRight.SelectedTab = TabPageHdml
    End Sub

    Private Sub ToolStripHdmlButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripHdmlButtonClose.Click
        closeHelpTab(TabPageHdml, F_tabPageHtdml_exist)
        ' After closing, the next opening of the tab shows the current settings again.
        F_EditOptionsAsHdml = False
    End Sub

    Private Sub ToolStripHdmlButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripHdmlButtonOpen.Click, ToolStripMenuOpenText.Click
        OpenFileDialog1.InitialDirectory = hdmlFolder()
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then openHdmlText(OpenFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' HDML ファイルを文字のまま HDML タブに読み込む（「この設定で作図」で設定される）。
    ''' 文字コードは openHdml・saveHdml と同じ既定のもの。
    ''' </summary>
    Friend Sub openHdmlText(ByVal fileName As String)
        showTabPageHdml()
        ' Assigning Text raises TextChanged, so the loaded file counts as edited and is not
        ' replaced by the settings when the tab is selected.
        TextBoxEditHdml.Text = IO.File.ReadAllText(fileName, System.Text.Encoding.Default)
        setHdmlFileName(fileName)
    End Sub

    Private Sub ToolStripHdmlButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripHdmlButtonSave.Click, ToolStripMenuSaveText.Click
        SaveFileDialog1.InitialDirectory = hdmlFolder()
        SaveFileDialog1.FileName = HdmlFileName
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then saveHdmlText(SaveFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' HDML タブの文字をそのままファイルに保存する（saveHdml と同じ書き方）。
    ''' </summary>
    Friend Sub saveHdmlText(ByVal fileName As String)
        Dim fileN As Integer
        ' If the tab was not edited, its text is first refreshed from the current settings, so the
        ' saved file matches them.
        If Not F_EditOptionsAsHdml Then showHdmlOfSettings()
        fileN = FreeFile()
        ' OpenMode.Output replaces any existing file, and Print writes the text without adding a
        ' line break.
        FileOpen(fileN, fileName, OpenMode.Output)
        Print(fileN, TextBoxEditHdml.Text)
        FileClose(fileN)
        setHdmlFileName(fileName)
    End Sub

    ''' <summary>
    ''' この設定で作図：HDML タブの文字を設定し、設定画面に表示して作図する。
    ''' </summary>
    Private Sub ToolStripHdmlButtonSetAndDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripHdmlButtonSetAndDraw.Click, ToolStripMenuItemSetHdmlAndDraw.Click
        ' With an unedited tab, the text is refreshed from the settings first, so applying it
        ' redraws the current settings.
        If Not F_EditOptionsAsHdml Then showHdmlOfSettings()
        setHdmlFromText(TextBoxEditHdml.Text)
        ' On a version mismatch or missing text, stop before drawing.
        If Not applyLoadedHdml() Then Exit Sub
        drawAll()
        ' Replaces the typed text with getParam's form of the applied settings and clears the
        ' edited flag.
        showHdmlOfSettings()
    End Sub
#End Region
End Class
