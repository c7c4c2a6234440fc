' Fills named fields for an export from a tPamRegistracnyListFO held in sourceObject. It reads
' that record's PracovnyPomer, the Zamestnanec of that PracovnyPomer, the employee's insurer, the
' own organisation from application settings and the current PouzivatelPam. Each text value goes
' to lFdf.Nahrad under a field name, and each date goes through AddDateToDictionary8zn.
' PripravParamRLFO2023 and PripravParamRLFO2021 share the same guards and most fields; the 2023
' variant also writes OOP dates, MiestoVykonuPrace, the working-time range and the ISCO08 code,
' and the two encode PomerPracStat differently. The in_RodDov flag switches between writing the RD
' dates and writing the interruption start and reason. Both methods read sourceObject, uow, lFdf
' and PouzivatelPam from the instance, so these must be set before either runs.
Option Explicit On
Option Strict On

Imports DevExpress.Spreadsheet
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pam
    Partial Public Class ExportToFDFPam
        Inherits MainExportToFDFPam

        ''' <summary>
        ''' Returns without writing any field when sourceObject is Nothing or is not exactly
        ''' tPamRegistracnyListFO, because GetType Is rejects derived types. It also returns early
        ''' when the record lacks PracovnyPomer or that PracovnyPomer lacks Zamestnanec. Past those
        ''' guards, every field comes from that one record and its related objects.
        ''' </summary>
        Private Sub PripravParamRLFO2023(in_RodDov As Boolean)
            If sourceObject Is Nothing Then
                Exit Sub
            End If
            Dim RLFO As tPamRegistracnyListFO
            If sourceObject.GetType Is GetType(tPamRegistracnyListFO) Then
                RLFO = DirectCast(sourceObject, tPamRegistracnyListFO)
            Else
                Exit Sub
            End If
            If RLFO.PracovnyPomer Is Nothing Then
                Exit Sub
            End If
            Dim PracPom = RLFO.PracovnyPomer
            If PracPom.Zamestnanec Is Nothing Then
                Exit Sub
            End If
            Dim Zamestnanec = PracPom.Zamestnanec
            ' With in_RodDov False, a record whose DruhNepritomnosti is Rodičovská_dovolenka is
            ' written with type code 2 instead of its own TypRLFO. In every other case the enum's
            ' integer value is written, so an enum value of 1 gives "1".
            If in_RodDov = False AndAlso RLFO.DruhNepritomnosti = enumDruhNepritomnosti.Rodičovská_dovolenka Then
                Me.lFdf.Nahrad("TypRLFO", CInt(2).ToString())
            Else
                Me.lFdf.Nahrad("TypRLFO", CInt(RLFO.TypRLFO).ToString())
            End If


            ' Only a True flag writes "1"; a False flag leaves the Zamestnanec field untouched
            ' rather than writing "0".
            If CBool(Zamestnanec.Zamestnanec) Then
                Me.lFdf.Nahrad("Zamestnanec", "1")
            End If
            If PracPom.Parametre IsNot Nothing Then
                ' Podzamestnanec: 0 , Zamestnanec: 1 až 13
                If PracPom.Parametre.DruhRLFO IsNot Nothing Then
                    Me.lFdf.Nahrad("TypZamestnanca", PracPom.Parametre.DruhRLFO.TypZamestnancaSPcislo.ToString())
                End If
            End If

            ' When the employee has no insurer, this falls back to a tSocPoistovna whose Nazov
            ' equals the fixed name. If that query also finds nothing, ICZ is not written at all.
            Dim SocPoistovna = Zamestnanec.SocPoistovna
            If SocPoistovna Is Nothing Then
                SocPoistovna = uow.FindObject(Of tSocPoistovna)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))
            End If
            If SocPoistovna IsNot Nothing Then
                Me.lFdf.Nahrad("ICZ", SocPoistovna.SpCisloPlatitela)
                ' 1. ZodpovednaOsoba nie je osobaPam ?
                If Not IsNothing(SocPoistovna.ZodpovednaOsoba) Then
                End If
            End If

            ' RodneCislo must hold at least six characters: the first six go to RodneCisloA and
            ' the rest to RodneCisloB, so "1234567890" yields "123456" and "7890". A shorter value
            ' or Nothing throws before any later field is written.
            Me.lFdf.Nahrad("RodneCisloA", Zamestnanec.RodneCislo.Substring(0, 6))
            Me.lFdf.Nahrad("RodneCisloB", Zamestnanec.RodneCislo.Substring(6))
            Me.lFdf.Nahrad("Meno", Zamestnanec.Meno, True)
            Me.lFdf.Nahrad("Priezvisko", Zamestnanec.Priezvisko, True)
            If Zamestnanec.PostovaAdresa IsNot Nothing Then
                Me.lFdf.Nahrad("Ulica3", Zamestnanec.PostovaAdresa.Ulica, True)
                Me.lFdf.Nahrad("Supisne3", Zamestnanec.PostovaAdresa.Supisne)
                Me.lFdf.Nahrad("Orientacne3", Zamestnanec.PostovaAdresa.Orientacne)
                Me.lFdf.Nahrad("Obec3", Zamestnanec.PostovaAdresa.Mesto, True)
                ' Spaces are removed from the postcode, so "811 01" becomes "81101"; an empty or
                ' missing postcode leaves PSC3 unwritten.
                If Not String.IsNullOrEmpty(Zamestnanec.PostovaAdresa.PSC) Then Me.lFdf.Nahrad("PSC3", Zamestnanec.PostovaAdresa?.PSC.Replace(" ", String.Empty))
                If Zamestnanec.PostovaAdresa.Stat IsNot Nothing Then
                    Me.lFdf.Nahrad("Stat3", Zamestnanec.PostovaAdresa.Stat.Skratka2)
                End If
            End If
            AddDateToDictionary8zn("DatumNarodenia3", Zamestnanec.DatumNarodenia)
            Me.lFdf.Nahrad("RodnePriezvisko3", Zamestnanec.RodnePriezvisko, True)
            If Zamestnanec.StatObcianstvo IsNot Nothing Then
                Me.lFdf.Nahrad("StatnaPrislusnost3", Zamestnanec.StatObcianstvo.PlnyNazov, True)
            End If
            Me.lFdf.Nahrad("Pohlavie3", CInt(Zamestnanec.Pohlavie).ToString())

            If Zamestnanec.KmenParametre IsNot Nothing Then
                If Zamestnanec.KmenParametre.RodinnyStav IsNot Nothing Then
                    Me.lFdf.Nahrad("Stav3", Zamestnanec.KmenParametre.RodinnyStav.RodinnyStavKod)
                End If
            End If
            If Zamestnanec.MiestoNarodenia IsNot Nothing Then
                Me.lFdf.Nahrad("MiestoNarodenia3", Zamestnanec.MiestoNarodenia.NazovObce, True)
            End If
            If Zamestnanec.StatNarodenia IsNot Nothing Then
                Me.lFdf.Nahrad("StatNarodenia3", Zamestnanec.StatNarodenia.Stat, True)
            End If

            If Zamestnanec.Telefon IsNot Nothing Then
                Me.lFdf.Nahrad("Telefon5", Zamestnanec.Telefon.CisloNormal)
            End If
            If Zamestnanec.MailZamestnanca IsNot Nothing Then
                Me.lFdf.Nahrad("Mail5", Zamestnanec.MailZamestnanca.Cislo)
            End If

            If Zamestnanec.HlavnyUcet IsNot Nothing Then
                If Zamestnanec.HlavnyUcet.BankUstav IsNot Nothing Then
                    Me.lFdf.Nahrad("Banka6", Zamestnanec.HlavnyUcet.BankUstav.Kod)
                End If
                ' The IBAN is cut into six consecutive four-character groups at offsets 0, 4, 8,
                ' 12, 16 and 20, so it needs at least 24 characters. A 24-character IBAN fills all
                ' six groups exactly, and characters after the 24th are dropped. A shorter value
                ' raises ArgumentOutOfRangeException after the earlier groups have already been
                ' written.
                Me.lFdf.Nahrad("Ucet6A", Zamestnanec.HlavnyUcet.IBAN.Substring(0, 4))
                Me.lFdf.Nahrad("Ucet6B", Zamestnanec.HlavnyUcet.IBAN.Substring(4, 4))
                Me.lFdf.Nahrad("Ucet6C", Zamestnanec.HlavnyUcet.IBAN.Substring(8, 4))
                Me.lFdf.Nahrad("Ucet6D", Zamestnanec.HlavnyUcet.IBAN.Substring(12, 4))
                Me.lFdf.Nahrad("Ucet6E", Zamestnanec.HlavnyUcet.IBAN.Substring(16, 4))
                Me.lFdf.Nahrad("Ucet6F", Zamestnanec.HlavnyUcet.IBAN.Substring(20, 4))
            End If
            ' VlastnaOrganizacia comes from the application's global settings, not from the
            ' record. Whenever that organisation exists, ICO7 is written as "1", paired with its
            ' ICO in IcoDic7.
            Dim OZ = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If OZ IsNot Nothing Then
                Me.lFdf.Nahrad("Zamestnavatel17", OZ.Nazov, True)
                Me.lFdf.Nahrad("ICO7", "1")
                Me.lFdf.Nahrad("IcoDic7", OZ.ICO)
            End If
            AddDateToDictionary8zn("DatumVznikuPoistenia9", RLFO.DatumVznikuPoistenia)
            AddDateToDictionary8zn("DatumZruseniaPrihlasenia9", RLFO.DatumZruseniaPrihlasenia)
            ' The interruption start date is skipped only when in_RodDov is True and the absence
            ' is Rodičovská_dovolenka, the same case in which the RD dates below are written. The
            ' interruption reason is written only when in_RodDov is False, whatever the absence
            ' kind.
            If in_RodDov = False OrElse RLFO.DruhNepritomnosti <> enumDruhNepritomnosti.Rodičovská_dovolenka Then
                AddDateToDictionary8zn("DatumVznikuPrerusenia9", RLFO.DatumVznikuPrerusenia)
            End If
            If RLFO.DovodPrerusenia IsNot Nothing AndAlso in_RodDov = False Then
                Me.lFdf.Nahrad("DovodPrerusenia9", RLFO.DovodPrerusenia.Kod)
            End If
            AddDateToDictionary8zn("DatumZanikuPrerusenia9", RLFO.DatumZanikuPrerusenia)
            AddDateToDictionary8zn("DatumZanikuPoistenia9", RLFO.DatumZanikuPoistenia)
            If RLFO.TypRLFO = enumTypRLFO.Prerušenie Then
                ' Written only for the Prerušenie type, as 3 minus the PracPomerNaDobu enum
                ' integer, so 1 becomes "2" and 2 becomes "1".
                Me.lFdf.Nahrad("PracovnyPomer9", (3 - CInt(PracPom.PracPomerNaDobu)).ToString())
            End If
            AddDateToDictionary8zn("DatumNarodeniaDietata9", RLFO.DatumNarodeniaDietata)

            AddDateToDictionary8zn("DatumZaciatkuMD9", RLFO.DatumZaciatkuMD)
            AddDateToDictionary8zn("DatumUkonceniaMD9", RLFO.DatumSkonceniaMD)
            If in_RodDov = True AndAlso RLFO.DruhNepritomnosti = enumDruhNepritomnosti.Rodičovská_dovolenka Then
                Me.AddDateToDictionary8zn("DatumZaciatkuRD9", RLFO.DatumZaciatkuRD)
                Me.AddDateToDictionary8zn("DatumSkonceniaRD9", RLFO.DatumSkonceniaRD)
            End If

            ' Date.MinValue marks an unset date here, so such dates are left out instead of being
            ' passed to AddDateToDictionary8zn.
            If PracPom.OznUplatnenieOOP <> Date.MinValue Then
                Me.AddDateToDictionary8zn("DatumOOPuplatnenie", PracPom.OznUplatnenieOOP)
            End If
            If PracPom.OznUkoncUplatnenieOOP <> Date.MinValue Then
                Me.AddDateToDictionary8zn("DatumOOPukoncenie", PracPom.OznUkoncUplatnenieOOP)
            End If

            If PracPom.StatisObecPracoviska IsNot Nothing Then
                If Not String.IsNullOrEmpty(PracPom.StatisObecPracoviska.StatObce) Then
                    Dim Stat As tStat
                    ' StatObce is matched against tStat.StatKod through uow. Only a found state
                    ' writes its Skratka2, so an unmatched code leaves VykonPrace9 unwritten.
                    Stat = uow.FindObject(Of tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse("StatKod = ?", PracPom.StatisObecPracoviska.StatObce))
                    If Stat IsNot Nothing Then
                        Me.lFdf.Nahrad("VykonPrace9", Stat.Skratka2)
                    End If
                End If

            End If
            ' DatumVznikuPravnehoVztahu9 is written only for TypZamestnancaSPcislo from 3 through
            ' 13; values up to 2, and values of 14 or more, skip it.
            If (PracPom.Parametre.DruhRLFO.TypZamestnancaSPcislo > 2) AndAlso (PracPom.Parametre.DruhRLFO.TypZamestnancaSPcislo < 14) Then
                AddDateToDictionary8zn("DatumVznikuPravnehoVztahu9", RLFO.DatumVznikuPravnehoVztahu)
            End If

            ' The 2023 form takes the TypPracovnehoPomeru integer unchanged, whereas
            ' PripravParamRLFO2021 writes 3 minus it.
            Me.lFdf.Nahrad("PomerPracStat", CInt(PracPom.TypPracovnehoPomeru).ToString())

            If PracPom.Parametre.MiestoVykonuPrace IsNot Nothing Then Me.lFdf.Nahrad("MiestoVykonuPrace", PracPom.Parametre.MiestoVykonuPrace)

            ' For DruhZamestnania "000", UvazokHodin is split into whole hours and the fractional
            ' part times 100, each padded to two digits. For example, 7.5 gives "07" and "50",
            ' since the fraction is read as hundredths, not as minutes out of 60. Convert.ToInt32
            ' rounds half to even, so 7.125 gives "12" minutes. Any other kind writes "99" in both
            ' fields.
            If PracPom.DruhZamestnania.DruhZamestnania = "000" Then
                Me.lFdf.Nahrad("RozsahPracCasuHod", Int(PracPom.Parametre.UvazokHodin).ToString.PadLeft(2, "0"c))
                Me.lFdf.Nahrad("RozsahPracCasuMin", Convert.ToInt32((PracPom.Parametre.UvazokHodin - Int(PracPom.Parametre.UvazokHodin)) * 100).ToString.PadLeft(2, "0"c))
            Else
                Me.lFdf.Nahrad("RozsahPracCasuHod", "99")
                Me.lFdf.Nahrad("RozsahPracCasuMin", "99")
            End If


            If PracPom.StatisISCO08 IsNot Nothing Then
                Me.lFdf.Nahrad("DruhVykonavanejPrace", PracPom.StatisISCO08.Kod)
            End If

            AddDateToDictionary8zn("DatumVznikuZmeny11", RLFO.DatumVznikuZmeny)
            ' The fill-in date is today's local date with no time part, so the same record
            ' exported on different days differs here.
            AddDateToDictionary8zn("DatumVyplnenia11", Now.Date)
            If Not IsNothing(PouzivatelPam) Then
                ' These three fields are written only when PouzivatelPam is set. The name is Meno
                ' and Priezvisko joined by a space, and the trailing space is kept.
                Me.lFdf.Nahrad("Vyplnil11", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko & " ", True)
                Me.lFdf.Nahrad("Telefon11", PouzivatelPam.Telefon)
                Me.lFdf.Nahrad("Mail11", PouzivatelPam.Mail)
            End If

        End Sub

        ''' <summary>
        ''' Uses the same guards, field names and in_RodDov behaviour as PripravParamRLFO2023. It
        ''' writes no OOP dates, no MiestoVykonuPrace, no working-time range and no ISCO08 code, and
        ''' it encodes PomerPracStat differently.
        ''' </summary>
        Private Sub PripravParamRLFO2021(in_RodDov As Boolean)
            If sourceObject Is Nothing Then
                Exit Sub
            End If
            Dim RLFO As tPamRegistracnyListFO
            If sourceObject.GetType Is GetType(tPamRegistracnyListFO) Then
                RLFO = DirectCast(sourceObject, tPamRegistracnyListFO)
            Else
                Exit Sub
            End If
            If RLFO.PracovnyPomer Is Nothing Then
                Exit Sub
            End If
            Dim PracPom = RLFO.PracovnyPomer
            If PracPom.Zamestnanec Is Nothing Then
                Exit Sub
            End If
            Dim Zamestnanec = PracPom.Zamestnanec
            ' As in the 2023 method, type code 2 replaces TypRLFO when a Rodičovská_dovolenka
            ' record is exported with in_RodDov False.
            If in_RodDov = False AndAlso RLFO.DruhNepritomnosti = enumDruhNepritomnosti.Rodičovská_dovolenka Then
                Me.lFdf.Nahrad("TypRLFO", CInt(2).ToString())
            Else
                Me.lFdf.Nahrad("TypRLFO", CInt(RLFO.TypRLFO).ToString())
            End If


            If CBool(Zamestnanec.Zamestnanec) Then
                Me.lFdf.Nahrad("Zamestnanec", "1")
            End If
            If PracPom.Parametre IsNot Nothing Then
                ' Podzamestnanec: 0 , Zamestnanec: 1 až 13
                If PracPom.Parametre.DruhRLFO IsNot Nothing Then
                    Me.lFdf.Nahrad("TypZamestnanca", PracPom.Parametre.DruhRLFO.TypZamestnancaSPcislo.ToString())
                End If
            End If

            Dim SocPoistovna = Zamestnanec.SocPoistovna
            If SocPoistovna Is Nothing Then
                SocPoistovna = uow.FindObject(Of tSocPoistovna)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))
            End If
            If SocPoistovna IsNot Nothing Then
                Me.lFdf.Nahrad("ICZ", SocPoistovna.SpCisloPlatitela)
                ' 1. ZodpovednaOsoba nie je osobaPam ?
                If Not IsNothing(SocPoistovna.ZodpovednaOsoba) Then
                End If
            End If

            ' The same six-character split of RodneCislo applies here, with the same exception on
            ' shorter input.
            Me.lFdf.Nahrad("RodneCisloA", Zamestnanec.RodneCislo.Substring(0, 6))
            Me.lFdf.Nahrad("RodneCisloB", Zamestnanec.RodneCislo.Substring(6))
            Me.lFdf.Nahrad("Meno", Zamestnanec.Meno, True)
            Me.lFdf.Nahrad("Priezvisko", Zamestnanec.Priezvisko, True)
            If Zamestnanec.PostovaAdresa IsNot Nothing Then
                Me.lFdf.Nahrad("Ulica3", Zamestnanec.PostovaAdresa.Ulica, True)
                Me.lFdf.Nahrad("Supisne3", Zamestnanec.PostovaAdresa.Supisne)
                Me.lFdf.Nahrad("Orientacne3", Zamestnanec.PostovaAdresa.Orientacne)
                Me.lFdf.Nahrad("Obec3", Zamestnanec.PostovaAdresa.Mesto, True)
                If Not String.IsNullOrEmpty(Zamestnanec.PostovaAdresa.PSC) Then Me.lFdf.Nahrad("PSC3", Zamestnanec.PostovaAdresa?.PSC.Replace(" ", String.Empty))
                If Zamestnanec.PostovaAdresa.Stat IsNot Nothing Then
                    Me.lFdf.Nahrad("Stat3", Zamestnanec.PostovaAdresa.Stat.Skratka2)
                End If
            End If
            AddDateToDictionary8zn("DatumNarodenia3", Zamestnanec.DatumNarodenia)
            Me.lFdf.Nahrad("RodnePriezvisko3", Zamestnanec.RodnePriezvisko, True)
            If Zamestnanec.StatObcianstvo IsNot Nothing Then
                Me.lFdf.Nahrad("StatnaPrislusnost3", Zamestnanec.StatObcianstvo.PlnyNazov, True)
            End If
            Me.lFdf.Nahrad("Pohlavie3", CInt(Zamestnanec.Pohlavie).ToString())

            If Zamestnanec.KmenParametre IsNot Nothing Then
                If Zamestnanec.KmenParametre.RodinnyStav IsNot Nothing Then
                    Me.lFdf.Nahrad("Stav3", Zamestnanec.KmenParametre.RodinnyStav.RodinnyStavKod)
                End If
            End If
            If Zamestnanec.MiestoNarodenia IsNot Nothing Then
                Me.lFdf.Nahrad("MiestoNarodenia3", Zamestnanec.MiestoNarodenia.NazovObce, True)
            End If
            If Zamestnanec.StatNarodenia IsNot Nothing Then
                Me.lFdf.Nahrad("StatNarodenia3", Zamestnanec.StatNarodenia.Stat, True)
            End If

            If Zamestnanec.Telefon IsNot Nothing Then
                Me.lFdf.Nahrad("Telefon5", Zamestnanec.Telefon.CisloNormal)
            End If
            If Zamestnanec.MailZamestnanca IsNot Nothing Then
                Me.lFdf.Nahrad("Mail5", Zamestnanec.MailZamestnanca.Cislo)
            End If

            If Zamestnanec.HlavnyUcet IsNot Nothing Then
                If Zamestnanec.HlavnyUcet.BankUstav IsNot Nothing Then
                    Me.lFdf.Nahrad("Banka6", Zamestnanec.HlavnyUcet.BankUstav.Kod)
                End If
                ' The same 24-character requirement on IBAN holds here as in the 2023 method.
                Me.lFdf.Nahrad("Ucet6A", Zamestnanec.HlavnyUcet.IBAN.Substring(0, 4))
                Me.lFdf.Nahrad("Ucet6B", Zamestnanec.HlavnyUcet.IBAN.Substring(4, 4))
                Me.lFdf.Nahrad("Ucet6C", Zamestnanec.HlavnyUcet.IBAN.Substring(8, 4))
                Me.lFdf.Nahrad("Ucet6D", Zamestnanec.HlavnyUcet.IBAN.Substring(12, 4))
                Me.lFdf.Nahrad("Ucet6E", Zamestnanec.HlavnyUcet.IBAN.Substring(16, 4))
                Me.lFdf.Nahrad("Ucet6F", Zamestnanec.HlavnyUcet.IBAN.Substring(20, 4))
            End If
            Dim OZ = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If OZ IsNot Nothing Then
                Me.lFdf.Nahrad("Zamestnavatel17", OZ.Nazov, True)
                Me.lFdf.Nahrad("ICO7", "1")
                Me.lFdf.Nahrad("IcoDic7", OZ.ICO)
            End If
            AddDateToDictionary8zn("DatumVznikuPoistenia9", RLFO.DatumVznikuPoistenia)
            AddDateToDictionary8zn("DatumZruseniaPrihlasenia9", RLFO.DatumZruseniaPrihlasenia)
            If in_RodDov = False OrElse RLFO.DruhNepritomnosti <> enumDruhNepritomnosti.Rodičovská_dovolenka Then
                AddDateToDictionary8zn("DatumVznikuPrerusenia9", RLFO.DatumVznikuPrerusenia)
            End If
            If RLFO.DovodPrerusenia IsNot Nothing AndAlso in_RodDov = False Then
                Me.lFdf.Nahrad("DovodPrerusenia9", RLFO.DovodPrerusenia.Kod)
            End If
            AddDateToDictionary8zn("DatumZanikuPrerusenia9", RLFO.DatumZanikuPrerusenia)
            AddDateToDictionary8zn("DatumZanikuPoistenia9", RLFO.DatumZanikuPoistenia)
            If RLFO.TypRLFO = enumTypRLFO.Prerušenie Then
                Me.lFdf.Nahrad("PracovnyPomer9", (3 - CInt(PracPom.PracPomerNaDobu)).ToString())
            End If
            AddDateToDictionary8zn("DatumNarodeniaDietata9", RLFO.DatumNarodeniaDietata)
            AddDateToDictionary8zn("DatumZaciatkuMD9", RLFO.DatumZaciatkuMD)
            AddDateToDictionary8zn("DatumUkonceniaMD9", RLFO.DatumSkonceniaMD)
            ' Here the RD dates are followed directly by the place-of-work lookup, with no OOP
            ' dates in between.
            If in_RodDov = True AndAlso RLFO.DruhNepritomnosti = enumDruhNepritomnosti.Rodičovská_dovolenka Then
                Me.AddDateToDictionary8zn("DatumZaciatkuRD9", RLFO.DatumZaciatkuRD)
                Me.AddDateToDictionary8zn("DatumSkonceniaRD9", RLFO.DatumSkonceniaRD)
            End If
            If PracPom.StatisObecPracoviska IsNot Nothing Then
                If Not String.IsNullOrEmpty(PracPom.StatisObecPracoviska.StatObce) Then
                    Dim Stat As tStat
                    Stat = uow.FindObject(Of tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse("StatKod = ?", PracPom.StatisObecPracoviska.StatObce))
                    If Stat IsNot Nothing Then
                        Me.lFdf.Nahrad("VykonPrace9", Stat.Skratka2)
                    End If
                End If

            End If
            ' Uses the same 3-through-13 range on TypZamestnancaSPcislo as the 2023 method.
            If (PracPom.Parametre.DruhRLFO.TypZamestnancaSPcislo > 2) AndAlso (PracPom.Parametre.DruhRLFO.TypZamestnancaSPcislo < 14) Then
                AddDateToDictionary8zn("DatumVznikuPravnehoVztahu9", RLFO.DatumVznikuPravnehoVztahu)
            End If
            ' TypPracovnehoPomeru is inverted as 3 minus its integer, so 1 writes "2" and 2 writes
            ' "1". PripravParamRLFO2023 writes the value unchanged instead.
            Me.lFdf.Nahrad("PomerPracStat", (3 - CInt(PracPom.TypPracovnehoPomeru)).ToString())
            AddDateToDictionary8zn("DatumVznikuZmeny11", RLFO.DatumVznikuZmeny)
            AddDateToDictionary8zn("DatumVyplnenia11", Now.Date)
            ' As in the 2023 method, the filler's name, phone and mail come from PouzivatelPam and
            ' are skipped entirely when it is Nothing.
            If Not PouzivatelPam Is Nothing Then
                Me.lFdf.Nahrad("Vyplnil11", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko & " ", True)
                Me.lFdf.Nahrad("Telefon11", PouzivatelPam.Telefon)
                Me.lFdf.Nahrad("Mail11", PouzivatelPam.Mail)
            End If

        End Sub

    End Class
End Namespace
