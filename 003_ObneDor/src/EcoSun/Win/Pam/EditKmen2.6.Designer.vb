Imports ObneDor.EcoSun.Win.Pam


Namespace EcoSun.Win.Pam
Partial Class EditKmen2
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLayoutControl2 As Fw.Win.bLayoutControl
    Friend WithEvents BTextEditPreukaz As Fw.Win.bTextEdit
    Friend WithEvents BGridLookUpEditMiestoNarodenia As Fw.Win.bGridLookUpEdit
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditTitulZa As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditRodinnyStav As Fw.Win.bLookUpEditXpc
    Friend WithEvents BDateEditDatumNarodenia As Fw.Win.bDateEdit
    Friend WithEvents BTextEditRodneCislo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditRodnePriezvisko As Fw.Win.bTextEdit
    Friend WithEvents BTextEditObcianskyPreukaz As Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditTitul As Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditPriezvisko As Fw.Win.bTextEdit
    Friend WithEvents BTextEditMeno As Fw.Win.bTextEdit
    Friend WithEvents BTextEditOSC As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemMiestoNarodenia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditStatnaPrislusnost As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditNarodnost As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditRodneCisloZPCudzi As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditHesloPaska As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditNajvyssieVzdelanieTR As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditRokUkonceniaVzdelania As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditKodOdboduVzdelania As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditKodSkoly As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXnoMail As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditStatutar50Percent As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditDniPredNastupom As Fw.Win.bTextEdit
    Friend WithEvents BTextEditRokyPredNastupom As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bDateEditZaciatokSporeniaSOLLATRA As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditDochodcaZrazky As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXnoHlBanUcet As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
