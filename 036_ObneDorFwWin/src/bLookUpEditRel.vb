' Declares a lookup editor that adds nothing of its own to bLookUpEditXno and inherits all its
' behavior.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Public Class bLookUpEditRel
    Inherits bLookUpEditXno
End Class
