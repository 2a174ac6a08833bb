''' <summary>
''' Tests the update check at start and from the menu against a local HttpListener that serves
''' version.xml. Serve must run before the program asks. Reply accepts the next request each time,
''' so every later request in a test gets the current version field.
''' </summary>
Public Class UpdateTests
    Inherits ProgramTest

    Private ReadOnly server As New Net.HttpListener
    Private version As String

    'Points the update server setting at a free port on 127.0.0.1, where Serve answers.
    Public Sub New()
        ' Port 0 lets the system pick a free port; the probe is stopped at once so that the
        ' listener can take it.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        My.Settings.updateserver = "http://127.0.0.1:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        ' With this on, the main window's Load checks for an update.
        My.Settings.checkupdate = "yes"
    End Sub

    'Serves version.xml with the given version, as the update server does.
    Private Sub Serve(ByVal newest As String)
        version = newest
        ' HttpListener prefixes must end with a slash.
        server.Prefixes.Add(My.Settings.updateserver & "/")
        server.Start()
        server.BeginGetContext(AddressOf Reply, Nothing)
    End Sub

    Private Sub Reply(ByVal request As IAsyncResult)
        Dim context As Net.HttpListenerContext = server.EndGetContext(request)
        ' The next request is accepted before this one is answered, so a second start or check in
        ' the same test is served too.
        server.BeginGetContext(AddressOf Reply, Nothing)
        ' The body has the same Version/versionumber path that the program reads.
        Dim body As Byte() = Text.Encoding.UTF8.GetBytes("<Version><versionumber>" & version & "</versionumber></Version>")
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub

    <Fact>
    Public Sub NewerVersionAsksAndOpensTheDownloadPage()
        Serve("2.1.0")
        Answer(Of SU.Dialog2)(Sub(d) d.OK_Button.PerformClick())
        Dim main As SU.MainForm = Nothing
        ' Load shows Dialog2, and OK opens the download page, so the start runs inside Opens,
        ' where that address is runnable.
        Opens(My.Settings.updateserver & "/index.php?option=com_docman&task=cat_view&gid=29&Itemid=30", Sub() main = Start())
        Assert.Equal("2.1.0", main.Label9.Text)
        Answer(Of SU.Dialog2)(Sub(d) d.Cancel_Button.PerformClick())
        ' Cancel skips the download page, and the window still loads its list.
        Assert.Equal("Updater,AudioTray", Items(Start()))
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, "version.xml")))
    End Sub

    <Fact>
    Public Sub SameVersionAsksNothing()
        Serve("2.0.0")
        Dim asked As Boolean = False
        Answer(Of SU.Dialog2)(Sub(d)
                                  asked = True
                                  d.Close()
                              End Sub)
        Dim main As SU.MainForm = Start()
        ' The wait gives a queued answer time to run, in case Dialog2 is shown.
        Wait(300)
        Assert.False(asked)
        Assert.Equal("", main.Label9.Text)
    End Sub

    <Fact>
    Public Sub NoServerSkipsTheCheck()
        ' Nothing listens on the chosen port, so the check fails quietly and the window still
        ' loads.
        Dim main As SU.MainForm = Start()
        Assert.Equal("2", main.Label1.Text)
        Assert.Equal("", main.Label9.Text)
    End Sub

    Private Function Check(ByVal main As SU.MainForm) As String
        Dim said As String = Nothing
        ' The label is already set when this runs, since the check happens as the form becomes
        ' visible; Download is clicked only when a newer version was found.
        Answer(Of SU.checkupdate)(Sub(c)
                                      said = c.Label1.Text
                                      If c.Button1.Visible Then c.Button1.PerformClick()
                                      c.Button2.PerformClick()
                                  End Sub)
        main.CheckForUpdateToolStripMenuItem.PerformClick()
        Return said
    End Function

    <Fact>
    Public Sub CheckForUpdateSaysHowItCameOut()
        ' Off, so that only the menu item checks and Load asks nothing.
        My.Settings.checkupdate = "no"
        Dim main As SU.MainForm = Start()
        Assert.Equal("The update server could not be reached.", Check(main))
        Serve("2.0.0")
        Assert.Equal("You have the newest version, 2.0.0.", Check(main))
        ' The listener keeps running and answers the next request with the new value.
        version = "2.1.0"
        Opens(My.Settings.updateserver & "/index.php?option=com_docman&task=cat_view&gid=29&Itemid=30",
              Sub() Assert.Equal("Version 2.1.0 is out. Click Download to open the download page.", Check(main)))
        ' Download did not throw, so it opened the expected page.
        Assert.Empty(Thrown)
    End Sub

    Public Overrides Sub Dispose()
        server.Close()
        MyBase.Dispose()
    End Sub
End Class
