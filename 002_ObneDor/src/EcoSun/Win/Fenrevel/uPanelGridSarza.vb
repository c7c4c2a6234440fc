' Lists batch stock cards in a grid and resolves the focused or filtered row to a tKartaStavSarza,
' whether the row is the card itself or a document line that points to one. Toolbar items open a
' movements dialog for the focused card. They also open a bulk batch-change dialog for the parent
' document or its counter-document, and block or unblock the selected cards inside their own unit
' of work. A quantity filter editor hides zero-stock rows through CustomRowFilter, which is re-run
' whenever the editor value changes. PoInit shows the blocking buttons only to users who have that
' access right, and F6 or Ctrl+F6 fire the document buttons.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridSarza

    ''' <summary>
    ''' Each read recomputes the card from the row focused at that moment, so it is never cached.
    ''' </summary>
    Private ReadOnly Property StavKartaSarza As tKartaStavSarza
        Get
            Return VratStavKartaSarza()
        End Get
    End Property

    Private Function VratStavKartaSarza() As tKartaStavSarza

        ' The non-Linq branch reads from FocusedView, which may be a detail view, while the Linq
        ' branch reads from GridView.
        Dim gv As GridView = GridControl.FocusedView
        Dim focusedRowObject As Object = Nothing

        If IsLinqDatasource Then

            focusedRowObject = Data.GetFocusedDataObject(GridView)

            'Ak je nastaveny XPO datasource, z GridView to nefunguje, tam sa ide cez datasource
        ElseIf gv.FocusedRowHandle >= 0 Then
            focusedRowObject = GridControl.FocusedView.GetRow(gv.FocusedRowHandle)
        End If

        Return VratStavKartaSarza(focusedRowObject)

    End Function

    ''' <summary>
    ''' Any other row type, including Nothing, yields Nothing, so every caller must check the
    ''' result.
    ''' </summary>
    Private Function VratStavKartaSarza(riadok As Object) As tKartaStavSarza

        If TypeOf riadok Is tKartaStavSarza Then
            Return DirectCast(riadok, tKartaStavSarza)
        ElseIf TypeOf riadok Is tPolFsSarza Then

            Dim polozka As tPolFsSarza = DirectCast(riadok, tPolFsSarza)
            Return polozka.KartaSarzaStav

        End If

        Return Nothing

    End Function

    Private Sub SarzeHromadnaZmena(pDoklad As tDokladFS)

        'Ak ziaden z riadkov nie je zo skladu so šaržami, zobrazí hlásenie
        If Not (From pol In pDoklad.Polozky.OfType(Of tPolFS)() Where pol.SkladKarta?.Katalog?.MaSarze = True).Any() Then
            Info.Vystraha("Žiadna položka z dokladu nemá zapnutú evidenciu šarží!")

        Else

            ' The dialog gets only the document Oid and is modal, so the parent grid is refreshed
            ' only after it closes.
            Dim frmSarzeDoklad As New GridSarzeDoklad(oAplikaciaWin, FindForm(), pDoklad.Oid)
            frmSarzeDoklad.ShowDialog()

            If Not ParentPanel Is Nothing Then
                ParentPanel.RefreshGrid()
            End If

        End If

    End Sub

    Private Sub uPanelGridSarza_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

    End Sub

    Private Sub BarEditItemMnozstvoFilter_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemMnozstvoFilter.EditValueChanged
        ' RefreshData makes the grid raise CustomRowFilter again for every row, so a new filter
        ' value applies at once.
        GridView.RefreshData()
    End Sub

    Private Sub GridView_CustomRowFilter(sender As Object, e As RowFilterEventArgs) Handles GridView.CustomRowFilter

        ' This is an exact ordinal match on the editor text; any other value, including Nothing,
        ' leaves the grid's normal filtering.
        If Not String.Equals(CStr(BarEditItemMnozstvoFilter.EditValue), "Len nenulové", StringComparison.Ordinal) Then Exit Sub

        Dim riadky As IList = TryCast(GridView.DataSource, IList)
        ' Rows are looked up by list-source index, so a DataSource that is not an IList, or an
        ' index out of range, gets no custom filtering.
        If riadky Is Nothing OrElse e.ListSourceRow < 0 OrElse e.ListSourceRow >= riadky.Count Then Exit Sub

        Dim karta As tKartaStavSarza = VratStavKartaSarza(riadky(e.ListSourceRow))

        'Ak je filter nastavený (zobraz len nenulové), prejde každý riadok a kontroluje, či nezobrazuje nulové množstvo
        e.Visible = karta IsNot Nothing AndAlso karta.Stav12 <> 0
        ' Handled makes the grid use e.Visible directly; for example, Stav12 = 0 or a row with no
        ' card hides the row.
        e.Handled = True

    End Sub

    Public Overrides Sub PoInit()

        MyBase.PoInit()

        ' Only the Ziadny access level hides both buttons; any other level shows them.
        If oAplikaciaData.AktualnyUzivatel.Pristup("OPR_FENREVEL_BlokovanieSarzi") = ePristup.Ziadny Then
            BarButtonItemOdblokovatSarze.Visibility = BarItemVisibility.Never
            BarButtonItemZablokovatSarze.Visibility = BarItemVisibility.Never
        Else
            BarButtonItemOdblokovatSarze.Visibility = BarItemVisibility.Always
            BarButtonItemZablokovatSarze.Visibility = BarItemVisibility.Always
        End If

    End Sub

    Private Sub BarButtonItemPohyby_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPohyby.ItemClick

        ' When no card can be resolved, for example on a group row, no dialog opens.
        If StavKartaSarza Is Nothing Then Exit Sub

        Dim frmGridSarzePohyby As New GridSarzePohyby(oAplikaciaWin, StavKartaSarza)
        frmGridSarzePohyby.ShowDialog()

    End Sub

    Private Sub BarButtonItemZmenaSarziNaDoklade_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaSarziNaDoklade.ItemClick

        Dim oDoklad As tDokladFS = Nothing
        ' ParentObject must itself be a tDokladFS; any other parent gives the warning.
        If TypeOf ParentObject Is tDokladFS Then oDoklad = DirectCast(ParentObject, tDokladFS)

        If oDoklad Is Nothing Then
            Info.Vystraha("Žiadny doklad so šaržami!")

        Else
            SarzeHromadnaZmena(oDoklad)

        End If

    End Sub

    Private Sub BarButtonItemZmenaSarziNaProtiDoklade_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaSarziNaProtiDoklade.ItemClick

        Dim oDoklad As tDokladFS = Nothing
        ' For PI and VI parents the counter-document is used; other parent types, or a missing
        ' Protidoklad, end in the warning.
        If TypeOf ParentObject Is tDokladPI Then oDoklad = DirectCast(ParentObject, tDokladPI).Protidoklad
        If TypeOf ParentObject Is tDokladVI Then oDoklad = DirectCast(ParentObject, tDokladVI).Protidoklad

        If oDoklad Is Nothing Then
            Info.Vystraha("Neexistuje protidoklad so šaržami!")
        Else
            SarzeHromadnaZmena(oDoklad)
        End If


    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown

        ' Only Ctrl+F6, which targets the counter-document, and plain F6, which targets the
        ' document, do anything; the other branches are empty. A button fires only while it is
        ' visible and enabled.
        If Not e.Control And e.Alt And Not e.Shift Then
        ElseIf e.Control And Not e.Alt And Not e.Shift Then

            Select Case e.KeyCode

                'Nastavuj všade F6
                Case Keys.F6
                    If BarButtonItemZmenaSarziNaProtiDoklade.Visibility = BarItemVisibility.Always AndAlso BarButtonItemZmenaSarziNaProtiDoklade.Enabled Then BarButtonItemZmenaSarziNaProtiDoklade.PerformClick()

            End Select

        ElseIf e.Control And e.Alt And Not e.Shift Then
        ElseIf e.Shift And Not e.Control And Not e.Alt Then
        ElseIf e.Shift And e.Control And Not e.Alt Then
        ElseIf Not e.Shift And Not e.Control And Not e.Alt Then

            Select Case e.KeyCode

                Case Keys.F6
                    If BarButtonItemZmenaSarziNaDoklade.Visibility = BarItemVisibility.Always AndAlso BarButtonItemZmenaSarziNaDoklade.Enabled Then BarButtonItemZmenaSarziNaDoklade.PerformClick()


            End Select

        End If


    End Sub

    Private Sub BarButtonItemZablokovatSarze_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZablokovatSarze.ItemClick

        ' Each selected row is reloaded into a fresh unit of work by its object, so all changes
        ' are saved in one CommitChanges.
        Using UnitOfWork = New UnitOfWorkEcoSun(oAplikaciaData)

            Dim selectedRows = GridView.GetSelectedRows()

            For Each i In selectedRows

                ' DirectCast expects every selected row to be a tKartaStavSarza.
                Dim selectedKartaStavSarza As tKartaStavSarza = UnitOfWork.GetObjectByOid(Of tKartaStavSarza)(DirectCast(GridView.GetRow(i), tKartaStavSarza))

                selectedKartaStavSarza.Blokovana = True
            Next

            UnitOfWork.CommitChanges()

        End Using

        ' The refresh runs after the Using block, so the grid re-reads the committed Blokovana
        ' values.
        ParentPanel.RefreshGrid()

    End Sub

    ''' <summary>
    ''' This mirrors the blocking handler but sets Blokovana to False for each selected card.
    ''' </summary>
    Private Sub BarButtonItemOdblokovatSarze_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdblokovatSarze.ItemClick

        Using UnitOfWork = New UnitOfWorkEcoSun(oAplikaciaData)

            Dim selectedRows = GridView.GetSelectedRows()

            For Each i In selectedRows

                Dim selectedKartaStavSarza As tKartaStavSarza = UnitOfWork.GetObjectByOid(Of tKartaStavSarza)(DirectCast(GridView.GetRow(i), tKartaStavSarza))

                selectedKartaStavSarza.Blokovana = False
            Next
            UnitOfWork.CommitChanges()
        End Using

        ParentPanel.RefreshGrid()

    End Sub

End Class
End Namespace
