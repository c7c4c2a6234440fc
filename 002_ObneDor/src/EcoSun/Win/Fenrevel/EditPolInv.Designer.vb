Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPolInv
    Inherits EditPol

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolInv))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabelControlStav = New ObneDor.Fw.Win.bLabelControl()
        Me.RTFpanelPol = New ObneDor.Fw.Win.RTFpanel()
        Me.BButtonEditVyhladat = New ObneDor.Fw.Win.bButtonEdit()
        Me.lblMJ = New ObneDor.Fw.Win.bLabel()
        Me.BSearchLookUpEditKarta = New ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXpcSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditNajdeneKusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditMJ = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCalcEditKusyMJ = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupPolozka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layEditKusyMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyhladat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupText = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lblMnozstvoDalsieMJ = New ObneDor.Fw.Win.bLabel()
        Me.layMnozstvoDalsieMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNajdeneKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvoDalsieMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 203)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(435, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlStav)
        Me.BLayoutControl1.Controls.Add(Me.RTFpanelPol)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditVyhladat)
        Me.BLayoutControl1.Controls.Add(Me.lblMJ)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditKarta)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNajdeneKusy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusyMJ)
        Me.BLayoutControl1.Controls.Add(Me.lblMnozstvoDalsieMJ)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layMnozstvoDalsieMJ})
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(551, 159, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(435, 179)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLabelControlStav
        '
        Me.BLabelControlStav.FontAutoSize = False
        Me.BLabelControlStav.Location = New System.Drawing.Point(69, 126)
        Me.BLabelControlStav.Name = "BLabelControlStav"
        Me.BLabelControlStav.Size = New System.Drawing.Size(342, 16)
        Me.BLabelControlStav.StyleController = Me.BLayoutControl1
        Me.BLabelControlStav.TabIndex = 153
        '
        'RTFpanelPol
        '
        Me.RTFpanelPol.Location = New System.Drawing.Point(24, 50)
        Me.RTFpanelPol.Name = "RTFpanelPol"
        Me.RTFpanelPol.ParentPanel = Nothing
        Me.RTFpanelPol.SablonaKluc = Nothing
        Me.RTFpanelPol.Size = New System.Drawing.Size(387, 105)
        Me.RTFpanelPol.TabIndex = 10
        '
        'BButtonEditVyhladat
        '
        Me.BButtonEditVyhladat.EnterIndex = 0
        Me.BButtonEditVyhladat.EnterStop = False
        Me.BButtonEditVyhladat.HodnotaAutomatickyPamatat = False
        Me.BButtonEditVyhladat.Location = New System.Drawing.Point(69, 74)
        Me.BButtonEditVyhladat.MenuManager = Me.BarManagerEdit
        Me.BButtonEditVyhladat.Name = "BButtonEditVyhladat"
        Me.BButtonEditVyhladat.NoUpAndDown = True
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        Me.BButtonEditVyhladat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Vyhľadanie", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "Nastavenie vyhľadávania", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BButtonEditVyhladat.Size = New System.Drawing.Size(124, 24)
        Me.BButtonEditVyhladat.StyleController = Me.BLayoutControl1
        Me.BButtonEditVyhladat.TabIndex = 152
        '
        'lblMJ
        '
        Me.lblMJ.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMJ.Location = New System.Drawing.Point(355, 102)
        Me.lblMJ.Name = "lblMJ"
        Me.lblMJ.Size = New System.Drawing.Size(56, 20)
        Me.lblMJ.TabIndex = 142
        Me.lblMJ.Text = "BLabel1"
        Me.lblMJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BSearchLookUpEditKarta
        '
        Me.BSearchLookUpEditKarta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKarta.DajLenPrezeranie = False
        Me.BSearchLookUpEditKarta.DetailMember = Nothing
        Me.BSearchLookUpEditKarta.EditValueObject = Nothing
        Me.BSearchLookUpEditKarta.EnterIndex = 0
        Me.BSearchLookUpEditKarta.EnterMoveNextControl = True
        Me.BSearchLookUpEditKarta.EnterStop = False
        Me.BSearchLookUpEditKarta.Funkcie = Nothing
        Me.BSearchLookUpEditKarta.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKarta.LinqIFSource = Nothing
        Me.BSearchLookUpEditKarta.Location = New System.Drawing.Point(242, 74)
        Me.BSearchLookUpEditKarta.Name = "BSearchLookUpEditKarta"
        Me.BSearchLookUpEditKarta.NoUpAndDown = True
        Me.BSearchLookUpEditKarta.OknoZVonka = False
        Me.BSearchLookUpEditKarta.ParentObject = Nothing
        Me.BSearchLookUpEditKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditKarta.Properties.NullText = "-"
        Me.BSearchLookUpEditKarta.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditKarta.Size = New System.Drawing.Size(169, 20)
        Me.BSearchLookUpEditKarta.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditKarta.TabIndex = 134
        Me.BSearchLookUpEditKarta.View = Nothing
        Me.BSearchLookUpEditKarta.VypniEditTlacitka = False
        Me.BSearchLookUpEditKarta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditKarta.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXpcSklad
        '
        Me.BLookUpEditXpcSklad.DajLenPrezeranie = False
        Me.BLookUpEditXpcSklad.EditValueObject = Nothing
        Me.BLookUpEditXpcSklad.EnterIndex = 0
        Me.BLookUpEditXpcSklad.EnterMoveNextControl = True
        Me.BLookUpEditXpcSklad.EnterStop = False
        Me.BLookUpEditXpcSklad.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcSklad.Location = New System.Drawing.Point(69, 50)
        Me.BLookUpEditXpcSklad.Name = "BLookUpEditXpcSklad"
        Me.BLookUpEditXpcSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSklad.NoUpAndDown = True
        Me.BLookUpEditXpcSklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcSklad.Properties.NullText = "-"
        Me.BLookUpEditXpcSklad.Size = New System.Drawing.Size(124, 20)
        Me.BLookUpEditXpcSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSklad.TabIndex = 10
        Me.BLookUpEditXpcSklad.VypniTriBodkyTlacitka = False
        '
        'BCalcEditNajdeneKusy
        '
        Me.BCalcEditNajdeneKusy.EnterIndex = 0
        Me.BCalcEditNajdeneKusy.EnterMoveNextControl = True
        Me.BCalcEditNajdeneKusy.EnterStop = False
        Me.BCalcEditNajdeneKusy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNajdeneKusy.Location = New System.Drawing.Point(69, 102)
        Me.BCalcEditNajdeneKusy.Name = "BCalcEditNajdeneKusy"
        Me.BCalcEditNajdeneKusy.NemenitDisabledColor = False
        Me.BCalcEditNajdeneKusy.NezobrazovatKalkulacku = True
        Me.BCalcEditNajdeneKusy.NezobrazovatNulu = False
        Me.BCalcEditNajdeneKusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditNajdeneKusy.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditNajdeneKusy.StyleController = Me.BLayoutControl1
        Me.BCalcEditNajdeneKusy.TabIndex = 5
        Me.BCalcEditNajdeneKusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditMJ
        '
        Me.BLookUpEditMJ.DajLenPrezeranie = False
        Me.BLookUpEditMJ.EditValueObject = Nothing
        Me.BLookUpEditMJ.EnterIndex = 0
        Me.BLookUpEditMJ.EnterMoveNextControl = True
        Me.BLookUpEditMJ.EnterStop = False
        Me.BLookUpEditMJ.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditMJ.Location = New System.Drawing.Point(197, 102)
        Me.BLookUpEditMJ.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BLookUpEditMJ.Name = "BLookUpEditMJ"
        Me.BLookUpEditMJ.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMJ.NoUpAndDown = True
        Me.BLookUpEditMJ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMJ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMJ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMJ.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditMJ.Properties.NullText = "-"
        Me.BLookUpEditMJ.Size = New System.Drawing.Size(79, 20)
        Me.BLookUpEditMJ.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMJ.TabIndex = 9
        Me.BLookUpEditMJ.VypniTriBodkyTlacitka = False
        '
        'BCalcEditKusyMJ
        '
        Me.BCalcEditKusyMJ.EnterIndex = 0
        Me.BCalcEditKusyMJ.EnterMoveNextControl = True
        Me.BCalcEditKusyMJ.EnterStop = False
        Me.BCalcEditKusyMJ.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusyMJ.Location = New System.Drawing.Point(290, 102)
        Me.BCalcEditKusyMJ.Name = "BCalcEditKusyMJ"
        Me.BCalcEditKusyMJ.NemenitDisabledColor = False
        Me.BCalcEditKusyMJ.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyMJ.NezobrazovatNulu = False
        Me.BCalcEditKusyMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditKusyMJ.Size = New System.Drawing.Size(61, 20)
        Me.BCalcEditKusyMJ.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyMJ.TabIndex = 5
        Me.BCalcEditKusyMJ.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(435, 179)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.GroupPolozka
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(415, 159)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPolozka, Me.GroupText})
        '
        'GroupPolozka
        '
        Me.GroupPolozka.CaptionImageOptions.Image = CType(resources.GetObject("GroupPolozka.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupPolozka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.layEditKusyMJ, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItemVyhladat, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.BLayoutControlItemStav})
        Me.GroupPolozka.Location = New System.Drawing.Point(0, 0)
        Me.GroupPolozka.Name = "GroupPolozka"
        Me.GroupPolozka.OptionsItemText.TextToControlDistance = 5
        Me.GroupPolozka.Size = New System.Drawing.Size(391, 109)
        Me.GroupPolozka.Text = "Položka"
        Me.GroupPolozka.TextLocation = DevExpress.Utils.Locations.Left
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(391, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblMJ
        Me.LayoutControlItem5.Location = New System.Drawing.Point(331, 52)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(60, 24)
        Me.LayoutControlItem5.TextVisible = False
        '
        'layEditKusyMJ
        '
        Me.layEditKusyMJ.Control = Me.BCalcEditKusyMJ
        Me.layEditKusyMJ.CustomizationFormText = "Kusy"
        Me.layEditKusyMJ.Location = New System.Drawing.Point(256, 52)
        Me.layEditKusyMJ.Name = "layEditKusyMJ"
        Me.layEditKusyMJ.Size = New System.Drawing.Size(75, 24)
        Me.layEditKusyMJ.Text = "="
        Me.layEditKusyMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layEditKusyMJ.TextSize = New System.Drawing.Size(10, 13)
        Me.layEditKusyMJ.TextToControlDistance = 0
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditMJ
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(173, 52)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(83, 24)
        Me.LayoutControlItem3.Text = "MJ"
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditNajdeneKusy
        Me.LayoutControlItem2.CustomizationFormText = "Kusy"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem2.Text = "Nájdené"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItemVyhladat
        '
        Me.LayoutControlItemVyhladat.Control = Me.BButtonEditVyhladat
        Me.LayoutControlItemVyhladat.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemVyhladat.Name = "LayoutControlItemVyhladat"
        Me.LayoutControlItemVyhladat.Size = New System.Drawing.Size(173, 28)
        Me.LayoutControlItemVyhladat.Text = "Hľadať"
        Me.LayoutControlItemVyhladat.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXpcSklad
        Me.LayoutControlItem4.CustomizationFormText = "Sklad"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem4.Text = "Sklad"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(40, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(173, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(218, 24)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSearchLookUpEditKarta
        Me.LayoutControlItem1.CustomizationFormText = "Karta"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(173, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(218, 28)
        Me.LayoutControlItem1.Text = "Karta"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(40, 13)
        '
        'BLayoutControlItemStav
        '
        Me.BLayoutControlItemStav.Control = Me.BLabelControlStav
        Me.BLayoutControlItemStav.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.BLayoutControlItemStav.Location = New System.Drawing.Point(0, 76)
        Me.BLayoutControlItemStav.Name = "BLayoutControlItemStav"
        Me.BLayoutControlItemStav.Size = New System.Drawing.Size(391, 20)
        Me.BLayoutControlItemStav.Text = " "
        Me.BLayoutControlItemStav.TextSize = New System.Drawing.Size(40, 16)
        '
        'GroupText
        '
        Me.GroupText.CaptionImageOptions.Image = My.Resources.Resources.contentautoarrange_16x16
        Me.GroupText.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.GroupText.Location = New System.Drawing.Point(0, 0)
        Me.GroupText.Name = "GroupText"
        Me.GroupText.OptionsItemText.TextToControlDistance = 5
        Me.GroupText.Size = New System.Drawing.Size(391, 109)
        Me.GroupText.Text = "Text"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.RTFpanelPol
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(391, 109)
        Me.LayoutControlItem6.TextVisible = False
        '
        'lblMnozstvoDalsieMJ
        '
        Me.lblMnozstvoDalsieMJ.Location = New System.Drawing.Point(5, 154)
        Me.lblMnozstvoDalsieMJ.Name = "lblMnozstvoDalsieMJ"
        Me.lblMnozstvoDalsieMJ.Size = New System.Drawing.Size(408, 20)
        Me.lblMnozstvoDalsieMJ.TabIndex = 173
        Me.lblMnozstvoDalsieMJ.Text = "x MJ"
        '
        'layMnozstvoDalsieMJ
        '
        Me.layMnozstvoDalsieMJ.Control = Me.lblMnozstvoDalsieMJ
        Me.layMnozstvoDalsieMJ.CustomizationFormText = "Množstvo v ďalších MJ"
        Me.layMnozstvoDalsieMJ.Location = New System.Drawing.Point(0, 160)
        Me.layMnozstvoDalsieMJ.Name = "layMnozstvoDalsieMJ"
        Me.layMnozstvoDalsieMJ.Size = New System.Drawing.Size(418, 30)
        Me.layMnozstvoDalsieMJ.Text = "Množstvo v ďalších MJ"
        Me.layMnozstvoDalsieMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layMnozstvoDalsieMJ.TextToControlDistance = 0
        Me.layMnozstvoDalsieMJ.TextVisible = False
        '
        'EditPolInv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 247)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPolInv"
        Me.Text = "Položka inventúry"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNajdeneKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvoDalsieMJ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSearchLookUpEditKarta As Win.Fenrevel.bSearchLookUpEditKarta
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditXpcSklad As Fw.Win.bLookUpEditXpc
    Friend WithEvents BCalcEditNajdeneKusy As Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditMJ As Fw.Win.bLookUpEdit
    Friend WithEvents BCalcEditKusyMJ As Fw.Win.bCalcEdit
    Friend WithEvents lblMJ As Fw.Win.bLabel
    Friend WithEvents BButtonEditVyhladat As Fw.Win.bButtonEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents GroupPolozka As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents layEditKusyMJ As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVyhladat As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents GroupText As Fw.Win.bLayoutControlGroup
    Friend WithEvents RTFpanelPol As Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControlStav As Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItemStav As Fw.Win.bLayoutControlItem
    Friend WithEvents lblMnozstvoDalsieMJ As Fw.Win.bLabel
    Friend WithEvents layMnozstvoDalsieMJ As Fw.Win.bLayoutControlItem
End Class
End Namespace
