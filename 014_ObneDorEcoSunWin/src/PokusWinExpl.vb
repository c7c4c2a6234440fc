' Shows attachment records (tPriloha) in a DevExpress WinExplorer grid view. Both constructors run
' designer initialization first and then PoNew. PoNew binds the grid to a server-mode collection
' source over a new unit of work. It then rebuilds the view's columns by field name and maps them
' onto the view's text, description and image slots.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class PokusWinExpl
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' This call is required by the designer.
        InitializeComponent()
        PoNew()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        PoNew()
    End Sub

    Private Sub PoNew()

        Dim lUnitOfWork = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lsource As New XPServerCollectionSourceSun(lUnitOfWork, GetType(tPriloha))
        GridControl1.DataSource = lsource

        ' The columns are cleared and added again by field name, so the lookups by name below find
        ' exactly these columns.
        WinExplorerView1.Columns.Clear()
        WinExplorerView1.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "NazovSuboru"})
        WinExplorerView1.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "Cislo"})
        WinExplorerView1.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "Popis"})
        WinExplorerView1.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "Ikona"})
        WinExplorerView1.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "Image"})


        Dim textEdit As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        WinExplorerView1.Columns("NazovSuboru").ColumnEdit _
            = textEdit
        ' The editor is registered in the grid's RepositoryItems as well as assigned to the
        ' column.
        GridControl1.RepositoryItems.Add(textEdit)

        WinExplorerView1.ColumnSet.TextColumn = WinExplorerView1.Columns("NazovSuboru")
        WinExplorerView1.ColumnSet.DescriptionColumn = WinExplorerView1.Columns("Popis")
        ' Ikona supplies the images at extra-large, medium and small sizes, so the Medium style
        ' set below draws its images from it.
        WinExplorerView1.ColumnSet.ExtraLargeImageColumn = WinExplorerView1.Columns("Ikona")
        WinExplorerView1.ColumnSet.MediumImageColumn = WinExplorerView1.Columns("Ikona")
        WinExplorerView1.ColumnSet.SmallImageColumn = WinExplorerView1.Columns("Ikona")
        WinExplorerView1.ColumnSet.MediumImageColumn = WinExplorerView1.Columns("Ikona")

        WinExplorerView1.OptionsView.Style = DevExpress.XtraGrid.Views.WinExplorer.WinExplorerViewStyle.Medium

    End Sub

End Class
