Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB


Public Class GridKategorieStrom
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Only this constructor starts the panel. It must run after InitializeComponent, which creates
    ''' MainPanelKategorieStrom1; the other constructors leave it unstarted.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lAkyTypDat As System.Type, akoZobrazit As Integer, lpanelOdkaz As Fw.Win.uPanelGrid)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MainPanelKategorieStrom1.StartujPanely(lAplikaciaWin, lAkyTypDat, akoZobrazit, lpanelOdkaz, "")
    End Sub


End Class
