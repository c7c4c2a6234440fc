Imports System.ComponentModel
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUcetAnalytika
    Inherits _frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUcetAnalytika))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.BCheckEditNeplatny = New ObneDor.Fw.Win.bCheckEdit
        Me.BTextEditClenenie = New ObneDor.Fw.Win.bTextEdit
        Me.BLookUpEditSkupina1 = New ObneDor.Fw.Win.bLookUpEditXno
        Me.BCheckEditSaldo = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckEditHS = New ObneDor.Fw.Win.bCheckEdit
        Me.BTextEditAnaNazov = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditUcetAnalyt = New ObneDor.Fw.Win.bTextEdit
        Me.BImageComboBoxEditTyp = New ObneDor.Fw.Win.bImageComboBoxEdit
        Me.BLookUpEditUcetSyntetika = New ObneDor.Fw.Win.bLookUpEdit
        Me.BCheckEditAgendaDPH = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckEditCudziaMena = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckEditNedanoveNV = New ObneDor.Fw.Win.bCheckEdit
        Me.BLookUpEditHS = New ObneDor.Fw.Win.bLookUpEdit
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItemSyntetika = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BTextEditNazovEN = New ObneDor.Fw.Win.bTextEdit
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BTextEditNazov3 = New ObneDor.Fw.Win.bTextEdit
        Me.BLayoutControlItemNazov3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BTextEditNazovDE = New ObneDor.Fw.Win.bTextEdit
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BTextEditNazov4 = New ObneDor.Fw.Win.bTextEdit
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNeplatny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditClenenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSkupina1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSaldo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAnaNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUcetAnalyt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetSyntetika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAgendaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCudziaMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNedanoveNV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSyntetika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovEN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovDE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovDE)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovEN)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeplatny)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditClenenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSkupina1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSaldo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAnaNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUcetAnalyt)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTyp)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetSyntetika)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAgendaDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCudziaMena)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNedanoveNV)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHS)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem2})
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(501, 305, 450, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditNeplatny
        '
        Me.BCheckEditNeplatny.EnterIndex = 0
        Me.BCheckEditNeplatny.EnterStop = False
        Me.BCheckEditNeplatny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeplatny, "BCheckEditNeplatny")
        Me.BCheckEditNeplatny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeplatny.Name = "BCheckEditNeplatny"
        Me.BCheckEditNeplatny.Properties.Caption = resources.GetString("BCheckEditNeplatny.Properties.Caption")
        Me.BCheckEditNeplatny.StyleController = Me.BLayoutControl1
        '
        'BTextEditClenenie
        '
        Me.BTextEditClenenie.EnterIndex = 0
        Me.BTextEditClenenie.EnterStop = False
        Me.BTextEditClenenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditClenenie, "BTextEditClenenie")
        Me.BTextEditClenenie.MenuManager = Me.BarManagerEdit
        Me.BTextEditClenenie.Name = "BTextEditClenenie"
        Me.BTextEditClenenie.NoUpAndDown = True
        Me.BTextEditClenenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditClenenie.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditSkupina1
        '
        Me.BLookUpEditSkupina1.DajLenPrezeranie = False
        Me.BLookUpEditSkupina1.DetailMember = Nothing
        Me.BLookUpEditSkupina1.EditValueObject = Nothing
        Me.BLookUpEditSkupina1.EnterIndex = 0
        Me.BLookUpEditSkupina1.EnterStop = False
        Me.BLookUpEditSkupina1.Funkcie = Nothing
        Me.BLookUpEditSkupina1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSkupina1, "BLookUpEditSkupina1")
        Me.BLookUpEditSkupina1.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditSkupina1.Name = "BLookUpEditSkupina1"
        Me.BLookUpEditSkupina1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSkupina1.NoUpAndDown = True
        Me.BLookUpEditSkupina1.ParentObject = Nothing
        Me.BLookUpEditSkupina1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSkupina1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSkupina1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSkupina1.VypniEditTlacitka = False
        Me.BLookUpEditSkupina1.VypniGridTlacitko = False
        Me.BLookUpEditSkupina1.VypniNovy = False
        Me.BLookUpEditSkupina1.VypniTriBodkyTlacitka = False
        '
        'BCheckEditSaldo
        '
        Me.BCheckEditSaldo.EnterIndex = 0
        Me.BCheckEditSaldo.EnterMoveNextControl = True
        Me.BCheckEditSaldo.EnterStop = False
        Me.BCheckEditSaldo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSaldo, "BCheckEditSaldo")
        Me.BCheckEditSaldo.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSaldo.Name = "BCheckEditSaldo"
        Me.BCheckEditSaldo.Properties.Caption = resources.GetString("BCheckEditSaldo.Properties.Caption")
        Me.BCheckEditSaldo.StyleController = Me.BLayoutControl1
        '
        'BCheckEditHS
        '
        Me.BCheckEditHS.EnterIndex = 0
        Me.BCheckEditHS.EnterMoveNextControl = True
        Me.BCheckEditHS.EnterStop = False
        Me.BCheckEditHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditHS, "BCheckEditHS")
        Me.BCheckEditHS.MenuManager = Me.BarManagerEdit
        Me.BCheckEditHS.Name = "BCheckEditHS"
        Me.BCheckEditHS.Properties.Caption = resources.GetString("BCheckEditHS.Properties.Caption")
        Me.BCheckEditHS.StyleController = Me.BLayoutControl1
        '
        'BTextEditAnaNazov
        '
        Me.BTextEditAnaNazov.EnterIndex = 0
        Me.BTextEditAnaNazov.EnterMoveNextControl = True
        Me.BTextEditAnaNazov.EnterStop = False
        Me.BTextEditAnaNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditAnaNazov, "BTextEditAnaNazov")
        Me.BTextEditAnaNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditAnaNazov.Name = "BTextEditAnaNazov"
        Me.BTextEditAnaNazov.NoUpAndDown = True
        Me.BTextEditAnaNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditAnaNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditAnaNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditAnaNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditUcetAnalyt
        '
        Me.BTextEditUcetAnalyt.EnterIndex = 0
        Me.BTextEditUcetAnalyt.EnterMoveNextControl = True
        Me.BTextEditUcetAnalyt.EnterStop = False
        Me.BTextEditUcetAnalyt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUcetAnalyt, "BTextEditUcetAnalyt")
        Me.BTextEditUcetAnalyt.MenuManager = Me.BarManagerEdit
        Me.BTextEditUcetAnalyt.Name = "BTextEditUcetAnalyt"
        Me.BTextEditUcetAnalyt.NoUpAndDown = True
        Me.BTextEditUcetAnalyt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUcetAnalyt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUcetAnalyt.ReadOnlyKeepNormalColors = True
        Me.BTextEditUcetAnalyt.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditTyp
        '
        Me.BImageComboBoxEditTyp.EnterIndex = 0
        Me.BImageComboBoxEditTyp.EnterMoveNextControl = True
        Me.BImageComboBoxEditTyp.EnterStop = False
        Me.BImageComboBoxEditTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTyp, "BImageComboBoxEditTyp")
        Me.BImageComboBoxEditTyp.Name = "BImageComboBoxEditTyp"
        Me.BImageComboBoxEditTyp.NoUpAndDown = True
        Me.BImageComboBoxEditTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxEditTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxEditTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTyp.Properties.NullText = resources.GetString("BImageComboBoxEditTyp.Properties.NullText")
        Me.BImageComboBoxEditTyp.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditUcetSyntetika
        '
        Me.BLookUpEditUcetSyntetika.DajLenPrezeranie = False
        Me.BLookUpEditUcetSyntetika.EditValueObject = Nothing
        Me.BLookUpEditUcetSyntetika.EnterIndex = 0
        Me.BLookUpEditUcetSyntetika.EnterMoveNextControl = True
        Me.BLookUpEditUcetSyntetika.EnterStop = False
        Me.BLookUpEditUcetSyntetika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetSyntetika, "BLookUpEditUcetSyntetika")
        Me.BLookUpEditUcetSyntetika.Name = "BLookUpEditUcetSyntetika"
        Me.BLookUpEditUcetSyntetika.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetSyntetika.NoUpAndDown = True
        Me.BLookUpEditUcetSyntetika.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetSyntetika.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetSyntetika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetSyntetika.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetSyntetika.Properties.NullText = resources.GetString("BLookUpEditUcetSyntetika.Properties.NullText")
        Me.BLookUpEditUcetSyntetika.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetSyntetika.VypniTriBodkyTlacitka = False
        '
        'BCheckEditAgendaDPH
        '
        Me.BCheckEditAgendaDPH.EnterIndex = 0
        Me.BCheckEditAgendaDPH.EnterMoveNextControl = True
        Me.BCheckEditAgendaDPH.EnterStop = False
        Me.BCheckEditAgendaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAgendaDPH, "BCheckEditAgendaDPH")
        Me.BCheckEditAgendaDPH.Name = "BCheckEditAgendaDPH"
        Me.BCheckEditAgendaDPH.Properties.Caption = resources.GetString("BCheckEditAgendaDPH.Properties.Caption")
        Me.BCheckEditAgendaDPH.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCudziaMena
        '
        Me.BCheckEditCudziaMena.EnterIndex = 0
        Me.BCheckEditCudziaMena.EnterMoveNextControl = True
        Me.BCheckEditCudziaMena.EnterStop = False
        Me.BCheckEditCudziaMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCudziaMena, "BCheckEditCudziaMena")
        Me.BCheckEditCudziaMena.Name = "BCheckEditCudziaMena"
        Me.BCheckEditCudziaMena.Properties.Caption = resources.GetString("BCheckEditCudziaMena.Properties.Caption")
        Me.BCheckEditCudziaMena.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNedanoveNV
        '
        Me.BCheckEditNedanoveNV.EnterIndex = 0
        Me.BCheckEditNedanoveNV.EnterMoveNextControl = True
        Me.BCheckEditNedanoveNV.EnterStop = False
        Me.BCheckEditNedanoveNV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNedanoveNV, "BCheckEditNedanoveNV")
        Me.BCheckEditNedanoveNV.Name = "BCheckEditNedanoveNV"
        Me.BCheckEditNedanoveNV.Properties.Caption = resources.GetString("BCheckEditNedanoveNV.Properties.Caption")
        Me.BCheckEditNedanoveNV.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditHS
        '
        Me.BLookUpEditHS.DajLenPrezeranie = False
        Me.BLookUpEditHS.EditValueObject = Nothing
        Me.BLookUpEditHS.EnterIndex = 0
        Me.BLookUpEditHS.EnterMoveNextControl = True
        Me.BLookUpEditHS.EnterStop = False
        Me.BLookUpEditHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditHS, "BLookUpEditHS")
        Me.BLookUpEditHS.Name = "BLookUpEditHS"
        Me.BLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHS.NoUpAndDown = True
        Me.BLookUpEditHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHS.Properties.NullText = resources.GetString("BLookUpEditHS.Properties.NullText")
        Me.BLookUpEditHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHS.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditClenenie
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 119)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(429, 46)
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditSkupina1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(246, 96)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(163, 56)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItemSyntetika, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.LayoutControlItem9, Me.LayoutControlItem1, Me.LayoutControlItemHS, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItemNazov3, Me.BLayoutControlItem4, Me.BLayoutControlItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(428, 236)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditUcetAnalyt
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItemSyntetika
        '
        Me.LayoutControlItemSyntetika.Control = Me.BLookUpEditUcetSyntetika
        resources.ApplyResources(Me.LayoutControlItemSyntetika, "LayoutControlItemSyntetika")
        Me.LayoutControlItemSyntetika.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemSyntetika.Name = "LayoutControlItemSyntetika"
        Me.LayoutControlItemSyntetika.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItemSyntetika.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditSaldo
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(70, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditCudziaMena
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(157, 168)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(88, 48)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditAgendaDPH
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(70, 168)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(87, 48)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditNedanoveNV
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(245, 168)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(163, 48)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditHS
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(171, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(66, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemHS
        '
        Me.LayoutControlItemHS.Control = Me.BLookUpEditHS
        resources.ApplyResources(Me.LayoutControlItemHS, "LayoutControlItemHS")
        Me.LayoutControlItemHS.Location = New System.Drawing.Point(237, 24)
        Me.LayoutControlItemHS.Name = "LayoutControlItemHS"
        Me.LayoutControlItemHS.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItemHS.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BImageComboBoxEditTyp
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(237, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(46, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(171, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(66, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(161, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditAnaNazov
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(408, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(46, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNeplatny
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 192)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(70, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BTextEditNazovEN
        '
        Me.BTextEditNazovEN.EnterIndex = 0
        Me.BTextEditNazovEN.EnterStop = False
        Me.BTextEditNazovEN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovEN, "BTextEditNazovEN")
        Me.BTextEditNazovEN.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazovEN.Name = "BTextEditNazovEN"
        Me.BTextEditNazovEN.NoUpAndDown = True
        Me.BTextEditNazovEN.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovEN.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditNazovEN
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(408, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(46, 13)
        '
        'BTextEditNazov3
        '
        Me.BTextEditNazov3.EnterIndex = 0
        Me.BTextEditNazov3.EnterStop = False
        Me.BTextEditNazov3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov3, "BTextEditNazov3")
        Me.BTextEditNazov3.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov3.Name = "BTextEditNazov3"
        Me.BTextEditNazov3.NoUpAndDown = True
        Me.BTextEditNazov3.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov3.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemNazov3
        '
        Me.BLayoutControlItemNazov3.Control = Me.BTextEditNazov3
        Me.BLayoutControlItemNazov3.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemNazov3.Name = "BLayoutControlItemNazov3"
        Me.BLayoutControlItemNazov3.Size = New System.Drawing.Size(408, 24)
        resources.ApplyResources(Me.BLayoutControlItemNazov3, "BLayoutControlItemNazov3")
        Me.BLayoutControlItemNazov3.TextSize = New System.Drawing.Size(46, 13)
        '
        'BTextEditNazovDE
        '
        Me.BTextEditNazovDE.EnterIndex = 0
        Me.BTextEditNazovDE.EnterStop = False
        Me.BTextEditNazovDE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovDE, "BTextEditNazovDE")
        Me.BTextEditNazovDE.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazovDE.Name = "BTextEditNazovDE"
        Me.BTextEditNazovDE.NoUpAndDown = True
        Me.BTextEditNazovDE.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovDE.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditNazovDE
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(408, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(46, 13)
        '
        'BTextEditNazov4
        '
        Me.BTextEditNazov4.EnterIndex = 0
        Me.BTextEditNazov4.EnterStop = False
        Me.BTextEditNazov4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov4, "BTextEditNazov4")
        Me.BTextEditNazov4.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov4.Name = "BTextEditNazov4"
        Me.BTextEditNazov4.NoUpAndDown = True
        Me.BTextEditNazov4.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov4.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEditNazov4
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(408, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(46, 13)
        '
        'EditUcetAnalytika
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditUcetAnalytika"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNeplatny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditClenenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSkupina1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSaldo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAnaNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUcetAnalyt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetSyntetika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAgendaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCudziaMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNedanoveNV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSyntetika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovEN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovDE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl

    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup

    Friend WithEvents BTextEditUcetAnalyt As bTextEdit

    Friend WithEvents LayoutControlItem3 As bLayoutControlItem

    Friend WithEvents BTextEditAnaNazov As bTextEdit

    Friend WithEvents LayoutControlItem4 As bLayoutControlItem

    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem

    Friend WithEvents BCheckEditSaldo As bCheckEdit

    Friend WithEvents BCheckEditHS As bCheckEdit

    Friend WithEvents LayoutControlItem1 As bLayoutControlItem

    Friend WithEvents LayoutControlItem5 As bLayoutControlItem

    Friend WithEvents BImageComboBoxEditTyp As bImageComboBoxEdit

    Friend WithEvents LayoutControlItem6 As bLayoutControlItem

    Friend WithEvents BLookUpEditUcetSyntetika As bLookUpEdit

    Friend WithEvents LayoutControlItemSyntetika As bLayoutControlItem

    Friend WithEvents BCheckEditAgendaDPH As bCheckEdit

    Friend WithEvents LayoutControlItem7 As bLayoutControlItem

    Friend WithEvents BCheckEditCudziaMena As bCheckEdit

    Friend WithEvents LayoutControlItem8 As bLayoutControlItem

    Friend WithEvents BCheckEditNedanoveNV As bCheckEdit

    Friend WithEvents LayoutControlItem9 As bLayoutControlItem

    Friend WithEvents BLookUpEditHS As bLookUpEdit

    Friend WithEvents LayoutControlItemHS As bLayoutControlItem

    Friend WithEvents BLookUpEditSkupina1 As bLookUpEditXno

    Friend WithEvents LayoutControlItem2 As bLayoutControlItem

    Friend WithEvents BTextEditClenenie As bTextEdit

    Friend WithEvents LayoutControlItem10 As bLayoutControlItem

    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem

    Friend WithEvents BCheckEditNeplatny As bCheckEdit

    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem

    Friend WithEvents BTextEditNazov4 As bTextEdit

    Friend WithEvents BTextEditNazovDE As bTextEdit

    Friend WithEvents BTextEditNazov3 As bTextEdit

    Friend WithEvents BTextEditNazovEN As bTextEdit

    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem

    Friend WithEvents BLayoutControlItemNazov3 As bLayoutControlItem

    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem

    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem

End Class
