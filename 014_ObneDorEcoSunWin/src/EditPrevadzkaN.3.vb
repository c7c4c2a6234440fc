' Edit form for a site record whose organization can be preset from the object it was opened from.
' On load, the first helper object that is set supplies an organization. That organization is
' fetched again in the form's own unit of work and assigned to the edited site, and the
' organization picker is then locked. The link label that opens the organization is filled in the
' Shown handler, which runs after Load, so it shows the preset organization. Each tab page gets
' its content when the tab control raises PageInit for it, bound to a named collection of the
' edited object. Web-shop controls depend on an application visibility flag.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports DevExpress.Printing
Imports ObneDor.Fw.Base.Win
Imports ObneDor.Fw.Data.FwElektronickyPodpis
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.XtraVerticalGrid
Imports ObneDor.Fw.Win.FileIO
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraBars.Workspaces
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports ObneDor.EcoSun.Win.ReportData
Imports DevExpress.XtraReports.Parameters
Imports Google.Apis.Calendar.v3.Data


Partial Public Class EditPrevadzkaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' The helper objects are tested in a fixed order and only the first non-null one is used, so
    ''' if several are set, the earlier branch wins. The organization is looked up by Oid through
    ''' EditUnitOfWork rather than taken from the helper directly, so the object assigned to the
    ''' site belongs to the form's own unit of work. When no helper is set, lOrganizacia stays
    ''' Nothing and the site keeps whatever organization it already has.
    ''' </summary>
    Private Sub frmEditOrganizacia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim lOrganizacia As tOrganizacia = Nothing
        InitPanels()

        If lPomocnyObjektDraha IsNot Nothing Then
            ' The null-conditional keeps a helper without an organization from throwing; the
            ' lookup then gets Nothing as its Oid parameter.
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektDraha.Organizacia?.Oid))
        ElseIf lPomocnyObjektElektricke IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektElektricke.Organizacia?.Oid))
        ElseIf lPomocnyObjektPHP IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPHP.Organizacia?.Oid))
        ElseIf lPomocnyObjektPlynove IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPlynove.Organizacia?.Oid))
        ElseIf lPomocnyObjektTlakove IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektTlakove.Organizacia?.Oid))
        ElseIf lPomocnyObjektZdvihacie IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektZdvihacie.Organizacia?.Oid))
        ElseIf lPomocnyObjektPoziarnyUzaver IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPoziarnyUzaver.Organizacia?.Oid))
        ElseIf lPomocnyObjektHydrant IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektHydrant.Organizacia?.Oid))
        ElseIf lPomocnyObjektNezaradene IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektNezaradene.Organizacia?.Oid))
        ElseIf lPomocnyObjektKalibracia IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKalibracia.Organizacia?.Oid))
        ElseIf lPomocnyObjektPripad IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPripad.Organizacia?.Oid))

            'z katalogu
        ElseIf lPomocnyObjektKatalog IsNot Nothing Then

            ' Catalog-based helpers reach the organization through the main supplier, so a missing
            ' catalog, supplier or organization anywhere along the chain short-circuits to
            ' Nothing.
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKatalog.HlavnyDodavatel?.Organizacia?.Oid))
        ElseIf lPomocnyObjektKarta IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKarta.Katalog?.HlavnyDodavatel?.Organizacia?.Oid))
        ElseIf lPomocnyObjektKartaSkladova IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKartaSkladova.Katalog?.HlavnyDodavatel?.Organizacia?.Oid))
        ElseIf lPomocnyObjektKartaKomis IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKartaKomis.Katalog?.HlavnyDodavatel?.Organizacia?.Oid))
        ElseIf lPomocnyObjektKartaNeskladova IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKartaNeskladova.Katalog?.HlavnyDodavatel?.Organizacia?.Oid))
        ElseIf lPomocnyObjektKartaObal IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKartaObal.Katalog?.HlavnyDodavatel?.Organizacia?.Oid))
        ElseIf lPomocnyObjektKartaSkupina IsNot Nothing Then
            ' Unlike the other branches, the card group passes HlavnyDodavatel's own Oid straight
            ' to the tOrganizacia lookup, without going through an Organizacia property.
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKartaSkupina.HlavnyDodavatel?.Oid))

        End If

        'nastavanei parametru
        If lOrganizacia IsNot Nothing Then

            Me.EditObjectPrevadzka.Organizacia = lOrganizacia


            ' The picker is disabled only when an organization came from the calling context, so
            ' it can't be changed on this form. Without a helper the picker stays enabled.
            If EditObjectPrevadzka.Organizacia IsNot Nothing Then
                Me.BGridLookUpEditOrganizacia.Enabled = False
            End If
        End If

        'moduly dynamicke
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).DajViditelnost("FenrevelModulyWebObchod") = False Then
            Me.BLayoutControlItemWebObchod.ContentVisible = False
            Me.BLayoutControlItemWebObchody.ContentVisible = False
        End If

    End Sub

    ''' <summary>
    ''' Narrows the partner lookup's data source to a one-row collection filtered by the selected
    ''' organization's Oid, so the dropdown lists only the current partner. The DBNull check comes
    ''' first because the CType to tOrganizacia can't convert DBNull.
    ''' </summary>
    Private Sub BLookUpPartner_EditValueChanged(sender As Object, e As EventArgs)

        If Me.BGridLookUpEditXnoPartner IsNot Nothing Then
            If IsDBNull(Me.BGridLookUpEditXnoPartner.EditValue) = False Then
                DirectCast(Me.BGridLookUpEditXnoPartner.Properties, RepositoryItemLookUpEditBase).DataSource =
                    New XPCollectionSun(EditUnitOfWork, GetType(tOrganizacia),
                                        DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", CType(Me.BGridLookUpEditXnoPartner.EditValue, tOrganizacia).Oid))
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs after Load, so the label shows the organization assigned there. If the site has no
    ''' organization, the null-conditional leaves the text as Nothing.
    ''' </summary>
    Private Sub EditOrganizacia_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.BLinkLabelOrganizacia.Text = EditObjectPrevadzka.Organizacia?.Nazov
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles bXtraTabOrganizacia.InitVisibility
        ' Both packaging-balance tabs are shown only when card states are kept per site. The
        ' itemised tab additionally needs the Quatavia application flag.
        Dim lViditelnost As Boolean = tKartaStavOrganizacia.PoPrevadzkach(DirectCast(EditUnitOfWork, UnitOfWorkEcoSun))
        Me.tabSaldoObalov.Visibility = lViditelnost

        ' AndAlso means the Quatavia flag is read only when per-site card states are enabled.
        Me.tabSaldoObalovPolozkove.Visibility = lViditelnost AndAlso
                                                EditUnitOfWork.AplikaciaData.SpolocneAppData.Quatavia
    End Sub

    ''' <summary>
    ''' Each branch creates a panel, adds it to the page and only then binds it to a collection
    ''' property of EditObject by name, for example "Adresy" for the address grid. A page that
    ''' matches no branch gets no content here.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles bXtraTabOrganizacia.PageInit
        If page Is Me.tabPoznamka Then
            Dim lControlDetail As New RTFpanel
            page.AddUserControl(lControlDetail, Nothing)
            ' The rich-text panel is bound to the object's Poznamka property instead of a child
            ' collection.
            BindXpoRtfPanel(lControlDetail, "Poznamka")
        ElseIf page Is Me.tabAdresy Then
            Dim lPanelGrid As New uPanelGridAdresa
            page.AddPanel(lPanelGrid, LayNew)
            lPanelGrid.InitAsChildEdit(EditObject, "Adresy", Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is Me.tabCisla Then
            Dim lPanelGrid As New uPanelGridCislo
            page.AddPanel(lPanelGrid, LayNew)
            lPanelGrid.InitAsChildEdit(EditObject, "KomunikacnyZoznam", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is Me.tabOsoby Then
            Dim lPanelGrid As New uPanelGridOsoba
            page.AddPanel(lPanelGrid, LayNew)
            lPanelGrid.InitAsChildEdit(EditObject, "Osoby", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is Me.tabUlohy Then
            Dim lPanelGrid As New uPanelGridUloha
            page.AddPanel(lPanelGrid, LayNew)
            lPanelGrid.InitAsChildEdit(EditObject, "Ulohy", Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is Me.tabPripady Then
            Dim lPanelGrid As New uPanelGridProjekt
            page.AddPanel(lPanelGrid, LayNew)
            lPanelGrid.InitAsChildEdit(EditObject, "Pripady", Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is Me.tabZariadenia Then
            Dim lPanelGrid As New uPanelGridZariadenie
            page.AddPanel(lPanelGrid, LayNew)
            lPanelGrid.InitAsChildEdit(EditObject, "Zariadenia", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is Me.tabPrilohy Then
            Dim lPanelGrid As New uPanelGridFileEcoSun()
            page.AddPanel(lPanelGrid, LayNew)
            ' The cast makes InitAsChildEdit resolve against the uPanelGrid declaration, not any
            ' same-named member of uPanelGridFileEcoSun.
            DirectCast(lPanelGrid, uPanelGrid).InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is Me.tabVykazPrace Then
            Dim lPanelGrid As New uPanelGridPraca
            page.AddPanel(lPanelGrid, LayNew)
            lPanelGrid.InitAsChildEdit(EditObject, "Prace", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is Me.tabSaldoObalov Then
            ' Both packaging-balance tabs use uPanelGridRok. This one is named UPanelGridSO, reads
            ' its year from RokSaldoObalov, uses the SO postfix, is not in view mode and passes
            ' EditKartaStavOrganizacia as the detail form type for SaldoObalov.
            Dim lPanel As New uPanelGridRok()
            lPanel.Name = "UPanelGridSO"
            lPanel.RokProperty = "RokSaldoObalov"
            lPanel.DC_Postfix = "SO"
            lPanel.jePrezeraciMod = False
            page.AddPanel(lPanel, LayNew)
            lPanel.InitAsChildEdit(EditObject, "SaldoObalov", GetType(EditKartaStavOrganizacia), AplikaciaWin, True, Nothing, True)
        ElseIf page Is Me.tabSaldoObalovPolozkove Then
            ' Same panel type as the tab above but with its own name, year property
            ' RokSaldoObalovPolozky and postfix SOP. jePrezeraciMod is set to True and Nothing is
            ' passed instead of a detail form type.
            Dim lPanel As New uPanelGridRok()
            lPanel.Name = "UPanelGridSOP"
            lPanel.RokProperty = "RokSaldoObalovPolozky"
            lPanel.DC_Postfix = "SOP"
            lPanel.jePrezeraciMod = True
            ' The panel-button call is made before the panel is added to the page and bound.
            lPanel.SkryZakazSchovajVypniZablokujDisableHide_tlacitkaPanelu(False)
            page.AddPanel(lPanel, LayNew)
            lPanel.InitAsChildEdit(EditObject, "SaldoObalovPolozky", Nothing, AplikaciaWin, True, Nothing, True)
        End If

    End Sub

    ''' <summary>
    ''' Doplni text vo formulary na textu z objektu
    ''' </summary>
    Private Sub NastavText()
        ' The header caption is copied from Me.Text, so title and caption always show the same
        ' site name, including Nothing when Nazov is empty.
        Me.Text = EditObjectPrevadzka.Nazov
        Me.BarStaticItemNadpis.Caption = Me.Text
    End Sub

    ''' <summary>
    ''' Opens the site's organization modally in EditOrganizaciaN, in Edit mode, with the site
    ''' passed as ParentObject. ShowDialog blocks this form until that dialog closes.
    ''' </summary>
    Private Sub BLinkLabelOrganizacia_Click(sender As Object, e As EventArgs) Handles BLinkLabelOrganizacia.Click

        Dim lEditParams As New EditDetailParametre

        lEditParams.AplikaciaWin = AplikaciaWin
        lEditParams.EditMod = EditMod.Edit
        lEditParams.EditObject = EditObjectPrevadzka.Organizacia
        lEditParams.EditObjectType = GetType(tAdresa)
        lEditParams.ParentObject = EditObjectPrevadzka

        Dim lForm As New EditOrganizaciaN(lEditParams)
        lForm.ShowDialog()

    End Sub

    Private Sub BCheckEditWebObchod_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditWebObchod.EditValueChanged
        ' The web-shops item is enabled exactly while the web-shop checkbox is checked and follows
        ' every change of its value.
        Me.BLayoutControlItemWebObchody.Enabled = Me.BCheckEditWebObchod.Checked
    End Sub

End Class
