' Seeds the codebook of accounting document types and splits a cash-document amount into VAT and
' base. ImportCiselnikovPU is the entry point: during a yearly conversion it does nothing,
' otherwise it calls VytvorDruhUctDokladu, which fills a TabulkaCiselnika with fixed rows.
' PocitajDph works on its own, on one cash-document line at a time.
Imports ObneDor.Fw.Data

Public Class DatoveFunkciePU
    Public Shared Sub ImportCiselnikovPU(ByVal lAplikaciaData As AplikaciaData,
                                           ByVal lenRocne As eRocneKonverzie)
        If lenRocne = eRocneKonverzie.Ano Then Return

        VytvorDruhUctDokladu(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' Nothing changes unless the line has a VAT rate. The VAT kept at the end is the value
    ''' DajDphZCelku returns for Prijem + Vydaj with Norma rounding. The base is Ciastka minus that
    ''' VAT, so Ciastka 120 with a VAT of 20 gives a base of 100.
    ''' </summary>
    Public Shared Sub PocitajDph(lPokladna As tPokladnicnyDokladPol, Ciastka As Decimal)
        If lPokladna.DphSadzba IsNot Nothing Then
            lPokladna.VydajDPH = Math.Round(Ciastka * lPokladna.DphSadzba.Percento / (100 + lPokladna.DphSadzba.Percento), 2, MidpointRounding.AwayFromZero)
            Dim uzsadzba1 As tDphSadzba
            uzsadzba1 = lPokladna.DphSadzba
            lPokladna.VydajDPH = DatoveFunkcieEcosun.DajDphZCelku(lPokladna.Prijem + lPokladna.Vydaj, uzsadzba1.Percento, eZaokruhlenie.Norma)
            lPokladna.VydajZaklad = Ciastka - lPokladna.VydajDPH
        End If
    End Sub


    Public Shared Sub VytvorDruhUctDokladu(ByVal lAplikaciaData As AplikaciaData)
        ' The columns are Druh, Nazov and Maska in that order, so every PridajRiadok array below
        ' must give its values in that order. The table works through its own EcoSun unit of work.
        Dim tabulka As New TabulkaCiselnika(lAplikaciaData, True, {"Druh", "Nazov", "Maska"}, GetType(tDruhUctDokladu), New UnitOfWorkEcoSun(lAplikaciaData))
        tabulka.PoliaIbaPreNoveZaznamy = {"Maska"}
        With tabulka
            .PridajRiadok({"FD", "Faktúra došlá/prijatá", ""})
            .PridajRiadok({"FV", "Faktúra vystavená", ""})
            .PridajRiadok({"ID", "Interný doklad", "RRMMCC"})
            .PridajRiadok({"KR", "Kruzové rozdiely", "RRMMCC"})
            .PridajRiadok({"KRZ", "Kruzové rozdiely závierkové", "RRCC"})
            .PridajRiadok({"MO", "Majetok odpisy", "RRMM"})
            .PridajRiadok({"MP", "Majetok pohyby", "RRMM"})
            .PridajRiadok({"PK", "Platobná karta", ""})
            .PridajRiadok({"PFD", "Preddavková faktúra prijatá", ""})
            .PridajRiadok({"PFV", "Preddavková faktúra vystavená", ""})

            .PridajRiadok({"PE", "Príjem externý", ""})
            .PridajRiadok({"PI", "Príjem interný", ""})
            .PridajRiadok({"PPD", "Príjmový pokladničný doklad", ""})

            .PridajRiadok({"VE ", "Výdaj externý", ""})
            .PridajRiadok({"VI", "Výdaj interný", ""})
            .PridajRiadok({"VPD", "Výdavkový pokladničný doklad", ""})

        End With
    End Sub

End Class
