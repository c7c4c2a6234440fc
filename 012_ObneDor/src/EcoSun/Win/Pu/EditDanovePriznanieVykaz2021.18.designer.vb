Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2021
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BCs10par17Fr16s2 As bCalcEdit
    Friend WithEvents BCs10par17Fr16s1 As bCalcEdit
    Friend WithEvents BCs10par17Fr15s2 As bCalcEdit
    Friend WithEvents BCs10par17Fr15s1 As bCalcEdit
    Friend WithEvents BCs10par17Fr14s2 As bCalcEdit
    Friend WithEvents BCs10par17Fr14s1 As bCalcEdit
    Friend WithEvents BCs10par17Fr13 As bCalcEdit
    Friend WithEvents BCs10par17Fr12 As bCalcEdit
    Friend WithEvents BCs10par17Fr11 As bCalcEdit
    Friend WithEvents BCs10par17Fr10 As bCalcEdit
    Friend WithEvents BCs10par17Fr09 As bCalcEdit
    Friend WithEvents BCs10par17Fr08 As bCalcEdit
    Friend WithEvents BCs10par17Fr07 As bCalcEdit
    Friend WithEvents BCs10par17Fr23 As bCalcEdit
    Friend WithEvents BCs10par17Fr22 As bCalcEdit
    Friend WithEvents BCs10par17Fr21 As bCalcEdit
    Friend WithEvents BCs10par17Fr20 As bCalcEdit
    Friend WithEvents BCs11par17Fr24 As bCalcEdit
    Friend WithEvents BCs11par17Fr31 As bCalcEdit
    Friend WithEvents BCs11par17Fr30 As bCalcEdit
    Friend WithEvents BCs11par17Fr29 As bCalcEdit
    Friend WithEvents BCs11par17Fr28 As bCalcEdit
    Friend WithEvents BCs11par17Fr27 As bCalcEdit
    Friend WithEvents BCs11par17Fr26 As bCalcEdit
    Friend WithEvents BCs11par17Fr25 As bCalcEdit
    Friend WithEvents BCs11podielyR05s1 As bCalcEdit
    Friend WithEvents BCs11podielyR04s2 As bCalcEdit
    Friend WithEvents BCs11podielyR04s1 As bCalcEdit
    Friend WithEvents BCs11podielyR03 As bCalcEdit
    Friend WithEvents BCs11podielyR02 As bCalcEdit
    Friend WithEvents BCs11podielyR01 As bCalcEdit
    Friend WithEvents BCs11podielyR09 As bCalcEdit
    Friend WithEvents BCs11podielyR08 As bCalcEdit
    Friend WithEvents BCs11podielyR07 As bCalcEdit
    Friend WithEvents BCs11podielyR06s2 As bCalcEdit
    Friend WithEvents BCs11podielyR06s1 As bCalcEdit
    Friend WithEvents BCs11podielyR05s2 As bCalcEdit
    Friend WithEvents BChs12c4suhlas As bCheckEdit
    Friend WithEvents BChs12c4par50 As bCheckEdit
    Friend WithEvents BCs12prijimatel1suma As bCalcEdit
    Friend WithEvents BCs12c4r5 As bCalcEdit
    Friend WithEvents BCs12c4r4 As bCalcEdit
    Friend WithEvents BCs12c4r3 As bCalcEdit
    Friend WithEvents BCs12c4r2 As bCalcEdit
    Friend WithEvents BCs12c4r1 As bCalcEdit
    Friend WithEvents BTs12prijimatelUlica As bTextEdit
    Friend WithEvents BTs12prijimatelMeno As bTextEdit
    Friend WithEvents BTs12prijimatelPravna As bTextEdit
    Friend WithEvents BTs12prijimatelICO As bTextEdit
    Friend WithEvents BTs12Zaznamy As bTextEdit
    Friend WithEvents BTs12prijimatelObec As bTextEdit
    Friend WithEvents BTs12prijimatelPSC As bTextEdit
    Friend WithEvents BTs12prijimatelCislo As bTextEdit
    Friend WithEvents BTs13priezvisko As bTextEdit
    Friend WithEvents BTs13email As bTextEdit
    Friend WithEvents BTs13telefon As bTextEdit
    Friend WithEvents BTs13stat As bTextEdit
    Friend WithEvents BTs13obec As bTextEdit
    Friend WithEvents BTs13psc As bTextEdit
    Friend WithEvents BTs13cislo As bTextEdit
    Friend WithEvents BTs13ulica As bTextEdit
    Friend WithEvents BTs13postavenie As bTextEdit
    Friend WithEvents BTs13titulZa As bTextEdit
    Friend WithEvents BTs13titul As bTextEdit
    Friend WithEvents BTs13meno As bTextEdit
    Friend WithEvents BCs13pocetPriloh As bCalcEdit
    Friend WithEvents BDs13datumVyhlasenia As bDateEdit
    Friend WithEvents BDs13splatka1datum As bDateEdit
    Friend WithEvents BDs13datumstatutar As bDateEdit
    Friend WithEvents BDs13datumPodpis As bDateEdit
    Friend WithEvents BCs13splatka5suma As bCalcEdit
    Friend WithEvents BDs13splatka5datum As bDateEdit
End Class
End Namespace
