''' <summary>
''' A customer's branch as an order, a quote or an invoice names it (CustomerHelper.DajPrevadzkuInfo): the branch's
''' identity and contacts, without its people and address (those are in CompanyBranch, which is written back).
''' </summary>
Public NotInheritable Class CompanyBranchInfo
    Public Property BranchId As Guid
    Public Property Code As String
    Public Property Name As String
    Public Property Phone As String
    Public Property Mobile As String
    Public Property Email As String
End Class
