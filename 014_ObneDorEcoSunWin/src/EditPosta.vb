' Provides the edit form for a tPosta mail record, binding its editors to the record's properties
' and keeping related lookups in step with each other. The parameterised constructor calls
' InitProperties outside design mode. That method binds the editors, then calls SetGridPanels,
' which wires the child grids and, for new records, lets LoadInitControls fill in defaults. The
' Load event then sets captions for the active profile and may mark the record as read. Change
' handlers write values back to the record, recompute EvidencneCislo when the type changes and
' narrow the lookup data sources through FixedFilterCriteria when an organization is picked.
' OldCislo and OldTyp are captured first and are later read by the type handler.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditPosta
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Child grid for the record's tasks, attached to the PostaUlohy collection in SetGridPanels.
    ''' </summary>
    Friend WithEvents UPanelGridUlohy As ObneDor.EcoSun.Win.uPanelGridUloha
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Address lookup whose data source gets narrowed to the chosen organization's addresses by
    ''' NastavFilterAdresyPodlaOrganizacie.
    ''' </summary>
    Friend WithEvents BGridLookUpEditXnoAdresa As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Not bound in InitProperties; NastavFilterAdresyPodlaOrganizacie fills it with the chosen
    ''' organization's billing address and clears it when the organization is removed.
    ''' </summary>
    Friend WithEvents BTextEditAdresaFakt As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Typed view of EditObject; CType throws InvalidCastException if the edited object is not a
    ''' tPosta.
    ''' </summary>
    Public ReadOnly Property EditObjectPosta() As tPosta
        Get
            Return CType(EditObject, tPosta)
        End Get
    End Property

    ''' <summary>
    ''' Runs no InitProperties, so no editor is bound to data when the form is built this way.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' InitProperties reads EditObject and EditUnitOfWork, so it runs only after the base
    ''' constructor has received EDP and the controls exist.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The guard keeps binding out of design mode, where no edited object is available.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    ''' <summary>
    ''' Only for the Pravnik and Welnedor profiles, and only when a new record is closed by anything
    ''' other than Cancel, does a missing attachment prompt a question. Answering No keeps the form
    ''' open.
    ''' </summary>
    Private Sub EditProjekt_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If (AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor) And Not DialogResult = Windows.Forms.DialogResult.Cancel Then
            If EditMod = ObneDor.Fw.Win.EditMod.Pridanie Then
                If CType(EditObject, tPosta).Prilohy.Count = 0 Then
                    If Not ObneDor.Fw.Win.Info.Yn({My.Resources.Pro_EditPosta_KTejtoPosteNematePridelenyZiadnyDokumentAleboScan, My.Resources.Pro_EditPosta_PokracovatVUzavretiFormulara}) Then
                        e.Cancel = True
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub InitProperties()

        ' These snapshots are taken before any editor is bound or LoadInitControls runs, so they
        ' hold the stored number and type that BLookUpEditTypPosty_EditValueChanged can restore.
        OldCislo = CType(EditObject, tPosta).EvidencneCislo
        OldTyp = CType(EditObject, tPosta).TypPosty

        BindXpoTextEdit(BTextEditEvidencneCislo, "EvidencneCislo")

        BindXpoTextEdit(BTextEditPredmet, "Predmet")
        BindXpoTextEdit(BTextEditZnacka, "Znacka")
        BindXpoTextEdit(BTextEditPoznamka, "Poznamka")
        BindXpoTextEdit(BTextEditZalozena, "Zalozena")
        BindXpoTextEdit(BTextEditZnackaRoku, "ZnackaRoku")
        BindXpoTextEdit(BTextEditArchCislo, "ArchivneCislo")
        BindXpoTextEdit(BTextEditPocPriloh, "PocetPriloh")
        BindXpoTextEdit(BTextEditPocListov, "PocetListov")

        BindImageComboBoxEditEnum(BLookUpEditTypPosty, GetType(eTypPosty), "TypPosty", False)
        ' The lookup lists only organizations whose Neplatny is null or False, shown with Nazov
        ' and ICO columns.
        BindXpoGridLookup(BGridLookUpEditXnoOdKohoKomu, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia), CriteriaOperator.Parse("(isnull(Neplatny) OR Neplatny = False)"), False), "OdKohoKomu!", {"Nazov", "ICO"}, 0)
        If EditMod = EditMod.Pridanie Then
            If Not IsNothing(ParentObject) Then
                ' Is compares exact types, so a parent of a type derived from tOrganizacia is not
                ' taken as the sender or recipient.
                If ParentObject.GetType Is GetType(tOrganizacia) Then
                    EditObjectPosta.OdKohoKomu = CType(ParentObject, tOrganizacia)
                End If
            End If
        End If

        ' The address list starts unfiltered and is narrowed once an organization is chosen.
        BindXpoGridLookup(BGridLookUpEditXnoAdresa, "CelaAdresa", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tAdresa)),
                      "PostovaAdresa!", {"Ulica", "PSC", "Mesto", "Stat"}, 0)

        BindXpoGridLookup(BLookUpOrganizacia, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia), CriteriaOperator.Parse("(isnull(Neplatny) OR Neplatny = False)"), False), "Organizacia!", {"Nazov", "ICO"}, 0)

        BindXpoGridLookup(BGridLookUpEditXnoPripad, "Popis", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPripad)), "Pripad!", {"Popis", "Datum"}, 0)
        BindXpoLookup(BLookUpStav, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStavPosty)), "Stav!", {"Nazov"})

        BindXpoLookup(BLookUpEditXpcTypDoruc, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tPostaDorucovatel)), "TypDorucovatel!", {"Nazov"})
        BindXpoLookup(BLookUpKategoria, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaPosty)), "KategoriaPosty!", {"Nazov"})
        ' The subcategory collection is kept in a field so that BLookUpEditKat_Changed can hand
        ' the same instance to AktualizujPodkategorie whenever the category changes.
        podKategoriaXPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tPodKategoriaPosty))
        BindXpoLookup(BLookUpPodkategoria, "Nazov", podKategoriaXPCollectionSun, "PodKategoriaPosty!", {"Nazov"})

        BindXpoLookup(BLookUpVytvoril, "LoginMeno", New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), "Vytvoril!", {"LoginMeno"})
        ' Unlike the creator lookup, which lists every tUzivatel, the responsible-user lookup
        ' draws from the view XpViewPlatniUzivatelia.
        BindXpoLookupView(BLookUpZodpovedny, "LoginMeno", XpViewPlatniUzivatelia(Nothing), "Zodpovedny!", {"LoginMeno"}, 0)

        BindXpoDateEdit(BDateEditDatum, "Datum")
        BindXpoDateEdit(BDateEditDatumAktivity, "DatumAktivity")

        BindXpoCheckEdit(BCheckEditDorPrij, "DorucenkaPrijata")
        BindXpoCheckEdit(BCheckEditDorPod, "DorucenkaPodana")

        ' The path binding shows a property of the related Pripad, so this field and the next
        ' follow whichever case is selected.
        BindXpoTextEdit(BTextEditCislo, "Pripad.Cislo")
        BindXpoTextEdit(BTextEditArchivCislo, "Pripad.ArchivneCislo")

        ' Runs last, so the child grids and LoadInitControls work with editors that are already
        ' bound.
        SetGridPanels()

    End Sub

    Friend Sub SetGridPanels()
        UPanelGridSpracovanie.InitAsChildEdit(EditObject, "PostaAktivity", Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridPrilohy.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)

        UPanelGridUlohy.InitAsChildEdit(EditObject, "PostaUlohy", Nothing, AplikaciaWin, False, Nothing, True)

        ' Once an existing record has at least one activity, the responsible user, creator, state
        ' and category are locked; new records stay editable.
        If EditMod = ObneDor.Fw.Win.EditMod.Editacia And EditObjectPosta.PostaAktivity.Count > 0 Then
            BLookUpZodpovedny.Properties.ReadOnly = True
            BLookUpVytvoril.Properties.ReadOnly = True
            BLookUpStav.Properties.ReadOnly = True
            BLookUpKategoria.Properties.ReadOnly = True
        End If
        If EditMod = ObneDor.Fw.Win.EditMod.Pridanie Then
            LoadInitControls()
        End If
    End Sub

    Private Sub EditPosta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set when either global setting for unread mail (responsible user or submitter) is on; it
        ' then enables the read-marking below, as Welnedor does.
        Dim bZodp As Boolean = False
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor Then
                LayoutControlItem1.Text = My.Resources.Pro_EditPosta_Klient
                LayoutControlItem9.Text = My.Resources.Spis
            End If
            PridajPolozkyNaHlavnyBar(Bar1, 4)
            If EditMod = ObneDor.Fw.Win.EditMod.Pridanie Then
                ' New records get the current date and time; existing records keep their stored
                ' date.
                BDateEditDatum.EditValue = Now
            Else
                If AplikaciaData.Nastavenia.Global.CrmListovaPostaNeprecitaneZodpovedny Or AplikaciaData.Nastavenia.Global.CrmListovaPostaNeprecitaneZadavatel Then
                    bZodp = True
                End If
                If AplikaciaData.SpolocneAppData.Welnedor Or bZodp Then
                    If CType(EditObject, tPosta).Zodpovedny Is Nothing Then
                        ObneDor.Fw.Win.Info.Oznam({My.Resources.Pro_EditPosta_PoleZodpovednyNieJeVypleneneNieJeMozneAutomatickyNastavit})
                    Else
                        ' Only the responsible user marks the record as read by opening it.
                        ' SaveAndCommit stores this at once, whatever later happens to the form,
                        ' and ParentPanel.RefreshGrid updates the parent list, so ParentPanel must
                        ' be set for existing records under these conditions.
                        If CType(EditObject, tPosta).Zodpovedny.Oid = AplikaciaData.AktualnyUzivatel.Oid Then
                            If Not CType(EditObject, tPosta).Precitane Then
                                CType(EditObject, tPosta).Precitane = True
                                CType(EditObject, tPosta).SaveAndCommit()
                                ParentPanel.RefreshGrid()
                            End If
                        End If
                    End If
                End If
            End If
            ' Runs for both new and existing records, so the captions match the type that is
            ' loaded.
            NastavPrijataOdoslanaPOsta()
            ' Keeps the responsible user as it stood when the form opened.
            predZodpovedny = CType(EditObject, tPosta).Zodpovedny
        End If

    End Sub

    ''' <summary>
    ''' Called by SetGridPanels for new records. It takes the type and category from the opening
    ''' uPanelGridPosta's layout parameters; the cast throws if PanelGrid is some other panel type.
    ''' </summary>
    Public Sub LoadInitControls()
        If Not EDP.PanelGrid Is Nothing Then
            ' Setting EditValue to a different value raises BLookUpEditTypPosty_EditValueChanged,
            ' which writes TypPosty and assigns a fresh EvidencneCislo.
            BLookUpEditTypPosty.EditValue = CType(EDP.PanelGrid, uPanelGridPosta).LayParamTypPohladu
            Dim pPohladMaKategoria As tKategoriaPosty = CType(EDP.PanelGrid, uPanelGridPosta).LayParamKategoriaPohladu
            If pPohladMaKategoria Is Nothing Then
                ' With no category in the view, the first tKategoriaPosty in the collection
                ' becomes the default; an empty collection leaves the category unset.
                Dim objPom = New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaPosty))
                If Not objPom Is Nothing Then
                    If objPom.Count > 0 Then
                        CType(EditObject, tPosta).KategoriaPosty = CType(objPom(0), tKategoriaPosty)
                        BLookUpKategoria.EditValue = CType(EditObject, tPosta).KategoriaPosty
                    End If
                End If
            Else
                If Not pPohladMaKategoria Is Nothing Then
                    ' The grid's category is fetched again by Oid inside EditUnitOfWork, because
                    ' XPO does not allow an object from another session to be assigned to a
                    ' property of this record.
                    Dim mojaKategoria = CType(EditUnitOfWork.GetObjectByKey(GetType(tKategoriaPosty), pPohladMaKategoria.Oid), tKategoriaPosty)
                    If Not mojaKategoria Is Nothing Then
                        CType(EditObject, tPosta).KategoriaPosty = CType(mojaKategoria, tKategoriaPosty)
                        BLookUpKategoria.EditValue = CType(EditObject, tPosta).KategoriaPosty
                    End If
                End If
            End If
        End If
        ' The creator is likewise loaded within EditUnitOfWork so it belongs to the same session
        ' as the record.
        CType(EditObject, tPosta).Vytvoril = AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)
        BLookUpVytvoril.EditValue = CType(EditObject, tPosta).Vytvoril

        If AplikaciaData.SpolocneAppData.Weltavia Then
            ' For Weltavia the mark continues the highest existing value whose prefix is the
            ' current year followed by a slash.
            CType(EditObject, tPosta).Znacka = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPosta), "Znacka", Now.Year & "/", AplikaciaData, 4, 0, Nothing, "")
        End If
        ' Focus goes to the subject once the defaults are in place.
        BTextEditPredmet.Select()

    End Sub

    ''' <summary>
    ''' Writes the category only when MaHodnotu reports a value, so clearing the lookup does not
    ''' clear the record's category here.
    ''' </summary>
    Private Sub BLookUpTyp_EditValueChanged(sender As Object, e As System.EventArgs) Handles BLookUpKategoria.EditValueChanged
        Dim val = BLookUpKategoria.EditValue
        If DataSpolFun.MaHodnotu(val) Then
            Dim Posta As tPosta = CType(EditObject, tPosta)
            Posta.KategoriaPosty = CType(BLookUpKategoria.EditValue, tKategoriaPosty)
        End If
    End Sub

    ''' <summary>
    ''' TypPosty is written before the number is computed, so DajMaxEvidencneCislo receives the
    ''' record with its new type.
    ''' </summary>
    Private Sub BLookUpEditTypPosty_EditValueChanged(sender As Object, e As System.EventArgs) Handles BLookUpEditTypPosty.EditValueChanged
        Dim val = BLookUpEditTypPosty.EditValue
        If DataSpolFun.MaHodnotu(val) Then
            Dim Posta As tPosta = CType(EditObject, tPosta)
            Posta.TypPosty = DirectCast(val, eTypPosty)

            NastavPrijataOdoslanaPOsta()
            If EditMod = ObneDor.Fw.Win.EditMod.Editacia Then
                ' Example: a stored record of one type with number 42 gets a new maximum-based
                ' number when switched to another type, and gets 42 back when switched back. If
                ' OldCislo is 0, a new number is always computed.
                If OldTyp = Posta.TypPosty And OldCislo <> 0 Then
                    Posta.EvidencneCislo = OldCislo
                Else
                    Posta.EvidencneCislo = tPostaValidator.DajMaxEvidencneCislo(Posta)
                End If
            Else
                ' For new records every type change produces a newly computed number.
                Posta.EvidencneCislo = tPostaValidator.DajMaxEvidencneCislo(Posta)
            End If

        End If
    End Sub

    Private Sub NastavPrijataOdoslanaPOsta()
        ' Any type other than Odoslaná is shown with the received caption and icon.
        If CType(EditObject, tPosta).TypPosty = eTypPosty.Odoslaná Then
            LayoutControlItem20.Text = My.Resources.Pro_EditPosta_Komu
            LayoutControlGroup4.CaptionImage = My.Resources.MailOut
            LayoutControlGroup4.Text = My.Resources.MdiNavPostaOdoslana
        Else
            LayoutControlItem20.Text = "Od koho"
            LayoutControlGroup4.Text = My.Resources.MdiNavPostaPrijata
            LayoutControlGroup4.CaptionImage = My.Resources.MailIn
        End If
        ' For Pravnik and Welnedor this caption replaces the one chosen above, whatever the type.
        If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor Then
            LayoutControlItem20.Text = My.Resources.Pro_EditPosta_AdresatOdosielatel
        End If
    End Sub

    Private Sub BGridLookUpEditXnoOdKohoKomu_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOdKohoKomu.EditValueChanged
        ' Passing MaHodnotu as Nastav means clearing the organization removes the address filter
        ' and the billing address.
        NastavFilterAdresyPodlaOrganizacie(BGridLookUpEditXnoAdresa, BGridLookUpEditXnoOdKohoKomu, DataSpolFun.MaHodnotu(BGridLookUpEditXnoOdKohoKomu.EditValue))
    End Sub

    Private Sub NastavFilterAdresyPodlaOrganizacie(LookUp As bGridLookUpEditXno, LookUpOrg As bGridLookUpEditXno, Nastav As Boolean)
        ' With no data source on the lookup, nothing changes. With Nastav True but no organization
        ' value, the filter and billing address are left as they were.
        If Not DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource Is Nothing Then
            If Nastav Then
                If DataSpolFun.MaHodnotu(LookUpOrg.EditValue) Then
                    ' The .Oid member is reached through late binding on the Object EditValue.
                    CType(DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = CriteriaOperator.
                        Parse("Organizacia.Oid=?", LookUpOrg.EditValue.Oid)
                    ' The null-conditional ?. gives Nothing when the organization has no billing
                    ' address.
                    BTextEditAdresaFakt.EditValue = CType(LookUpOrg.EditValue, tOrganizacia).FakturacnaAdresa?.CelaAdresa
                End If
            Else
                CType(DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = Nothing
                BTextEditAdresaFakt.EditValue = Nothing
            End If
        End If

    End Sub

    Private Sub BLookUpOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpOrganizacia.EditValueChanged
        ' Picking or clearing the organization narrows or resets the case list through the filter
        ' method below.
        NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPripad, BLookUpOrganizacia, DataSpolFun.MaHodnotu(BLookUpOrganizacia.EditValue))
        ' For Tortatix the address list also follows the case organization, not only the sender or
        ' recipient.
        If AplikaciaData.SpolocneAppData.Tortatix Then
            NastavFilterAdresyPodlaOrganizacie(BGridLookUpEditXnoAdresa, BLookUpOrganizacia, DataSpolFun.MaHodnotu(BLookUpOrganizacia.EditValue))
        End If

    End Sub

    ''' <summary>
    ''' Sets or clears a FixedFilterCriteria on the server-mode source behind LookUp, keyed by the
    ''' Oid of the organization in LookUpOrg.
    ''' </summary>
    Private Sub NastavFilterPodlaOrganizacie(LookUp As bGridLookUpEditXno, LookUpOrg As bGridLookUpEditXno, Nastav As Boolean)
        If Not DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource Is Nothing Then
            If Nastav Then
                ' Pravnik without Welnedor filters cases by their related organizations instead of
                ' the case's own organization.
                If AplikaciaData.SpolocneAppData.Pravnik And Not AplikaciaData.SpolocneAppData.Welnedor Then
                    ' In XPO criteria, SuvisiaceOrganizacie[condition] is true when at least one
                    ' element of the collection matches.
                    CType(DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = CriteriaOperator.
                        Parse("SuvisiaceOrganizacie[Organizacia.Oid=?]", LookUpOrg.EditValue.Oid)
                ElseIf AplikaciaData.SpolocneAppData.Tortatix Then
                    ' For Tortatix this narrows the sender/recipient lookup to the chosen
                    ' organization, not the passed lookup. Clearing the organization resets only
                    ' the passed lookup's filter, so this narrowing stays.
                    CType(DirectCast(BGridLookUpEditXnoOdKohoKomu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = CriteriaOperator.
                        Parse("Oid=?", LookUpOrg.EditValue.Oid)
                Else
                    ' By default, cases are limited to those whose own Organizacia is the chosen
                    ' one.
                    CType(DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = CriteriaOperator.
                        Parse("Organizacia.Oid=?", LookUpOrg.EditValue.Oid)
                End If
            Else
                ' Clearing removes any fixed filter, so the full case list shows again.
                CType(DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' A second handler on the category lookup, alongside BLookUpTyp_EditValueChanged; it reloads
    ''' the subcategory choices through the shared podKategoriaXPCollectionSun.
    ''' </summary>
    Private Sub BLookUpEditKat_Changed(sender As Object, e As EventArgs) Handles BLookUpKategoria.EditValueChanged
        AktualizujPodkategorie(BLookUpPodkategoria, sender, False, podKategoriaXPCollectionSun, "KategoriaPosty")
    End Sub

End Class
