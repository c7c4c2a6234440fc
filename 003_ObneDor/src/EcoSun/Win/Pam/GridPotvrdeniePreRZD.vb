' Shows the tPamRocneZDPrijmy records for the application's current year and own organisation,
' editable through a year-specific form. On load, a server-side collection filtered by year and
' MojaOrganizacia=True feeds the parent panel. The child panel is then linked to that parent
' through "DetiNaBonus".
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Public Class GridPotvrdeniePreRZD
    Inherits ObneDor.Fw.Win.bXtraForm
#Region "Premenne"
    ''' <summary>
    ''' One unit of work, built at field initialisation, supplies both the year and the data source.
    ''' </summary>
    Dim uow As Data.UnitOfWorkEcosunPam = New Data.UnitOfWorkEcosunPam(AplikaciaData)

#End Region


#Region "Konstruktory"
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' Form mode comes from the grid parameters, so lGridFormParametre must not be Nothing.
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

#End Region

    Private ReadOnly Property RokPreRZD As Integer = CInt(uow.AplikaciaData.ROT.AppRok.Rok)

    Private Sub GridPotvrdeniePreRZD_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ds As XPServerCollectionSourceSun
        ds = New XPServerCollectionSourceSun(uow, GetType(Data.tPamRocneZDPrijmy),
                                             CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Rok", "MojaOrganizacia"), RokPreRZD, True), False)

        UPanelGridPotvrdeniePreRZD1.DC_Postfix = "PotvrdRZD"
        ' For example, 2024 uses EditRZDPrijmy2023, 2022 uses EditRZDPrijmy2022, and 2020 falls
        ' back to EditRZDPrijmy2021.
        Select Case RokPreRZD
            Case 2023 To Integer.MaxValue
                UPanelGridPotvrdeniePreRZD1.InitAsParent(ds, GetType(EditRZDPrijmy2023), AplikaciaWin, False, False)
            Case 2022
                UPanelGridPotvrdeniePreRZD1.InitAsParent(ds, GetType(EditRZDPrijmy2022), AplikaciaWin, False, False)
            Case Else
                UPanelGridPotvrdeniePreRZD1.InitAsParent(ds, GetType(EditRZDPrijmy2021), AplikaciaWin, False, False)
        End Select


        ' Runs after the parent panel is initialised because the parent panel is passed in here.
        UPanelGridDetiNaPotvrdeni1.InitAsChildPanel(UPanelGridPotvrdeniePreRZD1, "DetiNaBonus", GetType(EditDietaNaPotvrdenie), AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
