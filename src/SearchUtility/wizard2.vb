' Language page of the setup wizard. Each of the three language buttons writes a culture name into
' My.Settings.language and shows only its own tick marker, so the last click wins. Next saves that
' choice, applies it to the current thread and opens the last page modally.
Imports System
Imports System.Threading

Namespace SearchUtility
Public Class wizard2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        usok.Visible = True
        nook.Visible = False
        geok.Visible = False
        My.Settings.language = "en-US"

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        usok.Visible = False
        nook.Visible = True
        geok.Visible = False
        My.Settings.language = "nb-NO"
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        usok.Visible = False
        nook.Visible = False
        geok.Visible = True
        My.Settings.language = "de-DE"
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        My.Settings.Save()
        ' This is set before wizard3 is created, so that page and later forms on this thread load
        ' resources for the chosen culture. A culture name that CultureInfo does not recognise
        ' would throw here.
        Threading.Thread.CurrentThread.CurrentUICulture = _
          New System.Globalization.CultureInfo(My.Settings.language)
        Me.Hide()
        wizard3.ShowDialog()

    End Sub

    ''' <summary>
    ''' Cancel drops a language chosen on this page but not stored with Next, and closes the wizard.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        My.Settings.Reload()
        Me.Close()
    End Sub

    Private Sub wizard2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
