Namespace SU
Public Class AddStartupForm

    'This writes the new entry to the chosen Run key and adds its name to the main list
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If namebox.Text = "" Or commandbox.Text = "" Then
            MsgBox("Please enter both a name and a command line.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim run As Microsoft.Win32.RegistryKey
        If allusers.Checked = True Then
            run = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        Else
            run = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        End If
        run.SetValue(namebox.Text, commandbox.Text)
        MainForm.listbox.Items.Add(namebox.Text)
        Me.Close()
    End Sub
End Class
End Namespace
