' Declares the state of a grid panel that inherits uPanelGrid: a component container, DevExpress
' toolbar buttons and submenus declared WithEvents, a few state fields, a warning-text constant
' and two public events. Because the class is Partial, any other declaration of uPanelGridPol can
' use these fields, attach handlers to them and raise the events. Nothing here creates the buttons
' or the helper object, so every reference field is Nothing until it is assigned.
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.NmvsApiClient

Namespace EcoSun.Win.Fenrevel

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Public Class uPanelGridPol : Inherits ObneDor.Fw.Win.uPanelGrid


        ''' <summary>
        ''' Designer-style container for non-visual components. It starts as Nothing, like every
        ''' other reference field here.
        ''' </summary>
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' WithEvents lets Handles clauses in any part of this class bind to the button's events.
        ''' Assigning a new instance to the field moves those handlers off the old object and onto
        ''' the new one automatically.
        ''' </summary>
        Public WithEvents BarButtonItemTlacFA As DevExpress.XtraBars.BarButtonItem
        ''' <summary>
        ''' A BarSubItem is a submenu that holds other bar items, not a clickable action itself.
        ''' </summary>
        Public WithEvents BarSubItemZlavy As DevExpress.XtraBars.BarSubItem
        Public WithEvents BarButtonItemAllZlavyAllPolozky As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemF7Import As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarSubItemAktualizaciaCien As DevExpress.XtraBars.BarSubItem
        ''' <summary>
        ''' This default item is followed by eight numbered siblings, 1 through 8. The
        ''' NastavCenovuHladinu block below has the same eight-way numbering, so adding a level
        ''' means adding a field in both sets.
        ''' </summary>
        Public WithEvents BarButtonItemAktCienDefault As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemAktCien1 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemAktCien2 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemAktCien3 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemAktCien4 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemAktCien5 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemAktCien6 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemAktCien7 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemAktCien8 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarSubItemNastavCenovuHladinu As DevExpress.XtraBars.BarSubItem
        Public WithEvents BarButtonItemNastavCenovuHladinu1 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemNastavCenovuHladinu2 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemNastavCenovuHladinu3 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemNastavCenovuHladinu4 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemNastavCenovuHladinu5 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemNastavCenovuHladinu6 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemNastavCenovuHladinu7 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemNastavCenovuHladinu8 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemPredkontPol As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemZostatkyzaSklad As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemKoponNullObnov As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemKomponTree As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemPredajneCeny As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemZodpovedny As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemImportZNevybavenychObj As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemEtikety As DevExpress.XtraBars.BarButtonItem
        ''' <summary>
        ''' From here, some buttons are Friend, visible only inside this assembly, while others stay
        ''' Public. Code in other assemblies sees only the Public ones.
        ''' </summary>
        Friend WithEvents BarButtonItemDoplnujuceUdaje As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemZaraditPolozkyDoSpecialnejCeny As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemVyraditPolozkyZoSpecialnejCeny As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemNahratDoplnkoveUdaje As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemRozdelitPolozku As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonHromadnaTovarOdberZlava As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemRalvevioExport As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemRalvevioImport As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemHromZmenPoznamka As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemHromZmenCenaBezDPH As DevExpress.XtraBars.BarButtonItem
        Public WithEvents BarButtonItemDoplnitPolozky As DevExpress.XtraBars.BarButtonItem
        ''' <summary>
        ''' The short type name resolves through the DevExpress.XtraBars import, so it is the same
        ''' BarButtonItem type as the fully qualified declarations above.
        ''' </summary>
        Public WithEvents btnIneImportyOrionSSCC As BarButtonItem
        Friend WithEvents BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare As BarButtonItem
        Friend WithEvents btnHromadnaZmenaPohybuPD As BarButtonItem
        Friend WithEvents btnRalvevioZotriedenie As BarButtonItem
        Friend WithEvents BarButtonItemKumulovatRovnakePolozky As BarButtonItem
        Friend WithEvents BarButtonItemImportZostatkov As BarButtonItem
        Friend WithEvents BarButtonItemHromZmenaCislaPovPDFA As BarButtonItem
        Public WithEvents BarButtonItemRozdelPodlaKomodit As BarButtonItem
        Public WithEvents btnIneImportyZalvivelCsv As BarButtonItem
        Friend WithEvents BarButtonItemNakupnaPrirazka As BarButtonItem

        ''' <summary>
        ''' Public field with no initializer, so it holds the zero value of eTpoh until some code
        ''' assigns it.
        ''' </summary>
        Public TpohPanelu As ObneDor.EcoSun.Data.eTpoh
        Public oZlavyHelperWinOasis As ZlavyHelperWinOasis
        ''' <summary>
        ''' The nullable Boolean has three states: Nothing, True and False. Nothing can therefore
        ''' mean "not yet captured", which differs from a stored False. The plain Boolean below
        ''' starts as False.
        ''' </summary>
        Private SezamPovodneZakazKopia As Boolean?
        Private SezamPovodneFunkcieEnabled As Boolean
        ''' <summary>
        ''' A Const is copied into the assemblies that reference it. Changing this text requires
        ''' recompiling those callers, not only this project. The message warns that document
        ''' discounts must be cancelled before an item discount can be applied.
        ''' </summary>
        Public Const STR_Zusit_doklad_zlavy As String = "POZOR, ak chcete uplatniť položkovú zľavu, najskôr je potrebné zrušiť dokladové zľavy!"
        ''' <summary>
        ''' Handlers must match the named delegate's signature. RaiseEvent does nothing when no
        ''' handler is attached, so code that raises these events needs no null check.
        ''' </summary>
        Public Event Refresuj As RefresujEventHandler
        Public Event Selectovanie As SelectovanieEventHandler
    End Class
End Namespace
