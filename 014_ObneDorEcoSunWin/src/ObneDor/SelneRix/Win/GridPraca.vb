' Shows a grid of tPraca records with a linked child panel "Prilohy", optionally limited by a date
' criterion and a person. NastavVybranyDatym must run before the form's Load event, because Load
' reads CriteriaDatum and kto once to build the data source.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
Public Class GridPraca
    Inherits bXtraForm

    Public Sub New(lAplikaciaWin As AplikaciaWin, zadatum As Boolean)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        UPanelGridPraca.CriteriaVybranyDatum = zadatum
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Chains to the basic constructor so InitializeComponent runs before the grid parameters and
    ''' form mode are set.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu

    End Sub

    Private CriteriaDatum As CriteriaOperator
    Private kto As tOsoba

    Public Sub NastavVybranyDatym(ByVal lCriteriaDatum As CriteriaOperator, lkto As tOsoba, datumu As String)
        ' Locks the date and employee editors so the user cannot change the preset filter.
        UPanelGridPraca.UplatnitCriteria = False
        CriteriaDatum = lCriteriaDatum
        kto = lkto
        UPanelGridPraca.BarEditItemRychlyFilterDatum.EditValue = datumu
        UPanelGridPraca.BarEditItemRychlyFilterDatum.Enabled = False
        UPanelGridPraca.BarEditItemZamestnanec.Enabled = False

    End Sub

    Private Sub GridObjekty_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim oUow As New UnitOfWorkSelneRix(AplikaciaData)
        Dim oDataSource As XPServerCollectionSourceSun
        ' If NastavVybranyDatym was not called, CriteriaDatum is Nothing here.
        oDataSource = New XPServerCollectionSourceSun(oUow, GetType(tPraca), CriteriaDatum, False)
        UPanelGridPraca.InitAsParent(oDataSource, Nothing, AplikaciaWin, False, False)
        UPanelGridPrilohy.InitAsChildPanel(UPanelGridPraca, "Prilohy", Nothing, AplikaciaWin, False, False)

        If Not kto Is Nothing Then
            ' Looks the person up again by Oid in the panel's UowKategoria, so the editor holds
            ' that unit of work's object rather than the caller's instance.
            UPanelGridPraca.BarEditItemZamestnanec.EditValue = CType(UPanelGridPraca.UowKategoria.GetObjectByKey(GetType(tOsoba), kto.Oid), tOsoba)
        End If
    End Sub


End Class
End Namespace
