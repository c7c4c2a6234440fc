Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


''' <summary>
''' Lists tDphPlnenie records and opens EditDphPlnenie for the chosen row.
''' </summary>
Public Class GridDphPlnenie

#Region "Konstructors"
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Sub New(lAplikaciaWin As AplikaciaWin, lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

    ''' <summary>Po inicializaci formuláře</summary>
    Private Sub GridDphPlnenie_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Each load builds its own unit of work, and the grid source reads tDphPlnenie through it.
        Dim oUow As New Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim xpoSource As XPServerCollectionSourceSun
        xpoSource = New XPServerCollectionSourceSun(oUow, GetType(ObneDor.EcoSun.Data.tDphPlnenie))
        ' EditDphPlnenie is the editor type opened for a selected row, so it has to match the
        ' records of this source.
        UPanelGridDphPlnenie.InitAsParent(xpoSource, GetType(EditDphPlnenie), AplikaciaWin, False, False)

    End Sub

End Class
