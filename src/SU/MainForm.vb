Imports System.Xml
Imports System.Resources
Imports System.Threading
Imports System.Reflection
Imports System.Threading.Thread
Imports System.Globalization
Imports System.ComponentModel
#Region "Imports"
Imports Microsoft.Win32
#End Region
Namespace SU
Public Class MainForm
#Region "VARS"
    Public Shared listbox As ListBox
#End Region
#Region "RESOURCES"
    Private rm As ResourceManager
#End Region
    ''' <summary>
    ''' The culture is set before InitializeComponent so that ApplyResources loads the stored
    ''' language's resources for every control.
    ''' </summary>
    Sub New()
        'Setting the language to the stored value
        CurrentThread.CurrentUICulture = New CultureInfo(My.Settings.language)
        'This call is required by the designer.
        InitializeComponent()
        'The add entry form adds new names to the list through this
        listbox = exelist
        'This is the default starting language
        CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(My.Settings.language)
        ' Only the exact value "yes" runs the wizard, and it runs modally before the main form
        ' appears.
        If My.Settings.firstrun = "yes" Then
            wizard1.ShowDialog()
        ElseIf My.Settings.firstrun = "no" Then
        End If
    End Sub
#Region "REGISTRIES"

    'This is the registires
    Dim areg As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
    ''' <summary>
    ''' These class-level keys are opened when the form is created. The timer and restore use them,
    ''' while load, selection and delete open their own local copies.
    ''' </summary>
    Dim preg As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
#End Region
#Region "LOADING"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'This creates the backup folder
        If Not System.IO.Directory.Exists(Application.StartupPath & "\Backups") Then
            ' Backups are written here and the restore dialog opens here, so the folder must exist
            ' before either runs.
            System.IO.Directory.CreateDirectory(Application.StartupPath & "\Backups")
        End If
        'Here i added the values of the of the computer to the label
        Label4.Text = Application.ProductVersion 'This gets the version the program is running
        Label5.Text = Environment.OSVersion.ToString 'This gets the operating system of the computer
        Dim system_regkey As Microsoft.Win32.RegistryKey
        ' Only the first processor's entry is read.
        system_regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0", True) 'This grabs the proccesor name
        Label6.Text = system_regkey.GetValue("ProcessorNameString") 'This grabs the value of the registry address
        system_regkey.Close()
        'Here i am adding all the values from both registries to the list
        Dim preg As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        Dim areg As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        ' Per-user names come first, then all-users names. A name present in both keys is listed
        ' twice and counted twice in Label1.
        exelist.Items.AddRange(preg.GetValueNames)
        exelist.Items.AddRange(areg.GetValueNames)
        ' This applies the stored language to the thread again, for anything looked up after load.
        CurrentThread.CurrentUICulture = New CultureInfo(My.Settings.language)
        Label1.Text = exelist.Items.Count
        'If the monitor setting is yes then the timer is enabled
        If My.Settings.monitor = "yes" Then
            ' Monitoring starts only here, so changing the setting takes effect on the next start.
            mTimer.Enabled = True
        End If
        If My.Settings.checkupdate = "yes" Then
            Dim filePath As String = Application.StartupPath & "/version.xml"
            Dim updateXMLdoc As XmlDocument
            Dim FilePathOnSydney As String = My.Settings.updateserver & "/version.xml"
            ' If the ping fails or the server does not answer, the whole update check is skipped silently.
            Dim reached As Boolean
            Try
                reached = My.Computer.Network.Ping(New Uri(My.Settings.updateserver), 1000)
                If reached Then My.Computer.Network.DownloadFile(FilePathOnSydney, filePath)
            Catch ex As Exception
                reached = False
            End Try
            If reached Then
                updateXMLdoc = New XmlDocument
                ' With no resolver, loading does not fetch external resources such as a DTD.
                updateXMLdoc.XmlResolver = Nothing
                updateXMLdoc.Load(filePath)
                ' This is an exact string comparison with ProductVersion. Any difference, older or
                ' newer, counts as an update.
                If updateXMLdoc.SelectSingleNode("Version/versionumber").InnerText = Application.ProductVersion Then
                Else
                    Label9.Text = updateXMLdoc.SelectSingleNode("Version/versionumber").InnerText
                    Dialog2.ShowDialog()
                    If Dialog2.DialogResult = Windows.Forms.DialogResult.OK Then
                        Process.Start(My.Settings.updateserver & "/index.php?option=com_docman&task=cat_view&gid=29&Itemid=30")
                    End If
                End If
                ' The downloaded version file is only kept while it is compared.
                System.IO.File.Delete(filePath)
            End If
        End If
    End Sub
