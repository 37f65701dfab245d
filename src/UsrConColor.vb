''' <summary>
''' 五色から選ぶ色選択（UserConColor2 の五色版）。五番目は「色の作成」で、色を選ぶと
''' ColorSelected が起こる。
''' </summary>
Public Class UsrConColor

    Public Event ColorSelected(sender As Object, e As EventArgs)

    ''' <summary>見出しテキスト</summary>
    Public Property titleText As String
        Get
            Return text1.Text
        End Get
        Set(value As String)
            text1.Text = value
        End Set
    End Property
    ''' <summary>現在選択されている色</summary>
    Public Property selectedColor() As Color
        Get
            ' A Color still at its default compares equal to Nothing, so until a colour is chosen
            ' the getter falls back to colour 1 and keeps it.
            If clrSelectedColor = Nothing Then clrSelectedColor = clrColor(1)
            Return clrSelectedColor
        End Get
        Set(ByVal value As Color)
            Dim i As Integer
            ' Stored before any radio is checked, so the value holds even when the matching radio
            ' is already checked and no CheckedChanged follows.
            clrSelectedColor = value
            For i = 1 To 4
                ' Color equality compares names as well as ARGB, so Color.Red does not match a
                ' swatch set through Color.FromArgb with the same value, and it becomes colour 5.
                If clrColor(i) = value Then
                    radioButton(i).Checked = True
                    Exit Property
                End If
            Next
            ' 四色にない色は五番目の色になる。
            color5 = value
            radioButton(5).Checked = True
        End Set
    End Property
    ''' <summary>現在の色の番号[1～5]</summary>
    Public Property selectedIndex() As Integer
        Get
            Return intSelectedIndex
        End Get
        Set(ByVal value As Integer)
            ' Numbers outside 1 to 5 are ignored without error.
            If value > 0 And value < 6 Then
                intSelectedIndex = value
                radioButton(value).Checked = True
            End If
        End Set
    End Property
    Public Property color1 As Color
        Get
            Return clrColor(1)
        End Get
        Set(value As Color)
            setColor(1, value)
        End Set
    End Property
    Public Property color2 As Color
        Get
            Return clrColor(2)
        End Get
        Set(value As Color)
            setColor(2, value)
        End Set
    End Property
    Public Property color3 As Color
        Get
            Return clrColor(3)
        End Get
        Set(value As Color)
            setColor(3, value)
        End Set
    End Property
    Public Property color4 As Color
        Get
            Return clrColor(4)
        End Get
        Set(value As Color)
            setColor(4, value)
        End Set
    End Property
    ''' <summary>色５（「色の作成」で作った色）</summary>
    Public Property color5 As Color
        Get
            Return clrColor(5)
        End Get
        Set(value As Color)
            setColor(5, value)
        End Set
    End Property

    '----------------------プライベート変数---------------------------
    Private clrColor(5) As Color
    Private clrSelectedColor As Color '選択されている色
    Private intSelectedIndex As Integer = 1 '選択されている色の番号

    Private Function radioButton(ByVal i As Integer) As RadioButton
        ' Choose is 1-based, so i maps straight to RadioButton1 through 5. Any other i gives
        ' Nothing.
        Return CType(Choose(i, RadioButton1, RadioButton2, RadioButton3, RadioButton4, RadioButton5), RadioButton)
    End Function

    Private Sub setColor(ByVal i As Integer, ByVal value As Color)
        clrColor(i) = value
        ' Paints the swatch but raises no event. clrSelectedColor follows only when i is the
        ' current number.
        radioButton(i).BackColor = value
        If intSelectedIndex = i Then clrSelectedColor = value
    End Sub

    ''' <summary>
    ''' コードから選んでも CheckedChanged は起こるので、selectedColor と selectedIndex の設定でも
    ''' ColorSelected が起こる。
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged
        Dim rb As RadioButton = CType(sender, RadioButton)
        ' CheckedChanged also fires for the button losing the check, so only the newly checked one
        ' counts. Its TabIndex serves as the colour number, so RadioButton1 to 4 must carry
        ' TabIndex 1 to 4.
        If rb.Checked Then selectIndex(rb.TabIndex, sender, e)
    End Sub

    ''' <summary>
    ''' 「色の作成」はクリックのたびに、すでに選ばれていても ColorSelected を起こす。
    ''' </summary>
    Private Sub RadioButton5_Click(sender As Object, e As EventArgs) Handles RadioButton5.Click
        If RadioButton5.Checked Then selectIndex(5, sender, e)
    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        ' A mouse click focuses the button before checking it, so that path is left to
        ' RadioButton5_Click and the event fires once. Checking from code, with the button
        ' unfocused, raises it here.
        If RadioButton5.Checked And Not RadioButton5.Focused Then selectIndex(5, sender, e)
    End Sub

    Private Sub selectIndex(ByVal i As Integer, sender As Object, e As EventArgs)
        clrSelectedColor = clrColor(i)
        intSelectedIndex = i
        ' The sender passed on is the radio button, not this control.
        RaiseEvent ColorSelected(sender, e)
    End Sub
End Class
