Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditRozvoz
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRozvoz))
        Me.LayoutControlKatAktivity = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEdit3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCenaPaliva = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonNavratovaAdresaAkcia = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSearchLookUpEditLinqVozidlo = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonAddLinka = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTimeSpanEditTrvanie = New ObneDor.Fw.Win.bTimeSpanEdit()
        Me.BTextEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.UPanelMapaBing1 = New ObneDor.Fw.Win.uPanelMapaAzure()
        Me.UPanelGridChild1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridVyberDLnaRozvoz()
        Me.BTextEditKam = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVzdialenost = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUzitObjem = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUzitHmot = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyuzitaHmot = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyuzityObjem = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVolnaHmot = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVolnyObjem = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.pBGridLookUpEditXnoAdresaDorucenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutAdresaDorucenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNavratovaAdresaAkcia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCenaPaliva = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPodPodKategorie1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimer1 = New ObneDor.Fw.Win.bTimer()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlKatAktivity.SuspendLayout()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaPaliva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeSpanEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVzdialenost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUzitObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUzitHmot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyuzitaHmot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyuzityObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVolnaHmot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVolnyObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBGridLookUpEditXnoAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutAdresaDorucenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNavratovaAdresaAkcia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCenaPaliva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPodPodKategorie1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'LayoutControlKatAktivity
        '
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEdit3)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEdit2)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEdit1)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BCalcEditCenaPaliva)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BSimpleButtonNavratovaAdresaAkcia)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BSimpleButton2)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BSimpleButton3)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditPopis)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BSimpleButton1)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BSearchLookUpEditLinqVozidlo)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BSimpleButtonAddLinka)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTimeSpanEditTrvanie)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditDatum)
        Me.LayoutControlKatAktivity.Controls.Add(Me.UPanelMapaBing1)
        Me.LayoutControlKatAktivity.Controls.Add(Me.UPanelGridChild1)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditKam)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditVzdialenost)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditUzitObjem)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditUzitHmot)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditVyuzitaHmot)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditVyuzityObjem)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditVolnaHmot)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditVolnyObjem)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditKod)
        Me.LayoutControlKatAktivity.Controls.Add(Me.pBGridLookUpEditXnoAdresaDorucenia)
        resources.ApplyResources(Me.LayoutControlKatAktivity, "LayoutControlKatAktivity")
        Me.LayoutControlKatAktivity.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3})
        Me.LayoutControlKatAktivity.LayoutVersion = "2"
        Me.LayoutControlKatAktivity.Name = "LayoutControlKatAktivity"
        Me.LayoutControlKatAktivity.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1209, 191, 250, 350)
        Me.LayoutControlKatAktivity.Root = Me.LayoutControlGroup1
        Me.LayoutControlKatAktivity.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEdit3
        '
        Me.BTextEdit3.EnterIndex = 0
        Me.BTextEdit3.EnterStop = False
        Me.BTextEdit3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit3, "BTextEdit3")
        Me.BTextEdit3.MenuManager = Me.BarManagerEdit
        Me.BTextEdit3.Name = "BTextEdit3"
        Me.BTextEdit3.NoUpAndDown = True
        Me.BTextEdit3.ReadOnlyKeepNormalColors = True
        Me.BTextEdit3.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit2, "BTextEdit2")
        Me.BTextEdit2.MenuManager = Me.BarManagerEdit
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.LayoutControlKatAktivity
        '
        'BCalcEditCenaPaliva
        '
        Me.BCalcEditCenaPaliva.EnterIndex = 0
        Me.BCalcEditCenaPaliva.EnterStop = False
        Me.BCalcEditCenaPaliva.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaPaliva, "BCalcEditCenaPaliva")
        Me.BCalcEditCenaPaliva.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaPaliva.Name = "BCalcEditCenaPaliva"
        Me.BCalcEditCenaPaliva.NemenitDisabledColor = False
        Me.BCalcEditCenaPaliva.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaPaliva.NezobrazovatNulu = False
        Me.BCalcEditCenaPaliva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCenaPaliva.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCenaPaliva.StyleController = Me.LayoutControlKatAktivity
        Me.BCalcEditCenaPaliva.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonNavratovaAdresaAkcia
        '
        Me.BSimpleButtonNavratovaAdresaAkcia.EnterIndex = 0
        Me.BSimpleButtonNavratovaAdresaAkcia.EnterMoveNextControl = False
        Me.BSimpleButtonNavratovaAdresaAkcia.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonNavratovaAdresaAkcia, "BSimpleButtonNavratovaAdresaAkcia")
        Me.BSimpleButtonNavratovaAdresaAkcia.Name = "BSimpleButtonNavratovaAdresaAkcia"
        Me.BSimpleButtonNavratovaAdresaAkcia.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNavratovaAdresaAkcia.StyleController = Me.LayoutControlKatAktivity
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.LayoutControlKatAktivity
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.EnterIndex = 0
        Me.BSimpleButton3.EnterMoveNextControl = False
        Me.BSimpleButton3.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.PaintDisabledAsEnabled = False
        Me.BSimpleButton3.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.LayoutControlKatAktivity
        '
        'BSimpleButton1
        '
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.LayoutControlKatAktivity
        '
        'BSearchLookUpEditLinqVozidlo
        '
        Me.BSearchLookUpEditLinqVozidlo.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqVozidlo.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqVozidlo.DetailMember = Nothing
        Me.BSearchLookUpEditLinqVozidlo.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqVozidlo.EnterIndex = 0
        Me.BSearchLookUpEditLinqVozidlo.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqVozidlo.EnterStop = False
        Me.BSearchLookUpEditLinqVozidlo.Funkcie = Nothing
        Me.BSearchLookUpEditLinqVozidlo.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BSearchLookUpEditLinqVozidlo, "BSearchLookUpEditLinqVozidlo")
        Me.BSearchLookUpEditLinqVozidlo.Name = "BSearchLookUpEditLinqVozidlo"
        Me.BSearchLookUpEditLinqVozidlo.NoUpAndDown = True
        Me.BSearchLookUpEditLinqVozidlo.OknoZVonka = False
        Me.BSearchLookUpEditLinqVozidlo.ParentObject = Nothing
        Me.BSearchLookUpEditLinqVozidlo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqVozidlo.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqVozidlo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqVozidlo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqVozidlo.Properties.NullText = resources.GetString("BSearchLookUpEditLinqVozidlo.Properties.NullText")
        Me.BSearchLookUpEditLinqVozidlo.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqVozidlo.StyleController = Me.LayoutControlKatAktivity
        Me.BSearchLookUpEditLinqVozidlo.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqVozidlo.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditLinqVozidlo.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonAddLinka
        '
        Me.BSimpleButtonAddLinka.EnterIndex = 0
        Me.BSimpleButtonAddLinka.EnterMoveNextControl = False
        Me.BSimpleButtonAddLinka.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonAddLinka, "BSimpleButtonAddLinka")
        Me.BSimpleButtonAddLinka.Name = "BSimpleButtonAddLinka"
        Me.BSimpleButtonAddLinka.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAddLinka.StyleController = Me.LayoutControlKatAktivity
        '
        'BTimeSpanEditTrvanie
        '
        resources.ApplyResources(Me.BTimeSpanEditTrvanie, "BTimeSpanEditTrvanie")
        Me.BTimeSpanEditTrvanie.EditValueHours = 0.0R
        Me.BTimeSpanEditTrvanie.MenuManager = Me.BarManagerEdit
        Me.BTimeSpanEditTrvanie.Name = "BTimeSpanEditTrvanie"
        Me.BTimeSpanEditTrvanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeSpanEditTrvanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeSpanEditTrvanie.Properties.DisplayFormat.FormatString = "dd\.hh\:mm"
        Me.BTimeSpanEditTrvanie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTimeSpanEditTrvanie.Properties.EditFormat.FormatString = "dd\.hh\:mm"
        Me.BTimeSpanEditTrvanie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTimeSpanEditTrvanie.Properties.ReadOnly = True
        Me.BTimeSpanEditTrvanie.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEditDatum
        '
        resources.ApplyResources(Me.BTextEditDatum, "BTextEditDatum")
        Me.BTextEditDatum.EnterIndex = 0
        Me.BTextEditDatum.EnterStop = False
        Me.BTextEditDatum.HodnotaAutomatickyPamatat = True
        Me.BTextEditDatum.MenuManager = Me.BarManagerEdit
        Me.BTextEditDatum.Name = "BTextEditDatum"
        Me.BTextEditDatum.NoUpAndDown = True
        Me.BTextEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BTextEditDatum.Properties.DisplayFormat.FormatString = "g"
        Me.BTextEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BTextEditDatum.Properties.EditFormat.FormatString = "g"
        Me.BTextEditDatum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BTextEditDatum.Properties.Mask.EditMask = resources.GetString("BTextEditDatum.Properties.Mask.EditMask")
        Me.BTextEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BTextEditDatum.StyleController = Me.LayoutControlKatAktivity
        '
        'UPanelMapaBing1
        '
        resources.ApplyResources(Me.UPanelMapaBing1, "UPanelMapaBing1")
        Me.UPanelMapaBing1.MapaTyp = ObneDor.Fw.Base.eTypMapa.VsetkyTriedy
        Me.UPanelMapaBing1.Name = "UPanelMapaBing1"
        Me.UPanelMapaBing1.NazovPracovnehoPrvku = Nothing
        Me.UPanelMapaBing1.oAplikaciaData = Nothing
        Me.UPanelMapaBing1.oAplikaciaWin = Nothing
        Me.UPanelMapaBing1.ReadOnly = False
        Me.UPanelMapaBing1.ReadOnlyPushPins = True
        Me.UPanelMapaBing1.TrasaDatumCasZaciatok = New Date(2015, 9, 14, 17, 9, 12, 653)
        Me.UPanelMapaBing1.VypnutyZoomFitRefresh = False
        Me.UPanelMapaBing1.VypocetDopravaTyp = ObneDor.Fw.Base.eTypVypocetDoprava.Auto
        Me.UPanelMapaBing1.VypocetOptimalizaciaTyp = ObneDor.Fw.Base.eTypVypocetOptimalizacia.Denna
        Me.UPanelMapaBing1.ZobrazitPlanovanieTrasy = True
        '
        'UPanelGridChild1
        '
        Me.UPanelGridChild1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridChild1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridChild1.ChangeColumnsDict = Nothing
        Me.UPanelGridChild1.DataObjectType = Nothing
        Me.UPanelGridChild1.DataSource = Nothing
        Me.UPanelGridChild1.DataTypeCollection = Nothing
        Me.UPanelGridChild1.DC_Postfix = ""
        Me.UPanelGridChild1.ExportImport = False
        Me.UPanelGridChild1.filteringUIContext = Nothing
        Me.UPanelGridChild1.FormatColumnsDict = Nothing
        Me.UPanelGridChild1.GridID = Nothing
        Me.UPanelGridChild1.GridStatusBar = ObneDor.Fw.Win.uPanelGrid.StatusBar.AktivnyRiadok
        Me.UPanelGridChild1.IsLinqDatasource = False
        Me.UPanelGridChild1.jePrezeraciMod = False
        Me.UPanelGridChild1.KontrolovatChybneSumare = False
        Me.UPanelGridChild1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridChild1, "UPanelGridChild1")
        Me.UPanelGridChild1.MaSumary = False
        Me.UPanelGridChild1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridChild1.Name = "UPanelGridChild1"
        Me.UPanelGridChild1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridChild1.NechcemNacitavatPohlady = False
        Me.UPanelGridChild1.NechcemSpravuFiltrov = False
        Me.UPanelGridChild1.NedavatMesiacDoTextu = False
        Me.UPanelGridChild1.NotSaveRestore = False
        Me.UPanelGridChild1.oAplikaciaData = Nothing
        Me.UPanelGridChild1.oAplikaciaWin = Nothing
        Me.UPanelGridChild1.ObdobiePanelu = Nothing
        Me.UPanelGridChild1.Oid = ""
        Me.UPanelGridChild1.oStlpceHelper = Nothing
        Me.UPanelGridChild1.ParentPanel = Nothing
        Me.UPanelGridChild1.PivotForm = Nothing
        Me.UPanelGridChild1.PomObjectType = Nothing
        Me.UPanelGridChild1.PovolDragDropNaPaneli = False
        Me.UPanelGridChild1.PriamaTlac = False
        Me.UPanelGridChild1.QuickSearchEnabled = False
        Me.UPanelGridChild1.RiadkovaEditacia = False
        Me.UPanelGridChild1.RokVisible = False
        Me.UPanelGridChild1.SchovavatTooBar = False
        Me.UPanelGridChild1.SchovavatZalozku = False
        Me.UPanelGridChild1.SpravcaRozlozeni = Nothing
        Me.UPanelGridChild1.StlpcePostFix = Nothing
        Me.UPanelGridChild1.StlpcePostFixPivot = Nothing
        Me.UPanelGridChild1.Uow = Nothing
        Me.UPanelGridChild1.UseQuickSearch = True
        Me.UPanelGridChild1.ZakazKopia = False
        Me.UPanelGridChild1.ZobrazitBarNadpis = True
        '
        'BTextEditKam
        '
        Me.BTextEditKam.EnterIndex = 0
        Me.BTextEditKam.EnterMoveNextControl = True
        Me.BTextEditKam.EnterStop = False
        Me.BTextEditKam.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKam, "BTextEditKam")
        Me.BTextEditKam.Name = "BTextEditKam"
        Me.BTextEditKam.NoUpAndDown = True
        Me.BTextEditKam.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKam.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKam.Properties.ReadOnly = True
        Me.BTextEditKam.ReadOnlyKeepNormalColors = True
        Me.BTextEditKam.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEditVzdialenost
        '
        Me.BTextEditVzdialenost.EnterIndex = 0
        Me.BTextEditVzdialenost.EnterMoveNextControl = True
        Me.BTextEditVzdialenost.EnterStop = False
        Me.BTextEditVzdialenost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVzdialenost, "BTextEditVzdialenost")
        Me.BTextEditVzdialenost.Name = "BTextEditVzdialenost"
        Me.BTextEditVzdialenost.NoUpAndDown = True
        Me.BTextEditVzdialenost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVzdialenost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVzdialenost.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVzdialenost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVzdialenost.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditVzdialenost.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVzdialenost.Properties.ReadOnly = True
        Me.BTextEditVzdialenost.ReadOnlyKeepNormalColors = True
        Me.BTextEditVzdialenost.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEditUzitObjem
        '
        Me.BTextEditUzitObjem.EnterIndex = 0
        Me.BTextEditUzitObjem.EnterMoveNextControl = True
        Me.BTextEditUzitObjem.EnterStop = False
        Me.BTextEditUzitObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUzitObjem, "BTextEditUzitObjem")
        Me.BTextEditUzitObjem.Name = "BTextEditUzitObjem"
        Me.BTextEditUzitObjem.NoUpAndDown = True
        Me.BTextEditUzitObjem.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditUzitObjem.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditUzitObjem.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUzitObjem.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUzitObjem.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditUzitObjem.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditUzitObjem.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditUzitObjem.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditUzitObjem.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditUzitObjem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditUzitObjem.Properties.Mask.EditMask = resources.GetString("BTextEditUzitObjem.Properties.Mask.EditMask")
        Me.BTextEditUzitObjem.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditUzitObjem.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditUzitObjem.Properties.ReadOnly = True
        Me.BTextEditUzitObjem.ReadOnlyKeepNormalColors = True
        Me.BTextEditUzitObjem.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEditUzitHmot
        '
        Me.BTextEditUzitHmot.EnterIndex = 0
        Me.BTextEditUzitHmot.EnterMoveNextControl = True
        Me.BTextEditUzitHmot.EnterStop = False
        Me.BTextEditUzitHmot.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUzitHmot, "BTextEditUzitHmot")
        Me.BTextEditUzitHmot.Name = "BTextEditUzitHmot"
        Me.BTextEditUzitHmot.NoUpAndDown = True
        Me.BTextEditUzitHmot.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditUzitHmot.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditUzitHmot.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUzitHmot.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUzitHmot.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditUzitHmot.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditUzitHmot.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditUzitHmot.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditUzitHmot.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditUzitHmot.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditUzitHmot.Properties.Mask.EditMask = resources.GetString("BTextEditUzitHmot.Properties.Mask.EditMask")
        Me.BTextEditUzitHmot.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditUzitHmot.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditUzitHmot.Properties.ReadOnly = True
        Me.BTextEditUzitHmot.ReadOnlyKeepNormalColors = True
        Me.BTextEditUzitHmot.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEditVyuzitaHmot
        '
        Me.BTextEditVyuzitaHmot.EnterIndex = 0
        Me.BTextEditVyuzitaHmot.EnterMoveNextControl = True
        Me.BTextEditVyuzitaHmot.EnterStop = False
        Me.BTextEditVyuzitaHmot.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyuzitaHmot, "BTextEditVyuzitaHmot")
        Me.BTextEditVyuzitaHmot.Name = "BTextEditVyuzitaHmot"
        Me.BTextEditVyuzitaHmot.NoUpAndDown = True
        Me.BTextEditVyuzitaHmot.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVyuzitaHmot.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVyuzitaHmot.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyuzitaHmot.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyuzitaHmot.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVyuzitaHmot.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVyuzitaHmot.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditVyuzitaHmot.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVyuzitaHmot.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditVyuzitaHmot.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVyuzitaHmot.Properties.Mask.EditMask = resources.GetString("BTextEditVyuzitaHmot.Properties.Mask.EditMask")
        Me.BTextEditVyuzitaHmot.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVyuzitaHmot.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVyuzitaHmot.Properties.ReadOnly = True
        Me.BTextEditVyuzitaHmot.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyuzitaHmot.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEditVyuzityObjem
        '
        Me.BTextEditVyuzityObjem.EnterIndex = 0
        Me.BTextEditVyuzityObjem.EnterMoveNextControl = True
        Me.BTextEditVyuzityObjem.EnterStop = False
        Me.BTextEditVyuzityObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyuzityObjem, "BTextEditVyuzityObjem")
        Me.BTextEditVyuzityObjem.Name = "BTextEditVyuzityObjem"
        Me.BTextEditVyuzityObjem.NoUpAndDown = True
        Me.BTextEditVyuzityObjem.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVyuzityObjem.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVyuzityObjem.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyuzityObjem.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyuzityObjem.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVyuzityObjem.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVyuzityObjem.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditVyuzityObjem.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVyuzityObjem.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditVyuzityObjem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVyuzityObjem.Properties.Mask.EditMask = resources.GetString("BTextEditVyuzityObjem.Properties.Mask.EditMask")
        Me.BTextEditVyuzityObjem.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVyuzityObjem.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVyuzityObjem.Properties.ReadOnly = True
        Me.BTextEditVyuzityObjem.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyuzityObjem.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEditVolnaHmot
        '
        Me.BTextEditVolnaHmot.EnterIndex = 0
        Me.BTextEditVolnaHmot.EnterMoveNextControl = True
        Me.BTextEditVolnaHmot.EnterStop = False
        Me.BTextEditVolnaHmot.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVolnaHmot, "BTextEditVolnaHmot")
        Me.BTextEditVolnaHmot.Name = "BTextEditVolnaHmot"
        Me.BTextEditVolnaHmot.NoUpAndDown = True
        Me.BTextEditVolnaHmot.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVolnaHmot.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVolnaHmot.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVolnaHmot.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVolnaHmot.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVolnaHmot.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVolnaHmot.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditVolnaHmot.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVolnaHmot.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditVolnaHmot.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVolnaHmot.Properties.Mask.EditMask = resources.GetString("BTextEditVolnaHmot.Properties.Mask.EditMask")
        Me.BTextEditVolnaHmot.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVolnaHmot.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVolnaHmot.Properties.ReadOnly = True
        Me.BTextEditVolnaHmot.ReadOnlyKeepNormalColors = True
        Me.BTextEditVolnaHmot.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEditVolnyObjem
        '
        Me.BTextEditVolnyObjem.EnterIndex = 0
        Me.BTextEditVolnyObjem.EnterMoveNextControl = True
        Me.BTextEditVolnyObjem.EnterStop = False
        Me.BTextEditVolnyObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVolnyObjem, "BTextEditVolnyObjem")
        Me.BTextEditVolnyObjem.Name = "BTextEditVolnyObjem"
        Me.BTextEditVolnyObjem.NoUpAndDown = True
        Me.BTextEditVolnyObjem.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVolnyObjem.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVolnyObjem.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVolnyObjem.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVolnyObjem.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVolnyObjem.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVolnyObjem.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditVolnyObjem.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVolnyObjem.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditVolnyObjem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVolnyObjem.Properties.Mask.EditMask = resources.GetString("BTextEditVolnyObjem.Properties.Mask.EditMask")
        Me.BTextEditVolnyObjem.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVolnyObjem.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVolnyObjem.Properties.ReadOnly = True
        Me.BTextEditVolnyObjem.ReadOnlyKeepNormalColors = True
        Me.BTextEditVolnyObjem.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.StyleController = Me.LayoutControlKatAktivity
        '
        'pBGridLookUpEditXnoAdresaDorucenia
        '
        Me.pBGridLookUpEditXnoAdresaDorucenia.DajLenPrezeranie = False
        Me.pBGridLookUpEditXnoAdresaDorucenia.DetailMember = Nothing
        resources.ApplyResources(Me.pBGridLookUpEditXnoAdresaDorucenia, "pBGridLookUpEditXnoAdresaDorucenia")
        Me.pBGridLookUpEditXnoAdresaDorucenia.EditValueObject = Nothing
        Me.pBGridLookUpEditXnoAdresaDorucenia.EnterIndex = 0
        Me.pBGridLookUpEditXnoAdresaDorucenia.EnterMoveNextControl = True
        Me.pBGridLookUpEditXnoAdresaDorucenia.EnterStop = False
        Me.pBGridLookUpEditXnoAdresaDorucenia.Funkcie = Nothing
        Me.pBGridLookUpEditXnoAdresaDorucenia.HodnotaAutomatickyPamatat = True
        Me.pBGridLookUpEditXnoAdresaDorucenia.Name = "pBGridLookUpEditXnoAdresaDorucenia"
        Me.pBGridLookUpEditXnoAdresaDorucenia.NoCriteriaAutoHodnota = False
        Me.pBGridLookUpEditXnoAdresaDorucenia.NoUpAndDown = True
        Me.pBGridLookUpEditXnoAdresaDorucenia.ParentObject = Nothing
        Me.pBGridLookUpEditXnoAdresaDorucenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.pBGridLookUpEditXnoAdresaDorucenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.pBGridLookUpEditXnoAdresaDorucenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pBGridLookUpEditXnoAdresaDorucenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("pBGridLookUpEditXnoAdresaDorucenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.pBGridLookUpEditXnoAdresaDorucenia.Properties.ImmediatePopup = True
        Me.pBGridLookUpEditXnoAdresaDorucenia.Properties.NullText = resources.GetString("pBGridLookUpEditXnoAdresaDorucenia.Properties.NullText")
        Me.pBGridLookUpEditXnoAdresaDorucenia.StyleController = Me.LayoutControlKatAktivity
        Me.pBGridLookUpEditXnoAdresaDorucenia.VypniEditTlacitka = False
        Me.pBGridLookUpEditXnoAdresaDorucenia.VypniGridTlacitko = False
        Me.pBGridLookUpEditXnoAdresaDorucenia.VypniNovy = False
        Me.pBGridLookUpEditXnoAdresaDorucenia.VypniTriBodkyTlacitka = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEdit1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 154)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(470, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEdit2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 154)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(470, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEdit3
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 154)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(927, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlGroup3, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1258, 714)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelMapaBing1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 368)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1246, 334)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 358)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1246, 10)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem21, Me.LayoutControlItem16, Me.LayoutControlItem15, Me.LayoutControlItem17, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutAdresaDorucenia, Me.LayoutControlItem10, Me.LayoutControlItem8, Me.BLayoutControlItemNavratovaAdresaAkcia, Me.BLayoutControlItemCenaPaliva, Me.EmptySpaceItem2, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1246, 189)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditDatum
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(296, 32)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditKam
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(470, 32)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditVzdialenost
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(1101, 32)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(129, 30)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem12.TextToControlDistance = 3
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTimeSpanEditTrvanie
        Me.LayoutControlItem13.Location = New System.Drawing.Point(927, 32)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(174, 30)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BSearchLookUpEditLinqVozidlo
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(470, 38)
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditUzitObjem
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(709, 62)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(218, 30)
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditUzitHmot
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(470, 62)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(112, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditVyuzitaHmot
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(470, 92)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(112, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditVyuzityObjem
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(709, 92)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(218, 30)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonAddLinka
        Me.LayoutControlItem2.Location = New System.Drawing.Point(1071, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(159, 32)
        Me.LayoutControlItem2.TextVisible = False
        Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditVolnaHmot
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(470, 122)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(112, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditVolnyObjem
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(709, 122)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(218, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButton1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(927, 126)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(303, 26)
        Me.LayoutControlItem5.TextVisible = False
        Me.LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditPopis
        Me.LayoutControlItem6.Location = New System.Drawing.Point(470, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(601, 32)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(296, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(174, 32)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutAdresaDorucenia
        '
        Me.LayoutAdresaDorucenia.Control = Me.pBGridLookUpEditXnoAdresaDorucenia
        resources.ApplyResources(Me.LayoutAdresaDorucenia, "LayoutAdresaDorucenia")
        Me.LayoutAdresaDorucenia.Location = New System.Drawing.Point(0, 32)
        Me.LayoutAdresaDorucenia.Name = "LayoutAdresaDorucenia"
        Me.LayoutAdresaDorucenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutAdresaDorucenia.Size = New System.Drawing.Size(470, 30)
        Me.LayoutAdresaDorucenia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutAdresaDorucenia.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutAdresaDorucenia.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButton3
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(234, 26)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButton2
        Me.LayoutControlItem8.Location = New System.Drawing.Point(234, 62)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(236, 26)
        Me.LayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItemNavratovaAdresaAkcia
        '
        Me.BLayoutControlItemNavratovaAdresaAkcia.Control = Me.BSimpleButtonNavratovaAdresaAkcia
        Me.BLayoutControlItemNavratovaAdresaAkcia.Location = New System.Drawing.Point(0, 88)
        Me.BLayoutControlItemNavratovaAdresaAkcia.Name = "BLayoutControlItemNavratovaAdresaAkcia"
        Me.BLayoutControlItemNavratovaAdresaAkcia.Size = New System.Drawing.Size(470, 26)
        Me.BLayoutControlItemNavratovaAdresaAkcia.TextVisible = False
        '
        'BLayoutControlItemCenaPaliva
        '
        Me.BLayoutControlItemCenaPaliva.Control = Me.BCalcEditCenaPaliva
        Me.BLayoutControlItemCenaPaliva.Location = New System.Drawing.Point(927, 62)
        Me.BLayoutControlItemCenaPaliva.Name = "BLayoutControlItemCenaPaliva"
        Me.BLayoutControlItemCenaPaliva.Size = New System.Drawing.Size(174, 24)
        resources.ApplyResources(Me.BLayoutControlItemCenaPaliva, "BLayoutControlItemCenaPaliva")
        Me.BLayoutControlItemCenaPaliva.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(927, 86)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(303, 40)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(1101, 62)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(129, 24)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPodPodKategorie1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 189)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1246, 169)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItemPodPodKategorie1
        '
        Me.LayoutControlItemPodPodKategorie1.AllowHotTrack = False
        Me.LayoutControlItemPodPodKategorie1.Control = Me.UPanelGridChild1
        resources.ApplyResources(Me.LayoutControlItemPodPodKategorie1, "LayoutControlItemPodPodKategorie1")
        Me.LayoutControlItemPodPodKategorie1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPodPodKategorie1.Name = "LayoutControlItemPodPodKategorie1"
        Me.LayoutControlItemPodPodKategorie1.Size = New System.Drawing.Size(1230, 132)
        Me.LayoutControlItemPodPodKategorie1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemPodPodKategorie1.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItemPodPodKategorie1.TextToControlDistance = 0
        Me.LayoutControlItemPodPodKategorie1.TextVisible = False
        '
        'BTimer1
        '
        Me.BTimer1.Interval = 1000
        '
        'EditRozvoz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlKatAktivity)
        Me.IconOptions.Icon = CType(resources.GetObject("EditRozvoz.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditRozvoz"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControlKatAktivity, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlKatAktivity.ResumeLayout(False)
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaPaliva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeSpanEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVzdialenost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUzitObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUzitHmot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyuzitaHmot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyuzityObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVolnaHmot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVolnyObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBGridLookUpEditXnoAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutAdresaDorucenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNavratovaAdresaAkcia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCenaPaliva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPodPodKategorie1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LayoutControlKatAktivity As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridChild1 As ObneDor.EcoSun.Win.Fenrevel.uPanelGridVyberDLnaRozvoz
    Friend WithEvents LayoutControlItemPodPodKategorie1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelMapaBing1 As ObneDor.Fw.Win.uPanelMapaAzure
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BTextEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditKam As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTimeSpanEditTrvanie As ObneDor.Fw.Win.bTimeSpanEdit
    Friend WithEvents BTextEditVzdialenost As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSimpleButtonAddLinka As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSearchLookUpEditLinqVozidlo As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditUzitObjem As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditUzitHmot As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditVyuzitaHmot As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditVyuzityObjem As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditVolnaHmot As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVolnyObjem As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTimer1 As ObneDor.Fw.Win.bTimer
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents pBGridLookUpEditXnoAdresaDorucenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutAdresaDorucenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton3 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonNavratovaAdresaAkcia As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemNavratovaAdresaAkcia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCenaPaliva As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemCenaPaliva As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEdit3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