#End Region
#Region "MENU"
#Region "FILE"
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        'Closing the program
        Me.Close()
    End Sub
#End Region
#Region "TOOLS"
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        'Loads the settings form
        Dim mysettings As New settings
        mysettings.ShowDialog()
    End Sub
#End Region
    'This shows the details of the selected entry
    Private Sub exelist_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exelist.SelectedIndexChanged
        Dim preg As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        Dim areg As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        ' The delete and search buttons are enabled only while an entry is selected. Deleting,
        ' refreshing or restoring empties the selection and disables them again.
        ToolStripButton1.Enabled = exelist.SelectedIndex <> -1
        ToolStripButton3.Enabled = exelist.SelectedIndex <> -1
        ' The all-users key is checked first. A missing value gives Nothing, which the text box
        ' stores as an empty string, so the test below is true and the per-user key is used. When
        ' a name exists in both keys, the all-users location is shown.
        locationbox.Text = areg.GetValue(exelist.SelectedItem)
        allusers.Image = My.Resources.yes 'This will show the allusers picture as a checkmark
        thisuser.Image = My.Resources.no 'This will show the this user picture as unchecked
        If locationbox.Text = Nothing Then
            locationbox.Text = preg.GetValue(exelist.SelectedItem)
            allusers.Image = My.Resources.no  'This will show the allusers picture as unchecked
            thisuser.Image = My.Resources.yes 'This will show the this user picture as a checkmark
        End If
        selfileinfo.Visible = True 'This will show titles telling the user what ti is showing
        locat.Visible = True 'This will show titles telling the user what ti is showing
        locationbox.Visible = True
        Label7.Visible = True
        Label8.Visible = True
    End Sub
    '==================CONTEXTS START=======================
    'This disables the selected entry, optionally backing it up first
    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim preg As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        Dim areg As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        Dialog1.ShowDialog() 'this pops up the message box
        ' Any answer other than Yes skips the backup, but the deletes below still run.
        If Dialog1.DialogResult = Windows.Forms.DialogResult.Yes Then 'this code will create a backup of the file is disabled by the user
            ' The backup file is named exactly after the entry, with no extension. Restore uses
            ' the file name as the value name, so renaming a backup renames the restored entry. A
            ' later backup of the same name replaces the earlier one.
            Dim writer As New XmlTextWriter(Application.StartupPath & "/Backups/" & exelist.SelectedItem.ToString, Nothing)
            writer.WriteStartDocument()
            writer.WriteComment("Backup Details for Disabled procesess") 'this is the top lines
            writer.WriteStartElement("Processdetails") 'this is all the info of the module in General
            writer.WriteStartElement("name")
            writer.WriteString(exelist.SelectedItem)
            writer.WriteEndElement()
            writer.WriteStartElement("location") 'this is the location of the module
            ' Unlike the details view, the per-user key is checked first here. A name present in
            ' both keys backs up the per-user location.
            If preg.GetValue(exelist.SelectedItem) Is Nothing Then
                writer.WriteString(areg.GetValue(exelist.SelectedItem))
            Else : writer.WriteString(preg.GetValue(exelist.SelectedItem))
            End If 'this is the ending of the module
            writer.WriteEndElement()
            writer.WriteStartElement("LocalorGlobal") 'this is the registry key of the module
            If preg.GetValue(exelist.SelectedItem) Is Nothing Then
                ' This stores the key's full path text. Restore compares it with areg.ToString to
                ' choose the hive, so this text must stay the key's ToString.
                writer.WriteString(areg.ToString)
            Else : writer.WriteString(preg.ToString)
            End If 'this is the ending of the module
            writer.WriteEndElement() 'this closes the tag
            writer.WriteEndDocument() 'this end the document
            writer.Close() 'this closes the file
        End If
        ' The per-user value is tried first. When the value is missing the exception is swallowed,
        ' so the all-users attempt still runs.
        Try 'This tries to delete the registry value
            preg.DeleteValue(exelist.SelectedItem)
            exelist.Items.Remove(exelist.SelectedItem)
        Catch ex As Exception
        End Try
        Try 'This tries to delete the registry value
            areg.DeleteValue(exelist.SelectedItem)
            exelist.Items.Remove(exelist.SelectedItem)
        Catch ex As Exception
        End Try
    End Sub
    '==================EDITS=========================
    'This opens the add entry form
    Private Sub ToolStripButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim add As New AddStartupForm
        add.ShowDialog(Me)
    End Sub
    'This searches online for the item you want to find out what it is.
    Private Sub ToolStripButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Only these two exact setting values open a search. Any other value does nothing.
        If My.Settings.searchengine = "processlibrary.com" Then
            Process.Start("http://www.processlibrary.com/directory?files=" + exelist.SelectedItem)
        ElseIf My.Settings.searchengine = "programchecker.com" Then
            Process.Start("http://www.programchecker.com/search.aspx?ss=" + exelist.SelectedItem)
        End If
    End Sub
    '==================CONTEXTS END=======================
