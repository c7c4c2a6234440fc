Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPrepravaPoziadavkaPol
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPrepravaPoziadavkaPol))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditCislo4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BSearchLookUpEditLinqOdberatel = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditVykladka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditDodaciList = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditCislo4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqOdberatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVykladka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDodaciList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDodaciList)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVykladka)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqOdberatel)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo2)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(773, 266, 510, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditCislo4
        '
        Me.BTextEditCislo4.EnterIndex = 0
        Me.BTextEditCislo4.EnterStop = False
        Me.BTextEditCislo4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo4, "BTextEditCislo4")
        Me.BTextEditCislo4.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo4.Name = "BTextEditCislo4"
        Me.BTextEditCislo4.NoUpAndDown = True
        Me.BTextEditCislo4.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo4.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo3
        '
        Me.BTextEditCislo3.EnterIndex = 0
        Me.BTextEditCislo3.EnterStop = False
        Me.BTextEditCislo3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo3, "BTextEditCislo3")
        Me.BTextEditCislo3.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo3.Name = "BTextEditCislo3"
        Me.BTextEditCislo3.NoUpAndDown = True
        Me.BTextEditCislo3.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo3.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo2
        '
        Me.BTextEditCislo2.EnterIndex = 0
        Me.BTextEditCislo2.EnterStop = False
        Me.BTextEditCislo2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo2, "BTextEditCislo2")
        Me.BTextEditCislo2.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo2.Name = "BTextEditCislo2"
        Me.BTextEditCislo2.NoUpAndDown = True
        Me.BTextEditCislo2.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo2.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditCislo2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(290, 106)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(122, 69)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditCislo3
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(168, 106)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(244, 69)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditCislo4
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(46, 106)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(366, 69)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.BLayoutControlItem1, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(432, 195)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(412, 93)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 165)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(412, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BSearchLookUpEditLinqOdberatel
        '
        Me.BSearchLookUpEditLinqOdberatel.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqOdberatel.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqOdberatel.DetailMember = Nothing
        Me.BSearchLookUpEditLinqOdberatel.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqOdberatel.EnterIndex = 0
        Me.BSearchLookUpEditLinqOdberatel.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqOdberatel.EnterStop = False
        Me.BSearchLookUpEditLinqOdberatel.Funkcie = Nothing
        Me.BSearchLookUpEditLinqOdberatel.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqOdberatel.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqOdberatel, "BSearchLookUpEditLinqOdberatel")
        Me.BSearchLookUpEditLinqOdberatel.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqOdberatel.Name = "BSearchLookUpEditLinqOdberatel"
        Me.BSearchLookUpEditLinqOdberatel.NoUpAndDown = True
        Me.BSearchLookUpEditLinqOdberatel.OknoZVonka = False
        Me.BSearchLookUpEditLinqOdberatel.ParentObject = Nothing
        Me.BSearchLookUpEditLinqOdberatel.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqOdberatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqOdberatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqOdberatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqOdberatel.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqOdberatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinq1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqOdberatel.Properties.NullText = resources.GetString("BSearchLookUpEditLinq1.Properties.NullText")
        Me.BSearchLookUpEditLinqOdberatel.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqOdberatel.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqOdberatel.View = Nothing
        Me.BSearchLookUpEditLinqOdberatel.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqOdberatel.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqOdberatel.ZapniPictureButtons = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSearchLookUpEditLinqOdberatel
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(412, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(76, 13)
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditVykladka
        '
        Me.BTextEditVykladka.EnterIndex = 0
        Me.BTextEditVykladka.EnterStop = False
        Me.BTextEditVykladka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVykladka, "BTextEditVykladka")
        Me.BTextEditVykladka.MenuManager = Me.BarManagerEdit
        Me.BTextEditVykladka.Name = "BTextEditVykladka"
        Me.BTextEditVykladka.NoUpAndDown = True
        Me.BTextEditVykladka.ReadOnlyKeepNormalColors = True
        Me.BTextEditVykladka.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEditVykladka
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(259, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(76, 13)
        '
        'BTextEditDodaciList
        '
        Me.BTextEditDodaciList.EnterIndex = 0
        Me.BTextEditDodaciList.EnterStop = False
        Me.BTextEditDodaciList.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDodaciList, "BTextEditDodaciList")
        Me.BTextEditDodaciList.MenuManager = Me.BarManagerEdit
        Me.BTextEditDodaciList.Name = "BTextEditDodaciList"
        Me.BTextEditDodaciList.NoUpAndDown = True
        Me.BTextEditDodaciList.ReadOnlyKeepNormalColors = True
        Me.BTextEditDodaciList.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditDodaciList
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(259, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(76, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(259, 24)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(153, 48)
        '
        'EditPrepravaPoziadavkaPol
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPrepravaPoziadavkaPol"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditCislo4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqOdberatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVykladka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDodaciList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditCislo4 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditCislo3 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditCislo2 As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqOdberatel As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDodaciList As Fw.Win.bTextEdit
    Friend WithEvents BTextEditVykladka As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
