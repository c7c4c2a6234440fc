' Sets up a detail edit form for a vehicle record by binding each input control to a property of
' the edited object through the inherited binding helpers. The parameterised constructor hands the
' edit parameters to the base form, creates the controls and then wires the bindings. The bindings
' need the controls to exist, so they are created only after InitializeComponent. Every lookup
' reads its rows from a collection opened on the form's EditUnitOfWork, so a chosen reference
' object belongs to the same XPO session as the edited record. A child grid lists the record's
' usage entries and edits them through EditVyuzitieVozidla.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering


Partial Public Class EditVozidlo
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Creates the controls only; it passes no edit parameters to the base form and sets up no
    ''' bindings.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must follow InitializeComponent, because InitProperties uses controls that
        ' InitializeComponent creates.
        InitProperties()
    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditSpz, "VozidloSpz")
        ' A second control bound to the same VozidloSpz property, so both controls write the one
        ' value.
        BindXpoTextEdit(BTextEditSpz1, "VozidloSpz")
        BindXpoTextEdit(BTextEditNazovVozidla, "VozidloNazov")
        ' The lookup collection uses EditUnitOfWork rather than a separate session, because XPO
        ' only allows an object from the same session to be assigned to the reference.
        BindXpoLookup(BLookUpEditXnoDruhVozidla, tDruhVozidla.Fields.DruhVozidlaKod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhVozidla)), "VozidloDruh!", New String() {tDruhVozidla.Fields.DruhVozidlaKod.PropertyName, tDruhVozidla.Fields.DruhVozidlaNazov.PropertyName})
        BindXpoLookup(BLookUpEditXnoDruhPaliva, tPalivo.Fields.PalivoKod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tPalivo)), "VozidloPalivo!", New String() {tPalivo.Fields.PalivoKod.PropertyName, tPalivo.Fields.PalivoNazov.PropertyName})
        BindXpoTextEdit(BTextEditPriemernaSpotreba, "VozidloSpotrebaPriemer")
        BindXpoTextEdit(BTextEditSpotrebaMesto, "VozidloSpotrebaMesto")
        BindXpoCheckEdit(BCheckEditSluzobneVozidlo, "VozidloSluzobne")
        BindXpoTextEdit(BTextEditObjemNadrze, "VozidloObjemPhl")
        BindXpoCheckEdit(BCheckEditPocitatNahrady, "VozidloNahradaPocitat")
        BindXpoTextEdit(BTextEditObjemMotora, "VozidloObjemMotora")
        BindXpoTextEdit(BTextEditVIN, "VozidloVIN")
        BindXpoLookup(BLookUpEditXnoHS, tHS.Fields.Cislo.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tHS)), "VozidloHs!", New String() {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName})
        BindXpoTextEdit(BTextEditObjemMotorovyOlej, "VozidloObjemOlej")
        BindXpoTextEdit(BTextEditDruhMotorOlej, "VozidloTypOlej")
        BindXpoTextEdit(BTextEditRozmerDisku, "VozidloRozmerDisku")
        BindXpoTextEdit(BTextEditRozmerPneu, "VozidloRozmerPneu")
        BindXpoTextEdit(BTextEditStavTachometra, "VozidloStavTachometer")
        BindXpoTextEdit(BTextEditStavNadrze, "VozidloTachometerPhl")
        BindXpoTextEdit(bDateEditStavKDatumu, "VozidloTachometerDatum")
        BindXpoTextEdit(BTextEditUloznyObjem, "UloznyObjem")
        BindXpoTextEdit(BTextEditUzitkovaHmotnost, "Nosnost")
        BindXpoCheckEdit(BCheckEditPocitatSkutSp, "PocitatSkutSp")
        ' VozidloObjemMotora is bound here a second time, as on the earlier engine-volume control.
        BindXpoTextEdit(BTextEditObjemMotora1, "VozidloObjemMotora")
        BindXpoTextEdit(BTextEditVykonMotora, "VozidloVykonMotora")
        BindXpoTextEdit(BTextEditHmotnostVozidla, "VozidloHmotnost")
        BindXpoTextEdit(BTextEditHmotnostVozidlaSupravy, "VozidloHmotnostSupravy")
        BindXpoTextEdit(BTextEditPocetNaprav, "VozidloPocetNaprav")
        BindXpoCheckEdit(BCheckEditTahac, "VozidloTahac")
        BindXpoCheckEdit(BCheckEditNaves, "VozidloNaves")
        BindXpoCheckEdit(BCheckEditVozidloHybridne, "VozidloHybridnyPohon")
        BindXpoCheckEdit(BCheckEditPlynovyPohon, "VozidloPlynovyPohon")
        BindXpoCheckEdit(BCheckEditVozidloVodik, "VozidloVodikovyPohon")
        BindXpoCheckEdit(BCheckEditVozidloKombinovanaDoprava, "DmvKombinovanaDoprava")
        BindXpoCheckEdit(BCheckEditElektrickyPohon, "VozidloElektrickyPohon")
        BindXpoTextEdit(bDateEditStavDatumPrvejEvidencie, "VozidloDatumPrvaEvidencia")
        BindXpoTextEdit(bDateEditStavVznikDanovejPovinnosti, "VozidloDatumVznikDanPov")
        BindXpoTextEdit(bDateEditStavZanikDanovejPovinnosti, "VozidloDatumZanikDanPov")
        BindXpoCheckEdit(BCheckEditDmvOslobodene, "DmvOslobodeneCelyRok")
        BindImageComboBoxEditEnum(BImageComboBoxKategoria, GetType(eDmvKategoria), "DmvKategoria", False)
        BindImageComboBoxEditEnum(BImageComboBoxPar3, GetType(eDmvParagraf3dan), "DmvDanovnikPar3", False)
        BindImageComboBoxEditEnum(BImageComboBoxPar4, GetType(eDmvParagraf4oslob), "DmvOslobodeniePar4", False)
        BindImageComboBoxEditEnum(BImageComboBoxDruhKaroserie, GetType(eDmvDruhKaroserie), "DruhKaroserie", False)
        BindImageComboBoxEditEnum(BImageComboBoxTypHnacichNaprav, GetType(eDmvTypHnacichNaprav), "TypHnacichNaprav", False)


        Dim TempOrganizacia As New XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tOsoba))
        Dim AppData As tNastaveniaEcoSunGlobal

        ' DirectCast throws if AplikaciaData is not an AplikaciaDataEcosun, and a missing
        ' VlastnaOrganizacia makes the next line fail on .Oid.
        AppData = DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
        ' The positional ? is filled with the own organisation's Oid. For example, an Oid of 5
        ' limits the person lookup to tOsoba rows whose Organizacia.Oid equals 5.
        TempOrganizacia.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid = ?", AppData.VlastnaOrganizacia.Oid)
        BindXpoLookup(BLookUpEditZodpovednaOsoba, "CeleMeno", TempOrganizacia, "ZodpovednaOsoba!", New String() {"CeleMeno"})

        UPanelGridVyuzitie.RokProperty = "RokVyuzitie"
        UPanelGridVyuzitie.DC_Postfix = "V"
        ' Shows the EditObject's Vyuzitie collection as a child grid whose rows open in
        ' EditVyuzitieVozidla. RokProperty and DC_Postfix are assigned beforehand so they are set
        ' when this call runs.
        UPanelGridVyuzitie.InitAsChildEdit(EditObject, "Vyuzitie", GetType(EditVyuzitieVozidla), Me.AplikaciaWin, True, Nothing, True)
        ' Runs last, after every binding and the child grid have been set up.
        InitPanels()
    End Sub


End Class
