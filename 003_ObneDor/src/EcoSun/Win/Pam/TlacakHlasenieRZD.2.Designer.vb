Namespace EcoSun.Win.Pam
Partial Class TlacakHlasenieRZD
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    Friend WithEvents BCheckEditVytvoritXML As Fw.Win.bCheckEdit

    Friend WithEvents LayoutControlItemVytvoritXML As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents BEnumGridLookUpEditDruhVykazu As Fw.Win.bEnumGridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView

    Friend WithEvents BDateEditOpravnyDatum As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDruhVykazu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemOpravnyDatum As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditHlasenieDRiadok12 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHlasenieDRiadok13 As Fw.Win.bCalcEdit
    Friend WithEvents LayoutGroupDodatocneHlasenie2019 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutHlasenieRiadok11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutHlasenieRiadok12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButtonCast4 As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonCast5 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditRiad01 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiad00 As Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutCast1_2019 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRiad11 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiad10 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiad09 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiad08 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiad07 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiad06 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiad05 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiad04 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiad03 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiad02 As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRiadF As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadE As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadC As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadB As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadD As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadA As Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem18 As Fw.Win.bLayoutControlItem

End Class
End Namespace
