<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditKartaStavOrganizacia
    Inherits Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKartaStavOrganizacia))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPocStav = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSearchLookUpEditObal = New ObneDor.Fw.Win.bSearchLookUpEdit()
        Me.BSearchLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditKorekcia = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKorekcia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditKorekcia2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.layKorekcia2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditKorekcia3 = New ObneDor.Fw.Win.bCalcEdit()
        Me.layKorekcia3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditKorekcia4 = New ObneDor.Fw.Win.bCalcEdit()
        Me.layKorekcia4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCalcEditPocStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditObal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKorekcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKorekcia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKorekcia2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKorekcia2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKorekcia3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKorekcia3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKorekcia4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKorekcia4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 139)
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
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKorekcia4)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKorekcia3)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKorekcia2)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPocStav)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditObal)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKorekcia)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(268, 318, 250, 350))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroup1
        Me.BLayoutControlMain.Size = New System.Drawing.Size(471, 115)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCalcEditPocStav
        '
        Me.BCalcEditPocStav.EnterIndex = 0
        Me.BCalcEditPocStav.EnterStop = False
        Me.BCalcEditPocStav.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocStav.Location = New System.Drawing.Point(93, -23)
        Me.BCalcEditPocStav.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocStav.Name = "BCalcEditPocStav"
        Me.BCalcEditPocStav.NemenitDisabledColor = False
        Me.BCalcEditPocStav.NezobrazovatKalkulacku = True
        Me.BCalcEditPocStav.NezobrazovatNulu = False
        Me.BCalcEditPocStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocStav.Size = New System.Drawing.Size(153, 20)
        Me.BCalcEditPocStav.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPocStav.TabIndex = 5
        Me.BCalcEditPocStav.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpEditObal
        '
        Me.BSearchLookUpEditObal.CriteriaIgnorovat = False
        Me.BSearchLookUpEditObal.DajLenPrezeranie = False
        Me.BSearchLookUpEditObal.EditValueObject = Nothing
        Me.BSearchLookUpEditObal.EnterIndex = 0
        Me.BSearchLookUpEditObal.EnterMoveNextControl = True
        Me.BSearchLookUpEditObal.EnterStop = False
        Me.BSearchLookUpEditObal.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditObal.Location = New System.Drawing.Point(93, -47)
        Me.BSearchLookUpEditObal.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditObal.Name = "BSearchLookUpEditObal"
        Me.BSearchLookUpEditObal.NoUpAndDown = True
        Me.BSearchLookUpEditObal.OknoZVonka = False
        Me.BSearchLookUpEditObal.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditObal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditObal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditObal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditObal.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditObal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditObal.Properties.NullText = "-"
        Me.BSearchLookUpEditObal.Properties.PopupView = Me.BSearchLookUpEdit1View
        Me.BSearchLookUpEditObal.Size = New System.Drawing.Size(153, 20)
        Me.BSearchLookUpEditObal.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditObal.TabIndex = 4
        Me.BSearchLookUpEditObal.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEdit1View
        '
        Me.BSearchLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEdit1View.Name = "BSearchLookUpEdit1View"
        Me.BSearchLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditKorekcia
        '
        Me.BCalcEditKorekcia.EnterIndex = 0
        Me.BCalcEditKorekcia.EnterStop = False
        Me.BCalcEditKorekcia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKorekcia.Location = New System.Drawing.Point(93, 1)
        Me.BCalcEditKorekcia.Name = "BCalcEditKorekcia"
        Me.BCalcEditKorekcia.NemenitDisabledColor = False
        Me.BCalcEditKorekcia.NezobrazovatKalkulacku = True
        Me.BCalcEditKorekcia.NezobrazovatNulu = False
        Me.BCalcEditKorekcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKorekcia.Size = New System.Drawing.Size(153, 20)
        Me.BCalcEditKorekcia.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKorekcia.TabIndex = 5
        Me.BCalcEditKorekcia.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BEmptySpaceItem1, Me.layKorekcia, Me.layKorekcia2, Me.layKorekcia3, Me.layKorekcia4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(454, 174)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(434, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSearchLookUpEditObal
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(238, 24)
        Me.BLayoutControlItem1.Text = "Obal"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(76, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditPocStav
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(238, 24)
        Me.BLayoutControlItem2.Text = "Počiatočný stav"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(76, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(238, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(196, 144)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'layKorekcia
        '
        Me.layKorekcia.Control = Me.BCalcEditKorekcia
        Me.layKorekcia.CustomizationFormText = "Korekcia"
        Me.layKorekcia.Location = New System.Drawing.Point(0, 48)
        Me.layKorekcia.Name = "layKorekcia"
        Me.layKorekcia.Size = New System.Drawing.Size(238, 24)
        Me.layKorekcia.Text = "Korekcia 1"
        Me.layKorekcia.TextSize = New System.Drawing.Size(76, 13)
        '
        'BCalcEditKorekcia2
        '
        Me.BCalcEditKorekcia2.EnterIndex = 0
        Me.BCalcEditKorekcia2.EnterStop = False
        Me.BCalcEditKorekcia2.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKorekcia2.Location = New System.Drawing.Point(93, 25)
        Me.BCalcEditKorekcia2.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKorekcia2.Name = "BCalcEditKorekcia2"
        Me.BCalcEditKorekcia2.NemenitDisabledColor = False
        Me.BCalcEditKorekcia2.NezobrazovatKalkulacku = True
        Me.BCalcEditKorekcia2.NezobrazovatNulu = False
        Me.BCalcEditKorekcia2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKorekcia2.Size = New System.Drawing.Size(153, 20)
        Me.BCalcEditKorekcia2.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKorekcia2.TabIndex = 6
        Me.BCalcEditKorekcia2.ZobrazovatNulyZaDesCiarkou = False
        '
        'layKorekcia2
        '
        Me.layKorekcia2.Control = Me.BCalcEditKorekcia2
        Me.layKorekcia2.Location = New System.Drawing.Point(0, 72)
        Me.layKorekcia2.Name = "layKorekcia2"
        Me.layKorekcia2.Size = New System.Drawing.Size(238, 24)
        Me.layKorekcia2.Text = "Korekcia 2"
        Me.layKorekcia2.TextSize = New System.Drawing.Size(76, 13)
        '
        'BCalcEditKorekcia3
        '
        Me.BCalcEditKorekcia3.EnterIndex = 0
        Me.BCalcEditKorekcia3.EnterStop = False
        Me.BCalcEditKorekcia3.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKorekcia3.Location = New System.Drawing.Point(93, 49)
        Me.BCalcEditKorekcia3.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKorekcia3.Name = "BCalcEditKorekcia3"
        Me.BCalcEditKorekcia3.NemenitDisabledColor = False
        Me.BCalcEditKorekcia3.NezobrazovatKalkulacku = True
        Me.BCalcEditKorekcia3.NezobrazovatNulu = False
        Me.BCalcEditKorekcia3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKorekcia3.Size = New System.Drawing.Size(153, 20)
        Me.BCalcEditKorekcia3.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKorekcia3.TabIndex = 7
        Me.BCalcEditKorekcia3.ZobrazovatNulyZaDesCiarkou = False
        '
        'layKorekcia3
        '
        Me.layKorekcia3.Control = Me.BCalcEditKorekcia3
        Me.layKorekcia3.Location = New System.Drawing.Point(0, 96)
        Me.layKorekcia3.Name = "layKorekcia3"
        Me.layKorekcia3.Size = New System.Drawing.Size(238, 24)
        Me.layKorekcia3.Text = "Korekcia 3"
        Me.layKorekcia3.TextSize = New System.Drawing.Size(76, 13)
        '
        'BCalcEditKorekcia4
        '
        Me.BCalcEditKorekcia4.EnterIndex = 0
        Me.BCalcEditKorekcia4.EnterStop = False
        Me.BCalcEditKorekcia4.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKorekcia4.Location = New System.Drawing.Point(93, 73)
        Me.BCalcEditKorekcia4.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKorekcia4.Name = "BCalcEditKorekcia4"
        Me.BCalcEditKorekcia4.NemenitDisabledColor = False
        Me.BCalcEditKorekcia4.NezobrazovatKalkulacku = True
        Me.BCalcEditKorekcia4.NezobrazovatNulu = False
        Me.BCalcEditKorekcia4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKorekcia4.Size = New System.Drawing.Size(153, 20)
        Me.BCalcEditKorekcia4.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKorekcia4.TabIndex = 8
        Me.BCalcEditKorekcia4.ZobrazovatNulyZaDesCiarkou = False
        '
        'layKorekcia4
        '
        Me.layKorekcia4.Control = Me.BCalcEditKorekcia4
        Me.layKorekcia4.Location = New System.Drawing.Point(0, 120)
        Me.layKorekcia4.Name = "layKorekcia4"
        Me.layKorekcia4.Size = New System.Drawing.Size(238, 24)
        Me.layKorekcia4.Text = "Korekcia 4"
        Me.layKorekcia4.TextSize = New System.Drawing.Size(76, 13)
        '
        'EditKartaStavOrganizacia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(471, 183)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditKartaStavOrganizacia"
        Me.Text = "Počiatočný stav obalu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCalcEditPocStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditObal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKorekcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKorekcia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKorekcia2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKorekcia2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKorekcia3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKorekcia3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKorekcia4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKorekcia4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditPocStav As Fw.Win.bCalcEdit
    Friend WithEvents BSearchLookUpEditObal As Fw.Win.bSearchLookUpEdit
    Friend WithEvents BSearchLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditKorekcia As Fw.Win.bCalcEdit
    Friend WithEvents layKorekcia As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKorekcia4 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKorekcia3 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKorekcia2 As Fw.Win.bCalcEdit
    Friend WithEvents layKorekcia2 As Fw.Win.bLayoutControlItem
    Friend WithEvents layKorekcia3 As Fw.Win.bLayoutControlItem
    Friend WithEvents layKorekcia4 As Fw.Win.bLayoutControlItem
End Class
