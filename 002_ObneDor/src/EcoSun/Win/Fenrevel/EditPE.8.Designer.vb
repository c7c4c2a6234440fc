Namespace EcoSun.Win.Fenrevel
Partial Class EditPE
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCisloFA As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatumV As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatDanPln As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatUctPln As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditCisloDL As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditDL As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditFA As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditVypocetON As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpTypDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSearchLookUpEditOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BDateEdit3 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BCheckEditDobropis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditICDPH As bLookUpEditICDPH
    Friend WithEvents BTextEditVlICDPH As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumSplatnosti As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditKS As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCOP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditKat1 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditKat2 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditKat3 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditKat4 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditKat5 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditKat6 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditBankovyUcet As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditUcetFA As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditMena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents bCheckButtonZadavatVMene As ObneDor.Fw.Win.bCheckButton
    Friend WithEvents BTextEditZaklad As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem32 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCelkom As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditCMZaklad As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutCMZaklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCMCelkom As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutCMCelkom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditVytvorilPR As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditZodpovedny As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSearchLookUpPartner As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroupVycislenie As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditVS As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKV As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSimpleButtonObjednavky As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents ButtonEditKurzDPH As bButtonEditKurz
    Friend WithEvents ButtonEditKurz As bButtonEditKurz
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents XtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents TabPagePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageSumarDph As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem43 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
