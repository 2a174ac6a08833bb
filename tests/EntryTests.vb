''' <summary>
''' Drives the main window's entry commands from their toolbar buttons and menu items: disabling
''' with and without a backup, removing, adding, restoring, searching online, settings and About.
''' Each dialog that a click opens is answered by a step queued with Answer before the click,
''' because the click does not return until its dialog closes. The checks then read the Run keys,
''' the Backups folder and the list. Lists are compared as the comma-joined text from Items: this
''' user's values first, then all users', then any additions.
''' </summary>
Public Class EntryTests
    Inherits ProgramTest

    <Fact>
    Public Sub DisableWithBackupWritesItAndRemovesTheEntry()
        Dim main As SU.MainForm = Start()
        main.exelist.SelectedItem = "AudioTray"
        ' Yes asks for a backup before the entry is deleted.
        Answer(Of SU.Dialog1)(Sub(d) d.Yes_Button.PerformClick())
        main.ToolStripButton1.PerformClick()
        Assert.Null(AllUsers.GetValue("AudioTray"))
        Assert.Equal("Updater", Items(main))
        'Nothing is selected now, so the delete button can't be clicked again.
        Assert.False(main.ToolStripButton1.Enabled)
        ' The backup is an XML file named after the entry, holding its name, its command line and
        ' the full name of the key it came from.
        Dim backup As New Xml.XmlDocument
        backup.Load(Path.Combine(Backups, "AudioTray"))
        Assert.Equal("AudioTray", backup.SelectSingleNode("Processdetails/name").InnerText)
        Assert.Equal("/opt/audio/tray", backup.SelectSingleNode("Processdetails/location").InnerText)
        Assert.Equal(AllUsers.ToString, backup.SelectSingleNode("Processdetails/LocalorGlobal").InnerText)
    End Sub

    <Fact>
    Public Sub DisableWithoutBackupWritesNothing()
        Dim main As SU.MainForm = Start()
        ' Backups outlive each test, so a file left from earlier is removed first; otherwise the
        ' last check could pass on it.
        File.Delete(Path.Combine(Backups, "Updater"))
        main.exelist.SelectedItem = "Updater"
        Answer(Of SU.Dialog1)(Sub(d) d.No_Button.PerformClick())
        main.ToolStripButton1.PerformClick()
        Assert.Null(ThisUser.GetValue("Updater"))
        Assert.Equal("AudioTray", Items(main))
        Assert.False(File.Exists(Path.Combine(Backups, "Updater")))
    End Sub

    <Fact>
    Public Sub RemoveDeletesTheEntry()
        Dim main As SU.MainForm = Start()
        main.exelist.SelectedItem = "AudioTray"
        ' This item removes the entry without asking, so no answer is queued; a dialog that did
        ' appear would be left unanswered and fail the test.
        main.ToolStripMenuItem2.PerformClick()
        Assert.Equal(0, AllUsers.ValueCount)
        Assert.Equal("Updater", Items(main))
    End Sub

    Private Sub AnswerAdd(ByVal name As String, ByVal command As String, ByVal allUsers As Boolean)
        Answer(Of SU.AddStartupForm)(Sub(add)
                                         add.namebox.Text = name
                                         add.commandbox.Text = command
                                         add.allusers.Checked = allUsers
                                         add.Button1.PerformClick()
                                     End Sub)
    End Sub

    <Fact>
    Public Sub AddWritesToTheChosenKey()
        Dim main As SU.MainForm = Start()
        AnswerAdd("Notes", "/usr/bin/notes", False)
        ' The toolbar button and the menu item below open the same form, and each needs its own
        ' queued answer.
        main.ToolStripButton2.PerformClick()
        AnswerAdd("Sync", "/opt/sync -d", True)
        main.AddEntryToolStripMenuItem.PerformClick()
        Assert.Equal("/usr/bin/notes", ThisUser.GetValue("Notes"))
        Assert.Equal("/opt/sync -d", AllUsers.GetValue("Sync"))
        ' New names are appended after the loaded ones, in the order they were added.
        Assert.Equal("Updater,AudioTray,Notes,Sync", Items(main))
        'An empty name gets a message, and the form stays open until it is cancelled.
        Dim message As Form = Nothing
        ' Three steps are queued in the order the dialogs appear: the add form with an empty name,
        ' the message box it raises, and Cancel on the add form, which stays open.
        AnswerAdd("", "/usr/bin/empty", False)
        ' An answer for a plain Form matches only a form from outside the program, so it reaches
        ' the message box.
        Answer(Of Form)(Sub(box)
                            message = box
                            box.Close()
                        End Sub)
        Answer(Of SU.AddStartupForm)(Sub(add) add.Button2.PerformClick())
        main.ToolStripMenuItem3.PerformClick()
        Assert.NotNull(message)
        ' This user still holds only Updater and Notes, and the list still holds four names, so
        ' the empty entry was neither written nor listed.
        Assert.Equal(2, ThisUser.ValueCount)
        Assert.Equal(4, main.exelist.Items.Count)
    End Sub

    Private Sub AnswerRestore(ByVal file As String)
        Answer(Of Form)(Sub(dialog)
                            ' The file dialog is found by its controls: the editable combo box
                            ' takes the path and the Open button confirms it.
                            dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                            dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                        End Sub)
    End Sub

    <Fact>
    Public Sub RestorePutsTheBackupBack()
        Dim main As SU.MainForm = Start()
        ' Both entries are disabled with a backup, so the list is empty before anything is
        ' restored.
        For Each name As String In {"AudioTray", "Updater"}
            main.exelist.SelectedItem = name
            Answer(Of SU.Dialog1)(Sub(d) d.Yes_Button.PerformClick())
            main.ToolStripButton1.PerformClick()
        Next
        Assert.Equal(0, main.exelist.Items.Count)
        AnswerRestore(Path.Combine(Backups, "AudioTray"))
        main.RestoreBackupToolStripMenuItem1.PerformClick()
        AnswerRestore(Path.Combine(Backups, "Updater"))
        main.RestoreBackupToolStripMenuItem.PerformClick()
        ' Each entry goes back to the key named in its backup: AudioTray to all users, Updater to
        ' this user.
        Assert.Equal("/opt/audio/tray", AllUsers.GetValue("AudioTray"))
        Assert.Equal("/usr/bin/updater --quiet", ThisUser.GetValue("Updater"))
        ' Updater comes first although it was restored last, so the list is read again from the
        ' keys rather than appended to.
        Assert.Equal("Updater,AudioTray", Items(main))
        Assert.False(File.Exists(Path.Combine(Backups, "AudioTray")) Or File.Exists(Path.Combine(Backups, "Updater")))
    End Sub

    <Fact>
    Public Sub SearchOnlineOpensTheChosenEngine()
        Dim main As SU.MainForm = Start()
        main.exelist.SelectedItem = "Updater"
        ' Only the expected address is runnable inside Opens, so the click succeeds only if the
        ' engine setting and the selected name form exactly that address.
        Opens("http://www.processlibrary.com/directory?files=Updater", Sub() main.ToolStripButton3.PerformClick())
        My.Settings.searchengine = "programchecker.com"
        Opens("http://www.programchecker.com/search.aspx?ss=Updater", Sub() main.ToolStripMenuItem1.PerformClick())
        ' Outside Opens no address is runnable, so the throw shows that the button still starts a
        ' search.
        Assert.Throws(Of ComponentModel.Win32Exception)(Sub() main.ToolStripButton3.PerformClick())
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndShownAgain()
        Dim main As SU.MainForm = Start()
        Answer(Of SU.settings)(Sub(s)
                                   s.langbox.SelectedItem = "de-DE"
                                   s.monit.Checked = True
                                   s.enginebox.SelectedItem = "programchecker.com"
                                   s.Button1.PerformClick()
                               End Sub)
        main.SettingsToolStripMenuItem.PerformClick()
        ' Button2 closes without saving, so the ticked update box must not be stored.
        Answer(Of SU.settings)(Sub(s)
                                   s.autoup.Checked = True
                                   s.Button2.PerformClick()
                               End Sub)
        main.SettingsToolStripMenuItem.PerformClick()
        ' Reload reads the stored values back, which shows that Save wrote them.
        My.Settings.Reload()
        Assert.Equal({"de-DE", "yes", "no", "programchecker.com"}, {My.Settings.language, My.Settings.monitor, My.Settings.checkupdate, My.Settings.searchengine})
        Dim shown As Object() = Nothing
        Answer(Of SU.settings)(Sub(s)
                                   shown = {s.langbox.SelectedItem, s.monit.Checked, s.autoup.Checked, s.enginebox.SelectedItem}
                                   s.Close()
                               End Sub)
        main.SettingsToolStripMenuItem.PerformClick()
        Assert.Equal(New Object() {"de-DE", True, False, "programchecker.com"}, shown)
        ' Language and monitoring take effect only when the window starts, so a new window has a
        ' German menu and a running monitor timer.
        Dim restarted As SU.MainForm = Start()
        Assert.Equal("&Datei", restarted.FileToolStripMenuItem.Text)
        Assert.True(restarted.mTimer.Enabled)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Dim main As SU.MainForm = Start()
        Dim shown As String = Nothing
        Answer(Of SU.About)(Sub(about)
                                shown = about.Label2.Text
                                about.OK_Button.PerformClick()
                            End Sub)
        main.AboutToolStripMenuItem.PerformClick()
        ' Label4 holds the version, so About must show that same version with "Version " before
        ' it.
        Assert.Equal("Version " & main.Label4.Text, shown)
    End Sub
End Class
