Imports ObneDor.Fw.Win

Partial Class EditUloha
    Inherits EditUlohaBase

    Friend WithEvents LayoutControlItem32 As bLayoutControlItem
    Friend WithEvents LayoutControlItem33 As bLayoutControlItem
    Friend WithEvents LayoutControlItem35 As bLayoutControlItem
    Friend WithEvents LayoutControlItem34 As bLayoutControlItem
    Friend WithEvents LayoutControlItem36 As bLayoutControlItem
    Friend WithEvents LayoutControlItem37 As bLayoutControlItem
    Friend WithEvents LayoutControlItem39 As bLayoutControlItem
    Friend WithEvents BLookUpVykonal As bLookUpEditXno
    Friend WithEvents BTextEditZadanie As bTextEdit
    Friend WithEvents LayoutControlItem42 As bLayoutControlItem
    Friend WithEvents BMemoEditPopisSchodzky As bMemoEdit
    Friend WithEvents LayoutControlItem43 As bLayoutControlItem
    Friend WithEvents DurationEditPripomienka As DevExpress.XtraScheduler.UI.DurationEdit
    Friend WithEvents LayoutControlItem44 As bLayoutControlItem
    Friend WithEvents BCheckEditPripomienka As bCheckEdit
    Friend WithEvents LayoutControlItem45 As bLayoutControlItem
    Friend WithEvents BCheckEditCelodenna As bCheckEdit
    Friend WithEvents LayoutControlItem46 As bLayoutControlItem
    Friend WithEvents BLookUpEditResource As bLookUpEditXno
    Friend WithEvents LayoutControlItem48 As bLayoutControlItem
    Friend WithEvents GroupZadanieUlohy As bLayoutControlGroup
    Friend WithEvents GroupAktivita As bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BPictureEditAktivita As bPictureEdit
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlItem49 As bLayoutControlItem
    Friend WithEvents BSimpleButtonDalsiKrok As bSimpleButton
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents BLookUpEditNaduloha As bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DurationEditUloha As DevExpress.XtraScheduler.UI.DurationEdit
    Friend WithEvents BCheckEditPripomienkaUloha As bCheckEdit
    Friend WithEvents LayoutControlItem50 As bLayoutControlItem
    Friend WithEvents LayoutControlItem51 As bLayoutControlItem
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BPictureEditZadanie As bPictureEdit
    Friend WithEvents LayoutControlItem52 As bLayoutControlItem
    Friend WithEvents BCheckZadana As bCheckEdit
    Friend WithEvents BGridLookUpPlanAktivita As bGridLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem54 As bLayoutControlItem
    Friend WithEvents BGridLookUpAktivita As bGridLookUpEditXno
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem40 As bLayoutControlItem
    Friend WithEvents BDateEditDatum As bDateEdit
    Friend WithEvents ImageComboBoxEditPriorita As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem30 As bLayoutControlItem
    Friend WithEvents BLookUpPripadPodkategoria As bLookUpEdit
    Friend WithEvents BLookUpPripadKategoria As bLookUpEditXpc
    Friend WithEvents BTextEditPripadPopis As bTextEdit
    Friend WithEvents BTextEditPripadCislo As bTextEdit
    Friend WithEvents BDateEditPripadTermin As bDateEdit
    Friend WithEvents BLookUpPripadZodpovedny As bLookUpEditXpc
    Friend WithEvents BCheckPripadDokonceny As bCheckEdit
End Class
