' Shows one month's attendance evaluations in a parent grid, with attendance records in a linked
' child grid. On load, the month and year come from the application data, and a shared unit of
' work is created. Missing evaluations are then checked for, and evaluations for that period are
' loaded into the parent panel.
Imports DevExpress.XtraPrinting.Native
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class GridPamDochadzka
    Inherits bXtraForm


    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the first constructor, so InitializeComponent runs before the grid parameters and
    ''' form mode are copied.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu

    End Sub

    ''' <summary>
    ''' Created on Load and shared by the evaluation check and the collection.
    ''' </summary>
    Dim uow As UnitOfWorkEcosunPam = Nothing
    Dim Mesiac As Integer
    Dim Rok As Integer

    Private Sub GridPamDochadzka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Mesiac = AplikaciaData.ROT.Obdobie
        Rok = AplikaciaData.ROT.AppRok.Rok
        uow = New UnitOfWorkEcosunPam(AplikaciaData)

        'skontroluj ci všetci zamestnanci spĺňaju vyhodnotenie, ak nie, tak ich vytvor
        UPanelGridPamDochSum1.KontrolaVyhodnotenia(uow, Mesiac, Rok)

        ' The two ? placeholders take Mesiac and Rok in order.
        Dim xpc As New XPCollectionSun(uow, GetType(tPamDochVyhodnotenie), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), Mesiac, Rok))

        Me.UPanelGridPamDochSum1.InitAsParent(xpc, GetType(EditPamDochSum), Me.AplikaciaWin)
        ' Child rows come from the selected evaluation's "DochadzkaZaMesiac" member.
        Me.UPanelGridPamDoch1.InitAsChildPanel(Me.UPanelGridPamDochSum1, "DochadzkaZaMesiac", GetType(EditPamDochadzka), Me.AplikaciaWin)

        Me.UPanelGridPamDochSum1.BarButtonItemRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

    End Sub

End Class

End Namespace
