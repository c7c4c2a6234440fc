' A form that lists tDruhSkolenia records in a parent grid panel, edited through EditDruhSkolenia.
' A child panel shows the NahradeneSkolenia collection of the selected parent row.
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Namespace SelneRix.Win.Vtz
Public Class GridDruhSkolenia : Inherits bXtraForm
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        ' GridFormParam is stored first because the next line reads the form mode from it.
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridDruhSkolenia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' One unit of work feeds the collection source, and both panels read from that source.
        Dim lUow As New UnitOfWorkSelneRix(AplikaciaData)
        Dim ISource As New XPServerCollectionSourceSun(lUow, GetType(tDruhSkolenia))

        ' The parent must be set up first, since the child panel below binds to it.
        UPanelGridDruhSkolenia.InitAsParent(ISource, GetType(EditDruhSkolenia), AplikaciaWin, False, False)

        'Child panel
        UPanelGridNahradeneSkolenia.InitAsChildPanel(UPanelGridDruhSkolenia, tDruhSkolenia.Fields.NahradeneSkolenia.PropertyName, Nothing, AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
