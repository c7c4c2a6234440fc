' Shows the payment records for the application's current year in a grid panel and opens
' EditMelvavelPlatby to edit a row. Both constructors mirror the documents grid, and the second
' one copies the form mode from the grid parameters. On Load, the title is set, a year-filtered
' source is built inside a unit of work, and the source goes to the panel. A wait cursor and
' suspended drawing cover the loading.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.Melvavel

Namespace EcoSun.Win.Melvavel
Public Class GridMelvavelPlatby
    Inherits bXtraFormEcoSun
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
    ''' <summary>
    ''' Chaining to the one-argument constructor runs InitializeComponent before the parameters are
    ''' stored, and lGridFormParametre must not be Nothing.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub GridOsoba_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' IsDesignMode
        If Fw.Base.Systemove.IsDesignMode = True Then Exit Sub
        Text = "Platby - " & AplikaciaData.ROT.AppRok.Rok.ToString()     'vlastny Text pre Grid Formular
        Dim lCursor1 As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        Call ModuleSuspendDrawing.SuspendDrawing(Me)
        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
        ' CInt turns the application year into an Integer before it fills the Rok placeholder, so
        ' only that year's payments are loaded.
        Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("Rok = ? ", CInt(AplikaciaData.ROT.AppRok.Rok))
        Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(ObneDor.EcoSun.Data.Melvavel.tMelvavelPlatba), lCriteria)

        ' EditMelvavelPlatby is the form opened to edit a payment row.
        uPanelGridKazualia.InitAsParent(lSource, GetType(EditMelvavelPlatby), AplikaciaWin, False, False)
        ' The saved cursor is put back and drawing is resumed only after the panel has been given
        ' its source.
        Cursor.Current = lCursor1
        Call ModuleSuspendDrawing.ResumeDrawing(Me)
    End Sub

End Class
End Namespace
