' Prints internal stock documents; the selected tree node's ParentIndex picks the report layout,
' the document-type flag and, for two codes, a rebuilt data source. Tlac fills a
' ReportParObjEcoSun and runs the base Tlac. It then calls PripravMainKolekciu and passes the
' layout key for the code to PripravReport. PripravMainKolekciu either keeps the base panel
' selection or builds a one-record collection from the lookup that PoShowGroup fills and Validator
' checks. For codes 1013 and 1031, UpravDataSource rebuilds the report collection and
' CheckDataSource validates it, while ChcemPridatVlastne registers the same layout keys for custom
' layouts.
Namespace EcoSun.Win.Fenrevel
Public Class TlacakInternyDoklad
    Inherits EcoSun.Win.TlacakEcoSun

    ''' <summary>
    ''' Parameterless constructor; it only builds the controls and gives the base none of the print
    ''' context that the three-argument constructor passes.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní funkcie InitializeComponent().

    End Sub

    ''' <summary>
    ''' Runtime constructor: the base receives the print parameters, tree item and application
    ''' object before InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As ObneDor.EcoSun.Win.TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní funkcie InitializeComponent().
    End Sub

    ''' <summary>
    ''' Returns True only when ParentIndex is in the issue list, so any other code, including the
    ''' receipt codes and 1501 or 701, yields False and Tlac falls back to the receipt type; for
    ''' example 1011 gives True and 2411 gives False.
    ''' </summary>
    Private Function JeVydajANiePrijem() As Boolean
        Dim VydajList() As Integer = New Integer() {101, 102, 103, 380, 1011, 1012, 1013, 1031}
        Dim PrijemList() As Integer = New Integer() {241, 242, 243, 2411}
        Return VydajList.Contains(oTlacakTree.ParentIndex)
    End Function

    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        ' Natiahneme si info o tlači
        Dim Helper As New ReportHelperEcoSun(Me, Fw.Win.eIDTlacitka.PDF)
        ' Points tempDirectory at the temp folder under the documents default directory before the
        ' base Tlac runs.
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.Doklady, Fw.Base.EnumDefDir.xTemp)
        Dim reportParametre As New ReportParObjEcoSun
        reportParametre.idTlace = oTlacakTree.ParentIndex
        ' The null-conditional chain leaves the PDF path and file name as Nothing when there are
        ' no parent parameters or no inner parameter object.
        reportParametre.CestaPreGenerovaniePDF = parentTlacakParam?.oParamPreTlacak?.CestaPreGenerovaniePDF
        reportParametre.NazovSuboru = parentTlacakParam?.oParamPreTlacak?.NazovSuboru

        If oAplikaciaWin.AplikaciaData.SpolocneAppData.JeWebApp Then
            'Pokiaľ sme vo WebApp, pridelime nastavenie automatické generovanie exportného PDF, nesmieme otvoriť Adobe,
            'snazíme sa to ale tu vyexportovať,niektoré sestavy majú vlastné generovanie PDF...
            reportParametre.NeotvaratExportTlace = True
        End If

        ' When parent parameters exist, their flag replaces the web-app setting above even if it
        ' is False, so the web-app default holds only when there are no parent parameters.
        If parentTlacakParam IsNot Nothing Then
            reportParametre.NeotvaratExportTlace = parentTlacakParam.NeotvaratExportTlace
        End If

        ' Only the twelve internal-document codes clear the criteria and get rptInternyDoklad;
        ' 1501 and 701 leave typReportu as the new parameter object holds it.
        Select Case oTlacakTree.ParentIndex
            Case 101, 102, 103, 241, 242, 243, 380, 1011, 1012, 1013, 1031, 2411 'Interné doklady VI, PI, Zápo, Rallevik
                reportParametre.Pomcriteria = Nothing
                reportParametre.typReportu = GetType(rptInternyDoklad)
        End Select

        ' Toto dat aj pre fenrevel
        reportParametre.TypDokladu = If(JeVydajANiePrijem(), Fw.Data.eUdalostZaznamuTyp.DokladInternyVydaj, Fw.Data.eUdalostZaznamuTyp.DokladInternyPrijem)
        ' Overrides the issue/receipt type chosen just above for two codes: 1012 becomes
        ' ENKAPehrad and 2411 becomes Nic, while for example 1011 stays DokladInternyVydaj and 241
        ' stays DokladInternyPrijem.
        If oTlacakTree.ParentIndex = 1012 Then
            ' Vysklad VI / PI So Zaznam
            reportParametre.TypDokladu = Fw.Data.eUdalostZaznamuTyp.ENKAPehrad
        ElseIf oTlacakTree.ParentIndex = 2411 Then
            ' Naskladnenie PI ako Zaznam
            reportParametre.TypDokladu = Fw.Data.eUdalostZaznamuTyp.Nic
        End If
        ' The layout comes from the node's own layout name, and the report tag parameter is
        ' cleared.
        reportParametre.RozlozenieReportu = oTlacakTree.NazovRepxVlastne
        reportParametre.ParamTagRep = Nothing

        ' Spustime ladoncasovanie prevzate z predka
        If MyBase.Tlac(odkial, cotlacim) Then

            ' A report is prepared only when the base Tlac succeeds and a main collection is
            ' ready; otherwise the method still reaches the final Return True.
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case 101 ' Internì doklady VI
                        PripravReport("RPT_FENREVEL_VI", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)
                    Case 102 'Internì doklady VI Zápoèka
                        PripravReport("RPT_FENREVEL_VIZapList", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)
                    Case 1031 'Internì doklady VI Zápoèka - WELSALIO
                        ' Codes 1031 and 1013 return PripravReport's own result, while every other
                        ' code ignores that result and ends with Return True.
                        Return PripravReport("RPT_FENREVEL_VIZapVrat_WELSALIO", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)
                    Case 103 'Internì doklady VI Zápoèka VRÁTENIE
                        PripravReport("RPT_FENREVEL_VIZapVrat", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)
                    Case 380 'Internì doklady VI pre Rallevik
                        PripravReport("RPT_FENREVEL_VI_Rallevik", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)
                    Case 241 'Internì doklady PI
                        PripravReport("RPT_FENREVEL_PI", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)
                    Case 242 'Reklamaèný protokol
                        PripravReport("RPT_PI_ReklamacnyProtokol", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)
                    Case 243 'Internì doklady PI zápoèka
                        PripravReport("RPT_FENREVEL_PIZapList", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)
                    Case 1011 'Internì doklady VI SP
                        PripravReport("RPT_FENREVEL_VI_SP", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)
                    Case 1012 'Internì doklady VI-PI SP zo Záznamu
                        PripravReport("RPT_FENREVEL_VYSKLIST_VI_AZ", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)

                    Case 1013 'Internì doklady VI - WELSALIO
                        Return PripravReport("RPT_FENREVEL_VI_WELSALIO", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)
                    Case 2411 'Internì doklady PI so skladu na AZ
                        PripravReport("RPT_FENREVEL_NASKLIST_PI_AZ", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)
                    Case 1501, 701 'Tlacova zostava stitkov na skrcky
                        ' 1501 and 701 share one label layout and are not among the codes that
                        ' received rptInternyDoklad above.
                        PripravReport("RPT_FENREVEL_OD_TlacStitkuZalletec", oTlacakTree.NodeNazov, Nothing, Nothing, reportParametre, Helper, False)

                End Select
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' After the base adjustments, codes 1031 and 1013 replace the report's collection with a
    ''' collection of print wrapper objects. The same new collection is then stored as
    ''' MainCollection and XpCollectionSun1, loaded through NaplnDatasource and set as
    ''' rpt.DataSource, so every reference points at one object.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        MyBase.UpravDataSource()
        Dim DataSource As Fw.Data.XPCollectionSunDisplay
        If oTlacakTree.ParentIndex = 1031 Then
            ' The current report source must be an XPCollectionSunDisplay; PripravKolekciu builds
            ' the return-wrapper collection from it.
            DataSource = EcoSun.Data.tTlacakNavratkaWelsalio.PripravKolekciu(CType(rpt.rpt.DataSource, Fw.Data.XPCollectionSunDisplay))
            TypCollection = GetType(EcoSun.Data.tTlacakNavratkaWelsalio)
            MainCollection = DataSource
            rpt.rpt.XpCollectionSun1 = DataSource
            rpt.rpt.NaplnDatasource(DataSource)
            rpt.DataSource = DataSource
        ElseIf oTlacakTree.ParentIndex = 1013 Then
            ' Welsalio, interný doklad
            DataSource = New Fw.Data.XPCollectionSunDisplay(CType(rpt.rpt.DataSource, Fw.Data.XPCollectionSunDisplay).Session, GetType(EcoSun.Data.tTlacakInternyDokladWelsalio), False)
            ' Each tDokladVI in the existing source becomes one wrapper in the same session; an
            ' item of another type makes the loop's conversion throw InvalidCastException.
            For Each polozkaDokladVI As EcoSun.Data.tDokladVI In CType(rpt.rpt.DataSource, IEnumerable)
                DataSource.Add(New EcoSun.Data.tTlacakInternyDokladWelsalio(polozkaDokladVI.Uow, polozkaDokladVI))
            Next
            TypCollection = GetType(EcoSun.Data.tTlacakInternyDokladWelsalio)
            MainCollection = DataSource
            rpt.rpt.XpCollectionSun1 = DataSource
            rpt.rpt.NaplnDatasource(DataSource)
            rpt.DataSource = DataSource
        End If
        ' Tests Index rather than ParentIndex, so the printer from the parent parameters is
        ' assigned only when the node itself has index 1501.
        If oTlacakTree.Index = 1501 Then
            rpt.rpt.VybranaTlaciaren = parentTlacakParam.oParamPreTlacak?.Tlaciaren
        End If
    End Sub

    ''' <summary>
    ''' For 1013 and 1031, an empty or non-XPCollectionSunDisplay source is rejected. The loop warns
    ''' and stops at the first item whose document is missing, has no JeHlavny member or has
    ''' JeHlavny not equal to True, and only when every item passes does the base check decide.
    ''' </summary>
    Protected Overrides Function CheckDataSource(ByVal lDataSource As Object) As Boolean
        If oTlacakTree.ParentIndex = 1013 OrElse oTlacakTree.ParentIndex = 1031 Then
            ' Welsalio
            Dim DataSource As Fw.Data.XPCollectionSunDisplay = TryCast(lDataSource, Fw.Data.XPCollectionSunDisplay)
            If DataSource Is Nothing OrElse DataSource.Count = 0 Then
                Return False
            Else
                For Each Polozka As Fw.Data.XPObjectObneDor In DataSource
                    Dim Polozka1 As EcoSun.Data.tDokladVI
                    ' Items are either return wrappers or internal-document wrappers, matching
                    ' what UpravDataSource built; an item of any other type fails the CType.
                    If TypeOf Polozka Is EcoSun.Data.tTlacakNavratkaWelsalio Then
                        Polozka1 = CType(Polozka, EcoSun.Data.tTlacakNavratkaWelsalio).Doklad
                    Else
                        Polozka1 = CType(Polozka, EcoSun.Data.tTlacakInternyDokladWelsalio).Doklad
                    End If
                    ' FindMember guards against document classes without the member, and
                    ' Object.Equals compares the boxed value with True without throwing when it is
                    ' Nothing.
                    If Polozka1 IsNot Nothing AndAlso Polozka1.ClassInfo.FindMember("JeHlavny") IsNot Nothing AndAlso
                        Object.Equals(Polozka1.GetMemberValue("JeHlavny"), True) Then
                        ' Je ok, pokracuje sa + true 
                    Else
                        Fw.Win.Info.Vystraha("Doklad nie je hlavný zápožičkový doklad")
                        Return False
                    End If
                Next
            End If
        End If
        Return MyBase.CheckDataSource(lDataSource)
    End Function

    ''' <summary>
    ''' Acts only for nodes in the custom state and registers the same layout key Tlac uses for each
    ''' code, so both Select blocks need the same codes and keys.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.Vlastny Then
            Select Case oTlacakTree.ParentIndex
                Case 101 'interny doklad FENREVEL
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_VI")
                Case 102 'interny doklad FENREVEL Zápoèka
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_VIZapList")
                Case 1031 'interny doklad FENREVEL Zápoèka
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_VIZapVrat_WELSALIO")
                Case 103 'interny doklad FENREVEL Zápoèka VRÁTENIE
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_VIZapVrat")
                Case 380 'interny doklad Rallevik
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_VI_Rallevik")
                Case 241 'Prijemka
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_PI")
                Case 242 'Prijemka
                    PridajVlastne(oTlacakTree, "RPT_PI_ReklamacnyProtokol")
                Case 243 'Prijemka Zapozicky
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_PIZapList")
                Case 1011 'VI_SP
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_VI_SP")
                Case 1012 'VI_SP
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_VYSKLIST_VI_AZ")
                Case 1013 'VI_WELSALIO
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_VI_WELSALIO")
                Case 2411 'PI_SP
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_NASKLIST_PI_AZ")
                Case 1501, 701 'Tlac stitkov na skrcky
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_OD_TlacStitkuZalletec")
            End Select
        End If
    End Sub

    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Select Case oTlacakTree.ParentIndex
            Case 380 'Interny doklad pre Rallevik
                ' Code 380 requires the focused panel object to be a tDokladFS whose movement type
                ' code is 253; otherwise it warns and returns False before the base runs.
                If CType(oTlacakParametreEcoSun.Panel.FocusedObject, EcoSun.Data.tDokladFS).Typ.TypPohybu.Kod <> 253 Then
                    Fw.Win.Info.Vystraha("Vybraný doklad nemá pohyb 253")
                    Return False
                End If
        End Select
        ' Berie sa rodicovsky doklad
        PripravMainKolekciu = MyBase.PripravMainKolekciu(odkial)   ' Ak je to PanelWhere
        ' When the base succeeds outside this control's own panel, the document chosen in the
        ' lookup replaces the main collection with a single-record collection filtered by Oid.
        If PripravMainKolekciu Then
            'Natiahneme si z Panela vybranú položku
            If Not JeToMojPanel() Then
                ' With no lookup value, the base collection is kept and the result stays True.
                If Not BGridLookUpEditRegistracnyList.EditValue Is Nothing Then
                    Dim Docasny As Fw.Data.XPObjectObneDor = CType(BGridLookUpEditRegistracnyList.EditValue, Fw.Data.XPObjectObneDor)
                    If Docasny IsNot Nothing Then
                        Dim criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", Docasny.Oid)
                        ' 1013 and 1031 load tDokladVI, the type UpravDataSource expects to wrap;
                        ' all other codes load tDokladPIVI.
                        If (oTlacakTree.ParentIndex = 1013 OrElse oTlacakTree.ParentIndex = 1031) Then
                            TypCollection = GetType(EcoSun.Data.tDokladVI)
                        Else
                            TypCollection = GetType(EcoSun.Data.tDokladPIVI)
                        End If
                        ' Uses the unit of work that PoShowGroup created for the lookup.
                        MainCollection = New Fw.Data.XPCollectionSunDisplay(Uow, TypCollection, criteria)
                    Else
                        Return False
                    End If
                End If

            Else
                PripravMainKolekciu = True
            End If
        Else
            ' A failed base call is still returned as True, so Tlac goes on to PripravReport.
            PripravMainKolekciu = True
        End If
    End Function

    ''' <summary>
    ''' Outside the own panel a document must be picked in the lookup, and inside it nothing is
    ''' checked.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        'Nic netreba zadavat
        If Not JeToMojPanel() Then
            If Not Fw.Data.DataSpolFun.MaHodnotu(BGridLookUpEditRegistracnyList.EditValue) Then
                Fw.Win.Info.Vystraha("Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                Return False
            End If
        End If
        Return True
    End Function

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' Teraz naplnime pre GridLookUpEdit kolekciu Registracnych Listov
        If Not JeToMojPanel() Then
            ' A new unit of work backs the lookup's server collection and is later reused by
            ' PripravMainKolekciu.
            Uow = New EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            Select Case oTlacakTree.ParentIndex
                ' Issue codes list tDokladVI and receipt codes list tDokladPI, both shown by
                ' Cislo; 380, 1011, 1501 and 701 get no binding here.
                Case 101, 102, 103, 1012, 1013, 1031
                    'Vyraditel
                    Fw.Win.SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, "Cislo", New Fw.Data.XPServerCollectionSourceSun(Uow, GetType(EcoSun.Data.tDokladVI)), "", New String() {"Cislo"}, Nothing, 0, "")
                Case 241, 242, 243, 2411
                    'Prijemca
                    Fw.Win.SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, "Cislo", New Fw.Data.XPServerCollectionSourceSun(Uow, GetType(EcoSun.Data.tDokladPI)), "", New String() {"Cislo"}, Nothing, 0, "")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Adds nothing to the base preparation of report parameters.
    ''' </summary>
    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub
End Class
End Namespace
