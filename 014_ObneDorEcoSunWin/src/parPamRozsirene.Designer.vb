<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parPamRozsirene
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPamRozsirene))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditUpozornenieNaVypocet = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKurzArOdpustZPPoistenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKurzArOdpustSPPoistenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoIBANVykazy = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditZobrazovatOsvedcenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPracovnyUsek = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypDokladu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUctOkruh = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditTyExportu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditPocMes = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditFiltrovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.ComboBoxPoznamka = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditKonstantny = New ObneDor.Fw.Win.bTextEdit()
        Me.ComboBoxSpecificky = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ComboBoxVariabilny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemVariabilny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKonstantny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSpecificky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPocMes = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LClGroupParSap = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditUpozornenieNaVypocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKurzArOdpustZPPoistenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKurzArOdpustSPPoistenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoIBANVykazy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZobrazovatOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPracovnyUsek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUctOkruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTyExportu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocMes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFiltrovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKonstantny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxSpecificky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxVariabilny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVariabilny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKonstantny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSpecificky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPocMes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LClGroupParSap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUpozornenieNaVypocet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKurzArOdpustZPPoistenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKurzArOdpustSPPoistenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoIBANVykazy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZobrazovatOsvedcenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPracovnyUsek)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUctOkruh)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTyExportu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocMes)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFiltrovat)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKonstantny)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxSpecificky)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxVariabilny)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1014, 169, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditUpozornenieNaVypocet
        '
        Me.BCheckEditUpozornenieNaVypocet.EnterIndex = 0
        Me.BCheckEditUpozornenieNaVypocet.EnterStop = False
        Me.BCheckEditUpozornenieNaVypocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUpozornenieNaVypocet, "BCheckEditUpozornenieNaVypocet")
        Me.BCheckEditUpozornenieNaVypocet.Name = "BCheckEditUpozornenieNaVypocet"
        Me.BCheckEditUpozornenieNaVypocet.Properties.Caption = resources.GetString("BCheckEditUpozornenieNaVypocet.Properties.Caption")
        Me.BCheckEditUpozornenieNaVypocet.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKurzArOdpustZPPoistenie
        '
        Me.BCheckEditKurzArOdpustZPPoistenie.EnterIndex = 0
        Me.BCheckEditKurzArOdpustZPPoistenie.EnterStop = False
        Me.BCheckEditKurzArOdpustZPPoistenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKurzArOdpustZPPoistenie, "BCheckEditKurzArOdpustZPPoistenie")
        Me.BCheckEditKurzArOdpustZPPoistenie.Name = "BCheckEditKurzArOdpustZPPoistenie"
        Me.BCheckEditKurzArOdpustZPPoistenie.Properties.Caption = resources.GetString("BCheckEditKurzArOdpustZPPoistenie.Properties.Caption")
        Me.BCheckEditKurzArOdpustZPPoistenie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKurzArOdpustSPPoistenie
        '
        Me.BCheckEditKurzArOdpustSPPoistenie.EnterIndex = 0
        Me.BCheckEditKurzArOdpustSPPoistenie.EnterStop = False
        Me.BCheckEditKurzArOdpustSPPoistenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKurzArOdpustSPPoistenie, "BCheckEditKurzArOdpustSPPoistenie")
        Me.BCheckEditKurzArOdpustSPPoistenie.Name = "BCheckEditKurzArOdpustSPPoistenie"
        Me.BCheckEditKurzArOdpustSPPoistenie.Properties.Caption = resources.GetString("BCheckEditKurzArOdpustSPPoistenie.Properties.Caption")
        Me.BCheckEditKurzArOdpustSPPoistenie.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoIBANVykazy
        '
        Me.BLookUpEditXnoIBANVykazy.DajLenPrezeranie = False
        Me.BLookUpEditXnoIBANVykazy.DetailMember = Nothing
        Me.BLookUpEditXnoIBANVykazy.EditValueObject = Nothing
        Me.BLookUpEditXnoIBANVykazy.EnterIndex = 0
        Me.BLookUpEditXnoIBANVykazy.EnterStop = False
        Me.BLookUpEditXnoIBANVykazy.Funkcie = Nothing
        Me.BLookUpEditXnoIBANVykazy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoIBANVykazy, "BLookUpEditXnoIBANVykazy")
        Me.BLookUpEditXnoIBANVykazy.Name = "BLookUpEditXnoIBANVykazy"
        Me.BLookUpEditXnoIBANVykazy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoIBANVykazy.NoUpAndDown = True
        Me.BLookUpEditXnoIBANVykazy.ParentObject = Nothing
        Me.BLookUpEditXnoIBANVykazy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoIBANVykazy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoIBANVykazy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoIBANVykazy.VypniEditTlacitka = True
        Me.BLookUpEditXnoIBANVykazy.VypniGridTlacitko = False
        Me.BLookUpEditXnoIBANVykazy.VypniNovy = True
        Me.BLookUpEditXnoIBANVykazy.VypniTriBodkyTlacitka = True
        '
        'BCheckEditZobrazovatOsvedcenia
        '
        Me.BCheckEditZobrazovatOsvedcenia.EnterIndex = 0
        Me.BCheckEditZobrazovatOsvedcenia.EnterStop = False
        Me.BCheckEditZobrazovatOsvedcenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZobrazovatOsvedcenia, "BCheckEditZobrazovatOsvedcenia")
        Me.BCheckEditZobrazovatOsvedcenia.Name = "BCheckEditZobrazovatOsvedcenia"
        Me.BCheckEditZobrazovatOsvedcenia.Properties.Caption = resources.GetString("BCheckEditZobrazovatOsvedcenia.Properties.Caption")
        Me.BCheckEditZobrazovatOsvedcenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditPracovnyUsek
        '
        Me.BTextEditPracovnyUsek.EnterIndex = 0
        Me.BTextEditPracovnyUsek.EnterStop = False
        Me.BTextEditPracovnyUsek.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPracovnyUsek, "BTextEditPracovnyUsek")
        Me.BTextEditPracovnyUsek.Name = "BTextEditPracovnyUsek"
        Me.BTextEditPracovnyUsek.NoUpAndDown = True
        Me.BTextEditPracovnyUsek.ReadOnlyKeepNormalColors = True
        Me.BTextEditPracovnyUsek.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypDokladu
        '
        Me.BTextEditTypDokladu.EnterIndex = 0
        Me.BTextEditTypDokladu.EnterStop = False
        Me.BTextEditTypDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypDokladu, "BTextEditTypDokladu")
        Me.BTextEditTypDokladu.Name = "BTextEditTypDokladu"
        Me.BTextEditTypDokladu.NoUpAndDown = True
        Me.BTextEditTypDokladu.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypDokladu.StyleController = Me.BLayoutControl1
        '
        'BTextEditUctOkruh
        '
        Me.BTextEditUctOkruh.EnterIndex = 0
        Me.BTextEditUctOkruh.EnterStop = False
        Me.BTextEditUctOkruh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUctOkruh, "BTextEditUctOkruh")
        Me.BTextEditUctOkruh.Name = "BTextEditUctOkruh"
        Me.BTextEditUctOkruh.NoUpAndDown = True
        Me.BTextEditUctOkruh.ReadOnlyKeepNormalColors = True
        Me.BTextEditUctOkruh.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditTyExportu
        '
        Me.BImageComboBoxEditTyExportu.EnterIndex = 0
        Me.BImageComboBoxEditTyExportu.EnterStop = False
        Me.BImageComboBoxEditTyExportu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTyExportu, "BImageComboBoxEditTyExportu")
        Me.BImageComboBoxEditTyExportu.Name = "BImageComboBoxEditTyExportu"
        Me.BImageComboBoxEditTyExportu.NoUpAndDown = True
        Me.BImageComboBoxEditTyExportu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTyExportu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTyExportu.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPocMes
        '
        Me.BCalcEditPocMes.EnterIndex = 0
        Me.BCalcEditPocMes.EnterStop = False
        Me.BCalcEditPocMes.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPocMes, "BCalcEditPocMes")
        Me.BCalcEditPocMes.Name = "BCalcEditPocMes"
        Me.BCalcEditPocMes.NemenitDisabledColor = False
        Me.BCalcEditPocMes.NezobrazovatKalkulacku = True
        Me.BCalcEditPocMes.NezobrazovatNulu = False
        Me.BCalcEditPocMes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocMes.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocMes.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocMes.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditFiltrovat
        '
        Me.BCheckEditFiltrovat.EnterIndex = 0
        Me.BCheckEditFiltrovat.EnterStop = False
        Me.BCheckEditFiltrovat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFiltrovat, "BCheckEditFiltrovat")
        Me.BCheckEditFiltrovat.Name = "BCheckEditFiltrovat"
        Me.BCheckEditFiltrovat.Properties.Caption = resources.GetString("BCheckEditFiltrovat.Properties.Caption")
        Me.BCheckEditFiltrovat.StyleController = Me.BLayoutControl1
        '
        'ComboBoxPoznamka
        '
        Me.ComboBoxPoznamka.EnterIndex = 0
        Me.ComboBoxPoznamka.EnterMoveNextControl = True
        Me.ComboBoxPoznamka.EnterStop = False
        Me.ComboBoxPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ComboBoxPoznamka, "ComboBoxPoznamka")
        Me.ComboBoxPoznamka.Name = "ComboBoxPoznamka"
        Me.ComboBoxPoznamka.NoUpAndDown = True
        Me.ComboBoxPoznamka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxPoznamka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxPoznamka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ComboBoxPoznamka.Properties.NullText = resources.GetString("ComboBoxPoznamka.Properties.NullText")
        Me.ComboBoxPoznamka.StyleController = Me.BLayoutControl1
        '
        'BTextEditKonstantny
        '
        Me.BTextEditKonstantny.EnterIndex = 0
        Me.BTextEditKonstantny.EnterMoveNextControl = True
        Me.BTextEditKonstantny.EnterStop = False
        Me.BTextEditKonstantny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKonstantny, "BTextEditKonstantny")
        Me.BTextEditKonstantny.Name = "BTextEditKonstantny"
        Me.BTextEditKonstantny.NoUpAndDown = True
        Me.BTextEditKonstantny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKonstantny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKonstantny.ReadOnlyKeepNormalColors = True
        Me.BTextEditKonstantny.StyleController = Me.BLayoutControl1
        '
        'ComboBoxSpecificky
        '
        resources.ApplyResources(Me.ComboBoxSpecificky, "ComboBoxSpecificky")
        Me.ComboBoxSpecificky.EnterIndex = 0
        Me.ComboBoxSpecificky.EnterMoveNextControl = True
        Me.ComboBoxSpecificky.EnterStop = False
        Me.ComboBoxSpecificky.HodnotaAutomatickyPamatat = False
        Me.ComboBoxSpecificky.Name = "ComboBoxSpecificky"
        Me.ComboBoxSpecificky.NoUpAndDown = True
        Me.ComboBoxSpecificky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxSpecificky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxSpecificky.Properties.NullText = resources.GetString("ComboBoxSpecificky.Properties.NullText")
        Me.ComboBoxSpecificky.StyleController = Me.BLayoutControl1
        '
        'ComboBoxVariabilny
        '
        resources.ApplyResources(Me.ComboBoxVariabilny, "ComboBoxVariabilny")
        Me.ComboBoxVariabilny.EnterIndex = 0
        Me.ComboBoxVariabilny.EnterMoveNextControl = True
        Me.ComboBoxVariabilny.EnterStop = False
        Me.ComboBoxVariabilny.HodnotaAutomatickyPamatat = False
        Me.ComboBoxVariabilny.Name = "ComboBoxVariabilny"
        Me.ComboBoxVariabilny.NoUpAndDown = True
        Me.ComboBoxVariabilny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxVariabilny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxVariabilny.Properties.NullText = resources.GetString("ComboBoxVariabilny.Properties.NullText")
        Me.ComboBoxVariabilny.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.EmptySpaceItem4, Me.LayoutControlGroup3, Me.BLayoutControlGroup1, Me.BLayoutControlItem5, Me.EmptySpaceItem5, Me.BLayoutControlItem6, Me.BLayoutControlGroup2, Me.BLayoutControlItem9, Me.BLayoutControlItem10})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 523)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVariabilny, Me.LayoutControlItemKonstantny, Me.LayoutControlItemSpecificky, Me.LayoutControlItemPoznamka, Me.EmptySpaceItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(520, 123)
        '
        'LayoutControlItemVariabilny
        '
        Me.LayoutControlItemVariabilny.Control = Me.ComboBoxVariabilny
        resources.ApplyResources(Me.LayoutControlItemVariabilny, "LayoutControlItemVariabilny")
        Me.LayoutControlItemVariabilny.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemVariabilny.Name = "LayoutControlItemVariabilny"
        Me.LayoutControlItemVariabilny.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemVariabilny.Size = New System.Drawing.Size(389, 24)
        Me.LayoutControlItemVariabilny.TextSize = New System.Drawing.Size(291, 13)
        '
        'LayoutControlItemKonstantny
        '
        Me.LayoutControlItemKonstantny.Control = Me.BTextEditKonstantny
        resources.ApplyResources(Me.LayoutControlItemKonstantny, "LayoutControlItemKonstantny")
        Me.LayoutControlItemKonstantny.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemKonstantny.Name = "LayoutControlItemKonstantny"
        Me.LayoutControlItemKonstantny.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemKonstantny.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItemKonstantny.TextSize = New System.Drawing.Size(291, 13)
        '
        'LayoutControlItemSpecificky
        '
        Me.LayoutControlItemSpecificky.Control = Me.ComboBoxSpecificky
        resources.ApplyResources(Me.LayoutControlItemSpecificky, "LayoutControlItemSpecificky")
        Me.LayoutControlItemSpecificky.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemSpecificky.Name = "LayoutControlItemSpecificky"
        Me.LayoutControlItemSpecificky.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemSpecificky.Size = New System.Drawing.Size(389, 24)
        Me.LayoutControlItemSpecificky.TextSize = New System.Drawing.Size(291, 13)
        '
        'LayoutControlItemPoznamka
        '
        Me.LayoutControlItemPoznamka.Control = Me.ComboBoxPoznamka
        resources.ApplyResources(Me.LayoutControlItemPoznamka, "LayoutControlItemPoznamka")
        Me.LayoutControlItemPoznamka.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemPoznamka.Name = "LayoutControlItemPoznamka"
        Me.LayoutControlItemPoznamka.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemPoznamka.Size = New System.Drawing.Size(389, 24)
        Me.LayoutControlItemPoznamka.TextSize = New System.Drawing.Size(291, 13)
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(378, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(11, 24)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(389, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(125, 96)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 506)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(520, 17)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItemPocMes, Me.EmptySpaceItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(520, 75)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditFiltrovat
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(514, 24)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemPocMes
        '
        Me.LayoutControlItemPocMes.Control = Me.BCalcEditPocMes
        Me.LayoutControlItemPocMes.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemPocMes.Name = "LayoutControlItemPocMes"
        Me.LayoutControlItemPocMes.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemPocMes.Size = New System.Drawing.Size(392, 24)
        resources.ApplyResources(Me.LayoutControlItemPocMes, "LayoutControlItemPocMes")
        Me.LayoutControlItemPocMes.TextSize = New System.Drawing.Size(291, 13)
        Me.LayoutControlItemPocMes.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem3
        '
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(392, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(122, 24)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem6, Me.LClGroupParSap})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 222)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(520, 129)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditTyExportu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(392, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(180, 20)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(392, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(122, 24)
        '
        'LClGroupParSap
        '
        Me.LClGroupParSap.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.EmptySpaceItem7})
        Me.LClGroupParSap.Location = New System.Drawing.Point(0, 24)
        Me.LClGroupParSap.Name = "LClGroupParSap"
        Me.LClGroupParSap.OptionsItemText.TextToControlDistance = 5
        Me.LClGroupParSap.Size = New System.Drawing.Size(514, 78)
        Me.LClGroupParSap.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditUctOkruh
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(279, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(177, 20)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditTypDokladu
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(279, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(177, 20)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditPracovnyUsek
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(279, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(177, 20)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(279, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(229, 72)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditZobrazovatOsvedcenia
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 426)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(520, 24)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(260, 474)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(260, 32)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLookUpEditXnoIBANVykazy
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 123)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(520, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(291, 13)
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem8, Me.BLayoutControlItem7})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 351)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(520, 75)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditKurzArOdpustZPPoistenie
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(514, 24)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditKurzArOdpustSPPoistenie
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(514, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditUpozornenieNaVypocet
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 450)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 5, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(520, 24)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.ComboBoxVariabilny
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(158, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem8"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(401, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.ComboBoxSpecificky
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(158, 30)
        Me.LayoutControlItem14.Name = "LayoutControlItem8"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(401, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(93, 13)
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BSimpleButton1
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 474)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(260, 32)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'parPamRozsirene
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPamRozsirene"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditUpozornenieNaVypocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKurzArOdpustZPPoistenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKurzArOdpustSPPoistenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoIBANVykazy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZobrazovatOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPracovnyUsek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUctOkruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTyExportu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocMes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFiltrovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKonstantny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxSpecificky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxVariabilny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVariabilny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKonstantny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSpecificky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPocMes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LClGroupParSap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents ComboBoxSpecificky As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents ComboBoxVariabilny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemVariabilny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSpecificky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKonstantny As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKonstantny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ComboBoxPoznamka As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditPocMes As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditFiltrovat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemPocMes As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTyExportu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditPracovnyUsek As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditTypDokladu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditUctOkruh As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LClGroupParSap As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditZobrazovatOsvedcenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoIBANVykazy As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKurzArOdpustZPPoistenie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditKurzArOdpustSPPoistenie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUpozornenieNaVypocet As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
End Class
