Namespace EcoSun.Win.Fenrevel
Partial Class FormVypocetZapozicek
    Inherits ObneDor.Fw.Win.bXtraForm

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonGenerovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemGenerovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridZoznam As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqTypZber As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BDateEditDatUP As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bLookUpEditObdobie As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemObdobie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckedComboBoxEditZakazky As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemZakazka As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckedComboBoxEditOrganizacie As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemOrganizacie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BImageComboBoxEditNaplnat As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTriedeniePoloziek As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VytvorZoznam As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditCena As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPovolitDuplicitu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditVyluceneDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditVyluceneOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BDateEditDatumDP As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumVystavenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditKarta1 As bSearchLookUpEditKarta
End Class
End Namespace
