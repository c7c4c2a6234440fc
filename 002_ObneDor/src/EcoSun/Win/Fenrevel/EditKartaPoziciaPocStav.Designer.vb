Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditKartaPoziciaPocStav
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKartaPoziciaPocStav))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditKusyCelkom = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditPozicia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemKusy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKusyCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemVyrobca = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCalcEditKusyCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPozicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKusy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKusyCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(471, 44)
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
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKusyCelkom)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKusy)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPozicia)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "3"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(268, 318, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroup1
        Me.BLayoutControlMain.Size = New System.Drawing.Size(471, 108)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCalcEditKusyCelkom
        '
        Me.BCalcEditKusyCelkom.EnterIndex = 0
        Me.BCalcEditKusyCelkom.EnterStop = False
        Me.BCalcEditKusyCelkom.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusyCelkom.Location = New System.Drawing.Point(275, 36)
        Me.BCalcEditKusyCelkom.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusyCelkom.Name = "BCalcEditKusyCelkom"
        Me.BCalcEditKusyCelkom.NemenitDisabledColor = False
        Me.BCalcEditKusyCelkom.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyCelkom.NezobrazovatNulu = False
        Me.BCalcEditKusyCelkom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKusyCelkom.Properties.ReadOnly = True
        Me.BCalcEditKusyCelkom.Size = New System.Drawing.Size(184, 20)
        Me.BCalcEditKusyCelkom.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKusyCelkom.TabIndex = 10
        Me.BCalcEditKusyCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusy
        '
        Me.BCalcEditKusy.EnterIndex = 0
        Me.BCalcEditKusy.EnterStop = False
        Me.BCalcEditKusy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusy.Location = New System.Drawing.Point(91, 36)
        Me.BCalcEditKusy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusy.Name = "BCalcEditKusy"
        Me.BCalcEditKusy.NemenitDisabledColor = False
        Me.BCalcEditKusy.NezobrazovatKalkulacku = True
        Me.BCalcEditKusy.NezobrazovatNulu = False
        Me.BCalcEditKusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKusy.Size = New System.Drawing.Size(91, 20)
        Me.BCalcEditKusy.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKusy.TabIndex = 9
        Me.BCalcEditKusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditPozicia
        '
        Me.BLookUpEditPozicia.CriteriaIgnorovat = False
        Me.BLookUpEditPozicia.DajLenPrezeranie = False
        Me.BLookUpEditPozicia.DetailMember = Nothing
        Me.BLookUpEditPozicia.EditValueObject = Nothing
        Me.BLookUpEditPozicia.EnterIndex = 0
        Me.BLookUpEditPozicia.EnterMoveNextControl = True
        Me.BLookUpEditPozicia.EnterStop = False
        Me.BLookUpEditPozicia.Funkcie = Nothing
        Me.BLookUpEditPozicia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPozicia.LinqIFSource = Nothing
        Me.BLookUpEditPozicia.Location = New System.Drawing.Point(91, 12)
        Me.BLookUpEditPozicia.Name = "BLookUpEditPozicia"
        Me.BLookUpEditPozicia.NoUpAndDown = True
        Me.BLookUpEditPozicia.OknoZVonka = False
        Me.BLookUpEditPozicia.ParentObject = Nothing
        Me.BLookUpEditPozicia.Properties.AllowMouseWheel = False
        Me.BLookUpEditPozicia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditPozicia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPozicia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPozicia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditPozicia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPozicia.Properties.NullText = "-"
        Me.BLookUpEditPozicia.Size = New System.Drawing.Size(368, 20)
        Me.BLookUpEditPozicia.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPozicia.TabIndex = 45
        Me.BLookUpEditPozicia.View = Nothing
        Me.BLookUpEditPozicia.VypniEditTlacitka = False
        Me.BLookUpEditPozicia.VypniTriBodkyTlacitka = False
        Me.BLookUpEditPozicia.ZapniPictureButtons = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItemKusy, Me.BLayoutControlItemKusyCelkom, Me.EmptySpaceItem3, Me.BEmptySpaceItem2, Me.BLayoutControlItemVyrobca})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(471, 108)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(451, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemKusy
        '
        Me.LayoutControlItemKusy.Control = Me.BCalcEditKusy
        Me.LayoutControlItemKusy.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemKusy.Name = "LayoutControlItemKusy"
        Me.LayoutControlItemKusy.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItemKusy.Text = "Stav"
        Me.LayoutControlItemKusy.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItemKusyCelkom
        '
        Me.BLayoutControlItemKusyCelkom.Control = Me.BCalcEditKusyCelkom
        Me.BLayoutControlItemKusyCelkom.Location = New System.Drawing.Point(184, 24)
        Me.BLayoutControlItemKusyCelkom.Name = "BLayoutControlItemKusyCelkom"
        Me.BLayoutControlItemKusyCelkom.Size = New System.Drawing.Size(267, 34)
        Me.BLayoutControlItemKusyCelkom.Text = "Celkový stav"
        Me.BLayoutControlItemKusyCelkom.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(174, 24)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 34)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(174, 10)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemVyrobca
        '
        Me.BLayoutControlItemVyrobca.Control = Me.BLookUpEditPozicia
        Me.BLayoutControlItemVyrobca.CustomizationFormText = "Pozícia v sklade"
        Me.BLayoutControlItemVyrobca.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemVyrobca.Name = "BLayoutControlItemVyrobca"
        Me.BLayoutControlItemVyrobca.Size = New System.Drawing.Size(451, 24)
        Me.BLayoutControlItemVyrobca.Text = "Pozícia v sklade"
        Me.BLayoutControlItemVyrobca.TextSize = New System.Drawing.Size(74, 13)
        '
        'EditKartaPoziciaPocStav
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(471, 176)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditKartaPoziciaPocStav"
        Me.Text = "Počiatočný stav na skladovej pozícii"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCalcEditKusyCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPozicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKusy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKusyCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditKusyCelkom As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKusy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItemKusy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemKusyCelkom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditPozicia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BLayoutControlItemVyrobca As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
