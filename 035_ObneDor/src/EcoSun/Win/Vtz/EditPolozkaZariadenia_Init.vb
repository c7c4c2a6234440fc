' Drives the edit form for one item of a parent device: it binds the editors to the edited object,
' narrows lookup lists by the parent's organization, kind and the chosen location, and fills
' defaults for new records. On Load, NovyZaznam runs first: on insert it sets the item number,
' copies parent fields and completes the evidence number, committing at once. Then come the
' organization filter, the measurement and parameter-kind lookups, and the visibility of
' kind-specific layout items. Changing the location rebinds the room lookup. BeforeSave copies the
' organization and can generate technical parameter rows from a catalog before deferring to the
' base save.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Public Class EditPolozkaZariadenia
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Init properties"

    ''' <summary>
    ''' Binds each editor to a property of the edited object through the base form's BindXpo
    ''' helpers. Lookup sources here are unfiltered collections in EditUnitOfWork.
    ''' NastavLookupyPodlaOrganizacie and NastavLookupyPodlaUmiestnenia later replace the location
    ''' and room sources with filtered ones.
    ''' </summary>
    Private Sub InitProperties()
        ValidujLenKonkretnyZaznam = True

        ' nastavenie bindingu a grid panelov 
        BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", tUmiestnenie.Fields.Popis.PropertyName)
        BindXpoTextEdit(BTextEditCisloPolozky, tVtzPolozkaZariadenia.Fields.CisloPolozky.PropertyName)
        ' The trailing "!" in the XPO binding path binds the referenced persistent object itself,
        ' so the lookup's EditValue is the object and not a key value.
        BindXpoLookup(BLookUpEditXnoPriestor, tUmiestneniePriestor.Fields.OznaceniePriestoru.PropertyName,
            New XPCollectionSun(EditUnitOfWork, GetType(tUmiestneniePriestor)), $"{tVtzPolozkaZariadenia.Fields.UmiestneniePriestor.PropertyName}!", tUmiestneniePriestor.Fields.OznaceniePriestoru.PropertyName)
        BindXpoDateEdit(BDateEditDatumZaradenia, tVtzPolozkaZariadenia.Fields.DatumZaradenia.PropertyName)
        BindXpoDateEdit(BDateEditDatumVyradenia, tVtzPolozkaZariadenia.Fields.DatumVyradenia.PropertyName)
        BindXpoTextEdit(BDateEditDatumVyroby, tVtzPolozkaZariadenia.Fields.DatumVyroby.PropertyName)
        ' The evidence-number editor is initialised against the unit of work and tZariadenie's
        ' EvidencneCislo property before its data binding is added.
        BTextEditEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), tVtzPolozkaZariadenia.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditEvidencneCislo, tVtzPolozkaZariadenia.Fields.EvidencneCislo.PropertyName)
        BindXpoLookup(BLookUpEditXnoDruhPHP, tDruhZariadeniaPHP.Fields.Popis.PropertyName,
            New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaPHP)), $"{tVtzPolozkaZariadenia.Fields.DruhZariadeniaPhp.PropertyName}!", tDruhZariadeniaPHP.Fields.Popis.PropertyName)
        BindXpoTextEdit(BTextEditRokTlakovejSkusky, tVtzPolozkaZariadenia.Fields.RokTlakovejSkusky.PropertyName)
        BindXpoLookup(BLookUpEditXnoDruhPU, tDruhZariadeniaUzavery.Fields.Popis.PropertyName,
            New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaUzavery)), $"{tVtzPolozkaZariadenia.Fields.DruhZariadeniaUzaver.PropertyName}!", tDruhZariadeniaUzavery.Fields.Popis.PropertyName)
        BindXpoLookup(BLookUpEditXnoDruhNHS, tDruhZariadeniaHydrant.Fields.Popis.PropertyName,
            New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaHydrant)), $"{tVtzPolozkaZariadenia.Fields.DruhZariadeniaHydrant.PropertyName}!", tDruhZariadeniaHydrant.Fields.Popis.PropertyName)
        BindXpoTextEdit(BTextEditNazov, tVtzPolozkaZariadenia.Fields.Nazov.PropertyName)
        BindXpoTextEdit(BTextEditSerioveCislo, tVtzPolozkaZariadenia.Fields.SerioveCislo.PropertyName)
        ' Unlike the other lookups, the type-designation lookup shows two columns, Kod and Nazov,
        ' and displays Kod.
        BindXpoLookup(BLookUpEditXnoTypoveOznacenie, tTypoveOznacenie.Fields.Kod.PropertyName,
            New XPCollectionSun(EditUnitOfWork, GetType(tTypoveOznacenie)), $"{tVtzPolozkaZariadenia.Fields.TypoveOznaceniePolozky.PropertyName}!", tTypoveOznacenie.Fields.Kod.PropertyName, tTypoveOznacenie.Fields.Nazov.PropertyName)
        BindXpoLookup(BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName,
            New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), $"{tVtzPolozkaZariadenia.Fields.Stav.PropertyName}!", tStavZariadenia.Fields.Nazov.PropertyName)
        ' The price property name is taken from tZariadenie's field list; elsewhere in this class
        ' the edited object is also cast to tZariadenie.
        BindXpoTextEdit(BCalcEditCena, tZariadenie.Fields.Cena.PropertyName)
        BindXpoRtfPanel(RtFpanelPoznamka, tVtzPolozkaZariadenia.Fields.Poznamka.PropertyName)

        ' Child grids are attached after all field bindings are in place.
        SetGridPanels()


    End Sub

    ''' <summary>
    ''' Binds to EditCollection with formatting enabled and writes back to the source only when the
    ''' control validates, not on every change.
    ''' </summary>
    Public Overloads Sub BindNumericUpDown(lTextEdit As Windows.Forms.NumericUpDown, lXpoField As String)
        lTextEdit.DataBindings.Add(New Windows.Forms.Binding("EditValue", EditCollection, lXpoField, True, Windows.Forms.DataSourceUpdateMode.OnValidation))
    End Sub

    Private Sub SetGridPanels()
        ' Both child grids edit collections of the same EditObject, named Poruchy and
        ' TechnickeParametre, so rows added there belong to the item being edited.
        UPanelGridPorucha1.InitAsChildEdit(EditObject, NameOf(tVtzPolozkaZariadenia.Poruchy), Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridTechnickeParametre1.InitAsChildEdit(EditObject, NameOf(tVtzPolozkaZariadenia.TechnickeParametre), Nothing, AplikaciaWin, True, Nothing, True)

    End Sub

    ''' <summary>
    ''' Copies values from the parent device. The organization is copied whenever the parent has
    ''' one. The Zariadenie link is set only if it is still empty, and only then is its location
    ''' taken. For a parent whose exact type is tVtzZariadenieElektricke, the electrical device's
    ''' UmiestnenieObjekt overrides that location. A location found this way is forced onto the item
    ''' and the lookup is locked.
    ''' </summary>
    Private Sub FieldsFromParent()
        Dim lUmiestnenie As tUmiestnenie = Nothing
        Dim lOrganizacia As tOrganizacia = Nothing

        ' ParentObject is cast to tZariadenie below, so a parent of any other type raises
        ' InvalidCastException.
        If Not ParentObject Is Nothing Then
            lOrganizacia = CType(ParentObject, tZariadenie).Organizacia
            If Not lOrganizacia Is Nothing Then
                EditObjectPolozkaZariadenia.Organizacia = lOrganizacia
            End If
            If EditObjectPolozkaZariadenia.Zariadenie Is Nothing Then
                EditObjectPolozkaZariadenia.Zariadenie = ParentObject
                lUmiestnenie = EditObjectPolozkaZariadenia.Zariadenie.Umiestnenie
            End If

            ' This is an exact type comparison, so subclasses of tVtzZariadenieElektricke do not
            ' match, unlike the TypeOf test in NastavDruhMerania.
            If ParentObject.GetType Is GetType(tVtzZariadenieElektricke) Then
                If EditObjectPolozkaZariadenia.ZariadenieElektricke Is Nothing Then
                    EditObjectPolozkaZariadenia.ZariadenieElektricke = ParentObject
                End If
                If Not EditObjectPolozkaZariadenia.ZariadenieElektricke Is Nothing Then
                    lUmiestnenie = EditObjectPolozkaZariadenia.ZariadenieElektricke.UmiestnenieObjekt
                End If
            End If

            If Not lUmiestnenie Is Nothing Then
                EditObjectPolozkaZariadenia.UmiestnenieObjekt = lUmiestnenie
                ' Setting EditValue raises EditValueChanged, which rebinds the room lookup to the
                ' rooms of this location.
                BLookUpEditXnoUmiestnenie.EditValue = EditObjectPolozkaZariadenia.UmiestnenieObjekt
                BLookUpEditXnoUmiestnenie.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the location lookup's source with locations of the edited object's organization. It
    ''' runs only when a parent exists and the organization is set; otherwise the unfiltered list
    ''' from InitProperties stays.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        If Not ParentObject Is Nothing Then
            If Not (CType(EditObject, tZariadenie)).Organizacia Is Nothing Then

                ' odobratie povodneho databindingu
                BLookUpEditXnoUmiestnenie.DataBindings.Clear()

                ' odobratie povodnych columnov
                BLookUpEditXnoUmiestnenie.Properties.Columns.Clear()

                ' The binding and columns are cleared first because Windows Forms refuses a second
                ' binding to the same control property, and BindXpoLookup would otherwise add
                ' columns next to the old ones.
                Dim lCollectionOrg As New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie), CriteriaOperator.Parse("Organizacia.Oid = ? ", (CType(EditObject, tZariadenie)).Organizacia.Oid))
                BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, lCollectionOrg, "UmiestnenieObjekt!", tUmiestnenie.Fields.Popis.PropertyName)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every location change. When the location has no value, the room lookup keeps
    ''' whatever source it had before.
    ''' </summary>
    Private Sub NastavLookupyPodlaUmiestnenia()
        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim lUmiestnenie As tUmiestnenie = BLookUpEditXnoUmiestnenie.EditValue

            ' odobratie povodneho databindingu
            BLookUpEditXnoPriestor.DataBindings.Clear()

            ' odobratie povodnych columnov
            BLookUpEditXnoPriestor.Properties.Columns.Clear()

            ' The criteria compares the room's location reference with the Oid of the selected
            ' location, so only that location's rooms are offered.
            Dim lCollectionPriestor As New XPCollectionSun(EditUnitOfWork, GetType(tUmiestneniePriestor), CriteriaOperator.Parse("UmiestnenieObjekt = ? ", lUmiestnenie.Oid))
            BindXpoLookup(BLookUpEditXnoPriestor, tUmiestneniePriestor.Fields.OznaceniePriestoru.PropertyName, lCollectionPriestor, $"{tVtzPolozkaZariadenia.Fields.UmiestneniePriestor.PropertyName}!", tUmiestneniePriestor.Fields.OznaceniePriestoru.PropertyName)

        End If
    End Sub

    ''' <summary>
    ''' Rebinds the measurement-kind and technical-parameter-kind lookups to lists that match the
    ''' parent. An electrical parent with a type value filters by the electrical kind and that type.
    ''' Any other parent filters by its DruhVtz. Without a parent neither lookup is bound here.
    ''' </summary>
    Private Sub NastavDruhMerania()
        ' pri prevadzkovanej vtz jej polozkach nastavi spravny druh merania
        If Not ParentObject Is Nothing Then
            Dim lDruhVtzParent As EnumDruhVTZ = CType(ParentObject, tZariadenie).DruhVtz

            ' odobratie povodneho databindingu
            BLookUpEditXnoDruhMerania.DataBindings.Clear()
            ' odobratie povodnych columnov
            BLookUpEditXnoDruhMerania.Properties.Columns.Clear()


            ' odobratie povodneho databindingu
            BLookUpEditXnoTechnickeParametre.DataBindings.Clear()
            ' odobratie povodnych columnov
            BLookUpEditXnoTechnickeParametre.Properties.Columns.Clear()

            ' TypeOf also accepts subclasses of tVtzZariadenieElektricke.
            If TypeOf ParentObject Is tVtzZariadenieElektricke Then
                Dim lTyp As EnumTypCiselnika = CType(ParentObject, tVtzZariadenieElektricke).TypZariadeniaElektricke
                If DataSpolFun.MaHodnotu(lTyp) Then
                    ' The type is passed as its enum name text, so TypZariadeniaElektricke is
                    ' matched as a string.
                    Dim lCollectionDruhMerania As New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVTZ.Elektrické, lTyp.ToString))
                    Dim lCollectionDruhTP As New XPCollectionSun(EditUnitOfWork, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVTZ.Elektrické, lTyp.ToString))
                    BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, lCollectionDruhMerania, $"{tZariadenie.Fields.DruhMerania.PropertyName}!", tDruhMerania.Fields.Nazov.PropertyName)
                    ' The parameter-kind lookup uses literal property names, "Nazov" and
                    ' "DruhTechnickehoParametra", instead of the generated Fields constants.
                    BindXpoLookup(BLookUpEditXnoTechnickeParametre, "Nazov", lCollectionDruhTP, "DruhTechnickehoParametra!", "Nazov")
                Else
                    Dim lCollectionDruhMerania As New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", lDruhVtzParent))
                    Dim lCollectionDruhTP As New XPCollectionSun(EditUnitOfWork, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse("DruhVtz = ?", lDruhVtzParent))
                    BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, lCollectionDruhMerania, $"{tZariadenie.Fields.DruhMerania.PropertyName}!", tDruhMerania.Fields.Nazov.PropertyName)
                    BindXpoLookup(BLookUpEditXnoTechnickeParametre, "Nazov", lCollectionDruhTP, "DruhTechnickehoParametra!", "Nazov")
                End If

            Else
                Dim lCollectionDruhMerania As New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", lDruhVtzParent))
                Dim lCollectionDruhTP As New XPCollectionSun(EditUnitOfWork, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse("DruhVtz = ?", lDruhVtzParent))
                BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, lCollectionDruhMerania, $"{tZariadenie.Fields.DruhMerania.PropertyName}!", tDruhMerania.Fields.Nazov.PropertyName)
                BindXpoLookup(BLookUpEditXnoTechnickeParametre, "Nazov", lCollectionDruhTP, "DruhTechnickehoParametra!", "Nazov")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Sets the item number to the parent's item count plus one, or to 1 when there is no parent or
    ''' it has no items. For example, a parent with 3 items gives 4.
    ''' </summary>
    Public Sub LoadInitControls()

        ' cislo polozky
        Dim lCisloPolozky As Integer = 1
        Dim lZariadenieKvyvolaniu As tZariadenie
        If Not ParentObject Is Nothing Then
            ' aby sme zobrazili pri inserte vždy poradové číslo
            lZariadenieKvyvolaniu = CType(ParentObject, tZariadenie)
            If Not lZariadenieKvyvolaniu Is Nothing AndAlso lZariadenieKvyvolaniu.Polozky.Count > 0 Then
                lCisloPolozky = CInt(lZariadenieKvyvolaniu.Polozky.Count + 1)
            End If
        End If

        EditObjectPolozkaZariadenia.CisloPolozky = lCisloPolozky
        BTextEditCisloPolozky.EditValue = EditObjectPolozkaZariadenia.CisloPolozky

    End Sub


    ''' <summary>
    ''' Runs only in insert mode. The order matters: the number is set first, then the parent
    ''' fields, then the evidence number is completed.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = Fw.Win.EditMod.InsertM Then
            UcStyriEditTlacitka1.NovyKopia = True
            LoadInitControls()
            FieldsFromParent()
            Dim lNewEan As String 'test existencie
            If DataSpolFun.MaHodnotu(BTextEditEvidencneCislo.EditValue) Then
                ' DoplnEanOver checks the entered evidence number against
                ' tZariadenie.EvidencneCislo. A non-empty result replaces the entered value.
                lNewEan = DataSpolFun.DoplnEanOver(EditUnitOfWork, BTextEditEvidencneCislo.EditValue, Nothing, Tuple.Create(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo)))
                If Not String.IsNullOrEmpty(lNewEan) Then
                    CType(EditObject, tZariadenie).EvidencneCislo = lNewEan
                    BTextEditEvidencneCislo.EditValue = CType(EditObject, tZariadenie).EvidencneCislo
                    ' Pushes pending editor values into the object so they are included in the
                    ' commit that follows, which saves the new record at once.
                    Me.BindingContext.Item(EditCollection).EndCurrentEdit()
                    EditObject.SaveAndCommit()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pushes pending edits and commits the current record before the base handler runs, then
    ''' renumbers and re-checks the evidence number on the resulting record without committing.
    ''' </summary>
    Public Overrides Sub BarKlikNovyKopia()

        Me.BindingContext.Item(EditCollection).EndCurrentEdit()
        EditObject.SaveAndCommit()

        MyBase.BarKlikNovyKopia()

        ' cislo polozky
        Dim lCisloPolozky As Integer = 1
        Dim lZariadenieKvyvolaniu As tZariadenie
        If Not ParentObject Is Nothing Then
            ' aby sme zobrazili pri inserte vždy poradové číslo
            lZariadenieKvyvolaniu = CType(ParentObject, tZariadenie)
            If Not lZariadenieKvyvolaniu Is Nothing AndAlso lZariadenieKvyvolaniu.Polozky.Count > 0 Then
                ' Unlike LoadInitControls, the number is the item count without adding one. For
                ' example, a parent with 3 items gives 3.
                lCisloPolozky = CInt(lZariadenieKvyvolaniu.Polozky.Count)
            End If
        End If

        EditObjectPolozkaZariadenia.CisloPolozky = lCisloPolozky
        BTextEditCisloPolozky.EditValue = EditObjectPolozkaZariadenia.CisloPolozky

        If DataSpolFun.MaHodnotu(BTextEditEvidencneCislo.EditValue) Then
            Dim lNewEan As String = DataSpolFun.DoplnEanOver(EditUnitOfWork, BTextEditEvidencneCislo.EditValue, Nothing, Tuple.Create(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo)))
            ' Only Nothing is skipped here, so an empty-string result would still be written to
            ' the object.
            If Not lNewEan Is Nothing Then
                CType(EditObject, tZariadenie).EvidencneCislo = lNewEan
                BTextEditEvidencneCislo.EditValue = CType(EditObject, tZariadenie).EvidencneCislo
            End If
        End If
    End Sub

#End Region

#Region "Load Controls"

    ''' <summary>
    ''' NovyZaznam runs before the organization filter, so the location set from the parent is
    ''' already in place when the location lookup is rebound.
    ''' </summary>
    Private Sub EditPolozkaZariadenia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovyZaznam()
        NastavLookupyPodlaOrganizacie()

        NastavDruhMerania()
        ' podla typu vtz nastavi editacne okno pre zobrazenie relevantnych veci
        If Not ParentObject Is Nothing AndAlso CType(ParentObject, tZariadenie).DruhVtz = EnumDruhVTZ.PHP Then
            LayoutControlItemDruhPHP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItemRokTlakovejSkusky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItemDruhPHP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemRokTlakovejSkusky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If Not ParentObject Is Nothing AndAlso CType(ParentObject, tZariadenie).DruhVtz = EnumDruhVTZ.Uzavery Then
            LayoutControlItemDruhPU.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItemDruhPU.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If Not ParentObject Is Nothing AndAlso CType(ParentObject, tZariadenie).DruhVtz = EnumDruhVTZ.Hydrant Then
            LayoutControlItemDruhNHS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItemDruhNHS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Keeps the room list in step with the selected location.
    ''' </summary>
    Private Sub BLookUpEditXnoUmiestnenie_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoUmiestnenie.EditValueChanged
        NastavLookupyPodlaUmiestnenia()

    End Sub

    ''' <summary>
    ''' Delegates stored-layout upgrades to the base form's LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

