' Prints a family of document reports chosen by the selected print-tree node. Tlac maps the node's
' ParentIndex to a report name and passes it to PripravReport. ChcemPridatVlastne registers custom
' layouts under matching names, and UpravDataSource adds a summary of set components to the DL
' report's data. When printing runs outside its own panel (JeToMojPanel is False), the steps
' depend on one another: PoShowGroup fills a lookup with documents flagged DL on a new Uow,
' Validator requires a pick from it, and PripravMainKolekciu narrows the main collection to that
' one document on the same Uow. DajTypDokladu picks tDokladPE or tDokladVE from the panel type.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Extensions

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Report parameters, the tree node and the application object reach this class only through the
''' second constructor, which hands them to the base class; the parameterless one serves the
''' designer.
''' </summary>
Public Class TlacakDL : Inherits TlacakEcoSun
    Public Sub New()

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().
    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().
    End Sub

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' The helper is built for PrintBtn3 only and goes to every branch below except
        ' PolozkyObjednavok, which passes Nothing for both the helper and the parameter object.
        Dim oReportHelperEcoSun As ReportHelperEcoSun = New ReportHelperEcoSun(Me, New eIDTlacitka() {eIDTlacitka.PrintBtn3})

        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(11, EnumDefDir.Export)

        ' The caller's PDF path wins when oParamPreTlacak is set and its path is non-empty;
        ' otherwise the global setting is used. The chosen path gets a trailing separator through
        ' AddBs.
        Dim CestaPreGenerovaniePDF As String = If(parentTlacakParam.oParamPreTlacak?.CestaPreGenerovaniePDF.IsNotEmpty, parentTlacakParam.oParamPreTlacak.CestaPreGenerovaniePDF, oAplikaciaWin.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF)

        ' The criterion admits records that are DL, or whose collective document type is EET_HD,
        ' or that are flagged VyradenyZoSkladu; any one of the three is enough. The object is new
        ' on each call, so the TypDokladu overrides in the Select below do not carry into later
        ' prints.
        Dim oReportParObj As New ReportParObjEcoSun With {.idTlace = oTlacakTree.ParentIndex, .Pomcriteria = CriteriaOperator.Parse("([DL] = ?) Or ([TypZbernehoDokladu] = ?) Or ([VyradenyZoSkladu] = ?)", True, eTypZbernyDoklad.EET_HD, True), .typReportu = GetType(rptFVDL), .RozlozenieReportu = oTlacakTree.NazovRepxVlastne, .ParamTagRep = Nothing, .TypDokladu = eUdalostZaznamuTyp.DL, .NeotvaratExportTlace = parentTlacakParam?.NeotvaratExportTlace, .CestaPreGenerovaniePDF = CestaPreGenerovaniePDF.AddBs}

        ' Nothing is prepared when the base Tlac returns False, yet this method still returns
        ' True.
        If MyBase.Tlac(odkial, cotlacim) Then
            Dim lrv As Boolean
            lrv = False

            ' A file name from the caller replaces whatever default the parameter object holds,
            ' but only when it is non-empty.
            If parentTlacakParam.oParamPreTlacak?.NazovSuboru?.IsNotEmpty Then
                oReportParObj.NazovSuboru = parentTlacakParam.oParamPreTlacak.NazovSuboru
            End If

            ' Each branch uses the same ParentIndex value as ChcemPridatVlastne. Only the DL,
            ' DL_CZ, DL_EN, DL_DE and DL_HU branches store PripravReport's result in lrv, so only
            ' those branches can reach the row-marking step below. lrv stays False for every other
            ' node.
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case ECOSUNNameFENREVEL.DL : lrv = PripravReport("RPT_FENREVEL_DL", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)
                    Case ECOSUNNameFENREVEL.DL_CZ : lrv = PripravReport("RPT_FENREVEL_DL_CZ", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)
                    Case ECOSUNNameFENREVEL.DL_EN : lrv = PripravReport("RPT_FENREVEL_DL_EN", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)
                    Case ECOSUNNameFENREVEL.DL_DE : lrv = PripravReport("RPT_FENREVEL_DL_DE", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)
                    Case ECOSUNNameFENREVEL.DL_DE2 : PripravReport("RPT_FENREVEL_DL_DE_zuslachtovak", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)
                    Case ECOSUNNameFENREVEL.DL_HU : lrv = PripravReport("RPT_FENREVEL_DL_HU", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)

                    Case ECOSUNNameFENREVEL.VYSKLIST
                        ' Listing-type reports switch TypDokladu to Ine, and PrevodkaVyskl
                        ' switches it to PD; the DL variants keep the DL type set above.
                        oReportParObj.TypDokladu = eUdalostZaznamuTyp.Ine
                        PripravReport("RPT_FENREVEL_VYSKLIST", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)
                    Case ECOSUNNameFENREVEL.VYSKLISTSP
                        oReportParObj.TypDokladu = eUdalostZaznamuTyp.Ine
                        PripravReport("RPT_FENREVEL_VYSKLIST_SP", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)

                    Case ECOSUNNameFENREVEL.PrevodkaVyskl
                        oReportParObj.TypDokladu = eUdalostZaznamuTyp.PD
                        PripravReport("RPT_FENREVEL_VYSKLIST_AZ", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)
                    Case ECOSUNNameFENREVEL.SSCC_Stitok
                        oReportParObj.TypDokladu = eUdalostZaznamuTyp.Ine
                        PripravReport("RPT_FENREVEL_SSCC_Stitok", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)
                    Case ECOSUNNameFENREVEL.POTOPRITOV, ECOSUNNameFENREVEL.POTOPRITOVList
                        oReportParObj.TypDokladu = eUdalostZaznamuTyp.Ine
                        PripravReport("RPT_FENREVEL_POTOPRITOV", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)

                    Case ECOSUNNameFENREVEL.POTOPRITOV_EN, ECOSUNNameFENREVEL.POTOPRITOV_ENList
                        oReportParObj.TypDokladu = eUdalostZaznamuTyp.Ine
                        PripravReport("RPT_FENREVEL_POTOPRITOV_EN", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)
                    Case ECOSUNNameFENREVEL.PolozkyObjednavok
                        PripravReport("RPT_FENREVEL_DL_PolozkyObjednavok", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, Nothing, Nothing, False)

                    Case ECOSUNNameFENREVEL.Stitok
                        PripravReport("RPT_FENREVEL_DL_TlacStitkuRoofing", oTlacakTree.NodeNazov, filePath:=Nothing, filePassword:=Nothing, oReportParObj, oReportHelperEcoSun, False)

                End Select
                ' Row marking is skipped when only a report is requested. It also needs the grid
                ' origin object and the auxiliary parameters to be present.
                If cotlacim <> eTypTlace.Report Then
                    If lrv AndAlso parentTlacakParam IsNot Nothing AndAlso parentTlacakParam?.AktualnePomocneParametre IsNot Nothing AndAlso parentTlacakParam?.AktualneParametre?.oTlacakEcoSunZGridu IsNot Nothing Then

                        ' The auxiliary parameters are cast to TlacakDLparametre, so any other
                        ' type there throws. A missing check box yields Nothing, which CBool turns
                        ' into False.
                        Dim value = CType(CType(parentTlacakParam?.AktualnePomocneParametre, TlacakDLparametre).BCheckEditZrusitX, DevExpress.XtraEditors.CheckEdit)?.EditValue

                        Dim lCoeAkeZaznamyGridu As eAkeZaznamyGridu = parentTlacakParam.AktualneParametre.oTlacakEcoSunZGridu.CoeAkeZaznamyGridu

                        ' Rows are bulk-marked with HODSZ only when the check box is ticked and
                        ' the grid holds Objednavka records.
                        If Not IsDBNull(value) AndAlso CBool(value) AndAlso lCoeAkeZaznamyGridu = eAkeZaznamyGridu.Objednavka Then
                            oTlacakParametreEcoSun.Panel.HromadneZnackujRiadky("HODSZ")
                        End If
                    End If
                End If

            End If


        End If
        Return True
    End Function

    ''' <summary>
    ''' Group nodes get no custom layout. SSCC_Stitok has no entry here, so nothing is added for it.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav <> TlacakForm.eTypNodeTree.Group Then
            Select Case oTlacakTree.ParentIndex
                Case ECOSUNNameFENREVEL.DL : PridajVlastne(oTlacakTree, "RPT_FENREVEL_DL")
                Case ECOSUNNameFENREVEL.DL_EN : PridajVlastne(oTlacakTree, "RPT_FENREVEL_DL_EN")
                Case ECOSUNNameFENREVEL.DL_CZ : PridajVlastne(oTlacakTree, "RPT_FENREVEL_DL_CZ")
                Case ECOSUNNameFENREVEL.DL_DE : PridajVlastne(oTlacakTree, "RPT_FENREVEL_DL_DE")
                Case ECOSUNNameFENREVEL.DL_DE2 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_DL_DE_zuslachtovak")
                Case ECOSUNNameFENREVEL.DL_HU : PridajVlastne(oTlacakTree, "RPT_FENREVEL_DL_HU")
                Case ECOSUNNameFENREVEL.VYSKLIST : PridajVlastne(oTlacakTree, "RPT_FENREVEL_VYSKLIST")
                Case ECOSUNNameFENREVEL.VYSKLISTSP : PridajVlastne(oTlacakTree, "RPT_FENREVEL_VYSKLIST_SP")
                Case ECOSUNNameFENREVEL.PrevodkaVyskl : PridajVlastne(oTlacakTree, "RPT_FENREVEL_VYSKLIST_AZ")

                Case ECOSUNNameFENREVEL.PolozkyObjednavok : PridajVlastne(oTlacakTree, "RPT_FENREVEL_DL_PolozkyObjednavok")
                Case ECOSUNNameFENREVEL.POTOPRITOV, ECOSUNNameFENREVEL.POTOPRITOVList : PridajVlastne(oTlacakTree, "RPT_FENREVEL_POTOPRITOV")
                Case ECOSUNNameFENREVEL.POTOPRITOV_EN, ECOSUNNameFENREVEL.POTOPRITOV_ENList : PridajVlastne(oTlacakTree, "RPT_FENREVEL_POTOPRITOV_EN")

                Case ECOSUNNameFENREVEL.Stitok : PridajVlastne(oTlacakTree, "RPT_FENREVEL_DL_TlacStitkuRoofing")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' If the base call fails, this still returns True. Inside its own panel the base collection is
    ''' kept. Otherwise the picked document replaces the collection, and an empty lookup leaves the
    ''' base collection and result unchanged.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim lrv As Boolean
        lrv = MyBase.PripravMainKolekciu(odkial)

        If lrv Then
            If JeToMojPanel() = False Then
                If BGridLookUpEditRegistracnyList.EditValue IsNot Nothing Then
                    ' DirectCast throws if the lookup holds anything other than an
                    ' XPObjectObneDor.
                    Dim pomDoklad As XPObjectObneDor = DirectCast(BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)

                    If pomDoklad IsNot Nothing Then
                        Me.TypCollection = DajTypDokladu()
                        ' The collection holds just the one document, matched by Oid, and is built
                        ' on the Uow that PoShowGroup created for the lookup.
                        Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, CriteriaOperator.Parse("Oid = ?", pomDoklad.Oid))
                    Else
                        lrv = False
                    End If
                End If
            Else
                lrv = True
            End If
        Else
            lrv = True
        End If

        Return lrv
    End Function

    ''' <summary>
    ''' The check applies only outside the own panel, matching when PoShowGroup shows the lookup.
    ''' The warning asks the user to pick the document for which the output file is generated.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If JeToMojPanel() = False Then
            If Not DataSpolFun.MaHodnotu(BGridLookUpEditRegistracnyList.EditValue) Then
                Info.Vystraha("Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")

                Return False
            End If
        End If
        Return True
    End Function

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        If JeToMojPanel() = False Then
            ' A new Uow is created each time the group is shown. PripravMainKolekciu later builds
            ' its collection on this same Uow.
            Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            ' The server-side source lists only documents with DL = True, of the type
            ' DajTypDokladu picks. Cislo and Organizacia.Nazov are passed as the lookup's columns.
            Dim pomXPServerCollectionSourceSun As New XPServerCollectionSourceSun(Uow, DajTypDokladu(), CriteriaOperator.Parse("DL = ?", True), False)
            SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, "Cislo", pomXPServerCollectionSourceSun, "", New String() {"Cislo", "Organizacia.Nazov"})
        End If
    End Sub
    ''' <summary>
    ''' Any panel that is not uPanelGridPe, including a null one, yields tDokladVE.
    ''' </summary>
    Private Function DajTypDokladu() As Type
        Return If(TypeOf oTlacakParametreEcoSun.Panel Is uPanelGridPe, GetType(tDokladPE), GetType(tDokladVE))
    End Function

    ''' <summary>
    ''' Only the plain DL node is changed. The data source is cast to XPCollectionSunDisplay and its
    ''' items to tDokladFS, so other types throw.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        MyBase.UpravDataSource()

        If oTlacakTree.ParentIndex = ECOSUNNameFENREVEL.DL Then
            Dim pomXPCollectionSunDisplay As XPCollectionSunDisplay = DirectCast(rpt.DataSource, XPCollectionSunDisplay)

            ' Sorting by Cislo ascending comes first, so LastOrDefault below returns the document
            ' with the highest number.
            pomXPCollectionSunDisplay.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending)})

            If pomXPCollectionSunDisplay.Cast(Of tDokladFS).Any Then
                ' Summaries are cleared on every document first, so only the last document carries
                ' one after this method runs.
                pomXPCollectionSunDisplay.Cast(Of tDokladFS).ForEach(Sub(x) x.SumarKomponentov = Nothing)
                Dim pomPoslDokladFS As tDokladFS = pomXPCollectionSunDisplay.Cast(Of tDokladFS).LastOrDefault

                ' HROMADNE TVORENIE DL
                Dim poslDokladFS As IEnumerable(Of tDokladFS) = pomXPCollectionSunDisplay.Cast(Of tDokladFS)

                ' Items whose card is a Sada with components each add every component's Mnozstvo
                ' once. Entries are grouped by component card and price, and quantities are
                ' summed. Example: two items of the same set, each listing component K at price 2
                ' with quantity 3, give one entry (K, 2, 6). The same card at two prices gives two
                ' entries.
                Dim sumarKomponentov As List(Of (tKarta, Decimal, Decimal)) = poslDokladFS.SelectMany(Function(x) x.Polozky.Cast(Of tPolFS)).Where(Function(p) p.SkladKarta IsNot Nothing AndAlso p.SkladKarta.Typ = eTypKarty.Sada AndAlso p.SkladKarta.Komponenty.Count > 0).SelectMany(Function(p) p.SkladKarta.Komponenty).Select(Function(k) (k.Komponent, k.Cena, k.Mnozstvo)).GroupBy(Function(k) (k.Item1, k.Item2)).Select(Function(k) (k.Key.Item1, k.Key.Item2, k.Select(Function(i) i.Item3).Sum)).ToList()

                If pomPoslDokladFS IsNot Nothing Then
                    If sumarKomponentov.Any Then
                        ' The summary rows are created on the last document's Uow and attached
                        ' only to that document, so the totals print once after all documents.
                        pomPoslDokladFS.SumarKomponentov = sumarKomponentov.Select(Function(k) New tTlacakSumarKomponentov(pomPoslDokladFS.Uow) With {.SkladKarta = k.Item1, .Mnozstvo = k.Item3, .Cena = k.Item2}).ToList()
                    End If
                End If

            End If
        End If
    End Sub

End Class
End Namespace
