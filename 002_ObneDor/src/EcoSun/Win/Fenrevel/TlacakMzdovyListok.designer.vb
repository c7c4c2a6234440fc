Namespace EcoSun.Win.Fenrevel
Partial Class TlacakMzdovyListok
    Inherits TlacakEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BGridLookUpEditPracovnik = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItemLookupPracovnik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditOSC = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemOSC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditObdobie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemXml1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckedComboBoxEditPracovnik = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemComboPracovnici = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemPracovnici = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckedComboBoxEditPP = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemPracPomery = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItemDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItemDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckedComboBoxEditVP = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.layComboVP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemComboVP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemXml2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparatorXml = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BButtonEditXmlPriecinok = New ObneDor.Fw.Win.bButtonEdit()
        Me.layXmlPriecinok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditCisloZasielky = New ObneDor.Fw.Win.bTextEdit()
        Me.layCisloZasielky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLabelDragXml = New ObneDor.Fw.Win.bLabel()
        Me.layLabelDragXml = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.btnGenerovatXml = New ObneDor.Fw.Win.bSimpleButton()
        Me.layBtnGenerovatXml = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemXml3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BTextEditXmlCisloDodavatela = New ObneDor.Fw.Win.bTextEdit()
        Me.layXmlCisloDodavatela = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditXmlCisloVyrobku = New ObneDor.Fw.Win.bTextEdit()
        Me.layXmlCisloVyrobku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPracovnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemLookupPracovnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemXml1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPracovnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemComboPracovnici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemPracovnici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPracPomery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layComboVP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemComboVP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemXml2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparatorXml, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditXmlPriecinok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layXmlPriecinok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloZasielky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCisloZasielky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layLabelDragXml, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBtnGenerovatXml, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemXml3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditXmlCisloDodavatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layXmlCisloDodavatela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditXmlCisloVyrobku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layXmlCisloVyrobku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditXmlCisloVyrobku)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditXmlCisloDodavatela)
        Me.BLayoutControl1.Controls.Add(Me.btnGenerovatXml)
        Me.BLayoutControl1.Controls.Add(Me.BLabelDragXml)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloZasielky)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditXmlPriecinok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditVP)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPracovnik)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditPracovnik)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOSC)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-836, 337, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(601, 502)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.SimpleSeparator1, Me.LayoutControlItemLookupPracovnik, Me.BLayoutControlItemOSC, Me.BLayoutControlItem1, Me.BEmptySpaceItem2, Me.BEmptySpaceItem4, Me.BEmptySpaceItem3, Me.BEmptySpaceItemXml1, Me.BLayoutControlItem2, Me.BLayoutControlItemComboPracovnici, Me.BEmptySpaceItemPracovnici, Me.BLayoutControlItemPracPomery, Me.BLayoutControlItemDatumOd, Me.BEmptySpaceItem1, Me.BLayoutControlItemDatumDo, Me.BEmptySpaceItem6, Me.layComboVP, Me.BEmptySpaceItemComboVP, Me.BEmptySpaceItem7, Me.BEmptySpaceItemXml2, Me.SimpleSeparatorXml, Me.BEmptySpaceItem9, Me.layXmlPriecinok, Me.layCisloZasielky, Me.BEmptySpaceItem10, Me.layLabelDragXml, Me.layBtnGenerovatXml, Me.BEmptySpaceItemXml3, Me.layXmlCisloDodavatela, Me.layXmlCisloVyrobku, Me.SimpleLabelItem1, Me.BEmptySpaceItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(601, 502)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(10, 1)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(468, 11)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(10, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(468, 1)
        '
        'BGridLookUpEditPracovnik
        '
        Me.BGridLookUpEditPracovnik.EditValueObject = Nothing
        Me.BGridLookUpEditPracovnik.EnterIndex = 20
        Me.BGridLookUpEditPracovnik.EnterMoveNextControl = True
        Me.BGridLookUpEditPracovnik.EnterStop = True
        Me.BGridLookUpEditPracovnik.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditPracovnik.Location = New System.Drawing.Point(277, 17)
        Me.BGridLookUpEditPracovnik.Name = "BGridLookUpEditPracovnik"
        Me.BGridLookUpEditPracovnik.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditPracovnik.NoUpAndDown = True
        Me.BGridLookUpEditPracovnik.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditPracovnik.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditPracovnik.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditPracovnik.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditPracovnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditPracovnik.Properties.NullText = "-"
        Me.BGridLookUpEditPracovnik.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BGridLookUpEditPracovnik.Size = New System.Drawing.Size(196, 20)
        Me.BGridLookUpEditPracovnik.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditPracovnik.TabIndex = 24
        Me.BGridLookUpEditPracovnik.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItemLookupPracovnik
        '
        Me.LayoutControlItemLookupPracovnik.Control = Me.BGridLookUpEditPracovnik
        Me.LayoutControlItemLookupPracovnik.CustomizationFormText = "Pracovník"
        Me.LayoutControlItemLookupPracovnik.Location = New System.Drawing.Point(183, 12)
        Me.LayoutControlItemLookupPracovnik.Name = "LayoutControlItemLookupPracovnik"
        Me.LayoutControlItemLookupPracovnik.Size = New System.Drawing.Size(295, 30)
        Me.LayoutControlItemLookupPracovnik.Text = "Pracovník"
        Me.LayoutControlItemLookupPracovnik.TextSize = New System.Drawing.Size(84, 13)
        '
        'BCalcEditOSC
        '
        Me.BCalcEditOSC.EnterIndex = 0
        Me.BCalcEditOSC.EnterStop = False
        Me.BCalcEditOSC.HodnotaAutomatickyPamatat = True
        Me.BCalcEditOSC.Location = New System.Drawing.Point(104, 17)
        Me.BCalcEditOSC.Name = "BCalcEditOSC"
        Me.BCalcEditOSC.NemenitDisabledColor = False
        Me.BCalcEditOSC.NezobrazovatKalkulacku = True
        Me.BCalcEditOSC.NezobrazovatNulu = False
        Me.BCalcEditOSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditOSC.Size = New System.Drawing.Size(74, 20)
        Me.BCalcEditOSC.StyleController = Me.BLayoutControl1
        Me.BCalcEditOSC.TabIndex = 36
        Me.BCalcEditOSC.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemOSC
        '
        Me.BLayoutControlItemOSC.Control = Me.BCalcEditOSC
        Me.BLayoutControlItemOSC.CustomizationFormText = "OSČ"
        Me.BLayoutControlItemOSC.Location = New System.Drawing.Point(10, 12)
        Me.BLayoutControlItemOSC.Name = "BLayoutControlItemOSC"
        Me.BLayoutControlItemOSC.Size = New System.Drawing.Size(173, 30)
        Me.BLayoutControlItemOSC.Text = "OSČ"
        Me.BLayoutControlItemOSC.TextSize = New System.Drawing.Size(84, 13)
        '
        'BCalcEditObdobie
        '
        Me.BCalcEditObdobie.EnterIndex = 0
        Me.BCalcEditObdobie.EnterStop = False
        Me.BCalcEditObdobie.HodnotaAutomatickyPamatat = True
        Me.BCalcEditObdobie.Location = New System.Drawing.Point(104, 77)
        Me.BCalcEditObdobie.Name = "BCalcEditObdobie"
        Me.BCalcEditObdobie.NemenitDisabledColor = False
        Me.BCalcEditObdobie.NezobrazovatKalkulacku = True
        Me.BCalcEditObdobie.NezobrazovatNulu = False
        Me.BCalcEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditObdobie.Size = New System.Drawing.Size(74, 20)
        Me.BCalcEditObdobie.StyleController = Me.BLayoutControl1
        Me.BCalcEditObdobie.TabIndex = 36
        Me.BCalcEditObdobie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditObdobie
        Me.BLayoutControlItem1.CustomizationFormText = "Obdobie"
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(10, 72)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(173, 30)
        Me.BLayoutControlItem1.Text = "Obdobie"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(84, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(183, 72)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(295, 60)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(10, 502)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(478, 0)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(123, 502)
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = True
        Me.BCalcEditRok.Location = New System.Drawing.Point(104, 107)
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRok.Size = New System.Drawing.Size(74, 20)
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.TabIndex = 36
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditRok
        Me.BLayoutControlItem2.CustomizationFormText = "Rok"
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(10, 102)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(173, 30)
        Me.BLayoutControlItem2.Text = "Rok"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(84, 13)
        '
        'BEmptySpaceItemXml1
        '
        Me.BEmptySpaceItemXml1.Location = New System.Drawing.Point(10, 252)
        Me.BEmptySpaceItemXml1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItemXml1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItemXml1.Name = "BEmptySpaceItemXml1"
        Me.BEmptySpaceItemXml1.Size = New System.Drawing.Size(468, 10)
        Me.BEmptySpaceItemXml1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BCheckedComboBoxEditPracovnik
        '
        Me.BCheckedComboBoxEditPracovnik.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPracovnik.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPracovnik.Location = New System.Drawing.Point(104, 47)
        Me.BCheckedComboBoxEditPracovnik.Name = "BCheckedComboBoxEditPracovnik"
        Me.BCheckedComboBoxEditPracovnik.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPracovnik.NoUpAndDown = False
        Me.BCheckedComboBoxEditPracovnik.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPracovnik.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPracovnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPracovnik.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPracovnik.Size = New System.Drawing.Size(187, 20)
        Me.BCheckedComboBoxEditPracovnik.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPracovnik.TabIndex = 37
        '
        'BLayoutControlItemComboPracovnici
        '
        Me.BLayoutControlItemComboPracovnici.Control = Me.BCheckedComboBoxEditPracovnik
        Me.BLayoutControlItemComboPracovnici.Location = New System.Drawing.Point(10, 42)
        Me.BLayoutControlItemComboPracovnici.Name = "BLayoutControlItemComboPracovnici"
        Me.BLayoutControlItemComboPracovnici.Size = New System.Drawing.Size(286, 30)
        Me.BLayoutControlItemComboPracovnici.Text = "Pracovníci"
        Me.BLayoutControlItemComboPracovnici.TextSize = New System.Drawing.Size(84, 13)
        '
        'BEmptySpaceItemPracovnici
        '
        Me.BEmptySpaceItemPracovnici.Location = New System.Drawing.Point(296, 42)
        Me.BEmptySpaceItemPracovnici.Name = "BEmptySpaceItemPracovnici"
        Me.BEmptySpaceItemPracovnici.Size = New System.Drawing.Size(182, 30)
        '
        'BGridLookUpEdit1View
        '
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BCheckedComboBoxEditPP
        '
        Me.BCheckedComboBoxEditPP.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPP.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPP.Location = New System.Drawing.Point(104, 137)
        Me.BCheckedComboBoxEditPP.Name = "BCheckedComboBoxEditPP"
        Me.BCheckedComboBoxEditPP.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPP.NoUpAndDown = False
        Me.BCheckedComboBoxEditPP.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPP.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPP.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPP.Size = New System.Drawing.Size(369, 20)
        Me.BCheckedComboBoxEditPP.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPP.TabIndex = 38
        '
        'BLayoutControlItemPracPomery
        '
        Me.BLayoutControlItemPracPomery.Control = Me.BCheckedComboBoxEditPP
        Me.BLayoutControlItemPracPomery.Location = New System.Drawing.Point(10, 132)
        Me.BLayoutControlItemPracPomery.Name = "BLayoutControlItemPracPomery"
        Me.BLayoutControlItemPracPomery.Size = New System.Drawing.Size(468, 30)
        Me.BLayoutControlItemPracPomery.Text = "Pracovné pomery"
        Me.BLayoutControlItemPracPomery.TextSize = New System.Drawing.Size(84, 13)
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditOd.Location = New System.Drawing.Point(104, 167)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(108, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 39
        '
        'BLayoutControlItemDatumOd
        '
        Me.BLayoutControlItemDatumOd.Control = Me.BDateEditOd
        Me.BLayoutControlItemDatumOd.Location = New System.Drawing.Point(10, 162)
        Me.BLayoutControlItemDatumOd.Name = "BLayoutControlItemDatumOd"
        Me.BLayoutControlItemDatumOd.Size = New System.Drawing.Size(207, 30)
        Me.BLayoutControlItemDatumOd.Text = "Dátum od"
        Me.BLayoutControlItemDatumOd.TextSize = New System.Drawing.Size(84, 13)
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDo.Location = New System.Drawing.Point(104, 197)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(108, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 40
        '
        'BLayoutControlItemDatumDo
        '
        Me.BLayoutControlItemDatumDo.Control = Me.BDateEditDo
        Me.BLayoutControlItemDatumDo.Location = New System.Drawing.Point(10, 192)
        Me.BLayoutControlItemDatumDo.Name = "BLayoutControlItemDatumDo"
        Me.BLayoutControlItemDatumDo.Size = New System.Drawing.Size(207, 30)
        Me.BLayoutControlItemDatumDo.Text = "Dátum do"
        Me.BLayoutControlItemDatumDo.TextSize = New System.Drawing.Size(84, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(217, 162)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(261, 30)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(217, 192)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(261, 30)
        '
        'BCheckedComboBoxEditVP
        '
        Me.BCheckedComboBoxEditVP.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditVP.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditVP.Location = New System.Drawing.Point(104, 227)
        Me.BCheckedComboBoxEditVP.Name = "BCheckedComboBoxEditVP"
        Me.BCheckedComboBoxEditVP.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditVP.NoUpAndDown = False
        Me.BCheckedComboBoxEditVP.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditVP.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditVP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditVP.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditVP.Size = New System.Drawing.Size(108, 20)
        Me.BCheckedComboBoxEditVP.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditVP.TabIndex = 41
        '
        'layComboVP
        '
        Me.layComboVP.Control = Me.BCheckedComboBoxEditVP
        Me.layComboVP.Location = New System.Drawing.Point(10, 222)
        Me.layComboVP.Name = "layComboVP"
        Me.layComboVP.Size = New System.Drawing.Size(207, 30)
        Me.layComboVP.Text = "Výrobné príkazy"
        Me.layComboVP.TextSize = New System.Drawing.Size(84, 13)
        '
        'BEmptySpaceItemComboVP
        '
        Me.BEmptySpaceItemComboVP.Location = New System.Drawing.Point(217, 222)
        Me.BEmptySpaceItemComboVP.Name = "BEmptySpaceItemComboVP"
        Me.BEmptySpaceItemComboVP.Size = New System.Drawing.Size(261, 30)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(10, 458)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(468, 33)
        '
        'BEmptySpaceItemXml2
        '
        Me.BEmptySpaceItemXml2.Location = New System.Drawing.Point(10, 263)
        Me.BEmptySpaceItemXml2.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItemXml2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItemXml2.Name = "BEmptySpaceItemXml2"
        Me.BEmptySpaceItemXml2.Size = New System.Drawing.Size(468, 10)
        Me.BEmptySpaceItemXml2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleSeparatorXml
        '
        Me.SimpleSeparatorXml.Location = New System.Drawing.Point(10, 262)
        Me.SimpleSeparatorXml.Name = "SimpleSeparatorXml"
        Me.SimpleSeparatorXml.Size = New System.Drawing.Size(468, 1)
        '
        'BEmptySpaceItem9
        '
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(10, 491)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        Me.BEmptySpaceItem9.Size = New System.Drawing.Size(468, 11)
        '
        'BButtonEditXmlPriecinok
        '
        Me.BButtonEditXmlPriecinok.EnterIndex = 0
        Me.BButtonEditXmlPriecinok.EnterStop = False
        Me.BButtonEditXmlPriecinok.HodnotaAutomatickyPamatat = True
        Me.BButtonEditXmlPriecinok.Location = New System.Drawing.Point(104, 401)
        Me.BButtonEditXmlPriecinok.Name = "BButtonEditXmlPriecinok"
        Me.BButtonEditXmlPriecinok.NoUpAndDown = True
        Me.BButtonEditXmlPriecinok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditXmlPriecinok.Size = New System.Drawing.Size(210, 20)
        Me.BButtonEditXmlPriecinok.StyleController = Me.BLayoutControl1
        Me.BButtonEditXmlPriecinok.TabIndex = 42
        '
        'layXmlPriecinok
        '
        Me.layXmlPriecinok.Control = Me.BButtonEditXmlPriecinok
        Me.layXmlPriecinok.Location = New System.Drawing.Point(10, 396)
        Me.layXmlPriecinok.Name = "layXmlPriecinok"
        Me.layXmlPriecinok.Size = New System.Drawing.Size(309, 30)
        Me.layXmlPriecinok.Text = "Priečinok pre XML"
        Me.layXmlPriecinok.TextSize = New System.Drawing.Size(84, 13)
        '
        'BTextEditCisloZasielky
        '
        Me.BTextEditCisloZasielky.EnterIndex = 0
        Me.BTextEditCisloZasielky.EnterStop = False
        Me.BTextEditCisloZasielky.HodnotaAutomatickyPamatat = True
        Me.BTextEditCisloZasielky.Location = New System.Drawing.Point(104, 341)
        Me.BTextEditCisloZasielky.Name = "BTextEditCisloZasielky"
        Me.BTextEditCisloZasielky.NoUpAndDown = True
        Me.BTextEditCisloZasielky.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloZasielky.Size = New System.Drawing.Size(108, 20)
        Me.BTextEditCisloZasielky.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloZasielky.TabIndex = 43
        '
        'layCisloZasielky
        '
        Me.layCisloZasielky.Control = Me.BTextEditCisloZasielky
        Me.layCisloZasielky.Location = New System.Drawing.Point(10, 336)
        Me.layCisloZasielky.Name = "layCisloZasielky"
        Me.layCisloZasielky.Size = New System.Drawing.Size(207, 30)
        Me.layCisloZasielky.Text = "Číslo zásielky"
        Me.layCisloZasielky.TextSize = New System.Drawing.Size(84, 13)
        '
        'BEmptySpaceItem10
        '
        Me.BEmptySpaceItem10.Location = New System.Drawing.Point(217, 306)
        Me.BEmptySpaceItem10.Name = "BEmptySpaceItem10"
        Me.BEmptySpaceItem10.Size = New System.Drawing.Size(261, 90)
        '
        'BLabelDragXml
        '
        Me.BLabelDragXml.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BLabelDragXml.Location = New System.Drawing.Point(319, 396)
        Me.BLabelDragXml.Name = "BLabelDragXml"
        Me.BLabelDragXml.Size = New System.Drawing.Size(159, 62)
        Me.BLabelDragXml.TabIndex = 44
        Me.BLabelDragXml.Text = " "
        Me.BLabelDragXml.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'layLabelDragXml
        '
        Me.layLabelDragXml.Control = Me.BLabelDragXml
        Me.layLabelDragXml.CustomizationFormText = "Súbor"
        Me.layLabelDragXml.Location = New System.Drawing.Point(319, 396)
        Me.layLabelDragXml.Name = "layLabelDragXml"
        Me.layLabelDragXml.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layLabelDragXml.Size = New System.Drawing.Size(159, 62)
        Me.layLabelDragXml.Text = " "
        Me.layLabelDragXml.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layLabelDragXml.TextToControlDistance = 0
        Me.layLabelDragXml.TextVisible = False
        '
        'btnGenerovatXml
        '
        Me.btnGenerovatXml.EnterIndex = 0
        Me.btnGenerovatXml.EnterMoveNextControl = False
        Me.btnGenerovatXml.EnterStop = False
        Me.btnGenerovatXml.Location = New System.Drawing.Point(15, 431)
        Me.btnGenerovatXml.Name = "btnGenerovatXml"
        Me.btnGenerovatXml.PaintDisabledAsEnabled = False
        Me.btnGenerovatXml.Size = New System.Drawing.Size(144, 22)
        Me.btnGenerovatXml.StyleController = Me.BLayoutControl1
        Me.btnGenerovatXml.TabIndex = 45
        Me.btnGenerovatXml.Text = "Generovať"
        '
        'layBtnGenerovatXml
        '
        Me.layBtnGenerovatXml.Control = Me.btnGenerovatXml
        Me.layBtnGenerovatXml.Location = New System.Drawing.Point(10, 426)
        Me.layBtnGenerovatXml.Name = "layBtnGenerovatXml"
        Me.layBtnGenerovatXml.Size = New System.Drawing.Size(154, 32)
        Me.layBtnGenerovatXml.TextVisible = False
        '
        'BEmptySpaceItemXml3
        '
        Me.BEmptySpaceItemXml3.Location = New System.Drawing.Point(164, 426)
        Me.BEmptySpaceItemXml3.Name = "BEmptySpaceItemXml3"
        Me.BEmptySpaceItemXml3.Size = New System.Drawing.Size(155, 32)
        '
        'BTextEditXmlCisloDodavatela
        '
        Me.BTextEditXmlCisloDodavatela.EnterIndex = 0
        Me.BTextEditXmlCisloDodavatela.EnterStop = False
        Me.BTextEditXmlCisloDodavatela.HodnotaAutomatickyPamatat = True
        Me.BTextEditXmlCisloDodavatela.Location = New System.Drawing.Point(104, 311)
        Me.BTextEditXmlCisloDodavatela.Name = "BTextEditXmlCisloDodavatela"
        Me.BTextEditXmlCisloDodavatela.NoUpAndDown = True
        Me.BTextEditXmlCisloDodavatela.ReadOnlyKeepNormalColors = True
        Me.BTextEditXmlCisloDodavatela.Size = New System.Drawing.Size(108, 20)
        Me.BTextEditXmlCisloDodavatela.StyleController = Me.BLayoutControl1
        Me.BTextEditXmlCisloDodavatela.TabIndex = 46
        '
        'layXmlCisloDodavatela
        '
        Me.layXmlCisloDodavatela.Control = Me.BTextEditXmlCisloDodavatela
        Me.layXmlCisloDodavatela.Location = New System.Drawing.Point(10, 306)
        Me.layXmlCisloDodavatela.Name = "layXmlCisloDodavatela"
        Me.layXmlCisloDodavatela.Size = New System.Drawing.Size(207, 30)
        Me.layXmlCisloDodavatela.Text = "Číslo dodávateľa"
        Me.layXmlCisloDodavatela.TextSize = New System.Drawing.Size(84, 13)
        '
        'BTextEditXmlCisloVyrobku
        '
        Me.BTextEditXmlCisloVyrobku.EnterIndex = 0
        Me.BTextEditXmlCisloVyrobku.EnterStop = False
        Me.BTextEditXmlCisloVyrobku.HodnotaAutomatickyPamatat = True
        Me.BTextEditXmlCisloVyrobku.Location = New System.Drawing.Point(104, 371)
        Me.BTextEditXmlCisloVyrobku.Name = "BTextEditXmlCisloVyrobku"
        Me.BTextEditXmlCisloVyrobku.NoUpAndDown = True
        Me.BTextEditXmlCisloVyrobku.ReadOnlyKeepNormalColors = True
        Me.BTextEditXmlCisloVyrobku.Size = New System.Drawing.Size(108, 20)
        Me.BTextEditXmlCisloVyrobku.StyleController = Me.BLayoutControl1
        Me.BTextEditXmlCisloVyrobku.TabIndex = 47
        '
        'layXmlCisloVyrobku
        '
        Me.layXmlCisloVyrobku.Control = Me.BTextEditXmlCisloVyrobku
        Me.layXmlCisloVyrobku.Location = New System.Drawing.Point(10, 366)
        Me.layXmlCisloVyrobku.Name = "layXmlCisloVyrobku"
        Me.layXmlCisloVyrobku.Size = New System.Drawing.Size(207, 30)
        Me.layXmlCisloVyrobku.Text = "Číslo výrobku"
        Me.layXmlCisloVyrobku.TextSize = New System.Drawing.Size(84, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Italic
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(10, 273)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(468, 23)
        Me.SimpleLabelItem1.Text = "XML export:"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(69, 13)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(10, 296)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(468, 10)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'TlacakMzdovyListok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakMzdovyListok"
        Me.Size = New System.Drawing.Size(601, 502)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPracovnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLookupPracovnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemXml1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPracovnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemComboPracovnici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemPracovnici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPracPomery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layComboVP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemComboVP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemXml2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparatorXml, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditXmlPriecinok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layXmlPriecinok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloZasielky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCisloZasielky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layLabelDragXml, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBtnGenerovatXml, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemXml3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditXmlCisloDodavatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layXmlCisloDodavatela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditXmlCisloVyrobku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layXmlCisloVyrobku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
