' On load, the form builds a server-side collection source over tOrganizacia records and passes it
' to its grid panel, with a global setting choosing which edit form the panel opens.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class GridOrganizaciaPam
    Inherits bXtraForm


    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' GridFormParam must be assigned first, because RezimFormu is read from it on the next line.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridOrganizaciaPam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lUowEcosun As New ObneDor.EcoSun.Data.UnitOfWorkEcosunPam(Me.AplikaciaData)
        Dim lXpServeColectionSource As New ObneDor.Fw.Data.XPServerCollectionSourceSun(lUowEcosun, GetType(ObneDor.EcoSun.Data.tOrganizacia))
        ' DirectCast throws InvalidCastException unless AplikaciaData is an AplikaciaDataEcosun.
        If DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladOrganizacieFormular Then
            UPanelGridOrganizacia1.InitAsParent(lXpServeColectionSource, GetType(EditOrganizaciaN), AplikaciaWin, False, False)
        Else
            UPanelGridOrganizacia1.InitAsParent(lXpServeColectionSource, GetType(EditOrganizacia), AplikaciaWin, False, False)
        End If

    End Sub
End Class
End Namespace
