Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditBjZmena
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditBjZmena))
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        BImageComboBoxEditTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        BCalcEditCas = New ObneDor.Fw.Win.bCalcEdit()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        BLayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItemPlan = New ObneDor.Fw.Win.bLayoutControlItem()
        BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        BLayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        DirectCast(BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        DirectCast(BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(BCalcEditCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(BLayoutControlItemPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        '
        'BarButtonItemNovy
        '
        BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        UcStyriEditTlacitka1.Location = New Drawing.Point(0, 172)
        UcStyriEditTlacitka1.Margin = New Padding(6)
        UcStyriEditTlacitka1.MaximumSize = New Drawing.Size(0, 66)
        UcStyriEditTlacitka1.Size = New Drawing.Size(386, 54)
        '
        'BarButtonItemStromObjektu
        '
        BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), Drawing.Image)
        '
        'BarHlavny
        '
        BarHlavny.OptionsBar.AllowQuickCustomization = False
        BarHlavny.OptionsBar.DisableClose = True
        BarHlavny.OptionsBar.DisableCustomization = True
        BarHlavny.OptionsBar.DrawDragBorder = False
        BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), Drawing.Image)
        '
        'BarSubItemFnc
        '
        BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = Drawing.FontStyle.Bold
        BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = Drawing.Color.FromArgb(CInt(CByte(64)), CInt(CByte(64)), CInt(CByte(64)))
        BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), Drawing.Image)
        '
        'BLayoutControl1
        '
        BLayoutControl1.Controls.Add(BImageComboBoxEditTyp)
        BLayoutControl1.Controls.Add(BTextEditKod)
        BLayoutControl1.Controls.Add(BCalcEditCas)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.LayoutVersion = "1"
        BLayoutControl1.Location = New Drawing.Point(0, 30)
        BLayoutControl1.Margin = New Padding(3, 4, 3, 4)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Drawing.Rectangle(268, 318, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.Root = LayoutControlGroup1
        BLayoutControl1.Size = New Drawing.Size(386, 142)
        BLayoutControl1.TabIndex = 9
        BLayoutControl1.Text = "BLayoutControl1"
        '
        'BImageComboBoxEditTyp
        '
        BImageComboBoxEditTyp.EnterIndex = 0
        BImageComboBoxEditTyp.EnterStop = False
        BImageComboBoxEditTyp.HodnotaAutomatickyPamatat = False
        BImageComboBoxEditTyp.Location = New Drawing.Point(79, 38)
        BImageComboBoxEditTyp.MenuManager = BarManagerEdit
        BImageComboBoxEditTyp.Name = "BImageComboBoxEditTyp"
        BImageComboBoxEditTyp.NoUpAndDown = True
        BImageComboBoxEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BImageComboBoxEditTyp.Size = New Drawing.Size(152, 22)
        BImageComboBoxEditTyp.StyleController = BLayoutControl1
        BImageComboBoxEditTyp.TabIndex = 20
        '
        'BTextEditKod
        '
        BTextEditKod.EnterIndex = 0
        BTextEditKod.EnterStop = False
        BTextEditKod.HodnotaAutomatickyPamatat = False
        BTextEditKod.Location = New Drawing.Point(79, 12)
        BTextEditKod.MenuManager = BarManagerEdit
        BTextEditKod.Name = "BTextEditKod"
        BTextEditKod.NoUpAndDown = True
        BTextEditKod.ReadOnlyKeepNormalColors = True
        BTextEditKod.Size = New Drawing.Size(152, 22)
        BTextEditKod.StyleController = BLayoutControl1
        BTextEditKod.TabIndex = 19
        '
        'BCalcEditCas
        '
        BCalcEditCas.EnterIndex = 0
        BCalcEditCas.EnterStop = False
        BCalcEditCas.HodnotaAutomatickyPamatat = False
        BCalcEditCas.Location = New Drawing.Point(312, 12)
        BCalcEditCas.MenuManager = BarManagerEdit
        BCalcEditCas.Name = "BCalcEditCas"
        BCalcEditCas.NemenitDisabledColor = False
        BCalcEditCas.NezobrazovatKalkulacku = True
        BCalcEditCas.NezobrazovatNulu = False
        BCalcEditCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BCalcEditCas.Size = New Drawing.Size(62, 22)
        BCalcEditCas.StyleController = BLayoutControl1
        BCalcEditCas.TabIndex = 16
        BCalcEditCas.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItemKod, BLayoutControlItemPlan, BEmptySpaceItem1, BLayoutControlItemTyp, EmptySpaceItem1})
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Drawing.Size(386, 142)
        LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemKod
        '
        BLayoutControlItemKod.Control = BTextEditKod
        BLayoutControlItemKod.Location = New Drawing.Point(0, 0)
        BLayoutControlItemKod.Name = "BLayoutControlItemKod"
        BLayoutControlItemKod.Size = New Drawing.Size(223, 26)
        BLayoutControlItemKod.Text = "Kód"
        BLayoutControlItemKod.TextSize = New Drawing.Size(62, 16)
        '
        'BLayoutControlItemPlan
        '
        BLayoutControlItemPlan.Control = BCalcEditCas
        BLayoutControlItemPlan.Location = New Drawing.Point(233, 0)
        BLayoutControlItemPlan.Name = "BLayoutControlItemPlan"
        BLayoutControlItemPlan.Size = New Drawing.Size(133, 26)
        BLayoutControlItemPlan.Text = "Čas (min)"
        BLayoutControlItemPlan.TextSize = New Drawing.Size(62, 16)
        '
        'BEmptySpaceItem1
        '
        BEmptySpaceItem1.AllowHotTrack = False
        BEmptySpaceItem1.Location = New Drawing.Point(223, 0)
        BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        BEmptySpaceItem1.Size = New Drawing.Size(10, 26)
        BEmptySpaceItem1.TextSize = New Drawing.Size(0, 0)
        '
        'BLayoutControlItemTyp
        '
        BLayoutControlItemTyp.Control = BImageComboBoxEditTyp
        BLayoutControlItemTyp.Location = New Drawing.Point(0, 26)
        BLayoutControlItemTyp.Name = "BLayoutControlItemTyp"
        BLayoutControlItemTyp.Size = New Drawing.Size(223, 96)
        BLayoutControlItemTyp.Text = "Typ smeny"
        BLayoutControlItemTyp.TextSize = New Drawing.Size(62, 16)
        '
        'EmptySpaceItem1
        '
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Drawing.Point(223, 26)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Drawing.Size(143, 96)
        EmptySpaceItem1.TextSize = New Drawing.Size(0, 0)
        '
        'EditBjZmena
        '
        AutoScaleDimensions = New SizeF(7.0!, 16.0!)
        ClientSize = New Drawing.Size(386, 226)
        Controls.Add(BLayoutControl1)
        Margin = New Padding(3, 6, 3, 6)
        Name = "EditBjZmena"
        Text = "Smena"
        Controls.SetChildIndex(UcStyriEditTlacitka1, 0)
        Controls.SetChildIndex(BLayoutControl1, 0)
        DirectCast(BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        DirectCast(BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(BCalcEditCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(BLayoutControlItemPlan, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditCas As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemPlan As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemKod As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditTyp As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTyp As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
