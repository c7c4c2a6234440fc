''' <summary>
''' Plain holder pairing an organization with a currency, with no behaviour of its own.
''' </summary>
Public Class ZapocetOrgMena
    Public Property Organizacia As tOrganizacia
    Public Property Mena As tMena
End Class
