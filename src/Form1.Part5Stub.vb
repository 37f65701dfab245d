Partial Class Form1
    Private Sub InitializeComponentPart5()
    End Sub
End Class
