''' <summary>
''' Checks that, with monitoring on, the main window's timer notices Run key changes made after
''' start, updates the list and count, and raises a popup whose texts follow the language setting.
''' </summary>
Public Class MonitorTests
    Inherits ProgramTest

    'Starts with monitoring on, changes the Run keys, and waits for the timer to see it.
    Private Function Watch(ByVal change As Action) As SU.MainForm
        ' Monitoring is read when the window starts, so it is turned on before Start.
        My.Settings.monitor = "yes"
        Dim main As SU.MainForm = Start()
        change()
        ' This gives the monitor timer time to tick.
        Wait(500)
        Return main
    End Function

    Private Shared Function PopupShown(ByVal title As String) As Boolean
        ' A popup window carries its title as its text, which is how it is found among the open
        ' forms.
        Return Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Visible And f.Text = title)
    End Function

    <Fact>
    Public Sub AddedEntryBringsThePopup()
        Dim main As SU.MainForm = Watch(Sub() AllUsers.SetValue("Sync", "/opt/sync"))
        ' The title must match the program's text letter for letter.
        Assert.Equal("A process has been addded", main.PopupNotifier2.TitleText)
        Assert.StartsWith("Start Up Tuner 2 has detected", main.PopupNotifier2.ContentText)
        Assert.True(PopupShown("A process has been addded"))
        Assert.Equal("Updater,AudioTray,Sync", Items(main))
        Assert.Equal("3", main.Label1.Text)
    End Sub

    <Fact>
    Public Sub RemovedEntryBringsThePopup()
        Dim main As SU.MainForm = Watch(Sub() ThisUser.DeleteValue("Updater"))
        Assert.Equal("A process has been removed", main.PopupNotifier2.TitleText)
        Assert.True(PopupShown("A process has been removed"))
        Assert.Equal("AudioTray", Items(main))
        Assert.Equal("1", main.Label1.Text)
    End Sub

    <Fact>
    Public Sub NorwegianPopupTexts()
        My.Settings.language = "nb-NO"
        Dim main As SU.MainForm = Watch(Sub() ThisUser.SetValue("Notes", "/usr/bin/notes"))
        Assert.Equal("En prosess har blitt lagt til", main.PopupNotifier2.TitleText)
        Assert.StartsWith("StartU har oppdaget", main.PopupNotifier2.ContentText)
    End Sub

    <Fact>
    Public Sub MonitoringOffWatchesNothing()
        Dim main As SU.MainForm = Start()
        ThisUser.SetValue("Notes", "/usr/bin/notes")
        Wait(500)
        Assert.False(main.mTimer.Enabled)
        Assert.Equal("Updater,AudioTray", Items(main))
        ' A title that was never set means no popup was prepared.
        Assert.Null(main.PopupNotifier2.TitleText)
    End Sub
End Class
