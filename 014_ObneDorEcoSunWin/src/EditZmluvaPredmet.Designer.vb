Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZmluvaPredmet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZmluvaPredmet))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPrislusenstvo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUmiestnenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.ImageComboBoxEditPriorita = New ObneDor.Fw.Win.bEnumGridLookUpEdit()
        Me.BLookUpKat1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUmiestnenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrislusenstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPrislusenstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrislusenstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrislusenstvo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.ImageComboBoxEditPriorita)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(699, 31, 510, 580)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditPrislusenstvo
        '
        Me.BTextEditPrislusenstvo.EnterIndex = 0
        Me.BTextEditPrislusenstvo.EnterStop = False
        Me.BTextEditPrislusenstvo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrislusenstvo, "BTextEditPrislusenstvo")
        Me.BTextEditPrislusenstvo.MenuManager = Me.BarManagerEdit
        Me.BTextEditPrislusenstvo.Name = "BTextEditPrislusenstvo"
        Me.BTextEditPrislusenstvo.NoUpAndDown = True
        Me.BTextEditPrislusenstvo.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrislusenstvo.StyleController = Me.BLayoutControl1
        '
        'BTextEditUmiestnenie
        '
        Me.BTextEditUmiestnenie.EnterIndex = 0
        Me.BTextEditUmiestnenie.EnterStop = False
        Me.BTextEditUmiestnenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUmiestnenie, "BTextEditUmiestnenie")
        Me.BTextEditUmiestnenie.MenuManager = Me.BarManagerEdit
        Me.BTextEditUmiestnenie.Name = "BTextEditUmiestnenie"
        Me.BTextEditUmiestnenie.NoUpAndDown = True
        Me.BTextEditUmiestnenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditUmiestnenie.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'ImageComboBoxEditPriorita
        '
        resources.ApplyResources(Me.ImageComboBoxEditPriorita, "ImageComboBoxEditPriorita")
        Me.ImageComboBoxEditPriorita.EnterMoveNextControl = True
        Me.ImageComboBoxEditPriorita.MenuManager = Me.BarManagerEdit
        Me.ImageComboBoxEditPriorita.Name = "ImageComboBoxEditPriorita"
        Me.ImageComboBoxEditPriorita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ImageComboBoxEditPriorita.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ImageComboBoxEditPriorita.Properties.NullText = resources.GetString("ImageComboBoxEditPriorita.Properties.NullText")
        Me.ImageComboBoxEditPriorita.StyleController = Me.BLayoutControl1
        '
        'BLookUpKat1
        '
        Me.BLookUpKat1.DajLenPrezeranie = False
        Me.BLookUpKat1.EditValueObject = Nothing
        Me.BLookUpKat1.EnterIndex = 0
        Me.BLookUpKat1.EnterMoveNextControl = True
        Me.BLookUpKat1.EnterStop = False
        Me.BLookUpKat1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKat1, "BLookUpKat1")
        Me.BLookUpKat1.MenuManager = Me.BarManagerEdit
        Me.BLookUpKat1.Name = "BLookUpKat1"
        Me.BLookUpKat1.NoCriteriaAutoHodnota = False
        Me.BLookUpKat1.NoUpAndDown = True
        Me.BLookUpKat1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKat1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKat1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKat1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKat1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKat1.Properties.NullText = resources.GetString("BLookUpKat1.Properties.NullText")
        Me.BLookUpKat1.StyleController = Me.BLayoutControl1
        Me.BLookUpKat1.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpKat1
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ImageComboBoxEditPriorita
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.BLayoutControlItemNazov, Me.BLayoutControlItemCislo, Me.BLayoutControlItemUmiestnenie, Me.BLayoutControlItemPrislusenstvo, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(523, 109)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(503, 41)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(250, 24)
        resources.ApplyResources(Me.BLayoutControlItemNazov, "BLayoutControlItemNazov")
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItemCislo
        '
        Me.BLayoutControlItemCislo.Control = Me.BTextEditCislo
        Me.BLayoutControlItemCislo.Location = New System.Drawing.Point(260, 0)
        Me.BLayoutControlItemCislo.Name = "BLayoutControlItemCislo"
        Me.BLayoutControlItemCislo.Size = New System.Drawing.Size(243, 24)
        resources.ApplyResources(Me.BLayoutControlItemCislo, "BLayoutControlItemCislo")
        Me.BLayoutControlItemCislo.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItemUmiestnenie
        '
        Me.BLayoutControlItemUmiestnenie.Control = Me.BTextEditUmiestnenie
        Me.BLayoutControlItemUmiestnenie.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemUmiestnenie.Name = "BLayoutControlItemUmiestnenie"
        Me.BLayoutControlItemUmiestnenie.Size = New System.Drawing.Size(250, 24)
        resources.ApplyResources(Me.BLayoutControlItemUmiestnenie, "BLayoutControlItemUmiestnenie")
        Me.BLayoutControlItemUmiestnenie.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItemPrislusenstvo
        '
        Me.BLayoutControlItemPrislusenstvo.Control = Me.BTextEditPrislusenstvo
        Me.BLayoutControlItemPrislusenstvo.Location = New System.Drawing.Point(260, 24)
        Me.BLayoutControlItemPrislusenstvo.Name = "BLayoutControlItemPrislusenstvo"
        Me.BLayoutControlItemPrislusenstvo.Size = New System.Drawing.Size(243, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrislusenstvo, "BLayoutControlItemPrislusenstvo")
        Me.BLayoutControlItemPrislusenstvo.TextSize = New System.Drawing.Size(59, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(250, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        '$this
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditZmluvaPredmet"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPrislusenstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrislusenstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLookUpKat1 As bLookUpEditXpc
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents ImageComboBoxEditPriorita As bEnumGridLookUpEdit
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditCislo As bTextEdit
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BLayoutControlItemNazov As bLayoutControlItem
    Friend WithEvents BLayoutControlItemCislo As bLayoutControlItem
    Friend WithEvents BTextEditPrislusenstvo As bTextEdit
    Friend WithEvents BTextEditUmiestnenie As bTextEdit
    Friend WithEvents BLayoutControlItemPrislusenstvo As bLayoutControlItem
    Friend WithEvents BLayoutControlItemUmiestnenie As bLayoutControlItem
End Class
