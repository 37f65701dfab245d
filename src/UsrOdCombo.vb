''' <summary>
''' ツールバーの色選択：色見本を描いたコンボボックス。色を選ぶと ColorSelected が起こる。
''' </summary>
Public Class UsrOdCombo
    Inherits System.Windows.Forms.UserControl

    Public Event ColorSelected(sender As Object, e As EventArgs)

    Friend WithEvents ComboBoxColor As New ComboBox
    ''' <summary>
    ''' The items are these Color values themselves, and DrawItem paints each one as a swatch.
    ''' </summary>
    Private clrColors() As Color = {Color.Black, Color.White, Color.Red, Color.Orange, Color.Yellow, _
        Color.Lime, Color.Green, Color.Cyan, Color.Blue, Color.Navy, Color.Magenta, Color.Gray}

    Public Sub New()
        ComboBoxColor.DrawMode = DrawMode.OwnerDrawFixed
        ' DropDownList allows no typing, so the selection is always one of the Color items.
        ComboBoxColor.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBoxColor.Size = New Size(35, 20)
        ComboBoxColor.DropDownWidth = 60
        For Each c As Color In clrColors
            ComboBoxColor.Items.Add(c)
        Next
        ' This raises SelectedIndexChanged, but no outside handler can be attached yet, so the
        ' initial black reaches no one.
        ComboBoxColor.SelectedIndex = 0
        Me.Controls.Add(ComboBoxColor)
        Me.Size = ComboBoxColor.Size
    End Sub

    ''' <summary>現在選択されている色</summary>
    Public Property selectedColor() As Color
        Get
            Return CType(ComboBoxColor.SelectedItem, Color)
        End Get
        Set(ByVal value As Color)
            ' Items.Contains uses Color.Equals, which compares names too, so a FromArgb twin of a
            ' listed colour is appended as a new item. The list only grows.
            If Not ComboBoxColor.Items.Contains(value) Then ComboBoxColor.Items.Add(value)
            ' Selecting a different item raises ColorSelected even when the change comes from
            ' code.
            ComboBoxColor.SelectedItem = value
        End Set
    End Property

    Private Sub ComboBoxColor_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBoxColor.DrawItem
        e.DrawBackground()
        ' Index is -1 when there is no item, and then only the background is drawn.
        If e.Index >= 0 Then
            Using b As New SolidBrush(CType(ComboBoxColor.Items(e.Index), Color))
                e.Graphics.FillRectangle(b, e.Bounds.X + 2, e.Bounds.Y + 2, e.Bounds.Width - 4, e.Bounds.Height - 4)
            End Using
            e.Graphics.DrawRectangle(Pens.Black, e.Bounds.X + 2, e.Bounds.Y + 2, e.Bounds.Width - 4, e.Bounds.Height - 4)
        End If
    End Sub

    Private Sub ComboBoxColor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxColor.SelectedIndexChanged
        ' Raised with this control, not the combo box, as sender.
        RaiseEvent ColorSelected(Me, e)
    End Sub
End Class
