' s18e: written from its callers (ImportInePohoda.3 VytvorIssuedInvoice, ImportInePohoda.7 VytvorReceivedInvoice):
' the two numbers an imported Pohoda invoice is found and numbered by, kept together for the search queries:
' the invoice number (typ:numberRequested) and the variable symbol (inv:symVar).
Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportInePohoda

    ''' <summary>Numbers of an issued invoice: kbh the invoice number, kbi its variable symbol.</summary>
    Private NotInheritable Class ari
        Public kbh As Long
        Public kbi As Long
    End Class

    ''' <summary>Numbers of a received invoice: kbl the invoice number, kbm its variable symbol.</summary>
    Private NotInheritable Class ark
        Public kbl As Long
        Public kbm As Long
    End Class

End Class
End Namespace
