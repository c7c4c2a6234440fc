Imports DevExpress.Xpo

' Written from its caller (tDokladFS.8 VykonajMajetkovuOperaciu, which counts the tPohybMajetok whose OidPolFS is the line's Oid
' as the retirements already made for that line) and its counterpart ZaradDoMajetku (asset card keyed by stock card number
' and warehouse number, movement kind from the warehouse).
Partial Public MustInherit Class tDokladFS

    ''' <summary>
    ''' One asset entered from the same stock card and warehouse and not yet retired (the lowest EvidCislo first) gets a
    ''' retirement movement of the warehouse's DruhPohybuMajetokVyradenie, dated on the document, for its remaining value,
    ''' so its value goes to zero (tOdpisovanyMajetok.Prepocet then marks it Vyradeny). With no such asset nothing is done.
    ''' </summary>
    Private Sub VyradzMajetku(pol As tPolFS, UowMajetok As UnitOfWorkEcoSun)
        Dim cisloKarty As String = pol.SkladKarta.Katalog.Cislo
        Dim cisloSkladu As String = pol.SkladKarta.Sklad.Cislo
        Dim Karta As tOdpisovanyMajetok = (From m In UowMajetok.Query(Of tOdpisovanyMajetok)()
                                           Where m.CisloSkladovejKarty = cisloKarty AndAlso m.Sklad = cisloSkladu AndAlso Not m.Vyradeny
                                           Order By m.EvidCislo Select m).FirstOrDefault
        If Karta Is Nothing Then Return

        Dim Pohyb As New tPohybMajetok(UowMajetok)
        Pohyb.Karta = Karta
        Pohyb.OidPolFS = pol.Oid
        Pohyb.Datum = Me.Datum
        Pohyb.DruhPohybu = UowMajetok.GetObjectByOid(Of tDruhPohybuMajetok)(pol.SkladKarta.Sklad.DruhPohybuMajetokVyradenie)
        Pohyb.Ciastka = -Karta.Hodnota
        Pohyb.CiastkaUctovna = -Karta.HodnotaUctovna

        UowMajetok.CommitChanges()

        Karta.PrepocetOdpisov(0, False)

        UowMajetok.CommitChanges()
    End Sub

End Class
