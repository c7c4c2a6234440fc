' Shows tNakladOstatnySC records in a grid on load. It creates its own unit of work over the
' application data and builds a server-mode collection source from it. The source is given to the
' grid panel, with EditOstatneNaklady as the edit form type. Layout-upgrade events from the layout
' control go to the base form's reset routine.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils


Namespace EcoSun.Win.Esc
Public Class GridOstNaklVozidla

    Inherits ObneDor.Fw.Win.bXtraForm

#Region "Konštruktor, Dispose"

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chaining here runs InitializeComponent before GridFormParam and RezimFormu are assigned.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

#End Region

    Private Sub GridKmen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lUnitOfWorkEcoSun As New UnitOfWorkEcoSun(AplikaciaData)
        ' No displayable-property list is set, so the columns are left to the source's own
        ' behaviour.
        Dim lXPServerCollectionSourceSun As New XPServerCollectionSourceSun(lUnitOfWorkEcoSun, GetType(tNakladOstatnySC))

        UPanelGridOstNaklVozidla1.InitAsParent(lXPServerCollectionSourceSun, GetType(EditOstatneNaklady), AplikaciaWin, False, False)

    End Sub

    ''' <summary>
    ''' Every LayoutUpgrade raised by BLayoutControl1 is passed to the base form's
    ''' LayoutUpgradeReset unchanged.
    ''' </summary>
    Private Sub BLayoutControl2_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
