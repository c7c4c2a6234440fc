' Grid panel that puts its bar items on the main bar, shows the mail button, sends the grid's view
' by e-mail through the main MDI form and opens an object tree from a toolbar button.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports System.ComponentModel

Public Class uPanelGridTarifaPravo
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public TypZobrazenia As Integer = 0

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub PoInit()

        MyBase.PridajPolozkyNaHlavnyBar(Me.BarOasis, 5)

        ' The mail button is switched on here so that the overridden posliEmailom below can be
        ' reached from the bar.
        Me.BarButtonItemMail.Visibility = BarItemVisibility.Always
        MyBase.PoInit()

    End Sub

    Public Overrides Sub posliEmailom()

        frmMDIEcoSunMain.posliEmailomObject(oAplikaciaWin, Me.GridView)

    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        frmMDIEcoSunMain.ZobrazStromObjektu(Me, oAplikaciaWin, Nothing, False)
    End Sub

    Private Sub uPanelGridOrganizacia_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        If Not Systemove.IsDesignMode Then
            NastavTreeBarItems(MLString.ml_string(2210, "Strom organizácie"), 5)
        End If

    End Sub

End Class
