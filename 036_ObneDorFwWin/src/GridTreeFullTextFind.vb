' A form that hosts an embedded full-text search panel for the calling grid panel. The constructor
' stores that panel and passes the resource manager on, then on Load the embedded panel is
' initialized and focus goes to its search box.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base
Imports System.Drawing
Public Class GridTreeFullTextFind : Inherits bXtraForm
    Private VolanjuciPanel As uPanelGrid
    Private LenUlohy As Boolean = False

#Region "New, konstruktory"
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal FocusedOrg As ObneDor.Fw.Data.XPObjectObneDor, ByVal lpanel As uPanelGrid, ByVal HlavnyResourceManager As System.Resources.ResourceManager)
        MyBase.New(lAplikaciaWin)

        VolanjuciPanel = lpanel
        Me.Opacity = 0.0
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' This must follow InitializeComponent, because the embedded panel exists only after it
        ' runs.
        UPanelTreeFullTextFind1.HlavnyResourceManager = HlavnyResourceManager

    End Sub
#End Region

#Region "Grid"

    Private Sub GridUlohaTree_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The embedded panel is initialized on Load, once the form's AplikaciaWin and the stored
        ' calling panel are both available.
        UPanelTreeFullTextFind1.InitPanel(Nothing, AplikaciaWin, VolanjuciPanel)
        ' Puts the caret in the search box so the user can type straight away.
        UPanelTreeFullTextFind1.BTextEditHladany.Select()
    End Sub

#End Region

End Class
