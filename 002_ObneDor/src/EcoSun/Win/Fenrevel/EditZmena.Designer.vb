Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditZmena
	Inherits ObneDor.Fw.Win._frmEditDetail

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'Windows Form Designer requires the following procedure
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZmena))
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.BLookUpEditXnoHS = New ObneDor.Fw.Win.bLookUpEditXno()
		Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
		Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
		CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl1.SuspendLayout()
		CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 148)
		Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(473, 42)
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
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoHS)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
		Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.BLayoutControl1.LayoutVersion = "2"
		Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControl1.Root = Me.LayoutControlGroup1
		Me.BLayoutControl1.Size = New System.Drawing.Size(473, 117)
		Me.BLayoutControl1.TabIndex = 9
		Me.BLayoutControl1.Text = "BLayoutControl1"
		'
		'BLookUpEditXnoHS
		'
		Me.BLookUpEditXnoHS.DajLenPrezeranie = False
		Me.BLookUpEditXnoHS.DetailMember = Nothing
		Me.BLookUpEditXnoHS.EditValueObject = Nothing
		Me.BLookUpEditXnoHS.EnterIndex = 0
		Me.BLookUpEditXnoHS.EnterStop = False
		Me.BLookUpEditXnoHS.Funkcie = Nothing
		Me.BLookUpEditXnoHS.HodnotaAutomatickyPamatat = False
		Me.BLookUpEditXnoHS.Location = New System.Drawing.Point(61, 36)
		Me.BLookUpEditXnoHS.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditXnoHS.Name = "BLookUpEditXnoHS"
		Me.BLookUpEditXnoHS.NoCriteriaAutoHodnota = False
		Me.BLookUpEditXnoHS.NoUpAndDown = True
		Me.BLookUpEditXnoHS.ParentObject = Nothing
		Me.BLookUpEditXnoHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
		Me.BLookUpEditXnoHS.Size = New System.Drawing.Size(171, 20)
		Me.BLookUpEditXnoHS.StyleController = Me.BLayoutControl1
		Me.BLookUpEditXnoHS.TabIndex = 5
		Me.BLookUpEditXnoHS.VypniEditTlacitka = False
		Me.BLookUpEditXnoHS.VypniGridTlacitko = False
		Me.BLookUpEditXnoHS.VypniNovy = False
		Me.BLookUpEditXnoHS.VypniTriBodkyTlacitka = False
		'
		'BTextEditKod
		'
		Me.BTextEditKod.EnterIndex = 0
		Me.BTextEditKod.EnterStop = False
		Me.BTextEditKod.HodnotaAutomatickyPamatat = False
		Me.BTextEditKod.Location = New System.Drawing.Point(61, 12)
		Me.BTextEditKod.MenuManager = Me.BarManagerEdit
		Me.BTextEditKod.Name = "BTextEditKod"
		Me.BTextEditKod.NoUpAndDown = True
		Me.BTextEditKod.ReadOnlyKeepNormalColors = True
		Me.BTextEditKod.Size = New System.Drawing.Size(171, 20)
		Me.BTextEditKod.StyleController = Me.BLayoutControl1
		Me.BTextEditKod.TabIndex = 4
		'
		'LayoutControlGroup1
		'
		Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2})
		Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
		Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(473, 117)
		Me.LayoutControlGroup1.TextVisible = False
		'
		'LayoutControlItem1
		'
		Me.LayoutControlItem1.Control = Me.BTextEditKod
		Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem1.Name = "LayoutControlItem1"
		Me.LayoutControlItem1.Size = New System.Drawing.Size(224, 24)
		Me.LayoutControlItem1.Text = "Kód"
		Me.LayoutControlItem1.TextSize = New System.Drawing.Size(44, 13)
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.AllowHotTrack = False
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(224, 49)
		Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
		'
		'LayoutControlItem2
		'
		Me.LayoutControlItem2.Control = Me.BLookUpEditXnoHS
		Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
		Me.LayoutControlItem2.Name = "LayoutControlItem2"
		Me.LayoutControlItem2.Size = New System.Drawing.Size(224, 24)
		Me.LayoutControlItem2.Text = "Stredisko"
		Me.LayoutControlItem2.TextSize = New System.Drawing.Size(44, 13)
		'
		'EmptySpaceItem2
		'
		Me.EmptySpaceItem2.AllowHotTrack = False
		Me.EmptySpaceItem2.Location = New System.Drawing.Point(224, 0)
		Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
		Me.EmptySpaceItem2.Size = New System.Drawing.Size(229, 97)
		Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
		'
		'EditZmena
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.ClientSize = New System.Drawing.Size(473, 190)
		Me.Controls.Add(Me.BLayoutControl1)
		Me.Name = "EditZmena"
		Me.Text = "Zmena"
		Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
		Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
		CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
	Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
	Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BLookUpEditXnoHS As ObneDor.Fw.Win.bLookUpEditXno
	Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
