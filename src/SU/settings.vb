Namespace SU
Public Class settings

    'This shows the stored settings
    Private Sub settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        langbox.SelectedItem = My.Settings.language
        monit.Checked = (My.Settings.monitor = "yes")
        autoup.Checked = (My.Settings.checkupdate = "yes")
        enginebox.SelectedItem = My.Settings.searchengine
    End Sub

    ''' <summary>
    ''' Stores the settings. Like the wizard, monitor and checkupdate hold "yes" or "no". The
    ''' language and monitoring take effect at the next start.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.language = langbox.SelectedItem
        My.Settings.monitor = If(monit.Checked, "yes", "no")
        My.Settings.checkupdate = If(autoup.Checked, "yes", "no")
        My.Settings.searchengine = enginebox.SelectedItem
        My.Settings.Save()
        Me.Close()
    End Sub
End Class
End Namespace
