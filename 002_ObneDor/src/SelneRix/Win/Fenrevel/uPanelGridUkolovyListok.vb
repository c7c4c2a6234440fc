' Grid panel for task tickets whose toolbar check item can narrow the list. PoInit reads the base
' filter from the collection that backs the grid and passes it, with the toolbar item, to the
' nested helper. Each time the item is toggled, the helper rebuilds its criteria from that stored
' base filter. A toolbar button opens a worker-selection form bound to this panel.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridUkolovyListok
    Private zakladnyFilter As CriteriaOperator

    Public Sub New()
        Me.InitializeComponent()
        If Systemove.IsDesignMode Then
            Return
        End If
    End Sub
    Public VyberNeplatni As VyberNedokonceneHelper


    Private Sub BarButtonItemKopirovat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKopirovat.ItemClick
        Dim EditForm As EditVyberPracovnik

        EditForm = New EditVyberPracovnik(Me.oAplikaciaWin, Me)
        EditForm.Show()
    End Sub

    Public Overrides Sub PoInit()

        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        If oAplikaciaData.SpolocneAppData.Rallevik Then Me.DC_Postfix = "E"

        Dim Typ As Type = Me.DataSource.GetType
        ' Types are compared exactly, so a collection of any other type, even a subclass, leaves
        ' zakladnyFilter as Nothing.
        If Typ Is GetType(XPServerCollectionSourceSun) Then
            zakladnyFilter = DirectCast(Me.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria
        ElseIf Typ Is GetType(XPCollectionSun) Then
            zakladnyFilter = DirectCast(Me.DataSource, XPCollectionSun).FilterCriteria
        ElseIf Typ Is GetType(XPCollectionSun(Of ObneDor.EcoSun.Data.tUkolovyListok)) Then
            zakladnyFilter = TryCast(Me.DataSource, XPCollectionSun(Of ObneDor.EcoSun.Data.tUkolovyListok)).FilterCriteria
        End If

        ' The helper stores the filter read here and builds every later selection from it.
        VyberNeplatni = New VyberNedokonceneHelper(Me, Me.BarEditItemNedokonceneVP, zakladnyFilter)

        MyBase.PoInit()
    End Sub

    Public Class VyberNedokonceneHelper
        Inherits ToolbarCheckEditHelper

        Private zakladnyFilter As CriteriaOperator

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem, lZakladnyFilter As CriteriaOperator)
            MyBase.New(lPanel, lBarEditItemVyber)
            zakladnyFilter = lZakladnyFilter
        End Sub

        Public Overrides Sub NastavCriteria(check As Boolean)
            MyBase.NastavCriteria(check)


            ' Unchecked gives the base filter unchanged; checked keeps only rows with no
            ' production order status or a status other than "V".
            If Not check Then
                CriteriaVyber = zakladnyFilter
            Else
                CriteriaVyber = zakladnyFilter And CriteriaOperator.Parse("isnull(VyrobnyPrikaz.Stav) or VyrobnyPrikaz.Stav<>?", "V")
            End If
        End Sub
    End Class

End Class
End Namespace
