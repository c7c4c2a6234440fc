' Shows a read-only grid of business trips that have a vehicle and a nonzero kilometre count,
' either for all vehicles or for the one passed to the second constructor. On load it opens a new
' unit of work, builds a filtered server-mode collection over tSluzobnaCesta, chooses the
' displayed columns, blocks editing and hands the source to the grid panel.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esc
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Esc
Public Class GridKnihaJazd
    Inherits bXtraFormEcoSun
    ''' <summary>
    ''' Stays Nothing when the one-argument constructor is used, and the load handler then shows
    ''' trips of every vehicle.
    ''' </summary>
    Dim oVozidlo As tMotoroveVozidlo

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, lvozidlo As tMotoroveVozidlo)

        MyBase.New(lAplikaciaWin)

        oVozidlo = lvozidlo

        InitializeComponent()
    End Sub

    Private Sub GridKnihaJazd_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim lUowAgenda As New Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim xpServerColl As XPServerCollectionSourceSun
        If oVozidlo Is Nothing Then
            xpServerColl = New XPServerCollectionSourceSun(lUowAgenda, GetType(tSluzobnaCesta), DevExpress.Data.Filtering.CriteriaOperator.Parse("Not IsNull(SCVozidlo) AND SCPocetKM <> 0"))
        Else
            ' The "?" placeholder is bound to the vehicle's Oid, adding a filter to that vehicle.
            xpServerColl = New XPServerCollectionSourceSun(lUowAgenda, GetType(tSluzobnaCesta), DevExpress.Data.Filtering.CriteriaOperator.Parse("Not IsNull(SCVozidlo) AND SCPocetKM <> 0 AND SCVozidlo = ?", oVozidlo.Oid))
            Text = "Kniha jázd - " & oVozidlo.VozidloSpz
        End If

        xpServerColl.DisplayablePropertiesSun = "SCOdchod;SCOdchodMesto;SCPrichod;SCPrichodMesto;SCPocetKM;SCPocetKMMesto;SCVozidlo.SPZ"
        UPanelGridKnihaJazd.ZakazEdit = True
        UPanelGridKnihaJazd.InitAsParent(xpServerColl, Nothing, AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
