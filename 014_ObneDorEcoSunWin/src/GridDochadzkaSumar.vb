' Shows a read-only monthly attendance summary grid fed by a server-side collection of
' tDochadzkaMesiac, with a second read-only panel bound as its child.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Public Class GridDochadzkaSumar

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' The form mode is copied from the parameters just stored, so GridFormParam must be
        ' assigned first.
        RezimFormu = GridFormParam.RezimFormu


    End Sub

    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot(My.Resources.MdiNavSumarDochadzky, True)
        Dim lUow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lXPChildSource = New XPServerCollectionSourceSun(lUow, GetType(tDochadzkaMesiac))
        UPanelGridDochadzka1.ZakazEdit = True
        UPanelGridDochadzka1.DC_Postfix = "Sum"
        UPanelGridKampane.ZakazEdit = True
        ' The parent panel is initialised before the child, since the child binds to it through
        ' "Sumare".
        UPanelGridDochadzka1.InitAsParent(lXPChildSource, Nothing, AplikaciaWin, False, False)
        UPanelGridKampane.InitAsChildPanel(UPanelGridDochadzka1, "Sumare", Nothing, AplikaciaWin, False, False)
        UPanelGridKampane.BarVyber.Visible = False
    End Sub
End Class