#Region "HELP"
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        'Openes the about program
        About.ShowDialog()
    End Sub
#End Region
#End Region
    '==================CONTEXTMENU=======================
#Region "CONTEXT MENU"
    'This searches online for the selected item
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If My.Settings.searchengine = "processlibrary.com" Then
            Process.Start("http://www.processlibrary.com/directory?files=" + exelist.SelectedItem)
        ElseIf My.Settings.searchengine = "programchecker.com" Then
            Process.Start("http://www.programchecker.com/search.aspx?ss=" + exelist.SelectedItem)
        End If
    End Sub
    'Context menu button that removes the selected entry.
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim preg As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        Dim areg As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        Try 'This tries to delete the registry value
            preg.DeleteValue(exelist.SelectedItem)
            exelist.Items.Remove(exelist.SelectedItem)
        Catch ex As Exception
        End Try
        Try 'This tries to delete the registry value
            areg.DeleteValue(exelist.SelectedItem)
            exelist.Items.Remove(exelist.SelectedItem)
        Catch ex As Exception
        End Try
    End Sub
    'Opens the add entry form
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim add As New AddStartupForm
        add.ShowDialog(Me)
    End Sub
#End Region
    '==================TIMERS=======================
#Region "TIMERS"
    'Checks if somethign has been added removed or left the same
    Private Sub mTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mTimer.Tick
        'compares nothing was added or removed then nothing will happen, if numbers differe then it will update the screen
        If exelist.Items.Count = preg.ValueCount + areg.ValueCount Then
        ElseIf exelist.Items.Count > preg.ValueCount + areg.ValueCount Then
            ' Popup text is only set for en-US and nb-NO. Any other language shows whatever text
            ' was set last, which starts as Nothing.
            If My.Settings.language = "en-US" Then
                PopupNotifier2.TitleText = "A process has been removed"
                PopupNotifier2.ContentText = "StartU has detected a process that was set to automatically start with your computer has been removed"
            ElseIf My.Settings.language = "nb-NO" Then
                PopupNotifier2.TitleText = "En prosess har blitt fjernet"
                PopupNotifier2.ContentText = "StartU oppdaget en prosess som var satt til å starte automatisk med din datamaskin har blitt fjernet"
            End If
            PopupNotifier2.Popup()
            exelist.Items.Clear() 'This clears the whole table
            ' The class-level keys are closed and reopened, so later ticks compare against these handles.
            preg.Close()
            areg.Close()
            preg = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            areg = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            exelist.Items.AddRange(preg.GetValueNames) 'adds a process
            exelist.Items.AddRange(areg.GetValueNames)
            Label1.Text = exelist.Items.Count 'Counts the process list
        ElseIf exelist.Items.Count < preg.ValueCount + areg.ValueCount Then
            If My.Settings.language = "en-US" Then
                PopupNotifier2.TitleText = "A process has been addded"
                PopupNotifier2.ContentText = "Start Up Tuner 2 has detected that a process has been set to automatically start with your computer"
            ElseIf My.Settings.language = "nb-NO" Then
                PopupNotifier2.TitleText = "En prosess har blitt lagt til"
                PopupNotifier2.ContentText = "StartU har oppdaget at en prosess som er satt til å starte automatisk med din datamaskin har blitt lagt til"
            End If
            PopupNotifier2.Popup()
            exelist.Items.Clear() 'This clears the whole table
            preg.Close()
            areg.Close()
            preg = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            areg = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            exelist.Items.AddRange(preg.GetValueNames) 'adds a process
            exelist.Items.AddRange(areg.GetValueNames)
            Label1.Text = exelist.Items.Count 'Counts the process list
        End If
    End Sub
    'Refreshes the page manually
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        exelist.Items.Clear() 'This clears the whole table
        preg.Close()
        areg.Close()
        preg = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        areg = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        exelist.Items.AddRange(preg.GetValueNames) 'adds a process
        exelist.Items.AddRange(areg.GetValueNames)
        Label1.Text = exelist.Items.Count 'Counts the process list
    End Sub
