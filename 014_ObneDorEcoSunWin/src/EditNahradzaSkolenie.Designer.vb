<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditNahradzaSkolenie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditNahradzaSkolenie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoTypOsvedcenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoTypSkolenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhSkolenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoKategoria = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTypOsvedcenia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemTypSkolenia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemDruhSkolenia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemKategoria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoTypOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTypSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypOsvedcenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypSkolenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDruhSkolenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 127)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(584, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTypOsvedcenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTypSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKategoria)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(660, 151, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(584, 96)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXnoTypOsvedcenia
        '
        Me.BLookUpEditXnoTypOsvedcenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoTypOsvedcenia.DetailMember = Nothing
        Me.BLookUpEditXnoTypOsvedcenia.EditValueObject = Nothing
        Me.BLookUpEditXnoTypOsvedcenia.EnterIndex = 0
        Me.BLookUpEditXnoTypOsvedcenia.EnterStop = False
        Me.BLookUpEditXnoTypOsvedcenia.Funkcie = Nothing
        Me.BLookUpEditXnoTypOsvedcenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTypOsvedcenia.Location = New System.Drawing.Point(104, 36)
        Me.BLookUpEditXnoTypOsvedcenia.Name = "BLookUpEditXnoTypOsvedcenia"
        Me.BLookUpEditXnoTypOsvedcenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTypOsvedcenia.NoUpAndDown = True
        Me.BLookUpEditXnoTypOsvedcenia.ParentObject = Nothing
        Me.BLookUpEditXnoTypOsvedcenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoTypOsvedcenia.Size = New System.Drawing.Size(154, 20)
        Me.BLookUpEditXnoTypOsvedcenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTypOsvedcenia.TabIndex = 14
        Me.BLookUpEditXnoTypOsvedcenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoTypOsvedcenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoTypOsvedcenia.VypniNovy = False
        Me.BLookUpEditXnoTypOsvedcenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoTypSkolenia
        '
        Me.BLookUpEditXnoTypSkolenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoTypSkolenia.DetailMember = Nothing
        Me.BLookUpEditXnoTypSkolenia.EditValueObject = Nothing
        Me.BLookUpEditXnoTypSkolenia.EnterIndex = 0
        Me.BLookUpEditXnoTypSkolenia.EnterStop = False
        Me.BLookUpEditXnoTypSkolenia.Funkcie = Nothing
        Me.BLookUpEditXnoTypSkolenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTypSkolenia.Location = New System.Drawing.Point(104, 12)
        Me.BLookUpEditXnoTypSkolenia.Name = "BLookUpEditXnoTypSkolenia"
        Me.BLookUpEditXnoTypSkolenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTypSkolenia.NoUpAndDown = True
        Me.BLookUpEditXnoTypSkolenia.ParentObject = Nothing
        Me.BLookUpEditXnoTypSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoTypSkolenia.Size = New System.Drawing.Size(154, 20)
        Me.BLookUpEditXnoTypSkolenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTypSkolenia.TabIndex = 15
        Me.BLookUpEditXnoTypSkolenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoTypSkolenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoTypSkolenia.VypniNovy = False
        Me.BLookUpEditXnoTypSkolenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhSkolenia
        '
        Me.BLookUpEditXnoDruhSkolenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhSkolenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhSkolenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhSkolenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhSkolenia.EnterStop = False
        Me.BLookUpEditXnoDruhSkolenia.Funkcie = Nothing
        Me.BLookUpEditXnoDruhSkolenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhSkolenia.Location = New System.Drawing.Point(364, 12)
        Me.BLookUpEditXnoDruhSkolenia.Name = "BLookUpEditXnoDruhSkolenia"
        Me.BLookUpEditXnoDruhSkolenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhSkolenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhSkolenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhSkolenia.Size = New System.Drawing.Size(208, 20)
        Me.BLookUpEditXnoDruhSkolenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhSkolenia.TabIndex = 16
        Me.BLookUpEditXnoDruhSkolenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhSkolenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhSkolenia.VypniNovy = False
        Me.BLookUpEditXnoDruhSkolenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoKategoria
        '
        Me.BLookUpEditXnoKategoria.DajLenPrezeranie = False
        Me.BLookUpEditXnoKategoria.DetailMember = Nothing
        Me.BLookUpEditXnoKategoria.EditValueObject = Nothing
        Me.BLookUpEditXnoKategoria.EnterIndex = 0
        Me.BLookUpEditXnoKategoria.EnterStop = False
        Me.BLookUpEditXnoKategoria.Funkcie = Nothing
        Me.BLookUpEditXnoKategoria.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoKategoria.Location = New System.Drawing.Point(364, 36)
        Me.BLookUpEditXnoKategoria.Name = "BLookUpEditXnoKategoria"
        Me.BLookUpEditXnoKategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKategoria.NoUpAndDown = True
        Me.BLookUpEditXnoKategoria.ParentObject = Nothing
        Me.BLookUpEditXnoKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoKategoria.Size = New System.Drawing.Size(208, 20)
        Me.BLookUpEditXnoKategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoKategoria.TabIndex = 17
        Me.BLookUpEditXnoKategoria.VypniEditTlacitka = False
        Me.BLookUpEditXnoKategoria.VypniGridTlacitko = False
        Me.BLookUpEditXnoKategoria.VypniNovy = False
        Me.BLookUpEditXnoKategoria.VypniTriBodkyTlacitka = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.BLayoutControlItemTypOsvedcenia, Me.BLayoutControlItemTypSkolenia, Me.BLayoutControlItemDruhSkolenia, Me.BLayoutControlItemKategoria, Me.EmptySpaceItem4})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(584, 96)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(250, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(250, 24)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTypOsvedcenia
        '
        Me.BLayoutControlItemTypOsvedcenia.Control = Me.BLookUpEditXnoTypOsvedcenia
        Me.BLayoutControlItemTypOsvedcenia.CustomizationFormText = "Typ osvedčenia"
        Me.BLayoutControlItemTypOsvedcenia.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemTypOsvedcenia.Name = "BLayoutControlItemTypOsvedcenia"
        Me.BLayoutControlItemTypOsvedcenia.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItemTypOsvedcenia.Text = resources.GetString("BLayoutControlItemTypOsvedcenia.Text")
        Me.BLayoutControlItemTypOsvedcenia.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemTypSkolenia
        '
        Me.BLayoutControlItemTypSkolenia.Control = Me.BLookUpEditXnoTypSkolenia
        Me.BLayoutControlItemTypSkolenia.CustomizationFormText = "Typ školenia"
        Me.BLayoutControlItemTypSkolenia.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemTypSkolenia.Name = "BLayoutControlItemTypSkolenia"
        Me.BLayoutControlItemTypSkolenia.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItemTypSkolenia.Text = resources.GetString("BLayoutControlItemTypSkolenia.Text")
        Me.BLayoutControlItemTypSkolenia.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemDruhSkolenia
        '
        Me.BLayoutControlItemDruhSkolenia.Control = Me.BLookUpEditXnoDruhSkolenia
        Me.BLayoutControlItemDruhSkolenia.CustomizationFormText = "Druh školenia"
        Me.BLayoutControlItemDruhSkolenia.Location = New System.Drawing.Point(260, 0)
        Me.BLayoutControlItemDruhSkolenia.Name = "BLayoutControlItemDruhSkolenia"
        Me.BLayoutControlItemDruhSkolenia.Size = New System.Drawing.Size(304, 24)
        Me.BLayoutControlItemDruhSkolenia.Text = resources.GetString("BLayoutControlItemDruhSkolenia.Text")
        Me.BLayoutControlItemDruhSkolenia.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemKategoria
        '
        Me.BLayoutControlItemKategoria.Control = Me.BLookUpEditXnoKategoria
        Me.BLayoutControlItemKategoria.CustomizationFormText = "Kategória"
        Me.BLayoutControlItemKategoria.Location = New System.Drawing.Point(260, 24)
        Me.BLayoutControlItemKategoria.Name = "BLayoutControlItemKategoria"
        Me.BLayoutControlItemKategoria.Size = New System.Drawing.Size(304, 24)
        Me.BLayoutControlItemKategoria.Text = resources.GetString("BLayoutControlItemKategoria.Text")
        Me.BLayoutControlItemKategoria.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(564, 28)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.AutoHeight = False
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'EditNahradzaSkolenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(584, 171)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IsMdiContainer = True
        Me.Name = "EditNahradzaSkolenie"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoTypOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTypSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypOsvedcenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypSkolenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDruhSkolenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoTypOsvedcenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoTypSkolenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoDruhSkolenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoKategoria As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemTypOsvedcenia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemTypSkolenia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemDruhSkolenia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemKategoria As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
