' On load, the form builds one unit of work with period parameters, binds a collection source of
' tPamUctovnaDavka over it to the parent grid with EditPamUctovnaDavka as its editor, then links
' the journal panel as a non-editable child through "DennikPolozky".
Imports ObneDor.Fw.Data
Namespace SelneRix.Win.Pam
Public Class GridPamUctovnaDavka
  Inherits Fw.Win.bXtraForm

  Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
    MyBase.New(lAplikaciaWin)
    InitializeComponent()
  End Sub
  Private Sub GridPamUctovnaDavka_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    Dim uow As New UnitOfWorkSelnerixPam(AplikaciaData)
    Dim param As New Fw.Data.ParametreObdobiaPreUow(AplikaciaData.ROT.Obdobie, 12)
    uow.ParamObjekt = param
    Dim lXpsource = New XPServerCollectionSourceSun(uow, GetType(EcoSun.Data.tPamUctovnaDavka))
    UPanelGridPamUctovnaDavka1.InitAsParent(lXpsource, GetType(EditPamUctovnaDavka), AplikaciaWin, False, False)

    UPanelGridDennik1.typZobrazenieDennika = 2
    ' The periods are loaded from the same parameter object set on the unit of work, so the child
    ' shares the parent's period settings.
    UPanelGridDennik1.NacitajObdobia(Me, uow.ParamObjekt)
    UPanelGridDennik1.InitAsChildPanel(UPanelGridPamUctovnaDavka1, "DennikPolozky", Nothing, AplikaciaWin, False, False)
    UPanelGridDennik1.ZakazEdit = True

  End Sub

End Class
End Namespace
