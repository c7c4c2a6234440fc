Imports ObneDor.Fw.Win

Partial Class EditUlohaN
    Inherits EditUlohaBase

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BDateEditZmenene As bDateEdit
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BMemoEditKomentar As bMemoEdit
    Friend WithEvents BDateEditTerminDo As bDateEdit
    Friend WithEvents LayoutControlTerminDokonceniaDo As bLayoutControlItem
    Friend WithEvents BCalcEditTrvanie As bCalcEdit
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BCalcEditCesta As bCalcEdit
    Friend WithEvents BSimpleButtonPoduloha As bSimpleButton
    Friend WithEvents BSimpleButtonNovaUloha As bSimpleButton
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents BLookUpPripadStav As bLookUpEditXpc
    Friend WithEvents BCheckDokoncena As bCheckEdit
    Friend WithEvents BDateEditZmeneneDo As bDateEdit
    Friend WithEvents BTextEditDayHours As bTextEdit
    Friend WithEvents BTimeSpanEditTrvanie As bTimeSpanEditN
    Friend WithEvents LayoutControlItem23 As bLayoutControlItem
    Friend WithEvents BLookUpKat1 As bLookUpEditXpc
    Friend WithEvents BLookUpKat2 As bLookUpEditXpc
    Friend WithEvents LayoutControlKat2 As bLayoutControlItem
    Friend WithEvents BTextEditTag As bTextEdit
    Friend WithEvents LayoutControlTag As bLayoutControlItem
    Friend WithEvents BDateEditTermin As bDateEdit
    Friend WithEvents BCheckEditKalendar As bCheckEdit
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlItem26 As bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents GroupUloha As bLayoutControlGroup
    Friend WithEvents bTextEditPredmet As bTextEdit
    Friend WithEvents bTextEditMiesto As bTextEdit
    Friend WithEvents BDateEditKoniec As bDateEdit
    Friend WithEvents BDateEditZaciatok As bDateEdit
    Friend WithEvents BTimeEditKoniec As bTimeEdit
    Friend WithEvents BTimeEditZaciatok As bTimeEdit
    Friend WithEvents edLabel As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Friend WithEvents edStatus As DevExpress.XtraScheduler.UI.AppointmentStatusEdit
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents BMemoEditPopisUlohy As bMemoEdit
    Friend WithEvents BLookUpEditZadal As bLookUpEditXno
    Friend WithEvents BLookUpEditZodpovedny As bLookUpEditXno
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents GroupPodrobnosti As bLayoutControlGroup
    Friend WithEvents GroupKalendar As bLayoutControlGroup
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents LayoutControlItem32 As bLayoutControlItem
    Friend WithEvents LayoutControlItem33 As bLayoutControlItem
    Friend WithEvents LayoutControlItem35 As bLayoutControlItem
    Friend WithEvents LayoutControlItem34 As bLayoutControlItem
    Friend WithEvents LayoutControlItem36 As bLayoutControlItem
    Friend WithEvents LayoutControlItem37 As bLayoutControlItem
    Friend WithEvents LayoutControlItem39 As bLayoutControlItem
    Friend WithEvents BLookUpVykonal As bLookUpEditXno

End Class
