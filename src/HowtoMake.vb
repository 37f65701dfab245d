''' <summary>
''' 組み立て方：展開図の切り抜き、折り、貼り合わせ、架台への取り付けと目盛の合わせ方を描く。
''' ページは A4 縦。座標は画面のピクセル（96dpi）で、描くときに zoom 倍する。
''' </summary>
Public Class HowtoMake
    ''' <summary>
    ''' myZahyo supplies the sphere sizes (tenkyuR, planeL, width, height) and the twoPages flag
    ''' that sizeText and steps read. myTani does every mm-to-pixel conversion.
    ''' </summary>
    Private myZahyo As TenkyuZahyo
    Private myTani As New Tani

    ''' <summary>
    ''' The layout constants work together. A step block is StepMm tall, with a PictureMm square
    ''' picture at its right edge. Page 2 ends at 15 + 10 + 5 × 46 = 255 mm, which leaves room above
    ''' the page number at 297 − 10 = 287 mm.
    ''' </summary>
    Const PageWidthMm As Single = 210       'ページの幅[mm]（A4 縦）
    Const PageHeightMm As Single = 297      'ページの高さ[mm]
    Const MarginMm As Single = 15           '余白[mm]
    Const PictureMm As Single = 40          '絵の大きさ[mm]
    Const StepMm As Single = 46             '一つの手順の高さ[mm]
    Const FontName As String = "ＭＳ ゴシック"

    Public Sub New(ByVal zahyo As TenkyuZahyo)
        myZahyo = zahyo
    End Sub

    'ページ数
    Public ReadOnly Property pageCount() As Integer
        Get
            ' Only pages 1 and 2 have steps. Any other page gets an empty step list, so it shows
            ' only the continuation header and the page number.
            Return 2
        End Get
    End Property

    'ページの幅[pixel]
    Public ReadOnly Property width() As Single
        Get
            ' 210 mm × 96 / 25.4 ≈ 793.7 px. Callers multiply this by their zoom themselves.
            Return PageWidthMm * myTani.mmToPx
        End Get
    End Property

    'ページの高さ[pixel]
    Public ReadOnly Property height() As Single
        Get
            Return PageHeightMm * myTani.mmToPx
        End Get
    End Property

    ''' <summary>
    ''' page（1 から pageCount）を g に zoom 倍で描く。背景は描かない。
    ''' </summary>
    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double, ByVal page As Integer)
        ' Layout is worked out in unzoomed pixels (x, y, w, pic). Each coordinate is multiplied by
        ' z only at the drawing call. The fonts are also built at size × z, so measured text must
        ' be divided back by z.
        Dim z As Single = CSng(zoom)
        Dim x As Single = mm(MarginMm)
        Dim y As Single = mm(MarginMm)
        ' Usable width is 210 − 2 × 15 = 180 mm, about 680 px.
        Dim w As Single = mm(PageWidthMm - MarginMm * 2)
        Dim pic As Single = mm(PictureMm)
        Using fTitle As New Font(FontName, 16 * z, FontStyle.Bold), fHead As New Font(FontName, 11 * z, FontStyle.Bold), _
              fText As New Font(FontName, 9.5F * z)
            ' On page 1, y grows by the measured height of each wrapped paragraph, so the first
            ' step starts lower when the size text wraps onto more lines.
            If page = 1 Then
                g.DrawString("天象儀（小菱形立方八面体の天球儀）の組み立て方", fTitle, Brushes.Black, x * z, y * z)
                y += mm(12)
                y += drawText(g, "用意するもの：印刷した天球・架台（・差分）、はさみかカッター、定規、のり（木工用ボンド）、" & _
                    "先の丸いペン（折り筋用）", fText, x, y, w, z) + mm(2)
                y += drawText(g, sizeText(), fText, x, y, w, z) + mm(5)
            Else
                g.DrawString("組み立て方（つづき）", fHead, Brushes.Black, x * z, y * z)
                y += mm(10)
            End If
            ' Each entry is {heading, text, picture resource name}. The picture fills a pic × pic
            ' box at the right edge. The text wraps in the width left over after the picture and a
            ' 5 mm gap, starting 7 mm under the heading.
            For Each s As String() In steps(page)
                ' A new image is fetched and disposed for every step, so no image outlives the
                ' draw call.
                Using img As Image = picture(s(2))
                    Dim r As RectangleF = fit(img, x + w - pic, y, pic, pic)
                    g.DrawImage(img, r.X * z, r.Y * z, r.Width * z, r.Height * z)
                End Using
                g.DrawRectangle(Pens.Gray, (x + w - pic) * z, y * z, pic * z, pic * z)
                g.DrawString(s(0), fHead, Brushes.Black, x * z, y * z)
                drawText(g, s(1), fText, x, y + mm(7), w - pic - mm(5), z)
                ' Each step moves y by a fixed 46 mm, whatever height its text actually took.
                y += mm(StepMm)
            Next
            Dim pageLabel As String = page.ToString & " / " & pageCount.ToString
            ' MeasureString gives the width in zoomed pixels. The width is divided by z to get
            ' page units, half of it is taken from the centre x + w / 2, and the result is zoomed
            ' again.
            g.DrawString(pageLabel, fText, Brushes.Gray, (x + w / 2 - g.MeasureString(pageLabel, fText).Width / z / 2) * z, mm(PageHeightMm - 10) * z)
        End Using
    End Sub

    ''' <summary>
    ''' 幅 w に折り返して書き、書いた高さ[pixel]を返す。
    ''' </summary>
    Private Function drawText(ByVal g As Graphics, ByVal text As String, ByVal ft As Font, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal z As Single) As Single
        ' The text wraps at the zoomed width w × z. The measured height is in zoomed pixels, so it
        ' is divided by z before being returned; callers add it to their unzoomed y.
        Dim size As SizeF = g.MeasureString(text, ft, CInt(w * z))
        ' The layout rectangle is one pixel taller than the measured height, and it wraps at the
        ' same zoomed width.
        g.DrawString(text, ft, Brushes.Black, New RectangleF(x * z, y * z, w * z, size.Height + 1))
        Return size.Height / z
    End Function

    ''' <summary>
    ''' この設定の天球と展開図の大きさ。
    ''' </summary>
    Private Function sizeText() As String
        ' Every myZahyo size is in pixels. mmText turns it into millimetres: one decimal for the
        ' radius and the face side, whole millimetres for the net size.
        Dim s As String = "この設定の大きさ：天球の半径（中心から正方形の面まで） " & mmText(myZahyo.tenkyuR) & _
            "、面の一辺 " & mmText(myZahyo.planeL) & "、展開図 " & mmText(myZahyo.width, "0") & " × " & mmText(myZahyo.height, "0")
        If myZahyo.twoPages Then s &= "（左右２枚に分けて印刷）"
        Return s
    End Function

    ''' <summary>
    ''' ページの手順：見出し、説明、絵の名前。
    ''' </summary>
    Private Function steps(ByVal page As Integer) As List(Of String())
        Dim list As New List(Of String())
        If page = 1 Then
            Dim cut As String = "天球の展開図を外形線にそって切り抜きます。のりしろは残します。"
            ' The joining instruction is added only when the net is printed across two sheets.
            If myZahyo.twoPages Then cut &= "２枚に分けて印刷したときは、境目で左右を突き合わせ、裏からテープで貼ってつなぎます。"
            list.Add(New String() {"１．切る", cut, "天球１"})
            list.Add(New String() {"２．折り筋をつける", "面の境目（一辺 " & mmText(myZahyo.planeL) & "）に定規を当て、" & _
                "先の丸いペンで筋をつけてから折ります。星の描かれた面が外側です。", "天球２"})
            list.Add(New String() {"３．赤道帯を輪にする", "赤道に沿って並ぶ８枚の正方形を輪にして、のりしろで貼ります。", "天球３"})
            ' tenkyuR runs from the centre to a square face, so opposite square faces are tenkyuR
            ' × 2 apart.
            list.Add(New String() {"４．北と南を閉じる", "北側と南側の三角形と正方形を順に貼り、最後に極の正方形でふたをします。" & _
                "26 面の小菱形立方八面体（向かい合う正方形の間 " & mmText(myZahyo.tenkyuR * 2, "0") & "）になります。", "天球４"})
        ElseIf page = 2 Then
            list.Add(New String() {"５．架台を作る", "架台を切り抜き、折り線で折って組み立て、のりしろを貼ります。" & _
                "斜めの面は観測地の緯度に合わせて傾いています。", "架台１"})
            list.Add(New String() {"６．天球をのせる", "天球の北極を架台の北の側に向けてのせます。" & _
                "架台の地平線より上が、見えている空です。", "時刻環１"})
            list.Add(New String() {"７．日付を合わせる", "時刻環を回して、時刻環の目印を日付環の見たい日付に合わせます。", "時刻環２"})
            list.Add(New String() {"８．時刻を合わせる", "天球を回して、時刻環の見たい時刻に天球の目盛を合わせると、" & _
                "地平線より上にその日時の星空が現れます。", "時刻環３"})
            list.Add(New String() {"完成", "天球を回して、季節や時刻による星空の動きを確かめましょう。", "完成"})
        End If
        Return list
    End Function

    Private Function picture(ByVal name As String) As Image
        Dim img As Image = CType(My.Resources.ResourceManager.GetObject(name), Image)
        ' A missing resource gives a blank 1 × 1 bitmap, so fit and DrawImage still have an image
        ' and the gray frame is still drawn.
        If img Is Nothing Then img = New Bitmap(1, 1)
        Return img
    End Function

    ''' <summary>
    ''' 絵を縦横比を変えずに枠（x, y, w, h）の中央に収める。
    ''' </summary>
    Private Function fit(ByVal img As Image, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single) As RectangleF
        ' Scaling by the smaller ratio keeps the aspect ratio and fits both sides. Example: a 300
        ' × 200 image in a 151-px box gives s ≈ 0.504, size ≈ 151 × 101, offset ≈ 25 px down.
        Dim s As Single = Math.Min(w / img.Width, h / img.Height)
        Return New RectangleF(x + (w - img.Width * s) / 2, y + (h - img.Height * s) / 2, img.Width * s, img.Height * s)
    End Function

    ''' <summary>
    ''' 15 mm × 3.78 ≈ 56.7 px.
    ''' </summary>
    Private Function mm(ByVal value As Single) As Single
        Return value * myTani.mmToPx
    End Function

    ''' <summary>
    ''' px × 25.4 / 96; for example, 151.2 px gives "40.0 mm".
    ''' </summary>
    Private Function mmText(ByVal px As Single, Optional ByVal format As String = "0.0") As String
        Return (px * myTani.pxTomm).ToString(format) & " mm"
    End Function
End Class
