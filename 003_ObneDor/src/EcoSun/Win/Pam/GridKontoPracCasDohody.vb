' A form that, on load, opens one unit of work and shows two grids filtered to the employment
' relation given to the constructor: agreement account records, edited through
' EditKontoPracCasuDohoda, and working time account records shown read-only.
Namespace EcoSun.Win.Pam
Public Class GridKontoPracCasDohody
    Inherits ObneDor.Fw.Win.bXtraForm

    Dim uow As EcoSun.Data.UnitOfWorkEcosunPam = Nothing
    Dim lPracovnyPomer As EcoSun.Data.tPamPracovnyPomer = Nothing


    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The Load handler reads lPracovnyPomer.Oid, so the form must be built with this constructor
    ''' rather than the one above.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByRef lPracPomer As EcoSun.Data.tPamPracovnyPomer)
        MyBase.New(lAplikaciaWin)
        lPracovnyPomer = lPracPomer
        InitializeComponent()
    End Sub

    Private Sub GridKontoPracCasDohody_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Both collection sources below share this unit of work.
        uow = New EcoSun.Data.UnitOfWorkEcosunPam(Me.AplikaciaData)

        ' The criteria becomes "PracovnyPomer.Oid=?" with the Oid as its parameter, so only
        ' records of this employment relation are loaded.
        Dim xpdohody = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(EcoSun.Data.tPamKontoPCDohoda), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?", "PracovnyPomer", "Oid"), lPracovnyPomer.Oid), False)

        Me.UPanelGridKontoPracCasuDohody1.InitAsParent(xpdohody, GetType(EditKontoPracCasuDohoda), Me.AplikaciaWin, lPracovnyPomer)

        Dim xpPracCas = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(EcoSun.Data.tPamKontoPracCasu), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?", "PracovnyPomer", "Oid"), lPracovnyPomer.Oid), False)

        ' No edit form type is passed here; together with ZakazEdit and the hidden delete button,
        ' this panel only displays records.
        Me.UPanelGridKontoPC1.InitAsParent(xpPracCas, Nothing, Me.AplikaciaWin, lPracovnyPomer)
        Me.UPanelGridKontoPC1.ZakazEdit = True
        Me.UPanelGridKontoPC1.BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub
End Class
End Namespace
