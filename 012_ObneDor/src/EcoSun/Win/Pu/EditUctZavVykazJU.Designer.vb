#Region " Imports "

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Win

#End Region

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUctZavVykazJU
    Inherits _frmEditDetail

    Private components As System.ComponentModel.IContainer

    Private WithEvents BLayoutControl1 As bLayoutControl
    Private WithEvents BTextEditPopis As bTextEdit
    Private WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Private WithEvents LayoutControlItem1 As bLayoutControlItem
#Region " Dispose"

    Friend WithEvents BCheckEditZamknuty As bCheckEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTabbedGroup1 As bTabbedGroup
    Friend WithEvents Strana1 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Strana2 As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents Strana4 As bLayoutControlGroup
    Friend WithEvents BCheckEditDruhDP1 As bCheckEdit
    Friend WithEvents BTextEditS01R01DIC As bTextEdit
    Friend WithEvents BTextEditRokPriznania As bTextEdit
    Friend WithEvents BCheckEditDruhDPdod As bCheckEdit
    Friend WithEvents BCheckEditDruhDPopr As bCheckEdit
    Friend WithEvents BTextEditS01R03SkNaceStr As bTextEdit
    Friend WithEvents BTs01r10obecDanovnika As bTextEdit
    Friend WithEvents BTs01r07ulica As bTextEdit
    Friend WithEvents BTs01R09psc As bTextEdit
    Friend WithEvents BTs01R08supisneCislo As bTextEdit
    Friend WithEvents BTs02dic As bTextEdit
    Protected WithEvents BarButtonItemNapocetzHK As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents BarButtonItemNapocetVlOrg As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents ButtonEditCestaNaUlozenieXML As bButtonEditPriecinok
    Friend WithEvents BLayoutControlItem17 As bLayoutControlItem
    Friend WithEvents BTs01r27telefon As bTextEdit
    Friend WithEvents BTs01r28email As bTextEdit
    Friend WithEvents BCs02r01predajTovaru As bCalcEdit
    Friend WithEvents PictureBox2 As Windows.Forms.PictureBox
    Friend WithEvents BDateEditDatumPriznaniaDodat As bDateEdit
    Friend WithEvents BTS01ico As bTextEdit
    Friend WithEvents BTs01Nazov As bTextEdit
    Friend WithEvents BTMesOD As bTextEdit
    Friend WithEvents BTrokOD As bTextEdit
    Friend WithEvents BTrokDO As bTextEdit
    Friend WithEvents BTmesDO As bTextEdit
    Friend WithEvents BTrokDOp As bTextEdit
    Friend WithEvents BTmesDOp As bTextEdit
    Friend WithEvents BTrokODp As bTextEdit
    Friend WithEvents BTmesODp As bTextEdit
    Friend WithEvents BCs02r04prijmyCelkom As bCalcEdit
    Friend WithEvents BCs02r03ostatnePrijmy As bCalcEdit
    Friend WithEvents BCs02r02predajVyrobkov As bCalcEdit
    Friend WithEvents BTs02ICO As bTextEdit
    Friend WithEvents BCs02r05zasoby As bCalcEdit
    Friend WithEvents BCs02r12rozdielPV As bCalcEdit
    Friend WithEvents BCs02r11vydavkyCelkom As bCalcEdit
    Friend WithEvents BCs02r10vydavky As bCalcEdit
    Friend WithEvents BCs02r09socFond As bCalcEdit
    Friend WithEvents BCs02r08poistne As bCalcEdit
    Friend WithEvents BCs02r07mzdy As bCalcEdit
    Friend WithEvents BCs02r06sluzby As bCalcEdit
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BTs03ico As bTextEdit
    Friend WithEvents BTs03DIC As bTextEdit
    Friend WithEvents PictureBox3 As Windows.Forms.PictureBox
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCs03r04bZasoby As bCalcEdit
    Friend WithEvents BCs03r04pZasoby As bCalcEdit
    Friend WithEvents BCs03r03bFinancny As bCalcEdit
    Friend WithEvents BCs03r03pFinancny As bCalcEdit
    Friend WithEvents BCs03r02bHmotny As bCalcEdit
    Friend WithEvents BCs03r02pHmotny As bCalcEdit
    Friend WithEvents BCs03r01bNehmotny As bCalcEdit
    Friend WithEvents BCs03r01pNehmotny As bCalcEdit
    Friend WithEvents BCs03r08bPohladavky As bCalcEdit
    Friend WithEvents BCs03r08pPohladavky As bCalcEdit
    Friend WithEvents BCs03r07bVyrobky As bCalcEdit
    Friend WithEvents BCs03r07pVyrobky As bCalcEdit
    Friend WithEvents BCs03r06bTovar As bCalcEdit
    Friend WithEvents BCs03r06pTovar As bCalcEdit
    Friend WithEvents BCs03r05bMaterial As bCalcEdit
    Friend WithEvents BCs03r05pMaterial As bCalcEdit
    Friend WithEvents BCs03r16bRezervy As bCalcEdit
    Friend WithEvents BCs03r16pRezervy As bCalcEdit
    Friend WithEvents BCs03r15bMajetok As bCalcEdit
    Friend WithEvents BCs03r15pMajetok As bCalcEdit
    Friend WithEvents BCs03r14bOpravne As bCalcEdit
    Friend WithEvents BCs03r14pOpravne As bCalcEdit
    Friend WithEvents BCs03r13bPriebezne As bCalcEdit
    Friend WithEvents BCs03r13pPriebezne As bCalcEdit
    Friend WithEvents BCs03r12bKratky As bCalcEdit
    Friend WithEvents BCs03r12pKratky As bCalcEdit
    Friend WithEvents BCs03r11bBanky As bCalcEdit
    Friend WithEvents BCs03r11pBanky As bCalcEdit
    Friend WithEvents BCs03r10bPeniaze As bCalcEdit
    Friend WithEvents BCs03r10pPeniaze As bCalcEdit
    Friend WithEvents BCs03r09bKratky As bCalcEdit
    Friend WithEvents BCs03r09pKratky As bCalcEdit
    Friend WithEvents BCs03r17bZavazky As bCalcEdit
    Friend WithEvents BCs03r17pZavazky As bCalcEdit
    Friend WithEvents BCs03r21bRozdielMZ As bCalcEdit
    Friend WithEvents BCs03r21pRozdielMZ As bCalcEdit
    Friend WithEvents BCs03r20bZavazky As bCalcEdit
    Friend WithEvents BCs03r20pZavazky As bCalcEdit
    Friend WithEvents BCs03r19bOpravne As bCalcEdit
    Friend WithEvents BCs03r19pOpravne As bCalcEdit
    Friend WithEvents BCs03r18bUvery As bCalcEdit
    Friend WithEvents BCs03r18pUvery As bCalcEdit
    Friend WithEvents BDs01DatumZostavena As bDateEdit
#End Region
End Class
End Namespace
