' Prints accounting journal reports (posting schedule, accounting document, journal, batch
' listing) from the rows of a launching grid panel. The constructor takes the panel from the print
' parameters and snapshots its selected row handles in an ObjektRadioVybery. When the selection
' mode is akeXZaznamov, Tlac fills the main collection from those rows, and UpravDataSource later
' reloads the report data so it holds every journal row of the documents behind them.
' UpravDataSource then sets each row's print label from the note or the account name.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class TlacakPuUctovnyPredpis
    Inherits TlacakEcoSun
    Dim lrpt As ReportPrehladBase = Nothing
    Dim lObjektRadiaVybery As ObjektRadioVybery
    Dim uPanelSpustenia As ObneDor.Fw.Win.uPanelGrid

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' The panel has to be stored first, because ObjektRadioVybery reads that panel's grid
        ' selection when it is built.
        uPanelSpustenia = lParamParEcoSun.Panel
        lObjektRadiaVybery = New ObjektRadioVybery(uPanelSpustenia)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        InitControls()
    End Sub

    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        TypCollection = GetType(tDennik)
        ' Falls back to the panel's unit of work, so the collection uses the same session as the
        ' grid rows added below.
        If Uow Is Nothing Then
            Uow = uPanelSpustenia.Uow
        End If
        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)

        ' Row handles were captured at construction, so rows selected on the grid afterwards are
        ' not included.
        For Each lRowsHandle As Integer In lObjektRadiaVybery.OznaceneRiadky
            MainCollection.Add(uPanelSpustenia.GridView.GetRow(lRowsHandle))
        Next
    End Function

    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            ' akeXZaznamov takes the data from the selected rows; any other mode leaves it to the
            ' grid.
            If lObjektRadiaVybery.VyberZGridu = eAkeZaznamyGridu.akeXZaznamov Then
                OdkialTlacim = eGroupNastavenieTlace.Vlastne
                PripravMainKolekciu(odkial)
            Else
                OdkialTlacim = eGroupNastavenieTlace.PodlaGridu

            End If
            ' The tree node's ParentIndex picks the report template, and 801 and 1001 share the
            ' posting schedule report.
            Select Case oTlacakTree.ParentIndex
                Case 801, 1001
                    PripravReport("RPT_PU_UctovnyPredpis", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 804
                    PripravReport("RPT_PU_UctovnyDoklad", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 802
                    PripravReport("RPT_PU_UctovnyDennik", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 803
                    PripravReport("RPT_PU_OpisUctovnejDavky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            End Select
        End If
        ' Returns True even when the base Tlac call returns False and nothing is prepared.
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then
            ' Uses the same ParentIndex-to-template mapping as Tlac, so custom layouts attach to
            ' the matching report.
            Select Case oTlacakTree.ParentIndex
                Case 801, 1001
                    MyBase.PridajVlastne(oTlacakTree, "RPT_PU_UctovnyPredpis")
                Case 804
                    MyBase.PridajVlastne(oTlacakTree, "RPT_PU_UctovnyDoklad")
                Case 802
                    MyBase.PridajVlastne(oTlacakTree, "RPT_PU_UctovnyDennik")
                Case 803
                    MyBase.PridajVlastne(oTlacakTree, "RPT_PU_OpisUctovnejDavky")
            End Select
        End If
    End Sub

    Public Overrides Function JeTlacZGridu() As (Boolean, eAkeZaznamyGridu)
        Return (True, lObjektRadiaVybery.VyberZGridu)
    End Function

    Public Overrides Sub UpravDataSource()

        MyBase.UpravDataSource()
        ' For example, selected rows from documents A, A and B give a report with every journal
        ' row of A and B, not just the three selected rows.
        If lObjektRadiaVybery.VyberZGridu = eAkeZaznamyGridu.akeXZaznamov Then
            Dim lcollection As XPCollectionSunDisplay = rpt.rpt.XpCollectionSun1
            Dim lListGuidov As List(Of Guid) = lcollection.Cast(Of tDennik).Select(Function(d) d.DennikDoklad.Oid).Distinct().ToList()

            ' The data source is swapped only when the report's current collection has at least
            ' one row.
            If lcollection.Count > 0 Then
                Dim lvXcollection As New ObneDor.Fw.Data.XPCollectionSunDisplay(oTlacakParametreEcoSun.Panel.Uow, GetType(tDennik), lObjektRadiaVybery.DajCriteriaAktAleboOznacene)
                rpt.DataSource = lvXcollection
                rpt.rpt.DataSource = lvXcollection
                rpt.rpt.XpCollectionSun1 = lvXcollection
            End If
        End If
        ' Checked: the note is printed as the item name; unchecked: the account name, or "(Bez
        ' účtu)" when the row has no account.
        Dim la As Boolean = Me.CheckOrganizaciaVPoznamke.Checked
        For Each pG As tDennik In rpt.rpt.XpCollectionSun1
            If la Then
                pG.NazovPolozkyPreTlac = pG.Poznamka
            Else
                If Not (pG.Ucet Is Nothing) Then
                    pG.NazovPolozkyPreTlac = pG.Ucet.Nazov
                Else
                    pG.NazovPolozkyPreTlac = "(Bez účtu)"
                End If
            End If
        Next
    End Sub

End Class

Public Class ObjektRadioVybery
    Property VyberZGridu As eAkeZaznamyGridu
    Property GridSpustenia As uPanelGrid
    Property OznaceneRiadky As List(Of Integer)

    Public Sub New(lgridSpustenia As uPanelGrid)
        GridSpustenia = lgridSpustenia
        OznaceneRiadky = New List(Of Integer)
        ' The selection is read once here, so later calls see only the rows selected at this
        ' moment.
        OznaceneRiadky.AddRange(GridSpustenia.GridView.GetSelectedRows())
    End Sub

    Private Function DajOznaceneRiadky() As List(Of Guid)
        Dim lListTdennik As New List(Of tDennik)
        For Each lRowsHandle As Integer In OznaceneRiadky
            lListTdennik.Add(GridSpustenia.GridView.GetRow(lRowsHandle))
        Next
        ' Distinct turns several selected rows from one document into a single document Oid.
        Return lListTdennik.Cast(Of tDennik).Select(Function(d) d.DennikDoklad.Oid).Distinct().ToList()
    End Function
    Public Function DajCriteriaAktAleboOznacene() As DevExpress.Data.Filtering.CriteriaOperator

        Dim lGuids = DajOznaceneRiadky()
        ' Each Guid is put in braces, so two documents give the criterion "DennikDoklad.Oid in
        ' ({guid1}, {guid2})".
        Dim lstringGuids() As String = lGuids.ConvertAll(Function(x) "{" & x.ToString() & "}").ToArray()
        Dim lstringGuidsJoin = String.Join(", ", lstringGuids)

        Return DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("DennikDoklad.Oid in ({0})", lstringGuidsJoin))
    End Function

End Class

End Namespace
