' Shows device counter records in a grid backed by a server-mode collection source, with
' EditPocitadlo as the edit form and creating new records switched off.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class GridPocitadla

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Copies the form mode out of the parameters, so lGridFormParametre must not be Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The first activation skips the refresh and only arms the flag; every later activation
        ' reloads the grid, so changes made in other windows show up.
        If RefreshPoActivate Then
            uPanelGridPocitadla.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub

    Private Sub GridOrganizacia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim oUow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim oCollectionSource As New XPServerCollectionSourceSun(oUow, GetType(tZariadeniePocitadlo))

        Me.uPanelGridPocitadla.DC_Postfix = "Base"

        Me.uPanelGridPocitadla.NovyDisabled = True

        ' The panel options are set first, then the panel is given the collection source and the
        ' edit form type.
        Me.uPanelGridPocitadla.InitAsParent(oCollectionSource, GetType(EditPocitadlo), AplikaciaWin, False, False)

    End Sub


End Class
