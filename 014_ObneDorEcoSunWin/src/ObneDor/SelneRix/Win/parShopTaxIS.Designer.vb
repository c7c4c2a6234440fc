Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
Partial Class parShopTaxIS
    Inherits _parSelneRix

    Friend WithEvents BLayoutControlMain As bLayoutControl

    Friend WithEvents LayoutControlGroupRoot As bLayoutControlGroup

    Friend WithEvents bButtonEditCesta As bButtonEdit

    Friend WithEvents LayoutControlItemCesta As bLayoutControlItem

    Friend WithEvents SimpleLabelItemZakladne As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem17 As bEmptySpaceItem
    Friend WithEvents BTextEditHeslo As bTextEdit
    Friend WithEvents BTextEditDKP As bTextEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemOnline As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemDKP As bLayoutControlItem
    Friend WithEvents BLayoutControlItemHeslo As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPripojenieUSB As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSpinEditPortCOM As bSpinEdit
    Friend WithEvents BLayoutControlItemPortCOM As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItemPortCOM As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemServisneFunkcie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonTest As bSimpleButton
    Friend WithEvents BLayoutControlItemTest As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSpinEditLCDPortCOM As bSpinEdit
    Friend WithEvents BLayoutControlItemLCDPortCOM As bLayoutControlItem
    Friend WithEvents BSpinEditTimeOut As bSpinEdit
    Friend WithEvents BLayoutControlItemTimeOut As bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonOdoslatVsetky As bSimpleButton
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOdoslatVsetky As bLayoutControlItem
    Friend WithEvents BSimpleButtonNastavenieTlaciarne As bSimpleButton
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemNastavTlaciaren As bLayoutControlItem
    Friend WithEvents BCheckEditVypnutVarovanieInet As bCheckEdit
    Friend WithEvents BLayoutControlItemVypnutVarovanieInet As bLayoutControlItem
    Friend WithEvents BSpinEditRestPort As bSpinEdit
    Friend WithEvents BTextEditRestServer As bTextEdit
    Friend WithEvents BImageComboBoxEditTyp As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTyp As bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPripojenieRAS As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemRestServer As bLayoutControlItem
    Friend WithEvents BLayoutControlItemRestPort As bLayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPopisCOM As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemPopisDisplay As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonTextPaticka As bSimpleButton
    Friend WithEvents BSimpleButtonTextHlavicka As bSimpleButton
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents btnZapnutRas As bSimpleButton
    Friend WithEvents layZapnutRas As bLayoutControlItem
End Class
End Namespace
