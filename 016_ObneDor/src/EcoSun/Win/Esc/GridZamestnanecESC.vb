' On form Load, binds a grid panel to a server-side collection source of tKmen records, with
' EditZamestnanecESC given as the edit form type.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esc
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Esc
Public Class GridZamestnanecESC
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)

        ' Chains to the other constructor first so InitializeComponent runs before the parameters
        ' and form mode are set.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridKmen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim lUnitOfWorkUctote As New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim lXPServerCollSource As XPServerCollectionSourceSun
        lXPServerCollSource = New XPServerCollectionSourceSun(lUnitOfWorkUctote, GetType(tKmen))
        ' Semicolon-separated property list limiting which tKmen fields the source exposes.
        lXPServerCollSource.DisplayablePropertiesSun = "OSC;Stred;Titul;Meno;Priezvisko;PracovnyCasOd;PracovnyCasDo"
        Me.UPanelGridZamestnanec.InitAsParent(lXPServerCollSource, GetType(EditZamestnanecESC), Me.AplikaciaWin, False, False)
    End Sub


End Class
End Namespace
