' Lists only the attachment records whose VolnyDokument flag is true, in a read-only grid panel.
' Either constructor must receive the application object. The one that also takes grid parameters
' copies the form mode from them. On Load, a wait cursor and suspended drawing wrap the building
' of the unit of work and filtered source and their handover to the panel.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Melvavel
Public Class GridMelvavelDokumenty
    Inherits bXtraFormEcoSun
    Private XpDokumenty
    ''' <summary>
    ''' Kontruktor
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <remarks></remarks>
    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Konstruktor formulara
        Call InitializeComponent()
    End Sub
    Sub New(lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chaining to the one-argument constructor runs InitializeComponent before the grid
        ' parameters are stored, so designer-created controls exist first.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' GridFormParam must not be Nothing here, or reading RezimFormu throws.
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridDokument_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lCursor1 As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        ModuleSuspendDrawing.SuspendDrawing(Me)

        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
        ' The single parameter True fills the placeholder, so rows with VolnyDokument false never
        ' reach the grid.
        Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(ObneDor.EcoSun.Data.Melvavel.tMelvavelPriloha), DevExpress.Data.Filtering.CriteriaOperator.Parse("VolnyDokument = ?", True))
        ' Nothing is passed where the payments grid passes its edit form type, so no edit form is
        ' attached here.
        PanelGridFileDokumenty.InitAsParent(lSource, Nothing, AplikaciaWin, False, False)
        Cursor.Current = lCursor1
        ModuleSuspendDrawing.ResumeDrawing(Me)
    End Sub

    Public Sub New()

        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()

        ' Doplňte akäkoľvek ďalšiu inicializáciu do InitializeComponent().

    End Sub
End Class
End Namespace
