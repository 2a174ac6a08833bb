Namespace SU
Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'This shows the version the program is running
        Label2.Text = "Version " & Application.ProductVersion
    End Sub
End Class
End Namespace
