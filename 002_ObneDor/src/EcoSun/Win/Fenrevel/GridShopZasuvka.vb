Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridShopZasuvka
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub GridShopZasuvka_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Runs before the design-mode exit, so the caption is set in design mode too.
        Me.UrobNadpisRot("Peňažná zásuvka", False)
        Dim oUoW As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim ds As New Fw.Data.XPServerCollectionSourceSun(oUoW, GetType(Data.tZasuvka))
        ' objekt sa pridava v dizajner moda, aby bolo mozne pri vyvoji poznat tvar a usporiadanie,
        ' preto pri initializovanom designer mode vyskoci zo sub-rutiny a necha priviest prazdnu grid
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        ' Run time only; binds the tZasuvka source with EditShopZasuvka as row editor.
        Me.UPanelGridShopZasuvka1.InitAsParent(ds, GetType(EditShopZasuvka), AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
