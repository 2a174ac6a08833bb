' Final wizard page. Finish marks the first run as done, stores both checkbox choices as the
' strings "yes" or "no", saves the settings and restarts the application.
Namespace SearchUtility
Public Class wizard3

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.firstrun = "no"
        If monit.Checked = True Then
            My.Settings.monitor = "yes"
        ElseIf monit.Checked = False Then
            My.Settings.monitor = "no"
        End If
        If autoup.Checked = True Then
            My.Settings.checkupdate = "yes"
        ElseIf autoup.Checked = False Then
            My.Settings.checkupdate = "no"
        End If
        My.Settings.Save()
        ' Save must come before this call, because Restart ends this process and any unsaved
        ' setting changes would be lost.
        Application.Restart()
    End Sub

    'Cancel closes the wizard without storing this page's choices
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub monit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles monit.CheckedChanged

    End Sub
End Class
End Namespace
