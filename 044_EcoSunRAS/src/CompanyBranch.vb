''' <summary>
''' Sealed branch record with no logic: identifiers, contact strings, one Person, a CustomerAddress,
''' and a Persons list that stays Nothing until assigned.
''' </summary>
Public NotInheritable Class CompanyBranch
    Public Property BranchId As Guid
    Public Property Code As String
    Public Property Name As String
    Public Property Phone As String
    Public Property Mobile As String
    Public Property Email As String
    Public Property Person As Person
    Public Property AssociatedUser As String
    Public Property Address As CustomerAddress
    Public Property Persons As List(Of Person)

End Class
