Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditBjRozpis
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditBjRozpis))
        Me.BLayoutControlMain = New Fw.Win.bLayoutControl()
        Me.BCalcEditMnozstvo = New Fw.Win.bCalcEdit()
        Me.BGridLookUpEditXnoTypChyby = New Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemMnozstvo = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypChyby = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLookUpEditChyba = New Fw.Win.bLookUpEditXpc()
        Me.BLayoutControlItemChyba = New Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoTypChyby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypChyby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditChyba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemChyba, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 119)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 54)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(484, 44)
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
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditChyba)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditMnozstvo)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditXnoTypChyby)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemTypChyby})
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(268, 318, 356, 402))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroup1
        Me.BLayoutControlMain.Size = New System.Drawing.Size(484, 95)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCalcEditMnozstvo
        '
        Me.BCalcEditMnozstvo.EnterIndex = 0
        Me.BCalcEditMnozstvo.EnterStop = False
        Me.BCalcEditMnozstvo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMnozstvo.Location = New System.Drawing.Point(61, 10)
        Me.BCalcEditMnozstvo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditMnozstvo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMnozstvo.Name = "BCalcEditMnozstvo"
        Me.BCalcEditMnozstvo.NemenitDisabledColor = False
        Me.BCalcEditMnozstvo.NezobrazovatKalkulacku = True
        Me.BCalcEditMnozstvo.NezobrazovatNulu = False
        Me.BCalcEditMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMnozstvo.Size = New System.Drawing.Size(103, 20)
        Me.BCalcEditMnozstvo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditMnozstvo.TabIndex = 16
        Me.BCalcEditMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BGridLookUpEditXnoTypChyby
        '
        Me.BGridLookUpEditXnoTypChyby.DetailMember = Nothing
        Me.BGridLookUpEditXnoTypChyby.EditValueObject = Nothing
        Me.BGridLookUpEditXnoTypChyby.EnterIndex = 0
        Me.BGridLookUpEditXnoTypChyby.EnterStop = False
        Me.BGridLookUpEditXnoTypChyby.Funkcie = Nothing
        Me.BGridLookUpEditXnoTypChyby.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoTypChyby.Location = New System.Drawing.Point(234, 10)
        Me.BGridLookUpEditXnoTypChyby.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BGridLookUpEditXnoTypChyby.Name = "BGridLookUpEditXnoTypChyby"
        Me.BGridLookUpEditXnoTypChyby.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoTypChyby.NoUpAndDown = False
        Me.BGridLookUpEditXnoTypChyby.ParentObject = Nothing
        Me.BGridLookUpEditXnoTypChyby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoTypChyby.Properties.PopupView = Me.BGridLookUpEditXno1View11
        Me.BGridLookUpEditXnoTypChyby.Size = New System.Drawing.Size(239, 20)
        Me.BGridLookUpEditXnoTypChyby.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditXnoTypChyby.TabIndex = 13
        Me.BGridLookUpEditXnoTypChyby.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoTypChyby.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoTypChyby.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View11
        '
        Me.BGridLookUpEditXno1View11.DetailHeight = 284
        Me.BGridLookUpEditXno1View11.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View11.Name = "BGridLookUpEditXno1View11"
        Me.BGridLookUpEditXno1View11.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View11.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemMnozstvo, Me.EmptySpaceItem1, Me.BLayoutControlItemChyba, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(484, 95)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemMnozstvo
        '
        Me.BLayoutControlItemMnozstvo.Control = Me.BCalcEditMnozstvo
        Me.BLayoutControlItemMnozstvo.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemMnozstvo.Name = "BLayoutControlItemMnozstvo"
        Me.BLayoutControlItemMnozstvo.Size = New System.Drawing.Size(157, 24)
        Me.BLayoutControlItemMnozstvo.Text = "Množstvo"
        Me.BLayoutControlItemMnozstvo.TextSize = New System.Drawing.Size(46, 13)
        '
        'BLayoutControlItemTypChyby
        '
        Me.BLayoutControlItemTypChyby.Control = Me.BGridLookUpEditXnoTypChyby
        Me.BLayoutControlItemTypChyby.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypChyby.CustomizationFormText = "Starý typ chyby"
        Me.BLayoutControlItemTypChyby.Location = New System.Drawing.Point(168, 0)
        Me.BLayoutControlItemTypChyby.Name = "BLayoutControlItemTypChyby"
        Me.BLayoutControlItemTypChyby.Size = New System.Drawing.Size(298, 24)
        Me.BLayoutControlItemTypChyby.Text = "Typ chyby"
        Me.BLayoutControlItemTypChyby.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTypChyby.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItemTypChyby.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(157, 0)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(466, 55)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLookUpEditChyba
        '
        Me.BLookUpEditChyba.DajLenPrezeranie = False
        Me.BLookUpEditChyba.EditValueObject = Nothing
        Me.BLookUpEditChyba.EnterIndex = 0
        Me.BLookUpEditChyba.EnterStop = False
        Me.BLookUpEditChyba.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditChyba.Location = New System.Drawing.Point(228, 10)
        Me.BLookUpEditChyba.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditChyba.Name = "BLookUpEditChyba"
        Me.BLookUpEditChyba.NoCriteriaAutoHodnota = False
        Me.BLookUpEditChyba.NoUpAndDown = True
        Me.BLookUpEditChyba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditChyba.Size = New System.Drawing.Size(245, 20)
        Me.BLookUpEditChyba.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditChyba.TabIndex = 17
        Me.BLookUpEditChyba.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemChyba
        '
        Me.BLayoutControlItemChyba.Control = Me.BLookUpEditChyba
        Me.BLayoutControlItemChyba.Location = New System.Drawing.Point(167, 0)
        Me.BLayoutControlItemChyba.Name = "BLayoutControlItemChyba"
        Me.BLayoutControlItemChyba.Size = New System.Drawing.Size(299, 24)
        Me.BLayoutControlItemChyba.Text = "Chyba"
        Me.BLayoutControlItemChyba.TextSize = New System.Drawing.Size(46, 13)
        '
        'EditBjRozpis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(484, 163)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "EditBjRozpis"
        Me.Text = "Rozpis zlých kusov"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoTypChyby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypChyby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditChyba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemChyba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditMnozstvo As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemMnozstvo As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoTypChyby As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View11 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemTypChyby As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditChyba As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemChyba As Fw.Win.bLayoutControlItem
End Class
End Namespace
