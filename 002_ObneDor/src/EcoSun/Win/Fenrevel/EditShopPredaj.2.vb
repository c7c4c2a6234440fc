' This partial class is a point-of-sale receipt editing form. It declares its toolbar actions,
' status items and editors, and switches between three modes: Prijem, Prodej and Storno. Setting
' OknoMod enables or disables toolbar actions and tints the item panel to match the mode.
' OknoPovolitZatvorenie and PocetKusovNasledujucejPolozky are read-once values: reading either one
' resets it. The quantity plus and minus entry points queue AktualizujKusy through BeginInvoke,
' which commits the pending binding edit before changing Vydaj on the current line.
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' The OknoMod setter enables these row discount and storno actions, together with
    ''' pbBarSubItemRowZlavaZmrazit, only in Prijem mode.
    ''' </summary>
    Protected WithEvents pbBarButtonItemRowZlavaMnozstevna As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents pbBarButtonItemRowZlavaPolozkovaVsetkyZrusit As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents pbBarButtonItemRowPolozkaStorno As DevExpress.XtraBars.BarButtonItem

    Protected WithEvents pbBarSubItemRowZlavaZmrazit As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' The drawer action is enabled in Prodej and Storno and disabled in Prijem, while the subtotal
    ''' action stays enabled in every mode.
    ''' </summary>
    Protected WithEvents pbBarButtonItemSummaryZasuvka As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents pbBarButtonItemSummaryMedzisucet As DevExpress.XtraBars.BarButtonItem

    Protected WithEvents pbBarButtonItemCenyP1 As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents pbBarButtonItemCenyP2 As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents pbBarButtonItemCenyP3 As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents pbBarButtonItemCenyP4 As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents pbBarButtonItemCenyP5 As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents pbBarButtonItemCenyP6 As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents pbBarButtonItemCenyP7 As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents pbBarButtonItemCenyP8 As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents pbBarButtonItemCenyN As DevExpress.XtraBars.BarButtonItem

    Protected WithEvents pbImageCollectionPolozkaTyp As DevExpress.Utils.ImageCollection

    Protected WithEvents pbBarStaticItemKartaStav As DevExpress.XtraBars.BarStaticItem
    Protected WithEvents pbBarStaticItemZlava As DevExpress.XtraBars.BarStaticItem
    Protected WithEvents pbBarStaticItemCenaMJ As DevExpress.XtraBars.BarStaticItem
    Protected WithEvents pbBarStaticItemZakaznickaKarta As DevExpress.XtraBars.BarStaticItem
    Protected WithEvents pbBarStaticItemLubovolnyText As DevExpress.XtraBars.BarStaticItem
    Protected WithEvents pbBarStaticItemLubovolnyTextPolozka As DevExpress.XtraBars.BarStaticItem

    Protected WithEvents pbSpinEditPolozkaMnozstvoMJPV As ObneDor.Fw.Win.bSpinEdit
    Protected WithEvents pbLayMJPV As DevExpress.XtraLayout.LayoutControlItem
    Protected WithEvents pbShopNumpadOvladanie As ShopNumpad
    Protected WithEvents pbSimpleButtonNotSelectableUzatvorit As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Protected WithEvents pbSearchLookUpEditKartaVyhladat As bSearchLookUpEditKarta

    Protected WithEvents pbSpinEditNakupCena As ObneDor.Fw.Win.bSpinEdit
    Protected WithEvents pbSpinEditPriemCena As ObneDor.Fw.Win.bSpinEdit
    Protected WithEvents pbSpinEditMarzaPol As ObneDor.Fw.Win.bSpinEdit
    Protected WithEvents pbCheckEditZoSebou As ObneDor.Fw.Win.bCheckEditNotSelectable
    Protected WithEvents pbDphSadzba As bLookUpEditDphPol
    Protected WithEvents pbSpinEditStavKarty As ObneDor.Fw.Win.bSpinEdit

    Private Property ZoznamPrvkovPoPoradi As List(Of Control)

    Private _TlacOK As Boolean

    Public ReadOnly Property TlacOK As Boolean
        Get
            Return Me._TlacOK
        End Get
    End Property

    ''' <summary>
    ''' Exposes the current receipt line, ParagonPolozka, typed as the general XPObjectObneDor.
    ''' </summary>
    Public ReadOnly Property EditObject As XPObjectObneDor
        Get
            Return Me.ParagonPolozka
        End Get
    End Property

    Public ReadOnly Property NadConstAktuNakupZlavaSuma As Boolean
        Get
            ' Paragon must be a tDokladFenrevelShop with a customer card set, or this throws. True when
            ' the card turnover minus the points applied to this purchase exceeds 1000, e.g. 1500
            ' - 600 = 900 gives False.
            Return CType(Paragon, tDokladFenrevelShop).ZakaznickaKartaObrat - CType(Paragon, tDokladFenrevelShop).ZakaznickaKarta.UplatnenieBodovNaAktualnyNakupPelmevex > 1000
        End Get
    End Property

    ''' <summary>
    ''' Fetched again from the shared application data on every read, with the argument False, so
    ''' the form keeps no copy of its own.
    ''' </summary>
    Private ReadOnly Property Fiscal As FiscalEcoSun
        Get
            Return AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Fiscal(False)
        End Get
    End Property

    ''' <summary>
    ''' The setter stores the mode first and then applies the toolbar and colour changes, so code
    ''' that runs during the update already sees the new mode.
    ''' </summary>
    Private Property OknoMod As eOknoMod
        Get
            Return Me._OknoMod
        End Get
        Set(Value As eOknoMod)
            Me._OknoMod = Value

            ' The appearance update is wrapped in a Task, but RunSynchronously runs it to
            ' completion before the setter returns, so the controls are already updated when the
            ' assignment finishes.
            Dim zNastavitVzhlad = New Task(New Action(
                Sub()
                    ' For a value outside the three handled cases, no toolbar item changes and the
                    ' colour stays at its default Color value.
                    Dim zFarbaPozadiaFormovSekcii As Color
                    Select Case Value
                        Case eOknoMod.Prijem
                            Me.pbBarStaticItemZakaznickaKarta.Enabled = False
                            Me.pbBarButtonItemVyhladajRadu.Enabled = False
                            Me.pbBarButtonItemRowZlavaMnozstevna.Enabled = True
                            Me.pbBarButtonItemRowZlavaPolozkovaVsetkyZrusit.Enabled = True
                            Me.pbBarButtonItemRowPolozkaStorno.Enabled = True
                            Me.pbBarSubItemRowZlavaZmrazit.Enabled = True
                            Me.pbBarButtonItemSummaryZasuvka.Enabled = False
                            Me.pbBarButtonItemSummaryMedzisucet.Enabled = True
                            ' Copying the colour through ToArgb gives panel 2 the same colour as
                            ' the form in Prijem and Prodej, so only Storno stands out.
                            zFarbaPozadiaFormovSekcii = Color.FromArgb(Me.BackColor.ToArgb())
                        ' Prodej enables the customer card and series search and the drawer, and
                        ' turns off every row discount and storno action.
                        Case eOknoMod.Prodej
                            Me.pbBarStaticItemZakaznickaKarta.Enabled = True
                            Me.pbBarButtonItemVyhladajRadu.Enabled = True
                            Me.pbBarButtonItemRowZlavaMnozstevna.Enabled = False
                            Me.pbBarButtonItemRowZlavaPolozkovaVsetkyZrusit.Enabled = False
                            Me.pbBarButtonItemRowPolozkaStorno.Enabled = False
                            Me.pbBarSubItemRowZlavaZmrazit.Enabled = False
                            Me.pbBarButtonItemSummaryZasuvka.Enabled = True
                            Me.pbBarButtonItemSummaryMedzisucet.Enabled = True
                            zFarbaPozadiaFormovSekcii = Color.FromArgb(Me.BackColor.ToArgb())
                        ' Storno disables the card, the search and every row action, and leaves
                        ' only the drawer and the subtotal.
                        Case eOknoMod.Storno
                            Me.pbBarStaticItemZakaznickaKarta.Enabled = False
                            Me.pbBarButtonItemVyhladajRadu.Enabled = False
                            Me.pbBarButtonItemRowZlavaMnozstevna.Enabled = False
                            Me.pbBarButtonItemRowZlavaPolozkovaVsetkyZrusit.Enabled = False
                            Me.pbBarButtonItemRowPolozkaStorno.Enabled = False
                            Me.pbBarSubItemRowZlavaZmrazit.Enabled = False
                            Me.pbBarButtonItemSummaryZasuvka.Enabled = True
                            Me.pbBarButtonItemSummaryMedzisucet.Enabled = True
                            zFarbaPozadiaFormovSekcii = Color.LightYellow

                    End Select

                    ' Runs after the Select, so the panel colour is written on every mode change.
                    Me.pbSplitContainerControlCurrentParagonPolozka.Panel2.BackColor = zFarbaPozadiaFormovSekcii

                End Sub
            ))

            zNastavitVzhlad.RunSynchronously()

        End Set
    End Property

    ''' <summary>
    ''' Returns False when there is no receipt, which lets callers test for lines without checking
    ''' Paragon for Nothing.
    ''' </summary>
    Private ReadOnly Property PolozkyExistuju As Boolean
        Get
            Dim zRet As Boolean
            zRet = False
            If Me.Paragon IsNot Nothing Then
                zRet = Me.Paragon.Polozky.Count > 0
            End If
            Return zRet
        End Get
    End Property

    ''' <summary>
    ''' Read-once flag: it returns the stored permission and clears it. A second read gives False
    ''' unless _OknoPovolitZatvorenie is set again in between.
    ''' </summary>
    Private ReadOnly Property OknoPovolitZatvorenie As Boolean
        Get
            Dim zRet = Me._OknoPovolitZatvorenie
            Me._OknoPovolitZatvorenie = False
            Return zRet
        End Get
    End Property

    ''' <summary>
    ''' Holds the quantity for the next added line; 1 is the default and the reset value.
    ''' </summary>
    Private _PocetKusovNasledujucejPolozky As Decimal = 1

    ''' <summary>
    ''' Read-once value: it returns the pending count and resets it to 1. For example, if it holds
    ''' 3, the first read gives 3 and the next gives 1.
    ''' </summary>
    Private ReadOnly Property PocetKusovNasledujucejPolozky As Decimal
        Get
            Dim zRet = Me._PocetKusovNasledujucejPolozky
            Me._PocetKusovNasledujucejPolozky = 1
            Return zRet
        End Get
    End Property

    Private ReadOnly Property ZakaznickaKartaPelmevexUvodnyRezim As Boolean
        Get
            ' With no receipt, no card, or the introductory discount in force now, the card counts
            ' as introductory; otherwise only until PelmevexUvodUzBol is set.
            If CType(Me.Paragon, tDokladFenrevelShop)?.ZakaznickaKarta Is Nothing Then Return True
            ' An introductory discount in force now counts as introductory even when
            ' PelmevexUvodUzBol is already set on the card.
            If Me.PelmevexTerazJeUvodnaZlava Then Return True
            Return Not CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.PelmevexUvodUzBol
        End Get
    End Property

    Private Property PrebiehaDovolEditovatCenuADajNaNuFocusAkStorno As Boolean

    Public Sub New()

        ' Toto volanie je požadované dizajnérom
        Me.InitializeComponent()

    End Sub

    ''' <summary>
    ''' BeginInvoke posts the update to the form's message queue and returns at once, so the +1 is
    ''' applied after the current event handler finishes.
    ''' </summary>
    Friend Sub NastavPocetKusovNasledujucejPolozkyPlus()
        Me.BeginInvoke(New DelAktualizujKusy(AddressOf Me.AktualizujKusy), Decimal.One, True)
    End Sub

    ''' <summary>
    ''' Same queued path as the plus variant, with a delta of -1.
    ''' </summary>
    Friend Sub NastavPocetKusovNasledujucejPolozkyMinus()
        Me.BeginInvoke(New DelAktualizujKusy(AddressOf Me.AktualizujKusy), Decimal.MinusOne, True)
    End Sub

    ''' <summary>
    ''' With pDelta True, pKusy is added to Vydaj; otherwise it replaces Vydaj. For example, Vydaj 2
    ''' with (-1, True) becomes 1, and with (5, False) it becomes 5. With no current line, nothing
    ''' happens.
    ''' </summary>
    Private Sub AktualizujKusy(pKusy As Decimal, pDelta As Boolean)

        If Me.ParagonPolozka Is Nothing Then Exit Sub

        ' Commits any value still held in the bound editors to the current line first, so a
        ' half-typed entry is not pushed into the line afterwards over the new Vydaj.
        Me.BindingContext(Me.Paragon.Polozky).EndCurrentEdit()

        If pDelta Then
            Me.ParagonPolozka.Vydaj += pKusy
        Else
            Me.ParagonPolozka.Vydaj = pKusy
        End If

        ' Reselects the text only when the quantity editor is active, so the next keystroke
        ' replaces the number just shown.
        If Me.pbSpinEditPolozkaMnozstvo.IsEditorActive Then Me.pbSpinEditPolozkaMnozstvo.SelectAll()
    End Sub

    ''' <summary>
    ''' Changes no value itself: it commits the pending edit of the current line and reselects the
    ''' price editor text, the same way AktualizujKusy does for quantity.
    ''' </summary>
    Private Sub AktualizujCenu()

        If Me.ParagonPolozka Is Nothing Then Exit Sub

        Me.BindingContext(Me.Paragon.Polozky).EndCurrentEdit()

        If Me.pbSpinEditPolozkaCena.IsEditorActive Then Me.pbSpinEditPolozkaCena.SelectAll()
    End Sub

End Class
End Namespace
