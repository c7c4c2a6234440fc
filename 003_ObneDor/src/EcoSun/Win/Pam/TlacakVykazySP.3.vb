' Prints the payroll module's social-insurance outputs for one month and year. The branch is
' chosen by the parent index of the selected print-tree node: 2110 and 2120 fill the MVPP and VPP
' statement forms and attach a report, 2130 prints an employee or employer contribution list, and
' 2140 fills a refund-request form for one employment. Tlac drives each branch. It loads the main
' collection through PripravMainKolekciuPodlaTypu or PripravMainKolekciu, then either prepares a
' report or fills a PDF form through Hlavicka and TlacPolozkuPDF. TlacPolozkuPDF sets the shared
' field tempUserDirectory, which Tlac later uses for report paths and the merged PDF, so the form
' filling must come first. Load fills and locks the month and year edits, and Validator rejects a
' zero in either.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraRichEdit.Fields.Expression
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraSpreadsheet.Model
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam


    Partial Public Class TlacakVykazySP
        Inherits TlacakEcoSun


        ''' <summary>
        ''' Calls the base first, then sets its own headings for every node except 2130, where the
        ''' base values stay and Tlac later writes the heading and description itself. With month 3
        ''' and year 2024 the description ends in "3 / 2024".
        ''' </summary>
        Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
            MyBase.PripravParametreReportu(odkial, lcotlacim)

            ' This test uses the node's own Index, while Tlac and the other methods branch on
            ' ParentIndex.
            If oTlacakTree.Index = 2130 Then
                'Zoznam a prispevky do SP
            Else
                oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = String.Format("Zoznam poistencov Sociálna poisťovňa")
                oMemoryParametreRpt.otPrametreRPT.Popis = String.Format("Opis zamestnancov a výška poistného za účtovné obdobie {0} / {1}", BCalcEditMesiac.EditValue, BCalcEditRok.EditValue)
            End If
        End Sub
        ''' <summary>
        ''' Returns True when the base declines to continue, when a branch finishes, and for parent
        ''' indexes not listed. It returns False only when node 2140 lacks its inputs or when
        ''' Nepokracuj stops the 2110/2120 branch, because Exit Function yields the default False.
        ''' </summary>
        Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
            Dim nazov As String
            nazov = "ZoznamPreSP"
            'Ak uz nechcem dovela tlacit tak skoncim
            If Not MyBase.Tlac(odkial, cotlacim) Then
                Return True
            End If

            Select Case oTlacakTree.ParentIndex
                Case 2110, 2120
                    'Zoznam PreSP a Zoznam PreSPn2
                    parentTlacakParam.objtParametreReport.Parameter1 = CType(ComboBoxCharakterDavky.EditValue, Integer).ToString
                    ' Loads payroll calculation rows for the period and the chosen insurer. The
                    ' sorting below is then applied to this same collection.
                    PripravMainKolekciuPodlaTypu(1, GetType(tPamMzdyVypocet))

                    ' Every sort path goes through PracPomer. A surname sort breaks ties by
                    ' employment number, and when no option is chosen the sort falls back to
                    ' employment number.
                    If DataSpolFun.MaHodnotu(BEnumGridLookUpEditTriedenie.EditValue) Then
                        sortProp.Clear()
                        Select Case CType(BEnumGridLookUpEditTriedenie.EditValue, enumTriedenieCisloZamestRC)
                            Case enumTriedenieCisloZamestRC.Priezviska
                                sortProp.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}.{2}", "PracPomer", "Zamestnanec", "PriezviskoMenoTitul"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                                sortProp.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}", "PracPomer", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                            Case enumTriedenieCisloZamestRC.Čísla_PP
                                sortProp.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}", "PracPomer", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                            Case enumTriedenieCisloZamestRC.Rodného_čísla
                                sortProp.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}.{2}", "PracPomer", "Zamestnanec", "RodneCislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                        End Select
                    Else
                        sortProp.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}", "PracPomer", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                    End If

                    MainCollection.Sorting = sortProp

                    ' Recalculates contributions for the selected batch character, then generates
                    ' the XML. If that sets Nepokracuj, the function leaves before any form or
                    ' report is produced.
                    PrepocitajVPP(CType(ComboBoxCharakterDavky.EditValue, enumCharakterDavky))
                    GenerovatXML()
                    If Nepokracuj Then
                        Exit Function
                    End If
                    ' Hlavicka fills the MVPP or VPP form and, through TlacPolozkuPDF, sets
                    ' tempUserDirectory, which the report paths below depend on.
                    Hlavicka()
                    Info.Cakaj(True, "Pracujem")
                    'vloz povinne priloha mvpp a vpp
                    Select Case oTlacakTree.ParentIndex
                        Case 2110
                            PripravMainKolekciuPodlaTypu(1, GetType(tVykazSocialnaPoistovna))
                            ' With year "2024" and period 3 this gives "ZoznamPreSP_MVPP
                            ' _2024_03.pdf". The month is padded to two digits, and the literal
                            ' space before the year part is kept.
                            nazov += "_" + "MVPP" + " _" + Uow.AplikaciaData.ROT.AppRok.Rok + "_" + Uow.AplikaciaData.ROT.Obdobie.ToString().PadLeft(2, "0"c) + ".pdf"
                            PripravReport("RPT_ZoznamPreSP_MVPP", oTlacakTree.NodeNazov, IO.Path.Combine(tempUserDirectory, nazov), Nothing, Nothing, Nothing, False)
                        Case 2120
                            PripravMainKolekciuPodlaTypu(1, GetType(tVykazSocialnaPoistovnaNepravidelny))
                            nazov += "_" + "VPP" + " _" + Uow.AplikaciaData.ROT.AppRok.Rok + "_" + Uow.AplikaciaData.ROT.Obdobie.ToString().PadLeft(2, "0"c) + ".pdf"
                            PripravReport("RPT_ZoznamPreSP_VPP", oTlacakTree.NodeNazov, IO.Path.Combine(tempUserDirectory, nazov), Nothing, Nothing, Nothing, False)
                    End Select
                    ' Registers the report just written to tempUserDirectory as an attachment.
                    ' This relies on the folder set during Hlavicka.
                    OsetriPrilohu(nazov, tempUserDirectory, True, False)
                    Info.Cakaj(False, "Pracujem")
                    Info.Oznam("Vytvorené súbory boli uložené do príloh k sociálnej poistovni.")
                ' Sets direct printing and the period description, then lets PripravMainKolekciu
                ' build the attachment-row collection for the application period.
                Case 2130
                    'Zoznam A Príspevky na SP
                    NoMainCollection = True
                    TypTlacenia = eTypTlaceniaTlacak.PriamaTlac
                    parentTlacakParam.objtParametreReport.Popis = String.Format("Účtovné obdobie {0} / {1}", BCalcEditMesiac.EditValue, BCalcEditRok.EditValue)

                    If PripravMainKolekciu(odkial) Then
                        ' A radio value of 0 prints the employee view and 1 the employer view. Any
                        ' other value prints nothing, yet the function still returns True.
                        If CType(BRadioGroupZamnecZamtel.EditValue, Integer) = 0 Then
                            parentTlacakParam.objtParametreReport.NadpisHlavny = "Zoznam a príspevky poistného zamestnancov do SP"
                            PripravReport("RPT_PAM_PoistneSPZamestnanec", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        ElseIf CType(BRadioGroupZamnecZamtel.EditValue, Integer) = 1 Then
                            parentTlacakParam.objtParametreReport.NadpisHlavny = "Zoznam zamestnancov a príspevky zamestnávateľa do SP"
                            PripravReport("RPT_PAM_PoistneSPZamestnavatel", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        End If

                    End If
                ' Both the employment and the insurer must be chosen; otherwise the user is warned
                ' and False is returned.
                Case 2140
                    ' Dataview pre Žiadosť o vrátenie platieb na sociálne poistenie
                    If Not DataSpolFun.MaHodnotu(BSearchLookUpEditXnoPracPomer.EditValue) OrElse Not DataSpolFun.MaHodnotu(BGridLookUpEditXnoSocPoistovna.EditValue) Then
                        Info.Vystraha("Poisťovňa a zamestnanec musí byť vyplnený!")
                        Return False
                    End If

                    Dim llPp As tPamPracovnyPomer = CType(BSearchLookUpEditXnoPracPomer.EditValue, tPamPracovnyPomer)
                    ' The base name is built from surname, employment number and the current date
                    ' as yyyyMMdd. Surname S with number 15 gives "ZiadostBPD_S_15_" followed by
                    ' the eight-digit date.
                    Dim lnazov As String = $"ZiadostBPD_{CType(llPp.Zamestnanec, tOsoba).Priezvisko}_{llPp.Cislo}_{Now.ToString("yyyyMMdd")}"

                    ' Hands this form to the exporter before the PDF is filled with form kind
                    ' 2140.
                    lExportPDF.PamTlacak = Me
                    TlacPolozkuPDF("ZiadostVrateniePoistnehoSP", "ZiadostVrateniePoistnehoSP.pdf", "ZiadostVrateniePoistnehoSP_data.fdf", lnazov + ".pdf", lnazov + ".fdf", False, 2140)

                    OsetriPrilohu(lnazov, tempUserDirectory, True, False)

                    ' Once the form is filled, opens "<name>_merged.pdf" from the output folder
                    ' with the shell's default handler, but only if that file exists.
                    If Not String.IsNullOrEmpty(tempUserDirectory) Then
                        Dim prevFDF As String
                        prevFDF = IO.Path.Combine(tempUserDirectory, lnazov) + "_merged.pdf"
                        If IO.File.Exists(prevFDF) Then
                            Dim ph As New Process
                            ph.StartInfo.UseShellExecute = True
                            ph.StartInfo.FileName = prevFDF
                            ph.Start()
                        End If
                    End If

            End Select
            Return True
        End Function

        ''' <summary>
        ''' Builds the collection only for node 2130; other parent indexes keep what the base
        ''' prepared.
        ''' </summary>
        Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean

            Dim filter As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim sortProp As New DevExpress.Xpo.SortingCollection

            ' When the base returns False, the method still reports True without building
            ' anything, so callers go on printing.
            PripravMainKolekciu = MyBase.PripravMainKolekciu(odkial)
            If PripravMainKolekciu Then
                Info.Cakaj(True, "Pracujem")
                Select Case oTlacakTree.ParentIndex
                    Case 2130
                        NoMainCollection = True
                        TypCollection = GetType(tVykazSocialnaPoistovnaPriloha)

                        Dim sort As DevExpress.Xpo.SortProperty = Nothing
                        ' Filters by the application period (ROT) rather than by the edits. Load
                        ' fills those edits from AplikaciaData.ROT.
                        filter = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? ", "Mesiac", "Rok"),
                                                        {Uow.AplikaciaData.ROT.Obdobie, ExtensionsString.ToInteger(Uow.AplikaciaData.ROT.AppRok.Rok)})

                        ' Sort paths here go through PracovnyPomer. An empty or unmatched option
                        ' leaves sort as Nothing, and Nothing is what gets passed to the
                        ' collection.
                        Select Case CType(BEnumGridLookUpEditTriedenie.EditValue, enumTriedenieCisloZamestRC)
                            Case enumTriedenieCisloZamestRC.Priezviska
                                sort = New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}.{2}", "PracovnyPomer", "Zamestnanec", "PriezviskoMenoTitul"), DevExpress.Xpo.DB.SortingDirection.Ascending)
                            Case enumTriedenieCisloZamestRC.Rodného_čísla
                                sort = New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}.{2}", "PracovnyPomer", "Zamestnanec", "RodneCislo"), DevExpress.Xpo.DB.SortingDirection.Ascending)
                            Case enumTriedenieCisloZamestRC.Čísla_PP
                                sort = New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}", "PracovnyPomer", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending)
                        End Select

                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, filter, sort)

                End Select
            Else
                PripravMainKolekciu = True
            End If

        End Function
        ''' <summary>
        ''' Builds a collection of the given type for the month and year edits and the insurer
        ''' picked in the SPSK lookup. When the base returns False it reports True without building.
        ''' </summary>
        Public Overrides Function PripravMainKolekciuPodlaTypu(odkial As Integer, lTypCollection As System.Type) As Boolean
            Dim filter As DevExpress.Data.Filtering.CriteriaOperator = Nothing

            PripravMainKolekciuPodlaTypu = MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection)
            If PripravMainKolekciuPodlaTypu Then
                ' With a zero month or year no filter is built, and the collection is created with
                ' a Nothing filter.
                If CType(BCalcEditMesiac.EditValue, Integer) <> 0 AndAlso CType(BCalcEditRok.EditValue, Integer) <> 0 Then
                    filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), BCalcEditMesiac.EditValue, BCalcEditRok.EditValue)
                    ' Payroll rows reach the insurer through employment and employee, while both
                    ' statement types hold it directly. Any other type is filtered by period only.
                    If lTypCollection = GetType(tPamMzdyVypocet) Then
                        ' Je vypočítany v mzdovom vypočte
                        filter = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, filter, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}.{2}.{3}=?", "PracPomer", "Zamestnanec", "SocPoistovna", "Oid"), CType(BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna).Oid))
                    ElseIf lTypCollection = GetType(tVykazSocialnaPoistovna) Then
                        filter = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, filter, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?", "SocPoistovna", "Oid"), CType(BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna).Oid))
                    ElseIf lTypCollection = GetType(tVykazSocialnaPoistovnaNepravidelny) Then
                        filter = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, filter, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?", "SocPoistovna", "Oid"), CType(BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna).Oid))
                    End If

                End If
                ' An empty sort array is passed, so Tlac assigns Sorting afterwards when it needs
                ' an order.
                MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection, filter, {})
            Else
                PripravMainKolekciuPodlaTypu = True
            End If

        End Function
        ''' <summary>
        ''' Fills the MVPP form for parent index 2110 or the VPP form for 2120, choosing the
        ''' template edition from the first day of the application period.
        ''' </summary>
        Private Sub Hlavicka()
            Dim nazov As String
            Select Case oTlacakTree.ParentIndex
                Case 2110
                    'MVPP 
                    If Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger < 2026 Then

                    End If
                    ' Year "2024", period 3 and a batch character whose enum name begins with
                    ' letter L give "MVPP_2024_03_L". Only the first letter of the enum name is
                    ' used.
                    nazov = "MVPP" + "_" + Uow.AplikaciaData.ROT.AppRok.Rok + "_" + Uow.AplikaciaData.ROT.Obdobie.ToString().PadLeft(2, "0"c) + "_" + CType(ComboBoxCharakterDavky.EditValue, enumCharakterDavky).ToString.Substring(0, 1)
                    ' Periods from March 2022 use the 202203 template, from April 2020 the 202004
                    ' template, and older ones the 2014 template. For period 2021/07 the first day
                    ' falls before the 2022 boundary but not before the 2020 one, so
                    ' MVPP202004.pdf is used.
                    If New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, Uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2022, 3, 1) Then
                        TlacPolozkuPDF("MVPP_SP", "MVPP202203.pdf", "MVPP202203_data.fdf", nazov + ".pdf", nazov + ".fdf", False, 2110)
                    ElseIf New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, Uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
                        TlacPolozkuPDF("MVPP_SP", "MVPP202004.pdf", "MVPP202004_data.fdf", nazov + ".pdf", nazov + ".fdf", False, 2110)
                    Else
                        TlacPolozkuPDF("MVPP_SP", "MVPP2014.pdf", "MVPP2014_data.fdf", nazov + ".pdf", nazov + ".fdf", False, 2110)
                    End If
                Case 2120
                    'VPP
                    If Uow.AplikaciaData.ROT.ObdobieRokMesiac < 202512 Then

                    End If
                    nazov = "VPP" + "_" + Uow.AplikaciaData.ROT.AppRok.Rok + "_" + Uow.AplikaciaData.ROT.Obdobie.ToString().PadLeft(2, "0"c) + "_" + CType(ComboBoxCharakterDavky.EditValue, enumCharakterDavky).ToString.Substring(0, 1)
                    ' VPP uses the same edition boundaries and naming as MVPP.
                    If New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, Uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2022, 3, 1) Then
                        TlacPolozkuPDF("VPP_SP", "VPP202203.pdf", "VPP202203_data.fdf", nazov + ".pdf", nazov + ".fdf", False, 2120)
                    ElseIf New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, Uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
                        TlacPolozkuPDF("VPP_SP", "VPP202004.pdf", "VPP202004_data.fdf", nazov + ".pdf", nazov + ".fdf", False, 2120)
                    Else
                        TlacPolozkuPDF("VPP_SP", "VPP2014.pdf", "VPP2014_data.fdf", nazov + ".pdf", nazov + ".fdf", False, 2120)
                    End If
            End Select

        End Sub
        ''' <summary>
        ''' Fills one PDF form. It picks the data source and the insurer, sets the output folder,
        ''' clears the target FDF, then delegates to TlacFDFPolozkuPAM.
        ''' </summary>
        Private Sub TlacPolozkuPDF(lDirectoryName As String, lOriginalPDFName As String, lOriginalFDFName As String, lTargetPDFName As String, lTargetFDFName As String, lShowAfterCreate As Boolean, lAke As Integer)
            Dim sp As tSocPoistovna = Nothing
            Dim liRezimTlace As Integer = 1

            ' The print mode is 2 when the batch character's numeric value is 2, otherwise 1.
            If CType(ComboBoxCharakterDavky.EditValue, Integer) = 2 Then liRezimTlace = 2
            ' The parameter panel is the source only when its runtime type equals the node's
            ' allowed grid panel type; otherwise the unit of work is passed.
            If Not oTlacakParametreEcoSun Is Nothing AndAlso Not oTlacakParametreEcoSun.Panel Is Nothing AndAlso
                    Not oTlacakTree.PovolenyGridPanel Is Nothing AndAlso
                    Not oTlacakParametreEcoSun.Panel Is Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then
                lExportPDF.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
            Else
                lExportPDF.SetSourceObject(Uow, MainCollection)
            End If

            ' GetType compared with Is matches only exactly tVykazSocialnaPoistovna, not derived
            ' types.
            If Not lExportPDF.sourceObject Is Nothing AndAlso lExportPDF.sourceObject.GetType Is GetType(tVykazSocialnaPoistovna) Then
                sp = CType(lExportPDF.sourceObject, tVykazSocialnaPoistovna).SocPoistovna
            End If

            ' Falls back to the insurer whose Nazov is "Sociálna poisťovňa". FindObject returns
            ' Nothing when no such record exists.
            If sp Is Nothing Then
                sp = Uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), "Sociálna poisťovňa"))
            End If

            ' Sets the shared tempUserDirectory and defaults it to the application's temp path
            ' when no folder is found. Tlac reads it after this method returns.
            tempUserDirectory = lExportPDF.FindOutputDirectory("Výkaz", sp)
            If String.IsNullOrEmpty(tempUserDirectory) Then
                tempUserDirectory = Uow.AplikaciaData.Cesty.Temp
            End If

            ' Handles the target FDF in the per-form subfolder before new files are produced
            ' there.
            OsetriPrilohu(lTargetFDFName, IO.Path.Combine(tempUserDirectory, lDirectoryName), False, False)

            ' lShowAfterCreate is passed for two separate arguments, and lAke passes the form kind
            ' on.
            TlacFDFPolozkuPAM(tempUserDirectory, lDirectoryName, lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lAke, sp, lShowAfterCreate, lShowAfterCreate, liRezimTlace, False)

        End Sub

        Public Overrides Function Validator() As Boolean
            ' When printing from application settings, the method defers to the base; otherwise
            ' month and year must both be nonzero.
            If OdkialTlacim = eGroupNastavenieTlace.NAST_APLIK Then
                Return MyBase.Validator
            End If
            If CType(BCalcEditMesiac.EditValue, Integer) = 0 Then
                Info.Vystraha("Zadajte hodnotu mesiac !")
                Return False
            End If
            If CType(BCalcEditRok.EditValue, Integer) = 0 Then
                Info.Vystraha("Zadajte hodnotu rok !")
                Return False
            End If
            Return True
        End Function
        ''' <summary>
        ''' Locks month and year to the application period, so this form always prints the current
        ''' period.
        ''' </summary>
        Private Sub TlacakVykazySP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            BCalcEditMesiac.EditValue = AplikaciaData.ROT.Obdobie
            BCalcEditMesiac.Enabled = False
            BCalcEditRok.EditValue = AplikaciaData.ROT.AppRok.Rok
            BCalcEditRok.Enabled = False
        End Sub


        ''' <summary>
        ''' Recalculates the employer statements for each insurer, resets the loading mode, then
        ''' reloads contribution values.
        ''' </summary>
        Private Sub PrepocitajOdvodySocPoist(in_CharakterDavky As enumCharakterDavky)
            ' Výkaz zadaný cez vykazy

            Dim lrPrepocty As VypocetVykazuSP = New VypocetVykazuSP(Uow)

            Dim lc_SocPois As New XPCollectionSunDisplay(Uow, GetType(tSocPoistovna))

            For Each lr_SP As tSocPoistovna In lc_SocPois
                Select Case oTlacakTree.ParentIndex
                    Case 2110, 2130
                        ' Each insurer is recalculated only when this call with True returns
                        ' False. For parent indexes other than these three, the loop does no work.
                        If Not DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), eRezimNacitaniaVykazu.VPP, True) Then
                            lrPrepocty.VypocetVykazZamestnavatelPravidelny(lr_SP, in_CharakterDavky)
                        End If
                    Case 2120
                        If Not DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), eRezimNacitaniaVykazu.VPPnepravidelny, True) Then
                            lrPrepocty.VypocetVykazZamestnavatelNepravidelny(lr_SP)
                        End If
                End Select
            Next

            ' After the loop, the same mode is set once with False, however many insurers were
            ' recalculated.
            Select Case oTlacakTree.ParentIndex
                Case 2110, 2130
                    DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), eRezimNacitaniaVykazu.VPP, False)
                Case 2120
                    DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), eRezimNacitaniaVykazu.VPPnepravidelny, False)
            End Select

            ' NacitajHodnotyPoistne receives Nothing as the insurer.
            Dim lrSP As tSocPoistovna = Nothing
            NacitajHodnotyPoistne(lrSP)
        End Sub

    End Class

End Namespace
