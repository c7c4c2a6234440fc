' Prints price-offer reports from a print dialog. PoShowGroup opens a unit of work and binds a
' lookup of tDokladCP documents. PripravMainKolekciu narrows the main collection to the one
' document picked in that lookup, using that same Uow, so PoShowGroup has to run first. Tlac
' builds the report parameters, prepares the collection, then picks a report key by the tree
' node's ParentIndex and passes it to PripravReport. ChcemPridatVlastne registers custom layouts
' under the same keys, and Validator checks the lookup choice before printing.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakCenPon

    ''' <summary>
    ''' Adds nothing to ReportHelperEcoSun; it only forwards the owner and button ids to the base
    ''' constructor.
    ''' </summary>
    Private Class ReportHelperEcoSunCenPon
        Inherits ReportHelperEcoSun

        Public Sub New(lTlacakBase As TlacakBase, lZoznamID() As eIDTlacitka)
            MyBase.New(lTlacakBase, lZoznamID)
        End Sub

    End Class

#Region "Pole pre report"

#End Region

    ''' <summary>
    ''' Parameterless constructor that only builds the designer controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runtime constructor; the base receives the parameters, tree item and application before the
    ''' controls are initialized.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
    End Sub

#Region "Tlac "

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' The helper carries only the Tlac button id, and it is passed only to the offer and
        ' discount layouts; cases 123, 124 and 125 pass Nothing instead.
        Dim oReportHelper As New ReportHelperEcoSunCenPon(Me, New eIDTlacitka() {eIDTlacitka.Tlac})
        ' Gets the default print output folder, with the Vytvorit flag passed along.
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.TlacVystup, EnumDefDir.Vytvorit)
        ' With a null oParamPreTlacak, the ?. yields Nothing, which If treats as false, so the
        ' global setting is used; the same fallback applies when the per-call path is empty.
        Dim CestaPreGenerovaniePDF As String = If(parentTlacakParam.oParamPreTlacak?.CestaPreGenerovaniePDF.IsNotEmpty,
            parentTlacakParam.oParamPreTlacak.CestaPreGenerovaniePDF,
            oAplikaciaWin.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF)
        ' AddBs is applied to the chosen PDF path, whichever source it came from.
        Dim rpo = New ReportParObjEcoSun With {
            .typReportu = GetType(rptCenPon),
            .RozlozenieReportu = oTlacakTree.NazovRepxVlastne,
            .ParamTagRep = Nothing,
            .TypDokladu = eUdalostZaznamuTyp.WorkFlowStavReklamacia,
            .NeotvaratExportTlace = parentTlacakParam?.NeotvaratExportTlace,
            .CestaPreGenerovaniePDF = CestaPreGenerovaniePDF.AddBs
        }

        ' Nothing is printed unless the base Tlac succeeds; the function returns True regardless.
        If MyBase.Tlac(odkial, cotlacim) Then
            ' A per-call file name replaces the one in rpo only when it is non-empty.
            If parentTlacakParam.oParamPreTlacak?.NazovSuboru?.IsNotEmpty Then
                rpo.NazovSuboru = parentTlacakParam.oParamPreTlacak.NazovSuboru
            End If
            If PripravMainKolekciu(odkial) Then
                ' ParentIndex picks the layout key; for example, 1213 gives
                ' "RPT_FENREVEL_CenPon_EN" and 1222 gives "RPT_FENREVEL_CenPon_Zlavy_CZ". Cases
                ' 1215–1220, and any unlisted value, print nothing.
                Select Case oTlacakTree.ParentIndex
                    Case 121
                        PripravReport("RPT_FENREVEL_CenPon", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, oReportHelper, False)
                    Case 1210
                        PripravReport("RPT_FENREVEL_CenPonKategorizovana", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, oReportHelper, False)
                    Case 1211
                        PripravReport("RPT_FENREVEL_CenPon_ZM", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, oReportHelper, False)
                    Case 1212
                        PripravReport("RPT_FENREVEL_CenPon_CZ", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, oReportHelper, False)
                    Case 1213
                        PripravReport("RPT_FENREVEL_CenPon_EN", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, oReportHelper, False)
                    Case 1214
                        PripravReport("RPT_FENREVEL_CenPon_DE", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, oReportHelper, False)
                    Case 122
                        PripravReport("RPT_FENREVEL_CenPon_Zlavy", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, oReportHelper, False)
                    Case 1221
                        PripravReport("RPT_FENREVEL_CenPon_Zlavy_ZM", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, oReportHelper, False)
                    Case 1222
                        PripravReport("RPT_FENREVEL_CenPon_Zlavy_CZ", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, oReportHelper, False)
                    Case 1223
                        PripravReport("RPT_FENREVEL_CenPon_Zlavy_EN", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, oReportHelper, False)
                    Case 1224
                        PripravReport("RPT_FENREVEL_CenPon_Zlavy_DE", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, oReportHelper, False)
                    Case 123
                        PripravReport("RPT_FENREVEL_Cennik", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, Nothing, False)
                    Case 124
                        PripravReport("RPT_FENREVEL_CenPonKonfigurator", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, Nothing, False)
                    Case 125
                        PripravReport("RPT_FENREVEL_KalkulacnyList", oTlacakTree.NodeNazov, Nothing, Nothing, rpo, Nothing, False)
                    Case 1215
                    Case 1216
                    Case 1217
                    Case 1218
                    Case 1219
                    Case 1220
                End Select
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Skipped when the node's state is Rozna. Otherwise it uses the same ParentIndex to key
    ''' mapping as Tlac, except that 124 and 125 register no custom layout.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav <> eTlacitkoTypStavu.Rozna Then
            Select Case oTlacakTree.ParentIndex
                Case 121
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_CenPon")
                Case 1210
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_CenPonKategorizovana")
                Case 1211
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_CenPon_ZM")
                Case 1212
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_CenPon_CZ")
                Case 1213
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_CenPon_EN")
                Case 1214
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_CenPon_DE")
                Case 122
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_CenPon_Zlavy")
                Case 1221
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_CenPon_Zlavy_ZM")
                Case 1222
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_CenPon_Zlavy_CZ")
                Case 1223
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_CenPon_Zlavy_EN")
                Case 1224
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_CenPon_Zlavy_DE")
                Case 123
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_Cennik")
                Case 1215
                Case 1216
                Case 1217
                Case 1218
                Case 1219
                Case 1220

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Returns True when the base fails, when this is the own panel, or when the lookup is empty,
    ''' and in those cases MainCollection is left as it was. It returns False only when the lookup
    ''' value converts to Nothing.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim prv As Boolean = MyBase.PripravMainKolekciu(odkial)
        If prv Then
            If Not JeToMojPanel Then
                If BGridLookUpEditRegistracnyList.EditValue IsNot Nothing Then
                    Dim xps5 As XPObjectObneDor = BGridLookUpEditRegistracnyList.EditValue
                    If xps5 IsNot Nothing Then
                        ' Filters by Oid, so the collection holds at most the single selected
                        ' document.
                        Dim critxp1 As CriteriaOperator = CriteriaOperator.Parse("Oid = ?", xps5.Oid)
                        ' This tests Index, not ParentIndex. For 121, 1210–1214, 122 and 1221–1224
                        ' the type becomes tDokladCP; any other index keeps the TypCollection set
                        ' earlier.
                        If oTlacakTree.Index = 121 Or oTlacakTree.Index = 1210 OrElse oTlacakTree.Index = 1211 OrElse oTlacakTree.Index = 1212 OrElse oTlacakTree.Index = 1213 OrElse oTlacakTree.Index = 1214 Then TypCollection = GetType(tDokladCP)
                        If {122, 1221, 1222, 1223, 1224}.Contains(oTlacakTree.Index) Then TypCollection = GetType(tDokladCP)
                        ' The collection is built on the Uow created in PoShowGroup.
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, critxp1)
                    Else
                        prv = False
                    End If
                End If
            Else
                prv = True
            End If
        Else
            prv = True
        End If
        Return prv
    End Function

    ''' <summary>
    ''' A selected document is required only for node index 101, and only outside the own panel.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If Not JeToMojPanel() Then
            If oTlacakTree.Index = 101 Then
                If Not DataSpolFun.MaHodnotu(BGridLookUpEditRegistracnyList.EditValue) Then
                    ' Warns the user that a document must be picked before the output file can be
                    ' generated.
                    Info.Vystraha("Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Outside the own panel, every call replaces Uow with a new UnitOfWorkEcoSun.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        If JeToMojPanel() = False Then
            Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            ' Only these parent indices bind the lookup; 1210 is not among them, so for it the
            ' lookup stays unbound here.
            If {121, 1211, 1212, 1213, 1214, 122, 1221, 1222, 1223, 1224}.Contains(oTlacakTree.ParentIndex) Then
                Dim ltxp3 As CriteriaOperator = Nothing
                ' A null criteria lists every tDokladCP in server mode; the column names passed
                ' are Cislo and Organizacia.Nazov.
                Dim xpcs3 As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(tDokladCP), ltxp3, False)
                SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, NameOf(tDokladCP.Cislo), xpcs3, "", New String() {NameOf(tDokladCP.Cislo), "Organizacia.Nazov"}, Nothing, 0, "")
            End If
        End If
    End Sub

#End Region

End Class
End Namespace
