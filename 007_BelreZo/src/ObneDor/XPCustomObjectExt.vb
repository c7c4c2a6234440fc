' Non-persistent XPO base class whose object collections are created as XPCollectionSun bound to
' the owner and member; through that constructor they skip the security filter.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering

Namespace BelreZo.ObneDor
<NonPersistent> _
Public Class XPCustomObjectExt
    Inherits XPCustomObject

#Region "Ctors"
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
#End Region


    Protected Overrides Function CreateCollection(ByVal [property] As XPMemberInfo) As XPCollection
        Return New XPCollectionSun(Session, Me, [property])
    End Function
End Class
End Namespace
