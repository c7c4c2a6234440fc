Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
    ''' <summary>
    ''' g012c: this window is in no part; the bridges MostikWinPuDll/MostikWinJuDll open it. Written in the shape of the
    ''' part's list windows (GridPokladna, GridPredkontaciaHB): a form hosting one grid panel.
    ''' The bank accounts of the PU books (tBanka: Cislo, Nazov, Mena); a row opens in EditBanka. Like GridPokladna (the cash desks), it can be limited to foreign-currency accounts (Devizova).
    ''' </summary>
    Public Class GridBanka
        Inherits bXtraFormEcoSun

        Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.eUctovnictvo
        Friend WithEvents UPanelGridBanka As uPanelGrid

        Private filtrujIbaValutova As Boolean

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            UPanelGridBanka = New uPanelGrid
            UPanelGridBanka.Name = "UPanelGridBanka"
            UPanelGridBanka.Dock = DockStyle.Fill
            Controls.Add(UPanelGridBanka)
            Name = "GridBanka"
            Text = "Bankové účty"
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal filtrujIbaValutova As Boolean)
            Me.New(lAplikaciaWin)
            Me.filtrujIbaValutova = filtrujIbaValutova
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        Private Sub GridBanka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lCriteria As CriteriaOperator = Nothing
            If filtrujIbaValutova Then lCriteria = CriteriaOperator.Parse("Devizova = ?", True)
            Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(tBanka), lCriteria, False)
            lSource.DisplayablePropertiesSun = "Cislo;Nazov;Mena"
            UPanelGridBanka.InitAsParent(lSource, GetType(EditBanka), AplikaciaWin, False, False)
        End Sub
    End Class
End Namespace
