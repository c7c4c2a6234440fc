' Imports ObneDor.EcoSun.Data: A WinForms edit form for a tVtzZariadenieTlakove record, built on
' EditZariadenieBase. The parameterised constructor lets the base class take the
' EditDetailParametre first, then creates the designer controls, then binds them to the edited
' object's fields in InitProperties. InitProperties ends with SetGridPanels, which attaches child
' grids to the object's collection properties. On Load, and again after the New toolbar action,
' NovyZaznam prefills organisation and location when a new record is opened under a tUmiestnenie
' parent. Changing the organisation re-filters the dependent lookups and refreshes the form
' caption.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace EcoSun.Win.Vtz
Partial Public Class EditTlakove
  Inherits EditZariadenieBase

  ''' <summary>
  ''' Typed view of EditObject with no state of its own; the Return converts EditObject to
  ''' tVtzZariadenieTlakove at run time.
  ''' </summary>
  Public ReadOnly Property EditObjectZariadenie As tVtzZariadenieTlakove
    Get
      Return EditObject
    End Get
  End Property

  ''' <summary>
  ''' Designer-only constructor: it never calls InitProperties, so no field is bound and no child
  ''' grid is set up.
  ''' </summary>
  Public Sub New()
    ' This call is required by the designer.
    InitializeComponent()
    ' Add any initialization after the InitializeComponent() call.
  End Sub

  ''' <summary>
  ''' Order matters here: the base constructor receives EDP, InitializeComponent then creates the
  ''' controls, and only then can InitProperties bind them to EditObject.
  ''' </summary>
  Public Sub New(ByVal EDP As EditDetailParametre)
    MyBase.New(EDP)
    ' This call is required by the designer.
    InitializeComponent()
    If Not IsDesignMode Then
      Me.InitProperties()
    End If
    ' This runs after InitProperties, so the field ends up holding the edited object rather than
    ' the enum value InitProperties stored in it. CType throws if EditObject is not a
    ' tVtzZariadenieTlakove.
    oPomocnyObjekt = CType(EditObject, tVtzZariadenieTlakove)
  End Sub

  ''' <summary>
  ''' Binds every editor to a property of EditObject by its Fields name, so the data layer supplies
  ''' values and receives edits without form-side copying.
  ''' </summary>
  Private Sub InitProperties()
    ' The kind is stamped on every record opened here, new or existing, before any editor is
    ' bound.
    CType(Me.EditObject, Data.tZariadenie).DruhVtz = EnumDruhVTZ.Tlakové
    oPomocnyObjekt = EnumDruhVTZ.Tlakové
    ' The evidence-number control gets the unit of work, the entity type and the property name
    ' before its binding on the next line.
    BTextEditEvidCislo.Init(EditUnitOfWork, GetType(Data.tVtzZariadenieTlakove), Data.tVtzZariadenieTlakove.Fields.EvidencneCislo.PropertyName)
    BindXpoTextEdit(BTextEditEvidCislo, tVtzZariadenieTlakove.Fields.EvidencneCislo.PropertyName)
    BindXpoTextEdit(BTextEditNazov, tVtzZariadenieTlakove.Fields.Nazov.PropertyName)
    BindXpoTextEdit(BTextEditVyrobneCislo, tVtzZariadenieTlakove.Fields.SerioveCislo.PropertyName)
    BindXpoTextEdit(BTextEditOsvedcenie, tVtzZariadenieTlakove.Fields.Osvedcenie.PropertyName)
    BindXpoTextEdit(BTextEditTypoveOznacenie, tVtzZariadenieTlakove.Fields.TypoveOznacenie.PropertyName)
    BindXpoTextEdit(BTextEditRokVyroby, tVtzZariadenieTlakove.Fields.RokVyroby.PropertyName)
    BindXpoTextEdit(BTextEditVyrobca, tVtzZariadenieTlakove.Fields.Vyrobca.PropertyName)
    BindXpoTextEdit(BTextEditVyhrevnaPlocha, tVtzZariadenieTlakove.Fields.VyhrevnaPlocha.PropertyName)
    BindXpoTextEdit(BCalcEditVykon, tVtzZariadenieTlakove.Fields.Vykon.PropertyName)

    ' Mask "##0.00" with Precision 2 shows up to three integer digits and two decimals, so 12.5
    ' displays as 12.50. UseMaskAsDisplayFormat keeps that format when the editor is not focused.
    Dim spCE As CalcEdit
    spCE = Me.BCalcEditVykon
    With CType(spCE.Properties, RepositoryItemTextEdit)
      .Mask.UseMaskAsDisplayFormat = True
      .Mask.EditMask = "##0.00"
    End With
    spCE.Properties.Precision = 2

    BindXpoTextEdit(BTextEditTeplNaplVody, tVtzZariadenieTlakove.Fields.TeplNaplVody.PropertyName)
    BindXpoTextEdit(BTextEditVystupnaTeplota, tVtzZariadenieTlakove.Fields.VystupnaTeplota.PropertyName)
    BindXpoTextEdit(BTextEditDruhPaliva, tVtzZariadenieTlakove.Fields.DruhPaliva.PropertyName)
    BindXpoTextEdit(BTextEditPlastObjem, tVtzZariadenieTlakove.Fields.PlastObjem.PropertyName)
    ' The pressure editors use three decimals instead: 1.6 is shown as 1.600, and Precision 3
    ' keeps the stored value consistent with the mask.
    BindXpoTextEdit(Me.BCalcEditPlastPracPretlak, tVtzZariadenieTlakove.Fields.PlastNajvPracTlak.PropertyName)
    With CType(Me.BCalcEditPlastPracPretlak.Properties, RepositoryItemTextEdit)
      .Mask.UseMaskAsDisplayFormat = True
      .Mask.EditMask = "##0.000"
    End With
    Me.BCalcEditPlastPracPretlak.Properties.Precision = 3
    BindXpoTextEdit(Me.BCalcEditSkusobnyTlak, tVtzZariadenieTlakove.Fields.PlastSkusobnyTlak.PropertyName)
    With CType(Me.BCalcEditSkusobnyTlak.Properties, RepositoryItemTextEdit)
      .Mask.UseMaskAsDisplayFormat = True
      .Mask.EditMask = "##0.000"
    End With
    Me.BCalcEditSkusobnyTlak.Properties.Precision = 3
    BindXpoTextEdit(BTextEditPlastPracTeplota, tVtzZariadenieTlakove.Fields.PlastPracTeplotaNajnizsia.PropertyName)
    BindXpoTextEdit(BTextEditPlastVystroj, tVtzZariadenieTlakove.Fields.PlastPracTeplotaNajvyssia.PropertyName)
    BindXpoTextEdit(Me.BTextPoSysNajPracPretlak, tVtzZariadenieTlakove.Fields.PotSysNajnPracPretlak.PropertyName)
    BindXpoTextEdit(Me.BTextPotSysNajvPracTeplota, tVtzZariadenieTlakove.Fields.PotSysNajvPracTeplota.PropertyName)
    BindXpoTextEdit(Me.BTextPotSysSkusPretlak, tVtzZariadenieTlakove.Fields.PotSysSkusPretlak.PropertyName)
    BindXpoTextEdit(Me.BTextPotSysVypocPretlak, tVtzZariadenieTlakove.Fields.PotSysVypocPretlak.PropertyName)
    BindXpoTextEdit(Me.BTextPotSysMenovitaSvetlost, tVtzZariadenieTlakove.Fields.PotSysMenovitaSvetlost.PropertyName)
    BindXpoTextEdit(Me.BTextPotSysVykonCerpadla, tVtzZariadenieTlakove.Fields.PotSysVykonCerpadla.PropertyName)
    BindXpoTextEdit(Me.BTextPotSysPracovnaLatka, tVtzZariadenieTlakove.Fields.PotSysPracovnaLatka.PropertyName)
    BindXpoTextEdit(Me.BTextPotSysDlzkaPotrubia, tVtzZariadenieTlakove.Fields.PotSysDlzkaPotrubia.PropertyName)
    BindXpoTextEdit(Me.BDateEditDatumZaradenia, tVtzZariadenieTlakove.Fields.DatumZaradenia.PropertyName)
    BindXpoTextEdit(BTextEditPopis, tVtzZariadenieTlakove.Fields.Popis.PropertyName)
    BindXpoTextEdit(BTextEditBezpecSucinitel, tVtzZariadenieTlakove.Fields.BezpecSucin.PropertyName)
    BindXpoRtfPanel(RtFpanelPoznamky, tVtzZariadenieTlakove.Fields.Poznamka.PropertyName)
    BindXpoRtfPanel(RtFpanelBezpecPrislusenstvo, tVtzZariadenieTlakove.Fields.BezpecnostnePrislusenstvo.PropertyName)
    BindXpoTextEdit(BTextEditUmiestnenieText, tVtzZariadenieTlakove.Fields.UmiestnenieText.PropertyName)
    ' The lookup shows Nazov and PostovaAdresa from a server-mode collection in the same unit of
    ' work. The trailing "!" binds the editor to the referenced tOrganizacia object itself, not to
    ' its key.
    BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOrganizacia)), tVtzZariadenieTlakove.Fields.Organizacia.PropertyName & "!", New String() {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0)
    ' Visibility of the Prevadzka lookup comes from the application setting "CrmModulyPrevadzky".
    BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
    BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tPrevadzka)), tVtzZariadenieTlakove.Fields.Prevadzka.PropertyName & "!", New String() {tPrevadzka.Fields.Nazov.PropertyName}, 0)
    BindXpoLookup(BLookUpEditXnoDruhZariadenia, tDruhZariadeniaTlakove.Fields.Popis.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tDruhZariadeniaTlakove)), tVtzZariadenieTlakove.Fields.DruhZariadeniaTlakove.PropertyName & "!", New String() {tDruhZariadeniaTlakove.Fields.Popis.PropertyName})
    ' This binding uses the literal property name "UmiestnenieObjekt!", so a rename of that
    ' property is not caught at compile time.
    BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tUmiestnenie)), "UmiestnenieObjekt!", New String() {tUmiestnenie.Fields.Popis.PropertyName})
    ' The criteria "DruhVtz = ?" with EnumDruhVTZ.Tlakové limits the list to groups of this kind.
    ' Groups of other kinds never appear, even if one is already assigned.
    BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tSkupinaVtz), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ? ", EnumDruhVTZ.Tlakové)), tVtzZariadenieTlakove.Fields.Skupina.PropertyName & "!", New String() {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})
    ' The same kind filter applies to measurement types.
    BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tDruhMerania), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Tlakové)), tVtzZariadenieTlakove.Fields.DruhMerania.PropertyName & "!", New String() {tDruhMerania.Fields.Nazov.PropertyName})
    BindXpoLookup(BLookUpEditXnoZariadenieElektricke, tVtzZariadenieElektricke.Fields.Popis.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tVtzZariadenieElektricke)), tVtzZariadenieTlakove.Fields.ZariadenieElektricke.PropertyName & "!", New String() {tVtzZariadenieElektricke.Fields.Popis.PropertyName, tVtzZariadenieElektricke.Fields.SerioveCislo.PropertyName})
    BindXpoLookup(BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), tVtzZariadenieTlakove.Fields.Technik.PropertyName & "!", New String() {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName})
    BindXpoLookup(BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tStavZariadenia)), tVtzZariadenieTlakove.Fields.Stav.PropertyName & "!", New String() {tStavZariadenia.Fields.Nazov.PropertyName})
    BindXpoTextEdit(Me.BTextEditPopisStavu, tVtzZariadenieTlakove.Fields.PopisStavu.PropertyName)
    BindXpoCheckEdit(Me.BCheckEditVyhovujePrevadzke, tVtzZariadenieTlakove.Fields.VyhovujePrevadzke.PropertyName)
    ' Called last, after the field bindings, so the child grids are attached to the same
    ' EditObject.
    SetGridPanels()
  End Sub

  ''' <summary>
  ''' Each panel is bound to one collection property of EditObject. Only the inspection-definition
  ''' and inspection panels get an editor form type; the others pass Nothing.
  ''' </summary>
  Friend Sub SetGridPanels()
    UPanelGridDefiniciaPrehliadok.InitAsChildEdit(EditObject, tVtzZariadenieTlakove.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, True, Nothing, True)
    ' Two toolbar buttons on the definition grid are hidden permanently.
    Me.UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    Me.UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    ' DC_Postfix is set before InitAsChildEdit so that it is already in effect when the panel
    ' initialises.
    UPanelGridPrehliadky.DC_Postfix = "Polozky"
    UPanelGridPrehliadky.InitAsChildEdit(EditObject, tVtzZariadenieTlakove.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin, True, Nothing, True)
    UPanelGridPorucha.InitAsChildEdit(EditObject, tVtzZariadenieTlakove.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
    UPanelGridFilePrilohy.InitAsChildEdit(EditObject, tVtzZariadenieTlakove.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
    UPanelGridObrazky.InitAsChildEdit(EditObject, tVtzZariadenieTlakove.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
    Me.UPanelGridPolozkyZariadenia1.InitAsChildEdit(Me.EditObject, tVtzZariadenieTlakove.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
    Me.UPanelGridZoznamDokumetnacie1.InitAsChildEdit(Me.EditObject, tVtzZariadenieTlakove.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
    ' The operator collection is addressed by the literal name "ObsluhaZariadenia" rather than
    ' through Fields.
    UPanelGridObsluhaVTZ.InitAsChildEdit(Me.EditObject, "ObsluhaZariadenia", Nothing, AplikaciaWin, True, Nothing, True)
  End Sub

  ''' <summary>
  ''' On Load the form prefills a new record and then calls EndCurrentEdit on EditCollection's
  ''' binding context. This commits the values NovyZaznam put into the current item before the user
  ''' edits.
  ''' </summary>
  Private Sub EditTlakove_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    If Not IsDesignMode Then
      NovyZaznam()
      Me.BindingContext(EditCollection).EndCurrentEdit()
      ' The Prevadzka layout item and the definition button are hidden according to their editor's
      ' visibility and the "VtzModulyPrehliadky" setting.
      SkryLayoutItem(BGridLookUpEditXnoPrevadzka, Me.LayoutControlItemPrevadzka)
      SkryLayoutItemForButton(BSimpleButtonDefiniciaPrehliadok, LayoutControlItemDefiniciaPrehliadok, "VtzModulyPrehliadky")

    End If
  End Sub


  ''' <summary>
  ''' Acts only in emNewRecord mode and only when ParentObject is a tUmiestnenie. With no parent or
  ''' any other parent type, only NovyKopia is set. The organisation comes from the parent location,
  ''' the parent becomes the location, and both editors are disabled so the pair cannot be changed.
  ''' </summary>
  Private Sub NovyZaznam()
    If EditMod = Fw.Win.EditMod.emNewRecord Then
      UcStyriEditTlacitka1.NovyKopia = True
      If Not ParentObject Is Nothing Then
        If TypeOf ParentObject Is tUmiestnenie Then
          CType(Me.EditObject, tVtzZariadenieTlakove).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
          ' Assigning EditValue raises EditValueChanged on the organisation lookup, which
          ' re-filters the Prevadzka and location lookups before the location is set.
          Me.BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, tVtzZariadenieTlakove).Organizacia
          Me.BGridLookUpEditXnoOrganizacia.Enabled = False
          CType(EditObject, tVtzZariadenieTlakove).UmiestnenieObjekt = ParentObject
          Me.BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tVtzZariadenieTlakove).UmiestnenieObjekt
          Me.BLookUpEditXnoUmiestnenie.Enabled = False
        End If
      End If
    End If
  End Sub

  ''' <summary>
  ''' The base class runs first, then the new record gets the same parent-based prefill as on Load,
  ''' and focus moves to the evidence number.
  ''' </summary>
  Public Overrides Sub BarKlikNovy()
    MyBase.BarKlikNovy()
    NovyZaznam()
    Me.BTextEditEvidCislo.Focus()
  End Sub

  ''' <summary>
  ''' Runs on every organisation change, including the programmatic one in NovyZaznam, and also
  ''' refreshes the form caption.
  ''' </summary>
  Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
    NastavLookupyPodlaOrganizacie()
    Me.SetFormText()
  End Sub

  ''' <summary>
  ''' SpolFunES restricts both the Prevadzka and the location lookups to the organisation selected
  ''' in BGridLookUpEditXnoOrganizacia.
  ''' </summary>
  Private Sub NastavLookupyPodlaOrganizacie()
    SpolFunES.NastavFilterPodlaOrganizacie(Me.BGridLookUpEditXnoPrevadzka, Me.BGridLookUpEditXnoOrganizacia)
    SpolFunES.NastavFilterPodlaOrganizacie(Me.BLookUpEditXnoUmiestnenie, Me.BGridLookUpEditXnoOrganizacia)
  End Sub

End Class
End Namespace
