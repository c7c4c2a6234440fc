Imports ObneDor.Fw.Win

Partial Class EditZariadenie
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup

    Friend WithEvents BTextEditEvidencneCislo As bTextEditEAN
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BDateEditDatumVyradenia As bDateEdit
    Friend WithEvents BDateEditDatumNadobudnutia As bDateEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents GroupZariadenie As bLayoutControlGroup
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents BTextEditCisloZmluvy As bTextEdit
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents BLookUpPriorita As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents BTextEditSerioveCislo As bTextEdit
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents BCalcEditZaruka As bCalcEdit
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoOrganizacia As bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcForma As bLookUpEditXpc
    Friend WithEvents LayoutControlItemForma As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcProdukt As bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcStav As bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcSposobVyradenia As bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcTechnik As bLookUpEditXpc
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents BCalcEditRokVyroby As bCalcEdit
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents BDateEditZarukaKoniec As bDateEdit
    Friend WithEvents BDateEditZarukaZaciatok As bDateEdit
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoPrevadzka As bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem22 As bLayoutControlItem
    Friend WithEvents GroupPodrobnosti As bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcVyrobcaZar As bLookUpEditXpc
    Friend WithEvents BTextEditVyrobca As bTextEdit
    Friend WithEvents LayoutControlItem23 As bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As bLayoutControlItem
    Friend WithEvents BTextEditTag1 As bTextEdit
    Friend WithEvents LayoutControlItem25 As bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLookUpEditXnoUmiestnenie As bLookUpEditXno
    Friend WithEvents lciUmiestnenie As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSkupinaZariadeni As bLookUpEditXno
    Friend WithEvents LayoutControlItem27 As bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As bLayoutControlItem
    Protected WithEvents BXtraTabControl1 As bXtraTabControl
    Protected WithEvents BXtraTabPagePoznamka As bXtraTabPage
    Protected WithEvents BXtraTabPagePripady As bXtraTabPage
    Protected WithEvents BXtraTabPageUlohy As bXtraTabPage
    Protected WithEvents BXtraTabPageVykaz As bXtraTabPage
    Protected WithEvents BXtraTabPagePrilohy As bXtraTabPage
    Friend WithEvents BCheckEditVPoruche As bCheckEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
End Class
