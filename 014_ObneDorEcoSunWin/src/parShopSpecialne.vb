' Builds the shop-specific settings panel from two property grids: one bound to the per-computer
' object NastaveniaShopPocitac and one to the global object NastaveniaShopGlobal. On load, each
' grid is bound to its object, filled with category rows, linked to its description control and
' given editors, and then its first top-level row is removed. The global grid is also passed to
' OznacGlobalnePrvky. Validation never rejects anything on this panel.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraVerticalGrid.Rows

Public Class parShopSpecialne
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Always returns True, so this panel never stops the settings from being accepted.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parShopSpecialne_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In the designer, the method returns before it touches the settings objects or the parent
        ' form.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        PropertyGridControlPocitac.XpObject = NastaveniaShopPocitac
        CreateRowsPocitac()
        PropertyDescriptionControlPocitac.PropertyGrid = PropertyGridControlPocitac
        PropertyGridControlPocitac.InitEditors()
        ' Each Create method makes the Misc category with Pocet first, so moving those rows would
        ' change which row this removes. InitEditors runs before the removal.
        PropertyGridControlPocitac.Rows.Remove(PropertyGridControlPocitac.Rows(0))

        PropertyGridControlGlobal.XpObject = NastaveniaShopGlobal
        CreateRowsGlobal()
        PropertyDescriptionControlGlobal.PropertyGrid = PropertyGridControlGlobal
        PropertyGridControlGlobal.InitEditors()
        PropertyGridControlGlobal.Rows.Remove(PropertyGridControlGlobal.Rows(0))

        ' Called only for the global grid, after its rows and editors exist.
        OznacGlobalnePrvky(PropertyGridControlGlobal)
        PropertyGridControlPocitac.RecordWidth = 50
    End Sub

    Private Sub CreateRowsPocitac()
        Dim lCategoryMisc As New CategoryRow("Misc")
        ' The Boolean argument is True for the first row of each category and False or omitted for
        ' the rows after it.
        PropertyGridControlPocitac.CreateChildRow(lCategoryMisc, "Pocet", True)

        Dim lCategoryEAN As New CategoryRow("EAN-y")
        lCategoryEAN.Properties.Caption = My.Resources.NastaveniaKategoriaEANy
        Dim lCategoryRozne As New CategoryRow("Rôzne")
        lCategoryRozne.Properties.Caption = My.Resources.NastaveniaparEcosunSpecialneRozne
        Dim lCategoryUzavierka As New CategoryRow("Uzávierka")
        ' Unlike the other categories, this caption is a literal string, not a resource.
        lCategoryUzavierka.Properties.Caption = "Uzávierka"
        Dim lCategoryOffline As New CategoryRow("Offline SHOP (vzdialené prevádzky)")
        lCategoryOffline.Properties.Caption = My.Resources.NastaveniaparShopSpecialneOfflineSHOPVzdialenePrevadzky

        PropertyGridControlPocitac.CreateChildRow(lCategoryEAN, "VarovanieNenajdenyEAN", True)
        PropertyGridControlPocitac.CreateChildRow(lCategoryEAN, "MaskaHmotnostEAN", False)
        PropertyGridControlPocitac.CreateChildRow(lCategoryEAN, "MaskaZlavaEAN", False)

        PropertyGridControlPocitac.CreateChildRow(lCategoryRozne, "VyziadanyNazov", True)
        PropertyGridControlPocitac.CreateChildRow(lCategoryRozne, "AlternativneZadanie", False)
        PropertyGridControlPocitac.CreateChildRow(lCategoryRozne, "TlacitZnackuBezZlavy", False)
        PropertyGridControlPocitac.CreateChildRow(lCategoryRozne, "ZadavatCenuBezDPH", False)

        PropertyGridControlPocitac.CreateChildRow(lCategoryUzavierka, "VSaldeNevytvaratPohladavkuNaPlatobnyTerminal", True)
        PropertyGridControlPocitac.CreateChildRow(lCategoryUzavierka, "VSaldeVytvaratPohladavkuNaHotovost", False)
        PropertyGridControlPocitac.CreateChildRow(lCategoryUzavierka, "VSaldeVytvaratPohladavkuNaPoukazku", False)
        PropertyGridControlPocitac.CreateChildRow(lCategoryUzavierka, "VSaldeVytvaratPohladavkuNaKupon", False)
        PropertyGridControlPocitac.CreateChildRow(lCategoryUzavierka, "VSaldeVytvaratPohladavkuNaGastroListok", False)

        PropertyGridControlPocitac.CreateChildRow(lCategoryOffline, "PoVytvoreniUzavierkyJuAutomatickyOdoslatNaCentralu", True)
        PropertyGridControlPocitac.CreateChildRow(lCategoryOffline, "PoVytvoreniUzavierkyNerobitPrepoctyKarietNaCentrale")
        PropertyGridControlPocitac.CreateChildRow(lCategoryOffline, "PoVytvoreniUzavierkySposobPrepoctuKarietNaPrevadzke")

        ' This must run after ZadavatCenuBezDPH is added to lCategoryRozne. When the global
        ' NeplatcaDPH flag is set, that row stays visible but cannot be edited.
        If ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.NeplatcaDPH Then
            PropertyGridControlPocitac.SetReadOnlyChildRow(lCategoryRozne, "ZadavatCenuBezDPH", True)
        End If

    End Sub

    Private Sub CreateRowsGlobal()
        Dim CategoryMisc As New CategoryRow("Misc")
        PropertyGridControlGlobal.CreateChildRow(CategoryMisc, "Pocet", True)

        Dim CategoryRozne As New CategoryRow("Rôzne")
        CategoryRozne.Properties.Caption = My.Resources.NastaveniaparEcosunSpecialneRozne

        ' Apart from Pocet, the global grid offers only this one setting.
        PropertyGridControlGlobal.CreateChildRow(CategoryRozne, "NezobrazovatNeplatneKartyPriVybere", True)
    End Sub

End Class
