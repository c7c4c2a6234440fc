' Fills the social insurance export XML with one month's contribution report, in two ways.
' ReplaceAllNodesMVPPforSP looks up the insurer, the own organization and the stored monthly
' report, writes values into existing nodes of lXml by node name, adds each attachment row and
' then saves. ReplaceAllNodesVPPforSPText2022 builds the irregular report as a stream of nested
' elements, so every StartElementText must be matched by an EndElement in the same order, and it
' does not call SaveXML. Both read state the class shares: the unit of work uow, the period
' lAktualnyMesiac and lAktualnyRok, the PAM user PouzivatelPam and the writer lXml.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam


    ''' <summary>
    ''' Fills an XML template node by node, then adds one attachment per report row and saves the
    ''' file; vppType is not read here.
    ''' </summary>
    Private Sub ReplaceAllNodesMVPPforSP(vppType As String, ByRef in_ClassSP As Object, Optional charakterDavky As Integer = 1, Optional triedenie As SortingCollection = Nothing)
        Dim lSocPoistovna As tSocPoistovna

        ' A passed form supplies the insurer selected in its lookup editor; without a form the
        ' insurer is found by its name.
        If in_ClassSP IsNot Nothing Then lSocPoistovna = CType(CType(in_ClassSP, TlacakVykazySP).BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna) Else lSocPoistovna = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))
        ' Returning here or at the next check skips SaveXML, so nothing is written for this call.
        If lSocPoistovna Is Nothing Then Exit Sub

        Dim lTmpOrganizacia As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        If (lTmpOrganizacia Is Nothing) Then Exit Sub

        lXml.SetNodeValue("variabilnySymbol", lSocPoistovna?.VariabilnySymbol)

        ' The dic node is filled only when the insurer has a payer number; otherwise it keeps
        ' whatever the template holds.
        If Not IsNothing(lSocPoistovna.SpCisloPlatitela) Then
            Dim buffer As String = String.Empty
            If lSocPoistovna.SpCisloPlatitela.Length > 13 Then
                buffer = lSocPoistovna.SpCisloPlatitela.Substring(0, 13)
            Else : buffer = lSocPoistovna.SpCisloPlatitela
            End If
            ' An empty DIČ only raises a warning and the export goes on without that value.
            If String.IsNullOrEmpty(lTmpOrganizacia.DIC) Then
                Info.Vystraha("Zamestnávateľ nemá vyplnené DIČ (vlastná organizácia)!")
            Else
                ' Only the first 10 characters of the DIČ are written.
                If lTmpOrganizacia.DIC.Length > 10 Then
                    lXml.SetNodeValue("dic", lTmpOrganizacia.DIC.Substring(0, 10))
                Else
                    lXml.SetNodeValue("dic", lTmpOrganizacia.DIC)
                End If
            End If
        End If


        ' Contact person data comes from the insurer, while phone and mail come from the logged-in
        ' user, and each is written only when not empty.
        Dim osoba As tOsoba = lSocPoistovna.ZodpovednaOsoba

        If Not IsNothing(osoba) Then
            lXml.SetNodeValue("priezvisko", osoba.Priezvisko)
            lXml.SetNodeValue("meno", osoba.Meno)
            ' The parent name is needed because "tel" and "mail" nodes exist both under fOsoba and
            ' under identifikacia.
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then lXml.SetNodeValueByParentName("fOsoba", "tel", PouzivatelPam.Telefon)
            If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then lXml.SetNodeValueByParentName("fOsoba", "mail", PouzivatelPam.Mail)
        End If


        ' Period is the two-digit month followed by the year, e.g. month "3" and year "2024" give
        ' "032024".
        lXml.SetNodeValue("obdobie", String.Concat(lAktualnyMesiac.PadLeft(2, "0"c), lAktualnyRok))
        ' A batch type of 2 gives "O"; any other value, including the default 1, gives "R".
        lXml.SetNodeValue("typVykazu", IIf(charakterDavky = 2, "O", "R").ToString)

        Dim vyplatnyDen As Integer = 31
        Dim lTmpNastavenia As tNastaveniaPamGlobal = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        ' A payday outside 1 to 31 falls back to 31.
        If lTmpNastavenia.VyplatnyDen > 0 AndAlso lTmpNastavenia.VyplatnyDen <= 31 Then vyplatnyDen = lTmpNastavenia.VyplatnyDen Else vyplatnyDen = 31

        'Mám tu maximálny deň mesiaca v ktorom je vyplateny mzdu podla nastavenia... vypocet len odhadzuje rok!
        Dim lDatumPoslednejVyplaty As New Date(CType(CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok, Integer), CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1)
        ' First of the ROT month plus two months minus one day is the last day of the following
        ' month, e.g. 1.1.2024 becomes 29.02.2024, so maxDennyMesiac is 29.
        lDatumPoslednejVyplaty = lDatumPoslednejVyplaty.AddMonths(2)
        lDatumPoslednejVyplaty = lDatumPoslednejVyplaty.AddDays(-1)
        Dim maxDennyMesiac As Integer = lDatumPoslednejVyplaty.Day

        Dim lTmpVyplatnyDen As Date = Date.MinValue
        ' The payday falls in the month after the ROT period, capped at that month's length. For
        ' December the year is raised by one and the month becomes 1. Example: payday 31 with
        ' period 1/2024 gives 29.02.2024.
        If vyplatnyDen > maxDennyMesiac Then
            lTmpVyplatnyDen = New Date(CType(IIf(CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie = 12, CType(CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok, Integer) + 1, CType(CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok, Integer)), Integer), CType(IIf(CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie = 12, 1, CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie + 1), Integer), maxDennyMesiac)
        Else : lTmpVyplatnyDen = New Date(CType(IIf(CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie = 12, CType(CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok, Integer) + 1, CType(CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok, Integer)), Integer), CType(IIf(CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie = 12, 1, CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie + 1), Integer), vyplatnyDen)
        End If

        lXml.SetNodeValue("denVyplaty", lTmpVyplatnyDen.ToString("dd.MM.yyyy"))

        lXml.SetNodeValue("nazov", lTmpOrganizacia.Nazov)

        ' Telephone and mail are looked up by their Cislo value and written under identifikacia,
        ' separate from the contact person's ones.
        If Not IsNothing(lTmpOrganizacia.Telefon) Then lXml.SetNodeValueByParentName("identifikacia", "tel", lTmpOrganizacia.Telefon?.Cislo)
        If Not IsNothing(lTmpOrganizacia.Mail) Then lXml.SetNodeValueByParentName("identifikacia", "mail", lTmpOrganizacia.Mail?.Cislo)

        ' Bank name and IBAN come from the account set for reports in the PAM settings; with no
        ' account set, both nodes stay unchanged.
        If Not IsNothing(lTmpNastavenia.PamUcetNaVykazy) Then
            If Not IsNothing(lTmpNastavenia.PamUcetNaVykazy.BankUstav) Then lXml.SetNodeValue("nazovSidloBanky", lTmpNastavenia.PamUcetNaVykazy.BankUstav.Nazov)
            Dim lIban As String = lTmpNastavenia.PamUcetNaVykazy.IBAN
            If Not String.IsNullOrEmpty(lIban) Then
                ' Spaces are removed, so "SK12 3456" is written as "SK123456".
                lIban = lIban.Replace(" ", String.Empty)
                lXml.SetNodeValue("iban", lIban)
            End If
        End If

        ' The report is matched on month, year and insurer Oid, and the lines below read it
        ' without a check, so such a report must exist for the chosen period.
        Dim lTmpVykazy As tVykazSocialnaPoistovna = CType(uow.FindObject(GetType(tVykazSocialnaPoistovna), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=?", NameOf(tVykazSocialnaPoistovna.Mesiac), NameOf(tVykazSocialnaPoistovna.Rok), NameOf(tVykazSocialnaPoistovna.SocPoistovna), NameOf(XPObjectBase.Oid)), lAktualnyMesiac, lAktualnyRok, lSocPoistovna.Oid)), tVykazSocialnaPoistovna)

        ' The custom format gives at least one integer digit, exactly two decimals and no
        ' grouping. Replacing the comma turns a comma-decimal culture's "123,50" into "123.50".
        Dim npZam = String.Format("{0:############0.00}", lTmpVykazy.NPZamestnanec).ToString.Replace(",", ".")
        lXml.SetNodeValue("npZamnec", npZam)
        Dim npZamTel = String.Format("{0:############0.00}", lTmpVykazy.NPZamestnavatel).ToString.Replace(",", ".")
        lXml.SetNodeValue("npZamtel", npZamTel)

        Dim spZam = String.Format("{0:############0.00}", lTmpVykazy.SPZamestnanec).ToString.Replace(",", ".")
        lXml.SetNodeValue("spZamnec", spZam)
        Dim spZamTel = String.Format("{0:############0.00}", lTmpVykazy.SPZamestnavatel).ToString.Replace(",", ".")
        lXml.SetNodeValue("spZamtel", spZamTel)

        Dim ipZam = String.Format("{0:############0.00}", lTmpVykazy.IPZamestnanec).ToString.Replace(",", ".")
        lXml.SetNodeValue("ipZamnec", ipZam)
        Dim ipZamTel = String.Format("{0:############0.00}", lTmpVykazy.IPZamestnavatel).ToString.Replace(",", ".")
        lXml.SetNodeValue("ipZamtel", ipZamTel)

        Dim pvnZam = String.Format("{0:############0.00}", lTmpVykazy.PvNZamestnanec).ToString.Replace(",", ".")
        lXml.SetNodeValue("pvnZamnec", pvnZam)
        Dim pvnZamTel = String.Format("{0:############0.00}", lTmpVykazy.PvNZamestnavatel).ToString.Replace(",", ".")
        lXml.SetNodeValue("pvnZamtel", pvnZamTel)

        Dim upZamTel = String.Format("{0:############0.00}", lTmpVykazy.UPZamestnavatel).ToString.Replace(",", ".")
        lXml.SetNodeValue("upZamtel", upZamTel)
        ' For unemployment, guarantee and reserve fund insurance only the employer pays, so the
        ' employee nodes always get "0.00".
        Dim upZamnec = String.Format("{0:############0.00}", 0.00).ToString.Replace(",", ".")
        lXml.SetNodeValue("upZamnec", upZamnec)

        Dim gpZamTel = String.Format("{0:############0.00}", lTmpVykazy.GPZamestnavatel).ToString.Replace(",", ".")
        lXml.SetNodeValue("gpZamtel", gpZamTel)
        Dim gpZamnec = String.Format("{0:############0.00}", 0.00).ToString.Replace(",", ".")
        lXml.SetNodeValue("gpZamnec", gpZamnec)

        Dim rfsZamTel = String.Format("{0:############0.00}", lTmpVykazy.RFSZamestnavatel).ToString.Replace(",", ".")
        lXml.SetNodeValue("rfsZamtel", rfsZamTel)
        Dim rfsZamnec = String.Format("{0:############0.00}", 0.00).ToString.Replace(",", ".")
        lXml.SetNodeValue("rfsZamnec", rfsZamnec)

        ' The total adds the eight employee and employer amounts of the first four kinds plus the
        ' three employer-only amounts, matching every amount written above.
        Dim spoluPoistne As Decimal = lTmpVykazy.NPZamestnanec + lTmpVykazy.NPZamestnavatel + lTmpVykazy.SPZamestnanec + lTmpVykazy.SPZamestnavatel + lTmpVykazy.IPZamestnanec + lTmpVykazy.IPZamestnavatel + lTmpVykazy.PvNZamestnanec + lTmpVykazy.PvNZamestnavatel
        spoluPoistne = spoluPoistne + lTmpVykazy.UPZamestnavatel + lTmpVykazy.GPZamestnavatel + lTmpVykazy.RFSZamestnavatel
        lXml.SetNodeValue("spoluPoistne", String.Format("{0:############0.00}", spoluPoistne).ToString.Replace(",", ".").Replace(" ", String.Empty))


        If PouzivatelPam IsNot Nothing Then lXml.SetNodeValue("zostavil", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko)

        ' The date goes through AddDateToDictionary rather than a direct node write.
        AddDateToDictionary("datum", Today)

        Dim i As Integer = 0
        ' The caller's sorting is set on the collection before it is iterated, so it decides the
        ' order of the attachment rows.
        lTmpVykazy.PrilohyVykazu.Sorting = triedenie

        For Each itemPriloha As tVykazSocialnaPoistovnaPriloha In lTmpVykazy.PrilohyVykazu
            ' Each row gets its zero-based index and its one-based order number, e.g. the first
            ' row receives 0 and 1.
            PridajPrilohuMVPP(itemPriloha, i, i + 1)
            i += 1
        Next

        ' Saving comes last so the file holds all header values and every attachment row.
        lXml.SaveXML()

    End Sub

    ''' <summary>
    ''' Writes the irregular report as nested elements: header, employer, contributions, contact
    ''' person, issuance and attachment rows; vppType is not read.
    ''' </summary>
    Private Sub ReplaceAllNodesVPPforSPText2022(vppType As String, ByRef in_ClassSP As Object, Optional charakterDavky As Integer = 1, Optional triedenie As SortingCollection = Nothing)
        Dim lSocPoistovna As tSocPoistovna

        ' The insurer is chosen the same way as for the monthly report: from the form's lookup or
        ' by its name.
        If in_ClassSP IsNot Nothing Then lSocPoistovna = CType(CType(in_ClassSP, TlacakVykazySP).BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna) Else lSocPoistovna = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))
        If lSocPoistovna Is Nothing Then Exit Sub

        Dim lTmpOrganizacia As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        If (lTmpOrganizacia Is Nothing) Then Exit Sub

        ' The irregular report is matched on month, year and insurer Oid and is read without a
        ' null check.
        Dim lTmpVykaz As tVykazSocialnaPoistovnaNepravidelny = CType(uow.FindObject(GetType(tVykazSocialnaPoistovnaNepravidelny), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=?", NameOf(tVykazSocialnaPoistovnaNepravidelny.Mesiac), NameOf(tVykazSocialnaPoistovnaNepravidelny.Rok), NameOf(tVykazSocialnaPoistovnaNepravidelny.SocPoistovna), NameOf(XPObjectBase.Oid)), lAktualnyMesiac, lAktualnyRok, lSocPoistovna.Oid)), tVykazSocialnaPoistovnaNepravidelny)

        ' With no attachment rows, nothing at all is written.
        If lTmpVykaz.PrilohyVykazu.Count = 0 Then
            Exit Sub
        End If

        Dim lTmpNastaveniapam = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam

        'doplnenie uctu podla orhnizacie ak nieje nastaveny v nastaveni pam 
        If lTmpNastaveniapam.PamUcetNaVykazy Is Nothing AndAlso Not lTmpOrganizacia.HlavnyUcet Is Nothing Then
            ' When the PAM settings have no report account, the organization's main account is
            ' stored there. Reload makes lTmpNastaveniapam show that account when the ucet element
            ' is written below.
            DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(lTmpOrganizacia.HlavnyUcet.Oid, uow.AplikaciaData)
            lTmpNastaveniapam.Reload()
        End If


        ' The report belongs to the month after the selected period, e.g. 12/2023 gives 1.1.2024.
        Dim datum As Date = New Date(CInt(lAktualnyRok), CInt(lAktualnyMesiac), 1, 0, 0, 0).AddMonths(1)

        ' The report number is month, "99" and year, so that example yields "01992024"; the
        ' payment period yields "012024".
        lXml.ElementHodnotaText("cisloVykazu", String.Concat(datum.Month.ToString.PadLeft(2, "0"c), "99", datum.Year.ToString))
        lXml.ElementHodnotaText("obdobieVyplPrijmov", String.Concat(datum.Month.ToString.PadLeft(2, "0"c), datum.Year.ToString))

        lXml.ElementHodnotaText("typVykazu", IIf(charakterDavky = 2, "O", "R").ToString)

        ' The zamestnavatel element holds identifikacia, which holds identifikator, followed by
        ' ucet. The EndElement calls below close identifikator, identifikacia, ucet and
        ' zamestnavatel in that order.
        lXml.StartElementText("zamestnavatel")

        lXml.StartElementText("identifikacia")
        lXml.ElementHodnotaText("variabilnySymbol", lSocPoistovna?.VariabilnySymbol)
        lXml.StartElementText("identifikator")


        ' An empty DIČ only warns and leaves identifikator empty; a longer one is cut to 10
        ' characters.
        If String.IsNullOrEmpty(lTmpOrganizacia.DIC) Then
            Info.Vystraha("Zamestnávateľ nemá vyplnené DIČ (vlastná organizácia)!")
        Else
            If lTmpOrganizacia.DIC.Length > 10 Then
                lXml.ElementHodnotaText("dic", lTmpOrganizacia.DIC.Substring(0, 10))
            Else
                lXml.ElementHodnotaText("dic", lTmpOrganizacia.DIC)
            End If
        End If


        lXml.EndElement()

        lXml.ElementHodnotaText("nazov", lTmpOrganizacia.Nazov)
        ' The landline is preferred; the mobile number is used only when there is no landline, and
        ' a warning is shown when both are missing.
        If Not IsNothing(lTmpOrganizacia.Telefon) Then
            lXml.ElementHodnotaText("tel", lTmpOrganizacia.Telefon?.Cislo)
        Else : If lTmpOrganizacia IsNot Nothing AndAlso Not IsNothing(lTmpOrganizacia.Mobil) Then lXml.ElementHodnotaText("tel", lTmpOrganizacia.Mobil?.Cislo) Else Info.Vystraha("Zamestnávateľ nemá vyplnené číslo telefón, alebo mobil!")
        End If
        If Not IsNothing(lTmpOrganizacia.Mail) Then lXml.ElementHodnotaText("mail", lTmpOrganizacia.Mail?.Cislo)

        lXml.EndElement()

        lXml.StartElementText("ucet")

        ' An account with an empty IBAN leaves ucet empty without a warning; a missing account
        ' gives a warning.
        If Not IsNothing(lTmpNastaveniapam.PamUcetNaVykazy) Then
            'posielanie udajov o sucheho uctu ak je nastaveny v nastaveni PAM
            Dim lIban As String = lTmpNastaveniapam.PamUcetNaVykazy.IBAN
            If Not String.IsNullOrEmpty(lIban) Then
                lIban = lIban.Replace(" ", String.Empty)
                lXml.ElementHodnotaText("iban", lIban)
            End If
        Else
            Info.Vystraha("Zamestnávateľ nemá uvedený hlavný účet !")
        End If

        lXml.EndElement()
        lXml.EndElement()

        ' Each group under poistne writes the employer amount before the employee amount. The
        ' number format and the comma-to-dot replacement match the monthly report.
        lXml.StartElementText("poistne")

        lXml.StartElementText("np")
        lXml.ElementHodnotaText("npZamtel", String.Format("{0:############0.00}", lTmpVykaz.NPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("npZamnec", String.Format("{0:############0.00}", lTmpVykaz.NPZamestnanec).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("sp")
        lXml.ElementHodnotaText("spZamtel", String.Format("{0:############0.00}", lTmpVykaz.SPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("spZamnec", String.Format("{0:############0.00}", lTmpVykaz.SPZamestnanec).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("ip")
        lXml.ElementHodnotaText("ipZamtel", String.Format("{0:############0.00}", lTmpVykaz.IPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("ipZamnec", String.Format("{0:############0.00}", lTmpVykaz.IPZamestnanec).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("pvn")
        lXml.ElementHodnotaText("pvnZamtel", String.Format("{0:############0.00}", lTmpVykaz.PvNZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("pvnZamnec", String.Format("{0:############0.00}", lTmpVykaz.PvNZamestnanec).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("up")
        lXml.ElementHodnotaText("upZamtel", String.Format("{0:############0.00}", lTmpVykaz.UPZamestnavatel).ToString.Replace(",", "."))
        ' Employee parts of unemployment, guarantee and reserve fund insurance are always "0.00".
        lXml.ElementHodnotaText("upZamnec", String.Format("{0:############0.00}", 0.00).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("gp")
        lXml.ElementHodnotaText("gpZamtel", String.Format("{0:############0.00}", lTmpVykaz.GPZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("gpZamnec", String.Format("{0:############0.00}", 0.00).ToString.Replace(",", "."))
        lXml.EndElement()

        lXml.StartElementText("rfs")
        lXml.ElementHodnotaText("rfsZamtel", String.Format("{0:############0.00}", lTmpVykaz.RFSZamestnavatel).ToString.Replace(",", "."))
        lXml.ElementHodnotaText("rfsZamnec", String.Format("{0:############0.00}", 0.00).ToString.Replace(",", "."))
        lXml.EndElement()

        ' The date test uses the ROT period, not lAktualnyMesiac. The osp amount is not added to
        ' spoluPoistne below.
        If lSocPoistovna.MaObecnuPoliciu AndAlso lTmpVykaz.OSPZamestnanec <> 0 AndAlso New Date(CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger, CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
            'ospZam je vyplnene ak je vyplnena socialna poistovna + mesiac a rok exportu je vacsi ako 202003
            lXml.StartElementText("osp")
            lXml.ElementHodnotaText("ospZamnec", String.Format("{0:############0.00}", lTmpVykaz.OSPZamestnanec).ToString.Replace(",", ".")) '* pohlad firma
            lXml.EndElement()
        End If

        'PFP*pohlad firma
        Dim objectPreSpozorneniePFP As Boolean = False
        ' PFP is written when the employer amount is nonzero. Otherwise it is written when any row
        ' for a PFP-insured employment falls in 2022/03 or later, and then its value can be
        ' "0.00".
        If lTmpVykaz.PfpZamestnavatel <> 0 Then
            objectPreSpozorneniePFP = True
        Else
            For Each addVykaz As tVykazSocPoistPrilNepravidelny In lTmpVykaz.PrilohyVykazu
                Dim lMesiacVykazu As Integer

                If addVykaz.MesiacSpatne = 0 Then
                    ' The row's period becomes year times 100 plus month through string joining,
                    ' e.g. 2022 and 3 give 202203. Retroactive year and month replace it when
                    ' MesiacSpatne is nonzero.
                    lMesiacVykazu = CInt(addVykaz.Rok.ToString & addVykaz.Mesiac.ToString.PadLeft(2, "0"c))
                Else : lMesiacVykazu = CInt(addVykaz.RokSpatne.ToString & addVykaz.MesiacSpatne.ToString.PadLeft(2, "0"c))
                End If

                If addVykaz.PracovnyPomer.PoistenecPFP AndAlso lMesiacVykazu >= 202203 Then
                    objectPreSpozorneniePFP = True
                    Exit For
                End If
            Next
        End If

        If objectPreSpozorneniePFP Then
            lXml.StartElementText("pfp")
            lXml.ElementHodnotaText("pfpZamtel", String.Format("{0:############0.00}", lTmpVykaz.PfpZamestnavatel).ToString.Replace(",", ".")) '* pohlad firma
            lXml.EndElement()
        End If

        'Hlavicka vykazu *pohlad firma
        Dim vyrSuma As Decimal = lTmpVykaz.NPZamestnanec + lTmpVykaz.NPZamestnavatel + lTmpVykaz.SPZamestnanec + lTmpVykaz.SPZamestnavatel + lTmpVykaz.IPZamestnanec + lTmpVykaz.IPZamestnavatel + lTmpVykaz.PvNZamestnanec + lTmpVykaz.PvNZamestnavatel
        vyrSuma += lTmpVykaz.UPZamestnavatel + lTmpVykaz.GPZamestnavatel + lTmpVykaz.RFSZamestnavatel
        ' The total is the eleven amounts of the monthly report plus the employer PFP amount; OSP
        ' stays out.
        vyrSuma += lTmpVykaz.PfpZamestnavatel

        lXml.ElementHodnotaText("spoluPoistne", String.Format("{0:############0.00}", vyrSuma).ToString.Replace(",", ".").Replace(" ", String.Empty))
        ' Closes poistne, so spoluPoistne is its last child.
        lXml.EndElement()

        ' fOsoba is always opened and closed and stays empty when the insurer has no responsible
        ' person.
        lXml.StartElementText("fOsoba")
        Dim osoba As tOsoba = lSocPoistovna.ZodpovednaOsoba
        If Not IsNothing(osoba) Then
            lXml.ElementHodnotaText("priezvisko", osoba.Priezvisko)
            lXml.ElementHodnotaText("meno", osoba.Meno)
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon) Else Info.Vystraha("prihlásený používateľ nemá vyplnené číslo telefónu!")
            ' A missing user mail is not skipped: an empty value is written with the third
            ' argument set to True.
            If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then lXml.ElementHodnotaText("mail", PouzivatelPam.Mail) Else lXml.ElementHodnotaText("mail", String.Empty, True)
        End If

        lXml.EndElement()

        lXml.StartElementText("vystavenie")
        If PouzivatelPam IsNot Nothing Then lXml.ElementHodnotaText("zostavil", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko)
        lXml.ElementHodnotaText("datum", Today.ToString("dd.MM.yyyy"))

        lXml.EndElement()

        'zaciatok hlavny prva priloha

        Dim i As Integer = 0

        ' Without a caller's sorting, rows are ordered by employee birth number, then retroactive
        ' year, then retroactive month, all ascending.
        If triedenie Is Nothing Then
            triedenie = New SortingCollection
            triedenie.Add(New SortProperty(String.Format("{0}.{1}", NameOf(tVykazSocPoistPrilNepravidelny.Zamestnanec), NameOf(tZamestnanec.RodneCislo)), DevExpress.Xpo.DB.SortingDirection.Ascending))
            triedenie.Add(New SortProperty(String.Format("{0}", NameOf(tVykazSocPoistPrilNepravidelny.RokSpatne)), DevExpress.Xpo.DB.SortingDirection.Ascending))
            triedenie.Add(New SortProperty(String.Format("{0}", NameOf(tVykazSocPoistPrilNepravidelny.MesiacSpatne)), DevExpress.Xpo.DB.SortingDirection.Ascending))
        End If
        lTmpVykaz.PrilohyVykazu.Sorting = triedenie

        ' Rows go inside priloha and poistneZamestnancov, and the two EndElement calls after the
        ' loop close them.
        lXml.StartElementText("priloha")
        lXml.StartElementText("poistneZamestnancov")

        For Each itemPriloha As tVykazSocPoistPrilNepravidelny In lTmpVykaz.PrilohyVykazu
            ' Each row gets its zero-based index and one-based order number, as in the monthly
            ' report.
            PridajPrilohuDoVykazuVPPText2022(itemPriloha, i, i + 1)
            i += 1
        Next

        lXml.EndElement()
        lXml.EndElement()

    End Sub


End Class
End Namespace
