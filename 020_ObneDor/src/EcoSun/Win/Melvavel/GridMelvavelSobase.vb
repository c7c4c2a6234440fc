' Follows the same load pattern as GridMelvavelPohreby but over tMelvavelSobase records, filtered
' by a criteria on the related person's sex, with EditVyberSobasiacich as the type given to
' uPanelGridKazualia. The wait cursor and suspended drawing cover only this setup.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel
Namespace EcoSun.Win.Melvavel
Public Class GridMelvavelSobase
    Inherits bXtraFormEcoSun

#Region "Konstruktory"
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.new(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' The mode comes from the parameters just stored, so lGridFormParametre must not be null.
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub
#End Region

    Private Sub GridOsoba_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return
        Dim uKurzor As Cursor
        uKurzor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        SuspendDrawing(Me)


        Dim unitOfWork As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' The ? placeholder takes enumPohlavie.Muž as its parameter, so only rows whose
        ' Osoba.Pohlavie equals that value are loaded.
        Dim dataSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(unitOfWork, GetType(tMelvavelSobase), CriteriaOperator.Parse("Osoba.Pohlavie = ? " , enumPohlavie.Muž))

        Me.uPanelGridKazualia.InitAsParent(dataSource, GetType(EditVyberSobasiacich), Me.AplikaciaWin, False, False)
        Cursor.Current = uKurzor
        ResumeDrawing(Me)
    End Sub
End Class
End Namespace
