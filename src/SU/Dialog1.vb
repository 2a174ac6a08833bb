Namespace SU
''' <summary>
''' Asks whether the selected entry is backed up before it is disabled. Yes and No set the
''' DialogResult that MainForm reads.
''' </summary>
Public Class Dialog1

End Class
End Namespace
