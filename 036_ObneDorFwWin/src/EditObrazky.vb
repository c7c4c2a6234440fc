' Shows images through a helper object in this form: the helper-taking constructor points the
' helper at the form's image panel, loading switches that panel into window mode and displays the
' images, and closing makes the matching detach call with False.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class EditObrazky
    Inherits bXtraForm


    Private oFwObrazkovyHelper As FwObrazkovyHelper

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        Me.InitializeComponent()

    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lFwObrazkovyHelper As FwObrazkovyHelper)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        oFwObrazkovyHelper = lFwObrazkovyHelper
        ' The Load and FormClosed handlers reach the panel only through the helper, so this link
        ' must exist before the form is shown.
        oFwObrazkovyHelper.PanelObrazkov = PanelPreObrazky1
    End Sub
    Private Sub EditKartaSkladova_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Base.Systemove.IsDesignMode() Then
            oFwObrazkovyHelper.PanelObrazkov.ZapniObrazkoveOkno(True)
            oFwObrazkovyHelper.OdpojPanelParenObrazku(True)
            oFwObrazkovyHelper.ZobrazObrazkyVOkne()

        End If

    End Sub

    Private Sub EditKartaSkladova_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Undoes the OdpojPanelParenObrazku(True) call made during Load.
        oFwObrazkovyHelper.OdpojPanelParenObrazku(False)
    End Sub

End Class
