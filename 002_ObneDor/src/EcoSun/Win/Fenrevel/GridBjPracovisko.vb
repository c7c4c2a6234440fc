' Lists tBjPracovisko records in a grid for the Balicenstvo module. On load it opens a unit of
' work over the application data, wraps it in a server-side collection source for that type, and
' binds the grid panel to it, with EditBjPracovisko as the edit form.
Namespace EcoSun.Win.Fenrevel
Public Class GridBjPracovisko
    Inherits ObneDor.Fw.Win.bXtraForm
    Public Overrides Property ModulLock() As ObneDor.Fw.Base.eAplikaciaTyp = ObneDor.Fw.Base.eAplikaciaTyp.Balicenstvo

    Public Sub New(pAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub GridBjPracovisko_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A new unit of work is created on every load, so each opening of the form gets its own
        ' data session.
        Dim oUoW As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim lCollectionSource As New ObneDor.Fw.Data.XPServerCollectionSourceSun(oUoW, GetType(ObneDor.EcoSun.Data.tBjPracovisko))
        UPanelGridPracovisko.InitAsParent(lCollectionSource, GetType(EditBjPracovisko), AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
