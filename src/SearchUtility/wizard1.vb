Namespace SearchUtility
Public Class wizard1

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Hide this page; ShowDialog blocks here until the next page closes.
        Me.Hide()
        wizard2.ShowDialog()
    End Sub
End Class
End Namespace
