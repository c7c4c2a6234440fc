' Prints employment-contract documents and related personnel forms for the selected employment
' relationships. Tlac lets the base class validate the request, builds the collection of checked
' records, then branches on the parent index of the chosen print-tree node. Each branch either
' builds a Snap template, runs a classic report, or passes a template name and title to a helper
' that creates an RTF file and stores it as an attachment. Most Snap branches call
' PripravMainKolekciuTemp first, fill report parameters from the form's editors, and then run
' SpustiSnap. For parent indexes 32 and 33, an information-card XML file can be exported after the
' Snap.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPracZmluvy
    Inherits TlacakEcoSun

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Builds the named Snap, adds the employee's basic monthly or hourly wage, adds dates or texts
    ''' typed on the form for tree indexes 28 and 29, and runs the Snap. lreportName and
    ''' lreportTitle are passed ByRef straight on to PripravSnap and PripravDataSourceSnap.
    ''' </summary>
    Private Sub PripravSpustiSnapZaklParametre(ByRef lreportName As String, ByRef lreportTitle As String)
        Dim lSnapPrehlad As SnapPrehladBase
        Dim lSuma As Decimal
        Dim lMzdWage As tPamMzdove = Nothing
        Dim lMzdHoWage As tPamMzdove = Nothing

        lSnapPrehlad = PripravSnap(lreportName, lreportTitle, oSnapHelperEcosun)
        Dim lDataSource As XPObjectObneDor = PripravDataSourceSnap(lSnapPrehlad, lreportTitle)

        ' When no data source comes back, the Snap is never run, so the caller gets no document
        ' and no warning from this method.
        If lDataSource Is Nothing Then
            Exit Sub
        End If

        ' Wage items are looked up only when the data source is an employment relationship. For
        ' any other data source, both wage variables stay Nothing and the wage parameters below
        ' are skipped.
        If TypeOf (lDataSource) Is tPamPracovnyPomer Then
            Dim lPracovnyPomer As tPamPracovnyPomer = DirectCast(lDataSource, tPamPracovnyPomer)
            ' The form's unit of work is preferred. When the form has none, the lookup falls back
            ' to the unit of work owned by the Snap overview, so the wage objects come from the
            ' same session as the report data.
            If IsNothing(Uow) Then
                lMzdWage = VratZakladnuMzdovuPolozku(lSnapPrehlad.uow, lPracovnyPomer, "M002")
                lMzdHoWage = VratZakladnuMzdovuPolozku(lSnapPrehlad.uow, lPracovnyPomer, "M003")
            Else
                lMzdWage = VratZakladnuMzdovuPolozku(Uow, lPracovnyPomer, "M002")
                lMzdHoWage = VratZakladnuMzdovuPolozku(Uow, lPracovnyPomer, "M003")
            End If
        End If

        ' CStr formats the Decimal with the current culture and keeps its stored scale. For
        ' example, an amount stored as 1200.00 is passed as 1200.00 with the culture's decimal
        ' separator, with no group separators.
        If Not lMzdWage Is Nothing Then
            lSuma = lMzdWage.Ciastka
            lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(CStr(lSuma), "Ciastka")
            lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter("Základná mesačná mzda", "Text")
            lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(lMzdWage.PlatnostOd.ToString("dd.MM.yyyy"), "PlatnostOd")
        End If

        ' The hourly block runs after the monthly one and writes the same three parameter names.
        ' When both wage items exist, the hourly amount, text and validity date are the last
        ' values passed.
        If Not lMzdHoWage Is Nothing Then
            ' The #####.### pattern drops trailing zeros and omits a leading zero. For example,
            ' 12.50 becomes 12 and 5 joined by the culture's decimal separator, and 0.25 becomes
            ' the separator followed by 25.
            lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(lMzdHoWage.Ciastka.ToString("#####.###"), "Ciastka")
            lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter("Základná hodinová mzda", "Text")
            lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(lMzdHoWage.PlatnostOd.ToString("dd.MM.yyyy"), "PlatnostOd")
        End If

        ' These checks use the node's own Index, not the ParentIndex that Tlac branches on. CDate
        ' on the editor value throws if the date editor is empty.
        If Me.oTlacakTree.Index = 28 Then
            lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(CDate(BDateEditPlatnostStravovania.EditValue).Date.ToString("dd.MM.yyyy"), "DatumStravovania")
            lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(CDate(BDateEditDatumPodpisu.EditValue).Date.ToString("dd.MM.yyyy"), "DatumPodpisu")
        End If

        If Me.oTlacakTree.Index = 29 Then
            lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(CDate(BDateEditDatum.EditValue).Date.ToString("dd.MM.yyyy"), "DatumPodpisu")
            ' An empty establishment name or work address is still sent as an empty string, so the
            ' parameter always exists for index 29.
            If MaHodnotu(BTextEditPrevadzka.EditValue) Then
                lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(BTextEditPrevadzka.EditValue.ToString, "NazovPrevadzky")
            Else
                lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter("", "NazovPrevadzky")
            End If
            If MaHodnotu(BTextEditAdresaPrace.EditValue) Then
                lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(BTextEditAdresaPrace.EditValue.ToString, "AdresaPrace")
            Else
                lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter("", "AdresaPrace")
            End If
        End If

        SpustiSnap(lSnapPrehlad)

    End Sub


    ''' <summary>
    ''' Returns True when a branch has run, and False when the base check fails, the selection is
    ''' missing or empty, or the node has no branch. Success here does not mean the document or its
    ''' XML file was produced, because the helpers report their own problems.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean

        Dim lSnapPrehlad As SnapPrehladBase = Nothing
        Dim lReportTitle As String

        ' The base implementation must approve the print request before any records are collected.
        If Not MyBase.Tlac(odkial, cotlacim) Then
            Return False
        End If

        '+******************************************************
        '+ Korekcia výberového stromu podľa tlače
        '+******************************************************
        SelectedCollection = TlacakObjektPam.PripravKolekciuOznacenychZaznamov(Uow, BCheckedComboBoxEditPracovnyPomer, oTlacakParametreEcoSun, oTlacakTree)

        If SelectedCollection Is Nothing Then
            Info.Vystraha("Chyba pri vytváraní zostavy!")
            Return False
        End If

        '+******************************************************
        '+ Kontrola počtu množiny záznamov
        '+******************************************************
        If SelectedCollection.Count <= 0 Then
            ' An empty selection produces no document. Exit Function leaves the Boolean result at
            ' its default of False.
            Exit Function
        End If

        Dim lBooSaveToFile As Boolean = False

        ' The save flag is True for direct printing, report output and export. It is used only by
        ' the branches that call VytvoritRtfSúborAUlozitDoPrilohy.
        If coTlacim = eTypTlace.TlacitPriamo OrElse
            coTlacim = eTypTlace.Report OrElse
            coTlacim = eTypTlace.Report OrElse
            coTlacim = eTypTlace.Report OrElse
            coTlacim = eTypTlace.ExportTo Then

            lBooSaveToFile = True
        End If

        ' The title shown on the report is the display name of the selected tree node, not the
        ' fixed texts used by the RTF branches.
        lReportTitle = oTlacakTree.NodeNazov

        ' Branches are chosen by the parent index of the tree node. The Case values are not in
        ' numeric order, so a new value must not repeat an existing one.
        Select Case Me.oTlacakTree.ParentIndex
            Case 21
                Me.PripravMainKolekciuTemp()

                lSnapPrehlad = PripravSnap("snpPracovnaZmluva", lReportTitle, oSnapHelperEcosun)
                Dim lDataSource As XPObjectObneDor = PripravDataSourceSnap(lSnapPrehlad, lReportTitle)


                ' The data source returned above is not checked here, so the Snap runs even when
                ' PripravDataSourceSnap returns Nothing. PripravSpustiSnapZaklParametre handles
                ' that case differently.
                SpustiSnap(lSnapPrehlad)
            Case 22
                Me.PripravMainKolekciuTemp()

                PripravSpustiSnapZaklParametre("snpPracovnaZmluva2", lReportTitle)

            Case 23
                Me.PripravMainKolekciuTemp()

                PripravSpustiSnapZaklParametre("snpPracovnaZmluva3", lReportTitle)

            Case 260
                ' The RTF branches do not call PripravMainKolekciuTemp, and they pass their own
                ' fixed document titles. lSnapPrehlad is still Nothing when it is handed over.
                VytvoritRtfSúborAUlozitDoPrilohy("snpPracovnaZmluva4", "Pracovná zmluva", lSnapPrehlad, lBooSaveToFile)

            Case 270
                VytvoritRtfSúborAUlozitDoPrilohy("snpDodatPracZmluve", "Dodatok k pracovnej zmluve", lSnapPrehlad, lBooSaveToFile)

            Case 272
                VytvoritRtfSúborAUlozitDoPrilohy("snpDodatPracZmluveMzda", "Dodatok k pracovnej zmluve - mzda", lSnapPrehlad, lBooSaveToFile)

            Case 280
                VytvoritRtfSúborAUlozitDoPrilohy("snpPisPotvrdPrevzatieVeci", "Písomné potvrdenie o prevzatí veci", lSnapPrehlad, lBooSaveToFile)

            Case 285
                VytvoritRtfSúborAUlozitDoPrilohy("snpDohodaOZrazkachZoMzdy", "Písomná dohoda o zrážkach zo mzdy", lSnapPrehlad, lBooSaveToFile)

            Case 290
                VytvoritRtfSúborAUlozitDoPrilohy("snpDohodaNahradySkody", "Dohoda o náhrade škody a spôsobe jej náhrady", lSnapPrehlad, lBooSaveToFile)

            Case 24
                Me.PripravMainKolekciuTemp()

                PripravSpustiSnapZaklParametre("snpMzdovyDekret", lReportTitle)

            Case 25
                Me.PripravMainKolekciuTemp()

                lSnapPrehlad = PripravSnap("snpDohodaOPracovnejCinnosti", lReportTitle, oSnapHelperEcosun)
                Dim lDataSource As XPObjectObneDor = PripravDataSourceSnap(lSnapPrehlad, lReportTitle)

                SpustiSnap(lSnapPrehlad)

            Case 310
                Me.PripravMainKolekciuTemp()

                lSnapPrehlad = PripravSnap("snpDohodaOUkonceniDoPC", lReportTitle, oSnapHelperEcosun)
                Dim lDataSource As XPObjectObneDor = PripravDataSourceSnap(lSnapPrehlad, lReportTitle)

                SpustiSnap(lSnapPrehlad)

            Case 210
                Me.PripravMainKolekciuTemp()

                lSnapPrehlad = PripravSnap("snpDomacaPracaTelepraca", lReportTitle, oSnapHelperEcosun)
                Dim lDataSource As XPObjectObneDor = PripravDataSourceSnap(lSnapPrehlad, lReportTitle)

                ' For home work and telework, each parameter is set only when its editor has a
                ' value. Empty editors leave the template's own parameter value unchanged.
                If MaHodnotu(BTextEditClanokCislo.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(BTextEditClanokCislo.EditValue.ToString, "ClanokCislo")
                End If
                If MaHodnotu(BRadioGroupDomackaTelePraca.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(BRadioGroupDomackaTelePraca.EditValue.ToString, "DruhPrace")
                End If

                If MaHodnotu(BCalcEditPocetHodin.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(BCalcEditPocetHodin.EditValue.ToString, "PocetHodin")
                End If
                If MaHodnotu(BTextEditAdresaDomaTelePrace.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(BTextEditAdresaDomaTelePrace.EditValue.ToString, "AdresaPrace")
                End If
                If MaHodnotu(BTextEditHlaseniePoruchy.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(BTextEditHlaseniePoruchy.EditValue.ToString, "HlaseniePoruchy")
                End If
                If MaHodnotu(BTextEditPracovnePodmienky.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(BTextEditPracovnePodmienky.EditValue.ToString, "PracovnePodmienky")
                End If

                SpustiSnap(lSnapPrehlad)

            Case 4401
                Me.PripravMainKolekciuTemp()

                lSnapPrehlad = PripravSnap("snpSmernicaOdmenovania", lReportTitle, oSnapHelperEcosun)
                Dim lDataSource As XPObjectObneDor = PripravDataSourceSnap(lSnapPrehlad, lReportTitle)

                SpustiSnap(lSnapPrehlad)


            Case 212
                Me.PripravMainKolekciuTemp()

                lSnapPrehlad = PripravSnap("snpVypovedZamestnavatelPar63", lReportTitle, oSnapHelperEcosun)
                Dim lDataSource As XPObjectObneDor = PripravDataSourceSnap(lSnapPrehlad, lReportTitle)

                ' Each date is formatted as day.month.year before it is passed, and each optional
                ' field is skipped when empty.
                If MaHodnotu(BDateEditPoziciaZrusenaKuDnu.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(CDate(BDateEditPoziciaZrusenaKuDnu.EditValue).ToString("dd.MM.yyyy"), "PoziciaZrusenaKuDnu")
                End If
                If MaHodnotu(BTextEditPracovnaPozicia.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(BTextEditPracovnaPozicia.EditValue.ToString, "PracovnaPozicia")
                End If
                If MaHodnotu(BTextEditRozhodnutieCislo.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(BTextEditRozhodnutieCislo.EditValue.ToString, "RozhodnutieCislo")
                End If
                If MaHodnotu(BDateEditVypovedDobaKonciDnom.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(CDate(BDateEditVypovedDobaKonciDnom.EditValue).ToString("dd.MM.yyyy"), "VypovedDobaKonciDnom")
                End If
                If MaHodnotu(BDateEditVypovedDobaZacinaDna.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(CDate(BDateEditVypovedDobaZacinaDna.EditValue).ToString("dd.MM.yyyy"), "VypovedDobaZacinaDna")
                End If
                If MaHodnotu(BTextEditVypovednaDoba.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(BTextEditVypovednaDoba.EditValue.ToString, "VypovednaDoba")
                End If
                If MaHodnotu(BCalcEditVyskaOdstupneho.EditValue) Then
                    ' The 0.00 part always gives at least one integer digit and exactly two
                    ' decimals. The spaces split the integer part into groups of three.
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(CDec(BCalcEditVyskaOdstupneho.EditValue).ToString("### ### ##0.00"), "VyskaOdstupneho")
                End If
                If MaHodnotu(BDateEditZmluvaZoDna.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(CDate(BDateEditZmluvaZoDna.EditValue).ToString("dd.MM.yyyy"), "ZmluvaZoDna")
                End If

                SpustiSnap(lSnapPrehlad)


            Case 214
                Me.PripravMainKolekciuTemp()

                lSnapPrehlad = PripravSnap("snpVypovedZamestnavatelPar60", lReportTitle, oSnapHelperEcosun)
                Dim lDataSource As XPObjectObneDor = PripravDataSourceSnap(lSnapPrehlad, lReportTitle)

                If MaHodnotu(BTextEditCisloZmluvy.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(BTextEditCisloZmluvy.EditValue.ToString, "CisloZmluvy")
                End If
                If MaHodnotu(BDateEditZmluvaZoDna.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(CDate(BDateEditZmluvaZoDna.EditValue).ToString("dd.MM.yyyy"), "ZmluvaZoDna")
                End If
                If MaHodnotu(BDateEditVypovedDobaKonciDnom.EditValue) Then
                    lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(CDate(BDateEditVypovedDobaKonciDnom.EditValue).ToString("dd.MM.yyyy"), "VypovedDobaKonciDnom")
                End If

                SpustiSnap(lSnapPrehlad)


            Case 216
                Me.PripravMainKolekciuTemp()
                lSnapPrehlad = PripravSnap("snpOboznamovacListZamestnancov", lReportTitle, oSnapHelperEcosun)
                Dim lDataSource As XPObjectObneDor = PripravDataSourceSnap(lSnapPrehlad, lReportTitle)

                ' The organization name is read through the form's Uow with no fallback, unlike
                ' the wage lookup in PripravSpustiSnapZaklParametre, so this branch needs the
                ' form's unit of work to be set.
                lSnapPrehlad.oSnapDataSourceDictionary.SetReportParameter(Uow.AplikaciaDataEcoSun.Nastavenia.VlastnaOrganizaciaFromUnit(Uow).Nazov, "NazovOrganizacie")

                SpustiSnap(lSnapPrehlad)


            Case 200
                VytvoritRtfSúborAUlozitDoPrilohy("snpDohodaOVykonaniPrace", "Dohoda o vykonaní práce", lSnapPrehlad, lBooSaveToFile)

            Case 220
                VytvoritRtfSúborAUlozitDoPrilohy("snpDohOBrigadPraciStudenta", "Dohoda o brigádnickej práci študenta", lSnapPrehlad, lBooSaveToFile)

            Case 240
                VytvoritRtfSúborAUlozitDoPrilohy("snpDohodaSezonnaPraca", "Dohoda o pracovnej činnosti na výkon sezónnej práce", lSnapPrehlad, lBooSaveToFile)

            Case 26
                VytvoritRtfSúborAUlozitDoPrilohy("snpDohodaOHmotnejZodpovednosti2", "Dohoda o hmotnej zodpovednosti", lSnapPrehlad, lBooSaveToFile)

            Case 28
                Me.PripravMainKolekciuTemp()

                PripravSpustiSnapZaklParametre("snpVyberSposobuStravovaniaZamestnanca", lReportTitle)

            Case 27
                Me.PripravMainKolekciuTemp()

                lSnapPrehlad = PripravSnap("snpPamOznamenieSpracovanieOsobnychUdajov", lReportTitle, oSnapHelperEcosun)
                Dim lDataSource As XPObjectObneDor = PripravDataSourceSnap(lSnapPrehlad, lReportTitle)

                SpustiSnap(lSnapPrehlad)

            Case 29
                Me.PripravMainKolekciuTemp()
                PripravSpustiSnapZaklParametre("snpPotvrdenieZamestnavatelaVykonPrace", lReportTitle)

            Case 30 'čestné vyhlásenie zamestnanca
                Me.PripravMainKolekciuTemp()

                PripravSpustiSnapZaklParametre("snpCestneVyhlasenieStarostlivostDieta", lReportTitle)

            Case 51
                Me.PripravMainKolekciuTemp()

                PripravSpustiSnapZaklParametre("snpDohodaPodporyPocasSkratenejPrace", lReportTitle)

            Case 32
                ' The information card can only be printed when the caller supplied a parameter
                ' object. Without one, the branch warns and returns False.
                If parentTlacakParam.oParamPreTlacak Is Nothing Then
                    Info.Vystraha("Tlač informačnej karty je priemo z tabuľky pracovných pomerov!")
                    Exit Function
                End If
                Me.PripravMainKolekciuTemp()

                ' A deciding parameter of 1 selects the third-country template. Any other value
                ' selects the general template.
                If parentTlacakParam.oParamPreTlacak.RozhodovaciParameter = 1 Then
                    PripravSpustiSnapZaklParametre("snpInformacnaKartaVznikPracVztah3Krajina", lReportTitle)
                Else
                    PripravSpustiSnapZaklParametre("snpInformacnaKartaVznikPracPravnyVztah", lReportTitle)
                End If
                'pridanie tvorby XML súboru, ak boli naplnené miesta ukladania
                If MaHodnotu(BButtonEditUlozenieXML.EditValue) Then
                    ' The XML export runs only when a target path was entered, and only after the
                    ' Snap has run. DirectCast requires the first item of MainCollection to be a
                    ' tPamInfoKartaObcanEU, and throws InvalidCastException otherwise.
                    VytvorXMLVznikPP(Me.Uow, BButtonEditUlozenieXML.EditValue.ToString, DirectCast(MainCollection.Object(0), tPamInfoKartaObcanEU))
                End If

            Case 33
                If parentTlacakParam.oParamPreTlacak Is Nothing Then
                    Info.Vystraha("Tlač informačnej karty je priemo z tabuľky pracovných pomerov!")
                    Exit Function
                End If
                Me.PripravMainKolekciuTemp()

                If parentTlacakParam.oParamPreTlacak.RozhodovaciParameter = 1 Then
                    PripravSpustiSnapZaklParametre("snpInformacnaKartaKoniecPracVztah3Krajina", lReportTitle)
                Else
                    PripravSpustiSnapZaklParametre("snpInformacnaKartaKoniecPracPravnyVztah", lReportTitle)
                End If
                'pridanie tvorby XML súboru, ak boli naplnené miesta ukladania
                If MaHodnotu(BButtonEditUlozenieXML.EditValue) Then
                    ' This uses the same path editor and the same first-item cast as parent index
                    ' 32, but calls the exporter for the end of the relationship.
                    VytvorXMLKoniecPP(Me.Uow, BButtonEditUlozenieXML.EditValue.ToString, DirectCast(MainCollection.Object(0), tPamInfoKartaObcanEU))
                End If

            Case 4003
                Me.PripravMainKolekciuTemp()
                ' This branch uses the classic report path through PripravReport instead of a Snap
                ' template.
                Me.PripravReport("RPT_PAM_PotvrdenieOMzde", lReportTitle, )


            Case Else
                ' An unhandled parent index leaves the function with the default result False.
                Exit Function

        End Select

        Return True

    End Function

    ''' <summary>
    ''' Writes the information card for the start of a relationship to the given path and tells the
    ''' user the resulting file name. Errors are shown to the user and not rethrown, so Tlac still
    ''' returns True after a failed export.
    ''' </summary>
    Private Sub VytvorXMLVznikPP(ByVal in_Uow As UnitOfWorkEcoSun,
                          ByVal in_CestaXML As String,
                          ByVal in_Karta As tPamInfoKartaObcanEU)


        Try

            Dim lSubor As String
            ' The card's third-country flag chooses the exporter. Cards without the flag go to the
            ' EU exporter.
            If in_Karta.ObcanTretejKrajiny Then
                lSubor = InformacnaKartaXmlExporter.Export(in_Karta,
                                                           in_CestaXML,
                                                           Nothing)
            Else
                lSubor = InformacnaKartaEuXmlExporter.Export(in_Karta, in_CestaXML, Nothing)
            End If

            Info.Oznam("XML informačnej karty bolo vytvorené:",
                           lSubor)
        Catch ex As InformacnaKartaXmlExportException
            Info.Vystraha(ex.Message)
        Catch ex As Exception
            Info.Vystraha("XML informačnej karty sa nepodarilo vytvoriť." & Environment.NewLine &
                                ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Works like VytvorXMLVznikPP but always uses the end-of-relationship exporter, with no
    ''' third-country split. Errors are handled the same way.
    ''' </summary>
    Private Sub VytvorXMLKoniecPP(ByVal in_Uow As UnitOfWorkEcoSun,
                          ByVal in_CestaXML As String,
                          ByVal in_Karta As tPamInfoKartaObcanEU)


        Try

            Dim lSubor As String
            lSubor = InformacnaKartaKoniecXmlExporter.Export(in_Karta,
                                                           in_CestaXML,
                                                           Nothing)

            Info.Oznam("XML informačnej karty o skončení bolo vytvorené:",
                           lSubor)
        Catch ex As InformacnaKartaXmlExportException
            Info.Vystraha(ex.Message)
        Catch ex As Exception
            Info.Vystraha("XML informačnej karty o skončení sa nepodarilo vytvoriť." & Environment.NewLine &
                                ex.Message)
        End Try

    End Sub

End Class
End Namespace
