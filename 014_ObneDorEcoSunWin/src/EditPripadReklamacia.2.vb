' Sets up an edit form for a case of type eTypPripadu.Reklamácia on top of EditPripadBase. The
' constructor runs the designer setup. InitProperties then copies this form's designer controls
' into the base class's p-prefixed fields. InitBaseControls runs after that, so any base setup
' that reads those fields sees the assigned controls. Tab content is built only when the tab
' control raises PageInit for a page: most pages get a child grid bound to a named collection of
' EditObject, and the note page gets a rich-text panel. NastavOpravneniaOpravaNovy runs the base
' permission setup only for cases of this type.
Imports ObneDor.EcoSun.Data

Partial Public Class EditPripadReklamacia
    Inherits EditPripadBase

    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
        InitBaseControls()
        ' The bar colour is set last, after the base controls are initialised, and comes from the
        ' shared constant for this case type.
        BarBackgroundColor = Data.Konstanty.BackColorPripadReklamacia
    End Sub
    Private Sub InitProperties()
        ' The enum value is converted with CInt before it is stored in TypLayout.
        Me.TypLayout = CInt(eTypPripadu.Reklamácia)
        ' Each p-prefixed base field is pointed at the matching designer control of this form. A
        ' few names differ, such as pBLookUpStavUctovny taking BLookUpEditStavUctovny and
        ' pBCheckSledovatAkoZakazku taking BCheckEditSledovakAkoZakazku, so renaming or replacing
        ' a designer control means updating this list too.
        pBGridLookUpEditOrganizacia = Me.BGridLookUpEditOrganizacia
        pBSearchLookUpEditPartner = Me.BSearchLookUpEditPartner
        pBTextEditCislo = Me.BTextEditCislo
        pBTextEditPopis = Me.BTextEditPopis
        pBGridLookUpEditNadProjekt = Me.BGridLookUpEditNadProjekt
        pBLookUpKategoria = Me.BLookUpKategoria
        pBLookUpKategoria2 = Me.BLookUpKategoria2
        pBDateEditTerminDokoncenia = Me.BDateEditTerminDokoncenia
        pBLookUpZodpovedny = Me.BLookUpZodpovedny
        pBLookUpStav = Me.BLookUpStav
        pBLookUpStavUctovny = Me.BLookUpEditStavUctovny
        pImageComboBoxEditPriorita = Me.ImageComboBoxEditPriorita
        pBCalcEditPercenta = Me.BCalcEditPercenta
        pBCheckDokonceny = Me.BCheckDokonceny
        pBLookUpPodkategoria = Me.BLookUpPodkategoria
        pBCheckedComboBoxEditXpcPodKategorie = Me.BCheckedComboBoxEditXpcPodKategorie
        pBGridLookUpEditPrevadzka = Me.BGridLookUpEditPrevadzka
        pBGridLookUpEditZariadenie = Me.BGridLookUpEditZariadenie
        pBDateEditDatumVytvorenia = Me.BDateEditDatumVytvorenia
        pBDateEditOtvorene = Me.BDateEditOtvorene
        pBDateEditUzavrete = Me.BDateEditUzavrete
        pBLookUpVytvoril = Me.BLookUpVytvoril
        pBCalcEditVynosyPlan = Me.BCalcEditVynosyPlan
        pBTextEditPopis2 = Me.BTextEditPopis2
        pBCalcEditVynosy = Me.BCalcEditVynosy
        pBCheckedComboBoxDalsiZodp = Me.BCheckedComboBoxDalsiZodp
        pBCheckedComboBoxSleduju = Me.BCheckedComboBoxSleduju
        pBCheckSledovatAkoZakazku = Me.BCheckEditSledovakAkoZakazku
        pBCalcEditDobaSplatnosti = Me.BCalcEditDobaSplatnosti
        ' BarButtonItemBilancia is hidden on this form, although PageInit still has a branch that
        ' fills tabBilancia.
        BarButtonItemBilancia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        ' The layout items and editors below are assigned without Me, which has the same effect as
        ' the lines above.
        pBLayoutSatvPriPreberani = LayoutSatvPriPreberani
        pBEditStavPriPreberani = EditStavPriPreberani
        pBLayoutPopisZavady = LayoutPopisZavady
        pBEditPopisZavady = EditPopisZavady
        pBLayoutPopisPrac = LayoutPopisPrac
        pBEditPopisPrac = EditPopisPrac
        pBLayoutPrislusenstvo = LayoutPrislusenstvo
        pBEditPrislusenstvo = EditPrislusenstvo
        pBEditDatumPredaja = EditDatumPredaja
        pUPanelOsoba = UPanelOsoba1
    End Sub
    ''' <summary>
    ''' Runs once for each page being initialised. The If blocks compare the page by reference and
    ''' exit after the first match, so a page that is not listed stays empty.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit

        If page Is tabPoznamka Then
            ' tabPoznamka gets an RTFpanel instead of a grid, bound through BindXpoRtfPanel to the
            ' Poznamka property.
            Dim RTF As New Fw.Win.RTFpanel
            page.AddUserControl(RTF, Nothing)
            BindXpoRtfPanel(RTF, "Poznamka")
            Exit Sub
        End If

        If page Is tabUlohy Then
            Dim PanelGrid As New uPanelGridUloha
            ' The pattern for every grid tab is to create the panel, add it with page.AddPanel and
            ' LayNew, then call InitAsChildEdit with EditObject and a collection name given as a
            ' string.
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "Ulohy", Nothing, AplikaciaWin, False, Nothing, True)
            Exit Sub
        End If

        If page Is tabPodpripady Then
            Dim PanelGrid As New uPanelGridProjekt
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "PodPripady", Nothing, AplikaciaWin, False, Nothing, True)
            Exit Sub
        End If

        If page Is tabZariadenia Then
            Dim PanelGrid As New uPanelGridZariadenie
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "SuvisiaceZariadenia", Nothing, AplikaciaWin, True, Nothing, True)
            Exit Sub
        End If

        If page Is tabPrilohy Then
            Dim PanelGrid As New uPanelGridFileEcoSun
            ' Throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun. With the
            ' Zaldera flag set, the attachments grid gets its own Name and DC_Postfix, so it is
            ' kept apart from the plain attachments grid.
            If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
                PanelGrid.Name = "PanelGridPrilohy_ZALDERA"
                PanelGrid.DC_Postfix = "ZALDERA"
            End If
            ' Name and DC_Postfix are set before AddPanel and InitAsChildEdit, so they are already
            ' in place when the panel is added and bound. The year grids below follow the same
            ' order.
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, False, Nothing, True)
            Exit Sub
        End If

        If page Is tabVykazPrac Then
            Dim PanelGrid As New uPanelGridPraca
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "Prace", Nothing, AplikaciaWin, True, Nothing, True)
            Exit Sub
        End If


        If page Is tabSpravy Then
            Dim PanelGrid As New uPanelGridSprava
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "Spravy", Nothing, AplikaciaWin, True, Nothing, True)
            Exit Sub
        End If

        If page Is tabVI Then
            ' Each year grid gets a RokProperty string plus its own Name and DC_Postfix. The
            ' postfix does not always equal the collection name: for example, tabVE binds the VE
            ' collection with the postfix VEFA.
            Dim PanelGrid As New uPanelGridRokVI
            PanelGrid.RokProperty = "RokVI"
            PanelGrid.Name = "UPanelGridVI"
            PanelGrid.DC_Postfix = "VI"
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "VI", Nothing, AplikaciaWin, True, Nothing, True)
            Exit Sub
        End If

        If page Is tabPI Then
            Dim PanelGrid As New uPanelGridRokPI
            PanelGrid.RokProperty = "RokPI"
            PanelGrid.Name = "UPanelGridPI"
            PanelGrid.DC_Postfix = "PI"
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "PI", Nothing, AplikaciaWin, True, Nothing, True)
            Exit Sub
        End If

        If page Is tabVE Then
            Dim PanelGrid As New uPanelGridRokVE
            PanelGrid.RokProperty = "RokVE"
            PanelGrid.Name = "UPanelGridVE"
            PanelGrid.DC_Postfix = "VEFA"
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "VE", Nothing, AplikaciaWin, True, Nothing, True)
            Exit Sub
        End If

        If page Is tabPE Then
            Dim PanelGrid As New uPanelGridRokPE
            PanelGrid.RokProperty = "RokPE"
            PanelGrid.Name = "UPanelGridPE"
            PanelGrid.DC_Postfix = "PEFA"
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "PE", Nothing, AplikaciaWin, True, Nothing, True)
            Exit Sub
        End If

        If page Is tabPolozky Then
            Dim PanelGrid As New uPanelGridRokPol
            PanelGrid.RokProperty = "RokPol"
            PanelGrid.Name = "UPanelGridRokPol"
            PanelGrid.DC_Postfix = "RokPol"
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "Pol", Nothing, AplikaciaWin, True, Nothing, True)
            Exit Sub
        End If

        If page Is tabStavyKariet Then
            ' tabStavyKariet uses the general uPanelGridRok class rather than a dedicated
            ' subclass, and is configured only through RokProperty, Name and DC_Postfix.
            Dim PanelGrid As New uPanelGridRok
            PanelGrid.RokProperty = "RokStavyKariet"
            PanelGrid.Name = "UPanelGridKarty"
            PanelGrid.DC_Postfix = "SK"
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "StavyKariet", Nothing, AplikaciaWin, True, Nothing, True)
            Exit Sub
        End If

        If page Is tabBilancia Then
            ' tabBilancia uses the plain Fw.Win.uPanelGrid with no Name or DC_Postfix set.
            Dim PanelGrid As New Fw.Win.uPanelGrid
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "Bilancia", Nothing, AplikaciaWin, True, Nothing, True)
            Exit Sub
        End If

        If page Is tabOD Then
            Dim PanelGrid As New uPanelGridRokODPF
            PanelGrid.RokProperty = "RokODPFV"
            PanelGrid.Name = "UPanelGridPE"
            PanelGrid.DC_Postfix = "ODPFV"
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, "ODPFV", Nothing, AplikaciaWin, True, Nothing, True)
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' For any other Typ this override does nothing, so the base permission setup is skipped. If
    ''' EditObject is not a tPripad, the CType conversion throws InvalidCastException.
    ''' </summary>
    Public Overrides Sub NastavOpravneniaOpravaNovy()
        If CType(EditObject, tPripad).Typ = eTypPripadu.Reklamácia Then
            MyBase.NastavOpravneniaOpravaNovy()
        End If
    End Sub


End Class
