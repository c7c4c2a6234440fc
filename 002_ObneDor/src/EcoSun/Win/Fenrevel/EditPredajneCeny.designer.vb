Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPredajneCeny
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPredajneCeny))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCenaSDph = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaBezDph = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrirazka = New ObneDor.Fw.Win.bCalcEdit()
        Me.PanelCeny = New Fenrevel.uPanelPredajneCeny()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemCenaCennik = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemPrirazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCenaBezDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCenaSDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemNadpisCennik = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPrirazka = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemCenaBezDph = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemCenaSDph = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCalcEditCenaSDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaBezDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrirazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemCenaCennik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrirazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCenaBezDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCenaSDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNadpisCennik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPrirazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemCenaBezDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemCenaSDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 536)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(879, 44)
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
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCenaSDph)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCenaBezDph)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPrirazka)
        Me.BLayoutControlMain.Controls.Add(Me.PanelCeny)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1028, 242, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(879, 505)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCalcEditCenaSDph
        '
        Me.BCalcEditCenaSDph.EnterIndex = 0
        Me.BCalcEditCenaSDph.EnterStop = False
        Me.BCalcEditCenaSDph.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph.Location = New System.Drawing.Point(322, 463)
        Me.BCalcEditCenaSDph.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaSDph.Name = "BCalcEditCenaSDph"
        Me.BCalcEditCenaSDph.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCenaSDph.Size = New System.Drawing.Size(87, 20)
        Me.BCalcEditCenaSDph.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCenaSDph.TabIndex = 9
        Me.BCalcEditCenaSDph.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDph
        '
        Me.BCalcEditCenaBezDph.EnterIndex = 0
        Me.BCalcEditCenaBezDph.EnterStop = False
        Me.BCalcEditCenaBezDph.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph.Location = New System.Drawing.Point(229, 463)
        Me.BCalcEditCenaBezDph.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaBezDph.Name = "BCalcEditCenaBezDph"
        Me.BCalcEditCenaBezDph.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCenaBezDph.Size = New System.Drawing.Size(83, 20)
        Me.BCalcEditCenaBezDph.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCenaBezDph.TabIndex = 8
        Me.BCalcEditCenaBezDph.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrirazka
        '
        Me.BCalcEditPrirazka.EnterIndex = 0
        Me.BCalcEditPrirazka.EnterStop = False
        Me.BCalcEditPrirazka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrirazka.Location = New System.Drawing.Point(158, 463)
        Me.BCalcEditPrirazka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrirazka.Name = "BCalcEditPrirazka"
        Me.BCalcEditPrirazka.NemenitDisabledColor = False
        Me.BCalcEditPrirazka.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazka.NezobrazovatNulu = False
        Me.BCalcEditPrirazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrirazka.Properties.Mask.EditMask = "n2"
        Me.BCalcEditPrirazka.Properties.Precision = 2
        Me.BCalcEditPrirazka.Size = New System.Drawing.Size(61, 20)
        Me.BCalcEditPrirazka.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPrirazka.TabIndex = 7
        Me.BCalcEditPrirazka.ZobrazovatNulyZaDesCiarkou = False
        '
        'PanelCeny
        '
        Me.PanelCeny.Location = New System.Drawing.Point(12, 12)
        Me.PanelCeny.Name = "PanelCeny"
        Me.PanelCeny.Size = New System.Drawing.Size(855, 406)
        Me.PanelCeny.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.SimpleLabelItemCenaCennik, Me.BLayoutControlItemPrirazka, Me.BLayoutControlItemCenaBezDph, Me.BLayoutControlItemCenaSDph, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.SimpleLabelItemNadpisCennik, Me.EmptySpaceItem5, Me.SimpleLabelItemPrirazka, Me.SimpleLabelItemCenaBezDph, Me.SimpleLabelItemCenaSDph, Me.EmptySpaceItem6})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(879, 505)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.PanelCeny
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(859, 410)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(404, 451)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(455, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 410)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(859, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemCenaCennik
        '
        Me.SimpleLabelItemCenaCennik.AllowHotTrack = False
        Me.SimpleLabelItemCenaCennik.Location = New System.Drawing.Point(17, 451)
        Me.SimpleLabelItemCenaCennik.Name = "SimpleLabelItemCenaCennik"
        Me.SimpleLabelItemCenaCennik.Size = New System.Drawing.Size(126, 24)
        Me.SimpleLabelItemCenaCennik.Text = "Názov cenníka"
        Me.SimpleLabelItemCenaCennik.TextSize = New System.Drawing.Size(69, 13)
        '
        'BLayoutControlItemPrirazka
        '
        Me.BLayoutControlItemPrirazka.Control = Me.BCalcEditPrirazka
        Me.BLayoutControlItemPrirazka.Location = New System.Drawing.Point(143, 451)
        Me.BLayoutControlItemPrirazka.Name = "BLayoutControlItemPrirazka"
        Me.BLayoutControlItemPrirazka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemPrirazka.Size = New System.Drawing.Size(71, 24)
        Me.BLayoutControlItemPrirazka.Text = "Prirážka"
        Me.BLayoutControlItemPrirazka.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPrirazka.TextVisible = False
        '
        'BLayoutControlItemCenaBezDph
        '
        Me.BLayoutControlItemCenaBezDph.Control = Me.BCalcEditCenaBezDph
        Me.BLayoutControlItemCenaBezDph.Location = New System.Drawing.Point(214, 451)
        Me.BLayoutControlItemCenaBezDph.Name = "BLayoutControlItemCenaBezDph"
        Me.BLayoutControlItemCenaBezDph.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemCenaBezDph.Size = New System.Drawing.Size(93, 24)
        Me.BLayoutControlItemCenaBezDph.Text = "Bez DPH"
        Me.BLayoutControlItemCenaBezDph.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemCenaBezDph.TextVisible = False
        '
        'BLayoutControlItemCenaSDph
        '
        Me.BLayoutControlItemCenaSDph.Control = Me.BCalcEditCenaSDph
        Me.BLayoutControlItemCenaSDph.Location = New System.Drawing.Point(307, 451)
        Me.BLayoutControlItemCenaSDph.Name = "BLayoutControlItemCenaSDph"
        Me.BLayoutControlItemCenaSDph.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemCenaSDph.Size = New System.Drawing.Size(97, 24)
        Me.BLayoutControlItemCenaSDph.Text = "S DPH"
        Me.BLayoutControlItemCenaSDph.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemCenaSDph.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 451)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(17, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(404, 434)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(455, 17)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemNadpisCennik
        '
        Me.SimpleLabelItemNadpisCennik.AllowHotTrack = False
        Me.SimpleLabelItemNadpisCennik.Location = New System.Drawing.Point(17, 434)
        Me.SimpleLabelItemNadpisCennik.Name = "SimpleLabelItemNadpisCennik"
        Me.SimpleLabelItemNadpisCennik.Size = New System.Drawing.Size(126, 17)
        Me.SimpleLabelItemNadpisCennik.Text = "Cenník"
        Me.SimpleLabelItemNadpisCennik.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemNadpisCennik.TextSize = New System.Drawing.Size(32, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 434)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(17, 17)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPrirazka
        '
        Me.SimpleLabelItemPrirazka.AllowHotTrack = False
        Me.SimpleLabelItemPrirazka.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemPrirazka.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemPrirazka.Location = New System.Drawing.Point(143, 434)
        Me.SimpleLabelItemPrirazka.Name = "SimpleLabelItemPrirazka"
        Me.SimpleLabelItemPrirazka.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 2, 2)
        Me.SimpleLabelItemPrirazka.Size = New System.Drawing.Size(71, 17)
        Me.SimpleLabelItemPrirazka.Text = "Prirážka %"
        Me.SimpleLabelItemPrirazka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPrirazka.TextSize = New System.Drawing.Size(52, 13)
        '
        'SimpleLabelItemCenaBezDph
        '
        Me.SimpleLabelItemCenaBezDph.AllowHotTrack = False
        Me.SimpleLabelItemCenaBezDph.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemCenaBezDph.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemCenaBezDph.Location = New System.Drawing.Point(214, 434)
        Me.SimpleLabelItemCenaBezDph.Name = "SimpleLabelItemCenaBezDph"
        Me.SimpleLabelItemCenaBezDph.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 2, 2)
        Me.SimpleLabelItemCenaBezDph.Size = New System.Drawing.Size(93, 17)
        Me.SimpleLabelItemCenaBezDph.Text = "Cena bez DPH"
        Me.SimpleLabelItemCenaBezDph.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemCenaBezDph.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemCenaSDph
        '
        Me.SimpleLabelItemCenaSDph.AllowHotTrack = False
        Me.SimpleLabelItemCenaSDph.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemCenaSDph.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemCenaSDph.Location = New System.Drawing.Point(307, 434)
        Me.SimpleLabelItemCenaSDph.Name = "SimpleLabelItemCenaSDph"
        Me.SimpleLabelItemCenaSDph.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 2, 2)
        Me.SimpleLabelItemCenaSDph.Size = New System.Drawing.Size(97, 17)
        Me.SimpleLabelItemCenaSDph.Text = "Cena s DPH"
        Me.SimpleLabelItemCenaSDph.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemCenaSDph.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 475)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(859, 10)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPredajneCeny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(879, 580)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditPredajneCeny"
        Me.Text = "Predajné ceny"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCalcEditCenaSDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaBezDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrirazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemCenaCennik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrirazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCenaBezDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCenaSDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNadpisCennik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPrirazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemCenaBezDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemCenaSDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents PanelCeny As Fenrevel.uPanelPredajneCeny
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemCenaCennik As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditCenaSDph As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaBezDph As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrirazka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemPrirazka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemCenaBezDph As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemCenaSDph As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemNadpisCennik As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPrirazka As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemCenaBezDph As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemCenaSDph As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
