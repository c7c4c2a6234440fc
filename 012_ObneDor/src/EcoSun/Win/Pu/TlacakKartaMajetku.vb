' Prints fixed-asset reports for a tree item: parent index 910 prepares the asset-card report, 913
' the inclusion protocol and 914 the exclusion protocol. The constructor builds a selection object
' from the launching panel's grid, which snapshots the selected rows. Tlac picks the report name,
' and UpravDataSource then reshapes its data. It fills running input prices on each movement, can
' swap the collection for only the marked assets, and filters protocols to assets that have the
' matching movement kinds. CheckDataSource and OznamPrazdneData cover the case where nothing is
' left to print.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Pu
Public Class TlacakKartaMajetku
    Inherits TlacakEcoSun
    Private lrpt As ReportPrehladBase = Nothing
    ''' <summary>
    ''' Assigned only by the parameterized constructor; the designer constructor leaves it Nothing.
    ''' </summary>
    Private lObjektRadiaVybery As ObjektRadioVyberyKartaMajetku
    Private uPanelSpustenia As uPanelGrid
    '----------------------------------------------------------------------------------------------------------
    Public Sub New()
        ''This call is required by the designer.
        InitializeComponent()
    End Sub

    '----------------------------------------------------------------------------------------------------------
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        uPanelSpustenia = lParamParEcoSun.Panel
        ' The selected grid rows are copied now, so selection changes made after the printer opens
        ' are not reflected.
        lObjektRadiaVybery = New ObjektRadioVyberyKartaMajetku(uPanelSpustenia)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' True for both protocol reports (913 and 914); the asset card (910) and any other index count
    ''' as non-protocol.
    ''' </summary>
    Private ReadOnly Property JeProtokol As Boolean
        Get
            Return Me.oTlacakTree.ParentIndex = 913 OrElse Me.oTlacakTree.ParentIndex = 914
        End Get
    End Property

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        InitControls()
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace) As Boolean
        ' The report is prepared only when the base call succeeds, yet the function returns True
        ' either way; any other parent index prepares nothing.
        If MyBase.Tlac(odkial, lcotlacim) Then
            OdkialTlacim = eGroupNastavenieTlace.PodlaGridu
            Select Case oTlacakTree.ParentIndex
                Case 910
                    PripravReport("RPT_Majetok_KartaMajetku", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 913
                    PripravReport("RPT_Majetok_ZaradovaciProtokol", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 914
                    PripravReport("RPT_Majetok_VyradovaciProtokol", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            End Select
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Uses the same index-to-report mapping as Tlac, and only for tree items whose state is
        ' MaVlastne.
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Select Case oTlacakTree.ParentIndex
                Case 910
                    PridajVlastne(oTlacakTree, "RPT_Majetok_KartaMajetku")
                Case 913
                    PridajVlastne(oTlacakTree, "RPT_Majetok_ZaradovaciProtokol")
                Case 914
                    PridajVlastne(oTlacakTree, "RPT_Majetok_VyradovaciProtokol")
                Case Else
            End Select
        End If
    End Sub

    Public Overrides Function JeTlacZGridu() As (JeTlacZGridu As Boolean, VyberZGridu As eAkeZaznamyGridu)
        ' Always reports grid-based printing, with the record mode held by the selection object.
        Dim vysledok = (True, lObjektRadiaVybery.VyberZGridu)
        Return vysledok
    End Function

    Public Overrides Sub UpravDataSource()
        ' The header is switched off only for the asset card when the monthly-depreciation check
        ' is ticked; protocols always keep it.
        oMemoryParametreRpt.otPrametreRPT.VypnutHlavicku = Not JeProtokol AndAlso CBool(CheckEditPrehladMesacnychOdpisov.EditValue)
        If Not JeProtokol Then
            ' For the card, prices are filled over the report's whole collection before it may be
            ' replaced by the marked-only collection below.
            PripravVstupneCeny(rpt.rpt.XpCollectionSun1)
        End If
        If lObjektRadiaVybery.VyberZGridu = eAkeZaznamyGridu.OznaceneVGride Then
            Dim lColl = rpt.rpt.XpCollectionSun1
            ' A new collection, limited to the marked Oids on the panel's unit of work, replaces
            ' the data only when the original has rows. It is assigned to the wrapper, the inner
            ' report and its collection property so all three agree.
            If lColl.Count > 0 Then
                Dim lCollOznacenych = New XPCollectionSunDisplay(oTlacakParametreEcoSun.Panel.Uow, GetType(tOdpisovanyMajetok), lObjektRadiaVybery.DajCriteriaAktAleboOznacene, New SortProperty() {})
                rpt.DataSource = lCollOznacenych
                rpt.rpt.DataSource = lCollOznacenych
                rpt.rpt.XpCollectionSun1 = lCollOznacenych
            End If
        End If
        If JeProtokol Then
            Dim lColl = rpt.rpt.XpCollectionSun1
            Dim lCriteria As CriteriaOperator
            If oTlacakTree.ParentIndex = 913 Then  'zaradovaci protokol
                ' Inclusion keeps assets with any movement of either inclusion kind; the exclusion
                ' protocol keeps only assets with an exclusion movement.
                lCriteria = CriteriaOperator.Parse("[Pohyby][[DruhPohybu.Typ] In (?, ?)]", eTypPohybuMajetok.Zaradenie, eTypPohybuMajetok.ZaradenieOdpisovanehoMajetku)
            Else  'vyradovaci protokol
                lCriteria = CriteriaOperator.Parse("[Pohyby][[DruhPohybu.Typ] = ?]", eTypPohybuMajetok.Vyradenie)
            End If
            ' Combined with AND, so the filter already on the collection still applies.
            lColl.Filter = CriteriaOperator.And(lColl.Filter, lCriteria)
            ' Only the exclusion protocol (914) asks for prices as they stood before the
            ' exclusion.
            PripravVstupneCeny(lColl, oTlacakTree.ParentIndex = 914)
        End If
    End Sub

    ''' <summary>
    ''' Walks each asset's movements by date, keeping running accounting and tax totals and storing
    ''' them on every movement. Example: movements 1000, 200 and an exclusion of -1200, with
    ''' cenyPredVyradenim set, get tax prices 1000, 1200 and 1200. The exclusion keeps the total
    ''' before its own amount; without the flag it would get 0.
    ''' </summary>
    Private Sub PripravVstupneCeny(dataPreTlac As XPCollectionSunDisplay, Optional ByVal cenyPredVyradenim As Boolean = False)
        For Each lOdpisMajetok As tOdpisovanyMajetok In dataPreTlac
            Dim vstupnaCenaU = 0D, vstupnaCenaD = 0D
            For Each lPohyb As tPohybMajetok In lOdpisMajetok.Pohyby.Cast(Of tPohybMajetok)().OrderBy(Function(x) x.Datum)
                ' A movement with no kind is never treated as an exclusion.
                Dim toVyradenie = cenyPredVyradenim AndAlso lPohyb.DruhPohybu IsNot Nothing AndAlso lPohyb.DruhPohybu.Typ = eTypPohybuMajetok.Vyradenie
                If toVyradenie Then
                    ' Set before this movement's amount is added, so an exclusion shows the price
                    ' it removed.
                    lPohyb.VstupnaCenaUctovna = vstupnaCenaU
                    lPohyb.VstupnaCenaDanova = vstupnaCenaD
                End If
                ' When Sysaren is set, only movements whose kind code is "70" add to the accounting
                ' price. The tax price always takes every movement's amount.
                If (oMemoryParametreRpt.oAplikaciaData.SpolocneAppData.Sysaren = False OrElse lPohyb.DruhPohybu?.Kod?.Equals("70") = True) Then
                    vstupnaCenaU += lPohyb.CiastkaUctovna
                End If
                vstupnaCenaD += lPohyb.Ciastka
                If Not toVyradenie Then
                    lPohyb.VstupnaCenaUctovna = vstupnaCenaU
                    lPohyb.VstupnaCenaDanova = vstupnaCenaD
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Only a non-empty XPCollectionSunDisplay counts as printable; any other object, or Nothing,
    ''' gives False.
    ''' </summary>
    Protected Overrides Function CheckDataSource(lDataSource As Object) As Boolean
        If TypeOf lDataSource Is XPCollectionSunDisplay Then
            Return DirectCast(lDataSource, XPCollectionSunDisplay).Count > 0
        Else
            Return False
        End If
    End Function

    Public Overrides Sub OznamPrazdneData()
        ' For protocols, empty data usually means the movement-kind filter removed every selected
        ' asset, hence the separate message.
        If JeProtokol Then
            Info.Vystraha("Vybrané záznamy neobsahujú pohyby pre zvolený protokol. Skontrolujte výber majetku a typy jeho pohybov.")
        Else
            Info.Vystraha("Žiadne data pre tlač. Skontrolujte označenie zoznamov v náhľade majetku.")
        End If
    End Sub

End Class

''' <summary>
''' Holds the record mode and the grid row handles captured when the printer was created; the
''' handles are turned into an Oid criteria on request.
''' </summary>
Public Class ObjektRadioVyberyKartaMajetku
    Public Property VyberZGridu As eAkeZaznamyGridu

    Public Property GridSpustenia As uPanelGrid

    Public Property OznaceneRiadky As List(Of Integer)

    Public Sub New(ByVal lgridSpustenia As uPanelGrid)
        GridSpustenia = lgridSpustenia
        OznaceneRiadky = New List(Of Integer)()
        OznaceneRiadky.AddRange(GridSpustenia.GridView.GetSelectedRows())
    End Sub

    Private Function DajOznaceneRiadky() As List(Of Guid)
        Dim vCollKt As New List(Of Guid)()
        Dim mzoznamMajetkov As New List(Of tOdpisovanyMajetok)()
        For Each cisloRiadka As Integer In OznaceneRiadky
            ' Each stored row handle is resolved against the grid's current rows and cast to an
            ' asset.
            mzoznamMajetkov.Add(CType(GridSpustenia.GridView.GetRow(cisloRiadka), tOdpisovanyMajetok))
        Next
        vCollKt = mzoznamMajetkov.Select(Function(m) m.Oid).ToList()
        Return vCollKt
    End Function

    Public Function DajCriteriaAktAleboOznacene() As CriteriaOperator
        ' Each Guid is wrapped in braces and joined with ", ", so two marked rows give the text
        ' "Oid in ({a}, {b})".
        Dim oidArray() As String = DajOznaceneRiadky().ConvertAll(Function(x) "{" + x.ToString() + "}").ToArray()
        Dim retazOid As String = String.Join(", ", oidArray)

        Dim vCriteria As CriteriaOperator = CriteriaOperator.Parse(String.Format("Oid in ({0})", retazOid))

        Return vCriteria
    End Function
End Class

End Namespace
