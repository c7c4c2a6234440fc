' Builds an XML export for a period through the shared lXml writer. It writes a "subor" header,
' then a "respondent" block filled from the organisation and global PAM settings, then one
' "zamestnanec" block per employment running through the whole period. Payroll calculation rows
' and their item rows for the period, and October rows for the covered years, are loaded once into
' lists. These lists are then filtered in memory for each employment to give summed, rounded
' amounts. A missing global setting only raises a warning through Info.Vystraha, and that element
' is left out. The method ends by calling UzatvorXMLText.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI
Imports DevExpress.Pdf
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Priapisy.Pam
Imports ObneDor.Fw.Win
Imports DevExpress.Office.Utils
Imports DevExpress.Utils

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

    ''' <summary>
    ''' obdobieOd and obdobieDo bound the period: they are written in the header and used in every
    ''' period filter below, both as full dates and split into month and year parts.
    ''' </summary>
    Private Sub ReplaceAllNodesISCPText(ByVal obdobieOd As Date, ByVal obdobieDo As Date)
        Dim parO As tNastaveniaPamGlobal = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        Dim vlastnaOrg As tOrganizacia = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        ' Without an own organisation the method returns before writing anything, so not even the
        ' "subor" header reaches lXml.
        If vlastnaOrg Is Nothing Then Return
        lXml.StartElementText("subor")
        lXml.ElementHodnotaText("zistovanie", "ISCP (MPSVR SR) 1-04")
        ' The "MMyyyy" format pads the month, so month 3 comes out as "03" followed by the
        ' four-digit year, six characters in all.
        lXml.ElementHodnotaText("obdobie_od", obdobieOd.ToString("MMyyyy"))
        lXml.ElementHodnotaText("obdobie_do", obdobieDo.ToString("MMyyyy"))
        lXml.ElementHodnotaText("sw_firma", My.Application.Info.CompanyName)
        lXml.ElementHodnotaText("program", My.Application.Info.ProductName)
        lXml.ElementHodnotaText("verzia", AplikaciaData.Verzia.Projekt)
        lXml.EndElement()

        lXml.StartElementText("respondent")

        lXml.ElementHodnotaText("ico", vlastnaOrg.ICO)

        lXml.ElementHodnotaText("nazov", vlastnaOrg.Nazov)

        ' If there is no postal address, this whole group is skipped, including the "uzemie"
        ' lookup. None of ul_cis, obec, psc or uzemie is written then.
        If vlastnaOrg.PostovaAdresa IsNot Nothing Then

            ' Street, descriptive number and orientation number are joined as "street
            ' descriptive/orientation", so "Main", "12", "3" gives "Main 12/3". Empty parts still
            ' leave the space and slash in place.
            lXml.ElementHodnotaText("ul_cis", vlastnaOrg.PostovaAdresa.Ulica & " " & vlastnaOrg.PostovaAdresa.Supisne & "/" & vlastnaOrg.PostovaAdresa.Orientacne)

            lXml.ElementHodnotaText("obec", vlastnaOrg.PostovaAdresa.Mesto)
            Dim stringPSC As String = vlastnaOrg.PostovaAdresa.PSC
            If Not String.IsNullOrEmpty(stringPSC) Then
                ' All inner spaces are removed, so "123 45" becomes "12345". An empty or missing
                ' postal code writes no psc element at all.
                stringPSC = stringPSC.Replace(" ", String.Empty)
                lXml.ElementHodnotaText("psc", stringPSC.Trim)
            End If
            ' The municipality is matched by exact name equality with the address's town. When it
            ' is not found, or has no district, uzemie is written empty using the True third
            ' argument, the form used for every empty value in this export.
            Dim obec As tObce = uow.FindObject(Of tObce)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tObce.NazovObce)), vlastnaOrg.PostovaAdresa.Mesto))
            If obec IsNot Nothing Then
                If String.IsNullOrEmpty(obec.OkresObce) Then
                    lXml.ElementHodnotaText("uzemie", String.Empty, True)
                Else
                    lXml.ElementHodnotaText("uzemie", obec.OkresObce)
                End If
            Else
                lXml.ElementHodnotaText("uzemie", String.Empty, True)
            End If
        End If

        ' p_forma is simply omitted, with no warning, when the organisation has no legal form set.
        If vlastnaOrg.PravnaForma IsNot Nothing Then lXml.ElementHodnotaText("p_forma", vlastnaOrg.PravnaForma.PravnaFormaKod)

        ' Unlike the legal form, a missing ownership kind triggers a warning. The export still
        ' continues without the element.
        If parO.DruhVlastnictva IsNot Nothing Then
            lXml.ElementHodnotaText("vlastnic", parO.DruhVlastnictva.DruhVlastnictvaKod)
        Else
            Info.Vystraha("Nie sú nastavené globálne parametre PAM - Druh vlastníctva !")
        End If

        If parO.Odvetvie IsNot Nothing Then
            lXml.ElementHodnotaText("odvetvie", parO.Odvetvie.Kod)
        Else
            Info.Vystraha("Nie sú nastavené globálne parametre PAM - Odvetvie !")
        End If

        ' MaHodnotu decides whether the setting is filled. The stored value is then written as its
        ' Integer form.
        If DataSpolFun.MaHodnotu(parO.KolektivnaZmluva) Then
            lXml.ElementHodnotaText("kol_zml", CType(parO.KolektivnaZmluva, Integer))
        Else
            Info.Vystraha("Nie sú nastavené globálne parametre PAM - Kolektívna zmluva !")
        End If

        ' This counts employments that started on or before the period start and either have no
        ' end or end on or after the period end. The criteria are the same ones xColl uses below.
        ' The single count is written unchanged into all three count elements.
        Dim pocetPracovnychPomerovOK As String = uow.Evaluate(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Zaciatok<=? And (Koniec IS NULL OR Koniec >= ?)", obdobieOd, obdobieDo))
        If Not String.IsNullOrEmpty(pocetPracovnychPomerovOK) Then
            lXml.ElementHodnotaText("poc_pracz", pocetPracovnychPomerovOK)
            lXml.ElementHodnotaText("poc_praczp", pocetPracovnychPomerovOK)
            lXml.ElementHodnotaText("poc_pracp", pocetPracovnychPomerovOK)
        End If

        If DataSpolFun.MaHodnotu(parO.TrhVyrobkov) Then
            lXml.ElementHodnotaText("trh_vyr", CType(parO.TrhVyrobkov, Integer))
        Else
            Info.Vystraha("Nie sú nastavené globálne parametre PAM - Trh výrobkov !")
        End If

        lXml.EndElement()

        Dim stringZP As String

        Dim stringKodOdboruVzdelania As String
        Dim uvazok2 As Decimal
        Dim stringUzemie As String

        ' These XPQuery objects are only query sources. Rows are fetched when the LINQ expressions
        ' below call ToList, or, for xpQueryMesVyp, again per employee at the average-wage lookup.
        Dim xpQueryMesVyp As New XPQuery(Of tPamMzdyVypocet)(uow)                   'Vykazy Plus
        Dim xpQueryMesVypPoloz As New XPQuery(Of tPamMzdyVypocetPolozky)(uow)

        ' Month and year are compared as separate ranges, not as one combined date. For months 1
        ' to 3 of a single year, the filters pick rows with months 1, 2 and 3 of that year.
        Dim xpq_Mesiac As Integer = obdobieOd.Month
        Dim xpq_MesiacDo As Integer = obdobieDo.Month
        Dim xpq_Rok As Integer = obdobieOd.Year
        Dim xpq_RokDo As Integer = obdobieDo.Year

        Dim xpQueryMesVypColl As List(Of tPamMzdyVypocet) = (From mv In xpQueryMesVyp
                                                             Where mv.Mesiac >= xpq_Mesiac AndAlso mv.Mesiac <= xpq_MesiacDo AndAlso
                                                             mv.Rok >= xpq_Rok AndAlso mv.Rok <= xpq_RokDo
                                                             Select mv).ToList

        Dim xpQueryMesVypPolozColl As List(Of tPamMzdyVypocetPolozky) = (From mvp In xpQueryMesVypPoloz
                                                                         Where mvp.Mesiac >= xpq_Mesiac AndAlso mvp.Mesiac <= xpq_MesiacDo AndAlso
                                                                         mvp.Rok >= xpq_Rok AndAlso mvp.Rok <= xpq_RokDo
                                                                         Select mvp).ToList


        ' October rows are taken for every year in the range regardless of the period's months.
        ' They are used only when the month range includes 10.
        Dim xpQueryMesVyp102Coll As List(Of tPamMzdyVypocet) = (From mvokt In xpQueryMesVyp
                                                                Where mvokt.Mesiac = 10 AndAlso
                                                                mvokt.Rok >= xpq_Rok AndAlso mvokt.Rok <= xpq_RokDo
                                                                Select mvokt).ToList
        Dim xpQueryMesVypPolozColl102 As List(Of tPamMzdyVypocetPolozky) = (From mvpokt In xpQueryMesVypPoloz
                                                                            Where mvpokt.Mesiac = 10 AndAlso
                                                                mvpokt.Rok >= xpq_Rok AndAlso mvpokt.Rok <= xpq_RokDo
                                                                            Select mvpokt).ToList

        ' Sorting by Cislo fixes the order of the "zamestnanec" elements as ascending employment
        ' number.
        Dim sortBy As New DevExpress.Xpo.SortProperty(NameOf(tPamPracovnyPomer.Cislo), DevExpress.Xpo.DB.SortingDirection.Ascending)                 'Vykazy Plus
        Dim xColl As New XPCollectionSun(Of tPamPracovnyPomer)(uow, CriteriaOperator.Parse("Zaciatok<=? And (Koniec IS NULL OR Koniec >= ?)", obdobieOd, obdobieDo), sortBy)
        ' The wait indicator stays on for the whole employee loop and is switched off only after
        ' the XML is closed.
        Info.Cakaj(True, "Vytváram XML súbor ISCP.")
        ' j counts written employees and is passed to NaplnIbaPreOktober. The counter only
        ' advances for employments that pass the ISCO check below.
        Dim j As Integer = 0
        lXml.StartElementText("zamestnanci")
        For Each pracPomer As tPamPracovnyPomer In xColl
            ' Employments without a StatisISCO08 value produce no element at all.
            If pracPomer.StatisISCO08 Is Nothing Then Continue For
            lXml.StartElementText("zamestnanec")
            lXml.ElementHodnotaText("idec", pracPomer.Cislo)
            ' DateDiff with DateInterval.Year counts calendar-year boundaries crossed, not
            ' birthdays, and one is then subtracted. Someone born in year Y with the period ending
            ' in year Y+44 gets 44 - 1 = 43.
            lXml.ElementHodnotaText("vek", DateDiff(DateInterval.Year, pracPomer.Zamestnanec.DatumNarodenia, obdobieDo) - 1L)  'Vykazy Plus
            If pracPomer.DruhZamestnania IsNot Nothing Then
                lXml.ElementHodnotaText("zamest", "123456")
            Else
                lXml.ElementHodnotaText("zamest", "123456")
            End If
            If pracPomer.StatisISCO08 IsNot Nothing Then
                lXml.ElementHodnotaText("skisco08", pracPomer.StatisISCO08.Kod)
            Else
                lXml.ElementHodnotaText("skisco08", String.Empty, True)
            End If
            If pracPomer.StatisNazovPracPozicie IsNot Nothing Then
                lXml.ElementHodnotaText("pracpozicia", pracPomer.StatisNazovPracPozicie.Trim)
            Else
                lXml.ElementHodnotaText("pracpozicia", String.Empty, True)
            End If
            ' The health state is read as a string. Any value other than "1" or "2", including an
            ' empty one, is written as "3".
            stringZP = CType(pracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav, String)
            If stringZP <> "1" AndAlso stringZP <> "2" Then
                stringZP = "3"
            End If
            lXml.ElementHodnotaText("postihnutie", stringZP)
            lXml.ElementHodnotaText("pohlavie", CType(pracPomer.Zamestnanec.Pohlavie, Integer))
            If pracPomer.Zamestnanec.StatisNajvyssieVzdelanie IsNot Nothing Then
                lXml.ElementHodnotaText("vzdelanie", pracPomer.Zamestnanec.StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod)
            Else
                lXml.ElementHodnotaText("vzdelanie", String.Empty, True)
            End If
            ' The stored value loses its first two characters and then has the school code and
            ' field code appended with dots. "2015" with codes A and B gives "15.A.B". A
            ' one-character value is kept whole, and an empty one writes an empty element.
            stringKodOdboruVzdelania = pracPomer.Zamestnanec.StatisRokUkonceniaVzdelania
            If Not String.IsNullOrEmpty(stringKodOdboruVzdelania) Then
                If stringKodOdboruVzdelania.Length >= 2 Then
                    stringKodOdboruVzdelania = pracPomer.Zamestnanec.StatisRokUkonceniaVzdelania.Substring(2)
                End If
                If pracPomer.Zamestnanec.StatisKodSkoly IsNot Nothing Then stringKodOdboruVzdelania = stringKodOdboruVzdelania & "." & pracPomer.Zamestnanec.StatisKodSkoly.Kod
                If pracPomer.Zamestnanec.StatisKodOdbVzdelania IsNot Nothing Then stringKodOdboruVzdelania = stringKodOdboruVzdelania & "." & pracPomer.Zamestnanec.StatisKodOdbVzdelania.Kod
                lXml.ElementHodnotaText("odborvzdelania", stringKodOdboruVzdelania)
            Else
                lXml.ElementHodnotaText("odborvzdelania", String.Empty, True)
            End If
            lXml.ElementHodnotaText("tartrieda", "0")
            ' pracuv is "1" when the contract hours equal UvazokHodinZP and "2" otherwise.
            If pracPomer.Parametre.UvazokHodin = pracPomer.Parametre.UvazokHodinZP Then
                lXml.ElementHodnotaText("pracuv", "1")
            Else
                lXml.ElementHodnotaText("pracuv", "2")
            End If
            ' The percentage of full time is contract hours divided by UvazokHodinZP, times 100.
            ' For 20 of 40 hours it is 50. This needs UvazokHodinZP to be non-zero.
            uvazok2 = pracPomer.Parametre.UvazokHodin / pracPomer.Parametre.UvazokHodinZP * 100
            lXml.ElementHodnotaText("percento", Zaokruhli(uvazok2, 2))
            lXml.ElementHodnotaText("typzmluvy", CType(pracPomer.PracPomerNaDobu, Integer))
            lXml.ElementHodnotaText("tyzdfond", Zaokruhli(pracPomer.Parametre.UvazokHodinZP, 2))
            ' Every amount in this block comes from the preloaded lists: rows for this
            ' employment's Oid plus the period filters, summed over one field and rounded to 2
            ' decimals with Zaokruhli. The database is not queried again per amount.
            If xpQueryMesVypColl IsNot Nothing AndAlso xpQueryMesVypPolozColl IsNot Nothing Then
                ' Worked hours are the summed OdpracovaneHodiny plus the summed
                ' PocetHodNadcas25Percent of this employment's calculation rows.
                lXml.ElementHodnotaText("odpracd", Zaokruhli(xpQueryMesVypColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(f) f.OdpracovaneHodiny) + xpQueryMesVypColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(f) f.PocetHodNadcas25Percent), 2))
                ' The overtime amount is selected by the system account's Nazov. The other item
                ' sums below select by the EvidenciaPamMzdyVypocet code instead.
                lXml.ElementHodnotaText("nadcas", Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.SystemovyUcet.Nazov = "Nadčas" AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(f) f.Ciastka), 2))
                lXml.ElementHodnotaText("dovolenka", Zaokruhli(xpQueryMesVypColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(f) f.PocetHodinDovolenka), 2))
                lXml.ElementHodnotaText("pn", Zaokruhli(xpQueryMesVypColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(f) f.PnOsetrovMater), 2))
                ' From here each element sums Ciastka of item rows whose system account carries
                ' the given EvidenciaPamMzdyVypocet code. Some elements accept several codes.
                lXml.ElementHodnotaText("pvn", Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.SystemovyUcet.EvidenciaPamMzdyVypocet = "AO" AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2))
                lXml.ElementHodnotaText("pv", Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.SystemovyUcet.EvidenciaPamMzdyVypocet = "KO" AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2))
                lXml.ElementHodnotaText("zucmzda", Zaokruhli(xpQueryMesVypColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(f) f.HrubaMzda), 2))
                lXml.ElementHodnotaText("zakmzda", Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.SystemovyUcet.EvidenciaPamMzdyVypocet = "ZP" AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2))
                lXml.ElementHodnotaText("priplad", Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.SystemovyUcet.EvidenciaPamMzdyVypocet = "PR" AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2))
                ' The two parts are rounded separately before they are added. Part sums 120.50 and
                ' 30.25 give "150.75" in premodm.
                Dim part1 As Decimal = Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso (f.SystemovyUcet.EvidenciaPamMzdyVypocet = "PM" OrElse f.SystemovyUcet.EvidenciaPamMzdyVypocet = "PscPm") AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2)
                Dim part2 As Decimal = Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso (f.SystemovyUcet.EvidenciaPamMzdyVypocet = "OdmenaZaVykon") AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2)
                lXml.ElementHodnotaText("premodm", (part1 + part2).ToString)
                lXml.ElementHodnotaText("mzdapoh", Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso (f.SystemovyUcet.EvidenciaPamMzdyVypocet = "ND" OrElse f.SystemovyUcet.EvidenciaPamMzdyVypocet = "PP") AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2))
                lXml.ElementHodnotaText("nahrady", Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.SystemovyUcet.EvidenciaPamMzdyVypocet = "NH" AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2))
                lXml.ElementHodnotaText("ostatne", Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.SystemovyUcet.EvidenciaPamMzdyVypocet = "OS" AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2))
                lXml.ElementHodnotaText("mzdanadcas", Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.SystemovyUcet.EvidenciaPamMzdyVypocet = "MN" AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2))
                ' The savings element is always the fixed text "0.00".
                lXml.ElementHodnotaText("sporenie", "0.00")
                lXml.ElementHodnotaText("nahzapoh", Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso (f.SystemovyUcet.EvidenciaPamMzdyVypocet = "NDVP" OrElse f.SystemovyUcet.EvidenciaPamMzdyVypocet = "PPVP" OrElse f.SystemovyUcet.EvidenciaPamMzdyVypocet = "PRVP") AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2))
                lXml.ElementHodnotaText("nahpn", Zaokruhli(xpQueryMesVypColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(f) f.NahradaPrijmu), 2))
                lXml.ElementHodnotaText("plnzisk", Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.SystemovyUcet.EvidenciaPamMzdyVypocet = "PZ" AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2))
                lXml.ElementHodnotaText("cistmzda", Zaokruhli(xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid AndAlso f.SystemovyUcet.EvidenciaPamMzdyVypocet = "CM" AndAlso f.Mesiac >= xpq_Mesiac AndAlso f.Mesiac <= xpq_MesiacDo AndAlso f.Rok >= xpq_Rok AndAlso f.Rok >= xpq_RokDo).Sum(Function(mvpsum) mvpsum.Ciastka), 2))

                ' This runs a fresh database query for the employment and takes the row with the
                ' highest month, or Nothing when there is none. PriemerNaNahradu is read from it
                ' directly, so each exported employment needs at least one calculation row in the
                ' period.
                Dim mzdPriemer As tPamMzdyVypocet = (From mv In xpQueryMesVyp
                                                     Where mv.PracPomer.Oid = pracPomer.Oid AndAlso
                                                     mv.Mesiac >= xpq_Mesiac AndAlso mv.Mesiac <= xpq_MesiacDo AndAlso
                                                     mv.Rok >= xpq_Rok AndAlso mv.Rok <= xpq_RokDo
                                                     Select mv).OrderByDescending(Function(mv) mv.Mesiac).ElementAtOrDefault(0)

                lXml.ElementHodnotaText("priemzda", Zaokruhli(mzdPriemer.PriemerNaNahradu, 2))
                ' The workplace district is written only when both the workplace municipality and
                ' its district are set.
                If pracPomer.StatisObecPracoviska IsNot Nothing AndAlso pracPomer.StatisObecPracoviska.Okres IsNot Nothing Then
                    lXml.ElementHodnotaText("pracovisko", pracPomer.StatisObecPracoviska.Okres.OkresKod)
                Else
                    lXml.ElementHodnotaText("pracovisko", String.Empty, True)
                End If
                ' stringUzemie is reset for every employee, so a failed lookup never carries over
                ' the previous employee's district.
                stringUzemie = String.Empty
                If pracPomer.Zamestnanec.PostovaAdresa IsNot Nothing Then
                    ' This is the same exact-name municipality lookup as for the respondent, here
                    ' using the employee's postal address town.
                    Dim obec As tObce = uow.FindObject(Of tObce)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tObce.NazovObce)), pracPomer.Zamestnanec.PostovaAdresa.Mesto))
                    If obec Is Nothing Then
                        stringUzemie = String.Empty
                    Else
                        If Not String.IsNullOrEmpty(obec.OkresObce) Then stringUzemie = obec.OkresObce
                    End If
                End If
                ' bydlisko is always written with the True argument, whether or not a district was
                ' found.
                lXml.ElementHodnotaText("bydlisko", stringUzemie, True)
                lXml.ElementHodnotaText("zakon", CType(pracPomer.PracovnyPomerPodlaZakona, Integer))
                If pracPomer.Zamestnanec.StatObcianstvo IsNot Nothing Then
                    lXml.ElementHodnotaText("stprisl", pracPomer.Zamestnanec.StatObcianstvo.StatKod)
                Else
                    lXml.ElementHodnotaText("stprisl", String.Empty, True)
                End If
                lXml.ElementHodnotaText("miesto", "0")
                ' Zaciatok is a plain Date, so comparing it with Nothing tests against the default
                ' Date value.
                If pracPomer.Zaciatok <> Nothing Then
                    lXml.ElementHodnotaText("nastup", pracPomer.Zaciatok.ToString("dd.MM.yyyy"))
                Else
                    lXml.ElementHodnotaText("nastup", String.Empty, True)
                End If
                ' Koniec is nullable. Both a missing value and Date.MinValue produce an empty
                ' "vystup".
                If pracPomer.Koniec IsNot Nothing AndAlso pracPomer.Koniec <> Date.MinValue Then
                    lXml.ElementHodnotaText("vystup", pracPomer.Koniec.Value.ToString("dd.MM.yyyy"))
                Else
                    lXml.ElementHodnotaText("vystup", String.Empty, True)
                End If
                lXml.StartElementText("oktober")
                ' The October block is filled by NaplnIbaPreOktober only when the month range
                ' spans month 10, using the October-only lists. Otherwise the seven October
                ' amounts are written as "0.00".
                If xpq_Mesiac <= 10 AndAlso xpq_MesiacDo >= 10 Then
                    NaplnIbaPreOktober(j, pracPomer, xpQueryMesVyp102Coll, xpQueryMesVypPolozColl102)
                Else
                    lXml.ElementHodnotaText("zucmzdao", "0.00")         'Vykazy Plus
                    lXml.ElementHodnotaText("mzdnadcaso", "0.00")       'Vykazy Plus
                    lXml.ElementHodnotaText("mzdzvyho", "0.00")
                    lXml.ElementHodnotaText("psn", "0.00")
                    lXml.ElementHodnotaText("plathodo", "0.00")
                    lXml.ElementHodnotaText("osn", "0.00")
                    lXml.ElementHodnotaText("nadcashodo", "0.00")
                End If
                ' The End calls must stay in step with the Start calls: oktober, then zamestnanec,
                ' then zamestnanci, then subor.
                lXml.EndElement()                   'oktober
            End If
            lXml.EndElement()                       'zamestnanec
            j = j + 1
        Next
        lXml.EndElement()                       'zamestnanci
        lXml.EndElement()                       'subor
        ' The document is handed to UzatvorXMLText only after all elements are closed, and only
        ' then is the wait indicator cleared.
        lXml.UzatvorXMLText(True)
        Info.Cakaj(False, "Pracujem")

    End Sub

End Class
End Namespace
