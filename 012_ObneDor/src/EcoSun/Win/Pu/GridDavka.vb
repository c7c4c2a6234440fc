' Shows accounting journal entries (tDennik) of a batch in an embedded grid panel that the form
' configures and then fills. Each constructor sets the panel's mode. One gives plain batch mode,
' one takes a supplied collection with a mode and batch number, and one takes an account, a tHS
' value, a period range and a window width. Load builds a unit of work with period parameters,
' loads the periods into the panel, then binds either a server-side source or the supplied
' collection, sorted by document type, number and item.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Public Class GridDavka

    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Only the account constructor sets this to 1. Load then copies the period range from
    ''' oParamObjekt and applies sirkaokna, and Shown applies sirkaokna again.
    ''' </summary>
    Private typZobrazenieDennika As Integer = 0 ' 1 = dole zobrazenie ucetnej hodnovernosti a tlacidla

    Private oParamObjekt As ParametreObdobiaPreUow
    Private sirkaokna As Integer

    ''' <summary>
    ''' Stays Nothing unless the second constructor receives a collection. Load checks it to choose
    ''' between the supplied rows and a new server-side source.
    ''' </summary>
    Dim Kolekcia As XPCollectionSun(Of tDennik)
    Public FunkcieNaUPanelGrideVisibility As Boolean

    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.VIA_dokumenty

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        UPanelGridDennik.RezimDennika = eRezimDennika.Davka

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lKolekcia As XPCollectionSun(Of tDennik), ByVal rezim As eRezimDennika, ByVal lCisloDavky As Long)

        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        Kolekcia = lKolekcia
        UPanelGridDennik.CisloDavky = lCisloDavky
        UPanelGridDennik.RezimDennika = rezim

        ' FixCriteria is cleared only for a supplied collection; otherwise the panel keeps
        ' whatever it holds.
        If Not Kolekcia Is Nothing Then
            UPanelGridDennik.FixCriteria = Nothing
        End If
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lucet As tUcetAnalytika, lhs As tHS, lParamObjekt As ParametreObdobiaPreUow, ByVal lsirkaokna As Integer)

        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        typZobrazenieDennika = 1

        sirkaokna = lsirkaokna

        UPanelGridDennik.Ucet = lucet
        UPanelGridDennik.HS = lhs
        UPanelGridDennik.typZobrazenieDennika = typZobrazenieDennika

        oParamObjekt = lParamObjekt

        UPanelGridDennik.RezimDennika = eRezimDennika.Davka

    End Sub

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.UrobNadpisRot("Účtovná dávka", True)

        ' Load copies the public field once, so callers must set it before the form loads.
        Me.UPanelGridDennik.FunkcieNaUPanelGrideVisibility = FunkcieNaUPanelGrideVisibility
        Me.UPanelGridDennik.NedavatMesiacDoTextu = True
        Dim ldataUoW As New UnitOfWorkEcoSun(Me.AplikaciaData)

        ' A calendar year always uses 12 periods; any other year uses its own PocetObdobi count.
        If Me.AplikaciaData.ROT.AppRok.JeKalendarny Then
            ldataUoW.ParamObjekt = New ParametreObdobiaPreUow(Me.AplikaciaData.ROT.Obdobie, 12)
        Else
            ldataUoW.ParamObjekt = New ParametreObdobiaPreUow(Me.AplikaciaData.ROT.Obdobie, Me.AplikaciaData.ROT.AppRok.PocetObdobi)
        End If

        If typZobrazenieDennika = 1 Then
            ' oParamObjekt is set only by the constructor that also sets the mode to 1, so it is
            ' present here.
            ldataUoW.ParamObjekt.ObdobieOd = oParamObjekt.ObdobieOd
            ldataUoW.ParamObjekt.ObdobieDo = oParamObjekt.ObdobieDo
            'muzem menit sirku grid objektu pre rezim zobrazenia
            Me.Width = sirkaokna
        End If

        ' Periods are loaded before any data source is bound.
        Me.UPanelGridDennik.NacitajObdobia(Me, ldataUoW.ParamObjekt)

        If Kolekcia Is Nothing Then
            Dim lServerCollectionSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(ldataUoW, GetType(tDennik))
            lServerCollectionSource.DefaultSorting = "DruhDokladu.Druh; CisloDokladu; Polozka"
            Me.UPanelGridDennik.InitAsParent(lServerCollectionSource, GetType(EditDennik), Me.AplikaciaWin, False, False)
        Else
            ' The supplied collection gets the same sort order as the server source. The active
            ' filter and find text are then cleared so all of its rows appear.
            Kolekcia.Sorting = Fw.Data.DataSpolFun.ParseSortingString("DruhDokladu.Druh; CisloDokladu; Polozka")
            Me.UPanelGridDennik.InitAsParent(Kolekcia, GetType(EditDennik), Me.AplikaciaWin, False, False, Nothing)
            Me.UPanelGridDennik.GridView.ActiveFilterCriteria = Nothing
            Me.UPanelGridDennik.GridView.FindFilterText = String.Empty
        End If
        'upravy v pripade, ze idem z vygenerovanych davok a chcem ukazat cele znenie radkov
        If UPanelGridDennik.RezimDennika = eRezimDennika.VygenerovanaDavka AndAlso UPanelGridDennik.GenDavPriamoDoDennika Then
            Me.Text = "Účtovná dávka v denníku"
        End If

    End Sub

    Private Sub GridDennik_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If typZobrazenieDennika = 1 Then
            ' a v shown pretoze normalne nechce mat dannu sirku, ale ju zacvakne na sirku celeho okna (toolbarov) v ktorom sa nachadza
            Me.Width = sirkaokna
        End If
    End Sub

End Class
End Namespace
