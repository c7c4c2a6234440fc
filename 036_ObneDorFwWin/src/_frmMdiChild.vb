''' <summary>
''' A class with no members of its own, adding neither state nor behavior.
''' </summary>
Public Class _frmMdiChild

End Class
