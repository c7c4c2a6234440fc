' A touch-screen version of the shop sale form, built on the base sale editor. After designer
' setup, each designer control is copied into its matching pb-prefixed field so the shared sale
' logic works on this form's controls. On Load, the touch profile set for this computer is loaded,
' the group and card panels are set up and switched to that profile, and the caption shows the
' profile name. Clicking a group switches the card panel, and clicking a card looks up an item by
' the card's Oid. The numpad and two touch buttons send input to the search box or as simulated
' keystrokes.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredajTouch
    Inherits EditShopPredaj

    ''' <summary>
    ''' Maps this form's controls onto the pb fields. It must run after InitializeComponent, because
    ''' the b controls are Nothing before that. Three sub items (bBarSubItemRow...) are assigned to
    ''' fields named ButtonItem.
    ''' </summary>
    Private Sub PrvkyPriradit()

        'tu vzdy vzdy vzdy vzdy vzdy vzdy - (mozes preskocit riadky ktore nemas, ale nie vsetky)

        pRoot = Root 'layout control
        pbLayoutControlHlavne = bLayoutControlHlavne
        'radky
        pbGridControlPolozky = bGridControlPolozky
        pbGridViewPolozky = bGridViewPolozky
        'filter
        pbGridLookUpEditXnoSklad = bGridLookUpEditXnoSklad
        pbButtonEditVyhladat = bButtonEditVyhladat
        'polozka
        pbTextEditPolozkaNazov = bTextEditPolozkaNazov
        pbSpinEditPolozkaMnozstvo = bSpinEditPolozkaMnozstvo
        pbLookUpEditPolozkaMJ = bLookUpEditPolozkaMJ
        pbSpinEditPolozkaCena = bSpinEditPolozkaCena
        pbSpinEditPolozkaCenaCelkom = BSpinEditPolozkaCenaCelkom
        pbLabelControlSumaCelkom = bLabelControlSumaCelkom
        'buton rad edit
        pbSimpleButtonPolozkaNova = bSimpleButtonPolozkaNova
        pbSimpleButtonPolozkaUpravit = bSimpleButtonPolozkaUpravit
        pbSimpleButtonPolozkaPridat = bSimpleButtonPolozkaPridat
        pbSimpleButtonPolozkaUlozit = bSimpleButtonPolozkaUlozit
        pbSimpleButtonPolozkaZrusit = bSimpleButtonPolozkaZrusit
        pbSimpleButtonBlocekUlozit = bSimpleButtonBlocekUlozit
        pbSimpleButtonBlocekUzatvorit = bSimpleButtonBlocekUzatvorit
        pbSimpleButtonBlocekZrusit = bSimpleButtonBlocekZrusit
        pbSimpleButtonMenu = bSimpleButtonMenu
        'menu
        pbPopupMenuGridPredajUser = bPopupMenuGridPredajUser
        pbPopupMenuGridPredajRow = bPopupMenuGridPredajRow
        pbPopupMenuGridPredajSummary = bPopupMenuGridPredajSummary
        pbPopupMenuGridPredajCeny = bPopupMenuGridPredajCeny
        pbBarManagerPredaj = bBarManagerPredaj
        'toto su prvky ako button ktory vo vedeti ovladat (preddefinovany) - linky priradenia su preddefinovane - len dopln bare ktore potrebujes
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
        'stavovka
        pbBarStaticItemKartaStav = bBarStaticItemKartaStav
        pbBarStaticItemZlava = bBarStaticItemZlava
        pbBarStaticItemCenaMJ = bBarStaticItemCenaMJ
        pbBarStaticItemZakaznickaKarta = bBarStaticItemZakaznickaKarta
        pbBarStaticItemLubovolnyText = bBarStaticItemLubovolnyText
        pbBarStaticItemLubovolnyTextPolozka = bBarStaticItemLubovolnyTextPolozka
        pbSpinEditPolozkaMnozstvoMJPV = bSpinEditPolozkaMnozstvoMJPV
        pbSpinEditNakupCena = BSpinEditNakupCena
        pbSpinEditPriemCena = BSpinEditPriemCena
        pbSpinEditMarzaPol = BSpinEditMarzaPol 'marza polozkova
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
        'ostatne
        pbShopNumpadOvladanie = bShopNumpadOvladanie
        pbSimpleButtonNotSelectableUzatvorit = BSimpleButtonNotSelectableUzatvorit
        pbCheckEditZoSebou = bCheckEditZoSebou
        pbDphSadzba = bDphSadzba
        pbSpinEditStavKarty = bSpinEditStavKarty

        ' The search lookup is wired into its pb field only when alternative entry is switched on
        ' for this computer. Otherwise the field is left unassigned and the control is disabled.
        If AplikaciaDataEcoSun.Nastavenia.PocitacShop.AlternativneZadanie = True Then
            pbSearchLookUpEditKartaVyhladat = BSearchLookUpEditKartaVyhladat
        Else
            BSearchLookUpEditKartaVyhladat.Enabled = False
        End If

        'kontrola ci ma uzivatel pristup k marzi
        If CType(AplikaciaDataEcoSun, AplikaciaData).AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Povoleny Then
            ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {layPriemCena, layNakupCena}, True, True)
        Else
            ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {layPriemCena, layNakupCena}, False, False)
        End If

        ' The total-price item is visible only when the global shop setting asks for entering an
        ' item's total value.
        Dim zobrazenieCelkovejCeny As Boolean = AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZadavatCelkovuHodnotuPolozky
        ExtensionsControl.SetVisibility(layCenaCelkom, zobrazenieCelkovejCeny, zobrazenieCelkovejCeny)

    End Sub


    ''' <summary>
    ''' This parameterless constructor only builds the designer controls. It skips PrvkyPriradit, so
    ''' the pb fields stay unassigned.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The base constructor runs first, then InitializeComponent, then PrvkyPriradit. Swapping the
    ''' last two would copy Nothing into every pb field.
    ''' </summary>
    Public Sub New(pAppWin As AplikaciaWin, pPanel As uPanelGridShopPredaj, pEditMod As eEditModShop, pEditParagonOid As Guid, pEditDoklad As tDoklad, pSpracovanieDoklad As eSpracovanieDoklad,
                   pUowInyRok As UnitOfWorkEcoSun, Optional pUidPovodnehoParagonu As String = "")
        MyBase.New(pAppWin, pPanel, pEditMod, pEditParagonOid, pEditDoklad, pSpracovanieDoklad, pUowInyRok, pUidPovodnehoParagonu)

        InitializeComponent()


        PrvkyPriradit()

    End Sub

    Private Sub InicializaciaData()

        ' With no touch profile configured, the user gets a warning and the group and card panels
        ' are not initialised at all.
        If AplikaciaDataEcoSun.Nastavenia.PocitacShop.DotykProfil Is Nothing Then
            Info.Vystraha({"V nastaveniach nie je zvolený profil pre dotykovú obrazovku!"})
        Else
            ' The profile is read again by Oid through this form's own Uow.
            Profil = Uow.FindObjectByOid(Of tDotykProfil)(AplikaciaDataEcoSun.Nastavenia.PocitacShop.DotykProfil.Oid, False)

            ' The group panel is initialised before the card panel, and only then is the group
            ' panel switched to the profile.
            DotykSkupina.Inicializacia(AplikaciaWinEcoSun, False)
            Dotyk.Inicializacia(AplikaciaWinEcoSun)

            DotykSkupina.ProfilPrepni(Profil.Oid)
        End If

    End Sub

    Private Sub InicializaciaDesign()

        ' If no profile was loaded, the designer's caption is kept.
        If Profil Is Nothing Then Exit Sub

        Text = String.Format("Predaj cez pokladňu - dotyková - {0}", Profil.Nazov)

    End Sub

    Private Sub EditShopPredajTouch_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Data has to load before design, because InicializaciaDesign reads the Profil set here.
        InicializaciaData()
        InicializaciaDesign()
        ' The item name is editable only when the current user's access for renaming items on
        ' documents is Povoleny.
        bTextEditPolozkaNazov.ReadOnly = Not (CType(AplikaciaDataEcoSun, AplikaciaData).AktualnyUzivatel.Pristup("FENREVEL_ZmenitNazovPolozkyNaDokladochVE") = ePristup.Povoleny)
    End Sub

    Private Sub DotykSkupina_SkupinaClick(pSkupinaOid As Guid) Handles DotykSkupina.SkupinaClick
        Dim skupina As tDotykSkupina

        ' The clicked group is looked up by Oid in Uow, and an Oid that isn't found ends the
        ' handler without switching.
        skupina = Uow.FindObjectByOid(Of tDotykSkupina)(pSkupinaOid, False)

        If skupina Is Nothing Then Exit Sub

        Dotyk.SkupinaPrepni(skupina.Oid)
    End Sub

    Private Sub Dotyk_KartaClick(pKartaOid As Guid) Handles Dotyk.KartaClick
        ' A click that carries an empty Guid is ignored.
        If pKartaOid.IsEmpty Then Exit Sub
        ' The item is searched by card Oid, with no key modifier and an empty Guid as the other
        ' identifier.
        PolozkaVyhladat(False, GridKarta.eKlavesModifikator.Ziadny, Guid.Empty, pKartaOid)
        ' The search flag is cleared once the card lookup returns.
        BeziVyhladavanie = False
    End Sub

    Private Sub bShopNumpadOvladanie_ClikNaCislo(pKlaves As ShopNumpad.eKlaves) Handles bShopNumpadOvladanie.ClikNaCislo
        ' Numpad keys have an effect only while the search editor is active. Only Clear, Plus and
        ' Minus are handled here, and other keys do nothing in this handler.
        If bButtonEditVyhladat.IsEditorActive Then
            Select Case pKlaves
                Case ShopNumpad.eKlaves.KlavesClear
                    ' Clear empties the search text. Plus and Minus change the quantity set for
                    ' the next item instead of editing the text.
                    bButtonEditVyhladat.EditValue = String.Empty
                Case ShopNumpad.eKlaves.KlavesPlus
                    NastavPocetKusovNasledujucejPolozkyPlus()
                Case ShopNumpad.eKlaves.KlavesMinus
                    NastavPocetKusovNasledujucejPolozkyMinus()
            End Select
        End If
    End Sub

    Private Sub BSimpleButtonNotSelectableUzatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNotSelectableUzatvorit.Click
        ' This emulates pressing the keypad plus key, so closing goes through the keyboard
        ' handling of whichever control has focus.
        Windows.Forms.SendKeys.Send("{ADD}")
    End Sub

    Private Sub BSimpleButtonNotSelectableVazenie_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNotSelectableVazenie.Click
        ' The weighing key "v" is sent only while the quantity editor is active, so it lands in
        ' that editor.
        If bSpinEditPolozkaMnozstvo.IsEditorActive Then
            Windows.Forms.SendKeys.Send("v")
        End If
    End Sub

End Class
End Namespace
