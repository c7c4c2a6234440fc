' Stores the data source, criteria, title and naming keys passed to the constructor, then opens
' them in a PivotForm. The overridable PripravData runs at the end of the constructor, so a
' derived class can reshape DataSource before ShowPivot uses it.
Imports DevExpress.Data.Filtering

Public Class PivotPrehladBase
    Private VolaneOkno As bXtraForm
    Private oAplikaciaWinDu As AplikaciaWin

    Public Property DataSource As Object
    Private WithEvents lPivotForm As PivotForm
    Private Property rozlisovaciNazov1 As String
    Private Property rozlisovaciNazov2 As String
    Private Property Nadpis As String
    Private Property FilterString As String
    Private Filter As CriteriaOperator
    Private RobimVlastny As Boolean
    Private StlpcePostFix As String

    Public Sub New(ByVal loAplikaciaWin As AplikaciaWin, ByVal lVolaneOkno As bXtraForm, ByVal lXpoDataSource As Object, ByVal lFilter As DevExpress.Data.Filtering.CriteriaOperator, ByVal lFilterString As String, ByVal lrozlisovaciNazov1 As String, ByVal lrozlisovaciNazov2 As String, ByVal lNadpis As String, ByVal lRobimVlastny As Boolean, lStlpcePostFix As String)
        oAplikaciaWinDu = loAplikaciaWin
        VolaneOkno = lVolaneOkno
        FilterString = lFilterString
        Filter = lFilter
        DataSource = lXpoDataSource
        rozlisovaciNazov2 = lrozlisovaciNazov2
        rozlisovaciNazov1 = lrozlisovaciNazov1
        Nadpis = lNadpis
        StlpcePostFix = lStlpcePostFix
        RobimVlastny = lRobimVlastny
        ' Runs from the base constructor, so an override executes before the derived class's own
        ' constructor body. Only the base fields set above are ready at that point.
        PripravData()
    End Sub

    Public Overridable Sub PripravData()

    End Sub

    Public Overridable Sub ShowPivot()
        ' Each call creates a new PivotForm and replaces the reference held in lPivotForm.
        lPivotForm = New PivotForm(oAplikaciaWinDu, DataSource, FilterString, Filter, rozlisovaciNazov1, rozlisovaciNazov2, Nadpis, RobimVlastny, StlpcePostFix)
        ' Setting MdiParent requires VolaneOkno to be an MDI container; WinForms rejects the
        ' assignment otherwise.
        lPivotForm.MdiParent = VolaneOkno
        lPivotForm.Text = Nadpis
        lPivotForm.Show()
    End Sub

End Class
