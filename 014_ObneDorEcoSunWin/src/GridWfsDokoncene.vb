' Lists tWfs records in approval-related states in a parent grid, with their Prilohy in a child
' grid that also feeds a PDF panel. Load builds the data source and links the panels. Each parent
' refresh sets jePrezeraciMod on both panels and reloads the PDF panel with the focused record's
' Prilohy.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridWfsDokoncene
    Inherits bXtraForm

    ReadOnly Property Wfs As tWfs
        Get
            ' This is Nothing when the parent grid has no focused row, which the refresh handler
            ' checks.
            Return UPanelGridWfs1.FocusedObject
        End Get
    End Property


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()


    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.DesignMode Then
            Exit Sub
        End If

        Dim lUowWfs As New UnitOfWorkEcoSun(AplikaciaData)

        ' Loads only tWfs whose Stav is Schvaluje or PripravenyNaSchvalenie, or whose StavOverenia
        ' is PripravenyNaSchvalenie.
        Dim lXPServerColorSource = New XPServerCollectionSourceSun(lUowWfs, GetType(tWfs), CriteriaOperator.Parse("Stav = ? Or Stav = ? Or StavOverenia = ?", eWfsStav.Schvaluje, eWfsStav.PripravenyNaSchvalenie, eWfsStavOverenia.PripravenyNaSchvalenie), False)
        UPanelGridWfs1.InitAsParent(lXPServerColorSource, GetType(EditWfs), AplikaciaWin, False, False)
        ' The child panel follows the parent's focused row through "Prilohy", so the parent must
        ' be initialised first.
        UPanelGridFileDokumenty.InitAsChildPanel(UPanelGridWfs1, "Prilohy", Nothing, AplikaciaWin, False, False)

        UPanelPdf1.PanelGridPrilohy = UPanelGridFileDokumenty
    End Sub

    Private Sub UPanelGridWfs_RefreshChildData() Handles UPanelGridWfs1.RefreshChildData
        If Wfs Is Nothing Then Return
        If Wfs.Kroky Is Nothing Then Return

        ' Any existing Kroky sets jePrezeraciMod to True; an empty list sets it to False.
        Dim lJePrezeraciMod As Boolean = Wfs.Kroky.Count > 0
        UPanelPdf1.jePrezeraciMod = lJePrezeraciMod
        UPanelGridFileDokumenty.jePrezeraciMod = lJePrezeraciMod
        UPanelPdf1.ZapniPreNoveSchvalovanie(Wfs.Prilohy, Nothing, False)
    End Sub
End Class
