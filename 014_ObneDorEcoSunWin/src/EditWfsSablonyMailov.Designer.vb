<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditWfsSablonyMailov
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditWfsSablonyMailov))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckedComboBoxEditPosty = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BRichEditControlNahladSablonyTelo = New ObneDor.Fw.Win.bRichEditControl()
        Me.BLookUpEditXnoTypSchvalovania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxEditTypSablony = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookupEditCestaNazovSuboru = New ObneDor.Fw.Win.bLookUpEditSablona()
        Me.BImageComboBoxEditAgenda = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BRichEditControlPredmet = New ObneDor.Fw.Win.bRichEditControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPosty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTypSchvalovania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypSablony.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookupEditCestaNazovSuboru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditAgenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 432)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(589, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPosty)
        Me.BLayoutControl1.Controls.Add(Me.BRichEditControlNahladSablonyTelo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTypSchvalovania)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypSablony)
        Me.BLayoutControl1.Controls.Add(Me.BLookupEditCestaNazovSuboru)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditAgenda)
        Me.BLayoutControl1.Controls.Add(Me.BRichEditControlPredmet)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(616, 150, 450, 400)
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(589, 401)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BImageComboBoxEditStav
        '
        Me.BImageComboBoxEditStav.EnterIndex = 0
        Me.BImageComboBoxEditStav.EnterStop = False
        Me.BImageComboBoxEditStav.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditStav.Location = New System.Drawing.Point(406, 36)
        Me.BImageComboBoxEditStav.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditStav.Name = "BImageComboBoxEditStav"
        Me.BImageComboBoxEditStav.NoUpAndDown = True
        Me.BImageComboBoxEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditStav.Size = New System.Drawing.Size(171, 20)
        Me.BImageComboBoxEditStav.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditStav.TabIndex = 11
        '
        'BCheckedComboBoxEditPosty
        '
        Me.BCheckedComboBoxEditPosty.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPosty.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPosty.Location = New System.Drawing.Point(102, 60)
        Me.BCheckedComboBoxEditPosty.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditPosty.Name = "BCheckedComboBoxEditPosty"
        Me.BCheckedComboBoxEditPosty.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPosty.NoUpAndDown = False
        Me.BCheckedComboBoxEditPosty.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPosty.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPosty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPosty.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPosty.Size = New System.Drawing.Size(475, 20)
        Me.BCheckedComboBoxEditPosty.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPosty.TabIndex = 10
        '
        'BRichEditControlNahladSablonyTelo
        '
        Me.BRichEditControlNahladSablonyTelo.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.BRichEditControlNahladSablonyTelo.Location = New System.Drawing.Point(12, 208)
        Me.BRichEditControlNahladSablonyTelo.MenuManager = Me.BarManagerEdit
        Me.BRichEditControlNahladSablonyTelo.Name = "BRichEditControlNahladSablonyTelo"
        Me.BRichEditControlNahladSablonyTelo.ReadOnly = True
        Me.BRichEditControlNahladSablonyTelo.Size = New System.Drawing.Size(565, 181)
        Me.BRichEditControlNahladSablonyTelo.TabIndex = 9
        Me.BRichEditControlNahladSablonyTelo.Text = "BRichEditControl1"
        '
        'BLookUpEditXnoTypSchvalovania
        '
        Me.BLookUpEditXnoTypSchvalovania.DajLenPrezeranie = False
        Me.BLookUpEditXnoTypSchvalovania.DetailMember = Nothing
        Me.BLookUpEditXnoTypSchvalovania.EditValueObject = Nothing
        Me.BLookUpEditXnoTypSchvalovania.EnterIndex = 0
        Me.BLookUpEditXnoTypSchvalovania.EnterStop = False
        Me.BLookUpEditXnoTypSchvalovania.Funkcie = Nothing
        Me.BLookUpEditXnoTypSchvalovania.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTypSchvalovania.Location = New System.Drawing.Point(102, 36)
        Me.BLookUpEditXnoTypSchvalovania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTypSchvalovania.Name = "BLookUpEditXnoTypSchvalovania"
        Me.BLookUpEditXnoTypSchvalovania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTypSchvalovania.NoUpAndDown = True
        Me.BLookUpEditXnoTypSchvalovania.ParentObject = Nothing
        Me.BLookUpEditXnoTypSchvalovania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoTypSchvalovania.Size = New System.Drawing.Size(190, 20)
        Me.BLookUpEditXnoTypSchvalovania.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTypSchvalovania.TabIndex = 8
        Me.BLookUpEditXnoTypSchvalovania.VypniEditTlacitka = True
        Me.BLookUpEditXnoTypSchvalovania.VypniGridTlacitko = False
        Me.BLookUpEditXnoTypSchvalovania.VypniNovy = False
        Me.BLookUpEditXnoTypSchvalovania.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditTypSablony
        '
        Me.BImageComboBoxEditTypSablony.EnterIndex = 0
        Me.BImageComboBoxEditTypSablony.EnterStop = False
        Me.BImageComboBoxEditTypSablony.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypSablony.Location = New System.Drawing.Point(406, 12)
        Me.BImageComboBoxEditTypSablony.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypSablony.Name = "BImageComboBoxEditTypSablony"
        Me.BImageComboBoxEditTypSablony.NoUpAndDown = True
        Me.BImageComboBoxEditTypSablony.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypSablony.Size = New System.Drawing.Size(171, 20)
        Me.BImageComboBoxEditTypSablony.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTypSablony.TabIndex = 7
        '
        'BLookupEditCestaNazovSuboru
        '
        Me.BLookupEditCestaNazovSuboru.DajLenPrezeranie = False
        Me.BLookupEditCestaNazovSuboru.EditValueObject = Nothing
        Me.BLookupEditCestaNazovSuboru.EditValueString = Nothing
        Me.BLookupEditCestaNazovSuboru.EnterIndex = 0
        Me.BLookupEditCestaNazovSuboru.EnterStop = False
        Me.BLookupEditCestaNazovSuboru.HodnotaAutomatickyPamatat = False
        Me.BLookupEditCestaNazovSuboru.Location = New System.Drawing.Point(102, 84)
        Me.BLookupEditCestaNazovSuboru.MenuManager = Me.BarManagerEdit
        Me.BLookupEditCestaNazovSuboru.Name = "BLookupEditCestaNazovSuboru"
        Me.BLookupEditCestaNazovSuboru.NoCriteriaAutoHodnota = False
        Me.BLookupEditCestaNazovSuboru.NoUpAndDown = True
        Me.BLookupEditCestaNazovSuboru.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BLookupEditCestaNazovSuboru.Size = New System.Drawing.Size(475, 20)
        Me.BLookupEditCestaNazovSuboru.StyleController = Me.BLayoutControl1
        Me.BLookupEditCestaNazovSuboru.TabIndex = 6
        Me.BLookupEditCestaNazovSuboru.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditAgenda
        '
        Me.BImageComboBoxEditAgenda.EnterIndex = 0
        Me.BImageComboBoxEditAgenda.EnterStop = False
        Me.BImageComboBoxEditAgenda.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditAgenda.Location = New System.Drawing.Point(102, 12)
        Me.BImageComboBoxEditAgenda.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditAgenda.Name = "BImageComboBoxEditAgenda"
        Me.BImageComboBoxEditAgenda.NoUpAndDown = True
        Me.BImageComboBoxEditAgenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditAgenda.Size = New System.Drawing.Size(190, 20)
        Me.BImageComboBoxEditAgenda.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditAgenda.TabIndex = 4
        '
        'BRichEditControlPredmet
        '
        Me.BRichEditControlPredmet.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.BRichEditControlPredmet.Location = New System.Drawing.Point(12, 136)
        Me.BRichEditControlPredmet.MenuManager = Me.BarManagerEdit
        Me.BRichEditControlPredmet.Name = "BRichEditControlPredmet"
        Me.BRichEditControlPredmet.ReadOnly = True
        Me.BRichEditControlPredmet.Size = New System.Drawing.Size(565, 45)
        Me.BRichEditControlPredmet.TabIndex = 9
        Me.BRichEditControlPredmet.Text = "BRichEditControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem3, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.BEmptySpaceItem1, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(589, 401)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BImageComboBoxEditAgenda
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(284, 24)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookupEditCestaNazovSuboru
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(569, 24)
        Me.LayoutControlItem3.Text = resources.GetString("LayoutControlItem3.Text")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(284, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BImageComboBoxEditTypSablony
        Me.LayoutControlItem4.Location = New System.Drawing.Point(304, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(265, 24)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoTypSchvalovania
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(284, 24)
        Me.LayoutControlItem5.Text = resources.GetString("LayoutControlItem5.Text")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.BRichEditControlNahladSablonyTelo
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 178)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(569, 203)
        Me.LayoutControlItem6.Text = resources.GetString("LayoutControlItem6.Text")
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(112, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckedComboBoxEditPosty
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(569, 24)
        Me.LayoutControlItem7.Text = resources.GetString("LayoutControlItem7.Text")
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(284, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BImageComboBoxEditStav
        Me.LayoutControlItem8.Location = New System.Drawing.Point(304, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(265, 24)
        Me.LayoutControlItem8.Text = resources.GetString("LayoutControlItem8.Text")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.BRichEditControlPredmet
        Me.LayoutControlItem9.CustomizationFormText = "Náhľad šablóny"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(569, 67)
        Me.LayoutControlItem9.Text = resources.GetString("LayoutControlItem9.Text")
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(146, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(569, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 173)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(569, 5)
        '
        'EditWfsSablonyMailov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(589, 476)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditWfsSablonyMailov"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPosty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTypSchvalovania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypSablony.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookupEditCestaNazovSuboru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditAgenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BImageComboBoxEditAgenda As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazovTabulky As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookupEditCestaNazovSuboru As ObneDor.Fw.Win.bLookUpEditSablona
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoTypSchvalovania As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BImageComboBoxEditTypSablony As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRichEditControlNahladSablonyTelo As ObneDor.Fw.Win.bRichEditControl
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditPosty As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditStav As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRichEditControlPredmet As ObneDor.Fw.Win.bRichEditControl
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
End Class
