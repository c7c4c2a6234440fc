' Panel listing tOrganizaciaPartner links for the parent organization. Typ sets the link's
' direction: for Dodavatelia the parent is stored as Partner and the other organization as
' Organizacia, and otherwise the reverse. Grid clicks and toolbar buttons lead to two actions.
' OpravPartnerCiDealer opens the counterpart organization for editing. NovyPartnerCiDealer lets
' the user pick an organization, refuses the parent itself, creates and commits the link, then
' refreshes. Typ must be set before either runs, because both read it.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class upanelDealer

    ''' <summary>
    ''' Link direction, which both creating and editing rely on.
    ''' </summary>
    Private _typ As eTypDealZakaz

    Public Property Typ() As eTypDealZakaz
        Get
            Return _typ
        End Get
        Set(ByVal value As eTypDealZakaz)
            _typ = value
        End Set
    End Property

    ''' <summary>
    ''' With ElraRel off, the base double-click handling runs. Otherwise a row click either picks the
    ''' row in selection mode or edits it. A footer click links a new partner, and other clicks do
    ''' nothing.
    ''' </summary>
    Protected Friend Sub GridControl_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs)
        If oAplikaciaData.SpolocneAppData.ElraRel = False Then
            NieBaseGridDvojklik = False
            GridDvojklik()
        Else
            ' Click carries no coordinates, so the current cursor position is converted to grid
            ' client coordinates.
            Dim minimousepoint As Point = GridControl.PointToClient(Control.MousePosition)
            Dim myhitinfo = GridView.CalcHitInfo(minimousepoint)

            If (myhitinfo.InRow) Then
                If Rezim = ePanelRezim.Vyber Then
                    UkonciFormVyberom()
                Else
                    OpravPartnerCiDealer()
                End If

            Else
                If myhitinfo.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Footer Then
                    NovyPartnerCiDealer()
                End If
            End If
        End If
    End Sub

    Private Sub OpravSpis()

    End Sub

    Private Sub OpravPartnerCiDealer()
        ' Stays Nothing when no row is focused or the row is not exactly tOrganizaciaPartner, and
        ' the edit window then receives Nothing.
        Dim partner As tOrganizacia = Nothing
        Dim rowhandler As Integer = GridView.FocusedRowHandle
        Dim data As XPObjectObneDor = CType(GridView.GetRow(rowhandler), XPObjectObneDor)
        If Not data Is Nothing Then
            ' Exact type comparison, so subclasses of tOrganizaciaPartner do not match.
            If data.GetType() Is GetType(tOrganizaciaPartner) Then
                ' Takes the counterpart side, mirroring how NovyPartnerCiDealer stores Typ:
                ' Dodavatelia keeps the chosen organization in Organizacia.
                If Typ = eTypDealZakaz.Dodavatelia Then
                    partner = CType(data, tOrganizaciaPartner).Organizacia
                Else
                    partner = CType(data, tOrganizaciaPartner).Partner
                End If

            End If
        End If
        AplikaciaWin.MainForm.SpustEditOknoEditObj(partner, GetType(EditOrganizacia), CType(ParentForm, bXtraForm).AplikaciaWin, Nothing, EditMod.Edit, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
    End Sub

    Private Sub NovyPartnerCiDealer()
        Dim partner As tOrganizacia = Nothing
        Dim vyber As New Fw.Win.VyberZGriduPriamo(CType(ParentForm, bXtraForm).AplikaciaWin, GetType(tOrganizacia), partner)
        vyber.zobrazOkno("")
        partner = vyber.HlavnyEditObjekt
        Dim organizaciaObjekt As tOrganizacia = ParentObject
        ' A cancelled selection returns before any link object is created.
        If partner Is Nothing Then Return
        ' Oids are compared because the picked object and ParentObject may be different instances.
        If partner.Oid.Equals(organizaciaObjekt.Oid) Then
            Info.Vystraha(My.Resources.Pro_upanelDealer_NemoztePridelitSamehoSeba)
            Return
        End If
        Dim dodavatel As New tOrganizaciaPartner(Uow)
        dodavatel.TypDZ = Typ
        ' The picked organization is reloaded through Uow, so the new link refers only to objects
        ' from the same unit of work.
        partner = Uow.GetObjectByOid(partner)
        If (Typ = eTypDealZakaz.Dodavatelia) Then
            dodavatel.Organizacia = partner
            dodavatel.Partner = organizaciaObjekt
        Else
            dodavatel.Organizacia = organizaciaObjekt
            dodavatel.Partner = partner
        End If
        Uow.CommitChanges()
        ' The parent panel's grid is refreshed when one exists; otherwise only this grid control
        ' is redrawn.
        If ParentPanel IsNot Nothing Then
            ParentPanel.RefreshGrid()
        Else
            GridControl.Refresh()
        End If
        Return
    End Sub

    Private Sub BarButtonItemOprava_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOprava.ItemClick
        OpravPartnerCiDealer()
    End Sub

    Private Sub BarButtonItemNovy_ItemClick_1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNovy.ItemClick
        NovyPartnerCiDealer()
    End Sub
End Class
