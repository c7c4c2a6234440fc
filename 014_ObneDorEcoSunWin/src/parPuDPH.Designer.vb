<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parPuDPH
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPuDPH))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPercentoKrateniaZakladu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditKratenieAnalytDPHBezZakladuUcet = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcKratenieBZAnalyt = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditKratenieAnalytDPHBezZakladu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKratenieAnalytDPHUcet = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcKratenieAnalyt = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditKratenieAnalytDPH = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKoefUcetDPHAnalyt = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcKoefAnalyt = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditKoefAnalytDPH = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditKratenieAnalytDPHBezZakladu = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPercentoKrateniaBezZakladu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPercentoKratenia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKoeficientP = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKoeficientK = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditKratenieAnalytZaklad = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKratenieAnalytDPH = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKoefAnalytDPH = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditUcetKoefNakl = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetKoefVynos = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDruhDokKK = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditKoeficientUseknutNaStotiny = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layKoefPriebezny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layKoefKoncorocny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemKoeficientUseknutNaStotiny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditKratenieZakladAnalytika = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXpcKratenieZakladUcet = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditKratenieZakladUcet = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPercentoKrateniaZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieAnalytDPHBezZakladuUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcKratenieBZAnalyt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieAnalytDPHBezZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieAnalytDPHUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcKratenieAnalyt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieAnalytDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKoefUcetDPHAnalyt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcKoefAnalyt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKoefAnalytDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKratenieAnalytDPHBezZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercentoKrateniaBezZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercentoKratenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoeficientP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoeficientK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKratenieAnalytZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKratenieAnalytDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKoefAnalytDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetKoefNakl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetKoefVynos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhDokKK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKoeficientUseknutNaStotiny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKoefPriebezny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKoefKoncorocny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKoeficientUseknutNaStotiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieZakladAnalytika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcKratenieZakladUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieZakladUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieZakladUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKratenieZakladUcet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieZakladAnalytika)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoKrateniaZakladu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieAnalytDPHBezZakladuUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKratenieBZAnalyt)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieAnalytDPHBezZakladu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieAnalytDPHUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKratenieAnalyt)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieAnalytDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKoefUcetDPHAnalyt)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKoefAnalyt)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKoefAnalytDPH)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKratenieAnalytDPHBezZakladu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoKrateniaBezZakladu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoKratenia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoeficientP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoeficientK)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKratenieAnalytZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKratenieAnalytDPH)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKoefAnalytDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetKoefNakl)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetKoefVynos)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhDokKK)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKoeficientUseknutNaStotiny)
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
        'BCheckEditKratenieAnalytDPHBezZakladuUcet
        '
        Me.BCheckEditKratenieAnalytDPHBezZakladuUcet.EnterIndex = 0
        Me.BCheckEditKratenieAnalytDPHBezZakladuUcet.EnterStop = False
        Me.BCheckEditKratenieAnalytDPHBezZakladuUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKratenieAnalytDPHBezZakladuUcet, "BCheckEditKratenieAnalytDPHBezZakladuUcet")
        Me.BCheckEditKratenieAnalytDPHBezZakladuUcet.Name = "BCheckEditKratenieAnalytDPHBezZakladuUcet"
        Me.BCheckEditKratenieAnalytDPHBezZakladuUcet.Properties.Caption = resources.GetString("BCheckEditKratenieAnalytDPHBezZakladuUcet.Properties.Caption")
        Me.BCheckEditKratenieAnalytDPHBezZakladuUcet.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcKratenieBZAnalyt
        '
        Me.BLookUpEditXpcKratenieBZAnalyt.DajLenPrezeranie = False
        Me.BLookUpEditXpcKratenieBZAnalyt.EditValueObject = Nothing
        Me.BLookUpEditXpcKratenieBZAnalyt.EnterIndex = 0
        Me.BLookUpEditXpcKratenieBZAnalyt.EnterStop = False
        Me.BLookUpEditXpcKratenieBZAnalyt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKratenieBZAnalyt, "BLookUpEditXpcKratenieBZAnalyt")
        Me.BLookUpEditXpcKratenieBZAnalyt.Name = "BLookUpEditXpcKratenieBZAnalyt"
        Me.BLookUpEditXpcKratenieBZAnalyt.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKratenieBZAnalyt.NoUpAndDown = True
        Me.BLookUpEditXpcKratenieBZAnalyt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKratenieBZAnalyt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKratenieBZAnalyt.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKratenieBZAnalyt.VypniTriBodkyTlacitka = False
        '
        'BCheckEditKratenieAnalytDPHBezZakladu
        '
        Me.BCheckEditKratenieAnalytDPHBezZakladu.EnterIndex = 0
        Me.BCheckEditKratenieAnalytDPHBezZakladu.EnterStop = False
        Me.BCheckEditKratenieAnalytDPHBezZakladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKratenieAnalytDPHBezZakladu, "BCheckEditKratenieAnalytDPHBezZakladu")
        Me.BCheckEditKratenieAnalytDPHBezZakladu.Name = "BCheckEditKratenieAnalytDPHBezZakladu"
        Me.BCheckEditKratenieAnalytDPHBezZakladu.Properties.Caption = resources.GetString("BCheckEditKratenieAnalytDPHBezZakladu.Properties.Caption")
        Me.BCheckEditKratenieAnalytDPHBezZakladu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKratenieAnalytDPHUcet
        '
        Me.BCheckEditKratenieAnalytDPHUcet.EnterIndex = 0
        Me.BCheckEditKratenieAnalytDPHUcet.EnterStop = False
        Me.BCheckEditKratenieAnalytDPHUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKratenieAnalytDPHUcet, "BCheckEditKratenieAnalytDPHUcet")
        Me.BCheckEditKratenieAnalytDPHUcet.Name = "BCheckEditKratenieAnalytDPHUcet"
        Me.BCheckEditKratenieAnalytDPHUcet.Properties.Caption = resources.GetString("BCheckEditKratenieAnalytDPHUcet.Properties.Caption")
        Me.BCheckEditKratenieAnalytDPHUcet.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcKratenieAnalyt
        '
        Me.BLookUpEditXpcKratenieAnalyt.DajLenPrezeranie = False
        Me.BLookUpEditXpcKratenieAnalyt.EditValueObject = Nothing
        Me.BLookUpEditXpcKratenieAnalyt.EnterIndex = 0
        Me.BLookUpEditXpcKratenieAnalyt.EnterStop = False
        Me.BLookUpEditXpcKratenieAnalyt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKratenieAnalyt, "BLookUpEditXpcKratenieAnalyt")
        Me.BLookUpEditXpcKratenieAnalyt.Name = "BLookUpEditXpcKratenieAnalyt"
        Me.BLookUpEditXpcKratenieAnalyt.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKratenieAnalyt.NoUpAndDown = True
        Me.BLookUpEditXpcKratenieAnalyt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKratenieAnalyt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKratenieAnalyt.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKratenieAnalyt.VypniTriBodkyTlacitka = False
        '
        'BCheckEditKratenieAnalytDPH
        '
        Me.BCheckEditKratenieAnalytDPH.EnterIndex = 0
        Me.BCheckEditKratenieAnalytDPH.EnterStop = False
        Me.BCheckEditKratenieAnalytDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKratenieAnalytDPH, "BCheckEditKratenieAnalytDPH")
        Me.BCheckEditKratenieAnalytDPH.Name = "BCheckEditKratenieAnalytDPH"
        Me.BCheckEditKratenieAnalytDPH.Properties.Caption = resources.GetString("BCheckEditKratenieAnalytDPH.Properties.Caption")
        Me.BCheckEditKratenieAnalytDPH.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKoefUcetDPHAnalyt
        '
        Me.BCheckEditKoefUcetDPHAnalyt.EnterIndex = 0
        Me.BCheckEditKoefUcetDPHAnalyt.EnterStop = False
        Me.BCheckEditKoefUcetDPHAnalyt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKoefUcetDPHAnalyt, "BCheckEditKoefUcetDPHAnalyt")
        Me.BCheckEditKoefUcetDPHAnalyt.Name = "BCheckEditKoefUcetDPHAnalyt"
        Me.BCheckEditKoefUcetDPHAnalyt.Properties.Caption = resources.GetString("BCheckEditKoefUcetDPHAnalyt.Properties.Caption")
        Me.BCheckEditKoefUcetDPHAnalyt.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcKoefAnalyt
        '
        Me.BLookUpEditXpcKoefAnalyt.DajLenPrezeranie = False
        Me.BLookUpEditXpcKoefAnalyt.EditValueObject = Nothing
        Me.BLookUpEditXpcKoefAnalyt.EnterIndex = 0
        Me.BLookUpEditXpcKoefAnalyt.EnterStop = False
        Me.BLookUpEditXpcKoefAnalyt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKoefAnalyt, "BLookUpEditXpcKoefAnalyt")
        Me.BLookUpEditXpcKoefAnalyt.Name = "BLookUpEditXpcKoefAnalyt"
        Me.BLookUpEditXpcKoefAnalyt.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKoefAnalyt.NoUpAndDown = True
        Me.BLookUpEditXpcKoefAnalyt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKoefAnalyt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKoefAnalyt.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKoefAnalyt.VypniTriBodkyTlacitka = False
        '
        'BCheckEditKoefAnalytDPH
        '
        Me.BCheckEditKoefAnalytDPH.EnterIndex = 0
        Me.BCheckEditKoefAnalytDPH.EnterStop = False
        Me.BCheckEditKoefAnalytDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKoefAnalytDPH, "BCheckEditKoefAnalytDPH")
        Me.BCheckEditKoefAnalytDPH.Name = "BCheckEditKoefAnalytDPH"
        Me.BCheckEditKoefAnalytDPH.Properties.Caption = resources.GetString("BCheckEditKoefAnalytDPH.Properties.Caption")
        Me.BCheckEditKoefAnalytDPH.StyleController = Me.BLayoutControl1
        '
        'BTextEditKratenieAnalytDPHBezZakladu
        '
        Me.BTextEditKratenieAnalytDPHBezZakladu.EnterIndex = 0
        Me.BTextEditKratenieAnalytDPHBezZakladu.EnterStop = False
        Me.BTextEditKratenieAnalytDPHBezZakladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKratenieAnalytDPHBezZakladu, "BTextEditKratenieAnalytDPHBezZakladu")
        Me.BTextEditKratenieAnalytDPHBezZakladu.Name = "BTextEditKratenieAnalytDPHBezZakladu"
        Me.BTextEditKratenieAnalytDPHBezZakladu.NoUpAndDown = True
        Me.BTextEditKratenieAnalytDPHBezZakladu.ReadOnlyKeepNormalColors = True
        Me.BTextEditKratenieAnalytDPHBezZakladu.StyleController = Me.BLayoutControl1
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
        'BTextEditKratenieAnalytZaklad
        '
        Me.BTextEditKratenieAnalytZaklad.EnterIndex = 0
        Me.BTextEditKratenieAnalytZaklad.EnterStop = False
        Me.BTextEditKratenieAnalytZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKratenieAnalytZaklad, "BTextEditKratenieAnalytZaklad")
        Me.BTextEditKratenieAnalytZaklad.Name = "BTextEditKratenieAnalytZaklad"
        Me.BTextEditKratenieAnalytZaklad.NoUpAndDown = True
        Me.BTextEditKratenieAnalytZaklad.ReadOnlyKeepNormalColors = True
        Me.BTextEditKratenieAnalytZaklad.StyleController = Me.BLayoutControl1
        '
        'BTextEditKratenieAnalytDPH
        '
        Me.BTextEditKratenieAnalytDPH.EnterIndex = 0
        Me.BTextEditKratenieAnalytDPH.EnterStop = False
        Me.BTextEditKratenieAnalytDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKratenieAnalytDPH, "BTextEditKratenieAnalytDPH")
        Me.BTextEditKratenieAnalytDPH.Name = "BTextEditKratenieAnalytDPH"
        Me.BTextEditKratenieAnalytDPH.NoUpAndDown = True
        Me.BTextEditKratenieAnalytDPH.ReadOnlyKeepNormalColors = True
        Me.BTextEditKratenieAnalytDPH.StyleController = Me.BLayoutControl1
        '
        'BTextEditKoefAnalytDPH
        '
        Me.BTextEditKoefAnalytDPH.EnterIndex = 0
        Me.BTextEditKoefAnalytDPH.EnterStop = False
        Me.BTextEditKoefAnalytDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKoefAnalytDPH, "BTextEditKoefAnalytDPH")
        Me.BTextEditKoefAnalytDPH.Name = "BTextEditKoefAnalytDPH"
        Me.BTextEditKoefAnalytDPH.NoUpAndDown = True
        Me.BTextEditKoefAnalytDPH.ReadOnlyKeepNormalColors = True
        Me.BTextEditKoefAnalytDPH.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditUcetKoefNakl
        '
        Me.BLookUpEditUcetKoefNakl.DajLenPrezeranie = False
        Me.BLookUpEditUcetKoefNakl.EditValueObject = Nothing
        Me.BLookUpEditUcetKoefNakl.EnterIndex = 0
        Me.BLookUpEditUcetKoefNakl.EnterStop = False
        Me.BLookUpEditUcetKoefNakl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetKoefNakl, "BLookUpEditUcetKoefNakl")
        Me.BLookUpEditUcetKoefNakl.Name = "BLookUpEditUcetKoefNakl"
        Me.BLookUpEditUcetKoefNakl.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetKoefNakl.NoUpAndDown = True
        Me.BLookUpEditUcetKoefNakl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetKoefNakl.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetKoefNakl.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetKoefNakl.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetKoefVynos
        '
        Me.BLookUpEditUcetKoefVynos.DajLenPrezeranie = False
        Me.BLookUpEditUcetKoefVynos.EditValueObject = Nothing
        Me.BLookUpEditUcetKoefVynos.EnterIndex = 0
        Me.BLookUpEditUcetKoefVynos.EnterStop = False
        Me.BLookUpEditUcetKoefVynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetKoefVynos, "BLookUpEditUcetKoefVynos")
        Me.BLookUpEditUcetKoefVynos.Name = "BLookUpEditUcetKoefVynos"
        Me.BLookUpEditUcetKoefVynos.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetKoefVynos.NoUpAndDown = True
        Me.BLookUpEditUcetKoefVynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetKoefVynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetKoefVynos.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetKoefVynos.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDruhDokKK
        '
        Me.BLookUpEditDruhDokKK.DajLenPrezeranie = False
        Me.BLookUpEditDruhDokKK.EditValueObject = Nothing
        Me.BLookUpEditDruhDokKK.EnterIndex = 0
        Me.BLookUpEditDruhDokKK.EnterStop = False
        Me.BLookUpEditDruhDokKK.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruhDokKK, "BLookUpEditDruhDokKK")
        Me.BLookUpEditDruhDokKK.Name = "BLookUpEditDruhDokKK"
        Me.BLookUpEditDruhDokKK.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhDokKK.NoUpAndDown = True
        Me.BLookUpEditDruhDokKK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhDokKK.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhDokKK.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhDokKK.VypniTriBodkyTlacitka = False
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
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem4, Me.layKoefPriebezny, Me.SimpleLabelItem5, Me.LayoutControlItem19, Me.LayoutControlItem7, Me.BLayoutControlItem10, Me.LayoutControlItem3, Me.layKoefKoncorocny, Me.EmptySpaceItem9, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.SimpleLabelItem6, Me.EmptySpaceItem6, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.EmptySpaceItem7, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.EmptySpaceItem8, Me.BLayoutControlItemKoeficientUseknutNaStotiny, Me.EmptySpaceItem2, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem18, Me.BLayoutControlItem19})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(708, 457)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(678, 17)
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(82, 13)
        '
        'layKoefPriebezny
        '
        Me.layKoefPriebezny.Control = Me.BCalcEditKoeficientP
        resources.ApplyResources(Me.layKoefPriebezny, "layKoefPriebezny")
        Me.layKoefPriebezny.Location = New System.Drawing.Point(0, 17)
        Me.layKoefPriebezny.Name = "layKoefPriebezny"
        Me.layKoefPriebezny.Size = New System.Drawing.Size(179, 24)
        Me.layKoefPriebezny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layKoefPriebezny.TextSize = New System.Drawing.Size(97, 13)
        Me.layKoefPriebezny.TextToControlDistance = 5
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 161)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(678, 25)
        Me.SimpleLabelItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(185, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditKratenieAnalytZaklad
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(27, 234)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(441, 24)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(323, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditKratenieAnalytDPH
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(27, 282)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(441, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(323, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditPercentoKratenia
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 186)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(468, 24)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(323, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditKoefAnalytDPH
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(24, 41)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(382, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(323, 13)
        '
        'layKoefKoncorocny
        '
        Me.layKoefKoncorocny.Control = Me.BCalcEditKoeficientK
        resources.ApplyResources(Me.layKoefKoncorocny, "layKoefKoncorocny")
        Me.layKoefKoncorocny.Location = New System.Drawing.Point(467, 17)
        Me.layKoefKoncorocny.Name = "layKoefKoncorocny"
        Me.layKoefKoncorocny.Size = New System.Drawing.Size(211, 24)
        Me.layKoefKoncorocny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layKoefKoncorocny.TextSize = New System.Drawing.Size(105, 13)
        Me.layKoefKoncorocny.TextToControlDistance = 5
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(406, 41)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(272, 120)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BLookUpEditUcetKoefNakl
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 113)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(406, 24)
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(323, 13)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BLookUpEditUcetKoefVynos
        resources.ApplyResources(Me.BLayoutControlItem14, "BLayoutControlItem14")
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 137)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(406, 24)
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(323, 13)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BLookUpEditDruhDokKK
        resources.ApplyResources(Me.BLayoutControlItem15, "BLayoutControlItem15")
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(406, 24)
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(323, 13)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItem6.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 330)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(468, 25)
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(323, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 427)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(688, 10)
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCalcEditPercentoKrateniaBezZakladu
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 355)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(468, 24)
        resources.ApplyResources(Me.BLayoutControlItem16, "BLayoutControlItem16")
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(323, 13)
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BTextEditKratenieAnalytDPHBezZakladu
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(27, 379)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(441, 24)
        resources.ApplyResources(Me.BLayoutControlItem17, "BLayoutControlItem17")
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(323, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditKoefAnalytDPH
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(24, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXpcKoefAnalyt
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(24, 65)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(382, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(323, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditKoefUcetDPHAnalyt
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(24, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditKratenieAnalytDPH
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 282)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(27, 24)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLookUpEditXpcKratenieAnalyt
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(27, 306)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(441, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(323, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditKratenieAnalytDPHUcet
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 306)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(27, 24)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(468, 186)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(210, 241)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditKratenieAnalytDPHBezZakladu
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 379)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(27, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BLookUpEditXpcKratenieBZAnalyt
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(27, 403)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(441, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(323, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditKratenieAnalytDPHBezZakladuUcet
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 403)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(27, 24)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(179, 17)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemKoeficientUseknutNaStotiny
        '
        Me.BLayoutControlItemKoeficientUseknutNaStotiny.Control = Me.BCheckEditKoeficientUseknutNaStotiny
        resources.ApplyResources(Me.BLayoutControlItemKoeficientUseknutNaStotiny, "BLayoutControlItemKoeficientUseknutNaStotiny")
        Me.BLayoutControlItemKoeficientUseknutNaStotiny.Location = New System.Drawing.Point(189, 17)
        Me.BLayoutControlItemKoeficientUseknutNaStotiny.Name = "BLayoutControlItemKoeficientUseknutNaStotiny"
        Me.BLayoutControlItemKoeficientUseknutNaStotiny.Size = New System.Drawing.Size(278, 24)
        Me.BLayoutControlItemKoeficientUseknutNaStotiny.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(678, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 427)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditPercentoKrateniaZakladu
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 210)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(468, 24)
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(323, 13)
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
        'BCheckEditKratenieZakladAnalytika
        '
        resources.ApplyResources(Me.BCheckEditKratenieZakladAnalytika, "CheckEditKratenieZakladAnalytika")
        Me.BCheckEditKratenieZakladAnalytika.Name = "CheckEditKratenieZakladAnalytika"
        Me.BCheckEditKratenieZakladAnalytika.Properties.Caption = resources.GetString("CheckEdit1.Properties.Caption")
        Me.BCheckEditKratenieZakladAnalytika.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCheckEditKratenieZakladAnalytika
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 234)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(27, 24)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'BLookUpEditXpcKratenieZakladUcet
        '
        Me.BLookUpEditXpcKratenieZakladUcet.DajLenPrezeranie = False
        Me.BLookUpEditXpcKratenieZakladUcet.EditValueObject = Nothing
        Me.BLookUpEditXpcKratenieZakladUcet.EnterIndex = 0
        Me.BLookUpEditXpcKratenieZakladUcet.EnterStop = False
        Me.BLookUpEditXpcKratenieZakladUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKratenieZakladUcet, "BLookUpEditXpcKratenieZakladUcet")
        Me.BLookUpEditXpcKratenieZakladUcet.Name = "BLookUpEditXpcKratenieZakladUcet"
        Me.BLookUpEditXpcKratenieZakladUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKratenieZakladUcet.NoUpAndDown = True
        Me.BLookUpEditXpcKratenieZakladUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpc1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKratenieZakladUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKratenieZakladUcet.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BLookUpEditXpcKratenieZakladUcet
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(27, 258)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(441, 24)
        resources.ApplyResources(Me.BLayoutControlItem18, "BLayoutControlItem18")
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(323, 13)
        '
        'BCheckEditKratenieZakladUcet
        '
        Me.BCheckEditKratenieZakladUcet.EnterIndex = 0
        Me.BCheckEditKratenieZakladUcet.EnterStop = False
        Me.BCheckEditKratenieZakladUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKratenieZakladUcet, "BCheckEditKratenieZakladUcet")
        Me.BCheckEditKratenieZakladUcet.Name = "BCheckEditKratenieZakladUcet"
        Me.BCheckEditKratenieZakladUcet.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditKratenieZakladUcet.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BCheckEditKratenieZakladUcet
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 258)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(27, 24)
        Me.BLayoutControlItem19.TextVisible = False
        '
        'parPuDPH
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPuDPH"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPercentoKrateniaZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieAnalytDPHBezZakladuUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKratenieBZAnalyt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieAnalytDPHBezZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieAnalytDPHUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKratenieAnalyt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieAnalytDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKoefUcetDPHAnalyt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKoefAnalyt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKoefAnalytDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKratenieAnalytDPHBezZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercentoKrateniaBezZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercentoKratenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoeficientP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoeficientK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKratenieAnalytZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKratenieAnalytDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKoefAnalytDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetKoefNakl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetKoefVynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhDokKK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKoeficientUseknutNaStotiny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKoefPriebezny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKoefKoncorocny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKoeficientUseknutNaStotiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieZakladAnalytika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKratenieZakladUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieZakladUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents BTextEditKratenieAnalytZaklad As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditKratenieAnalytDPH As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPercentoKratenia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKoefAnalytDPH As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUcetKoefNakl As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetKoefVynos As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditDruhDokKK As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditKratenieAnalytDPHBezZakladu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditPercentoKrateniaBezZakladu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcKoefAnalyt As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BCheckEditKoefAnalytDPH As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKoefUcetDPHAnalyt As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKratenieAnalytDPH As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKratenieAnalytDPHUcet As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditXpcKratenieAnalyt As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKratenieAnalytDPHBezZakladuUcet As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditXpcKratenieBZAnalyt As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BCheckEditKratenieAnalytDPHBezZakladu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKoeficientUseknutNaStotiny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKoeficientUseknutNaStotiny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPercentoKrateniaZakladu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKratenieZakladUcet As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditXpcKratenieZakladUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKratenieZakladAnalytika As ObneDor.Fw.Win.bCheckEdit
End Class
