' Shows a grid of tPamMzdyVypocet records for the application's current month and year, leaving
' out records marked as irregular income. The load handler opens a unit of work, builds a filtered
' collection source on it and binds it to the grid panel. It then hides the add, edit and delete
' toolbar buttons and sets taller, wrapping column headers.
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Pam

Namespace SelneRix.Win.Pam
Public Class GridVykazSocPoistovnaPriloha
  Inherits bXtraForm

  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
    MyBase.New(lAplikaciaWin)

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  ''' <summary>
  ''' Chains to the first constructor so InitializeComponent runs before the parameters are applied.
  ''' GridFormParam must not be Nothing, or reading RezimFormu fails.
  ''' </summary>
  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
    Me.New(lAplikaciaWin)
    GridFormParam = lGridFormParametre
    RezimFormu = GridFormParam.RezimFormu
  End Sub


  Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles Me.Load
    Dim UnitOfWork As New UnitOfWorkSelneRix(Me.AplikaciaData)


    Dim vMesiac As String
    Dim vRok As String

    ' The month comes from ROT.Obdobie and the year from ROT.AppRok.Rok, so the grid always
    ' follows the period currently set in the application.
    vMesiac = UnitOfWork.AplikaciaData.ROT.Obdobie.ToString
    vRok = UnitOfWork.AplikaciaData.ROT.AppRok.Rok

    ' A record is kept when NepravidelnyPrijem is NULL or False. A value of True excludes it.
    Dim oCollectionTPamMzdyVypocet As New XPServerCollectionSourceSun(UnitOfWork, GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Mesiac = ? And Rok = ? AND (NepravidelnyPrijem IS NULL OR NepravidelnyPrijem = ?)", vMesiac, vRok, False))
    UPanelGridVykazSPPriloha.InitAsParent(oCollectionTPamMzdyVypocet, Nothing, Me.AplikaciaWin, False, False)

    ' With these three buttons hidden, the toolbar offers no way to add, edit or delete records.
    UPanelGridVykazSPPriloha.BarButtonItemNovy.Visibility = BarItemVisibility.Never
    UPanelGridVykazSPPriloha.BarButtonItemOprava.Visibility = BarItemVisibility.Never
    UPanelGridVykazSPPriloha.BarButtonItemVymaz.Visibility = BarItemVisibility.Never
    ' The fixed 50-pixel header row plus auto height lets long captions wrap instead of being cut
    ' off.
    UPanelGridVykazSPPriloha.GridView.ColumnPanelRowHeight = 50
    UPanelGridVykazSPPriloha.GridView.OptionsView.ColumnHeaderAutoHeight = DefaultBoolean.True

  End Sub
End Class

End Namespace
