Namespace EcoSun.Win.Pam
Partial Public Class EditPracovnyPomer2
    Inherits Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditKod As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditZaciatok As Fw.Win.bDateEdit
    Friend WithEvents BEnumGridLookUpEditDruhPracPomeru As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpEditPlanovaciKalendar As Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditUvazokHodin As Fw.Win.bTextEdit
    Friend WithEvents BSearchLookUpKodISCO08 As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazovPracPozicie As Fw.Win.bTextEdit
    Friend WithEvents BSearchLookUpEditObecPracoviska As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditDruhZamestnania As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditDruhRLFO As Fw.Win.bLookUpEditXpc
    Friend WithEvents BCheckEditVynimkaStudent As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditKontoPracovnehoCasu As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNepravidelnyPrijem As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditUplatnitMinimum As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditFondPevne As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditRezervnyFond As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditGarancne As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditUrazove As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPoistenieVNezamestnanosti As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNemocenske As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditStarobne As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZdravotne As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditInvalidne As Fw.Win.bCheckEdit
    Friend WithEvents BEnumGridLookUpEditPPPodlaZakona As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditNaDobu As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditTypPracPomeru As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem35 As Fw.Win.bLayoutControlItem
    Friend WithEvents StupenNarocnosti As Fw.Win.bComboBoxEdit
    Friend WithEvents BComboBoxEditUvazokHodZP As Fw.Win.bComboBoxEdit
    Friend WithEvents BTextEditPamSOLLATRAPrispevok As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPamSOLLATRAZmluva As Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXpcPamSOLLATRA As Fw.Win.bLookUpEditXpc
    Friend WithEvents bDateEditKoniecPP As Fw.Win.bDateEdit
    Friend WithEvents BCheckEditUplatnitBonus As Fw.Win.bCheckEdit
    Friend WithEvents BLookUpHospodarskeStredisko As Fw.Win.bLookUpEditXpc
    Friend WithEvents BCheckEditNaUcet As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditPriplatokStazeneSadzba As Fw.Win.bTextEdit
    Friend WithEvents BCheckEditPrispevokOdbory As Fw.Win.bCheckEdit
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLookUpEditXpcPracovnaFunkcia As Fw.Win.bLookUpEditXpc
End Class
End Namespace
