' Partial form class that edits one record of the base edit-detail form's edit object.
' InitProperties wires each editor control to a named property of that object through the base
' class binding helpers. When the form is in new-record mode, it also pre-fills Rok from the
' application's current year. A layout-upgrade handler passes stored-layout changes to the base
' class reset routine.
Namespace EcoSun.Win.Pam
Partial Public Class EditRZDPrijmy2023
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Binds every field first and only then applies the new-record default, so the whole form is
    ''' wired before Rok is touched.
    ''' </summary>
    Private Sub InitProperties()


        ' Property names are plain strings, so the compiler cannot check them. Renaming a property
        ' on the edit object requires updating the matching string here.
        MyBase.BindXpoTextEdit(Me.BTextEditRok, "Rok")
        MyBase.BindXpoTextEdit(Me.BTextEditZamestnavatel, "Zamestnavatel")

        MyBase.BindXpoTextEdit(Me.BCalcEditPrijem, "Prijem")
        MyBase.BindXpoTextEdit(Me.BCalcEditPrijemDohody, "PrijemDohoda")
        MyBase.BindXpoTextEdit(Me.BCalcEditPrijemZahranicie, "PrijemZahranicie")
        MyBase.BindXpoTextEdit(Me.BCalcEditPrijemProdukt, "PrijemVlastneProdukty")
        MyBase.BindXpoTextEdit(Me.BCalcEditPoistne, "Poistne")
        MyBase.BindXpoTextEdit(Me.BCalcEditPoistneSocialne, "Socialne")
        MyBase.BindXpoTextEdit(Me.BCalcEditPoistneZdravotne, "Zdravotne")
        MyBase.BindXpoTextEdit(Me.BCalcEditPoistneZahranicie, "PoistneZahranicie")

        MyBase.BindXpoTextEdit(Me.BCalcEditCiastkovyZD, "CiastkovyZD")
        MyBase.BindXpoTextEdit(Me.BCalcEditUhrnPreddavkov, "PreddavokDan")

        MyBase.BindXpoTextEdit(Me.BCalcEditPrijem200, "Prijem02")
        MyBase.BindXpoTextEdit(Me.BCalcEditPrijem2000, "Prijem03")

        MyBase.BindXpoTextEdit(Me.BCalcEditRekreacia, "PrispevokNaRekreaciu")
        MyBase.BindXpoTextEdit(Me.BCalcEditRekreaciaMR, "PrispevokNaRekreaciuMinR")
        MyBase.BindXpoTextEdit(Me.BCalcEditSportovaCinnost, "PrispevokNaSportDieta")

        MyBase.BindXpoTextEdit(Me.BCalcEditPrijemDo500o, "PrijemDo500o")
        MyBase.BindXpoTextEdit(Me.BCalcEditSumaNCZD, "Nczd")
        MyBase.BindXpoTextEdit(Me.BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")

        MyBase.BindXpoTextEdit(Me.BTextEditMesiaceZuctovania, "MesiaceZuctovania")

        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus, "DanovyBonus")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus7_12, "DanovyBonusOD_072022")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus01, "DbJanuar")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus02, "DbFebruar")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus03, "DbMarec")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus04, "DbApril")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus05, "DbMaj")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus06, "DbJun")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus07, "DbJul")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus08, "DbAugust")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus09, "DbSeptember")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus10, "DbOktober")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus11, "DbNovember")
        MyBase.BindXpoTextEdit(Me.BCalcEditDanovyBonus12, "DbDecember")

        ' Check-box controls go through BindXpoCheckEdit rather than BindXpoTextEdit. Calc and
        ' text editors all share the text helper.
        MyBase.BindXpoCheckEdit(Me.BCheckEditVlastnaFirma, "MojaOrganizacia")
        MyBase.BindXpoTextEdit(Me.BCalcEditPocetDeti, "PocetDeti")

        MyBase.BindXpoTextEdit(Me.BCalcEdit13Plat, "Prijem13Plat")
        MyBase.BindXpoTextEdit(Me.BCalcEdit14Plat, "Prijem14Plat")

        MyBase.BindXpoTextEdit(Me.BCalcEditPrijemDo500n, "PrijemDo500n")
        MyBase.BindXpoTextEdit(Me.BCalcEditPlnenieNaUbyt, "PlnenieNaUbytovanie")

        MyBase.BindXpoCheckEdit(Me.BCheckEditOdoslanePotvrdenie, "OdoslanePotvrdenie")

        MyBase.BindXpoCheckEdit(Me.BCheckEditNenapocitavat, "Nenapocitavat")


        ' Only new records get a default. Records opened for editing keep their stored Rok.
        If MyBase.EditMod = ObneDor.Fw.Win.EditMod.New_ Then
            ' Reaches the application object through the edit object's oAplikaciaData and sets Rok
            ' to one less than ROT.AppRok.Rok. An application year of N therefore produces Rok = N
            ' - 1. Both casts must succeed, or this line throws.
            CType(MyBase.EditObject, ObneDor.EcoSun.Data.tPamRocneZDPrijmy).Rok = CInt(CType(CType(MyBase.EditObject, ObneDor.Fw.Data.XPObjectBase).oAplikaciaData, ObneDor.Fw.Base.AplikaciaBase).ROT.AppRok.Rok) - 1
        End If

    End Sub

    ''' <summary>
    ''' DevExpress raises LayoutUpgrade when a restored layout's version differs from the control's
    ''' current one. The handler delegates to the base reset routine.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
