' Lists tOrganizaciaOdbytMesiac records in a grid panel with creating, editing and double-click
' creation switched off. The constructors only chain to the base form and build the designer
' components; all data binding happens in the Load handler.
Option Strict On
Option Infer On
Option Explicit On

Imports ObneDor.EcoSun.Data

Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data


Namespace EcoSun.Win.Fenrevel
Public Class GridOrganizacieOdbytPoMesiacoch
    Inherits bXtraFormEcoSun

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub GridPocitace_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim oUow = New UnitOfWorkEcoSun(AplikaciaData)
        ' Each load creates a fresh unit of work backing the server-side collection.
        Dim oGlobalCollection As New XPServerCollectionSourceSun(oUow, GetType(Data.tOrganizaciaOdbytMesiac))

        ' The restrictions apply only at run time; in the designer the panel keeps its defaults.
        If Systemove.IsDesignMode = False Then
            UPanelGridOdbytMesiac.NovyDisabled = True
            UPanelGridOdbytMesiac.OpravaDisabled = True
            UPanelGridOdbytMesiac.ZakazEdit = True
            UPanelGridOdbytMesiac.NechcemNovyDvojklik = True
        End If

        UPanelGridOdbytMesiac.InitAsParent(oGlobalCollection, Nothing, AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
