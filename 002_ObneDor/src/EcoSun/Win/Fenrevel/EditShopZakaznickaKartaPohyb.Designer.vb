Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditShopZakaznickaKartaPohyb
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
       Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditShopZakaznickaKartaPohyb))
       Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
       Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
       Me.BCalcEditObrat = New ObneDor.Fw.Win.bCalcEdit()
       Me.BCalcEditSuma = New ObneDor.Fw.Win.bCalcEdit()
       Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
       Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
       Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
       Me.BLayoutControlItemSuma = New ObneDor.Fw.Win.bLayoutControlItem()
       Me.BLayoutControlItemObrat = New ObneDor.Fw.Win.bLayoutControlItem()
       Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
       Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
       Me.BMemoEditPoznamka = New ObneDor.Fw.Win.bMemoEdit()
       Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
       CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
       CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
       Me.BLayoutControlMain.SuspendLayout()
       CType(Me.BCalcEditObrat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
       CType(Me.BCalcEditSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
       CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
       CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
       CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
       CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
       CType(Me.BLayoutControlItemSuma, System.ComponentModel.ISupportInitialize).BeginInit()
       CType(Me.BLayoutControlItemObrat, System.ComponentModel.ISupportInitialize).BeginInit()
       CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
       CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
       CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
       CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
       Me.barDockControlTop.Manager = Nothing
       '
       'BLayoutControlMain
       '
       Me.BLayoutControlMain.Controls.Add(Me.BMemoEditPoznamka)
       Me.BLayoutControlMain.Controls.Add(Me.BCalcEditObrat)
       Me.BLayoutControlMain.Controls.Add(Me.BCalcEditSuma)
       Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
       resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
       Me.BLayoutControlMain.Name = "BLayoutControlMain"
       Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(827, 91, 650, 400)
       Me.BLayoutControlMain.Root = Me.Root
       '
       'BCalcEditObrat
       '
       Me.BCalcEditObrat.EnterIndex = 0
       Me.BCalcEditObrat.EnterStop = False
       Me.BCalcEditObrat.HodnotaAutomatickyPamatat = False
       resources.ApplyResources(Me.BCalcEditObrat, "BCalcEditObrat")
       Me.BCalcEditObrat.MenuManager = Me.BarManagerEdit
       Me.BCalcEditObrat.Name = "BCalcEditObrat"
       Me.BCalcEditObrat.NemenitDisabledColor = False
       Me.BCalcEditObrat.NezobrazovatKalkulacku = True
       Me.BCalcEditObrat.NezobrazovatNulu = False
       Me.BCalcEditObrat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditObrat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
       Me.BCalcEditObrat.StyleController = Me.BLayoutControlMain
       Me.BCalcEditObrat.ZobrazovatNulyZaDesCiarkou = False
       '
       'BCalcEditSuma
       '
       Me.BCalcEditSuma.EnterIndex = 0
       Me.BCalcEditSuma.EnterStop = False
       Me.BCalcEditSuma.HodnotaAutomatickyPamatat = False
       resources.ApplyResources(Me.BCalcEditSuma, "BCalcEditSuma")
       Me.BCalcEditSuma.MenuManager = Me.BarManagerEdit
       Me.BCalcEditSuma.Name = "BCalcEditSuma"
       Me.BCalcEditSuma.NemenitDisabledColor = False
       Me.BCalcEditSuma.NezobrazovatKalkulacku = True
       Me.BCalcEditSuma.NezobrazovatNulu = False
       Me.BCalcEditSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
       Me.BCalcEditSuma.StyleController = Me.BLayoutControlMain
       Me.BCalcEditSuma.ZobrazovatNulyZaDesCiarkou = False
       '
       'BDateEditDatum
       '
       resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
       Me.BDateEditDatum.EnterIndex = 0
       Me.BDateEditDatum.EnterStop = False
       Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
       Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
       Me.BDateEditDatum.Name = "BDateEditDatum"
       Me.BDateEditDatum.NoUpAndDown = True
       Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
       Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
       Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
       Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
       Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
       '
       'Root
       '
       Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
       Me.Root.GroupBordersVisible = False
       Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemDatum, Me.BLayoutControlItemSuma, Me.BLayoutControlItemObrat, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.BLayoutControlItem1})
       Me.Root.Name = "Root"
       Me.Root.Size = New System.Drawing.Size(476, 111)
       Me.Root.TextVisible = False
       '
       'BLayoutControlItemDatum
       '
       Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
       Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 0)
       Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
       Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(228, 24)
       resources.ApplyResources(Me.BLayoutControlItemDatum, "BLayoutControlItemDatum")
       Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(48, 13)
       '
       'BLayoutControlItemSuma
       '
       Me.BLayoutControlItemSuma.Control = Me.BCalcEditSuma
       Me.BLayoutControlItemSuma.Location = New System.Drawing.Point(0, 24)
       Me.BLayoutControlItemSuma.Name = "BLayoutControlItemSuma"
       Me.BLayoutControlItemSuma.Size = New System.Drawing.Size(228, 24)
       resources.ApplyResources(Me.BLayoutControlItemSuma, "BLayoutControlItemSuma")
       Me.BLayoutControlItemSuma.TextSize = New System.Drawing.Size(48, 13)
       '
       'BLayoutControlItemObrat
       '
       Me.BLayoutControlItemObrat.Control = Me.BCalcEditObrat
       Me.BLayoutControlItemObrat.Location = New System.Drawing.Point(238, 24)
       Me.BLayoutControlItemObrat.Name = "BLayoutControlItemObrat"
       Me.BLayoutControlItemObrat.Size = New System.Drawing.Size(218, 24)
       resources.ApplyResources(Me.BLayoutControlItemObrat, "BLayoutControlItemObrat")
       Me.BLayoutControlItemObrat.TextSize = New System.Drawing.Size(48, 13)
       '
       'EmptySpaceItem2
       '
       Me.EmptySpaceItem2.AllowHotTrack = False
       Me.EmptySpaceItem2.Location = New System.Drawing.Point(238, 0)
       Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
       Me.EmptySpaceItem2.Size = New System.Drawing.Size(218, 24)
       Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
       '
       'EmptySpaceItem3
       '
       Me.EmptySpaceItem3.AllowHotTrack = False
       Me.EmptySpaceItem3.Location = New System.Drawing.Point(228, 0)
       Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
       Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
       Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
       Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
       Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
       Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
       '
       'BMemoEditPoznamka
       '
       resources.ApplyResources(Me.BMemoEditPoznamka, "BMemoEditPoznamka")
       Me.BMemoEditPoznamka.MenuManager = Me.BarManagerEdit
       Me.BMemoEditPoznamka.Name = "BMemoEditPoznamka"
       Me.BMemoEditPoznamka.NoUpAndDown = False
       Me.BMemoEditPoznamka.StyleController = Me.BLayoutControlMain
       '
       'BLayoutControlItem1
       '
       Me.BLayoutControlItem1.Control = Me.BMemoEditPoznamka
       Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
       Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
       Me.BLayoutControlItem1.Size = New System.Drawing.Size(456, 43)
       resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
       Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(48, 13)
       '
       'EditShopZakaznickaKartaPohyb
       '
       resources.ApplyResources(Me, "$this")
       Me.Controls.Add(Me.BLayoutControlMain)
       Me.Name = "EditShopZakaznickaKartaPohyb"
       Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
       Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
       CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
       CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
       Me.BLayoutControlMain.ResumeLayout(False)
       CType(Me.BCalcEditObrat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
       CType(Me.BCalcEditSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
       CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
       CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
       CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
       CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
       CType(Me.BLayoutControlItemSuma, System.ComponentModel.ISupportInitialize).EndInit()
       CType(Me.BLayoutControlItemObrat, System.ComponentModel.ISupportInitialize).EndInit()
       CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
       CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
       CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
       CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
       Me.ResumeLayout(False)
       Me.PerformLayout()

    End Sub
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditObrat As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSuma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSuma As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemObrat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BMemoEditPoznamka As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
