' Location result for the map that adds a free text and an organisation Guid to
' LocationInformation, and passes every constructor argument unchanged to the base.
Imports DevExpress.XtraMap

Public Class LocationInformationSun
    Inherits LocationInformation

    Property Text As String
    Property OrganizaciaOid As Guid

    Public Sub New(ByVal location As GeoPoint, ByVal entityType As String, ByVal displayName As String, ByVal address As AddressBase)
        MyBase.New(location, entityType, displayName, address)
    End Sub

End Class
