' Lists planning calendar records in a grid. On load it opens a unit of work, wraps the
' tPlanovacieKalendare records in a server collection source, limits the visible columns, and
' hands the source to the grid panel with EditPlanovaciKalendar as the edit form.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Pam
Public Class GridPlanovacieKalendare
    Inherits bXtraFormEcoSun
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Chains to the first constructor so the controls exist, then takes the form mode from the
    ''' passed parameters, which must not be Nothing.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub GridPlanovacieKalendare_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lUnitOfWork = New UnitOfWorkEcosunPam(AplikaciaData)
        Dim lSource = New XPServerCollectionSourceSun(lUnitOfWork, GetType(tPlanovacieKalendare))
        ' Semicolon-separated property names that the grid shows.
        lSource.DisplayablePropertiesSun = "PopisKalendara;ObdobieRok;ObdobieMesiac;Sviatok;DruhSmeny;PocetHodin"
        UPanelGridPlanovacieKalendare.InitAsParent(lSource, GetType(EditPlanovaciKalendar), AplikaciaWin, False, False)
        ' Hides the print submenu of the grid panel.
        UPanelGridPlanovacieKalendare.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub
End Class
End Namespace
