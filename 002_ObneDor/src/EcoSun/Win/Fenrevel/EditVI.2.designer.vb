Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Grid

Namespace EcoSun.Win.Fenrevel
Partial Class EditVI
    Inherits EditDokladInterny

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatUctPln As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditCisloDL As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLookUpEditProtiSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpTypDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSimpleButtonObjednavky As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents XtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents TabPagePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageObjednavky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupVI As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlItem33 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayCtrlSklad As bLayoutControlItem
    Friend WithEvents LayCtrlProtisklad As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSearchLookUpEditLinqZariadenie As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutZariadenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoPrijemca As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoFaktAdresa As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutFaktAdresa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPrijemca As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditLinqPrac As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPrac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItemPolozky As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BSearchLookUpEditZakazka1 As ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layoutZakazka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonZapozicky As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemZapozicky As bLayoutControlItem
    Friend WithEvents TabPageKontacia As bXtraTabPage
    Friend WithEvents BCheckEditDL As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLookUpEditVP As bSearchLookUpEditLinq
    Friend WithEvents layVP As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqOsoba2 As bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq2View1 As GridView
    Friend WithEvents layOsoba2 As LayoutControlItem
    Friend WithEvents BCalcEditKoeficient1 As bCalcEdit
    Friend WithEvents layKoeficient1 As bLayoutControlItem
    Friend WithEvents BCalcEditKoeficient2 As bCalcEdit
    Friend WithEvents layKoeficient2 As LayoutControlItem
    Friend WithEvents SimpleLabelSumaPoSplatnosti As SimpleLabelItem
End Class
End Namespace
