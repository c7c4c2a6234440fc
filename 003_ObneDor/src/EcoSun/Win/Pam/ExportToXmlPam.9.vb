' Builds the body of the monthly contribution report for the Social Insurance Agency as XML text
' through the shared writer lXml. The method first resolves the insurer and the firm's own
' organization and returns without writing anything if either is missing. It then writes the
' period, payday and report type, the employer block with identity, contact and bank account, and
' the insurance totals read from the report saved for lAktualnyMesiac and lAktualnyRok. After the
' responsible person and issue blocks, it writes one attachment row per employee through
' PridajPrilohuMVPPText2022. The caller must already have opened the "vykaz" element, because this
' method closes it as its last step.
Imports DevExpress
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet

Imports System.Xml

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.EcoSun.Win.PU

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

    '202203 - hlavicka pre identifikator
    Private Sub ReplaceAllNodesMVPPforSPText2022(ByVal vppType As String, ByRef in_ClassSP As Object, Optional ByVal charakterDavky As Integer = 1, Optional ByVal triedenie As DevExpress.Xpo.SortingCollection = Nothing)

        Dim sp As tSocPoistovna
        If in_ClassSP IsNot Nothing Then
            ' With a form supplied, the insurer is whatever is selected in its lookup editor; with
            ' Nothing, it is looked up by its fixed name instead.
            sp = CType(CType(in_ClassSP, Pam.TlacakVykazySP).BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna)
        Else
            sp = Me.uow.FindObject(Of tSocPoistovna)(DevExpress.Data.Filtering.CriteriaOperator.[Parse](String.Format("{0}=?", "Nazov"), "Sociálna poisťovňa"))
        End If
        If (sp Is Nothing) Then
            Return
        End If

        Dim c As tOrganizacia = CType(Me.uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        If (c Is Nothing) Then
            Return
        End If

        ' The period is written as the period string followed directly by the year, with no
        ' separator between them.
        lXml.ElementHodnotaText("obdobie", $"{Me.uow.AplikaciaData.ROT.ObdobieStr}{Me.uow.AplikaciaData.ROT.AppRok.Rok}")
        Dim stringIban As String

        Dim denvyplaty As Integer = 31
        Dim nastaveniaPam As tNastaveniaPamGlobal = CType(Me.uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        ' If no account is set for reports but the organization has a main account, that account
        ' is stored in the PAM settings. Reload pulls the change back into this object so the
        ' "ucet" block below can see it.
        If nastaveniaPam.PamUcetNaVykazy Is Nothing Then
            If c.HlavnyUcet IsNot Nothing Then
                DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(c.HlavnyUcet.Oid, Me.uow.AplikaciaData)
                nastaveniaPam.Reload()
            End If
        End If
        ' Any payday outside 1–31, including an unset 0, falls back to 31.
        If nastaveniaPam.VyplatnyDen > 0 AndAlso nastaveniaPam.VyplatnyDen <= 31 Then
            denvyplaty = nastaveniaPam.VyplatnyDen
        Else
            denvyplaty = 31
        End If

        Dim poslednyDenVMesiaci As Integer
        ' First day of the period month plus two months, minus one day, gives the last day of the
        ' following month. For period 1 of 2023 this is 1.3.2023 − 1 = 28.2.2023, so the value is
        ' 28.
        Dim tempDate As Date = CType(CType(New DateTime(CInt(Me.uow.AplikaciaData.ROT.AppRok.Rok), Me.uow.AplikaciaData.ROT.Obdobie, 1), Date).AddMonths(2).AddDays(-1), Date)
        poslednyDenVMesiaci = tempDate.Day

        Dim denvyplatyDate As Date = Nothing
        ' The payday always falls in the month after the period, and it is capped at that month's
        ' length. With payday 31 and period 1/2023 the date is 28.02.2023. For period 12 both the
        ' month and the year roll over, so December 2022 gives 31.01.2023.
        If denvyplaty > poslednyDenVMesiaci Then
            denvyplatyDate = New DateTime(CInt(IIf(Me.uow.AplikaciaData.ROT.Obdobie = 12, CInt(Me.uow.AplikaciaData.ROT.AppRok.Rok) + 1, CInt(Me.uow.AplikaciaData.ROT.AppRok.Rok))), CInt(IIf(Me.uow.AplikaciaData.ROT.Obdobie = 12, 1, Me.uow.AplikaciaData.ROT.Obdobie + 1)), poslednyDenVMesiaci)
        Else
            denvyplatyDate = New DateTime(CInt(IIf(Me.uow.AplikaciaData.ROT.Obdobie = 12, CInt(Me.uow.AplikaciaData.ROT.AppRok.Rok) + 1, Me.uow.AplikaciaData.ROT.AppRok.Rok)), CInt(IIf(Me.uow.AplikaciaData.ROT.Obdobie = 12, 1, Me.uow.AplikaciaData.ROT.Obdobie + 1)), denvyplaty)
        End If

        lXml.ElementHodnotaText("denVyplaty", denvyplatyDate.ToString("dd.MM.yyyy"))
        ' A batch type of 2 gives "O"; every other value, including the default 1, gives "R".
        lXml.ElementHodnotaText("typVykazu", IIf(charakterDavky = 2, "O", "R").ToString())

        lXml.StartElementText("zamestnavatel")

        lXml.StartElementText("identifikacia")
        lXml.ElementHodnotaText("variabilnySymbol", sp?.VariabilnySymbol)
        lXml.StartElementText("identifikator")
        ' With no DIČ only a warning is shown. An empty "identifikator" element is still written
        ' and the export continues.
        If String.IsNullOrEmpty(c.DIC) Then
            Fw.Win.Info.Vystraha("Zamestnávateľ nemá vyplnené DIČ (vlastná organizácia)!")
        Else
            ' A DIČ longer than ten characters is cut to its first ten.
            If c.DIC.Length > 10 Then
                lXml.ElementHodnotaText("dic", c.DIC.Substring(0, 10))
            Else
                lXml.ElementHodnotaText("dic", c.DIC)
            End If
        End If
        lXml.EndElement() '<identifikator>

        lXml.ElementHodnotaText("nazov", c.Nazov)

        ' The landline number is preferred. The mobile number is used only when no landline
        ' exists, and a warning is shown if both are missing.
        If c.Telefon IsNot Nothing Then
            lXml.ElementHodnotaText("tel", c.Telefon.Cislo)
        ElseIf c IsNot Nothing AndAlso c.Mobil IsNot Nothing Then
            lXml.ElementHodnotaText("tel", c.Mobil.Cislo)
        Else
            Fw.Win.Info.Vystraha("Zamestnávateľ nemá vyplnené číslo telefón, alebo mobil!")
        End If

        If c.Mail IsNot Nothing Then
            lXml.ElementHodnotaText("mail", c.Mail.Cislo)
        Else
            ' The mail element is still written, empty and with the extra flag set, so it is
            ' present even without an address.
            lXml.ElementHodnotaText("mail", String.Empty, True)
        End If
        lXml.EndElement() '<identifikacia>

        lXml.StartElementText("ucet")
        If nastaveniaPam.PamUcetNaVykazy IsNot Nothing Then
            stringIban = nastaveniaPam.PamUcetNaVykazy.IBAN
            ' Spaces are removed from the IBAN. An account with an empty IBAN leaves the "ucet"
            ' element empty and shows no warning.
            If Not String.IsNullOrEmpty(stringIban) Then
                stringIban = stringIban.Replace(" ", String.Empty)
                lXml.ElementHodnotaText("iban", stringIban)
            End If
        Else
            Fw.Win.Info.Vystraha("Zamestnávateľ nemá uvedený účet!", "Nastaveniach PAM vyberte účet zamestnávateľa!")
        End If
        lXml.EndElement() '<ucet>
        lXml.EndElement() '<zamestnavatel>

        ' The totals are not recalculated here. They come from the saved report matching the
        ' current month, year and this insurer's Oid.
        Dim vykazSocPoistovnou As tVykazSocialnaPoistovna = CType(Me.uow.FindObject(GetType(tVykazSocialnaPoistovna), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=?", "Mesiac", "Rok", "SocPoistovna", "Oid"), lAktualnyMesiac, lAktualnyRok, sp.Oid)), tVykazSocialnaPoistovna) ''viz.1.poziadavka...ulozene vykazy zamestnancov a zamestnavatela sa nacitavaju z tabulek

        lXml.StartElementText("poistne")
        '<np>
        'pdf: <npZamtel>261.90</npZamtel> 266.9 ziska sa 87,5+174,4 plus zaokruhlenie
        'pdf: <npZamnec>174.40</npZamnec>
        lXml.StartElementText("np")
        ' Each amount is formatted with two decimals and any comma is replaced by a dot. The XML
        ' therefore always uses a dot, even under a culture with a decimal comma: 261,9 becomes
        ' "261.90".
        lXml.ElementHodnotaText("npZamtel", String.Format("{0:############0.00}", vykazSocPoistovnou.NPZamestnavatel).ToString().Replace(",", "."))
        lXml.ElementHodnotaText("npZamnec", String.Format("{0:############0.00}", vykazSocPoistovnou.NPZamestnanec).ToString().Replace(",", "."))
        lXml.EndElement() '</np>

        lXml.StartElementText("sp")
        'pdf: <spZamtel>435.10</spZamtel>
        'pdf: <spZamnec>145.30</spZamnec>
        lXml.ElementHodnotaText("spZamtel", String.Format("{0:############0.00}", vykazSocPoistovnou.SPZamestnavatel).ToString().Replace(",", "."))
        lXml.ElementHodnotaText("spZamnec", String.Format("{0:############0.00}", vykazSocPoistovnou.SPZamestnanec).ToString().Replace(",", "."))
        lXml.EndElement() '</sp>

        lXml.StartElementText("ip")
        'pdf: <ipZamtel>72.50</ipZamtel>
        'pdf: <ipZamnec>24.20</ipZamnec>
        lXml.ElementHodnotaText("ipZamtel", String.Format("{0:############0.00}", vykazSocPoistovnou.IPZamestnavatel).ToString().Replace(",", "."))
        lXml.ElementHodnotaText("ipZamnec", String.Format("{0:############0.00}", vykazSocPoistovnou.IPZamestnanec).ToString().Replace(",", "."))
        lXml.EndElement() '</ip>

        lXml.StartElementText("pvn")
        'pdf: <pvnZamtel>5.40</pvnZamtel>
        'pdf: <pvnZamnec>18.10</pvnZamnec>
        lXml.ElementHodnotaText("pvnZamtel", String.Format("{0:############0.00}", vykazSocPoistovnou.PvNZamestnavatel).ToString().Replace(",", "."))
        lXml.ElementHodnotaText("pvnZamnec", String.Format("{0:############0.00}", vykazSocPoistovnou.PvNZamestnanec).ToString().Replace(",", "."))
        lXml.EndElement() '</pvn>

        lXml.StartElementText("up")
        'pdf: <upZamtel>0.35</upZamtel>
        'pdf: <upZamnec>0.00</upZamnec>
        lXml.ElementHodnotaText("upZamtel", String.Format("{0:############0.00}", vykazSocPoistovnou.UPZamestnavatel).ToString().Replace(",", "."))
        ' Unemployment, guarantee and reserve-fund insurance have no employee share here, so their
        ' "Zamnec" elements are always written as 0.00.
        lXml.ElementHodnotaText("upZamnec", String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
        lXml.EndElement() '</up>

        lXml.StartElementText("gp")
        'pdf: <gpZamtel>0.34</gpZamtel>
        'pdf: <gpZamnec>0.00</gpZamnec>
        lXml.ElementHodnotaText("gpZamtel", String.Format("{0:############0.00}", vykazSocPoistovnou.GPZamestnavatel).ToString().Replace(",", "."))
        lXml.ElementHodnotaText("gpZamnec", String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
        lXml.EndElement() '</gp>

        lXml.StartElementText("rfs")
        'ako v pdf:
        'pdf: <rfsZamtel>2.57</rfsZamtel>
        'pdf: <rfsZamnec>0.00</rfsZamnec>
        lXml.ElementHodnotaText("rfsZamtel", String.Format("{0:############0.00}", vykazSocPoistovnou.RFSZamestnavatel).ToString().Replace(",", "."))
        lXml.ElementHodnotaText("rfsZamnec", String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
        lXml.EndElement() '</rfs>

        'obecna poistka len od obdobia 202004, ak ma tSocPoistovna obecnu poistku.
        If (sp.MaObecnuPoliciu AndAlso vykazSocPoistovnou.OSPZamestnanec > 0 AndAlso New DateTime(Me.uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), Me.uow.AplikaciaData.ROT.Obdobie, 1) >= New DateTime(2020, 4, 1)) Then
            lXml.StartElementText("osp")
            lXml.ElementHodnotaText("ospZamnec", String.Format("{0:############0.00}", vykazSocPoistovnou.OSPZamestnanec).ToString().Replace(",", "."))
            lXml.EndElement()
        End If


        ' The loop stops at the first attachment whose employment is flagged PFP. It can only find
        ' one from period 202203 onward, since the period test is the same for every row.
        Dim hasPFPBeforePFP As Boolean = False
        For Each vykazPriloha As tVykazSocialnaPoistovnaPriloha In vykazSocPoistovnou.PrilohyVykazu
            If (vykazPriloha.PracovnyPomer.PoistenecPFP AndAlso Me.uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202203) Then
                hasPFPBeforePFP = True
                Exit For
            End If
        Next
        If (hasPFPBeforePFP) Then
            lXml.StartElementText("pfp")
            lXml.ElementHodnotaText("pfpZamtel", String.Format("{0:############0.00}", vykazSocPoistovnou.PfpZamestnavatel).ToString().Replace(",", "."))
            lXml.EndElement()
        End If

        ' The grand total adds both shares of NP, SP, IP and PvN, then the employer-only UP, GP
        ' and RFS. OSP and PFP are also added, whether or not their elements were written above.
        Dim dblCELKOVE As Decimal = vykazSocPoistovnou.NPZamestnanec + vykazSocPoistovnou.NPZamestnavatel +
            vykazSocPoistovnou.SPZamestnanec + vykazSocPoistovnou.SPZamestnavatel +
            vykazSocPoistovnou.IPZamestnanec + vykazSocPoistovnou.IPZamestnavatel +
            vykazSocPoistovnou.PvNZamestnanec + vykazSocPoistovnou.PvNZamestnavatel
        dblCELKOVE += (vykazSocPoistovnou.UPZamestnavatel + vykazSocPoistovnou.GPZamestnavatel +
            vykazSocPoistovnou.RFSZamestnavatel)
        dblCELKOVE += vykazSocPoistovnou.OSPZamestnanec
        dblCELKOVE += vykazSocPoistovnou.PfpZamestnavatel

        ' Spaces are also stripped here, in addition to the comma-to-dot swap.
        lXml.ElementHodnotaText("spoluPoistne", String.Format("{0:############0.00}", dblCELKOVE).ToString().Replace(",", ".").Replace(" ", String.Empty))

        lXml.EndElement() '<poistne>

        lXml.StartElementText("fOsoba")
        ' Name fields come from the insurer's responsible person, but phone and mail come from the
        ' logged-in PAM user. Without a responsible person, "fOsoba" is written empty and only a
        ' warning is shown.
        Dim odgOsoba As tOsoba = sp.ZodpovednaOsoba
        If odgOsoba IsNot Nothing Then
            lXml.ElementHodnotaText("priezvisko", odgOsoba.Priezvisko)
            lXml.ElementHodnotaText("meno", odgOsoba.Meno)

            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon)
            Else
                Fw.Win.Info.Vystraha("Prihlásený používateľ nemá vyplnené číslo telefón!")
            End If

            If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
                lXml.ElementHodnotaText("mail", PouzivatelPam.Mail) ' XML online vyžaduje povinnu položku
            Else
                lXml.ElementHodnotaText("mail", String.Empty, True)
            End If

        Else
            Fw.Win.Info.Vystraha("V číselníku Sociálnej poisťovni nie je zadaná zodpovedná osoba!")
        End If

        lXml.EndElement() '<fOsoba>

        lXml.StartElementText("vystavenie")
        ' The compiler's name is skipped if there is no PAM user. The issue date is always today,
        ' in the same dd.MM.yyyy form as the payday.
        If (Me.PouzivatelPam IsNot Nothing) Then
            lXml.ElementHodnotaText("zostavil", $"{Me.PouzivatelPam.Meno} {Me.PouzivatelPam.Priezvisko}")
        End If
        lXml.ElementHodnotaText("datum", Today.ToString("dd.MM.yyyy"))
        lXml.EndElement() '"vystavenie"

        Dim rIndex As Integer = 0
        ' With no sort order given, sorting by employee birth number ascending is added to the
        ' collection's existing sorting. A supplied order replaces the existing sorting entirely.
        If (triedenie Is Nothing) Then
            vykazSocPoistovnou.PrilohyVykazu.Sorting.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}", "Zamestnanec", "RodneCislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
        Else
            vykazSocPoistovnou.PrilohyVykazu.Sorting = triedenie
        End If

        lXml.StartElementText("priloha") '<priloha> - (Identifikácia osobného čísla zamestnanca a poistné zamestnanca) (zoznam položiek max. 10000)
        lXml.StartElementText("poistneZamestnancov") '<poistneZamestnancov>
        For Each poistnaPriloha As tVykazSocialnaPoistovnaPriloha In vykazSocPoistovnou.PrilohyVykazu
            ' Each row receives the running zero-based index and that index plus one. The order of
            ' rows follows the sorting set just above.
            PridajPrilohuMVPPText2022(poistnaPriloha, rIndex, rIndex + 1)
            rIndex += 1
        Next
        lXml.EndElement() '</poistneZamestnancov>
        lXml.EndElement() '</priloha>

        ' This closes an element opened by the caller, so the caller must not close "vykaz" again.
        lXml.EndElement() '"vykaz"
    End Sub


End Class
End Namespace
