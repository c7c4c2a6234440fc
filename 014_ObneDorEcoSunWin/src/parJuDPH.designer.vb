<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parJuDPH
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parJuDPH))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPercentoKrateniaZakladu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcPohybDPHKoef = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcPohybBezKrateniaZakladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcPohybDPH = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcPobytZaklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditPercentoKrateniaBezZakladu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPercentoKratenia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKoeficientP = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKoeficientK = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditUcetKoefPrijem = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetKoefVydaj = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditAgendaKK = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditKoeficientUseknutNaStotiny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxRozuctovanieUhrad = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxPoradieUhrad = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditPreplatokPrijem = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditPreplatokVydaj = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layKoefPriebezny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKoefKoncorocny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemKoeficientUseknutNaStotiny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layBImageComboBoxRozuctovanieUhrad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layBImageComboBoxPoradieUhrad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layBLookUpEditPreplatokPrijem = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layBLookUpEditPreplatokVydaj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPercentoKrateniaZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPohybDPHKoef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPohybBezKrateniaZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPohybDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPobytZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercentoKrateniaBezZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercentoKratenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoeficientP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoeficientK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetKoefPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetKoefVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditAgendaKK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKoeficientUseknutNaStotiny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxRozuctovanieUhrad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxPoradieUhrad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPreplatokPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPreplatokVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKoefPriebezny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKoefKoncorocny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKoeficientUseknutNaStotiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBImageComboBoxRozuctovanieUhrad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBImageComboBoxPoradieUhrad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBLookUpEditPreplatokPrijem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBLookUpEditPreplatokVydaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoKrateniaZakladu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPohybDPHKoef)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPohybBezKrateniaZakladu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPohybDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPobytZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoKrateniaBezZakladu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoKratenia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoeficientP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoeficientK)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetKoefPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetKoefVydaj)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditAgendaKK)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKoeficientUseknutNaStotiny)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxRozuctovanieUhrad)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxPoradieUhrad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPreplatokPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPreplatokVydaj)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(817, 283, 630, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditPercentoKrateniaZakladu
        '
        Me.BCalcEditPercentoKrateniaZakladu.EnterIndex = 0
        Me.BCalcEditPercentoKrateniaZakladu.EnterStop = False
        Me.BCalcEditPercentoKrateniaZakladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercentoKrateniaZakladu, "BCalcEditPercentoKrateniaZakladu")
        Me.BCalcEditPercentoKrateniaZakladu.Name = "BCalcEditPercentoKrateniaZakladu"
        Me.BCalcEditPercentoKrateniaZakladu.NemenitDisabledColor = False
        Me.BCalcEditPercentoKrateniaZakladu.NezobrazovatKalkulacku = True
        Me.BCalcEditPercentoKrateniaZakladu.NezobrazovatNulu = False
        Me.BCalcEditPercentoKrateniaZakladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercentoKrateniaZakladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercentoKrateniaZakladu.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercentoKrateniaZakladu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcPohybDPHKoef
        '
        Me.BLookUpEditXpcPohybDPHKoef.DajLenPrezeranie = False
        Me.BLookUpEditXpcPohybDPHKoef.EditValueObject = Nothing
        Me.BLookUpEditXpcPohybDPHKoef.EnterIndex = 0
        Me.BLookUpEditXpcPohybDPHKoef.EnterStop = False
        Me.BLookUpEditXpcPohybDPHKoef.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPohybDPHKoef, "BLookUpEditXpcPohybDPHKoef")
        Me.BLookUpEditXpcPohybDPHKoef.Name = "BLookUpEditXpcPohybDPHKoef"
        Me.BLookUpEditXpcPohybDPHKoef.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPohybDPHKoef.NoUpAndDown = True
        Me.BLookUpEditXpcPohybDPHKoef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPohybDPHKoef.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcPohybDPHKoef.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPohybDPHKoef.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcPohybBezKrateniaZakladu
        '
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.DajLenPrezeranie = False
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.EditValueObject = Nothing
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.EnterIndex = 0
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.EnterMoveNextControl = True
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.EnterStop = False
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPohybBezKrateniaZakladu, "BLookUpEditXpcPohybBezKrateniaZakladu")
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.Name = "BLookUpEditXpcPohybBezKrateniaZakladu"
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.NoUpAndDown = True
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPohybBezKrateniaZakladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPohybBezKrateniaZakladu.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcPohybDPH
        '
        Me.BLookUpEditXpcPohybDPH.DajLenPrezeranie = False
        Me.BLookUpEditXpcPohybDPH.EditValueObject = Nothing
        Me.BLookUpEditXpcPohybDPH.EnterIndex = 0
        Me.BLookUpEditXpcPohybDPH.EnterStop = False
        Me.BLookUpEditXpcPohybDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPohybDPH, "BLookUpEditXpcPohybDPH")
        Me.BLookUpEditXpcPohybDPH.Name = "BLookUpEditXpcPohybDPH"
        Me.BLookUpEditXpcPohybDPH.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPohybDPH.NoUpAndDown = True
        Me.BLookUpEditXpcPohybDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPohybDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcPohybDPH.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPohybDPH.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcPobytZaklad
        '
        Me.BLookUpEditXpcPobytZaklad.DajLenPrezeranie = False
        Me.BLookUpEditXpcPobytZaklad.EditValueObject = Nothing
        Me.BLookUpEditXpcPobytZaklad.EnterIndex = 0
        Me.BLookUpEditXpcPobytZaklad.EnterStop = False
        Me.BLookUpEditXpcPobytZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPobytZaklad, "BLookUpEditXpcPobytZaklad")
        Me.BLookUpEditXpcPobytZaklad.Name = "BLookUpEditXpcPobytZaklad"
        Me.BLookUpEditXpcPobytZaklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPobytZaklad.NoUpAndDown = True
        Me.BLookUpEditXpcPobytZaklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPobytZaklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcPobytZaklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPobytZaklad.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPercentoKrateniaBezZakladu
        '
        Me.BCalcEditPercentoKrateniaBezZakladu.EnterIndex = 0
        Me.BCalcEditPercentoKrateniaBezZakladu.EnterStop = False
        Me.BCalcEditPercentoKrateniaBezZakladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercentoKrateniaBezZakladu, "BCalcEditPercentoKrateniaBezZakladu")
        Me.BCalcEditPercentoKrateniaBezZakladu.Name = "BCalcEditPercentoKrateniaBezZakladu"
        Me.BCalcEditPercentoKrateniaBezZakladu.NemenitDisabledColor = False
        Me.BCalcEditPercentoKrateniaBezZakladu.NezobrazovatKalkulacku = True
        Me.BCalcEditPercentoKrateniaBezZakladu.NezobrazovatNulu = False
        Me.BCalcEditPercentoKrateniaBezZakladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercentoKrateniaBezZakladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercentoKrateniaBezZakladu.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercentoKrateniaBezZakladu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPercentoKratenia
        '
        Me.BCalcEditPercentoKratenia.EnterIndex = 0
        Me.BCalcEditPercentoKratenia.EnterStop = False
        Me.BCalcEditPercentoKratenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercentoKratenia, "BCalcEditPercentoKratenia")
        Me.BCalcEditPercentoKratenia.Name = "BCalcEditPercentoKratenia"
        Me.BCalcEditPercentoKratenia.NemenitDisabledColor = False
        Me.BCalcEditPercentoKratenia.NezobrazovatKalkulacku = True
        Me.BCalcEditPercentoKratenia.NezobrazovatNulu = False
        Me.BCalcEditPercentoKratenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercentoKratenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercentoKratenia.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercentoKratenia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKoeficientP
        '
        Me.BCalcEditKoeficientP.EnterIndex = 0
        Me.BCalcEditKoeficientP.EnterStop = False
        Me.BCalcEditKoeficientP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKoeficientP, "BCalcEditKoeficientP")
        Me.BCalcEditKoeficientP.Name = "BCalcEditKoeficientP"
        Me.BCalcEditKoeficientP.NemenitDisabledColor = False
        Me.BCalcEditKoeficientP.NezobrazovatKalkulacku = True
        Me.BCalcEditKoeficientP.NezobrazovatNulu = False
        Me.BCalcEditKoeficientP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKoeficientP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKoeficientP.StyleController = Me.BLayoutControl1
        Me.BCalcEditKoeficientP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKoeficientK
        '
        Me.BCalcEditKoeficientK.EnterIndex = 0
        Me.BCalcEditKoeficientK.EnterStop = False
        Me.BCalcEditKoeficientK.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKoeficientK, "BCalcEditKoeficientK")
        Me.BCalcEditKoeficientK.Name = "BCalcEditKoeficientK"
        Me.BCalcEditKoeficientK.NemenitDisabledColor = False
        Me.BCalcEditKoeficientK.NezobrazovatKalkulacku = True
        Me.BCalcEditKoeficientK.NezobrazovatNulu = False
        Me.BCalcEditKoeficientK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKoeficientK.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKoeficientK.StyleController = Me.BLayoutControl1
        Me.BCalcEditKoeficientK.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditUcetKoefPrijem
        '
        Me.BLookUpEditUcetKoefPrijem.DajLenPrezeranie = False
        Me.BLookUpEditUcetKoefPrijem.EditValueObject = Nothing
        Me.BLookUpEditUcetKoefPrijem.EnterIndex = 0
        Me.BLookUpEditUcetKoefPrijem.EnterStop = False
        Me.BLookUpEditUcetKoefPrijem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetKoefPrijem, "BLookUpEditUcetKoefPrijem")
        Me.BLookUpEditUcetKoefPrijem.Name = "BLookUpEditUcetKoefPrijem"
        Me.BLookUpEditUcetKoefPrijem.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetKoefPrijem.NoUpAndDown = True
        Me.BLookUpEditUcetKoefPrijem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetKoefPrijem.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetKoefPrijem.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetKoefPrijem.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetKoefVydaj
        '
        Me.BLookUpEditUcetKoefVydaj.DajLenPrezeranie = False
        Me.BLookUpEditUcetKoefVydaj.EditValueObject = Nothing
        Me.BLookUpEditUcetKoefVydaj.EnterIndex = 0
        Me.BLookUpEditUcetKoefVydaj.EnterStop = False
        Me.BLookUpEditUcetKoefVydaj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetKoefVydaj, "BLookUpEditUcetKoefVydaj")
        Me.BLookUpEditUcetKoefVydaj.Name = "BLookUpEditUcetKoefVydaj"
        Me.BLookUpEditUcetKoefVydaj.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetKoefVydaj.NoUpAndDown = True
        Me.BLookUpEditUcetKoefVydaj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetKoefVydaj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetKoefVydaj.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetKoefVydaj.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditAgendaKK
        '
        Me.BLookUpEditAgendaKK.DajLenPrezeranie = False
        Me.BLookUpEditAgendaKK.EditValueObject = Nothing
        Me.BLookUpEditAgendaKK.EnterIndex = 0
        Me.BLookUpEditAgendaKK.EnterStop = False
        Me.BLookUpEditAgendaKK.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditAgendaKK, "BLookUpEditAgendaKK")
        Me.BLookUpEditAgendaKK.Name = "BLookUpEditAgendaKK"
        Me.BLookUpEditAgendaKK.NoCriteriaAutoHodnota = False
        Me.BLookUpEditAgendaKK.NoUpAndDown = True
        Me.BLookUpEditAgendaKK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditAgendaKK.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditAgendaKK.StyleController = Me.BLayoutControl1
        Me.BLookUpEditAgendaKK.VypniTriBodkyTlacitka = False
        '
        'BCheckEditKoeficientUseknutNaStotiny
        '
        Me.BCheckEditKoeficientUseknutNaStotiny.EnterIndex = 0
        Me.BCheckEditKoeficientUseknutNaStotiny.EnterStop = False
        Me.BCheckEditKoeficientUseknutNaStotiny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKoeficientUseknutNaStotiny, "BCheckEditKoeficientUseknutNaStotiny")
        Me.BCheckEditKoeficientUseknutNaStotiny.Name = "BCheckEditKoeficientUseknutNaStotiny"
        Me.BCheckEditKoeficientUseknutNaStotiny.Properties.Caption = resources.GetString("BCheckEditKoeficientUseknutNaStotiny.Properties.Caption")
        Me.BCheckEditKoeficientUseknutNaStotiny.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxRozuctovanieUhrad
        '
        Me.BImageComboBoxRozuctovanieUhrad.EnterIndex = 0
        Me.BImageComboBoxRozuctovanieUhrad.EnterStop = False
        Me.BImageComboBoxRozuctovanieUhrad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxRozuctovanieUhrad, "BImageComboBoxRozuctovanieUhrad")
        Me.BImageComboBoxRozuctovanieUhrad.Name = "BImageComboBoxRozuctovanieUhrad"
        Me.BImageComboBoxRozuctovanieUhrad.NoUpAndDown = True
        Me.BImageComboBoxRozuctovanieUhrad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxRozuctovanieUhrad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxRozuctovanieUhrad.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxPoradieUhrad
        '
        Me.BImageComboBoxPoradieUhrad.EnterIndex = 0
        Me.BImageComboBoxPoradieUhrad.EnterStop = False
        Me.BImageComboBoxPoradieUhrad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxPoradieUhrad, "BImageComboBoxPoradieUhrad")
        Me.BImageComboBoxPoradieUhrad.Name = "BImageComboBoxPoradieUhrad"
        Me.BImageComboBoxPoradieUhrad.NoUpAndDown = True
        Me.BImageComboBoxPoradieUhrad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxPoradieUhrad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxPoradieUhrad.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPreplatokPrijem
        '
        Me.BLookUpEditPreplatokPrijem.DajLenPrezeranie = False
        Me.BLookUpEditPreplatokPrijem.EditValueObject = Nothing
        Me.BLookUpEditPreplatokPrijem.EnterIndex = 0
        Me.BLookUpEditPreplatokPrijem.EnterStop = False
        Me.BLookUpEditPreplatokPrijem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPreplatokPrijem, "BLookUpEditPreplatokPrijem")
        Me.BLookUpEditPreplatokPrijem.Name = "BLookUpEditPreplatokPrijem"
        Me.BLookUpEditPreplatokPrijem.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPreplatokPrijem.NoUpAndDown = True
        Me.BLookUpEditPreplatokPrijem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPreplatokPrijem.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPreplatokPrijem.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPreplatokPrijem.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditPreplatokVydaj
        '
        Me.BLookUpEditPreplatokVydaj.DajLenPrezeranie = False
        Me.BLookUpEditPreplatokVydaj.EditValueObject = Nothing
        Me.BLookUpEditPreplatokVydaj.EnterIndex = 0
        Me.BLookUpEditPreplatokVydaj.EnterStop = False
        Me.BLookUpEditPreplatokVydaj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPreplatokVydaj, "BLookUpEditPreplatokVydaj")
        Me.BLookUpEditPreplatokVydaj.Name = "BLookUpEditPreplatokVydaj"
        Me.BLookUpEditPreplatokVydaj.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPreplatokVydaj.NoUpAndDown = True
        Me.BLookUpEditPreplatokVydaj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPreplatokVydaj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPreplatokVydaj.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPreplatokVydaj.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem4, Me.layKoefPriebezny, Me.SimpleLabelItem5, Me.EmptySpaceItem1, Me.BLayoutControlItem10, Me.layKoefKoncorocny, Me.EmptySpaceItem2, Me.EmptySpaceItem9, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.SimpleLabelItem6, Me.EmptySpaceItem10, Me.BLayoutControlItem16, Me.EmptySpaceItem11, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.BLayoutControlItem4, Me.BEmptySpaceItem4, Me.BLayoutControlItemKoeficientUseknutNaStotiny, Me.EmptySpaceItem8, Me.BLayoutControlItem5, Me.layBImageComboBoxRozuctovanieUhrad, Me.layBImageComboBoxPoradieUhrad, Me.layBLookUpEditPreplatokPrijem, Me.layBLookUpEditPreplatokVydaj, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(725, 471)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(695, 17)
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(82, 13)
        '
        'layKoefPriebezny
        '
        Me.layKoefPriebezny.Control = Me.BCalcEditKoeficientP
        resources.ApplyResources(Me.layKoefPriebezny, "layKoefPriebezny")
        Me.layKoefPriebezny.Location = New System.Drawing.Point(0, 17)
        Me.layKoefPriebezny.Name = "layKoefPriebezny"
        Me.layKoefPriebezny.Size = New System.Drawing.Size(189, 24)
        Me.layKoefPriebezny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layKoefPriebezny.TextSize = New System.Drawing.Size(97, 13)
        Me.layKoefPriebezny.TextToControlDistance = 5
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 137)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(705, 25)
        Me.SimpleLabelItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(185, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(371, 162)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(334, 24)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditPercentoKratenia
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 162)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(371, 24)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(237, 13)
        Me.BLayoutControlItem10.TextToControlDistance = 5
        '
        'layKoefKoncorocny
        '
        Me.layKoefKoncorocny.Control = Me.BCalcEditKoeficientK
        resources.ApplyResources(Me.layKoefKoncorocny, "layKoefKoncorocny")
        Me.layKoefKoncorocny.Location = New System.Drawing.Point(498, 17)
        Me.layKoefKoncorocny.Name = "layKoefKoncorocny"
        Me.layKoefKoncorocny.Size = New System.Drawing.Size(187, 24)
        Me.layKoefKoncorocny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layKoefKoncorocny.TextSize = New System.Drawing.Size(105, 13)
        Me.layKoefKoncorocny.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(695, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 41)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(413, 65)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(292, 72)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BLookUpEditUcetKoefPrijem
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(413, 24)
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(284, 13)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BLookUpEditUcetKoefVydaj
        resources.ApplyResources(Me.BLayoutControlItem14, "BLayoutControlItem14")
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 113)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(413, 24)
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(284, 13)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BLookUpEditAgendaKK
        resources.ApplyResources(Me.BLayoutControlItem15, "BLayoutControlItem15")
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(413, 24)
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(284, 13)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItem6.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 258)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(705, 25)
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(284, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(685, 17)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 24)
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCalcEditPercentoKrateniaBezZakladu
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 283)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(371, 24)
        resources.ApplyResources(Me.BLayoutControlItem16, "BLayoutControlItem16")
        Me.BLayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(237, 13)
        Me.BLayoutControlItem16.TextToControlDistance = 5
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(371, 283)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(334, 24)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcPobytZaklad
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 210)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(371, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(237, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXpcPohybDPH
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 234)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(371, 24)
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(237, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditXpcPohybBezKrateniaZakladu
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 307)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(371, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(237, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(371, 186)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(334, 48)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(371, 234)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(334, 24)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(371, 307)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(334, 24)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditXpcPohybDPHKoef
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(413, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(284, 13)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(413, 41)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(292, 24)
        '
        'BLayoutControlItemKoeficientUseknutNaStotiny
        '
        Me.BLayoutControlItemKoeficientUseknutNaStotiny.Control = Me.BCheckEditKoeficientUseknutNaStotiny
        resources.ApplyResources(Me.BLayoutControlItemKoeficientUseknutNaStotiny, "BLayoutControlItemKoeficientUseknutNaStotiny")
        Me.BLayoutControlItemKoeficientUseknutNaStotiny.Location = New System.Drawing.Point(199, 17)
        Me.BLayoutControlItemKoeficientUseknutNaStotiny.Name = "BLayoutControlItemKoeficientUseknutNaStotiny"
        Me.BLayoutControlItemKoeficientUseknutNaStotiny.Size = New System.Drawing.Size(299, 24)
        Me.BLayoutControlItemKoeficientUseknutNaStotiny.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(189, 17)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditPercentoKrateniaZakladu
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 186)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(371, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(237, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'layBImageComboBoxRozuctovanieUhrad
        '
        Me.layBImageComboBoxRozuctovanieUhrad.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("layBImageComboBoxRozuctovanieUhrad.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.layBImageComboBoxRozuctovanieUhrad.AppearanceItemCaption.Options.UseFont = True
        Me.layBImageComboBoxRozuctovanieUhrad.Control = Me.BImageComboBoxRozuctovanieUhrad
        Me.layBImageComboBoxRozuctovanieUhrad.Location = New System.Drawing.Point(0, 341)
        Me.layBImageComboBoxRozuctovanieUhrad.Name = "layBImageComboBoxRozuctovanieUhrad"
        Me.layBImageComboBoxRozuctovanieUhrad.Size = New System.Drawing.Size(457, 24)
        resources.ApplyResources(Me.layBImageComboBoxRozuctovanieUhrad, "layBImageComboBoxRozuctovanieUhrad")
        Me.layBImageComboBoxRozuctovanieUhrad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layBImageComboBoxRozuctovanieUhrad.TextSize = New System.Drawing.Size(237, 13)
        Me.layBImageComboBoxRozuctovanieUhrad.TextToControlDistance = 5
        '
        'layBImageComboBoxPoradieUhrad
        '
        Me.layBImageComboBoxPoradieUhrad.Control = Me.BImageComboBoxPoradieUhrad
        Me.layBImageComboBoxPoradieUhrad.Location = New System.Drawing.Point(0, 365)
        Me.layBImageComboBoxPoradieUhrad.Name = "layBImageComboBoxPoradieUhrad"
        Me.layBImageComboBoxPoradieUhrad.Size = New System.Drawing.Size(457, 24)
        resources.ApplyResources(Me.layBImageComboBoxPoradieUhrad, "layBImageComboBoxPoradieUhrad")
        Me.layBImageComboBoxPoradieUhrad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layBImageComboBoxPoradieUhrad.TextSize = New System.Drawing.Size(237, 13)
        Me.layBImageComboBoxPoradieUhrad.TextToControlDistance = 5
        '
        'layBLookUpEditPreplatokPrijem
        '
        Me.layBLookUpEditPreplatokPrijem.Control = Me.BLookUpEditPreplatokPrijem
        Me.layBLookUpEditPreplatokPrijem.Location = New System.Drawing.Point(0, 389)
        Me.layBLookUpEditPreplatokPrijem.Name = "layBLookUpEditPreplatokPrijem"
        Me.layBLookUpEditPreplatokPrijem.Size = New System.Drawing.Size(457, 24)
        resources.ApplyResources(Me.layBLookUpEditPreplatokPrijem, "layBLookUpEditPreplatokPrijem")
        Me.layBLookUpEditPreplatokPrijem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layBLookUpEditPreplatokPrijem.TextSize = New System.Drawing.Size(237, 13)
        Me.layBLookUpEditPreplatokPrijem.TextToControlDistance = 5
        '
        'layBLookUpEditPreplatokVydaj
        '
        Me.layBLookUpEditPreplatokVydaj.Control = Me.BLookUpEditPreplatokVydaj
        Me.layBLookUpEditPreplatokVydaj.Location = New System.Drawing.Point(0, 413)
        Me.layBLookUpEditPreplatokVydaj.Name = "layBLookUpEditPreplatokVydaj"
        Me.layBLookUpEditPreplatokVydaj.Size = New System.Drawing.Size(457, 24)
        resources.ApplyResources(Me.layBLookUpEditPreplatokVydaj, "layBLookUpEditPreplatokVydaj")
        Me.layBLookUpEditPreplatokVydaj.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layBLookUpEditPreplatokVydaj.TextSize = New System.Drawing.Size(237, 13)
        Me.layBLookUpEditPreplatokVydaj.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(457, 341)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(248, 96)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 331)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(705, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 437)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(705, 14)
        '
        'LayoutControlItem35
        '
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem35"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem2
        '
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem2.Name = "LayoutControlItem35"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(123, 16)
        '
        'parJuDPH
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parJuDPH"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPercentoKrateniaZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPohybDPHKoef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPohybBezKrateniaZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPohybDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPobytZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercentoKrateniaBezZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercentoKratenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoeficientP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoeficientK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetKoefPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetKoefVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditAgendaKK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKoeficientUseknutNaStotiny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxRozuctovanieUhrad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxPoradieUhrad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPreplatokPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPreplatokVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKoefPriebezny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKoefKoncorocny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKoeficientUseknutNaStotiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBImageComboBoxRozuctovanieUhrad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBImageComboBoxPoradieUhrad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBLookUpEditPreplatokPrijem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBLookUpEditPreplatokVydaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKoeficientP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layKoefPriebezny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKoeficientK As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layKoefKoncorocny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPercentoKratenia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUcetKoefPrijem As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetKoefVydaj As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditAgendaKK As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPercentoKrateniaBezZakladu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXpcPohybBezKrateniaZakladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcPohybDPH As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcPobytZaklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcPohybDPHKoef As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditKoeficientUseknutNaStotiny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKoeficientUseknutNaStotiny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPercentoKrateniaZakladu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxRozuctovanieUhrad As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents layBImageComboBoxRozuctovanieUhrad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxPoradieUhrad As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents layBImageComboBoxPoradieUhrad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPreplatokPrijem As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layBLookUpEditPreplatokPrijem As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPreplatokVydaj As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layBLookUpEditPreplatokVydaj As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem

End Class
