' Form whose Load handler binds tBjVysledokVyroby records, read through a fresh unit of work, to
' the grid panel with EditBjVysledokVyroby as its edit form, then sets the panel's NovyDisabled,
' VymazDisabled, VypniEdit and double-click flags before calling ZapniLenPrezeranie.
Namespace EcoSun.Win.Fenrevel
Public Class GridBjVysledokVyroby
    Inherits bXtraFormEcoSun

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.BJ

    Sub New(ByVal pAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub GridBjVysledokVyroby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each Load creates its own unit of work, which the collection source below uses for its
        ' data.
        Dim uow = New Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim ds = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tBjVysledokVyroby))
        UPanelGridVysledok.InitAsParent(ds, GetType(EditBjVysledokVyroby), AplikaciaWin, False, False)
        ' These flags are set only after InitAsParent has bound the panel.
        UPanelGridVysledok.NovyDisabled = True
        UPanelGridVysledok.VymazDisabled = True
        UPanelGridVysledok.VypniEdit = True
        UPanelGridVysledok.NechcemNovyDvojklik = True
        UPanelGridVysledok.NieBaseGridDvojklik = True
        UPanelGridVysledok.ZapniLenPrezeranie()

    End Sub

End Class
End Namespace
