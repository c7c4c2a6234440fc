Namespace EcoSun.Win.Melvavel
Partial Class EditMelvavelPlanKazualia
    Inherits Fw.Win._frmEditDetail
#Region "Component Designer generated code"

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BDateEditTerminDo As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlTerminDokonceniaDo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditTrvanie As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditCesta As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BDateEditZmeneneDo As Fw.Win.bDateEdit
    Friend WithEvents BTextEditDayHours As Fw.Win.bTextEdit
    Friend WithEvents BLookUpUctStav As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTimerStopky As Fw.Win.bTimer
    Friend WithEvents BTimeSpanEditTrvanie As Fw.Win.bTimeSpanEdit
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpKat3 As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpKat2 As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlKat2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlKat3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditTag As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlTag As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bTextEditPredmet As Fw.Win.bTextEdit
    Friend WithEvents bTextEditMiesto As Fw.Win.bTextEdit
    Friend WithEvents BDateEditKoniec As Fw.Win.bDateEdit
    Friend WithEvents BDateEditZaciatok As Fw.Win.bDateEdit
    Friend WithEvents BTimeEditKoniec As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditZaciatok As Fw.Win.bTimeEdit
    Friend WithEvents edLabel As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Friend WithEvents edStatus As DevExpress.XtraScheduler.UI.AppointmentStatusEdit
    Friend WithEvents BMemoEditPopisSchodzky As Fw.Win.bMemoEdit
    Friend WithEvents BCheckEditCelodenna As Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditResource As Fw.Win.bLookUpEditXno
    Friend WithEvents BSimpleButtonDalsiKrok As Fw.Win.bSimpleButton
    Friend WithEvents BGridLookUpEditNadProjekt As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem65 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents barButtonSendMessage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditTag1 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTrovy1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTrovy2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BLookUpEditUcastnik As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem76 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelListViewUcastnici1 As uPanelListViewUcastnici
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem78 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditMiestoKrstu As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BEnumGridLookUpEditTypKazualie As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BSearchLookUpEditXnoOsoba As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
#End Region

End Class
End Namespace
