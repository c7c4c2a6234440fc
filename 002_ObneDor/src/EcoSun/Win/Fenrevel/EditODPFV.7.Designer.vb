Namespace EcoSun.Win.Fenrevel
Partial Class EditODPFV
    Inherits EditDokladExterny

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCisloFA As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatumV As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditCisloDL As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatUctPln As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatExp As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCheckEditDL As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditFA As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLookUpTypDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSearchLookUpEditOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditXnoAdresaDorucenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditFaktAdresa As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BDateEditDatumSplatnosti As ObneDor.Fw.Win.bDateEdit

    Friend WithEvents BTextEditCelkom As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BTextEditZaklad As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutZaklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutCelkom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCMCelkom As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BTextEditCMZaklad As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutCMZaklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutCMCelkom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditMena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditVlICDPH As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditVlBankovyUcet As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroupVycislenie As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditUcetFA As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditDoprava As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditICDPH As bLookUpEditICDPH
    Friend WithEvents BTextEditCOP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents bCheckButtonZadavatVMene As ObneDor.Fw.Win.bCheckButton
    Friend WithEvents BCheckEditDobropis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents ButtonEditKurz As bButtonEditKurz
    Friend WithEvents BXtraTabControlOD As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabSumar As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabDPH As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabDalsie As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutKS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutKS2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPageUhrady As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabDokladyFS As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BImageComboBoxEditFormaUhrady As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BTextEditVS_OBJ As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditICO As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupObjd As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutDátu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutDanovePlnenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutDatumVystavenia As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
