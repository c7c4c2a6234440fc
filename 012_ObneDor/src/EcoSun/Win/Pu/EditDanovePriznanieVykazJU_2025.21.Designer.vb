Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BChs12c4suhlas As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCs12splnam3perc As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCs12r151 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs12c4r5 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs12c4r3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs12c4r2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs12c4r1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTs12prijimatelMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs12prijimatelICO As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs12Zaznamy As ObneDor.Fw.Win.bTextEdit

    Friend WithEvents BDs13datumDanovnik As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs13datumPodpis As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCs13pocetPriloh As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs13rekreaciaSuma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BChs13ziadamUcet As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BChs13ziadamPoukazkou As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BChs13ziadamPreplatok As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BChs13rekreacia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTs13iban As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCs14r08 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs14r07 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs14r09 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r02s04 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r02s02 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDs16datumr02s01do As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr02s01od As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCs16r03s04 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r03s02 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDs16datumR03s01do As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16datumR03s01od As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCs16R04s04 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16R04s02 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDs16datumR04s01do As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16datumR04s01od As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCs16R12 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16R11 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16R10s04 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16R06s04 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16R05s04 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16R05s02 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDs16datumR05s01do As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16datumR05s01od As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCs17r01vynos As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BChs01_prepojenie As ObneDor.Fw.Win.bCheckEdit

    Friend WithEvents BarButtonItemNapocetzHK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNapocetVlOrg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonEditCestaNaUlozenieXML As ObneDor.Fw.Win.bButtonEditPriecinok
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTs01r06TitulZa As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r06TitulPred As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r05Meno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BChs01_nerezident As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BDateEditS01r02datumNarodenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTs01r16psc As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r17obec As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r20titulZa As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r20titulPred As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r19meno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r26stat As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r22ulica As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r21rodneCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r21rodneCisloZa As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCs02r30sumaDochodku As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTs02r31manzelRCza As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs02r31manzelRC As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs02r31manzelMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCs02r32manzelUplatnujem As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCs02r29poberalDochodok As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTs02r33_1meno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs02r33_1RcZa As ObneDor.Fw.Win.bTextEdit
End Class
End Namespace
