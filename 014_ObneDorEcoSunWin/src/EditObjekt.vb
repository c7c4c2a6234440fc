' Provides the edit form for a location (tUmiestnenie) record, binding its editors to the edited
' object through the form's EditUnitOfWork. The parameterized constructor binds the fields and
' then stores the optional helper object from EditDetailParametre in the one field matching its
' type. It can also preset the organization from the parent object or from the calling grid form.
' On Load, the helper's organization and operating unit are reloaded in the form's session,
' assigned and locked, and empty address fields are filled from their postal addresses. Option
' Compare Text makes string comparisons such as the layout version check case-insensitive.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Xapi

Public Class EditObjekt
    Inherits ObneDor.Fw.Win._frmEditDetail
    ''' <summary>
    ''' Exposes the base form's EditObject typed as tUmiestnenie; every Organizacia, Prevadzka and
    ''' address assignment in this form goes through it.
    ''' </summary>
    Public ReadOnly Property EditObjectUmiestnenie As tUmiestnenie
        Get
            Return EditObject
        End Get
    End Property
    ''' <summary>
    ''' Only one of these helper fields is ever set, because the constructor fills them through a
    ''' single If/ElseIf chain; Load tests them in the same order.
    ''' </summary>
    Private lPomocnyObjektDraha As tVtzZariadenieDraha
    Private lPomocnyObjektElektricke As tVtzZariadenieElektricke
    Private lPomocnyObjektPHP As tVtzZariadeniePHP
    Private lPomocnyObjektPlynove As tVtzZariadeniePlynove
    Private lPomocnyObjektTlakove As tVtzZariadenieTlakove
    Private lPomocnyObjektZdvihacie As tVtzZariadenieZdvihacie
    Private lPomocnyObjektPoziarnyUzaver As tVtzPoziarnyUzaver
    Private lPomocnyObjektHydrant As tVtzZariadenieHydrant
    Private lPomocnyObjektNezaradene As tVtzZariadenieNezaradene
    Private lPomocnyObjektKalibracia As tVtzZariadenieKalibracia
    ''' <summary>
    ''' The generic equipment type is the last case tried in both the constructor and Load, so a
    ''' helper of a more specific device type is never treated as tZariadenie.
    ''' </summary>
    Private lZariadenie As tZariadenie

    ''' <summary>
    ''' Without parameters no fields are bound and no helper is stored, so Load finds no
    ''' organization or address and only sets the label visibility.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The base constructor runs first with the parameters, so EditUnitOfWork, ParentObject and
    ''' EditMod are available to the code below.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Bindings and data lookups are skipped in design mode, where there is no unit of work to
        ' query.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            ' Editors are bound before any organization is assigned, so the values set below
            ' appear in the bound controls.
            InitProperties()

            ' Add any initialization after the InitializeComponent() call.
            If EDP.PomocnyObjekt IsNot Nothing Then
                'povedal som, ze ked sa tvori nove zaradenie z priamo vtz zariadenia, tak sa vytvori umiestnenie tak
                'ze sa em obsluju triedy od VTZ, ktore obsahuju priamo aj organizaciu a prevadzku
                If TypeOf EDP.PomocnyObjekt Is tVtzZariadenieDraha Then
                    ' The TypeOf test guarantees the implicit conversion from PomocnyObjekt
                    ' succeeds; the first matching type wins.
                    lPomocnyObjektDraha = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieElektricke Then
                    lPomocnyObjektElektricke = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadeniePHP Then
                    lPomocnyObjektPHP = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadeniePlynove Then
                    lPomocnyObjektPlynove = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieTlakove Then
                    lPomocnyObjektTlakove = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieZdvihacie Then
                    lPomocnyObjektZdvihacie = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzPoziarnyUzaver Then
                    lPomocnyObjektPoziarnyUzaver = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieHydrant Then
                    lPomocnyObjektHydrant = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieNezaradene Then
                    lPomocnyObjektNezaradene = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieKalibracia Then
                    lPomocnyObjektKalibracia = EDP.PomocnyObjekt
                ElseIf TypeOf EDP.PomocnyObjekt Is tZariadenie Then
                    lZariadenie = EDP.PomocnyObjekt
                End If
            End If

            ' Applies only to new records whose parent is an organization. The parent is looked up
            ' again in EditUnitOfWork so the assigned reference belongs to the same session as the
            ' edited location.
            If TypeOf ParentObject Is tOrganizacia And Me.EditMod = EditMod.Nove Then
                EditObjectUmiestnenie.Organizacia = EditUnitOfWork.GetObjectByOid(Of tOrganizacia)(ParentObject)
            End If

            ' Null-conditional access makes the TypeOf test false when PanelGrid or its form is
            ' missing. Because this runs after the parent check and ignores EditMod, an
            ' organization carried by the grid form overrides the one taken from ParentObject.
            If TypeOf EDP?.PanelGrid?.ParentForm1 Is bXtraForm Then
                If TypeOf CType(EDP?.PanelGrid?.ParentForm1, bXtraForm).GridFormParam?.PomocnyObjekt Is tOrganizacia Then
                    EditObjectUmiestnenie.Organizacia = EditUnitOfWork.GetObjectByOid(Of tOrganizacia)(CType(EDP?.PanelGrid?.ParentForm1, bXtraForm).GridFormParam?.PomocnyObjekt)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Binds each editor to a tUmiestnenie property by name. Lookups get a collection of the
    ''' referenced type plus the columns to show, and the organization and operating unit grids use
    ''' server-mode collection sources.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Popis")
        BindXpoTextEdit(BTextEditPracovisko, "Pracovisko")
        BindXpoTextEdit(BTextEditMiesto, "Miesto")
        BindXpoTextEdit(BTextEditKancelaria, "Kancelaria")

        BindXpoTextEdit(BTextEditUlica, "Ulica")
        BindXpoTextEdit(BTextEditPSC, "PSC")
        BindXpoTextEdit(BTextEditMesto, "Mesto")
        BindXpoLookup(BLookUpEditXpcStat, "Stat",
            New XPCollectionSun(EditUnitOfWork, GetType(tStat)), "Stat!", {"Stat"})

        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, "Nazov",
            New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
            "Organizacia!", {"Nazov", "PostovaAdresa"}, 0)
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, "Nazov",
            New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)),
            "Prevadzka!", {"Nazov"}, 0)
        BindXpoLookup(BLookUpEditXnoBudova, "Nazov",
            New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenieBudova)), "UmiestnenieBudova!",
            {"Nazov"})

        BindXpoLookup(BLookUpEditXnoPoschodie, "Nazov",
            New XPCollectionSun(EditUnitOfWork, GetType(tUmiestneniePoschodie)), "UmiestneniePoschodie!",
            {"Nazov"})

        ' Uses the generated field metadata for tDruhObjektu instead of literal names, so a
        ' renamed property breaks the build rather than the binding.
        BindXpoLookup(BLookUpEditXnoDruhObjektu, tDruhObjektu.Fields.KodObjektu.PropertyName,
            New XPCollectionSun(EditUnitOfWork, GetType(tDruhObjektu)), "DruhObjektu!",
            {tDruhObjektu.Fields.KodObjektu.PropertyName, tDruhObjektu.Fields.Nazov.PropertyName})

        BindXpoLookup(BLookUpEditXnoVplyvProstredia, "Kod",
            New XPCollectionSun(EditUnitOfWork, GetType(tVplyvProstredia)), "VplyvProstredia!",
            {"Kod", "Nazov", "Interval"})

        BindXpoCheckEdit(BCheckEditZdravotnickeZariadenie, "ZdravotnickeZariadenie")

        BindXpoTextEdit(BTextEditNajomca, "Najomca")

    End Sub

    ''' <summary>
    ''' Runs after the constructor has stored the helper. It copies organization and operating unit
    ''' from the helper, then fills address fields that are still empty, preferring the operating
    ''' unit's postal address.
    ''' </summary>
    Private Sub EditUmiestnenie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lOrganizacia As tOrganizacia = Nothing
        Dim lPrevadzka As tPrevadzka = Nothing
        Dim lPracovisko As tAdresa = Nothing

        If lPomocnyObjektDraha IsNot Nothing Then
            ' The helper comes from another session, so its organization and operating unit are
            ' located by Oid in EditUnitOfWork instead of being assigned directly. When the helper
            ' has none, Oid? yields Nothing, and the IsNot Nothing checks below leave the location
            ' untouched if nothing is found.
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektDraha.Organizacia?.Oid))
            lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektDraha.Prevadzka?.Oid))
        ElseIf lPomocnyObjektElektricke IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektElektricke.Organizacia?.Oid))
            lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektElektricke.Prevadzka?.Oid))
        ElseIf lPomocnyObjektPHP IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPHP.Organizacia?.Oid))
            lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPHP.Prevadzka?.Oid))
        ElseIf lPomocnyObjektPlynove IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPlynove.Organizacia?.Oid))
            lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPlynove.Prevadzka?.Oid))
        ElseIf lPomocnyObjektTlakove IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektTlakove.Organizacia?.Oid))
            lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektTlakove.Prevadzka?.Oid))
        ElseIf lPomocnyObjektZdvihacie IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektZdvihacie.Organizacia?.Oid))
            lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektZdvihacie.Prevadzka?.Oid))
        ElseIf lPomocnyObjektPoziarnyUzaver IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPoziarnyUzaver.Organizacia?.Oid))
            lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPoziarnyUzaver.Prevadzka?.Oid))
        ElseIf lPomocnyObjektHydrant IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektHydrant.Organizacia?.Oid))
            lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektHydrant.Prevadzka?.Oid))
        ElseIf lPomocnyObjektNezaradene IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektNezaradene.Organizacia?.Oid))
            lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektNezaradene.Prevadzka?.Oid))
        ElseIf lPomocnyObjektKalibracia IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKalibracia.Organizacia?.Oid))
            lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKalibracia.Prevadzka?.Oid))
        ElseIf lZariadenie IsNot Nothing Then
            lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lZariadenie.Organizacia?.Oid))
            lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lZariadenie.Prevadzka?.Oid))
        End If

        ' An organization taken from the helper is locked in its lookup so the location cannot be
        ' moved to another organization. Its postal address becomes the first candidate for the
        ' address fields.
        If lOrganizacia IsNot Nothing Then
            EditObjectUmiestnenie.Organizacia = lOrganizacia
            If EditObjectUmiestnenie.Organizacia IsNot Nothing Then
                BGridLookUpEditXnoOrganizacia.Enabled = False
            End If
            If lOrganizacia.PostovaAdresa IsNot Nothing Then
                lPracovisko = lOrganizacia.PostovaAdresa
            End If
        End If
        ' Assigned after the organization, so the operating unit's postal address replaces the
        ' organization's. Example: organization address in one town, operating unit in another; an
        ' empty Mesto gets the operating unit's town.
        If lPrevadzka IsNot Nothing Then
            EditObjectUmiestnenie.Prevadzka = lPrevadzka
            If EditObjectUmiestnenie.Prevadzka IsNot Nothing Then
                BGridLookUpEditXnoPrevadzka.Enabled = False
            End If
            If lPrevadzka.PostovaAdresa IsNot Nothing Then
                lPracovisko = lPrevadzka.PostovaAdresa
            End If
        End If

        ' The caption strip follows the current user's framework setting.
        If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.Zobraz Then
            LayoutControlItemLabel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItemLabel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Only fields that are Nothing are filled, so an address the user already entered, even an
        ' empty string, is kept. Each editor's EditValue is also set so the copied value shows at
        ' once.
        If lPracovisko IsNot Nothing Then
            If EditObjectUmiestnenie.Ulica Is Nothing Then
                If lPracovisko.Ulica IsNot Nothing Then
                    EditObjectUmiestnenie.Ulica = lPracovisko.Ulica
                    BTextEditUlica.EditValue = EditObjectUmiestnenie.Ulica
                End If
            End If
            If EditObjectUmiestnenie.PSC Is Nothing Then
                If lPracovisko.PSC IsNot Nothing Then
                    EditObjectUmiestnenie.PSC = lPracovisko.PSC
                    BTextEditPSC.EditValue = EditObjectUmiestnenie.PSC
                End If
            End If
            If EditObjectUmiestnenie.Mesto Is Nothing Then
                If lPracovisko.Mesto IsNot Nothing Then
                    EditObjectUmiestnenie.Mesto = lPracovisko.Mesto
                    BTextEditMesto.EditValue = EditObjectUmiestnenie.Mesto
                End If
            End If
            If EditObjectUmiestnenie.Stat Is Nothing Then
                If lPracovisko.Stat IsNot Nothing Then
                    EditObjectUmiestnenie.Stat = lPracovisko.Stat
                    BLookUpEditXpcStat.EditValue = EditObjectUmiestnenie.Stat
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Every change of the organization lookup re-filters the operating unit lookup.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacie()
        ' The first argument is the lookup being filtered and the second is the organization
        ' lookup supplying the filter value.
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)
    End Sub

    Private Sub EditUmiestnenie_TextChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoDruhObjektu.TextChanged
        If EditObjectUmiestnenie.DruhObjektu IsNot Nothing Then
        End If
    End Sub

    ''' <summary>
    ''' When the stored layout's version differs from the control's current LayoutVersion, the saved
    ''' user layout is discarded and the designer's default layout is restored. Under Option Compare
    ''' Text, versions that differ only in letter case count as equal.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim lVerzia As String = CType(sender, ObneDor.Fw.Win.bLayoutControl).LayoutVersion
        If e.PreviousVersion <> lVerzia Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

End Class
