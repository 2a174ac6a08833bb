Namespace SearchUtility
Public Class wizard1

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Hide this page; ShowDialog blocks here until the next page closes.
        Me.Hide()
        wizard2.ShowDialog()
    End Sub

    'Cancel skips the wizard; the main window opens with the settings as they are
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
End Namespace
