' Written from its callers (002 FormFenrevelAnalytika, the selection of detail rows): the key of one line item in the
' form rok|dokladOid|polozkaOid|zdroj, built from the same fields the detail table writes to _Rok, _DokladOid,
' _PolozkaOid and _Zdroj (FenrevelAnalytikaVypocty.Detail), so a detail row finds its item.
Partial Public Class FenrevelAnalytikaPolozka
    Public ReadOnly Property Kluc As String
        Get
            Return Doklad.Rok & "|" & Doklad.Oid.ToString() & "|" & Oid.ToString() & "|" & Doklad.Zdroj.ToString()
        End Get
    End Property
End Class
