' A view-only detail panel for the gas equipment record (tVtzZariadeniePlynove) focused in a
' parent grid. InitAsGridChild must run first: it uses the parent's unit of work to fill the
' lookups, fills the enum combos, sets the numeric masks and initializes the nested
' technical-parameter grid. It then registers the panel as a child of the parent grid and performs
' the first bind. ConnectPanelDataSource rebinds every editor to the currently focused row, one
' way only, and clears the editors when no matching row is focused. LenPrezeranie switches the
' editors and the nested grid between editable and view-only.
Namespace EcoSun.Win.Vtz
Public Class TechParamPlynoveVTZV3
    Inherits Fw.Win.bPanelData

    ''' <summary>
    ''' Backing store for LenPrezeranie; it only records the last value assigned and is not re-read
    ''' when controls are added later.
    ''' </summary>
    Private _lenPrezeranie As Boolean

    ''' <summary>
    ''' The designer default is False, which matches the field's initial value, so a panel that was
    ''' never switched stays editable.
    ''' </summary>
    <System.ComponentModel.DefaultValue(False)>
    Public Property LenPrezeranie() As Boolean
        Set(value As Boolean)
            _lenPrezeranie = value
            ' The walk starts at the layout control and recurses into its children, but it skips
            ' uPanelGrid controls. That is why the nested grid gets its own flags on the next two
            ' lines.
            NastavLenNaPrezeranie(BLayoutControlTechParamElektrickeVTZ.Controls, value)
            UPanelGridTechnickeParametre1.jePrezeraciMod = value
            UPanelGridTechnickeParametre1.ZakazEdit = value
        End Set
        Get
            Return _lenPrezeranie
        End Get
    End Property


    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' The order matters: read-only mode is applied before any data is bound, the lookups need the
    ''' parent's Uow, and the binding runs last, once ParentPanel is set.
    ''' </summary>
    Public Sub InitAsGridChild(ByVal lParentPanel As Fw.Win.uPanelGrid, ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        LenPrezeranie = True
        Dim oUow As EcoSun.Data.UnitOfWorkEcoSun = lParentPanel.Uow

        With SubFormPodrobnosti1
            ' Measurement kinds and technical-parameter kinds are both filtered to the gas VTZ
            ' kind through a parameterized criterion. The equipment-kind lookup uses a
            ' gas-specific class and is left unfiltered.
            Fw.Win.SpolFun.BindXpoLookup(.BLookUpEditXnoDruhMerania, "Nazov", New Fw.Data.XPCollectionSun(oUow, GetType(EcoSun.Data.tDruhMerania), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", CType(EcoSun.Data.EnumDruhVTZ.Plynové, EcoSun.Data.EnumDruhVTZ))), "DruhMerania!", New String() {"Nazov"}, Nothing, 0)
            Fw.Win.SpolFun.BindXpoLookup(.BLookUpEditXnoTechnickeParametre, "Nazov", New Fw.Data.XPCollectionSun(oUow, GetType(EcoSun.Data.tDruhTechnickehoParametra), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", CType(EcoSun.Data.EnumDruhVTZ.Plynové, EcoSun.Data.EnumDruhVTZ))), "DruhTechnickehoParametra!", New String() {"Nazov"}, Nothing, 0)
            Fw.Win.SpolFun.BindXpoLookup(.BLookUpEditXnoDruhZariadenia, "Popis", New Fw.Data.XPCollectionSun(oUow, GetType(EcoSun.Data.tDruhZariadeniaPlynove)), "DruhZariadeniaPlynove!", New String() {"Popis"}, Nothing, 0)

            ' The value member must stay "Oid", because BindGridLookupByOid binds EditValue to the
            ' related object's Oid. If the two differ, the lookup cannot find its row.
            .BLookUpEditXnoDruhMerania.Properties.ValueMember = "Oid"
            .BLookUpEditXnoTechnickeParametre.Properties.ValueMember = "Oid"
            .BLookUpEditXnoDruhZariadenia.Properties.ValueMember = "Oid"
        End With

        With TechParamPlynoveVTZ1
            ' Fills the image combos with the enum members, so the enum values bound later on
            ' these editors have a matching item.
            .BImageComboBoxEditPracovneMedium.ResetEnum(GetType(ObneDor.EcoSun.Data.EnumPracovneMedium))
            .BImageComboBoxEditPalivo.ResetEnum(GetType(ObneDor.EcoSun.Data.EnumPalivo))
            .BImageComboBoxEditDruhZemnehoPlynu.ResetEnum(GetType(ObneDor.EcoSun.Data.EnumDruhZemnehoPlynu))
        End With

        ' Masks are set here, before ConnectPanelDataSource binds any values.
        NastavFormatyTechnickychParametrov()
        UPanelGridTechnickeParametre1.InitAsChildPanel(lParentPanel, "TechnickeParametre", Nothing, lAplikaciaWin, False, False)
        ' View mode is assigned again after InitAsChildPanel, so the last values written to the
        ' nested grid are the view-only ones.
        UPanelGridTechnickeParametre1.jePrezeraciMod = True
        UPanelGridTechnickeParametre1.ZakazEdit = True

        Me.ParentPanel = lParentPanel
        ' The Contains check keeps a second InitAsGridChild call from registering this panel
        ' twice.
        If Not ParentPanel.ChildPanels.Contains(Me) Then ParentPanel.ChildPanels.Add(Me)
        ' The first bind uses whatever row the parent grid has focused at this moment.
        ConnectPanelDataSource(ParentPanel)
    End Sub

    ''' <summary>
    ''' TryCast returns Nothing when no row is focused or the focused object is of another type.
    ''' Every editor is then cleared, and the ?. operator passes Nothing to the lookup binders.
    ''' </summary>
    Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As Fw.Win.uPanelGrid)
        Dim oActVtzZariadeniePlynove As EcoSun.Data.tVtzZariadeniePlynove = _
            TryCast(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), EcoSun.Data.tVtzZariadeniePlynove)

        With SubFormPodrobnosti1
            ' Each helper clears an editor's old bindings before adding a new one, so calling this
            ' method on every focus change does not pile up bindings.
            BindGridControl(.BTextEditTypoveOznacenie, "TypoveOznacenie", oActVtzZariadeniePlynove)
            BindGridControl(.BTextEditPopisZariadenia, "Popis", oActVtzZariadeniePlynove)
            BindGridLookupByOid(.BLookUpEditXnoDruhMerania, oActVtzZariadeniePlynove?.DruhMerania)
            BindGridLookupByOid(.BLookUpEditXnoTechnickeParametre, oActVtzZariadeniePlynove?.DruhTechnickehoParametra)
            BindGridLookupByOid(.BLookUpEditXnoDruhZariadenia, oActVtzZariadeniePlynove?.DruhZariadeniaPlynove)
            BindGridControl(.BTextEditOsvedcenie, "Osvedcenie", oActVtzZariadeniePlynove)
        End With
        With TechParamPlynoveVTZ1
            BindGridControl(.BTextEditDruhPlynu, "DruhPlynu", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditPretlakPlynu, "PretlakPlynu", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditPrietokPlynu, "PrietokPlynu", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditPrikon, "Prikon", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditVykon, "Vykon", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditPripajTlak, "PripajTlak", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditSpotrebaPlynu, "SpotrebaPlynu", oActVtzZariadeniePlynove)
            BindGridControl(.BTextEditKategoriaSpotrebica, "KategoriaSpotrebica", oActVtzZariadeniePlynove)
            BindGridControl(.BTextEditVyhotOdvodSpalin, "VyhotOdvodSpalin", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditDlzkaPlynovodu, "DlzkaPlynovodu", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditNajPracTlak, "NajPracTlak", oActVtzZariadeniePlynove)
            BindGridControl(.BTextEditMaterialPotrubia, "MaterialPotrubia", oActVtzZariadeniePlynove)
            BindGridControl(.BTextEditVonkajsiPriemer, "VonkajsiPriemer", oActVtzZariadeniePlynove)
            BindGridControl(.BTextEditZacKonUseku, "ZacKonUseku", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditVstupnyTlak, "VstupnyTlak", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditVystupnyTlak, "VystupnyTlak", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditMaxDovolTlak, "MaxDovolTlak", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditPrietok, "Prietok", oActVtzZariadeniePlynove)
            BindGridControl(.BTextEditDN, "DN", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditPocPripFlias, "PocPripFlias", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditVelkostFlias, "VelkostFlias", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditVykonStanice, "VykonStanice", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditStanVstupTlak, "StanVstupTlak", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditStanVystTlak, "StanVystTlak", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditDlzkaPlynovodu, "DlzkaPlynovodu", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditObsahChladiva, "ObsahChladiva", oActVtzZariadeniePlynove)
            ' The field names must match the properties of tVtzZariadeniePlynove, not the editor
            ' names. For example, the editor BCalcEditVykon80_60St is bound to Vykon80a60St.
            BindGridControl(.BCalcEditVykon80_60St, "Vykon80a60St", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditVykon40_30St, "Vykon40a30St", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditMnozVyrobPary, "MnozVyrobPary", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditElPrikonKotla, "ElPrikonKotla", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditMaxPrevTlak, "MaxPrevTlak", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditMaxPrevTeplota, "MaxPrevTeplota", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditMinTeplotaNapVody, "MinTeplotaNapVody", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditVystupnaTeplotaPary, "VystupnaTeplotaPary", oActVtzZariadeniePlynove)
            BindGridControl(.BImageComboBoxEditPracovneMedium, "PracovneMedium", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditObjem, "Objem", oActVtzZariadeniePlynove)
            BindGridControl(.BImageComboBoxEditPalivo, "Palivo", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditTlakPlynuNadoby, "TlakPlynuNadoby", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditIstenie, "Istenie", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditPrevTlak, "PrevTlak", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditPrevTeplotaOd, "PrevTeplotaOd", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditPrevTeplotaDo, "PrevTeplotaDo", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditVstupnyPretlakPlynu, "VstupnyPretlakPlynu", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditSkusobnyTlak, "SkusobnyTlak", oActVtzZariadeniePlynove)
            BindGridControl(.BImageComboBoxEditDruhZemnehoPlynu, "DruhZemnehoPlynu", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditMernaHmotnost, "MernaHmotnost", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditVyhrevnost, "Vyhrevnost", oActVtzZariadeniePlynove)
            BindGridControl(.BTextEditVybusnaKoncentracia, "VybusnaKoncentracia", oActVtzZariadeniePlynove)
            BindGridControl(.BTextEditPrevadzkovyTlak, "PrevadzkovyTlak", oActVtzZariadeniePlynove)
        End With
        With SubFormCena1
            ' These price fields use the same one-way binding as the technical fields, including
            ' the NezobrazovatCenu checkbox.
            BindGridControl(.BCalcEditCena, "Cena", oActVtzZariadeniePlynove)
            BindGridControl(.BCalcEditCelkovaCena, "CelkovaCena", oActVtzZariadeniePlynove)
            BindGridControl(.BCheckEditNezobrazovatCenu, "NezobrazovatCenu", oActVtzZariadeniePlynove)
        End With
    End Sub

    ''' <summary>
    ''' Each mask is paired with a precision that has the same number of decimals. For example,
    ''' "##0.0" with precision 1 shows one decimal digit, and "##0" with precision 0 shows none.
    ''' </summary>
    Private Sub NastavFormatyTechnickychParametrov()
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditPrikon, "##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditVykon, "### ##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditVykon80_60St, "##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditVykon40_30St, "##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditMnozVyrobPary, "### ##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditElPrikonKotla, "##0", 0)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditMaxPrevTlak, "##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditMaxPrevTeplota, "##0.0", 1)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditMinTeplotaNapVody, "##0.0", 1)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditVystupnaTeplotaPary, "##0.0", 1)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditObjem, "## ##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditTlakPlynuNadoby, "##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditIstenie, "##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditPrevTlak, "##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditPrevTeplotaOd, "##0.0", 1)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditPrevTeplotaDo, "##0.0", 1)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditVstupnyPretlakPlynu, "##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditSkusobnyTlak, "##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditMernaHmotnost, "##0.00", 2)
        NastavFormat(TechParamPlynoveVTZ1.BCalcEditVyhrevnost, "##0.00", 2)
    End Sub

    Private Shared Sub NastavFormat(ByVal editor As Fw.Win.bCalcEdit, ByVal editMask As String, ByVal precision As Integer)
        ' With the edit mask also used as the display format, a value looks the same whether or
        ' not the editor has focus.
        editor.Properties.Mask.UseMaskAsDisplayFormat = True
        editor.Properties.Mask.EditMask = editMask
        editor.Properties.Precision = precision
    End Sub


    ''' <summary>
    ''' Walks a control tree depth-first. Each BaseEdit gets ReadOnly = value, lookups also lose
    ''' their buttons and shortcuts, and containers are walked again through their own Controls.
    ''' </summary>
    Private Shared Sub NastavLenNaPrezeranie(ByVal controls As Control.ControlCollection, ByVal value As Boolean)
        For Each Control As Control In controls
            ' Continue For skips the grid panel and, with it, the recursion into its children, so
            ' nothing inside a nested grid is touched here.
            If TypeOf (Control) Is Fw.Win.uPanelGrid Then Continue For
            Dim xEdit = TryCast(Control, DevExpress.XtraEditors.BaseEdit)
            If xEdit IsNot Nothing Then
                ' This applies to every BaseEdit, lookups included, before the lookup-specific
                ' settings below.
                xEdit.Properties.ReadOnly = value ' prechodne nastavenie
            End If
            ' The lookup inherits from BaseEdit, so it already got ReadOnly above. The lines below
            ' also turn off its own buttons and popup behaviour.
            Dim xLookUp = TryCast(Control, Fw.Win.bLookUpEditXno)
            If xLookUp IsNot Nothing Then
                xLookUp.DajLenPrezeranie = value
                xLookUp.VypniEditTlacitka = value
                xLookUp.VypniNovy = value
                xLookUp.VypniTriBodkyTlacitka = value
                xLookUp.VypniGridTlacitko = value
                ' True blocks the dropdown. False restores Default instead of forcing True, so the
                ' editor's normal rule applies again.
                xLookUp.Properties.AllowDropDownWhenReadOnly = If(value = True, DevExpress.Utils.DefaultBoolean.False, DevExpress.Utils.DefaultBoolean.Default)
                ' New Up, Edit buttons
                For Each oEditorButton As DevExpress.XtraEditors.Controls.EditorButton In xLookUp.Properties.Buttons
                    ' Every button is both hidden and disabled in view mode, and both are restored
                    ' when value is False.
                    oEditorButton.Visible = Not value
                    oEditorButton.Enabled = Not value
                Next
                ' Delete-to-clear and space-to-open are the inverse of view mode, so they are off
                ' while the panel is view-only.
                xLookUp.OnDelSetNothing = Not value
                xLookUp.OnSpaceOpenPopup = Not value
            End If
            ' pre potomkov spustime rekuerzne
            If Control.HasChildren Then Call NastavLenNaPrezeranie(Control.Controls, value)
        Next
    End Sub

    ''' <summary>
    ''' Binds one editor to one property of the equipment object. DataSourceUpdateMode.Never keeps
    ''' the binding one way, so edits are never written back to the object, and formatting is
    ''' enabled so values can be converted for display.
    ''' </summary>
    Private Shared Sub BindGridControl(
        ByVal editor As DevExpress.XtraEditors.BaseEdit,
        ByVal fieldName As String,
        ByVal zariadenie As EcoSun.Data.tVtzZariadeniePlynove
    )
        editor.DataBindings.Clear()
        ' With no object, the binding is dropped and the shown value is cleared, so values from
        ' the previous row do not remain.
        If zariadenie Is Nothing Then
            editor.EditValue = Nothing
            Exit Sub
        End If
        editor.DataBindings.Add(
            New System.Windows.Forms.Binding("EditValue", zariadenie, fieldName, True, DataSourceUpdateMode.Never)
        )
    End Sub

    ''' <summary>
    ''' Binds the lookup's EditValue to the Oid of the related object itself, not to a property path
    ''' on the equipment. If the equipment's reference changes, the lookup keeps showing the old
    ''' object until ConnectPanelDataSource runs again.
    ''' </summary>
    Private Shared Sub BindGridLookupByOid(
        ByVal editor As Fw.Win.bLookUpEditXno,
        ByVal lookupValue As Fw.Data.XPObjectObneDor
    )
        editor.DataBindings.Clear()
        ' A missing related object, or a missing equipment row passed in through ?., leaves the
        ' lookup empty.
        If lookupValue Is Nothing Then
            editor.EditValue = Nothing
            Exit Sub
        End If
        editor.DataBindings.Add(
            New System.Windows.Forms.Binding("EditValue", lookupValue, "Oid", True, DataSourceUpdateMode.Never)
        )
    End Sub
End Class
End Namespace
