Namespace EcoSun.Win.Vtz
Partial Class EditPlynove
    Inherits EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPlynove))
        Dim lookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        '
        'BCalcEditPrevTeplotaOd
        '
        Me.BCalcEditPrevTeplotaOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrevTeplotaOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrevTeplotaOd.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrevTeplotaOd.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditTlakPlynuNadoby
        '
        Me.BCalcEditTlakPlynuNadoby.EnterIndex = 0
        Me.BCalcEditTlakPlynuNadoby.EnterStop = False
        Me.BCalcEditTlakPlynuNadoby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditTlakPlynuNadoby, "BCalcEditTlakPlynuNadoby")
        Me.BCalcEditTlakPlynuNadoby.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTlakPlynuNadoby.Name = "BCalcEditTlakPlynuNadoby"
        Me.BCalcEditTlakPlynuNadoby.NemenitDisabledColor = False
        Me.BCalcEditTlakPlynuNadoby.NezobrazovatKalkulacku = True
        Me.BCalcEditTlakPlynuNadoby.NezobrazovatNulu = False
        Me.BCalcEditTlakPlynuNadoby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditTlakPlynuNadoby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTlakPlynuNadoby.StyleController = Me.BLayoutControl1
        Me.BCalcEditTlakPlynuNadoby.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrevTlak
        '
        Me.BCalcEditPrevTlak.EnterIndex = 0
        Me.BCalcEditPrevTlak.EnterStop = False
        Me.BCalcEditPrevTlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrevTlak, "BCalcEditPrevTlak")
        Me.BCalcEditPrevTlak.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrevTlak.Name = "BCalcEditPrevTlak"
        Me.BCalcEditPrevTlak.NemenitDisabledColor = False
        Me.BCalcEditPrevTlak.NezobrazovatKalkulacku = True
        Me.BCalcEditPrevTlak.NezobrazovatNulu = False
        Me.BCalcEditPrevTlak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrevTlak.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrevTlak.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrevTlak.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditIstenie
        '
        Me.BCalcEditIstenie.EnterIndex = 0
        Me.BCalcEditIstenie.EnterStop = False
        Me.BCalcEditIstenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIstenie, "BCalcEditIstenie")
        Me.BCalcEditIstenie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditIstenie.Name = "BCalcEditIstenie"
        Me.BCalcEditIstenie.NemenitDisabledColor = False
        Me.BCalcEditIstenie.NezobrazovatKalkulacku = True
        Me.BCalcEditIstenie.NezobrazovatNulu = False
        Me.BCalcEditIstenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIstenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditIstenie.StyleController = Me.BLayoutControl1
        Me.BCalcEditIstenie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BEnumGridLookUpEditPalivo
        '
        Me.BEnumGridLookUpEditPalivo.EnterIndex = 0
        Me.BEnumGridLookUpEditPalivo.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPalivo.EnterStop = False
        Me.BEnumGridLookUpEditPalivo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditPalivo, "BEnumGridLookUpEditPalivo")
        Me.BEnumGridLookUpEditPalivo.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditPalivo.Name = "BEnumGridLookUpEditPalivo"
        Me.BEnumGridLookUpEditPalivo.NoUpAndDown = True
        Me.BEnumGridLookUpEditPalivo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPalivo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPalivo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditPalivo.Properties.NullText = resources.GetString("BEnumGridLookUpEditPalivo.Properties.NullText")
        Me.BEnumGridLookUpEditPalivo.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditPracovneMedium
        '
        Me.BEnumGridLookUpEditPracovneMedium.EnterIndex = 0
        Me.BEnumGridLookUpEditPracovneMedium.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPracovneMedium.EnterStop = False
        Me.BEnumGridLookUpEditPracovneMedium.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditPracovneMedium, "BEnumGridLookUpEditPracovneMedium")
        Me.BEnumGridLookUpEditPracovneMedium.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditPracovneMedium.Name = "BEnumGridLookUpEditPracovneMedium"
        Me.BEnumGridLookUpEditPracovneMedium.NoUpAndDown = True
        Me.BEnumGridLookUpEditPracovneMedium.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPracovneMedium.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPracovneMedium.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditPracovneMedium.Properties.NullText = resources.GetString("BEnumGridLookUpEditPracovneMedium.Properties.NullText")
        Me.BEnumGridLookUpEditPracovneMedium.StyleController = Me.BLayoutControl1
        '
        'BCalcEditObjem
        '
        Me.BCalcEditObjem.AllowDrop = True
        Me.BCalcEditObjem.EnterIndex = 0
        Me.BCalcEditObjem.EnterStop = False
        Me.BCalcEditObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditObjem, "BCalcEditObjem")
        Me.BCalcEditObjem.MenuManager = Me.BarManagerEdit
        Me.BCalcEditObjem.Name = "BCalcEditObjem"
        Me.BCalcEditObjem.NemenitDisabledColor = False
        Me.BCalcEditObjem.NezobrazovatKalkulacku = True
        Me.BCalcEditObjem.NezobrazovatNulu = False
        Me.BCalcEditObjem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditObjem.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditObjem.StyleController = Me.BLayoutControl1
        Me.BCalcEditObjem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVystupnaTeplotaPary
        '
        Me.BCalcEditVystupnaTeplotaPary.EnterIndex = 0
        Me.BCalcEditVystupnaTeplotaPary.EnterStop = False
        Me.BCalcEditVystupnaTeplotaPary.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVystupnaTeplotaPary, "BCalcEditVystupnaTeplotaPary")
        Me.BCalcEditVystupnaTeplotaPary.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVystupnaTeplotaPary.Name = "BCalcEditVystupnaTeplotaPary"
        Me.BCalcEditVystupnaTeplotaPary.NemenitDisabledColor = False
        Me.BCalcEditVystupnaTeplotaPary.NezobrazovatKalkulacku = True
        Me.BCalcEditVystupnaTeplotaPary.NezobrazovatNulu = False
        Me.BCalcEditVystupnaTeplotaPary.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVystupnaTeplotaPary.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVystupnaTeplotaPary.StyleController = Me.BLayoutControl1
        Me.BCalcEditVystupnaTeplotaPary.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMinTeplotaNapVody
        '
        Me.BCalcEditMinTeplotaNapVody.EnterIndex = 0
        Me.BCalcEditMinTeplotaNapVody.EnterStop = False
        Me.BCalcEditMinTeplotaNapVody.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMinTeplotaNapVody, "BCalcEditMinTeplotaNapVody")
        Me.BCalcEditMinTeplotaNapVody.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMinTeplotaNapVody.Name = "BCalcEditMinTeplotaNapVody"
        Me.BCalcEditMinTeplotaNapVody.NemenitDisabledColor = False
        Me.BCalcEditMinTeplotaNapVody.NezobrazovatKalkulacku = True
        Me.BCalcEditMinTeplotaNapVody.NezobrazovatNulu = False
        Me.BCalcEditMinTeplotaNapVody.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMinTeplotaNapVody.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMinTeplotaNapVody.StyleController = Me.BLayoutControl1
        Me.BCalcEditMinTeplotaNapVody.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMaxPrevTeplota
        '
        Me.BCalcEditMaxPrevTeplota.EnterIndex = 0
        Me.BCalcEditMaxPrevTeplota.EnterStop = False
        Me.BCalcEditMaxPrevTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMaxPrevTeplota, "BCalcEditMaxPrevTeplota")
        Me.BCalcEditMaxPrevTeplota.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMaxPrevTeplota.Name = "BCalcEditMaxPrevTeplota"
        Me.BCalcEditMaxPrevTeplota.NemenitDisabledColor = False
        Me.BCalcEditMaxPrevTeplota.NezobrazovatKalkulacku = True
        Me.BCalcEditMaxPrevTeplota.NezobrazovatNulu = False
        Me.BCalcEditMaxPrevTeplota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMaxPrevTeplota.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMaxPrevTeplota.StyleController = Me.BLayoutControl1
        Me.BCalcEditMaxPrevTeplota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMaxPrevTlak
        '
        Me.BCalcEditMaxPrevTlak.EnterIndex = 0
        Me.BCalcEditMaxPrevTlak.EnterStop = False
        Me.BCalcEditMaxPrevTlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMaxPrevTlak, "BCalcEditMaxPrevTlak")
        Me.BCalcEditMaxPrevTlak.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMaxPrevTlak.Name = "BCalcEditMaxPrevTlak"
        Me.BCalcEditMaxPrevTlak.NemenitDisabledColor = False
        Me.BCalcEditMaxPrevTlak.NezobrazovatKalkulacku = True
        Me.BCalcEditMaxPrevTlak.NezobrazovatNulu = False
        Me.BCalcEditMaxPrevTlak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMaxPrevTlak.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMaxPrevTlak.StyleController = Me.BLayoutControl1
        Me.BCalcEditMaxPrevTlak.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMnozVyrobPary
        '
        Me.BCalcEditMnozVyrobPary.EnterIndex = 0
        Me.BCalcEditMnozVyrobPary.EnterStop = False
        Me.BCalcEditMnozVyrobPary.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMnozVyrobPary, "BCalcEditMnozVyrobPary")
        Me.BCalcEditMnozVyrobPary.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMnozVyrobPary.Name = "BCalcEditMnozVyrobPary"
        Me.BCalcEditMnozVyrobPary.NemenitDisabledColor = False
        Me.BCalcEditMnozVyrobPary.NezobrazovatKalkulacku = True
        Me.BCalcEditMnozVyrobPary.NezobrazovatNulu = False
        Me.BCalcEditMnozVyrobPary.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMnozVyrobPary.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMnozVyrobPary.StyleController = Me.BLayoutControl1
        Me.BCalcEditMnozVyrobPary.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditElPrikonKotla
        '
        Me.BCalcEditElPrikonKotla.EnterIndex = 0
        Me.BCalcEditElPrikonKotla.EnterStop = False
        Me.BCalcEditElPrikonKotla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditElPrikonKotla, "BCalcEditElPrikonKotla")
        Me.BCalcEditElPrikonKotla.MenuManager = Me.BarManagerEdit
        Me.BCalcEditElPrikonKotla.Name = "BCalcEditElPrikonKotla"
        Me.BCalcEditElPrikonKotla.NemenitDisabledColor = False
        Me.BCalcEditElPrikonKotla.NezobrazovatKalkulacku = True
        Me.BCalcEditElPrikonKotla.NezobrazovatNulu = False
        Me.BCalcEditElPrikonKotla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditElPrikonKotla.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditElPrikonKotla.StyleController = Me.BLayoutControl1
        Me.BCalcEditElPrikonKotla.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVykon40_30St
        '
        Me.BCalcEditVykon40_30St.EnterIndex = 0
        Me.BCalcEditVykon40_30St.EnterStop = False
        Me.BCalcEditVykon40_30St.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVykon40_30St, "BCalcEditVykon40_30St")
        Me.BCalcEditVykon40_30St.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVykon40_30St.Name = "BCalcEditVykon40_30St"
        Me.BCalcEditVykon40_30St.NemenitDisabledColor = False
        Me.BCalcEditVykon40_30St.NezobrazovatKalkulacku = True
        Me.BCalcEditVykon40_30St.NezobrazovatNulu = False
        Me.BCalcEditVykon40_30St.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVykon40_30St.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVykon40_30St.StyleController = Me.BLayoutControl1
        Me.BCalcEditVykon40_30St.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVykon80_60St
        '
        Me.BCalcEditVykon80_60St.EnterIndex = 0
        Me.BCalcEditVykon80_60St.EnterStop = False
        Me.BCalcEditVykon80_60St.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVykon80_60St, "BCalcEditVykon80_60St")
        Me.BCalcEditVykon80_60St.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVykon80_60St.Name = "BCalcEditVykon80_60St"
        Me.BCalcEditVykon80_60St.NemenitDisabledColor = False
        Me.BCalcEditVykon80_60St.NezobrazovatKalkulacku = True
        Me.BCalcEditVykon80_60St.NezobrazovatNulu = False
        Me.BCalcEditVykon80_60St.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVykon80_60St.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVykon80_60St.StyleController = Me.BLayoutControl1
        Me.BCalcEditVykon80_60St.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoDruhMerania
        '
        Me.BLookUpEditXnoDruhMerania.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhMerania.DetailMember = Nothing
        Me.BLookUpEditXnoDruhMerania.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhMerania.EnterIndex = 0
        Me.BLookUpEditXnoDruhMerania.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhMerania.EnterStop = False
        lookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhMerania.Funkcie = lookUpEditFunkcie2
        Me.BLookUpEditXnoDruhMerania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhMerania, "BLookUpEditXnoDruhMerania")
        Me.BLookUpEditXnoDruhMerania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhMerania.Name = "BLookUpEditXnoDruhMerania"
        Me.BLookUpEditXnoDruhMerania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhMerania.NoUpAndDown = True
        Me.BLookUpEditXnoDruhMerania.ParentObject = Nothing
        Me.BLookUpEditXnoDruhMerania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]

    End Sub

End Class
End Namespace
