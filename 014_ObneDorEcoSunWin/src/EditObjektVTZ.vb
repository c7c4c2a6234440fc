' Edits a tUmiestnenie record and pre-fills it from a helper object passed in through
' EditDetailParametre. The constructor binds the controls to the record's properties and stores
' the helper in whichever of ten typed fields matches its runtime type. Load then looks up that
' helper's Organizacia and Prevadzka in EditUnitOfWork, assigns them and locks their lookups, and
' copies a postal address into any address fields that are still empty. Changing the organization
' refilters the Prevadzka lookup. Option Compare Text makes every string comparison in this file
' case-insensitive, including the layout version check.
Option Compare Text

Public Class EditObjektVTZ

#Region "Members"
    ''' <summary>
    ''' At most one of these ten fields is set, by the constructor's TypeOf chain. Load tests them
    ''' in the same order and uses the first one that is not Nothing.
    ''' </summary>
    Private lPomocnyObjektDraha As ObneDor.EcoSun.Data.tVtzZariadenieDraha
    Private lPomocnyObjektElektricke As ObneDor.EcoSun.Data.tVtzZariadenieElektricke
    Private lPomocnyObjektPHP As ObneDor.EcoSun.Data.tVtzZariadeniePHP
    Private lPomocnyObjektPlynove As ObneDor.EcoSun.Data.tVtzZariadeniePlynove
    Private lPomocnyObjektTlakove As ObneDor.EcoSun.Data.tVtzZariadenieTlakove
    Private lPomocnyObjektZdvihacie As ObneDor.EcoSun.Data.tVtzZariadenieZdvihacie
    Private lPomocnyObjektPoziarnyUzaver As ObneDor.EcoSun.Data.tVtzPoziarnyUzaver
    Private lPomocnyObjektHydrant As ObneDor.EcoSun.Data.tVtzZariadenieHydrant
    Private lPomocnyObjektNezaradene As ObneDor.EcoSun.Data.tVtzZariadenieNezaradene
    Private lPomocnyObjektKalibracia As ObneDor.EcoSun.Data.tVtzZariadenieKalibracia
#End Region

