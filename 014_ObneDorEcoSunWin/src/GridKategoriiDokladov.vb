' Shows document categories in a grid backed by a server-side collection source, with
' EditKategoriaDokladu as the edit form. The parameterized constructor stores the form parameters
' and helper object, which Load then uses to build the filter, configure the grid panel and set
' the title.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


Public Class GridKategoriiDokladov
    Inherits bXtraFormEcoSun

    Dim oPomKateDokl As PomKateDokl


    Public Sub New(lAplikaciaWin As AplikaciaWin)

        ' Toto volanie je nevyhnutné pre Návrhára Windows Forms.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chaining to the first constructor runs InitializeComponent before the parameters are
        ' stored.
        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
        oPomKateDokl = Me.GridFormParam.PomocnyObjekt
    End Sub

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Uow As UnitOfWorkEcoSun
        Uow = New UnitOfWorkEcoSun(AplikaciaData)

        Dim MyCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        ' Without a helper object the criteria stays Nothing, so the source gets no filter.
        If Not oPomKateDokl Is Nothing Then
            MyCriteria = tKategoriaDokladu.GetCriteriaKategorieDokladu(oPomKateDokl.TypPohybu, oPomKateDokl.typKateg)
        End If

        Dim xPServerCollectionSource As New XPServerCollectionSourceSun(Uow, GetType(tKategoriaDokladu), MyCriteria, False)

        ' The panel gets the helper object before InitAsParent is called.
        UPanelGridKatDokladu.oPomKateDokl = oPomKateDokl
        UPanelGridKatDokladu.InitAsParent(xPServerCollectionSource, GetType(EditKategoriaDokladu), AplikaciaWin, False, False)

        ' The default title is kept when no helper object was passed.
        If Not oPomKateDokl Is Nothing Then
            Me.Text = String.Format("Kategórie {0} dokladov typu {1}", oPomKateDokl.typKateg.ToString, oPomKateDokl.TypPohybu.ToString)
        End If


    End Sub

End Class