#End Region

    ''' <summary>
    ''' Zariadenie must already be set, because its DruhVtz is read first. On insert,
    ''' FieldsFromParent sets it.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        ' zavolano pred samotnim ulozenim formu, pokud vrati false neulozi se

        ' nastavenie organizacie iba pri novom zazname
        Dim lOrganizacia As tOrganizacia = Nothing
        Dim lDruhMerania As EnumDruhVTZ = EditObjectPolozkaZariadenia.Zariadenie.DruhVtz
        ' The organization is copied from the parent only when EditMod equals 0.
        If EditMod = 0 Then

            If Not ParentObject Is Nothing Then
                lOrganizacia = CType(ParentObject, tZariadenie).Organizacia
                If Not lOrganizacia Is Nothing Then
                    EditObjectPolozkaZariadenia.Organizacia = lOrganizacia
                End If
            End If

        End If

        Dim lTechnickyParameter As tTechnickyParameter
        Dim lDruhTechnickeho As tDruhTechnickehoParametra = EditObjectPolozkaZariadenia.DruhTechnickehoParametra
        Dim lCollectionReadOnlyCis As New XPCollectionSun(Of tCisTechnickyParameter)
        ' Parameter rows are generated only when a parameter kind is chosen and the item has no
        ' technical parameters yet, so a later save does not add them again.
        If Not lDruhTechnickeho Is Nothing AndAlso EditObjectPolozkaZariadenia.TechnickeParametre.Count = 0 Then
            If lDruhMerania = EnumDruhVTZ.Elektrické Then
                ' For the electrical kind, ParentObject is cast to tVtzZariadenieElektricke to
                ' read its type, so the parent must be of that type.
                lCollectionReadOnlyCis = New XPCollectionSun(Of tCisTechnickyParameter)(EditUnitOfWork, CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND DruhTechnickehoParametra = ?", lDruhMerania, CType(ParentObject, tVtzZariadenieElektricke).TypZariadeniaElektricke, EditObjectPolozkaZariadenia.DruhTechnickehoParametra))

            Else
                lCollectionReadOnlyCis = New XPCollectionSun(Of tCisTechnickyParameter)(EditUnitOfWork, CriteriaOperator.Parse("DruhVtz = ? AND DruhTechnickehoParametra = ?", lDruhMerania, EditObjectPolozkaZariadenia.DruhTechnickehoParametra))
            End If


            ' Catalog rows are copied in collection order and numbered from 1. For example, three
            ' matching catalog entries become rows 1, 2 and 3, each linked to the edited item
            ' through its Zariadenie property.
            Dim lPoradie As Integer = 0
            For Each lCis As tCisTechnickyParameter In lCollectionReadOnlyCis
                lTechnickyParameter = New tTechnickyParameter(EditUnitOfWork)
                lPoradie += 1
                lTechnickyParameter.iPoradieRiadku = lPoradie
                lTechnickyParameter.Nazov = lCis.Nazov
                lTechnickyParameter.Hodnota = lCis.Hodnota
                lTechnickyParameter.MernaJednotka = lCis.MernaJednotka
                lTechnickyParameter.Zariadenie = EditObjectPolozkaZariadenia
            Next
        End If


        ' The base result decides whether the save goes ahead.
        Return MyBase.BeforeSave(TypSave) 'povoluje
    End Function


End Class
End Namespace
