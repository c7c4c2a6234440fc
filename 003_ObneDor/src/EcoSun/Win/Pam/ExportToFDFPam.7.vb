' Fills the named fields of an FDF form export from payroll data. One routine writes an employee's
' registration-list fields from the source record, its employment relation and the employee master
' record. The other writes the employer's registration fields from the application's own
' organization and the global and payroll settings. Both push each value into the shared lFdf
' object through Nahrad, keyed by field name, and send dates through AddDateToDictionary; both use
' the unit of work uow for lookups and settings, and the current payroll user PouzivatelPam for
' the filled-by block. Most optional references are tested for Nothing first, so missing data just
' leaves its fields unwritten.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports System.Drawing
Imports ObneDor.Fw.Data
Imports DevExpress.XtraReports.Native
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraSpreadsheet.Model

Namespace EcoSun.Win.Pam

    Partial Public Class ExportToFDFPam
        Inherits MainExportToFDFPam

#Region "PripravParamRL"

        ''' <summary>
        ''' Writes the employee registration-list fields. in_RodDov switches between two variants of
        ''' the same record: it changes how TypRLFO is chosen, whether the interruption start date
        ''' and reason are written, and whether the RD start and end dates are written.
        ''' </summary>
        Private Sub PripravParamRLFO(in_RodDov As Boolean)
            If sourceObject Is Nothing Then Exit Sub
            Dim tPamRegistracnyListFO As Data.tPamRegistracnyListFO

            ' The type test is exact, so an instance of a subclass also exits here without writing
            ' any field.
            If sourceObject.GetType Is GetType(Data.tPamRegistracnyListFO) Then
                tPamRegistracnyListFO = DirectCast(sourceObject, Data.tPamRegistracnyListFO)
            Else
                Exit Sub
            End If

            ' Without an employment relation and its employee master record there is nothing to
            ' fill, so the routine leaves every field untouched.
            If tPamRegistracnyListFO.PracovnyPomer Is Nothing Then Exit Sub

            Dim pracovnyPomer = tPamRegistracnyListFO.PracovnyPomer


            If pracovnyPomer.Zamestnanec Is Nothing Then Exit Sub

            Dim Kmen As tPamKmen
            Kmen = tPamRegistracnyListFO.PracovnyPomer.Zamestnanec

            ' When in_RodDov is False and DruhNepritomnosti is 5, TypRLFO is forced to "2". In
            ' every other case the record's own TypRLFO is written as its integer value.
            If in_RodDov = False Then
                If tPamRegistracnyListFO.DruhNepritomnosti = 5 Then
                    lFdf.Nahrad("TypRLFO", 2.ToString)
                Else
                    lFdf.Nahrad("TypRLFO", CInt(tPamRegistracnyListFO.TypRLFO).ToString)
                End If
            Else
                lFdf.Nahrad("TypRLFO", CInt(tPamRegistracnyListFO.TypRLFO).ToString)
            End If

            ' The field is only set when the flag is True; when it is False the field keeps
            ' whatever lFdf already holds.
            If Kmen.Zamestnanec = True Then
                lFdf.Nahrad("Zamestnanec", "1")
            End If

            If pracovnyPomer.Parametre IsNot Nothing Then
                If pracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    ' TypZamestnancaSPcislo is written as plain number text; later its value also
                    ' decides whether the legal-relation start date is written.
                    lFdf.Nahrad("TypZamestnanca", pracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo.ToString)
                End If
            End If

            ' The employee's own social insurer is preferred. Only if it is missing is the
            ' organization looked up in uow by its Nazov, so the fields below stay empty when
            ' neither exists.
            Dim oSocPoistovna As tSocPoistovna = Kmen.SocPoistovna
            If oSocPoistovna Is Nothing Then oSocPoistovna = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tOrganizaciaBase.Nazov)), "Sociálna poisťovňa"))

            If oSocPoistovna IsNot Nothing Then
                ' ICZ and ICZ7 both receive the same payer number from the insurer record.
                lFdf.Nahrad("ICZ", oSocPoistovna.SpCisloPlatitela)

                'DALI SA PORVAII RIADOK TO KED BUDU ICZ ROZNE
                lFdf.Nahrad("ICZ7", oSocPoistovna.SpCisloPlatitela)

                ' The responsible person's block only writes the titles when the title objects
                ' exist; name and RodneCislo are written as soon as the person exists.
                If Not IsNothing(oSocPoistovna.ZodpovednaOsoba) Then
                    If Not IsNothing(oSocPoistovna.ZodpovednaOsoba.Titul) Then
                        lFdf.Nahrad("TitulPred8", oSocPoistovna.ZodpovednaOsoba.Titul.Titul)
                    End If
                    lFdf.Nahrad("Meno8", oSocPoistovna.ZodpovednaOsoba.Meno)
                    lFdf.Nahrad("Priezvisko8", oSocPoistovna.ZodpovednaOsoba.Priezvisko)
                    If Not IsNothing(oSocPoistovna.ZodpovednaOsoba.TitulZa) Then
                        lFdf.Nahrad("TitulZa8", oSocPoistovna.ZodpovednaOsoba.TitulZa.TitulZa)
                    End If
                    lFdf.Nahrad("RC8", oSocPoistovna.ZodpovednaOsoba.RodneCislo)
                End If


            End If

            lFdf.Nahrad("RodneCislo", Kmen.RodneCislo)

            If Kmen.Titul IsNot Nothing Then
                lFdf.Nahrad("TitulPred", Kmen.Titul.Titul)
            End If

            ' Name fields pass True as the third Nahrad argument, like the other free-text fields
            ' below; codes and numbers use the two-argument form.
            lFdf.Nahrad("Meno", Kmen.Meno, True)
            lFdf.Nahrad("Priezvisko", Kmen.Priezvisko, True)

            If Kmen.TitulZa IsNot Nothing Then
                lFdf.Nahrad("TitulZa", Kmen.TitulZa.TitulZa)
            End If

            If Kmen.PostovaAdresa IsNot Nothing Then
                lFdf.Nahrad("Ulica3", Kmen.PostovaAdresa.Ulica, True)
                lFdf.Nahrad("Supisne3", Kmen.PostovaAdresa.Supisne)
                lFdf.Nahrad("Orientacne3", Kmen.PostovaAdresa.Orientacne)
                lFdf.Nahrad("Obec3", Kmen.PostovaAdresa.Mesto, True)
                ' Spaces are stripped from the postal code, so "123 45" is written as "12345". An
                ' empty or Nothing code leaves the field unwritten.
                If Not String.IsNullOrEmpty(Kmen.PostovaAdresa.PSC) Then
                    lFdf.Nahrad("PSC3", Kmen.PostovaAdresa?.PSC.Replace(" ", String.Empty))
                End If
                If Kmen.PostovaAdresa.Stat IsNot Nothing Then
                    lFdf.Nahrad("Stat3", Kmen.PostovaAdresa.Stat.Skratka2)
                End If
            End If

            AddDateToDictionary("DatumNarodenia3", Kmen.DatumNarodenia)

            lFdf.Nahrad("RodnePriezvisko3", Kmen.RodnePriezvisko, True)

            If Kmen.StatObcianstvo IsNot Nothing Then
                lFdf.Nahrad("StatnaPrislusnost3", Kmen.StatObcianstvo.PlnyNazov, True)
            End If


            ' Pohlavie is written as its integer value, not its name.
            lFdf.Nahrad("Pohlavie3", CInt(Kmen.Pohlavie).ToString)

            If Kmen.KmenParametre IsNot Nothing Then
                If Kmen.KmenParametre.RodinnyStav IsNot Nothing Then
                    lFdf.Nahrad("Stav3", Kmen.KmenParametre.RodinnyStav.RodinnyStavKod)
                End If
            End If

            If Kmen.MiestoNarodenia IsNot Nothing Then
                lFdf.Nahrad("MiestoNarodenia3", Kmen.MiestoNarodenia.NazovObce, True)
            End If

            If Kmen.Telefon IsNot Nothing Then
                lFdf.Nahrad("Telefon5", Kmen.Telefon.CisloNormal)
            End If

            If Kmen.MailZamestnanca IsNot Nothing Then
                lFdf.Nahrad("Mail5", Kmen.MailZamestnanca.Cislo)
            End If

            ' The bank code depends on BankUstav, but the IBAN is written whenever the main
            ' account exists.
            If Kmen.HlavnyUcet IsNot Nothing Then
                If Kmen.HlavnyUcet.BankUstav IsNot Nothing Then
                    lFdf.Nahrad("Banka6", Kmen.HlavnyUcet.BankUstav.Kod)
                End If
                lFdf.Nahrad("Ucet6", Kmen.HlavnyUcet.IBAN)
            End If


            '   Zamestnávateľ
            Dim VlastnaOrganizacia As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            ' ICO7 gets the constant "1" next to IcoDic7, which holds the organization's ICO.
            If VlastnaOrganizacia IsNot Nothing Then
                lFdf.Nahrad("Zamestnavatel17", VlastnaOrganizacia.Nazov, True)
                lFdf.Nahrad("ICO7", "1")
                lFdf.Nahrad("IcoDic7", VlastnaOrganizacia.ICO)
            End If

            AddDateToDictionary("DatumVznikuPoistenia9", tPamRegistracnyListFO.DatumVznikuPoistenia)
            AddDateToDictionary("DatumZruseniaPrihlasenia9", tPamRegistracnyListFO.DatumZruseniaPrihlasenia)

            ' The interruption start date is skipped only when in_RodDov is True and
            ' DruhNepritomnosti is 5, the same case in which the RD dates below are written
            ' instead.
            If in_RodDov = False OrElse Not tPamRegistracnyListFO.DruhNepritomnosti = 5 Then
                AddDateToDictionary("DatumVznikuPrerusenia9", tPamRegistracnyListFO.DatumVznikuPrerusenia)
            End If

            ' The interruption reason code is written only for the variant where in_RodDov is
            ' False.
            If tPamRegistracnyListFO.DovodPrerusenia IsNot Nothing Then
                If in_RodDov = False Then
                    lFdf.Nahrad("DovodPrerusenia9", tPamRegistracnyListFO.DovodPrerusenia.Kod)
                End If
            End If

            AddDateToDictionary("DatumZanikuPrerusenia9", tPamRegistracnyListFO.DatumZanikuPrerusenia)
            AddDateToDictionary("DatumZanikuPoistenia9", tPamRegistracnyListFO.DatumZanikuPoistenia)


            ' The field is the complement of PracPomerNaDobu against 3, so 1 becomes 2 and 2
            ' becomes 1. It is not written at all when TypRLFO is 4.
            If Not tPamRegistracnyListFO.TypRLFO = 4 Then
                lFdf.Nahrad("PracovnyPomer9", 3 - pracovnyPomer.PracPomerNaDobu)
            End If

            AddDateToDictionary("DatumNarodeniaDietata9", tPamRegistracnyListFO.DatumNarodeniaDietata)
            AddDateToDictionary("DatumZaciatkuMD9", tPamRegistracnyListFO.DatumZaciatkuMD)
            AddDateToDictionary("DatumUkonceniaMD9", tPamRegistracnyListFO.DatumSkonceniaMD)

            ' The RD dates belong only to the in_RodDov variant with DruhNepritomnosti 5.
            If in_RodDov = True AndAlso tPamRegistracnyListFO.DruhNepritomnosti = 5 Then
                AddDateToDictionary("DatumZaciatkuRD9", tPamRegistracnyListFO.DatumZaciatkuRD)
                AddDateToDictionary("DatumSkonceniaRD9", tPamRegistracnyListFO.DatumSkonceniaRD)
            End If

            If pracovnyPomer.StatisObecPracoviska IsNot Nothing Then
                If Not String.IsNullOrEmpty(pracovnyPomer.StatisObecPracoviska.StatObce) Then
                    ' The workplace municipality holds a state code; the matching tStat is found
                    ' by StatKod so its two-letter abbreviation can be written.
                    Dim oStat As tStat = uow.FindObject(Of tStat)(CriteriaOperator.Parse("StatKod = ?", pracovnyPomer.StatisObecPracoviska.StatObce))
                    If Not IsNothing(oStat) Then
                        lFdf.Nahrad("VykonPrace9", oStat.Skratka2)
                    End If
                End If
            End If

            ' The legal-relation start date is written only for type numbers 3 through 13
            ' inclusive. For example, 3 writes it, and 2 or 14 skip it.
            If pracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo > 2 AndAlso pracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo < 14 Then
                AddDateToDictionary("DatumVznikuPravnehoVztahu9", tPamRegistracnyListFO.DatumVznikuPravnehoVztahu)
            End If
            ' Same complement against 3 as above, applied to TypPracovnehoPomeru.
            lFdf.Nahrad("PomerPracStat", 3 - pracovnyPomer.TypPracovnehoPomeru)

            AddDateToDictionary("DatumVznikuZmeny11", tPamRegistracnyListFO.DatumVznikuZmeny)
            ' The fill-in date is today's date. Dna also carries today, formatted as two-digit
            ' day, two-digit month and four-digit year separated by dots.
            AddDateToDictionary("DatumVyplnenia11", Now.Date)

            lFdf.Nahrad("Dna", Now.ToString("dd.MM.yyyy"))

            If PouzivatelPam IsNot Nothing Then
                ' Given name and surname are joined by a space, and one more space is appended at
                ' the end. Telephone and mail are written even when empty.
                lFdf.Nahrad("Vyplnil11", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko & " ", True)

                lFdf.Nahrad("Telefon11", PouzivatelPam.Telefon)

                lFdf.Nahrad("Mail11", PouzivatelPam.Mail)
            End If

        End Sub

        ''' <summary>
        ''' Writes the employer registration fields from the application's own organization, the
        ''' global settings and the payroll settings. If the organization is not set, no field is
        ''' written.
        ''' </summary>
        Private Sub PripravParamRLZamestnavatela()
            Dim VlastnaOrganizacia As tOrganizacia
            VlastnaOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If VlastnaOrganizacia Is Nothing Then Exit Sub
            ' The employer type is only written when MaHodnotu accepts PravnySubjekt.
            If DataSpolFun.MaHodnotu(VlastnaOrganizacia.PravnySubjekt) = True Then

                ' Two legal-subject kinds map to the fixed codes 1 and 2; any other kind is
                ' written as its own integer value.
                If VlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.NezisknyPodnikatel Then
                    lFdf.Nahrad("typzamestnavatela", 1)
                ElseIf VlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.NeziskovaOrganizacia Then
                    lFdf.Nahrad("typzamestnavatela", 2)
                Else
                    lFdf.Nahrad("typzamestnavatela", CInt(VlastnaOrganizacia.PravnySubjekt).ToString)
                End If

            End If


            ' Unlike the employee routine, ICZ here always comes from the insurer looked up by
            ' name, and it takes VariabilnySymbol, not the payer number.
            Dim oSocPoistovna As tSocPoistovna = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tOrganizaciaBase.Nazov)), "Sociálna poisťovňa"))
            If oSocPoistovna IsNot Nothing Then
                lFdf.Nahrad("ICZ", oSocPoistovna.VariabilnySymbol)                 'zmenseny variabilny symbol sp 4 pismena nieco|IC podnikatela
            End If

            lFdf.Nahrad("NazovZamestnavatela", VlastnaOrganizacia.Nazov, True)

            ' icodic is the constant "1" that goes with the ICO field below.
            lFdf.Nahrad("icodic", "1")
            lFdf.Nahrad("Ico", VlastnaOrganizacia.ICO)


            ' GPPlati is set to "1" unless NeplatiGarancnyFond is True; otherwise it stays
            ' unwritten.
            If Not CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.NeplatiGarancnyFond = True Then
                lFdf.Nahrad("GPPlati", "1")
            End If


            Dim Kmen As tOsoba = Nothing

            ' The natural person behind the organization, if any, fills the person block with
            ' titles, names and RodneCislo.
            Kmen = VlastnaOrganizacia.FyzickaOsoba
            If Kmen IsNot Nothing Then
                If Kmen.Titul IsNot Nothing Then
                    lFdf.Nahrad("Titul3", Kmen.Titul.Titul)
                End If

                lFdf.Nahrad("Meno3", Kmen.Meno, True)
                lFdf.Nahrad("Priezvisko3", Kmen.Priezvisko, True)

                If Kmen.TitulZa IsNot Nothing Then
                    lFdf.Nahrad("TitulZa8", Kmen.TitulZa.TitulZa)
                End If

                lFdf.Nahrad("RC3", Kmen.RodneCislo)
            End If

            If VlastnaOrganizacia.PostovaAdresa IsNot Nothing Then
                lFdf.Nahrad("UlicaZamestnavatela", VlastnaOrganizacia.PostovaAdresa.Ulica, True)
                lFdf.Nahrad("SupisneZamestnavatela", VlastnaOrganizacia.PostovaAdresa.Supisne)
                lFdf.Nahrad("OrientacneZamestnavatela", VlastnaOrganizacia.PostovaAdresa.Orientacne)
                lFdf.Nahrad("ObecZamestnavatela", VlastnaOrganizacia.PostovaAdresa.Mesto, True)
                If Not String.IsNullOrEmpty(VlastnaOrganizacia.PostovaAdresa.PSC) Then
                    lFdf.Nahrad("PSCZamestnavatela", VlastnaOrganizacia.PostovaAdresa?.PSC.Replace(" ", String.Empty))
                End If
                If VlastnaOrganizacia.PostovaAdresa.Stat IsNot Nothing Then
                    lFdf.Nahrad("StatZamestnavatela", VlastnaOrganizacia.PostovaAdresa.Stat.Skratka2)
                End If
            End If

            Dim setPam = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
            ' When the payroll settings have no reporting account but the organization has a main
            ' account, that account is stored into the settings. The settings object is then
            ' reloaded so the IBAN read near the end of this routine sees the stored account.
            If setPam.PamUcetNaVykazy Is Nothing AndAlso VlastnaOrganizacia.HlavnyUcet IsNot Nothing Then
                DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(VlastnaOrganizacia.HlavnyUcet.Oid, uow.AplikaciaData)
                setPam.Reload()
            End If

            Dim setEco = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global

            If setPam.Okec IsNot Nothing Then
                lFdf.Nahrad("SKNace", setPam.Okec.SkNace)
            End If


            ' The payment day is taken from the settings only when it lies in 1..31. It is then
            ' clamped to the last day of the month after the current period.
            If setPam.VyplatnyDen > 0 AndAlso setPam.VyplatnyDen <= 31 Then
                ' The date starts as day 1 of the current period's month, so Obdobie must lie in
                ' 1..12 for the Date constructor. Adding two months and going back one day gives
                ' the last day of the next month.
                Dim datumZaciatkuObdobia As New Date(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1)
                datumZaciatkuObdobia = datumZaciatkuObdobia.AddMonths(2)
                datumZaciatkuObdobia = datumZaciatkuObdobia.AddDays(-1)
                Dim pocetDniVLoanom As Int32
                pocetDniVLoanom = datumZaciatkuObdobia.Day
                ' Example: for period 1 in a non-leap year the last day is 28, so a payment day of
                ' 30 is written as "28" and a payment day of 15 stays "15".
                If setPam.VyplatnyDen > pocetDniVLoanom Then
                    lFdf.Nahrad("DenVyplaty", pocetDniVLoanom.ToString)
                Else
                    lFdf.Nahrad("DenVyplaty", setPam.VyplatnyDen.ToString)
                End If
            Else
                ' With no valid payment day in the settings, the last day of the month after the
                ' period is written, built the same way as above.
                Dim datumZaciatkuObdobia As New Date(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1)
                datumZaciatkuObdobia = datumZaciatkuObdobia.AddMonths(2)
                datumZaciatkuObdobia = datumZaciatkuObdobia.AddDays(-1)
                lFdf.Nahrad("DenVyplaty", datumZaciatkuObdobia.Day.ToString)
            End If


            ' The null-conditional chain yields Nothing when the global settings or the
            ' organization are missing, and the legal-form code is then skipped.
            Dim pravnaForma = (CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma)
            If pravnaForma IsNot Nothing Then
                lFdf.Nahrad("PravnaForma", pravnaForma.PravnaFormaKod)
            End If

            If setPam.DruhVlastnictva IsNot Nothing Then
                lFdf.Nahrad("DruhVlastnictva", setPam.DruhVlastnictva.DruhVlastnictvaKod)
            End If

            ' The correspondence address fields repeat the organization's postal address under
            ' other names, with the same space stripping for the postal code.
            If VlastnaOrganizacia.PostovaAdresa IsNot Nothing Then
                lFdf.Nahrad("UlicaKorespondencna", VlastnaOrganizacia.PostovaAdresa.Ulica, True)
                lFdf.Nahrad("SupisneKorespondencna", VlastnaOrganizacia.PostovaAdresa.Supisne)
                lFdf.Nahrad("OrientacneKorespondencna", VlastnaOrganizacia.PostovaAdresa.Orientacne)
                lFdf.Nahrad("ObecKorespondencna", VlastnaOrganizacia.PostovaAdresa.Mesto, True)

                If Not String.IsNullOrEmpty(VlastnaOrganizacia.PostovaAdresa.PSC) Then
                    lFdf.Nahrad("PSCKorespondencna", VlastnaOrganizacia.PostovaAdresa?.PSC.Replace(" ", String.Empty))
                End If
                If VlastnaOrganizacia.PostovaAdresa.Stat IsNot Nothing Then
                    lFdf.Nahrad("StatKorespondencna", VlastnaOrganizacia.PostovaAdresa.Stat.Skratka2)
                End If
            End If

            If VlastnaOrganizacia.Telefon IsNot Nothing Then
                lFdf.Nahrad("TelefonKorespondencna", VlastnaOrganizacia.Telefon.CisloNormal)
            End If

            If VlastnaOrganizacia.Mail IsNot Nothing Then
                lFdf.Nahrad("EmailKorespondencna", VlastnaOrganizacia.Mail.Cislo)
            End If


            ' Reads the account that may have been stored and reloaded earlier in this routine.
            If setPam.PamUcetNaVykazy IsNot Nothing Then
                lFdf.Nahrad("IBAN", setPam.PamUcetNaVykazy.IBAN)    'asi to je v nastaveniach
            End If

            ' The first statutory representative's block has the same layout as the second one
            ' below. Each fills names, titles, birth date, RodneCislo, address, contacts and the
            ' Od/Do dates from the global settings, and only when that person is set.
            Dim statutar1 As tOsoba
            statutar1 = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1
            If statutar1 IsNot Nothing Then
                If statutar1.Titul IsNot Nothing Then
                    lFdf.Nahrad("Statutar1Titul", statutar1.Titul.Titul)
                End If

                lFdf.Nahrad("Statutar1Meno", statutar1.Meno, True)
                lFdf.Nahrad("Statutar1Priezvisko", statutar1.Priezvisko, True)

                If statutar1.TitulZa IsNot Nothing Then
                    ' The suffix title passes False as the third Nahrad argument, where the name
                    ' fields pass True.
                    lFdf.Nahrad("Statutar1TitulZa", statutar1.TitulZa.TitulZa, False)
                End If
                AddDateToDictionary("Statutar1DatumNarodenia", statutar1.DatumNarodenia)

                lFdf.Nahrad("Statutar1RC", statutar1.RodneCislo)

                If statutar1.PostovaAdresa IsNot Nothing Then
                    lFdf.Nahrad("Statutar1Ulica", statutar1.PostovaAdresa.Ulica, True)
                    lFdf.Nahrad("Statutar1Supisne", statutar1.PostovaAdresa.Supisne)
                    lFdf.Nahrad("Statutar1Orientacne", statutar1.PostovaAdresa.Orientacne)
                    lFdf.Nahrad("Statutar1Obec", statutar1.PostovaAdresa.Mesto, True)
                    If Not String.IsNullOrEmpty(statutar1.PostovaAdresa.PSC) Then
                        lFdf.Nahrad("Statutar1PSC", statutar1.PostovaAdresa?.PSC.Replace(" ", String.Empty))
                    End If
                    If statutar1.PostovaAdresa.Stat IsNot Nothing Then
                        lFdf.Nahrad("Statutar1Stat", statutar1.PostovaAdresa.Stat.Skratka2)
                    End If
                End If
                If statutar1.Telefon IsNot Nothing Then
                    lFdf.Nahrad("Statutar1Telefon", statutar1.Telefon.CisloNormal)
                End If
                If statutar1.Mail IsNot Nothing Then
                    lFdf.Nahrad("Statutar1Email", statutar1.Mail.Cislo)
                End If
                AddDateToDictionary("Statutar1DatumOd", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1Od)
                AddDateToDictionary("Statutar1DatumDo", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1Do)
            End If

            ' Same layout as the first representative, with the Statutar2 field names and the
            ' VOStatutar2 settings.
            Dim statutar2 As tOsoba
            statutar2 = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar2
            If statutar2 IsNot Nothing Then
                If statutar2.Titul IsNot Nothing Then
                    lFdf.Nahrad("Statutar2Titul", statutar2.Titul.Titul)
                End If

                lFdf.Nahrad("Statutar2Meno", statutar2.Meno, True)
                lFdf.Nahrad("Statutar2Priezvisko", statutar2.Priezvisko, True)

                If statutar2.TitulZa IsNot Nothing Then
                    lFdf.Nahrad("Statutar2TitulZa", statutar2.TitulZa.TitulZa, False)
                End If
                AddDateToDictionary("Statutar2DatumNarodenia", statutar2.DatumNarodenia)

                lFdf.Nahrad("Statutar2RC", statutar2.RodneCislo)

                If statutar2.PostovaAdresa IsNot Nothing Then
                    lFdf.Nahrad("Statutar2Ulica", statutar2.PostovaAdresa.Ulica, True)
                    lFdf.Nahrad("Statutar2Supisne", statutar2.PostovaAdresa.Supisne)
                    lFdf.Nahrad("Statutar2Orientacne", statutar2.PostovaAdresa.Orientacne)
                    lFdf.Nahrad("Statutar2Obec", statutar2.PostovaAdresa.Mesto, True)
                    If Not String.IsNullOrEmpty(statutar2.PostovaAdresa.PSC) Then
                        lFdf.Nahrad("Statutar2PSC", statutar2.PostovaAdresa?.PSC.Replace(" ", String.Empty))
                    End If
                    If statutar2.PostovaAdresa.Stat IsNot Nothing Then
                        lFdf.Nahrad("Statutar2Stat", statutar2.PostovaAdresa.Stat.Skratka2)
                    End If
                End If
                If statutar2.Telefon IsNot Nothing Then
                    lFdf.Nahrad("Statutar2Telefon", statutar2.Telefon.CisloNormal)
                End If
                If statutar2.Mail IsNot Nothing Then
                    lFdf.Nahrad("Statutar2Email", statutar2.Mail.Cislo)
                End If
                AddDateToDictionary("Statutar2DatumOd", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar2Od)
                AddDateToDictionary("Statutar2DatumDo", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar2Do)
            End If


            ' Both the change date and the fill-in date are today's date.
            AddDateToDictionary("DatumVznikuZmeny", Now.Date)

            AddDateToDictionary("DatumVyplnenia", Now.Date)

            ' Here the filler's name has no trailing space, and telephone and email are written
            ' only when they are not empty. This differs from the employee routine, which writes
            ' them as they are.
            If PouzivatelPam IsNot Nothing Then
                lFdf.Nahrad("Vyplnil", $"{PouzivatelPam.Meno} {PouzivatelPam.Priezvisko}", True)
                If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                    lFdf.Nahrad("TelefonVyplnil", PouzivatelPam.Telefon)
                End If
                If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
                    lFdf.Nahrad("EmailVyplnil", PouzivatelPam.Mail)
                End If
            End If

        End Sub

#End Region

    End Class

End Namespace
