''' <summary>
''' A two-colour picker with a heading, where RadioButton1 stands for color1 and RadioButton2 for
''' color2. It tracks the selected colour, its index and the index chosen before it, and raises
''' ColorSelected when the user picks a colour. Setting selectedColor to a colour in neither slot
''' writes it into slot 2 and selects that slot. Setting selectedIndex routes through the buttons or
''' through selectedColor.
''' </summary>
Public Class UserConColor2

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
            ' A Color still at its default value counts as unset here, so the getter falls back to
            ' color1 and stores it.
            If clrSelectedColor = Nothing Then clrSelectedColor = clrColor1
            Return clrSelectedColor
        End Get
        Set(ByVal value As Color)
            clrSelectedColor = value
            ' clrColor1 is tested first, so when both slots hold the same colour, button 1 is
            ' chosen. Checking RadioButton1 raises CheckedChanged, which updates the indexes and
            ' raises ColorSelected, but only if it was not already checked.
            Select Case clrSelectedColor
                Case clrColor1
                    Me.RadioButton1.Checked = True
                Case clrColor2
                    ' Checking a radio button from code does not raise Click, so the indexes are
                    ' set here.
                    intPrevIndex = intSelectedIndex
                    intSelectedIndex = 2
                    Me.RadioButton2.Checked = True
                Case Else
                    intPrevIndex = intSelectedIndex
                    intSelectedIndex = 2
                    ' For example, with slots Black and White, setting Red repaints button 2,
                    ' replaces White with Red in slot 2, and selects index 2.
                    Me.RadioButton2.BackColor = value
                    clrColor2 = clrSelectedColor
                    Me.RadioButton2.Checked = True
            End Select
        End Set
    End Property
    ''' <summary>現在の色の番号[1～2]</summary>
    Public Property selectedIndex() As Integer
        Get
            Return intSelectedIndex
        End Get
        Set(ByVal value As Integer)
            ' Values outside 1 to 5 are ignored; 3 to 5 are stored but check neither button. The
            ' button is checked before the index is stored, so prevIndex keeps the one before.
            Select Case value
                Case Is = 1
                    Me.RadioButton1.Checked = True
                Case Is = 2
                    ' This reuses the selectedColor setter so that button 2 is checked and the
                    ' indexes move the same way as a colour assignment.
                    selectedColor = clrColor2
            End Select
            If value > 0 And value < 6 Then intSelectedIndex = value
        End Set
    End Property
    ''' <summary>直前の色の番号[1～5]</summary>
    Public ReadOnly Property prevIndex() As Integer
        Get
            Return intPrevIndex
        End Get
    End Property
    ''' <summary>色１</summary>
    Public Property color1 As Color
        Get
            Return clrColor1
        End Get
        Set(value As Color)
            ' Only the slot and the button colour change; clrSelectedColor keeps its old value
            ' even while button 1 is checked.
            clrColor1 = value
            RadioButton1.BackColor = clrColor1
        End Set
    End Property
    ''' <summary>色２</summary>
    Public Property color2 As Color
        Get
            Return clrColor2
        End Get
        Set(value As Color)
            clrColor2 = value
            Me.RadioButton2.BackColor = clrColor2
        End Set
    End Property

    '----------------------プライベート変数---------------------------
    Private clrColor1 As Color '色1
    Private clrColor2 As Color '色2
    Private clrSelectedColor As Color '選択されている色
    Private intSelectedIndex As Integer '選択されている色の番号
    Private intPrevIndex As Integer '直前選択されていた色の番号

    ''' <summary>
    ''' CheckedChanged also fires when the button is unchecked, and the If ignores that case.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            clrSelectedColor = clrColor1
            intPrevIndex = intSelectedIndex
            intSelectedIndex = 1
            RaiseEvent ColorSelected(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Handling Click rather than CheckedChanged means that ColorSelected for slot 2 comes from
    ''' clicks, not from code that sets Checked.
    ''' </summary>
    Private Sub RadioButton2_Click(sender As Object, e As EventArgs) Handles RadioButton2.Click
        If RadioButton2.Checked Then
            clrSelectedColor = clrColor2
            intPrevIndex = intSelectedIndex
            intSelectedIndex = 2
            RaiseEvent ColorSelected(sender, e)
        End If
    End Sub

    Private Sub text1_Click(sender As Object, e As EventArgs) Handles text1.Click

    End Sub
End Class
