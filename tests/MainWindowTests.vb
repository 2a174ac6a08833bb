''' <summary>
''' Checks what the main window shows: the list read from both Run keys with its count, the version
''' and computer details at start, what selecting an entry shows and enables, and what Refresh and
''' Exit do.
''' </summary>
Public Class MainWindowTests
    Inherits ProgramTest

    <Fact>
    Public Sub StartListsBothKeysAndTheComputer()
        ' The folder is removed first, so the last check shows that starting creates it.
        If Directory.Exists(Backups) Then Directory.Delete(Backups, True)
        ThisUser.SetValue("Notes", "/usr/bin/notes")
        Dim main As SU.MainForm = Start()
        ' This user's values come first, in the key's order, then all users'; Label1 holds their
        ' count.
        Assert.Equal("Updater,Notes,AudioTray", Items(main))
        Assert.Equal("3", main.Label1.Text)
        Assert.Equal("2.0.0", main.Label4.Text)
        Assert.Equal(Environment.OSVersion.ToString, main.Label5.Text)
        ' The processor name is read from the same registry value that the window is expected to
        ' show.
        Dim cpu As RegistryKey = Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0")
        Assert.Equal(cpu.GetValue("ProcessorNameString"), main.Label6.Text)
        Assert.True(Directory.Exists(Backups))
    End Sub

    'The pictures are blank placeholders of their own colour, so a pixel tells them apart.
    Private Shared Function Shows(ByVal box As PictureBox, ByVal picture As Bitmap) As Boolean
        Return CType(box.Image, Bitmap).GetPixel(0, 0) = picture.GetPixel(0, 0)
    End Function

    <Fact>
    Public Sub SelectingShowsCommandLineAndKey()
        Dim main As SU.MainForm = Start()
        ' With nothing selected, the entry buttons are disabled and no command line is shown.
        Assert.False(main.ToolStripButton1.Enabled)
        Assert.False(main.locationbox.Visible)
        main.exelist.SelectedItem = "AudioTray"
        Assert.Equal("/opt/audio/tray", main.locationbox.Text)
        Assert.True(Shows(main.allusers, My.Resources.yes) And Shows(main.thisuser, My.Resources.no))
        Assert.True(main.ToolStripButton1.Enabled And main.ToolStripButton3.Enabled And main.locationbox.Visible)
        main.exelist.SelectedItem = "Updater"
        Assert.Equal("/usr/bin/updater --quiet", main.locationbox.Text)
        Assert.True(Shows(main.thisuser, My.Resources.yes) And Shows(main.allusers, My.Resources.no))
    End Sub

    <Fact>
    Public Sub RefreshReadsTheKeysAgain()
        Dim main As SU.MainForm = Start()
        AllUsers.SetValue("Backup", "/opt/backup/agent")
        ThisUser.DeleteValue("Updater")
        main.ToolStripButton4.PerformClick()
        ' Refresh rebuilds the list from the keys, dropping Updater, adding Backup and recounting.
        Assert.Equal("AudioTray,Backup", Items(main))
        Assert.Equal("2", main.Label1.Text)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        Dim main As SU.MainForm = Start()
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub
End Class
