Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelKatalogPopisy
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControlPopisy = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcSkupinovaKarta = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditJazykNazov4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditJazykNazov3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditJazykNazov2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditJazykNazov1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDopln_No1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditLinqVyrobca = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditSkladovanieTeplota = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoKrajinaPovodu = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BButtonEditMultiLineVahaZlozenie = New ObneDor.Fw.Win.bButtonEditMultiLineVaha()
        Me.BButtonEditMultiLineVahaPopis = New ObneDor.Fw.Win.bButtonEditMultiLineVaha()
        Me.BTextEditJazyk1Nazov2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditJazyk2Nazov2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditJazyk3Nazov2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditJazyk4Nazov2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemKrajinaPovodu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZlozenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkladovanieTeplota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVyrobca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCItemJazykNazov1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCItemJazykNazov2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCItemJazykNazov3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCItemJazykNazov4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciSkupinovaKarta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCItemJazyk1Nazov2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLCItemJazyk2Nazov2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLCItemJazyk3Nazov2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLCItemJazyk4Nazov2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BButtonEditMultiLinePoznamkaKarta = New ObneDor.Fw.Win.bButtonEditMultiLineVaha()
        Me.BLayoutControlItemPoznamkaKarta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlPopisy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlPopisy.SuspendLayout()
        CType(Me.BLookUpEditXpcSkupinovaKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazykNazov4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazykNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazykNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazykNazov1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDopln_No1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkladovanieTeplota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKrajinaPovodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditMultiLineVahaZlozenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditMultiLineVahaPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazyk1Nazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazyk2Nazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazyk3Nazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazyk4Nazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKrajinaPovodu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlozenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkladovanieTeplota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemJazykNazov1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemJazykNazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemJazykNazov3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemJazykNazov4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSkupinovaKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemJazyk1Nazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemJazyk2Nazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemJazyk3Nazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemJazyk4Nazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditMultiLinePoznamkaKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoznamkaKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlPopisy
        '
        Me.BLayoutControlPopisy.Controls.Add(Me.BLookUpEditXpcSkupinovaKarta)
        Me.BLayoutControlPopisy.Controls.Add(Me.BTextEditJazykNazov4)
        Me.BLayoutControlPopisy.Controls.Add(Me.BTextEditJazykNazov3)
        Me.BLayoutControlPopisy.Controls.Add(Me.BTextEditJazykNazov2)
        Me.BLayoutControlPopisy.Controls.Add(Me.BTextEditJazykNazov1)
        Me.BLayoutControlPopisy.Controls.Add(Me.BTextEditDopln_No1)
        Me.BLayoutControlPopisy.Controls.Add(Me.BSearchLookUpEditLinqVyrobca)
        Me.BLayoutControlPopisy.Controls.Add(Me.BTextEditSkladovanieTeplota)
        Me.BLayoutControlPopisy.Controls.Add(Me.BLookUpEditXnoKrajinaPovodu)
        Me.BLayoutControlPopisy.Controls.Add(Me.BButtonEditMultiLineVahaZlozenie)
        Me.BLayoutControlPopisy.Controls.Add(Me.BButtonEditMultiLineVahaPopis)
        Me.BLayoutControlPopisy.Controls.Add(Me.BTextEditJazyk1Nazov2)
        Me.BLayoutControlPopisy.Controls.Add(Me.BTextEditJazyk2Nazov2)
        Me.BLayoutControlPopisy.Controls.Add(Me.BTextEditJazyk3Nazov2)
        Me.BLayoutControlPopisy.Controls.Add(Me.BTextEditJazyk4Nazov2)
        Me.BLayoutControlPopisy.Controls.Add(Me.BButtonEditMultiLinePoznamkaKarta)
        Me.BLayoutControlPopisy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlPopisy.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlPopisy.Name = "BLayoutControlPopisy"
        Me.BLayoutControlPopisy.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1223, 176, 650, 400)
        Me.BLayoutControlPopisy.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlPopisy.Size = New System.Drawing.Size(768, 431)
        Me.BLayoutControlPopisy.TabIndex = 0
        Me.BLayoutControlPopisy.Text = "BLayoutControl1"
        '
        'BLookUpEditXpcSkupinovaKarta
        '
        Me.BLookUpEditXpcSkupinovaKarta.DajLenPrezeranie = False
        Me.BLookUpEditXpcSkupinovaKarta.EditValueObject = Nothing
        Me.BLookUpEditXpcSkupinovaKarta.EnterIndex = 0
        Me.BLookUpEditXpcSkupinovaKarta.EnterStop = False
        Me.BLookUpEditXpcSkupinovaKarta.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcSkupinovaKarta.Location = New System.Drawing.Point(114, 286)
        Me.BLookUpEditXpcSkupinovaKarta.Name = "BLookUpEditXpcSkupinovaKarta"
        Me.BLookUpEditXpcSkupinovaKarta.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSkupinovaKarta.NoUpAndDown = True
        Me.BLookUpEditXpcSkupinovaKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcSkupinovaKarta.Size = New System.Drawing.Size(652, 20)
        Me.BLookUpEditXpcSkupinovaKarta.StyleController = Me.BLayoutControlPopisy
        Me.BLookUpEditXpcSkupinovaKarta.TabIndex = 16
        Me.BLookUpEditXpcSkupinovaKarta.VypniTriBodkyTlacitka = False
        '
        'BTextEditJazykNazov4
        '
        Me.BTextEditJazykNazov4.EnterIndex = 0
        Me.BTextEditJazykNazov4.EnterStop = False
        Me.BTextEditJazykNazov4.HodnotaAutomatickyPamatat = False
        Me.BTextEditJazykNazov4.Location = New System.Drawing.Point(114, 74)
        Me.BTextEditJazykNazov4.Name = "BTextEditJazykNazov4"
        Me.BTextEditJazykNazov4.NoUpAndDown = True
        Me.BTextEditJazykNazov4.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazykNazov4.Size = New System.Drawing.Size(652, 20)
        Me.BTextEditJazykNazov4.StyleController = Me.BLayoutControlPopisy
        Me.BTextEditJazykNazov4.TabIndex = 13
        '
        'BTextEditJazykNazov3
        '
        Me.BTextEditJazykNazov3.EnterIndex = 0
        Me.BTextEditJazykNazov3.EnterStop = False
        Me.BTextEditJazykNazov3.HodnotaAutomatickyPamatat = False
        Me.BTextEditJazykNazov3.Location = New System.Drawing.Point(114, 50)
        Me.BTextEditJazykNazov3.Name = "BTextEditJazykNazov3"
        Me.BTextEditJazykNazov3.NoUpAndDown = True
        Me.BTextEditJazykNazov3.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazykNazov3.Size = New System.Drawing.Size(652, 20)
        Me.BTextEditJazykNazov3.StyleController = Me.BLayoutControlPopisy
        Me.BTextEditJazykNazov3.TabIndex = 12
        '
        'BTextEditJazykNazov2
        '
        Me.BTextEditJazykNazov2.EnterIndex = 0
        Me.BTextEditJazykNazov2.EnterStop = False
        Me.BTextEditJazykNazov2.HodnotaAutomatickyPamatat = False
        Me.BTextEditJazykNazov2.Location = New System.Drawing.Point(114, 26)
        Me.BTextEditJazykNazov2.Name = "BTextEditJazykNazov2"
        Me.BTextEditJazykNazov2.NoUpAndDown = True
        Me.BTextEditJazykNazov2.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazykNazov2.Size = New System.Drawing.Size(652, 20)
        Me.BTextEditJazykNazov2.StyleController = Me.BLayoutControlPopisy
        Me.BTextEditJazykNazov2.TabIndex = 11
        '
        'BTextEditJazykNazov1
        '
        Me.BTextEditJazykNazov1.EnterIndex = 0
        Me.BTextEditJazykNazov1.EnterStop = False
        Me.BTextEditJazykNazov1.HodnotaAutomatickyPamatat = False
        Me.BTextEditJazykNazov1.Location = New System.Drawing.Point(114, 2)
        Me.BTextEditJazykNazov1.Name = "BTextEditJazykNazov1"
        Me.BTextEditJazykNazov1.NoUpAndDown = True
        Me.BTextEditJazykNazov1.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazykNazov1.Size = New System.Drawing.Size(652, 20)
        Me.BTextEditJazykNazov1.StyleController = Me.BLayoutControlPopisy
        Me.BTextEditJazykNazov1.TabIndex = 10
        '
        'BTextEditDopln_No1
        '
        Me.BTextEditDopln_No1.EnterIndex = 0
        Me.BTextEditDopln_No1.EnterStop = False
        Me.BTextEditDopln_No1.HodnotaAutomatickyPamatat = False
        Me.BTextEditDopln_No1.Location = New System.Drawing.Point(370, 252)
        Me.BTextEditDopln_No1.Name = "BTextEditDopln_No1"
        Me.BTextEditDopln_No1.NoUpAndDown = True
        Me.BTextEditDopln_No1.ReadOnlyKeepNormalColors = True
        Me.BTextEditDopln_No1.Size = New System.Drawing.Size(130, 20)
        Me.BTextEditDopln_No1.StyleController = Me.BLayoutControlPopisy
        Me.BTextEditDopln_No1.TabIndex = 9
        '
        'BSearchLookUpEditLinqVyrobca
        '
        Me.BSearchLookUpEditLinqVyrobca.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqVyrobca.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqVyrobca.DetailMember = Nothing
        Me.BSearchLookUpEditLinqVyrobca.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqVyrobca.EnterIndex = 0
        Me.BSearchLookUpEditLinqVyrobca.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqVyrobca.EnterStop = False
        Me.BSearchLookUpEditLinqVyrobca.Funkcie = Nothing
        Me.BSearchLookUpEditLinqVyrobca.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqVyrobca.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqVyrobca.Location = New System.Drawing.Point(114, 252)
        Me.BSearchLookUpEditLinqVyrobca.Name = "BSearchLookUpEditLinqVyrobca"
        Me.BSearchLookUpEditLinqVyrobca.NoUpAndDown = True
        Me.BSearchLookUpEditLinqVyrobca.OknoZVonka = False
        Me.BSearchLookUpEditLinqVyrobca.ParentObject = Nothing
        Me.BSearchLookUpEditLinqVyrobca.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqVyrobca.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqVyrobca.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqVyrobca.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqVyrobca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqVyrobca.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqVyrobca.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqVyrobca.Size = New System.Drawing.Size(130, 20)
        Me.BSearchLookUpEditLinqVyrobca.StyleController = Me.BLayoutControlPopisy
        Me.BSearchLookUpEditLinqVyrobca.TabIndex = 8
        Me.BSearchLookUpEditLinqVyrobca.View = Nothing
        Me.BSearchLookUpEditLinqVyrobca.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqVyrobca.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqVyrobca.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditSkladovanieTeplota
        '
        Me.BTextEditSkladovanieTeplota.EnterIndex = 0
        Me.BTextEditSkladovanieTeplota.EnterStop = False
        Me.BTextEditSkladovanieTeplota.HodnotaAutomatickyPamatat = False
        Me.BTextEditSkladovanieTeplota.Location = New System.Drawing.Point(370, 228)
        Me.BTextEditSkladovanieTeplota.Name = "BTextEditSkladovanieTeplota"
        Me.BTextEditSkladovanieTeplota.NoUpAndDown = True
        Me.BTextEditSkladovanieTeplota.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkladovanieTeplota.Size = New System.Drawing.Size(130, 20)
        Me.BTextEditSkladovanieTeplota.StyleController = Me.BLayoutControlPopisy
        Me.BTextEditSkladovanieTeplota.TabIndex = 7
        '
        'BLookUpEditXnoKrajinaPovodu
        '
        Me.BLookUpEditXnoKrajinaPovodu.DajLenPrezeranie = False
        Me.BLookUpEditXnoKrajinaPovodu.DetailMember = Nothing
        Me.BLookUpEditXnoKrajinaPovodu.EditValueObject = Nothing
        Me.BLookUpEditXnoKrajinaPovodu.EnterIndex = 0
        Me.BLookUpEditXnoKrajinaPovodu.EnterStop = False
        Me.BLookUpEditXnoKrajinaPovodu.Funkcie = Nothing
        Me.BLookUpEditXnoKrajinaPovodu.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoKrajinaPovodu.Location = New System.Drawing.Point(114, 228)
        Me.BLookUpEditXnoKrajinaPovodu.Name = "BLookUpEditXnoKrajinaPovodu"
        Me.BLookUpEditXnoKrajinaPovodu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKrajinaPovodu.NoUpAndDown = True
        Me.BLookUpEditXnoKrajinaPovodu.ParentObject = Nothing
        Me.BLookUpEditXnoKrajinaPovodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoKrajinaPovodu.Size = New System.Drawing.Size(130, 20)
        Me.BLookUpEditXnoKrajinaPovodu.StyleController = Me.BLayoutControlPopisy
        Me.BLookUpEditXnoKrajinaPovodu.TabIndex = 6
        Me.BLookUpEditXnoKrajinaPovodu.VypniEditTlacitka = False
        Me.BLookUpEditXnoKrajinaPovodu.VypniGridTlacitko = False
        Me.BLookUpEditXnoKrajinaPovodu.VypniNovy = False
        Me.BLookUpEditXnoKrajinaPovodu.VypniTriBodkyTlacitka = False
        '
        'BButtonEditMultiLineVahaZlozenie
        '
        Me.BButtonEditMultiLineVahaZlozenie.Location = New System.Drawing.Point(370, 204)
        Me.BButtonEditMultiLineVahaZlozenie.Name = "BButtonEditMultiLineVahaZlozenie"
        Me.BButtonEditMultiLineVahaZlozenie.NoUpAndDown = False
        Me.BButtonEditMultiLineVahaZlozenie.Properties.AutoHeight = False
        Me.BButtonEditMultiLineVahaZlozenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditMultiLineVahaZlozenie.Properties.LinesCount = 0
        Me.BButtonEditMultiLineVahaZlozenie.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.BButtonEditMultiLineVahaZlozenie.Size = New System.Drawing.Size(130, 20)
        Me.BButtonEditMultiLineVahaZlozenie.StyleController = Me.BLayoutControlPopisy
        Me.BButtonEditMultiLineVahaZlozenie.TabIndex = 5
        '
        'BButtonEditMultiLineVahaPopis
        '
        Me.BButtonEditMultiLineVahaPopis.Location = New System.Drawing.Point(114, 204)
        Me.BButtonEditMultiLineVahaPopis.Name = "BButtonEditMultiLineVahaPopis"
        Me.BButtonEditMultiLineVahaPopis.NoUpAndDown = False
        Me.BButtonEditMultiLineVahaPopis.Properties.AutoHeight = False
        Me.BButtonEditMultiLineVahaPopis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditMultiLineVahaPopis.Properties.LinesCount = 0
        Me.BButtonEditMultiLineVahaPopis.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.BButtonEditMultiLineVahaPopis.Size = New System.Drawing.Size(130, 20)
        Me.BButtonEditMultiLineVahaPopis.StyleController = Me.BLayoutControlPopisy
        Me.BButtonEditMultiLineVahaPopis.TabIndex = 4
        '
        'BTextEditJazyk1Nazov2
        '
        Me.BTextEditJazyk1Nazov2.EnterIndex = 0
        Me.BTextEditJazyk1Nazov2.EnterStop = False
        Me.BTextEditJazyk1Nazov2.HodnotaAutomatickyPamatat = False
        Me.BTextEditJazyk1Nazov2.Location = New System.Drawing.Point(114, 98)
        Me.BTextEditJazyk1Nazov2.Name = "BTextEditJazyk1Nazov2"
        Me.BTextEditJazyk1Nazov2.NoUpAndDown = True
        Me.BTextEditJazyk1Nazov2.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazyk1Nazov2.Size = New System.Drawing.Size(652, 20)
        Me.BTextEditJazyk1Nazov2.StyleController = Me.BLayoutControlPopisy
        Me.BTextEditJazyk1Nazov2.TabIndex = 10
        '
        'BTextEditJazyk2Nazov2
        '
        Me.BTextEditJazyk2Nazov2.EnterIndex = 0
        Me.BTextEditJazyk2Nazov2.EnterStop = False
        Me.BTextEditJazyk2Nazov2.HodnotaAutomatickyPamatat = False
        Me.BTextEditJazyk2Nazov2.Location = New System.Drawing.Point(114, 122)
        Me.BTextEditJazyk2Nazov2.Name = "BTextEditJazyk2Nazov2"
        Me.BTextEditJazyk2Nazov2.NoUpAndDown = True
        Me.BTextEditJazyk2Nazov2.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazyk2Nazov2.Size = New System.Drawing.Size(652, 20)
        Me.BTextEditJazyk2Nazov2.StyleController = Me.BLayoutControlPopisy
        Me.BTextEditJazyk2Nazov2.TabIndex = 10
        '
        'BTextEditJazyk3Nazov2
        '
        Me.BTextEditJazyk3Nazov2.EnterIndex = 0
        Me.BTextEditJazyk3Nazov2.EnterStop = False
        Me.BTextEditJazyk3Nazov2.HodnotaAutomatickyPamatat = False
        Me.BTextEditJazyk3Nazov2.Location = New System.Drawing.Point(114, 146)
        Me.BTextEditJazyk3Nazov2.Name = "BTextEditJazyk3Nazov2"
        Me.BTextEditJazyk3Nazov2.NoUpAndDown = True
        Me.BTextEditJazyk3Nazov2.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazyk3Nazov2.Size = New System.Drawing.Size(652, 20)
        Me.BTextEditJazyk3Nazov2.StyleController = Me.BLayoutControlPopisy
        Me.BTextEditJazyk3Nazov2.TabIndex = 10
        '
        'BTextEditJazyk4Nazov2
        '
        Me.BTextEditJazyk4Nazov2.EnterIndex = 0
        Me.BTextEditJazyk4Nazov2.EnterStop = False
        Me.BTextEditJazyk4Nazov2.HodnotaAutomatickyPamatat = False
        Me.BTextEditJazyk4Nazov2.Location = New System.Drawing.Point(114, 170)
        Me.BTextEditJazyk4Nazov2.Name = "BTextEditJazyk4Nazov2"
        Me.BTextEditJazyk4Nazov2.NoUpAndDown = True
        Me.BTextEditJazyk4Nazov2.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazyk4Nazov2.Size = New System.Drawing.Size(652, 20)
        Me.BTextEditJazyk4Nazov2.StyleController = Me.BLayoutControlPopisy
        Me.BTextEditJazyk4Nazov2.TabIndex = 10
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPopis, Me.EmptySpaceItem1, Me.BLayoutControlItemKrajinaPovodu, Me.BLayoutControlItemZlozenie, Me.BLayoutControlItemSkladovanieTeplota, Me.BLayoutControlItemVyrobca, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.BLayoutControlItem1, Me.BLCItemJazykNazov1, Me.BLCItemJazykNazov2, Me.BLCItemJazykNazov3, Me.BLCItemJazykNazov4, Me.EmptySpaceItem2, Me.EmptySpaceItem6, Me.lciSkupinovaKarta, Me.BLCItemJazyk1Nazov2, Me.BLCItemJazyk2Nazov2, Me.BLCItemJazyk3Nazov2, Me.BLCItemJazyk4Nazov2, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BLayoutControlItemPoznamkaKarta, Me.BEmptySpaceItem3, Me.BEmptySpaceItem4, Me.BEmptySpaceItem5})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(768, 431)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItemPopis
        '
        Me.BLayoutControlItemPopis.Control = Me.BButtonEditMultiLineVahaPopis
        Me.BLayoutControlItemPopis.Location = New System.Drawing.Point(0, 202)
        Me.BLayoutControlItemPopis.Name = "BLayoutControlItemPopis"
        Me.BLayoutControlItemPopis.Size = New System.Drawing.Size(246, 24)
        Me.BLayoutControlItemPopis.Text = "Popis"
        Me.BLayoutControlItemPopis.TextSize = New System.Drawing.Size(100, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 308)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(768, 123)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemKrajinaPovodu
        '
        Me.BLayoutControlItemKrajinaPovodu.Control = Me.BLookUpEditXnoKrajinaPovodu
        Me.BLayoutControlItemKrajinaPovodu.Location = New System.Drawing.Point(0, 226)
        Me.BLayoutControlItemKrajinaPovodu.Name = "BLayoutControlItemKrajinaPovodu"
        Me.BLayoutControlItemKrajinaPovodu.Size = New System.Drawing.Size(246, 24)
        Me.BLayoutControlItemKrajinaPovodu.Text = "Krajina pôvodu"
        Me.BLayoutControlItemKrajinaPovodu.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLayoutControlItemZlozenie
        '
        Me.BLayoutControlItemZlozenie.Control = Me.BButtonEditMultiLineVahaZlozenie
        Me.BLayoutControlItemZlozenie.Location = New System.Drawing.Point(256, 202)
        Me.BLayoutControlItemZlozenie.Name = "BLayoutControlItemZlozenie"
        Me.BLayoutControlItemZlozenie.Size = New System.Drawing.Size(246, 24)
        Me.BLayoutControlItemZlozenie.Text = "Zloženie"
        Me.BLayoutControlItemZlozenie.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLayoutControlItemSkladovanieTeplota
        '
        Me.BLayoutControlItemSkladovanieTeplota.Control = Me.BTextEditSkladovanieTeplota
        Me.BLayoutControlItemSkladovanieTeplota.Location = New System.Drawing.Point(256, 226)
        Me.BLayoutControlItemSkladovanieTeplota.Name = "BLayoutControlItemSkladovanieTeplota"
        Me.BLayoutControlItemSkladovanieTeplota.Size = New System.Drawing.Size(246, 24)
        Me.BLayoutControlItemSkladovanieTeplota.Text = "Skladovať pri teplote"
        Me.BLayoutControlItemSkladovanieTeplota.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLayoutControlItemVyrobca
        '
        Me.BLayoutControlItemVyrobca.Control = Me.BSearchLookUpEditLinqVyrobca
        Me.BLayoutControlItemVyrobca.Location = New System.Drawing.Point(0, 250)
        Me.BLayoutControlItemVyrobca.Name = "BLayoutControlItemVyrobca"
        Me.BLayoutControlItemVyrobca.Size = New System.Drawing.Size(246, 24)
        Me.BLayoutControlItemVyrobca.Text = "Výrobca"
        Me.BLayoutControlItemVyrobca.TextSize = New System.Drawing.Size(100, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(246, 202)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(246, 226)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(246, 250)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditDopln_No1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(256, 250)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(246, 24)
        Me.BLayoutControlItem1.Text = "Dopln. No1"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLCItemJazykNazov1
        '
        Me.BLCItemJazykNazov1.Control = Me.BTextEditJazykNazov1
        Me.BLCItemJazykNazov1.Location = New System.Drawing.Point(0, 0)
        Me.BLCItemJazykNazov1.Name = "BLCItemJazykNazov1"
        Me.BLCItemJazykNazov1.Size = New System.Drawing.Size(768, 24)
        Me.BLCItemJazykNazov1.Text = "Názov pre jazyk 1"
        Me.BLCItemJazykNazov1.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLCItemJazykNazov2
        '
        Me.BLCItemJazykNazov2.Control = Me.BTextEditJazykNazov2
        Me.BLCItemJazykNazov2.Location = New System.Drawing.Point(0, 24)
        Me.BLCItemJazykNazov2.Name = "BLCItemJazykNazov2"
        Me.BLCItemJazykNazov2.Size = New System.Drawing.Size(768, 24)
        Me.BLCItemJazykNazov2.Text = "Názov pre jazyk 2"
        Me.BLCItemJazykNazov2.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLCItemJazykNazov3
        '
        Me.BLCItemJazykNazov3.Control = Me.BTextEditJazykNazov3
        Me.BLCItemJazykNazov3.Location = New System.Drawing.Point(0, 48)
        Me.BLCItemJazykNazov3.Name = "BLCItemJazykNazov3"
        Me.BLCItemJazykNazov3.Size = New System.Drawing.Size(768, 24)
        Me.BLCItemJazykNazov3.Text = "Názov pre jazyk 3"
        Me.BLCItemJazykNazov3.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLCItemJazykNazov4
        '
        Me.BLCItemJazykNazov4.Control = Me.BTextEditJazykNazov4
        Me.BLCItemJazykNazov4.Location = New System.Drawing.Point(0, 72)
        Me.BLCItemJazykNazov4.Name = "BLCItemJazykNazov4"
        Me.BLCItemJazykNazov4.Size = New System.Drawing.Size(768, 24)
        Me.BLCItemJazykNazov4.Text = "Názov pre jazyk 4"
        Me.BLCItemJazykNazov4.TextSize = New System.Drawing.Size(100, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 192)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(768, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 274)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(768, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSkupinovaKarta
        '
        Me.lciSkupinovaKarta.Control = Me.BLookUpEditXpcSkupinovaKarta
        Me.lciSkupinovaKarta.Location = New System.Drawing.Point(0, 284)
        Me.lciSkupinovaKarta.Name = "lciSkupinovaKarta"
        Me.lciSkupinovaKarta.Size = New System.Drawing.Size(768, 24)
        Me.lciSkupinovaKarta.Text = "Skupinová karta"
        Me.lciSkupinovaKarta.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLCItemJazyk1Nazov2
        '
        Me.BLCItemJazyk1Nazov2.Control = Me.BTextEditJazyk1Nazov2
        Me.BLCItemJazyk1Nazov2.CustomizationFormText = "Názov 2 pre jazyk 1"
        Me.BLCItemJazyk1Nazov2.Location = New System.Drawing.Point(0, 96)
        Me.BLCItemJazyk1Nazov2.Name = "BLCItemJazyk1Nazov2"
        Me.BLCItemJazyk1Nazov2.Size = New System.Drawing.Size(768, 24)
        Me.BLCItemJazyk1Nazov2.Text = "Názov 2 pre jazyk 1"
        Me.BLCItemJazyk1Nazov2.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLCItemJazyk2Nazov2
        '
        Me.BLCItemJazyk2Nazov2.Control = Me.BTextEditJazyk2Nazov2
        Me.BLCItemJazyk2Nazov2.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLCItemJazyk2Nazov2.CustomizationFormText = "Názov 2 pre jazyk 2"
        Me.BLCItemJazyk2Nazov2.Location = New System.Drawing.Point(0, 120)
        Me.BLCItemJazyk2Nazov2.Name = "BLCItemJazyk2Nazov2"
        Me.BLCItemJazyk2Nazov2.Size = New System.Drawing.Size(768, 24)
        Me.BLCItemJazyk2Nazov2.Text = "Názov 2 pre jazyk 2"
        Me.BLCItemJazyk2Nazov2.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLCItemJazyk3Nazov2
        '
        Me.BLCItemJazyk3Nazov2.Control = Me.BTextEditJazyk3Nazov2
        Me.BLCItemJazyk3Nazov2.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLCItemJazyk3Nazov2.CustomizationFormText = "Názov 2 pre jazyk 3"
        Me.BLCItemJazyk3Nazov2.Location = New System.Drawing.Point(0, 144)
        Me.BLCItemJazyk3Nazov2.Name = "BLCItemJazyk3Nazov2"
        Me.BLCItemJazyk3Nazov2.Size = New System.Drawing.Size(768, 24)
        Me.BLCItemJazyk3Nazov2.Text = "Názov 2 pre jazyk 3"
        Me.BLCItemJazyk3Nazov2.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLCItemJazyk4Nazov2
        '
        Me.BLCItemJazyk4Nazov2.Control = Me.BTextEditJazyk4Nazov2
        Me.BLCItemJazyk4Nazov2.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLCItemJazyk4Nazov2.CustomizationFormText = "Názov 2 pre jazyk 4"
        Me.BLCItemJazyk4Nazov2.Location = New System.Drawing.Point(0, 168)
        Me.BLCItemJazyk4Nazov2.Name = "BLCItemJazyk4Nazov2"
        Me.BLCItemJazyk4Nazov2.Size = New System.Drawing.Size(768, 24)
        Me.BLCItemJazyk4Nazov2.Text = "Názov 2 pre jazyk 4"
        Me.BLCItemJazyk4Nazov2.TextSize = New System.Drawing.Size(100, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(502, 202)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(512, 226)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(256, 24)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BButtonEditMultiLinePoznamkaKarta
        '
        Me.BButtonEditMultiLinePoznamkaKarta.Location = New System.Drawing.Point(626, 204)
        Me.BButtonEditMultiLinePoznamkaKarta.Name = "BButtonEditMultiLinePoznamkaKarta"
        Me.BButtonEditMultiLinePoznamkaKarta.NoUpAndDown = False
        Me.BButtonEditMultiLinePoznamkaKarta.Properties.AutoHeight = False
        Me.BButtonEditMultiLinePoznamkaKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditMultiLinePoznamkaKarta.Properties.LinesCount = 0
        Me.BButtonEditMultiLinePoznamkaKarta.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.BButtonEditMultiLinePoznamkaKarta.Size = New System.Drawing.Size(140, 20)
        Me.BButtonEditMultiLinePoznamkaKarta.StyleController = Me.BLayoutControlPopisy
        Me.BButtonEditMultiLinePoznamkaKarta.TabIndex = 4
        '
        'BLayoutControlItemPoznamkaKarta
        '
        Me.BLayoutControlItemPoznamkaKarta.Control = Me.BButtonEditMultiLinePoznamkaKarta
        Me.BLayoutControlItemPoznamkaKarta.CustomizationFormText = "Poznámka karta"
        Me.BLayoutControlItemPoznamkaKarta.Location = New System.Drawing.Point(512, 202)
        Me.BLayoutControlItemPoznamkaKarta.Name = "BLayoutControlItemPoznamkaKarta"
        Me.BLayoutControlItemPoznamkaKarta.Size = New System.Drawing.Size(256, 24)
        Me.BLayoutControlItemPoznamkaKarta.Text = "Poznámka karta"
        Me.BLayoutControlItemPoznamkaKarta.TextSize = New System.Drawing.Size(100, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(512, 250)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(256, 24)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(502, 226)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(502, 250)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'uPanelKatalogPopisy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControlPopisy)
        Me.Name = "uPanelKatalogPopisy"
        Me.Size = New System.Drawing.Size(768, 431)
        CType(Me.BLayoutControlPopisy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlPopisy.ResumeLayout(False)
        CType(Me.BLookUpEditXpcSkupinovaKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazykNazov4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazykNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazykNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazykNazov1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDopln_No1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkladovanieTeplota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKrajinaPovodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditMultiLineVahaZlozenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditMultiLineVahaPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazyk1Nazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazyk2Nazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazyk3Nazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazyk4Nazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKrajinaPovodu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlozenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkladovanieTeplota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemJazykNazov1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemJazykNazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemJazykNazov3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemJazykNazov4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSkupinovaKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemJazyk1Nazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemJazyk2Nazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemJazyk3Nazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemJazyk4Nazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditMultiLinePoznamkaKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoznamkaKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlPopisy As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BButtonEditMultiLineVahaPopis As ObneDor.Fw.Win.bButtonEditMultiLineVaha
    Friend WithEvents BLayoutControlItemPopis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BButtonEditMultiLineVahaZlozenie As ObneDor.Fw.Win.bButtonEditMultiLineVaha
    Friend WithEvents BLayoutControlItemZlozenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoKrajinaPovodu As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemKrajinaPovodu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSkladovanieTeplota As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemSkladovanieTeplota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqVyrobca As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemVyrobca As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditDopln_No1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditJazykNazov4 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditJazykNazov3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditJazykNazov2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditJazykNazov1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLCItemJazykNazov1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLCItemJazykNazov2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLCItemJazykNazov3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLCItemJazykNazov4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXpcSkupinovaKarta As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents lciSkupinovaKarta As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditJazyk1Nazov2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLCItemJazyk1Nazov2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditJazyk2Nazov2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLCItemJazyk2Nazov2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditJazyk3Nazov2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLCItemJazyk3Nazov2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditJazyk4Nazov2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLCItemJazyk4Nazov2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BButtonEditMultiLinePoznamkaKarta As ObneDor.Fw.Win.bButtonEditMultiLineVaha
    Friend WithEvents BLayoutControlItemPoznamkaKarta As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace
