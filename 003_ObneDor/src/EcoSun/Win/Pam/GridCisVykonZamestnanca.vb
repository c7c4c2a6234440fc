' Lists the tCisVykonZamestnanca records in a grid whose rows open EditCisVykonZamestnanca. On
' load, a new unit of work backs an unfiltered client-side collection, which is then passed to the
' grid panel.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Public Class GridCisVykonZamestnanca

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridBankoveUctyPAM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'vytvorime Unit Work na pouzitie v gridcontrole
        Dim lUnitOfWork As UnitOfWorkEcosunPam = New UnitOfWorkEcosunPam(AplikaciaData)
        ' No criteria are passed, so every tCisVykonZamestnanca object reachable through this unit
        ' of work is loaded.
        Dim lXPCollectionSourceCisVykonZamestnanca As XPCollectionSun = _
            New XPCollectionSun(lUnitOfWork, GetType(tCisVykonZamestnanca))
        'inicializujeme grid parametrami
        Me.UPanelGridCisVykonZam1.InitAsParent(lXPCollectionSourceCisVykonZamestnanca, GetType(EditCisVykonZamestnanca), AplikaciaWin, False, False, Nothing)

    End Sub

End Class
End Namespace
