Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDruhPohybuMajetok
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDruhPohybuMajetok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditExtCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazovPohybu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxDruhPohybu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemNazovPohybu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhPohybu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemUcet = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXnoDruhDokladu = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLayoutControlItemDruhDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazovPohybu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhPohybu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDruhDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditExtCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovPohybu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcet)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxDruhPohybu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(146, 390, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditExtCislo
        '
        Me.BTextEditExtCislo.EnterIndex = 0
        Me.BTextEditExtCislo.EnterMoveNextControl = True
        Me.BTextEditExtCislo.EnterStop = False
        Me.BTextEditExtCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditExtCislo, "BTextEditExtCislo")
        Me.BTextEditExtCislo.Name = "BTextEditExtCislo"
        Me.BTextEditExtCislo.NoUpAndDown = True
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditExtCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditExtCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazovPohybu
        '
        Me.BTextEditNazovPohybu.EnterIndex = 0
        Me.BTextEditNazovPohybu.EnterMoveNextControl = True
        Me.BTextEditNazovPohybu.EnterStop = False
        Me.BTextEditNazovPohybu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovPohybu, "BTextEditNazovPohybu")
        Me.BTextEditNazovPohybu.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazovPohybu.Name = "BTextEditNazovPohybu"
        Me.BTextEditNazovPohybu.NoUpAndDown = True
        Me.BTextEditNazovPohybu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazovPohybu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazovPohybu.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovPohybu.StyleController = Me.BLayoutControl1
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditUcet
        '
        Me.BLookUpEditUcet.DajLenPrezeranie = False
        Me.BLookUpEditUcet.DetailMember = Nothing
        Me.BLookUpEditUcet.EditValueObject = Nothing
        Me.BLookUpEditUcet.EnterIndex = 0
        Me.BLookUpEditUcet.EnterStop = False
        Me.BLookUpEditUcet.Funkcie = Nothing
        Me.BLookUpEditUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcet, "BLookUpEditUcet")
        Me.BLookUpEditUcet.Name = "BLookUpEditUcet"
        Me.BLookUpEditUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet.NoUpAndDown = True
        Me.BLookUpEditUcet.ParentObject = Nothing
        Me.BLookUpEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcet.VypniEditTlacitka = False
        Me.BLookUpEditUcet.VypniGridTlacitko = False
        Me.BLookUpEditUcet.VypniNovy = False
        Me.BLookUpEditUcet.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxDruhPohybu
        '
        Me.BImageComboBoxDruhPohybu.EnterIndex = 0
        Me.BImageComboBoxDruhPohybu.EnterMoveNextControl = True
        Me.BImageComboBoxDruhPohybu.EnterStop = False
        Me.BImageComboBoxDruhPohybu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxDruhPohybu, "BImageComboBoxDruhPohybu")
        Me.BImageComboBoxDruhPohybu.Name = "BImageComboBoxDruhPohybu"
        Me.BImageComboBoxDruhPohybu.NoUpAndDown = True
        Me.BImageComboBoxDruhPohybu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxDruhPohybu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxDruhPohybu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxDruhPohybu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxDruhPohybu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxDruhPohybu.Properties.NullText = resources.GetString("BImageComboBoxDruhPohybu.Properties.NullText")
        Me.BImageComboBoxDruhPohybu.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(234, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemKod, Me.EmptySpaceItem1, Me.LayoutControlItemNazovPohybu, Me.LayoutControlItemDruhPohybu, Me.EmptySpaceItem3, Me.LayoutControlItemUcet, Me.BLayoutControlItemDruhDokladu})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(386, 167)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemKod
        '
        Me.LayoutControlItemKod.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItemKod, "LayoutControlItemKod")
        Me.LayoutControlItemKod.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemKod.Name = "LayoutControlItemKod"
        Me.LayoutControlItemKod.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItemKod.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(250, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(116, 75)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemNazovPohybu
        '
        Me.LayoutControlItemNazovPohybu.Control = Me.BTextEditNazovPohybu
        resources.ApplyResources(Me.LayoutControlItemNazovPohybu, "LayoutControlItemNazovPohybu")
        Me.LayoutControlItemNazovPohybu.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemNazovPohybu.Name = "LayoutControlItemNazovPohybu"
        Me.LayoutControlItemNazovPohybu.Size = New System.Drawing.Size(366, 24)
        Me.LayoutControlItemNazovPohybu.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItemDruhPohybu
        '
        Me.LayoutControlItemDruhPohybu.Control = Me.BImageComboBoxDruhPohybu
        resources.ApplyResources(Me.LayoutControlItemDruhPohybu, "LayoutControlItemDruhPohybu")
        Me.LayoutControlItemDruhPohybu.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDruhPohybu.Name = "LayoutControlItemDruhPohybu"
        Me.LayoutControlItemDruhPohybu.Size = New System.Drawing.Size(366, 24)
        Me.LayoutControlItemDruhPohybu.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(161, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(205, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemUcet
        '
        Me.LayoutControlItemUcet.Control = Me.BLookUpEditUcet
        resources.ApplyResources(Me.LayoutControlItemUcet, "LayoutControlItemUcet")
        Me.LayoutControlItemUcet.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemUcet.Name = "LayoutControlItemUcet"
        Me.LayoutControlItemUcet.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItemUcet.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLookUpEditXnoDruhDokladu
        '
        Me.BLookUpEditXnoDruhDokladu.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhDokladu.DetailMember = Nothing
        Me.BLookUpEditXnoDruhDokladu.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhDokladu.EnterIndex = 0
        Me.BLookUpEditXnoDruhDokladu.EnterStop = False
        Me.BLookUpEditXnoDruhDokladu.Funkcie = Nothing
        Me.BLookUpEditXnoDruhDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhDokladu, "BLookUpEditXnoDruhDokladu")
        Me.BLookUpEditXnoDruhDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhDokladu.Name = "BLookUpEditXnoDruhDokladu"
        Me.BLookUpEditXnoDruhDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhDokladu.NoUpAndDown = True
        Me.BLookUpEditXnoDruhDokladu.ParentObject = Nothing
        Me.BLookUpEditXnoDruhDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXno1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhDokladu.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhDokladu.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhDokladu.VypniNovy = False
        Me.BLookUpEditXnoDruhDokladu.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemDruhDokladu
        '
        Me.BLayoutControlItemDruhDokladu.Control = Me.BLookUpEditXnoDruhDokladu
        Me.BLayoutControlItemDruhDokladu.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemDruhDokladu.Name = "BLayoutControlItemDruhDokladu"
        Me.BLayoutControlItemDruhDokladu.Size = New System.Drawing.Size(250, 51)
        resources.ApplyResources(Me.BLayoutControlItemDruhDokladu, "BLayoutControlItemDruhDokladu")
        Me.BLayoutControlItemDruhDokladu.TextSize = New System.Drawing.Size(63, 13)
        '
        'EditDruhPohybuMajetok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditDruhPohybuMajetok.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditDruhPohybuMajetok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazovPohybu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhPohybu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDruhDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazovPohybu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKod As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemNazovPohybu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditExtCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUcet As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemUcet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BImageComboBoxDruhPohybu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemDruhPohybu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXnoDruhDokladu As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemDruhDokladu As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
