Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDotykProfil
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDotykProfil))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcDokladTypExpedicia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcDokladTypRozrabka = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcObal3 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcObal2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcObal1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BComboBoxEditTlaciaren = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BLayoutControlItemTlaciaren = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcDokladTypExpedicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDokladTypRozrabka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcObal3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcObal2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcObal1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 247)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(430, 42)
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
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditTlaciaren)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDokladTypExpedicia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDokladTypRozrabka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcObal3)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcObal2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcObal1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(456, 0, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(430, 223)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXpcDokladTypExpedicia
        '
        Me.BLookUpEditXpcDokladTypExpedicia.DajLenPrezeranie = False
        Me.BLookUpEditXpcDokladTypExpedicia.EditValueObject = Nothing
        Me.BLookUpEditXpcDokladTypExpedicia.EnterIndex = 0
        Me.BLookUpEditXpcDokladTypExpedicia.EnterStop = False
        Me.BLookUpEditXpcDokladTypExpedicia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcDokladTypExpedicia.Location = New System.Drawing.Point(195, 132)
        Me.BLookUpEditXpcDokladTypExpedicia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDokladTypExpedicia.Name = "BLookUpEditXpcDokladTypExpedicia"
        Me.BLookUpEditXpcDokladTypExpedicia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDokladTypExpedicia.NoUpAndDown = True
        Me.BLookUpEditXpcDokladTypExpedicia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcDokladTypExpedicia.Size = New System.Drawing.Size(223, 20)
        Me.BLookUpEditXpcDokladTypExpedicia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDokladTypExpedicia.TabIndex = 9
        Me.BLookUpEditXpcDokladTypExpedicia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcDokladTypRozrabka
        '
        Me.BLookUpEditXpcDokladTypRozrabka.DajLenPrezeranie = False
        Me.BLookUpEditXpcDokladTypRozrabka.EditValueObject = Nothing
        Me.BLookUpEditXpcDokladTypRozrabka.EnterIndex = 0
        Me.BLookUpEditXpcDokladTypRozrabka.EnterStop = False
        Me.BLookUpEditXpcDokladTypRozrabka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcDokladTypRozrabka.Location = New System.Drawing.Point(195, 108)
        Me.BLookUpEditXpcDokladTypRozrabka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDokladTypRozrabka.Name = "BLookUpEditXpcDokladTypRozrabka"
        Me.BLookUpEditXpcDokladTypRozrabka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDokladTypRozrabka.NoUpAndDown = True
        Me.BLookUpEditXpcDokladTypRozrabka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcDokladTypRozrabka.Size = New System.Drawing.Size(223, 20)
        Me.BLookUpEditXpcDokladTypRozrabka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDokladTypRozrabka.TabIndex = 8
        Me.BLookUpEditXpcDokladTypRozrabka.VypniTriBodkyTlacitka = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(47, 12)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(371, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 7
        '
        'BLookUpEditXpcObal3
        '
        Me.BLookUpEditXpcObal3.DajLenPrezeranie = False
        Me.BLookUpEditXpcObal3.EditValueObject = Nothing
        Me.BLookUpEditXpcObal3.EnterIndex = 0
        Me.BLookUpEditXpcObal3.EnterStop = False
        Me.BLookUpEditXpcObal3.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcObal3.Location = New System.Drawing.Point(48, 84)
        Me.BLookUpEditXpcObal3.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcObal3.Name = "BLookUpEditXpcObal3"
        Me.BLookUpEditXpcObal3.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcObal3.NoUpAndDown = True
        Me.BLookUpEditXpcObal3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcObal3.Size = New System.Drawing.Size(370, 20)
        Me.BLookUpEditXpcObal3.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcObal3.TabIndex = 6
        Me.BLookUpEditXpcObal3.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcObal2
        '
        Me.BLookUpEditXpcObal2.DajLenPrezeranie = False
        Me.BLookUpEditXpcObal2.EditValueObject = Nothing
        Me.BLookUpEditXpcObal2.EnterIndex = 0
        Me.BLookUpEditXpcObal2.EnterStop = False
        Me.BLookUpEditXpcObal2.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcObal2.Location = New System.Drawing.Point(48, 60)
        Me.BLookUpEditXpcObal2.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcObal2.Name = "BLookUpEditXpcObal2"
        Me.BLookUpEditXpcObal2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcObal2.NoUpAndDown = True
        Me.BLookUpEditXpcObal2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcObal2.Size = New System.Drawing.Size(370, 20)
        Me.BLookUpEditXpcObal2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcObal2.TabIndex = 5
        Me.BLookUpEditXpcObal2.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcObal1
        '
        Me.BLookUpEditXpcObal1.DajLenPrezeranie = False
        Me.BLookUpEditXpcObal1.EditValueObject = Nothing
        Me.BLookUpEditXpcObal1.EnterIndex = 0
        Me.BLookUpEditXpcObal1.EnterStop = False
        Me.BLookUpEditXpcObal1.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcObal1.Location = New System.Drawing.Point(48, 36)
        Me.BLookUpEditXpcObal1.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcObal1.Name = "BLookUpEditXpcObal1"
        Me.BLookUpEditXpcObal1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcObal1.NoUpAndDown = True
        Me.BLookUpEditXpcObal1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcObal1.Size = New System.Drawing.Size(370, 20)
        Me.BLookUpEditXpcObal1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcObal1.TabIndex = 4
        Me.BLookUpEditXpcObal1.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItemTlaciaren})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(430, 223)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(410, 35)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcObal1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(410, 24)
        Me.BLayoutControlItem1.Text = "Obal 1"
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(31, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXpcObal2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(410, 24)
        Me.BLayoutControlItem2.Text = "Obal 2"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(31, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditXpcObal3
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(410, 24)
        Me.BLayoutControlItem3.Text = "Obal 3"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(31, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditNazov
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(410, 24)
        Me.BLayoutControlItem4.Text = "Názov"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(30, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLookUpEditXpcDokladTypRozrabka
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(410, 24)
        Me.BLayoutControlItem5.Text = "Typ dokladu pre obrazovku rozrábky"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(178, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLookUpEditXpcDokladTypExpedicia
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(410, 24)
        Me.BLayoutControlItem6.Text = "Typ dokladu pre obrazovku expedície"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(178, 13)
        '
        'BComboBoxEditTlaciaren
        '
        Me.BComboBoxEditTlaciaren.EnterIndex = 0
        Me.BComboBoxEditTlaciaren.EnterStop = False
        Me.BComboBoxEditTlaciaren.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditTlaciaren.Location = New System.Drawing.Point(195, 156)
        Me.BComboBoxEditTlaciaren.MenuManager = Me.BarManagerEdit
        Me.BComboBoxEditTlaciaren.Name = "BComboBoxEditTlaciaren"
        Me.BComboBoxEditTlaciaren.NoUpAndDown = False
        Me.BComboBoxEditTlaciaren.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditTlaciaren.Size = New System.Drawing.Size(223, 20)
        Me.BComboBoxEditTlaciaren.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditTlaciaren.TabIndex = 10
        '
        'BLayoutControlItemTlaciaren
        '
        Me.BLayoutControlItemTlaciaren.Control = Me.BComboBoxEditTlaciaren
        Me.BLayoutControlItemTlaciaren.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItemTlaciaren.Name = "BLayoutControlItemTlaciaren"
        Me.BLayoutControlItemTlaciaren.Size = New System.Drawing.Size(410, 24)
        Me.BLayoutControlItemTlaciaren.Text = "Tlačiareň"
        Me.BLayoutControlItemTlaciaren.TextSize = New System.Drawing.Size(178, 13)
        '
        'EditDotykProfil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(430, 289)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDotykProfil"
        Me.Text = "Profil"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcDokladTypExpedicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDokladTypRozrabka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcObal3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcObal2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcObal1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXpcObal3 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcObal2 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcObal1 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcDokladTypExpedicia As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcDokladTypRozrabka As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditTlaciaren As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BLayoutControlItemTlaciaren As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
