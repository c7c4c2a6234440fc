' Fills a FenrevelAnalytikaData with liquidity and supplier-complaint figures, and sets a
' description text for each. Each part first checks the current user's read right on an agenda.
' For liquidity, bank and cash accounts are loaded with their opening balances into a dictionary
' keyed by Oid. Their documents are then queried in batches of ids, and each dated movement is
' added onto its account. Supplier complaints are loaded only when the case class has a
' TypReklamacie member.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class FenrevelAnalytikaNacitanie

    Private Shared Async Function NacitajLikvidituAsync(uow As UnitOfWorkEcoSun, kuDnu As Date, data As FenrevelAnalytikaData, token As Threading.CancellationToken) As Task
        Dim apl = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun)
        For Each jeBanka In {True, False}
            Dim agenda = If(jeBanka, "PuBankoveVypisy", "PuPokladnicneDoklady")
            ' An agenda with no read right is skipped entirely, so its accounts never enter
            ' FinancneUcty.
            If apl.AktualnyUzivatel.PristupAgendyCZV(agenda, eOpravnenieAgendaCo.Citanie, False) = eOpravnenieAgendaUzivatel.Ziadny Then Continue For
            Dim typUctu = If(jeBanka, GetType(tBanka), GetType(tPokladna))
            Dim ucty As New Dictionary(Of Guid, FenrevelAnalytikaFinancnyUcet)
            Using vUcty = View(uow, typUctu, Nothing)
                For Each memberName In {"Oid", "Cislo", "Nazov", "PocStavDatum", "PocStav"}
                    Pole(vUcty, memberName, Nothing)
                Next
                Await NacitajViewAsync(vUcty, token)
                For Each rec As ViewRecord In vUcty
                    ' The opening date falls back to the start of the application year when it is
                    ' missing, DBNull, or dated in year 1900 or earlier.
                    Dim datumPoc As Date = If(rec("PocStavDatum") IsNot Nothing AndAlso rec("PocStavDatum") IsNot DBNull.Value AndAlso CDate(rec("PocStavDatum")).Year > 1900, CDate(rec("PocStavDatum")).Date, apl.ROT.AppRok.RokuZaciatok.Date)
                    ' An account that opens after kuDnu gets Stav Nothing. It then receives no
                    ' movements, and it blocks the total at the end.
                    Dim ucet As New FenrevelAnalytikaFinancnyUcet With {.Oid = ReadGuid(rec, "Oid"), .Nazov = (If(jeBanka, "Banka ", "Pokladňa ")) + ReadString(rec, "Cislo") + " " + ReadString(rec, "Nazov"), .Zaciatok = datumPoc, .Stav = If(datumPoc > kuDnu, CType(Nothing, Decimal?), DecimalPole(rec, "PocStav"))}
                    ucty.Add(ucet.Oid, ucet)
                Next
            End Using

            Dim ids = ucty.Keys.ToArray()
            ' Ids are queried in chunks of 500. For example, 1200 accounts give offsets 0, 500 and
            ' 1000, so three queries cover 500, 500 and 200 ids. With no accounts the loop does
            ' not run.
            For offset = 0 To ids.Length - 1 Step 500
                Dim poleUctu = If(jeBanka, "Banka.Oid", "Pokladna.Oid")
                ' The condition Datum < kuDnu + 1 day includes every document on kuDnu, whatever
                ' its time part.
                Dim criteria = CriteriaOperator.And(New InOperator(poleUctu, ids.Skip(offset).Take(500)), CriteriaOperator.Parse("Datum < ?", kuDnu.AddDays(1)))
                If Not jeBanka Then criteria = CriteriaOperator.And(criteria, CriteriaOperator.Parse("Zaradeny=True"))
                Using vDoklady = View(uow, If(jeBanka, GetType(tBankovyDoklad), GetType(tPokladnicnyDoklad)), criteria)
                    Pole(vDoklady, "Ucet", poleUctu)
                    Pole(vDoklady, "Datum", Nothing)
                    ' Zmena is a computed column: Kredit + Debet for bank documents, Prijem -
                    ' Vydaj for cash documents.
                    Pole(vDoklady, "Zmena", If(jeBanka, "Kredit + Debet", "Prijem - Vydaj"))
                    Await NacitajViewAsync(vDoklady, token)
                    For Each rec As ViewRecord In vDoklady
                        Dim ucet = ucty(ReadGuid(rec, "Ucet"))
                        ' Documents dated before the account's Zaciatok are ignored, so only
                        ' movements from the opening date onward are added to PocStav.
                        If Not ucet.Stav.HasValue OrElse CDate(rec("Datum")).Date < ucet.Zaciatok Then Continue For
                        ucet.Stav = ucet.Stav + DecimalPole(rec, "Zmena")
                    Next
                End Using
            Next
            data.FinancneUcty.AddRange(ucty.Values)
        Next
        ' Likvidita is assigned only when there is at least one account and every account has a
        ' Stav. Otherwise the field is left untouched.
        If data.FinancneUcty.Count > 0 AndAlso data.FinancneUcty.All(Function(u) u.Stav.HasValue) Then data.Likvidita = data.FinancneUcty.Sum(Function(u) u.Stav.Value)
        data.LikviditaPopis = "Stav dostupných bankových účtov a zaradených pokladníc v základnej mene k " + kuDnu.ToString("dd.MM.yyyy") + "; účty: " + data.FinancneUcty.Count.ToString() + ". Rozsah je obmedzený oprávneniami a evidovanými výpismi, nejde o potvrdený stav všetkých účtov."
    End Function

    Private Shared Async Function NacitajDodavatelskeReklamacieAsync(uow As UnitOfWorkEcoSun, filter As FenrevelAnalytikaFilter, data As FenrevelAnalytikaData, token As Threading.CancellationToken) As Task
        Dim apl = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun)
        data.ReklamaciePopis = "Nie je dostupné preukázané rozlíšenie dodávateľskej reklamácie."
        ' When there is no current user, the rights check is skipped and loading proceeds.
        If apl.AktualnyUzivatel IsNot Nothing AndAlso apl.AktualnyUzivatel.PristupAgendyCZV("Reklamácie", eOpravnenieAgendaCo.Citanie, False) = eOpravnenieAgendaUzivatel.Ziadny Then
            data.ReklamaciePopis = "Nemáte právo čítať reklamácie."
        ElseIf DirectCast(uow, Session).GetClassInfo(GetType(tPripad)).FindMember("TypReklamacie") IsNot Nothing Then
            ' The upper bound is DatumDo plus one day, exclusive. For example, 1.3 to 31.3 gives
            ' DatumOtvorenia < 1.4, which includes all of 31.3.
            Dim criteria = CriteriaOperator.Parse("Typ = ? And TypReklamacie = ? And Organizacia Is Not Null And DatumOtvorenia >= ? And DatumOtvorenia < ?", CObj(eTypPripadu.Reklamácia), eTypReklamacie.Dodávateľská, filter.DatumOd.Date, filter.DatumDo.Date.AddDays(1))
            Using vPripady = View(uow, GetType(tPripad), criteria)
                For Each m In {"Oid", "Cislo", "Organizacia.Oid", "Organizacia.Nazov", "DatumOtvorenia", "DatumUzavretia", "Uzavrete"}
                    Pole(vPripady, m, Nothing)
                Next
                Await NacitajViewAsync(vPripady, token)
                For Each rec As ViewRecord In vPripady
                    ' Rok comes from the application year, not from the case's own date.
                    data.DodavatelskeReklamacie.Add(New FenrevelAnalytikaDodavatelskaReklamacia With {.Oid = ReadGuid(rec, "Oid"), .Cislo = ReadString(rec, "Cislo"), .PartnerKluc = ReadGuid(rec, "Organizacia.Oid").ToString(), .Partner = ReadString(rec, "Organizacia.Nazov"), .Otvorenie = CDate(rec("DatumOtvorenia")), .Uzavretie = PlatnyDatum(rec, "DatumUzavretia"), .AktualneUzavreta = ReadBool(rec, "Uzavrete"), .Rok = apl.ROT.AppRok.Rok})
                    ' The exception is thrown after the 50 001st record is added, so the records
                    ' added before it stay in the list.
                    If data.DodavatelskeReklamacie.Count > 50000 Then Throw New InvalidOperationException("Viac ako 50 000 dodávateľských reklamácií; zúžte obdobie.")
                Next
            End Using
            data.DodavatelskeReklamacieDostupne = True
            data.ReklamaciePopis = "Dostupná evidencia výslovne dodávateľského typu; dátumované otvorenie / uzavretie."
        End If
    End Function

End Class
