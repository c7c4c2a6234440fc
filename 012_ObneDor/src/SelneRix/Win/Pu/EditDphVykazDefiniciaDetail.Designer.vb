Namespace SelneRix.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDphVykazDefiniciaDetail
    Inherits Fw.Win._frmEditDetail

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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDphVykazDefiniciaDetail))
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.BCheckEditPredchVykaz = New ObneDor.Fw.Win.bCheckEdit()
		Me.BTextEditRiadok = New ObneDor.Fw.Win.bTextEdit()
		Me.BLookUpEditPlnenie = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.BLookUpEditFunkcia = New ObneDor.Fw.Win.bImageComboBoxEdit()
		Me.BLookUpEditDPHcast = New ObneDor.Fw.Win.bImageComboBoxEdit()
		Me.BTextEditMaxDoRiadku = New ObneDor.Fw.Win.bTextEdit()
		Me.BCheckEditDobropis = New ObneDor.Fw.Win.bCheckEdit()
		Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layMaxDoRiadku = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layPredchVykaz = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layDobropis = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
		CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl1.SuspendLayout()
		CType(Me.BCheckEditPredchVykaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditRiadok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditPlnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditDPHcast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditMaxDoRiadku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layMaxDoRiadku, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layPredchVykaz, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layDobropis, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BarButtonItemUlozZavri
		'
		Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
		resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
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
		Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
		Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
		Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
		Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
		Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
		'
		'BLayoutControl1
		'
		Me.BLayoutControl1.Controls.Add(Me.BCheckEditPredchVykaz)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditRiadok)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPlnenie)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditFunkcia)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDPHcast)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditMaxDoRiadku)
		Me.BLayoutControl1.Controls.Add(Me.BCheckEditDobropis)
		resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
		Me.BLayoutControl1.LayoutVersion = "2"
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(89, 452, 250, 350)
		Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControl1.Root = Me.LayoutControlGroup1
		'
		'BCheckEditPredchVykaz
		'
		Me.BCheckEditPredchVykaz.EnterIndex = 0
		Me.BCheckEditPredchVykaz.EnterStop = False
		Me.BCheckEditPredchVykaz.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCheckEditPredchVykaz, "BCheckEditPredchVykaz")
		Me.BCheckEditPredchVykaz.MenuManager = Me.BarManagerEdit
		Me.BCheckEditPredchVykaz.Name = "BCheckEditPredchVykaz"
		Me.BCheckEditPredchVykaz.Properties.Caption = resources.GetString("BCheckEditPredchVykaz.Properties.Caption")
		Me.BCheckEditPredchVykaz.StyleController = Me.BLayoutControl1
		'
		'BTextEditRiadok
		'
		Me.BTextEditRiadok.EnterIndex = 0
		Me.BTextEditRiadok.EnterStop = False
		Me.BTextEditRiadok.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditRiadok, "BTextEditRiadok")
		Me.BTextEditRiadok.MenuManager = Me.BarManagerEdit
		Me.BTextEditRiadok.Name = "BTextEditRiadok"
		Me.BTextEditRiadok.NoUpAndDown = True
		Me.BTextEditRiadok.ReadOnlyKeepNormalColors = True
		Me.BTextEditRiadok.StyleController = Me.BLayoutControl1
		'
		'BLookUpEditPlnenie
		'
		Me.BLookUpEditPlnenie.DajLenPrezeranie = False
		Me.BLookUpEditPlnenie.EditValueObject = Nothing
		Me.BLookUpEditPlnenie.EnterIndex = 0
		Me.BLookUpEditPlnenie.EnterMoveNextControl = True
		Me.BLookUpEditPlnenie.EnterStop = False
		Me.BLookUpEditPlnenie.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditPlnenie, "BLookUpEditPlnenie")
		Me.BLookUpEditPlnenie.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditPlnenie.Name = "BLookUpEditPlnenie"
		Me.BLookUpEditPlnenie.NoCriteriaAutoHodnota = False
		Me.BLookUpEditPlnenie.NoUpAndDown = True
		Me.BLookUpEditPlnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditPlnenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditPlnenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BLookUpEditPlnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditPlnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPlnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditPlnenie.Properties.NullText = resources.GetString("BLookUpEditPlnenie.Properties.NullText")
		Me.BLookUpEditPlnenie.StyleController = Me.BLayoutControl1
		Me.BLookUpEditPlnenie.VypniTriBodkyTlacitka = False
		'
		'BLookUpEditFunkcia
		'
		Me.BLookUpEditFunkcia.EnterIndex = 0
		Me.BLookUpEditFunkcia.EnterMoveNextControl = True
		Me.BLookUpEditFunkcia.EnterStop = False
		Me.BLookUpEditFunkcia.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditFunkcia, "BLookUpEditFunkcia")
		Me.BLookUpEditFunkcia.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditFunkcia.Name = "BLookUpEditFunkcia"
		Me.BLookUpEditFunkcia.NoUpAndDown = True
		Me.BLookUpEditFunkcia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditFunkcia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditFunkcia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BLookUpEditFunkcia.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditFunkcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditFunkcia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditFunkcia.Properties.NullText = resources.GetString("BLookUpEditFunkcia.Properties.NullText")
		Me.BLookUpEditFunkcia.StyleController = Me.BLayoutControl1
		'
		'BLookUpEditDPHcast
		'
		Me.BLookUpEditDPHcast.EnterIndex = 0
		Me.BLookUpEditDPHcast.EnterMoveNextControl = True
		Me.BLookUpEditDPHcast.EnterStop = False
		Me.BLookUpEditDPHcast.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditDPHcast, "BLookUpEditDPHcast")
		Me.BLookUpEditDPHcast.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditDPHcast.Name = "BLookUpEditDPHcast"
		Me.BLookUpEditDPHcast.NoUpAndDown = True
		Me.BLookUpEditDPHcast.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditDPHcast.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditDPHcast.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BLookUpEditDPHcast.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditDPHcast.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDPHcast.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditDPHcast.Properties.NullText = resources.GetString("BLookUpEditDPHcast.Properties.NullText")
		Me.BLookUpEditDPHcast.StyleController = Me.BLayoutControl1
		'
		'BTextEditMaxDoRiadku
		'
		Me.BTextEditMaxDoRiadku.EnterIndex = 0
		Me.BTextEditMaxDoRiadku.EnterStop = False
		Me.BTextEditMaxDoRiadku.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditMaxDoRiadku, "BTextEditMaxDoRiadku")
		Me.BTextEditMaxDoRiadku.Name = "BTextEditMaxDoRiadku"
		Me.BTextEditMaxDoRiadku.NoUpAndDown = True
		Me.BTextEditMaxDoRiadku.ReadOnlyKeepNormalColors = True
		Me.BTextEditMaxDoRiadku.StyleController = Me.BLayoutControl1
		'
		'BCheckEditDobropis
		'
		Me.BCheckEditDobropis.EnterIndex = 0
		Me.BCheckEditDobropis.EnterStop = False
		Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCheckEditDobropis, "BCheckEditDobropis")
		Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
		Me.BCheckEditDobropis.Properties.Caption = resources.GetString("BCheckEditDobropis.Properties.Caption")
		Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
		'
		'LayoutControlGroup1
		'
		resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
		Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.layMaxDoRiadku, Me.LayoutControlItem5, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.layPredchVykaz, Me.layDobropis, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5})
		Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup1.Name = "Root"
		Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(408, 138)
		Me.LayoutControlGroup1.TextVisible = False
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.AllowHotTrack = False
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(270, 0)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(118, 24)
		Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
		'
		'LayoutControlItem1
		'
		Me.LayoutControlItem1.Control = Me.BTextEditRiadok
		Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 58)
		Me.LayoutControlItem1.Name = "LayoutControlItem1"
		Me.LayoutControlItem1.Size = New System.Drawing.Size(136, 47)
		resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
		Me.LayoutControlItem1.TextSize = New System.Drawing.Size(45, 13)
		'
		'layMaxDoRiadku
		'
		Me.layMaxDoRiadku.Control = Me.BTextEditMaxDoRiadku
		resources.ApplyResources(Me.layMaxDoRiadku, "layMaxDoRiadku")
		Me.layMaxDoRiadku.Location = New System.Drawing.Point(146, 81)
		Me.layMaxDoRiadku.Name = "layMaxDoRiadku"
		Me.layMaxDoRiadku.Size = New System.Drawing.Size(158, 24)
		Me.layMaxDoRiadku.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.layMaxDoRiadku.TextSize = New System.Drawing.Size(99, 13)
		Me.layMaxDoRiadku.TextToControlDistance = 5
		'
		'LayoutControlItem5
		'
		Me.LayoutControlItem5.Control = Me.BLookUpEditPlnenie
		resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
		Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem5.Name = "LayoutControlItem5"
		Me.LayoutControlItem5.Size = New System.Drawing.Size(270, 24)
		Me.LayoutControlItem5.TextSize = New System.Drawing.Size(45, 13)
		'
		'LayoutControlItem2
		'
		Me.LayoutControlItem2.Control = Me.BLookUpEditFunkcia
		resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
		Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 34)
		Me.LayoutControlItem2.Name = "LayoutControlItem2"
		Me.LayoutControlItem2.Size = New System.Drawing.Size(136, 24)
		Me.LayoutControlItem2.TextSize = New System.Drawing.Size(45, 13)
		'
		'LayoutControlItem4
		'
		Me.LayoutControlItem4.Control = Me.BLookUpEditDPHcast
		resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
		Me.LayoutControlItem4.Location = New System.Drawing.Point(146, 34)
		Me.LayoutControlItem4.Name = "LayoutControlItem4"
		Me.LayoutControlItem4.Size = New System.Drawing.Size(128, 24)
		Me.LayoutControlItem4.TextSize = New System.Drawing.Size(45, 13)
		'
		'layPredchVykaz
		'
		Me.layPredchVykaz.Control = Me.BCheckEditPredchVykaz
		Me.layPredchVykaz.Location = New System.Drawing.Point(146, 58)
		Me.layPredchVykaz.Name = "layPredchVykaz"
		Me.layPredchVykaz.Size = New System.Drawing.Size(242, 23)
		Me.layPredchVykaz.TextSize = New System.Drawing.Size(0, 0)
		Me.layPredchVykaz.TextVisible = False
		'
		'layDobropis
		'
		Me.layDobropis.Control = Me.BCheckEditDobropis
		resources.ApplyResources(Me.layDobropis, "layDobropis")
		Me.layDobropis.Location = New System.Drawing.Point(274, 34)
		Me.layDobropis.Name = "layDobropis"
		Me.layDobropis.Size = New System.Drawing.Size(114, 24)
		Me.layDobropis.TextSize = New System.Drawing.Size(0, 0)
		Me.layDobropis.TextVisible = False
		'
		'EmptySpaceItem2
		'
		Me.EmptySpaceItem2.AllowHotTrack = False
		Me.EmptySpaceItem2.Location = New System.Drawing.Point(304, 81)
		Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
		Me.EmptySpaceItem2.Size = New System.Drawing.Size(84, 24)
		Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
		'
		'EmptySpaceItem3
		'
		Me.EmptySpaceItem3.AllowHotTrack = False
		Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 24)
		Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
		Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
		Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
		Me.EmptySpaceItem3.Size = New System.Drawing.Size(388, 10)
		Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
		'
		'EmptySpaceItem4
		'
		Me.EmptySpaceItem4.AllowHotTrack = False
		Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 105)
		Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
		Me.EmptySpaceItem4.Size = New System.Drawing.Size(388, 13)
		Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
		'
		'EmptySpaceItem5
		'
		Me.EmptySpaceItem5.AllowHotTrack = False
		Me.EmptySpaceItem5.Location = New System.Drawing.Point(136, 34)
		Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
		Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
		Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
		Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 71)
		Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
		'
		'EditDphVykazDefiniciaDetail
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.BLayoutControl1)
		Me.Name = "EditDphVykazDefiniciaDetail"
		Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
		Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
		CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.BCheckEditPredchVykaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditRiadok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditPlnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditDPHcast.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditMaxDoRiadku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layMaxDoRiadku, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layPredchVykaz, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layDobropis, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
	Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
	Friend WithEvents BLookUpEditDPHcast As Fw.Win.bImageComboBoxEdit
	Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
	Friend WithEvents BLookUpEditFunkcia As Fw.Win.bImageComboBoxEdit
	Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
	Friend WithEvents BLookUpEditPlnenie As Fw.Win.bLookUpEditXpc
	Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
	Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
	Friend WithEvents BTextEditRiadok As Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditPredchVykaz As Fw.Win.bCheckEdit
	Friend WithEvents layPredchVykaz As Fw.Win.bLayoutControlItem
	Friend WithEvents BTextEditMaxDoRiadku As Fw.Win.bTextEdit
	Friend WithEvents layMaxDoRiadku As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDobropis As Fw.Win.bCheckEdit
    Friend WithEvents layDobropis As Fw.Win.bLayoutControlItem
	Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
	Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
	Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
	Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
