Imports ObneDor.Fw.Data

' The money journal item's own reaction to what the user enters, which no file of the first commit holds, written
' from its callers: NastavPoliaDPH, InicializujPoliaDPH and NastavPohybyPrijemCM/VydajCM (the document's direction,
' kind and number, the VAT split and the totals; nothing else calls the first two) and 014 EditPenaznyDennikBase
' (VytvorCenoveVyrovnanie sets an amount with the application logic off "so the item's own logic does not react",
' then ZakladNulova with it on). The item's period follows its date, as XpoEcoSunObdobie's does.
Partial Public Class tPenaznyDennik

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta OrElse IsLoading Then Return
        If propertyName = NameOf(Datum) Then ObdobieMesiac = Uow.AplikaciaData.ROT.AppRok.ObdobieZDatumu(Datum)
        ' The amounts need the document's agenda (its currency, document kinds and number series).
        If DennikDoklad?.AgendaDennik Is Nothing Then Return
        Select Case propertyName
            Case NameOf(Prijem), NameOf(Vydaj)
                If PrebiehaPohyb = ePoklPohyb.Nič Then
                    InicializujPoliaDPH(propertyName)
                    NastavPoliaDPH(propertyName)
                End If
            Case NameOf(PrijemCM)
                NastavPohybyPrijemCM()
            Case NameOf(VydajCM)
                NastavPohybyVydajCM()
            Case NameOf(SpoluZakladna), NameOf(SpoluZnizena), NameOf(SpoluZnizena2), NameOf(ZakladZakladna), NameOf(ZakladZnizena),
                 NameOf(ZakladZnizena2), NameOf(ZakladNulova), NameOf(DphSadzbaZakladna), NameOf(DphSadzbaZnizena), NameOf(DphSadzbaZnizena2)
                NastavPoliaDPH(propertyName)
        End Select
    End Sub

End Class
