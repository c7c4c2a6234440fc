<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parShopZlavy
    Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopZlavy))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditNeskladovaKartaZlavaN = New ObneDor.Fw.Win.bLookUpEdit()
        Me.bCheckEditZlavaIndividualnaPolozkouN = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSpinEditZakaznickeKartyMinimalnyKredit = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckEditZalohyZapnute = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditNeskladovaKartaZalohy = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditMeninyNarodeniny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSpinEditZakaznickeKartyMaxPercUhrady = New ObneDor.Fw.Win.bSpinEdit()
        Me.BImageComboBoxEditZakaznickeKartyTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditZlavaMnozstevna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditNeskladovaKartaZlava = New ObneDor.Fw.Win.bLookUpEdit()
        Me.bSpinEditPolozkovaZlavaMaximum = New ObneDor.Fw.Win.bSpinEdit()
        Me.bSpinEditPolozkovaZlavaDefault = New ObneDor.Fw.Win.bSpinEdit()
        Me.bCheckEditZlavaPolozkova = New ObneDor.Fw.Win.bCheckEdit()
        Me.bSpinEditIndividualnaZlavaMaximum = New ObneDor.Fw.Win.bSpinEdit()
        Me.bSpinEditIndividualnaZlavaDefault = New ObneDor.Fw.Win.bSpinEdit()
        Me.bCheckEditZlavaIndividualnaPolozkou = New ObneDor.Fw.Win.bCheckEdit()
        Me.bCheckEditZlavaIndividualna = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemHla = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZlavaIndividualnaPolozkou = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemPol = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNeskladovaKartaZlava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemMnozstevneZlavy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemKarty = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemZakaznickeKartyTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemMeninyNarodeniny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNeskladovaKartaZalohy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemZalohy = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemZalohyZapnute = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemZakaznickeKartyTyp = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemZakaznickeKartyMinimalnyKredit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemZakaznickeKartyMinimalnyKredit = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemZlavaIndividualnaPolozkouN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNeskladovaKartaZlavaN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemObecne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layUplatnitAjNaKartyKdeNeuplatnovat = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNeskladovaKartaZlavaN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCheckEditZlavaIndividualnaPolozkouN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditZakaznickeKartyMinimalnyKredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZalohyZapnute.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNeskladovaKartaZalohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMeninyNarodeniny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditZakaznickeKartyMaxPercUhrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZakaznickeKartyTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZlavaMnozstevna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNeskladovaKartaZlava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditPolozkovaZlavaMaximum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditPolozkovaZlavaDefault.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCheckEditZlavaPolozkova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditIndividualnaZlavaMaximum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditIndividualnaZlavaDefault.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCheckEditZlavaIndividualnaPolozkou.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCheckEditZlavaIndividualna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemHla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlavaIndividualnaPolozkou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNeskladovaKartaZlava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMnozstevneZlavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZakaznickeKartyTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMeninyNarodeniny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNeskladovaKartaZalohy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZalohy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZalohyZapnute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakaznickeKartyTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZakaznickeKartyMinimalnyKredit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakaznickeKartyMinimalnyKredit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlavaIndividualnaPolozkouN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNeskladovaKartaZlavaN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemObecne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUplatnitAjNaKartyKdeNeuplatnovat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNeskladovaKartaZlavaN)
        Me.BLayoutControl1.Controls.Add(Me.bCheckEditZlavaIndividualnaPolozkouN)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditZakaznickeKartyMinimalnyKredit)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZalohyZapnute)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNeskladovaKartaZalohy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMeninyNarodeniny)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditZakaznickeKartyMaxPercUhrady)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZakaznickeKartyTyp)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZlavaMnozstevna)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNeskladovaKartaZlava)
        Me.BLayoutControl1.Controls.Add(Me.bSpinEditPolozkovaZlavaMaximum)
        Me.BLayoutControl1.Controls.Add(Me.bSpinEditPolozkovaZlavaDefault)
        Me.BLayoutControl1.Controls.Add(Me.bCheckEditZlavaPolozkova)
        Me.BLayoutControl1.Controls.Add(Me.bSpinEditIndividualnaZlavaMaximum)
        Me.BLayoutControl1.Controls.Add(Me.bSpinEditIndividualnaZlavaDefault)
        Me.BLayoutControl1.Controls.Add(Me.bCheckEditZlavaIndividualnaPolozkou)
        Me.BLayoutControl1.Controls.Add(Me.bCheckEditZlavaIndividualna)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1165, 271, 566, 427)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy
        '
        Me.BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy.EnterIndex = 0
        Me.BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy.EnterStop = False
        Me.BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy, "BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy")
        Me.BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy.Name = "BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy"
        Me.BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy.Properties.Caption = resources.GetString("BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy.Properties.Caption")
        Me.BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditNeskladovaKartaZlavaN
        '
        Me.BLookUpEditNeskladovaKartaZlavaN.DajLenPrezeranie = False
        Me.BLookUpEditNeskladovaKartaZlavaN.EditValueObject = Nothing
        Me.BLookUpEditNeskladovaKartaZlavaN.EnterIndex = 0
        Me.BLookUpEditNeskladovaKartaZlavaN.EnterStop = False
        Me.BLookUpEditNeskladovaKartaZlavaN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditNeskladovaKartaZlavaN, "BLookUpEditNeskladovaKartaZlavaN")
        Me.BLookUpEditNeskladovaKartaZlavaN.Name = "BLookUpEditNeskladovaKartaZlavaN"
        Me.BLookUpEditNeskladovaKartaZlavaN.NoCriteriaAutoHodnota = False
        Me.BLookUpEditNeskladovaKartaZlavaN.NoUpAndDown = True
        Me.BLookUpEditNeskladovaKartaZlavaN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNeskladovaKartaZlavaN.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNeskladovaKartaZlavaN.StyleController = Me.BLayoutControl1
        Me.BLookUpEditNeskladovaKartaZlavaN.VypniTriBodkyTlacitka = False
        '
        'bCheckEditZlavaIndividualnaPolozkouN
        '
        Me.bCheckEditZlavaIndividualnaPolozkouN.EnterIndex = 0
        Me.bCheckEditZlavaIndividualnaPolozkouN.EnterStop = False
        Me.bCheckEditZlavaIndividualnaPolozkouN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bCheckEditZlavaIndividualnaPolozkouN, "bCheckEditZlavaIndividualnaPolozkouN")
        Me.bCheckEditZlavaIndividualnaPolozkouN.Name = "bCheckEditZlavaIndividualnaPolozkouN"
        Me.bCheckEditZlavaIndividualnaPolozkouN.Properties.Caption = resources.GetString("bCheckEditZlavaIndividualnaPolozkouN.Properties.Caption")
        Me.bCheckEditZlavaIndividualnaPolozkouN.StyleController = Me.BLayoutControl1
        '
        'BSpinEditZakaznickeKartyMinimalnyKredit
        '
        resources.ApplyResources(Me.BSpinEditZakaznickeKartyMinimalnyKredit, "BSpinEditZakaznickeKartyMinimalnyKredit")
        Me.BSpinEditZakaznickeKartyMinimalnyKredit.Name = "BSpinEditZakaznickeKartyMinimalnyKredit"
        Me.BSpinEditZakaznickeKartyMinimalnyKredit.NoUpAndDown = True
        Me.BSpinEditZakaznickeKartyMinimalnyKredit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditZakaznickeKartyMinimalnyKredit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditZakaznickeKartyMinimalnyKredit.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZalohyZapnute
        '
        Me.BCheckEditZalohyZapnute.EnterIndex = 0
        Me.BCheckEditZalohyZapnute.EnterStop = False
        Me.BCheckEditZalohyZapnute.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZalohyZapnute, "BCheckEditZalohyZapnute")
        Me.BCheckEditZalohyZapnute.Name = "BCheckEditZalohyZapnute"
        Me.BCheckEditZalohyZapnute.Properties.Caption = resources.GetString("BCheckEditZalohyZapnute.Properties.Caption")
        Me.BCheckEditZalohyZapnute.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditNeskladovaKartaZalohy
        '
        Me.BLookUpEditNeskladovaKartaZalohy.DajLenPrezeranie = False
        Me.BLookUpEditNeskladovaKartaZalohy.EditValueObject = Nothing
        Me.BLookUpEditNeskladovaKartaZalohy.EnterIndex = 0
        Me.BLookUpEditNeskladovaKartaZalohy.EnterStop = False
        Me.BLookUpEditNeskladovaKartaZalohy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditNeskladovaKartaZalohy, "BLookUpEditNeskladovaKartaZalohy")
        Me.BLookUpEditNeskladovaKartaZalohy.Name = "BLookUpEditNeskladovaKartaZalohy"
        Me.BLookUpEditNeskladovaKartaZalohy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditNeskladovaKartaZalohy.NoUpAndDown = True
        Me.BLookUpEditNeskladovaKartaZalohy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNeskladovaKartaZalohy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNeskladovaKartaZalohy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditNeskladovaKartaZalohy.VypniTriBodkyTlacitka = False
        '
        'BCheckEditMeninyNarodeniny
        '
        Me.BCheckEditMeninyNarodeniny.EnterIndex = 0
        Me.BCheckEditMeninyNarodeniny.EnterStop = False
        Me.BCheckEditMeninyNarodeniny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditMeninyNarodeniny, "BCheckEditMeninyNarodeniny")
        Me.BCheckEditMeninyNarodeniny.Name = "BCheckEditMeninyNarodeniny"
        Me.BCheckEditMeninyNarodeniny.Properties.Caption = resources.GetString("BCheckEditMeninyNarodeniny.Properties.Caption")
        Me.BCheckEditMeninyNarodeniny.StyleController = Me.BLayoutControl1
        '
        'BSpinEditZakaznickeKartyMaxPercUhrady
        '
        resources.ApplyResources(Me.BSpinEditZakaznickeKartyMaxPercUhrady, "BSpinEditZakaznickeKartyMaxPercUhrady")
        Me.BSpinEditZakaznickeKartyMaxPercUhrady.Name = "BSpinEditZakaznickeKartyMaxPercUhrady"
        Me.BSpinEditZakaznickeKartyMaxPercUhrady.NoUpAndDown = True
        Me.BSpinEditZakaznickeKartyMaxPercUhrady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditZakaznickeKartyMaxPercUhrady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditZakaznickeKartyMaxPercUhrady.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.BSpinEditZakaznickeKartyMaxPercUhrady.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditZakaznickeKartyTyp
        '
        Me.BImageComboBoxEditZakaznickeKartyTyp.EnterIndex = 0
        Me.BImageComboBoxEditZakaznickeKartyTyp.EnterStop = False
        Me.BImageComboBoxEditZakaznickeKartyTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZakaznickeKartyTyp, "BImageComboBoxEditZakaznickeKartyTyp")
        Me.BImageComboBoxEditZakaznickeKartyTyp.Name = "BImageComboBoxEditZakaznickeKartyTyp"
        Me.BImageComboBoxEditZakaznickeKartyTyp.NoUpAndDown = True
        Me.BImageComboBoxEditZakaznickeKartyTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZakaznickeKartyTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZakaznickeKartyTyp.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZlavaMnozstevna
        '
        Me.BCheckEditZlavaMnozstevna.EnterIndex = 0
        Me.BCheckEditZlavaMnozstevna.EnterStop = False
        Me.BCheckEditZlavaMnozstevna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZlavaMnozstevna, "BCheckEditZlavaMnozstevna")
        Me.BCheckEditZlavaMnozstevna.Name = "BCheckEditZlavaMnozstevna"
        Me.BCheckEditZlavaMnozstevna.Properties.Caption = resources.GetString("BCheckEditZlavaMnozstevna.Properties.Caption")
        Me.BCheckEditZlavaMnozstevna.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditNeskladovaKartaZlava
        '
        Me.BLookUpEditNeskladovaKartaZlava.DajLenPrezeranie = False
        Me.BLookUpEditNeskladovaKartaZlava.EditValueObject = Nothing
        Me.BLookUpEditNeskladovaKartaZlava.EnterIndex = 0
        Me.BLookUpEditNeskladovaKartaZlava.EnterStop = False
        Me.BLookUpEditNeskladovaKartaZlava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditNeskladovaKartaZlava, "BLookUpEditNeskladovaKartaZlava")
        Me.BLookUpEditNeskladovaKartaZlava.Name = "BLookUpEditNeskladovaKartaZlava"
        Me.BLookUpEditNeskladovaKartaZlava.NoCriteriaAutoHodnota = False
        Me.BLookUpEditNeskladovaKartaZlava.NoUpAndDown = True
        Me.BLookUpEditNeskladovaKartaZlava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNeskladovaKartaZlava.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNeskladovaKartaZlava.StyleController = Me.BLayoutControl1
        Me.BLookUpEditNeskladovaKartaZlava.VypniTriBodkyTlacitka = False
        '
        'bSpinEditPolozkovaZlavaMaximum
        '
        resources.ApplyResources(Me.bSpinEditPolozkovaZlavaMaximum, "bSpinEditPolozkovaZlavaMaximum")
        Me.bSpinEditPolozkovaZlavaMaximum.Name = "bSpinEditPolozkovaZlavaMaximum"
        Me.bSpinEditPolozkovaZlavaMaximum.NoUpAndDown = True
        Me.bSpinEditPolozkovaZlavaMaximum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bSpinEditPolozkovaZlavaMaximum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bSpinEditPolozkovaZlavaMaximum.StyleController = Me.BLayoutControl1
        '
        'bSpinEditPolozkovaZlavaDefault
        '
        resources.ApplyResources(Me.bSpinEditPolozkovaZlavaDefault, "bSpinEditPolozkovaZlavaDefault")
        Me.bSpinEditPolozkovaZlavaDefault.Name = "bSpinEditPolozkovaZlavaDefault"
        Me.bSpinEditPolozkovaZlavaDefault.NoUpAndDown = True
        Me.bSpinEditPolozkovaZlavaDefault.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bSpinEditPolozkovaZlavaDefault.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bSpinEditPolozkovaZlavaDefault.StyleController = Me.BLayoutControl1
        '
        'bCheckEditZlavaPolozkova
        '
        Me.bCheckEditZlavaPolozkova.EnterIndex = 0
        Me.bCheckEditZlavaPolozkova.EnterStop = False
        Me.bCheckEditZlavaPolozkova.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bCheckEditZlavaPolozkova, "bCheckEditZlavaPolozkova")
        Me.bCheckEditZlavaPolozkova.Name = "bCheckEditZlavaPolozkova"
        Me.bCheckEditZlavaPolozkova.Properties.Caption = resources.GetString("bCheckEditZlavaPolozkova.Properties.Caption")
        Me.bCheckEditZlavaPolozkova.StyleController = Me.BLayoutControl1
        '
        'bSpinEditIndividualnaZlavaMaximum
        '
        resources.ApplyResources(Me.bSpinEditIndividualnaZlavaMaximum, "bSpinEditIndividualnaZlavaMaximum")
        Me.bSpinEditIndividualnaZlavaMaximum.Name = "bSpinEditIndividualnaZlavaMaximum"
        Me.bSpinEditIndividualnaZlavaMaximum.NoUpAndDown = True
        Me.bSpinEditIndividualnaZlavaMaximum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bSpinEditIndividualnaZlavaMaximum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bSpinEditIndividualnaZlavaMaximum.StyleController = Me.BLayoutControl1
        '
        'bSpinEditIndividualnaZlavaDefault
        '
        resources.ApplyResources(Me.bSpinEditIndividualnaZlavaDefault, "bSpinEditIndividualnaZlavaDefault")
        Me.bSpinEditIndividualnaZlavaDefault.Name = "bSpinEditIndividualnaZlavaDefault"
        Me.bSpinEditIndividualnaZlavaDefault.NoUpAndDown = True
        Me.bSpinEditIndividualnaZlavaDefault.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bSpinEditIndividualnaZlavaDefault.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bSpinEditIndividualnaZlavaDefault.StyleController = Me.BLayoutControl1
        '
        'bCheckEditZlavaIndividualnaPolozkou
        '
        Me.bCheckEditZlavaIndividualnaPolozkou.EnterIndex = 0
        Me.bCheckEditZlavaIndividualnaPolozkou.EnterStop = False
        Me.bCheckEditZlavaIndividualnaPolozkou.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bCheckEditZlavaIndividualnaPolozkou, "bCheckEditZlavaIndividualnaPolozkou")
        Me.bCheckEditZlavaIndividualnaPolozkou.Name = "bCheckEditZlavaIndividualnaPolozkou"
        Me.bCheckEditZlavaIndividualnaPolozkou.Properties.Caption = resources.GetString("bCheckEditZlavaIndividualnaPolozkou.Properties.Caption")
        Me.bCheckEditZlavaIndividualnaPolozkou.StyleController = Me.BLayoutControl1
        '
        'bCheckEditZlavaIndividualna
        '
        Me.bCheckEditZlavaIndividualna.EnterIndex = 0
        Me.bCheckEditZlavaIndividualna.EnterStop = False
        Me.bCheckEditZlavaIndividualna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bCheckEditZlavaIndividualna, "bCheckEditZlavaIndividualna")
        Me.bCheckEditZlavaIndividualna.Name = "bCheckEditZlavaIndividualna"
        Me.bCheckEditZlavaIndividualna.Properties.Caption = resources.GetString("bCheckEditZlavaIndividualna.Properties.Caption")
        Me.bCheckEditZlavaIndividualna.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.SimpleLabelItemHla, Me.LayoutControlItem4, Me.BLayoutControlItemZlavaIndividualnaPolozkou, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.SimpleLabelItemPol, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.BLayoutControlItemNeskladovaKartaZlava, Me.EmptySpaceItem7, Me.EmptySpaceItem5, Me.BLayoutControlItemMnozstevneZlavy, Me.EmptySpaceItem8, Me.SimpleLabelItemKarty, Me.BLayoutControlItemZakaznickeKartyTyp, Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady, Me.EmptySpaceItem10, Me.BLayoutControlItemMeninyNarodeniny, Me.BLayoutControlItemNeskladovaKartaZalohy, Me.SimpleLabelItemZalohy, Me.EmptySpaceItem9, Me.BLayoutControlItemZalohyZapnute, Me.EmptySpaceItem11, Me.EmptySpaceItem3, Me.EmptySpaceItem12, Me.SimpleLabelItemZakaznickeKartyTyp, Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady, Me.EmptySpaceItem14, Me.BLayoutControlItemZakaznickeKartyMinimalnyKredit, Me.SimpleLabelItemZakaznickeKartyMinimalnyKredit, Me.EmptySpaceItem13, Me.EmptySpaceItem16, Me.EmptySpaceItem15, Me.BLayoutControlItemZlavaIndividualnaPolozkouN, Me.BLayoutControlItemNeskladovaKartaZlavaN, Me.EmptySpaceItem4, Me.EmptySpaceItem17, Me.EmptySpaceItem6, Me.SimpleLabelItemObecne, Me.BEmptySpaceItem1, Me.layUplatnitAjNaKartyKdeNeuplatnovat})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(634, 449)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 389)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(614, 40)
        '
        'SimpleLabelItemHla
        '
        Me.SimpleLabelItemHla.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemHla.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemHla.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemHla.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemHla.Name = "SimpleLabelItemHla"
        Me.SimpleLabelItemHla.Size = New System.Drawing.Size(614, 17)
        resources.ApplyResources(Me.SimpleLabelItemHla, "SimpleLabelItemHla")
        Me.SimpleLabelItemHla.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemHla.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.bSpinEditIndividualnaZlavaMaximum
        Me.LayoutControlItem4.Location = New System.Drawing.Point(422, 17)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(192, 24)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(116, 13)
        '
        'BLayoutControlItemZlavaIndividualnaPolozkou
        '
        Me.BLayoutControlItemZlavaIndividualnaPolozkou.Control = Me.bCheckEditZlavaIndividualnaPolozkou
        Me.BLayoutControlItemZlavaIndividualnaPolozkou.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemZlavaIndividualnaPolozkou.Name = "BLayoutControlItemZlavaIndividualnaPolozkou"
        Me.BLayoutControlItemZlavaIndividualnaPolozkou.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemZlavaIndividualnaPolozkou.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.bSpinEditIndividualnaZlavaDefault
        Me.LayoutControlItem3.Location = New System.Drawing.Point(221, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.bCheckEditZlavaIndividualna
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(614, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemPol
        '
        Me.SimpleLabelItemPol.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPol.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPol.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPol.Location = New System.Drawing.Point(0, 75)
        Me.SimpleLabelItemPol.Name = "SimpleLabelItemPol"
        Me.SimpleLabelItemPol.Size = New System.Drawing.Size(614, 17)
        resources.ApplyResources(Me.SimpleLabelItemPol, "SimpleLabelItemPol")
        Me.SimpleLabelItemPol.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPol.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.bSpinEditPolozkovaZlavaDefault
        Me.LayoutControlItem6.Location = New System.Drawing.Point(220, 92)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(192, 24)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.bCheckEditZlavaPolozkova
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.bSpinEditPolozkovaZlavaMaximum
        Me.LayoutControlItem7.Location = New System.Drawing.Point(422, 92)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(192, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(116, 13)
        '
        'BLayoutControlItemNeskladovaKartaZlava
        '
        Me.BLayoutControlItemNeskladovaKartaZlava.Control = Me.BLookUpEditNeskladovaKartaZlava
        Me.BLayoutControlItemNeskladovaKartaZlava.Location = New System.Drawing.Point(221, 41)
        Me.BLayoutControlItemNeskladovaKartaZlava.Name = "BLayoutControlItemNeskladovaKartaZlava"
        Me.BLayoutControlItemNeskladovaKartaZlava.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.BLayoutControlItemNeskladovaKartaZlava, "BLayoutControlItemNeskladovaKartaZlava")
        Me.BLayoutControlItemNeskladovaKartaZlava.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(422, 41)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(192, 24)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(412, 17)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemMnozstevneZlavy
        '
        Me.BLayoutControlItemMnozstevneZlavy.Control = Me.BCheckEditZlavaMnozstevna
        Me.BLayoutControlItemMnozstevneZlavy.Location = New System.Drawing.Point(0, 140)
        Me.BLayoutControlItemMnozstevneZlavy.Name = "BLayoutControlItemMnozstevneZlavy"
        Me.BLayoutControlItemMnozstevneZlavy.Size = New System.Drawing.Size(614, 24)
        Me.BLayoutControlItemMnozstevneZlavy.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 164)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(614, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemKarty
        '
        Me.SimpleLabelItemKarty.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemKarty.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemKarty.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemKarty.Location = New System.Drawing.Point(0, 276)
        Me.SimpleLabelItemKarty.Name = "SimpleLabelItemKarty"
        Me.SimpleLabelItemKarty.Size = New System.Drawing.Size(614, 17)
        resources.ApplyResources(Me.SimpleLabelItemKarty, "SimpleLabelItemKarty")
        Me.SimpleLabelItemKarty.TextSize = New System.Drawing.Size(116, 13)
        '
        'BLayoutControlItemZakaznickeKartyTyp
        '
        Me.BLayoutControlItemZakaznickeKartyTyp.Control = Me.BImageComboBoxEditZakaznickeKartyTyp
        Me.BLayoutControlItemZakaznickeKartyTyp.Location = New System.Drawing.Point(221, 293)
        Me.BLayoutControlItemZakaznickeKartyTyp.Name = "BLayoutControlItemZakaznickeKartyTyp"
        Me.BLayoutControlItemZakaznickeKartyTyp.Size = New System.Drawing.Size(393, 24)
        resources.ApplyResources(Me.BLayoutControlItemZakaznickeKartyTyp, "BLayoutControlItemZakaznickeKartyTyp")
        Me.BLayoutControlItemZakaznickeKartyTyp.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemZakaznickeKartyTyp.TextToControlDistance = 0
        Me.BLayoutControlItemZakaznickeKartyTyp.TextVisible = False
        '
        'BLayoutControlItemZakaznickeKartyMaxPercUhrady
        '
        Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady.Control = Me.BSpinEditZakaznickeKartyMaxPercUhrady
        Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady.Location = New System.Drawing.Point(221, 317)
        Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady.Name = "BLayoutControlItemZakaznickeKartyMaxPercUhrady"
        Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady, "BLayoutControlItemZakaznickeKartyMaxPercUhrady")
        Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady.TextToControlDistance = 0
        Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(422, 317)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(192, 28)
        '
        'BLayoutControlItemMeninyNarodeniny
        '
        Me.BLayoutControlItemMeninyNarodeniny.Control = Me.BCheckEditMeninyNarodeniny
        Me.BLayoutControlItemMeninyNarodeniny.Location = New System.Drawing.Point(0, 365)
        Me.BLayoutControlItemMeninyNarodeniny.Name = "BLayoutControlItemMeninyNarodeniny"
        Me.BLayoutControlItemMeninyNarodeniny.Size = New System.Drawing.Size(614, 24)
        Me.BLayoutControlItemMeninyNarodeniny.TextVisible = False
        '
        'BLayoutControlItemNeskladovaKartaZalohy
        '
        Me.BLayoutControlItemNeskladovaKartaZalohy.Control = Me.BLookUpEditNeskladovaKartaZalohy
        Me.BLayoutControlItemNeskladovaKartaZalohy.Location = New System.Drawing.Point(221, 242)
        Me.BLayoutControlItemNeskladovaKartaZalohy.Name = "BLayoutControlItemNeskladovaKartaZalohy"
        Me.BLayoutControlItemNeskladovaKartaZalohy.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.BLayoutControlItemNeskladovaKartaZalohy, "BLayoutControlItemNeskladovaKartaZalohy")
        Me.BLayoutControlItemNeskladovaKartaZalohy.TextVisible = False
        '
        'SimpleLabelItemZalohy
        '
        Me.SimpleLabelItemZalohy.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemZalohy.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemZalohy.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZalohy.Location = New System.Drawing.Point(0, 225)
        Me.SimpleLabelItemZalohy.Name = "SimpleLabelItemZalohy"
        Me.SimpleLabelItemZalohy.Size = New System.Drawing.Size(614, 17)
        resources.ApplyResources(Me.SimpleLabelItemZalohy, "SimpleLabelItemZalohy")
        Me.SimpleLabelItemZalohy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemZalohy.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 266)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(614, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemZalohyZapnute
        '
        Me.BLayoutControlItemZalohyZapnute.Control = Me.BCheckEditZalohyZapnute
        Me.BLayoutControlItemZalohyZapnute.Location = New System.Drawing.Point(0, 242)
        Me.BLayoutControlItemZalohyZapnute.Name = "BLayoutControlItemZalohyZapnute"
        Me.BLayoutControlItemZalohyZapnute.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemZalohyZapnute.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(422, 242)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(192, 24)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(211, 17)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(211, 242)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemZakaznickeKartyTyp
        '
        Me.SimpleLabelItemZakaznickeKartyTyp.Location = New System.Drawing.Point(0, 293)
        Me.SimpleLabelItemZakaznickeKartyTyp.MaxSize = New System.Drawing.Size(0, 24)
        Me.SimpleLabelItemZakaznickeKartyTyp.MinSize = New System.Drawing.Size(200, 17)
        Me.SimpleLabelItemZakaznickeKartyTyp.Name = "SimpleLabelItemZakaznickeKartyTyp"
        Me.SimpleLabelItemZakaznickeKartyTyp.Size = New System.Drawing.Size(211, 24)
        Me.SimpleLabelItemZakaznickeKartyTyp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.SimpleLabelItemZakaznickeKartyTyp, "SimpleLabelItemZakaznickeKartyTyp")
        Me.SimpleLabelItemZakaznickeKartyTyp.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemZakaznickeKartyTyp.TextSize = New System.Drawing.Size(50, 20)
        '
        'SimpleLabelItemZakaznickeKartyMaxPercUhrady
        '
        Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady.Location = New System.Drawing.Point(0, 317)
        Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady.MaxSize = New System.Drawing.Size(0, 24)
        Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady.MinSize = New System.Drawing.Size(200, 17)
        Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady.Name = "SimpleLabelItemZakaznickeKartyMaxPercUhrady"
        Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady.Size = New System.Drawing.Size(211, 24)
        Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady, "SimpleLabelItemZakaznickeKartyMaxPercUhrady")
        Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady.TextSize = New System.Drawing.Size(50, 20)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(412, 242)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemZakaznickeKartyMinimalnyKredit
        '
        Me.BLayoutControlItemZakaznickeKartyMinimalnyKredit.Control = Me.BSpinEditZakaznickeKartyMinimalnyKredit
        Me.BLayoutControlItemZakaznickeKartyMinimalnyKredit.Location = New System.Drawing.Point(221, 341)
        Me.BLayoutControlItemZakaznickeKartyMinimalnyKredit.Name = "BLayoutControlItemZakaznickeKartyMinimalnyKredit"
        Me.BLayoutControlItemZakaznickeKartyMinimalnyKredit.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.BLayoutControlItemZakaznickeKartyMinimalnyKredit, "BLayoutControlItemZakaznickeKartyMinimalnyKredit")
        Me.BLayoutControlItemZakaznickeKartyMinimalnyKredit.TextVisible = False
        '
        'SimpleLabelItemZakaznickeKartyMinimalnyKredit
        '
        Me.SimpleLabelItemZakaznickeKartyMinimalnyKredit.Location = New System.Drawing.Point(0, 341)
        Me.SimpleLabelItemZakaznickeKartyMinimalnyKredit.Name = "SimpleLabelItemZakaznickeKartyMinimalnyKredit"
        Me.SimpleLabelItemZakaznickeKartyMinimalnyKredit.Size = New System.Drawing.Size(211, 24)
        resources.ApplyResources(Me.SimpleLabelItemZakaznickeKartyMinimalnyKredit, "SimpleLabelItemZakaznickeKartyMinimalnyKredit")
        Me.SimpleLabelItemZakaznickeKartyMinimalnyKredit.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemZakaznickeKartyMinimalnyKredit.TextSize = New System.Drawing.Size(50, 20)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(211, 293)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(422, 345)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(192, 20)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(412, 317)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemZlavaIndividualnaPolozkouN
        '
        Me.BLayoutControlItemZlavaIndividualnaPolozkouN.Control = Me.bCheckEditZlavaIndividualnaPolozkouN
        Me.BLayoutControlItemZlavaIndividualnaPolozkouN.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItemZlavaIndividualnaPolozkouN.Name = "BLayoutControlItemZlavaIndividualnaPolozkouN"
        Me.BLayoutControlItemZlavaIndividualnaPolozkouN.Size = New System.Drawing.Size(210, 24)
        Me.BLayoutControlItemZlavaIndividualnaPolozkouN.TextVisible = False
        '
        'BLayoutControlItemNeskladovaKartaZlavaN
        '
        Me.BLayoutControlItemNeskladovaKartaZlavaN.Control = Me.BLookUpEditNeskladovaKartaZlavaN
        Me.BLayoutControlItemNeskladovaKartaZlavaN.Location = New System.Drawing.Point(220, 116)
        Me.BLayoutControlItemNeskladovaKartaZlavaN.Name = "BLayoutControlItemNeskladovaKartaZlavaN"
        Me.BLayoutControlItemNeskladovaKartaZlavaN.Size = New System.Drawing.Size(192, 24)
        resources.ApplyResources(Me.BLayoutControlItemNeskladovaKartaZlavaN, "BLayoutControlItemNeskladovaKartaZlavaN")
        Me.BLayoutControlItemNeskladovaKartaZlavaN.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(210, 92)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(422, 116)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(192, 24)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(412, 92)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemObecne
        '
        Me.SimpleLabelItemObecne.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemObecne.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemObecne.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemObecne.Location = New System.Drawing.Point(0, 174)
        Me.SimpleLabelItemObecne.Name = "SimpleLabelItemObecne"
        Me.SimpleLabelItemObecne.Size = New System.Drawing.Size(614, 17)
        resources.ApplyResources(Me.SimpleLabelItemObecne, "SimpleLabelItemObecne")
        Me.SimpleLabelItemObecne.TextSize = New System.Drawing.Size(116, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 215)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(614, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layUplatnitAjNaKartyKdeNeuplatnovat
        '
        Me.layUplatnitAjNaKartyKdeNeuplatnovat.Control = Me.BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy
        Me.layUplatnitAjNaKartyKdeNeuplatnovat.Location = New System.Drawing.Point(0, 191)
        Me.layUplatnitAjNaKartyKdeNeuplatnovat.Name = "layUplatnitAjNaKartyKdeNeuplatnovat"
        Me.layUplatnitAjNaKartyKdeNeuplatnovat.Size = New System.Drawing.Size(614, 24)
        resources.ApplyResources(Me.layUplatnitAjNaKartyKdeNeuplatnovat, "layUplatnitAjNaKartyKdeNeuplatnovat")
        Me.layUplatnitAjNaKartyKdeNeuplatnovat.TextVisible = False
        '
        'parShopZlavy
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parShopZlavy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNeskladovaKartaZlavaN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCheckEditZlavaIndividualnaPolozkouN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditZakaznickeKartyMinimalnyKredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZalohyZapnute.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNeskladovaKartaZalohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMeninyNarodeniny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditZakaznickeKartyMaxPercUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZakaznickeKartyTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZlavaMnozstevna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNeskladovaKartaZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditPolozkovaZlavaMaximum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditPolozkovaZlavaDefault.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCheckEditZlavaPolozkova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditIndividualnaZlavaMaximum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditIndividualnaZlavaDefault.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCheckEditZlavaIndividualnaPolozkou.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCheckEditZlavaIndividualna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemHla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlavaIndividualnaPolozkou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNeskladovaKartaZlava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMnozstevneZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZakaznickeKartyTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMeninyNarodeniny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNeskladovaKartaZalohy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZalohy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZalohyZapnute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakaznickeKartyTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZakaznickeKartyMinimalnyKredit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakaznickeKartyMinimalnyKredit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlavaIndividualnaPolozkouN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNeskladovaKartaZlavaN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemObecne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUplatnitAjNaKartyKdeNeuplatnovat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents bCheckEditZlavaIndividualnaPolozkou As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents bCheckEditZlavaIndividualna As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents bSpinEditIndividualnaZlavaMaximum As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents bSpinEditIndividualnaZlavaDefault As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents bSpinEditPolozkovaZlavaMaximum As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents bSpinEditPolozkovaZlavaDefault As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents bCheckEditZlavaPolozkova As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItemHla As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZlavaIndividualnaPolozkou As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItemPol As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditNeskladovaKartaZlava As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemNeskladovaKartaZlava As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditZlavaMnozstevna As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemMnozstevneZlavy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemKarty As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BImageComboBoxEditZakaznickeKartyTyp As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemZakaznickeKartyTyp As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditZakaznickeKartyMaxPercUhrady As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemZakaznickeKartyMaxPercUhrady As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditMeninyNarodeniny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemMeninyNarodeniny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZalohyZapnute As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditNeskladovaKartaZalohy As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemNeskladovaKartaZalohy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemZalohy As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemZalohyZapnute As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemZakaznickeKartyTyp As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemZakaznickeKartyMaxPercUhrady As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemZakaznickeKartyMinimalnyKredit As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSpinEditZakaznickeKartyMinimalnyKredit As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemZakaznickeKartyMinimalnyKredit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents bCheckEditZlavaIndividualnaPolozkouN As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemZlavaIndividualnaPolozkouN As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditNeskladovaKartaZlavaN As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemNeskladovaKartaZlavaN As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemObecne As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layUplatnitAjNaKartyKdeNeuplatnovat As ObneDor.Fw.Win.bLayoutControlItem
End Class
