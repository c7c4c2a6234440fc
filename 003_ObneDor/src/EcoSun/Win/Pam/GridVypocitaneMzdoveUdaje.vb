' Shows the payroll calculation records (tPamMzdyVypocet) whose Mesiac and Rok match the
' application's current period, further restricted by PamHsUzivatelFilter, as a master grid with
' two child grids. Load creates the unit of work that loads the records, and FormClosed disposes
' it.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Public Class GridVypocitaneMzdoveUdaje
    Inherits bXtraForm

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private uow As UnitOfWorkEcosunPam = Nothing

    Private Sub GridVypocitaneMzdoveUdaje_Load(sender As Object, e As EventArgs) Handles Me.Load
        uow = New UnitOfWorkEcosunPam(AplikaciaData)

        ' The ? placeholders are filled in order: Obdobie is compared to Mesiac, and AppRok.Rok,
        ' converted to Integer, is compared to Rok.
        Dim criteria As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), uow.AplikaciaDataEcoSun.ROT.Obdobie, CInt(uow.AplikaciaDataEcoSun.ROT.AppRok.Rok))

        ' The user filter is added to the criteria through the PracPomer property of each record.
        criteria = PamHsUzivatelFilter.SpojSCriteriaObjektuPracovnehoPomeru(uow, criteria, "PracPomer")

        Dim MzdyVypocet = New XPCollectionSun(uow, GetType(tPamMzdyVypocet), criteria)

        UPanelGridMzdyVypocet1.InitAsParent(MzdyVypocet, Nothing, AplikaciaWin, False, False, Nothing)

        ' Each child panel gets the master panel and a property name, ZakladneMzdovePolozky here
        ' and VypocitanePolozkyMzdy below.
        UPanelGridMzdovePlozky1.InitAsChildPanel(UPanelGridMzdyVypocet1, String.Format("{0}", "ZakladneMzdovePolozky"), Nothing, AplikaciaWin, True, False)

        UPanelGridVypMzdPolozky1.InitAsChildPanel(UPanelGridMzdyVypocet1, String.Format("{0}", "VypocitanePolozkyMzdy"), Nothing, AplikaciaWin, True, False)

    End Sub

    Private Sub GridMzdyVypocet_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Closes the unit of work that Load created.
        uow.Dispose()

    End Sub

    Public Overrides Function KontrolujOpravnenie(ByVal lAkeOpravnenie As String) As Boolean
        ' The requested permission lAkeOpravnenie is ignored, so every request checks
        ' PristupAgendaPAM.
        KontrolujOpravnenie = MyBase.KontrolujOpravnenie("PristupAgendaPAM")
    End Function

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
