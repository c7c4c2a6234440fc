' Sets up a master-detail grid form. On load it builds a unit of work and a server collection
' source over tPrevadzka rows, binds that source to the parent grid panel, and attaches each
' detail panel to the parent under a named relation. Activation refreshes the parent grid, but
' only once RefreshPoActivate is True. Some group captions are rewritten when either shared
' app-data flag is set.
Imports ObneDor.EcoSun.Data

Public Class GridPrevadzka

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    ''' <summary>
    ''' When the flag is False, this activation skips the refresh and sets the flag, so every later
    ''' activation refreshes.
    ''' </summary>
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Me.RefreshPoActivate Then
            Me.uPanelGridPrevadzky.RefreshGrid()
        Else
            Me.RefreshPoActivate = True
        End If
    End Sub
    Private Sub GridOrganizacia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LayoutControlGroup11.Text = Konstanty.STR_Zariadenia
        Dim lUow As New UnitOfWorkEcoSun(Me.AplikaciaData)


        Dim lDataSource As New ObneDor.Fw.Data.XPServerCollectionSourceSun(lUow, GetType(Data.tPrevadzka))

        ' The parent is initialized first because each child panel below is handed this parent
        ' panel.
        Me.uPanelGridPrevadzky.InitAsParent(lDataSource, Nothing, Me.AplikaciaWin, False, False)

        Me.uPanelGridOsoby.InitAsChildPanel(Me.uPanelGridPrevadzky, "Osoby", Nothing, Me.AplikaciaWin, False, False)
        Me.uPanelGridUlohy.InitAsChildPanel(Me.uPanelGridPrevadzky, "Ulohy", Nothing, Me.AplikaciaWin, False, False)
        Me.uPanelGridProjekty.InitAsChildPanel(Me.uPanelGridPrevadzky, "Pripady", Nothing, Me.AplikaciaWin, False, False)
        Me.PanelGridOrganizacia.InitAsChildPanel(Me.uPanelGridPrevadzky, "Organizacia", Nothing, Me.AplikaciaWin, False, False)
        Me.uPanelGridAdresy.InitAsChildPanel(Me.uPanelGridPrevadzky, "Adresy", Nothing, Me.AplikaciaWin, False, False)
        Me.PanelGridPrilohy.InitAsChildPanel(Me.uPanelGridPrevadzky, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridCisla.InitAsChildPanel(Me.uPanelGridPrevadzky, "KomunikacnyZoznam", Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridZariadenie.InitAsChildPanel(Me.uPanelGridPrevadzky, "Zariadenia", Nothing, Me.AplikaciaWin, False, False)
        ' The note panel reads the same data source as the parent grid, not a relation of its own.
        Me.RtFpanelPoznamka.InitAsGridChild(Me.uPanelGridPrevadzky, lDataSource, "Poznamka", Me.AplikaciaWin)

        ' Or evaluates both flags. The cast throws if AplikaciaData is not an AplikaciaDataEcosun.
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            Me.LayoutControlGroup9.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(Me.LayoutControlGroup9.Text, Konstanty.STR_Spisy)
            Me.LayoutControlGroup3.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(Me.LayoutControlGroup3.Text, Konstanty.STR_Klient)
            Me.LayoutControlGroup6.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(Me.LayoutControlGroup6.Text, Konstanty.STR_Kontakty)
        End If

    End Sub

End Class
