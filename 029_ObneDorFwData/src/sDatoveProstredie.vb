''' <summary>
''' Value-type bundle of one data environment's settings: provider, paths, name, database, login,
''' server, data version and a ready connection string, plus a JeRemote flag and a nested Remote
''' part with a central Oid, user name and password. Remote is a public field rather than a
''' property, so its members can be set in place on a variable of this structure.
''' </summary>
Public Structure sDatoveProstredie
    Public Property Oid As Guid
    Public Property VFPPath As String
    Public Property XpoProvider As eXPOProviders
    Public Property Nazov As String
    Public Property DalsieNastavenie As String

    Public Property Databaza As String
    Public Property DbHeslo As String
    Public Property DbUzivatel As String
    Public Property Server As String
    Public Property FullName As String
    Public Property VerziaDat As Integer

    Public Property ConnectionStringPreDatoveProstredie As String

    Public Property JeRemote As Boolean
    Public Remote As sDatoveProstredieRemote

    Public Structure sDatoveProstredieRemote
        Public Property CentralaOid As Guid
        Public Property Uzivatel As String
        Public Property Heslo As String
    End Structure

End Structure
