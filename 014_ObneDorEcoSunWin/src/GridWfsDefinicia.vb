Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

''' <summary>
''' Grid pre definície schvaľovacích workflows.
''' Obsahuje hlavný panel (Definicie) a vnorený panel (Kroky).
''' </summary>
Public Class GridWfsDefinicia
    Inherits bXtraFormEcoSun


    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        If AplikaciaData.SpolocneAppData.RALRAREX Then
            ' The designer sets Name inside InitializeComponent, so this rename must stay after
            ' that call or it would be overwritten.
            Me.UPanelGridWfsDefinicaSchvalovania.Name = "UPanelGridWfsDefinicaSchvalovania_RALRAREX"
        End If

    End Sub

    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        ' Chaining runs the base constructor, InitializeComponent and the RALRAREX rename first; the
        ' grid parameters are applied after them.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridHS_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim Uow As New UnitOfWorkEcoSun(Me.AplikaciaData)

        Me.UPanelGridWfsDefinicaSchvalovania.oAplikaciaData = Me.AplikaciaData
        If Me.AplikaciaData.SpolocneAppData.RALRAREX Then
            Me.UPanelGridWfsDefinicaSchvalovania.DC_Postfix = "RALRAREX"
        End If

        Dim XPSource As New XPServerCollectionSourceSun((Uow), GetType(tWfsDefinicia))
        ' The panel's data and postfix are set before InitAsParent.
        Me.UPanelGridWfsDefinicaSchvalovania.InitAsParent(XPSource, GetType(EditWfsDefinicia), Me.AplikaciaWin, False, False)

    End Sub

    Private Sub XtraTabControl1_PageInit(ByVal page As ObneDor.Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is Me.BXtraTabPageKroky Then
            ' The steps panel is built only when its tab page is initialised, as a child of the
            ' definitions panel.
            Dim LUPanelGridWfsDefiniciaSchvalovaniaKrok As New uPanelGrid
            page.AddPanel(LUPanelGridWfsDefiniciaSchvalovaniaKrok, Me.LayNew)
            LUPanelGridWfsDefiniciaSchvalovaniaKrok.InitAsChildPanel(Me.UPanelGridWfsDefinicaSchvalovania, "Kroky", GetType(EditWfsDefiniciaKrok), Me.AplikaciaWin, False, False)
        End If
    End Sub

End Class
