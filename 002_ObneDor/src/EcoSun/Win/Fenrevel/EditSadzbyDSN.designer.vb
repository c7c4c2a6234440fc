Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSadzbyDSN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSadzbyDSN))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditMJ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditSadzba = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditAktivna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAktivna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSadzba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktivna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAktivna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSadzba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSadzba)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktivna)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(687, 211, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.MaxLength = 250
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditMJ
        '
        Me.BImageComboBoxEditMJ.EnterIndex = 0
        Me.BImageComboBoxEditMJ.EnterStop = False
        Me.BImageComboBoxEditMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditMJ, "BImageComboBoxEditMJ")
        Me.BImageComboBoxEditMJ.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditMJ.Name = "BImageComboBoxEditMJ"
        Me.BImageComboBoxEditMJ.NoUpAndDown = True
        Me.BImageComboBoxEditMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditMJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditMJ.StyleController = Me.BLayoutControl1
        '
        'BCalcEditSadzba
        '
        Me.BCalcEditSadzba.EnterIndex = 0
        Me.BCalcEditSadzba.EnterStop = False
        Me.BCalcEditSadzba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSadzba, "BCalcEditSadzba")
        Me.BCalcEditSadzba.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSadzba.Name = "BCalcEditSadzba"
        Me.BCalcEditSadzba.NemenitDisabledColor = False
        Me.BCalcEditSadzba.NezobrazovatKalkulacku = True
        Me.BCalcEditSadzba.NezobrazovatNulu = False
        Me.BCalcEditSadzba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSadzba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSadzba.Properties.Mask.EditMask = resources.GetString("BCalcEditSadzba.Properties.Mask.EditMask")
        Me.BCalcEditSadzba.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSadzba.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSadzba.StyleController = Me.BLayoutControl1
        Me.BCalcEditSadzba.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditAktivna
        '
        Me.BCheckEditAktivna.EnterIndex = 0
        Me.BCheckEditAktivna.EnterStop = False
        Me.BCheckEditAktivna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAktivna, "BCheckEditAktivna")
        Me.BCheckEditAktivna.Name = "BCheckEditAktivna"
        Me.BCheckEditAktivna.Properties.Caption = resources.GetString("BCheckEditAktivna.Properties.Caption")
        Me.BCheckEditAktivna.StyleController = Me.BLayoutControl1
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.MaxLength = 5
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemKod, Me.BLayoutControlItemAktivna, Me.EmptySpaceItem1, Me.BLayoutControlItemMJ, Me.BLayoutControlItemSadzba, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.BLayoutControlItemPopis, Me.BEmptySpaceItem5, Me.BEmptySpaceItem6, Me.BEmptySpaceItem1, Me.BEmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(500, 172)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemKod
        '
        Me.BLayoutControlItemKod.Control = Me.BTextEditKod
        Me.BLayoutControlItemKod.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemKod.Name = "BLayoutControlItemKod"
        Me.BLayoutControlItemKod.Size = New System.Drawing.Size(113, 24)
        resources.ApplyResources(Me.BLayoutControlItemKod, "BLayoutControlItemKod")
        Me.BLayoutControlItemKod.TextSize = New System.Drawing.Size(35, 13)
        '
        'BLayoutControlItemAktivna
        '
        Me.BLayoutControlItemAktivna.Control = Me.BCheckEditAktivna
        Me.BLayoutControlItemAktivna.Location = New System.Drawing.Point(0, 102)
        Me.BLayoutControlItemAktivna.Name = "BLayoutControlItemAktivna"
        Me.BLayoutControlItemAktivna.Size = New System.Drawing.Size(480, 24)
        Me.BLayoutControlItemAktivna.TextVisible = False
        '
        'BLayoutControlItemSadzba
        '
        Me.BLayoutControlItemSadzba.Control = Me.BCalcEditSadzba
        Me.BLayoutControlItemSadzba.Location = New System.Drawing.Point(181, 34)
        Me.BLayoutControlItemSadzba.Name = "BLayoutControlItemSadzba"
        Me.BLayoutControlItemSadzba.Size = New System.Drawing.Size(179, 24)
        resources.ApplyResources(Me.BLayoutControlItemSadzba, "BLayoutControlItemSadzba")
        Me.BLayoutControlItemSadzba.TextSize = New System.Drawing.Size(35, 13)
        '
        'BLayoutControlItemMJ
        '
        Me.BLayoutControlItemMJ.Control = Me.BImageComboBoxEditMJ
        Me.BLayoutControlItemMJ.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemMJ.Name = "BLayoutControlItemMJ"
        Me.BLayoutControlItemMJ.Size = New System.Drawing.Size(113, 24)
        resources.ApplyResources(Me.BLayoutControlItemMJ, "BLayoutControlItemMJ")
        Me.BLayoutControlItemMJ.TextSize = New System.Drawing.Size(35, 13)
        '
        'BLayoutControlItemPopis
        '
        Me.BLayoutControlItemPopis.Control = Me.BTextEditPopis
        Me.BLayoutControlItemPopis.Location = New System.Drawing.Point(0, 68)
        Me.BLayoutControlItemPopis.Name = "BLayoutControlItemPopis"
        Me.BLayoutControlItemPopis.Size = New System.Drawing.Size(480, 24)
        resources.ApplyResources(Me.BLayoutControlItemPopis, "BLayoutControlItemPopis")
        Me.BLayoutControlItemPopis.TextSize = New System.Drawing.Size(35, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(113, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(367, 24)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 58)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(480, 10)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(113, 34)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(68, 24)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(360, 34)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(120, 24)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(0, 92)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(480, 10)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 126)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(480, 26)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(0, 24)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(480, 10)
        '
        'EditSadzbyDSN
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSadzbyDSN"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktivna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAktivna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSadzba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditAktivna As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditSadzba As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BImageComboBoxEditMJ As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItemKod As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAktivna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSadzba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemMJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPopis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
