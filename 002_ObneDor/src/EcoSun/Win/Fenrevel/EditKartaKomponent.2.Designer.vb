Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid

Namespace EcoSun.Win.Fenrevel
Partial Class EditKartaKomponent

    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents LayoutControlGroupMain As bLayoutControlGroup
    Friend WithEvents pbLookUpEditXpcSklad As bLookUpEditXpc
    Friend WithEvents pbSearchLookUpEditKarta As bSearchLookUpEditKarta
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEdit1 As bTextEdit
    Friend WithEvents BICBAkaCena As bImageComboBoxEdit
    Friend WithEvents BCalcEditPevnaCena As bCalcEdit
    Friend WithEvents BCalcEditCenaCennikova As bCalcEdit
    Friend WithEvents BTextEditMJ As bTextEdit
    Friend WithEvents BCalcEditPocet As bCalcEdit
    Friend WithEvents BTextEditVyrobok As bTextEdit
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents LayoutControlItemTypCeny As bLayoutControlItem
    Friend WithEvents LayoutControlItemPevnaCena As bLayoutControlItem
    Friend WithEvents LayoutControlItemTypCeny2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents LayoutControlItemRodic As bLayoutControlItem
    Friend WithEvents BLookUpEditVyrobnySklad As bLookUpEditXpc
    Friend WithEvents BLayoutControlItemSkladVyroby As bLayoutControlItem
    Friend WithEvents BCheckEditVydajDoMinusu As bCheckEdit
    Friend WithEvents SimpleLabelItemNadpisOcenenie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditPrirazka As bCalcEdit
    Friend WithEvents BLayoutControlItemPrirazka As bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditSkupina As bLookUpEditXno
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BTextEditVykres As bTextEdit
    Friend WithEvents BTextEditZostava As bTextEdit
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BCheckEditRezijna As bCheckEdit
    Friend WithEvents BCheckEditHlavnyKomponent As bCheckEdit
    Friend WithEvents BLayoutControlItemHlavnyKomp As bLayoutControlItem
    Friend WithEvents BCalcEditPevnaCenaNavrhova As bCalcEdit
    Friend WithEvents LayoutControlItemPevnaCenaNavrhova As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditKategoria As bTextEdit
    Friend WithEvents BLayoutControlItemKategoria As bLayoutControlItem
    Friend WithEvents BCalcEditStrataHmotnost As bCalcEdit
    Friend WithEvents BCalcEditStrataPercento As bCalcEdit
    Friend WithEvents BCalcEditCistaHmotnost As bCalcEdit
    Friend WithEvents BCalcEditHrubaHmotnost As bCalcEdit
    Friend WithEvents layStrataPercento As bLayoutControlItem
    Friend WithEvents layStrataHmotnost As bLayoutControlItem
    Friend WithEvents layHrubaHmotnost As bLayoutControlItem
    Friend WithEvents layCistaHmotnost As bLayoutControlItem
    Friend WithEvents BLookUpEditKategoria As bLookUpEditXpc
    Friend WithEvents BCheckEditNetlacit As bCheckEdit
    Friend WithEvents BTabbedGroup1 As bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents layRezijna As bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemDoMinusu As bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BLayoutControlGroup2 As bLayoutControlGroup
End Class
End Namespace
