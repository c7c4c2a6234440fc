Imports ObneDor.Fw.Win

Partial Class EditPracaN
    Inherits _frmEditDetail

    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents layPrevadzka As bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BCheckEditHistoria As bCheckEdit
    Friend WithEvents layHistoria As bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As bXtraTabControl
    Friend WithEvents BXtraTabPagePopisPrace As bXtraTabPage
    Friend WithEvents BXtraTabPagePrilohy As bXtraTabPage
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControl2 As bLayoutControl
    Friend WithEvents BMemoEditPopisPrace As bMemoEdit
    Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BTextEditKontakt As bTextEdit
    Friend WithEvents BLayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BLookUpEditDruhPrace As bSearchLookUpEditLinq
    Friend WithEvents BLayoutControlItem8 As bLayoutControlItem
End Class
