<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasisVyroba
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisVyroba))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditKomponentarNaVP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVyziadatSuhlas = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditOdbytHotovychVyrobkovPodlaObjednavok = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPovolitCiastocneVybavenieVP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditGenerovatUL = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditKoefVR = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditPovolitPrijemHVbezPrevodu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKusovaVyroba = New ObneDor.Fw.Win.bCheckEdit()
        Me.ragStavNaSklade = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditSumovatPolozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditDruhULplus = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetULNV = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetULZSNV = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDruhULminus = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditKoefOPN = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKoefSR = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcCisRad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditKoefMarza = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItemDalsie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.grpRozsirenaVyroba = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdbytPodlaObj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemVyziadatSuhlas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSumovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemUcet2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemUcet1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5a = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditNevyzadovatDatumExpedicieNaPolVP = New ObneDor.Fw.Win.bCheckEdit()
        Me.layNevyzadovatDatumExpedicieNaPolVP = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditKomponentarNaVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyziadatSuhlas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdbytHotovychVyrobkovPodlaObjednavok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPovolitCiastocneVybavenieVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenerovatUL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoefVR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPovolitPrijemHVbezPrevodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKusovaVyroba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ragStavNaSklade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSumovatPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhULplus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetULNV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetULZSNV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhULminus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoefOPN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoefSR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcCisRad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoefMarza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRozsirenaVyroba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdbytPodlaObj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyziadatSuhlas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSumovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNevyzadovatDatumExpedicieNaPolVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNevyzadovatDatumExpedicieNaPolVP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNevyzadovatDatumExpedicieNaPolVP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKomponentarNaVP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyziadatSuhlas)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdbytHotovychVyrobkovPodlaObjednavok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPovolitCiastocneVybavenieVP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenerovatUL)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoefVR)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPovolitPrijemHVbezPrevodu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKusovaVyroba)
        Me.BLayoutControl1.Controls.Add(Me.ragStavNaSklade)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSumovatPolozky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhULplus)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetULNV)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetULZSNV)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhULminus)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoefOPN)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoefSR)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcCisRad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoefMarza)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(920, 261, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditKomponentarNaVP
        '
        Me.BCheckEditKomponentarNaVP.EnterIndex = 0
        Me.BCheckEditKomponentarNaVP.EnterStop = False
        Me.BCheckEditKomponentarNaVP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKomponentarNaVP, "BCheckEditKomponentarNaVP")
        Me.BCheckEditKomponentarNaVP.Name = "BCheckEditKomponentarNaVP"
        Me.BCheckEditKomponentarNaVP.Properties.Caption = resources.GetString("BCheckEditKomponentarNaVP.Properties.Caption")
        Me.BCheckEditKomponentarNaVP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP
        '
        Me.BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP.EnterIndex = 0
        Me.BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP.EnterStop = False
        Me.BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP, "BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP")
        Me.BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP.Name = "BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP"
        Me.BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP.Properties.Caption = resources.GetString("BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP.Properties.Caption")
        Me.BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVyziadatSuhlas
        '
        Me.BCheckEditVyziadatSuhlas.EnterIndex = 0
        Me.BCheckEditVyziadatSuhlas.EnterStop = False
        Me.BCheckEditVyziadatSuhlas.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyziadatSuhlas, "BCheckEditVyziadatSuhlas")
        Me.BCheckEditVyziadatSuhlas.Name = "BCheckEditVyziadatSuhlas"
        Me.BCheckEditVyziadatSuhlas.Properties.Caption = resources.GetString("BCheckEditVyziadatSuhlas.Properties.Caption")
        Me.BCheckEditVyziadatSuhlas.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcTypDokladu
        '
        Me.BLookUpEditXpcTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditXpcTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditXpcTypDokladu.EnterIndex = 0
        Me.BLookUpEditXpcTypDokladu.EnterStop = False
        Me.BLookUpEditXpcTypDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcTypDokladu, "BLookUpEditXpcTypDokladu")
        Me.BLookUpEditXpcTypDokladu.Name = "BLookUpEditXpcTypDokladu"
        Me.BLookUpEditXpcTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTypDokladu.NoUpAndDown = True
        Me.BLookUpEditXpcTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcTypDokladu.Properties.NullText = resources.GetString("BLookUpEditXpcTypDokladu.Properties.NullText")
        Me.BLookUpEditXpcTypDokladu.Properties.NullValuePrompt = resources.GetString("BLookUpEditXpcTypDokladu.Properties.NullValuePrompt")
        Me.BLookUpEditXpcTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BCheckEditOdbytHotovychVyrobkovPodlaObjednavok
        '
        Me.BCheckEditOdbytHotovychVyrobkovPodlaObjednavok.EnterIndex = 0
        Me.BCheckEditOdbytHotovychVyrobkovPodlaObjednavok.EnterStop = False
        Me.BCheckEditOdbytHotovychVyrobkovPodlaObjednavok.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditOdbytHotovychVyrobkovPodlaObjednavok, "BCheckEditOdbytHotovychVyrobkovPodlaObjednavok")
        Me.BCheckEditOdbytHotovychVyrobkovPodlaObjednavok.Name = "BCheckEditOdbytHotovychVyrobkovPodlaObjednavok"
        Me.BCheckEditOdbytHotovychVyrobkovPodlaObjednavok.Properties.Caption = resources.GetString("BCheckEditOdbytHotovychVyrobkovPodlaObjednavok.Properties.Caption")
        Me.BCheckEditOdbytHotovychVyrobkovPodlaObjednavok.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPovolitCiastocneVybavenieVP
        '
        Me.BCheckEditPovolitCiastocneVybavenieVP.EnterIndex = 0
        Me.BCheckEditPovolitCiastocneVybavenieVP.EnterStop = False
        Me.BCheckEditPovolitCiastocneVybavenieVP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPovolitCiastocneVybavenieVP, "BCheckEditPovolitCiastocneVybavenieVP")
        Me.BCheckEditPovolitCiastocneVybavenieVP.Name = "BCheckEditPovolitCiastocneVybavenieVP"
        Me.BCheckEditPovolitCiastocneVybavenieVP.Properties.Caption = resources.GetString("BCheckEditPovolitCiastocneVybavenieVP.Properties.Caption")
        Me.BCheckEditPovolitCiastocneVybavenieVP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditGenerovatUL
        '
        Me.BCheckEditGenerovatUL.EnterIndex = 0
        Me.BCheckEditGenerovatUL.EnterStop = False
        Me.BCheckEditGenerovatUL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenerovatUL, "BCheckEditGenerovatUL")
        Me.BCheckEditGenerovatUL.Name = "BCheckEditGenerovatUL"
        Me.BCheckEditGenerovatUL.Properties.Caption = resources.GetString("BCheckEditGenerovatUL.Properties.Caption")
        Me.BCheckEditGenerovatUL.StyleController = Me.BLayoutControl1
        '
        'BCalcEditKoefVR
        '
        Me.BCalcEditKoefVR.EnterIndex = 0
        Me.BCalcEditKoefVR.EnterStop = False
        Me.BCalcEditKoefVR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKoefVR, "BCalcEditKoefVR")
        Me.BCalcEditKoefVR.Name = "BCalcEditKoefVR"
        Me.BCalcEditKoefVR.NemenitDisabledColor = False
        Me.BCalcEditKoefVR.NezobrazovatKalkulacku = True
        Me.BCalcEditKoefVR.NezobrazovatNulu = False
        Me.BCalcEditKoefVR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKoefVR.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKoefVR.StyleController = Me.BLayoutControl1
        Me.BCalcEditKoefVR.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditPovolitPrijemHVbezPrevodu
        '
        Me.BCheckEditPovolitPrijemHVbezPrevodu.EnterIndex = 0
        Me.BCheckEditPovolitPrijemHVbezPrevodu.EnterStop = False
        Me.BCheckEditPovolitPrijemHVbezPrevodu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPovolitPrijemHVbezPrevodu, "BCheckEditPovolitPrijemHVbezPrevodu")
        Me.BCheckEditPovolitPrijemHVbezPrevodu.Name = "BCheckEditPovolitPrijemHVbezPrevodu"
        Me.BCheckEditPovolitPrijemHVbezPrevodu.Properties.Caption = resources.GetString("BCheckEditPovolitPrijemHVbezPrevodu.Properties.Caption")
        Me.BCheckEditPovolitPrijemHVbezPrevodu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKusovaVyroba
        '
        Me.BCheckEditKusovaVyroba.EnterIndex = 0
        Me.BCheckEditKusovaVyroba.EnterStop = False
        Me.BCheckEditKusovaVyroba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKusovaVyroba, "BCheckEditKusovaVyroba")
        Me.BCheckEditKusovaVyroba.Name = "BCheckEditKusovaVyroba"
        Me.BCheckEditKusovaVyroba.Properties.Caption = resources.GetString("BCheckEditKusovaVyroba.Properties.Caption")
        Me.BCheckEditKusovaVyroba.StyleController = Me.BLayoutControl1
        '
        'ragStavNaSklade
        '
        resources.ApplyResources(Me.ragStavNaSklade, "ragStavNaSklade")
        Me.ragStavNaSklade.HodnotaAutomatickyPamatat = False
        Me.ragStavNaSklade.Name = "ragStavNaSklade"
        Me.ragStavNaSklade.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ragStavNaSklade.Properties.Appearance.Options.UseBackColor = True
        Me.ragStavNaSklade.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ragStavNaSklade.Properties.Columns = 1
        Me.ragStavNaSklade.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragStavNaSklade.Properties.Items"), resources.GetString("ragStavNaSklade.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragStavNaSklade.Properties.Items2"), resources.GetString("ragStavNaSklade.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragStavNaSklade.Properties.Items4"), resources.GetString("ragStavNaSklade.Properties.Items5"))})
        Me.ragStavNaSklade.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSumovatPolozky
        '
        resources.ApplyResources(Me.BCheckEditSumovatPolozky, "BCheckEditSumovatPolozky")
        Me.BCheckEditSumovatPolozky.EnterIndex = 0
        Me.BCheckEditSumovatPolozky.EnterStop = False
        Me.BCheckEditSumovatPolozky.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSumovatPolozky.Name = "BCheckEditSumovatPolozky"
        Me.BCheckEditSumovatPolozky.Properties.Caption = resources.GetString("BCheckEditSumovatPolozky.Properties.Caption")
        Me.BCheckEditSumovatPolozky.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDruhULplus
        '
        Me.BLookUpEditDruhULplus.DajLenPrezeranie = False
        Me.BLookUpEditDruhULplus.EditValueObject = Nothing
        Me.BLookUpEditDruhULplus.EnterIndex = 0
        Me.BLookUpEditDruhULplus.EnterMoveNextControl = True
        Me.BLookUpEditDruhULplus.EnterStop = False
        Me.BLookUpEditDruhULplus.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditDruhULplus, "BLookUpEditDruhULplus")
        Me.BLookUpEditDruhULplus.Name = "BLookUpEditDruhULplus"
        Me.BLookUpEditDruhULplus.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhULplus.NoUpAndDown = True
        Me.BLookUpEditDruhULplus.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhULplus.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhULplus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhULplus.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhULplus.Properties.NullText = resources.GetString("BLookUpEditDruhULplus.Properties.NullText")
        Me.BLookUpEditDruhULplus.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhULplus.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetULNV
        '
        Me.BLookUpEditUcetULNV.DajLenPrezeranie = False
        Me.BLookUpEditUcetULNV.EditValueObject = Nothing
        Me.BLookUpEditUcetULNV.EnterIndex = 0
        Me.BLookUpEditUcetULNV.EnterMoveNextControl = True
        Me.BLookUpEditUcetULNV.EnterStop = False
        Me.BLookUpEditUcetULNV.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditUcetULNV, "BLookUpEditUcetULNV")
        Me.BLookUpEditUcetULNV.Name = "BLookUpEditUcetULNV"
        Me.BLookUpEditUcetULNV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetULNV.NoUpAndDown = True
        Me.BLookUpEditUcetULNV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetULNV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetULNV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetULNV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetULNV.Properties.NullText = resources.GetString("BLookUpEditUcetULNV.Properties.NullText")
        Me.BLookUpEditUcetULNV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetULNV.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetULZSNV
        '
        Me.BLookUpEditUcetULZSNV.DajLenPrezeranie = False
        Me.BLookUpEditUcetULZSNV.EditValueObject = Nothing
        Me.BLookUpEditUcetULZSNV.EnterIndex = 0
        Me.BLookUpEditUcetULZSNV.EnterMoveNextControl = True
        Me.BLookUpEditUcetULZSNV.EnterStop = False
        Me.BLookUpEditUcetULZSNV.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditUcetULZSNV, "BLookUpEditUcetULZSNV")
        Me.BLookUpEditUcetULZSNV.Name = "BLookUpEditUcetULZSNV"
        Me.BLookUpEditUcetULZSNV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetULZSNV.NoUpAndDown = True
        Me.BLookUpEditUcetULZSNV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetULZSNV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetULZSNV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetULZSNV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetULZSNV.Properties.NullText = resources.GetString("BLookUpEditUcetULZSNV.Properties.NullText")
        Me.BLookUpEditUcetULZSNV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetULZSNV.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDruhULminus
        '
        Me.BLookUpEditDruhULminus.DajLenPrezeranie = False
        Me.BLookUpEditDruhULminus.EditValueObject = Nothing
        Me.BLookUpEditDruhULminus.EnterIndex = 0
        Me.BLookUpEditDruhULminus.EnterMoveNextControl = True
        Me.BLookUpEditDruhULminus.EnterStop = False
        Me.BLookUpEditDruhULminus.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditDruhULminus, "BLookUpEditDruhULminus")
        Me.BLookUpEditDruhULminus.Name = "BLookUpEditDruhULminus"
        Me.BLookUpEditDruhULminus.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhULminus.NoUpAndDown = True
        Me.BLookUpEditDruhULminus.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhULminus.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhULminus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhULminus.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhULminus.Properties.NullText = resources.GetString("BLookUpEditDruhULminus.Properties.NullText")
        Me.BLookUpEditDruhULminus.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhULminus.VypniTriBodkyTlacitka = False
        '
        'BCalcEditKoefOPN
        '
        Me.BCalcEditKoefOPN.EnterIndex = 0
        Me.BCalcEditKoefOPN.EnterStop = False
        Me.BCalcEditKoefOPN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKoefOPN, "BCalcEditKoefOPN")
        Me.BCalcEditKoefOPN.Name = "BCalcEditKoefOPN"
        Me.BCalcEditKoefOPN.NemenitDisabledColor = False
        Me.BCalcEditKoefOPN.NezobrazovatKalkulacku = True
        Me.BCalcEditKoefOPN.NezobrazovatNulu = False
        Me.BCalcEditKoefOPN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKoefOPN.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKoefOPN.StyleController = Me.BLayoutControl1
        Me.BCalcEditKoefOPN.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKoefSR
        '
        Me.BCalcEditKoefSR.EnterIndex = 0
        Me.BCalcEditKoefSR.EnterStop = False
        Me.BCalcEditKoefSR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKoefSR, "BCalcEditKoefSR")
        Me.BCalcEditKoefSR.Name = "BCalcEditKoefSR"
        Me.BCalcEditKoefSR.NemenitDisabledColor = False
        Me.BCalcEditKoefSR.NezobrazovatKalkulacku = True
        Me.BCalcEditKoefSR.NezobrazovatNulu = False
        Me.BCalcEditKoefSR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKoefSR.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKoefSR.StyleController = Me.BLayoutControl1
        Me.BCalcEditKoefSR.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcCisRad
        '
        Me.BLookUpEditXpcCisRad.DajLenPrezeranie = False
        Me.BLookUpEditXpcCisRad.EditValueObject = Nothing
        Me.BLookUpEditXpcCisRad.EnterIndex = 0
        Me.BLookUpEditXpcCisRad.EnterMoveNextControl = True
        Me.BLookUpEditXpcCisRad.EnterStop = False
        Me.BLookUpEditXpcCisRad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcCisRad, "BLookUpEditXpcCisRad")
        Me.BLookUpEditXpcCisRad.Name = "BLookUpEditXpcCisRad"
        Me.BLookUpEditXpcCisRad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcCisRad.NoUpAndDown = True
        Me.BLookUpEditXpcCisRad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcCisRad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcCisRad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcCisRad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcCisRad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcCisRad.Properties.NullText = resources.GetString("BLookUpEditXpcCisRad.Properties.NullText")
        Me.BLookUpEditXpcCisRad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcCisRad.VypniTriBodkyTlacitka = False
        '
        'BCalcEditKoefMarza
        '
        Me.BCalcEditKoefMarza.EnterIndex = 0
        Me.BCalcEditKoefMarza.EnterStop = False
        Me.BCalcEditKoefMarza.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKoefMarza, "BCalcEditKoefMarza")
        Me.BCalcEditKoefMarza.Name = "BCalcEditKoefMarza"
        Me.BCalcEditKoefMarza.NemenitDisabledColor = False
        Me.BCalcEditKoefMarza.NezobrazovatKalkulacku = True
        Me.BCalcEditKoefMarza.NezobrazovatNulu = False
        Me.BCalcEditKoefMarza.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKoefMarza.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKoefMarza.StyleController = Me.BLayoutControl1
        Me.BCalcEditKoefMarza.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditKusovaVyroba
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(675, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItemDalsie, Me.BEmptySpaceItem3, Me.BLayoutControlItemTypDokladu, Me.BEmptySpaceItem2, Me.grpRozsirenaVyroba, Me.EmptySpaceItem14})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(695, 627)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleLabelItemDalsie
        '
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemDalsie.Location = New System.Drawing.Point(0, 516)
        Me.SimpleLabelItemDalsie.Name = "SimpleLabelItemDalsie"
        Me.SimpleLabelItemDalsie.Size = New System.Drawing.Size(675, 17)
        resources.ApplyResources(Me.SimpleLabelItemDalsie, "SimpleLabelItemDalsie")
        Me.SimpleLabelItemDalsie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemDalsie.TextSize = New System.Drawing.Size(527, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(308, 533)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(367, 24)
        '
        'BLayoutControlItemTypDokladu
        '
        Me.BLayoutControlItemTypDokladu.Control = Me.BLookUpEditXpcTypDokladu
        Me.BLayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 533)
        Me.BLayoutControlItemTypDokladu.Name = "BLayoutControlItemTypDokladu"
        Me.BLayoutControlItemTypDokladu.Size = New System.Drawing.Size(308, 24)
        resources.ApplyResources(Me.BLayoutControlItemTypDokladu, "BLayoutControlItemTypDokladu")
        Me.BLayoutControlItemTypDokladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(140, 13)
        Me.BLayoutControlItemTypDokladu.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 557)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(675, 50)
        '
        'grpRozsirenaVyroba
        '
        Me.grpRozsirenaVyroba.GroupBordersVisible = False
        Me.grpRozsirenaVyroba.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem8, Me.BLayoutControlItem7, Me.BLayoutControlItemOdbytPodlaObj, Me.EmptySpaceItem1, Me.EmptySpaceItem7, Me.SimpleLabelItem3, Me.BLayoutControlItem10, Me.EmptySpaceItem5, Me.EmptySpaceItem3, Me.BLayoutControlItem6, Me.EmptySpaceItem12, Me.BLayoutControlItem5, Me.EmptySpaceItem8, Me.BLayoutControlItem4, Me.SimpleLabelItem1, Me.EmptySpaceItem2, Me.BLayoutControlItem2, Me.BEmptySpaceItem7, Me.BEmptySpaceItem4, Me.BLayoutControlItemVyziadatSuhlas, Me.BEmptySpaceItem5, Me.BEmptySpaceItem6, Me.BLayoutControlItem9, Me.LayoutControlItemSumovat, Me.EmptySpaceItem4, Me.SimpleLabelItem4, Me.EmptySpaceItem13, Me.EmptySpaceItem9, Me.EmptySpaceItem11, Me.EmptySpaceItem10, Me.LayoutControlItemUcet2, Me.LayoutControlItemUcet1, Me.LayoutControlItem1, Me.LayoutControlItem20, Me.LayoutControlItem5a, Me.EmptySpaceItem6, Me.BLayoutControlItem11, Me.layNevyzadovatDatumExpedicieNaPolVP})
        Me.grpRozsirenaVyroba.Location = New System.Drawing.Point(0, 0)
        Me.grpRozsirenaVyroba.Name = "grpRozsirenaVyroba"
        Me.grpRozsirenaVyroba.Size = New System.Drawing.Size(675, 506)
        resources.ApplyResources(Me.grpRozsirenaVyroba, "grpRozsirenaVyroba")
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(675, 17)
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(231, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditPovolitPrijemHVbezPrevodu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(675, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditPovolitCiastocneVybavenieVP
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(675, 24)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditGenerovatUL
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(675, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItemOdbytPodlaObj
        '
        Me.BLayoutControlItemOdbytPodlaObj.Control = Me.BCheckEditOdbytHotovychVyrobkovPodlaObjednavok
        Me.BLayoutControlItemOdbytPodlaObj.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItemOdbytPodlaObj.Name = "BLayoutControlItemOdbytPodlaObj"
        Me.BLayoutControlItemOdbytPodlaObj.Size = New System.Drawing.Size(675, 24)
        Me.BLayoutControlItemOdbytPodlaObj.TextVisible = False
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 137)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(675, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(511, 164)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(164, 24)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 147)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(675, 17)
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(339, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditKoefMarza
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(369, 164)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(142, 24)
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(29, 13)
        Me.BLayoutControlItem10.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(359, 164)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem3
        '
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 188)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(675, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditKoefSR
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(245, 164)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(114, 24)
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(13, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(235, 164)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditKoefOPN
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(118, 164)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(117, 24)
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(21, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(108, 164)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditKoefVR
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 164)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(108, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(13, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 198)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(675, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(458, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 215)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(675, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.ragStavNaSklade
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 225)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(0, 86)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(164, 86)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(237, 86)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Right
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(160, 13)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(237, 225)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(12, 86)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(249, 225)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(426, 21)
        '
        'BLayoutControlItemVyziadatSuhlas
        '
        Me.BLayoutControlItemVyziadatSuhlas.Control = Me.BCheckEditVyziadatSuhlas
        Me.BLayoutControlItemVyziadatSuhlas.Location = New System.Drawing.Point(249, 246)
        Me.BLayoutControlItemVyziadatSuhlas.Name = "BLayoutControlItemVyziadatSuhlas"
        Me.BLayoutControlItemVyziadatSuhlas.Size = New System.Drawing.Size(426, 24)
        Me.BLayoutControlItemVyziadatSuhlas.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemVyziadatSuhlas.TextToControlDistance = 0
        Me.BLayoutControlItemVyziadatSuhlas.TextVisible = False
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(249, 270)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(426, 20)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(249, 290)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(426, 21)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 359)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(675, 24)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'LayoutControlItemSumovat
        '
        Me.LayoutControlItemSumovat.Control = Me.BCheckEditSumovatPolozky
        resources.ApplyResources(Me.LayoutControlItemSumovat, "LayoutControlItemSumovat")
        Me.LayoutControlItemSumovat.Location = New System.Drawing.Point(0, 335)
        Me.LayoutControlItemSumovat.Name = "LayoutControlItemSumovat"
        Me.LayoutControlItemSumovat.Size = New System.Drawing.Size(675, 24)
        Me.LayoutControlItemSumovat.TextVisible = False
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 383)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(675, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 393)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(675, 17)
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(136, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(308, 410)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(367, 24)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(308, 434)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(367, 24)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(308, 458)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(367, 24)
        '
        'EmptySpaceItem10
        '
        resources.ApplyResources(Me.EmptySpaceItem10, "EmptySpaceItem10")
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(308, 482)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemUcet2
        '
        Me.LayoutControlItemUcet2.Control = Me.BLookUpEditUcetULZSNV
        resources.ApplyResources(Me.LayoutControlItemUcet2, "LayoutControlItemUcet2")
        Me.LayoutControlItemUcet2.Location = New System.Drawing.Point(318, 482)
        Me.LayoutControlItemUcet2.Name = "LayoutControlItemUcet2"
        Me.LayoutControlItemUcet2.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItemUcet2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemUcet2.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemUcet2.TextToControlDistance = 5
        '
        'LayoutControlItemUcet1
        '
        Me.LayoutControlItemUcet1.Control = Me.BLookUpEditUcetULNV
        resources.ApplyResources(Me.LayoutControlItemUcet1, "LayoutControlItemUcet1")
        Me.LayoutControlItemUcet1.Location = New System.Drawing.Point(0, 482)
        Me.LayoutControlItemUcet1.Name = "LayoutControlItemUcet1"
        Me.LayoutControlItemUcet1.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItemUcet1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemUcet1.TextSize = New System.Drawing.Size(140, 13)
        Me.LayoutControlItemUcet1.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditDruhULminus
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 458)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(140, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BLookUpEditDruhULplus
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 434)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(140, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        '
        'LayoutControlItem5a
        '
        Me.LayoutControlItem5a.Control = Me.BLookUpEditXpcCisRad
        resources.ApplyResources(Me.LayoutControlItem5a, "LayoutControlItem5a")
        Me.LayoutControlItem5a.Location = New System.Drawing.Point(0, 410)
        Me.LayoutControlItem5a.Name = "LayoutControlItem5a"
        Me.LayoutControlItem5a.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem5a.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5a.TextSize = New System.Drawing.Size(53, 13)
        Me.LayoutControlItem5a.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(578, 482)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(97, 24)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCheckEditKomponentarNaVP
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 311)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(675, 24)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 506)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(675, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BCheckEditNevyzadovatDatumExpedicieNaPolVP
        '
        Me.BCheckEditNevyzadovatDatumExpedicieNaPolVP.EnterIndex = 0
        Me.BCheckEditNevyzadovatDatumExpedicieNaPolVP.EnterStop = False
        Me.BCheckEditNevyzadovatDatumExpedicieNaPolVP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNevyzadovatDatumExpedicieNaPolVP, "BCheckEditNevyzadovatDatumExpedicieNaPolVP")
        Me.BCheckEditNevyzadovatDatumExpedicieNaPolVP.Name = "BCheckEditNevyzadovatDatumExpedicieNaPolVP"
        Me.BCheckEditNevyzadovatDatumExpedicieNaPolVP.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditNevyzadovatDatumExpedicieNaPolVP.StyleController = Me.BLayoutControl1
        '
        'layNevyzadovatDatumExpedicieNaPolVP
        '
        Me.layNevyzadovatDatumExpedicieNaPolVP.Control = Me.BCheckEditNevyzadovatDatumExpedicieNaPolVP
        Me.layNevyzadovatDatumExpedicieNaPolVP.Location = New System.Drawing.Point(0, 113)
        Me.layNevyzadovatDatumExpedicieNaPolVP.Name = "layNevyzadovatDatumExpedicieNaPolVP"
        Me.layNevyzadovatDatumExpedicieNaPolVP.Size = New System.Drawing.Size(675, 24)
        resources.ApplyResources(Me.layNevyzadovatDatumExpedicieNaPolVP, "layNevyzadovatDatumExpedicieNaPolVP")
        Me.layNevyzadovatDatumExpedicieNaPolVP.TextVisible = False
        '
        'parOasisVyroba
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parOasisVyroba"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditKomponentarNaVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyziadatSuhlas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdbytHotovychVyrobkovPodlaObjednavok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPovolitCiastocneVybavenieVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenerovatUL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoefVR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPovolitPrijemHVbezPrevodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKusovaVyroba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ragStavNaSklade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSumovatPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhULplus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetULNV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetULZSNV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhULminus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoefOPN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoefSR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcCisRad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoefMarza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRozsirenaVyroba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdbytPodlaObj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyziadatSuhlas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSumovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNevyzadovatDatumExpedicieNaPolVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNevyzadovatDatumExpedicieNaPolVP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditSumovatPolozky As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemSumovat As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents ragStavNaSklade As Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditKusovaVyroba As Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditDruhULplus As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetULNV As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemUcet1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetULZSNV As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemUcet2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditDruhULminus As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPovolitPrijemHVbezPrevodu As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditKoefVR As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKoefOPN As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKoefSR As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditGenerovatUL As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcCisRad As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem5a As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPovolitCiastocneVybavenieVP As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditOdbytHotovychVyrobkovPodlaObjednavok As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemOdbytPodlaObj As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemDalsie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcTypDokladu As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemTypDokladu As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyziadatSuhlas As Fw.Win.bCheckEdit
    Friend WithEvents BEmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItemVyziadatSuhlas As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKoefMarza As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpRozsirenaVyroba As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditKomponentarNaVP As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNevyzadovatDatumExpedicieNaPolVP As Fw.Win.bCheckEdit
    Friend WithEvents layNevyzadovatDatumExpedicieNaPolVP As Fw.Win.bLayoutControlItem
End Class
