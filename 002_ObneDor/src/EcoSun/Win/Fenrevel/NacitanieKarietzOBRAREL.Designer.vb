Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class NacitanieKarietzOBRAREL
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NacitanieKarietzOBRAREL))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditPrepisovatNazov3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrepisovatNazov2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVymazatOstatne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrepisovatHmotnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrepisovatColSadz = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrepisovatCenu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrepisovatEAN = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrepisovatNazov = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditKodProduktu = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditTypNacitaniaKariet = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSearchLookUpEditLinqDodavatel = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnNacitat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BImageComboBoxEditCenovaHladina = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditDatumPlatnosti = New ObneDor.Fw.Win.bDateEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemDodavatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCenovaHladina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatumPlatnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypNacitaniaKariet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKodProduktu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditApiSoftip = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditPrepisovatNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrepisovatNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVymazatOstatne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrepisovatHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrepisovatColSadz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrepisovatCenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrepisovatEAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrepisovatNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodProduktu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypNacitaniaKariet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqDodavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCenovaHladina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPlatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPlatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCenovaHladina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumPlatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypNacitaniaKariet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKodProduktu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditApiSoftip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditApiSoftip)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrepisovatNazov3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrepisovatNazov2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVymazatOstatne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrepisovatHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrepisovatColSadz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrepisovatCenu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrepisovatEAN)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrepisovatNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodProduktu)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypNacitaniaKariet)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqDodavatel)
        Me.BLayoutControl1.Controls.Add(Me.btnCancel)
        Me.BLayoutControl1.Controls.Add(Me.btnNacitat)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCenovaHladina)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPlatnosti)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(725, 105, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditPrepisovatNazov3
        '
        Me.BCheckEditPrepisovatNazov3.EnterIndex = 0
        Me.BCheckEditPrepisovatNazov3.EnterStop = False
        Me.BCheckEditPrepisovatNazov3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrepisovatNazov3, "BCheckEditPrepisovatNazov3")
        Me.BCheckEditPrepisovatNazov3.Name = "BCheckEditPrepisovatNazov3"
        Me.BCheckEditPrepisovatNazov3.Properties.Caption = resources.GetString("BCheckEditPrepisovatNazov3.Properties.Caption")
        Me.BCheckEditPrepisovatNazov3.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPrepisovatNazov2
        '
        Me.BCheckEditPrepisovatNazov2.EnterIndex = 0
        Me.BCheckEditPrepisovatNazov2.EnterStop = False
        Me.BCheckEditPrepisovatNazov2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrepisovatNazov2, "BCheckEditPrepisovatNazov2")
        Me.BCheckEditPrepisovatNazov2.Name = "BCheckEditPrepisovatNazov2"
        Me.BCheckEditPrepisovatNazov2.Properties.Caption = resources.GetString("BCheckEditPrepisovatNazov2.Properties.Caption")
        Me.BCheckEditPrepisovatNazov2.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVymazatOstatne
        '
        Me.BCheckEditVymazatOstatne.EnterIndex = 0
        Me.BCheckEditVymazatOstatne.EnterStop = False
        Me.BCheckEditVymazatOstatne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVymazatOstatne, "BCheckEditVymazatOstatne")
        Me.BCheckEditVymazatOstatne.Name = "BCheckEditVymazatOstatne"
        Me.BCheckEditVymazatOstatne.Properties.Caption = resources.GetString("BCheckEditVymazatOstatne.Properties.Caption")
        Me.BCheckEditVymazatOstatne.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPrepisovatHmotnost
        '
        Me.BCheckEditPrepisovatHmotnost.EnterIndex = 0
        Me.BCheckEditPrepisovatHmotnost.EnterStop = False
        Me.BCheckEditPrepisovatHmotnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrepisovatHmotnost, "BCheckEditPrepisovatHmotnost")
        Me.BCheckEditPrepisovatHmotnost.Name = "BCheckEditPrepisovatHmotnost"
        Me.BCheckEditPrepisovatHmotnost.Properties.Caption = resources.GetString("BCheckEditPrepisovatHmotnost.Properties.Caption")
        Me.BCheckEditPrepisovatHmotnost.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPrepisovatColSadz
        '
        Me.BCheckEditPrepisovatColSadz.EnterIndex = 0
        Me.BCheckEditPrepisovatColSadz.EnterStop = False
        Me.BCheckEditPrepisovatColSadz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrepisovatColSadz, "BCheckEditPrepisovatColSadz")
        Me.BCheckEditPrepisovatColSadz.Name = "BCheckEditPrepisovatColSadz"
        Me.BCheckEditPrepisovatColSadz.Properties.Caption = resources.GetString("BCheckEditPrepisovatColSadz.Properties.Caption")
        Me.BCheckEditPrepisovatColSadz.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPrepisovatCenu
        '
        Me.BCheckEditPrepisovatCenu.EnterIndex = 0
        Me.BCheckEditPrepisovatCenu.EnterStop = False
        Me.BCheckEditPrepisovatCenu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrepisovatCenu, "BCheckEditPrepisovatCenu")
        Me.BCheckEditPrepisovatCenu.Name = "BCheckEditPrepisovatCenu"
        Me.BCheckEditPrepisovatCenu.Properties.Caption = resources.GetString("BCheckEditPrepisovatCenu.Properties.Caption")
        Me.BCheckEditPrepisovatCenu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPrepisovatEAN
        '
        Me.BCheckEditPrepisovatEAN.EnterIndex = 0
        Me.BCheckEditPrepisovatEAN.EnterStop = False
        Me.BCheckEditPrepisovatEAN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrepisovatEAN, "BCheckEditPrepisovatEAN")
        Me.BCheckEditPrepisovatEAN.Name = "BCheckEditPrepisovatEAN"
        Me.BCheckEditPrepisovatEAN.Properties.Caption = resources.GetString("BCheckEditPrepisovatEAN.Properties.Caption")
        Me.BCheckEditPrepisovatEAN.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPrepisovatNazov
        '
        Me.BCheckEditPrepisovatNazov.EnterIndex = 0
        Me.BCheckEditPrepisovatNazov.EnterStop = False
        Me.BCheckEditPrepisovatNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrepisovatNazov, "BCheckEditPrepisovatNazov")
        Me.BCheckEditPrepisovatNazov.Name = "BCheckEditPrepisovatNazov"
        Me.BCheckEditPrepisovatNazov.Properties.Caption = resources.GetString("BCheckEditPrepisovatNazov.Properties.Caption")
        Me.BCheckEditPrepisovatNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditKodProduktu
        '
        Me.BTextEditKodProduktu.EnterIndex = 0
        Me.BTextEditKodProduktu.EnterStop = False
        Me.BTextEditKodProduktu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditKodProduktu, "BTextEditKodProduktu")
        Me.BTextEditKodProduktu.Name = "BTextEditKodProduktu"
        Me.BTextEditKodProduktu.NoUpAndDown = True
        Me.BTextEditKodProduktu.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodProduktu.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditTypNacitaniaKariet
        '
        Me.BImageComboBoxEditTypNacitaniaKariet.EnterIndex = 0
        Me.BImageComboBoxEditTypNacitaniaKariet.EnterStop = False
        Me.BImageComboBoxEditTypNacitaniaKariet.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxEditTypNacitaniaKariet, "BImageComboBoxEditTypNacitaniaKariet")
        Me.BImageComboBoxEditTypNacitaniaKariet.Name = "BImageComboBoxEditTypNacitaniaKariet"
        Me.BImageComboBoxEditTypNacitaniaKariet.NoUpAndDown = True
        Me.BImageComboBoxEditTypNacitaniaKariet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTypNacitaniaKariet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTypNacitaniaKariet.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditLinqDodavatel
        '
        Me.BSearchLookUpEditLinqDodavatel.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqDodavatel.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqDodavatel.DetailMember = Nothing
        Me.BSearchLookUpEditLinqDodavatel.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqDodavatel.EnterIndex = 0
        Me.BSearchLookUpEditLinqDodavatel.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqDodavatel.EnterStop = False
        Me.BSearchLookUpEditLinqDodavatel.Funkcie = Nothing
        Me.BSearchLookUpEditLinqDodavatel.HodnotaAutomatickyPamatat = True
        Me.BSearchLookUpEditLinqDodavatel.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqDodavatel, "BSearchLookUpEditLinqDodavatel")
        Me.BSearchLookUpEditLinqDodavatel.Name = "BSearchLookUpEditLinqDodavatel"
        Me.BSearchLookUpEditLinqDodavatel.NoUpAndDown = True
        Me.BSearchLookUpEditLinqDodavatel.OknoZVonka = False
        Me.BSearchLookUpEditLinqDodavatel.ParentObject = Nothing
        Me.BSearchLookUpEditLinqDodavatel.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqDodavatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqDodavatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqDodavatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqDodavatel.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqDodavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqDodavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqDodavatel.Properties.NullText = resources.GetString("BSearchLookUpEditLinqDodavatel.Properties.NullText")
        Me.BSearchLookUpEditLinqDodavatel.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqDodavatel.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqDodavatel.View = Nothing
        Me.BSearchLookUpEditLinqDodavatel.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqDodavatel.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqDodavatel.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.EnterIndex = 0
        Me.btnCancel.EnterMoveNextControl = False
        Me.btnCancel.EnterStop = False
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PaintDisabledAsEnabled = False
        Me.btnCancel.StyleController = Me.BLayoutControl1
        '
        'btnNacitat
        '
        resources.ApplyResources(Me.btnNacitat, "btnNacitat")
        Me.btnNacitat.EnterIndex = 0
        Me.btnNacitat.EnterMoveNextControl = False
        Me.btnNacitat.EnterStop = False
        Me.btnNacitat.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.btnNacitat.Name = "btnNacitat"
        Me.btnNacitat.PaintDisabledAsEnabled = False
        Me.btnNacitat.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditCenovaHladina
        '
        Me.BImageComboBoxEditCenovaHladina.EnterIndex = 0
        Me.BImageComboBoxEditCenovaHladina.EnterStop = False
        Me.BImageComboBoxEditCenovaHladina.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxEditCenovaHladina, "BImageComboBoxEditCenovaHladina")
        Me.BImageComboBoxEditCenovaHladina.Name = "BImageComboBoxEditCenovaHladina"
        Me.BImageComboBoxEditCenovaHladina.NoUpAndDown = True
        Me.BImageComboBoxEditCenovaHladina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditCenovaHladina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditCenovaHladina.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumPlatnosti
        '
        resources.ApplyResources(Me.BDateEditDatumPlatnosti, "BDateEditDatumPlatnosti")
        Me.BDateEditDatumPlatnosti.EnterIndex = 0
        Me.BDateEditDatumPlatnosti.EnterMoveNextControl = True
        Me.BDateEditDatumPlatnosti.EnterStop = False
        Me.BDateEditDatumPlatnosti.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumPlatnosti.Name = "BDateEditDatumPlatnosti"
        Me.BDateEditDatumPlatnosti.NoUpAndDown = True
        Me.BDateEditDatumPlatnosti.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumPlatnosti.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumPlatnosti.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumPlatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPlatnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPlatnosti.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPlatnosti.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPlatnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPlatnosti.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumPlatnosti.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumPlatnosti.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.BDateEditDatumPlatnosti.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.BDateEditDatumPlatnosti.Properties.MaskSettings.Set("mask", "ddd dd.MM.yyyy")
        Me.BDateEditDatumPlatnosti.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumPlatnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumPlatnosti.StyleController = Me.BLayoutControl1
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24, Me.LayoutControlItem25, Me.EmptySpaceItem6, Me.BLayoutControlItemDodavatel, Me.BLayoutControlItemCenovaHladina, Me.LayoutControlItemDatumPlatnosti, Me.BLayoutControlItemTypNacitaniaKariet, Me.BLayoutControlItemKodProduktu, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.SimpleLabelItem1, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.EmptySpaceItem3, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem9})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(603, 302)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btnNacitat
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(279, 256)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(148, 26)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnCancel
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(427, 256)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(156, 26)
        Me.LayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem6
        '
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 256)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(279, 26)
        '
        'BLayoutControlItemDodavatel
        '
        Me.BLayoutControlItemDodavatel.Control = Me.BSearchLookUpEditLinqDodavatel
        Me.BLayoutControlItemDodavatel.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDodavatel.Name = "BLayoutControlItemDodavatel"
        Me.BLayoutControlItemDodavatel.Size = New System.Drawing.Size(583, 24)
        resources.ApplyResources(Me.BLayoutControlItemDodavatel, "BLayoutControlItemDodavatel")
        Me.BLayoutControlItemDodavatel.TextSize = New System.Drawing.Size(94, 13)
        '
        'BLayoutControlItemCenovaHladina
        '
        Me.BLayoutControlItemCenovaHladina.Control = Me.BImageComboBoxEditCenovaHladina
        resources.ApplyResources(Me.BLayoutControlItemCenovaHladina, "BLayoutControlItemCenovaHladina")
        Me.BLayoutControlItemCenovaHladina.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemCenovaHladina.Name = "BLayoutControlItemCenovaHladina"
        Me.BLayoutControlItemCenovaHladina.Size = New System.Drawing.Size(583, 24)
        Me.BLayoutControlItemCenovaHladina.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItemDatumPlatnosti
        '
        Me.LayoutControlItemDatumPlatnosti.Control = Me.BDateEditDatumPlatnosti
        resources.ApplyResources(Me.LayoutControlItemDatumPlatnosti, "LayoutControlItemDatumPlatnosti")
        Me.LayoutControlItemDatumPlatnosti.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemDatumPlatnosti.Name = "LayoutControlItemDatumPlatnosti"
        Me.LayoutControlItemDatumPlatnosti.Size = New System.Drawing.Size(583, 24)
        Me.LayoutControlItemDatumPlatnosti.TextSize = New System.Drawing.Size(94, 13)
        '
        'BLayoutControlItemTypNacitaniaKariet
        '
        Me.BLayoutControlItemTypNacitaniaKariet.Control = Me.BImageComboBoxEditTypNacitaniaKariet
        Me.BLayoutControlItemTypNacitaniaKariet.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemTypNacitaniaKariet.Name = "BLayoutControlItemTypNacitaniaKariet"
        Me.BLayoutControlItemTypNacitaniaKariet.Size = New System.Drawing.Size(583, 24)
        resources.ApplyResources(Me.BLayoutControlItemTypNacitaniaKariet, "BLayoutControlItemTypNacitaniaKariet")
        Me.BLayoutControlItemTypNacitaniaKariet.TextSize = New System.Drawing.Size(94, 13)
        '
        'BLayoutControlItemKodProduktu
        '
        Me.BLayoutControlItemKodProduktu.Control = Me.BTextEditKodProduktu
        Me.BLayoutControlItemKodProduktu.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemKodProduktu.Name = "BLayoutControlItemKodProduktu"
        Me.BLayoutControlItemKodProduktu.Size = New System.Drawing.Size(583, 24)
        resources.ApplyResources(Me.BLayoutControlItemKodProduktu, "BLayoutControlItemKodProduktu")
        Me.BLayoutControlItemKodProduktu.TextSize = New System.Drawing.Size(94, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditPrepisovatNazov
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 181)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(69, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditPrepisovatEAN
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(221, 181)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(47, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 205)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(583, 27)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(583, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 164)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(583, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(170, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditPrepisovatCenu
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(268, 181)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(96, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditPrepisovatColSadz
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(364, 181)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(104, 24)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditPrepisovatHmotnost
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(468, 181)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(115, 24)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditVymazatOstatne
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(583, 24)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 154)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(522, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(522, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(583, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditPrepisovatNazov2
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(69, 181)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(75, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditPrepisovatNazov3
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(144, 181)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(77, 24)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BCheckEditApiSoftip
        '
        Me.BCheckEditApiSoftip.EnterIndex = 0
        Me.BCheckEditApiSoftip.EnterStop = False
        Me.BCheckEditApiSoftip.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditApiSoftip, "BCheckEditApiSoftip")
        Me.BCheckEditApiSoftip.Name = "BCheckEditApiSoftip"
        Me.BCheckEditApiSoftip.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditApiSoftip.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditApiSoftip
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 232)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(583, 24)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'NacitanieKarietzOBRAREL
        '
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "NacitanieKarietzOBRAREL"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPrepisovatNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrepisovatNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVymazatOstatne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrepisovatHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrepisovatColSadz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrepisovatCenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrepisovatEAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrepisovatNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodProduktu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypNacitaniaKariet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqDodavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCenovaHladina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPlatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPlatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCenovaHladina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumPlatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypNacitaniaKariet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKodProduktu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditApiSoftip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents btnCancel As Fw.Win.bSimpleButton
    Friend WithEvents btnNacitat As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem24 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditLinqDodavatel As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemDodavatel As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditCenovaHladina As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemCenovaHladina As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTypNacitaniaKariet As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BDateEditDatumPlatnosti As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatumPlatnosti As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTypNacitaniaKariet As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKodProduktu As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemKodProduktu As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPrepisovatNazov As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPrepisovatEAN As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPrepisovatHmotnost As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPrepisovatColSadz As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPrepisovatCenu As Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVymazatOstatne As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPrepisovatNazov3 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPrepisovatNazov2 As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditApiSoftip As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
End Class
End Namespace
