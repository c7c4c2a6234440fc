' Written from its callers (041 RozdielovyInvDokladHelper, tKomponentar; 002 ImportZostatkuKarietZSklady,
' ImportZostatkov152): the card's stock at a date and the calculated price of a card used as a component.
Imports DevExpress.Xpo

Partial Public Class tKarta

    ''' <summary>
    ''' Stock at the end of the given day: opening stock plus receipts minus issues on delivery-note (DL)
    ''' items of this card dated on or before that day (as StavKDatumu, but the day itself counts).
    ''' </summary>
    Public Function VratStavkDatumu2(ByVal datum As Date) As Decimal
        Dim doDna As Date = datum.Date.AddDays(1)
        Dim pohyby = (From pf In Session.Query(Of tPolFS)()
                      Where pf.SkladKarta.Oid = Oid AndAlso pf.DokladFS.DL AndAlso pf.DokladFS.Datum < doDna
                      Select pf.Prijem_mj - pf.Vydaj_mj).ToList()
        Return Stav00 + pohyby.Sum()
    End Function

    ''' <summary>
    ''' Calculated (Kalkulačná) price of this card for the quantity made: its production price, as
    ''' 002's component tree prices a component (VyrobokCena(pocet * Mnozstvo)).
    ''' </summary>
    Public ReadOnly Property Cena(ByVal pocet As Decimal) As Decimal
        Get
            Return VyrobokCena(pocet)
        End Get
    End Property

End Class
