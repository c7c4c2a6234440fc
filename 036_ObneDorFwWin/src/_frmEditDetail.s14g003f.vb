' s14 g003f: set by 003 EditPracovnyPomer2's designer (Me.ShowModified = True); no code of any part reads it: kept.
Partial Public Class _frmEditDetail
    Public Property ShowModified As Boolean
End Class
