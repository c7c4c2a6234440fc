Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditDmvVykaz
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZamknuty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents ButtonEditCestaNaUlozenieXML As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayCestanaUlozenieDanPrehladov As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTabbedGroup1 As Fw.Win.bTabbedGroup
    Friend WithEvents Strana1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BTextEditB12Stat As Fw.Win.bTextEdit
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Strana2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents Strana4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditB02DatumNarodenia As Fw.Win.bDateEdit
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents BDateEditDatumDpDodatocne As Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumDpDo As Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumDpOd As Fw.Win.bDateEdit
    Friend WithEvents BCheckEditB01ZO As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditB01PO As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditB01FO As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditB01DIC As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB04Meno As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB03Priezvisko As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB05TitulZa As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB05TitulPred As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB06ObchodneMeno As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB07ObchodneMeno As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB11Obec As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB10PSC As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB09SupisneCislo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB08Ulica As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB14email As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB13TelefCislo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB20email As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB19TelefCislo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB18Obec As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB17PSC As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB16SupisneCislo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB15Ulica As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB34TelefCislo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB33TelefCislo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB31Obec As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB30PSC As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB32Stat As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB29SupisneCislo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB28Ulica As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB27ObchodneMeno As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB24RodneCisloZa As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB24RodneCisloPred As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB23TitulZa As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB26Dic As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB23TitulPred As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB22Meno As Fw.Win.bTextEdit
    Friend WithEvents BTextEditB21Priezvisko As Fw.Win.bTextEdit
    Friend WithEvents BDateEditB25DatumNarodenia As Fw.Win.bDateEdit
    Friend WithEvents BCalcEditB45Pocetstran3 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB44DanDP As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB43CelkovaDanDP As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB42PocetVozidielDP As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB41PocetStran3 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB40PredpokladanaDan As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB39Preplatok As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB38DanNaUhradu As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB37ZaplatenePreddavky As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB36CelkovaDan As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB35PocetVozidiel As Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatumVyhlasenia As Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumPreplatku As Fw.Win.bDateEdit
    Friend WithEvents BTextEditBankaIban As Fw.Win.bTextEdit
    Friend WithEvents BTextEditBankaKod As Fw.Win.bTextEdit
    Friend WithEvents BTextEditBankaUcet As Fw.Win.bTextEdit
    Friend WithEvents BImageComboBoxEditParagraf9 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BCheckEditNaUcet As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPostPoukazka As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDruhDPdodatocne As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDruhDPopravne As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDruhDPpriznanie As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodavaSpravca As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodavaDedic As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodavaZastupca As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodavaNastupca As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodavaStatutar As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodavaLikvidator As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZiadamPreplatok As Fw.Win.bCheckEdit

    Dim dtObdobia As DataTable
End Class
End Namespace
