' Prints and exports health-insurance reports for the current accounting period, choosing the work
' by the print tree's node index. Tlac drives three flows: an employee list built from report
' attachment rows, monthly reports per insurer, and dividend reports per insurer. The last two
' loop over all insurers, can write CSV files, and stop early when Nepokracuj is set.
' PripravMainKolekciuPodlaTypu builds a sorted, period-filtered main collection,
' NacitanieVykazuPreZPoistovne recalculates reports per insurer, and VytlacVykazPreZP2023 fills
' report parameters, renders a PDF and attaches it to the insurer. MainCollection, TypCollection,
' lTlacoveSubory and Nepokracuj carry state between these steps.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakVykazyZP
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Runs the base print step first and branches only when it succeeds. It returns False only
    ''' when a CSV or attachment step sets Nepokracuj in flows 2221 or 2225; every other path,
    ''' including an unmatched node index or a failed base call, ends in True.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            ' The node index selects the flow, and each flow first needs PripravMainKolekciu(1) to
            ' succeed.
            Select Case oTlacakTree.Index
                Case 2220
                    If PripravMainKolekciu(1) Then
                        Dim lVyp As New VypocetVykazovZP
                        Dim lZpColl As New Fw.Data.XPCollectionSunDisplay(Uow, GetType(tZdravPoistovna))

                        Dim lZP As Object
                        ' lTlacoveSubory is cleared before each flow so that only files produced
                        ' in this run count toward the final message.
                        lTlacoveSubory = False

                        For Each lZP In lZpColl
                            ' When the insurer picker is visible and has a value, every insurer
                            ' except the picked one is skipped.
                            If LayoutControlItem1.Visibility = LayoutVisibility.Always AndAlso Not IsNothing(BGridLookUpEditXnoZdravPoistovna.EditValue) AndAlso Not BGridLookUpEditXnoZdravPoistovna.EditValue.Equals(lZP) Then Continue For
                        Next

                        TypCollection = GetType(tVykazZdravotnaPoistovnaPriloha)
                        ' Overwrites the collection prepared above with attachment rows for the
                        ' application's current year and period. Rows whose NetlacitDoPrilohy is
                        ' null count the same as False, so only rows explicitly marked True are
                        ' left out.
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, CriteriaOperator.Parse("Rok=? And Mesiac=? And (isnull(NetlacitDoPrilohy) Or NetlacitDoPrilohy=?)", Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.Obdobie, False))

                        Dim lSort As New DevExpress.Xpo.SortingCollection

                        ' Sorting uses enumTriedenieOSCZamestRC here, not the enum used in
                        ' PripravMainKolekciuPodlaTypu. With no choice made, rows are ordered by
                        ' employment number.
                        If DataSpolFun.MaHodnotu(BEnumGridLookUpEditTriedenie.EditValue) Then
                            Select Case CType(BEnumGridLookUpEditTriedenie.EditValue, enumTriedenieOSCZamestRC)
                                Case enumTriedenieOSCZamestRC.OSČ
                                    lSort.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}", "Zamestnanec", "OSC"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                                Case enumTriedenieOSCZamestRC.MenoZamestnanca
                                    ' For name order, OSC is added as a second key, so employees
                                    ' with identical names still come out in a fixed order.
                                    lSort.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}", "Zamestnanec", "PriezviskoMenoTitul"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                                    lSort.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}", "Zamestnanec", "OSC"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                                Case enumTriedenieOSCZamestRC.Rodného_čísla
                                    lSort.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}", "Zamestnanec", "RodneCislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                            End Select
                        Else
                            lSort.Add(New DevExpress.Xpo.SortProperty("PracPomer.Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        End If
                        MainCollection.Sorting.Add(lSort)

                        ' The heading shows period before year, e.g. period 3 of year 2024 gives
                        ' "Účtovné obdobie 3 / 2024".
                        parentTlacakParam.objtParametreReport.Nadpis1 = String.Format("Účtovné obdobie {0} / {1}", Uow.AplikaciaData.ROT.Obdobie, Uow.AplikaciaData.ROT.AppRok.Rok)

                        ' The checkbox only switches between two report layouts; data and title
                        ' stay the same.
                        If CType(BCheckEditStrankovanie.EditValue, Boolean) = True Then
                            PripravReport("RPT_ZoznamPreZPstr", "Zoznam zamestnancov zdravotných poisťovní", Nothing, Nothing, Nothing, Nothing, False)
                        Else
                            PripravReport("RPT_ZoznamPreZP", "Zoznam zamestnancov zdravotných poisťovní", Nothing, Nothing, Nothing, Nothing, False)
                        End If
                    End If
                Case 2221
                    If PripravMainKolekciu(1) Then
                        Dim lVyp As New VypocetVykazovZP
                        Dim lZpColl As New Fw.Data.XPCollectionSunDisplay(Uow, GetType(tZdravPoistovna))
                        Dim lZP As tZdravPoistovna
                        lTlacoveSubory = False

                        For Each lZP In lZpColl
                            ' The same picker filter as above limits output to a single insurer
                            ' when one is chosen.
                            If LayoutControlItem1.Visibility = LayoutVisibility.Always AndAlso Not IsNothing(BGridLookUpEditXnoZdravPoistovna.EditValue) AndAlso Not BGridLookUpEditXnoZdravPoistovna.EditValue.Equals(lZP) Then Continue For

                            ' Without lStatSK no insurer can be matched, so each loop pass only
                            ' shows the warning and nothing is printed.
                            If IsNothing(lStatSK) Then
                                Info.Vystraha("Chyba pri vytváraní výkazu - lStatSK")
                            Else
                                ' Insurers with no state, or with a state other than lStatSK, are
                                ' skipped.
                                If IsNothing(lZP.StatPoistovne) OrElse Not lZP.StatPoistovne.Oid = lStatSK.Oid Then
                                    Continue For
                                End If

                                ' The same insurer, year and period criteria are reused for the
                                ' lookup, the main collection and the print call, so all three
                                ' refer to the same report.
                                Dim lWhereStoplpec As String = "ZdravPoistovna.Oid=? And Rok=? And Mesiac=?"
                                Dim lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(lWhereStoplpec, lZP.Oid, Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.Obdobie)
                                Dim lPrg = Uow.FindObject(Of tVykazZdravotnaPoistovna)(lCriteria)
                                ' An insurer with no report for this period produces neither CSV
                                ' nor PDF.
                                If IsNothing(lPrg) Then Continue For

                                If BCheckEditGenerovatCSV.Checked Then GenerovatCSV(lZP)

                                ' Nepokracuj is read right after the CSV step, so a failure there
                                ' stops the whole loop before any further insurer is handled.
                                If Nepokracuj Then
                                    Nepokracuj = True
                                    Exit For
                                End If

                                MainCollection = New Fw.Data.XPCollectionSunDisplay(Uow, GetType(tVykazZdravotnaPoistovna), lCriteria)
                                ' Only the first report in the collection is checked. A PDF is
                                ' made only when it has at least one attachment row.
                                If CType(MainCollection(0), Data.tVykazZdravotnaPoistovna).PrilohyVykazu.Count > 0 Then
                                    Dim lRok = Uow.AplikaciaData.ROT.ObdobieRokMesiac
                                    ' ObdobieRokMesiac is compared as one number, so a period
                                    ' value of 202212 takes the older layout and 202301 or later
                                    ' takes the 2023 layout.
                                    If lRok < 202301 Then
                                        ' platný formát výkazov od 01.2023
                                        VytlacVykazPreZP(lZP.ZpKodPoistovne, CType(-1, eGroupNastavenieTlace), oTlacakTree.Index, lCriteria, lZP)
                                    Else
                                        VytlacVykazPreZP2023(lZP.ZpKodPoistovne, CType(-1, eGroupNastavenieTlace), oTlacakTree.Index, lCriteria, lZP)
                                    End If
                                Else
                                    'ak nemá výkaz žiadne položky, nevytváram tlačový výstup
                                End If
                            End If
                        Next

                        ' The flag is reset before the warning so the next print run does not
                        ' start out blocked.
                        If Nepokracuj Then
                            Nepokracuj = False
                            Info.Vystraha("Presvedčite sa, či nastavený priečinok pre prílohy existuje a či máte oprávnenie zapisovať do tohto priečinku!")
                            Return False
                        End If

                        ' The confirmation lists CSV only when that option was on. With no files,
                        ' a warning appears only if a single insurer was picked, so a run over all
                        ' insurers that yields nothing stays silent.
                        If lTlacoveSubory Then
                            Dim lVypis As String = "Vytvorené "

                            If BCheckEditGenerovatCSV.Checked Then lVypis &= "CSV "

                            lVypis &= "súbory boli uložené do príloh pre jednotlivé zdrav. poisťovne"
                            Info.Oznam(lVypis)
                        Else
                            If LayoutControlItem1.Visibility = LayoutVisibility.Always AndAlso Not IsNothing(BGridLookUpEditXnoZdravPoistovna.EditValue) Then Info.Vystraha("Pre vybratú zdrav. poisťovňu neboli vytvorené žiadne súbory.")
                        End If
                    End If
                Case 2225
                    If PripravMainKolekciu(1) Then
                        Dim lVyp As New VypocetVykazovZP
                        Dim lZpColl As New Fw.Data.XPCollectionSunDisplay(Uow, GetType(tZdravPoistovna))

                        Dim lZP As tZdravPoistovna
                        lTlacoveSubory = False

                        For Each lZP In lZpColl
                            If LayoutControlItem1.Visibility = LayoutVisibility.Always AndAlso Not IsNothing(BGridLookUpEditXnoZdravPoistovna.EditValue) AndAlso Not BGridLookUpEditXnoZdravPoistovna.EditValue.Equals(lZP) Then Continue For
                            ' Unlike flow 2221, there is no check here for a missing state or a
                            ' missing lStatSK before comparing Oids.
                            If Not lZP.StatPoistovne.Oid = lStatSK.Oid Then Continue For

                            Dim lCriteriaZaznamy As DevExpress.Data.Filtering.CriteriaOperator
                            ' Sums PocetPoistenych over all dividend records of this insurer,
                            ' filtered by insurer only and not by year or period. Insurers whose
                            ' total is zero or less are skipped.
                            If (CType(Uow.Evaluate(Of tVykazZdravotnaPoistovnaDividendy)(CriteriaOperator.Parse("Sum(PocetPoistenych)"), CriteriaOperator.Parse("ZdravPoistovna.Oid=?", lZP.Oid)), Integer)) > 0 Then

                                If BCheckEditGenerovatCSV.Checked Then GenerovatCSV(lZP)

                                If Nepokracuj Then
                                    Nepokracuj = True
                                    Exit For
                                End If

                                Dim lWhereStlpec As String = "ZdravPoistovna.Oid=? And Rok=? And Mesiac=?"
                                lCriteriaZaznamy = DevExpress.Data.Filtering.CriteriaOperator.Parse(lWhereStlpec, lZP.Oid, Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.Obdobie)
                                ' The main collection holds this insurer's dividend records for
                                ' the current year and period and is passed on with the same
                                ' criteria to the print call.
                                MainCollection = New Fw.Data.XPCollectionSunDisplay(Uow, GetType(tVykazZdravotnaPoistovnaDividendy), lCriteriaZaznamy)
                                VytlacVykazDividendyPreZP(lZP.ZpKodPoistovne, CType(-1, eGroupNastavenieTlace), oTlacakTree.Index, lCriteriaZaznamy, lZP)
                            End If
                        Next
                        If Nepokracuj Then
                            Nepokracuj = False
                            Info.Vystraha("Presvedčite sa, či nastavený priečinok pre prílohy existuje a či máte oprávnenie zapisovať do tohto priečinku!")
                            Return False
                        End If
                        If lTlacoveSubory Then
                            ' Wording differs from flow 2221: print files are always named, and
                            ' CSV is appended with "a" when that option was on.
                            Dim lVypis As String = "Vytvorené tlačové "

                            If BCheckEditGenerovatCSV.Checked Then lVypis &= "a CSV "

                            lVypis &= "súbory boli uložené do príloh pre jednotlivé zdrav. poisťovne"
                            Info.Oznam(lVypis)
                        Else
                            If LayoutControlItem1.Visibility = LayoutVisibility.Always AndAlso Not IsNothing(BGridLookUpEditXnoZdravPoistovna.EditValue) Then Info.Vystraha("Pre vybratú zdrav. poisťovňu neboli vytvorené žiadne súbory.")
                        End If
                    End If
            End Select
        End If
        Return True
    End Function

    Private Sub NacitanieVykazuPreZP()
        ' Uses the current tree node index to pick which report kind is recalculated.
        NacitanieVykazuPreZPoistovne(oTlacakTree.Index)
    End Sub

    ''' <summary>
    ''' For each insurer, NastavNacitanieVykazov is called with True, and the computation runs only
    ''' when that call returns False. Indices 2220 and 2221 use group 1 and employer reports; 2225
    ''' uses group 3 and dividend reports.
    ''' </summary>
    Sub NacitanieVykazuPreZPoistovne(in_Index As Integer)
        Dim lVyp As New VypocetVykazovZP
        Dim lZpColl As New Fw.Data.XPCollectionSunDisplay(Uow, GetType(tZdravPoistovna))
        Dim lZP As tZdravPoistovna
        lTlacoveSubory = False

        For Each lZP In lZpColl
            Select Case in_Index
                Case 2220, 2221
                    If Not DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), 1, True) Then
                        ' The calculator gets the whole insurer collection together with the
                        ' current insurer before each computation.
                        lVyp.SetSourceObject(Uow, lZpColl)
                        lVyp.sourceObject = lZP
                        lVyp.VypocetVykazuZamestnavatela()
                    End If
                Case 2225
                    If Not DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), 3, True) Then
                        lVyp.SetSourceObject(Uow, lZpColl)
                        lVyp.sourceObject = lZP
                        lVyp.VypocetVykazuDividendy()
                    End If
            End Select
        Next

        ' After the loop the same group is called once with False, pairing the True calls made per
        ' insurer. Any other index makes no call at all.
        Select Case in_Index
            Case 2220, 2221
                DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), 1, False)
            Case 2225
                DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), 3, False)
        End Select
    End Sub

    ''' <summary>
    ''' Adds period filtering and sorting on top of the base preparation. The method returns True in
    ''' both branches, so callers never see a failed preparation from it.
    ''' </summary>
    Public Overrides Function PripravMainKolekciuPodlaTypu(odkial As Integer, lTypCollection As Type) As Boolean
        Dim lSort As New DevExpress.Xpo.SortingCollection
        ' The insurer code is always the first sort key, so the user's chosen order applies only
        ' within each insurer.
        lSort.Add(New DevExpress.Xpo.SortProperty("PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist.ZpKodPoistovne", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Dim lCriteria As CriteriaOperator = Nothing
        Dim lIsData = MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection)

        If lIsData Then
            ' The filter is added only when both month and year are non-zero. Otherwise lCriteria
            ' stays Nothing and the collection is not filtered by period.
            If CType(BCalcEditMesiac.EditValue, Integer) <> 0 AndAlso CType(BCalcEditRok.EditValue, Integer) <> 0 Then
                lCriteria = CriteriaOperator.Parse("Mesiac=? And Rok=? And (isnull(NetlacitDoPrilohy) Or NetlacitDoPrilohy=?)", BCalcEditMesiac.EditValue, BCalcEditRok.EditValue, False)
            End If

            ' This sort choice is read as enumTriedenieCisloZamestRC. With no choice, rows follow
            ' employment number after the insurer code.
            If DataSpolFun.MaHodnotu(BEnumGridLookUpEditTriedenie.EditValue) Then
                Select Case CType(BEnumGridLookUpEditTriedenie.EditValue, enumTriedenieCisloZamestRC)
                    Case enumTriedenieCisloZamestRC.Čísla_PP
                        lSort.Add(New DevExpress.Xpo.SortProperty("PracPomer.Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    Case enumTriedenieCisloZamestRC.Priezviska
                        lSort.Add(New DevExpress.Xpo.SortProperty("PracPomer.Zamestnanec.PriezviskoMenoTitul", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        ' Employment number breaks ties between employees with the same name.
                        lSort.Add(New DevExpress.Xpo.SortProperty("PracPomer.Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    Case enumTriedenieCisloZamestRC.Rodného_čísla
                        lSort.Add(New DevExpress.Xpo.SortProperty("PracPomer.Zamestnanec.RodneCislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
                End Select
            Else
                lSort.Add(New DevExpress.Xpo.SortProperty("PracPomer.Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If

            MainCollection = New Fw.Data.XPCollectionSunDisplay(Uow, lTypCollection, lCriteria)

            MainCollection.Sorting.Add(lSort)
        Else
            ' When the base reports no data, MainCollection is left as it was and the result is
            ' still forced to True.
            lIsData = True
        End If

        Return lIsData
    End Function

    ''' <summary>
    ''' Rebuilds the main collection from the given criteria, fills report parameters, writes the
    ''' monthly report to a PDF and attaches it to the insurer. Nothing is produced when the
    ''' collection is empty.
    ''' </summary>
    Private Sub VytlacVykazPreZP2023(in_ID As String, in_Odkial As eGroupNastavenieTlace, in_TlacakIndex As Integer,
                                     Optional in_Criteria As CriteriaOperator = Nothing, Optional in_Poistovna As tZdravPoistovna = Nothing)

        TypCollection = GetType(tVykazZdravotnaPoistovna)
        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, in_Criteria)
        ' Parameter1 first gets the numeric batch type. When there is data it is replaced below by
        ' the first letter of the enum member's name.
        If ComboBoxCharakterDavky.Text <> "-" Then parentTlacakParam.objtParametreReport.Parameter1 = CInt(ComboBoxCharakterDavky.EditValue).ToString()

        If Not IsNothing(MainCollection) AndAlso MainCollection.Count > 0 Then
            If ComboBoxCharakterDavky.Text <> "-" Then
                parentTlacakParam.objtParametreReport.Parameter1 = CType(ComboBoxCharakterDavky.EditValue, enumCharakterDavky).ToString.Substring(0, 1)

                Dim nastaveniaPam = CType(CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam, tNastaveniaPamGlobal)
                Dim vyplatnyDen As Integer
                ' A payday outside 1..31 in the global settings falls back to 31, which the clamp
                ' below then reduces to the real month length.
                If nastaveniaPam.VyplatnyDen > 0 AndAlso nastaveniaPam.VyplatnyDen <= 31 Then
                    vyplatnyDen = nastaveniaPam.VyplatnyDen
                Else
                    vyplatnyDen = 31
                End If

                ' Day 1 of the period plus two months minus one day is the last day of the
                ' following month. For period 1 of a leap year: day 1 of month 1, then day 1 of
                ' month 3, then the last day of month 2, so lDenMax is 29.
                Dim lMax = New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1)
                lMax = lMax.AddMonths(2)
                lMax = lMax.AddDays(-1)
                Dim lDenMax As Integer = lMax.Day

                ' The payday is clamped to that month length: a setting of 31 becomes 29 in the
                ' example above, while 15 stays 15.
                If vyplatnyDen > lDenMax Then
                    parentTlacakParam.objtParametreReport.Parameter2 = lDenMax.ToString
                Else
                    parentTlacakParam.objtParametreReport.Parameter2 = vyplatnyDen.ToString
                End If

                Dim lOrganizacia As tOrganizacia
                lOrganizacia = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
                ' Parameter3 is set only when an own organization exists: "FO" for a natural
                ' person, "PO" for anything else.
                If Not IsNothing(lOrganizacia) Then
                    If lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                        parentTlacakParam.objtParametreReport.Parameter3 = "FO"
                    Else
                        parentTlacakParam.objtParametreReport.Parameter3 = "PO"
                    End If
                End If
            End If

            ' With an empty directory, Path.Combine returns just the file name, so the PDF goes to
            ' a relative path.
            If String.IsNullOrEmpty(tempUserDirectory) Then
                tempUserDirectory = String.Empty
            End If

            ' The period is zero-padded to two digits. For insurer ID "25", year 2024 and period
            ' 3, the name is MesacnyVykazPreddavkov_25_2024_03.pdf.
            lNazovSuboru = "MesacnyVykazPreddavkov" & "_" & in_ID & "_" & Uow.AplikaciaData.ROT.AppRok.Rok & "_" & Uow.AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"c) & ".pdf"
            PripravReport("RPT_MesVykazPreddavkovZP_2023", oTlacakTree.NodeNazov, Path.Combine(tempUserDirectory, lNazovSuboru), Nothing, Nothing, Nothing, False)
            ' The report is rendered to the combined path first, then OsetriPrilohu attaches the
            ' same file name and directory to the insurer.
            OsetriPrilohu(lNazovSuboru, in_Poistovna, tempUserDirectory, True, False)
        End If
    End Sub

End Class
End Namespace
