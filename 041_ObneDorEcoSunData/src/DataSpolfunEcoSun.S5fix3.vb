' Written from its callers (tDruhUctDokladu.DajDalsieCislo, 002 ZapocetGenerovanieUhrad): the highest document
' number already issued for an accounting document kind, taken from the accounting journal's documents
' (tDennikDoklad) of that kind. With a mask only numbers inside the mask's range for the date (or for the
' given period of the date's year) count; 0 when none is issued yet.
Imports DevExpress.Data.Filtering

Partial Public Class DataSpolfunEcoSun

    Public Shared Function DajMaxCislo(druh As tDruhUctDokladu, datum As Date, Optional obdobie As Integer = -1) As Long
        If druh Is Nothing Then Return 0
        Dim kriterium As CriteriaOperator = CriteriaOperator.Parse("DruhDokladu = ?", druh)
        If Not ExtensionsString.IsEmpty(druh.Maska) Then
            Dim od As Long
            Dim po As Long
            If obdobie = -1 Then
                od = druh.MinCisloPodlaMasky(datum)
                po = druh.MaxCisloPodlaMasky(datum)
            Else
                od = druh.MinCisloPodlaMasky(obdobie, datum.Year)
                po = druh.MaxCisloPodlaMasky(obdobie, datum.Year)
            End If
            kriterium = CriteriaOperator.And(kriterium, CriteriaOperator.Parse("CisloDokladu >= ? and CisloDokladu <= ?", od, po))
        End If
        Dim maxCislo As Object = druh.Session.Evaluate(Of tDennikDoklad)(CriteriaOperator.Parse("Max(CisloDokladu)"), kriterium)
        If maxCislo Is Nothing OrElse IsDBNull(maxCislo) Then Return 0
        Return CLng(maxCislo)
    End Function

End Class
