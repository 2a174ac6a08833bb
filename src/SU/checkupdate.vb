Namespace SU
Public Class checkupdate

    ''' <summary>
    ''' Checks the update server each time the form is shown, against the same version.xml and
    ''' with the same exact comparison as MainForm's Load, and says which way it came out.
    ''' </summary>
    Private Sub checkupdate_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        Button1.Visible = False
        Dim filePath As String = Application.StartupPath & "/version.xml"
        Try
            If My.Computer.Network.Ping(New Uri(My.Settings.updateserver), 1000) Then
                My.Computer.Network.DownloadFile(My.Settings.updateserver & "/version.xml", filePath)
                Dim updateXMLdoc As New Xml.XmlDocument
                updateXMLdoc.XmlResolver = Nothing
                updateXMLdoc.Load(filePath)
                Dim newest As String = updateXMLdoc.SelectSingleNode("Version/versionumber").InnerText
                System.IO.File.Delete(filePath)
                If newest = Application.ProductVersion Then
                    Label1.Text = "You have the newest version, " & newest & "."
                Else
                    Label1.Text = "Version " & newest & " is out. Click Download to open the download page."
                    Button1.Visible = True
                End If
                Exit Sub
            End If
        Catch ex As Exception
        End Try
        Label1.Text = "The update server could not be reached."
    End Sub

    'This opens the download page, as Dialog2's OK does
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Process.Start(My.Settings.updateserver & "/index.php?option=com_docman&task=cat_view&gid=29&Itemid=30")
    End Sub
End Class
End Namespace
