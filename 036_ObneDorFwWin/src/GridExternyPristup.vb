''' <summary>
''' Shows tExternyPristup records in a grid panel, with EditExternyPristup as the edit form. The
''' constructor may take grid parameters that set the form mode. On load it builds a data session
''' and a server-side collection source.
''' </summary>
Public Class GridExternyPristup
    Inherits bXtraForm

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' The mode comes from the parameters, so it is set only after the base constructor has
        ' run.
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridHS_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The unit of work over AplikaciaData backs the server collection source.
        Dim uow As New ObneDor.Fw.Data.UnitOfWorkSun(AplikaciaData)
        Dim XpoServerCollectionSource As New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(ObneDor.Fw.Data.tExternyPristup))

        Me.UPanelGridHS.InitAsParent(XpoServerCollectionSource, GetType(EditExternyPristup), Me.AplikaciaWin, False, False)

    End Sub

End Class
