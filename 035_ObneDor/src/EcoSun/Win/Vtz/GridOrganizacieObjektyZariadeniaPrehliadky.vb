' Shows a four-level drill-down: organizations, then "Umiestnenia", then "Zariadenia", then
' "PrehliadkyZariadenia". Each level is a grid panel bound to the panel above it. On load, only
' the root panel gets a server-side data source over tOrganizacia and an edit form. The lower
' panels are chained in order, and the inspections panel is rebound each time the selected device
' changes.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraScheduler
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win.Vtz

Namespace EcoSun.Win.Vtz
Public Class GridOrganizacieObjektyZariadeniaPrehliadky
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the first constructor so InitializeComponent runs, then reads RezimFormu from the
    ''' parameters, which therefore must not be Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub


    Private Sub GridOrganizaciaVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim lUow As New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        Me.UPanelGridOrganizacia.oAplikaciaData = AplikaciaData

        Dim lXPSource As New XPServerCollectionSourceSun(lUow, GetType(EcoSun.Data.tOrganizacia))
        Me.UPanelGridOrganizacia.InitAsParent(lXPSource, GetType(EditOrganizacia), AplikaciaWin, False, False)

        ' Each child is initialized after the panel it hangs on, so the chain is built top-down.
        Me.UPanelGridObjekt.InitAsChildPanel(Me.UPanelGridOrganizacia, "Umiestnenia", Nothing, AplikaciaWin, False, False)
        Me.UPanelGridZariadenie.InitAsChildPanel(Me.UPanelGridObjekt, "Zariadenia", Nothing, AplikaciaWin, False, False)

        Me.UPanelGridPrehliadky.InitAsChildPanel(Me.UPanelGridZariadenie, "PrehliadkyZariadenia", Nothing, AplikaciaWin, False, False)

        ' vypneme nove pre prihliadku, lebo podla prihliadky
        Me.UPanelGridPrehliadky.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridPrehliadky.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never    ' ikona kopia
        Me.UPanelGridPrehliadky.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridPrehliadky.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

    ''' <summary>
    ''' Rebinds the inspections grid to the newly selected device row and then reloads it.
    ''' </summary>
    Public Sub UPanelGridZariadenie_ZmenaRiadku() Handles UPanelGridZariadenie.ZmenaRiadku
        Me.UPanelGridPrehliadky.InitAsChildPanel(Me.UPanelGridZariadenie, "PrehliadkyZariadenia", Nothing, AplikaciaWin, False, False)
        Me.UPanelGridPrehliadky.RefreshGrid()
    End Sub

End Class
End Namespace
