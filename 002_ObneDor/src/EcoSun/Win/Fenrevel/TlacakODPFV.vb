' Prints the OD/PFV documents for the tree node picked by its ParentIndex, which selects a PF or
' OBJ flag filter, a document type, a report class and a layout name. PoShowGroup opens a unit of
' work and binds the document lookup to records with the matching flag. Validator then requires a
' pick unless the panel is the form's own, and PripravMainKolekciu narrows the main collection to
' that record's Oid through the same Uow field. Tlac fills the report parameters and, when the
' base step and the collection succeed, passes the layout name to PripravReport. UpravDataSource
' reloads the printed records, builds a component summary for index 1612 and, under the Liberty
' setting, marks and clones the source documents of the listed layouts.
Option Compare Text

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Imports DevExpress.XtraCharts
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakODPFV

    Public Sub New()
        'The InitializeComponent() call is required for Windows Form Designer support.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Passes the print parameters, tree item and application object to the base class before the
    ''' designer controls are built; the tree item's ParentIndex drives every Select Case in this
    ''' class.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        'The InitializeComponent() call is required for Windows Form Designer support.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Returns the Valdemex variant of the English order layout when that setting is on. It is used
    ''' for both printing and adding a custom layout for 169.
    ''' </summary>
    Private Function DajNazovTlacovejZostavy() As String
        Dim NazovRepx = "RPT_FENREVEL_OD_EN"

        ' DirectCast throws InvalidCastException if AplikaciaDataEcoSun holds another type, so
        ' this helper needs the EcoSun application data.
        If DirectCast(oAplikaciaWin.AplikaciaDataEcoSun, AplikaciaDataEcoSun).SpolocneAppData.Valdemex Then

            NazovRepx = "RPT_FENREVEL_OD_EN_Valdemex"

        Else
        End If
        Return NazovRepx
    End Function

    ''' <summary>
    ''' Builds the report parameters first, then prints only if the base Tlac and
    ''' PripravMainKolekciu both succeed, choosing the layout name by the same ParentIndex.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As ObneDor.EcoSun.Win.eGroupNastavenieTlace, ByVal cotlacim As ObneDor.EcoSun.Win.eTypTlace) As Boolean

        Dim ReportHelper = New ReportHelperEcoSun(Me, eIDTlacitka.ID_VYTVOR)

        ' The temp directory is the default temp location under Dokumenty and is set before any
        ' report is prepared.
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.dirTemp, EnumDefDir.Dokumenty)

        Dim ParamReport = New ReportParObjEcoSun

        ParamReport.idTlace = Me.oTlacakTree.ParentIndex
        If parentTlacakParam IsNot Nothing Then ParamReport.NeotvaratExportTlace = parentTlacakParam.NeotvaratExportTlace
        ' The file name is copied only when the parent's print parameters carry a non-empty
        ' NazovSuboru; otherwise the report keeps its own default.
        If parentTlacakParam.oParamPreTlacak?.NazovSuboru?.IsNotEmpty = True Then ParamReport.NazovSuboru = parentTlacakParam.oParamPreTlacak.NazovSuboru

        ' Each index maps to one of two setups: PF-flagged records with rptPFV, or OBJ-flagged
        ' records with rptOD. Indexes 1624 and 1625 join the OBJ group here even though each gets
        ' its own layout below; an index with no case leaves ParamReport at its defaults.
        Select Case oTlacakTree.ParentIndex

            Case 161
                ParamReport.TypDokladu = eUdalostZaznamuTyp.tdzPFV
                ' The criterion compares the flag with a True parameter, so only flagged records
                ' reach the report.
                ParamReport.Pomcriteria = CriteriaOperator.Parse("PF = ?", True)
                ParamReport.typReportu = GetType(rptPFV)
            Case 162,
                1621,
                1622,
                1623,
                1624,
                1625,
                1626,
                1627
                ParamReport.TypDokladu = eUdalostZaznamuTyp.tdzODV
                ParamReport.Pomcriteria = CriteriaOperator.Parse("OBJ = ?", True)
                ParamReport.typReportu = GetType(rptOD)
            Case 164
                ParamReport.TypDokladu = eUdalostZaznamuTyp.tdzPFV
                ParamReport.Pomcriteria = CriteriaOperator.Parse("PF = ?", True)
                ParamReport.typReportu = GetType(rptPFV)
            Case 166
                ParamReport.TypDokladu = eUdalostZaznamuTyp.tdzPFV
                ParamReport.Pomcriteria = CriteriaOperator.Parse("PF = ?", True)
                ParamReport.typReportu = GetType(rptPFV)
            Case 167
                ParamReport.TypDokladu = eUdalostZaznamuTyp.tdzPFV
                ParamReport.Pomcriteria = CriteriaOperator.Parse("PF = ?", True)
                ParamReport.typReportu = GetType(rptPFV)
            Case 168
                ParamReport.TypDokladu = eUdalostZaznamuTyp.tdzPFV
                ParamReport.Pomcriteria = CriteriaOperator.Parse("PF = ?", True)
                ParamReport.typReportu = GetType(rptPFV)
            Case 169
                ParamReport.TypDokladu = eUdalostZaznamuTyp.tdzODV
                ParamReport.Pomcriteria = CriteriaOperator.Parse("OBJ = ?", True)
                ParamReport.typReportu = GetType(rptOD)

            Case 1612
                ParamReport.TypDokladu = eUdalostZaznamuTyp.tdzODV
                ParamReport.Pomcriteria = CriteriaOperator.Parse("OBJ = ?", True)
                ParamReport.typReportu = GetType(rptOD)

            Case 1613
                ParamReport.TypDokladu = eUdalostZaznamuTyp.tdzPFV
                ParamReport.Pomcriteria = CriteriaOperator.Parse("PF = ?", True)
                ParamReport.typReportu = GetType(rptPFV)


            Case Else


        End Select

        ' This extra filter applies only when the Jaldebex setting is on and only to index 1622.
        If oAplikaciaWin.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex Then
            If {1622}.Contains(oTlacakTree.ParentIndex) Then
                ' For 1622 the criterion becomes roughly OBJ = True And StavOD.Popis <>
                ' 'Prevzaté', so records in that state are left out of the printout.
                ParamReport.Pomcriteria = CriteriaOperator.And(ParamReport.Pomcriteria, CriteriaOperator.Parse("StavOD.Popis <> ?", "Prevzaté"))
            End If
        Else
        End If
        ' The custom layout name stored on the tree item is passed to the report helper, and the
        ' parameter tag is cleared.
        ParamReport.RozlozenieReportu = Me.oTlacakTree.NazovRepxVlastne
        ParamReport.ParamTagRep = Nothing

        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                ' The layout names here must match the base names registered in
                ' ChcemPridatVlastne; an index with no case prepares no report.
                Select Case oTlacakTree.ParentIndex
                    Case 161
                        PripravReport("RPT_FENREVEL_PFV", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 162
                        ' Index 162 switches to the simplified layout when ZjednodusenaOD is set
                        ' in the print settings.
                        If oAplikaciaWin.AplikaciaDataEcoSun.Nastavenia.NastFenrevelTlacParam.ParaTlaDokladOD.ZjednodusenaOD Then
                            PripravReport("RPT_FENREVEL_OD_jed", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                        Else
                            PripravReport("RPT_FENREVEL_OD", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                        End If
                    Case 1621
                        PripravReport("RPT_FENREVEL_OD_CZ", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 1623
                        PripravReport("RPT_FENREVEL_OD_DE", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 1626
                        PripravReport("RPT_FENREVEL_OD_HU", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 1627
                        PripravReport("RPT_FENREVEL_OD_RO", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 1622
                        PripravReport("RPT_FENREVEL_OD_Prevodka", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 1624
                        PripravReport("RPT_FENREVEL_OD_ZenvoLor", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 164
                        PripravReport("RPT_FENREVEL_PFV_ZM", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 166
                        PripravReport("RPT_FENREVEL_PFV_EN", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 167
                        PripravReport("RPT_FENREVEL_PFV_DE", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 168
                        PripravReport("RPT_FENREVEL_PFV_CZ", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 169
                        ' Index 169 gets its name from DajNazovTlacovejZostavy, so the Valdemex
                        ' setting decides the layout.
                        PripravReport(DajNazovTlacovejZostavy, oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 1612
                        PripravReport("RPT_FENREVEL_SumarKomponentov", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 1613
                        PripravReport("RPT_FENREVEL_VysporiadanieUhradPredfaktury", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)
                    Case 1625
                        PripravReport("RPT_FENREVEL_OD_TlacStitkuRoofing", oTlacakTree.NodeNazov, Nothing, Nothing, ParamReport, ReportHelper, False)

                End Select
            Else
            End If
        Else
        End If
        ' The result is True whether or not a report was prepared.
        Return True
    End Function


    ''' <summary>
    ''' Registers a custom layout only when the tree item's TypStav is set, using the same base
    ''' layout name that Tlac prints for that index.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()

        If oTlacakTree.TypStav Then
            Select Case oTlacakTree.ParentIndex
                Case 161
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_PFV")
                Case 162
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_OD")
                Case 1621
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_OD_CZ")
                Case 1626
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_OD_HU")
                Case 1627
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_OD_RO")
                Case 1623
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_OD_DE")
                Case 1622
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_OD_Prevodka")
                Case 1624
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_OD_ZenvoLor")
                Case 1625
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_OD_TlacStitkuRoofing")

                Case 164
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_PFV_ZM")
                Case 166
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_PFV_EN")
                Case 167
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_PFV_DE")
                Case 168
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_PFV_CZ")
                Case 169
                    ' Using the helper keeps the Valdemex choice the same for printing and for the
                    ' custom layout.
                    MyBase.PridajVlastne(oTlacakTree, DajNazovTlacovejZostavy)
                Case 1612
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_SumarKomponentov")
                Case 1613
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_VysporiadanieUhradPredfaktury")


            End Select
        Else
        End If
    End Sub

    ''' <summary>
    ''' Starts from the base collection and replaces it with a one-record collection when the panel
    ''' is not the form's own and a document is picked.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Dim bOK As Boolean = MyBase.PripravMainKolekciu(odkial)
        If bOK Then
            ' The form's own panel keeps whatever collection the base prepared.
            If JeToMojPanel() = True Then
                bOK = True
            Else
                ' With nothing picked, bOK stays True and the base collection is left as it is.
                If Not BGridLookUpEditRegistracnyList.EditValue Is Nothing Then
                    Dim ZdrojovyDoklad As XPObjectObneDor = CType(BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)
                    If Not ZdrojovyDoklad Is Nothing Then
                        Dim FilterOBJ As CriteriaOperator


                        ' The filter keeps only the picked document by Oid, and the collection is
                        ' built on Uow, the unit of work PoShowGroup bound the lookup to.
                        FilterOBJ = CriteriaOperator.Parse("Oid = ?", ZdrojovyDoklad.Oid)
                        ' TypCollection has to be set before the collection is built because it is
                        ' passed to the constructor.
                        TypCollection = GetType(tDokladODPFV)
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, FilterOBJ)
                    Else
                        bOK = False
                    End If
                Else
                End If

            End If
        Else
            bOK = True
        End If

        Return bOK

    End Function

    ''' <summary>
    ''' Runs on the report's data source after the base adjustment: a reload, the component summary
    ''' for 1612, then the source-document updates for paper layouts.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        MyBase.UpravDataSource()
        For Each o As tDokladOPF In rpt.DataSource
            ' DeepReload(False) refreshes each record before printing; for 1612 any earlier
            ' summary is cleared so that only one record carries the new one.
            o.DeepReload(False)
            If oTlacakTree.ParentIndex = 1612 Then
                DirectCast(o, tDokladODPFV).SumarKomponentov = Nothing
            End If
        Next

        If oTlacakTree.ParentIndex = 1612 Then


            Dim ZoznamDokladov = DirectCast(rpt.DataSource, XPCollectionSunDisplay)
            ' Sorting by CisloOBJ ascending makes the last record the one with the highest number.
            ZoznamDokladov.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("CisloOBJ", DevExpress.Xpo.DB.SortingDirection.Ascending))

            ' For example, with documents numbered 5, 12 and 7, the summary is attached to number
            ' 12 and the others keep Nothing.
            Dim PosledneOBJ = ZoznamDokladov.Cast(Of tDokladODPFV).LastOrDefault
            If PosledneOBJ IsNot Nothing Then

                PosledneOBJ.SumarKomponentov = VyrobSumarKomponentov(ZoznamDokladov)
            End If
        End If

        ' These indexes cover the OD layouts other than 1624 and 1625, plus 169; 1612 and the PF
        ' layouts are excluded.
        Dim ParaDoklady() As Integer = {162, 169, 1621, 1622, 1623, 1626, 1627}

        If ParaDoklady.Contains(oTlacakTree.ParentIndex) Then
            ' Source documents are changed only under the Liberty setting, only for a non-empty
            ' data source, and only for printing (Ano) or PDF preview.
            If Not oAplikaciaWin.AplikaciaDataEcoSun.SpolocneAppData.Liberty Then Return
            If rpt?.DataSource Is Nothing OrElse rpt.DataSource.count <= 0 Then Return
            If (coTlacim <> eTypTlace.Ano) AndAlso (coTlacim <> eTypTlace.NahladPDF) Then Return

            For Each o As tDokladODPFV In rpt.DataSource
                Dim ZdrojovyDoklad = o.ZdrojDokladOpf

                If ZdrojovyDoklad IsNot Nothing Then
                    ' The source document is marked KopiaVytlacena before KlonujDoRoku runs with
                    ' the printed record's ZdrojRok.
                    ZdrojovyDoklad.StavOBJ = tDokladOPF.eStavObjednavky.KopiaVytlacena
                    ZdrojovyDoklad.KlonujDoRoku(False, o.ZdrojRok)
                End If
                ' Each printed record is saved and committed inside the loop, one commit per
                ' record, even when it has no source document.
                o.SaveAndCommit()
            Next

        End If

    End Sub


    ''' <summary>
    ''' Walks every item of every document and collects the totals into one shared list, so a
    ''' component used by several sets or documents ends up as a single entry; an empty collection
    ''' gives an empty list.
    ''' </summary>
    Public Function VyrobSumarKomponentov(ByVal objednavky As XPCollectionSunDisplay) As List(Of tTlacakSumarKomponentov)
        Dim ZoznamPrepoctovSkladoveKarty = New List(Of tTlacakSumarKomponentov)
        Dim obj As tDokladOPF
        Dim pol As tPolOPF


        For Each obj In objednavky
            For Each pol In obj.Polozky
                PridajSumarKomponentov(pol, ZoznamPrepoctovSkladoveKarty)
            Next
        Next

        Return ZoznamPrepoctovSkladoveKarty
    End Function


    ''' <summary>
    ''' Adds the component quantities of one item to the running summary; items whose card is not a
    ''' set leave the list unchanged.
    ''' </summary>
    Private Sub PridajSumarKomponentov(ByVal zaznam As tPolOPF, ByVal SumarKomponentov As List(Of tTlacakSumarKomponentov))

        Dim ZaznamSumarKomponentov As tTlacakSumarKomponentov

        ' A Nothing card makes the comparison Nothing, which If treats as False, so such items are
        ' skipped.
        If zaznam.SkladKarta?.Typ = eTypKarty.Sada Then
            For Each Kom In zaznam.SkladKarta.Komponenty
                ' Entries are matched by the component card's Oid with a linear search, so
                ' repeated components merge into one entry.
                ZaznamSumarKomponentov = SumarKomponentov.Where(Function(k) k.SkladKarta.Oid = Kom.Komponent.Oid).FirstOrDefault
                If ZaznamSumarKomponentov Is Nothing Then
                    ' A new entry is created in the item's unit of work and starts with the
                    ' quantity the type gives it.
                    ZaznamSumarKomponentov = New tTlacakSumarKomponentov(zaznam.Uow)
                    ZaznamSumarKomponentov.SkladKarta = Kom.Komponent
                    SumarKomponentov.Add(ZaznamSumarKomponentov)
                End If
                ' For example, 3 units ordered of a set that contains 2 of a component adds 6 to
                ' that component's total.
                ZaznamSumarKomponentov.Mnozstvo += (zaznam.Objednane_mj * Kom.Mnozstvo)
                ' A fixed-quantity component adds its Mnozstvo once more on top of the scaled
                ' amount, so the example above totals 8.
                If Kom.FixneMnozstvo Then
                    ZaznamSumarKomponentov.Mnozstvo += Kom.Mnozstvo
                End If


            Next
        End If

    End Sub


    ''' <summary>
    ''' Blocks printing when the panel is not the form's own and no document is selected in the
    ''' lookup.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        If JeToMojPanel() = True Then
        Else
            If DataSpolFun.MaHodnotu(BGridLookUpEditRegistracnyList.EditValue) = False Then
                ' Shows a Slovak warning asking the user to pick the document the output file is
                ' generated for.
                Info.Vystraha("Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                Return False
            Else
            End If
        End If

        Return True
    End Function

#Region "Konecna obrazovka"

    ''' <summary>
    ''' After the base group is shown, binds the document lookup that PripravMainKolekciu and
    ''' Validator later read.
    ''' </summary>
    Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        Dim FilterPF As CriteriaOperator
        Dim FilterOBJ As CriteriaOperator

        If JeToMojPanel() = True Then
        Else
            ' A fresh unit of work replaces the Uow field here, and the selected record and the
            ' main collection both come from it.
            Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            ' PF indexes list records by CisloPF and OBJ indexes by CisloOBJ, each with the
            ' organisation name as a second column; index 1625 has no case here, so the lookup is
            ' not bound for it.
            Select Case oTlacakTree.ParentIndex

                Case 161
                    FilterPF = CriteriaOperator.Parse(String.Format("{0} = ?", "PF"), True)
                    ' The lookup uses a server-side collection of tDokladODPFV filtered on the PF
                    ' flag, with CisloPF as the displayed value.
                    BGridLookUpEditRegistracnyList.BindXpoGridLookup("CisloPF", New XPServerCollectionSourceSun(Uow, GetType(tDokladODPFV), FilterPF, False), "", New String() {"CisloPF", "Organizacia.Nazov"}, Nothing, 0, "")
                Case 162,
                    1621,
                    1622,
                    1623,
                    1624,
                    1626,
                    1627
                    FilterOBJ = CriteriaOperator.Parse(String.Format("{0} = ?", "OBJ"), True)
                    BGridLookUpEditRegistracnyList.BindXpoGridLookup("CisloOBJ", New XPServerCollectionSourceSun(Uow, GetType(tDokladODPFV), FilterOBJ, False), "", New String() {"CisloOBJ", "Organizacia.Nazov"}, Nothing, 0, "")
                Case 164
                    FilterPF = CriteriaOperator.Parse(String.Format("{0} = ?", "PF"), True)
                    BGridLookUpEditRegistracnyList.BindXpoGridLookup("CisloPF", New XPServerCollectionSourceSun(Uow, GetType(tDokladODPFV), FilterPF, False), "", New String() {"CisloPF", "Organizacia.Nazov"}, Nothing, 0, "")
                Case 166
                    FilterPF = CriteriaOperator.Parse(String.Format("{0} = ?", "PF"), True)
                    BGridLookUpEditRegistracnyList.BindXpoGridLookup("CisloPF", New XPServerCollectionSourceSun(Uow, GetType(tDokladODPFV), FilterPF, False), "", New String() {"CisloPF", "Organizacia.Nazov"}, Nothing, 0, "")
                Case 167
                    FilterPF = CriteriaOperator.Parse(String.Format("{0} = ?", "PF"), True)
                    BGridLookUpEditRegistracnyList.BindXpoGridLookup("CisloPF", New XPServerCollectionSourceSun(Uow, GetType(tDokladODPFV), FilterPF, False), "", New String() {"CisloPF", "Organizacia.Nazov"}, Nothing, 0, "")
                Case 168
                    FilterPF = CriteriaOperator.Parse(String.Format("{0} = ?", "PF"), True)
                    BGridLookUpEditRegistracnyList.BindXpoGridLookup("CisloPF", New XPServerCollectionSourceSun(Uow, GetType(tDokladODPFV), FilterPF, False), "", New String() {"CisloPF", "Organizacia.Nazov"}, Nothing, 0, "")
                Case 169
                    FilterOBJ = CriteriaOperator.Parse(String.Format("{0} = ?", "OBJ"), True)
                    BGridLookUpEditRegistracnyList.BindXpoGridLookup("CisloOBJ", New XPServerCollectionSourceSun(Uow, GetType(tDokladODPFV), FilterOBJ, False), "", New String() {"CisloOBJ", "Organizacia.Nazov"}, Nothing, 0, "")


                Case 1612
                    FilterOBJ = CriteriaOperator.Parse(String.Format("{0} = ?", "OBJ"), True)
                    BGridLookUpEditRegistracnyList.BindXpoGridLookup("CisloOBJ", New XPServerCollectionSourceSun(Uow, GetType(tDokladODPFV), FilterOBJ, False), "", New String() {"CisloOBJ", "Organizacia.Nazov"}, Nothing, 0, "")

                Case 1613
                    FilterPF = CriteriaOperator.Parse(String.Format("{0} = ?", "PF"), True)
                    BGridLookUpEditRegistracnyList.BindXpoGridLookup("CisloPF", New XPServerCollectionSourceSun(Uow, GetType(tDokladODPFV), FilterPF, False), "", New String() {"CisloPF", "Organizacia.Nazov"}, Nothing, 0, "")


            End Select

        End If


    End Sub
#End Region

End Class
End Namespace
