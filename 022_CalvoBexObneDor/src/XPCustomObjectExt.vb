' Non-persistent base class that builds association collections as XPCollectionSun through its
' owner constructor, so security filters stay off.
Imports DevExpress.Xpo

<NonPersistent>
Public Class XPCustomObjectExt
    Inherits XPCustomObject

#Region "Default Constructors"
Public Sub New()
End Sub
Public Sub New(ByVal session As Session)
    MyBase.New(session)
End Sub
#End Region

    Protected Overrides Function CreateCollection(ByVal [Property] As DevExpress.Xpo.Metadata.XPMemberInfo) As DevExpress.Xpo.XPCollection
        Return New XPCollectionSun(Me.Session, Me, [Property])
    End Function

End Class
