Imports DevExpress.Utils
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Class uPanelHlKnihaPrehladZaObd
    Inherits ObneDor.Fw.Win.uPanelEmpty

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents GridControl1 As bGridControlPrehlady
    Friend WithEvents GridView1 As MyGridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BLookUpEditObdobie As bLookUpEdit
    Friend WithEvents BSimpleButtonPrepocet As bSimpleButton
    Friend WithEvents BSimpleButton2 As bSimpleButton
    Friend WithEvents BTextEditMinulyRok As bCalcEdit
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BTextEditNazUctu As bTextEdit
    Friend WithEvents BCheckEditLenZakazU As bCheckEdit
    Friend WithEvents BCheckEditLenSaldokontU As bCheckEdit
    Friend WithEvents BCheckEditLenX As bCheckEdit
    Friend WithEvents BLookUpEditXpcHS As bLookUpEditXpc
    Friend WithEvents BCheckEditVynosy As bCheckEdit
    Friend WithEvents BCheckEditNaklady As bCheckEdit
    Friend WithEvents BCheckEditPasiva As bCheckEdit
    Friend WithEvents BCheckEditAktiva As bCheckEdit
    Friend WithEvents BCheckEditLenCudziaMenaU As bCheckEdit
    Friend WithEvents BCheckEditMaDatU As bCheckEdit
    Friend WithEvents BCheckEditNiePodsuvahU As bCheckEdit
    Friend WithEvents BTextEditRokObdo As bTextEdit
    Friend WithEvents BCheckEditBezHS As bCheckEdit
    Friend WithEvents BButtonEditEx1 As bButtonEditEx
    Friend WithEvents BComboBoxEditObdoOd As bLookUpEdit
    Friend WithEvents BComboBoxEditObdoDO As bLookUpEdit
    Friend WithEvents BCheckEditPocOkam As bCheckEdit
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroupTable As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As bLayoutControlItem
End Class
End Namespace
