' Written from its caller (tTlacakHlavickaPohybuKarty.New): the card's balance as of a date, the same sum as
' tKarta.StavKDatumu (opening balance plus receipts minus issues on delivery notes dated strictly before the
' date), but for the date given here instead of the application's 'stavkdatumu'.
Imports DevExpress.Data.Filtering

Partial Public Class tTlacakHlavickaPohybuKarty

    Private Function DajStavKDatumu(karta As tKarta, datum As Date) As Decimal
        Dim pohyby As Object = Session.Evaluate(Of tPolFS)(CriteriaOperator.Parse("Sum(Prijem_mj - Vydaj_mj)"),
                                                        CriteriaOperator.Parse("SkladKarta = ? and DokladFS.DL = true and GetDate(DokladFS.Datum) < ?", karta, datum.Date))
        Return karta.Stav00 + If(pohyby Is Nothing OrElse IsDBNull(pohyby), 0D, CDec(pohyby))
    End Function

End Class
