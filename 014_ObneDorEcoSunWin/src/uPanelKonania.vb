' A panel that adds its own bar to the main bar, shows the mail button and sends its grid by email
' through the main form. It opens the object tree and sets up the tree bar items at runtime.
Imports DevExpress.XtraBars
Public Class uPanelKonania
    Public TypZobrazenia As Int32 = 0

    Public Overrides Sub PoInit()

            MyBase.PridajPolozkyNaHlavnyBar(BarOasis, 5)

            Me.BarButtonItemMail.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        ' The base initialization runs only after this panel's bar items are added and the mail
        ' button is made visible.
        MyBase.PoInit()
    End Sub

    Public Overrides Sub posliEmailom()
        frmMDIEcoSunMain.posliEmailomObject(oAplikaciaWin, Me.GridView)
    End Sub
    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        frmMDIEcoSunMain.ZobrazStromObjektu(Me, oAplikaciaWin, Nothing, False)
    End Sub
    Private Sub uPanelGridOrganizacia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer, where the tree setup should not run.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            MyBase.NastavTreeBarItems(MLString.ml_string(2210, "Strom organizácie"), 5)
        End If
    End Sub
End Class
