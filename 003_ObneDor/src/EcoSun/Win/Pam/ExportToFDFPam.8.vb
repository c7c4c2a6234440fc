' Fills the field values of FDF forms from the object selected in sourceObject, the own
' organization and the global PAM settings reached through uow.AplikaciaData. The first three
' methods fill insurer registration forms and the last two fill employee forms. Each method first
' checks the exact runtime type of sourceObject and stops with a warning if it is wrong. Otherwise
' it writes named values into lFdf through Nahrad, NahradParameter or AddDateToDictionary. The
' insurer methods may store a bank account into the PAM settings and reload them before they read
' those settings.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam
Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam

    ''' <summary>
    ''' Needs sourceObject to be a tZdravPoistovna. It writes the branch code, payer number,
    ''' organization identity and address, payout day, bank account, the first statutory person's
    ''' name and contact fields. If sourceObject is Nothing, nothing is written and no warning is
    ''' shown.
    ''' </summary>
    Private Sub PripravParamVSZP()
        ' The date is built as day and month padded to two digits, followed by the year, with no
        ' separators. For example, 5 March 2024 becomes "05032024".
        Dim datumAktualny As String = Today.Day.ToString.PadLeft(2, "0"c) & Today.Month.ToString.PadLeft(2, "0"c) & Today.Year
        If sourceObject IsNot Nothing Then
            ' GetType compares exact runtime types, so an instance of a type derived from
            ' tZdravPoistovna is also rejected here.
            If sourceObject.GetType <> GetType(tZdravPoistovna) Then
                Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať FDF súbor !")
                Exit Sub
            End If
            Dim zv As tZdravPoistovna = sourceObject
            If zv Is Nothing Then Exit Sub
            ' Without a configured own organization, the method stops before any field is written,
            ' because every later field depends on it.
            Dim vlastnaOrg As tOrganizacia = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If vlastnaOrg Is Nothing Then Exit Sub
            lFdf.Nahrad("Pobocka", zv.ZpKodPobocky, False)
            lFdf.Nahrad("CisloZamestnavatela", zv.ZpCisloPlatitela, False)
            lFdf.Nahrad("Firma", vlastnaOrg.Nazov, True)
            lFdf.Nahrad("RC", vlastnaOrg.RodneCislo, False)
            lFdf.Nahrad("ICO", vlastnaOrg.ICO, False)
            If vlastnaOrg.PostovaAdresa IsNot Nothing Then
                Dim orientacne As String = vlastnaOrg.PostovaAdresa.Orientacne
                ' Orientacne is prefixed with a slash only when present. Ulica "Hlavna", Supisne
                ' "12" and Orientacne "3" give "Hlavna 12/3", and with no Orientacne the result is
                ' "Hlavna 12".
                If String.IsNullOrEmpty(orientacne) Then orientacne = String.Empty Else orientacne = $"/{orientacne}"
                lFdf.Nahrad("SidloUlica", vlastnaOrg.PostovaAdresa.Ulica & " " & vlastnaOrg.PostovaAdresa.Supisne & orientacne, True)
                lFdf.Nahrad("SidloObec", vlastnaOrg.PostovaAdresa.Mesto, True)
                ' Spaces are stripped from the postal code, so "811 01" is written as "81101". An
                ' empty code leaves the field unset.
                If Not String.IsNullOrEmpty(vlastnaOrg.PostovaAdresa.PSC) Then lFdf.Nahrad("SidloPsc", vlastnaOrg.PostovaAdresa?.PSC.Replace(" ", String.Empty), False)
            End If

            ' nastav is the shared global PAM settings object, and later steps read VyplatnyDen
            ' and PamUcetNaVykazy from it.
            Dim nastav As tNastaveniaPamGlobal = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
            'ak nemam nastaveny ucet na vykazy, nacitam si to co mam nastavene v organizacii
            If nastav.PamUcetNaVykazy Is Nothing AndAlso vlastnaOrg.HlavnyUcet IsNot Nothing Then
                ' The organization's main account is stored into the PAM settings by this call.
                ' nastav.Reload then re-reads the object so the check on PamUcetNaVykazy further
                ' down sees the stored account.
                DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(vlastnaOrg.HlavnyUcet.Oid, uow.AplikaciaData)
                nastav.Reload()
            End If
            ' A configured payout day from 1 to 31 is capped at the last day of the month after
            ' the period month. For period 1 of 2024 the cap is 29 (February), so a setting of 31
            ' yields 29 and a setting of 15 yields 15.
            If nastav.VyplatnyDen > 0 AndAlso nastav.VyplatnyDen <= 31 Then
                ' The first day of the period month plus two months, minus one day, gives the last
                ' day of the following month. For Obdobie 12 the chain runs 1 Dec, then 1 Feb of
                ' the next year, then 31 Jan. Obdobie must lie in 1 to 12 or the DateTime
                ' constructor throws.
                Dim dat As DateTime = New DateTime(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1)
                dat = dat.AddMonths(2)
                dat = dat.AddDays(-1)
                Dim den As Integer = dat.Day
                If nastav.VyplatnyDen > den Then
                    lFdf.Nahrad("DenVyplaty", den.ToString, False)
                Else
                    lFdf.Nahrad("DenVyplaty", nastav.VyplatnyDen.ToString, False)
                End If

            Else
                ' An unset or out-of-range payout day falls back to the same last day of the
                ' following month.
                lFdf.Nahrad("DenVyplaty", New DateTime(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(2).AddDays(-1).Day.ToString, False)
            End If
            lFdf.Nahrad("DatumVznikuZmeny", datumAktualny, False)

            ' The bank fields are written only when an account exists, either configured or just
            ' copied from the organization above. The bank code additionally needs a BankUstav.
            If nastav.PamUcetNaVykazy IsNot Nothing Then
                If nastav.PamUcetNaVykazy.BankUstav IsNot Nothing Then lFdf.Nahrad("KodBanky", nastav.PamUcetNaVykazy.BankUstav.Kod, False)
                lFdf.Nahrad("Ucet", nastav.PamUcetNaVykazy.CisloUctu, False)
                lFdf.Nahrad("IBAN", nastav.PamUcetNaVykazy.IBAN, False)
            End If

            ' The statutory person comes from the global settings, not from the organization.
            ' Telephone, fax and e-mail are taken from the organization record.
            Dim zastupca As tOsoba = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1
            If zastupca IsNot Nothing Then lFdf.Nahrad("Zastupca", zastupca.CeleMeno, True)
            If vlastnaOrg.Telefon IsNot Nothing Then lFdf.Nahrad("TelefonOrganizacie", vlastnaOrg.Telefon.CisloNormal, False)
            If vlastnaOrg.Fax IsNot Nothing Then lFdf.Nahrad("FaxOrganizacie", vlastnaOrg.Fax.CisloNormal, False)
            If vlastnaOrg.Mail IsNot Nothing Then lFdf.Nahrad("EmailOrganizacie", vlastnaOrg.Mail.Cislo, False)
            lFdf.Nahrad("Datum", datumAktualny, False)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same type check, organization fields and account fallback as the first method, but
    ''' with different field names. It adds a contact-person block built from the logged-in PAM user
    ''' and separate statutory contact fields.
    ''' </summary>
    Private Sub PripravParamDOVERA()
        Dim datumAktualny As String = Today.Day.ToString.PadLeft(2, "0"c) & Today.Month.ToString.PadLeft(2, "0"c) & Today.Year

        If sourceObject IsNot Nothing Then
            If sourceObject.GetType <> GetType(tZdravPoistovna) Then
                Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať FDF súbor !")
                Exit Sub
            End If
            Dim zv As tZdravPoistovna = sourceObject

            If zv Is Nothing Then Exit Sub

            Dim vlastnaOrg As tOrganizacia = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If vlastnaOrg Is Nothing Then Exit Sub
            lFdf.Nahrad("Pobocka", zv.ZpKodPobocky, False)
            lFdf.Nahrad("CisloPlatitela", zv.ZpCisloPlatitela, False)
            lFdf.Nahrad("Firma", vlastnaOrg.Nazov, True)
            lFdf.Nahrad("RodneCislo", vlastnaOrg.RodneCislo, False)
            lFdf.Nahrad("Ico", vlastnaOrg.ICO, False)
            If vlastnaOrg.PostovaAdresa IsNot Nothing Then
                Dim orientacne As String = vlastnaOrg.PostovaAdresa.Orientacne
                If String.IsNullOrEmpty(orientacne) Then orientacne = String.Empty Else orientacne = $"/{orientacne}"
                lFdf.Nahrad("SidloUlica", vlastnaOrg.PostovaAdresa.Ulica & " " & vlastnaOrg.PostovaAdresa.Supisne & orientacne, True)
                lFdf.Nahrad("SidloObec", vlastnaOrg.PostovaAdresa.Mesto, True)
                If Not String.IsNullOrEmpty(vlastnaOrg.PostovaAdresa.PSC) Then lFdf.Nahrad("SidloPsc", vlastnaOrg.PostovaAdresa?.PSC.Replace(" ", String.Empty), False)
            End If

            Dim nastav As tNastaveniaPamGlobal = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
            'ak nemam nastaveny ucet na vykazy, nacitam si to co mam nastavene v organizacii
            If nastav.PamUcetNaVykazy Is Nothing AndAlso vlastnaOrg.HlavnyUcet IsNot Nothing Then
                DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(vlastnaOrg.HlavnyUcet.Oid, uow.AplikaciaData)
                nastav.Reload()
            End If
            ' A missing or out-of-range payout day becomes 31, which the comparison below caps to
            ' the month length. It therefore yields the same result as the explicit fallback in
            ' the first method.
            Dim den As Integer
            If nastav.VyplatnyDen > 0 AndAlso nastav.VyplatnyDen <= 31 Then
                den = nastav.VyplatnyDen
            Else
                den = 31
            End If

            Dim dat As DateTime = New DateTime(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1)
            dat = dat.AddMonths(2)
            dat = dat.AddDays(-1)
            Dim poslenDenMesiaca As Integer = dat.Day
            ' Example: period 4 gives 1 Apr, then 1 Jun, then 31 May, so poslenDenMesiaca is 31. A
            ' setting of 25 is written as 25, and the default 31 is written as 31.
            If poslenDenMesiaca < den Then
                lFdf.Nahrad("DenVyplaty", poslenDenMesiaca.ToString, False)
            Else

                lFdf.Nahrad("DenVyplaty", den.ToString, False)
            End If

            lFdf.Nahrad("DatumPovinnosti", datumAktualny, False)
            If nastav.PamUcetNaVykazy IsNot Nothing Then
                ' CelyUcet is written here as a single value, whereas the other insurer forms
                ' split the account into a bank code and a number.
                lFdf.Nahrad("CelyUcet", nastav.PamUcetNaVykazy.CelyUcet, False)
                lFdf.Nahrad("IBAN", nastav.PamUcetNaVykazy.IBAN, False)
            End If

            ' kontaktna osoba
            Dim kontaktnaOsoba As tOsoba = Nothing
            ' The contact person is resolved from PouzivatelPam. When no person is found, the
            ' whole contact block below is skipped, including the user's own name, telephone and
            ' e-mail.
            If PouzivatelPam IsNot Nothing Then kontaktnaOsoba = AplikaciaDataEcosun.AktualnaOsobaFromUnit(PouzivatelPam, uow, Nothing)

            If kontaktnaOsoba IsNot Nothing Then
                lFdf.Nahrad("KontaktnaOsoba", kontaktnaOsoba.CeleMeno, True)
                ' Vystavil, Telefon and Email come from the user record itself. KontaktnaOsoba,
                ' Funkcia, Mobil and Fax come from the resolved person.
                lFdf.Nahrad("Vystavil", $"{PouzivatelPam.Meno} {PouzivatelPam.Priezvisko}", True)
                lFdf.Nahrad("Funkcia", kontaktnaOsoba.Funkcia, True)
                If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then lFdf.Nahrad("Telefon", PouzivatelPam.Telefon, False)
                If kontaktnaOsoba.Mobil IsNot Nothing Then lFdf.Nahrad("Mobil", kontaktnaOsoba.Mobil.CisloNormal, False)
                If kontaktnaOsoba.Fax IsNot Nothing Then lFdf.Nahrad("Fax", kontaktnaOsoba.Fax.CisloNormal, False)
                If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then lFdf.Nahrad("Email", PouzivatelPam.Mail, False)
            End If
            ' statutar
            Dim statutar As tOsoba = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1
            ' Each statutory contact field is written only when the matching organization record
            ' exists.
            If statutar IsNot Nothing Then lFdf.Nahrad("Statutar", statutar.CeleMeno, True)
            If vlastnaOrg.Telefon IsNot Nothing Then lFdf.Nahrad("TelefonStatutar", vlastnaOrg.Telefon.CisloNormal, False)
            If vlastnaOrg.Mobil IsNot Nothing Then lFdf.Nahrad("MobilStatutar", vlastnaOrg.Mobil.CisloNormal, False)
            If vlastnaOrg.Fax IsNot Nothing Then lFdf.Nahrad("FaxStatutar", vlastnaOrg.Fax.Cislo, False)
            If vlastnaOrg.Mail IsNot Nothing Then lFdf.Nahrad("EmailStatutar", vlastnaOrg.Mail.Cislo, False)

            lFdf.Nahrad("DatumVyplnenia", datumAktualny, False)
        End If
    End Sub

    ''' <summary>
    ''' Fills the third insurer form, which has no branch field. It splits the postal code and the
    ''' current date into separate parts, and the same date parts are written twice, once for the
    ''' creation date and once for the statutory signature.
    ''' </summary>
    Private Sub PripravParamUNION()
        ' Day and month are padded to two digits and the year is left unpadded. For example, 7
        ' September 2024 gives "07", "09" and "2024".
        Dim denVzniku As String = Today.Day.ToString.PadLeft(2, "0"c)
        Dim mesiacVzniku As String = Today.Month.ToString.PadLeft(2, "0"c)
        Dim rokVzniku As String = Today.Year.ToString
        If sourceObject IsNot Nothing Then
            If sourceObject.GetType <> GetType(tZdravPoistovna) Then
                Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať FDF súbor !")
                Exit Sub
            End If
            Dim zv As tZdravPoistovna = sourceObject
            If zv Is Nothing Then Exit Sub
            Dim vlastnaOrg As tOrganizacia = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If vlastnaOrg Is Nothing Then Exit Sub

            lFdf.Nahrad("CisloPlatitela", zv.ZpCisloPlatitela, False)
            lFdf.Nahrad("Firma", vlastnaOrg.Nazov, True)
            lFdf.Nahrad("RodneCislo", vlastnaOrg.RodneCislo, False)
            lFdf.Nahrad("ICO", vlastnaOrg.ICO, False)
            If vlastnaOrg.PostovaAdresa IsNot Nothing Then
                Dim orientacne As String = vlastnaOrg.PostovaAdresa.Orientacne
                If String.IsNullOrEmpty(orientacne) Then orientacne = String.Empty Else orientacne = $"/{orientacne}"
                lFdf.Nahrad("SidloUlica", vlastnaOrg.PostovaAdresa.Ulica & " " & vlastnaOrg.PostovaAdresa.Supisne & orientacne, True)
                lFdf.Nahrad("SidloObec", vlastnaOrg.PostovaAdresa.Mesto, True)
                ' Spaces are removed before the length check, so "811 01" becomes "81101".
                Dim vlastnaOrgPsc As String = vlastnaOrg.PostovaAdresa?.PSC.Replace(" ", String.Empty)
                If Not String.IsNullOrEmpty(vlastnaOrgPsc) Then
                    vlastnaOrgPsc = vlastnaOrgPsc.Replace(" ", String.Empty)
                    ' Only a code of exactly five characters is split, into the first three and
                    ' the last two, so "81101" gives "811" and "01". Any other length leaves both
                    ' fields unset.
                    If vlastnaOrgPsc.Length = 5 Then
                        lFdf.Nahrad("SidloPsc3", vlastnaOrgPsc.Substring(0, 3), False)
                        lFdf.Nahrad("SidloPsc2", vlastnaOrgPsc.Substring(3, 2), False)
                    End If
                End If
            End If

            ' The payout day starts at 31 and is overwritten below, either from a valid setting or
            ' with 31 again.
            Dim den As Integer = 31
            Dim nastav As tNastaveniaPamGlobal = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
            'ak nemam nastaveny ucet na vykazy, nacitam si to co mam nastavene v organizacii
            If nastav.PamUcetNaVykazy Is Nothing AndAlso vlastnaOrg.HlavnyUcet IsNot Nothing Then
                DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(vlastnaOrg.HlavnyUcet.Oid, uow.AplikaciaData)
                nastav.Reload()
            End If

            If nastav.VyplatnyDen > 0 AndAlso nastav.VyplatnyDen <= 31 Then
                den = nastav.VyplatnyDen
            Else
                den = 31
            End If
            Dim dat As DateTime = New DateTime(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1)
            dat = dat.AddMonths(2)
            dat = dat.AddDays(-1)
            Dim poslenDenMesiaca As Integer = dat.Day
            ' The same capping as in the other insurer forms applies. Period 1 of 2023 gives 28,
            ' so a setting of 30 is written as 28.
            If poslenDenMesiaca < den Then
                lFdf.Nahrad("DenVyplaty", poslenDenMesiaca.ToString, False)
            Else

                lFdf.Nahrad("DenVyplaty", den.ToString, False)
            End If

            lFdf.Nahrad("DenVzniku", denVzniku, False)
            lFdf.Nahrad("MesiacVzniku", mesiacVzniku, False)
            lFdf.Nahrad("RokVzniku", rokVzniku, False)
            If nastav.PamUcetNaVykazy IsNot Nothing Then
                If nastav.PamUcetNaVykazy.BankUstav IsNot Nothing Then lFdf.Nahrad("KodBanky", nastav.PamUcetNaVykazy.BankUstav.Kod, False)
                lFdf.Nahrad("CisloUctu", nastav.PamUcetNaVykazy.CisloUctu, False)
                lFdf.Nahrad("IBAN", nastav.PamUcetNaVykazy.IBAN, False)
            End If

            Dim statutar As tOsoba = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1
            If statutar IsNot Nothing Then lFdf.Nahrad("StatutarOsoba", statutar.CeleMeno, True)
            If vlastnaOrg.Telefon IsNot Nothing Then lFdf.Nahrad("StatutarTelefon", vlastnaOrg.Telefon.CisloNormal, False)
            If vlastnaOrg.Fax IsNot Nothing Then lFdf.Nahrad("StatutarFax", vlastnaOrg.Fax.Cislo, False)
            If vlastnaOrg.Mail IsNot Nothing Then lFdf.Nahrad("StatutarEmail", vlastnaOrg.Mail.Cislo, False)
            ' The signature date reuses the values computed at the start of the method, so both
            ' date groups always match.
            lFdf.Nahrad("StatutarDen", denVzniku, False)
            lFdf.Nahrad("StatutarMesiac", mesiacVzniku, False)
            lFdf.Nahrad("StatutarRok", rokVzniku, False)

        End If

    End Sub

    ''' <summary>
    ''' Needs sourceObject to be a tPamPracovnyPomer with an employee. It writes the employee's
    ''' personal and address data, the employer, the three declaration check fields, up to ten
    ''' children and today's date. Checked fields are written as "1", and unchecked ones are left
    ''' unset.
    ''' </summary>
    Private Sub PripravParamVyhlasenieNC()
        If sourceObject IsNot Nothing Then
            If sourceObject.GetType <> GetType(tPamPracovnyPomer) Then
                Info.Vystraha("Vyberte pracovný pomer pre ktorý sa bude generovať FDF súbor !")
                Exit Sub
            End If
            Dim pp As tPamPracovnyPomer = sourceObject

            If pp Is Nothing Then Exit Sub
            Dim zamestnanec As tPamKmen = pp.Zamestnanec
            If zamestnanec Is Nothing Then Exit Sub
            lFdf.Nahrad("priezvisko", zamestnanec.Priezvisko, True)
            lFdf.Nahrad("meno", zamestnanec.Meno, True)
            lFdf.Nahrad("rodnecislo", zamestnanec.RodneCislo, False)
            If zamestnanec.Titul IsNot Nothing Then lFdf.Nahrad("titul", zamestnanec.Titul.Titul, False)
            If zamestnanec.TitulZa IsNot Nothing Then lFdf.Nahrad("titulza", zamestnanec.TitulZa.TitulZa, False)
            If zamestnanec.KmenParametre IsNot Nothing AndAlso zamestnanec.KmenParametre.RodinnyStav IsNot Nothing Then lFdf.Nahrad("rodinnystav", zamestnanec.KmenParametre.RodinnyStav.RodinnyStav, False)
            If zamestnanec.PostovaAdresa IsNot Nothing Then
                If Not String.IsNullOrEmpty(zamestnanec.PostovaAdresa.Ulica) Then lFdf.Nahrad("ulica", zamestnanec.PostovaAdresa.Ulica, True)
                ' The house number joins Supisne and Orientacne with a slash when both exist, and
                ' otherwise uses whichever one is present. "12" with "3" gives "12/3", "3" alone
                ' gives "3", and neither gives an empty string that is still written.
                Dim cislo As String = String.Empty
                If Not String.IsNullOrEmpty(zamestnanec.PostovaAdresa.Supisne) Then cislo = zamestnanec.PostovaAdresa.Supisne
                If Not String.IsNullOrEmpty(zamestnanec.PostovaAdresa.Orientacne) Then
                    If String.IsNullOrEmpty(cislo) Then
                        cislo = zamestnanec.PostovaAdresa.Orientacne
                    Else
                        cislo &= "/" & zamestnanec.PostovaAdresa.Orientacne
                    End If
                End If
                lFdf.Nahrad("cislo", cislo, False)

                If Not String.IsNullOrEmpty(zamestnanec.PostovaAdresa.Mesto) Then lFdf.Nahrad("obec", zamestnanec.PostovaAdresa.Mesto, True)
                If Not String.IsNullOrEmpty(zamestnanec.PostovaAdresa.PSC) Then lFdf.Nahrad("psc", zamestnanec.PostovaAdresa.PSC.Replace(" ", String.Empty), False)
                If zamestnanec.PostovaAdresa.Stat IsNot Nothing Then lFdf.Nahrad("stat", zamestnanec.PostovaAdresa.Stat.Skratka2, False)
            End If

            Dim vlastnaOrg As tOrganizacia = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If vlastnaOrg IsNot Nothing Then
                Dim zamestnavatel As String = vlastnaOrg.Nazov
                Dim zamestnavatelAdresa As String = String.Empty
                If vlastnaOrg.PostovaAdresa IsNot Nothing Then zamestnavatelAdresa = vlastnaOrg.PostovaAdresa.CelaAdresa
                ' The application year selects the form layout. From 2025 on, name and address go
                ' into one field, such as "Firma, Hlavna 12, 81101 Mesto". Before 2025 they are
                ' written as two separate fields.
                Dim rok As Integer = Fw.Base.ExtensionsString.ToInteger(uow.AplikaciaData.ROT.AppRok.Rok)
                If rok >= 2025 Then
                    If vlastnaOrg.PostovaAdresa IsNot Nothing Then zamestnavatel &= ", " & vlastnaOrg.PostovaAdresa.CelaAdresa
                    lFdf.Nahrad("zamestnavatel", zamestnavatel, True)
                Else
                    lFdf.Nahrad("zamestnavatel", zamestnavatel, True)
                    lFdf.Nahrad("zamestnavateladresa", zamestnavatelAdresa, True)
                End If
            End If

            ' Each check field depends on its own flag, and a missing Parametre leaves both
            ' related fields unset.
            If pp.Parametre IsNot Nothing AndAlso pp.Parametre.UplatnitNezdanitelneMinimum Then lFdf.Nahrad("uplatnujemNCZD", "1", False)
            If pp.Zamestnanec.PamKmenParametre IsNot Nothing AndAlso pp.Zamestnanec.PamKmenParametre.DochodcaZrazky Then lFdf.Nahrad("poberamdochodok", "1", False)
            If pp.Parametre IsNot Nothing AndAlso pp.Parametre.UplatnitBonus Then lFdf.Nahrad("uplatnujemDB", "1", False)
            ' Idx counts only the children actually written, so the numbered fields run Dieta1,
            ' Dieta2 and onward without gaps even when some family rows are skipped.
            Dim Idx As Integer = 0
            For Each deti As tPamRodina In pp.Zamestnanec.Rodina
                If deti.TypOsoby <> enumTypOsoby.Dieta Then Continue For
                ' Children are written only when TlacitAjDeti is set. A row must be of type Dieta
                ' and be marked as both VyzivovanaOsoba and DanovyBonus. Once ten have been
                ' written, further children are ignored.
                If TlacitAjDeti Then
                    If deti.VyzivovanaOsoba AndAlso deti.DanovyBonus AndAlso Idx < 10 Then
                        Idx = Idx + 1
                        lFdf.Nahrad($"Dieta{Idx}", $"{deti.Meno} {deti.Priezvisko}", False)
                        Dim rok As Integer = Fw.Base.ExtensionsString.ToInteger(uow.AplikaciaData.ROT.AppRok.Rok)
                        ' From 2025 the birth field receives the child's birth number as text.
                        ' Earlier years pass DatumNarodenia to AddDateToDictionary instead.
                        If rok >= 2025 Then
                            lFdf.Nahrad($"DietaNarodeny{Idx}", deti.RodneCislo, False)
                        Else
                            AddDateToDictionary($"DietaNarodeny{Idx}", deti.DatumNarodenia)
                        End If

                    End If
                End If
            Next
            ' Today's date is added last and only on the successful path, not after any of the
            ' early exits.
            AddDateToDictionary("dna", Today)
        End If

    End Sub

    ''' <summary>
    ''' Needs sourceObject to be a tPamPracovnyPomer with an employee. It writes the employee data,
    ''' marks either the start or the end variant of the notice and fills the employer name and
    ''' address.
    ''' </summary>
    Private Sub PripravParamOznamenieStudent()
        If sourceObject IsNot Nothing Then
            If sourceObject.GetType <> GetType(tPamPracovnyPomer) Then
                Info.Vystraha("Vyberte pracovný pomer pre ktorý sa bude generovať FDF súbor !")
                Exit Sub
            End If
            Dim pp As tPamPracovnyPomer = sourceObject

            If pp Is Nothing Then Exit Sub
            Dim zamestnanec As tPamKmen = pp.Zamestnanec
            If zamestnanec Is Nothing Then Exit Sub
            If zamestnanec.PostovaAdresa IsNot Nothing Then lFdf.Nahrad("adresazamestnanec", zamestnanec.PostovaAdresa.CelaAdresa, True)
            lFdf.Nahrad("Priezvisko", zamestnanec.Priezvisko, True)
            lFdf.Nahrad("Meno", zamestnanec.Meno, True)
            lFdf.Nahrad("rodnecislo", zamestnanec.RodneCislo, False)
            If zamestnanec.Titul IsNot Nothing Then lFdf.Nahrad("Titul", zamestnanec.Titul.Titul, False)
            ' An OznUkoncUplatnenieOOP equal to Date.MinValue selects the start variant, and any
            ' other value selects the end variant. In both branches the date is formatted as
            ' "dd.MM.yyyy", for example "01.09.2024".
            If pp.OznUkoncUplatnenieOOP = Date.MinValue Then
                lFdf.NahradParameter("Zaciatok", "1", False)
                lFdf.Nahrad("OznamenieOOPzac", pp.Zaciatok.ToString("dd.MM.yyyy"), False)
            Else
                lFdf.NahradParameter("Koniec", "1", False)
                lFdf.Nahrad("OznamenieOOPkon", pp.Zaciatok.ToString("dd.MM.yyyy"), False)
            End If

            Dim vlastnaOrg As tOrganizacia = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            ' Without an own organization the method stops here, after the employee fields are
            ' written. In that case the employer fields and the closing date "Dna" stay unset.
            If vlastnaOrg Is Nothing Then Exit Sub
            lFdf.Nahrad("Zamestnavatel", vlastnaOrg.Nazov, True)
            If vlastnaOrg.PostovaAdresa IsNot Nothing Then
                If vlastnaOrg.PostovaAdresa IsNot Nothing Then
                    ' The address goes to "Adresafo" when the organization has a FyzickaOsoba, and
                    ' to "Adresapo" otherwise, so only one of the two fields is ever filled.
                    If vlastnaOrg.FyzickaOsoba IsNot Nothing Then
                        lFdf.Nahrad("Adresafo", vlastnaOrg.PostovaAdresa.CelaAdresa, True)
                    Else
                        lFdf.Nahrad("Adresapo", vlastnaOrg.PostovaAdresa.CelaAdresa, True)
                    End If
                End If
            End If
            ' Today's date is added only when the own organization exists.
            AddDateToDictionary("Dna", Today)
        End If

    End Sub

End Class
End Namespace
