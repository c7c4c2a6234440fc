Namespace EcoSun.Win.Pam
Partial Class EditInfoKartaObcan3Krajin
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BCheckEditPismJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismI As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismH As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismG As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismF2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem30 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem31 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem32 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem34 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem36 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem37 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem38 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem39 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem40 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem41 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem42 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem43 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPismAK As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAI As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAH2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAH1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAG3 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAG2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAG1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAF As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismA4 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem44 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem45 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem46 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem47 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem48 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem49 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem50 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem51 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem52 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTypUcelPobytu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCisloPovolenia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem53 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem54 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditPobytSRod As ObneDor.Fw.Win.bDateEdit
End Class
End Namespace
