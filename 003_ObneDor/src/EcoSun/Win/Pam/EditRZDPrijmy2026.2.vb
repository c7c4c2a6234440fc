' Provides the edit form for one record, binding its editors to properties of the edited object.
' InitProperties connects each editor to a property named by a string, using BindXpoTextEdit for
' value editors and BindXpoCheckEdit for check boxes. For a new record, it also derives the Rok
' value from the application's current year. The LayoutUpgrade handler passes layout upgrades to
' the base form's reset logic.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Namespace EcoSun.Win.Pam
Partial Public Class EditRZDPrijmy2026
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region " Methods "

    ''' <summary>
    ''' Each property name is a plain string, so a misspelled or renamed property is not caught at
    ''' compile time. Keep these strings in step with the properties of the edited object.
    ''' </summary>
    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BTextEditRok, "Rok")
        Me.BindXpoTextEdit(Me.BTextEditZamestnavatel, "Zamestnavatel")
        Me.BindXpoTextEdit(Me.BCalcEditPrijem, "Prijem")
        Me.BindXpoTextEdit(Me.BCalcEditPrijemDohody, "PrijemDohoda")
        Me.BindXpoTextEdit(Me.BCalcEditPrijemZahranicie, "PrijemZahranicie")
        Me.BindXpoTextEdit(Me.BCalcEditPrijemProdukt, "PrijemVlastneProdukty")
        Me.BindXpoTextEdit(Me.BCalcEditPoistne, "Poistne")
        Me.BindXpoTextEdit(Me.BCalcEditPoistneSocialne, "Socialne")
        Me.BindXpoTextEdit(Me.BCalcEditPoistneZdravotne, "Zdravotne")
        Me.BindXpoTextEdit(Me.BCalcEditPoistneZahranicie, "PoistneZahranicie")
        Me.BindXpoTextEdit(Me.BCalcEditCiastkovyZD, "CiastkovyZD")
        Me.BindXpoTextEdit(Me.BCalcEditUhrnPreddavkov, "PreddavokDan")

        Me.BindXpoTextEdit(Me.BCalcEditPrijem200, "Prijem02")
        Me.BindXpoTextEdit(Me.BCalcEditPrijem2000, "Prijem03")


        Me.BindXpoTextEdit(Me.BCalcEditRekreacia, "PrispevokNaRekreaciu")
        Me.BindXpoTextEdit(Me.BCalcEditRekreaciaMR, "PrispevokNaRekreaciuMinR")
        Me.BindXpoTextEdit(Me.BCalcEditSportovaCinnost, "PrispevokNaSportDieta")

        Me.BindXpoTextEdit(Me.BCalcEditPrijemDo500o, "PrijemDo500o")
        Me.BindXpoTextEdit(Me.BCalcEditSumaNCZD, "Nczd")
        Me.BindXpoTextEdit(Me.BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")
        Me.BindXpoTextEdit(Me.BTextEditMesiaceZuctovania, "MesiaceZuctovania")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus, "DanovyBonus")

        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus7_12, "DanovyBonusOD_072022")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus01, "DbJanuar")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus02, "DbFebruar")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus03, "DbMarec")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus04, "DbApril")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus05, "DbMaj")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus06, "DbJun")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus07, "DbJul")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus08, "DbAugust")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus09, "DbSeptember")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus10, "DbOktober")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus11, "DbNovember")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus12, "DbDecember")

        ' Check editors use BindXpoCheckEdit instead of the text binding used for the numeric and
        ' text editors.
        Me.BindXpoCheckEdit(Me.BCheckEditVlastnaFirma, "MojaOrganizacia")
        Me.BindXpoTextEdit(Me.BCalcEditPocetDeti, "PocetDeti")

        Me.BindXpoTextEdit(Me.BCalcEdit13Plat, "Prijem13Plat")
        Me.BindXpoTextEdit(Me.BCalcEdit14Plat, "Prijem14Plat")
        Me.BindXpoTextEdit(Me.BCalcEditPrijemDo500n, "PrijemDo500n")
        Me.BindXpoTextEdit(Me.BCalcEditPlnenieNaUbyt, "PlnenieNaUbytovanie")
        Me.BindXpoCheckEdit(Me.BCheckEditOdoslanePotvrdenie, "OdoslanePotvrdenie")
        Me.BindXpoCheckEdit(Me.BCheckEditNenapocitavat, "Nenapocitavat")

        ' Rok is preset only in NewMod, so existing records keep their stored year. The nested
        ' CType casts require EditObject to be both tPamRocneZDPrijmy and XPObjectBase, and its
        ' oAplikaciaData to be AplikaciaBase; otherwise they throw InvalidCastException. Example:
        ' when AppRok.Rok is 2026, a new record gets Rok 2025.
        If Me.EditMod = ObneDor.Fw.Win.EditMod.NewMod Then
            CType(Me.EditObject, tPamRocneZDPrijmy).Rok = CInt(CType(CType(Me.EditObject, XPObjectBase).oAplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Passes the sender and event arguments unchanged to the base LayoutUpgradeReset and adds no
    ''' layout handling of its own.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        MyBase.LayoutUpgradeReset(sender, e)

    End Sub

End Class
End Namespace
