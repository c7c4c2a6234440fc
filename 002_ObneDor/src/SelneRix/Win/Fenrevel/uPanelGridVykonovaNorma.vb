' Grid panel for tVykonovaNorma records. On initialisation it sorts rows by PoradoveCislo in a
' custom order and turns editing on. A toolbar button gathers the selected rows into the
' multi-selection collection. Deletion is refused with a message when the product's calculation is
' locked. When bound to a parent grid that is focused on a tKarta, that card is stored on its
' catalog before the base binding runs, and Excel import refreshes a parent card grid afterwards.
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports System.Collections.Generic
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars

Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridVykonovaNorma : Inherits ObneDor.Fw.Win.uPanelGrid


    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub


    Public Overrides Sub PoInit()

        MyBase.PoInit()

        If Systemove.IsDesignMode = False Then

            'OrderField (zoradovacie pole) a poradie nasledovnych metod su dolezite
            uPanelSortGrid.OrderFieldName = "PoradoveCislo"
            uPanelSortGrid.ZapniVlastneUtriedenie(GridView, False, "PoradoveCislo", True, False, DevExpress.Data.ColumnSortOrder.Ascending)

            If Me.Rezim = ePanelRezim.Multi Then

            Else

            End If

            Me.VypniEdit = False

        End If

    End Sub

    Private Sub BarButtonItemVyber1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVyber1.ItemClick
        ' Each click builds a fresh collection, so earlier picks are replaced. With no rows
        ' selected the collection is empty.
        VybranyObjectMulti = New XPCollectionSun(Uow, GetType(tVykonovaNorma), False)
        For Each iVyberRiadku As Integer In GridView.GetSelectedRows
            VybranyObjectMulti.Add(GridView.GetRow(iVyberRiadku))
        Next iVyberRiadku
    End Sub

    Private Sub uPanelGridVykonovaNorma_BeforeDelete(ByVal DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles MyBase.BeforeDelete
        Dim oVykonovaNorma As tVykonovaNorma = DeleteObject
        ' Records without a product skip the lock check and are deleted normally.
        If oVykonovaNorma Is Nothing OrElse oVykonovaNorma.Vyrobok Is Nothing Then Return
        If uPanelKatalogVyrobaSumar.JeKalkulaciaZamknuta(oVykonovaNorma.Vyrobok) Then
            HlaskaMazania.Add("Výkonovú normu nie je možné vymazať, je uzamknutá kalkulácia výrobku!")
            CancelDelete = True
        End If
    End Sub

    Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As uPanelGrid)
        If TypeOf PanelGrid.FocusedObject Is tKarta Then
            Dim oKarta As tKarta = CType(PanelGrid.FocusedObject, tKarta)
            ' This is set before the base call, so the card is already in place when the base
            ' binds the data source.
            If oKarta IsNot Nothing Then oKarta.Katalog.KartaPreVypocetVN = oKarta
        End If

        MyBase.ConnectPanelDataSource(PanelGrid)
    End Sub
    Private Sub BarButtonItemImportovatZExcelu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportovatZExcelu.ItemClick
        Dim oGridImportXLSNovy As New GridImportXLSNovy(Me.oAplikaciaWin, New ImportXLSObjectOASIS(Me.oAplikaciaWin, Me.ParentObject, GetType(tVykonovaNorma)))
        oGridImportXLSNovy.ShowDialog()
        ' ShowDialog blocks, so this refresh runs only after the import dialog closes. It applies
        ' only when the parent is a uPanelGridKarta.
        If Me.ParentPanel Is Nothing = False AndAlso TypeOf Me.ParentPanel Is uPanelGridKarta Then
            Me.ParentPanel.RefreshGrid()
        End If
    End Sub

End Class
End Namespace
