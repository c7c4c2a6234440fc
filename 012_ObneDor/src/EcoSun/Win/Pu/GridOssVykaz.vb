' Sets up a two-level grid form. On load it sets the form title and binds the upper panel to a
' server-side collection of tOssVykaz records, edited through EditOssVykaz. It then attaches a
' lower "Riadky" panel to that upper panel, edited through EditOssVykazRiadky. The upper panel's
' records are read through a unit of work created at load time.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.Skins
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Imports System.Data.SqlClient

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pu
Public Class GridOssVykaz

#Region "Container"
#End Region
#Region "Component"
#End Region
#Region "Designer"
#End Region
#Region "Windows Form Designer generated code"
#End Region
#Region "Definicia vlastnosti"
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.OS
#End Region
#Region "Konstruktor"
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        ' The base constructor receives the application object before the designer builds the
        ' controls.
        MyBase.New(lAplikaciaWin)

        ' Tento volaní Je požadovaný Windows Form Designerom.
        InitializeComponent()

    End Sub


#End Region
#Region "Metody"
#End Region
#Region "Udalosti"
    Private Sub GridUcetSyntetika_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        'Pridame veci na Nadpis formulara
        UrobNadpisRot("Daňové priznania OSS únia", True)

        UPanelGridVykaz.NedavatMesiacDoTextu = True

        ' The collection source below is built on this unit of work, so the unit of work has to be
        ' created first.
        Dim Uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim VykazCollectionSource As New XPServerCollectionSourceSun(Uow, GetType(tOssVykaz))
        UPanelGridVykaz.InitAsParent(VykazCollectionSource, GetType(EditOssVykaz), AplikaciaWin, False, False)

        ' This runs after InitAsParent because it takes the already initialised parent panel and
        ' attaches the "Riadky" grid to it.
        UPanelGridRiadky.InitAsChildPanel(UPanelGridVykaz, "Riadky", GetType(EditOssVykazRiadky), AplikaciaWin, True, False)
    End Sub
#End Region

End Class
End Namespace
