Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Each button runs one step of the ImportZaldenia importer created in the constructor, so all clicks
''' share that one instance.
''' </summary>
Public Class OknoImportZALDENIA
    Inherits bXtraForm

    Private lImportZALDENIA As ImportZaldenia
    Private upanel As uPanelGrid

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lImportZALDENIA = New ImportZaldenia(lAplikaciaWin)
    End Sub


    ''' <summary>
    ''' The grid panel is only stored here; the one-argument constructor leaves upanel as Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWinEcoSun, ByVal lupanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        upanel = lupanel

        lImportZALDENIA = New ImportZaldenia(lAplikaciaWin)
    End Sub

    Private Sub OknoImportZALDENIA_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LoadUloadGafiaImporter(start1 As Boolean)

        ' Replaces the shared importer, so later button clicks use the new instance.
        lImportZALDENIA = New ImportZaldenia(AplikaciaWin)
    End Sub


    Private Sub BSimpleButtonImportDokladovVE_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportDokladovVE.Click
        lImportZALDENIA.ImportHlaviciek()
    End Sub

    Private Sub BSimpleButtonImportPoloziek_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportPoloziek.Click
        lImportZALDENIA.ImportPoloziek()
    End Sub

    Private Sub BSimpleButtonImportVsetko_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportVsetko.Click
        lImportZALDENIA.ImportVsetko()
    End Sub
End Class
End Namespace
