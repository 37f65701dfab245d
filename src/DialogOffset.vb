''' <summary>
''' 赤経オフセット（分）を見せて変えるダイアログ。
''' </summary>
Public Class DialogOffset
    Inherits System.Windows.Forms.Form
End Class
