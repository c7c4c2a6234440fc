' s15g002q: the other data version's names for a card grid's stored price settings, as 002 GridKomponenty's designer
' sets them (OdkladaciObjektKariet.CenaVypocet and typCenyZobr, Integers): both stand for the unset value 0, so the
' designer leaves the holder as it is.
Partial Public Class tKarta
    Public Enum CenyNaKartachTyp
        Komponent = 0
    End Enum
    Public Enum CenaSDPH
        Bez = 0
    End Enum
End Class
