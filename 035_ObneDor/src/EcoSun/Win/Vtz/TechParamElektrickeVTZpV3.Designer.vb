Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamElektrickeVTZpV3
    Inherits ObneDor.Fw.Win.bPanelData

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControlTechParamTlakoveVTZ As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditTriedaLPS As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTriedaLPS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItemTriedaLPS As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupKategoriaSpotrebica As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItemKategoriaSpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditZodpovednaOsobaOddelenie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemZodpovednaOsobaOddelenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditMenoviteNapatieSpotrebica As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItemMenoviteNapatieSpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDruhPruduSpotrebica As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemDruhPruduSpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditFrekvenciaSpotrebica As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItemFrekvenciaSpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditMenovityPrikonSpotrebica As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItemMenovityPrikonSpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMenovityPrudSpotrebica As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemMenovityPrudSpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItemKategoriaSpotrebica As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditPrikonVykon As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditMenoviteNapatie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrud As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditKrytie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditOchranaPredZasahom As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditSietovaSustava As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BTextEditSietovaSustavaVlastna As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemSietovaSustava As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSietovaSustavaVlastna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVonkajsieVplyvy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemVonkajsieVplyvy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditHraniceInstal As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemHraniceInstal As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditZachytSustava As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemZachytSustava As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditZvody As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemZvody As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditUzemSustava As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemUzemSustava As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRozsahChranObjektu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemRozsahChranObjektu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditTriedaOchranySpotrebica As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTriedaOchranySpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKrytieIPSpotrebica As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKrytieIPSpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditSposobNapajaniaSpotrebica As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemSposobNapajaniaSpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditSposobPouzivaniaSpotrebica As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemSposobPouzivaniaSpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRezimAProstrediePouzivaniaSpotrebica As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemRezimAProstrediePouzivaniaSpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPrivod As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemPrivod As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDlzkaPrivoduSpotrebica As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemDlzkaPrivoduSpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditMaVidlicuSpotrebica As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemMaVidlicuSpotrebica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditDruhPrudu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemDruhPrudu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditFrekvencia As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItemFrekvencia As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
