' Edits one item of a daily plan inside a detail panel hosted by an EditDennyPlan form, from which
' it reads the parent plan and its HS. The constructor that takes edit parameters runs
' InitProperties. That method builds XPO collections for categories, subcategories, workers and
' devices, limits categories and devices to the plan's HS, and binds them and the item's own
' fields to the editors. Choosing a category rebuilds the subcategory list in the checked combo.
' Closing the editor asks the parent form to recompute its workload.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class EditDennyPlanPol

    Private xpKategorie As Fw.Data.XPCollectionSun
    ''' <summary>
    ''' Replaced whenever the chosen category changes, so the checked combo's data source must be
    ''' reassigned along with it.
    ''' </summary>
    Private xpPodKategorie As Fw.Data.XPCollectionSun(Of tPodKategoriaDennyPlanPol)
    Private xpPracovnici As Fw.Data.XPCollectionSun(Of tOsoba)
    Private xpZariadenia As Fw.Data.XPCollectionSun

    ''' <summary>
    ''' Cache for VlastnaOrganizacia, filled on first successful lookup.
    ''' </summary>
    Private _VlastnaOrganizacia As tOrganizacia

#Region "Vnute property"
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Private ReadOnly Property VlastnaOrganizacia As tOrganizacia
        Get
            ' Loaded lazily from the edit unit of work; if the lookup yields Nothing, it is
            ' attempted again on the next read.
            If _VlastnaOrganizacia Is Nothing Then _VlastnaOrganizacia = ADE.Nastavenia.VlastnaOrganizaciaFromUnit(EditUnitOfWork)
            Return _VlastnaOrganizacia
        End Get
    End Property

    Private ReadOnly Property DennyPlan As tDennyPlan
        Get
            Dim pDetail As EditDennyPlan = Nothing
            Dim mResult As tDennyPlan = Nothing
            ' Resolved anew on every read; yields Nothing when there is no parent panel or its
            ' form is not an EditDennyPlan.
            If ParentPanel IsNot Nothing Then pDetail = TryCast(ParentPanel.FindForm, EditDennyPlan)
            If pDetail IsNot Nothing Then mResult = pDetail.DennyPlan
            Return mResult
        End Get
    End Property
    '---------------------------------------------------------
    Public ReadOnly Property DennyPlanPol As tDennyPlanPol
        Get
            Return EditObject
        End Get
    End Property

#End Region

    '**********************************************************
    '*
    '*          Konstruktor
    '*
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetok inicializačný kód po volaní InitializeComponent().
    End Sub

    '***********************************************************
    '*
    '*     Konctruktor
    '*     
    Public Sub New(ByVal lEDP As Fw.Win.EditDetailParametre)
        MyBase.New(lEDP)
        InitializeComponent()
        ' Must follow InitializeComponent because it binds the controls created there; the
        ' parameterless constructor skips it, leaving the editors unbound.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' Both criteria stay Nothing when the plan or its HS is missing, so the category and
        ' device collections are then built without an HS condition.
        Dim pKriteriumKodovanie As CriteriaOperator = Nothing
        Dim pKriteriumZariadenie As CriteriaOperator = Nothing
        '----------------------------------------------------------
        If DennyPlan?.HS IsNot Nothing Then
            pKriteriumKodovanie = CriteriaOperator.Parse("HS = ?", DennyPlan.HS.Oid)
            pKriteriumZariadenie = CriteriaOperator.Parse("HS = ?", DennyPlan.HS.Oid)
        End If

        xpKategorie = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tKategoriaDennyPlanPol), pKriteriumKodovanie)
        ' No category is known yet, so the combo starts with every subcategory until the category
        ' editor raises EditValueChanged.
        xpPodKategorie = VratPodkategorie(Nothing)
        xpPracovnici = VratPracovnikov()
        xpZariadenia = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDennyPlanPolZariadenie), pKriteriumZariadenie)


        BindXpoLookup(BLookUpEditXnoKategoria, "Nazov", xpKategorie, "Kategoria!", {"Nazov"})

        ' OnPropertyChanged writes each change of the time editor to PlanovanyCas at once instead
        ' of waiting for validation.
        BTimeSpanEditNPlanovanyCas.DataBindings.Add(New Binding("EditValue", EditCollection, "PlanovanyCas", True, DataSourceUpdateMode.OnPropertyChanged))

        BindXpoLookup(BLookUpEditXnoZariadenie, "Nazov", xpZariadenia, "Zariadenie!", {"Nazov", "Popis"})

        ' Napojenie na XPO, ale vieme to cez binding, lebo jedno pole
        BindXpoTextEdit(BMemoEditPoznamka, "Poznamka")


        ' Bind pre editáciu checkboxovým zoznamom
        BCheckedComboBoxEditPodKategoria.Properties.DataSource = xpPodKategorie
        BCheckedComboBoxEditPodKategoria.Properties.ValueMember = "Oid"
        BCheckedComboBoxEditPodKategoria.Properties.DisplayMember = "Nazov"
        ' Checked entries are identified by their Oid, and the checked set is read from and
        ' written to the item's PodKategorie property.
        BCheckedComboBoxEditPodKategoria.DataBindings.Add(New Binding("EditValue", EditCollection, "PodKategorie", True))

        ' Bind pre editáciu checkboxovým zoznamom
        BCheckedComboBoxEditPracovnici.Properties.DataSource = xpPracovnici
        BCheckedComboBoxEditPracovnici.Properties.ValueMember = "Oid"
        BCheckedComboBoxEditPracovnici.Properties.DisplayMember = $"{NameOf(tOsoba.PriezviskoMenoTitul)}"
        BCheckedComboBoxEditPracovnici.DataBindings.Add(New Binding("EditValue", EditCollection, $"{NameOf(tDennyPlanPol.Pracovnici)}", True))
    End Sub

    Private Function VratPracovnikov() As Fw.Data.XPCollectionSun(Of tOsoba)
        ' Persons are added one by one below, so the collection is not filled from the database by
        ' a query.
        Dim pKolekcia As New Fw.Data.XPCollectionSun(Of tOsoba)(EditUnitOfWork, False)
        Dim mExistujeNaDennomPlane As Boolean
        '----------------------------------------------
        pKolekcia.Sorting = New DevExpress.Xpo.SortingCollection({New DevExpress.Xpo.SortProperty("Tag1", DevExpress.Xpo.DB.SortingDirection.Ascending), New DevExpress.Xpo.SortProperty("PriezviskoMenoTitul", DevExpress.Xpo.DB.SortingDirection.Ascending)})

        ' Without a plan HS or an own organization, the empty sorted collection is returned and no
        ' worker can be picked.
        If DennyPlan?.HS Is Nothing Then Return pKolekcia
        If VlastnaOrganizacia Is Nothing Then Return pKolekcia

        ' Walks every person of the own organization and keeps only those in the plan's HS. The
        ' flag starts True and becomes False when the person's Oid text is found in PracovniciDV
        ' or PracovniciPN. For example, a person of this HS whose Oid appears in PracovniciPN is
        ' left out, while one found in neither list is added.
        For Each pOsoba As tOsoba In VlastnaOrganizacia.Osoby
            'Filtruj len osoby z tohto HS
            If pOsoba.HS Is DennyPlan.HS Then
                'Preveriť, či osoba nie je už pridaná na DennomPlane
                mExistujeNaDennomPlane = True
                If DennyPlan.PracovniciDV IsNot Nothing Then
                    If DennyPlan.PracovniciDV.Contains(pOsoba.Oid.ToString) Then mExistujeNaDennomPlane = False
                End If
                If DennyPlan.PracovniciPN IsNot Nothing Then
                    If DennyPlan.PracovniciPN.Contains(pOsoba.Oid.ToString) Then mExistujeNaDennomPlane = False
                End If
                'Len ak neexistuje, tu pridáme
                If mExistujeNaDennomPlane Then pKolekcia.Add(pOsoba)
            End If
        Next

        Return pKolekcia
    End Function

    Private Function VratPodkategorie(ByVal pKategoria As tKategoriaDennyPlanPol) As Fw.Data.XPCollectionSun(Of tPodKategoriaDennyPlanPol)
        Dim xpPodKategorie As Fw.Data.XPCollectionSun(Of tPodKategoriaDennyPlanPol)
        Dim pKriteriumKategoria As CriteriaOperator = Nothing
        '---------------------------------------------

        If pKategoria IsNot Nothing Then
            ' Limits the subcategories to those whose KategoriaDennyPlanPol matches the given
            ' category's Oid.
            pKriteriumKategoria = CriteriaOperator.Parse("KategoriaDennyPlanPol = ?", pKategoria.Oid)
            xpPodKategorie = New Fw.Data.XPCollectionSun(Of tPodKategoriaDennyPlanPol)(EditUnitOfWork, pKriteriumKategoria)
        Else
            ' With no category, the collection is created without a criterion.
            xpPodKategorie = New Fw.Data.XPCollectionSun(Of tPodKategoriaDennyPlanPol)(EditUnitOfWork)
        End If
        Return xpPodKategorie
    End Function

    Private Sub AktualizujPodkategorie(ByVal pKategoria As tKategoriaDennyPlanPol)
        xpPodKategorie = VratPodkategorie(pKategoria)

        BCheckedComboBoxEditPodKategoria.Properties.DataSource = xpPodKategorie
        ' Shows one row more than there are items, e.g. 4 subcategories give a drop-down of 5
        ' rows.
        BCheckedComboBoxEditPodKategoria.Properties.DropDownRows = xpPodKategorie.Count + 1
    End Sub

    '
    '   Event pre detekciu zatvorenia editora
    '
    Private Sub EditDennyPlanPol_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Dim pDetail As EditDennyPlan = Nothing
        '--------------------------------------------------------------------
        If ParentPanel IsNot Nothing Then pDetail = TryCast(ParentPanel.FindForm, EditDennyPlan)
        ' The parent recalculates its workload only when this editor is hosted in an EditDennyPlan
        ' form; otherwise closing does nothing.
        If pDetail IsNot Nothing Then pDetail.AktualizujVytazenie()
    End Sub

#Region "Udalosti"

    Private Sub BLookUpEditXnoKategoria_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoKategoria.EditValueChanged
        'Kategória bola zmenená t.j podkategórie sa starajú o seba samé
        Dim pKat As tKategoriaDennyPlanPol = Nothing
        '----------------------------------------------------------------------
        If Fw.Data.DataSpolFun.MaHodnotu(BLookUpEditXnoKategoria.EditValue) Then pKat = BLookUpEditXnoKategoria.EditValue
        AktualizujPodkategorie(pKat)
    End Sub


    Private Sub BLayoutControlMain_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        ' Layout upgrades are handed to the shared LayoutUpgradeReset handler.
        LayoutUpgradeReset(sender, e)
    End Sub


#End Region

End Class
