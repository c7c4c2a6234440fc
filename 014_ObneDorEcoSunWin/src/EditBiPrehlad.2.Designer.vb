Imports ObneDor.Fw.Win

Partial Class EditBiPrehlad
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditExtCislo As bTextEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents UPanelGridStlpce1 As uPanelGridStlpce
    Friend WithEvents BTextEditExcelSubor As bButtonEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents FilterEditorControl1 As DevExpress.XtraEditors.FilterEditorControl
    Friend WithEvents BTabbedGroup1 As bTabbedGroup
    Friend WithEvents grpFilter As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents grpStlpce As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents grpNahlad As bLayoutControlGroup
    Friend WithEvents GridControlNahlad As bGridControl
    Friend WithEvents BGridView1 As bGridView
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents btnNahlad As bSimpleButton
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditRoky As bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelGridZdruzene As uPanelGridBIZdruzene
    Friend WithEvents grpZdruzene As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BarBIPrehlady As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBiExcelKT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBiPivotTable As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBiDashboard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBiRawData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBiSQL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBiCSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExcelDefault As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExcelAktualizujBezPrehladu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BPopupMenuExcel As bPopupMenu
    Friend WithEvents BarButtonItemRPT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExcelDx As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBi2Xml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BButtonEditCSVsubor As bButtonEdit
    Friend WithEvents BButtonEditXMLsubor As bButtonEdit
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BCheckEditEditSQL As Fw.Win.bCheckEdit
End Class
