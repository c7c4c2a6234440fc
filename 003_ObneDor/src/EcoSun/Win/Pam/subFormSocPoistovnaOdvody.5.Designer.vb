Namespace EcoSun.Win.Pam
Partial Class subFormSocPoistovnaOdvody
    Inherits ObneDor.Fw.Win.bPanelData

    Friend WithEvents LayoutControlGroup6 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup13 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem65 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem69 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl7 As Fw.Win.bLayoutControl
    Friend WithEvents BCalcEditRfsOdvodZamestnavatelZnizeny As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRfsOdvodZamestnavatel As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRfsMaximalnyVZ As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRfsMinimalnyVZ As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlGroup7 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup14 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem63 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem67 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl8 As Fw.Win.bLayoutControl
    Friend WithEvents BCalcEditUpOdvodZamestnavatelZnizeny As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUpOdvodZamestnavatel As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUpMaximalnyVZ As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUpMinimalnyVZ As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlGroup8 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem27 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup15 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem71 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem73 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditVykazy As Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditOznamenia As Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraTabPage1 As Fw.Win.bXtraTabPage
    Friend WithEvents XtraTabPage2 As Fw.Win.bXtraTabPage
    Friend WithEvents XtraTabPage3 As Fw.Win.bXtraTabPage
    Friend WithEvents XtraTabPage4 As Fw.Win.bXtraTabPage
    Friend WithEvents XtraTabPage5 As Fw.Win.bXtraTabPage
    Friend WithEvents XtraTabPage6 As Fw.Win.bXtraTabPage
    Friend WithEvents XtraTabPage7 As Fw.Win.bXtraTabPage

End Class
End Namespace
