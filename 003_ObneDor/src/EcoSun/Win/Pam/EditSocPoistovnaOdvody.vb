Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pam
Partial Public Class EditSocPoistovnaOdvody
    Inherits _frmEditDetail
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSocPoistovnaOdvody))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.XtraTabPage1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditNpOdvodZamestnavatelZnizeny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNpOdvodZamestnanecZnizeny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNpOdvodZamestnavatel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNpOdvodZamestnanec = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNpMaximalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNpMinimalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XtraTabPage2 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl3 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditSpOdvodZamestnavatelZnizeny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSpOdvodZamestnanecZnizeny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSpOdvodZamestnavatel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSpOdvodZamestnanec = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSpMaximalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSpMinimalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem45 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XtraTabPage3 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl4 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditIpOdvodZamestnavatelZnizeny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditIpOdvodZamestnanecZnizeny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditIpOdvodZamestnavatel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditIpOdvodZamestnanec = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditIpMaximalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditIpMinimalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup11 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem49 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem51 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem53 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XtraTabPage4 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl5 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPvnOdvodZamestnanecZnizeny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPvnOdvodZamestnavatel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPvnOdvodZamestnanec = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPvnMaximalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPvnMinimalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup12 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem55 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem57 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem59 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem61 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XtraTabPage7 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl8 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditUpOdvodZamestnavatelZnizeny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUpOdvodZamestnavatel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUpMaximalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUpMinimalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup15 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem71 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem73 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XtraTabPage5 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl6 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditGpOdvodZamestnavatelZnizeny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditGpOdvodZamestnavatel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditGpMaximalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditGpMinimalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup13 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem65 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem69 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XtraTabPage6 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl7 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRfsOdvodZamestnavatel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRfsMaximalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRfsMinimalnyVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup14 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem63 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem67 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem48 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem50 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem52 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem54 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem56 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem58 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem60 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem64 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem68 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem62 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem66 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem70 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem72 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.BCalcEditNpOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNpOdvodZamestnanecZnizeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNpOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNpOdvodZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNpMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNpMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.BLayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl3.SuspendLayout()
        CType(Me.BCalcEditSpOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpOdvodZamestnanecZnizeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpOdvodZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.BLayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl4.SuspendLayout()
        CType(Me.BCalcEditIpOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditIpOdvodZamestnanecZnizeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditIpOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditIpOdvodZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditIpMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditIpMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.BLayoutControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl5.SuspendLayout()
        CType(Me.BCalcEditPvnOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPvnOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPvnOdvodZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPvnMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPvnMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage7.SuspendLayout()
        CType(Me.BLayoutControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl8.SuspendLayout()
        CType(Me.BCalcEditUpOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUpOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUpMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUpMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem73, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage5.SuspendLayout()
        CType(Me.BLayoutControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl6.SuspendLayout()
        CType(Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditGpOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditGpMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditGpMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem69, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage6.SuspendLayout()
        CType(Me.BLayoutControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl7.SuspendLayout()
        CType(Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRfsOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRfsMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRfsMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem72, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.NoRestoreFromStorage = False
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage7, Me.XtraTabPage5, Me.XtraTabPage6})
        Me.XtraTabControl1.TabStop = False
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.BLayoutControl2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.PageVisibleByUser = True
        Me.XtraTabPage1.PageVisibleOnFirstStart = True
        Me.XtraTabPage1.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage1, "XtraTabPage1")
        Me.XtraTabPage1.Visibility = True
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditNpOdvodZamestnavatelZnizeny)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditNpOdvodZamestnanecZnizeny)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditNpOdvodZamestnavatel)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditNpOdvodZamestnanec)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditNpMaximalnyVZ)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditNpMinimalnyVZ)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.LayoutControlGroup2
        '
        'BCalcEditNpOdvodZamestnavatelZnizeny
        '
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.EnterIndex = 0
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.EnterMoveNextControl = True
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.EnterStop = False
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNpOdvodZamestnavatelZnizeny, "BCalcEditNpOdvodZamestnavatelZnizeny")
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.Name = "BCalcEditNpOdvodZamestnavatelZnizeny"
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.NemenitDisabledColor = False
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.NezobrazovatKalkulacku = True
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.NezobrazovatNulu = False
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNpOdvodZamestnavatelZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.Properties.Mask.EditMask = resources.GetString("BCalcEditNpOdvodZamestnavatelZnizeny.Properties.Mask.EditMask")
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.Properties.Precision = 2
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.StyleController = Me.BLayoutControl2
        Me.BCalcEditNpOdvodZamestnavatelZnizeny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNpOdvodZamestnanecZnizeny
        '
        Me.BCalcEditNpOdvodZamestnanecZnizeny.EnterIndex = 0
        Me.BCalcEditNpOdvodZamestnanecZnizeny.EnterMoveNextControl = True
        Me.BCalcEditNpOdvodZamestnanecZnizeny.EnterStop = False
        Me.BCalcEditNpOdvodZamestnanecZnizeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNpOdvodZamestnanecZnizeny, "BCalcEditNpOdvodZamestnanecZnizeny")
        Me.BCalcEditNpOdvodZamestnanecZnizeny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNpOdvodZamestnanecZnizeny.Name = "BCalcEditNpOdvodZamestnanecZnizeny"
        Me.BCalcEditNpOdvodZamestnanecZnizeny.NemenitDisabledColor = False
        Me.BCalcEditNpOdvodZamestnanecZnizeny.NezobrazovatKalkulacku = True
        Me.BCalcEditNpOdvodZamestnanecZnizeny.NezobrazovatNulu = False
        Me.BCalcEditNpOdvodZamestnanecZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNpOdvodZamestnanecZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNpOdvodZamestnanecZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNpOdvodZamestnanecZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNpOdvodZamestnanecZnizeny.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNpOdvodZamestnanecZnizeny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNpOdvodZamestnanecZnizeny.Properties.Mask.EditMask = resources.GetString("BCalcEditNpOdvodZamestnanecZnizeny.Properties.Mask.EditMask")
        Me.BCalcEditNpOdvodZamestnanecZnizeny.Properties.Precision = 2
        Me.BCalcEditNpOdvodZamestnanecZnizeny.StyleController = Me.BLayoutControl2
        Me.BCalcEditNpOdvodZamestnanecZnizeny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNpOdvodZamestnavatel
        '
        Me.BCalcEditNpOdvodZamestnavatel.EnterIndex = 0
        Me.BCalcEditNpOdvodZamestnavatel.EnterMoveNextControl = True
        Me.BCalcEditNpOdvodZamestnavatel.EnterStop = False
        Me.BCalcEditNpOdvodZamestnavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNpOdvodZamestnavatel, "BCalcEditNpOdvodZamestnavatel")
        Me.BCalcEditNpOdvodZamestnavatel.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNpOdvodZamestnavatel.Name = "BCalcEditNpOdvodZamestnavatel"
        Me.BCalcEditNpOdvodZamestnavatel.NemenitDisabledColor = False
        Me.BCalcEditNpOdvodZamestnavatel.NezobrazovatKalkulacku = True
        Me.BCalcEditNpOdvodZamestnavatel.NezobrazovatNulu = False
        Me.BCalcEditNpOdvodZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNpOdvodZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNpOdvodZamestnavatel.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNpOdvodZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNpOdvodZamestnavatel.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNpOdvodZamestnavatel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNpOdvodZamestnavatel.Properties.Mask.EditMask = resources.GetString("BCalcEditNpOdvodZamestnavatel.Properties.Mask.EditMask")
        Me.BCalcEditNpOdvodZamestnavatel.Properties.Precision = 2
        Me.BCalcEditNpOdvodZamestnavatel.StyleController = Me.BLayoutControl2
        Me.BCalcEditNpOdvodZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNpOdvodZamestnanec
        '
        Me.BCalcEditNpOdvodZamestnanec.EnterIndex = 0
        Me.BCalcEditNpOdvodZamestnanec.EnterMoveNextControl = True
        Me.BCalcEditNpOdvodZamestnanec.EnterStop = False
        Me.BCalcEditNpOdvodZamestnanec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNpOdvodZamestnanec, "BCalcEditNpOdvodZamestnanec")
        Me.BCalcEditNpOdvodZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNpOdvodZamestnanec.Name = "BCalcEditNpOdvodZamestnanec"
        Me.BCalcEditNpOdvodZamestnanec.NemenitDisabledColor = False
        Me.BCalcEditNpOdvodZamestnanec.NezobrazovatKalkulacku = True
        Me.BCalcEditNpOdvodZamestnanec.NezobrazovatNulu = False
        Me.BCalcEditNpOdvodZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNpOdvodZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNpOdvodZamestnanec.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNpOdvodZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNpOdvodZamestnanec.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNpOdvodZamestnanec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNpOdvodZamestnanec.Properties.Mask.EditMask = resources.GetString("BCalcEditNpOdvodZamestnanec.Properties.Mask.EditMask")
        Me.BCalcEditNpOdvodZamestnanec.Properties.Precision = 2
        Me.BCalcEditNpOdvodZamestnanec.StyleController = Me.BLayoutControl2
        Me.BCalcEditNpOdvodZamestnanec.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNpMaximalnyVZ
        '
        Me.BCalcEditNpMaximalnyVZ.EnterIndex = 0
        Me.BCalcEditNpMaximalnyVZ.EnterMoveNextControl = True
        Me.BCalcEditNpMaximalnyVZ.EnterStop = False
        Me.BCalcEditNpMaximalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNpMaximalnyVZ, "BCalcEditNpMaximalnyVZ")
        Me.BCalcEditNpMaximalnyVZ.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNpMaximalnyVZ.Name = "BCalcEditNpMaximalnyVZ"
        Me.BCalcEditNpMaximalnyVZ.NemenitDisabledColor = False
        Me.BCalcEditNpMaximalnyVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditNpMaximalnyVZ.NezobrazovatNulu = False
        Me.BCalcEditNpMaximalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNpMaximalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNpMaximalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNpMaximalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNpMaximalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNpMaximalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNpMaximalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditNpMaximalnyVZ.Properties.Mask.EditMask")
        Me.BCalcEditNpMaximalnyVZ.Properties.Precision = 2
        Me.BCalcEditNpMaximalnyVZ.StyleController = Me.BLayoutControl2
        Me.BCalcEditNpMaximalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNpMinimalnyVZ
        '
        Me.BCalcEditNpMinimalnyVZ.EnterIndex = 0
        Me.BCalcEditNpMinimalnyVZ.EnterMoveNextControl = True
        Me.BCalcEditNpMinimalnyVZ.EnterStop = False
        Me.BCalcEditNpMinimalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNpMinimalnyVZ, "BCalcEditNpMinimalnyVZ")
        Me.BCalcEditNpMinimalnyVZ.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNpMinimalnyVZ.Name = "BCalcEditNpMinimalnyVZ"
        Me.BCalcEditNpMinimalnyVZ.NemenitDisabledColor = False
        Me.BCalcEditNpMinimalnyVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditNpMinimalnyVZ.NezobrazovatNulu = False
        Me.BCalcEditNpMinimalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNpMinimalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNpMinimalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNpMinimalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNpMinimalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNpMinimalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNpMinimalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditNpMinimalnyVZ.Properties.Mask.EditMask")
        Me.BCalcEditNpMinimalnyVZ.Properties.Precision = 2
        Me.BCalcEditNpMinimalnyVZ.StyleController = Me.BLayoutControl2
        Me.BCalcEditNpMinimalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlGroup9})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(551, 143)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditNpMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(275, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditNpMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(275, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(276, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup9.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup9.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem31, Me.LayoutControlItem33, Me.LayoutControlItem35, Me.LayoutControlItem37})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(551, 113)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BCalcEditNpOdvodZamestnanec
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(272, 30)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BCalcEditNpOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(272, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(273, 30)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BCalcEditNpOdvodZamestnanecZnizeny
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(272, 59)
        Me.LayoutControlItem35.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlItem35.TextToControlDistance = 5
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BCalcEditNpOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(272, 30)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(273, 59)
        Me.LayoutControlItem37.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem37.TextToControlDistance = 5
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.BLayoutControl3)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.PageVisibleByUser = True
        Me.XtraTabPage2.PageVisibleOnFirstStart = True
        Me.XtraTabPage2.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage2, "XtraTabPage2")
        Me.XtraTabPage2.Visibility = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub


End Class
End Namespace
