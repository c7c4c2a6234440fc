Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars


Partial Class EditTypDokladu
    Inherits _frmEditDetail

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditKod As bTextEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BLookUpEditTypPohybu As bLookUpEdit
    Friend WithEvents BLookUpEditDphVypocet As bImageComboBoxEdit
    Friend WithEvents BLookUpEditUcet As bLookUpEditXpc
    Friend WithEvents BLookUpEditDruhUctDokladu As bLookUpEditXpc
    Friend WithEvents BLookUpEditCisRad As bLookUpEditXpc
    Friend WithEvents BLookUpEditProtiTyp As bLookUpEdit
    Friend WithEvents BLookUpEditCisRad2 As bLookUpEditXpc
    Friend WithEvents BEnumGridLookUpEditVydavatZaCenu As bImageComboBoxEdit
    Friend WithEvents BLookUpEditICDPH As bLookUpEdit
    Friend WithEvents BCalcEditSplatnost As bCalcEdit
    Friend WithEvents RtFpanelVrchny As RTFpanel
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItemVlastneicdph As bLayoutControlItem
    Friend WithEvents RtFpanelSpodny As RTFpanel
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents BLookUpEditNulovu As bLookUpEditXpc
    Friend WithEvents BLookUpEditZakladnu As bLookUpEditXpc
    Friend WithEvents BCheckEditLenNajcastejsie As bCheckEdit
    Friend WithEvents BCheckEditDphVykazovat As bCheckEdit
    Friend WithEvents BCheckEditDobropis As bCheckEdit
    Friend WithEvents BLookUpEditDruhUctDokladuFA As bLookUpEditXpc
    Friend WithEvents LayoutControlGroup6 As bLayoutControlGroup
    Friend WithEvents BCheckEditNeuctovatSkl As bCheckEdit
    Friend WithEvents BCheckEditNeuctovatFA As bCheckEdit
    Friend WithEvents BCheckEditERP As bCheckEdit
    Friend WithEvents BCheckEditZjednoduseny As bCheckEdit
    Friend WithEvents LayoutControlItemTypPohybu As bLayoutControlItem
    Friend WithEvents LayoutControlItemKodDokladu As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents LayCtrProtiTyp As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents LayoutControlItemZaklZniz1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutCiselnyRadDL As bLayoutControlItem
    Friend WithEvents LayoutCiselnyRadFa As bLayoutControlItem
    Friend WithEvents LayoutNeuctovatSkl As bLayoutControlItem
    Friend WithEvents LayoutNeuctovatFa As bLayoutControlItem
    Friend WithEvents LayoutDruhDokladuSkl As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents LayoutDruhDokladuFa As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents LayoutAnalUcetFa As bLayoutControlItem
    Friend WithEvents LayoutSplatnost As bLayoutControlItem
    Friend WithEvents SimpleLabelSkladu As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelFaktury As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BLabelControlCiara1 As bLabelControlCiara
End Class
