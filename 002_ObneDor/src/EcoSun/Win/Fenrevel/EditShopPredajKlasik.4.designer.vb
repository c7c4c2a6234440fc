Namespace EcoSun.Win.Fenrevel
Partial Class EditShopPredajKlasik
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditShopPredaj

    Private Sub PrvkyPriradit()
        pRoot = Root
        pbLayoutControlHlavne = bLayoutControlHlavne
        pbGridControlPolozky = bGridControlPolozky
        pbGridViewPolozky = bGridViewPolozky
        pbGridLookUpEditXnoSklad = bGridLookUpEditXnoSklad
        pbButtonEditVyhladat = bButtonEditVyhladat
        pbTextEditPolozkaNazov = bTextEditPolozkaNazov
        bTextEditPolozkaNazov.ReadOnly = If(AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_ZmenitNazovPolozkyNaDokladochVE") = Fw.Data.ePristup.ePovolit, False, True)
        pbSpinEditPolozkaMnozstvo = bSpinEditPolozkaMnozstvo
        pbLookUpEditPolozkaMJ = bLookUpEditPolozkaMJ
        pbSpinEditPolozkaCena = bSpinEditPolozkaCena
        pbSpinEditPolozkaCenaCelkom = BSpinEditPolozkaCenaCelkom
        pbLabelControlSumaCelkom = bLabelControlSumaCelkom
        pbSimpleButtonPolozkaNova = bSimpleButtonPolozkaNova
        pbSimpleButtonPolozkaUpravit = bSimpleButtonPolozkaUpravit
        pbSimpleButtonPolozkaPridat = bSimpleButtonPolozkaPridat
        pbSimpleButtonPolozkaUlozit = bSimpleButtonPolozkaUlozit
        pbSimpleButtonPolozkaZrusit = bSimpleButtonPolozkaZrusit
        pbSimpleButtonBlocekUlozit = bSimpleButtonBlocekUlozit
        pbSimpleButtonBlocekUzatvorit = bSimpleButtonBlocekUzatvorit
        pbSimpleButtonBlocekZrusit = bSimpleButtonBlocekZrusit
        pbSimpleButtonMenu = bSimpleButtonMenu
        pbPopupMenuGridPredajUser = bPopupMenuGridPredajUser
        pbPopupMenuGridPredajRow = bPopupMenuGridPredajRow
        pbPopupMenuGridPredajSummary = bPopupMenuGridPredajSummary
        pbPopupMenuGridPredajCeny = bPopupMenuGridPredajCeny

        pbBarManagerPredaj = bBarManagerPredaj
        pbBarButtonItemUserPolozkaNova = bBarButtonItemUserPolozkaNova
        pbBarButtonItemUserZlavaIndividualna = bBarButtonItemUserZlavaIndividualna
        pbBarButtonItemUserZlavaIndividualnaOznacene = bBarButtonItemUserZlavaIndividualnaOznacene
        pbBarButtonItemUserZlavaIndividualnaZrusit = bBarButtonItemUserZlavaIndividualnaZrusit
        pbBarButtonItemUserPoznamka = bBarButtonItemUserPoznamka
        pbBarButtonItemUserIdentifikator = bBarButtonItemUserIdentifikator
        pbBarButtonItemUserZlavaZmrazit = bBarButtonItemUserZlavaZmrazit
        pbBarButtonItemUserZlavaZmrazitVsetko = bBarButtonItemUserZlavaZmrazitVsetko
        pbBarButtonItemRowPolozkaUpravit = bBarButtonItemRowPolozkaUpravit
        pbBarButtonItemRowZlavaIndividualna = bBarSubItemRowZlavaIndividualna
        pbBarButtonItemRowZlavaMnozstevna = bBarSubItemRowZlavaMnozstevna
        pbBarButtonItemRowZlavaPolozkovaVsetkyZrusit = bBarSubItemRowZlavaPolozkovaZrusit
        pbBarButtonItemRowPolozkaStorno = bBarButtonItemRowPolozkaStorno
        pbBarSubItemRowZlavaZmrazit = bBarSubItemRowZlavaZmrazit

        pbBarButtonItemSummaryMedzisucet = bBarButtonItemSummaryMedzisucet
        pbBarButtonItemSummaryZasuvka = bBarButtonItemSummaryZasuvka

        pbImageCollectionPolozkaTyp = bImageCollectionPolozkaTyp
        pbBarStaticItemKartaStav = bBarStaticItemKartaStav
        pbBarStaticItemZlava = bBarStaticItemZlava
        pbBarStaticItemCenaMJ = bBarStaticItemCenaMJ
        pbBarStaticItemZakaznickaKarta = bBarStaticItemZakaznickaKarta
        pbBarStaticItemLubovolnyText = bBarStaticItemLubovolnyText
        pbBarStaticItemLubovolnyTextPolozka = bBarStaticItemLubovolnyTextPolozka

        pbSpinEditPolozkaMnozstvoMJPV = bSpinEditPolozkaMnozstvoMJPV
        pbSpinEditNakupCena = BSpinEditNakupCena
        pbSpinEditPriemCena = BSpinEditPriemCena
        pbSpinEditMarzaPol = BSpinEditMarzaPol

        pbBarButtonItemCenyP1 = bBarButtonItemCenyP1
        pbBarButtonItemCenyP2 = bBarButtonItemCenyP2
        pbBarButtonItemCenyP3 = bBarButtonItemCenyP3
        pbBarButtonItemCenyP4 = bBarButtonItemCenyP4
        pbBarButtonItemCenyP5 = bBarButtonItemCenyP5
        pbBarButtonItemCenyP6 = bBarButtonItemCenyP6
        pbBarButtonItemCenyP7 = bBarButtonItemCenyP7
        pbBarButtonItemCenyP8 = bBarButtonItemCenyP8
        pbBarButtonItemCenyN = bBarButtonItemCenyN

        pbLayMJPV = bLayMJPV

        pbCheckEditZoSebou = bCheckEditZoSebou
        pbDphSadzba = bDphSadzba
        pbSpinEditStavKarty = BSpinEditStavKarty

        If AplikaciaDataEcoSun.Nastavenia.PocitacShop.AlternativneZadanie = True Then
            pbSearchLookUpEditKartaVyhladat = BSearchLookUpEditKartaVyhladat
        Else
            BSearchLookUpEditKartaVyhladat.Enabled = False
        End If

        If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("VidietMarzu") = Fw.Data.ePristup.ePovolit Then
            ObneDor.Fw.Win.ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {layPriemCena, layNakupCena}, True, True)
        Else
            ObneDor.Fw.Win.ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {layPriemCena, layNakupCena}, False, False)
        End If

        Dim Ceny As Boolean = AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZadavatCelkovuHodnotuPolozky
        ObneDor.Fw.Win.ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {BEmptySpaceItemCenaCelkomRiadok, layCenaCelkom}, Ceny, Ceny)

    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
