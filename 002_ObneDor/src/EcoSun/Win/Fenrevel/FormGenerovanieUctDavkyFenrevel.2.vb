' Sets up a parameter form for generating an accounting batch. It wraps a GenerovanieDavkyOasis
' object (gdo) in which every control edits a property. The constructor builds the designer
' controls first, and then Inicializacia creates a unit of work and gdo, fills the period and year
' lookups, binds each editor to gdo, and attaches validation rules. Callers read the edited
' settings back through EditObject.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormGenerovanieUctDavkyFenrevel
  Inherits Fw.Win.bXtraFormParam

#Region "Premenne"

#End Region

#Region "Spolocne prikazy pre formular"

  ''' <summary>
  ''' Exposes gdo, the object all the form's editors write into. It stays Nothing in design mode
  ''' because Inicializacia exits before creating it.
  ''' </summary>
  Public ReadOnly Property EditObject As Object
    Get
      Return gdo
    End Get
  End Property

  Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
    ' InitializeComponent must run before Inicializacia, because the bindings and validation rules
    ' refer to the designer-created controls.
    MyBase.New(lAplikaciaWin)

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call.
    Inicializacia()

  End Sub

  Dim loadovane As Boolean = False
  Private Sub Inicializacia()
    ' Skips all data access when the designer instantiates the form.
    If Fw.Base.Systemove.IsDesignMode Then Exit Sub

    ' The unit of work has to exist before gdo and the lookup views, since both are built from it.
    Me.Uow = New UnitOfWorkEcoSun(Me.AplikaciaWin.AplikaciaData)
    gdo = New GenerovanieDavkyOasis(Me.Uow.AplikaciaDataEcoSun)
    ' For a non-calendar application year, the current period and the application year are passed
    ' instead of 0, so the period lists are built for that year.
    If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
      Fw.Win.SpolFun.NastavObdobia(dtObdo, Me.bLookUpEditObdobie, 0, False) ' zobrazi vsetky obdobia
      Fw.Win.SpolFun.NastavObdobia(dtObdo, Me.BLookUpEditObdDph, 0, False) ' zobrazi vsetky obdobia
    Else
      Fw.Win.SpolFun.NastavObdobia(dtObdo, Me.bLookUpEditObdobie, Uow.AplikaciaData.ROT.Obdobie, False, Uow.AplikaciaData.ROT.AppRok)
      Fw.Win.SpolFun.NastavObdobia(dtObdo, Me.BLookUpEditObdDph, Uow.AplikaciaData.ROT.Obdobie, False, Uow.AplikaciaData.ROT.AppRok)
    End If

    ' The DPH year lookup is filled from the main years, with the application year's Rok passed
    ' in.
    Fw.Win.SpolFun.NastavRoky(dtRoky, Me.BLookUpEditRokDph, Uow.AplikaciaData.ROTDict.HlavneRoky, Uow.AplikaciaData.ROT.AppRok.Rok)

    'zdroje
    Dim vi1 As Fw.Data.XpViewSun = Fw.Data.DataSpolFun.GetView(Of tUcetAnalytika)(Uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing)
    Dim vi2 As Fw.Data.XpViewSun = Fw.Data.DataSpolFun.GetView(Of tDruhUctDokladu)(Uow, Nothing, Nothing)

    ' Both difference-account lookups share the same analytic-account view vi1 and display Ucet
    ' and Nazov. Each writes its selection into its own gdo property through EditValueObject.
    Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditRozdUcetVyst, "Ucet", vi1, "RozdUcetVyst", {"Ucet", "Nazov"}, Me.gdo, 0, -1, "EditValueObject")
    Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditRozdUcetPrij, "Ucet", vi1, "RozdUcetPrij", {"Ucet", "Nazov"}, Me.gdo, 0, -1, "EditValueObject")

    Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpEditTypDokladu, "KodNazov", Fw.Data.DataSpolFun.GetView(Of tDokladTyp)(Uow, Nothing, Nothing), "TypDokladu", {"$KodNazov", "Kod", "Nazov"}, Me.gdo, 0, -1, "EditValueObject")

    'zdroje - enumy
    Fw.Win.SpolFun.BindRadioGroupWithEnum(Me.BRadioGroupRozsah, GetType(eRozsahGener), "RozsahGenerovania", gdo)
    ' Each radio group takes its items from an enum and stores the chosen value in the named gdo
    ' property.
    Fw.Win.SpolFun.BindRadioGroupWithEnum(Me.BRadioGroupSklad, GetType(eGenerSkladDoklad), "SkladDoklad", gdo)
    Fw.Win.SpolFun.BindRadioGroupWithEnum(Me.BRadioGroupZaokRozdiely, GetType(eGenerZaokRozdiely), "ZaokRozdiely", gdo)
    Fw.Win.SpolFun.BindRadioGroupWithEnum(Me.BRadioGroupDPH, GetType(eGenerDPH), "RozsahDPH", gdo)

    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditFV, "FV", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditFD, "FD", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditFaHromadne, "FaHromadne", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditOprPolFA, "OprPolFA", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditPDFV, "PDFV", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditPDFD, "PDFD", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditUhrFV, "UhrFV", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditUhrFD, "UhrFD", gdo)
    ' The control and property names differ here: Zalohy maps to UhrPFV and Preddavky to UhrPFD.
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditZalohy, "UhrPFV", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditPreddavky, "UhrPFD", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditVE, "VE", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditPE, "PE", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditVI, "VI", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditPI, "PI", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditRozdielSklad, "RozdielSkl", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditUkoloveListkyNNV, "UkoloveListkyNNV", gdo)
    Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditUkoloveListkyZNV, "UkoloveListkyZNV", gdo)

    Fw.Win.SpolFun.BindXpoTextEdit(Me.BDateEditHromDokl, "DatumHromDokladu", gdo, Nothing, True)
    Fw.Win.SpolFun.BindXpoTextEdit(Me.BDateEditDo, "DatumDo", gdo, Nothing, True)
    Fw.Win.SpolFun.BindXpoTextEdit(Me.BDateEditOd, "DatumOd", gdo, Nothing, True)

    ' OnPropertyChanged pushes each selection into gdo as soon as it changes, rather than when the
    ' editor loses focus.
    Me.bLookUpEditObdobie.DataBindings.Add("EditValue", gdo, "Obdobie", True, DataSourceUpdateMode.OnPropertyChanged)
    Me.BLookUpEditObdDph.DataBindings.Add("EditValue", gdo, "DphObdobie", True, DataSourceUpdateMode.OnPropertyChanged)
    Me.BLookUpEditRokDph.DataBindings.Add("EditValue", gdo, "DphRok", True, DataSourceUpdateMode.OnPropertyChanged)

    'validacne pravidla
    InitValidationRules()
  End Sub

  Private Sub InitValidationRules()
    ' Hidden editors are excluded from validation, so controls not shown do not block the form.
    dxValidationProvider1.ValidateHiddenControls = False

    'VALIDACE OD DO
    customValidationRuleDatumOdDo = New Fw.Win.ValidationRuleDatumOdDo("1", BDateEditOd, BDateEditDo, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
    compareValidationIsNotBlank = New Fw.Win.ValidationNieJePrazdny
    ' The same date-range rule instance is set on both date editors, so editing either one
    ' rechecks the Od–Do pair.
    dxValidationProvider1.SetValidationRule(Me.BDateEditOd, customValidationRuleDatumOdDo)
    dxValidationProvider1.SetValidationRule(Me.BDateEditDo, customValidationRuleDatumOdDo)
    ' The processing period must not be left blank.
    dxValidationProvider1.SetValidationRule(Me.bLookUpEditObdobie, compareValidationIsNotBlank)
  End Sub

#End Region

End Class
End Namespace
