<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditHVydKlientPravo
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditHVydKlientPravo))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditHodnotaSDph = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditSadzbaDPH = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCalcEditTarifHodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BGridLookUpEditXnoTypPopl = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLinkLabelUloha = New ObneDor.Fw.Win.bLinkLabel()
        Me.BGridLookUpEditXnoUkon = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXpcStupen = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditNepocitat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditHodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditHodnotaSDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSadzbaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTarifHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoTypPopl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoUkon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepocitat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnotaSDph)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSadzbaDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTarifHodnota)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoTypPopl)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelUloha)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoUkon)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcStupen)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepocitat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnota)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditHodnotaSDph
        '
        Me.BCalcEditHodnotaSDph.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditHodnotaSDph, "BCalcEditHodnotaSDph")
        Me.BCalcEditHodnotaSDph.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnotaSDph.Name = "BCalcEditHodnotaSDph"
        Me.BCalcEditHodnotaSDph.Properties.Appearance.ForeColor = CType(resources.GetObject("BCalcEditHodnotaSDph.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BCalcEditHodnotaSDph.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditHodnotaSDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHodnotaSDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditHodnotaSDph.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditHodnotaSDph.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHodnotaSDph.Properties.Precision = 2
        Me.BCalcEditHodnotaSDph.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditSadzbaDPH
        '
        Me.BLookUpEditSadzbaDPH.EnterMoveNextControl = True
        Me.BLookUpEditSadzbaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSadzbaDPH, "BLookUpEditSadzbaDPH")
        Me.BLookUpEditSadzbaDPH.Name = "BLookUpEditSadzbaDPH"
        Me.BLookUpEditSadzbaDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSadzbaDPH.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditSadzbaDPH.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditSadzbaDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSadzbaDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSadzbaDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSadzbaDPH.Properties.NullText = resources.GetString("BLookUpEditSadzbaDPH.Properties.NullText")
        Me.BLookUpEditSadzbaDPH.StyleController = Me.BLayoutControl1
        '
        'BCalcEditTarifHodnota
        '
        Me.BCalcEditTarifHodnota.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditTarifHodnota, "BCalcEditTarifHodnota")
        Me.BCalcEditTarifHodnota.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTarifHodnota.Name = "BCalcEditTarifHodnota"
        Me.BCalcEditTarifHodnota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditTarifHodnota.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTarifHodnota.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditTarifHodnota.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTarifHodnota.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditTarifHodnota.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTarifHodnota.Properties.Mask.EditMask = resources.GetString("BCalcEditTarifHodnota.Properties.Mask.EditMask")
        Me.BCalcEditTarifHodnota.Properties.Precision = 2
        Me.BCalcEditTarifHodnota.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoTypPopl
        '
        Me.BGridLookUpEditXnoTypPopl.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoTypPopl, "BGridLookUpEditXnoTypPopl")
        Me.BGridLookUpEditXnoTypPopl.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoTypPopl.Funkcie = Nothing
        Me.BGridLookUpEditXnoTypPopl.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoTypPopl.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoTypPopl.Name = "BGridLookUpEditXnoTypPopl"
        Me.BGridLookUpEditXnoTypPopl.ParentObject = Nothing
        Me.BGridLookUpEditXnoTypPopl.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoTypPopl.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoTypPopl.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoTypPopl.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoTypPopl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoTypPopl.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoTypPopl.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoTypPopl.Properties.NullText = resources.GetString("BGridLookUpEditXnoTypPopl.Properties.NullText")
        Me.BGridLookUpEditXnoTypPopl.Properties.View = Me.GridView1
        Me.BGridLookUpEditXnoTypPopl.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoTypPopl.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoTypPopl.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoTypPopl.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BLinkLabelUloha
        '
        Me.BLinkLabelUloha.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelUloha, "BLinkLabelUloha")
        Me.BLinkLabelUloha.Name = "BLinkLabelUloha"
        '
        'BGridLookUpEditXnoUkon
        '
        Me.BGridLookUpEditXnoUkon.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoUkon, "BGridLookUpEditXnoUkon")
        Me.BGridLookUpEditXnoUkon.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoUkon.Funkcie = Nothing
        Me.BGridLookUpEditXnoUkon.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoUkon.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoUkon.Name = "BGridLookUpEditXnoUkon"
        Me.BGridLookUpEditXnoUkon.ParentObject = Nothing
        Me.BGridLookUpEditXnoUkon.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoUkon.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoUkon.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoUkon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoUkon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoUkon.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoUkon.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoUkon.Properties.NullText = resources.GetString("BGridLookUpEditXnoUkon.Properties.NullText")
        Me.BGridLookUpEditXnoUkon.Properties.View = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoUkon.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoUkon.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoUkon.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoUkon.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXpcStupen
        '
        Me.BLookUpEditXpcStupen.EnterMoveNextControl = True
        Me.BLookUpEditXpcStupen.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcStupen, "BLookUpEditXpcStupen")
        Me.BLookUpEditXpcStupen.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcStupen.Name = "BLookUpEditXpcStupen"
        Me.BLookUpEditXpcStupen.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcStupen.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcStupen.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcStupen.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcStupen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcStupen.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcStupen.Properties.NullText = resources.GetString("BLookUpEditXpcStupen.Properties.NullText")
        Me.BLookUpEditXpcStupen.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNepocitat
        '
        Me.BCheckEditNepocitat.EnterMoveNextControl = True
        Me.BCheckEditNepocitat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNepocitat, "BCheckEditNepocitat")
        Me.BCheckEditNepocitat.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepocitat.Name = "BCheckEditNepocitat"
        Me.BCheckEditNepocitat.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditNepocitat.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditNepocitat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNepocitat.Properties.Caption = resources.GetString("BCheckEditNepocitat.Properties.Caption")
        Me.BCheckEditNepocitat.StyleController = Me.BLayoutControl1
        '
        'BCalcEditHodnota
        '
        Me.BCalcEditHodnota.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditHodnota, "BCalcEditHodnota")
        Me.BCalcEditHodnota.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnota.Name = "BCalcEditHodnota"
        Me.BCalcEditHodnota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHodnota.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditHodnota.Properties.DisplayFormat.FormatString = "###,###.##"
        Me.BCalcEditHodnota.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHodnota.Properties.EditFormat.FormatString = "###,###.##"
        Me.BCalcEditHodnota.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHodnota.Properties.Mask.EditMask = resources.GetString("BCalcEditHodnota.Properties.Mask.EditMask")
        Me.BCalcEditHodnota.Properties.Precision = 2
        Me.BCalcEditHodnota.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDatum.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem8, Me.LayoutControlItem3, Me.LayoutControlItem9, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(623, 220)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXpcStupen
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(268, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BGridLookUpEditXnoUkon
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(621, 32)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditNepocitat
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(508, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(113, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(621, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BGridLookUpEditXnoTypPopl
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(621, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditTarifHodnota
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(621, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLinkLabelUloha
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 182)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(621, 36)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditSadzbaDPH
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(213, 152)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(164, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditHodnota
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(213, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditHodnotaSDph
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(377, 152)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(211, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(588, 152)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(33, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditHVydKlientPravo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditHVydKlientPravo"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditHodnotaSDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSadzbaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTarifHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoTypPopl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoUkon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepocitat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditHodnota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditNepocitat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcStupen As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoUkon As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLinkLabelUloha As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoTypPopl As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditTarifHodnota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditHodnotaSDph As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditSadzbaDPH As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
