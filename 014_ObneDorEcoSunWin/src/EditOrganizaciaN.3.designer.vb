Partial Public Class EditOrganizaciaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOrganizaciaN))
        Dim EditorButtonImageOptions23 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BButtonEditMultiLineUpozornenieOpf.Properties.LinesCount = 0
        Me.BButtonEditMultiLineUpozornenieOpf.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.BButtonEditMultiLineUpozornenieOpf.StyleController = Me.LayoutControlOrganizacia
        resources.ApplyResources(Me.BEnumGridLookUpEditVydavatZaCenu, "BEnumGridLookUpEditVydavatZaCenu")
        Me.BEnumGridLookUpEditVydavatZaCenu.EnterIndex = 0
        Me.BEnumGridLookUpEditVydavatZaCenu.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditVydavatZaCenu.EnterStop = False
        Me.BEnumGridLookUpEditVydavatZaCenu.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditVydavatZaCenu.Name = "BEnumGridLookUpEditVydavatZaCenu"
        Me.BEnumGridLookUpEditVydavatZaCenu.NoUpAndDown = True
        Me.BEnumGridLookUpEditVydavatZaCenu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditVydavatZaCenu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditVydavatZaCenu.Properties.NullText = resources.GetString("BEnumGridLookUpEditVydavatZaCenu.Properties.NullText")
        Me.BEnumGridLookUpEditVydavatZaCenu.StyleController = Me.LayoutControlOrganizacia
        resources.ApplyResources(Me.BSpinEditKredit, "BSpinEditKredit")
        Me.BSpinEditKredit.EnterIndex = 0
        Me.BSpinEditKredit.EnterMoveNextControl = True
        Me.BSpinEditKredit.EnterStop = False
        Me.BSpinEditKredit.HodnotaAutomatickyPamatat = False
        Me.BSpinEditKredit.MenuManager = Me.BarManagerEdit
        Me.BSpinEditKredit.Name = "BSpinEditKredit"
        Me.BSpinEditKredit.NemenitDisabledColor = False
        Me.BSpinEditKredit.NezobrazovatKalkulacku = True
        Me.BSpinEditKredit.NezobrazovatNulu = False
        Me.BSpinEditKredit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditKredit.StyleController = Me.LayoutControlOrganizacia
        Me.BSpinEditKredit.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BSpinEditPrekrocenyODni, "BSpinEditPrekrocenyODni")
        Me.BSpinEditPrekrocenyODni.EnterIndex = 0
        Me.BSpinEditPrekrocenyODni.EnterMoveNextControl = True
        Me.BSpinEditPrekrocenyODni.EnterStop = False
        Me.BSpinEditPrekrocenyODni.HodnotaAutomatickyPamatat = False
        Me.BSpinEditPrekrocenyODni.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPrekrocenyODni.Name = "BSpinEditPrekrocenyODni"
        Me.BSpinEditPrekrocenyODni.NemenitDisabledColor = False
        Me.BSpinEditPrekrocenyODni.NezobrazovatKalkulacku = True
        Me.BSpinEditPrekrocenyODni.NezobrazovatNulu = False
        Me.BSpinEditPrekrocenyODni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditPrekrocenyODni.StyleController = Me.LayoutControlOrganizacia
        Me.BSpinEditPrekrocenyODni.ZobrazovatNulyZaDesCiarkou = False
        Me.BLookUpEditXpcPravnaForma.DajLenPrezeranie = False
        Me.BLookUpEditXpcPravnaForma.EditValueObject = Nothing
        Me.BLookUpEditXpcPravnaForma.EnterIndex = 0
        Me.BLookUpEditXpcPravnaForma.EnterMoveNextControl = True
        Me.BLookUpEditXpcPravnaForma.EnterStop = False
        Me.BLookUpEditXpcPravnaForma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPravnaForma, "BLookUpEditXpcPravnaForma")
        Me.BLookUpEditXpcPravnaForma.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPravnaForma.Name = "BLookUpEditXpcPravnaForma"
        Me.BLookUpEditXpcPravnaForma.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPravnaForma.NoUpAndDown = True
        Me.BLookUpEditXpcPravnaForma.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcPravnaForma.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcPravnaForma.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcPravnaForma.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcPravnaForma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPravnaForma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcPravnaForma.Properties.NullText = resources.GetString("BLookUpEditXpcPravnaForma.Properties.NullText")
        Me.BLookUpEditXpcPravnaForma.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXpcPravnaForma.VypniTriBodkyTlacitka = False
        Me.BSimpleButtonZlavy.EnterIndex = 0
        Me.BSimpleButtonZlavy.EnterMoveNextControl = False
        Me.BSimpleButtonZlavy.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonZlavy, "BSimpleButtonZlavy")
        Me.BSimpleButtonZlavy.Name = "BSimpleButtonZlavy"
        Me.BSimpleButtonZlavy.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZlavy.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXnoFyzickaOsoba.DajLenPrezeranie = False
        Me.BLookUpEditXnoFyzickaOsoba.DetailMember = Nothing
        Me.BLookUpEditXnoFyzickaOsoba.EditValueObject = Nothing
        Me.BLookUpEditXnoFyzickaOsoba.EnterIndex = 0
        Me.BLookUpEditXnoFyzickaOsoba.EnterMoveNextControl = True
        Me.BLookUpEditXnoFyzickaOsoba.EnterStop = False
        Me.BLookUpEditXnoFyzickaOsoba.Funkcie = Nothing
        Me.BLookUpEditXnoFyzickaOsoba.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoFyzickaOsoba, "BLookUpEditXnoFyzickaOsoba")
        Me.BLookUpEditXnoFyzickaOsoba.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoFyzickaOsoba.Name = "BLookUpEditXnoFyzickaOsoba"
        Me.BLookUpEditXnoFyzickaOsoba.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoFyzickaOsoba.NoUpAndDown = True
        Me.BLookUpEditXnoFyzickaOsoba.ParentObject = Nothing
        Me.BLookUpEditXnoFyzickaOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoFyzickaOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoFyzickaOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoFyzickaOsoba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoFyzickaOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoFyzickaOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoFyzickaOsoba.Properties.NullText = resources.GetString("BLookUpEditXnoFyzickaOsoba.Properties.NullText")
        Me.BLookUpEditXnoFyzickaOsoba.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXnoFyzickaOsoba.VypniEditTlacitka = False
        Me.BLookUpEditXnoFyzickaOsoba.VypniGridTlacitko = False
        Me.BLookUpEditXnoFyzickaOsoba.VypniNovy = False
        Me.BLookUpEditXnoFyzickaOsoba.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXnoWebPristup.DajLenPrezeranie = False
        Me.BLookUpEditXnoWebPristup.DetailMember = Nothing
        Me.BLookUpEditXnoWebPristup.EditValueObject = Nothing
        Me.BLookUpEditXnoWebPristup.EnterIndex = 0
        Me.BLookUpEditXnoWebPristup.EnterMoveNextControl = True
        Me.BLookUpEditXnoWebPristup.EnterStop = False
        Me.BLookUpEditXnoWebPristup.Funkcie = Nothing
        Me.BLookUpEditXnoWebPristup.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoWebPristup, "BLookUpEditXnoWebPristup")
        Me.BLookUpEditXnoWebPristup.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoWebPristup.Name = "BLookUpEditXnoWebPristup"
        Me.BLookUpEditXnoWebPristup.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoWebPristup.NoUpAndDown = True
        Me.BLookUpEditXnoWebPristup.ParentObject = Nothing
        Me.BLookUpEditXnoWebPristup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoWebPristup.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoWebPristup.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoWebPristup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoWebPristup.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoWebPristup.Properties.NullText = resources.GetString("BLookUpEditXnoWebPristup.Properties.NullText")
        Me.BLookUpEditXnoWebPristup.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXnoWebPristup.VypniEditTlacitka = False
        Me.BLookUpEditXnoWebPristup.VypniGridTlacitko = True
        Me.BLookUpEditXnoWebPristup.VypniNovy = False
        Me.BLookUpEditXnoWebPristup.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXnoHlBanUcet.DajLenPrezeranie = False
        Me.BLookUpEditXnoHlBanUcet.DetailMember = Nothing
        Me.BLookUpEditXnoHlBanUcet.EditValueObject = Nothing
        Me.BLookUpEditXnoHlBanUcet.EnterIndex = 0
        Me.BLookUpEditXnoHlBanUcet.EnterMoveNextControl = True
        Me.BLookUpEditXnoHlBanUcet.EnterStop = False
        Me.BLookUpEditXnoHlBanUcet.Funkcie = Nothing
        Me.BLookUpEditXnoHlBanUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoHlBanUcet, "BLookUpEditXnoHlBanUcet")
        Me.BLookUpEditXnoHlBanUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoHlBanUcet.Name = "BLookUpEditXnoHlBanUcet"
        Me.BLookUpEditXnoHlBanUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoHlBanUcet.NoUpAndDown = True
        Me.BLookUpEditXnoHlBanUcet.ParentObject = Nothing
        Me.BLookUpEditXnoHlBanUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoHlBanUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoHlBanUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoHlBanUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoHlBanUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoHlBanUcet.Properties.NullText = resources.GetString("BLookUpEditXnoHlBanUcet.Properties.NullText")
        Me.BLookUpEditXnoHlBanUcet.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXnoHlBanUcet.VypniEditTlacitka = False
        Me.BLookUpEditXnoHlBanUcet.VypniGridTlacitko = True
        Me.BLookUpEditXnoHlBanUcet.VypniNovy = False
        Me.BLookUpEditXnoHlBanUcet.VypniTriBodkyTlacitka = True
        Me.BTextEditDIC.EnterIndex = 0
        Me.BTextEditDIC.EnterMoveNextControl = True
        Me.BTextEditDIC.EnterStop = False
        Me.BTextEditDIC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDIC, "BTextEditDIC")
        Me.BTextEditDIC.MenuManager = Me.BarManagerEdit
        Me.BTextEditDIC.Name = "BTextEditDIC"
        Me.BTextEditDIC.NoUpAndDown = True
        Me.BTextEditDIC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDIC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDIC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditDIC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditDIC.StyleController = Me.LayoutControlOrganizacia
        resources.ApplyResources(Me.BLookUpPravnySubjekt, "BLookUpPravnySubjekt")
        Me.BLookUpPravnySubjekt.EnterIndex = 0
        Me.BLookUpPravnySubjekt.EnterMoveNextControl = True
        Me.BLookUpPravnySubjekt.EnterStop = False
        Me.BLookUpPravnySubjekt.HodnotaAutomatickyPamatat = True
        Me.BLookUpPravnySubjekt.MenuManager = Me.BarManagerEdit
        Me.BLookUpPravnySubjekt.Name = "BLookUpPravnySubjekt"
        Me.BLookUpPravnySubjekt.NoUpAndDown = True
        Me.BLookUpPravnySubjekt.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpPravnySubjekt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpPravnySubjekt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpPravnySubjekt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpPravnySubjekt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpPravnySubjekt.Properties.NullText = resources.GetString("BLookUpPravnySubjekt.Properties.NullText")
        Me.BLookUpPravnySubjekt.StyleController = Me.LayoutControlOrganizacia
        Me.BGridLookUpEditXnoPartner.CriteriaIgnorovat = False
        Me.BGridLookUpEditXnoPartner.DajLenPrezeranie = False
        Me.BGridLookUpEditXnoPartner.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPartner, "BGridLookUpEditXnoPartner")
        Me.BGridLookUpEditXnoPartner.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPartner.EnterIndex = 0
        Me.BGridLookUpEditXnoPartner.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPartner.EnterStop = False
        Me.BGridLookUpEditXnoPartner.Funkcie = Nothing
        Me.BGridLookUpEditXnoPartner.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoPartner.LinqIFSource = Nothing
        Me.BGridLookUpEditXnoPartner.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPartner.Name = "BGridLookUpEditXnoPartner"
        Me.BGridLookUpEditXnoPartner.NoUpAndDown = True
        Me.BGridLookUpEditXnoPartner.OknoZVonka = False
        Me.BGridLookUpEditXnoPartner.ParentObject = Nothing
        Me.BGridLookUpEditXnoPartner.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPartner.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoPartner.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPartner.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPartner.Properties.NullText = resources.GetString("BGridLookUpEditXnoPartner.Properties.NullText")
        Me.BGridLookUpEditXnoPartner.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoPartner.StyleController = Me.LayoutControlOrganizacia
        Me.BGridLookUpEditXnoPartner.View = Nothing
        Me.BGridLookUpEditXnoPartner.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPartner.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPartner.ZapniPictureButtons = False
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.LayoutControlOrganizacia
        resources.ApplyResources(Me.BSpinEditPrekrocenyKredit, "BSpinEditPrekrocenyKredit")
        Me.BSpinEditPrekrocenyKredit.EnterIndex = 0
        Me.BSpinEditPrekrocenyKredit.EnterMoveNextControl = True
        Me.BSpinEditPrekrocenyKredit.EnterStop = False
        Me.BSpinEditPrekrocenyKredit.HodnotaAutomatickyPamatat = False
        Me.BSpinEditPrekrocenyKredit.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPrekrocenyKredit.Name = "BSpinEditPrekrocenyKredit"
        Me.BSpinEditPrekrocenyKredit.NemenitDisabledColor = False
        Me.BSpinEditPrekrocenyKredit.NezobrazovatKalkulacku = True
        Me.BSpinEditPrekrocenyKredit.NezobrazovatNulu = False
        Me.BSpinEditPrekrocenyKredit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditPrekrocenyKredit.StyleController = Me.LayoutControlOrganizacia
        Me.BSpinEditPrekrocenyKredit.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BSpinEditSplatnost, "BSpinEditSplatnost")
        Me.BSpinEditSplatnost.EnterIndex = 0
        Me.BSpinEditSplatnost.EnterMoveNextControl = True
        Me.BSpinEditSplatnost.EnterStop = False
        Me.BSpinEditSplatnost.HodnotaAutomatickyPamatat = False
        Me.BSpinEditSplatnost.MenuManager = Me.BarManagerEdit
        Me.BSpinEditSplatnost.Name = "BSpinEditSplatnost"
        Me.BSpinEditSplatnost.NemenitDisabledColor = False
        Me.BSpinEditSplatnost.NezobrazovatKalkulacku = True
        Me.BSpinEditSplatnost.NezobrazovatNulu = False
        Me.BSpinEditSplatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditSplatnost.StyleController = Me.LayoutControlOrganizacia
        Me.BSpinEditSplatnost.ZobrazovatNulyZaDesCiarkou = False
        Me.BLookUpEnumTypPartnera.EnterIndex = 0
        Me.BLookUpEnumTypPartnera.EnterMoveNextControl = True
        Me.BLookUpEnumTypPartnera.EnterStop = False
        Me.BLookUpEnumTypPartnera.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEnumTypPartnera, "BLookUpEnumTypPartnera")
        Me.BLookUpEnumTypPartnera.MenuManager = Me.BarManagerEdit
        Me.BLookUpEnumTypPartnera.Name = "BLookUpEnumTypPartnera"
        Me.BLookUpEnumTypPartnera.NoUpAndDown = True
        Me.BLookUpEnumTypPartnera.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEnumTypPartnera.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEnumTypPartnera.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEnumTypPartnera.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEnumTypPartnera.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEnumTypPartnera.Properties.NullText = resources.GetString("BLookUpEnumTypPartnera.Properties.NullText")
        Me.BLookUpEnumTypPartnera.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpSkupinaPartnerov.DajLenPrezeranie = False
        Me.BLookUpSkupinaPartnerov.EditValueObject = Nothing
        Me.BLookUpSkupinaPartnerov.EnterIndex = 0
        Me.BLookUpSkupinaPartnerov.EnterMoveNextControl = True
        Me.BLookUpSkupinaPartnerov.EnterStop = False
        Me.BLookUpSkupinaPartnerov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpSkupinaPartnerov, "BLookUpSkupinaPartnerov")
        Me.BLookUpSkupinaPartnerov.MenuManager = Me.BarManagerEdit
        Me.BLookUpSkupinaPartnerov.Name = "BLookUpSkupinaPartnerov"
        Me.BLookUpSkupinaPartnerov.NoCriteriaAutoHodnota = False
        Me.BLookUpSkupinaPartnerov.NoUpAndDown = True
        Me.BLookUpSkupinaPartnerov.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpSkupinaPartnerov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpSkupinaPartnerov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpSkupinaPartnerov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpSkupinaPartnerov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpSkupinaPartnerov.Properties.NullText = resources.GetString("BLookUpSkupinaPartnerov.Properties.NullText")
        Me.BLookUpSkupinaPartnerov.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpSkupinaPartnerov.VypniTriBodkyTlacitka = False
        Me.BLookUpOrgJed.DajLenPrezeranie = False
        Me.BLookUpOrgJed.EditValueObject = Nothing
        Me.BLookUpOrgJed.EnterIndex = 0
        Me.BLookUpOrgJed.EnterMoveNextControl = True
        Me.BLookUpOrgJed.EnterStop = False
        Me.BLookUpOrgJed.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpOrgJed, "BLookUpOrgJed")
        Me.BLookUpOrgJed.MenuManager = Me.BarManagerEdit
        Me.BLookUpOrgJed.Name = "BLookUpOrgJed"
        Me.BLookUpOrgJed.NoCriteriaAutoHodnota = False
        Me.BLookUpOrgJed.NoUpAndDown = True
        Me.BLookUpOrgJed.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpOrgJed.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpOrgJed.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpOrgJed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpOrgJed.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpOrgJed.Properties.NullText = resources.GetString("BLookUpOrgJed.Properties.NullText")
        Me.BLookUpOrgJed.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpOrgJed.VypniTriBodkyTlacitka = False
        Me.BCheckEditNeplatny.EnterIndex = 0
        Me.BCheckEditNeplatny.EnterMoveNextControl = True
        Me.BCheckEditNeplatny.EnterStop = False
        Me.BCheckEditNeplatny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeplatny, "BCheckEditNeplatny")
        Me.BCheckEditNeplatny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeplatny.Name = "BCheckEditNeplatny"
        Me.BCheckEditNeplatny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNeplatny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNeplatny.Properties.Caption = resources.GetString("BCheckEditNeplatny.Properties.Caption")
        Me.BCheckEditNeplatny.StyleController = Me.LayoutControlOrganizacia
        Me.BHyperLinkEditWeb.EnterMoveNextControl = True
        resources.ApplyResources(Me.BHyperLinkEditWeb, "BHyperLinkEditWeb")
        Me.BHyperLinkEditWeb.Name = "BHyperLinkEditWeb"
        Me.BHyperLinkEditWeb.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.BHyperLinkEditWeb.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpZdroj.DajLenPrezeranie = False
        Me.BLookUpZdroj.EditValueObject = Nothing
        Me.BLookUpZdroj.EnterIndex = 0
        Me.BLookUpZdroj.EnterMoveNextControl = True
        Me.BLookUpZdroj.EnterStop = False
        Me.BLookUpZdroj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpZdroj, "BLookUpZdroj")
        Me.BLookUpZdroj.Name = "BLookUpZdroj"
        Me.BLookUpZdroj.NoCriteriaAutoHodnota = False
        Me.BLookUpZdroj.NoUpAndDown = True
        Me.BLookUpZdroj.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpZdroj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpZdroj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpZdroj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZdroj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpZdroj.Properties.NullText = resources.GetString("BLookUpZdroj.Properties.NullText")
        Me.BLookUpZdroj.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpZdroj.VypniTriBodkyTlacitka = False
        Me.BLookUpDolezitost.DajLenPrezeranie = False
        Me.BLookUpDolezitost.EditValueObject = Nothing
        Me.BLookUpDolezitost.EnterIndex = 0
        Me.BLookUpDolezitost.EnterMoveNextControl = True
        Me.BLookUpDolezitost.EnterStop = False
        Me.BLookUpDolezitost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpDolezitost, "BLookUpDolezitost")
        Me.BLookUpDolezitost.Name = "BLookUpDolezitost"
        Me.BLookUpDolezitost.NoCriteriaAutoHodnota = False
        Me.BLookUpDolezitost.NoUpAndDown = True
        Me.BLookUpDolezitost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpDolezitost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpDolezitost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpDolezitost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpDolezitost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpDolezitost.Properties.NullText = resources.GetString("BLookUpDolezitost.Properties.NullText")
        Me.BLookUpDolezitost.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpDolezitost.VypniTriBodkyTlacitka = False
        Me.BLookUpTypOrganizacie.DajLenPrezeranie = False
        Me.BLookUpTypOrganizacie.EditValueObject = Nothing
        Me.BLookUpTypOrganizacie.EnterIndex = 0
        Me.BLookUpTypOrganizacie.EnterMoveNextControl = True
        Me.BLookUpTypOrganizacie.EnterStop = False
        Me.BLookUpTypOrganizacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpTypOrganizacie, "BLookUpTypOrganizacie")
        Me.BLookUpTypOrganizacie.Name = "BLookUpTypOrganizacie"
        Me.BLookUpTypOrganizacie.NoCriteriaAutoHodnota = False
        Me.BLookUpTypOrganizacie.NoUpAndDown = True
        Me.BLookUpTypOrganizacie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTypOrganizacie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpTypOrganizacie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTypOrganizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypOrganizacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTypOrganizacie.Properties.NullText = resources.GetString("BLookUpTypOrganizacie.Properties.NullText")
        Me.BLookUpTypOrganizacie.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpTypOrganizacie.VypniTriBodkyTlacitka = False
        Me.BLookUpSkupina3.DajLenPrezeranie = False
        Me.BLookUpSkupina3.EditValueObject = Nothing
        Me.BLookUpSkupina3.EnterIndex = 0
        Me.BLookUpSkupina3.EnterMoveNextControl = True
        Me.BLookUpSkupina3.EnterStop = False
        Me.BLookUpSkupina3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpSkupina3, "BLookUpSkupina3")
        Me.BLookUpSkupina3.Name = "BLookUpSkupina3"
        Me.BLookUpSkupina3.NoCriteriaAutoHodnota = False
        Me.BLookUpSkupina3.NoUpAndDown = True
        Me.BLookUpSkupina3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpSkupina3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpSkupina3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpSkupina3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpSkupina3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpSkupina3.Properties.NullText = resources.GetString("BLookUpSkupina3.Properties.NullText")
        Me.BLookUpSkupina3.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpSkupina3.VypniTriBodkyTlacitka = False
        Me.BLookUpSkupina2.DajLenPrezeranie = False
        Me.BLookUpSkupina2.EditValueObject = Nothing
        Me.BLookUpSkupina2.EnterIndex = 0
        Me.BLookUpSkupina2.EnterMoveNextControl = True
        Me.BLookUpSkupina2.EnterStop = False
        Me.BLookUpSkupina2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpSkupina2, "BLookUpSkupina2")
        Me.BLookUpSkupina2.Name = "BLookUpSkupina2"
        Me.BLookUpSkupina2.NoCriteriaAutoHodnota = False
        Me.BLookUpSkupina2.NoUpAndDown = True
        Me.BLookUpSkupina2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpSkupina2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpSkupina2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpSkupina2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpSkupina2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpSkupina2.Properties.NullText = resources.GetString("BLookUpSkupina2.Properties.NullText")
        Me.BLookUpSkupina2.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpSkupina2.VypniTriBodkyTlacitka = False
        Me.BLookUpSkupina1.DajLenPrezeranie = False
        Me.BLookUpSkupina1.EditValueObject = Nothing
        Me.BLookUpSkupina1.EnterIndex = 0
        Me.BLookUpSkupina1.EnterMoveNextControl = True
        Me.BLookUpSkupina1.EnterStop = False
        Me.BLookUpSkupina1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpSkupina1, "BLookUpSkupina1")
        Me.BLookUpSkupina1.Name = "BLookUpSkupina1"
        Me.BLookUpSkupina1.NoCriteriaAutoHodnota = False
        Me.BLookUpSkupina1.NoUpAndDown = True
        Me.BLookUpSkupina1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpSkupina1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpSkupina1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpSkupina1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpSkupina1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpSkupina1.Properties.NullText = resources.GetString("BLookUpSkupina1.Properties.NullText")
        Me.BLookUpSkupina1.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpSkupina1.VypniTriBodkyTlacitka = False
        Me.BTextEditRegCis.EnterIndex = 0
        Me.BTextEditRegCis.EnterMoveNextControl = True
        Me.BTextEditRegCis.EnterStop = False
        Me.BTextEditRegCis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRegCis, "BTextEditRegCis")
        Me.BTextEditRegCis.Name = "BTextEditRegCis"
        Me.BTextEditRegCis.NoUpAndDown = True
        Me.BTextEditRegCis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditRegCis.Properties.AppearanceDisabled.Options.UseForeColor = True
        EditorButtonImageOptions23.Image = My.Resources.Resources.bolocalization_16x16
        Me.BTextEditRegCis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditRegCis.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditRegCis.Properties.Buttons1"), CType(resources.GetObject("BTextEditRegCis.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEditRegCis.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEditRegCis.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditRegCis.Properties.Buttons5"), Boolean), EditorButtonImageOptions23, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BTextEditRegCis.Properties.Buttons6"), resources.GetObject("BTextEditRegCis.Properties.Buttons7"), CType(resources.GetObject("BTextEditRegCis.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditRegCis.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BTextEditRegCis.Properties.Mask.EditMask = resources.GetString("BTextEditRegCis.Properties.Mask.EditMask")
        Me.BTextEditRegCis.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditRegCis.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditRegCis.StyleController = Me.LayoutControlOrganizacia
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterMoveNextControl = True
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditICO, "BTextEditICO")
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
