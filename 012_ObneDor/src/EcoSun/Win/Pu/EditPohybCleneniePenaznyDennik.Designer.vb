Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPohybCleneniePenaznyDennik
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPohybCleneniePenaznyDennik))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditRozpisDPH = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditTextNaVypise = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxStlpecPohybu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxPrijemVydaj = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditTextDruhPohybu = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDruhPohybu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTextNaVypise = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemDruhDPH = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPrijemVydaj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditRozpisDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTextNaVypise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxStlpecPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxPrijemVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTextDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhPohybu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTextNaVypise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemDruhDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrijemVydaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozpisDPH)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTextNaVypise)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxStlpecPohybu)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxPrijemVydaj)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTextDruhPohybu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(582, 429, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditRozpisDPH
        '
        Me.BCheckEditRozpisDPH.EnterIndex = 0
        Me.BCheckEditRozpisDPH.EnterMoveNextControl = True
        Me.BCheckEditRozpisDPH.EnterStop = False
        Me.BCheckEditRozpisDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRozpisDPH, "BCheckEditRozpisDPH")
        Me.BCheckEditRozpisDPH.MenuManager = Me.BarManagerEdit
        Me.BCheckEditRozpisDPH.Name = "BCheckEditRozpisDPH"
        Me.BCheckEditRozpisDPH.Properties.Caption = resources.GetString("BCheckEditRozpisDPH.Properties.Caption")
        Me.BCheckEditRozpisDPH.StyleController = Me.BLayoutControl1
        '
        'BTextEditTextNaVypise
        '
        Me.BTextEditTextNaVypise.EnterIndex = 0
        Me.BTextEditTextNaVypise.EnterMoveNextControl = True
        Me.BTextEditTextNaVypise.EnterStop = False
        Me.BTextEditTextNaVypise.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTextNaVypise, "BTextEditTextNaVypise")
        Me.BTextEditTextNaVypise.MenuManager = Me.BarManagerEdit
        Me.BTextEditTextNaVypise.Name = "BTextEditTextNaVypise"
        Me.BTextEditTextNaVypise.NoUpAndDown = True
        Me.BTextEditTextNaVypise.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTextNaVypise.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTextNaVypise.ReadOnlyKeepNormalColors = True
        Me.BTextEditTextNaVypise.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxStlpecPohybu
        '
        Me.BImageComboBoxStlpecPohybu.EnterIndex = 0
        Me.BImageComboBoxStlpecPohybu.EnterMoveNextControl = True
        Me.BImageComboBoxStlpecPohybu.EnterStop = False
        Me.BImageComboBoxStlpecPohybu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxStlpecPohybu, "BImageComboBoxStlpecPohybu")
        Me.BImageComboBoxStlpecPohybu.Name = "BImageComboBoxStlpecPohybu"
        Me.BImageComboBoxStlpecPohybu.NoUpAndDown = True
        Me.BImageComboBoxStlpecPohybu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxStlpecPohybu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxStlpecPohybu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxStlpecPohybu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxStlpecPohybu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxStlpecPohybu.Properties.NullText = resources.GetString("BImageComboBoxStlpecPohybu.Properties.NullText")
        Me.BImageComboBoxStlpecPohybu.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxPrijemVydaj
        '
        Me.BImageComboBoxPrijemVydaj.EnterIndex = 0
        Me.BImageComboBoxPrijemVydaj.EnterMoveNextControl = True
        Me.BImageComboBoxPrijemVydaj.EnterStop = False
        Me.BImageComboBoxPrijemVydaj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxPrijemVydaj, "BImageComboBoxPrijemVydaj")
        Me.BImageComboBoxPrijemVydaj.Name = "BImageComboBoxPrijemVydaj"
        Me.BImageComboBoxPrijemVydaj.NoUpAndDown = True
        Me.BImageComboBoxPrijemVydaj.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxPrijemVydaj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxPrijemVydaj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxPrijemVydaj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxPrijemVydaj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxPrijemVydaj.Properties.NullText = resources.GetString("BImageComboBoxPrijemVydaj.Properties.NullText")
        Me.BImageComboBoxPrijemVydaj.StyleController = Me.BLayoutControl1
        '
        'BTextEditTextDruhPohybu
        '
        Me.BTextEditTextDruhPohybu.EnterIndex = 0
        Me.BTextEditTextDruhPohybu.EnterMoveNextControl = True
        Me.BTextEditTextDruhPohybu.EnterStop = False
        Me.BTextEditTextDruhPohybu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTextDruhPohybu, "BTextEditTextDruhPohybu")
        Me.BTextEditTextDruhPohybu.Name = "BTextEditTextDruhPohybu"
        Me.BTextEditTextDruhPohybu.NoUpAndDown = True
        Me.BTextEditTextDruhPohybu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTextDruhPohybu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTextDruhPohybu.ReadOnlyKeepNormalColors = True
        Me.BTextEditTextDruhPohybu.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDruhPohybu, Me.LayoutControlItemTextNaVypise, Me.BEmptySpaceItemDruhDPH, Me.LayoutControlItemPrijemVydaj, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(421, 161)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemDruhPohybu
        '
        Me.LayoutControlItemDruhPohybu.Control = Me.BTextEditTextDruhPohybu
        resources.ApplyResources(Me.LayoutControlItemDruhPohybu, "LayoutControlItemDruhPohybu")
        Me.LayoutControlItemDruhPohybu.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDruhPohybu.Name = "LayoutControlItemDruhPohybu"
        Me.LayoutControlItemDruhPohybu.Size = New System.Drawing.Size(169, 24)
        Me.LayoutControlItemDruhPohybu.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemTextNaVypise
        '
        Me.LayoutControlItemTextNaVypise.Control = Me.BTextEditTextNaVypise
        resources.ApplyResources(Me.LayoutControlItemTextNaVypise, "LayoutControlItemTextNaVypise")
        Me.LayoutControlItemTextNaVypise.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemTextNaVypise.Name = "LayoutControlItemTextNaVypise"
        Me.LayoutControlItemTextNaVypise.Size = New System.Drawing.Size(401, 24)
        Me.LayoutControlItemTextNaVypise.TextSize = New System.Drawing.Size(60, 13)
        '
        'BEmptySpaceItemDruhDPH
        '
        Me.BEmptySpaceItemDruhDPH.AllowHotTrack = False
        Me.BEmptySpaceItemDruhDPH.Location = New System.Drawing.Point(169, 0)
        Me.BEmptySpaceItemDruhDPH.Name = "BEmptySpaceItemDruhDPH"
        Me.BEmptySpaceItemDruhDPH.Size = New System.Drawing.Size(232, 24)
        Me.BEmptySpaceItemDruhDPH.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPrijemVydaj
        '
        Me.LayoutControlItemPrijemVydaj.Control = Me.BImageComboBoxPrijemVydaj
        resources.ApplyResources(Me.LayoutControlItemPrijemVydaj, "LayoutControlItemPrijemVydaj")
        Me.LayoutControlItemPrijemVydaj.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemPrijemVydaj.Name = "LayoutControlItemPrijemVydaj"
        Me.LayoutControlItemPrijemVydaj.Size = New System.Drawing.Size(401, 24)
        Me.LayoutControlItemPrijemVydaj.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BImageComboBoxStlpecPohybu
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(401, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditRozpisDPH
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(401, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(401, 21)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPohybCleneniePenaznyDennik
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPohybCleneniePenaznyDennik"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditRozpisDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTextNaVypise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxStlpecPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxPrijemVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTextDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhPohybu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTextNaVypise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemDruhDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrijemVydaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditTextNaVypise As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemTextNaVypise As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRozpisDPH As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxStlpecPohybu As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BImageComboBoxPrijemVydaj As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemPrijemVydaj As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTextDruhPohybu As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemDruhPohybu As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemDruhDPH As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
