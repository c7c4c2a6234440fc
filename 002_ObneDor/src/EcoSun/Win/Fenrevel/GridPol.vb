' On load, builds a unit of work and a server collection source over tPolFS, sets the caption, and
' hands the source to the grid panel with EditPol as its edit form type.
Namespace EcoSun.Win.Fenrevel
Public Class GridPol

    Inherits Fw.Win.bXtraForm

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = ObneDor.Fw.Base.eAplikaciaTyp.PUD

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)

        Call MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub GridVI_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' A new unit of work is created on each load and used only by the source below.
        Dim uow As Data.UnitOfWorkEcoSun = New Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim S1 As New Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tPolFS))

        Call UrobNadpisRot("Položky dokladov", True)
        UPanelGridPol.RokVisible = True


        ' These flags are assigned before InitAsParent, so they are already set when it runs.
        UPanelGridPol.ZakazEdit = True
        UPanelGridPol.NechcemNovyDvojklik = True
        UPanelGridPol.NieBaseGridDvojklik = True
        UPanelGridPol.OpravaDisabled = True
        UPanelGridPol.NechcemEditEnter = True

        UPanelGridPol.DC_Postfix = "prehlad"

        UPanelGridPol.InitAsParent(S1, GetType(EditPol), Me.AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
