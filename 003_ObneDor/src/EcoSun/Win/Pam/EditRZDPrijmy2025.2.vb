' Connects the editors of a detail edit form to the properties of the edited object, one control
' per property, using the base form's binding helpers. For a new record it also fills in a default
' year. When the layout control raises its upgrade event, the handler passes it to the base form's
' reset routine.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Customization

Namespace EcoSun.Win.Pam
Partial Public Class EditRZDPrijmy2025
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Inicializacia property"

    ''' <summary>
    ''' Each call pairs an editor control with a property name given as a string, so a misspelled
    ''' name is not caught when the code is compiled. Text and calc editors use BindXpoTextEdit, and
    ''' the check boxes use BindXpoCheckEdit.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditRok, "Rok")
        BindXpoTextEdit(BTextEditZamestnavatel, "Zamestnavatel")

        BindXpoTextEdit(BCalcEditPrijem, "Prijem")
        BindXpoTextEdit(BCalcEditPrijemDohody, "PrijemDohoda")
        BindXpoTextEdit(BCalcEditPrijemZahranicie, "PrijemZahranicie")

        BindXpoTextEdit(BCalcEditPrijemProdukt, "PrijemVlastneProdukty")
        BindXpoTextEdit(BCalcEditPoistne, "Poistne")
        BindXpoTextEdit(BCalcEditPoistneSocialne, "Socialne")
        BindXpoTextEdit(BCalcEditPoistneZdravotne, "Zdravotne")
        BindXpoTextEdit(BCalcEditPoistneZahranicie, "PoistneZahranicie")
        BindXpoTextEdit(BCalcEditCiastkovyZD, "CiastkovyZD")
        BindXpoTextEdit(BCalcEditUhrnPreddavkov, "PreddavokDan")
        BindXpoTextEdit(BCalcEditPrijem200, "Prijem02")
        BindXpoTextEdit(BCalcEditPrijem2000, "Prijem03")
        BindXpoTextEdit(BCalcEditRekreacia, "PrispevokNaRekreaciu")
        BindXpoTextEdit(BCalcEditRekreaciaMR, "PrispevokNaRekreaciuMinR")
        BindXpoTextEdit(BCalcEditSportovaCinnost, "PrispevokNaSportDieta")
        BindXpoTextEdit(BCalcEditPrijemDo500o, "PrijemDo500o")
        BindXpoTextEdit(BCalcEditSumaNCZD, "Nczd")
        BindXpoTextEdit(BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")
        BindXpoTextEdit(BTextEditMesiaceZuctovania, "MesiaceZuctovania")
        BindXpoTextEdit(BCalcEditDanovyBonus, "DanovyBonus")

        ' The combined bonus field and the twelve monthly bonus fields (January through December)
        ' are each bound to their own separate property.
        BindXpoTextEdit(BCalcEditDanovyBonus7_12, "DanovyBonusOD_072022")
        BindXpoTextEdit(BCalcEditDanovyBonus01, "DbJanuar")
        BindXpoTextEdit(BCalcEditDanovyBonus02, "DbFebruar")
        BindXpoTextEdit(BCalcEditDanovyBonus03, "DbMarec")
        BindXpoTextEdit(BCalcEditDanovyBonus04, "DbApril")
        BindXpoTextEdit(BCalcEditDanovyBonus05, "DbMaj")
        BindXpoTextEdit(BCalcEditDanovyBonus06, "DbJun")
        BindXpoTextEdit(BCalcEditDanovyBonus07, "DbJul")
        BindXpoTextEdit(BCalcEditDanovyBonus08, "DbAugust")
        BindXpoTextEdit(BCalcEditDanovyBonus09, "DbSeptember")
        BindXpoTextEdit(BCalcEditDanovyBonus10, "DbOktober")
        BindXpoTextEdit(BCalcEditDanovyBonus11, "DbNovember")
        BindXpoTextEdit(BCalcEditDanovyBonus12, "DbDecember")

        BindXpoCheckEdit(BCheckEditVlastnaFirma, "MojaOrganizacia")
        BindXpoTextEdit(BCalcEditPocetDeti, "PocetDeti")

        BindXpoTextEdit(BCalcEdit13Plat, "Prijem13Plat")
        BindXpoTextEdit(BCalcEdit14Plat, "Prijem14Plat")
        BindXpoTextEdit(BCalcEditPrijemDo500n, "PrijemDo500n")
        BindXpoTextEdit(BCalcEditPlnenieNaUbyt, "PlnenieNaUbytovanie")

        BindXpoCheckEdit(BCheckEditOdoslanePotvrdenie, "OdoslanePotvrdenie")
        BindXpoCheckEdit(BCheckEditNenapocitavat, "Nenapocitavat")

        ' Only new records get a default year, so existing records keep the year they already
        ' have. The default is the application's current year minus one, so an application year of
        ' 2025 gives Rok 2024. DirectCast throws if EditObject is not an XPObjectBase or its
        ' application data is not an AplikaciaBase.
        If EditMod = ObneDor.Fw.Win.EditMod.NewItem Then
            CType(EditObject, tPamRocneZDPrijmy).Rok = CInt(DirectCast(DirectCast(EditObject, XPObjectBase).oAplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Sends the layout upgrade event straight to LayoutUpgradeReset on the base form, passing the
    ''' same sender and arguments.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
