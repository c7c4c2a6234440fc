Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPamOznamenieZP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPamOznamenieZP))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditDatumOdoslania = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditPlatnost = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditXnoPracovnyPomer = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMesiac = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPracovnyPomer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPlatnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LCDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDatumVytvorenia = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BDateEditDatumOdoslania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOdoslania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPracovnyPomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPlatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDatumVytvorenia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 212)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(560, 44)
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOdoslania)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPlatnost)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoPracovnyPomer)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMesiac)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1140, 180, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(560, 181)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BDateEditDatumOdoslania
        '
        Me.BDateEditDatumOdoslania.EditValue = Nothing
        Me.BDateEditDatumOdoslania.EnterIndex = 0
        Me.BDateEditDatumOdoslania.EnterStop = False
        Me.BDateEditDatumOdoslania.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumOdoslania.Location = New System.Drawing.Point(150, 95)
        Me.BDateEditDatumOdoslania.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumOdoslania.Name = "BDateEditDatumOdoslania"
        Me.BDateEditDatumOdoslania.NoUpAndDown = True
        Me.BDateEditDatumOdoslania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOdoslania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOdoslania.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumOdoslania.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumOdoslania.Size = New System.Drawing.Size(405, 20)
        Me.BDateEditDatumOdoslania.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumOdoslania.TabIndex = 10
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(358, 65)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(197, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 9
        '
        'BTextEditPlatnost
        '
        Me.BTextEditPlatnost.EnterIndex = 0
        Me.BTextEditPlatnost.EnterStop = False
        Me.BTextEditPlatnost.HodnotaAutomatickyPamatat = False
        Me.BTextEditPlatnost.Location = New System.Drawing.Point(198, 65)
        Me.BTextEditPlatnost.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlatnost.Name = "BTextEditPlatnost"
        Me.BTextEditPlatnost.NoUpAndDown = True
        Me.BTextEditPlatnost.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlatnost.Size = New System.Drawing.Size(95, 20)
        Me.BTextEditPlatnost.StyleController = Me.BLayoutControl1
        Me.BTextEditPlatnost.TabIndex = 8
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        Me.BTextEditKod.Location = New System.Drawing.Point(60, 65)
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.Size = New System.Drawing.Size(73, 20)
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        Me.BTextEditKod.TabIndex = 7
        '
        'BSearchLookUpEditXnoPracovnyPomer
        '
        Me.BSearchLookUpEditXnoPracovnyPomer.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoPracovnyPomer.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoPracovnyPomer.DetailMember = Nothing
        Me.BSearchLookUpEditXnoPracovnyPomer.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoPracovnyPomer.EnterIndex = 0
        Me.BSearchLookUpEditXnoPracovnyPomer.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoPracovnyPomer.EnterStop = False
        Me.BSearchLookUpEditXnoPracovnyPomer.Funkcie = Nothing
        Me.BSearchLookUpEditXnoPracovnyPomer.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoPracovnyPomer.Location = New System.Drawing.Point(68, 35)
        Me.BSearchLookUpEditXnoPracovnyPomer.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoPracovnyPomer.Name = "BSearchLookUpEditXnoPracovnyPomer"
        Me.BSearchLookUpEditXnoPracovnyPomer.NoUpAndDown = True
        Me.BSearchLookUpEditXnoPracovnyPomer.OknoZVonka = False
        Me.BSearchLookUpEditXnoPracovnyPomer.ParentObject = Nothing
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.View = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoPracovnyPomer.Size = New System.Drawing.Size(487, 20)
        Me.BSearchLookUpEditXnoPracovnyPomer.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoPracovnyPomer.TabIndex = 6
        Me.BSearchLookUpEditXnoPracovnyPomer.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoPracovnyPomer.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoPracovnyPomer.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterIndex = 0
        Me.BTextEditRok.EnterStop = False
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditRok.Location = New System.Drawing.Point(168, 5)
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRok.Size = New System.Drawing.Size(125, 20)
        Me.BTextEditRok.StyleController = Me.BLayoutControl1
        Me.BTextEditRok.TabIndex = 5
        '
        'BTextEditMesiac
        '
        Me.BTextEditMesiac.EnterIndex = 0
        Me.BTextEditMesiac.EnterStop = False
        Me.BTextEditMesiac.HodnotaAutomatickyPamatat = False
        Me.BTextEditMesiac.Location = New System.Drawing.Point(42, 5)
        Me.BTextEditMesiac.MenuManager = Me.BarManagerEdit
        Me.BTextEditMesiac.Name = "BTextEditMesiac"
        Me.BTextEditMesiac.NoUpAndDown = True
        Me.BTextEditMesiac.ReadOnlyKeepNormalColors = True
        Me.BTextEditMesiac.Size = New System.Drawing.Size(93, 20)
        Me.BTextEditMesiac.StyleController = Me.BLayoutControl1
        Me.BTextEditMesiac.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCMesiac, Me.LCRok, Me.LCPracovnyPomer, Me.LCKod, Me.LCPlatnost, Me.EmptySpaceItem1, Me.LCDatum, Me.LCDatumVytvorenia})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(560, 181)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LCMesiac
        '
        Me.LCMesiac.Control = Me.BTextEditMesiac
        Me.LCMesiac.Location = New System.Drawing.Point(0, 0)
        Me.LCMesiac.Name = "LCMesiac"
        Me.LCMesiac.Size = New System.Drawing.Size(140, 30)
        Me.LCMesiac.Text = "Mesiac"
        Me.LCMesiac.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LCMesiac.TextSize = New System.Drawing.Size(32, 13)
        Me.LCMesiac.TextToControlDistance = 5
        '
        'LCRok
        '
        Me.LCRok.Control = Me.BTextEditRok
        Me.LCRok.Location = New System.Drawing.Point(140, 0)
        Me.LCRok.Name = "LCRok"
        Me.LCRok.Size = New System.Drawing.Size(158, 30)
        Me.LCRok.Text = "Rok"
        Me.LCRok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LCRok.TextSize = New System.Drawing.Size(18, 13)
        Me.LCRok.TextToControlDistance = 5
        '
        'LCPracovnyPomer
        '
        Me.LCPracovnyPomer.Control = Me.BSearchLookUpEditXnoPracovnyPomer
        Me.LCPracovnyPomer.Location = New System.Drawing.Point(0, 30)
        Me.LCPracovnyPomer.Name = "LCPracovnyPomer"
        Me.LCPracovnyPomer.Size = New System.Drawing.Size(560, 30)
        Me.LCPracovnyPomer.Text = "Prac. pomer"
        Me.LCPracovnyPomer.TextSize = New System.Drawing.Size(58, 13)
        '
        'LCKod
        '
        Me.LCKod.Control = Me.BTextEditKod
        Me.LCKod.Location = New System.Drawing.Point(0, 60)
        Me.LCKod.Name = "LCKod"
        Me.LCKod.Size = New System.Drawing.Size(138, 30)
        Me.LCKod.Text = "Kód"
        Me.LCKod.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCKod.TextSize = New System.Drawing.Size(50, 20)
        Me.LCKod.TextToControlDistance = 5
        '
        'LCPlatnost
        '
        Me.LCPlatnost.Control = Me.BTextEditPlatnost
        Me.LCPlatnost.Location = New System.Drawing.Point(138, 60)
        Me.LCPlatnost.Name = "LCPlatnost"
        Me.LCPlatnost.Size = New System.Drawing.Size(160, 30)
        Me.LCPlatnost.Text = "Platnosť"
        Me.LCPlatnost.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPlatnost.TextSize = New System.Drawing.Size(50, 20)
        Me.LCPlatnost.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(298, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(262, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LCDatum
        '
        Me.LCDatum.Control = Me.BDateEditDatum
        Me.LCDatum.Location = New System.Drawing.Point(298, 60)
        Me.LCDatum.Name = "LCDatum"
        Me.LCDatum.Size = New System.Drawing.Size(262, 30)
        Me.LCDatum.Text = "Dátum"
        Me.LCDatum.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDatum.TextSize = New System.Drawing.Size(50, 20)
        Me.LCDatum.TextToControlDistance = 5
        '
        'LCDatumVytvorenia
        '
        Me.LCDatumVytvorenia.Control = Me.BDateEditDatumOdoslania
        Me.LCDatumVytvorenia.Location = New System.Drawing.Point(0, 90)
        Me.LCDatumVytvorenia.Name = "LCDatumVytvorenia"
        Me.LCDatumVytvorenia.Size = New System.Drawing.Size(560, 91)
        Me.LCDatumVytvorenia.Text = "Dátum vytvorenia oznámenia"
        Me.LCDatumVytvorenia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LCDatumVytvorenia.TextSize = New System.Drawing.Size(140, 13)
        Me.LCDatumVytvorenia.TextToControlDistance = 5
        '
        'EditPamOznamenieZP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(560, 256)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPamOznamenieZP"
        Me.RokVisible = True
        Me.Text = "Oznámenie pre ZP"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditDatumOdoslania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOdoslania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPracovnyPomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPlatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDatumVytvorenia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSearchLookUpEditXnoPracovnyPomer As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditRok As Fw.Win.bTextEdit
    Friend WithEvents BTextEditMesiac As Fw.Win.bTextEdit
    Friend WithEvents LCMesiac As Fw.Win.bLayoutControlItem
    Friend WithEvents LCRok As Fw.Win.bLayoutControlItem
    Friend WithEvents LCPracovnyPomer As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumOdoslania As Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents BTextEditPlatnost As Fw.Win.bTextEdit
    Friend WithEvents BTextEditKod As Fw.Win.bTextEdit
    Friend WithEvents LCKod As Fw.Win.bLayoutControlItem
    Friend WithEvents LCPlatnost As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LCDatum As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDatumVytvorenia As Fw.Win.bLayoutControlItem
End Class
End Namespace
