<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditTarifaPravo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTarifaPravo))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditRezijPausalBez = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOdmenaBez = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditSadzbaDPH = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditXpcStupen = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditCasovyUsek = New ObneDor.Fw.Win.bCalcEdit()
        Me.CheckBoxVycViacVeci = New ObneDor.Fw.Win.bCheckEdit()
        Me.UPanelGridTarifaPravo1 = New ObneDor.EcoSun.Win.uPanelGridTarifaPravo()
        Me.BLookUpEditXpcVycVeci = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditPocUcast = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLinkLabelUloha = New ObneDor.Fw.Win.bLinkLabel()
        Me.BGridLookUpEditXnoUkon = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonRezPa = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdmena = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditNepocitat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditRezijPausal = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOdmena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditTarifHodVec = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpVypracoval = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.VyhotovilLayout = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditRezijPausalBez.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdmenaBez.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSadzbaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCasovyUsek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBoxVycViacVeci.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcVycVeci.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocUcast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoUkon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepocitat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRezijPausal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdmena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTarifHodVec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpVypracoval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VyhotovilLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        resources.ApplyResources(Me.BarButtonItemStromObjektu, "BarButtonItemStromObjektu")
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRezijPausalBez)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdmenaBez)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSadzbaDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcStupen)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCasovyUsek)
        Me.BLayoutControl1.Controls.Add(Me.CheckBoxVycViacVeci)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridTarifaPravo1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcVycVeci)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocUcast)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelUloha)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoUkon)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRezPa)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdmena)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepocitat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRezijPausal)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdmena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTarifHodVec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpVypracoval)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(659, 12, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditRezijPausalBez
        '
        Me.BCalcEditRezijPausalBez.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditRezijPausalBez, "BCalcEditRezijPausalBez")
        Me.BCalcEditRezijPausalBez.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRezijPausalBez.Name = "BCalcEditRezijPausalBez"
        Me.BCalcEditRezijPausalBez.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRezijPausalBez.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRezijPausalBez.Properties.Precision = 2
        Me.BCalcEditRezijPausalBez.Properties.ReadOnly = True
        Me.BCalcEditRezijPausalBez.StyleController = Me.BLayoutControl1
        '
        'BCalcEditOdmenaBez
        '
        Me.BCalcEditOdmenaBez.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditOdmenaBez, "BCalcEditOdmenaBez")
        Me.BCalcEditOdmenaBez.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdmenaBez.Name = "BCalcEditOdmenaBez"
        Me.BCalcEditOdmenaBez.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdmenaBez.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdmenaBez.Properties.Precision = 2
        Me.BCalcEditOdmenaBez.Properties.ReadOnly = True
        Me.BCalcEditOdmenaBez.StyleController = Me.BLayoutControl1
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
        'BCalcEditCasovyUsek
        '
        Me.BCalcEditCasovyUsek.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditCasovyUsek, "BCalcEditCasovyUsek")
        Me.BCalcEditCasovyUsek.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCasovyUsek.Name = "BCalcEditCasovyUsek"
        Me.BCalcEditCasovyUsek.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCasovyUsek.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCasovyUsek.StyleController = Me.BLayoutControl1
        '
        'CheckBoxVycViacVeci
        '
        Me.CheckBoxVycViacVeci.EnterMoveNextControl = True
        Me.CheckBoxVycViacVeci.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CheckBoxVycViacVeci, "CheckBoxVycViacVeci")
        Me.CheckBoxVycViacVeci.MenuManager = Me.BarManagerEdit
        Me.CheckBoxVycViacVeci.Name = "CheckBoxVycViacVeci"
        Me.CheckBoxVycViacVeci.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("CheckBoxVycViacVeci.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.CheckBoxVycViacVeci.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.CheckBoxVycViacVeci.Properties.Caption = resources.GetString("CheckBoxVycViacVeci.Properties.Caption")
        Me.CheckBoxVycViacVeci.StyleController = Me.BLayoutControl1
        '
        'UPanelGridTarifaPravo1
        '
        Me.UPanelGridTarifaPravo1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridTarifaPravo1.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridTarifaPravo1, "UPanelGridTarifaPravo1")
        Me.UPanelGridTarifaPravo1.Name = "UPanelGridTarifaPravo1"
        Me.UPanelGridTarifaPravo1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridTarifaPravo1.NechcemNacitavatPohlady = False
        Me.UPanelGridTarifaPravo1.NotSaveRestore = False
        Me.UPanelGridTarifaPravo1.oAplikaciaData = Nothing
        Me.UPanelGridTarifaPravo1.oAplikaciaWin = Nothing
        Me.UPanelGridTarifaPravo1.PivotForm = Nothing
        Me.UPanelGridTarifaPravo1.RokVisible = False
        Me.UPanelGridTarifaPravo1.SchovavatTooBar = False
        Me.UPanelGridTarifaPravo1.SchovavatZalozku = False
        Me.UPanelGridTarifaPravo1.Uow = Nothing
        '
        'BLookUpEditXpcVycVeci
        '
        Me.BLookUpEditXpcVycVeci.EnterMoveNextControl = True
        Me.BLookUpEditXpcVycVeci.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcVycVeci, "BLookUpEditXpcVycVeci")
        Me.BLookUpEditXpcVycVeci.Name = "BLookUpEditXpcVycVeci"
        Me.BLookUpEditXpcVycVeci.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcVycVeci.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcVycVeci.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcVycVeci.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcVycVeci.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcVycVeci.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcVycVeci.Properties.NullText = resources.GetString("BLookUpEditXpcVycVeci.Properties.NullText")
        Me.BLookUpEditXpcVycVeci.Properties.ReadOnly = True
        Me.BLookUpEditXpcVycVeci.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPocUcast
        '
        Me.BCalcEditPocUcast.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditPocUcast, "BCalcEditPocUcast")
        Me.BCalcEditPocUcast.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocUcast.Name = "BCalcEditPocUcast"
        Me.BCalcEditPocUcast.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocUcast.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocUcast.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocUcast.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocUcast.Properties.Mask.EditMask = resources.GetString("BCalcEditPocUcast.Properties.Mask.EditMask")
        Me.BCalcEditPocUcast.Properties.Precision = 0
        Me.BCalcEditPocUcast.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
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
        'BSimpleButtonRezPa
        '
        Me.BSimpleButtonRezPa.Image = CType(resources.GetObject("BSimpleButtonRezPa.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonRezPa, "BSimpleButtonRezPa")
        Me.BSimpleButtonRezPa.Name = "BSimpleButtonRezPa"
        Me.BSimpleButtonRezPa.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonOdmena
        '
        Me.BSimpleButtonOdmena.Image = CType(resources.GetObject("BSimpleButtonOdmena.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonOdmena, "BSimpleButtonOdmena")
        Me.BSimpleButtonOdmena.Name = "BSimpleButtonOdmena"
        Me.BSimpleButtonOdmena.StyleController = Me.BLayoutControl1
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
        'BCalcEditRezijPausal
        '
        Me.BCalcEditRezijPausal.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditRezijPausal, "BCalcEditRezijPausal")
        Me.BCalcEditRezijPausal.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRezijPausal.Name = "BCalcEditRezijPausal"
        Me.BCalcEditRezijPausal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRezijPausal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRezijPausal.Properties.Precision = 2
        Me.BCalcEditRezijPausal.Properties.ReadOnly = True
        Me.BCalcEditRezijPausal.StyleController = Me.BLayoutControl1
        '
        'BCalcEditOdmena
        '
        Me.BCalcEditOdmena.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditOdmena, "BCalcEditOdmena")
        Me.BCalcEditOdmena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdmena.Name = "BCalcEditOdmena"
        Me.BCalcEditOdmena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdmena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdmena.Properties.Precision = 2
        Me.BCalcEditOdmena.Properties.ReadOnly = True
        Me.BCalcEditOdmena.StyleController = Me.BLayoutControl1
        '
        'BCalcEditTarifHodVec
        '
        Me.BCalcEditTarifHodVec.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditTarifHodVec, "BCalcEditTarifHodVec")
        Me.BCalcEditTarifHodVec.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTarifHodVec.Name = "BCalcEditTarifHodVec"
        Me.BCalcEditTarifHodVec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditTarifHodVec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTarifHodVec.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditTarifHodVec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditTarifHodVec.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditTarifHodVec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditTarifHodVec.Properties.Mask.EditMask = resources.GetString("BCalcEditTarifHodVec.Properties.Mask.EditMask")
        Me.BCalcEditTarifHodVec.Properties.MaxLength = 10
        Me.BCalcEditTarifHodVec.Properties.Precision = 2
        Me.BCalcEditTarifHodVec.StyleController = Me.BLayoutControl1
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
        'BLookUpVypracoval
        '
        Me.BLookUpVypracoval.EnterMoveNextControl = True
        Me.BLookUpVypracoval.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpVypracoval, "BLookUpVypracoval")
        Me.BLookUpVypracoval.Name = "BLookUpVypracoval"
        Me.BLookUpVypracoval.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpVypracoval.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpVypracoval.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpVypracoval.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpVypracoval.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpVypracoval.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpVypracoval.Properties.NullText = resources.GetString("BLookUpVypracoval.Properties.NullText")
        Me.BLookUpVypracoval.StyleController = Me.BLayoutControl1
        Me.BLookUpVypracoval.TabStop = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(707, 504)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 262)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(705, 240)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.UPanelGridTarifaPravo1
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(699, 215)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 226)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(705, 36)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLinkLabelUloha
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(699, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem17, Me.EmptySpaceItem3, Me.LayoutControlItem20, Me.EmptySpaceItem4, Me.LayoutControlItem16, Me.EmptySpaceItem2})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 158)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(705, 68)
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditOdmena
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(155, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(229, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditRezijPausal
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(420, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(243, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonOdmena
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSimpleButtonRezPa
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(663, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCalcEditOdmenaBez
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(155, 32)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(229, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(384, 32)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(36, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCalcEditRezijPausalBez
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(420, 32)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(243, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(155, 32)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditSadzbaDPH
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(155, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(663, 32)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(36, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem19, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem13, Me.LayoutControlItem7, Me.LayoutControlItem18, Me.VyhotovilLayout, Me.SimpleSeparator1, Me.LayoutControlItem15, Me.EmptySpaceItem1})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(705, 158)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(300, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BLookUpEditXpcStupen
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(448, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(251, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BGridLookUpEditXnoUkon
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(699, 32)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(699, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditTarifHodVec
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(124, 122)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(214, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditCasovyUsek
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(338, 122)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditPocUcast
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(525, 122)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(174, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditNepocitat
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(300, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(148, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.CheckBoxVycViacVeci
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(124, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'VyhotovilLayout
        '
        Me.VyhotovilLayout.Control = Me.BLookUpVypracoval
        resources.ApplyResources(Me.VyhotovilLayout, "VyhotovilLayout")
        Me.VyhotovilLayout.Location = New System.Drawing.Point(0, 92)
        Me.VyhotovilLayout.Name = "VyhotovilLayout"
        Me.VyhotovilLayout.Size = New System.Drawing.Size(225, 30)
        Me.VyhotovilLayout.TextSize = New System.Drawing.Size(90, 13)
        Me.VyhotovilLayout.TextToControlDistance = 5
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleSeparator1, "SimpleSeparator1")
        Me.SimpleSeparator1.Location = New System.Drawing.Point(225, 92)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(2, 30)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditXpcVycVeci
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(237, 92)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(462, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(227, 92)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpVypracoval
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(577, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(88, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'EditTarifaPravo
        '
        Me.Appearance.Image = CType(resources.GetObject("EditTarifaPravo.Appearance.Image"), System.Drawing.Image)
        Me.Appearance.Options.UseImage = True
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTarifaPravo"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditRezijPausalBez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdmenaBez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSadzbaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCasovyUsek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBoxVycViacVeci.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcVycVeci.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocUcast.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoUkon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepocitat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRezijPausal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdmena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTarifHodVec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpVypracoval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VyhotovilLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents BCalcEditTarifHodVec As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRezijPausal As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditOdmena As Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditNepocitat As Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButtonRezPa As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOdmena As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoUkon As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLinkLabelUloha As Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocUcast As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridTarifaPravo1 As ObneDor.EcoSun.Win.uPanelGridTarifaPravo
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents BLookUpEditXpcVycVeci As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpVypracoval As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents VyhotovilLayout As Fw.Win.bLayoutControlItem
    Friend WithEvents CheckBoxVycViacVeci As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCasovyUsek As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcStupen As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSadzbaDPH As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditOdmenaBez As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRezijPausalBez As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As Fw.Win.bLayoutControlGroup
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
End Class
