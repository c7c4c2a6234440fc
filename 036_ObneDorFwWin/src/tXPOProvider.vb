''' <summary>
''' One choice of the database-server list of the data environment forms (SpravaDatovehoProstredia.PripravXpoProvidre):
''' the provider and its shown name. Kept in memory only.
''' </summary>
<DevExpress.Xpo.NonPersistent>
Public Class tXPOProvider
    Inherits DevExpress.Xpo.XPObject

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Property XpoProvider As eXPOProviders
    Public Property Nazov As String
End Class
