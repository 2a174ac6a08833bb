''' <summary>
''' Each test starts with only its own entries in both Run keys (Updater for this user, AudioTray for
''' all users), the default settings with the wizard already run, and closes every form it opened.
''' The test run gives the program its own Mono registry and home folder (test.sh).
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    'Opened at each use: under Mono, the program's closing of a key ends every other handle to it.
    Protected ReadOnly Property ThisUser As RegistryKey
        Get
            Return Registry.CurrentUser.OpenSubKey(RunKey, True)
        End Get
    End Property
    Protected ReadOnly Property AllUsers As RegistryKey
        Get
            Return Registry.LocalMachine.OpenSubKey(RunKey, True)
        End Get
    End Property
    Protected ReadOnly Backups As String = Path.Combine(Application.StartupPath, "Backups")
    'What the answers to dialogs threw, such as Application.Restart outside a program of its own;
    'the dialog is then closed.
    Protected ReadOnly Thrown As New List(Of Exception)
    Private ReadOnly steps As New Queue(Of KeyValuePair(Of Type, Action(Of Form)))
    Private WithEvents pump As New Timer With {.Interval = 50}
    Private seen As Form
    Private idle As Integer
    Private unanswered As String

    Protected Sub New()
        For Each key As RegistryKey In {ThisUser, AllUsers}
            For Each name As String In key.GetValueNames()
                key.DeleteValue(name)
            Next
        Next
        ThisUser.SetValue("Updater", "/usr/bin/updater --quiet")
        AllUsers.SetValue("AudioTray", "/opt/audio/tray")
        My.Settings.language = "en-US"
        My.Settings.firstrun = "no"
        My.Settings.monitor = "no"
        My.Settings.checkupdate = "no"
        My.Settings.searchengine = "processlibrary.com"
        My.Settings.updateserver = "http://127.0.0.1:9"
        My.Settings.Save()
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("en-US")
    End Sub

    'Creates and shows the main window as the program does, and lets its Load run.
    Protected Function Start() As SU.MainForm
        Dim main As New SU.MainForm
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    'Queues an answer to a dialog that a later step opens: act runs on the newest visible T.
    Protected Sub Answer(Of T As Form)(act As Action(Of T))
        steps.Enqueue(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) act(CType(f, T))))
        pump.Start()
    End Sub

    Private Sub pump_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles pump.Tick
        If steps.Count = 0 Then
            'A dialog that no step answers is closed after five seconds, and the test fails.
            Dim waiting As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible And Not TypeOf f Is SU.MainForm)
            idle = If(waiting Is Nothing, 0, idle + 1)
            If idle > 100 Then
                unanswered = waiting.Name
                waiting.Close()
            End If
            Exit Sub
        End If
        For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
            Dim open As Form = Application.OpenForms(i)
            'An answer to any Form is meant for Mono's own dialogs: message and file boxes.
            Dim own As Boolean = open.GetType().Assembly Is GetType(SU.MainForm).Assembly
            If open.Visible AndAlso steps.Peek().Key.IsInstanceOfType(open) AndAlso Not (own And steps.Peek().Key Is GetType(Form)) Then
                'A form is answered on the tick after it is first seen, once it has finished showing.
                If open IsNot seen Then
                    seen = open
                    Exit Sub
                End If
                Dim act As Action(Of Form) = steps.Dequeue().Value
                seen = Nothing
                'Mono holds back a timer's ticks while its handler runs, so the answer runs outside
                'it, and the dialogs it opens get their answers too.
                open.BeginInvoke(New MethodInvoker(Sub()
                                                       Try
                                                           act(open)
                                                       Catch ex As Exception
                                                           Thrown.Add(ex)
                                                           open.Close()
                                                       End Try
                                                   End Sub))
                Exit Sub
            End If
        Next
    End Sub

    'Lets the program's timers run for a while.
    Protected Shared Sub Wait(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Protected Shared Function Items(ByVal main As SU.MainForm) As String
        Return String.Join(",", main.exelist.Items.Cast(Of String)())
    End Function

    ''' <summary>
    ''' Mono hands Process.Start an address only when a file of that name exists below the working
    ''' folder, and then runs it. With a copy of true at the expected address, act goes through; with
    ''' any other address Process.Start throws.
    ''' </summary>
    Protected Shared Sub Opens(ByVal address As String, ByVal act As Action)
        Dim file As String = Path.Combine(Environment.CurrentDirectory, address)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.Copy("/bin/true", file)
        Try
            act()
        Finally
            Directory.Delete(Path.Combine(Environment.CurrentDirectory, "http:"), True)
        End Try
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        pump.Stop()
        CloseAll()
        Assert.True(unanswered Is Nothing, "No answer for " & unanswered)
    End Sub

    'Closes every form, the program's default instances too, as a new start of the program would find them.
    Protected Shared Sub CloseAll()
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
        My.Forms.wizard1 = Nothing
        My.Forms.wizard2 = Nothing
        My.Forms.wizard3 = Nothing
    End Sub
End Class
