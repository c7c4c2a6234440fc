Namespace EcoSun.Win.Vtz
Partial Class TechParamElektrickeVTZpV3
    Inherits ObneDor.Fw.Win.bPanelData

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControlTechParamTlakoveVTZ = New ObneDor.Fw.Win.bLayoutControl()
        Me.BRadioGroupKategoriaSpotrebica = New ObneDor.Fw.Win.bRadioGroup()
        Me.BTextEditZodpovednaOsobaOddelenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BSpinEditMenoviteNapatieSpotrebica = New ObneDor.Fw.Win.bSpinEdit()
        Me.BImageComboBoxEditDruhPruduSpotrebica = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSpinEditFrekvenciaSpotrebica = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditMenovityPrikonSpotrebica = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCalcEditMenovityPrudSpotrebica = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditTriedaOchranySpotrebica = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditKrytieIPSpotrebica = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditSposobNapajaniaSpotrebica = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditSposobPouzivaniaSpotrebica = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditRezimAProstrediePouzivaniaSpotrebica = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditPrivod = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditDlzkaPrivoduSpotrebica = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditMaVidlicuSpotrebica = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditTriedaLPS = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditPrikonVykon = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMenoviteNapatie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrud = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditKrytie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditOchranaPredZasahom = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditSietovaSustava = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditSietovaSustavaVlastna = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVonkajsieVplyvy = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHraniceInstal = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditZachytSustava = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditZvody = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUzemSustava = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRozsahChranObjektu = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditDruhPrudu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSpinEditFrekvencia = New ObneDor.Fw.Win.bSpinEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSietovaSustava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSietovaSustavaVlastna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVonkajsieVplyvy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHraniceInstal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhPrudu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFrekvencia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTriedaLPS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemTriedaLPS = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemZachytSustava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZvody = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUzemSustava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemRozsahChranObjektu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemKategoriaSpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMenoviteNapatieSpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhPruduSpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMenovityPrikonSpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemSposobNapajaniaSpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSposobPouzivaniaSpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrivod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDlzkaPrivoduSpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemFrekvenciaSpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemMenovityPrudSpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTriedaOchranySpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemKategoriaSpotrebica = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemKrytieIPSpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemMaVidlicuSpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemRezimAProstrediePouzivaniaSpotrebica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZodpovednaOsobaOddelenie = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlTechParamTlakoveVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlTechParamTlakoveVTZ.SuspendLayout()
        CType(Me.BRadioGroupKategoriaSpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZodpovednaOsobaOddelenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditMenoviteNapatieSpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhPruduSpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditFrekvenciaSpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditMenovityPrikonSpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMenovityPrudSpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedaOchranySpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKrytieIPSpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSposobNapajaniaSpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSposobPouzivaniaSpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrivod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDlzkaPrivoduSpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMaVidlicuSpotrebica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedaLPS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrikonVykon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMenoviteNapatie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrud.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKrytie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOchranaPredZasahom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSietovaSustava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSietovaSustavaVlastna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVonkajsieVplyvy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHraniceInstal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZachytSustava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZvody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUzemSustava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRozsahChranObjektu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhPrudu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditFrekvencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSietovaSustava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSietovaSustavaVlastna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVonkajsieVplyvy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHraniceInstal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhPrudu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFrekvencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTriedaLPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemTriedaLPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZachytSustava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZvody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUzemSustava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRozsahChranObjektu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKategoriaSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMenoviteNapatieSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhPruduSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMenovityPrikonSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSposobNapajaniaSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSposobPouzivaniaSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrivod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDlzkaPrivoduSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFrekvenciaSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMenovityPrudSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTriedaOchranySpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemKategoriaSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKrytieIPSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMaVidlicuSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRezimAProstrediePouzivaniaSpotrebica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovednaOsobaOddelenie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlTechParamTlakoveVTZ
        '
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BRadioGroupKategoriaSpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditZodpovednaOsobaOddelenie)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BSpinEditMenoviteNapatieSpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BImageComboBoxEditDruhPruduSpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BSpinEditFrekvenciaSpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BSpinEditMenovityPrikonSpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditMenovityPrudSpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BImageComboBoxEditTriedaOchranySpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditKrytieIPSpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BImageComboBoxEditSposobNapajaniaSpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BImageComboBoxEditSposobPouzivaniaSpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditRezimAProstrediePouzivaniaSpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BImageComboBoxEditPrivod)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditDlzkaPrivoduSpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCheckEditMaVidlicuSpotrebica)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BImageComboBoxEditTriedaLPS)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditPrikonVykon)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditMenoviteNapatie)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditPrud)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditKrytie)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditOchranaPredZasahom)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BImageComboBoxEditSietovaSustava)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditSietovaSustavaVlastna)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditVonkajsieVplyvy)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditHraniceInstal)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditZachytSustava)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditZvody)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditUzemSustava)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditRozsahChranObjektu)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BImageComboBoxEditDruhPrudu)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BSpinEditFrekvencia)
        Me.BLayoutControlTechParamTlakoveVTZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlTechParamTlakoveVTZ.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlTechParamTlakoveVTZ.Name = "BLayoutControlTechParamTlakoveVTZ"
        Me.BLayoutControlTechParamTlakoveVTZ.Root = Me.LayoutControlGroup1
        Me.BLayoutControlTechParamTlakoveVTZ.Size = New System.Drawing.Size(800, 300)
        Me.BLayoutControlTechParamTlakoveVTZ.TabIndex = 0
        Me.BLayoutControlTechParamTlakoveVTZ.Text = "BLayoutControl1"
        Me.BLayoutControlTechParamTlakoveVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BRadioGroupKategoriaSpotrebica
        '
        Me.BRadioGroupKategoriaSpotrebica.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupKategoriaSpotrebica.Location = New System.Drawing.Point(75, 47)
        Me.BRadioGroupKategoriaSpotrebica.Name = "BRadioGroupKategoriaSpotrebica"
        Me.BRadioGroupKategoriaSpotrebica.Properties.Columns = 2
        Me.BRadioGroupKategoriaSpotrebica.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(ObneDor.EcoSun.Data.EnumKategoriaSpotrebica.Spotrebic, "Spotrebič"), New DevExpress.XtraEditors.Controls.RadioGroupItem(ObneDor.EcoSun.Data.EnumKategoriaSpotrebica.RucneNaradie, "Ručné náradie")})
        Me.BRadioGroupKategoriaSpotrebica.Size = New System.Drawing.Size(254, 26)
        Me.BRadioGroupKategoriaSpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BRadioGroupKategoriaSpotrebica.TabIndex = 33
        '
        'BTextEditZodpovednaOsobaOddelenie
        '
        Me.BTextEditZodpovednaOsobaOddelenie.EnterIndex = 0
        Me.BTextEditZodpovednaOsobaOddelenie.EnterStop = False
        Me.BTextEditZodpovednaOsobaOddelenie.HodnotaAutomatickyPamatat = False
        Me.BTextEditZodpovednaOsobaOddelenie.Location = New System.Drawing.Point(171, 244)
        Me.BTextEditZodpovednaOsobaOddelenie.Name = "BTextEditZodpovednaOsobaOddelenie"
        Me.BTextEditZodpovednaOsobaOddelenie.NoUpAndDown = True
        Me.BTextEditZodpovednaOsobaOddelenie.Properties.MaxLength = 250
        Me.BTextEditZodpovednaOsobaOddelenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditZodpovednaOsobaOddelenie.Size = New System.Drawing.Size(605, 20)
        Me.BTextEditZodpovednaOsobaOddelenie.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditZodpovednaOsobaOddelenie.TabIndex = 34
        '
        'BSpinEditMenoviteNapatieSpotrebica
        '
        Me.BSpinEditMenoviteNapatieSpotrebica.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditMenoviteNapatieSpotrebica.Location = New System.Drawing.Point(171, 77)
        Me.BSpinEditMenoviteNapatieSpotrebica.Name = "BSpinEditMenoviteNapatieSpotrebica"
        Me.BSpinEditMenoviteNapatieSpotrebica.NoUpAndDown = True
        Me.BSpinEditMenoviteNapatieSpotrebica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditMenoviteNapatieSpotrebica.Properties.IsFloatValue = False
        Me.BSpinEditMenoviteNapatieSpotrebica.Properties.Mask.EditMask = "d"
        Me.BSpinEditMenoviteNapatieSpotrebica.Properties.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.BSpinEditMenoviteNapatieSpotrebica.Properties.MinValue = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.BSpinEditMenoviteNapatieSpotrebica.Size = New System.Drawing.Size(87, 20)
        Me.BSpinEditMenoviteNapatieSpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BSpinEditMenoviteNapatieSpotrebica.TabIndex = 35
        '
        'BImageComboBoxEditDruhPruduSpotrebica
        '
        Me.BImageComboBoxEditDruhPruduSpotrebica.EnterIndex = 0
        Me.BImageComboBoxEditDruhPruduSpotrebica.EnterStop = False
        Me.BImageComboBoxEditDruhPruduSpotrebica.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhPruduSpotrebica.Location = New System.Drawing.Point(171, 101)
        Me.BImageComboBoxEditDruhPruduSpotrebica.Name = "BImageComboBoxEditDruhPruduSpotrebica"
        Me.BImageComboBoxEditDruhPruduSpotrebica.NoUpAndDown = True
        Me.BImageComboBoxEditDruhPruduSpotrebica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhPruduSpotrebica.Size = New System.Drawing.Size(54, 20)
        Me.BImageComboBoxEditDruhPruduSpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BImageComboBoxEditDruhPruduSpotrebica.TabIndex = 36
        '
        'BSpinEditFrekvenciaSpotrebica
        '
        Me.BSpinEditFrekvenciaSpotrebica.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditFrekvenciaSpotrebica.Location = New System.Drawing.Point(386, 101)
        Me.BSpinEditFrekvenciaSpotrebica.Name = "BSpinEditFrekvenciaSpotrebica"
        Me.BSpinEditFrekvenciaSpotrebica.NoUpAndDown = True
        Me.BSpinEditFrekvenciaSpotrebica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditFrekvenciaSpotrebica.Properties.IsFloatValue = False
        Me.BSpinEditFrekvenciaSpotrebica.Properties.Mask.EditMask = "d"
        Me.BSpinEditFrekvenciaSpotrebica.Properties.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.BSpinEditFrekvenciaSpotrebica.Properties.MinValue = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.BSpinEditFrekvenciaSpotrebica.Size = New System.Drawing.Size(55, 20)
        Me.BSpinEditFrekvenciaSpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BSpinEditFrekvenciaSpotrebica.TabIndex = 37
        '
        'BSpinEditMenovityPrikonSpotrebica
        '
        Me.BSpinEditMenovityPrikonSpotrebica.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditMenovityPrikonSpotrebica.Location = New System.Drawing.Point(171, 125)
        Me.BSpinEditMenovityPrikonSpotrebica.Name = "BSpinEditMenovityPrikonSpotrebica"
        Me.BSpinEditMenovityPrikonSpotrebica.NoUpAndDown = True
        Me.BSpinEditMenovityPrikonSpotrebica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditMenovityPrikonSpotrebica.Properties.IsFloatValue = False
        Me.BSpinEditMenovityPrikonSpotrebica.Properties.Mask.EditMask = "d"
        Me.BSpinEditMenovityPrikonSpotrebica.Properties.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.BSpinEditMenovityPrikonSpotrebica.Properties.MinValue = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.BSpinEditMenovityPrikonSpotrebica.Size = New System.Drawing.Size(54, 20)
        Me.BSpinEditMenovityPrikonSpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BSpinEditMenovityPrikonSpotrebica.TabIndex = 38
        '
        'BCalcEditMenovityPrudSpotrebica
        '
        Me.BCalcEditMenovityPrudSpotrebica.EnterIndex = 0
        Me.BCalcEditMenovityPrudSpotrebica.EnterStop = False
        Me.BCalcEditMenovityPrudSpotrebica.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMenovityPrudSpotrebica.Location = New System.Drawing.Point(386, 125)
        Me.BCalcEditMenovityPrudSpotrebica.Name = "BCalcEditMenovityPrudSpotrebica"
        Me.BCalcEditMenovityPrudSpotrebica.NemenitDisabledColor = False
        Me.BCalcEditMenovityPrudSpotrebica.NezobrazovatKalkulacku = True
        Me.BCalcEditMenovityPrudSpotrebica.NezobrazovatNulu = False
        Me.BCalcEditMenovityPrudSpotrebica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMenovityPrudSpotrebica.Properties.Mask.EditMask = "############################0.############################"
        Me.BCalcEditMenovityPrudSpotrebica.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditMenovityPrudSpotrebica.Size = New System.Drawing.Size(55, 20)
        Me.BCalcEditMenovityPrudSpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditMenovityPrudSpotrebica.TabIndex = 39
        Me.BCalcEditMenovityPrudSpotrebica.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditTriedaOchranySpotrebica
        '
        Me.BImageComboBoxEditTriedaOchranySpotrebica.EnterIndex = 0
        Me.BImageComboBoxEditTriedaOchranySpotrebica.EnterStop = False
        Me.BImageComboBoxEditTriedaOchranySpotrebica.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTriedaOchranySpotrebica.Location = New System.Drawing.Point(171, 149)
        Me.BImageComboBoxEditTriedaOchranySpotrebica.Name = "BImageComboBoxEditTriedaOchranySpotrebica"
        Me.BImageComboBoxEditTriedaOchranySpotrebica.NoUpAndDown = True
        Me.BImageComboBoxEditTriedaOchranySpotrebica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTriedaOchranySpotrebica.Size = New System.Drawing.Size(54, 20)
        Me.BImageComboBoxEditTriedaOchranySpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BImageComboBoxEditTriedaOchranySpotrebica.TabIndex = 40
        '
        'BTextEditKrytieIPSpotrebica
        '
        Me.BTextEditKrytieIPSpotrebica.EnterIndex = 0
        Me.BTextEditKrytieIPSpotrebica.EnterStop = False
        Me.BTextEditKrytieIPSpotrebica.HodnotaAutomatickyPamatat = False
        Me.BTextEditKrytieIPSpotrebica.Location = New System.Drawing.Point(386, 149)
        Me.BTextEditKrytieIPSpotrebica.Name = "BTextEditKrytieIPSpotrebica"
        Me.BTextEditKrytieIPSpotrebica.NoUpAndDown = True
        Me.BTextEditKrytieIPSpotrebica.Properties.MaxLength = 10
        Me.BTextEditKrytieIPSpotrebica.ReadOnlyKeepNormalColors = True
        Me.BTextEditKrytieIPSpotrebica.Size = New System.Drawing.Size(55, 20)
        Me.BTextEditKrytieIPSpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditKrytieIPSpotrebica.TabIndex = 41
        '
        'BImageComboBoxEditSposobNapajaniaSpotrebica
        '
        Me.BImageComboBoxEditSposobNapajaniaSpotrebica.EnterIndex = 0
        Me.BImageComboBoxEditSposobNapajaniaSpotrebica.EnterStop = False
        Me.BImageComboBoxEditSposobNapajaniaSpotrebica.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditSposobNapajaniaSpotrebica.Location = New System.Drawing.Point(612, 47)
        Me.BImageComboBoxEditSposobNapajaniaSpotrebica.Name = "BImageComboBoxEditSposobNapajaniaSpotrebica"
        Me.BImageComboBoxEditSposobNapajaniaSpotrebica.NoUpAndDown = True
        Me.BImageComboBoxEditSposobNapajaniaSpotrebica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditSposobNapajaniaSpotrebica.Size = New System.Drawing.Size(164, 20)
        Me.BImageComboBoxEditSposobNapajaniaSpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BImageComboBoxEditSposobNapajaniaSpotrebica.TabIndex = 42
        '
        'BImageComboBoxEditSposobPouzivaniaSpotrebica
        '
        Me.BImageComboBoxEditSposobPouzivaniaSpotrebica.EnterIndex = 0
        Me.BImageComboBoxEditSposobPouzivaniaSpotrebica.EnterStop = False
        Me.BImageComboBoxEditSposobPouzivaniaSpotrebica.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditSposobPouzivaniaSpotrebica.Location = New System.Drawing.Point(612, 71)
        Me.BImageComboBoxEditSposobPouzivaniaSpotrebica.Name = "BImageComboBoxEditSposobPouzivaniaSpotrebica"
        Me.BImageComboBoxEditSposobPouzivaniaSpotrebica.NoUpAndDown = True
        Me.BImageComboBoxEditSposobPouzivaniaSpotrebica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditSposobPouzivaniaSpotrebica.Size = New System.Drawing.Size(164, 20)
        Me.BImageComboBoxEditSposobPouzivaniaSpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BImageComboBoxEditSposobPouzivaniaSpotrebica.TabIndex = 43
        '
        'BTextEditRezimAProstrediePouzivaniaSpotrebica
        '
        Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.EnterIndex = 0
        Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.EnterStop = False
        Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.HodnotaAutomatickyPamatat = False
        Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.Location = New System.Drawing.Point(171, 214)
        Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.Name = "BTextEditRezimAProstrediePouzivaniaSpotrebica"
        Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.NoUpAndDown = True
        Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.Properties.MaxLength = 250
        Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.ReadOnlyKeepNormalColors = True
        Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.Size = New System.Drawing.Size(605, 20)
        Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.TabIndex = 44
        '
        'BImageComboBoxEditPrivod
        '
        Me.BImageComboBoxEditPrivod.EnterIndex = 0
        Me.BImageComboBoxEditPrivod.EnterStop = False
        Me.BImageComboBoxEditPrivod.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditPrivod.Location = New System.Drawing.Point(612, 95)
        Me.BImageComboBoxEditPrivod.Name = "BImageComboBoxEditPrivod"
        Me.BImageComboBoxEditPrivod.NoUpAndDown = True
        Me.BImageComboBoxEditPrivod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPrivod.Size = New System.Drawing.Size(164, 20)
        Me.BImageComboBoxEditPrivod.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BImageComboBoxEditPrivod.TabIndex = 45
        '
        'BCalcEditDlzkaPrivoduSpotrebica
        '
        Me.BCalcEditDlzkaPrivoduSpotrebica.EnterIndex = 0
        Me.BCalcEditDlzkaPrivoduSpotrebica.EnterStop = False
        Me.BCalcEditDlzkaPrivoduSpotrebica.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDlzkaPrivoduSpotrebica.Location = New System.Drawing.Point(612, 119)
        Me.BCalcEditDlzkaPrivoduSpotrebica.Name = "BCalcEditDlzkaPrivoduSpotrebica"
        Me.BCalcEditDlzkaPrivoduSpotrebica.NemenitDisabledColor = False
        Me.BCalcEditDlzkaPrivoduSpotrebica.NezobrazovatKalkulacku = True
        Me.BCalcEditDlzkaPrivoduSpotrebica.NezobrazovatNulu = False
        Me.BCalcEditDlzkaPrivoduSpotrebica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDlzkaPrivoduSpotrebica.Properties.Mask.EditMask = "############################0.############################"
        Me.BCalcEditDlzkaPrivoduSpotrebica.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditDlzkaPrivoduSpotrebica.Size = New System.Drawing.Size(164, 20)
        Me.BCalcEditDlzkaPrivoduSpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditDlzkaPrivoduSpotrebica.TabIndex = 46
        Me.BCalcEditDlzkaPrivoduSpotrebica.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditMaVidlicuSpotrebica
        '
        Me.BCheckEditMaVidlicuSpotrebica.EnterIndex = 0
        Me.BCheckEditMaVidlicuSpotrebica.EnterStop = False
        Me.BCheckEditMaVidlicuSpotrebica.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMaVidlicuSpotrebica.Location = New System.Drawing.Point(612, 143)
        Me.BCheckEditMaVidlicuSpotrebica.Name = "BCheckEditMaVidlicuSpotrebica"
        Me.BCheckEditMaVidlicuSpotrebica.Properties.Caption = ""
        Me.BCheckEditMaVidlicuSpotrebica.Size = New System.Drawing.Size(164, 20)
        Me.BCheckEditMaVidlicuSpotrebica.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCheckEditMaVidlicuSpotrebica.TabIndex = 47
        '
        'BImageComboBoxEditTriedaLPS
        '
        Me.BImageComboBoxEditTriedaLPS.EnterIndex = 0
        Me.BImageComboBoxEditTriedaLPS.EnterStop = False
        Me.BImageComboBoxEditTriedaLPS.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTriedaLPS.Location = New System.Drawing.Point(137, 47)
        Me.BImageComboBoxEditTriedaLPS.Name = "BImageComboBoxEditTriedaLPS"
        Me.BImageComboBoxEditTriedaLPS.NoUpAndDown = True
        Me.BImageComboBoxEditTriedaLPS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTriedaLPS.Size = New System.Drawing.Size(167, 20)
        Me.BImageComboBoxEditTriedaLPS.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BImageComboBoxEditTriedaLPS.TabIndex = 32
        '
        'BCalcEditPrikonVykon
        '
        Me.BCalcEditPrikonVykon.EnterIndex = 0
        Me.BCalcEditPrikonVykon.EnterStop = False
        Me.BCalcEditPrikonVykon.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrikonVykon.Location = New System.Drawing.Point(221, 71)
        Me.BCalcEditPrikonVykon.Name = "BCalcEditPrikonVykon"
        Me.BCalcEditPrikonVykon.NemenitDisabledColor = False
        Me.BCalcEditPrikonVykon.NezobrazovatKalkulacku = True
        Me.BCalcEditPrikonVykon.NezobrazovatNulu = False
        Me.BCalcEditPrikonVykon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrikonVykon.Size = New System.Drawing.Size(56, 20)
        Me.BCalcEditPrikonVykon.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditPrikonVykon.TabIndex = 4
        Me.BCalcEditPrikonVykon.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMenoviteNapatie
        '
        Me.BCalcEditMenoviteNapatie.EnterIndex = 0
        Me.BCalcEditMenoviteNapatie.EnterStop = False
        Me.BCalcEditMenoviteNapatie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMenoviteNapatie.Location = New System.Drawing.Point(221, 47)
        Me.BCalcEditMenoviteNapatie.Name = "BCalcEditMenoviteNapatie"
        Me.BCalcEditMenoviteNapatie.NemenitDisabledColor = False
        Me.BCalcEditMenoviteNapatie.NezobrazovatKalkulacku = True
        Me.BCalcEditMenoviteNapatie.NezobrazovatNulu = False
        Me.BCalcEditMenoviteNapatie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMenoviteNapatie.Size = New System.Drawing.Size(56, 20)
        Me.BCalcEditMenoviteNapatie.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditMenoviteNapatie.TabIndex = 5
        Me.BCalcEditMenoviteNapatie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrud
        '
        Me.BCalcEditPrud.EnterIndex = 0
        Me.BCalcEditPrud.EnterStop = False
        Me.BCalcEditPrud.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrud.Location = New System.Drawing.Point(221, 95)
        Me.BCalcEditPrud.Name = "BCalcEditPrud"
        Me.BCalcEditPrud.NemenitDisabledColor = False
        Me.BCalcEditPrud.NezobrazovatKalkulacku = True
        Me.BCalcEditPrud.NezobrazovatNulu = False
        Me.BCalcEditPrud.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrud.Size = New System.Drawing.Size(56, 20)
        Me.BCalcEditPrud.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditPrud.TabIndex = 6
        Me.BCalcEditPrud.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditKrytie
        '
        Me.BTextEditKrytie.EnterIndex = 0
        Me.BTextEditKrytie.EnterStop = False
        Me.BTextEditKrytie.HodnotaAutomatickyPamatat = False
        Me.BTextEditKrytie.Location = New System.Drawing.Point(221, 119)
        Me.BTextEditKrytie.Name = "BTextEditKrytie"
        Me.BTextEditKrytie.NoUpAndDown = True
        Me.BTextEditKrytie.ReadOnlyKeepNormalColors = True
        Me.BTextEditKrytie.Size = New System.Drawing.Size(56, 20)
        Me.BTextEditKrytie.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditKrytie.TabIndex = 7
        '
        'BTextEditOchranaPredZasahom
        '
        Me.BTextEditOchranaPredZasahom.EnterIndex = 0
        Me.BTextEditOchranaPredZasahom.EnterStop = False
        Me.BTextEditOchranaPredZasahom.HodnotaAutomatickyPamatat = False
        Me.BTextEditOchranaPredZasahom.Location = New System.Drawing.Point(488, 47)
        Me.BTextEditOchranaPredZasahom.Name = "BTextEditOchranaPredZasahom"
        Me.BTextEditOchranaPredZasahom.NoUpAndDown = True
        Me.BTextEditOchranaPredZasahom.ReadOnlyKeepNormalColors = True
        Me.BTextEditOchranaPredZasahom.Size = New System.Drawing.Size(288, 20)
        Me.BTextEditOchranaPredZasahom.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditOchranaPredZasahom.TabIndex = 7
        '
        'BImageComboBoxEditSietovaSustava
        '
        Me.BImageComboBoxEditSietovaSustava.EnterIndex = 0
        Me.BImageComboBoxEditSietovaSustava.EnterStop = False
        Me.BImageComboBoxEditSietovaSustava.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditSietovaSustava.Location = New System.Drawing.Point(488, 71)
        Me.BImageComboBoxEditSietovaSustava.Name = "BImageComboBoxEditSietovaSustava"
        Me.BImageComboBoxEditSietovaSustava.NoUpAndDown = True
        Me.BImageComboBoxEditSietovaSustava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditSietovaSustava.Size = New System.Drawing.Size(288, 20)
        Me.BImageComboBoxEditSietovaSustava.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BImageComboBoxEditSietovaSustava.TabIndex = 30
        '
        'BTextEditSietovaSustavaVlastna
        '
        Me.BTextEditSietovaSustavaVlastna.EnterIndex = 0
        Me.BTextEditSietovaSustavaVlastna.EnterStop = False
        Me.BTextEditSietovaSustavaVlastna.HodnotaAutomatickyPamatat = False
        Me.BTextEditSietovaSustavaVlastna.Location = New System.Drawing.Point(488, 95)
        Me.BTextEditSietovaSustavaVlastna.Name = "BTextEditSietovaSustavaVlastna"
        Me.BTextEditSietovaSustavaVlastna.NoUpAndDown = True
        Me.BTextEditSietovaSustavaVlastna.Properties.MaxLength = 250
        Me.BTextEditSietovaSustavaVlastna.ReadOnlyKeepNormalColors = True
        Me.BTextEditSietovaSustavaVlastna.Size = New System.Drawing.Size(288, 20)
        Me.BTextEditSietovaSustavaVlastna.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditSietovaSustavaVlastna.TabIndex = 31
        '
        'BTextEditVonkajsieVplyvy
        '
        Me.BTextEditVonkajsieVplyvy.EnterIndex = 0
        Me.BTextEditVonkajsieVplyvy.EnterStop = False
        Me.BTextEditVonkajsieVplyvy.HodnotaAutomatickyPamatat = False
        Me.BTextEditVonkajsieVplyvy.Location = New System.Drawing.Point(488, 119)
        Me.BTextEditVonkajsieVplyvy.Name = "BTextEditVonkajsieVplyvy"
        Me.BTextEditVonkajsieVplyvy.NoUpAndDown = True
        Me.BTextEditVonkajsieVplyvy.Properties.MaxLength = 250
        Me.BTextEditVonkajsieVplyvy.ReadOnlyKeepNormalColors = True
        Me.BTextEditVonkajsieVplyvy.Size = New System.Drawing.Size(288, 20)
        Me.BTextEditVonkajsieVplyvy.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditVonkajsieVplyvy.TabIndex = 31
        '
        'BTextEditHraniceInstal
        '
        Me.BTextEditHraniceInstal.EnterIndex = 0
        Me.BTextEditHraniceInstal.EnterStop = False
        Me.BTextEditHraniceInstal.HodnotaAutomatickyPamatat = False
        Me.BTextEditHraniceInstal.Location = New System.Drawing.Point(488, 143)
        Me.BTextEditHraniceInstal.Name = "BTextEditHraniceInstal"
        Me.BTextEditHraniceInstal.NoUpAndDown = True
        Me.BTextEditHraniceInstal.Properties.MaxLength = 250
        Me.BTextEditHraniceInstal.ReadOnlyKeepNormalColors = True
        Me.BTextEditHraniceInstal.Size = New System.Drawing.Size(288, 20)
        Me.BTextEditHraniceInstal.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditHraniceInstal.TabIndex = 31
        '
        'BTextEditZachytSustava
        '
        Me.BTextEditZachytSustava.EnterIndex = 0
        Me.BTextEditZachytSustava.EnterStop = False
        Me.BTextEditZachytSustava.HodnotaAutomatickyPamatat = False
        Me.BTextEditZachytSustava.Location = New System.Drawing.Point(137, 71)
        Me.BTextEditZachytSustava.Name = "BTextEditZachytSustava"
        Me.BTextEditZachytSustava.NoUpAndDown = True
        Me.BTextEditZachytSustava.Properties.MaxLength = 250
        Me.BTextEditZachytSustava.ReadOnlyKeepNormalColors = True
        Me.BTextEditZachytSustava.Size = New System.Drawing.Size(417, 20)
        Me.BTextEditZachytSustava.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditZachytSustava.TabIndex = 31
        '
        'BTextEditZvody
        '
        Me.BTextEditZvody.EnterIndex = 0
        Me.BTextEditZvody.EnterStop = False
        Me.BTextEditZvody.HodnotaAutomatickyPamatat = False
        Me.BTextEditZvody.Location = New System.Drawing.Point(137, 95)
        Me.BTextEditZvody.Name = "BTextEditZvody"
        Me.BTextEditZvody.NoUpAndDown = True
        Me.BTextEditZvody.Properties.MaxLength = 250
        Me.BTextEditZvody.ReadOnlyKeepNormalColors = True
        Me.BTextEditZvody.Size = New System.Drawing.Size(417, 20)
        Me.BTextEditZvody.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditZvody.TabIndex = 31
        '
        'BTextEditUzemSustava
        '
        Me.BTextEditUzemSustava.EnterIndex = 0
        Me.BTextEditUzemSustava.EnterStop = False
        Me.BTextEditUzemSustava.HodnotaAutomatickyPamatat = False
        Me.BTextEditUzemSustava.Location = New System.Drawing.Point(137, 119)
        Me.BTextEditUzemSustava.Name = "BTextEditUzemSustava"
        Me.BTextEditUzemSustava.NoUpAndDown = True
        Me.BTextEditUzemSustava.Properties.MaxLength = 250
        Me.BTextEditUzemSustava.ReadOnlyKeepNormalColors = True
        Me.BTextEditUzemSustava.Size = New System.Drawing.Size(417, 20)
        Me.BTextEditUzemSustava.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditUzemSustava.TabIndex = 31
        '
        'BTextEditRozsahChranObjektu
        '
        Me.BTextEditRozsahChranObjektu.EnterIndex = 0
        Me.BTextEditRozsahChranObjektu.EnterStop = False
        Me.BTextEditRozsahChranObjektu.HodnotaAutomatickyPamatat = False
        Me.BTextEditRozsahChranObjektu.Location = New System.Drawing.Point(137, 143)
        Me.BTextEditRozsahChranObjektu.Name = "BTextEditRozsahChranObjektu"
        Me.BTextEditRozsahChranObjektu.NoUpAndDown = True
        Me.BTextEditRozsahChranObjektu.Properties.MaxLength = 250
        Me.BTextEditRozsahChranObjektu.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozsahChranObjektu.Size = New System.Drawing.Size(417, 20)
        Me.BTextEditRozsahChranObjektu.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditRozsahChranObjektu.TabIndex = 31
        '
        'BImageComboBoxEditDruhPrudu
        '
        Me.BImageComboBoxEditDruhPrudu.EnterIndex = 0
        Me.BImageComboBoxEditDruhPrudu.EnterStop = False
        Me.BImageComboBoxEditDruhPrudu.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhPrudu.Location = New System.Drawing.Point(79, 143)
        Me.BImageComboBoxEditDruhPrudu.Name = "BImageComboBoxEditDruhPrudu"
        Me.BImageComboBoxEditDruhPrudu.NoUpAndDown = True
        Me.BImageComboBoxEditDruhPrudu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhPrudu.Size = New System.Drawing.Size(198, 20)
        Me.BImageComboBoxEditDruhPrudu.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BImageComboBoxEditDruhPrudu.TabIndex = 36
        '
        'BSpinEditFrekvencia
        '
        Me.BSpinEditFrekvencia.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditFrekvencia.Location = New System.Drawing.Point(79, 167)
        Me.BSpinEditFrekvencia.Name = "BSpinEditFrekvencia"
        Me.BSpinEditFrekvencia.NoUpAndDown = True
        Me.BSpinEditFrekvencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditFrekvencia.Properties.IsFloatValue = False
        Me.BSpinEditFrekvencia.Properties.MaskSettings.Set("mask", "d")
        Me.BSpinEditFrekvencia.Properties.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.BSpinEditFrekvencia.Properties.MinValue = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.BSpinEditFrekvencia.Size = New System.Drawing.Size(198, 20)
        Me.BSpinEditFrekvencia.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BSpinEditFrekvencia.TabIndex = 37
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 300)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(780, 280)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem19, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem20, Me.BEmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItemSietovaSustava, Me.LayoutControlItemSietovaSustavaVlastna, Me.LayoutControlItemVonkajsieVplyvy, Me.LayoutControlItemHraniceInstal, Me.LayoutControlItemDruhPrudu, Me.LayoutControlItemFrekvencia})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(756, 233)
        Me.LayoutControlGroup4.Text = "Elektrické zariadenie"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(756, 89)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCalcEditPrikonVykon
        Me.LayoutControlItem19.CustomizationFormText = "Príkon / Výkon (kW)"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem19.Text = "Príkon / Výkon (kW)"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(185, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCalcEditPrud
        Me.LayoutControlItem21.CustomizationFormText = "Prúd (A)"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem21.Text = "Menovitý prúd (A)"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(185, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditKrytie
        Me.LayoutControlItem22.CustomizationFormText = "Krytie (IP)"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem22.Text = "Krytie (IP)"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(185, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCalcEditMenoviteNapatie
        Me.LayoutControlItem20.CustomizationFormText = "Menovité napätie (V)"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem20.Text = "Menovité napätie (V)"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(185, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(257, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 144)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditOchranaPredZasahom
        Me.LayoutControlItem1.CustomizationFormText = "Krytie (IP)"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(267, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(489, 24)
        Me.LayoutControlItem1.Text = "Ochrana pred zásahom el. prúdu"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(185, 13)
        '
        'LayoutControlItemSietovaSustava
        '
        Me.LayoutControlItemSietovaSustava.Control = Me.BImageComboBoxEditSietovaSustava
        Me.LayoutControlItemSietovaSustava.Location = New System.Drawing.Point(267, 24)
        Me.LayoutControlItemSietovaSustava.Name = "LayoutControlItemSietovaSustava"
        Me.LayoutControlItemSietovaSustava.Size = New System.Drawing.Size(489, 24)
        Me.LayoutControlItemSietovaSustava.Text = "Sieťová sústava"
        Me.LayoutControlItemSietovaSustava.TextSize = New System.Drawing.Size(185, 13)
        '
        'LayoutControlItemSietovaSustavaVlastna
        '
        Me.LayoutControlItemSietovaSustavaVlastna.ContentVisible = False
        Me.LayoutControlItemSietovaSustavaVlastna.Control = Me.BTextEditSietovaSustavaVlastna
        Me.LayoutControlItemSietovaSustavaVlastna.Location = New System.Drawing.Point(267, 48)
        Me.LayoutControlItemSietovaSustavaVlastna.Name = "LayoutControlItemSietovaSustavaVlastna"
        Me.LayoutControlItemSietovaSustavaVlastna.Size = New System.Drawing.Size(489, 24)
        Me.LayoutControlItemSietovaSustavaVlastna.Text = "Vlastná sieťová sústava"
        Me.LayoutControlItemSietovaSustavaVlastna.TextSize = New System.Drawing.Size(185, 13)
        '
        'LayoutControlItemVonkajsieVplyvy
        '
        Me.LayoutControlItemVonkajsieVplyvy.Control = Me.BTextEditVonkajsieVplyvy
        Me.LayoutControlItemVonkajsieVplyvy.CustomizationFormText = "Vonkajšie vyplyvy"
        Me.LayoutControlItemVonkajsieVplyvy.Location = New System.Drawing.Point(267, 72)
        Me.LayoutControlItemVonkajsieVplyvy.Name = "LayoutControlItemVonkajsieVplyvy"
        Me.LayoutControlItemVonkajsieVplyvy.Size = New System.Drawing.Size(489, 24)
        Me.LayoutControlItemVonkajsieVplyvy.Text = "Vonkajšie vplyvy"
        Me.LayoutControlItemVonkajsieVplyvy.TextSize = New System.Drawing.Size(185, 13)
        '
        'LayoutControlItemHraniceInstal
        '
        Me.LayoutControlItemHraniceInstal.Control = Me.BTextEditHraniceInstal
        Me.LayoutControlItemHraniceInstal.CustomizationFormText = "Vonkajšie vplyvy"
        Me.LayoutControlItemHraniceInstal.Location = New System.Drawing.Point(267, 96)
        Me.LayoutControlItemHraniceInstal.Name = "LayoutControlItemHraniceInstal"
        Me.LayoutControlItemHraniceInstal.Size = New System.Drawing.Size(489, 48)
        Me.LayoutControlItemHraniceInstal.Text = "Rozsah a hranice evidovanej inštalácie"
        Me.LayoutControlItemHraniceInstal.TextSize = New System.Drawing.Size(185, 13)
        '
        'LayoutControlItemDruhPrudu
        '
        Me.LayoutControlItemDruhPrudu.Control = Me.BImageComboBoxEditDruhPrudu
        Me.LayoutControlItemDruhPrudu.CustomizationFormText = "Druh prúdu"
        Me.LayoutControlItemDruhPrudu.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemDruhPrudu.Name = "LayoutControlItemDruhPrudu"
        Me.LayoutControlItemDruhPrudu.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItemDruhPrudu.Text = "Druh prúdu"
        Me.LayoutControlItemDruhPrudu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemDruhPrudu.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItemDruhPrudu.TextToControlDistance = 5
        '
        'LayoutControlItemFrekvencia
        '
        Me.LayoutControlItemFrekvencia.Control = Me.BSpinEditFrekvencia
        Me.LayoutControlItemFrekvencia.CustomizationFormText = "Frekvencia (Hz)"
        Me.LayoutControlItemFrekvencia.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemFrekvencia.Name = "LayoutControlItemFrekvencia"
        Me.LayoutControlItemFrekvencia.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItemFrekvencia.Text = "Frekvencia (Hz)"
        Me.LayoutControlItemFrekvencia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemFrekvencia.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItemFrekvencia.TextToControlDistance = 5
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTriedaLPS, Me.EmptySpaceItem2, Me.EmptySpaceItemTriedaLPS, Me.LayoutControlItemZachytSustava, Me.LayoutControlItemZvody, Me.LayoutControlItemUzemSustava, Me.LayoutControlItemRozsahChranObjektu, Me.BEmptySpaceItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(756, 233)
        Me.LayoutControlGroup2.Text = "Ochrana pred bleskom"
        '
        'LayoutControlItemTriedaLPS
        '
        Me.LayoutControlItemTriedaLPS.Control = Me.BImageComboBoxEditTriedaLPS
        Me.LayoutControlItemTriedaLPS.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTriedaLPS.Name = "LayoutControlItemTriedaLPS"
        Me.LayoutControlItemTriedaLPS.Size = New System.Drawing.Size(284, 24)
        Me.LayoutControlItemTriedaLPS.Text = "Trieda LPS"
        Me.LayoutControlItemTriedaLPS.TextSize = New System.Drawing.Size(108, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(284, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(250, 24)
        '
        'EmptySpaceItemTriedaLPS
        '
        Me.EmptySpaceItemTriedaLPS.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItemTriedaLPS.Name = "EmptySpaceItemTriedaLPS"
        Me.EmptySpaceItemTriedaLPS.Size = New System.Drawing.Size(534, 113)
        '
        'LayoutControlItemZachytSustava
        '
        Me.LayoutControlItemZachytSustava.Control = Me.BTextEditZachytSustava
        Me.LayoutControlItemZachytSustava.CustomizationFormText = "Zachytávacia sústava"
        Me.LayoutControlItemZachytSustava.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemZachytSustava.Name = "LayoutControlItemZachytSustava"
        Me.LayoutControlItemZachytSustava.Size = New System.Drawing.Size(534, 24)
        Me.LayoutControlItemZachytSustava.Text = "Zachytávacia sústava"
        Me.LayoutControlItemZachytSustava.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItemZvody
        '
        Me.LayoutControlItemZvody.Control = Me.BTextEditZvody
        Me.LayoutControlItemZvody.CustomizationFormText = "Zvody"
        Me.LayoutControlItemZvody.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemZvody.Name = "LayoutControlItemZvody"
        Me.LayoutControlItemZvody.Size = New System.Drawing.Size(534, 24)
        Me.LayoutControlItemZvody.Text = "Zvody"
        Me.LayoutControlItemZvody.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItemUzemSustava
        '
        Me.LayoutControlItemUzemSustava.Control = Me.BTextEditUzemSustava
        Me.LayoutControlItemUzemSustava.CustomizationFormText = "Zvody"
        Me.LayoutControlItemUzemSustava.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemUzemSustava.Name = "LayoutControlItemUzemSustava"
        Me.LayoutControlItemUzemSustava.Size = New System.Drawing.Size(534, 24)
        Me.LayoutControlItemUzemSustava.Text = "Uzemňovacia sústava"
        Me.LayoutControlItemUzemSustava.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItemRozsahChranObjektu
        '
        Me.LayoutControlItemRozsahChranObjektu.Control = Me.BTextEditRozsahChranObjektu
        Me.LayoutControlItemRozsahChranObjektu.CustomizationFormText = "Uzemňovacia sústava"
        Me.LayoutControlItemRozsahChranObjektu.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemRozsahChranObjektu.Name = "LayoutControlItemRozsahChranObjektu"
        Me.LayoutControlItemRozsahChranObjektu.Size = New System.Drawing.Size(534, 24)
        Me.LayoutControlItemRozsahChranObjektu.Text = "Rozsah chráň. objektu"
        Me.LayoutControlItemRozsahChranObjektu.TextSize = New System.Drawing.Size(108, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(534, 0)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(222, 233)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemKategoriaSpotrebica, Me.LayoutControlItemMenoviteNapatieSpotrebica, Me.LayoutControlItemDruhPruduSpotrebica, Me.LayoutControlItemMenovityPrikonSpotrebica, Me.EmptySpaceItem3, Me.BEmptySpaceItem4, Me.BEmptySpaceItem5, Me.LayoutControlItemSposobNapajaniaSpotrebica, Me.LayoutControlItemSposobPouzivaniaSpotrebica, Me.LayoutControlItemPrivod, Me.LayoutControlItemDlzkaPrivoduSpotrebica, Me.BEmptySpaceItem6, Me.LayoutControlItemFrekvenciaSpotrebica, Me.BEmptySpaceItem7, Me.BEmptySpaceItem8, Me.LayoutControlItemMenovityPrudSpotrebica, Me.LayoutControlItemTriedaOchranySpotrebica, Me.EmptySpaceItemKategoriaSpotrebica, Me.LayoutControlItemKrytieIPSpotrebica, Me.BEmptySpaceItem9, Me.LayoutControlItemMaVidlicuSpotrebica, Me.BEmptySpaceItem10, Me.LayoutControlItemRezimAProstrediePouzivaniaSpotrebica, Me.LayoutControlItemZodpovednaOsobaOddelenie})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(756, 233)
        Me.LayoutControlGroup3.Text = "Spotrebiče a ručné náradie"
        '
        'LayoutControlItemKategoriaSpotrebica
        '
        Me.LayoutControlItemKategoriaSpotrebica.Control = Me.BRadioGroupKategoriaSpotrebica
        Me.LayoutControlItemKategoriaSpotrebica.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemKategoriaSpotrebica.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItemKategoriaSpotrebica.MinSize = New System.Drawing.Size(251, 30)
        Me.LayoutControlItemKategoriaSpotrebica.Name = "LayoutControlItemKategoriaSpotrebica"
        Me.LayoutControlItemKategoriaSpotrebica.Size = New System.Drawing.Size(309, 30)
        Me.LayoutControlItemKategoriaSpotrebica.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemKategoriaSpotrebica.Text = "Kategória"
        Me.LayoutControlItemKategoriaSpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemKategoriaSpotrebica.TextSize = New System.Drawing.Size(46, 13)
        Me.LayoutControlItemKategoriaSpotrebica.TextToControlDistance = 5
        '
        'LayoutControlItemMenoviteNapatieSpotrebica
        '
        Me.LayoutControlItemMenoviteNapatieSpotrebica.Control = Me.BSpinEditMenoviteNapatieSpotrebica
        Me.LayoutControlItemMenoviteNapatieSpotrebica.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemMenoviteNapatieSpotrebica.Name = "LayoutControlItemMenoviteNapatieSpotrebica"
        Me.LayoutControlItemMenoviteNapatieSpotrebica.Size = New System.Drawing.Size(238, 24)
        Me.LayoutControlItemMenoviteNapatieSpotrebica.Text = "Menovité napätie (V)"
        Me.LayoutControlItemMenoviteNapatieSpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemMenoviteNapatieSpotrebica.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemMenoviteNapatieSpotrebica.TextToControlDistance = 5
        '
        'LayoutControlItemDruhPruduSpotrebica
        '
        Me.LayoutControlItemDruhPruduSpotrebica.Control = Me.BImageComboBoxEditDruhPruduSpotrebica
        Me.LayoutControlItemDruhPruduSpotrebica.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItemDruhPruduSpotrebica.Name = "LayoutControlItemDruhPruduSpotrebica"
        Me.LayoutControlItemDruhPruduSpotrebica.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItemDruhPruduSpotrebica.Text = "Druh prúdu"
        Me.LayoutControlItemDruhPruduSpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemDruhPruduSpotrebica.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemDruhPruduSpotrebica.TextToControlDistance = 5
        '
        'LayoutControlItemMenovityPrikonSpotrebica
        '
        Me.LayoutControlItemMenovityPrikonSpotrebica.Control = Me.BSpinEditMenovityPrikonSpotrebica
        Me.LayoutControlItemMenovityPrikonSpotrebica.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItemMenovityPrikonSpotrebica.Name = "LayoutControlItemMenovityPrikonSpotrebica"
        Me.LayoutControlItemMenovityPrikonSpotrebica.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItemMenovityPrikonSpotrebica.Text = "Menovitý príkon (W)"
        Me.LayoutControlItemMenovityPrikonSpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemMenovityPrikonSpotrebica.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemMenovityPrikonSpotrebica.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(421, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(20, 167)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(441, 120)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(315, 47)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(309, 0)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(112, 30)
        '
        'LayoutControlItemSposobNapajaniaSpotrebica
        '
        Me.LayoutControlItemSposobNapajaniaSpotrebica.Control = Me.BImageComboBoxEditSposobNapajaniaSpotrebica
        Me.LayoutControlItemSposobNapajaniaSpotrebica.Location = New System.Drawing.Point(441, 0)
        Me.LayoutControlItemSposobNapajaniaSpotrebica.Name = "LayoutControlItemSposobNapajaniaSpotrebica"
        Me.LayoutControlItemSposobNapajaniaSpotrebica.Size = New System.Drawing.Size(315, 24)
        Me.LayoutControlItemSposobNapajaniaSpotrebica.Text = "Spôsob napájania"
        Me.LayoutControlItemSposobNapajaniaSpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemSposobNapajaniaSpotrebica.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemSposobNapajaniaSpotrebica.TextToControlDistance = 5
        '
        'LayoutControlItemSposobPouzivaniaSpotrebica
        '
        Me.LayoutControlItemSposobPouzivaniaSpotrebica.Control = Me.BImageComboBoxEditSposobPouzivaniaSpotrebica
        Me.LayoutControlItemSposobPouzivaniaSpotrebica.Location = New System.Drawing.Point(441, 24)
        Me.LayoutControlItemSposobPouzivaniaSpotrebica.Name = "LayoutControlItemSposobPouzivaniaSpotrebica"
        Me.LayoutControlItemSposobPouzivaniaSpotrebica.Size = New System.Drawing.Size(315, 24)
        Me.LayoutControlItemSposobPouzivaniaSpotrebica.Text = "Spôsob používania"
        Me.LayoutControlItemSposobPouzivaniaSpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemSposobPouzivaniaSpotrebica.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemSposobPouzivaniaSpotrebica.TextToControlDistance = 5
        '
        'LayoutControlItemPrivod
        '
        Me.LayoutControlItemPrivod.Control = Me.BImageComboBoxEditPrivod
        Me.LayoutControlItemPrivod.Location = New System.Drawing.Point(441, 48)
        Me.LayoutControlItemPrivod.Name = "LayoutControlItemPrivod"
        Me.LayoutControlItemPrivod.Size = New System.Drawing.Size(315, 24)
        Me.LayoutControlItemPrivod.Text = "Prívod"
        Me.LayoutControlItemPrivod.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPrivod.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemPrivod.TextToControlDistance = 5
        '
        'LayoutControlItemDlzkaPrivoduSpotrebica
        '
        Me.LayoutControlItemDlzkaPrivoduSpotrebica.Control = Me.BCalcEditDlzkaPrivoduSpotrebica
        Me.LayoutControlItemDlzkaPrivoduSpotrebica.Location = New System.Drawing.Point(441, 72)
        Me.LayoutControlItemDlzkaPrivoduSpotrebica.Name = "LayoutControlItemDlzkaPrivoduSpotrebica"
        Me.LayoutControlItemDlzkaPrivoduSpotrebica.Size = New System.Drawing.Size(315, 24)
        Me.LayoutControlItemDlzkaPrivoduSpotrebica.Text = "Dĺžka prívodu (m)"
        Me.LayoutControlItemDlzkaPrivoduSpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemDlzkaPrivoduSpotrebica.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemDlzkaPrivoduSpotrebica.TextToControlDistance = 5
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(205, 54)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        '
        'LayoutControlItemFrekvenciaSpotrebica
        '
        Me.LayoutControlItemFrekvenciaSpotrebica.Control = Me.BSpinEditFrekvenciaSpotrebica
        Me.LayoutControlItemFrekvenciaSpotrebica.Location = New System.Drawing.Point(215, 54)
        Me.LayoutControlItemFrekvenciaSpotrebica.Name = "LayoutControlItemFrekvenciaSpotrebica"
        Me.LayoutControlItemFrekvenciaSpotrebica.Size = New System.Drawing.Size(206, 24)
        Me.LayoutControlItemFrekvenciaSpotrebica.Text = "Frekvencia (Hz)"
        Me.LayoutControlItemFrekvenciaSpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemFrekvenciaSpotrebica.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemFrekvenciaSpotrebica.TextToControlDistance = 5
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(238, 30)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(183, 24)
        '
        'BEmptySpaceItem8
        '
        Me.BEmptySpaceItem8.Location = New System.Drawing.Point(205, 78)
        Me.BEmptySpaceItem8.Name = "BEmptySpaceItem8"
        Me.BEmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        '
        'LayoutControlItemMenovityPrudSpotrebica
        '
        Me.LayoutControlItemMenovityPrudSpotrebica.Control = Me.BCalcEditMenovityPrudSpotrebica
        Me.LayoutControlItemMenovityPrudSpotrebica.Location = New System.Drawing.Point(215, 78)
        Me.LayoutControlItemMenovityPrudSpotrebica.Name = "LayoutControlItemMenovityPrudSpotrebica"
        Me.LayoutControlItemMenovityPrudSpotrebica.Size = New System.Drawing.Size(206, 24)
        Me.LayoutControlItemMenovityPrudSpotrebica.Text = "Menovitý prúd (A)"
        Me.LayoutControlItemMenovityPrudSpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemMenovityPrudSpotrebica.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemMenovityPrudSpotrebica.TextToControlDistance = 5
        '
        'LayoutControlItemTriedaOchranySpotrebica
        '
        Me.LayoutControlItemTriedaOchranySpotrebica.Control = Me.BImageComboBoxEditTriedaOchranySpotrebica
        Me.LayoutControlItemTriedaOchranySpotrebica.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItemTriedaOchranySpotrebica.Name = "LayoutControlItemTriedaOchranySpotrebica"
        Me.LayoutControlItemTriedaOchranySpotrebica.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItemTriedaOchranySpotrebica.Text = "Trieda ochrany"
        Me.LayoutControlItemTriedaOchranySpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemTriedaOchranySpotrebica.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemTriedaOchranySpotrebica.TextToControlDistance = 5
        '
        'EmptySpaceItemKategoriaSpotrebica
        '
        Me.EmptySpaceItemKategoriaSpotrebica.Location = New System.Drawing.Point(205, 102)
        Me.EmptySpaceItemKategoriaSpotrebica.MinSize = New System.Drawing.Size(10, 4)
        Me.EmptySpaceItemKategoriaSpotrebica.Name = "EmptySpaceItemKategoriaSpotrebica"
        Me.EmptySpaceItemKategoriaSpotrebica.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItemKategoriaSpotrebica.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemKrytieIPSpotrebica
        '
        Me.LayoutControlItemKrytieIPSpotrebica.Control = Me.BTextEditKrytieIPSpotrebica
        Me.LayoutControlItemKrytieIPSpotrebica.Location = New System.Drawing.Point(215, 102)
        Me.LayoutControlItemKrytieIPSpotrebica.Name = "LayoutControlItemKrytieIPSpotrebica"
        Me.LayoutControlItemKrytieIPSpotrebica.Size = New System.Drawing.Size(206, 24)
        Me.LayoutControlItemKrytieIPSpotrebica.Text = "Krytie IP"
        Me.LayoutControlItemKrytieIPSpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemKrytieIPSpotrebica.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemKrytieIPSpotrebica.TextToControlDistance = 5
        '
        'BEmptySpaceItem9
        '
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(0, 126)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        Me.BEmptySpaceItem9.Size = New System.Drawing.Size(421, 41)
        '
        'LayoutControlItemMaVidlicuSpotrebica
        '
        Me.LayoutControlItemMaVidlicuSpotrebica.Control = Me.BCheckEditMaVidlicuSpotrebica
        Me.LayoutControlItemMaVidlicuSpotrebica.Location = New System.Drawing.Point(441, 96)
        Me.LayoutControlItemMaVidlicuSpotrebica.Name = "LayoutControlItemMaVidlicuSpotrebica"
        Me.LayoutControlItemMaVidlicuSpotrebica.Size = New System.Drawing.Size(315, 24)
        Me.LayoutControlItemMaVidlicuSpotrebica.Text = "Má vidlicu"
        Me.LayoutControlItemMaVidlicuSpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemMaVidlicuSpotrebica.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemMaVidlicuSpotrebica.TextToControlDistance = 5
        '
        'BEmptySpaceItem10
        '
        Me.BEmptySpaceItem10.Location = New System.Drawing.Point(0, 221)
        Me.BEmptySpaceItem10.Name = "BEmptySpaceItem10"
        Me.BEmptySpaceItem10.Size = New System.Drawing.Size(756, 12)
        '
        'LayoutControlItemRezimAProstrediePouzivaniaSpotrebica
        '
        Me.LayoutControlItemRezimAProstrediePouzivaniaSpotrebica.Control = Me.BTextEditRezimAProstrediePouzivaniaSpotrebica
        Me.LayoutControlItemRezimAProstrediePouzivaniaSpotrebica.Location = New System.Drawing.Point(0, 167)
        Me.LayoutControlItemRezimAProstrediePouzivaniaSpotrebica.Name = "LayoutControlItemRezimAProstrediePouzivaniaSpotrebica"
        Me.LayoutControlItemRezimAProstrediePouzivaniaSpotrebica.Size = New System.Drawing.Size(756, 30)
        Me.LayoutControlItemRezimAProstrediePouzivaniaSpotrebica.Text = "Režim a prostredie" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "používania"
        Me.LayoutControlItemRezimAProstrediePouzivaniaSpotrebica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemRezimAProstrediePouzivaniaSpotrebica.TextSize = New System.Drawing.Size(142, 26)
        Me.LayoutControlItemRezimAProstrediePouzivaniaSpotrebica.TextToControlDistance = 5
        '
        'LayoutControlItemZodpovednaOsobaOddelenie
        '
        Me.LayoutControlItemZodpovednaOsobaOddelenie.Control = Me.BTextEditZodpovednaOsobaOddelenie
        Me.LayoutControlItemZodpovednaOsobaOddelenie.Location = New System.Drawing.Point(0, 197)
        Me.LayoutControlItemZodpovednaOsobaOddelenie.Name = "LayoutControlItemZodpovednaOsobaOddelenie"
        Me.LayoutControlItemZodpovednaOsobaOddelenie.Size = New System.Drawing.Size(756, 24)
        Me.LayoutControlItemZodpovednaOsobaOddelenie.Text = "Zodpovedná osoba/oddelenie"
        Me.LayoutControlItemZodpovednaOsobaOddelenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemZodpovednaOsobaOddelenie.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemZodpovednaOsobaOddelenie.TextToControlDistance = 5
        '
        'TechParamElektrickeVTZpV3
        '
        Me.Controls.Add(Me.BLayoutControlTechParamTlakoveVTZ)
        Me.Name = "TechParamElektrickeVTZpV3"
        Me.Size = New System.Drawing.Size(800, 300)
        CType(Me.BLayoutControlTechParamTlakoveVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlTechParamTlakoveVTZ.ResumeLayout(False)
        CType(Me.BRadioGroupKategoriaSpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZodpovednaOsobaOddelenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditMenoviteNapatieSpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhPruduSpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditFrekvenciaSpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditMenovityPrikonSpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMenovityPrudSpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedaOchranySpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKrytieIPSpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSposobNapajaniaSpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSposobPouzivaniaSpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRezimAProstrediePouzivaniaSpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrivod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDlzkaPrivoduSpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMaVidlicuSpotrebica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedaLPS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrikonVykon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMenoviteNapatie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrud.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKrytie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOchranaPredZasahom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSietovaSustava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSietovaSustavaVlastna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVonkajsieVplyvy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHraniceInstal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZachytSustava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZvody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUzemSustava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRozsahChranObjektu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhPrudu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditFrekvencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSietovaSustava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSietovaSustavaVlastna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVonkajsieVplyvy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHraniceInstal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhPrudu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFrekvencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTriedaLPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemTriedaLPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZachytSustava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZvody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUzemSustava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRozsahChranObjektu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKategoriaSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMenoviteNapatieSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhPruduSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMenovityPrikonSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSposobNapajaniaSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSposobPouzivaniaSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrivod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDlzkaPrivoduSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFrekvenciaSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMenovityPrudSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTriedaOchranySpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemKategoriaSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKrytieIPSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMaVidlicuSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRezimAProstrediePouzivaniaSpotrebica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovednaOsobaOddelenie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