#End Region
    'This button opens the startup menu 
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Startup))
    End Sub
    Private Sub RestoreBackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreBackupToolStripMenuItem.Click
        OpenFileDialog2.InitialDirectory = Application.StartupPath & "\Backups"
        Dim processxml As New XmlDocument
        processxml.XmlResolver = Nothing
        If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The file name becomes the registry value name. For example, a backup file named Foo
            ' restores a value called Foo.
            Dim name As String = IO.Path.GetFileName(OpenFileDialog2.FileName)
            processxml.Load(OpenFileDialog2.FileName)
            ' A backup whose LocalorGlobal text differs in any way from the all-users key path is
            ' restored to the per-user key.
            If processxml.SelectSingleNode("Processdetails/LocalorGlobal").InnerText = areg.ToString Then
                areg.SetValue(name, processxml.SelectSingleNode("Processdetails/location").InnerText)
            Else
                preg.SetValue(name, processxml.SelectSingleNode("Processdetails/location").InnerText)
            End If
            ' The backup is deleted once restored, so each backup can be restored only once.
            System.IO.File.Delete(OpenFileDialog2.FileName)
        End If
        ' The list is rebuilt even when the dialog is cancelled.
        exelist.Items.Clear() 'This clears the whole table
        preg.Close()
        areg.Close()
        preg = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        areg = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        exelist.Items.AddRange(preg.GetValueNames) 'adds a process
        exelist.Items.AddRange(areg.GetValueNames)
        Label1.Text = exelist.Items.Count 'Counts the process list
    End Sub
    'This is the add menu
    Private Sub AddEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEntryToolStripMenuItem.Click
        Dim add As New AddStartupForm
        add.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' This is the same restore as the context menu item, reached from the File menu.
    ''' </summary>
    Private Sub RestoreBackupToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreBackupToolStripMenuItem1.Click
        OpenFileDialog2.InitialDirectory = Application.StartupPath & "\Backups"
        Dim processxml As New XmlDocument
        processxml.XmlResolver = Nothing
        If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim name As String = IO.Path.GetFileName(OpenFileDialog2.FileName)
            processxml.Load(OpenFileDialog2.FileName)
            If processxml.SelectSingleNode("Processdetails/LocalorGlobal").InnerText = areg.ToString Then
                areg.SetValue(name, processxml.SelectSingleNode("Processdetails/location").InnerText)
            Else
                preg.SetValue(name, processxml.SelectSingleNode("Processdetails/location").InnerText)
            End If
            System.IO.File.Delete(OpenFileDialog2.FileName)
        End If
        exelist.Items.Clear() 'This clears the whole table
        preg.Close()
        areg.Close()
        preg = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        areg = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        exelist.Items.AddRange(preg.GetValueNames) 'adds a process
        exelist.Items.AddRange(areg.GetValueNames)
        Label1.Text = exelist.Items.Count 'Counts the process list
    End Sub
    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub PopupNotifier2_Click() Handles PopupNotifier2.Click

    End Sub
    Private Sub RunSetupWizardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunSetupWizardToolStripMenuItem.Click
        wizard1.ShowDialog()
    End Sub
    'This checks for updates
#Region "UPDATE"
    'This is the update option for the start up tuner
    Private Sub CheckForUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdateToolStripMenuItem.Click
        'Opens the update check
        checkupdate.ShowDialog()
    End Sub
#End Region
End Class
End Namespace
