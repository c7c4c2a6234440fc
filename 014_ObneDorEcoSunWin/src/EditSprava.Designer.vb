<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSprava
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSprava))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.TreeListSpravykUlohe = New DevExpress.XtraTreeList.TreeList()
        Me.BLinkLabelPripad = New ObneDor.Fw.Win.bLinkLabel()
        Me.BLinkLabelUloha = New ObneDor.Fw.Win.bLinkLabel()
        Me.bTreeList1 = New DevExpress.XtraTreeList.TreeList()
        Me.ImageComboBoxEditPriorita = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonOdpovedat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditTextSpravy = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSimpleButtonSendMessage = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkMailom = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.TreeListSpravykUlohe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bTreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditTextSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMailom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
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
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        resources.ApplyResources(Me.BarButtonItemStromObjektu, "BarButtonItemStromObjektu")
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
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
        Me.BLayoutControl1.Controls.Add(Me.TreeListSpravykUlohe)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelPripad)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelUloha)
        Me.BLayoutControl1.Controls.Add(Me.bTreeList1)
        Me.BLayoutControl1.Controls.Add(Me.ImageComboBoxEditPriorita)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdpovedat)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditTextSpravy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSendMessage)
        Me.BLayoutControl1.Controls.Add(Me.chkMailom)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(630, 314, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'TreeListSpravykUlohe
        '
        resources.ApplyResources(Me.TreeListSpravykUlohe, "TreeListSpravykUlohe")
        Me.TreeListSpravykUlohe.Name = "TreeListSpravykUlohe"
        '
        'BLinkLabelPripad
        '
        Me.BLinkLabelPripad.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelPripad, "BLinkLabelPripad")
        Me.BLinkLabelPripad.Name = "BLinkLabelPripad"
        '
        'BLinkLabelUloha
        '
        Me.BLinkLabelUloha.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelUloha, "BLinkLabelUloha")
        Me.BLinkLabelUloha.Name = "BLinkLabelUloha"
        '
        'bTreeList1
        '
        resources.ApplyResources(Me.bTreeList1, "bTreeList1")
        Me.bTreeList1.Name = "bTreeList1"
        '
        'ImageComboBoxEditPriorita
        '
        Me.ImageComboBoxEditPriorita.EnterIndex = 0
        Me.ImageComboBoxEditPriorita.EnterMoveNextControl = True
        Me.ImageComboBoxEditPriorita.EnterStop = False
        Me.ImageComboBoxEditPriorita.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ImageComboBoxEditPriorita, "ImageComboBoxEditPriorita")
        Me.ImageComboBoxEditPriorita.Name = "ImageComboBoxEditPriorita"
        Me.ImageComboBoxEditPriorita.NoUpAndDown = True
        Me.ImageComboBoxEditPriorita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ImageComboBoxEditPriorita.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ImageComboBoxEditPriorita.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonOdpovedat
        '
        Me.BSimpleButtonOdpovedat.EnterIndex = 0
        Me.BSimpleButtonOdpovedat.EnterMoveNextControl = False
        Me.BSimpleButtonOdpovedat.EnterStop = False
        Me.BSimpleButtonOdpovedat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOdpovedat.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonOdpovedat, "BSimpleButtonOdpovedat")
        Me.BSimpleButtonOdpovedat.Name = "BSimpleButtonOdpovedat"
        Me.BSimpleButtonOdpovedat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdpovedat.StyleController = Me.BLayoutControl1
        '
        'BMemoEditTextSpravy
        '
        resources.ApplyResources(Me.BMemoEditTextSpravy, "BMemoEditTextSpravy")
        Me.BMemoEditTextSpravy.MenuManager = Me.BarManagerEdit
        Me.BMemoEditTextSpravy.Name = "BMemoEditTextSpravy"
        Me.BMemoEditTextSpravy.NoUpAndDown = False
        Me.BMemoEditTextSpravy.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.DetailMember = Nothing
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.Funkcie = Nothing
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZodpovedny, "BLookUpEditZodpovedny")
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.ParentObject = Nothing
        Me.BLookUpEditZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZodpovedny.Properties.NullText = resources.GetString("BLookUpEditZodpovedny.Properties.NullText")
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditZodpovedny.VypniNovy = False
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonSendMessage
        '
        Me.BSimpleButtonSendMessage.Appearance.Options.UseFont = True
        Me.BSimpleButtonSendMessage.EnterIndex = 0
        Me.BSimpleButtonSendMessage.EnterMoveNextControl = False
        Me.BSimpleButtonSendMessage.EnterStop = False
        Me.BSimpleButtonSendMessage.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonSendMessage.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonSendMessage, "BSimpleButtonSendMessage")
        Me.BSimpleButtonSendMessage.Name = "BSimpleButtonSendMessage"
        Me.BSimpleButtonSendMessage.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSendMessage.StyleController = Me.BLayoutControl1
        '
        'chkMailom
        '
        Me.chkMailom.EnterIndex = 0
        Me.chkMailom.EnterMoveNextControl = True
        Me.chkMailom.EnterStop = False
        Me.chkMailom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkMailom, "chkMailom")
        Me.chkMailom.Name = "chkMailom"
        Me.chkMailom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkMailom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkMailom.Properties.Caption = resources.GetString("chkMailom.Properties.Caption")
        Me.chkMailom.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(579, 334)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(579, 334)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup2.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(575, 304)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditZodpovedny
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(196, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ImageComboBoxEditPriorita
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(196, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkMailom
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(450, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(125, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(366, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(84, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonSendMessage
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(485, 244)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(90, 60)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(90, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(90, 60)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BMemoEditTextSpravy
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(575, 214)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLinkLabelUloha
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 244)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(393, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLinkLabelPripad
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 274)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(393, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSimpleButtonOdpovedat
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(393, 244)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(92, 60)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(92, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(92, 60)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.ExpandButtonVisible = True
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(575, 304)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.bTreeList1
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(575, 304)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(575, 304)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.TreeListSpravykUlohe
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(575, 304)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EditSprava
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditSprava.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditSprava"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.TreeListSpravykUlohe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bTreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditTextSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMailom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BLinkLabelPripad As Fw.Win.bLinkLabel
    Friend WithEvents BLinkLabelUloha As Fw.Win.bLinkLabel
    Friend WithEvents bTreeList1 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents ImageComboBoxEditPriorita As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BSimpleButtonOdpovedat As Fw.Win.bSimpleButton
    Friend WithEvents BMemoEditTextSpravy As Fw.Win.bMemoEdit
    Public WithEvents BLookUpEditZodpovedny As Fw.Win.bLookUpEditXno
    Public WithEvents BSimpleButtonSendMessage As Fw.Win.bSimpleButton
    Public WithEvents chkMailom As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents TreeListSpravykUlohe As DevExpress.XtraTreeList.TreeList
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
End Class
