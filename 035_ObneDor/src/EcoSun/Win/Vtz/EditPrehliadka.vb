' Provides the detail editor for one inspection record (tPrehliadka), binding its fields to
' editors and its child collections to grid panels. The parameterised constructor drives the
' setup: InitProperties resolves the equipment kind, binds every editor, then initialises the grid
' panels and the further sections, so the edited object and parent object must already be
' available when it runs. DruhVtz reads the record first and the parent device second, and that
' result filters the inspection-type lookup. CreateLayoutItem adds controls to the invoicing
' layout group.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Public Class EditPrehliadka
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Created together with the form, before InitializeComponent runs; WithEvents lets the form
    ''' handle events from these sub-panels.
    ''' </summary>
    Private WithEvents panelReviznaSprava As New subFormReviznaSprava
    Private WithEvents panelFakturacia As New subFormFakturacia

    ''' <summary>
    ''' Uses CType, so it throws InvalidCastException if EditObject is not a tPrehliadka.
    ''' </summary>
    Public ReadOnly Property EditObjectPrehliadka As tPrehliadka
        Get
            Return CType(EditObject, tPrehliadka)
        End Get
    End Property

    ''' <summary>
    ''' Resolves the equipment kind in priority order: the record's own value, then the parent
    ''' device's, then zero.
    ''' </summary>
    Public ReadOnly Property DruhVtz As EnumDruhVTZ
        Get
            ' A value counts as set only if MaHodnotu accepts it and its string form is not "0",
            ' so an unset kind falls through to the parent.
            If DataSpolFun.MaHodnotu(EditObjectPrehliadka.DruhVtz) AndAlso EditObjectPrehliadka.DruhVtz.ToString<>"0" Then
                Return EditObjectPrehliadka.DruhVtz
            Else
                ' Any parent that is not a tOrganizacia is cast to tZariadenie, so another parent
                ' type would throw here; a tOrganizacia parent or no parent gives zero.
                If Not ParentObject Is Nothing AndAlso Not ParentObject.GetType Is GetType(tOrganizacia) Then
                    Return CType(ParentObject, tZariadenie).DruhVtz
                Else
                    Return CType(0, EnumDruhVTZ)
                End If
            End If
        End Get
    End Property


    ''' <summary>
    ''' The parameterless constructor does no binding and only runs the licence check outside design
    ''' mode.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        If Not Systemove.IsDesignMode Then
            InitLicense()
        End If
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()
        ' Design-mode guard keeps the designer from running data access and bindings.
        If Not Systemove.IsDesignMode Then
            InitProperties()
            InitLicense()
        End If

        ' The bar colour is set even in design mode, because it sits outside the guard.
        Me.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPrehliadka

    End Sub

    Private Sub InitLicense()
        ' Checks licences against the edit unit of work for the tPrehliadka type, with the
        ' "AppVtzDemo" key and the value 50; the result only decides whether the method leaves
        ' early.
        If Not AplikaciaWin.SpolocneAppWin.LicenciaPocet(Me.EditUnitOfWork, GetType(tPrehliadka), "", Me, "AppVtzDemo", 50, Nothing) Then Exit Sub

    End Sub


    ''' <summary>
    ''' Binds every editor to its tPrehliadka field, then builds the grids and the remaining
    ''' sections; it runs only from the parameterised constructor.
    ''' </summary>
    Private Sub InitProperties()
        ' The equipment kind is resolved once here and stored in oPomocnyObjekt before any binding
        ' happens.
        oPomocnyObjekt = Me.DruhVtz
        'datum
        Me.BindXpoTextEdit(Me.BDateEditDatum, tPrehliadka.Fields.Datum.PropertyName)
        Me.BindXpoTextEdit(Me.BDateEditDatumPlan, tPrehliadka.Fields.Termin.PropertyName)
        'popis
        Me.BindXpoTextEdit(Me.BTextEditCisloRevSpravy, tPrehliadka.Fields.CisloRevSpravy.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditPritomny, tPrehliadka.Fields.Pritomny.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditPopis, tPrehliadka.Fields.PopisStavu.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditPopisHadica, tPrehliadka.Fields.PopisHadica.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditPopisPrudnica, tPrehliadka.Fields.PopisPrudnica.PropertyName)
        Me.BindXpoCheckEdit(Me.BCheckEditSchopne, tPrehliadka.Fields.VyhovujePrevadzke.PropertyName)
        Me.BindXpoCheckEdit(Me.BCheckEditVyradene, tPrehliadka.Fields.Vyradene.PropertyName)
        Me.BindXpoCheckEdit(Me.BCheckEditVyhovujeHadica, tPrehliadka.Fields.VyhovujeHadica.PropertyName)
        Me.BindXpoCheckEdit(Me.BCheckEditVyhovujePrudnica, tPrehliadka.Fields.VyhovujePrudnica.PropertyName)
        ' Each of these lookups gets its own XPCollectionSun of tStavZariadenia in the edit unit
        ' of work and shows "Nazov"; the "!" suffix on the target field is the XPO path form for
        ' the reference itself.
        Me.BindXpoLookup(Me.BLookUpstav, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tStavZariadenia)), tPrehliadka.Fields.StavZariadenia.PropertyName & "!", "Nazov")
        Me.BindXpoLookup(Me.BLookUpEditXnoSchopnostHadice, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tStavZariadenia)), tPrehliadka.Fields.StavZarHadica.PropertyName & "!", "Nazov")
        Me.BindXpoLookup(Me.BLookUpEditXnoSchopnostPrudnice, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tStavZariadenia)), tPrehliadka.Fields.StavZarPrudnica.PropertyName & "!", "Nazov")

        ' Passing Nothing adds no extra criteria, so Vykonal is picked from the plain list of
        ' valid users.
        Me.BindXpoLookup(Me.BLookUpEditVykonal, tUzivatel.Fields.LoginMeno.PropertyName, DataSpolFun.XpColPlatniUzivatelia(Me.EditUnitOfWork, Nothing), tPrehliadka.Fields.Vykonal.PropertyName & "!", tUzivatel.Fields.LoginMeno.PropertyName)
        ' The responsible-person list is narrowed by a criteria built from the global
        ' VtzZodpovedni setting; Vykonal above does not get this filter.
        Dim crit As CriteriaOperator = DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)
        Me.BindXpoLookup(Me.BLookUpEditZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, DataSpolFun.XpColPlatniUzivatelia(Me.EditUnitOfWork, crit), tPrehliadka.Fields.Zodpovedny.PropertyName & "!", tUzivatel.Fields.LoginMeno.PropertyName)
        Me.BindXpoCheckEdit(Me.BCheckEditPripomienkaPrehliadka, tPrehliadka.Fields.JePripomienka.PropertyName)

        ' Bound directly with a WinForms Binding instead of a helper: formatting is on and the
        ' value is written on every change. The property name is a string literal, so renaming it
        ' would not be caught at compile time.
        Me.DurationEditPrehliadka.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditObject, "PripomienkaTrvanie", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        Me.BindXpoTextEdit(Me.BDateEditDatumOdstranenia, tPrehliadka.Fields.DatumOdstranenia.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditPocetOdstrNedostatkov, tPrehliadka.Fields.PocetOdstranenychNedostatkov.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditMeno, tPrehliadka.Fields.Odstranil.PropertyName)
        Me.BindXpoCheckEdit(Me.BCheckEditKalendar, tPrehliadka.Fields.Kalendar.PropertyName)

        Me.BindXpoCheckEdit(Me.BCheckDokoncena, tPrehliadka.Fields.Dokoncene.PropertyName)

        Me.BindXpoLookup(Me.BLookUpEditXnoStavHlavnyUzaver, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tStavZariadenia)), tPrehliadka.Fields.StavHlavnyUzaver.PropertyName & "!", "Nazov")
        Me.BindXpoLookup(Me.BLookUpEditXnoStavPristup, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tStavZariadenia)), tPrehliadka.Fields.StavPristup.PropertyName & "!", "Nazov")
        Me.BindXpoLookup(Me.BLookUpEditXnoStavOznacenia, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tStavZariadenia)), tPrehliadka.Fields.StavOznacenie.PropertyName & "!", "Nazov")

        Me.BindXpoTextEdit(Me.BTextEditPopisHlavnyUzaver, tPrehliadka.Fields.PopisHlavnyUzaver.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditPopisPristup, tPrehliadka.Fields.PopisPristup.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditPopisOznacenia, tPrehliadka.Fields.PopisOznacenie.PropertyName)

        Me.BindXpoCheckEdit(Me.BCheckEditVyhovujeUzaver, tPrehliadka.Fields.VyhovujeHlavnyUzaver.PropertyName)
        Me.BindXpoCheckEdit(Me.BCheckEditVyhovujePristup, tPrehliadka.Fields.VyhovujePristup.PropertyName)
        Me.BindXpoCheckEdit(Me.BCheckEditVyhovujeOznacenie, tPrehliadka.Fields.VyhovujeOznacenie.PropertyName)

        Me.BindXpoTextEdit(Me.BTextEditPracovnyTlak, tPrehliadka.Fields.PracovnyTlak.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditSkusobnyTlak, tPrehliadka.Fields.SkusobnyTlak.PropertyName)
        Me.BindXpoCheckEdit(Me.BCheckEditVyhovujeTlakSkuske, tPrehliadka.Fields.VyhovujeTlakSkuske.PropertyName)

        ' All PU check results use the EnumKontrolaPU values in an image combo; the last argument
        ' is False for each of them.
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditCelistvost, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUCelistvost.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditStitok, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUStitok.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditOznacenie, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUOznacenie.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditOznacenieUnik, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUOznacenieUnik.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditPohybKonstrukcia, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUPohybKonstrukcia.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditZatvorZar, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUZatvorZariadenie.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditOvladacieZar, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUOvladacieZariadenie.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditKoordinator, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUKoordinator.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditBezpMechanizmus, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUBezpecMech.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditSpustMech, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUSpustaciMech.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditSeparacneZar, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUSeparacneZar.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditDodavkaEnergie, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUDodavkaEnergie.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditSignalizacia, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUSignalizacia.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditZavesy, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUZavesy.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditZamok, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUZamok.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditZastrc, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUZastrc.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditKlucka, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUKlucka.PropertyName, False)

        ' These three editors bind to the same fields as the closing-device, coordinator and
        ' moving-construction editors above, so two controls show one value.
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditSamozatvarac, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUZatvorZariadenie.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditKoordinator2, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUKoordinator.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditPosuvneCasti, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUPohybKonstrukcia.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditTesnenia, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUTesnenia.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditNapenPaska, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUNapenPaska.PropertyName, False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditPovrchUprava, GetType(EnumKontrolaPU), tPrehliadka.Fields.PUPovrchUprava.PropertyName, False)

        ' Only inspection types whose DruhVtz equals the resolved kind are offered. For example,
        ' if the record has no kind and the parent device has kind 3, the criteria becomes
        ' "DruhVtz = 3".
        Me.BindXpoLookup(Me.BLookUpEditXnoDruhPrehliadky, tDruhPrehliadky.Fields.Nazov.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tDruhPrehliadky), CriteriaOperator.Parse("DruhVtz = ? ", Me.DruhVtz)), tPrehliadka.Fields.DruhPrehliadky.PropertyName & "!", tDruhPrehliadky.Fields.Nazov.PropertyName)

        Me.BindXpoLookup(Me.BLookUpEditXnoVykonavatel, tVykonavatelPrehliadky.Fields.Vykonavatel.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tVykonavatelPrehliadky)), tPrehliadka.Fields.VykonavatelPrehliadky.PropertyName & "!", tVykonavatelPrehliadky.Fields.Vykonavatel.PropertyName)

        Me.BindXpoTextEdit(Me.BTextEditPopisPrehliadky, tPrehliadka.Fields.PopisPrehliadky.PropertyName)

        Me.BindXpoTextEdit(Me.BTextEditPocetNedostatkov, tPrehliadka.Fields.PocetNedostatkov.PropertyName)

        ' The checkbox caption is replaced by a constant after binding, so it does not use the
        ' designer text.
        Me.BCheckDokoncena.Text = EcoSun.Data.Konstanty.STR_PopisAktivityPrehliadkyVtz

        Me.BindXpoRtfPanel(Me.RtFpanelPoznamka, tPrehliadka.Fields.Poznamka.PropertyName)

        ' Grid panels are set up after all field bindings. Completion and marking are applied
        ' next, and then the report, invoicing and work sections are initialised.
        SetGridPanels()

        NastavDokoncenie(False)
        OznaceniePrehliadky()

        InitReviznaSprava()
        InitFakturacia()
        InitVykonyPrac()
    End Sub

    'GridPanels
    Friend Sub SetGridPanels()
        ' The record is cast to tUloha to read its Zariadenie. If it has none, for example a new
        ' record, the parent object is used as the device.
        Dim Zariadenie As tZariadenie = CType(CType(EditObjectPrehliadka, tUloha).Zariadenie, tZariadenie)
        If Zariadenie Is Nothing Then Zariadenie = CType(Me.ParentObject, tZariadenie)

        ' This grid edits the device's "Polozky" collection rather than a collection of the
        ' inspection. Creating new items is disabled and the move-to-items bar item is hidden.
        Me.UPanelGridPolozkyZariadenia1.InitAsChildEdit(Zariadenie, "Polozky", Nothing, Me.AplikaciaWin, True, CType(Nothing, CriteriaOperator), True)
        Me.UPanelGridPolozkyZariadenia1.NovyDisabled = True
        Me.UPanelGridPolozkyZariadenia1.BarPresunutDoPoloziek.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Me.UPanelGridPraca1.InitAsChildEdit(Me.EditObject, tPrehliadka.Fields.Prace.PropertyName, Nothing, Me.AplikaciaWin, True, CType(Nothing, CriteriaOperator), True)

        ' The name and DC_Postfix are set before InitAsChildEdit, so that call runs with these
        ' values already in place.
        Me.UPanelGridNedostatky.Name = "uPanelGridNedostatok_Polozky"
        Me.UPanelGridNedostatky.DC_Postfix = "Polozky"

        Me.UPanelGridNedostatky.InitAsChildEdit(Me.EditObject, tPrehliadka.Fields.Nedostatky.PropertyName, Nothing, Me.AplikaciaWin, True, CType(Nothing, CriteriaOperator), True)


        Me.UPanelGridFile.InitAsChildEdit(Me.EditObject, tPrehliadka.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, True, CType(Nothing, CriteriaOperator), True)
        Me.UPanelGridObrazky.InitAsChildEdit(Me.EditObject, tPrehliadka.Fields.Obrazky.PropertyName, Nothing, Me.AplikaciaWin, True, CType(Nothing, CriteriaOperator), True)
        ' The measurement, switchboard measurement and control grids get explicit editor form
        ' types. The other grids pass Nothing.
        Me.UPanelGridMeranie1.InitAsChildEdit(Me.EditObject, tPrehliadka.Fields.Veliciny.PropertyName, GetType(EditMeranieVelicina), Me.AplikaciaWin, True, CType(Nothing, CriteriaOperator), True)
        Me.UPanelGridMeranieRozvadzac.InitAsChildEdit(Me.EditObject, tPrehliadka.Fields.MeraniaRozvadzaca.PropertyName, GetType(EditMeranieRozvadzac), Me.AplikaciaWin, True, CType(Nothing, CriteriaOperator), True)
        Me.UPanelGridKontrola1.InitAsChildEdit(Me.EditObject, tPrehliadka.Fields.Kontroly.PropertyName, GetType(EditKontrola), Me.AplikaciaWin, True, CType(Nothing, CriteriaOperator), True)
    End Sub


#Region "Fakturácia"

    ''' <summary>
    ''' Adds ctrl to the invoicing layout group with the caption hidden, filling the item's client
    ''' area. For example, pole "Suma" gives an item named "LaySuma" whose text is "Suma".
    ''' </summary>
    Private Function CreateLayoutItem(ByVal pole As String, ByVal ctrl As Control) As LayoutControlItem
        ' AddItem uses pole as the item text; the text is assigned again below before being
        ' hidden.
        Dim lay As LayoutControlItem = CType(LayoutControlGroupFakturacia, LayoutControlGroup).AddItem(pole, ctrl)
        lay.Text = pole
        lay.Name = "Lay" & pole
        lay.FillControlToClientArea = True
        lay.TextVisible = False
        Return lay
    End Function


#End Region
End Class
End Namespace
