' Lists in a read-only grid the tDruhPlatidla records whose DruhPlatidla equals the kind passed to
' the constructor. The parameterized constructor stores that kind and creates the unit of work,
' and the Load handler then uses both to build the filtered grid source.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class ShopPredajKVydaniuVyberPlatidla
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

    Private Druh As EcoSun.Data.eDruhPlatidla
    ''' <summary>
    ''' Assigned only in the parameterized constructor, and it is the session the Load handler's
    ''' grid source reads through.
    ''' </summary>
    Private Uow As EcoSun.Data.UnitOfWorkEcoSun

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(pAplikaciaWin As AplikaciaWin, pDruh As EcoSun.Data.eDruhPlatidla)
        MyBase.New(pAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Druh = pDruh
        Uow = New EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaDataEcoSun)

    End Sub

    Private Sub ShopKVydaniuVyberPlatidla_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The filter value is bound to the "?" placeholder as a parameter rather than being
        ' concatenated into the criteria text.
        Dim Source As New XPServerCollectionSourceSun(Uow, GetType(tDruhPlatidla), CriteriaOperator.Parse("DruhPlatidla = ?", Druh), False)
        If Systemove.IsDesignMode = True Then Exit Sub
        Me.RezimFormu = Fw.Win.eFormRezim.Browse
        uPanelGridPlatidlo.NechcemOznacX = True
        uPanelGridPlatidlo.NovyDisabled = True
        uPanelGridPlatidlo.VymazDisabled = True
        uPanelGridPlatidlo.VypniEdit = True
        uPanelGridPlatidlo.NechcemNovyDvojklik = True
        ' Binding comes after the flags above, so the grid opens already blocked for creating,
        ' deleting and editing.
        uPanelGridPlatidlo.InitAsParent(Source, Nothing, Me.AplikaciaWinEcoSun, False, False)
    End Sub

End Class
End Namespace
