' Shows the annual records of type tPamRocneZD for the year before the application's current year,
' as a parent grid with two child panels: one bound to its "Prijmy" collection and one to its
' "DetiDB" collection. On load, the record year picks which year-specific editor forms the parent
' and income panels open. After the panels are set up, the income panel's collection is filtered
' to the same year.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering


Namespace EcoSun.Win.Pam

Public Class GridRocneZD
    Inherits bXtraForm


    ''' <summary>
    ''' Declared before RokPreRZD because that property's initializer reads the application year
    ''' through this unit of work, and initializers run in declaration order.
    ''' </summary>
    Private uow As New UnitOfWorkEcosunPam(AplikaciaData)
    ''' <summary>
    ''' The initializer runs once, when the form is constructed. For example, an application year of
    ''' 2025 gives 2024.
    ''' </summary>
    Private ReadOnly Property RokPreRZD As Integer = CInt(uow.AplikaciaData.ROT.AppRok.Rok) - 1

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the first constructor so that InitializeComponent runs before the grid parameters
    ''' and form mode are copied.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridRocneZD_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The grid collection gets its own unit of work, separate from the one used to read the
        ' year.
        Dim lUOW As New UnitOfWorkEcosunPam(AplikaciaData)

        ' Server-mode source that loads only the records whose Rok equals RokPreRZD. The year is
        ' passed as the value for the "?" placeholder in the criteria.
        Dim lColl As New XPServerCollectionSourceSun(lUOW, GetType(tPamRocneZD), CriteriaOperator.Parse(String.Format("{0}=?", "Rok"), RokPreRZD), False)

        'PANEL DETI NA OPRAVU
        If RokPreRZD < 2022 Then
            ' The children tab is hidden for years before 2022, but its panel is still initialized
            ' further down.
            ZalozkaDetiNaDB.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        ' Cases are tested from top to bottom and the first match wins, so the ">=" cases must
        ' stay in descending order. For example, 2024 fails the 2026 and 2025 cases, then uses
        ' EditRZD2024 with EditRZDPrijmy2023. Years 2017 to 2020 need an exact match, and anything
        ' below 2017 falls to the generic editors.
        Select Case RokPreRZD


            Case Is >= 2026
                UPanelRocneZD.InitAsParent(lColl, GetType(EditRZD2026), Me.AplikaciaWin, False, False)
                UPanelRocneZDPrijem.InitAsChildPanel(UPanelRocneZD, "Prijmy", GetType(EditRZDPrijmy2026), Me.AplikaciaWin, False, False)

            Case Is >= 2025
                UPanelRocneZD.InitAsParent(lColl, GetType(EditRZD2025), Me.AplikaciaWin, False, False)
                UPanelRocneZDPrijem.InitAsChildPanel(UPanelRocneZD, "Prijmy", GetType(EditRZDPrijmy2025), Me.AplikaciaWin, False, False)


            Case Is >= 2024
                UPanelRocneZD.InitAsParent(lColl, GetType(EditRZD2024), Me.AplikaciaWin, False, False)
                UPanelRocneZDPrijem.InitAsChildPanel(UPanelRocneZD, "Prijmy", GetType(EditRZDPrijmy2023), Me.AplikaciaWin, False, False)

            Case Is >= 2023
                UPanelRocneZD.InitAsParent(lColl, GetType(EditRZD2023), Me.AplikaciaWin, False, False)
                UPanelRocneZDPrijem.InitAsChildPanel(UPanelRocneZD, "Prijmy", GetType(EditRZDPrijmy2023), Me.AplikaciaWin, False, False)

            Case Is >= 2022
                UPanelRocneZD.InitAsParent(lColl, GetType(EditRZD2022), Me.AplikaciaWin, False, False)
                UPanelRocneZDPrijem.InitAsChildPanel(UPanelRocneZD, "Prijmy", GetType(EditRZDPrijmy2022), Me.AplikaciaWin, False, False)
            Case Is >= 2021
                UPanelRocneZD.InitAsParent(lColl, GetType(EditRZD2021), Me.AplikaciaWin, False, False)
                UPanelRocneZDPrijem.InitAsChildPanel(UPanelRocneZD, "Prijmy", GetType(EditRZDPrijmy2021), Me.AplikaciaWin, False, False)
            Case 2020
                UPanelRocneZD.InitAsParent(lColl, GetType(EditRZD2020), Me.AplikaciaWin, False, False)
                UPanelRocneZDPrijem.InitAsChildPanel(UPanelRocneZD, "Prijmy", GetType(EditRZDPrijmy2020), Me.AplikaciaWin, False, False)
            Case 2019
                UPanelRocneZD.InitAsParent(lColl, GetType(EditRZD2019), Me.AplikaciaWin, False, False)
                UPanelRocneZDPrijem.InitAsChildPanel(UPanelRocneZD, "Prijmy", GetType(EditRZDPrijmy2019), Me.AplikaciaWin, False, False)
            Case 2018
                UPanelRocneZD.InitAsParent(lColl, GetType(EditRZD2018), Me.AplikaciaWin, False, False)
                UPanelRocneZDPrijem.InitAsChildPanel(UPanelRocneZD, "Prijmy", GetType(EditRZDPrijmy2018), Me.AplikaciaWin, False, False)
            Case 2017
                UPanelRocneZD.InitAsParent(lColl, GetType(EditRZD2017), Me.AplikaciaWin, False, False)
                UPanelRocneZDPrijem.InitAsChildPanel(UPanelRocneZD, "Prijmy", GetType(EditRZDPrijmy), Me.AplikaciaWin, False, False)
            Case Else
                UPanelRocneZD.InitAsParent(lColl, GetType(EditRZD), Me.AplikaciaWin, False, False)
                UPanelRocneZDPrijem.InitAsChildPanel(UPanelRocneZD, "Prijmy", GetType(EditRZDPrijmy), Me.AplikaciaWin, False, False)

        End Select


        'FILTER NA ZÁLOŽKE PRÍJMY
        CType(UPanelRocneZDPrijem.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse(String.Format("{0}=?", "Rok"), RokPreRZD)

        ' Binds the children panel to the parent's "DetiDB" collection, whatever the year.
        UPanelGridDetiNaPotvrdenie2.InitAsChildPanel(UPanelRocneZD, "DetiDB", GetType(EditDietaNaPotvrdenie), Me.AplikaciaWin, False, False)
        ' Turns on the New and Copy buttons and makes them visible for the children panel.
        UPanelGridDetiNaPotvrdenie2.NovyDisabled = False

        UPanelGridDetiNaPotvrdenie2.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        UPanelGridDetiNaPotvrdenie2.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        UPanelGridDetiNaPotvrdenie2.BarButtonItemNovy.Enabled = True

    End Sub

    ''' <summary>
    ''' Passes saved-layout upgrades on to the shared reset handler.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
