' Builds the body of the monthly social insurance contribution report as XML. There are two
' layouts: the method with the 2021 suffix and the one without it. Both write through the shared
' lXml writer and read data through the unit of work uow. Each method resolves the insurer and the
' own organisation, then writes in order: the period and payment date, the employer identification
' and bank account, the contribution totals from the stored tVykazSocialnaPoistovna for
' lAktualnyMesiac and lAktualnyRok, the responsible person and issue details, and one attachment
' row per employee. Every StartElementText is paired with a later EndElement in strict nesting
' order, and each method closes one level more than it opens, so it must be called while an outer
' element is already open. The layouts differ in the bank name element, one warning text and the
' helper that writes each employee row.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Spreadsheet
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports DevExpress.Utils
Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam


    ''' <summary>
    ''' Writes the 2021 layout into lXml. When in_ClassSP is given it must be a TlacakVykazySP,
    ''' because DirectCast throws for any other type. charakterDavky 2 marks the report as "O" and
    ''' any other value as "R". A supplied triedenie replaces the row ordering; without it, rows are
    ''' ordered by the employee's RodneCislo.
    ''' </summary>
    Private Sub ReplaceAllNodesMVPPforSPText2021(ByVal vppType As String, ByRef in_ClassSP As Object, Optional charakterDavky As Integer = 1, Optional triedenie As SortingCollection = Nothing)

        ' The insurer comes from the form's lookup when a form is passed, otherwise from a lookup
        ' by its fixed name. It supplies the variable symbol, the report lookup key, the municipal
        ' police flag and the responsible person.
        Dim socka As tSocPoistovna
        If in_ClassSP IsNot Nothing Then
            socka = CType(DirectCast(in_ClassSP, TlacakVykazySP).BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna)
        Else
            socka = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))
        End If
        ' If the insurer or, just below, the own organisation is missing, the method returns
        ' before writing any element.
        If socka Is Nothing Then Exit Sub

        Dim organizacia As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        If organizacia Is Nothing Then
            Exit Sub
        End If
        ' The period text is written directly followed by the four-digit year, with no separator
        ' between them.
        lXml.ElementHodnotaText("obdobie", $"{uow.AplikaciaData.ROT.ObdobieStr}{uow.AplikaciaData.ROT.AppRok.Rok}")

        Dim vter As String
        Dim vyplatny_den As Integer = 31
        Dim nastavenia As tNastaveniaPamGlobal
        nastavenia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        ' When the PAM settings have no report account but the organisation has a main account,
        ' that account's Oid is handed to DoplnUcetDoNastaveniaPAM. The settings are then reloaded
        ' so that the later "ucet" block reads the refreshed PamUcetNaVykazy.
        If nastavenia.PamUcetNaVykazy Is Nothing Then
            If organizacia.HlavnyUcet IsNot Nothing Then
                DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(organizacia.HlavnyUcet.Oid, uow.AplikaciaData)
                nastavenia.Reload()
            End If
        End If
        ' A configured pay day outside 1..31 falls back to 31. The day is clamped to the length of
        ' the following month further below.
        If nastavenia.VyplatnyDen > 0 AndAlso (nastavenia.VyplatnyDen <= 31) Then
            vyplatny_den = nastavenia.VyplatnyDen
        Else
            vyplatny_den = 31
        End If
        Dim dat_vyplaty As Date
        Dim pociet_dni_obdobia As Integer
        ' Going to the first day of the period, adding two months and subtracting one day gives
        ' the last day of the month after the period. For example, January 2021 gives 28 February,
        ' so the value is 28; December gives 31 January of the next year, so the value is 31.
        pociet_dni_obdobia = (New Date(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(2).AddDays(-1)).Day ' Day - returns the days of a month of a DateTime.
        dat_vyplaty = Nothing
        ' The payment date always falls in the month after the period, rolling into January of the
        ' next year for period 12. For example, pay day 31 in January 2021 becomes 28.02.2021, and
        ' pay day 15 in December 2021 becomes 15.01.2022.
        If vyplatny_den > pociet_dni_obdobia Then
            dat_vyplaty = New Date(CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, CInt(uow.AplikaciaData.ROT.AppRok.Rok) + 1, CInt(uow.AplikaciaData.ROT.AppRok.Rok))), CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, 1, uow.AplikaciaData.ROT.Obdobie + 1)), pociet_dni_obdobia)
        Else
            dat_vyplaty = New Date(CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, CInt(uow.AplikaciaData.ROT.AppRok.Rok) + 1, uow.AplikaciaData.ROT.AppRok.Rok)), CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, 1, uow.AplikaciaData.ROT.Obdobie + 1)), vyplatny_den)
        End If

        lXml.ElementHodnotaText("denVyplaty", dat_vyplaty.ToString("dd.MM.yyyy"))
        lXml.ElementHodnotaText("typVykazu", IIf(charakterDavky = 2, "O", "R").ToString)

        lXml.StartElementText("zamestnavatel")
        lXml.StartElementText("identifikacia")
        lXml.ElementHodnotaText("variabilnySymbol", socka?.VariabilnySymbol)

        lXml.StartElementText("identifikator")

        ' Without a DIČ only a warning is shown and "identifikator" stays empty. A DIČ longer than
        ' 10 characters is cut to its first 10.
        If String.IsNullOrEmpty(organizacia.DIC) Then
            Info.Vystraha("Zamestnávateľ nemá vyplnené DIČ (vlastná organizácia)!")
        Else
            If organizacia.DIC.Length > 10 Then
                lXml.ElementHodnotaText("dic", organizacia.DIC.Substring(0, 10))
            Else
                lXml.ElementHodnotaText("dic", organizacia.DIC)
            End If
        End If
        lXml.EndElement()
        lXml.ElementHodnotaText("nazov", organizacia.Nazov)

        ' The landline number takes precedence over the mobile one. With neither, no "tel" element
        ' is written and only a warning is raised.
        If organizacia.Telefon IsNot Nothing Then
            lXml.ElementHodnotaText("tel", organizacia.Telefon.Cislo)
        ElseIf organizacia.Mobil IsNot Nothing Then
            lXml.ElementHodnotaText("tel", organizacia.Mobil.Cislo)
        Else
            Info.Vystraha("Zamestnávateľ nemá vyplnené číslo telefón, alebo mobil!")
        End If
        ' A missing organisation mail still produces a "mail" element, written as an empty string
        ' with the extra True argument.
        If organizacia.Mail IsNot Nothing Then
            lXml.ElementHodnotaText("mail", organizacia.Mail.Cislo)
        Else
            lXml.ElementHodnotaText("mail", String.Empty, True)
        End If
        lXml.EndElement()


        ' Spaces are stripped from the IBAN before writing. An empty IBAN leaves "ucet" empty
        ' without any warning, while a missing account raises the warning.
        lXml.StartElementText("ucet")
        If nastavenia.PamUcetNaVykazy IsNot Nothing Then
            vter = nastavenia.PamUcetNaVykazy.IBAN
            If Not String.IsNullOrEmpty(vter) Then
                vter = vter.Replace(" ", String.Empty)
                lXml.ElementHodnotaText("iban", vter)
            End If
        Else
            Info.Vystraha("Zamestnávateľ nemá uvedený účet!", "Nastaveniach PAM vyberte účet zamestnávateľa!")
        End If
        lXml.EndElement()
        lXml.EndElement()

        Dim DM As tVykazSocialnaPoistovna
        ' The stored report is looked up by month, year and insurer Oid. DM is used below without
        ' a check, so such a report must already exist for lAktualnyMesiac, lAktualnyRok and this
        ' insurer.
        DM = CType(uow.FindObject(GetType(tVykazSocialnaPoistovna), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=?", NameOf(tVykazSocialnaPoistovna.Mesiac), NameOf(tVykazSocialnaPoistovna.Rok), NameOf(tVykazSocialnaPoistovna.SocPoistovna), NameOf(Data.tSocPoistovna.Oid)), lAktualnyMesiac, lAktualnyRok, socka.Oid)), Data.tVykazSocialnaPoistovna) ' tVykaz ma byt v aplikacii prihlaseny roku!

        lXml.StartElementText("poistne")

        lXml.StartElementText("np")
        ' The custom format always gives at least one integer digit and exactly two decimals, with
        ' no group separators, and the comma replacement makes the decimal point
        ' culture-independent. For example, 1234.5 formatted under a comma-decimal culture gives
        ' "1234,50", which is written as "1234.50".
        lXml.ElementHodnotaText("npZamtel", String.Format("{0:############0.00}", DM.NPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("npZamnec", String.Format("{0:############0.00}", DM.NPZamestnanec).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("sp")
        lXml.ElementHodnotaText("spZamtel", String.Format("{0:############0.00}", DM.SPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("spZamnec", String.Format("{0:############0.00}", DM.SPZamestnanec).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("ip")
        lXml.ElementHodnotaText("ipZamtel", String.Format("{0:############0.00}", DM.IPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("ipZamnec", String.Format("{0:############0.00}", DM.IPZamestnanec).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("pvn")
        lXml.ElementHodnotaText("pvnZamtel", String.Format("{0:############0.00}", DM.PvNZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("pvnZamnec", String.Format("{0:############0.00}", DM.PvNZamestnanec).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("up")
        lXml.ElementHodnotaText("upZamtel", String.Format("{0:############0.00}", DM.UPZamestnavatel).ToString.Replace(",", "."))
        ' For the "up", "gp" and "rfs" groups the employee share is always written as 0.00; only
        ' the employer amount comes from the report.
        lXml.ElementHodnotaText("upZamnec", String.Format("{0:############0.00}", 0D).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("gp")
        lXml.ElementHodnotaText("gpZamtel", String.Format("{0:############0.00}", DM.GPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("gpZamnec", String.Format("{0:############0.00}", 0D).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("rfs")
        lXml.ElementHodnotaText("rfsZamtel", String.Format("{0:############0.00}", DM.RFSZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("rfsZamnec", String.Format("{0:############0.00}", 0D).ToString.Replace(",", "."))
        lXml.EndElement()

        ' The "osp" group is written only for an insurer flagged with MaObecnuPoliciu and only for
        ' periods starting on or after 1 April 2020.
        If socka.MaObecnuPoliciu AndAlso New Date(CType(uow.AplikaciaData.ROT.AppRok.Rok, String).ToInteger, uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
            lXml.StartElementText("osp")
            lXml.ElementHodnotaText("ospZamnec", String.Format("{0:############0.00}", DM.OSPZamestnanec).ToString.Replace(",", "."))
            lXml.EndElement()
        End If
        ' The total adds every employer and employee amount written above, including
        ' OSPZamestnanec, whether or not the "osp" element was written. Spaces are stripped from
        ' the total as well as swapping the decimal comma.
        Dim SU As Decimal = DM.NPZamestnanec + DM.NPZamestnavatel + DM.SPZamestnanec + DM.SPZamestnavatel + DM.IPZamestnanec + DM.IPZamestnavatel + DM.PvNZamestnanec + DM.PvNZamestnavatel
        SU += DM.UPZamestnavatel + DM.GPZamestnavatel + DM.RFSZamestnavatel + DM.OSPZamestnanec
        lXml.ElementHodnotaText("spoluPoistne", String.Format("{0:############0.00}", SU).ToString.Replace(",", ".").Replace(" ", String.Empty))

        lXml.EndElement()

        Dim zodpovnaOsoba As Data.tOsoba

        ' The surname and first name come from the insurer's responsible person, while the phone
        ' and mail come from PouzivatelPam. When there is no responsible person, "fOsoba" is
        ' written empty after a warning.
        lXml.StartElementText("fOsoba")
        zodpovnaOsoba = socka.ZodpovednaOsoba
        If Not IsNothing(zodpovnaOsoba) Then
            lXml.ElementHodnotaText("priezvisko", zodpovnaOsoba.Priezvisko)
            lXml.ElementHodnotaText("meno", zodpovnaOsoba.Meno)
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon)
            Else
                Info.Vystraha("prihlásená osoba nemá vyplnené číslo telefónu!")
            End If
            If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
                lXml.ElementHodnotaText("mail", PouzivatelPam.Mail)
            Else
                lXml.ElementHodnotaText("mail", String.Empty, True)
            End If
        Else
            Info.Vystraha("V číselníku Sociálnej poisťovni nie je zadaná zodpovedná osoba!")
        End If
        lXml.EndElement()

        lXml.StartElementText("vystavenie")
        ' "zostavil" is written only when PouzivatelPam is set, as first name and surname
        ' separated by a space; "datum" is always today's date.
        If PouzivatelPam IsNot Nothing Then lXml.ElementHodnotaText("zostavil", $"{PouzivatelPam.Meno} {PouzivatelPam.Priezvisko}")
        lXml.ElementHodnotaText("datum", Today.ToString("dd.MM.yyyy"))
        lXml.EndElement()
        Dim cnt As Integer = 0
        ' The ordering is set on PrilohyVykazu before the loop enumerates it, so the employee rows
        ' are written in that order.
        If triedenie Is Nothing Then
            DM.PrilohyVykazu.Sorting.Add(New SortProperty(String.Format("{0}.{1}", NameOf(tVykazSocialnaPoistovnaPriloha.Zamestnanec), NameOf(tPamKmen.RodneCislo)), DevExpress.Xpo.DB.SortingDirection.Ascending))
        Else
            DM.PrilohyVykazu.Sorting = triedenie
        End If
        lXml.StartElementText("priloha")
        lXml.StartElementText("poistneZamestnancov")
        ' Each row receives its zero-based position and its one-based number; for example, the
        ' third row gets 2 and 3.
        For Each VPPR As tVykazSocialnaPoistovnaPriloha In DM.PrilohyVykazu
            PridajPrilohuMVPPText2021(VPPR, cnt, cnt + 1)
            cnt += 1
        Next
        lXml.EndElement()
        lXml.EndElement()
        ' This third EndElement closes the element that was open before the method started, after
        ' "poistneZamestnancov" and "priloha".
        lXml.EndElement()

    End Sub

    ''' <summary>
    ''' Writes the layout without the 2021 suffix. Its parameters, insurer and organisation lookup,
    ''' payment date and totals work the same way as in ReplaceAllNodesMVPPforSPText2021.
    ''' </summary>
    Private Sub ReplaceAllNodesMVPPforSPText(ByVal vppType As String, ByRef in_ClassSP As Object, Optional charakterDavky As Integer = 1, Optional triedenie As SortingCollection = Nothing)

        Dim socka As tSocPoistovna
        If in_ClassSP IsNot Nothing Then
            socka = CType(DirectCast(in_ClassSP, TlacakVykazySP).BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna)
        Else
            socka = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))
        End If
        If socka Is Nothing Then Exit Sub

        Dim organizacia As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        If organizacia Is Nothing Then
            Exit Sub
        End If
        lXml.ElementHodnotaText("obdobie", $"{uow.AplikaciaData.ROT.ObdobieStr}{uow.AplikaciaData.ROT.AppRok.Rok}")

        Dim vter As String
        Dim vyplatny_den As Integer = 31
        Dim nastavenia As tNastaveniaPamGlobal
        nastavenia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        If nastavenia.PamUcetNaVykazy Is Nothing Then
            If organizacia.HlavnyUcet IsNot Nothing Then
                DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(organizacia.HlavnyUcet.Oid, uow.AplikaciaData)
                nastavenia.Reload()
            End If
        End If
        If nastavenia.VyplatnyDen > 0 AndAlso (nastavenia.VyplatnyDen <= 31) Then
            vyplatny_den = nastavenia.VyplatnyDen
        Else
            vyplatny_den = 31
        End If
        Dim dat_vyplaty As Date
        Dim pociet_dni_obdobia As Integer
        pociet_dni_obdobia = (New Date(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(2).AddDays(-1)).Day ' Day - returns the days of a month of a DateTime.
        dat_vyplaty = Nothing
        ' As in the 2021 layout, the pay day is capped at the length of the month after the
        ' period, and December rolls over to January of the next year.
        If vyplatny_den > pociet_dni_obdobia Then
            dat_vyplaty = New Date(CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, CInt(uow.AplikaciaData.ROT.AppRok.Rok) + 1, CInt(uow.AplikaciaData.ROT.AppRok.Rok))), CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, 1, uow.AplikaciaData.ROT.Obdobie + 1)), pociet_dni_obdobia)
        Else
            dat_vyplaty = New Date(CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, CInt(uow.AplikaciaData.ROT.AppRok.Rok) + 1, uow.AplikaciaData.ROT.AppRok.Rok)), CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, 1, uow.AplikaciaData.ROT.Obdobie + 1)), vyplatny_den)
        End If

        lXml.ElementHodnotaText("denVyplaty", dat_vyplaty.ToString("dd.MM.yyyy"))
        lXml.ElementHodnotaText("typVykazu", IIf(charakterDavky = 2, "O", "R").ToString)

        lXml.StartElementText("zamestnavatel")
        lXml.StartElementText("identifikacia")
        lXml.ElementHodnotaText("variabilnySymbol", socka?.VariabilnySymbol)

        lXml.StartElementText("identifikator")

        If String.IsNullOrEmpty(organizacia.DIC) Then
            Info.Vystraha("Zamestnávateľ nemá vyplnené DIČ (vlastná organizácia)!")
        Else
            If organizacia.DIC.Length > 10 Then
                lXml.ElementHodnotaText("dic", organizacia.DIC.Substring(0, 10))
            Else
                lXml.ElementHodnotaText("dic", organizacia.DIC)
            End If
        End If
        lXml.EndElement()
        lXml.ElementHodnotaText("nazov", organizacia.Nazov)

        If organizacia.Telefon IsNot Nothing Then
            lXml.ElementHodnotaText("tel", organizacia.Telefon.Cislo)
        ElseIf organizacia.Mobil IsNot Nothing Then
            lXml.ElementHodnotaText("tel", organizacia.Mobil.Cislo)
        Else
            Info.Vystraha("Zamestnávateľ nemá vyplnené číslo telefón, alebo mobil!")
        End If
        If organizacia.Mail IsNot Nothing Then
            lXml.ElementHodnotaText("mail", organizacia.Mail.Cislo)
        Else
            lXml.ElementHodnotaText("mail", String.Empty, True)
        End If
        lXml.EndElement()


        lXml.StartElementText("ucet")
        If nastavenia.PamUcetNaVykazy IsNot Nothing Then
            ' Only this layout writes the bank name, cut to at most 50 characters by Left. It is
            ' written before the IBAN, and only when the account has a BankUstav.
            If nastavenia.PamUcetNaVykazy.BankUstav IsNot Nothing Then
                lXml.ElementHodnotaText("nazovSidloBanky", Left(nastavenia.PamUcetNaVykazy.BankUstav.Nazov, 50))
            End If
            vter = nastavenia.PamUcetNaVykazy.IBAN
            If Not String.IsNullOrEmpty(vter) Then
                vter = vter.Replace(" ", String.Empty)
                lXml.ElementHodnotaText("iban", vter)
            End If
        Else
            Info.Vystraha("Zamestnávateľ nemá uvedený účet!", "Nastaveniach PAM vyberte účet zamestnávateľa!")
        End If
        lXml.EndElement()
        lXml.EndElement()

        Dim DM As tVykazSocialnaPoistovna
        ' The same existing-report precondition applies here: DM is dereferenced below without a
        ' check.
        DM = CType(uow.FindObject(GetType(tVykazSocialnaPoistovna), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=?", NameOf(tVykazSocialnaPoistovna.Mesiac), NameOf(tVykazSocialnaPoistovna.Rok), NameOf(tVykazSocialnaPoistovna.SocPoistovna), NameOf(Data.tSocPoistovna.Oid)), lAktualnyMesiac, lAktualnyRok, socka.Oid)), Data.tVykazSocialnaPoistovna) ' tVykaz ma byt v aplikacii prihlaseny roku!

        lXml.StartElementText("poistne")

        lXml.StartElementText("np")
        lXml.ElementHodnotaText("npZamtel", String.Format("{0:############0.00}", DM.NPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("npZamnec", String.Format("{0:############0.00}", DM.NPZamestnanec).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("sp")
        lXml.ElementHodnotaText("spZamtel", String.Format("{0:############0.00}", DM.SPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("spZamnec", String.Format("{0:############0.00}", DM.SPZamestnanec).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("ip")
        lXml.ElementHodnotaText("ipZamtel", String.Format("{0:############0.00}", DM.IPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("ipZamnec", String.Format("{0:############0.00}", DM.IPZamestnanec).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("pvn")
        lXml.ElementHodnotaText("pvnZamtel", String.Format("{0:############0.00}", DM.PvNZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("pvnZamnec", String.Format("{0:############0.00}", DM.PvNZamestnanec).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("up")
        lXml.ElementHodnotaText("upZamtel", String.Format("{0:############0.00}", DM.UPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("upZamnec", String.Format("{0:############0.00}", 0D).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("gp")
        lXml.ElementHodnotaText("gpZamtel", String.Format("{0:############0.00}", DM.GPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("gpZamnec", String.Format("{0:############0.00}", 0D).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("rfs")
        lXml.ElementHodnotaText("rfsZamtel", String.Format("{0:############0.00}", DM.RFSZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("rfsZamnec", String.Format("{0:############0.00}", 0D).ToString.Replace(",", "."))
        lXml.EndElement()

        ' The "osp" group follows the same municipal police flag and April 2020 start condition,
        ' while the total below still adds OSPZamestnanec.
        If socka.MaObecnuPoliciu AndAlso New Date(CType(uow.AplikaciaData.ROT.AppRok.Rok, String).ToInteger, uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
            lXml.StartElementText("osp")
            lXml.ElementHodnotaText("ospZamnec", String.Format("{0:############0.00}", DM.OSPZamestnanec).ToString.Replace(",", "."))
            lXml.EndElement()
        End If
        Dim SU As Decimal = DM.NPZamestnanec + DM.NPZamestnavatel + DM.SPZamestnanec + DM.SPZamestnavatel + DM.IPZamestnanec + DM.IPZamestnavatel + DM.PvNZamestnanec + DM.PvNZamestnavatel
        SU += DM.UPZamestnavatel + DM.GPZamestnavatel + DM.RFSZamestnavatel + DM.OSPZamestnanec
        lXml.ElementHodnotaText("spoluPoistne", String.Format("{0:############0.00}", SU).ToString.Replace(",", ".").Replace(" ", String.Empty))

        lXml.EndElement()

        Dim zodpovnaOsoba As Data.tOsoba

        lXml.StartElementText("fOsoba")
        zodpovnaOsoba = socka.ZodpovednaOsoba
        If Not IsNothing(zodpovnaOsoba) Then
            lXml.ElementHodnotaText("priezvisko", zodpovnaOsoba.Priezvisko)
            lXml.ElementHodnotaText("meno", zodpovnaOsoba.Meno)
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon)
            Else
                ' This layout uses a different warning text, but the phone checked is still
                ' PouzivatelPam's and not the responsible person's.
                Info.Vystraha("Zodpovedná osoba nemá vyplnené číslo telefónu!")
            End If
            If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
                lXml.ElementHodnotaText("mail", PouzivatelPam.Mail)
            Else
                lXml.ElementHodnotaText("mail", String.Empty, True)
            End If
        Else
            Info.Vystraha("V číselníku Sociálnej poisťovni nie je zadaná zodpovedná osoba!")
        End If
        lXml.EndElement()

        lXml.StartElementText("vystavenie")
        If PouzivatelPam IsNot Nothing Then lXml.ElementHodnotaText("zostavil", $"{PouzivatelPam.Meno} {PouzivatelPam.Priezvisko}")
        lXml.ElementHodnotaText("datum", Today.ToString("dd.MM.yyyy"))
        lXml.EndElement()
        Dim cnt As Integer = 0
        ' Each call without triedenie appends the RodneCislo sort property to the report's
        ' existing Sorting.
        If triedenie Is Nothing Then
            DM.PrilohyVykazu.Sorting.Add(New SortProperty(String.Format("{0}.{1}", NameOf(tVykazSocialnaPoistovnaPriloha.Zamestnanec), NameOf(tPamKmen.RodneCislo)), DevExpress.Xpo.DB.SortingDirection.Ascending))
        Else
            DM.PrilohyVykazu.Sorting = triedenie
        End If
        lXml.StartElementText("priloha")
        lXml.StartElementText("poistneZamestnancov")
        For Each VPPR As tVykazSocialnaPoistovnaPriloha In DM.PrilohyVykazu
            ' Rows are written by PridajPrilohuMVPPText instead of the 2021 helper, again with the
            ' zero-based index and the one-based number.
            PridajPrilohuMVPPText(VPPR, cnt, cnt + 1)
            cnt += 1
        Next
        lXml.EndElement()
        lXml.EndElement()
        ' The final EndElement again closes the outer element that was open on entry.
        lXml.EndElement()

    End Sub

End Class
End Namespace
