' Shows a master grid of tDmvVykaz records with a child grid of their details, opened in editor
' forms chosen by the application year. On Load, a unit of work and a server-mode collection
' source feed the master panel. The child panel is attached to the master through the "Detaily"
' member, so it follows the focused master row. Focus changes, panel initialisation and committed
' edits all route to AktualizujPanely.
Namespace EcoSun.Win.Pu

Public Class GridDmvVykaz
    Inherits bXtraFormEcoSun
    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.Fa

    ''' <summary>
    ''' Focused master record; it can be Nothing when no row is focused, which is why
    ''' AktualizujPanely checks for it.
    ''' </summary>
    Public ReadOnly Property Vykaz() As Data.tDmvVykaz
        Get
            Return UPanelGridVykaz.FocusedObject
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Call Me.InitializeComponent()
        ' Keeps the child panel's functions menu visible in every state.
        Me.UPanelGridVozidla.BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub

    Private Sub GridUcetSyntetika_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Me.UrobNadpisRot(MyBase.Text, True)
        ' The unit of work and the collection source built on it back the master grid for as long
        ' as the form is open.
        Dim oUow As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim [IF] = New Fw.Data.XPServerCollectionSourceSun(oUow, GetType(Data.tDmvVykaz))


        ' Calendar years compare the Rok string, other years compare the start year. A year
        ' starting in 2025 gets the _2025 editors, while one starting in 2024 gets the default
        ' editors even if it ends in 2025.
        If oUow.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
            Select Case oUow.AplikaciaDataEcoSun.Rok
                Case "2025"
                    Me.UPanelGridVykaz.InitAsParent([IF], GetType(EditDmvVykaz_2025), Me.AplikaciaWin, False, False)
                    ' The detail editor always matches the year variant of the master editor
                    ' chosen on the line above.
                    Me.UPanelGridVozidla.InitAsChildPanel(Me.UPanelGridVykaz, "Detaily", GetType(EditDmvVykazDetail_2025), Me.AplikaciaWin, False, False)
                Case Else
                    Me.UPanelGridVykaz.InitAsParent([IF], GetType(EditDmvVykaz), Me.AplikaciaWin, False, False)
                    Me.UPanelGridVozidla.InitAsChildPanel(Me.UPanelGridVykaz, "Detaily", GetType(EditDmvVykazDetail), Me.AplikaciaWin, False, False)
            End Select
        Else
            Select Case oUow.AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.Year
                Case 2025
                    Me.UPanelGridVykaz.InitAsParent([IF], GetType(EditDmvVykaz_2025), Me.AplikaciaWin, False, False)
                    Me.UPanelGridVozidla.InitAsChildPanel(Me.UPanelGridVykaz, "Detaily", GetType(EditDmvVykazDetail_2025), Me.AplikaciaWin, False, False)
                Case Else
                    Me.UPanelGridVykaz.InitAsParent([IF], GetType(EditDmvVykaz), Me.AplikaciaWin, False, False)
                    Me.UPanelGridVozidla.InitAsChildPanel(Me.UPanelGridVykaz, "Detaily", GetType(EditDmvVykazDetail), Me.AplikaciaWin, False, False)
            End Select

        End If


    End Sub

    Private Sub UPanelGridVykaz_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelGridVykaz.FocusedRowChanged
        AktualizujPanely()
    End Sub


    Private Sub UPanelGridVykaz_PoInitPanelu(ByVal PanelGrid As Fw.Win.uPanelGrid) Handles UPanelGridVykaz.PoInitPanelu
        AktualizujPanely()
    End Sub

    Private Sub AktualizujPanely()
        If Me.UPanelGridVykaz.FocusedObject IsNot Nothing Then
        End If
    End Sub


    Private Sub UPanelGridVykaz_ZmenaGriduZEditFormu(ByVal EditForm As System.Windows.Forms.Form, ByVal PanelGrid As Fw.Win.uPanelGrid, ByVal EditObject As Fw.Data.XPObjectObneDor, ByVal EditObjektCommited As Boolean, SaveStatus As Fw.Win.eSaveStatus) Handles UPanelGridVykaz.ZmenaGriduZEditFormu
        ' Edits that were not committed leave the panels untouched.
        If EditObjektCommited Then AktualizujPanely()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades defer to the base form's reset handling.
        Call MyBase.LayoutUpgradeReset(sender, e)
    End Sub

End Class

End Namespace
