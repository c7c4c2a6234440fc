' s15g002o: Projekcia, the select projection of the query (002 FormZapozicky sets "New(Oid)"), the constructor's lstrSelect.
Partial Public Class QueryHelper
    Public Property Projekcia As String
        Get
            Return strSelect
        End Get
        Set(value As String)
            strSelect = value
        End Set
    End Property
End Class
