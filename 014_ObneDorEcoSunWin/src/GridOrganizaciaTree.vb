' Form that keeps its constructor arguments and, on Load, passes them to its embedded tree panel,
' then builds its caption from the panel's heading.
Imports ObneDor.Fw.Win

Public Class GridOrganizaciaTree
    Inherits bXtraForm

    Private _focusedObj As ObneDor.Fw.Data.XPObjectObneDor
    Private VolanjuciPanel As uPanelGrid
    Private LenUlohy As Boolean = False

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal FocusedOrg As ObneDor.Fw.Data.XPObjectObneDor, ByVal lpanel As uPanelGrid, Optional ByVal lLenUlohy As Boolean = False)

        MyBase.New(lAplikaciaWin)
        _focusedObj = FocusedOrg
        VolanjuciPanel = lpanel
        LenUlohy = lLenUlohy
        ' Opacity is set before InitializeComponent, so the form starts fully transparent.
        Me.Opacity = 0

        InitializeComponent()
    End Sub

    Private Sub GridUlohaTree_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.UPanelOrganizaciaTree1.InitPanel(_focusedObj, AplikaciaWin, VolanjuciPanel, LenUlohy)
        ' Nadpis is read after InitPanel, so the caption reflects the initialized panel.
        Me.Text = MLString.ml_string(2295, "Strom k ") & UPanelOrganizaciaTree1.Nadpis
    End Sub

End Class
