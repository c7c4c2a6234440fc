Namespace EcoSun.Win.Fenrevel
Partial Class EditVE
    Inherits EditDokladExterny
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVE))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions21 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLookUpEditXpcDopravaIntrastat.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDopravaIntrastat.Name = "BLookUpEditXpcDopravaIntrastat"
        Me.BLookUpEditXpcDopravaIntrastat.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDopravaIntrastat.NoUpAndDown = True
        Me.BLookUpEditXpcDopravaIntrastat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDopravaIntrastat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDopravaIntrastat.Properties.NullValuePrompt = resources.GetString("BLookUpEditXpcDopravaIntrastat.Properties.NullValuePrompt")
        Me.BLookUpEditXpcDopravaIntrastat.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDopravaIntrastat.VypniTriBodkyTlacitka = False
        '
        'BTextEditCisloObj
        '
        Me.BTextEditCisloObj.EnterIndex = 0
        Me.BTextEditCisloObj.EnterStop = False
        Me.BTextEditCisloObj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloObj, "BTextEditCisloObj")
        Me.BTextEditCisloObj.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloObj.Name = "BTextEditCisloObj"
        Me.BTextEditCisloObj.NoUpAndDown = True
        Me.BTextEditCisloObj.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloObj.StyleController = Me.BLayoutControl1
        '
        'BLabelControlMarza
        '
        Me.BLabelControlMarza.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlMarza, "BLabelControlMarza")
        Me.BLabelControlMarza.Name = "BLabelControlMarza"
        Me.BLabelControlMarza.StyleController = Me.BLayoutControl1
        '
        'BSearchLookPrevadzka
        '
        Me.BSearchLookPrevadzka.CriteriaIgnorovat = False
        Me.BSearchLookPrevadzka.DajLenPrezeranie = False
        Me.BSearchLookPrevadzka.DetailMember = Nothing
        Me.BSearchLookPrevadzka.EditValueObject = Nothing
        Me.BSearchLookPrevadzka.EnterIndex = 5
        Me.BSearchLookPrevadzka.EnterMoveNextControl = True
        Me.BSearchLookPrevadzka.EnterStop = True
        Me.BSearchLookPrevadzka.Funkcie = Nothing
        Me.BSearchLookPrevadzka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookPrevadzka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookPrevadzka, "BSearchLookPrevadzka")
        Me.BSearchLookPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookPrevadzka.Name = "BSearchLookPrevadzka"
        Me.BSearchLookPrevadzka.NoUpAndDown = True
        Me.BSearchLookPrevadzka.OknoZVonka = False
        Me.BSearchLookPrevadzka.ParentObject = Nothing
        Me.BSearchLookPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookPrevadzka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookPrevadzka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookPrevadzka.Properties.NullText = resources.GetString("BSearchLookPrevadzka.Properties.NullText")
        Me.BSearchLookPrevadzka.Properties.PopupView = Me.GridView6
        Me.BSearchLookPrevadzka.StyleController = Me.BLayoutControl1
        Me.BSearchLookPrevadzka.View = Nothing
        Me.BSearchLookPrevadzka.VypniEditTlacitka = False
        Me.BSearchLookPrevadzka.VypniTriBodkyTlacitka = False
        Me.BSearchLookPrevadzka.ZapniPictureButtons = False
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'BTextEditVS
        '
        Me.BTextEditVS.EnterIndex = 0
        Me.BTextEditVS.EnterStop = False
        Me.BTextEditVS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVS, "BTextEditVS")
        Me.BTextEditVS.MenuManager = Me.BarManagerEdit
        Me.BTextEditVS.Name = "BTextEditVS"
        Me.BTextEditVS.NoUpAndDown = True
        Me.BTextEditVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS.StyleController = Me.BLayoutControl1
        '
        'BTextEditICO
        '
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditICO, "BTextEditICO")
        Me.BTextEditICO.MenuManager = Me.BarManagerEdit
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditICO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditICO.Properties.Buttons1"), CType(resources.GetObject("BTextEditICO.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEditICO.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BTextEditICO.Properties.Buttons6"), CType(resources.GetObject("BTextEditICO.Properties.Buttons7"), Object), CType(resources.GetObject("BTextEditICO.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditICO.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BTextEditICO.StyleController = Me.BLayoutControl1
        '
        'BLabelControl2
        '
        Me.BLabelControl2.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl2, "BLabelControl2")
        Me.BLabelControl2.Name = "BLabelControl2"
        Me.BLabelControl2.StyleController = Me.BLayoutControl1
        '
        'BLabelControl1
        '
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditFormaUhrady
        '
        Me.BImageComboBoxEditFormaUhrady.EnterIndex = 0
        Me.BImageComboBoxEditFormaUhrady.EnterStop = False
        Me.BImageComboBoxEditFormaUhrady.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxEditFormaUhrady, "BImageComboBoxEditFormaUhrady")
        Me.BImageComboBoxEditFormaUhrady.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditFormaUhrady.Name = "BImageComboBoxEditFormaUhrady"
        Me.BImageComboBoxEditFormaUhrady.NoUpAndDown = True
        Me.BImageComboBoxEditFormaUhrady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditFormaUhrady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditFormaUhrady.StyleController = Me.BLayoutControl1
        '
        'BImageComboDphVypocet
        '
        Me.BImageComboDphVypocet.EnterIndex = 0
        Me.BImageComboDphVypocet.EnterStop = False
        Me.BImageComboDphVypocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboDphVypocet, "BImageComboDphVypocet")
        Me.BImageComboDphVypocet.MenuManager = Me.BarManagerEdit
        Me.BImageComboDphVypocet.Name = "BImageComboDphVypocet"
        Me.BImageComboDphVypocet.NoUpAndDown = True
        Me.BImageComboDphVypocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboDphVypocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboDphVypocet.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDph68D
        '
        Me.BCheckEditDph68D.EnterIndex = 0
        Me.BCheckEditDph68D.EnterStop = False
        Me.BCheckEditDph68D.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDph68D, "BCheckEditDph68D")
        Me.BCheckEditDph68D.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDph68D.Name = "BCheckEditDph68D"
        Me.BCheckEditDph68D.Properties.Caption = resources.GetString("BCheckEditDph68D.Properties.Caption")
        Me.BCheckEditDph68D.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'ButtonEditKurz
        '
        Me.ButtonEditKurz.CheckButtonZadavatVMene = Nothing
        Me.ButtonEditKurz.CheckEditCM = Nothing
        Me.ButtonEditKurz.DateEditDatumKurzu = Nothing
        Me.ButtonEditKurz.EditForm = Nothing
        Me.ButtonEditKurz.EnterIndex = 0
        Me.ButtonEditKurz.EnterStop = False
        Me.ButtonEditKurz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ButtonEditKurz, "ButtonEditKurz")
        Me.ButtonEditKurz.LookUpEditMena = Nothing
        Me.ButtonEditKurz.MenaKurzu = Nothing
        Me.ButtonEditKurz.MenuManager = Me.BarManagerEdit
        Me.ButtonEditKurz.Name = "ButtonEditKurz"
        Me.ButtonEditKurz.NeaktualizujKurz = False
        Me.ButtonEditKurz.NoUpAndDown = True
        Me.ButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditKurz.StyleController = Me.BLayoutControl1
        Me.ButtonEditKurz.VypniTriBodkyTlacitka = False
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.NoRestoreFromStorage = False
        Me.XtraTabControl1.SelectedTabPage = Me.TabPagePolozky
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPageSumarDphZlavy, Me.TabPageDPH, Me.BXtraTabPageUhrady, Me.TabPageKontaciaFA, Me.TabPageKontaciaSkl, Me.TabPagePoznamka, Me.TabPagePrilohy, Me.TabPageTexty, Me.TabPageTextyNaDL, Me.TabPageObjednavky, Me.TabPageDodacieListy, Me.TabPagePaletySSCC, Me.TabPageSarze, Me.TabPagePozicie})
        Me.XtraTabControl1.TabStop = False
        '
        'TabPagePolozky
        '
        Me.TabPagePolozky.Appearance.HeaderActive.FontStyleDelta = CType(resources.GetObject("TabPagePolozky.Appearance.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.TabPagePolozky.Appearance.HeaderActive.Options.UseFont = True
        Me.TabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePolozky, "TabPagePolozky")
        Me.TabPagePolozky.Visibility = True
        '
        'TabPageSumarDphZlavy
        '
        Me.TabPageSumarDphZlavy.Appearance.HeaderActive.FontStyleDelta = CType(resources.GetObject("TabPageSumarDphZlavy.Appearance.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.TabPageSumarDphZlavy.Appearance.HeaderActive.Options.UseFont = True
        Me.TabPageSumarDphZlavy.ImageOptions.Image = My.Resources.Resources.pivotgrid_16x16
        Me.TabPageSumarDphZlavy.Name = "TabPageSumarDphZlavy"
        Me.TabPageSumarDphZlavy.PageVisibleByUser = True
        Me.TabPageSumarDphZlavy.PageVisibleOnFirstStart = True
        Me.TabPageSumarDphZlavy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageSumarDphZlavy, "TabPageSumarDphZlavy")
        Me.TabPageSumarDphZlavy.Visibility = True
        '
        'TabPageDPH
        '
        Me.TabPageDPH.Appearance.HeaderActive.FontStyleDelta = CType(resources.GetObject("TabPageDPH.Appearance.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.TabPageDPH.Appearance.HeaderActive.Options.UseFont = True
        Me.TabPageDPH.ImageOptions.Image = My.Resources.Resources.DphDoklad
        Me.TabPageDPH.Name = "TabPageDPH"
        Me.TabPageDPH.PageVisibleByUser = True
        Me.TabPageDPH.PageVisibleOnFirstStart = False
        Me.TabPageDPH.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageDPH, "TabPageDPH")
        Me.TabPageDPH.Visibility = True
        '
        'BXtraTabPageUhrady
        '
        Me.BXtraTabPageUhrady.Appearance.HeaderActive.FontStyleDelta = CType(resources.GetObject("BXtraTabPageUhrady.Appearance.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BXtraTabPageUhrady.Appearance.HeaderActive.Options.UseFont = True
        Me.BXtraTabPageUhrady.ImageOptions.Image = My.Resources.Resources.uhrady_prijate
        Me.BXtraTabPageUhrady.Name = "BXtraTabPageUhrady"
        Me.BXtraTabPageUhrady.PageVisibleByUser = True
        Me.BXtraTabPageUhrady.PageVisibleOnFirstStart = True
        Me.BXtraTabPageUhrady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageUhrady, "BXtraTabPageUhrady")
        Me.BXtraTabPageUhrady.Visibility = True
        '
        'TabPageKontaciaFA
        '
        Me.TabPageKontaciaFA.Appearance.HeaderActive.FontStyleDelta = CType(resources.GetObject("TabPageKontaciaFA.Appearance.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.TabPageKontaciaFA.Appearance.HeaderActive.Options.UseFont = True
        Me.TabPageKontaciaFA.ImageOptions.Image = My.Resources.Resources.kontacia
        Me.TabPageKontaciaFA.Name = "TabPageKontaciaFA"
        Me.TabPageKontaciaFA.PageVisibleByUser = True
        Me.TabPageKontaciaFA.PageVisibleOnFirstStart = False
        Me.TabPageKontaciaFA.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageKontaciaFA, "TabPageKontaciaFA")
        Me.TabPageKontaciaFA.Visibility = True
        '
        'TabPageKontaciaSkl
        '
        Me.TabPageKontaciaSkl.Appearance.HeaderActive.FontStyleDelta = CType(resources.GetObject("TabPageKontaciaSkl.Appearance.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.TabPageKontaciaSkl.Appearance.HeaderActive.Options.UseFont = True
        Me.TabPageKontaciaSkl.ImageOptions.Image = My.Resources.Resources.kontacia
        Me.TabPageKontaciaSkl.Name = "TabPageKontaciaSkl"
        Me.TabPageKontaciaSkl.PageVisibleByUser = True
        Me.TabPageKontaciaSkl.PageVisibleOnFirstStart = False
        Me.TabPageKontaciaSkl.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageKontaciaSkl, "TabPageKontaciaSkl")
        Me.TabPageKontaciaSkl.Visibility = True
        '
        'TabPagePoznamka
        '
        Me.TabPagePoznamka.Appearance.HeaderActive.FontStyleDelta = CType(resources.GetObject("TabPagePoznamka.Appearance.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.TabPagePoznamka.Appearance.HeaderActive.Options.UseFont = True
        Me.TabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePoznamka, "TabPagePoznamka")
        Me.TabPagePoznamka.Visibility = True
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.Appearance.HeaderActive.FontStyleDelta = CType(resources.GetObject("TabPagePrilohy.Appearance.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.TabPagePrilohy.Appearance.HeaderActive.Options.UseFont = True
        Me.TabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = False
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
        Me.TabPagePrilohy.Visibility = True
        '
        'TabPageTexty
        '
        Me.TabPageTexty.Appearance.HeaderActive.FontStyleDelta = CType(resources.GetObject("TabPageTexty.Appearance.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.TabPageTexty.Appearance.HeaderActive.Options.UseFont = True
        Me.TabPageTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.TabPageTexty.Name = "TabPageTexty"
        Me.TabPageTexty.PageVisibleByUser = True
        Me.TabPageTexty.PageVisibleOnFirstStart = True
        Me.TabPageTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageTexty, "TabPageTexty")
        Me.TabPageTexty.Visibility = True
        '
        'TabPageTextyNaDL
        '
        Me.TabPageTextyNaDL.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.TabPageTextyNaDL.Name = "TabPageTextyNaDL"
        Me.TabPageTextyNaDL.PageVisibleByUser = True
        Me.TabPageTextyNaDL.PageVisibleOnFirstStart = True
        Me.TabPageTextyNaDL.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageTextyNaDL, "TabPageTextyNaDL")
        Me.TabPageTextyNaDL.Visibility = True
        '
        'TabPageObjednavky
        '
        Me.TabPageObjednavky.Appearance.HeaderActive.FontStyleDelta = CType(resources.GetObject("TabPageObjednavky.Appearance.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.TabPageObjednavky.Appearance.HeaderActive.Options.UseFont = True
        Me.TabPageObjednavky.ImageOptions.Image = My.Resources.Resources.objd
        Me.TabPageObjednavky.Name = "TabPageObjednavky"
        Me.TabPageObjednavky.PageVisibleByUser = True
        Me.TabPageObjednavky.PageVisibleOnFirstStart = True
        Me.TabPageObjednavky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageObjednavky, "TabPageObjednavky")
        Me.TabPageObjednavky.Visibility = True
        '
        'TabPageDodacieListy
        '
        Me.TabPageDodacieListy.ImageOptions.Image = My.Resources.Resources.vedl
        Me.TabPageDodacieListy.Name = "TabPageDodacieListy"
        Me.TabPageDodacieListy.PageVisibleByUser = True
        Me.TabPageDodacieListy.PageVisibleOnFirstStart = True
        Me.TabPageDodacieListy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageDodacieListy, "TabPageDodacieListy")
        Me.TabPageDodacieListy.Visibility = True
        '
        'TabPagePaletySSCC
        '
        Me.TabPagePaletySSCC.Controls.Add(Me.UPanelPaletySSCC)
        Me.TabPagePaletySSCC.ImageOptions.Image = My.Resources.Resources.SkladObal
        Me.TabPagePaletySSCC.Name = "TabPagePaletySSCC"
        Me.TabPagePaletySSCC.PageVisibleByUser = True
        Me.TabPagePaletySSCC.PageVisibleOnFirstStart = True
        Me.TabPagePaletySSCC.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePaletySSCC, "TabPagePaletySSCC")
        Me.TabPagePaletySSCC.Visibility = True
        '
        'UPanelPaletySSCC
        '
        resources.ApplyResources(Me.UPanelPaletySSCC, "UPanelPaletySSCC")
        Me.UPanelPaletySSCC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UPanelPaletySSCC.Name = "UPanelPaletySSCC"
        '
        'TabPageSarze
        '
        Me.TabPageSarze.ImageOptions.Image = My.Resources.Resources.converttorange_16x16
        Me.TabPageSarze.Name = "TabPageSarze"
        Me.TabPageSarze.PageVisibleByUser = True
        Me.TabPageSarze.PageVisibleOnFirstStart = False
        Me.TabPageSarze.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageSarze, "TabPageSarze")
        Me.TabPageSarze.Visibility = True
        '
        'TabPagePozicie
        '
        Me.TabPagePozicie.ImageOptions.Image = My.Resources.Resources.SkladPozicia
        Me.TabPagePozicie.Name = "TabPagePozicie"
        Me.TabPagePozicie.PageVisibleByUser = True
        Me.TabPagePozicie.PageVisibleOnFirstStart = True
        Me.TabPagePozicie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePozicie, "TabPagePozicie")
        Me.TabPagePozicie.Visibility = True
        '
        'BTextEditVlICDPH
        '
        Me.BTextEditVlICDPH.EnterIndex = 0
        Me.BTextEditVlICDPH.EnterMoveNextControl = True
        Me.BTextEditVlICDPH.EnterStop = False
        Me.BTextEditVlICDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVlICDPH, "BTextEditVlICDPH")
        Me.BTextEditVlICDPH.MenuManager = Me.BarManagerEdit
        Me.BTextEditVlICDPH.Name = "BTextEditVlICDPH"
        Me.BTextEditVlICDPH.NoUpAndDown = True
        Me.BTextEditVlICDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVlICDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVlICDPH.Properties.[ReadOnly] = True
        Me.BTextEditVlICDPH.ReadOnlyKeepNormalColors = True
        Me.BTextEditVlICDPH.StyleController = Me.BLayoutControl1
        '
        'BTextEditDatRoz
        '
        Me.BTextEditDatRoz.EnterIndex = 0
        Me.BTextEditDatRoz.EnterMoveNextControl = True
        Me.BTextEditDatRoz.EnterStop = False
        Me.BTextEditDatRoz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDatRoz, "BTextEditDatRoz")
        Me.BTextEditDatRoz.Name = "BTextEditDatRoz"
        Me.BTextEditDatRoz.NoUpAndDown = True
        Me.BTextEditDatRoz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDatRoz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDatRoz.Properties.[ReadOnly] = True
        Me.BTextEditDatRoz.ReadOnlyKeepNormalColors = True
        Me.BTextEditDatRoz.StyleController = Me.BLayoutControl1
        '
        'BTextEditRozvoz
        '
        Me.BTextEditRozvoz.EnterIndex = 0
        Me.BTextEditRozvoz.EnterMoveNextControl = True
        Me.BTextEditRozvoz.EnterStop = False
        Me.BTextEditRozvoz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRozvoz, "BTextEditRozvoz")
        Me.BTextEditRozvoz.Name = "BTextEditRozvoz"
        Me.BTextEditRozvoz.NoUpAndDown = True
        Me.BTextEditRozvoz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditRozvoz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRozvoz.Properties.[ReadOnly] = True
        Me.BTextEditRozvoz.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozvoz.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonRozvoz
        '
        Me.BSimpleButtonRozvoz.EnterIndex = 0
        Me.BSimpleButtonRozvoz.EnterMoveNextControl = False
        Me.BSimpleButtonRozvoz.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonRozvoz, "BSimpleButtonRozvoz")
        Me.BSimpleButtonRozvoz.Name = "BSimpleButtonRozvoz"
        Me.BSimpleButtonRozvoz.PaintDisabledAsEnabled = False
        Me.BSimpleButtonRozvoz.StyleController = Me.BLayoutControl1
        '
        'BCalcEditTrvanieVykladky
        '
        Me.BCalcEditTrvanieVykladky.EnterIndex = 0
        Me.BCalcEditTrvanieVykladky.EnterStop = False
        Me.BCalcEditTrvanieVykladky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditTrvanieVykladky, "BCalcEditTrvanieVykladky")
        Me.BCalcEditTrvanieVykladky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTrvanieVykladky.Name = "BCalcEditTrvanieVykladky"
        Me.BCalcEditTrvanieVykladky.NemenitDisabledColor = False
        Me.BCalcEditTrvanieVykladky.NezobrazovatKalkulacku = True
        Me.BCalcEditTrvanieVykladky.NezobrazovatNulu = False
        Me.BCalcEditTrvanieVykladky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditTrvanieVykladky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditTrvanieVykladky.Properties.Buttons1"), CType(resources.GetObject("BCalcEditTrvanieVykladky.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditTrvanieVykladky.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditTrvanieVykladky.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditTrvanieVykladky.Properties.Buttons5"), Boolean), EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BCalcEditTrvanieVykladky.Properties.Buttons6"), CType(resources.GetObject("BCalcEditTrvanieVykladky.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditTrvanieVykladky.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditTrvanieVykladky.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditTrvanieVykladky.StyleController = Me.BLayoutControl1
        Me.BCalcEditTrvanieVykladky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCelkovyObjem
        '
        Me.BCalcEditCelkovyObjem.EnterIndex = 0
        Me.BCalcEditCelkovyObjem.EnterStop = False
        Me.BCalcEditCelkovyObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCelkovyObjem, "BCalcEditCelkovyObjem")
        Me.BCalcEditCelkovyObjem.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCelkovyObjem.Name = "BCalcEditCelkovyObjem"
        Me.BCalcEditCelkovyObjem.NemenitDisabledColor = False
        Me.BCalcEditCelkovyObjem.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkovyObjem.NezobrazovatNulu = False
        Me.BCalcEditCelkovyObjem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCelkovyObjem.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditCelkovyObjem.Properties.Buttons1"), CType(resources.GetObject("BCalcEditCelkovyObjem.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditCelkovyObjem.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditCelkovyObjem.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditCelkovyObjem.Properties.Buttons5"), Boolean), EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, resources.GetString("BCalcEditCelkovyObjem.Properties.Buttons6"), CType(resources.GetObject("BCalcEditCelkovyObjem.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditCelkovyObjem.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditCelkovyObjem.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditCelkovyObjem.StyleController = Me.BLayoutControl1
        Me.BCalcEditCelkovyObjem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCelkovaHmotnost
        '
        Me.BCalcEditCelkovaHmotnost.EnterIndex = 0
        Me.BCalcEditCelkovaHmotnost.EnterStop = False
        Me.BCalcEditCelkovaHmotnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCelkovaHmotnost, "BCalcEditCelkovaHmotnost")
        Me.BCalcEditCelkovaHmotnost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCelkovaHmotnost.Name = "BCalcEditCelkovaHmotnost"
        Me.BCalcEditCelkovaHmotnost.NemenitDisabledColor = False
        Me.BCalcEditCelkovaHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkovaHmotnost.NezobrazovatNulu = False
        Me.BCalcEditCelkovaHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCelkovaHmotnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditCelkovaHmotnost.Properties.Buttons1"), CType(resources.GetObject("BCalcEditCelkovaHmotnost.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditCelkovaHmotnost.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditCelkovaHmotnost.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditCelkovaHmotnost.Properties.Buttons5"), Boolean), EditorButtonImageOptions21, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, resources.GetString("BCalcEditCelkovaHmotnost.Properties.Buttons6"), CType(resources.GetObject("BCalcEditCelkovaHmotnost.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditCelkovaHmotnost.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditCelkovaHmotnost.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditCelkovaHmotnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditCelkovaHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditDobropis
        '
        Me.BCheckEditDobropis.EnterIndex = 0
        Me.BCheckEditDobropis.EnterMoveNextControl = True
        Me.BCheckEditDobropis.EnterStop = False
        Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDobropis, "BCheckEditDobropis")
        Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
        Me.BCheckEditDobropis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDobropis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDobropis.Properties.Caption = resources.GetString("BCheckEditDobropis.Properties.Caption")
        Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
        '
        'bCheckButtonZadavatVMene
        '
        Me.bCheckButtonZadavatVMene.EnterMoveNextControl = True
        resources.ApplyResources(Me.bCheckButtonZadavatVMene, "bCheckButtonZadavatVMene")
        Me.bCheckButtonZadavatVMene.Name = "bCheckButtonZadavatVMene"
        Me.bCheckButtonZadavatVMene.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZodpovedny, "BLookUpEditZodpovedny")
        Me.BLookUpEditZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZodpovedny.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZodpovedny.Properties.NullText = resources.GetString("BLookUpEditZodpovedny.Properties.NullText")
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditVytvorilDL
        '
        Me.BLookUpEditVytvorilDL.DajLenPrezeranie = False
        Me.BLookUpEditVytvorilDL.EditValueObject = Nothing
        Me.BLookUpEditVytvorilDL.EnterIndex = 0
        Me.BLookUpEditVytvorilDL.EnterMoveNextControl = True
        Me.BLookUpEditVytvorilDL.EnterStop = False
        Me.BLookUpEditVytvorilDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditVytvorilDL, "BLookUpEditVytvorilDL")
        Me.BLookUpEditVytvorilDL.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditVytvorilDL.Name = "BLookUpEditVytvorilDL"
        Me.BLookUpEditVytvorilDL.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVytvorilDL.NoUpAndDown = True
        Me.BLookUpEditVytvorilDL.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVytvorilDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVytvorilDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVytvorilDL.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditVytvorilDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVytvorilDL.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVytvorilDL.Properties.NullText = resources.GetString("BLookUpEditVytvorilDL.Properties.NullText")
        Me.BLookUpEditVytvorilDL.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVytvorilDL.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpPartner
        '
        Me.BSearchLookUpPartner.CriteriaIgnorovat = False
        Me.BSearchLookUpPartner.DajLenPrezeranie = False
        Me.BSearchLookUpPartner.DetailMember = Nothing
        Me.BSearchLookUpPartner.EditValueObject = Nothing
        Me.BSearchLookUpPartner.EnterIndex = 0
        Me.BSearchLookUpPartner.EnterMoveNextControl = True
        Me.BSearchLookUpPartner.EnterStop = False
        Me.BSearchLookUpPartner.Funkcie = Nothing
        Me.BSearchLookUpPartner.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpPartner.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpPartner, "BSearchLookUpPartner")
        Me.BSearchLookUpPartner.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpPartner.Name = "BSearchLookUpPartner"
        Me.BSearchLookUpPartner.NoUpAndDown = True
        Me.BSearchLookUpPartner.OknoZVonka = False
        Me.BSearchLookUpPartner.ParentObject = Nothing
        Me.BSearchLookUpPartner.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpPartner.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpPartner.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpPartner.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpPartner.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpPartner.Properties.NullText = resources.GetString("BSearchLookUpPartner.Properties.NullText")
        Me.BSearchLookUpPartner.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpPartner.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpPartner.View = Nothing
        Me.BSearchLookUpPartner.VypniEditTlacitka = False
        Me.BSearchLookUpPartner.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpPartner.ZapniPictureButtons = False
    End Sub
End Class
End Namespace