#Region "Public Properties"
    ''' <summary>
    ''' The base EditObject is converted to tUmiestnenie on return. If the form were opened on an
    ''' object of another type, every use of this property would fail at run time with an invalid
    ''' cast.
    ''' </summary>
    Public ReadOnly Property EditObjectUmiestnenie As ObneDor.EcoSun.Data.tUmiestnenie
        Get

            Return MyBase.EditObject

        End Get
    End Property
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Only builds the designer controls: no bindings, no helper object. When this form loads, Load
    ''' finds every helper field Nothing, so Organizacia, Prevadzka and the address stay untouched
    ''' and only the label visibility is set.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The parameters go to the base first, so EditObject and EditUnitOfWork are available to
    ''' InitProperties.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' len ak nie sme v design mode
        If Not Fw.Base.Systemove.IsDesignMode Then
            ' Must run after InitializeComponent because it binds controls that only exist once
            ' the designer code has created them. In design mode no binding and no helper capture
            ' happen.
            InitProperties()

            ' A helper of none of the ten listed types is ignored, with the same effect as passing
            ' none.
            If EDP.PomocnyObjekt IsNot Nothing Then
                If TypeOf EDP.PomocnyObjekt Is ObneDor.EcoSun.Data.tVtzZariadenieDraha Then
                    lPomocnyObjektDraha = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is ObneDor.EcoSun.Data.tVtzZariadenieElektricke Then
                    lPomocnyObjektElektricke = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is ObneDor.EcoSun.Data.tVtzZariadeniePHP Then
                    lPomocnyObjektPHP = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is ObneDor.EcoSun.Data.tVtzZariadeniePlynove Then
                    lPomocnyObjektPlynove = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is ObneDor.EcoSun.Data.tVtzZariadenieTlakove Then
                    lPomocnyObjektTlakove = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is ObneDor.EcoSun.Data.tVtzZariadenieZdvihacie Then
                    lPomocnyObjektZdvihacie = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is ObneDor.EcoSun.Data.tVtzPoziarnyUzaver Then
                    lPomocnyObjektPoziarnyUzaver = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is ObneDor.EcoSun.Data.tVtzZariadenieHydrant Then
                    lPomocnyObjektHydrant = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is ObneDor.EcoSun.Data.tVtzZariadenieNezaradene Then
                    lPomocnyObjektNezaradene = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is ObneDor.EcoSun.Data.tVtzZariadenieKalibracia Then
                    lPomocnyObjektKalibracia = EDP.PomocnyObjekt
                End If

            End If


        End If

    End Sub

    ''' <summary>
    ''' Binds each editor to a property of the edited record by property name. Every lookup's data
    ''' source is built on EditUnitOfWork, the same unit of work Load searches. Objects picked in
    ''' the UI therefore share a session with the record they are assigned to. The string arrays
    ''' name properties of the listed type, for example Kod, Nazov and Interval of tVplyvProstredia.
    ''' </summary>
    Private Sub InitProperties()

        Me.BindXpoTextEdit(Me.BTextEditNazov, "Popis")
        Me.BindXpoTextEdit(Me.BTextEditPracovisko, "Pracovisko")
        Me.BindXpoTextEdit(Me.BTextEditMiesto, "Miesto")
        Me.BindXpoTextEdit(Me.BTextEditKancelaria, "Kancelaria")
        Me.BindXpoTextEdit(Me.BTextEditPoschodieText, "Poschodie")
        Me.BindXpoTextEdit(Me.BTextEditUlica, "Ulica")
        Me.BindXpoTextEdit(Me.BTextEditPSC, "PSC")
        Me.BindXpoTextEdit(Me.BTextEditMesto, "Mesto")

        Me.BindXpoLookup(Me.BLookUpEditXpcStat, "Stat", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tStat)), "Stat!", New String() {"Stat"})
        ' Organizacia and Prevadzka use grid lookups over XPServerCollectionSourceSun, while the
        ' other lookups use XPCollectionSun. The Prevadzka list is later narrowed by
        ' NastavLookupyPodlaOrganizacie.
        Me.BindXpoGridLookup(Me.BGridLookUpEditXnoOrganizacia, "Nazov", New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tOrganizacia)), "Organizacia!", New String() {"Nazov", "PostovaAdresa"})
        Me.BindXpoGridLookup(Me.BGridLookUpEditXnoPrevadzka, "Nazov", New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tPrevadzka)), "Prevadzka!", New String() {"Nazov"})
        Me.BindXpoLookup(Me.BLookUpEditXnoBudova, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tUmiestnenieBudova)), "UmiestnenieBudova!", New String() {"Nazov"})
        Me.BindXpoLookup(Me.BLookUpEditXnoPoschodie, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tUmiestneniePoschodie)), "UmiestneniePoschodie!", New String() {"Nazov"})
        ' Property names come from the generated tDruhObjektu.Fields members rather than literals,
        ' so renaming KodObjektu or Nazov breaks the build instead of the binding.
        Me.BindXpoLookup(Me.BLookUpEditXnoDruhObjektu, ObneDor.EcoSun.Data.tDruhObjektu.Fields.KodObjektu.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tDruhObjektu)), "DruhObjektu!", New String() {ObneDor.EcoSun.Data.tDruhObjektu.Fields.KodObjektu.PropertyName, ObneDor.EcoSun.Data.tDruhObjektu.Fields.Nazov.PropertyName})
        Me.BindXpoLookup(Me.BLookUpEditXnoVplyvProstredia, "Kod", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tVplyvProstredia)), "VplyvProstredia!", New String() {"Kod", "Nazov", "Interval"})

        Me.BindXpoCheckEdit(Me.BCheckEditZdravotnickeZariadenie, "ZdravotnickeZariadenie")


        Me.BindXpoTextEdit(Me.BTextEditNajomca, "Najomca")

    End Sub
