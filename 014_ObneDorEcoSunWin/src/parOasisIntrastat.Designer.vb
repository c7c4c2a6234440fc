<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasisIntrastat
    Inherits _parEcoSun

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisIntrastat))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditKodPrahu = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPrahTransakcie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BButtonEditIntrastatAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditXpcDodacie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcDruhObchodu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcRegion = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDopravaIntrastat = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditPrahTransakciePE = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditKodPrahuPE = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcRegionPE = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcDruhObchoduPE = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcDodaciePE = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDopravaIntrastatPE = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditKodPrahu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrahTransakcie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditIntrastatAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDodacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDruhObchodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcRegion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDopravaIntrastat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrahTransakciePE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodPrahuPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcRegionPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDruhObchoduPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDodaciePE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDopravaIntrastatPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodPrahu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrahTransakcie)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditIntrastatAdresar)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDodacie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDruhObchodu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcRegion)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDopravaIntrastat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrahTransakciePE)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodPrahuPE)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcRegionPE)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDruhObchoduPE)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDodaciePE)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDopravaIntrastatPE)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1155, 194, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditKodPrahu
        '
        Me.BTextEditKodPrahu.EnterIndex = 0
        Me.BTextEditKodPrahu.EnterStop = False
        Me.BTextEditKodPrahu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKodPrahu, "BTextEditKodPrahu")
        Me.BTextEditKodPrahu.Name = "BTextEditKodPrahu"
        Me.BTextEditKodPrahu.NoUpAndDown = True
        Me.BTextEditKodPrahu.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodPrahu.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPrahTransakcie
        '
        Me.BCalcEditPrahTransakcie.EnterIndex = 0
        Me.BCalcEditPrahTransakcie.EnterStop = False
        Me.BCalcEditPrahTransakcie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrahTransakcie, "BCalcEditPrahTransakcie")
        Me.BCalcEditPrahTransakcie.Name = "BCalcEditPrahTransakcie"
        Me.BCalcEditPrahTransakcie.NemenitDisabledColor = False
        Me.BCalcEditPrahTransakcie.NezobrazovatKalkulacku = True
        Me.BCalcEditPrahTransakcie.NezobrazovatNulu = False
        Me.BCalcEditPrahTransakcie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrahTransakcie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrahTransakcie.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrahTransakcie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BButtonEditIntrastatAdresar
        '
        Me.BButtonEditIntrastatAdresar.EnterIndex = 0
        Me.BButtonEditIntrastatAdresar.EnterStop = False
        Me.BButtonEditIntrastatAdresar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditIntrastatAdresar, "BButtonEditIntrastatAdresar")
        Me.BButtonEditIntrastatAdresar.Name = "BButtonEditIntrastatAdresar"
        Me.BButtonEditIntrastatAdresar.NoUpAndDown = True
        Me.BButtonEditIntrastatAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditIntrastatAdresar.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcDodacie
        '
        Me.BLookUpEditXpcDodacie.DajLenPrezeranie = False
        Me.BLookUpEditXpcDodacie.EditValueObject = Nothing
        Me.BLookUpEditXpcDodacie.EnterIndex = 0
        Me.BLookUpEditXpcDodacie.EnterStop = False
        Me.BLookUpEditXpcDodacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDodacie, "BLookUpEditXpcDodacie")
        Me.BLookUpEditXpcDodacie.Name = "BLookUpEditXpcDodacie"
        Me.BLookUpEditXpcDodacie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDodacie.NoUpAndDown = True
        Me.BLookUpEditXpcDodacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDodacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDodacie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDodacie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcDruhObchodu
        '
        Me.BLookUpEditXpcDruhObchodu.DajLenPrezeranie = False
        Me.BLookUpEditXpcDruhObchodu.EditValueObject = Nothing
        Me.BLookUpEditXpcDruhObchodu.EnterIndex = 0
        Me.BLookUpEditXpcDruhObchodu.EnterStop = False
        Me.BLookUpEditXpcDruhObchodu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDruhObchodu, "BLookUpEditXpcDruhObchodu")
        Me.BLookUpEditXpcDruhObchodu.Name = "BLookUpEditXpcDruhObchodu"
        Me.BLookUpEditXpcDruhObchodu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDruhObchodu.NoUpAndDown = True
        Me.BLookUpEditXpcDruhObchodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDruhObchodu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDruhObchodu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDruhObchodu.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcRegion
        '
        Me.BLookUpEditXpcRegion.DajLenPrezeranie = False
        Me.BLookUpEditXpcRegion.EditValueObject = Nothing
        Me.BLookUpEditXpcRegion.EnterIndex = 0
        Me.BLookUpEditXpcRegion.EnterStop = False
        Me.BLookUpEditXpcRegion.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcRegion, "BLookUpEditXpcRegion")
        Me.BLookUpEditXpcRegion.Name = "BLookUpEditXpcRegion"
        Me.BLookUpEditXpcRegion.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcRegion.NoUpAndDown = True
        Me.BLookUpEditXpcRegion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcRegion.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcRegion.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcRegion.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDopravaIntrastat
        '
        Me.BLookUpEditDopravaIntrastat.DajLenPrezeranie = False
        Me.BLookUpEditDopravaIntrastat.EditValueObject = Nothing
        Me.BLookUpEditDopravaIntrastat.EnterIndex = 0
        Me.BLookUpEditDopravaIntrastat.EnterMoveNextControl = True
        Me.BLookUpEditDopravaIntrastat.EnterStop = False
        Me.BLookUpEditDopravaIntrastat.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditDopravaIntrastat, "BLookUpEditDopravaIntrastat")
        Me.BLookUpEditDopravaIntrastat.Name = "BLookUpEditDopravaIntrastat"
        Me.BLookUpEditDopravaIntrastat.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDopravaIntrastat.NoUpAndDown = True
        Me.BLookUpEditDopravaIntrastat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDopravaIntrastat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDopravaIntrastat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDopravaIntrastat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDopravaIntrastat.Properties.NullText = resources.GetString("BLookUpEditDopravaIntrastat.Properties.NullText")
        Me.BLookUpEditDopravaIntrastat.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDopravaIntrastat.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPrahTransakciePE
        '
        Me.BCalcEditPrahTransakciePE.EnterIndex = 0
        Me.BCalcEditPrahTransakciePE.EnterStop = False
        Me.BCalcEditPrahTransakciePE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrahTransakciePE, "BCalcEditPrahTransakciePE")
        Me.BCalcEditPrahTransakciePE.Name = "BCalcEditPrahTransakciePE"
        Me.BCalcEditPrahTransakciePE.NemenitDisabledColor = False
        Me.BCalcEditPrahTransakciePE.NezobrazovatKalkulacku = True
        Me.BCalcEditPrahTransakciePE.NezobrazovatNulu = False
        Me.BCalcEditPrahTransakciePE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrahTransakciePE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrahTransakciePE.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrahTransakciePE.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditKodPrahuPE
        '
        Me.BTextEditKodPrahuPE.EnterIndex = 0
        Me.BTextEditKodPrahuPE.EnterStop = False
        Me.BTextEditKodPrahuPE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKodPrahuPE, "BTextEditKodPrahuPE")
        Me.BTextEditKodPrahuPE.Name = "BTextEditKodPrahuPE"
        Me.BTextEditKodPrahuPE.NoUpAndDown = True
        Me.BTextEditKodPrahuPE.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodPrahuPE.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcRegionPE
        '
        Me.BLookUpEditXpcRegionPE.DajLenPrezeranie = False
        Me.BLookUpEditXpcRegionPE.EditValueObject = Nothing
        Me.BLookUpEditXpcRegionPE.EnterIndex = 0
        Me.BLookUpEditXpcRegionPE.EnterStop = False
        Me.BLookUpEditXpcRegionPE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcRegionPE, "BLookUpEditXpcRegionPE")
        Me.BLookUpEditXpcRegionPE.Name = "BLookUpEditXpcRegionPE"
        Me.BLookUpEditXpcRegionPE.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcRegionPE.NoUpAndDown = True
        Me.BLookUpEditXpcRegionPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcRegionPE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcRegionPE.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcRegionPE.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcDruhObchoduPE
        '
        Me.BLookUpEditXpcDruhObchoduPE.DajLenPrezeranie = False
        Me.BLookUpEditXpcDruhObchoduPE.EditValueObject = Nothing
        Me.BLookUpEditXpcDruhObchoduPE.EnterIndex = 0
        Me.BLookUpEditXpcDruhObchoduPE.EnterStop = False
        Me.BLookUpEditXpcDruhObchoduPE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDruhObchoduPE, "BLookUpEditXpcDruhObchoduPE")
        Me.BLookUpEditXpcDruhObchoduPE.Name = "BLookUpEditXpcDruhObchoduPE"
        Me.BLookUpEditXpcDruhObchoduPE.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDruhObchoduPE.NoUpAndDown = True
        Me.BLookUpEditXpcDruhObchoduPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDruhObchoduPE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDruhObchoduPE.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDruhObchoduPE.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcDodaciePE
        '
        Me.BLookUpEditXpcDodaciePE.DajLenPrezeranie = False
        Me.BLookUpEditXpcDodaciePE.EditValueObject = Nothing
        Me.BLookUpEditXpcDodaciePE.EnterIndex = 0
        Me.BLookUpEditXpcDodaciePE.EnterStop = False
        Me.BLookUpEditXpcDodaciePE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDodaciePE, "BLookUpEditXpcDodaciePE")
        Me.BLookUpEditXpcDodaciePE.Name = "BLookUpEditXpcDodaciePE"
        Me.BLookUpEditXpcDodaciePE.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDodaciePE.NoUpAndDown = True
        Me.BLookUpEditXpcDodaciePE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDodaciePE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDodaciePE.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDodaciePE.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDopravaIntrastatPE
        '
        Me.BLookUpEditDopravaIntrastatPE.DajLenPrezeranie = False
        Me.BLookUpEditDopravaIntrastatPE.EditValueObject = Nothing
        Me.BLookUpEditDopravaIntrastatPE.EnterIndex = 0
        Me.BLookUpEditDopravaIntrastatPE.EnterMoveNextControl = True
        Me.BLookUpEditDopravaIntrastatPE.EnterStop = False
        Me.BLookUpEditDopravaIntrastatPE.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditDopravaIntrastatPE, "BLookUpEditDopravaIntrastatPE")
        Me.BLookUpEditDopravaIntrastatPE.Name = "BLookUpEditDopravaIntrastatPE"
        Me.BLookUpEditDopravaIntrastatPE.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDopravaIntrastatPE.NoUpAndDown = True
        Me.BLookUpEditDopravaIntrastatPE.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDopravaIntrastatPE.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDopravaIntrastatPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDopravaIntrastatPE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDopravaIntrastatPE.Properties.NullText = resources.GetString("BLookUpEditDopravaIntrastatPE.Properties.NullText")
        Me.BLookUpEditDopravaIntrastatPE.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDopravaIntrastatPE.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.LayoutControlItem20, Me.EmptySpaceItem3, Me.SimpleLabelItem1, Me.BLayoutControlItem5, Me.BLayoutControlItem7, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.BLayoutControlItem4, Me.EmptySpaceItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem4, Me.BLayoutControlItem6, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.LayoutControlItem1, Me.SimpleLabelItem3, Me.EmptySpaceItem4, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcRegion
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 119)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(234, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXpcDruhObchodu
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 143)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(234, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditXpcDodacie
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 167)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(234, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BLookUpEditDopravaIntrastat
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 191)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(234, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditPrahTransakcie
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 44)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(234, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTextEditKodPrahu
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 68)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(234, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(234, 44)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 249)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(500, 51)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BButtonEditIntrastatAdresar
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 225)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(141, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 215)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(244, 27)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(256, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(74, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 27)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(244, 17)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditPrahTransakciePE
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(244, 44)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(256, 24)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTextEditKodPrahuPE
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(244, 68)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(256, 24)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BLookUpEditXpcRegionPE
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(244, 119)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(256, 24)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BLookUpEditXpcDruhObchoduPE
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(244, 143)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(256, 24)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BLookUpEditXpcDodaciePE
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(244, 167)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(256, 24)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditDopravaIntrastatPE
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(244, 191)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(256, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 102)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(136, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(234, 119)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 96)
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 17)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(500, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'parOasisIntrastat
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parOasisIntrastat"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditKodPrahu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrahTransakcie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditIntrastatAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDodacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDruhObchodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcRegion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDopravaIntrastat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrahTransakciePE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodPrahuPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcRegionPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDruhObchoduPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDodaciePE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDopravaIntrastatPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditDopravaIntrastat As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditXpcDodacie As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcDruhObchodu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcRegion As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BButtonEditIntrastatAdresar As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPrahTransakcie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKodPrahu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditPrahTransakciePE As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKodPrahuPE As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcRegionPE As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcDruhObchoduPE As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcDodaciePE As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDopravaIntrastatPE As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
