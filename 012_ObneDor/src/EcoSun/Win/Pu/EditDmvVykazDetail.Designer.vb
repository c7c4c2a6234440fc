Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditDmvVykazDetail
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Win Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazovVozidla As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSpzVozidla As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditPrvaEvidencia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditZanikPovinnosti As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditVznikPovinnosti As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditVykonMotora As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditObjemMotora As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetNaprav As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHmotnost As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVoz2rocna14 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVoz1rocna14 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVoz2Rocna16 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVoz1rocna16 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVoz2rocna18 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVoz1rocna18 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVoz2dni As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVoz1dni As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVoz2mesiace As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVoz1Mesiace As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVoz2dan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVoz1dan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVyslednaDan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDDPuhrada As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDDPdodatocne As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDDPdan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditKombinovanaDoprava As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPohonHybrid As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPohonPlyn As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPohonVodik As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCeleObdobie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz1M50 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BComboBoxEditOslobodene As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BCheckEditNaves As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditTahac As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BComboBoxEditKategoriaVozidla As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpVozidlo As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemVozidlo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditVoz1M20 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz1M30 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz1M40 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz2M10 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz2M20 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz2M30 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz2M40 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz2M50 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz1M10 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz2L15 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz2L20 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz2L25 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz1L15 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz1L20 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz1L25 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz12O60 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz2N20 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz2N10 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz1N20 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVoz1N10 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItemVek1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BImageComboBoxEditDanovnik As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents lblVekText1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekText2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekText3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekText4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekText5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekText6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina11 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents lblSkupina1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblSkupina2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents lblVekSkupina21 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina12 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina22 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina13 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina23 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina14 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina24 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina15 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina25 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina16 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina26 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditXnoSadzba As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditSadzbaZakladna As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItemVek8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek20 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek19 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek18 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek17 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek16 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek15 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek21 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek22 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents SimpleLabelItemVek24 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek23 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem20 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents SimpleLabelItemVek25 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek26 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek27 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem21 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditElektrickyPohon As ObneDor.Fw.Win.bCheckEdit

    Dim lUow As ObneDor.Fw.Data.XPObjectObneDor
End Class
End Namespace
