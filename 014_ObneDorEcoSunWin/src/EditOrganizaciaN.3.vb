' Exposes the inherited edit-form's EditObject typed as an organization record, so callers need no
' cast of their own.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Utils

Partial Public Class EditOrganizaciaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public ReadOnly Property EditObjectOrganizacia As Data.tOrganizacia
        Get
            ' Any conversion to tOrganizacia happens implicitly at this return.
            Return EditObject
        End Get
    End Property

End Class
