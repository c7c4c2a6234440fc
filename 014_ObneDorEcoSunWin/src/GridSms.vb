''' <summary>
''' Shows SMS records read-only: on load it opens a new unit of work, builds a server-mode
''' collection source over tSMS, switches off column images, new, delete, edit and double-click
''' handling on the grid panel, then binds the collection to the panel as a parent grid.
''' </summary>
Public Class GridSms
    Inherits bXtraFormEcoSun


    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub GridSms_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim uow As New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        Dim MainCollection = New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tSMS))

        UPanelGridSms.VypniObrazkyNaStlpcoch = True
        UPanelGridSms.NovyDisabled = True
        UPanelGridSms.VymazDisabled = True
        UPanelGridSms.VypniEdit = True
        UPanelGridSms.NechcemNovyDvojklik = True
        UPanelGridSms.NieBaseGridDvojklik = True

        UPanelGridSms.InitAsParent(MainCollection, Nothing, AplikaciaWin, False, False)


    End Sub
End Class
