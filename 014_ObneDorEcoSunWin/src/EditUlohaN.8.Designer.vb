Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw
Imports ObneDor.EcoSun.Data


Partial Class EditUlohaN
    Inherits EditUlohaBase

    Friend WithEvents LayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControlNedokonceneUlohy As Fw.Win.bLinkLabel
    Friend WithEvents BLookUpEditPrevadzka As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem69 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditZariadenie As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem70 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLinkLabelSpolocna As Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem72 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTag1 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem28 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonOpakovanaUloha As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem74 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonOpakovanaUlohaOdpojit As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem47 As Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLinkLabelPosta As Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem75 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelListViewUcastnici1 As uPanelListViewUcastnici
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemVykazPrac As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem79 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoVykazPrac As Fw.Win.bLookUpEditXno
    Friend WithEvents UPanelTokenKC1 As uPanelTokenKC
    Friend WithEvents LayoutControlItemKontakty As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonHistoria As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemHistoria As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPrilohy As Fw.Win.bSimpleButton
    Friend WithEvents BLabelPracaTrvanie As Fw.Win.bLabel
    Friend WithEvents LayoutControlItem31 As Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonPrilohy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonHistoria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar

    Friend WithEvents BTextEditH2 As Fw.Win.bCalcEdit
    Friend WithEvents BTextEditH1 As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemH2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemH1 As Fw.Win.bLayoutControlItem

    Friend WithEvents LayoutControlItemUcastnici As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As Fw.Win.bEmptySpaceItem

    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditPripad As bSearchLookUpEditLinqPripad
    Friend WithEvents BSearchLookUpEditLinqPripad1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditPripadTermin As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVynosy As Fw.Win.bCalcEdit
End Class
