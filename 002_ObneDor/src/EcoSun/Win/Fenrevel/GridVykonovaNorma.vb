Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridVykonovaNorma
    Inherits bXtraForm

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' konštruktor kniznice
    ''' </summary>
    ''' <param name="lAplikaciaWin">Parameter Aplikacie</param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        'Toto volanie je potrebne pre Windows Form Designer.
        InitializeComponent()

        'Doplňte všetky funkcie inicializácie po volaní typu InitializeComponent().
    End Sub

    ''' <summary>
    ''' konštruktor kniznice
    ''' </summary>
    ''' <param name="lAplikaciaWin">Parameter Aplikacie</param>
    ''' <param name="lGridFormParametre">Parameter Formu</param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        'Toto volanie je potrebne pre Windows Form Designer.
        InitializeComponent()

        'Doplňte všetky funkcie inicializácie po volaní typu InitializeComponent().
    End Sub

    Private Sub UPanelGridVykonoveNormy_Load(sender As Object, e As EventArgs) Handles UPanelGridVykonoveNormy.Load


        Dim tEdit As Type = Nothing

        ' Nortevik is checked before Rallevik, so the Nortevik form wins if both flags are set,
        ' and neither flag gives the general form.
        If AplikaciaData.SpolocneAppData.Nortevik Then
            tEdit = GetType(EditVykonovaNormaNORTEVIK)
        ElseIf AplikaciaData.SpolocneAppData.Rallevik Then
            tEdit = GetType(EditVykonovaNormaRallevik)

        Else
            tEdit = GetType(EditVykonovaNorma)

        End If
        ' EditForm is shared on the data class, so it is reset on every load and must stay the
        ' same type passed to InitAsParent below.
        ObneDor.EcoSun.Data.tVykonovaNorma.EditForm = tEdit
        Me.UrobNadpisRot("Výkonové normy", True)
        ' Each load opens its own unit of work for the grid source.
        Dim uowcEco As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim xServerCollectionSourceSun As New ObneDor.Fw.Data.XPServerCollectionSourceSun(uowcEco, GetType(ObneDor.EcoSun.Data.tVykonovaNorma))
        Me.UPanelGridVykonoveNormy.InitAsParent(xServerCollectionSourceSun, tEdit, AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
