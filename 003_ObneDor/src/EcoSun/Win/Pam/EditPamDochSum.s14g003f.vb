' s14 g003f: the edit form GridPamDochadzka gives its attendance-sum panel (InitAsParent(xpc, GetType(EditPamDochSum), ...));
' in no part. A plain edit form: the panel opens it on a tPamDochSum record; no other member is called.
Namespace EcoSun.Win.Pam
    Public Class EditPamDochSum
        Inherits ObneDor.Fw.Win._frmEditDetail
    End Class
End Namespace
