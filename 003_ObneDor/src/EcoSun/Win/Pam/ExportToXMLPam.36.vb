' Builds the ISCP statistical survey as XML through the shared writer lXml, using payroll data
' read from the unit of work uow for the period obdobieOd to obdobieDo. It writes a subor header,
' then a respondent block for the own organization filled from the global payroll settings, then
' one zamestnanec block for each qualifying employment, and finally saves the document. Monthly
' payroll closings and their items are loaded into lists once, before the employee loop. Each
' employee's sums are then taken from those lists in memory. Every StartElementString is matched
' by an EndElementString in the order shown, so moving a block changes how the saved file nests.
Imports DevExpress.Xpo
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.LookAndFeel

Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports DevExpress.Office.Utils


Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

    ''' <summary>
    ''' Expects uow, lXml and the global settings to be ready. If no own organization is set, the
    ''' method returns before writing anything, and SaveXMLString is not reached. Missing ownership,
    ''' branch, collective agreement or product market settings only raise a warning and leave that
    ''' element out, so the export still completes.
    ''' </summary>
    Private Sub ReplaceAllNodesISCPText2018(ByVal obdobieOd As Date, ByVal obdobieDo As Date)
        Dim mo As tOrganizacia
        Dim uzemie As tObce

        Dim nastGlob As tNastaveniaPamGlobal = uow.AplikaciaData.Nastavenia.GlobalPam
        mo = uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia
        If mo Is Nothing Then Exit Sub

        lXml.StartElementString("subor")
        lXml.ElementHodnotaString("zistovanie", "ISCP (MPSVR SR) 1-04", False)
        ' Both period bounds are written as two-digit month and four-digit year, so March 2018
        ' becomes "032018".
        lXml.ElementHodnotaString("obdobie_od", obdobieOd.ToString("MMyyyy"), False)
        lXml.ElementHodnotaString("obdobie_do", obdobieDo.ToString("MMyyyy"), False)
        lXml.ElementHodnotaString("sw_firma", My.Application.Info.CompanyName, False)
        lXml.ElementHodnotaString("program", My.Application.Info.ProductName, False)
        lXml.ElementHodnotaString("verzia", Fw.Data.AplikaciaData.Verzia.Projekt, False)
        lXml.EndElementString()

        lXml.StartElementString("respondent")
        lXml.ElementHodnotaString("ico", mo.ICO, False)
        lXml.ElementHodnotaString("nazov", mo.Nazov, False)
        If Not mo.PostovaAdresa Is Nothing Then
            ' Street and the two building numbers are joined as street, space, number, slash,
            ' number; empty parts still keep their separators.
            lXml.ElementHodnotaString("ul_cis", mo.PostovaAdresa.Ulica & " " & mo.PostovaAdresa.Supisne & "/" & mo.PostovaAdresa.Orientacne, False)
            lXml.ElementHodnotaString("obec", mo.PostovaAdresa.Mesto, False)
            Dim hodnotaPsc As String = mo.PostovaAdresa.PSC
            If Not String.IsNullOrEmpty(hodnotaPsc) Then
                ' Spaces are removed before trimming, so "811 01" is written as "81101". An empty
                ' or missing postal code leaves the psc element out.
                hodnotaPsc = hodnotaPsc.Replace(" ", String.Empty)
                lXml.ElementHodnotaString("psc", hodnotaPsc.Trim(), False)
            End If

            ' The district is found by matching the municipality name exactly against tObce. When
            ' no municipality matches, or its district is empty, uzemie is written empty with True
            ' as the third argument.
            uzemie = uow.FindObject(Of tObce)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tObce.NazovObce)), mo.PostovaAdresa.Mesto))
            If Not uzemie Is Nothing Then
                If String.IsNullOrEmpty(uzemie.OkresObce) Then
                    lXml.ElementHodnotaString("uzemie", String.Empty, True)
                Else
                    lXml.ElementHodnotaString("uzemie", uzemie.OkresObce, False)
                End If
            Else
                lXml.ElementHodnotaString("uzemie", String.Empty, True)
            End If
        End If

        ' Without a legal form, p_forma is left out entirely and no warning is shown.
        If Not mo.PravnaForma Is Nothing Then lXml.ElementHodnotaString("p_forma", mo.PravnaForma.PravnaFormaKod, False)

        If Not nastGlob.DruhVlastnictva Is Nothing Then
            lXml.ElementHodnotaString("vlastnic", nastGlob.DruhVlastnictva.DruhVlastnictvaKod, False)
        Else
            Info.Vystraha("Nie sú nastavené globálne parametre PAM - Druh vlastníctva !")
        End If

        If Not nastGlob.Odvetvie Is Nothing Then
            lXml.ElementHodnotaString("odvetvie", nastGlob.Odvetvie.Kod, False)
        Else
            Info.Vystraha("Nie sú nastavené globálne parametre PAM - Odvetvie !")
        End If

        Dim strPocetPracovnymiPomermiNaHrubuAkV As String

        If Not nastGlob.OdborZvaz Is Nothing Then
            ' The union is read again from uow by its Oid. When the setting is empty or the lookup
            ' finds nothing, "0" is written.
            Dim objodbZvaz As tOdborovyZvaz = uow.FindObject(GetType(tOdborovyZvaz), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(XPObjectBase.Oid)), nastGlob.OdborZvaz.Oid))
            If Not objodbZvaz Is Nothing Then
                lXml.ElementHodnotaString("odb_zvaz", objodbZvaz.OzKod, False)
            Else
                lXml.ElementHodnotaString("odb_zvaz", "0", False)
            End If
        Else
            lXml.ElementHodnotaString("odb_zvaz", "0", False)
        End If

        If DataSpolFun.MaHodnotu(nastGlob.KolektivnaZmluva) Then
            lXml.ElementHodnotaString("kol_zml", CType(nastGlob.KolektivnaZmluva, Integer), False)
        Else
            Info.Vystraha("Nie sú nastavené globálne parametre PAM - Kolektívna zmluva !")
        End If

        ' Counts employments that started by obdobieOd and either have no end or end on or after
        ' obdobieDo. The count is converted to a string, and that same value feeds all three
        ' headcount elements below.
        strPocetPracovnymiPomermiNaHrubuAkV = CType(uow.Evaluate(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Zaciatok<=? And (Koniec IS NULL OR Koniec >= ?)", obdobieOd, obdobieDo)), String)

        If Not String.IsNullOrEmpty(strPocetPracovnymiPomermiNaHrubuAkV) Then
            lXml.ElementHodnotaString("poc_pracz", strPocetPracovnymiPomermiNaHrubuAkV, False)
            lXml.ElementHodnotaString("poc_praczp", strPocetPracovnymiPomermiNaHrubuAkV, False)
            lXml.ElementHodnotaString("poc_pracp", strPocetPracovnymiPomermiNaHrubuAkV, False)
        End If

        If DataSpolFun.MaHodnotu(nastGlob.TrhVyrobkov) Then
            lXml.ElementHodnotaString("trh_vyr", CType(nastGlob.TrhVyrobkov, Integer), False)
        Else
            Info.Vystraha("Nie sú nastavené globálne parametre PAM - Trh výrobkov !")
        End If

        ' Closes respondent; the employee section starts only after the organization data is
        ' complete.
        lXml.EndElementString()

        ' These queries only run when ToList is called below, so each list is fetched once and the
        ' loop filters it in memory.
        Dim uzavierkaSec As New XPQuery(Of tPamMzdyVypocet)(uow)
        Dim uzavierkaPolSec As New XPQuery(Of tPamMzdyVypocetPolozky)(uow)

        Dim mesiacOd As Integer = obdobieOd.Month
        Dim mesiacDo As Integer = obdobieDo.Month

        Dim rokOd As Integer = obdobieOd.Year
        Dim rokDo As Integer = obdobieDo.Year

        ' Closings for the reporting year keep months from mesiacOd to mesiacDo, but only in year
        ' rokDo. For example, January to December 2018 loads months 1 to 12 of 2018.
        Dim uzavierkyRoka As List(Of tPamMzdyVypocet) = (From mv In uzavierkaSec Where (mv.Mesiac >= mesiacOd) AndAlso (mv.Mesiac <= mesiacDo) AndAlso (mv.Rok = rokDo) Select mv).ToList
        Dim uzavierkyPolRoka As List(Of tPamMzdyVypocetPolozky) = (From mvp In uzavierkaPolSec Where (mvp.Mesiac >= mesiacOd) AndAlso (mvp.Mesiac <= mesiacDo) AndAlso (mvp.Rok = rokDo) Select mvp).ToList

        ' Collects, per employment and month, the average used for wage compensation. Here the
        ' year may run from rokOd to rokDo, while the months are still limited to mesiacOd through
        ' mesiacDo. Rows are sorted by month, newest first, and Distinct drops identical triples.
        Dim mzdoveUzavierkyMZDPraPriemeryStrediskaNahrad = (From mv In uzavierkaSec Where (mv.Mesiac >= mesiacOd) AndAlso (mv.Mesiac <= mesiacDo) AndAlso (mv.Rok >= rokOd) AndAlso (mv.Rok <= rokDo) Order By mv.Mesiac Descending Select New With {mv.PracPomer.Oid, mv.PriemerNaNahradu, mv.Mesiac}).Distinct.ToList

        ' October closings from every year between rokOd and rokDo are loaded whatever the month
        ' range; they are only used when the range contains October.
        Dim uzavierkyOKTROK As List(Of tPamMzdyVypocet) = (From mvokt In uzavierkaSec Where (mvokt.Mesiac = 10) AndAlso (mvokt.Rok >= rokOd) AndAlso (mvokt.Rok <= rokDo) Select mvokt).ToList
        Dim uzavierkyPolOKTROK As List(Of tPamMzdyVypocetPolozky) = (From mvpokt In uzavierkaPolSec Where (mvpokt.Mesiac = 10) AndAlso (mvpokt.Rok >= rokOd) AndAlso (mvpokt.Rok <= rokDo) Select mvpokt).ToList

        Dim poradoveCisloSortProperty As New SortProperty(NameOf(tPamPracovnyPomer.Cislo), DevExpress.Xpo.DB.SortingDirection.Ascending)

        ' Selects employments that started by obdobieDo and had not ended before obdobieOd, so any
        ' overlap with the period qualifies. They are sorted by Cislo ascending, which fixes the
        ' order of zamestnanec blocks.
        Dim pracovnyPomerCol As XPCollectionSun(Of tPamPracovnyPomer) = New XPCollectionSun(Of tPamPracovnyPomer)(uow, CriteriaOperator.Parse("Zaciatok<=? And (Koniec IS NULL OR Koniec >= ?)", obdobieDo, obdobieOd), poradoveCisloSortProperty)

        ' Called with True before the employee loop and with False after saving.
        Info.Cakaj(True, "Vytváram XML súbor ISCP.")

        ' Increases only after a written zamestnanec block, so skipped employments do not advance
        ' it. Its current value is passed to NaplnIbaPreOktober.
        Dim cisloPorPP As Integer = 0

        lXml.StartElementString("zamestnanci")

        Dim ciastkaZucMzda As Decimal
        Dim ciastkaZakMzda As Decimal
        Dim ciastkaPriplad As Decimal
        Dim ciastkaPripladNadcas As Decimal
        Dim ciastkaPripladSobota As Decimal
        Dim ciastkaPripladNedela As Decimal
        Dim ciastkaPripladSviatky As Decimal
        Dim ciastkaPripladNocna As Decimal
        Dim ciastkaPremOdm As Decimal
        Dim ciastkaMzdaPoh As Decimal
        Dim ciastkaNahrady As Decimal
        Dim ciastkaOstatne As Decimal
        Dim ciastkaLetneVianocneOdmeny As Decimal
        Dim ciastkaMzdaNadcas As Decimal
        Dim ciastkaNahZaPoh As Decimal
        Dim ciastkaNahPn As Decimal
        Dim ciastkaPlnZisk As Decimal

        For Each pracPomerMzdaKartaPrc As tPamPracovnyPomer In pracovnyPomerCol

            ' Employments without an ISCO-08 classification produce no zamestnanec element at all.
            If pracPomerMzdaKartaPrc.StatisISCO08 Is Nothing Then Continue For

            ' All totals are reset for each employment, so amounts from the previous employee
            ' never carry over.
            ciastkaZucMzda = 0
            ciastkaZakMzda = 0
            ciastkaPriplad = 0
            ciastkaPripladNadcas = 0
            ciastkaPripladSobota = 0
            ciastkaPripladNedela = 0
            ciastkaPripladSviatky = 0
            ciastkaPripladNocna = 0
            ciastkaPremOdm = 0
            ciastkaMzdaPoh = 0
            ciastkaNahrady = 0
            ciastkaOstatne = 0
            ciastkaLetneVianocneOdmeny = 0
            ciastkaMzdaNadcas = 0
            ciastkaNahZaPoh = 0
            ciastkaNahPn = 0
            ciastkaPlnZisk = 0

            lXml.StartElementString("zamestnanec")

            lXml.ElementHodnotaString("idec", pracPomerMzdaKartaPrc.Cislo, False)
            ' DateDiff with DateInterval.Year counts calendar year boundaries, not completed
            ' years. Someone born in 1980, with obdobieDo in 2018, gives 38, and 37 is written.
            lXml.ElementHodnotaString("vek", DateDiff(DateInterval.Year, pracPomerMzdaKartaPrc.Zamestnanec.DatumNarodenia, obdobieDo) - 1, False)

            If Not pracPomerMzdaKartaPrc.StatisISCO08 Is Nothing Then lXml.ElementHodnotaString("skisco08", pracPomerMzdaKartaPrc.StatisISCO08.Kod, False) Else lXml.ElementHodnotaString("skisco08", String.Empty, True)
            If Not pracPomerMzdaKartaPrc.StatisNazovPracPozicie Is Nothing Then lXml.ElementHodnotaString("pracpozicia", pracPomerMzdaKartaPrc.StatisNazovPracPozicie.Trim(), False) Else lXml.ElementHodnotaString("pracpozicia", String.Empty, True)

            Dim hodnotaPostihnutie As String = pracPomerMzdaKartaPrc.Zamestnanec.PamKmenParametre.ZdravotnyStav
            ' Only "1" and "2" pass through unchanged; any other code, an empty string or Nothing
            ' is written as "3".
            Select Case hodnotaPostihnutie
                Case "1", "2"
                    'Nechaj
                Case Else
                    'Vsetko ostatne
                    hodnotaPostihnutie = "3"
            End Select
            lXml.ElementHodnotaString("postihnutie", hodnotaPostihnutie, False)

            lXml.ElementHodnotaString("pohlavie", pracPomerMzdaKartaPrc.Zamestnanec.Pohlavie, False)
            If Not pracPomerMzdaKartaPrc.Zamestnanec.StatisNajvyssieVzdelanie Is Nothing Then lXml.ElementHodnotaString("vzdelanie", pracPomerMzdaKartaPrc.Zamestnanec.StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod, False) Else lXml.ElementHodnotaString("vzdelanie", String.Empty, True)

            Dim retazOdborVzdelania As String
            ' The stored value is cut from its third character on, so "2005" becomes "05". With
            ' school and field codes present, the result looks like "05.S.F". Values shorter than
            ' two characters are kept whole.
            retazOdborVzdelania = pracPomerMzdaKartaPrc.Zamestnanec.StatisRokUkonceniaVzdelania
            If Not String.IsNullOrEmpty(retazOdborVzdelania) Then
                If retazOdborVzdelania.Length >= 2 Then retazOdborVzdelania = pracPomerMzdaKartaPrc.Zamestnanec.StatisRokUkonceniaVzdelania.Substring(2)
                If Not pracPomerMzdaKartaPrc.Zamestnanec.StatisKodSkoly Is Nothing Then retazOdborVzdelania = retazOdborVzdelania & "." & pracPomerMzdaKartaPrc.Zamestnanec.StatisKodSkoly.Kod
                If Not pracPomerMzdaKartaPrc.Zamestnanec.StatisKodOdbVzdelania Is Nothing Then retazOdborVzdelania = retazOdborVzdelania & "." & pracPomerMzdaKartaPrc.Zamestnanec.StatisKodOdbVzdelania.Kod

                lXml.ElementHodnotaString("odborvzdelania", retazOdborVzdelania, False)
            Else
                lXml.ElementHodnotaString("odborvzdelania", String.Empty, True)
            End If

            '---------------------------------------------------------------------------------------------------------
            lXml.ElementHodnotaString("tartrieda", "0", False)
            lXml.ElementHodnotaString("stupne", "0", True)                                                                    'stupnovanie platovych tried
            '---------------------------------------------------------------------------------------------------------

            If pracPomerMzdaKartaPrc.Parametre.UvazokHodin = pracPomerMzdaKartaPrc.Parametre.UvazokHodinZP Then lXml.ElementHodnotaString("pracuv", "1", False) Else lXml.ElementHodnotaString("pracuv", "2", False)
            Dim uvazok As Decimal
            ' The workload is contracted hours over full-time hours times 100, so 20 of 40 gives
            ' 50. When full-time hours are zero, 100 is used to avoid dividing by zero.
            If pracPomerMzdaKartaPrc.Parametre.UvazokHodinZP <> 0 Then uvazok = (pracPomerMzdaKartaPrc.Parametre.UvazokHodin / pracPomerMzdaKartaPrc.Parametre.UvazokHodinZP) * 100 Else uvazok = 100
            lXml.ElementHodnotaString("percento", Zaokruhli(uvazok, 2), False)

            lXml.ElementHodnotaString("typzmluvy", pracPomerMzdaKartaPrc.PracPomerNaDobu, False)
            ' The weekly fund is the full-time hours, rounded to two decimals.
            lXml.ElementHodnotaString("tyzdfond", Zaokruhli(pracPomerMzdaKartaPrc.Parametre.UvazokHodinZP, 2), False)

            ' Every period-dependent element is written only inside this block. Each sum first
            ' filters the loaded lists by reference equality with the current employment object.
            If Not uzavierkyRoka Is Nothing AndAlso Not uzavierkyPolRoka Is Nothing Then

                ' Worked hours plus hours of overtime at 25 percent, both summed over this
                ' employment's closings in the period.
                lXml.ElementHodnotaString("odpracd", Zaokruhli(uzavierkyRoka.FindAll(Function(mv) mv.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(f) f.OdpracovaneHodiny) + uzavierkyRoka.FindAll(Function(mv) mv.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(f) f.PocetHodNadcas25Percent), 2), False)
                ' Each item-based element is the sum of Ciastka over all loaded items of this
                ' employment for the period, rounded to two decimals.
                lXml.ElementHodnotaString("nadcas", Zaokruhli(uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(f) f.Ciastka), 2), False)

                lXml.ElementHodnotaString("cassviatky", Zaokruhli(uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka), 2), False)
                lXml.ElementHodnotaString("cassobotanedela", Zaokruhli(uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka), 2), False)
                lXml.ElementHodnotaString("casnocna", Zaokruhli(uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka), 2), False)
                ' Leave hours and the PnOsetrovMater values come from the closings list, not from
                ' the items.
                lXml.ElementHodnotaString("dovolenka", Zaokruhli(uzavierkyRoka.FindAll(Function(mv) mv.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(f) f.PocetHodinDovolenka), 2), False)
                lXml.ElementHodnotaString("pn", Zaokruhli(uzavierkyRoka.FindAll(Function(mv) mv.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(f) f.PnOsetrovMater), 2), False)
                lXml.ElementHodnotaString("pvn", Zaokruhli(uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka), 2), False)

                lXml.ElementHodnotaString("pv", Zaokruhli(uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka), 2), False)

                ' Labour cost is always written as "0".
                lXml.ElementHodnotaString("cenaprace", "0", False)

                ' Gross wage is summed over the employment's closings for the months in range.
                ciastkaZucMzda = uzavierkyRoka.FindAll(Function(mv) mv.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(f) f.HrubaMzda)
                lXml.ElementHodnotaString("zucmzda", Zaokruhli(ciastkaZucMzda, 2), False)

                ciastkaZakMzda = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("zakmzda", Zaokruhli(ciastkaZakMzda, 2), False)

                ciastkaPriplad = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("priplad", Zaokruhli(ciastkaPriplad, 2), False)

                ciastkaPripladNadcas = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("pripladnadcas", Zaokruhli(ciastkaPripladNadcas, 2), False)

                ciastkaPripladSobota = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("pripladsobota", Zaokruhli(ciastkaPripladSobota, 2), False)

                ciastkaPripladNedela = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("pripladnedela", Zaokruhli(ciastkaPripladNedela, 2), False)

                ciastkaPripladSviatky = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("pripladsviatky", Zaokruhli(ciastkaPripladSviatky, 2), False)

                ciastkaPripladNocna = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("pripladnocna", Zaokruhli(ciastkaPripladNocna, 2), False)

                ciastkaPremOdm = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                ' premodm accumulates three separate item sums into one total before it is
                ' written.
                ciastkaPremOdm = ciastkaPremOdm + uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                ciastkaPremOdm = ciastkaPremOdm + uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("premodm", Zaokruhli(ciastkaPremOdm, 2), False)

                ciastkaMzdaPoh = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("mzdapoh", Zaokruhli(ciastkaMzdaPoh, 2), False)

                ciastkaNahrady = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("nahrady", Zaokruhli(ciastkaNahrady, 2), False)

                ciastkaOstatne = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                ' ostatne likewise adds two item sums.
                ciastkaOstatne = ciastkaOstatne + uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("ostatne", Zaokruhli(ciastkaOstatne, 2), False)

                ciastkaLetneVianocneOdmeny = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("letnevianocneodmeny", Zaokruhli(ciastkaLetneVianocneOdmeny, 2), False)

                ciastkaMzdaNadcas = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("mzdanadcas", Zaokruhli(ciastkaMzdaNadcas, 2), False)

                ' Savings are always reported as zero.
                lXml.ElementHodnotaString("sporenie", "0.00", False)

                ciastkaNahZaPoh = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("nahzapoh", Zaokruhli(ciastkaNahZaPoh, 2), False)

                ' Income compensation comes from NahradaPrijmu on the closings, not from item
                ' amounts.
                ciastkaNahPn = uzavierkyRoka.FindAll(Function(mv) mv.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(f) f.NahradaPrijmu)
                lXml.ElementHodnotaString("nahpn", Zaokruhli(ciastkaNahPn, 2), False)

                ciastkaPlnZisk = uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka)
                lXml.ElementHodnotaString("plnzisk", Zaokruhli(ciastkaPlnZisk, 2), False)

                lXml.ElementHodnotaString("cistmzda", Zaokruhli(uzavierkyPolRoka.FindAll(Function(mvp) mvp.PracPomer Is pracPomerMzdaKartaPrc).Sum(Function(mvpsum) mvpsum.Ciastka), 2), False)

                ' Takes the first entry whose Oid matches this employment. An employment with no
                ' closing in the range has no entry, so indexing (0) throws and the export stops.
                Dim priemerNaNahraduZamestnanca As Decimal = mzdoveUzavierkyMZDPraPriemeryStrediskaNahrad.FindAll(Function(ent) ent.Oid = pracPomerMzdaKartaPrc.Oid)(0).PriemerNaNahradu

                lXml.ElementHodnotaString("priemzda", Zaokruhli(priemerNaNahraduZamestnanca, 2), False)

                ' The workplace district code is written only when both the workplace municipality
                ' and its district are set.
                If Not pracPomerMzdaKartaPrc.StatisObecPracoviska Is Nothing AndAlso
                   Not pracPomerMzdaKartaPrc.StatisObecPracoviska.Okres Is Nothing Then
                    lXml.ElementHodnotaString("pracovisko", pracPomerMzdaKartaPrc.StatisObecPracoviska.Okres.OkresKod, False)
                Else
                    lXml.ElementHodnotaString("pracovisko", String.Empty, True)
                End If

                Dim uzemieZam As String = String.Empty
                If Not pracPomerMzdaKartaPrc.Zamestnanec.PostovaAdresa Is Nothing Then
                    ' Reuses uzemie for the employee's municipality lookup by exact name. bydlisko
                    ' is always written with True, and it is empty when the address, the
                    ' municipality or its district is missing.
                    uzemie = uow.FindObject(Of tObce)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tObce.NazovObce)), pracPomerMzdaKartaPrc.Zamestnanec.PostovaAdresa.Mesto))
                    If uzemie Is Nothing Then
                        uzemieZam = String.Empty
                    Else
                        If Not String.IsNullOrEmpty(uzemie.OkresObce) Then uzemieZam = uzemie.OkresObce
                    End If
                End If
                lXml.ElementHodnotaString("bydlisko", uzemieZam, True)

                ' Only PracovnaDohoda maps to "2" and DohodaOPracovnejCinnosti to "3"; every other
                ' kind, including DohodaOBrigadnickejPracovnejCinnosti, is written as "1".
                Select Case pracPomerMzdaKartaPrc.PracovnyPomerPodlaZakona
                    Case EnumPracovnyPomerPodlaZakona.PracovnyPomer
                        lXml.ElementHodnotaString("zakon", "1", False)
                    Case EnumPracovnyPomerPodlaZakona.PracovnaDohoda
                        lXml.ElementHodnotaString("zakon", "2", False)
                    Case EnumPracovnyPomerPodlaZakona.DohodaOPracovnejCinnosti
                        lXml.ElementHodnotaString("zakon", "3", False)
                    Case EnumPracovnyPomerPodlaZakona.DohodaOBrigadnickejPracovnejCinnosti
                        lXml.ElementHodnotaString("zakon", "1", False)
                    Case Else
                        lXml.ElementHodnotaString("zakon", "1", False)
                End Select
                If Not pracPomerMzdaKartaPrc.Zamestnanec.StatObcianstvo Is Nothing Then lXml.ElementHodnotaString("stprisl", pracPomerMzdaKartaPrc.Zamestnanec.StatObcianstvo.StatKod, False) Else lXml.ElementHodnotaString("stprisl", String.Empty, True)

                lXml.ElementHodnotaString("miesto", "0", False)              'miesto vykonu prace

                ' The start is compared with the default Date and formatted day first, so 1 March
                ' 2018 is written as "01.03.2018".
                If pracPomerMzdaKartaPrc.Zaciatok <> Nothing Then lXml.ElementHodnotaString("nastup", pracPomerMzdaKartaPrc.Zaciatok.ToString("dd.MM.yyyy"), False) Else lXml.ElementHodnotaString("nastup", String.Empty, True)
                ' The end date is written only when it has a value other than Date.MinValue;
                ' otherwise vystup is empty.
                If Not pracPomerMzdaKartaPrc.Koniec Is Nothing AndAlso pracPomerMzdaKartaPrc.Koniec <> Date.MinValue Then lXml.ElementHodnotaString("vystup", pracPomerMzdaKartaPrc.Koniec.Value.ToString("dd.MM.yyyy"), False) Else lXml.ElementHodnotaString("vystup", String.Empty, True)

                '--------------------------------------------------------------------------------
                lXml.StartElementString("oktober")
                ' October data is filled only when the month range contains October. For example,
                ' months 1 to 12 qualify, while 1 to 6 writes zeros.
                If mesiacOd <= 10 AndAlso mesiacDo >= 10 Then
                    NaplnIbaPreOktober(cisloPorPP, pracPomerMzdaKartaPrc, uzavierkyOKTROK, uzavierkyPolOKTROK)
                Else
                    ' The zero branch writes the same seven elements each time, so the oktober
                    ' block always has content.
                    lXml.ElementHodnotaString("zucmzdao", "0.00", False)
                    lXml.ElementHodnotaString("mzdnadcaso", "0.00", False)

                    lXml.ElementHodnotaString("mzdzvyho", "0.00", False)
                    lXml.ElementHodnotaString("psn", "0.00", False)
                    lXml.ElementHodnotaString("plathodo", "0.00", False)
                    lXml.ElementHodnotaString("osn", "0.00", False)
                    lXml.ElementHodnotaString("nadcashodo", "0.00", False)
                End If
                lXml.EndElementString()
                '--------------------------------------------------------------------------------

            End If

            ' Closes zamestnanec even when the period block above was not written.
            lXml.EndElementString()

            cisloPorPP += 1

        Next

        ' Closes zamestnanci after the last employee.
        lXml.EndElementString()

        ' No element opened in this method is still open here, so this closes an element that was
        ' already open when the method was called.
        lXml.EndElementString()

        ' Saving happens only after every element is closed. The early return on a missing
        ' organization skips this step.
        lXml.SaveXMLString()

        ' Pairs with the call made with True before the loop.
        Info.Cakaj(False, "Pracujem")

    End Sub


End Class
End Namespace
