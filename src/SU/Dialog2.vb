Namespace SU
''' <summary>
''' Tells that a new version is out. OK gives DialogResult OK, and MainForm opens the download page.
''' </summary>
Public Class Dialog2

End Class
End Namespace
