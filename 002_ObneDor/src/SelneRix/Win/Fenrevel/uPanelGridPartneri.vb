Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridPartneri

    Public Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If Not Systemove.IsDesignMode Then
            ' Partners are added only through the selection dialog, so new, edit and copy are
            ' hidden and disabled.
            Me.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.NovyDisabled = True
            Me.OpravaDisabled = True
            ' BarOrganizacie is hidden in the designer and shown only after being merged into the
            ' main bar at position 1.
            Me.PridajPolozkyNaHlavnyBar(Me.BarOrganizacie, 1)

        End If
    End Sub

    Private Sub BarButtonVyberOrganizacie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonVyberOrganizacie.ItemClick

        If Me.ParentObject Is Nothing Then
            Vystraha("Pozor, nebol vybraný cenník!")
            Exit Sub
        End If

        ' In detail mode the price list is taken from the row focused in the parent panel,
        ' replacing the current ParentObject.
        If Me.Rezim = ePanelRezim.PRDetail Then
            'Pridanie objektu z detailu
            Me.ParentObject = Me.ParentPanel.GridControl.MainView.GetRow(CType(Me.ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
        End If

        Dim formOrganizacie As New frmVyberZGridu(GetType(tOrganizacia), Me.Uow, Me.oAplikaciaWin, Nothing, Nothing, 0D)
        Me.PridajPartnera(formOrganizacie)
    End Sub

    Private Sub PridajPartnera(ByRef formOrganizacie As frmVyberZGridu)

        formOrganizacie.Text = "Výber obchodných partnerov"
        formOrganizacie.UPanelGridVyber.BarButtonItemVyber1.Caption = "Vybrať označené"
        formOrganizacie.UPanelGridVyber.CheckBoxRowSelect = True

        Dim vysledok = formOrganizacie.ShowDialog()
        If vysledok = Windows.Forms.DialogResult.OK Then
            Dim selectedrows() As Integer
            selectedrows = formOrganizacie.UPanelGridVyber.GridView.GetSelectedRows
            If selectedrows IsNot Nothing Then
                For Each row In selectedrows

                    Dim rennolor As tOrganizaciaBase = formOrganizacie.UPanelGridVyber.GridView.GetRow(row)
                    Dim CenOrg As New tCennikOrganizacia(Me.Uow)

                    If rennolor IsNot Nothing AndAlso Me.KlientNebolPridany(rennolor) Then

                        If TypeOf rennolor Is tOrganizacia Then
                            CenOrg.Organizacia = rennolor
                        ElseIf TypeOf rennolor Is tPrevadzka Then
                            ' Premises also carry their owning company, so the record is linked to
                            ' both.
                            CenOrg.Prevadzka = rennolor
                            CenOrg.Organizacia = CType(rennolor, tPrevadzka).Organizacia
                        End If
                        CenOrg.Nazov = rennolor.Nazov
                        'Nevytvarame len zaznam CennikOrganizacie, ale pridame ho aj do kolekcie
                        CenOrg.Cennik = Me.ParentObject
                        ' Adding the record to the price list's collection makes
                        ' KlientNebolPridany see it, so a partner selected twice in one dialog is
                        ' added only once.
                        CType(Me.ParentObject, tCennik).CennikOrganizacie.Add(CenOrg)

                    End If
                Next
                ' Only detail mode commits and reloads here. Otherwise the new records stay in the
                ' unit of work until it is saved.
                If Me.Rezim = ePanelRezim.PRDetail Then
                    Me.Uow.CommitChanges()
                    Me.GridView.DataSource.Reload()
                End If
            Else
                Exit Sub
            End If
        ElseIf vysledok = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        formOrganizacie.Dispose()
    End Sub

    Public Sub SkontrolujParentObject()
        ' A negative handle means no price list row is focused, so nothing can be assigned.
        If CType(MyBase.ParentForm, GridCennik).UPanelGridCennik.GridView.FocusedRowHandle < 0 Then
            Me.BarButtonVyberOrganizacie.Enabled = False
        Else
            Me.BarButtonVyberOrganizacie.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the price list has no record for this partner. Premises are matched on
    ''' Prevadzka and everything else on Organizacia, so an assigned company does not block its
    ''' premises, and assigned premises do not block their company.
    ''' </summary>
    Private Function KlientNebolPridany(klient As tOrganizaciaBase) As Boolean
        Dim oCennikForm As tCennik = Me.ParentObject
        Dim kriterium = "Organizacia=?"
        If TypeOf klient Is tPrevadzka Then kriterium = "Prevadzka=?"
        Dim zaz = oCennikForm.CennikOrganizacie.NajdiObjekt(CriteriaOperator.Parse(kriterium, klient))
        If zaz Is Nothing Then Return True
        Return False
    End Function

    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        If Me.Rezim = Fw.Win.ePanelRezim.PRDetail Then Exit Sub
    End Sub

    Private Sub GridView_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridView.ShowingEditor
        ' The detail view is read-only.
        If Me.Rezim = Fw.Win.ePanelRezim.PRDetail Then e.Cancel = True
    End Sub

    Private Sub GridView_ShowingPopupEditForm(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ShowingPopupEditFormEventArgs) Handles GridView.ShowingPopupEditForm
        If Me.Rezim = Fw.Win.ePanelRezim.PRDetail Then e.EditForm.Close()
    End Sub


    Private Sub uPanelGridPartneri_BeforeDelete(DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick

        If Me.ParentObject Is Nothing Then
            Vystraha("Pozor, nebol vybraný cenník!")
            Exit Sub
        End If

        If Me.Rezim = ePanelRezim.PRDetail Then
            'Pridanie objektu z detailu
            Me.ParentObject = Me.ParentPanel.GridControl.MainView.GetRow(CType(Me.ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
        End If

        Dim formOrganizacie As New frmVyberZGridu(GetType(tPrevadzka), Me.Uow, Me.oAplikaciaWin, Nothing, Nothing, 0D)
        Me.PridajPartnera(formOrganizacie)
    End Sub

End Class
End Namespace
