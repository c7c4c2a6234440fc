' Shows a task's "Historia" collection in a grid form. The constructor taking GridFormParametre
' stores the parent task and the form mode, and the Load handler sets the caption and binds the
' panel to that task.
Imports DevExpress
Imports ObneDor.Fw.Win
Imports DXbaseWin = ObneDor.Fw.Win.DXbaseWin
Imports ObneDor.Fw
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraLayout

Public Class GridHistoriaUloha
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lZobrazNeprecitane As EcoSunGlobal.EnumTypZobrazNeprecitane)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the plain constructor so the designer controls exist before GridFormParam and
    ''' RezimFormu are set. Load reads GridFormParam, and only this constructor fills it.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridUloha_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' DirectCast throws if ParentObject is not a tUloha. A task without a case keeps the
        ' default caption.
        Dim lPripad As tPripad = DirectCast(GridFormParam.ParentObject, tUloha).Pripad
        If Not lPripad Is Nothing Then
            Me.Text = String.Format(My.Resources.Pro_GridHistoriaUloha_HistoriaPripadu0, lPripad.Popis)
        End If
        UPanelGridUloha1.InitAsChildEdit(GridFormParam.ParentObject, "Historia", Nothing, AplikaciaWin, True, Nothing, False)
    End Sub
End Class
