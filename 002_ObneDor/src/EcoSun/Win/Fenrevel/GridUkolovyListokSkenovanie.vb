' Lists scanned tUkolovyListok records whose Typ equals 1 in a grid panel. On load the form sets
' its caption, opens a new unit of work and builds a server-side collection source filtered on
' Typ. It binds that source to the panel only under the Rallevik flag. The second constructor
' chains to the first, so designer setup runs before the grid parameters and form mode are copied.
Namespace EcoSun.Win.Fenrevel
Public Class GridUkolovyListokSkenovanie
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' ModulLock prepiseme na typ zariadenia
    ''' </summary>
    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.ScanDokumentov

    Private ReadOnly Property ADE() As Data.AplikaciaDataEcosun
        Get
            ' CType throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun, so
            ' this form only works under the EcoSun application data.
            Return CType(AplikaciaData, Data.AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        ' GridFormParam is read on the next lines, so lGridFormParametre must not be Nothing.
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridProduktivita_Load(sender As Object, e As EventArgs) Handles Me.Load
        UrobNadpisRot("Mzdové lístky - skenované", True)
        Dim oUow = New Data.UnitOfWorkEcoSun(AplikaciaData)

        Dim xcsTab As DevExpress.Data.Filtering.CriteriaOperator
        ' The filter is handed to the server collection, so only rows with Typ equal to 1 are
        ' listed.
        xcsTab = DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of Data.tUkolovyListok)(Function(x) x.Typ = 1)

        Dim tmpXpCollection = New Fw.Data.XPServerCollectionSourceSun(oUow, GetType(Data.tUkolovyListok), xcsTab, False)

        ' Without the Rallevik flag InitAsParent is never called, so the panel gets no data
        ' source.
        If ADE.SpolocneAppDataEcoSun.Rallevik Then
            ' Deletion is enabled only when the user's right equals Povolené; any other ePristup
            ' value disables it.
            UPanelGridUkolListSken.VymazDisabled = Not ADE.AktualnyUzivatel.Pristup("FENREVEL_VymazSkenovanychUkolovychListkov") = Fw.Data.ePristup.Povolené

            UPanelGridUkolListSken.InitAsParent(tmpXpCollection, GetType(EditUkolovyListokSkenovanieRallevik), AplikaciaWin, False, False)
        End If
    End Sub

End Class
End Namespace
