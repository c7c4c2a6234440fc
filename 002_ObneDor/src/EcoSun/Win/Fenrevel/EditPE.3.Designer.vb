Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms


Namespace EcoSun.Win.Fenrevel
Partial Class EditPE
    Inherits EditDokladExterny

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPE))
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'BSearchLookUpPartner.Properties
        '
        Me.BSearchLookUpPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpPartner.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpPartner.Properties.NullText = resources.GetString("BSearchLookUpPartner.Properties.NullText")
        Me.BSearchLookUpPartner.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpPartner.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpPartner.View = Nothing
        Me.BSearchLookUpPartner.VypniEditTlacitka = False
        Me.BSearchLookUpPartner.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpPartner.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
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
        'BLookUpEditVytvorilPR
        '
        Me.BLookUpEditVytvorilPR.DajLenPrezeranie = False
        Me.BLookUpEditVytvorilPR.EditValueObject = Nothing
        Me.BLookUpEditVytvorilPR.EnterIndex = 0
        Me.BLookUpEditVytvorilPR.EnterMoveNextControl = True
        Me.BLookUpEditVytvorilPR.EnterStop = False
        Me.BLookUpEditVytvorilPR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditVytvorilPR, "BLookUpEditVytvorilPR")
        Me.BLookUpEditVytvorilPR.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditVytvorilPR.Name = "BLookUpEditVytvorilPR"
        Me.BLookUpEditVytvorilPR.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVytvorilPR.NoUpAndDown = True
        Me.BLookUpEditVytvorilPR.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVytvorilPR.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVytvorilPR.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVytvorilPR.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditVytvorilPR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVytvorilPR.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVytvorilPR.Properties.NullText = resources.GetString("BLookUpEditVytvorilPR.Properties.NullText")
        Me.BLookUpEditVytvorilPR.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVytvorilPR.VypniTriBodkyTlacitka = False
        '
        'BTextEditCMCelkom
        '
        Me.BTextEditCMCelkom.EnterIndex = 0
        Me.BTextEditCMCelkom.EnterMoveNextControl = True
        Me.BTextEditCMCelkom.EnterStop = False
        Me.BTextEditCMCelkom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCMCelkom, "BTextEditCMCelkom")
        Me.BTextEditCMCelkom.MenuManager = Me.BarManagerEdit
        Me.BTextEditCMCelkom.Name = "BTextEditCMCelkom"
        Me.BTextEditCMCelkom.NemenitDisabledColor = False
        Me.BTextEditCMCelkom.NezobrazovatKalkulacku = True
        Me.BTextEditCMCelkom.NezobrazovatNulu = True
        Me.BTextEditCMCelkom.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCMCelkom.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditCMCelkom.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCMCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCMCelkom.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCMCelkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCMCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCMCelkom.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCMCelkom.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCMCelkom.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCMCelkom.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCMCelkom.Properties.Mask.EditMask = resources.GetString("BTextEditCMCelkom.Properties.Mask.EditMask")
        Me.BTextEditCMCelkom.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCMCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditCMCelkom.Properties.ReadOnly = True
        Me.BTextEditCMCelkom.StyleController = Me.BLayoutControl1
        Me.BTextEditCMCelkom.TabStop = False
        Me.BTextEditCMCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCMZaklad
        '
        Me.BTextEditCMZaklad.EnterIndex = 0
        Me.BTextEditCMZaklad.EnterMoveNextControl = True
        Me.BTextEditCMZaklad.EnterStop = False
        Me.BTextEditCMZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCMZaklad, "BTextEditCMZaklad")
        Me.BTextEditCMZaklad.MenuManager = Me.BarManagerEdit
        Me.BTextEditCMZaklad.Name = "BTextEditCMZaklad"
        Me.BTextEditCMZaklad.NemenitDisabledColor = False
        Me.BTextEditCMZaklad.NezobrazovatKalkulacku = True
        Me.BTextEditCMZaklad.NezobrazovatNulu = True
        Me.BTextEditCMZaklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCMZaklad.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditCMZaklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCMZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCMZaklad.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCMZaklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCMZaklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCMZaklad.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCMZaklad.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCMZaklad.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCMZaklad.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCMZaklad.Properties.Mask.EditMask = resources.GetString("BTextEditCMZaklad.Properties.Mask.EditMask")
        Me.BTextEditCMZaklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCMZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditCMZaklad.Properties.ReadOnly = True
        Me.BTextEditCMZaklad.StyleController = Me.BLayoutControl1
        Me.BTextEditCMZaklad.TabStop = False
        Me.BTextEditCMZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCelkom
        '
        Me.BTextEditCelkom.EnterIndex = 0
        Me.BTextEditCelkom.EnterMoveNextControl = True
        Me.BTextEditCelkom.EnterStop = False
        Me.BTextEditCelkom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCelkom, "BTextEditCelkom")
        Me.BTextEditCelkom.MenuManager = Me.BarManagerEdit
        Me.BTextEditCelkom.Name = "BTextEditCelkom"
        Me.BTextEditCelkom.NemenitDisabledColor = False
        Me.BTextEditCelkom.NezobrazovatKalkulacku = True
        Me.BTextEditCelkom.NezobrazovatNulu = False
        Me.BTextEditCelkom.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCelkom.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditCelkom.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCelkom.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCelkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCelkom.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCelkom.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCelkom.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCelkom.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCelkom.Properties.Mask.EditMask = resources.GetString("BTextEditCelkom.Properties.Mask.EditMask")
        Me.BTextEditCelkom.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditCelkom.Properties.ReadOnly = True
        Me.BTextEditCelkom.StyleController = Me.BLayoutControl1
        Me.BTextEditCelkom.TabStop = False
        Me.BTextEditCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditZaklad
        '
        Me.BTextEditZaklad.EnterIndex = 0
        Me.BTextEditZaklad.EnterMoveNextControl = True
        Me.BTextEditZaklad.EnterStop = False
        Me.BTextEditZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZaklad, "BTextEditZaklad")
        Me.BTextEditZaklad.MenuManager = Me.BarManagerEdit
        Me.BTextEditZaklad.Name = "BTextEditZaklad"
        Me.BTextEditZaklad.NemenitDisabledColor = False
        Me.BTextEditZaklad.NezobrazovatKalkulacku = True
        Me.BTextEditZaklad.NezobrazovatNulu = False
        Me.BTextEditZaklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditZaklad.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditZaklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditZaklad.Properties.Appearance.Options.UseFont = True
        Me.BTextEditZaklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditZaklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZaklad.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditZaklad.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditZaklad.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditZaklad.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditZaklad.Properties.Mask.EditMask = resources.GetString("BTextEditZaklad.Properties.Mask.EditMask")
        Me.BTextEditZaklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditZaklad.Properties.ReadOnly = True
        Me.BTextEditZaklad.StyleController = Me.BLayoutControl1
        Me.BTextEditZaklad.TabStop = False
        Me.BTextEditZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditKS
        '
        Me.BTextEditKS.EnterIndex = 0
        Me.BTextEditKS.EnterMoveNextControl = True
        Me.BTextEditKS.EnterStop = False
        Me.BTextEditKS.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditKS, "BTextEditKS")
        Me.BTextEditKS.Name = "BTextEditKS"
        Me.BTextEditKS.NoUpAndDown = True
        Me.BTextEditKS.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditKS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKS.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditKS.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditKS.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditKS.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditKS.ReadOnlyKeepNormalColors = True
        Me.BTextEditKS.StyleController = Me.BLayoutControl1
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
        Me.BTextEditVlICDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditVlICDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVlICDPH.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditVlICDPH.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditVlICDPH.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditVlICDPH.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditVlICDPH.Properties.ReadOnly = True
        Me.BTextEditVlICDPH.ReadOnlyKeepNormalColors = True
        Me.BTextEditVlICDPH.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditVP
        '
        Me.BLookUpEditVP.CriteriaIgnorovat = False
        Me.BLookUpEditVP.DajLenPrezeranie = False
        Me.BLookUpEditVP.DetailMember = Nothing
        Me.BLookUpEditVP.EditValueObject = Nothing
        Me.BLookUpEditVP.EnterIndex = 0
        Me.BLookUpEditVP.EnterMoveNextControl = True
        Me.BLookUpEditVP.EnterStop = False
        Me.BLookUpEditVP.Funkcie = Nothing
        Me.BLookUpEditVP.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditVP.LinqIFSource = Nothing
        resources.ApplyResources(Me.BLookUpEditVP, "BLookUpEditVP")
        Me.BLookUpEditVP.Name = "BLookUpEditVP"
        Me.BLookUpEditVP.NoUpAndDown = True
        Me.BLookUpEditVP.OknoZVonka = False
        Me.BLookUpEditVP.ParentObject = Nothing
        Me.BLookUpEditVP.Properties.AllowMouseWheel = False
        Me.BLookUpEditVP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVP.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditVP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVP.Properties.NullText = resources.GetString("BLookUpEditVP.Properties.NullText")
        Me.BLookUpEditVP.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVP.View = Nothing
        Me.BLookUpEditVP.VypniEditTlacitka = False
        Me.BLookUpEditVP.VypniTriBodkyTlacitka = False
        Me.BLookUpEditVP.ZapniPictureButtons = False
        '
        'bCheckButtonZadavatVMene
        '
        Me.bCheckButtonZadavatVMene.EnterMoveNextControl = True
        resources.ApplyResources(Me.bCheckButtonZadavatVMene, "bCheckButtonZadavatVMene")
        Me.bCheckButtonZadavatVMene.Name = "bCheckButtonZadavatVMene"
        Me.bCheckButtonZadavatVMene.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditMena
        '
        Me.BLookUpEditMena.DajLenPrezeranie = False
        Me.BLookUpEditMena.EditValueObject = Nothing
        Me.BLookUpEditMena.EnterIndex = 40
        Me.BLookUpEditMena.EnterMoveNextControl = True
        Me.BLookUpEditMena.EnterStop = False
        Me.BLookUpEditMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditMena, "BLookUpEditMena")
        Me.BLookUpEditMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditMena.Name = "BLookUpEditMena"
        Me.BLookUpEditMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMena.NoUpAndDown = True
        Me.BLookUpEditMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMena.Properties.NullText = resources.GetString("BLookUpEditMena.Properties.NullText")
        Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMena.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetFA
        '
        Me.BLookUpEditUcetFA.DajLenPrezeranie = False
        Me.BLookUpEditUcetFA.EditValueObject = Nothing
        Me.BLookUpEditUcetFA.EnterIndex = 0
        Me.BLookUpEditUcetFA.EnterMoveNextControl = True
        Me.BLookUpEditUcetFA.EnterStop = False
        Me.BLookUpEditUcetFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetFA, "BLookUpEditUcetFA")
        Me.BLookUpEditUcetFA.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetFA.Name = "BLookUpEditUcetFA"
        Me.BLookUpEditUcetFA.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetFA.NoUpAndDown = True
        Me.BLookUpEditUcetFA.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetFA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetFA.Properties.NullText = resources.GetString("BLookUpEditUcetFA.Properties.NullText")
        Me.BLookUpEditUcetFA.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetFA.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditBankovyUcet
        '
        Me.BLookUpEditBankovyUcet.DajLenPrezeranie = False
        Me.BLookUpEditBankovyUcet.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditBankovyUcet, "BLookUpEditBankovyUcet")
        Me.BLookUpEditBankovyUcet.EditValueObject = Nothing
        Me.BLookUpEditBankovyUcet.EnterIndex = 0
        Me.BLookUpEditBankovyUcet.EnterMoveNextControl = True
        Me.BLookUpEditBankovyUcet.EnterStop = False
        Me.BLookUpEditBankovyUcet.Funkcie = Nothing
        Me.BLookUpEditBankovyUcet.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditBankovyUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditBankovyUcet.Name = "BLookUpEditBankovyUcet"
        Me.BLookUpEditBankovyUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditBankovyUcet.NoUpAndDown = True
        Me.BLookUpEditBankovyUcet.ParentObject = Nothing
        Me.BLookUpEditBankovyUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditBankovyUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditBankovyUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditBankovyUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditBankovyUcet.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons6"), Boolean), EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BLookUpEditBankovyUcet.Properties.Buttons7"), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons8"), Object), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.BLookUpEditBankovyUcet.Properties.ImmediatePopup = True
        Me.BLookUpEditBankovyUcet.Properties.NullText = resources.GetString("BLookUpEditBankovyUcet.Properties.NullText")
        Me.BLookUpEditBankovyUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditBankovyUcet.VypniEditTlacitka = False
        Me.BLookUpEditBankovyUcet.VypniGridTlacitko = False
        Me.BLookUpEditBankovyUcet.VypniNovy = False
        Me.BLookUpEditBankovyUcet.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditZakazka
        '
        Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditZakazka.EnterIndex = 0
        Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditZakazka.EnterStop = False
        Me.BSearchLookUpEditZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditZakazka, "BSearchLookUpEditZakazka")
        Me.BSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditZakazka.OknoZVonka = False
        Me.BSearchLookUpEditZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditZakazka.Properties.NullText = resources.GetString("BSearchLookUpEditZakazka.Properties.NullText")
        Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.GridView4
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 90
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.EnterStop = True
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditKat1
        '
        Me.BLookUpEditKat1.DajLenPrezeranie = False
        Me.BLookUpEditKat1.EditValueObject = Nothing
        Me.BLookUpEditKat1.EnterIndex = 0
        Me.BLookUpEditKat1.EnterMoveNextControl = True
        Me.BLookUpEditKat1.EnterStop = False
        Me.BLookUpEditKat1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKat1, "BLookUpEditKat1")
        Me.BLookUpEditKat1.Name = "BLookUpEditKat1"
        Me.BLookUpEditKat1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKat1.NoUpAndDown = True
        Me.BLookUpEditKat1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKat1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKat1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKat1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditKat1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKat1.Properties.NullText = resources.GetString("BLookUpEditKat1.Properties.NullText")
        Me.BLookUpEditKat1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat1.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditKat2
        '
        Me.BLookUpEditKat2.DajLenPrezeranie = False
        Me.BLookUpEditKat2.EditValueObject = Nothing
        Me.BLookUpEditKat2.EnterIndex = 0
        Me.BLookUpEditKat2.EnterMoveNextControl = True
        Me.BLookUpEditKat2.EnterStop = False
        Me.BLookUpEditKat2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKat2, "BLookUpEditKat2")
        Me.BLookUpEditKat2.Name = "BLookUpEditKat2"
        Me.BLookUpEditKat2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKat2.NoUpAndDown = True
        Me.BLookUpEditKat2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKat2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKat2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKat2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditKat2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKat2.Properties.NullText = resources.GetString("BLookUpEditKat2.Properties.NullText")
        Me.BLookUpEditKat2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat2.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditKat3
        '
        Me.BLookUpEditKat3.DajLenPrezeranie = False
        Me.BLookUpEditKat3.EditValueObject = Nothing
        Me.BLookUpEditKat3.EnterIndex = 0
        Me.BLookUpEditKat3.EnterMoveNextControl = True
        Me.BLookUpEditKat3.EnterStop = False
        Me.BLookUpEditKat3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKat3, "BLookUpEditKat3")
        Me.BLookUpEditKat3.Name = "BLookUpEditKat3"
        Me.BLookUpEditKat3.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKat3.NoUpAndDown = True
        Me.BLookUpEditKat3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKat3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKat3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKat3.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditKat3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKat3.Properties.NullText = resources.GetString("BLookUpEditKat3.Properties.NullText")
        Me.BLookUpEditKat3.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat3.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditKat4
        '
        Me.BLookUpEditKat4.DajLenPrezeranie = False
        Me.BLookUpEditKat4.EditValueObject = Nothing
        Me.BLookUpEditKat4.EnterIndex = 0
        Me.BLookUpEditKat4.EnterMoveNextControl = True
        Me.BLookUpEditKat4.EnterStop = False
        Me.BLookUpEditKat4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKat4, "BLookUpEditKat4")
        Me.BLookUpEditKat4.Name = "BLookUpEditKat4"
        Me.BLookUpEditKat4.NoCriteriaAutoHodnota = False

    End Sub

#End Region

End Class
End Namespace
