Partial Class EditCmmsZariadenie
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup

    Friend WithEvents BTextEditEvidencneCislo As ObneDor.Fw.Win.bTextEditEAN
    Friend WithEvents BDateEditDatumVyradenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumNadobudnutia As ObneDor.Fw.Win.bDateEdit

    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCisloZmluvy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutCisloZmluvy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpPriorita As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutPriorita As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSerioveCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZaruka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoOrganizacia As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditXpcForma As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutForma As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcProdukt As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcStav As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcSposobVyradenia As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcTechnik As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutZodpovedny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRokVyroby As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditZarukaKoniec As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditZarukaZaciatok As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoPrevadzka As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupPodrobnosti As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcVyrobcaZar As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditVyrobca As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutVyrobcaCiselnik As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTag1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLookUpEditXnoUmiestnenie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoSkupinaZariadeni As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutSkupinaZariadeni As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Protected WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Protected WithEvents BXtraTabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Protected WithEvents BXtraTabPageVykaz As ObneDor.Fw.Win.bXtraTabPage
    Protected WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoruchy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePlanovanaUdrzba As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageVykony As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BCheckEditVPoruche As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoNadZariad As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BXtraTabPagePlanUdrzby As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BSimpleButtonGenerujPU As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BXtraTabPageMaterial1 As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem

End Class
