' Part of the main form: clicking the offset label opens the offset dialog, two labels show the
' help cursor while the pointer enters or rests on them, and disposal releases the form's
' component container.
Option Strict On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "オフセット"
    Private Sub LabelOffset_Click(
                ByVal sender As System.Object,
                ByVal e As System.EventArgs) Handles LabelOffset.Click
        ' Show opens the shared default instance without blocking, so this form stays usable while
        ' the dialog is open.
        My.Forms.DialogOffset.Show()
    End Sub
#End Region

#Region "ヘルプカーソル"
    Private Sub LabelTenkyuR_MouseEnter(
                ByVal sender As System.Object,
                ByVal e As System.EventArgs) Handles LabelTenkyuR.MouseEnter
        ' Cursor.Current lasts only until the cursor is next reset, so the hover handler sets it
        ' again.
        Cursor.Current = Cursors.Help
    End Sub

    Private Sub LabelTenkyuR_MouseHover(
                ByVal sender As System.Object,
                ByVal e As System.EventArgs) Handles LabelTenkyuR.MouseHover
        Cursor.Current = Cursors.Help
    End Sub

    Private Sub LabelOffset_MouseEnter(
                ByVal sender As System.Object,
                ByVal e As System.EventArgs) Handles LabelOffset.MouseEnter
        Cursor.Current = Cursors.Help
    End Sub

    Private Sub LabelOffset_MouseHover(
                ByVal sender As System.Object,
                ByVal e As System.EventArgs) Handles LabelOffset.MouseHover
        Cursor.Current = Cursors.Help
    End Sub
#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only during explicit disposal, and only when one
        ' exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
