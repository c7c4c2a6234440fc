' Lists tRP records in a grid panel whose rows open in EditRegPokladnica. The constructors set up
' the designer components and the panel's RokVisible flag. The Load handler then binds the panel
' to a server-side collection read through a new unit of work.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class GridRegPokladnica
    Inherits bXtraForm

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        UPanelGridERP.RokVisible = True
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyClass.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
        UPanelGridERP.RokVisible = True
    End Sub



    Private Sub GridRegPokladnica_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lpomXPSource = New XPServerCollectionSourceSun(lUow, GetType(tRP))
        UPanelGridERP.InitAsParent(lpomXPSource, GetType(EditRegPokladnica), AplikaciaWin, False, False)
    End Sub


End Class
End Namespace
