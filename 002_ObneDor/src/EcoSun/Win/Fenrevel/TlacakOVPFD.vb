' Prints one chosen tDokladOVPFD document as the report that belongs to the selected print-tree
' node (indexes 171 to 175). PoShowGroup opens a unit of work and fills the document lookup, using
' the PF flag for node 171 and the OBJ flag for nodes 172 to 175. Validator then requires a
' selection. Tlac builds the report parameters and calls the base print step. PripravMainKolekciu
' narrows the main collection to the chosen document through the same unit of work, and
' PripravReport runs the node's report code. When JeToMojPanel returns True, the lookup handling
' is skipped.
Imports DxC = DevExpress.XtraCharts
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base.ExtensionsString

Namespace EcoSun.Win.Fenrevel
Public Class TlacakOVPFD


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The base class receives the print parameters, tree node and application object before the
    ''' designer initialises the controls.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Returns True on every path, whether or not the base print step or the collection step
    ''' succeeded.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, cotlacim As Win.eTypTlace) As Boolean


        Dim oReportHelper = New ReportHelperEcoSun(Me, New eIDTlacitka() {eIDTlacitka.Stlac})
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(tempDirectory, EnumDefDir.Temp)

        ' A non-empty PDF path from the per-call parameters takes precedence, and otherwise the
        ' global setting is used.
        Dim cesta = If(parentTlacakParam.oParamPreTlacak?.CestaPreGenerovaniePDF.IsNotEmpty(),
                       parentTlacakParam.oParamPreTlacak.CestaPreGenerovaniePDF,
                       oAplikaciaWin.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF)

        Dim ParObj As New ReportParObjEcoSun With {.idTlace = oTlacakTree.ParentIndex}

        ' Node 171 selects PF documents. Nodes 172 to 175 select OBJ documents and force the rptOV
        ' report type. Any other index leaves TypDokladu and Pomcriteria unset.
        Select Case oTlacakTree.ParentIndex
            Case 171
                ParObj.TypDokladu = eUdalostZaznamuTyp.tDokladOVPFD
                ParObj.Pomcriteria = CriteriaOperator.Parse("PF = ?", True)
            Case 172, 173, 174, 175
                ParObj.TypDokladu = eUdalostZaznamuTyp.tDokladOV
                ParObj.Pomcriteria = CriteriaOperator.Parse("OBJ = ?", True)
                ParObj.typReportu = GetType(rptOV)
        End Select

        ParObj.RozlozenieReportu = oTlacakTree.NazovRepxVlastne


        ParObj.ParamTagRep = Nothing
        ParObj.CestaPreGenerovaniePDF = cesta.AddBs
        ParObj.NeotvaratExportTlace = parentTlacakParam?.NeotvaratExportTlace
        ' The file name is overridden only when the per-call parameters supply a non-empty one.
        If parentTlacakParam.oParamPreTlacak?.NazovSuboru?.IsNotEmpty() Then
            ParObj.NazovSuboru = parentTlacakParam.oParamPreTlacak.NazovSuboru
        End If
        ' The report is prepared only if the base print step and the main-collection step both
        ' return True.
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then

                ' These report codes match the ones registered in ChcemPridatVlastne, so each node
                ' prints with its own custom layout.
                Select Case oTlacakTree.ParentIndex
                    Case 171
                        PripravReport("RPT_FENREVEL_PFD", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, oReportHelper)
                    Case 172
                        PripravReport("RPT_FENREVEL_OV", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, oReportHelper)
                    Case 173
                        PripravReport("RPT_FENREVEL_OV_EN", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, oReportHelper)
                    Case 174
                        PripravReport("RPT_FENREVEL_OV_SK_CM", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, oReportHelper)
                    Case 175
                        PripravReport("RPT_FENREVEL_OV_DE", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, oReportHelper)
                End Select
            End If
        End If

        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()

        ' Custom layouts are added only for nodes that are not in the unchecked state.
        If oTlacakTree.TypStav <> eStavNodechecked.unchecked Then
            Select Case oTlacakTree.ParentIndex
                Case 171
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_PFD")
                Case 172
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_OV")
                Case 173
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_OV_EN")
                Case 174
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_OV_SK_CM")
                Case 175
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_OV_DE")
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Each path returns True except one: a lookup value is present but casts to Nothing. An empty
    ''' lookup also returns True, leaving MainCollection as the base set it.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Dim oldStav = MyBase.PripravMainKolekciu(odkial)


        If oldStav Then


            If Not JeToMojPanel() Then
                If BGridLookUpEditRegistracnyList.EditValue IsNot Nothing Then

                    Dim oPredkontacia = CType(BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)
                    If oPredkontacia IsNot Nothing Then
                        ' Filtering on Oid yields a collection holding only the selected document.
                        ' For example, a selection with Oid 42 gives the criteria "Oid = 42".
                        Dim pomCriteria = CriteriaOperator.Parse("Oid = ?", oPredkontacia.Oid)
                        TypCollection = GetType(tDokladOVPFD)
                        ' This uses the Uow created in PoShowGroup, so that method must run before
                        ' this one.
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, pomCriteria)
                    Else
                        oldStav = False
                    End If
                End If
            Else
                oldStav = True

            End If
        Else
            oldStav = True
        End If

        Return oldStav
    End Function

    Public Overrides Function Validator() As Boolean

        If Not JeToMojPanel() Then
            ' Outside the own-panel case, printing is blocked with a warning until a document is
            ' picked.
            Dim oResult = DataSpolFun.MaHodnotu(BGridLookUpEditRegistracnyList.EditValue)
            If oResult = False Then
                Info.Vystraha(
                    "Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                Return False
            End If


        End If
        Return True
    End Function

    Public Overrides Sub PoShowGroup()

        MyBase.PoShowGroup()

        If Not JeToMojPanel() Then
            ' A fresh unit of work is created each time the group is shown, and the lookup source
            ' and the later main collection share it.
            Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            Select Case oTlacakTree.ParentIndex
                Case 171
                    ' PF documents are listed by CisloPF with the organisation name, while the OBJ
                    ' nodes below list them by CisloOBJ.
                    Fw.Win.SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, "CisloPF",
                                             New XPServerCollectionSourceSun(Uow, GetType(tDokladOVPFD), CriteriaOperator.Parse($"{NameOf(tDokladOVPFD.PF)} = ?", True), False),
                                             "", New String() {"CisloPF", "Organizacia.Nazov"}, Nothing, 0, "")
                Case 172, 173, 174, 175
                    Fw.Win.SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, "CisloOBJ",
                                             New XPServerCollectionSourceSun(Uow, GetType(tDokladOVPFD), CriteriaOperator.Parse($"{NameOf(tDokladOVPFD.OBJ)} = ?", True), False),
                                             "", New String() {"CisloOBJ", "Organizacia.Nazov"}, Nothing, 0, "")
            End Select

        End If


    End Sub

End Class

End Namespace
