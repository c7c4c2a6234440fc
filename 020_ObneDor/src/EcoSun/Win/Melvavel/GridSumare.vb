' Shows the current application year's tMelvavelSumare records in a parent grid panel. A rich-text
' panel edits the Poznamka field from the same source, and a child panel lists the SumareOsob
' records for the selected row. Users cannot create new rows in either grid.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Melvavel
Imports DevExpress
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Melvavel
Public Class GridSumare

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Chains to the first constructor so InitializeComponent runs before GridFormParam and
    ''' RezimFormu are assigned.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub
 

#End Region
    Private Sub GridOsoba_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Skips data loading when the designer opens the form.
        If Not Systemove.IsDesignMode Then
            Me.Text = "Sumáre - " & Me.AplikaciaData.ROT.AppRok.Rok.ToString
            Dim kurzor1 As Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            ' Drawing and the cursor are paused only while the panels are wired up, and both are
            ' restored at the end.
            SuspendDrawing(Me)
            Dim uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
            ' The ? placeholder takes the application year as an Integer, so only that year's rows
            ' are read.
            Dim sources As New XPServerCollectionSourceSun(uow, GetType(tMelvavelSumare), CriteriaOperator.Parse("Rok = ? ", CInt(Me.AplikaciaData.ROT.AppRok.Rok)))

            Me.uPanelSumare.InitAsParent(sources, Nothing, Me.AplikaciaWin, False, False)
            uPanelSumare.NechcemNovyDvojklik = True
            uPanelSumare.NovyDisabled = True
            '                             nadrad na   , source,           ,datafield
            Me.RtFpanelPoznamka.InitAsGridChild(Me.uPanelSumare, sources, "Poznamka", Me.AplikaciaWin)

            ' uPanelSumare is set up first because this child panel and the Poznamka panel both
            ' take it as their parent.
            Me.UPanelGridSumareOsob.InitAsChildPanel(Me.uPanelSumare, "SumareOsob", Nothing, AplikaciaWin, False, False)
            UPanelGridSumareOsob.NechcemNovyDvojklik = True
            UPanelGridSumareOsob.NovyDisabled = True


            Cursor.Current = kurzor1
            ResumeDrawing(Me)

        End If

    End Sub

End Class
End Namespace
