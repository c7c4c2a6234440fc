' Prints CMMS reports for one record picked in a lookup grid. PoShowGroup opens a new unit of work
' and binds the lookup, Validator requires that a record is picked, and Tlac has
' PripravMainKolekciu narrow MainCollection to that record's Oid before it picks a report layout
' from the tree node's ParentIndex. PripravMainKolekciu reads the Uow that PoShowGroup creates. On
' the form's own panel, PoShowGroup, Validator and PripravMainKolekciu skip their lookup work.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class TlacakCmms1

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Hands the print parameters, tree item and application to the base class before the designer
    ''' setup runs.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean

        Dim oReportHelperData As ReportHelperEcoSun

        oReportHelperData = New ReportHelperEcoSun(Me, {eIDTlacitka.eZmazat})
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.eImport, Fw.Base.EnumDefDir.TempReport)
        Dim oReportParObjData As ReportParObjEcoSun
        oReportParObjData = New ReportParObjEcoSun
        oReportParObjData.idTlace = oTlacakTree.ParentIndex ' vždy som to pred tým naviazal aj na samostatné idTlace
        oReportParObjData.RozlozenieReportu = oTlacakTree.NazovRepxVlastne


        oReportParObjData.ParamTagRep = Nothing



        ' A report is prepared only when both the base print step and the collection build
        ' succeed, but the function returns True either way.
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                ' The equipment card sets a main heading before it is prepared. The two label
                ' layouts reuse the same parameter object without a heading. Any other ParentIndex
                ' prepares nothing.
                Select Case oTlacakTree.ParentIndex
                    Case eIdentTypuData.eCMMSZariadenie
                        parentTlacakParam.objtParametreReport.NadpisHlavny = "EVIDENČNÁ KARTA ZARIADENIA CMMS"
                        PripravReport("rptCMMSZariadeniaUkony", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObjData, oReportHelperData, False)
                    Case eIdentTypuData.eCMMSStitokPolozkyZariadeniaAAA
                        PripravReport("rptStitokPolozkyZariadenia51x30", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObjData, oReportHelperData, False)
                    Case eIdentTypuData.eCMMSStitokPolozkyZariadeniaA3
                        PripravReport("rptStitokPolozkyZariadenia100x39", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObjData, oReportHelperData, False)
                End Select
            End If
        End If
        Return True
    End Function
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then
            With oTlacakTree

            End With
        End If
    End Sub
    ''' <summary>
    ''' If a record is picked on a foreign panel, MainCollection is replaced with one that holds
    ''' only that record. An empty lookup returns True and leaves MainCollection as it was.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim vysledok As Boolean
        vysledok = MyBase.PripravMainKolekciu(odkial)
        If vysledok Then
            If Not JeToMojPanel() Then
                If BGridLookUpEditZaznam.EditValue IsNot Nothing Then
                    Dim oid As XPObjectObneDor = CType(BGridLookUpEditZaznam.EditValue, XPObjectObneDor)
                    If oid Is Nothing Then
                        Return False
                    End If
                    Dim Filter As CriteriaOperator
                    Filter = CriteriaOperator.Parse("Oid = ?", oid.Oid)
                    ' Only eOrganizacia sets TypCollection here. Other indexes keep the type it
                    ' already holds.
                    Select Case oTlacakTree.ParentIndex
                        Case eIdentTypuData.eOrganizacia
                            TypCollection = GetType(tOrganizacia)
                        Case Else

                    End Select
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, Filter)
                End If
            Else
                vysledok = True
            End If
        Else
            vysledok = True
        End If
        Return vysledok
    End Function
    Public Overrides Function Validator() As Boolean
        ' Printing stops with a warning until the lookup has a value. On its own panel no
        ' selection is checked.
        If Not JeToMojPanel() Then

            If Not DataSpolFun.MaHodnotu(BGridLookUpEditZaznam.EditValue) Then
                Info.Vystraha("Vyberte záznam")
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Aktivita v prípade inicializácie subjektu na jeho aktivitu
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' Each showing opens a fresh UnitOfWorkEcoSun. Only eCMMSOrganizacia gets its lookup
        ' bound, to a server-mode source of organizations shown and searched by Nazov.
        If Not JeToMojPanel() Then
            Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            Select Case oTlacakTree.ParentIndex
                Case eIdentTypuData.eCMMSOrganizacia
                    SpolFun.BindXpoGridLookup(BGridLookUpEditZaznam, "Nazov", New XPServerCollectionSourceSun(Uow, GetType(tOrganizacia)), String.Empty, {"Nazov"}, Nothing, 0, "")
            End Select
        End If
    End Sub

End Class
