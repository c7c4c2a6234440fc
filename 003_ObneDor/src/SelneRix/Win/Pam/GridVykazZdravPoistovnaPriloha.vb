' Shows every tVykazZdravotnaPoistovnaPriloha record in a grid panel. The load handler binds an
' unfiltered collection source to the panel through a new unit of work, hides the add, edit and
' delete buttons, and enlarges the column headers so they wrap.
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Pam

Namespace SelneRix.Win.Pam
Public Class GridVykazZdravPoistovnaPriloha
  Inherits bXtraForm

  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
    MyBase.New(lAplikaciaWin)

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  ''' <summary>
  ''' Runs the base constructor first. lGridFormParametre must not be Nothing, because its
  ''' RezimFormu is read right away.
  ''' </summary>
  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
    Me.New(lAplikaciaWin)
    GridFormParam = lGridFormParametre
    RezimFormu = GridFormParam.RezimFormu
  End Sub


  Private Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
    Dim UnitOfWork As New UnitOfWorkSelneRix(Me.AplikaciaData)

    ' No criteria are passed, so the grid lists all records regardless of the current period.
    Dim oCollectionTVykazZdravotnaPoistovnaPriloha As New XPServerCollectionSourceSun(UnitOfWork, GetType(tVykazZdravotnaPoistovnaPriloha))
    UPanelGridVykazZPPriloha.InitAsParent(oCollectionTVykazZdravotnaPoistovnaPriloha, Nothing, Me.AplikaciaWin, False, False)

    UPanelGridVykazZPPriloha.BarButtonItemNovy.Visibility = BarItemVisibility.Never
    UPanelGridVykazZPPriloha.BarButtonItemOprava.Visibility = BarItemVisibility.Never
    UPanelGridVykazZPPriloha.BarButtonItemVymaz.Visibility = BarItemVisibility.Never
    UPanelGridVykazZPPriloha.GridView.ColumnPanelRowHeight = 50
    UPanelGridVykazZPPriloha.GridView.OptionsView.ColumnHeaderAutoHeight = DefaultBoolean.True

  End Sub
End Class

End Namespace
