Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Namespace EcoSun.Win.Fenrevel
Partial Class EditVE
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditCisloFA As bTextEdit
    Friend WithEvents BDateEditDatumV As bDateEdit
    Friend WithEvents BTextEditCisloDL As bTextEdit
    Friend WithEvents BDateEditDatUctPln As bDateEdit
    Friend WithEvents BDateEditDatDanPln As bDateEdit
    Friend WithEvents BCheckEditDL As bCheckEdit
    Friend WithEvents BCheckEditFA As bCheckEdit
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLookUpTypDokladu As bLookUpEditXpc
    Friend WithEvents BSearchLookUpEditOrganizacia As bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditXnoAdresaDorucenia As bLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditFaktAdresa As bLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BDateEditDatumSplatnosti As bDateEdit
    Friend WithEvents BTextEditCelkom As bCalcEditBold
    Friend WithEvents BTextEditZaklad As bCalcEditBold
    Friend WithEvents LayoutZaklad As bLayoutControlItem
    Friend WithEvents LayoutCelkom As bLayoutControlItem
    Friend WithEvents BTextEditCMCelkom As bCalcEditBold
    Friend WithEvents BTextEditCMZaklad As bCalcEditBold
    Friend WithEvents LayoutCMZaklad As bLayoutControlItem
    Friend WithEvents LayoutCMCelkom As bLayoutControlItem
    Friend WithEvents BLookUpEditMena As bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcHS As bLookUpEditXpc
    Friend WithEvents BTextEditVlICDPH As bTextEdit
    Friend WithEvents BLookUpEditVlBankovyUcet As bLookUpEditXno
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroupVycislenie As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents BLookUpEditUcetFA As bLookUpEditXpc
    Friend WithEvents BLookUpEditDoprava As bLookUpEditXpc
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BLookUpEditICDPH As bLookUpEditICDPH
    Friend WithEvents BTextEditKS As bTextEdit
    Friend WithEvents BTextEditCOP As bTextEdit
    Friend WithEvents BLookUpEditZodpovedny As bLookUpEditXpc
    Friend WithEvents BLookUpEditVytvorilDL As bLookUpEditXpc
    Friend WithEvents BSearchLookUpPartner As bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditKat1 As bLookUpEditXpc
    Friend WithEvents BLookUpEditKat2 As bLookUpEditXpc
    Friend WithEvents BLookUpEditKat3 As bLookUpEditXpc
    Friend WithEvents BLookUpEditKat4 As bLookUpEditXpc
    Friend WithEvents BLookUpEditKat5 As bLookUpEditXpc
    Friend WithEvents BLookUpEditKat6 As bLookUpEditXpc
    Friend WithEvents bCheckButtonZadavatVMene As bCheckButton
    Friend WithEvents BCheckEditDobropis As bCheckEdit
    Friend WithEvents BCalcEditTrvanieVykladky As bCalcEdit
    Friend WithEvents BCalcEditCelkovyObjem As bCalcEdit
    Friend WithEvents BCalcEditCelkovaHmotnost As bCalcEdit
    Friend WithEvents BSimpleButtonRozvoz As bSimpleButton
    Friend WithEvents BTextEditRozvoz As bTextEdit
    Friend WithEvents BTextEditDatRoz As bTextEdit
End Class
End Namespace
