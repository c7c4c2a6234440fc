' Lets the user link tDphPlnenie records to a movement type (tTypPohybu) by picking them in a
' selection dialog filtered on that type's PV value. The constructor hides the new, edit and copy
' buttons, sets the flags that turn off new, edit and double-click handling, and puts the
' BarDPHPlnenie bar onto the main bar at position 1. Clicking its button resolves the parent type,
' opens the dialog, and creates one tDphPlneniePreTyp in Uow for each selected record not yet
' linked. In master mode the changes are committed and the grid is reloaded; otherwise they stay
' pending in Uow.
Imports DevExpress.XtraGrid.Views
Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridDphPleneniePreTyp
    Inherits Fw.Win.uPanelGrid

    ''' <summary>
    ''' Set on each click before the duplicate check, because PolozkaNebolaPridana reads the
    ''' existing links from it.
    ''' </summary>
    Private parentTypPohybu As Data.tTypPohybu

    Public Sub New()
        InitializeComponent()
        If Not Fw.Base.Systemove.IsDesignMode Then
            BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            NovyDisabled = True
            OpravaDisabled = True
            NechcemNovyDvojklik = True
            NieBaseGridDvojklik = True
            MyBase.PridajPolozkyNaHlavnyBar(BarDPHPlnenie, 1)
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick

        If ParentObject Is Nothing Then
            Fw.Win.Info.Vystraha("Pozor, nebol vybraný typ pohybu")
        Else
            ' In master mode ParentObject is replaced by the row focused in the parent panel's
            ' grid, so new items go to whichever type is focused there.
            If Rezim = Fw.Win.ePanelRezim.masterRezim Then ' ak je to hl.okno pozerame  čie majstrovskáj položka
                ' povieme vyvolavateľovi zmeny, nastav el mu parent objekt podľa položky na ktorej je v jeho gride focus
                ParentObject = ParentPanel.GridControl.MainView.GetRow(CType(ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
            End If
            parentTypPohybu = ParentObject

            ' The criteria keep only tDphPlnenie rows whose PV equals the parent type's PV.
            Dim frmVyber As New Fw.Win.frmVyberZGridu(GetType(Data.tDphPlnenie), Uow, oAplikaciaWin, DevExpress.Data.Filtering.CriteriaOperator.Parse("PV=?", parentTypPohybu.PV), Nothing, 0D)
            frmVyber.Text = "Výber položiek pre typ pohybu"
            frmVyber.UPanelGridVyber.BarButtonItemVyber1.Caption = "Vybrať označené"
            Select Case frmVyber.ShowDialog
                Case DialogResult.OK
                    ' GetSelectedRows gives row handles, not Oids; each handle is turned into its
                    ' record with GetRow.
                    Dim selectedOids = frmVyber.UPanelGridVyber.GridView.GetSelectedRows
                    If selectedOids IsNot Nothing Then
                        For Each SelRowHand As Integer In selectedOids
                            Dim zaznam As Data.tDphPlnenie
                            zaznam = frmVyber.UPanelGridVyber.GridView.GetRow(SelRowHand)
                            If zaznam IsNot Nothing Then
                                ' Each duplicate is skipped with its own warning; for example,
                                ' selecting three rows of which one is already linked adds two
                                ' items and warns once.
                                If PolozkaNebolaPridana(zaznam) Then
                                    Dim novaPolozka As New Data.tDphPlneniePreTyp(Uow)
                                    novaPolozka.PohybTyp = parentTypPohybu
                                    novaPolozka.PlnenieDph = zaznam
                                    parentTypPohybu.DphPlneniePreTyp.Add(novaPolozka)
                                End If
                            End If
                        Next
                        If Rezim = Fw.Win.ePanelRezim.masterRezim Then
                            Uow.CommitChanges()
                            GridView.DataSource.Reload()
                        End If
                    Else
                        Return ' ani jedna položka nebola označená
                    End If
                Case DialogResult.Cancel
                    Return
            End Select
            frmVyber.Dispose()
        End If

    End Sub

    Private Function PolozkaNebolaPridana(polozka As Data.tDphPlnenie) As Boolean

        ' Records are matched by Oid, not by object identity, in a linear scan over the type's
        ' current links.
        For Each polozkaTyp As Data.tDphPlneniePreTyp In parentTypPohybu.DphPlneniePreTyp
            If polozkaTyp.PlnenieDph.Oid.Equals(polozka.Oid) Then
                Fw.Win.Info.Vystraha("Pozor, pre zvolený typ pohybu bola táto položka už vybraná")
                Return False
            End If
        Next
        Return True
    End Function

End Class
End Namespace
