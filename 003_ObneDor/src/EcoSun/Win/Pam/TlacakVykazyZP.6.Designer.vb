Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Class TlacakVykazyZP
    Inherits TlacakEcoSun

    Friend WithEvents BCalcEditMesiac As bCalcEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItemMesiac As bLayoutControlItem
    Friend WithEvents BCalcEditRok As bCalcEdit
    Friend WithEvents LayoutControlItemRok As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents ComboBoxCharakterDavky As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditTriedenie As bImageComboBoxEdit
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents LayoutControlItemTriedenie As bLayoutControlItem
    Friend WithEvents BCheckEditGenerovatCSV As bCheckEdit
    Friend WithEvents LayoutControlItemGenerovatCSV As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupVykaz As bLayoutControlGroup
    Friend WithEvents BGridLookUpEditXnoZdravPoistovna As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutZdravPoist As bLayoutControlItem
    Friend WithEvents BSimpleButtonZoznamZP As bSimpleButton
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BLabelR16_3 As bLabel
    Friend WithEvents BLabelR15_3 As bLabel
    Friend WithEvents BLabelR14_3 As bLabel
    Friend WithEvents BLabelR13_3 As bLabel
    Friend WithEvents BLabelR12_3 As bLabel
    Friend WithEvents BLabelR11_3 As bLabel
    Friend WithEvents BLabelR10_3 As bLabel
    Friend WithEvents BLabelSkupinaSPostihnutim_3 As bLabel
    Friend WithEvents BLabelR9_3 As bLabel
    Friend WithEvents BLabelR8_3 As bLabel
    Friend WithEvents BLabelR7_3 As bLabel
    Friend WithEvents BLabelR6_3 As bLabel
    Friend WithEvents BLabelR16_2 As bLabel
    Friend WithEvents BLabelR15_2 As bLabel
    Friend WithEvents BLabelR14_2 As bLabel
    Friend WithEvents BLabelR13_2 As bLabel
    Friend WithEvents BLabelR12_2 As bLabel
    Friend WithEvents BLabelR11_2 As bLabel
    Friend WithEvents BLabelR10_2 As bLabel
    Friend WithEvents BLabelR9_2 As bLabel
    Friend WithEvents BLabelSkupinaSPostihnutim_2 As bLabel
    Friend WithEvents BLabelR8_2 As bLabel
    Friend WithEvents BLabelR7_2 As bLabel
    Friend WithEvents BLabelR6_2 As bLabel
    Friend WithEvents BLabelSkupinaSPostihnutim_1 As bLabel
    Friend WithEvents BLabelR9_1 As bLabel
    Friend WithEvents BLabelR10_1 As bLabel
    Friend WithEvents BLabelR11_1 As bLabel
    Friend WithEvents BLabelR12_1 As bLabel
    Friend WithEvents BLabelR13_1 As bLabel
    Friend WithEvents BLabelR14_1 As bLabel
    Friend WithEvents BLabelR15_1 As bLabel
    Friend WithEvents BLabelR8_1 As bLabel
    Friend WithEvents BLabelR16_1 As bLabel
    Friend WithEvents BLabelR7_1 As bLabel
    Friend WithEvents BLabelR6_1 As bLabel
    Friend WithEvents BLabelR5_3 As bLabel
    Friend WithEvents BLabelR5_2 As bLabel
    Friend WithEvents BLabelR5_1 As bLabel
    Friend WithEvents BLabelR4_3 As bLabel
    Friend WithEvents BLabelR4_2 As bLabel
    Friend WithEvents BLabelR4_1 As bLabel
    Friend WithEvents BLabelR3_3 As bLabel
    Friend WithEvents BLabelR3_2 As bLabel
    Friend WithEvents BLabelR3_1 As bLabel
    Friend WithEvents BLabelR2_3 As bLabel
    Friend WithEvents BLabelR2_2 As bLabel
    Friend WithEvents BLabelR2_1 As bLabel
    Friend WithEvents BLabelSkupinaBezPostihnutia_3 As bLabel
End Class
End Namespace
