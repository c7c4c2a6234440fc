Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class subFormSocPoistovnaOdvody
    Inherits ObneDor.Fw.Win.bPanelData

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents XtraTabControl1 As bXtraTabControl
    Friend WithEvents BLayoutControl2 As bLayoutControl
    Friend WithEvents BCalcEditNpOdvodZamestnavatelZnizeny As bCalcEdit
    Friend WithEvents BCalcEditNpOdvodZamestnanecZnizeny As bCalcEdit
    Friend WithEvents BCalcEditNpOdvodZamestnavatel As bCalcEdit
    Friend WithEvents BCalcEditNpOdvodZamestnanec As bCalcEdit
    Friend WithEvents BCalcEditNpMaximalnyVZ As bCalcEdit
    Friend WithEvents BCalcEditNpMinimalnyVZ As bCalcEdit
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup9 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem31 As bLayoutControlItem
    Friend WithEvents LayoutControlItem33 As bLayoutControlItem
    Friend WithEvents LayoutControlItem35 As bLayoutControlItem
    Friend WithEvents LayoutControlItem37 As bLayoutControlItem
    Friend WithEvents BLayoutControl3 As bLayoutControl
    Friend WithEvents BCalcEditSpOdvodZamestnavatelZnizeny As bCalcEdit
    Friend WithEvents BCalcEditSpOdvodZamestnanecZnizeny As bCalcEdit
    Friend WithEvents BCalcEditSpOdvodZamestnavatel As bCalcEdit
    Friend WithEvents BCalcEditSpOdvodZamestnanec As bCalcEdit
    Friend WithEvents BCalcEditSpMaximalnyVZ As bCalcEdit
    Friend WithEvents BCalcEditSpMinimalnyVZ As bCalcEdit
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup10 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem39 As bLayoutControlItem
    Friend WithEvents LayoutControlItem41 As bLayoutControlItem
    Friend WithEvents LayoutControlItem43 As bLayoutControlItem
    Friend WithEvents LayoutControlItem45 As bLayoutControlItem
    Friend WithEvents BLayoutControl4 As bLayoutControl
    Friend WithEvents BCalcEditIpOdvodZamestnavatelZnizeny As bCalcEdit
    Friend WithEvents BCalcEditIpOdvodZamestnanecZnizeny As bCalcEdit
    Friend WithEvents BCalcEditIpOdvodZamestnavatel As bCalcEdit
    Friend WithEvents BCalcEditIpOdvodZamestnanec As bCalcEdit
    Friend WithEvents BCalcEditIpMaximalnyVZ As bCalcEdit
    Friend WithEvents BCalcEditIpMinimalnyVZ As bCalcEdit
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup11 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem47 As bLayoutControlItem
    Friend WithEvents LayoutControlItem49 As bLayoutControlItem
    Friend WithEvents LayoutControlItem51 As bLayoutControlItem
    Friend WithEvents LayoutControlItem53 As bLayoutControlItem
    Friend WithEvents BLayoutControl5 As bLayoutControl
    Friend WithEvents BCalcEditPvnOdvodZamestnavatelZnizeny As bCalcEdit
    Friend WithEvents BCalcEditPvnOdvodZamestnanecZnizeny As bCalcEdit
    Friend WithEvents BCalcEditPvnOdvodZamestnavatel As bCalcEdit
    Friend WithEvents BCalcEditPvnOdvodZamestnanec As bCalcEdit
    Friend WithEvents BCalcEditPvnMaximalnyVZ As bCalcEdit
    Friend WithEvents BCalcEditPvnMinimalnyVZ As bCalcEdit
    Friend WithEvents LayoutControlGroup5 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup12 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem55 As bLayoutControlItem
    Friend WithEvents LayoutControlItem57 As bLayoutControlItem
    Friend WithEvents LayoutControlItem59 As bLayoutControlItem
    Friend WithEvents LayoutControlItem61 As bLayoutControlItem
    Friend WithEvents BLayoutControl6 As bLayoutControl
    Friend WithEvents BCalcEditGpOdvodZamestnavatelZnizeny As bCalcEdit
    Friend WithEvents BCalcEditGpOdvodZamestnavatel As bCalcEdit
    Friend WithEvents BCalcEditGpMaximalnyVZ As bCalcEdit
    Friend WithEvents BCalcEditGpMinimalnyVZ As bCalcEdit
    Friend WithEvents LayoutControlGroup6 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup13 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem65 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem69 As bLayoutControlItem
    Friend WithEvents BLayoutControl7 As bLayoutControl
    Friend WithEvents BCalcEditRfsOdvodZamestnavatelZnizeny As bCalcEdit
    Friend WithEvents BCalcEditRfsOdvodZamestnavatel As bCalcEdit
    Friend WithEvents BCalcEditRfsMaximalnyVZ As bCalcEdit
    Friend WithEvents BCalcEditRfsMinimalnyVZ As bCalcEdit
    Friend WithEvents LayoutControlGroup7 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem23 As bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup14 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem63 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem67 As bLayoutControlItem
    Friend WithEvents BLayoutControl8 As bLayoutControl
    Friend WithEvents BCalcEditUpOdvodZamestnavatelZnizeny As bCalcEdit
    Friend WithEvents BCalcEditUpOdvodZamestnavatel As bCalcEdit
    Friend WithEvents BCalcEditUpMaximalnyVZ As bCalcEdit
    Friend WithEvents BCalcEditUpMinimalnyVZ As bCalcEdit
    Friend WithEvents LayoutControlGroup8 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem27 As bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup15 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem71 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem73 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BButtonEditVykazy As bButtonEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents BButtonEditOznamenia As bButtonEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents XtraTabPage1 As bXtraTabPage
    Friend WithEvents XtraTabPage2 As bXtraTabPage
    Friend WithEvents XtraTabPage3 As bXtraTabPage
    Friend WithEvents XtraTabPage4 As bXtraTabPage
    Friend WithEvents XtraTabPage5 As bXtraTabPage
    Friend WithEvents XtraTabPage6 As bXtraTabPage
    Friend WithEvents XtraTabPage7 As bXtraTabPage
End Class
End Namespace
