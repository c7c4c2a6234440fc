''' <summary>
''' Dialog form class with no members of its own in this file.
''' </summary>
Public Class _frmDialog

End Class
