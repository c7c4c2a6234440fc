Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports System.Windows.Forms
Imports DevExpress.XtraLayout

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasisUctovanie
    Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisUctovanie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditGenDavOtacatFiskalUhrady = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditGenDavNezlucovatPolozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckNezobrazovatUctovnyFormular = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditGenDavDoPoznCisloFA = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditGenDavZakazkyVsade = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditGenDavZaokRozdielPripocitat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditDruhKR = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetKrZisk = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetKrStrata = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDruhZKR = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetZKrZisk = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetZKrStrata = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditPohybKrZisk = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditPohybKrStrata = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditPohybZavKrZisk = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditPohybZavKrStrata = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcet1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcet2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemUcet3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemUcet4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPohybKrZisk = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPohybKrStrata = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPohybZavKrZisk = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPohybZavKrStrata = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditGenDavZlucitKorekciuDPH = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditGenDavOtacatFiskalUhrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenDavNezlucovatPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckNezobrazovatUctovnyFormular.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenDavDoPoznCisloFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenDavZakazkyVsade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenDavZaokRozdielPripocitat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhKR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetKrZisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetKrStrata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhZKR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetZKrZisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetZKrStrata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPohybKrZisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPohybKrStrata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPohybZavKrZisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPohybZavKrStrata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPohybKrZisk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPohybKrStrata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPohybZavKrZisk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPohybZavKrStrata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenDavZlucitKorekciuDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenDavZlucitKorekciuDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenDavOtacatFiskalUhrady)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenDavNezlucovatPolozky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckNezobrazovatUctovnyFormular)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenDavDoPoznCisloFA)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenDavZakazkyVsade)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenDavZaokRozdielPripocitat)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhKR)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetKrZisk)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetKrStrata)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhZKR)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetZKrZisk)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetZKrStrata)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPohybKrZisk)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPohybKrStrata)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPohybZavKrZisk)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPohybZavKrStrata)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1155, 194, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditGenDavOtacatFiskalUhrady
        '
        Me.BCheckEditGenDavOtacatFiskalUhrady.EnterIndex = 0
        Me.BCheckEditGenDavOtacatFiskalUhrady.EnterStop = False
        Me.BCheckEditGenDavOtacatFiskalUhrady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenDavOtacatFiskalUhrady, "BCheckEditGenDavOtacatFiskalUhrady")
        Me.BCheckEditGenDavOtacatFiskalUhrady.Name = "BCheckEditGenDavOtacatFiskalUhrady"
        Me.BCheckEditGenDavOtacatFiskalUhrady.Properties.Caption = resources.GetString("BCheckEditGenDavOtacatFiskalUhrady.Properties.Caption")
        Me.BCheckEditGenDavOtacatFiskalUhrady.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika
        '
        Me.BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika.EnterIndex = 0
        Me.BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika.EnterStop = False
        Me.BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika, "BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika")
        Me.BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika.Name = "BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika"
        Me.BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika.Properties.Caption = resources.GetString("BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika.Properties.Caption")
        Me.BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika.StyleController = Me.BLayoutControl1
        '
        'BCheckEditGenDavNezlucovatPolozky
        '
        Me.BCheckEditGenDavNezlucovatPolozky.EnterIndex = 0
        Me.BCheckEditGenDavNezlucovatPolozky.EnterStop = False
        Me.BCheckEditGenDavNezlucovatPolozky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenDavNezlucovatPolozky, "BCheckEditGenDavNezlucovatPolozky")
        Me.BCheckEditGenDavNezlucovatPolozky.Name = "BCheckEditGenDavNezlucovatPolozky"
        Me.BCheckEditGenDavNezlucovatPolozky.Properties.Caption = resources.GetString("BCheckEditGenDavNezlucovatPolozky.Properties.Caption")
        Me.BCheckEditGenDavNezlucovatPolozky.StyleController = Me.BLayoutControl1
        '
        'BCheckNezobrazovatUctovnyFormular
        '
        Me.BCheckNezobrazovatUctovnyFormular.EnterIndex = 0
        Me.BCheckNezobrazovatUctovnyFormular.EnterStop = False
        Me.BCheckNezobrazovatUctovnyFormular.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckNezobrazovatUctovnyFormular, "BCheckNezobrazovatUctovnyFormular")
        Me.BCheckNezobrazovatUctovnyFormular.Name = "BCheckNezobrazovatUctovnyFormular"
        Me.BCheckNezobrazovatUctovnyFormular.Properties.Caption = resources.GetString("BCheckNezobrazovatUctovnyFormular.Properties.Caption")
        Me.BCheckNezobrazovatUctovnyFormular.StyleController = Me.BLayoutControl1
        '
        'BCheckEditGenDavDoPoznCisloFA
        '
        Me.BCheckEditGenDavDoPoznCisloFA.EnterIndex = 0
        Me.BCheckEditGenDavDoPoznCisloFA.EnterStop = False
        Me.BCheckEditGenDavDoPoznCisloFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenDavDoPoznCisloFA, "BCheckEditGenDavDoPoznCisloFA")
        Me.BCheckEditGenDavDoPoznCisloFA.Name = "BCheckEditGenDavDoPoznCisloFA"
        Me.BCheckEditGenDavDoPoznCisloFA.Properties.Caption = resources.GetString("BCheckEditGenDavDoPoznCisloFA.Properties.Caption")
        Me.BCheckEditGenDavDoPoznCisloFA.StyleController = Me.BLayoutControl1
        '
        'BCheckEditGenDavZakazkyVsade
        '
        Me.BCheckEditGenDavZakazkyVsade.EnterIndex = 0
        Me.BCheckEditGenDavZakazkyVsade.EnterStop = False
        Me.BCheckEditGenDavZakazkyVsade.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenDavZakazkyVsade, "BCheckEditGenDavZakazkyVsade")
        Me.BCheckEditGenDavZakazkyVsade.Name = "BCheckEditGenDavZakazkyVsade"
        Me.BCheckEditGenDavZakazkyVsade.Properties.Caption = resources.GetString("BCheckEditGenDavZakazkyVsade.Properties.Caption")
        Me.BCheckEditGenDavZakazkyVsade.StyleController = Me.BLayoutControl1
        '
        'BCheckEditGenDavZaokRozdielPripocitat
        '
        Me.BCheckEditGenDavZaokRozdielPripocitat.EnterIndex = 0
        Me.BCheckEditGenDavZaokRozdielPripocitat.EnterStop = False
        Me.BCheckEditGenDavZaokRozdielPripocitat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenDavZaokRozdielPripocitat, "BCheckEditGenDavZaokRozdielPripocitat")
        Me.BCheckEditGenDavZaokRozdielPripocitat.Name = "BCheckEditGenDavZaokRozdielPripocitat"
        Me.BCheckEditGenDavZaokRozdielPripocitat.Properties.Caption = resources.GetString("BCheckEditGenDavZaokRozdielPripocitat.Properties.Caption")
        Me.BCheckEditGenDavZaokRozdielPripocitat.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDruhKR
        '
        Me.BLookUpEditDruhKR.DajLenPrezeranie = False
        Me.BLookUpEditDruhKR.EditValueObject = Nothing
        Me.BLookUpEditDruhKR.EnterIndex = 0
        Me.BLookUpEditDruhKR.EnterMoveNextControl = True
        Me.BLookUpEditDruhKR.EnterStop = False
        Me.BLookUpEditDruhKR.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditDruhKR, "BLookUpEditDruhKR")
        Me.BLookUpEditDruhKR.Name = "BLookUpEditDruhKR"
        Me.BLookUpEditDruhKR.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhKR.NoUpAndDown = True
        Me.BLookUpEditDruhKR.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhKR.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhKR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhKR.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhKR.Properties.NullText = resources.GetString("BLookUpEditDruhKR.Properties.NullText")
        Me.BLookUpEditDruhKR.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhKR.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetKrZisk
        '
        Me.BLookUpEditUcetKrZisk.DajLenPrezeranie = False
        Me.BLookUpEditUcetKrZisk.EditValueObject = Nothing
        Me.BLookUpEditUcetKrZisk.EnterIndex = 0
        Me.BLookUpEditUcetKrZisk.EnterMoveNextControl = True
        Me.BLookUpEditUcetKrZisk.EnterStop = False
        Me.BLookUpEditUcetKrZisk.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditUcetKrZisk, "BLookUpEditUcetKrZisk")
        Me.BLookUpEditUcetKrZisk.Name = "BLookUpEditUcetKrZisk"
        Me.BLookUpEditUcetKrZisk.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetKrZisk.NoUpAndDown = True
        Me.BLookUpEditUcetKrZisk.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetKrZisk.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetKrZisk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetKrZisk.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetKrZisk.Properties.NullText = resources.GetString("BLookUpEditUcetKrZisk.Properties.NullText")
        Me.BLookUpEditUcetKrZisk.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetKrZisk.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetKrStrata
        '
        Me.BLookUpEditUcetKrStrata.DajLenPrezeranie = False
        Me.BLookUpEditUcetKrStrata.EditValueObject = Nothing
        Me.BLookUpEditUcetKrStrata.EnterIndex = 0
        Me.BLookUpEditUcetKrStrata.EnterMoveNextControl = True
        Me.BLookUpEditUcetKrStrata.EnterStop = False
        Me.BLookUpEditUcetKrStrata.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditUcetKrStrata, "BLookUpEditUcetKrStrata")
        Me.BLookUpEditUcetKrStrata.Name = "BLookUpEditUcetKrStrata"
        Me.BLookUpEditUcetKrStrata.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetKrStrata.NoUpAndDown = True
        Me.BLookUpEditUcetKrStrata.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetKrStrata.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetKrStrata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetKrStrata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetKrStrata.Properties.NullText = resources.GetString("BLookUpEditUcetKrStrata.Properties.NullText")
        Me.BLookUpEditUcetKrStrata.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetKrStrata.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDruhZKR
        '
        Me.BLookUpEditDruhZKR.DajLenPrezeranie = False
        Me.BLookUpEditDruhZKR.EditValueObject = Nothing
        Me.BLookUpEditDruhZKR.EnterIndex = 0
        Me.BLookUpEditDruhZKR.EnterMoveNextControl = True
        Me.BLookUpEditDruhZKR.EnterStop = False
        Me.BLookUpEditDruhZKR.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditDruhZKR, "BLookUpEditDruhZKR")
        Me.BLookUpEditDruhZKR.Name = "BLookUpEditDruhZKR"
        Me.BLookUpEditDruhZKR.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhZKR.NoUpAndDown = True
        Me.BLookUpEditDruhZKR.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhZKR.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhZKR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhZKR.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhZKR.Properties.NullText = resources.GetString("BLookUpEditDruhZKR.Properties.NullText")
        Me.BLookUpEditDruhZKR.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhZKR.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetZKrZisk
        '
        Me.BLookUpEditUcetZKrZisk.DajLenPrezeranie = False
        Me.BLookUpEditUcetZKrZisk.EditValueObject = Nothing
        Me.BLookUpEditUcetZKrZisk.EnterIndex = 0
        Me.BLookUpEditUcetZKrZisk.EnterMoveNextControl = True
        Me.BLookUpEditUcetZKrZisk.EnterStop = False
        Me.BLookUpEditUcetZKrZisk.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditUcetZKrZisk, "BLookUpEditUcetZKrZisk")
        Me.BLookUpEditUcetZKrZisk.Name = "BLookUpEditUcetZKrZisk"
        Me.BLookUpEditUcetZKrZisk.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetZKrZisk.NoUpAndDown = True
        Me.BLookUpEditUcetZKrZisk.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetZKrZisk.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetZKrZisk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetZKrZisk.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetZKrZisk.Properties.NullText = resources.GetString("BLookUpEditUcetZKrZisk.Properties.NullText")
        Me.BLookUpEditUcetZKrZisk.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetZKrZisk.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetZKrStrata
        '
        Me.BLookUpEditUcetZKrStrata.DajLenPrezeranie = False
        Me.BLookUpEditUcetZKrStrata.EditValueObject = Nothing
        Me.BLookUpEditUcetZKrStrata.EnterIndex = 0
        Me.BLookUpEditUcetZKrStrata.EnterMoveNextControl = True
        Me.BLookUpEditUcetZKrStrata.EnterStop = False
        Me.BLookUpEditUcetZKrStrata.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditUcetZKrStrata, "BLookUpEditUcetZKrStrata")
        Me.BLookUpEditUcetZKrStrata.Name = "BLookUpEditUcetZKrStrata"
        Me.BLookUpEditUcetZKrStrata.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetZKrStrata.NoUpAndDown = True
        Me.BLookUpEditUcetZKrStrata.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetZKrStrata.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetZKrStrata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetZKrStrata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetZKrStrata.Properties.NullText = resources.GetString("BLookUpEditUcetZKrStrata.Properties.NullText")
        Me.BLookUpEditUcetZKrStrata.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetZKrStrata.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditPohybKrZisk
        '
        Me.BLookUpEditPohybKrZisk.DajLenPrezeranie = False
        Me.BLookUpEditPohybKrZisk.EditValueObject = Nothing
        Me.BLookUpEditPohybKrZisk.EnterIndex = 0
        Me.BLookUpEditPohybKrZisk.EnterMoveNextControl = True
        Me.BLookUpEditPohybKrZisk.EnterStop = False
        Me.BLookUpEditPohybKrZisk.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditPohybKrZisk, "BLookUpEditPohybKrZisk")
        Me.BLookUpEditPohybKrZisk.Name = "BLookUpEditPohybKrZisk"
        Me.BLookUpEditPohybKrZisk.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPohybKrZisk.NoUpAndDown = True
        Me.BLookUpEditPohybKrZisk.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPohybKrZisk.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPohybKrZisk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPohybKrZisk.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPohybKrZisk.Properties.NullText = resources.GetString("BLookUpEditPohybKrZisk.Properties.NullText")
        Me.BLookUpEditPohybKrZisk.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPohybKrZisk.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditPohybKrStrata
        '
        Me.BLookUpEditPohybKrStrata.DajLenPrezeranie = False
        Me.BLookUpEditPohybKrStrata.EditValueObject = Nothing
        Me.BLookUpEditPohybKrStrata.EnterIndex = 0
        Me.BLookUpEditPohybKrStrata.EnterMoveNextControl = True
        Me.BLookUpEditPohybKrStrata.EnterStop = False
        Me.BLookUpEditPohybKrStrata.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditPohybKrStrata, "BLookUpEditPohybKrStrata")
        Me.BLookUpEditPohybKrStrata.Name = "BLookUpEditPohybKrStrata"
        Me.BLookUpEditPohybKrStrata.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPohybKrStrata.NoUpAndDown = True
        Me.BLookUpEditPohybKrStrata.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPohybKrStrata.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPohybKrStrata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPohybKrStrata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPohybKrStrata.Properties.NullText = resources.GetString("BLookUpEditPohybKrStrata.Properties.NullText")
        Me.BLookUpEditPohybKrStrata.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPohybKrStrata.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditPohybZavKrZisk
        '
        Me.BLookUpEditPohybZavKrZisk.DajLenPrezeranie = False
        Me.BLookUpEditPohybZavKrZisk.EditValueObject = Nothing
        Me.BLookUpEditPohybZavKrZisk.EnterIndex = 0
        Me.BLookUpEditPohybZavKrZisk.EnterMoveNextControl = True
        Me.BLookUpEditPohybZavKrZisk.EnterStop = False
        Me.BLookUpEditPohybZavKrZisk.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditPohybZavKrZisk, "BLookUpEditPohybZavKrZisk")
        Me.BLookUpEditPohybZavKrZisk.Name = "BLookUpEditPohybZavKrZisk"
        Me.BLookUpEditPohybZavKrZisk.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPohybZavKrZisk.NoUpAndDown = True
        Me.BLookUpEditPohybZavKrZisk.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPohybZavKrZisk.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPohybZavKrZisk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPohybZavKrZisk.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPohybZavKrZisk.Properties.NullText = resources.GetString("BLookUpEditPohybZavKrZisk.Properties.NullText")
        Me.BLookUpEditPohybZavKrZisk.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPohybZavKrZisk.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditPohybZavKrStrata
        '
        Me.BLookUpEditPohybZavKrStrata.DajLenPrezeranie = False
        Me.BLookUpEditPohybZavKrStrata.EditValueObject = Nothing
        Me.BLookUpEditPohybZavKrStrata.EnterIndex = 0
        Me.BLookUpEditPohybZavKrStrata.EnterMoveNextControl = True
        Me.BLookUpEditPohybZavKrStrata.EnterStop = False
        Me.BLookUpEditPohybZavKrStrata.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditPohybZavKrStrata, "BLookUpEditPohybZavKrStrata")
        Me.BLookUpEditPohybZavKrStrata.Name = "BLookUpEditPohybZavKrStrata"
        Me.BLookUpEditPohybZavKrStrata.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPohybZavKrStrata.NoUpAndDown = True
        Me.BLookUpEditPohybZavKrStrata.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPohybZavKrStrata.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPohybZavKrStrata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPohybZavKrStrata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPohybZavKrStrata.Properties.NullText = resources.GetString("BLookUpEditPohybZavKrStrata.Properties.NullText")
        Me.BLookUpEditPohybZavKrStrata.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPohybZavKrStrata.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.SimpleLabelItem1, Me.LayoutControlItem20, Me.LayoutControlItemUcet1, Me.LayoutControlItemUcet2, Me.EmptySpaceItem3, Me.SimpleLabelItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.SimpleLabelItem3, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.LayoutControlItem5, Me.SimpleLabelItem4, Me.EmptySpaceItem7, Me.LayoutControlItem2, Me.LayoutControlItemUcet3, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.LayoutControlItemUcet4, Me.BLayoutControlItem1, Me.LayoutControlItemPohybKrZisk, Me.LayoutControlItemPohybKrStrata, Me.LayoutControlItemPohybZavKrZisk, Me.LayoutControlItemPohybZavKrStrata, Me.BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika, Me.BLayoutControlItem2, Me.BLayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(618, 471)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckNezobrazovatUctovnyFormular
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(538, 24)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditGenDavDoPoznCisloFA
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(482, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditGenDavZakazkyVsade
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(578, 24)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 41)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(598, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 51)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(598, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(163, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BLookUpEditDruhKR
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 215)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(173, 48)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItemUcet1
        '
        Me.LayoutControlItemUcet1.Control = Me.BLookUpEditUcetKrZisk
        resources.ApplyResources(Me.LayoutControlItemUcet1, "LayoutControlItemUcet1")
        Me.LayoutControlItemUcet1.Location = New System.Drawing.Point(183, 215)
        Me.LayoutControlItemUcet1.Name = "LayoutControlItemUcet1"
        Me.LayoutControlItemUcet1.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItemUcet1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemUcet1.TextSize = New System.Drawing.Size(101, 13)
        Me.LayoutControlItemUcet1.TextToControlDistance = 5
        '
        'LayoutControlItemUcet2
        '
        Me.LayoutControlItemUcet2.Control = Me.BLookUpEditUcetKrStrata
        resources.ApplyResources(Me.LayoutControlItemUcet2, "LayoutControlItemUcet2")
        Me.LayoutControlItemUcet2.Location = New System.Drawing.Point(396, 215)
        Me.LayoutControlItemUcet2.Name = "LayoutControlItemUcet2"
        Me.LayoutControlItemUcet2.Size = New System.Drawing.Size(202, 24)
        Me.LayoutControlItemUcet2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemUcet2.TextSize = New System.Drawing.Size(98, 13)
        Me.LayoutControlItemUcet2.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 188)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(598, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 198)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(598, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(255, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(538, 17)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(60, 24)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(482, 68)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(116, 24)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(578, 92)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(20, 24)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(598, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(173, 215)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(386, 215)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditGenDavZaokRozdielPripocitat
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 362)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(598, 89)
        Me.LayoutControlItem5.TextVisible = False
        Me.LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 273)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(598, 17)
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(260, 13)
        '
        'EmptySpaceItem7
        '
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 263)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(598, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditDruhZKR
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 290)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(173, 48)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItemUcet3
        '
        Me.LayoutControlItemUcet3.Control = Me.BLookUpEditUcetZKrZisk
        resources.ApplyResources(Me.LayoutControlItemUcet3, "LayoutControlItemUcet3")
        Me.LayoutControlItemUcet3.Location = New System.Drawing.Point(183, 290)
        Me.LayoutControlItemUcet3.Name = "LayoutControlItemUcet3"
        Me.LayoutControlItemUcet3.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItemUcet3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemUcet3.TextSize = New System.Drawing.Size(101, 13)
        Me.LayoutControlItemUcet3.TextToControlDistance = 5
        '
        'EmptySpaceItem10
        '
        resources.ApplyResources(Me.EmptySpaceItem10, "EmptySpaceItem10")
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(173, 290)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem11
        '
        resources.ApplyResources(Me.EmptySpaceItem11, "EmptySpaceItem11")
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(386, 290)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemUcet4
        '
        Me.LayoutControlItemUcet4.Control = Me.BLookUpEditUcetZKrStrata
        resources.ApplyResources(Me.LayoutControlItemUcet4, "LayoutControlItemUcet4")
        Me.LayoutControlItemUcet4.Location = New System.Drawing.Point(396, 290)
        Me.LayoutControlItemUcet4.Name = "LayoutControlItemUcet4"
        Me.LayoutControlItemUcet4.Size = New System.Drawing.Size(202, 24)
        Me.LayoutControlItemUcet4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemUcet4.TextSize = New System.Drawing.Size(98, 13)
        Me.LayoutControlItemUcet4.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditGenDavNezlucovatPolozky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(598, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemPohybKrZisk
        '
        Me.LayoutControlItemPohybKrZisk.Control = Me.BLookUpEditPohybKrZisk
        resources.ApplyResources(Me.LayoutControlItemPohybKrZisk, "LayoutControlItemPohybKrZisk")
        Me.LayoutControlItemPohybKrZisk.Location = New System.Drawing.Point(183, 239)
        Me.LayoutControlItemPohybKrZisk.Name = "LayoutControlItemPohybKrZisk"
        Me.LayoutControlItemPohybKrZisk.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItemPohybKrZisk.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPohybKrZisk.TextSize = New System.Drawing.Size(109, 13)
        Me.LayoutControlItemPohybKrZisk.TextToControlDistance = 5
        Me.LayoutControlItemPohybKrZisk.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemPohybKrStrata
        '
        Me.LayoutControlItemPohybKrStrata.Control = Me.BLookUpEditPohybKrStrata
        resources.ApplyResources(Me.LayoutControlItemPohybKrStrata, "LayoutControlItemPohybKrStrata")
        Me.LayoutControlItemPohybKrStrata.Location = New System.Drawing.Point(396, 239)
        Me.LayoutControlItemPohybKrStrata.Name = "LayoutControlItemPohybKrStrata"
        Me.LayoutControlItemPohybKrStrata.Size = New System.Drawing.Size(202, 24)
        Me.LayoutControlItemPohybKrStrata.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPohybKrStrata.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItemPohybKrStrata.TextToControlDistance = 5
        Me.LayoutControlItemPohybKrStrata.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemPohybZavKrZisk
        '
        Me.LayoutControlItemPohybZavKrZisk.Control = Me.BLookUpEditPohybZavKrZisk
        resources.ApplyResources(Me.LayoutControlItemPohybZavKrZisk, "LayoutControlItemPohybZavKrZisk")
        Me.LayoutControlItemPohybZavKrZisk.Location = New System.Drawing.Point(183, 314)
        Me.LayoutControlItemPohybZavKrZisk.Name = "LayoutControlItemPohybZavKrZisk"
        Me.LayoutControlItemPohybZavKrZisk.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItemPohybZavKrZisk.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPohybZavKrZisk.TextSize = New System.Drawing.Size(109, 13)
        Me.LayoutControlItemPohybZavKrZisk.TextToControlDistance = 5
        Me.LayoutControlItemPohybZavKrZisk.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemPohybZavKrStrata
        '
        Me.LayoutControlItemPohybZavKrStrata.Control = Me.BLookUpEditPohybZavKrStrata
        resources.ApplyResources(Me.LayoutControlItemPohybZavKrStrata, "LayoutControlItemPohybZavKrStrata")
        Me.LayoutControlItemPohybZavKrStrata.Location = New System.Drawing.Point(396, 314)
        Me.LayoutControlItemPohybZavKrStrata.Name = "LayoutControlItemPohybZavKrStrata"
        Me.LayoutControlItemPohybZavKrStrata.Size = New System.Drawing.Size(202, 24)
        Me.LayoutControlItemPohybZavKrStrata.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPohybZavKrStrata.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItemPohybZavKrStrata.TextToControlDistance = 5
        Me.LayoutControlItemPohybZavKrStrata.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika
        '
        Me.BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika.Control = Me.BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika
        Me.BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika.Location = New System.Drawing.Point(0, 338)
        Me.BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika.Name = "BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika"
        Me.BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika.Size = New System.Drawing.Size(598, 24)
        Me.BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditGenDavOtacatFiskalUhrady
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 164)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(598, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BCheckEditGenDavZlucitKorekciuDPH
        '
        Me.BCheckEditGenDavZlucitKorekciuDPH.EnterIndex = 0
        Me.BCheckEditGenDavZlucitKorekciuDPH.EnterStop = False
        Me.BCheckEditGenDavZlucitKorekciuDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenDavZlucitKorekciuDPH, "BCheckEditGenDavZlucitKorekciuDPH")
        Me.BCheckEditGenDavZlucitKorekciuDPH.Name = "BCheckEditGenDavZlucitKorekciuDPH"
        Me.BCheckEditGenDavZlucitKorekciuDPH.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditGenDavZlucitKorekciuDPH.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditGenDavZlucitKorekciuDPH
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 140)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(598, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'parOasisUctovanie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parOasisUctovanie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditGenDavOtacatFiskalUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenDavNezlucovatPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckNezobrazovatUctovnyFormular.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenDavDoPoznCisloFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenDavZakazkyVsade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenDavZaokRozdielPripocitat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhKR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetKrZisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetKrStrata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhZKR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetZKrZisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetZKrStrata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPohybKrZisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPohybKrStrata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPohybZavKrZisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPohybZavKrStrata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPohybKrZisk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPohybKrStrata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPohybZavKrZisk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPohybZavKrStrata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenDavZlucitKorekciuDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckNezobrazovatUctovnyFormular As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditGenDavDoPoznCisloFA As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditGenDavZakazkyVsade As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditGenDavZaokRozdielPripocitat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditDruhKR As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcetKrZisk As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcetKrStrata As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcet1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcet2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditDruhZKR As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetZKrZisk As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemUcet3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUcetZKrStrata As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemUcet4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditGenDavNezlucovatPolozky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPohybKrZisk As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemPohybKrZisk As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPohybKrStrata As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemPohybKrStrata As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPohybZavKrZisk As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemPohybZavKrZisk As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPohybZavKrStrata As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemPohybZavKrStrata As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika As bCheckEdit
    Friend WithEvents BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika As bLayoutControlItem
    Friend WithEvents BCheckEditGenDavOtacatFiskalUhrady As bCheckEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem

    Friend WithEvents BCheckEditGenDavZlucitKorekciuDPH As bCheckEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
End Class
