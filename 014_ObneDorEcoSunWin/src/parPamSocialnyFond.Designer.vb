<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parPamSocialnyFond
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPamSocialnyFond))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditDoxxOM = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditStravneNaDen = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditFyGastroKarty = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditSpecificky = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVariabilny = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcUcetSocFondu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditVyskaSocFondu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditSposobTvorbySF = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ComboBoxPoznamka = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditKonstantny = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditDoplatokStravnyListok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevokNaStravuZamtel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevokNaStravuSF = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemKonstantny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVariabilny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSpecificky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemSposobTvorbySF = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyskaSocFondu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetSocFondu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciDoxxOM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditZrazkaVlastnaStrava = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditDoxxOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditStravneNaDen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditFyGastroKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSpecificky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVariabilny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetSocFondu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyskaSocFondu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSposobTvorbySF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKonstantny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDoplatokStravnyListok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokNaStravuZamtel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokNaStravuSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKonstantny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVariabilny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSpecificky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSposobTvorbySF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyskaSocFondu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetSocFondu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDoxxOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZrazkaVlastnaStrava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZrazkaVlastnaStrava)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDoxxOM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditStravneNaDen)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditFyGastroKarty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSpecificky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVariabilny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcetSocFondu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVyskaSocFondu)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditSposobTvorbySF)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKonstantny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDoplatokStravnyListok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokNaStravuZamtel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokNaStravuSF)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1014, 169, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditDoxxOM
        '
        Me.BTextEditDoxxOM.EnterIndex = 0
        Me.BTextEditDoxxOM.EnterStop = False
        Me.BTextEditDoxxOM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDoxxOM, "BTextEditDoxxOM")
        Me.BTextEditDoxxOM.Name = "BTextEditDoxxOM"
        Me.BTextEditDoxxOM.NoUpAndDown = True
        Me.BTextEditDoxxOM.ReadOnlyKeepNormalColors = True
        Me.BTextEditDoxxOM.StyleController = Me.BLayoutControl1
        '
        'BCalcEditStravneNaDen
        '
        resources.ApplyResources(Me.BCalcEditStravneNaDen, "BCalcEditStravneNaDen")
        Me.BCalcEditStravneNaDen.EnterIndex = 0
        Me.BCalcEditStravneNaDen.EnterStop = False
        Me.BCalcEditStravneNaDen.HodnotaAutomatickyPamatat = False
        Me.BCalcEditStravneNaDen.Name = "BCalcEditStravneNaDen"
        Me.BCalcEditStravneNaDen.NemenitDisabledColor = False
        Me.BCalcEditStravneNaDen.NezobrazovatKalkulacku = True
        Me.BCalcEditStravneNaDen.NezobrazovatNulu = False
        Me.BCalcEditStravneNaDen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStravneNaDen.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStravneNaDen.StyleController = Me.BLayoutControl1
        Me.BCalcEditStravneNaDen.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditFyGastroKarty
        '
        Me.BImageComboBoxEditFyGastroKarty.EnterIndex = 0
        Me.BImageComboBoxEditFyGastroKarty.EnterStop = False
        Me.BImageComboBoxEditFyGastroKarty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditFyGastroKarty, "BImageComboBoxEditFyGastroKarty")
        Me.BImageComboBoxEditFyGastroKarty.Name = "BImageComboBoxEditFyGastroKarty"
        Me.BImageComboBoxEditFyGastroKarty.NoUpAndDown = True
        Me.BImageComboBoxEditFyGastroKarty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditFyGastroKarty.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditFyGastroKarty.StyleController = Me.BLayoutControl1
        '
        'BTextEditSpecificky
        '
        Me.BTextEditSpecificky.EnterIndex = 0
        Me.BTextEditSpecificky.EnterStop = False
        Me.BTextEditSpecificky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSpecificky, "BTextEditSpecificky")
        Me.BTextEditSpecificky.Name = "BTextEditSpecificky"
        Me.BTextEditSpecificky.NoUpAndDown = True
        Me.BTextEditSpecificky.ReadOnlyKeepNormalColors = True
        Me.BTextEditSpecificky.StyleController = Me.BLayoutControl1
        '
        'BTextEditVariabilny
        '
        Me.BTextEditVariabilny.EnterIndex = 0
        Me.BTextEditVariabilny.EnterStop = False
        Me.BTextEditVariabilny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVariabilny, "BTextEditVariabilny")
        Me.BTextEditVariabilny.Name = "BTextEditVariabilny"
        Me.BTextEditVariabilny.NoUpAndDown = True
        Me.BTextEditVariabilny.ReadOnlyKeepNormalColors = True
        Me.BTextEditVariabilny.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcUcetSocFondu
        '
        Me.BLookUpEditXpcUcetSocFondu.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetSocFondu.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetSocFondu.EnterIndex = 0
        Me.BLookUpEditXpcUcetSocFondu.EnterStop = False
        Me.BLookUpEditXpcUcetSocFondu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUcetSocFondu, "BLookUpEditXpcUcetSocFondu")
        Me.BLookUpEditXpcUcetSocFondu.Name = "BLookUpEditXpcUcetSocFondu"
        Me.BLookUpEditXpcUcetSocFondu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetSocFondu.NoUpAndDown = True
        Me.BLookUpEditXpcUcetSocFondu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcetSocFondu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcetSocFondu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcetSocFondu.VypniTriBodkyTlacitka = True
        '
        'BCalcEditVyskaSocFondu
        '
        Me.BCalcEditVyskaSocFondu.EnterIndex = 0
        Me.BCalcEditVyskaSocFondu.EnterStop = False
        Me.BCalcEditVyskaSocFondu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVyskaSocFondu, "BCalcEditVyskaSocFondu")
        Me.BCalcEditVyskaSocFondu.Name = "BCalcEditVyskaSocFondu"
        Me.BCalcEditVyskaSocFondu.NemenitDisabledColor = False
        Me.BCalcEditVyskaSocFondu.NezobrazovatKalkulacku = True
        Me.BCalcEditVyskaSocFondu.NezobrazovatNulu = False
        Me.BCalcEditVyskaSocFondu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVyskaSocFondu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVyskaSocFondu.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyskaSocFondu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditSposobTvorbySF
        '
        Me.BImageComboBoxEditSposobTvorbySF.EnterIndex = 0
        Me.BImageComboBoxEditSposobTvorbySF.EnterStop = False
        Me.BImageComboBoxEditSposobTvorbySF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditSposobTvorbySF, "BImageComboBoxEditSposobTvorbySF")
        Me.BImageComboBoxEditSposobTvorbySF.Name = "BImageComboBoxEditSposobTvorbySF"
        Me.BImageComboBoxEditSposobTvorbySF.NoUpAndDown = True
        Me.BImageComboBoxEditSposobTvorbySF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditSposobTvorbySF.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditSposobTvorbySF.StyleController = Me.BLayoutControl1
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
        'BCalcEditDoplatokStravnyListok
        '
        Me.BCalcEditDoplatokStravnyListok.EnterIndex = 0
        Me.BCalcEditDoplatokStravnyListok.EnterMoveNextControl = True
        Me.BCalcEditDoplatokStravnyListok.EnterStop = False
        Me.BCalcEditDoplatokStravnyListok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDoplatokStravnyListok, "BCalcEditDoplatokStravnyListok")
        Me.BCalcEditDoplatokStravnyListok.Name = "BCalcEditDoplatokStravnyListok"
        Me.BCalcEditDoplatokStravnyListok.NemenitDisabledColor = False
        Me.BCalcEditDoplatokStravnyListok.NezobrazovatKalkulacku = True
        Me.BCalcEditDoplatokStravnyListok.NezobrazovatNulu = False
        Me.BCalcEditDoplatokStravnyListok.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditDoplatokStravnyListok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditDoplatokStravnyListok.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditDoplatokStravnyListok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditDoplatokStravnyListok.Properties.Mask.EditMask = resources.GetString("BCalcEditDoplatokStravnyListok.Properties.Mask.EditMask")
        Me.BCalcEditDoplatokStravnyListok.Properties.Precision = 2
        Me.BCalcEditDoplatokStravnyListok.StyleController = Me.BLayoutControl1
        Me.BCalcEditDoplatokStravnyListok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevokNaStravuZamtel
        '
        Me.BCalcEditPrispevokNaStravuZamtel.EnterIndex = 0
        Me.BCalcEditPrispevokNaStravuZamtel.EnterMoveNextControl = True
        Me.BCalcEditPrispevokNaStravuZamtel.EnterStop = False
        Me.BCalcEditPrispevokNaStravuZamtel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrispevokNaStravuZamtel, "BCalcEditPrispevokNaStravuZamtel")
        Me.BCalcEditPrispevokNaStravuZamtel.Name = "BCalcEditPrispevokNaStravuZamtel"
        Me.BCalcEditPrispevokNaStravuZamtel.NemenitDisabledColor = False
        Me.BCalcEditPrispevokNaStravuZamtel.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokNaStravuZamtel.NezobrazovatNulu = False
        Me.BCalcEditPrispevokNaStravuZamtel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrispevokNaStravuZamtel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrispevokNaStravuZamtel.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokNaStravuZamtel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevokNaStravuSF
        '
        Me.BCalcEditPrispevokNaStravuSF.EnterIndex = 0
        Me.BCalcEditPrispevokNaStravuSF.EnterStop = False
        Me.BCalcEditPrispevokNaStravuSF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrispevokNaStravuSF, "BCalcEditPrispevokNaStravuSF")
        Me.BCalcEditPrispevokNaStravuSF.Name = "BCalcEditPrispevokNaStravuSF"
        Me.BCalcEditPrispevokNaStravuSF.NemenitDisabledColor = False
        Me.BCalcEditPrispevokNaStravuSF.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokNaStravuSF.NezobrazovatNulu = False
        Me.BCalcEditPrispevokNaStravuSF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrispevokNaStravuSF.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrispevokNaStravuSF.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokNaStravuSF.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.EmptySpaceItem4, Me.LayoutControlItemSposobTvorbySF, Me.LayoutControlItemVyskaSocFondu, Me.LayoutControlItemUcetSocFondu, Me.EmptySpaceItem3, Me.BLayoutControlGroup1, Me.BLayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(565, 416)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemKonstantny, Me.LayoutControlItemPoznamka, Me.EmptySpaceItem2, Me.LayoutControlItemVariabilny, Me.LayoutControlItemSpecificky})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(329, 123)
        '
        'LayoutControlItemKonstantny
        '
        Me.LayoutControlItemKonstantny.Control = Me.BTextEditKonstantny
        resources.ApplyResources(Me.LayoutControlItemKonstantny, "LayoutControlItemKonstantny")
        Me.LayoutControlItemKonstantny.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemKonstantny.Name = "LayoutControlItemKonstantny"
        Me.LayoutControlItemKonstantny.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemKonstantny.Size = New System.Drawing.Size(271, 24)
        Me.LayoutControlItemKonstantny.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItemPoznamka
        '
        Me.LayoutControlItemPoznamka.Control = Me.ComboBoxPoznamka
        resources.ApplyResources(Me.LayoutControlItemPoznamka, "LayoutControlItemPoznamka")
        Me.LayoutControlItemPoznamka.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemPoznamka.Name = "LayoutControlItemPoznamka"
        Me.LayoutControlItemPoznamka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemPoznamka.Size = New System.Drawing.Size(323, 24)
        Me.LayoutControlItemPoznamka.TextSize = New System.Drawing.Size(176, 13)
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(271, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(52, 24)
        '
        'LayoutControlItemVariabilny
        '
        Me.LayoutControlItemVariabilny.Control = Me.BTextEditVariabilny
        Me.LayoutControlItemVariabilny.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemVariabilny.Name = "LayoutControlItemVariabilny"
        Me.LayoutControlItemVariabilny.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemVariabilny.Size = New System.Drawing.Size(323, 24)
        resources.ApplyResources(Me.LayoutControlItemVariabilny, "LayoutControlItemVariabilny")
        Me.LayoutControlItemVariabilny.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItemSpecificky
        '
        Me.LayoutControlItemSpecificky.Control = Me.BTextEditSpecificky
        Me.LayoutControlItemSpecificky.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemSpecificky.Name = "LayoutControlItemSpecificky"
        Me.LayoutControlItemSpecificky.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemSpecificky.Size = New System.Drawing.Size(323, 24)
        resources.ApplyResources(Me.LayoutControlItemSpecificky, "LayoutControlItemSpecificky")
        Me.LayoutControlItemSpecificky.TextSize = New System.Drawing.Size(176, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 406)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(329, 10)
        '
        'LayoutControlItemSposobTvorbySF
        '
        Me.LayoutControlItemSposobTvorbySF.Control = Me.BImageComboBoxEditSposobTvorbySF
        Me.LayoutControlItemSposobTvorbySF.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemSposobTvorbySF.Name = "LayoutControlItemSposobTvorbySF"
        Me.LayoutControlItemSposobTvorbySF.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemSposobTvorbySF.Size = New System.Drawing.Size(329, 24)
        resources.ApplyResources(Me.LayoutControlItemSposobTvorbySF, "LayoutControlItemSposobTvorbySF")
        Me.LayoutControlItemSposobTvorbySF.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItemVyskaSocFondu
        '
        Me.LayoutControlItemVyskaSocFondu.Control = Me.BCalcEditVyskaSocFondu
        Me.LayoutControlItemVyskaSocFondu.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemVyskaSocFondu.Name = "LayoutControlItemVyskaSocFondu"
        Me.LayoutControlItemVyskaSocFondu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemVyskaSocFondu.Size = New System.Drawing.Size(329, 24)
        resources.ApplyResources(Me.LayoutControlItemVyskaSocFondu, "LayoutControlItemVyskaSocFondu")
        Me.LayoutControlItemVyskaSocFondu.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItemUcetSocFondu
        '
        Me.LayoutControlItemUcetSocFondu.Control = Me.BLookUpEditXpcUcetSocFondu
        Me.LayoutControlItemUcetSocFondu.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemUcetSocFondu.Name = "LayoutControlItemUcetSocFondu"
        Me.LayoutControlItemUcetSocFondu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemUcetSocFondu.Size = New System.Drawing.Size(329, 24)
        resources.ApplyResources(Me.LayoutControlItemUcetSocFondu, "LayoutControlItemUcetSocFondu")
        Me.LayoutControlItemUcetSocFondu.TextSize = New System.Drawing.Size(176, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(329, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(236, 416)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.LayoutControlItem39, Me.LayoutControlItem19, Me.BLayoutControlItem3, Me.BLayoutControlItem2, Me.EmptySpaceItem1, Me.lciDoxxOM})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 195)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(329, 181)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditFyGastroKarty
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(323, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BCalcEditDoplatokStravnyListok
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem39.Size = New System.Drawing.Size(323, 24)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCalcEditPrispevokNaStravuZamtel
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(323, 24)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(176, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditPrispevokNaStravuSF
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(323, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(176, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditStravneNaDen
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(323, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(176, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(323, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lciDoxxOM
        '
        Me.lciDoxxOM.Control = Me.BTextEditDoxxOM
        Me.lciDoxxOM.Location = New System.Drawing.Point(0, 130)
        Me.lciDoxxOM.Name = "lciDoxxOM"
        Me.lciDoxxOM.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciDoxxOM.Size = New System.Drawing.Size(323, 24)
        resources.ApplyResources(Me.lciDoxxOM, "lciDoxxOM")
        Me.lciDoxxOM.TextSize = New System.Drawing.Size(176, 13)
        '
        'BCheckEditZrazkaVlastnaStrava
        '
        Me.BCheckEditZrazkaVlastnaStrava.EnterIndex = 0
        Me.BCheckEditZrazkaVlastnaStrava.EnterStop = False
        Me.BCheckEditZrazkaVlastnaStrava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZrazkaVlastnaStrava, "BCheckEditZrazkaVlastnaStrava")
        Me.BCheckEditZrazkaVlastnaStrava.Name = "BCheckEditZrazkaVlastnaStrava"
        Me.BCheckEditZrazkaVlastnaStrava.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditZrazkaVlastnaStrava.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditZrazkaVlastnaStrava
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 376)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(329, 30)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'parPamSocialnyFond
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPamSocialnyFond"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditDoxxOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStravneNaDen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditFyGastroKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpecificky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVariabilny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetSocFondu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyskaSocFondu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSposobTvorbySF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKonstantny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDoplatokStravnyListok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokNaStravuZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokNaStravuSF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKonstantny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVariabilny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSpecificky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSposobTvorbySF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyskaSocFondu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetSocFondu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDoxxOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZrazkaVlastnaStrava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditKonstantny As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKonstantny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ComboBoxPoznamka As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditSposobTvorbySF As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemSposobTvorbySF As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVyskaSocFondu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemVyskaSocFondu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcUcetSocFondu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemUcetSocFondu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditVariabilny As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemVariabilny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSpecificky As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemSpecificky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditFyGastroKarty As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDoplatokStravnyListok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevokNaStravuZamtel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevokNaStravuSF As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditStravneNaDen As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditDoxxOM As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciDoxxOM As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZrazkaVlastnaStrava As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
