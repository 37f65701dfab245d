''' <summary>
''' 赤経オフセット（分）を見せて変えるダイアログ。OK で Form1 の天球を回して作図し直す。
''' </summary>
Public Class DialogOffset
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDownOffset As New NumericUpDown
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button
    Private LabelOffset As New Label

    Public Sub New()
        Me.Text = "赤経オフセット"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(280, 90)
        LabelOffset.Text = "赤経オフセット（分）"
        LabelOffset.AutoSize = True
        LabelOffset.Location = New Point(12, 16)
        ' Minutes of RA from −360 to 360, that is ±6 hours, in steps of 2.
        NumericUpDownOffset.Minimum = -360
        NumericUpDownOffset.Maximum = 360
        NumericUpDownOffset.Increment = 2
        NumericUpDownOffset.Location = New Point(160, 12)
        NumericUpDownOffset.Size = New Size(100, 20)
        OK_Button.Text = "OK"
        OK_Button.Location = New Point(12, 52)
        Cancel_Button.Text = "キャンセル"
        Cancel_Button.Location = New Point(188, 52)
        ' Enter presses OK and Esc presses Cancel.
        Me.AcceptButton = OK_Button
        Me.CancelButton = Cancel_Button
        Me.Controls.AddRange(New Control() {LabelOffset, NumericUpDownOffset, OK_Button, Cancel_Button})
    End Sub

    '開くたびに今のオフセットを見せる。
    Private Sub DialogOffset_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires on Hide, so the value is read only when the dialog becomes
        ' visible.
        If Me.Visible Then NumericUpDownOffset.Value = My.Forms.Form1.offset
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Form1.offset clamps the value and sets Form1's own NumericUpDownOffset, whose
        ' ValueChanged redraws only when the value actually changes.
        My.Forms.Form1.offset = NumericUpDownOffset.Value
        Me.Hide()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Hide()
    End Sub

    'ウィンドウを閉じても既定のインスタンスは残し、次のクリックで同じダイアログを見せる。
    Private Sub DialogOffset_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            ' Only a close by the user is cancelled and turned into Hide; closes for other
            ' reasons, such as the application exiting, go ahead.
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
