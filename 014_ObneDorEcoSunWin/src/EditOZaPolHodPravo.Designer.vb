Imports ObneDor.Fw.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOZaPolHodPravo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOZaPolHodPravo))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditSumSDph = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditSadzbaDPH = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCalcEditPocZacMin = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLinkLabelUloha = New ObneDor.Fw.Win.bLinkLabel()
        Me.BCalcEditSum = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcKonPrav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditPocZacHod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BGridLookUpEditXnoUkon = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXpcStupen = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditNepocitat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditHodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditSumSDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSadzbaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocZacMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcKonPrav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocZacHod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoUkon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepocitat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumSDph)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSadzbaDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocZacMin)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelUloha)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSum)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKonPrav)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocZacHod)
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
        'BCalcEditSumSDph
        '
        resources.ApplyResources(Me.BCalcEditSumSDph, "BCalcEditSumSDph")
        Me.BCalcEditSumSDph.EnterMoveNextControl = True
        Me.BCalcEditSumSDph.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumSDph.Name = "BCalcEditSumSDph"
        Me.BCalcEditSumSDph.Properties.Appearance.ForeColor = CType(resources.GetObject("BCalcEditSumSDph.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BCalcEditSumSDph.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditSumSDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumSDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSumSDph.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSumSDph.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumSDph.Properties.Precision = 2
        Me.BCalcEditSumSDph.Properties.ReadOnly = True
        Me.BCalcEditSumSDph.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditSadzbaDPH
        '
        Me.BLookUpEditSadzbaDPH.EnterMoveNextControl = True
        Me.BLookUpEditSadzbaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSadzbaDPH, "BLookUpEditSadzbaDPH")
        Me.BLookUpEditSadzbaDPH.Name = "BLookUpEditSadzbaDPH"
        Me.BLookUpEditSadzbaDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditSadzbaDPH.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditSadzbaDPH.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditSadzbaDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSadzbaDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSadzbaDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSadzbaDPH.Properties.NullText = resources.GetString("BLookUpEditSadzbaDPH.Properties.NullText")
        Me.BLookUpEditSadzbaDPH.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPocZacMin
        '
        Me.BCalcEditPocZacMin.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditPocZacMin, "BCalcEditPocZacMin")
        Me.BCalcEditPocZacMin.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocZacMin.Name = "BCalcEditPocZacMin"
        Me.BCalcEditPocZacMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocZacMin.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocZacMin.Properties.Mask.EditMask = resources.GetString("BCalcEditPocZacMin.Properties.Mask.EditMask")
        Me.BCalcEditPocZacMin.Properties.Precision = 0
        Me.BCalcEditPocZacMin.StyleController = Me.BLayoutControl1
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
        'BCalcEditSum
        '
        resources.ApplyResources(Me.BCalcEditSum, "BCalcEditSum")
        Me.BCalcEditSum.EnterMoveNextControl = True
        Me.BCalcEditSum.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSum.Name = "BCalcEditSum"
        Me.BCalcEditSum.Properties.Appearance.ForeColor = CType(resources.GetObject("BCalcEditSum.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BCalcEditSum.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditSum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSum.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSum.Properties.Precision = 2
        Me.BCalcEditSum.Properties.ReadOnly = True
        Me.BCalcEditSum.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcKonPrav
        '
        Me.BLookUpEditXpcKonPrav.EnterMoveNextControl = True
        Me.BLookUpEditXpcKonPrav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKonPrav, "BLookUpEditXpcKonPrav")
        Me.BLookUpEditXpcKonPrav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcKonPrav.Name = "BLookUpEditXpcKonPrav"
        Me.BLookUpEditXpcKonPrav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXpcKonPrav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcKonPrav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcKonPrav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcKonPrav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKonPrav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKonPrav.Properties.NullText = resources.GetString("BLookUpEditXpcKonPrav.Properties.NullText")
        Me.BLookUpEditXpcKonPrav.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPocZacHod
        '
        Me.BCalcEditPocZacHod.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditPocZacHod, "BCalcEditPocZacHod")
        Me.BCalcEditPocZacHod.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocZacHod.Name = "BCalcEditPocZacHod"
        Me.BCalcEditPocZacHod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocZacHod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocZacHod.Properties.DisplayFormat.FormatString = "###,###"
        Me.BCalcEditPocZacHod.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocZacHod.Properties.EditFormat.FormatString = "###,###"
        Me.BCalcEditPocZacHod.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocZacHod.Properties.Mask.EditMask = resources.GetString("BCalcEditPocZacHod.Properties.Mask.EditMask")
        Me.BCalcEditPocZacHod.Properties.Precision = 0
        Me.BCalcEditPocZacHod.StyleController = Me.BLayoutControl1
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
        Me.BGridLookUpEditXnoUkon.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.BLookUpEditXpcStupen.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.BCalcEditHodnota.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditHodnota.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHodnota.Properties.EditFormat.FormatString = "###,###,###.##"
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
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDatum.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem11, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem12, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.LayoutControlItem13})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(590, 221)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(293, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BGridLookUpEditXnoUkon
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(588, 32)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditPocZacHod
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(154, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditHodnota
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXpcKonPrav
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(308, 92)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(280, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditNepocitat
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(504, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(84, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXpcStupen
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(293, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(211, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLinkLabelUloha
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 182)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(588, 37)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(588, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditPocZacMin
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(154, 92)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(154, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditSadzbaDPH
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(209, 152)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(154, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditSum
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(209, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(268, 122)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(320, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditSumSDph
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(363, 152)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(225, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'EditOZaPolHodPravo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditOZaPolHodPravo"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditSumSDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSadzbaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocZacMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKonPrav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocZacHod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoUkon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepocitat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BDateEditDatum As bDateEdit
    Friend WithEvents BCalcEditHodnota As bCalcEdit
    Friend WithEvents BCheckEditNepocitat As bCheckEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcStupen As bLookUpEditXpc
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoUkon As bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents BCalcEditPocZacHod As bCalcEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcKonPrav As bLookUpEditXpc
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BCalcEditSum As bCalcEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BLinkLabelUloha As bLinkLabel
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BTextEditPopis As bTextEdit
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BCalcEditPocZacMin As bCalcEdit
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BLookUpEditSadzbaDPH As bLookUpEdit
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents BCalcEditSumSDph As bCalcEdit
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
End Class
