''' <summary>
''' Runs the three-page first-start wizard that Start shows while firstrun is yes, answering each
''' page in turn. Next on a page stores its choices. Cancel stores nothing from its own page and
''' leaves firstrun yes. Finish stores the last page, sets firstrun to no and then tries to restart
''' the program. CloseAll between rounds resets the default wizard instances, so each start builds
''' fresh pages.
''' </summary>
Public Class WizardTests
    Inherits ProgramTest

    Public Sub New()
        My.Settings.firstrun = "yes"
        My.Settings.Save()
    End Sub

    <Fact>
    Public Sub FirstStartRunsTheWizardAndStoresItsChoices()
        Dim marks As String = Nothing
        Answer(Of SearchUtility.wizard1)(Sub(w) w.Button2.PerformClick())
        Answer(Of SearchUtility.wizard2)(Sub(w)
                                             ' Only the last language clicked counts: Button3 then
                                             ' Button2 leaves the Norwegian mark as the only one
                                             ' visible.
                                             w.Button3.PerformClick()
                                             w.Button2.PerformClick()
                                             marks = String.Join(",", w.usok.Visible, w.nook.Visible, w.geok.Visible)
                                             w.Button4.PerformClick()
                                         End Sub)
        Answer(Of SearchUtility.wizard3)(Sub(w)
                                             w.monit.Checked = True
                                             w.autoup.Checked = True
                                             ' Finish stores the choices and then calls
                                             ' Application.Restart, which throws here; the pump
                                             ' records the exception and closes the page.
                                             w.Button1.PerformClick()
                                         End Sub)
        ' Start returns only after every wizard page has been answered, and the main window still
        ' shows.
        Assert.True(Start().Visible)
        Assert.Equal("False,True,False", marks)
        'Application.Restart refuses to restart the test run, which has no program of its own.
        Assert.Contains("Application.Restart", Thrown.Single().StackTrace)
        My.Settings.Reload()
        Assert.Equal({"nb-NO", "yes", "yes", "no"}, {My.Settings.language, My.Settings.monitor, My.Settings.checkupdate, My.Settings.firstrun})
    End Sub

    <Fact>
    Public Sub ChosenLanguageShowsInMainWindowAndWizard()
        ' Each row holds a language button on the second page, the Finish text expected in that
        ' language and the main window's File menu text.
        For Each language As String() In {({"Button2", "Fullfør", "&Fil"}), ({"Button3", "Fertig stellen", "&Datei"})}
            Dim finish As String = Nothing
            Answer(Of SearchUtility.wizard1)(Sub(w) w.Button2.PerformClick())
            Answer(Of SearchUtility.wizard2)(Sub(w)
                                                 CType(w.Controls(language(0)), Button).PerformClick()
                                                 w.Button4.PerformClick()
                                             End Sub)
            Answer(Of SearchUtility.wizard3)(Sub(w)
                                                 finish = w.Button1.Text
                                                 ' Cancel on the last page leaves firstrun yes but
                                                 ' keeps the language that Next stored.
                                                 w.Button2.PerformClick()
                                             End Sub)
            Start()
            ' Cleared in memory so that the second start goes straight to the main window.
            My.Settings.firstrun = "no"
            Assert.Equal(language(1), finish)
            Assert.Equal(language(2), Start().FileToolStripMenuItem.Text)
            ' The pages are default instances, so they are reset here, and the next round builds
            ' them in the new language.
            CloseAll()
            My.Settings.firstrun = "yes"
        Next
    End Sub

    <Fact>
    Public Sub CancelKeepsWhatEarlierPagesStored()
        ' Cancel on the first page still lets the main window open.
        Answer(Of SearchUtility.wizard1)(Sub(w) w.Button1.PerformClick())
        Assert.True(Start().Visible)
        CloseAll()
        Answer(Of SearchUtility.wizard1)(Sub(w) w.Button2.PerformClick())
        Answer(Of SearchUtility.wizard2)(Sub(w)
                                             w.Button2.PerformClick()
                                             w.Button5.PerformClick()
                                         End Sub)
        Assert.True(Start().Visible)
        ' A language chosen on the second page and then cancelled there is not stored.
        Assert.Equal("en-US", My.Settings.language)
        CloseAll()
        Answer(Of SearchUtility.wizard1)(Sub(w) w.Button2.PerformClick())
        Answer(Of SearchUtility.wizard2)(Sub(w)
                                             w.Button3.PerformClick()
                                             w.Button4.PerformClick()
                                         End Sub)
        Answer(Of SearchUtility.wizard3)(Sub(w)
                                             w.monit.Checked = True
                                             ' Cancel here drops the ticked monitor box and leaves
                                             ' firstrun yes, while the language stored by Next
                                             ' stays.
                                             w.Button2.PerformClick()
                                         End Sub)
        Assert.True(Start().Visible)
        My.Settings.Reload()
        Assert.Equal({"de-DE", "no", "yes"}, {My.Settings.language, My.Settings.monitor, My.Settings.firstrun})
    End Sub

    <Fact>
    Public Sub HelpRunsTheWizardAgain()
        My.Settings.firstrun = "no"
        Dim main As SU.MainForm = Start()
        Dim ran As Boolean = False
        Answer(Of SearchUtility.wizard1)(Sub(w)
                                             ran = True
                                             w.Button1.PerformClick()
                                         End Sub)
        ' The Help menu item shows the wizard even when firstrun is no.
        main.RunSetupWizardToolStripMenuItem.PerformClick()
        Assert.True(ran)
    End Sub
End Class
