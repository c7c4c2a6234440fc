' Shows tOdborovyZvaz records in a grid panel whose rows open in EditOdborovyZvaz, with the
' unfiltered data source built when the form loads.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns


Namespace EcoSun.Win.Pam
Public Class GridOdborovyZvaz

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' This overload runs the base constructor first, so InitializeComponent has already run; the
    ''' form mode is then read from the supplied parameters, which must not be Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each load creates a new unit of work and hands it to a server-side collection source
        ' that reads tOdborovyZvaz rows without any criteria.
        Dim Uow As New UnitOfWorkEcosunPam(AplikaciaData)
        Dim lXPServerCollectionSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(tOdborovyZvaz))

        UPanelGridOdborovyZvaz.InitAsParent(lXPServerCollectionSource, GetType(EditOdborovyZvaz), AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
