Namespace EcoSun.Win.Pu

Partial Class EditDanovePriznanieVykaz2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BChs01_ukoncujemPar17 As Fw.Win.bCheckEdit
    Friend WithEvents BChs01_uplatnujemPar17 As Fw.Win.bCheckEdit
    Friend WithEvents BarButtonItemNapocetzHK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BTs15cieleProjektu As Fw.Win.bTextEdit
    Friend WithEvents BarButtonItemNapocetVlOrg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonEditCestaNaUlozenieXML As Fw.Win.bButtonEditPriecinok
    Friend WithEvents BLayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTs03r610text As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlGroup15 As Fw.Win.bLayoutControlGroup
    Friend WithEvents XtraScrollableControl17 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BCs16prijimatel1suma As Fw.Win.bCalcEdit
    Friend WithEvents BCs16prijimatel1poradie As Fw.Win.bCalcEdit
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents BLayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTs16prijimatel1obec As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel1psc As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel1cislo As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel1ulica As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel1meno As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel1forma As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel1ico As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel2obec As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel2psc As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel2cislo As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel2ulica As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel2meno As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel2forma As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel2ico As Fw.Win.bTextEdit
    Friend WithEvents BCs16prijimatel2suma As Fw.Win.bCalcEdit
    Friend WithEvents BCs16prijimatel2poradie As Fw.Win.bCalcEdit
    Friend WithEvents BTs16prijimatel3meno As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3cislo As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3ulica As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3obec As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3psc As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3forma As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3ico As Fw.Win.bTextEdit
    Friend WithEvents BCs16prijimatel3suma As Fw.Win.bCalcEdit
    Friend WithEvents BCs16prijimatel3poradie As Fw.Win.bCalcEdit
    Friend WithEvents BTs17dic As Fw.Win.bTextEdit
    Friend WithEvents BDs16datumr01s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr01s01do As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr02s01do As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr02s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr10s01do As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr10s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr09s01do As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr09s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr08s01do As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr08s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr07s01do As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr07s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr06s01do As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr06s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr05s01do As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr05s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr04s01do As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr04s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr03s01do As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr03s01od As Fw.Win.bDateEdit
    Friend WithEvents BCs16r01s03 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r01s02 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r02s04 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r02s03 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r02s02 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r01s04 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r04s04 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r04s03 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r04s02 As Fw.Win.bCalcEdit
End Class
End Namespace
