Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPredkontaciaPu
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPredkontaciaPu))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPomOdpocetZaklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditKratenieZakladu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKratenieBezZakladu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditLinqZakazka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditZjednoduseny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditERP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditPohybPD = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckKoeficient = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPomernyOdpocet = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditKratenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditPlatnost = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditUcet = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BImageComboBoxEditZapisDoNorritec = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSearchLookUpOrg = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditDphSadzba = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemERP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZjednoduseny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPomOdpocetZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieBezZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZjednoduseny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditERP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPohybPD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckKoeficient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPomernyOdpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZapisDoNorritec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemERP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZjednoduseny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        resources.ApplyResources(Me.BarButtonItemNovy, "BarButtonItemNovy")
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        resources.ApplyResources(Me.BarButtonItemUlozZavri, "BarButtonItemUlozZavri")
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        resources.ApplyResources(Me.BarButtonItemStromObjektu, "BarButtonItemStromObjektu")
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        resources.ApplyResources(Me.BarHlavny, "BarHlavny")
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        resources.ApplyResources(Me.BarButtonItemTlacUni, "BarButtonItemTlacUni")
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        resources.ApplyResources(Me.BarSubItemFnc, "BarSubItemFnc")
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        resources.ApplyResources(Me.BarStaticItemNadpis, "BarStaticItemNadpis")
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        resources.ApplyResources(Me.BarButtonItemUloz, "BarButtonItemUloz")
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPomOdpocetZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieZakladu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieBezZakladu)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednoduseny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditERP)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPohybPD)
        Me.BLayoutControl1.Controls.Add(Me.BCheckKoeficient)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPomernyOdpocet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPlatnost)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZapisDoNorritec)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpOrg)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphSadzba)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(582, 428, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditPomOdpocetZaklad
        '
        Me.BCalcEditPomOdpocetZaklad.EnterIndex = 0
        Me.BCalcEditPomOdpocetZaklad.EnterStop = False
        Me.BCalcEditPomOdpocetZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPomOdpocetZaklad, "BCalcEditPomOdpocetZaklad")
        Me.BCalcEditPomOdpocetZaklad.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPomOdpocetZaklad.Name = "BCalcEditPomOdpocetZaklad"
        Me.BCalcEditPomOdpocetZaklad.NemenitDisabledColor = False
        Me.BCalcEditPomOdpocetZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditPomOdpocetZaklad.NezobrazovatNulu = False
        Me.BCalcEditPomOdpocetZaklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPomOdpocetZaklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPomOdpocetZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditPomOdpocetZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditKratenieZakladu
        '
        Me.BCheckEditKratenieZakladu.EnterIndex = 0
        Me.BCheckEditKratenieZakladu.EnterStop = False
        Me.BCheckEditKratenieZakladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKratenieZakladu, "BCheckEditKratenieZakladu")
        Me.BCheckEditKratenieZakladu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKratenieZakladu.Name = "BCheckEditKratenieZakladu"
        Me.BCheckEditKratenieZakladu.Properties.Caption = resources.GetString("BCheckEditKratenieZakladu.Properties.Caption")
        Me.BCheckEditKratenieZakladu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKratenieBezZakladu
        '
        Me.BCheckEditKratenieBezZakladu.EnterIndex = 0
        Me.BCheckEditKratenieBezZakladu.EnterStop = False
        Me.BCheckEditKratenieBezZakladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKratenieBezZakladu, "BCheckEditKratenieBezZakladu")
        Me.BCheckEditKratenieBezZakladu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKratenieBezZakladu.Name = "BCheckEditKratenieBezZakladu"
        Me.BCheckEditKratenieBezZakladu.Properties.Caption = resources.GetString("BCheckEditKratenieBezZakladu.Properties.Caption")
        Me.BCheckEditKratenieBezZakladu.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditLinqZakazka
        '
        Me.BSearchLookUpEditLinqZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditLinqZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqZakazka.EnterIndex = 0
        Me.BSearchLookUpEditLinqZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqZakazka.EnterStop = False
        Me.BSearchLookUpEditLinqZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditLinqZakazka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqZakazka, "BSearchLookUpEditLinqZakazka")
        Me.BSearchLookUpEditLinqZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqZakazka.Name = "BSearchLookUpEditLinqZakazka"
        Me.BSearchLookUpEditLinqZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditLinqZakazka.OknoZVonka = False
        Me.BSearchLookUpEditLinqZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditLinqZakazka.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqZakazka.Properties.NullText = resources.GetString("BSearchLookUpEditLinqZakazka.Properties.NullText")
        Me.BSearchLookUpEditLinqZakazka.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditLinqZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqZakazka.View = Nothing
        Me.BSearchLookUpEditLinqZakazka.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqZakazka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditZjednoduseny
        '
        Me.BCheckEditZjednoduseny.EnterIndex = 0
        Me.BCheckEditZjednoduseny.EnterStop = False
        Me.BCheckEditZjednoduseny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZjednoduseny, "BCheckEditZjednoduseny")
        Me.BCheckEditZjednoduseny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZjednoduseny.Name = "BCheckEditZjednoduseny"
        Me.BCheckEditZjednoduseny.Properties.Caption = resources.GetString("BCheckEditZjednoduseny.Properties.Caption")
        Me.BCheckEditZjednoduseny.StyleController = Me.BLayoutControl1
        '
        'BCheckEditERP
        '
        Me.BCheckEditERP.EnterIndex = 0
        Me.BCheckEditERP.EnterStop = False
        Me.BCheckEditERP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditERP, "BCheckEditERP")
        Me.BCheckEditERP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditERP.Name = "BCheckEditERP"
        Me.BCheckEditERP.Properties.Caption = resources.GetString("BCheckEditERP.Properties.Caption")
        Me.BCheckEditERP.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditPohybPD
        '
        Me.BImageComboBoxEditPohybPD.EnterIndex = 0
        Me.BImageComboBoxEditPohybPD.EnterStop = False
        Me.BImageComboBoxEditPohybPD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPohybPD, "BImageComboBoxEditPohybPD")
        Me.BImageComboBoxEditPohybPD.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditPohybPD.Name = "BImageComboBoxEditPohybPD"
        Me.BImageComboBoxEditPohybPD.NoUpAndDown = True
        Me.BImageComboBoxEditPohybPD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPohybPD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPohybPD.StyleController = Me.BLayoutControl1
        '
        'BCheckKoeficient
        '
        Me.BCheckKoeficient.EnterIndex = 0
        Me.BCheckKoeficient.EnterStop = False
        Me.BCheckKoeficient.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckKoeficient, "BCheckKoeficient")
        Me.BCheckKoeficient.Name = "BCheckKoeficient"
        Me.BCheckKoeficient.Properties.Caption = resources.GetString("BCheckKoeficient.Properties.Caption")
        Me.BCheckKoeficient.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPomernyOdpocet
        '
        Me.BCalcEditPomernyOdpocet.EnterIndex = 0
        Me.BCalcEditPomernyOdpocet.EnterStop = False
        Me.BCalcEditPomernyOdpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPomernyOdpocet, "BCalcEditPomernyOdpocet")
        Me.BCalcEditPomernyOdpocet.Name = "BCalcEditPomernyOdpocet"
        Me.BCalcEditPomernyOdpocet.NemenitDisabledColor = False
        Me.BCalcEditPomernyOdpocet.NezobrazovatKalkulacku = True
        Me.BCalcEditPomernyOdpocet.NezobrazovatNulu = False
        Me.BCalcEditPomernyOdpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPomernyOdpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditPomernyOdpocet.Properties.Buttons1"), CType(resources.GetObject("BCalcEditPomernyOdpocet.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditPomernyOdpocet.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditPomernyOdpocet.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditPomernyOdpocet.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BCalcEditPomernyOdpocet.Properties.Buttons6"), CType(resources.GetObject("BCalcEditPomernyOdpocet.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditPomernyOdpocet.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditPomernyOdpocet.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditPomernyOdpocet.StyleController = Me.BLayoutControl1
        Me.BCalcEditPomernyOdpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditKratenie
        '
        Me.BCheckEditKratenie.EnterIndex = 0
        Me.BCheckEditKratenie.EnterStop = False
        Me.BCheckEditKratenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKratenie, "BCheckEditKratenie")
        Me.BCheckEditKratenie.Name = "BCheckEditKratenie"
        Me.BCheckEditKratenie.Properties.Caption = resources.GetString("BCheckEditKratenie.Properties.Caption")
        Me.BCheckEditKratenie.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditPlatnost
        '
        Me.BImageComboBoxEditPlatnost.EnterIndex = 0
        Me.BImageComboBoxEditPlatnost.EnterMoveNextControl = True
        Me.BImageComboBoxEditPlatnost.EnterStop = False
        Me.BImageComboBoxEditPlatnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPlatnost, "BImageComboBoxEditPlatnost")
        Me.BImageComboBoxEditPlatnost.Name = "BImageComboBoxEditPlatnost"
        Me.BImageComboBoxEditPlatnost.NoUpAndDown = True
        Me.BImageComboBoxEditPlatnost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxEditPlatnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxEditPlatnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxEditPlatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPlatnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPlatnost.Properties.NullText = resources.GetString("BImageComboBoxEditPlatnost.Properties.NullText")
        Me.BImageComboBoxEditPlatnost.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditUcet
        '
        Me.BLookUpEditUcet.DajLenPrezeranie = False
        Me.BLookUpEditUcet.EditValueObject = Nothing
        Me.BLookUpEditUcet.EnterIndex = 0
        Me.BLookUpEditUcet.EnterMoveNextControl = True
        Me.BLookUpEditUcet.EnterStop = False
        Me.BLookUpEditUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcet, "BLookUpEditUcet")
        Me.BLookUpEditUcet.Name = "BLookUpEditUcet"
        Me.BLookUpEditUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet.NoUpAndDown = True
        Me.BLookUpEditUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcet.Properties.NullText = resources.GetString("BLookUpEditUcet.Properties.NullText")
        Me.BLookUpEditUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcet.VypniTriBodkyTlacitka = False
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
        'BImageComboBoxEditZapisDoNorritec
        '
        Me.BImageComboBoxEditZapisDoNorritec.EnterIndex = 0
        Me.BImageComboBoxEditZapisDoNorritec.EnterMoveNextControl = True
        Me.BImageComboBoxEditZapisDoNorritec.EnterStop = False
        Me.BImageComboBoxEditZapisDoNorritec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZapisDoNorritec, "BImageComboBoxEditZapisDoNorritec")
        Me.BImageComboBoxEditZapisDoNorritec.Name = "BImageComboBoxEditZapisDoNorritec"
        Me.BImageComboBoxEditZapisDoNorritec.NoUpAndDown = True
        Me.BImageComboBoxEditZapisDoNorritec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxEditZapisDoNorritec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxEditZapisDoNorritec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxEditZapisDoNorritec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZapisDoNorritec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZapisDoNorritec.Properties.NullText = resources.GetString("BImageComboBoxEditZapisDoNorritec.Properties.NullText")
        Me.BImageComboBoxEditZapisDoNorritec.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpOrg
        '
        Me.BSearchLookUpOrg.CriteriaIgnorovat = False
        Me.BSearchLookUpOrg.DajLenPrezeranie = False
        Me.BSearchLookUpOrg.DetailMember = Nothing
        Me.BSearchLookUpOrg.EditValueObject = Nothing
        Me.BSearchLookUpOrg.EnterIndex = 0
        Me.BSearchLookUpOrg.EnterMoveNextControl = True
        Me.BSearchLookUpOrg.EnterStop = False
        Me.BSearchLookUpOrg.Funkcie = Nothing
        Me.BSearchLookUpOrg.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpOrg.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpOrg, "BSearchLookUpOrg")
        Me.BSearchLookUpOrg.Name = "BSearchLookUpOrg"
        Me.BSearchLookUpOrg.NoUpAndDown = True
        Me.BSearchLookUpOrg.OknoZVonka = False
        Me.BSearchLookUpOrg.ParentObject = Nothing
        Me.BSearchLookUpOrg.Properties.AllowMouseWheel = False
        Me.BSearchLookUpOrg.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpOrg.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpOrg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpOrg.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpOrg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpOrg.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpOrg.Properties.NullText = resources.GetString("BSearchLookUpOrg.Properties.NullText")
        Me.BSearchLookUpOrg.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpOrg.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpOrg.View = Nothing
        Me.BSearchLookUpOrg.VypniEditTlacitka = False
        Me.BSearchLookUpOrg.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpOrg.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditDphSadzba
        '
        Me.BLookUpEditDphSadzba.DajLenPrezeranie = False
        Me.BLookUpEditDphSadzba.EditValueObject = Nothing
        Me.BLookUpEditDphSadzba.EnterIndex = 0
        Me.BLookUpEditDphSadzba.EnterMoveNextControl = True
        Me.BLookUpEditDphSadzba.EnterStop = False
        Me.BLookUpEditDphSadzba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDphSadzba, "BLookUpEditDphSadzba")
        Me.BLookUpEditDphSadzba.Name = "BLookUpEditDphSadzba"
        Me.BLookUpEditDphSadzba.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphSadzba.NoUpAndDown = True
        Me.BLookUpEditDphSadzba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDphSadzba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDphSadzba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDphSadzba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditDphSadzba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphSadzba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphSadzba.Properties.NullText = resources.GetString("BLookUpEditDphSadzba.Properties.NullText")
        Me.BLookUpEditDphSadzba.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDphSadzba.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem8, Me.LayoutControlItem6, Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BEmptySpaceItem1, Me.BLayoutControlItem4, Me.BEmptySpaceItem2, Me.BLayoutControlItemERP, Me.BLayoutControlItem3, Me.BLayoutControlItemZjednoduseny, Me.BLayoutControlItemZakazka, Me.BLayoutControlItem5, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.SimpleLabelItem1, Me.LayoutControlItem11, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BEmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(485, 435)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(465, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditUcet
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(197, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(268, 24)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(244, 72)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(221, 96)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditHS
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BImageComboBoxEditPlatnost
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(244, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(221, 24)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxEditZapisDoNorritec
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditKratenie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 298)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(119, 24)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(119, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(119, 24)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditPomernyOdpocet
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(119, 298)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(78, 24)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(78, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(78, 24)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(386, 202)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(79, 120)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BImageComboBoxEditPohybPD
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 226)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(386, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(122, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 394)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(465, 21)
        '
        'BLayoutControlItemERP
        '
        Me.BLayoutControlItemERP.Control = Me.BCheckEditERP
        Me.BLayoutControlItemERP.Location = New System.Drawing.Point(0, 274)
        Me.BLayoutControlItemERP.Name = "BLayoutControlItemERP"
        Me.BLayoutControlItemERP.Size = New System.Drawing.Size(386, 24)
        Me.BLayoutControlItemERP.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckKoeficient
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 346)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(465, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItemZjednoduseny
        '
        Me.BLayoutControlItemZjednoduseny.Control = Me.BCheckEditZjednoduseny
        Me.BLayoutControlItemZjednoduseny.Location = New System.Drawing.Point(0, 250)
        Me.BLayoutControlItemZjednoduseny.Name = "BLayoutControlItemZjednoduseny"
        Me.BLayoutControlItemZjednoduseny.Size = New System.Drawing.Size(386, 24)
        Me.BLayoutControlItemZjednoduseny.TextVisible = False
        '
        'BLayoutControlItemZakazka
        '
        Me.BLayoutControlItemZakazka.Control = Me.BSearchLookUpEditLinqZakazka
        Me.BLayoutControlItemZakazka.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemZakazka.Name = "BLayoutControlItemZakazka"
        Me.BLayoutControlItemZakazka.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemZakazka, "BLayoutControlItemZakazka")
        Me.BLayoutControlItemZakazka.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditKratenieBezZakladu
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(197, 298)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(189, 24)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditDphSadzba
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 202)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(244, 202)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(142, 24)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 17)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 17)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(465, 17)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 185)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(465, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSearchLookUpOrg
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 370)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(465, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditKratenieZakladu
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 322)
        Me.BLayoutControlItem6.MaxSize = New System.Drawing.Size(119, 24)
        Me.BLayoutControlItem6.MinSize = New System.Drawing.Size(119, 24)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(119, 24)
        Me.BLayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditPomOdpocetZaklad
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(119, 322)
        Me.BLayoutControlItem7.MaxSize = New System.Drawing.Size(78, 24)
        Me.BLayoutControlItem7.MinSize = New System.Drawing.Size(78, 24)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(78, 24)
        Me.BLayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(197, 322)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(268, 24)
        '
        'EditPredkontaciaPu
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPredkontaciaPu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPomOdpocetZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieBezZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZjednoduseny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditERP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPohybPD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckKoeficient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPomernyOdpocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZapisDoNorritec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemERP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZjednoduseny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditKod As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPlatnost As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUcet As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditHS As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditZapisDoNorritec As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditKratenie As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPomernyOdpocet As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckKoeficient As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpOrg As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDphSadzba As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPohybPD As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditZjednoduseny As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditERP As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemERP As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZjednoduseny As Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqZakazka As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemZakazka As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKratenieBezZakladu As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditPomOdpocetZaklad As Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditKratenieZakladu As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
