Namespace EcoSun.Win.Pam
Partial Class uPanelMzdPol
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEnumGridLookUpEditPriemerPPU As ObneDor.Fw.Win.bEnumGridLookUpEdit
    Friend WithEvents BEnumGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BCheckEditOstatneZrazky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZakladDane As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSocialnyFond As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZdravotnaPoistovna As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents XtraTabPage1 As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControl3 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BCalcEditSkupinaZobrazenia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlGroup6x As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents XtraTabPage2 As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRezervnyFond As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditGarancnyFond As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditUrazovePoistenie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNezamestn As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditInvalidnePoistenie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditStarobnePoistenie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNemocenskePoistenie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
End Class
End Namespace