#End Region

#Region "Private"
    ''' <summary>
    ''' Runs once the form is loaded. It works in three steps: resolve Organizacia and Prevadzka
    ''' from the helper, set the label visibility, then fill empty address fields. The address step
    ''' depends on lAdr, which is set in the first step.
    ''' </summary>
    Private Sub EditUmiestnenie_Load(sender As Object, e As EventArgs) Handles Me.Load

        'nacitam organizaciu ak nie je Nothing
        'Ak nie je organizacia nastavena, nastavim Organizaciu
        'Ak nie je prevadzka nastavena, nastavim Prevadzku
        'ak je mozne nastavim adresu

        Dim lOrg As ObneDor.EcoSun.Data.tOrganizacia = Nothing
        Dim lPrev As ObneDor.EcoSun.Data.tPrevadzka = Nothing
        Dim lAdr As ObneDor.EcoSun.Data.tAdresa = Nothing

        ' Every branch does the same thing with a differently typed field. Adding a new helper
        ' type needs a field, a branch in the constructor and a branch here.
        If lPomocnyObjektDraha IsNot Nothing Then

            ' The objects are re-fetched through EditUnitOfWork by Oid rather than taken straight
            ' from the helper. This way the values assigned to the edited record belong to its own
            ' unit of work. The ?. operator keeps a helper without an Organizacia from throwing;
            ' the search then runs with a Nothing parameter.
            lOrg = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektDraha.Organizacia?.Oid))
            lPrev = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektDraha.Prevadzka?.Oid))

        ElseIf lPomocnyObjektElektricke IsNot Nothing Then

            lOrg = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektElektricke.Organizacia?.Oid))
            lPrev = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektElektricke.Prevadzka?.Oid))

        ElseIf lPomocnyObjektPHP IsNot Nothing Then

            lOrg = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPHP.Organizacia?.Oid))
            lPrev = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPHP.Prevadzka?.Oid))

        ElseIf lPomocnyObjektPlynove IsNot Nothing Then

            lOrg = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPlynove.Organizacia?.Oid))
            lPrev = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPlynove.Prevadzka?.Oid))

        ElseIf lPomocnyObjektTlakove IsNot Nothing Then

            lOrg = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektTlakove.Organizacia?.Oid))
            lPrev = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektTlakove.Prevadzka?.Oid))

        ElseIf lPomocnyObjektZdvihacie IsNot Nothing Then

            lOrg = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektZdvihacie.Organizacia?.Oid))
            lPrev = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektZdvihacie.Prevadzka?.Oid))

        ElseIf lPomocnyObjektPoziarnyUzaver IsNot Nothing Then

            lOrg = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPoziarnyUzaver.Organizacia?.Oid))
            lPrev = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPoziarnyUzaver.Prevadzka?.Oid))

        ElseIf lPomocnyObjektHydrant IsNot Nothing Then

            lOrg = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektHydrant.Organizacia?.Oid))
            lPrev = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektHydrant.Prevadzka?.Oid))

        ElseIf lPomocnyObjektNezaradene IsNot Nothing Then

            lOrg = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektNezaradene.Organizacia?.Oid))
            lPrev = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektNezaradene.Prevadzka?.Oid))

        ElseIf lPomocnyObjektKalibracia IsNot Nothing Then

            lOrg = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKalibracia.Organizacia?.Oid))
            lPrev = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKalibracia.Prevadzka?.Oid))

        End If

        ' Once set from the helper, the organization lookup is disabled so the user cannot change
        ' it on this form.
        If Not lOrg Is Nothing Then
            EditObjectUmiestnenie.Organizacia = lOrg
            If EditObjectUmiestnenie?.Organizacia IsNot Nothing Then
                Me.BGridLookUpEditXnoOrganizacia.Enabled = False
            End If
            ' The organization's postal address becomes the first address candidate.
            If lOrg.PostovaAdresa IsNot Nothing Then
                lAdr = lOrg.PostovaAdresa
            End If
        End If

        If Not lPrev Is Nothing Then
            EditObjectUmiestnenie.Prevadzka = lPrev
            If EditObjectUmiestnenie?.Prevadzka IsNot Nothing Then
                Me.BGridLookUpEditXnoPrevadzka.Enabled = False
            End If
            ' Because this runs after the organization block, a Prevadzka with its own postal
            ' address overrides the organization's. Example: organization address Ulica A,
            ' Prevadzka address Ulica B gives lAdr = Ulica B. If the Prevadzka has no postal
            ' address, Ulica A is kept.
            If lPrev.PostovaAdresa IsNot Nothing Then
                lAdr = lPrev.PostovaAdresa
            End If
        End If

        'ak je user nastavit ze nema ukazovat pruh pre nadpis tak nebude ukazovat
        If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = 0 Then
            ' A PruhNadpis of 0 shows the heading label; any other value hides it.
            LayoutControlItemLabel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItemLabel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        'adresa 
        If lAdr IsNot Nothing Then
            'nie je vyplnene umiestnenie ale je vyplnena dresa organizacie
            If EditObjectUmiestnenie.Ulica Is Nothing Then
                ' A field is filled only when the record's value is Nothing, so values already on
                ' the record are never overwritten. The editor's EditValue is set as well, so the
                ' screen shows the copied value at once.
                If Not lAdr.Ulica Is Nothing Then
                    EditObjectUmiestnenie.Ulica = lAdr.Ulica
                    BTextEditUlica.EditValue = EditObjectUmiestnenie.Ulica
                End If
            End If
            If EditObjectUmiestnenie.PSC Is Nothing Then
                If Not lAdr.PSC Is Nothing Then
                    EditObjectUmiestnenie.PSC = lAdr.PSC
                    BTextEditPSC.EditValue = EditObjectUmiestnenie.PSC
                End If
            End If
            If EditObjectUmiestnenie.Mesto Is Nothing Then
                If Not lAdr.Mesto Is Nothing Then
                    EditObjectUmiestnenie.Mesto = lAdr.Mesto
                    BTextEditMesto.EditValue = EditObjectUmiestnenie.Mesto
                End If
            End If
            ' Stat is a reference to a tStat object, not text. The lookup therefore receives the
            ' object itself as its EditValue.
            If EditObjectUmiestnenie.Stat Is Nothing Then
                If Not lAdr.Stat Is Nothing Then
                    EditObjectUmiestnenie.Stat = lAdr.Stat
                    BLookUpEditXpcStat.EditValue = EditObjectUmiestnenie.Stat
                End If
            End If
        End If

    End Sub

    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        ' Runs on every organization change, both user choices and programmatic ones. This keeps
        ' the Prevadzka choices consistent with the selected organization.
        NastavLookupyPodlaOrganizacie()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacie()

        'filter na prevadzky podla organizacie
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)

    End Sub

    Private Sub EditUmiestnenie_TextChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoDruhObjektu.TextChanged

        If EditObjectUmiestnenie.DruhObjektu IsNot Nothing Then

        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' LayoutVersion is the version the control currently declares. PreviousVersion is the
        ' version stored with the layout being loaded.
        Dim lVerziaPrevac As String = CType(sender, Fw.Win.bLayoutControl).LayoutVersion
        ' On any mismatch the stored layout is discarded and the default is restored. Example:
        ' stored "1" and current "2" triggers a reset, but "v2" and "V2" are equal under Option
        ' Compare Text.
        If e.PreviousVersion <> lVerziaPrevac Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

#End Region

End Class
