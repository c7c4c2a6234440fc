' Supports the person edit form. When a tab page is initialized, it creates that tab's grid panel
' and binds it to one named collection of the edited object. It keeps the full-name field and the
' separate name fields in step, and shows or hides the OOPP, Skolenia and Osvedcenia tabs based on
' global settings and licences. It also opens the person's organization in its own modal form and
' regenerates OOPP records when the OOPP group lookup changes to a new group.
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditOsobaN
    Inherits Fw.Win._frmEditDetail


    ''' <summary>
    ''' Each branch handles one page: it adds a panel with LayNew and then calls InitAsChildEdit
    ''' with EditObject and a collection property name. A page that matches no branch gets no
    ''' content here.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is tabPoznamka Then
            Dim pznmPan = New RTFpanel
            page.AddUserControl(pznmPan, Nothing)
            BindXpoRtfPanel(pznmPan, "Poznamka")

        ElseIf page Is tabAdresy Then
            Dim pnl As New uPanelGridAdresa
            page.AddPanel(pnl, LayNew)
            pnl.InitAsChildEdit(EditObject, "Adresy", Nothing, AplikaciaWin, False, Nothing, True)
            ' For addresses, read-only mode is switched on after initialization and only when
            ' JePamNemaPristup returns true for the person.
            If JePamNemaPristup(EditObjectOsoba) Then pnl.ZapniLenPrezeranie()

        ElseIf page Is tabCisla Then
            Dim pnl As New uPanelGridCislo
            page.AddPanel(pnl, LayNew)
            ' This is the only panel here that passes an edit form type (EditCislo) as the third
            ' argument; all others pass Nothing.
            pnl.InitAsChildEdit(EditObject, "KomunikacnyZoznam", GetType(EditCislo), AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabPripady Then
            Dim pnl As New uPanelGridProjekt
            page.AddPanel(pnl, LayNew)
            pnl.InitAsChildEdit(EditObject, "Pripady", Nothing, AplikaciaWin, False, Nothing, True)

        ElseIf page Is tabPrilohy Then
            Dim pnl As New uPanelGridFileEcoSun
            page.AddPanel(pnl, LayNew)
            pnl.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, False, Nothing, True)

        ElseIf page Is tabPracZaradenia Then
            Dim pnl As New uPanelGrid
            page.AddPanel(pnl, LayNew)
            pnl.InitAsChildEdit(EditObject, "PracaZaradenie", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabOsvedcenia Then

            ' ProModulySkolenia picks both the panel class and the bound collection: "Osvedcenia"
            ' when set, "OsvedcenieOsoba" otherwise.
            If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.ProModulySkolenia Then

                Dim pnl As New uPanelGridZaznamyAbsolvovaneSkolenia
                page.AddPanel(pnl, LayNew)
                pnl.InitAsChildEdit(EditObject, "Osvedcenia", Nothing, AplikaciaWin, True, Nothing, True)
            Else
                Dim pnl As New uPanelGridOsvedcenieOsoba
                page.AddPanel(pnl, LayNew)
                pnl.InitAsChildEdit(EditObject, "OsvedcenieOsoba", Nothing, AplikaciaWin, True, Nothing, True)
            End If


        ElseIf page Is tabOOPP Then

            Dim PanOOPP As New uPanelGridPracovnyProstriedok
            ' Name and DC_Postfix are assigned before AddPanel, and stock highlighting is applied
            ' only after the panel is bound.
            PanOOPP.Name = "uPanelGridPracovnyProstriedok_Polozky"
            PanOOPP.DC_Postfix = "Polozky"
            page.AddPanel(PanOOPP, LayNew)
            PanOOPP.InitAsChildEdit(EditObject, "PracovneProstriedky", Nothing, AplikaciaWin, True, Nothing, True)
            PanOOPP.ZvyraznitStavPoNaroku()


        ElseIf page Is tabPracovnyFond Then
            Dim pnl As New uPanelGridDochadzkaFond
            page.AddPanel(pnl, LayNew)
            pnl.InitAsChildEdit(EditObject, "DochadzkaMesiac", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabSkolenia Then
            Dim pnl As New uPanelGridSkoleniaNove
            page.AddPanel(pnl, LayNew)
            ' Unlike the addresses tab, read-only mode is switched on before InitAsChildEdit.
            pnl.ZapniLenPrezeranie()
            pnl.InitAsChildEdit(EditObject, "SkoleniaNove", Nothing, AplikaciaWin, True, Nothing, True)


        End If
    End Sub

    Private Sub BTextEditCeleMeno_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BTextEditCeleMeno.Validating

        ' If the text is unchanged since its last committed value, nothing is parsed, so the
        ' existing name parts are not overwritten.
        If BTextEditCeleMeno.EditValue.Equals(BTextEditCeleMeno.OldEditValue) Then Return
        ' The parsed name parts are written straight into EditObjectOsoba. Lookups whose displayed
        ' text is still empty then reload their XpViewSun source.
        SpolFunES.ParsujMenoPriezvisko(BTextEditCeleMeno.EditValue.ToString, EditObjectOsoba)

        If BLookUpOslovenie.Text.IsEmpty Then DirectCast(BLookUpOslovenie.Properties.DataSource, XpViewSun).Reload()
        If BLookUpTitul.Text.IsEmpty Then DirectCast(BLookUpTitul.Properties.DataSource, XpViewSun).Reload()
        If BLookUpTitulZa.Text.IsEmpty Then DirectCast(BLookUpTitulZa.Properties.DataSource, XpViewSun).Reload()

        NastavText()
    End Sub

    Private Sub EditOsobaN_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' The layUvazok item stays visible only when the Basler flag is set.
        If Not AplikaciaData.SpolocneAppData.Basler Then
            layUvazok.ContentVisible = False
        End If

        ' If no organization is set, the link is disabled, so its click handler cannot open an
        ' empty object.
        If DataSpolFun.MaHodnotu(EditObjectOsoba.Organizacia) Then
            BLinkLabelOrganizacia.Text = DirectCast(EditObjectOsoba.Organizacia, tOrganizaciaBase).Nazov
        Else
            BLinkLabelOrganizacia.Enabled = False
        End If

        ActiveControl = BTextEditCeleMeno
    End Sub

    Private Sub BTextEditPriezvisko_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BTextEditMeno.Validating, BTextEditPriezvisko.Validating, BLookUpTitul.Validating
        ' BeginInvoke queues the rebuild on the message loop, so it runs after the current
        ' Validating event has finished rather than inside it.
        Me.BeginInvoke(New DelegateAktualizujCeleMeno(AddressOf AktualizujCeleMeno))
    End Sub

    Private Delegate Sub DelegateAktualizujCeleMeno()
    Private Sub AktualizujCeleMeno()
        ' EndCurrentEdit pushes pending control values into the bound object first, so
        ' CeleMenoBezFunkcie reflects the latest edit.
        BindingContext(EditCollection).EndCurrentEdit()
        BTextEditCeleMeno.EditValue = EditObjectOsoba.CeleMenoBezFunkcie
    End Sub

    Private Sub AktualizujOOPP()
        BindingContext(EditCollection).EndCurrentEdit()

        Dim AppData As AplikaciaDataEcosun = DirectCast(AplikaciaData, AplikaciaDataEcosun)
        ' All three flags must be true. For example, if ProModulyOOPP is set but ModProOOPP is
        ' not, both the layout item and the tab stay hidden.
        Dim visib As Boolean = AppData.Nastavenia.Global.ProModulyOOPP AndAlso AppData.Licencie.AppPro AndAlso AppData.Licencie.ModProOOPP
        BLayoutControlItemSkupinaOOPP.ContentVisible = visib

        tabOOPP.Visibility = visib
        tabOOPP.PageVisible = visib

    End Sub

    Private Sub AntualizujSkolenia()
        BindingContext(EditCollection).EndCurrentEdit()

        Dim nastaveniaGL As tNastaveniaEcoSunGlobal = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global

        ' The tab is hidden first and made visible again only when ProModulySkolenia is set.
        tabSkolenia.Visibility = False
        tabSkolenia.PageVisible = False

        If nastaveniaGL.ProModulySkolenia Then
            tabSkolenia.Visibility = True
            tabSkolenia.PageVisible = True
        End If

    End Sub

    Private Sub AntualizujOsvedcenia()

        BindingContext(EditCollection).EndCurrentEdit()

        Dim nastaveniaGL As tNastaveniaEcoSunGlobal = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global

        tabOsvedcenia.Visibility = False
        tabOsvedcenia.PageVisible = False

        ' Any one of the three flags is enough to show the tab.
        If nastaveniaGL.VtzModulyOsvedcenia = True _
            Or nastaveniaGL.ProModulyOsvedcenia = True _
            Or nastaveniaGL.ProModulySkolenia = True Then
            tabOsvedcenia.Visibility = True
            tabOsvedcenia.PageVisible = True
        End If


    End Sub


    Private Sub BLinkLabelOrganizacia_Click(sender As Object, e As EventArgs) Handles BLinkLabelOrganizacia.Click

        Dim p As New EditDetailParametre
        p.AplikaciaWin = AplikaciaWin
        ' The organization opens in emApply mode with the person as its parent object. ShowDialog
        ' blocks until that form closes.
        p.EditMod = Fw.Win.EditMod.emApply
        p.EditObject = EditObjectOsoba.Organizacia
        p.EditObjectType = GetType(tAdresa)

        p.ParentObject = EditObjectOsoba

        Dim frm = New EditOrganizaciaN(p)

        frm.ShowDialog()

    End Sub


    Private Sub BLookUpEditXnoSkupinaOOPP_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoSkupinaOOPP.EditValueChanged
        ' Changes raised before the form has loaded are ignored, so the initial data binding does
        ' not trigger generation.
        If Not Loaded Then Return

        ' OOPP records are generated the first time a group is picked, and after that only when
        ' the newly picked group has a different Nazov. For example, switching from group A to
        ' group B regenerates, but picking a group with the same Nazov does nothing. Clearing the
        ' lookup does nothing and leaves SkupinaOldValue unchanged.
        If DataSpolFun.MaHodnotu(BLookUpEditXnoSkupinaOOPP.EditValue) Then
            If SkupinaOldValue Is Nothing Then
                Call SpolFunES.GenerujOopp(Me, EditObjectOsoba, CType(BLookUpEditXnoSkupinaOOPP.EditValue, tOoppNarokSkupina), True)
                SkupinaOldValue = BLookUpEditXnoSkupinaOOPP.EditValue

            ElseIf SkupinaOldValue.Nazov <> CType(BLookUpEditXnoSkupinaOOPP.EditValue, tOoppNarokSkupina).Nazov Then
                Call SpolFunES.GenerujOopp(Me, EditObjectOsoba, CType(BLookUpEditXnoSkupinaOOPP.EditValue, tOoppNarokSkupina), True)
                SkupinaOldValue = BLookUpEditXnoSkupinaOOPP.EditValue
            End If
        End If

    End Sub
End Class
