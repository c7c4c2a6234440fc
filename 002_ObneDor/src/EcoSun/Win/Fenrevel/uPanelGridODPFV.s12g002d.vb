Option Compare Text

Imports System.ComponentModel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' The choosing side of the orders grid (GridVyberObjadnavok, uPanelGridObjednavkyFS: orders picked for a document),
    ''' as its sisters uPanelGridPDFV/uPanelGridCP do it: with VyberPreImport the selection changes are passed on
    ''' (Selectovanie) and "Vybrať" collects the selected rows into VybranyObjectMulti.
    ''' </summary>
    Partial Public Class uPanelGridODPFV
        Public Event Selectovanie(ByVal oznacil As Boolean)
        Public VyberPreImport As Boolean = False
        ''' <summary>The document the orders are picked for (GridVyberObjadnavok, GridVyberObjednavokZalletec).</summary>
        Public parentDoklad As tDoklad
        ''' <summary>Whether orders of more than one organization may be picked (GridVyberObjadnavok: LorleLor into an issue).</summary>
        Public PovolenychViacOrg As Boolean = False
        ''' <summary>Set off by the picker (the order-state rule of choosing); kept as set.</summary>
        Public UplatnenieVyberStavODPFV As Boolean = True
        ''' <summary>Set by the picker for Pelvino; kept as set.</summary>
        Public LimitBarButtonVisibility As Boolean = False
        ''' <summary>The picker's "all orders" item (disabled when the target document already has items); not placed on a bar.</summary>
        Friend WithEvents BarEditItemVsetkyObj As New DevExpress.XtraBars.BarEditItem()

        Private Sub GridView_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView.SelectionChanged
            If VyberPreImport Then
                If e.Action <> CollectionChangeAction.Refresh Then
                    RaiseEvent Selectovanie(e.Action = CollectionChangeAction.Add)
                End If
            End If
        End Sub

        Private Sub BarButtonItemVyber1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVyber1.ItemClick
            VybranyObjectMulti = New XPCollectionSun(Uow, GetType(tDokladOPF), False)
            For Each rowHandle As Integer In Me.GridView.GetSelectedRows
                VybranyObjectMulti.Add(Me.GridView.GetRow(rowHandle))
            Next
        End Sub
    End Class
End Namespace
