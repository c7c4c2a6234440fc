' Builds the body of the irregular statement XML for the social insurer in two near-identical
' variants, each writing straight into the shared lXml writer for the period held in lAktualnyRok
' and lAktualnyMesiac. Each variant finds the insurer, the own organization and the irregular
' statement for that period. If any of them is missing, or the statement has no attachment rows,
' it returns before writing anything. Otherwise it writes, in order, the header fields, employer
' identification and bank account, contribution amounts, contact person, issue block, and one
' attachment entry per row through a per-row helper. The variants differ only in that the second
' also writes the bank name and that each calls its own row helper. Missing organization data
' raises warnings through Info.Vystraha instead of stopping, so the output can lack some elements.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.Controls

Imports ObneDor.Fw.Win
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Fonts
Imports DevExpress.XtraScheduler.Xml

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

#Region "VKZ2 Text"

    ''' <summary>
    ''' When a form is passed, the insurer comes from its lookup editor's EditValue, so in_ClassSP
    ''' must then be a TlacakVykazySP or the cast fails. Otherwise the insurer is looked up by name.
    ''' charakterDavky selects the statement type, and triedenie, when given, replaces the default
    ''' order of the attachment rows.
    ''' </summary>
    Private Sub ReplaceAllNodesVPPforSPText2021(ByVal vppType As String, ByRef in_ClassSP As Object, Optional ByVal charakterDavky As Integer = 1, Optional ByVal triedenie As SortingCollection = Nothing)
        Dim zsp As tSocPoistovna

        If in_ClassSP IsNot Nothing Then
            zsp = CType(CType(in_ClassSP, TlacakVykazySP).BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna)
        Else
            ' zskaj prvu poistovnu z enumu
            zsp = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))
        End If
        ' All three early exits come before the first write to lXml, so a missing insurer,
        ' organization or attachment leaves the output untouched.
        If zsp Is Nothing Then
            Exit Sub
        End If

        Dim lVlastnaOrganizacia As tOrganizacia = uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia
        If lVlastnaOrganizacia Is Nothing Then
            Exit Sub
        End If


        Dim zamestnanci As tOsoba
        ' The statement is matched on the current month, the current year and the insurer's Oid,
        ' and FindObject returns a single object for that combination.
        Dim vkzNepra As tVykazSocialnaPoistovnaNepravidelny = uow.FindObject(Of tVykazSocialnaPoistovnaNepravidelny)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=?", NameOf(tVykazSocialnaPoistovnaNepravidelny.Mesiac), NameOf(tVykazSocialnaPoistovnaNepravidelny.Rok), NameOf(tVykazSocialnaPoistovnaNepravidelny.SocPoistovna), NameOf(tSocPoistovna.Oid)), lAktualnyMesiac, lAktualnyRok, zsp.Oid))

        ' A statement without attachment rows produces no section at all, not even the header
        ' fields.
        If vkzNepra.PrilohyVykazu.Count = 0 Then
            Exit Sub
        End If

        Dim lNastaveniaPamGlobal As tNastaveniaPamGlobal = uow.AplikaciaData.Nastavenia.GlobalPam

        '------ pri definovani xml suboru prilohy v nastaveniach ma prednost v prilohu definovany ucet pre vykazy
        '------ ak to nie je zadefinovane najprv sa pozrie na ucet v ciselnikoch (hlavný nemenný)
        '------ ak sa ani nenastavi ucet pre vypis,  zostava sa vytvori prazdna. 
        '------ ak je zadefinovany priamo ucet pre vykazy (nastavenia) tak ma prednost pred tym co je v ciselkoch 
        If lNastaveniaPamGlobal.PamUcetNaVykazy Is Nothing AndAlso lVlastnaOrganizacia.HlavnyUcet IsNot Nothing Then
            ' When no reporting account is configured, the organization's main account is copied
            ' into the PAM settings. Reload then re-reads the settings object from the data store,
            ' so the ucet block below sees the newly set account instead of Nothing and a warning.
            DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(lVlastnaOrganizacia.HlavnyUcet.Oid, uow.AplikaciaData)
            lNastaveniaPamGlobal.Reload()
        End If


        '+1 cislo vykazu preto ide do nasledujuceho mesiaca !! data su za predchadzajuci mesiac
        Dim datum = New Date(lAktualnyRok, lAktualnyMesiac, 1, 0, 0, 0).AddMonths(1)

        ' The numbers use the month after the data period. For lAktualnyMesiac 3, datum is month
        ' 4, so cisloVykazu is "04" + "99" + year and obdobieVyplPrijmov is "04" + year. Month 12
        ' rolls over to "01" of the next year.
        lXml.ElementHodnotaText("cisloVykazu", (datum.Month.ToString().PadLeft(2, "0"c)) & "99" & datum.Year.ToString(), False)
        lXml.ElementHodnotaText("obdobieVyplPrijmov", (datum.Month.ToString().PadLeft(2, "0"c)) & datum.Year.ToString, False)
        ' charakterDavky 2 gives type "O"; the default 1 and every other value give "R".
        lXml.ElementHodnotaText("typVykazu", IIf(charakterDavky = 2, "O", "R").ToString(), False)

        ' Nesting follows the call order: each StartElementText is matched by exactly one
        ' EndElement, and moving either shifts every later element under the wrong parent.
        lXml.StartElementText("zamestnavatel")

        lXml.StartElementText("identifikacia")
        lXml.ElementHodnotaText("variabilnySymbol", zsp?.VariabilnySymbol, False)
        lXml.StartElementText("identifikator")

        ' Without a DIČ only a warning is shown, and identifikator is still written, empty. A
        ' longer value is cut to its first 10 characters, so a 12-character entry keeps characters
        ' 1 to 10.
        If String.IsNullOrEmpty(lVlastnaOrganizacia.DIC) Then
            Info.Vystraha({"Zamestnávateľ nemá vyplnené DIČ (vlastná organizácia)!"})
        Else
            If lVlastnaOrganizacia.DIC.Length > 10 Then
                lXml.ElementHodnotaText("dic", lVlastnaOrganizacia.DIC.Substring(0, 10), False)
            Else
                lXml.ElementHodnotaText("dic", lVlastnaOrganizacia.DIC, False)
            End If
        End If
        lXml.EndElement()
        lXml.ElementHodnotaText("nazov", lVlastnaOrganizacia.Nazov, False)
        ' The fixed phone wins over the mobile. With neither, no tel element is written and a
        ' warning appears, while a missing mail is skipped silently.
        If lVlastnaOrganizacia.Telefon IsNot Nothing Then
            lXml.ElementHodnotaText("tel", lVlastnaOrganizacia.Telefon.Cislo, False)
        ElseIf lVlastnaOrganizacia.Mobil IsNot Nothing Then
            lXml.ElementHodnotaText("tel", lVlastnaOrganizacia.Mobil.Cislo, False)
        Else
            Info.Vystraha({"Zamestnávateľ nemá vyplnené číslo telefón, alebo mobil!"})
        End If
        If lVlastnaOrganizacia.Mail IsNot Nothing Then
            lXml.ElementHodnotaText("mail", lVlastnaOrganizacia.Mail.Cislo, False)
        End If
        ' Closes identifikacia, so nazov, tel and mail sit beside identifikator inside it.
        lXml.EndElement()

        lXml.StartElementText("ucet")

        ' Spaces are stripped so a grouped IBAN is written as one run of characters. An account
        ' with an empty IBAN yields an empty ucet element with no warning.
        If lNastaveniaPamGlobal.PamUcetNaVykazy IsNot Nothing Then
            Dim lIban As String = lNastaveniaPamGlobal.PamUcetNaVykazy.IBAN
            If Not String.IsNullOrEmpty(lIban) Then
                lIban = lIban.Replace(" ", String.Empty)
                lXml.ElementHodnotaText("iban", lIban, False)
            End If
        Else
            Info.Vystraha({"Zamestnávateľ nemá uvedený hlavný účet !"})
        End If
        ' Closes ucet and then zamestnavatel.
        lXml.EndElement()
        lXml.EndElement()

        lXml.StartElementText("poistne")
        lXml.StartElementText("np")
        ' The custom format has no group separators and always two decimals. A decimal comma
        ' produced by the current culture is turned into a dot, so 1234.5 becomes "1234.50" either
        ' way.
        lXml.ElementHodnotaText("npZamtel", $"{vkzNepra.NPZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        lXml.ElementHodnotaText("npZamnec", $"{vkzNepra.NPZamestnanec:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()
        lXml.StartElementText("sp")
        lXml.ElementHodnotaText("spZamtel", $"{vkzNepra.SPZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        lXml.ElementHodnotaText("spZamnec", $"{vkzNepra.SPZamestnanec:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()
        lXml.StartElementText("ip")
        lXml.ElementHodnotaText("ipZamtel", $"{vkzNepra.IPZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        lXml.ElementHodnotaText("ipZamnec", $"{vkzNepra.IPZamestnanec:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()
        lXml.StartElementText("pvn")
        lXml.ElementHodnotaText("pvnZamtel", $"{vkzNepra.PvNZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        lXml.ElementHodnotaText("pvnZamnec", $"{vkzNepra.PvNZamestnanec:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()
        lXml.StartElementText("up")
        lXml.ElementHodnotaText("upZamtel", $"{vkzNepra.UPZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        ' The up, gp and rfs blocks take only an employer amount from the statement; their
        ' employee element is always the constant 0 formatted as "0.00".
        lXml.ElementHodnotaText("upZamnec", $"{0:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()
        lXml.StartElementText("gp")
        lXml.ElementHodnotaText("gpZamtel", $"{vkzNepra.GPZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        lXml.ElementHodnotaText("gpZamnec", $"{0:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()
        lXml.StartElementText("rfs")
        lXml.ElementHodnotaText("rfsZamtel", $"{vkzNepra.RFSZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        lXml.ElementHodnotaText("rfsZamnec", $"{0:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()

        ' The osp block is written only when zsp.MaObecnuPoliciu is set. The period it is checked
        ' against comes from ROT (AppRok.Rok and Obdobie), not from lAktualnyRok and
        ' lAktualnyMesiac, and must be on or after the cutoff in the condition.
        If zsp.MaObecnuPoliciu Then
            If New Date(uow.AplikaciaData.ROT.AppRok.Rok.Tointeger, uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
                lXml.StartElementText("osp")
                lXml.ElementHodnotaText("ospZamnec", $"{vkzNepra.OSPZamestnanec:############0.00}".ToString().Replace(",", "."), False)
                lXml.EndElement()
            End If
        End If


        ' The total adds both sides of np, sp, ip and pvn plus the employer amounts of up, gp and
        ' rfs, and leaves out osp. For example 5+10, 20+30, 1+2, 3+4 and then 6, 7, 8 give 96.00.
        Dim sumaCiastok As Decimal = vkzNepra.NPZamestnanec + vkzNepra.NPZamestnavatel _
             + vkzNepra.SPZamestnanec + vkzNepra.SPZamestnavatel _
             + vkzNepra.IPZamestnanec + vkzNepra.IPZamestnavatel _
             + vkzNepra.PvNZamestnanec + vkzNepra.PvNZamestnavatel

        sumaCiastok += vkzNepra.UPZamestnavatel _
           + vkzNepra.GPZamestnavatel _
           + vkzNepra.RFSZamestnavatel

        ' Same formatting as the single amounts, with any spaces also removed.
        lXml.ElementHodnotaText("spoluPoistne", $"{sumaCiastok:############0.00}".ToString.Replace(",", ".").Replace(" ", String.Empty), False)

        lXml.EndElement()

        lXml.StartElementText("fOsoba")
        'ak je vyplnena pri sp jej zodpovedna osoba, bezi dalej ak nie je updatev v zozname uvadzaz zamestnancov

        zamestnanci = zsp.ZodpovednaOsoba

        ' The contact name comes from the insurer's responsible person, but phone and mail come
        ' from the logged-in user PouzivatelPam. With no responsible person, fOsoba is written as
        ' an empty element.
        If Not IsNothing(zamestnanci) Then

            lXml.ElementHodnotaText("priezvisko", zamestnanci.Priezvisko, False)
            lXml.ElementHodnotaText("meno", zamestnanci.Meno, False)
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon, False)
            Else
                Info.Vystraha({"Prihlásený používateľ nemá vyplnené číslo telefónu!"})
            End If
            If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
                lXml.ElementHodnotaText("mail", PouzivatelPam.Mail, False)
            Else
                ' A missing user mail still writes a mail element, with an empty value and the
                ' last argument True, unlike every other call here.
                lXml.ElementHodnotaText("mail", String.Empty, True)
            End If
        End If


        lXml.EndElement()
        lXml.StartElementText("vystavenie")
        If PouzivatelPam IsNot Nothing Then
            ' zostavil joins first and last name with one space and is skipped when no user is
            ' set. datum is always written as today in dd.MM.yyyy.
            lXml.ElementHodnotaText("zostavil", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko, False)
        End If
        lXml.ElementHodnotaText("datum", Today.ToString("dd.MM.yyyy"), False)
        lXml.EndElement()

        Dim iteracia As Integer = 0


        ' The default order sorts rows by the employee's RodneCislo, then RokSpatne, then
        ' MesiacSpatne, all ascending. A caller's triedenie replaces this whole list rather than
        ' adding to it.
        If triedenie Is Nothing Then
            triedenie = New SortingCollection
            triedenie.Add(New SortProperty(String.Format("{0}.{1}", NameOf(tVykazSocPoistPrilNepravidelny.Zamestnanec), NameOf(tOsoba.RodneCislo)), SortingDirection.Ascending))
            triedenie.Add(New SortProperty(String.Format("{0}", NameOf(tVykazSocPoistPrilNepravidelny.RokSpatne)), SortingDirection.Ascending))
            triedenie.Add(New SortProperty(String.Format("{0}", NameOf(tVykazSocPoistPrilNepravidelny.MesiacSpatne)), SortingDirection.Ascending))
        End If
        ' Sorting is set on the collection before the loop enumerates it, so the helper receives
        ' rows in this order.
        vkzNepra.PrilohyVykazu.Sorting = triedenie


        lXml.StartElementText("priloha")
        lXml.StartElementText("poistneZamestnancov")

        ' Each row gets a zero-based index and a one-based sequence number, so the third row is
        ' passed 2 and 3.
        For Each vpp As tVykazSocPoistPrilNepravidelny In vkzNepra.PrilohyVykazu
            PridajPrilohuDoVykazuVPPText2021(vpp, iteracia, iteracia + 1)
            iteracia += 1
        Next
        ' Closes poistneZamestnancov and then priloha, so every element this method opens is
        ' closed by the time it returns.
        lXml.EndElement()
        lXml.EndElement()
    End Sub

    ''' <summary>
    ''' Same flow as ReplaceAllNodesVPPforSPText2021, with two differences: the ucet block also
    ''' carries the bank name, and rows go through PridajPrilohuDoVykazuVPPText.
    ''' </summary>
    Private Sub ReplaceAllNodesVPPforSPText(ByVal vppType As String, ByRef in_ClassSP As Object, Optional ByVal charakterDavky As Integer = 1, Optional ByVal triedenie As SortingCollection = Nothing)
        Dim zsp As tSocPoistovna

        If in_ClassSP IsNot Nothing Then
            zsp = CType(CType(in_ClassSP, TlacakVykazySP).BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna)
        Else
            ' zskaj prvu poistovnu z enumu
            zsp = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))
        End If
        ' As in the other variant, these exits come before any write, so the caller gets no
        ' partial section.
        If zsp Is Nothing Then
            Exit Sub
        End If

        Dim lVlastnaOrganizacia As tOrganizacia = uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia
        If lVlastnaOrganizacia Is Nothing Then
            Exit Sub
        End If


        Dim zamestnanci As tOsoba
        ' The period comes from the class fields lAktualnyMesiac and lAktualnyRok, so they must be
        ' set before this call.
        Dim vkzNepra As tVykazSocialnaPoistovnaNepravidelny = uow.FindObject(Of tVykazSocialnaPoistovnaNepravidelny)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=?", NameOf(tVykazSocialnaPoistovnaNepravidelny.Mesiac), NameOf(tVykazSocialnaPoistovnaNepravidelny.Rok), NameOf(tVykazSocialnaPoistovnaNepravidelny.SocPoistovna), NameOf(tSocPoistovna.Oid)), lAktualnyMesiac, lAktualnyRok, zsp.Oid))

        If vkzNepra.PrilohyVykazu.Count = 0 Then
            Exit Sub
        End If

        Dim lNastaveniaPamGlobal As tNastaveniaPamGlobal = uow.AplikaciaData.Nastavenia.GlobalPam

        '------ pri definovani xml suboru prilohy v nastaveniach ma prednost v prilohu definovany ucet pre vykazy
        '------ ak to nie je zadefinovane najprv sa pozrie na ucet v ciselnikoch (hlavný nemenný)
        '------ ak sa ani nenastavi ucet pre vypis,  zostava sa vytvori prazdna. 
        '------ ak je zadefinovany priamo ucet pre vykazy (nastavenia) tak ma prednost pred tym co je v ciselkoch 
        If lNastaveniaPamGlobal.PamUcetNaVykazy Is Nothing AndAlso lVlastnaOrganizacia.HlavnyUcet IsNot Nothing Then
            DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(lVlastnaOrganizacia.HlavnyUcet.Oid, uow.AplikaciaData)
            ' Reload is needed here too, because the ucet block below reads PamUcetNaVykazy again
            ' after the helper has filled it.
            lNastaveniaPamGlobal.Reload()
        End If


        '+1 cislo vykazu preto ide do nasledujuceho mesiaca !! data su za predchadzajuci mesiac
        Dim datum = New Date(lAktualnyRok, lAktualnyMesiac, 1, 0, 0, 0).AddMonths(1)

        ' Same numbering as above: the month after the data period, zero-padded, with "99" between
        ' month and year.
        lXml.ElementHodnotaText("cisloVykazu", (datum.Month.ToString().PadLeft(2, "0"c)) & "99" & datum.Year.ToString(), False)
        lXml.ElementHodnotaText("obdobieVyplPrijmov", (datum.Month.ToString().PadLeft(2, "0"c)) & datum.Year.ToString, False)
        lXml.ElementHodnotaText("typVykazu", IIf(charakterDavky = 2, "O", "R").ToString(), False)

        lXml.StartElementText("zamestnavatel")

        lXml.StartElementText("identifikacia")
        lXml.ElementHodnotaText("variabilnySymbol", zsp?.VariabilnySymbol, False)
        lXml.StartElementText("identifikator")

        If String.IsNullOrEmpty(lVlastnaOrganizacia.DIC) Then
            Info.Vystraha({"Zamestnávateľ nemá vyplnené DIČ (vlastná organizácia)!"})
        Else
            If lVlastnaOrganizacia.DIC.Length > 10 Then
                lXml.ElementHodnotaText("dic", lVlastnaOrganizacia.DIC.Substring(0, 10), False)
            Else
                lXml.ElementHodnotaText("dic", lVlastnaOrganizacia.DIC, False)
            End If
        End If
        lXml.EndElement()
        lXml.ElementHodnotaText("nazov", lVlastnaOrganizacia.Nazov, False)
        If lVlastnaOrganizacia.Telefon IsNot Nothing Then
            lXml.ElementHodnotaText("tel", lVlastnaOrganizacia.Telefon.Cislo, False)
        ElseIf lVlastnaOrganizacia.Mobil IsNot Nothing Then
            lXml.ElementHodnotaText("tel", lVlastnaOrganizacia.Mobil.Cislo, False)
        Else
            Info.Vystraha({"Zamestnávateľ nemá vyplnené číslo telefón, alebo mobil!"})
        End If
        If lVlastnaOrganizacia.Mail IsNot Nothing Then
            lXml.ElementHodnotaText("mail", lVlastnaOrganizacia.Mail.Cislo, False)
        End If
        lXml.EndElement()

        lXml.StartElementText("ucet")

        If lNastaveniaPamGlobal.PamUcetNaVykazy IsNot Nothing Then
            ' Only this variant writes nazovSidloBanky, cut by Left to at most 50 characters. With
            ' no bank set, the bank name is omitted while the IBAN is still written.
            If lNastaveniaPamGlobal.PamUcetNaVykazy.BankUstav IsNot Nothing Then
                lXml.ElementHodnotaText("nazovSidloBanky", Left(lNastaveniaPamGlobal.PamUcetNaVykazy.BankUstav.Nazov, 50), False)
            End If
            Dim lIban As String = lNastaveniaPamGlobal.PamUcetNaVykazy.IBAN
            If Not String.IsNullOrEmpty(lIban) Then
                lIban = lIban.Replace(" ", String.Empty)
                lXml.ElementHodnotaText("iban", lIban, False)
            End If
        Else
            Info.Vystraha({"Zamestnávateľ nemá uvedený hlavný účet !"})
        End If
        lXml.EndElement()
        lXml.EndElement()

        lXml.StartElementText("poistne")
        lXml.StartElementText("np")
        lXml.ElementHodnotaText("npZamtel", $"{vkzNepra.NPZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        lXml.ElementHodnotaText("npZamnec", $"{vkzNepra.NPZamestnanec:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()
        lXml.StartElementText("sp")
        lXml.ElementHodnotaText("spZamtel", $"{vkzNepra.SPZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        lXml.ElementHodnotaText("spZamnec", $"{vkzNepra.SPZamestnanec:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()
        lXml.StartElementText("ip")
        lXml.ElementHodnotaText("ipZamtel", $"{vkzNepra.IPZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        lXml.ElementHodnotaText("ipZamnec", $"{vkzNepra.IPZamestnanec:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()
        lXml.StartElementText("pvn")
        lXml.ElementHodnotaText("pvnZamtel", $"{vkzNepra.PvNZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        lXml.ElementHodnotaText("pvnZamnec", $"{vkzNepra.PvNZamestnanec:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()
        lXml.StartElementText("up")
        lXml.ElementHodnotaText("upZamtel", $"{vkzNepra.UPZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        ' As above, up, gp and rfs write a fixed 0.00 for the employee side.
        lXml.ElementHodnotaText("upZamnec", $"{0:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()
        lXml.StartElementText("gp")
        lXml.ElementHodnotaText("gpZamtel", $"{vkzNepra.GPZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        lXml.ElementHodnotaText("gpZamnec", $"{0:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()
        lXml.StartElementText("rfs")
        lXml.ElementHodnotaText("rfsZamtel", $"{vkzNepra.RFSZamestnavatel:############0.00}".ToString.Replace(",", "."), False)
        lXml.ElementHodnotaText("rfsZamnec", $"{0:############0.00}".ToString.Replace(",", "."), False)
        lXml.EndElement()

        If zsp.MaObecnuPoliciu Then
            ' The osp condition again uses the ROT period, so it can differ from the period the
            ' statement was read for.
            If New Date(uow.AplikaciaData.ROT.AppRok.Rok.Tointeger, uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
                lXml.StartElementText("osp")
                lXml.ElementHodnotaText("ospZamnec", $"{vkzNepra.OSPZamestnanec:############0.00}".ToString().Replace(",", "."), False)
                lXml.EndElement()
            End If
        End If


        Dim sumaCiastok As Decimal = vkzNepra.NPZamestnanec + vkzNepra.NPZamestnavatel _
             + vkzNepra.SPZamestnanec + vkzNepra.SPZamestnavatel _
             + vkzNepra.IPZamestnanec + vkzNepra.IPZamestnavatel _
             + vkzNepra.PvNZamestnanec + vkzNepra.PvNZamestnavatel

        sumaCiastok += vkzNepra.UPZamestnavatel _
           + vkzNepra.GPZamestnavatel _
           + vkzNepra.RFSZamestnavatel

        ' The total leaves out osp here too, so an osp amount appears in the file without changing
        ' spoluPoistne.
        lXml.ElementHodnotaText("spoluPoistne", $"{sumaCiastok:############0.00}".ToString.Replace(",", ".").Replace(" ", String.Empty), False)

        lXml.EndElement()

        lXml.StartElementText("fOsoba")
        'ak je vyplnena pri sp jej zodpovedna osoba, bezi dalej ak nie je updatev v zozname uvadzaz zamestnancov

        zamestnanci = zsp.ZodpovednaOsoba

        If Not IsNothing(zamestnanci) Then

            lXml.ElementHodnotaText("priezvisko", zamestnanci.Priezvisko, False)
            lXml.ElementHodnotaText("meno", zamestnanci.Meno, False)
            ' Phone and mail come from the logged-in user even though the name comes from the
            ' insurer's responsible person.
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon, False)
            Else
                Info.Vystraha({"Prihlásený používateľ nemá vyplnené číslo telefónu!"})
            End If
            If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
                lXml.ElementHodnotaText("mail", PouzivatelPam.Mail, False)
            Else
                lXml.ElementHodnotaText("mail", String.Empty, True)
            End If
        End If


        lXml.EndElement()
        lXml.StartElementText("vystavenie")
        If PouzivatelPam IsNot Nothing Then
            lXml.ElementHodnotaText("zostavil", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko, False)
        End If
        lXml.ElementHodnotaText("datum", Today.ToString("dd.MM.yyyy"), False)
        lXml.EndElement()

        Dim iteracia As Integer = 0


        If triedenie Is Nothing Then
            triedenie = New SortingCollection
            triedenie.Add(New SortProperty(String.Format("{0}.{1}", NameOf(tVykazSocPoistPrilNepravidelny.Zamestnanec), NameOf(tOsoba.RodneCislo)), SortingDirection.Ascending))
            triedenie.Add(New SortProperty(String.Format("{0}", NameOf(tVykazSocPoistPrilNepravidelny.RokSpatne)), SortingDirection.Ascending))
            triedenie.Add(New SortProperty(String.Format("{0}", NameOf(tVykazSocPoistPrilNepravidelny.MesiacSpatne)), SortingDirection.Ascending))
        End If
        ' The sort set here decides the order the loop below passes rows to the helper.
        vkzNepra.PrilohyVykazu.Sorting = triedenie


        lXml.StartElementText("priloha")
        lXml.StartElementText("poistneZamestnancov")

        For Each vpp As tVykazSocPoistPrilNepravidelny In vkzNepra.PrilohyVykazu
            ' Rows use the non-2021 helper; the index is zero-based and the second argument
            ' one-based.
            PridajPrilohuDoVykazuVPPText(vpp, iteracia, iteracia + 1)
            iteracia += 1
        Next
        lXml.EndElement()
        lXml.EndElement()
    End Sub

#End Region

End Class
End Namespace
