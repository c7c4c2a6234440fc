' Opens a read-only grid of tKarta records for picking a variant of a card. The constructors only
' forward to the base form and build the designer controls. The Load handler does the work: it
' creates a unit of work and, when the helper object is a tKarta, a criteria that keeps only
' records whose VariantRodic equals that card's Oid. It then wraps them in a server-side
' collection source, turns off every editing action on the panel, and binds the panel with
' EditKatalogKarta as its edit form.
Namespace EcoSun.Win.Fenrevel
Public Class GridVyberKartaVariant
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lFormParam As ObneDor.Fw.Win.FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "Forms Methods"
    Private Sub GridVyberVariant_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Stops before any data access when the form is hosted in the designer, so no unit of work
        ' is created there.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Return
        Dim lUnitOfWorkEcoSun As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        ' When the helper object is Nothing or of another type, lCriteria stays Nothing and the
        ' collection source is built without a filter.
        If Me.GridFormParam.PomocnyObjekt IsNot Nothing AndAlso TypeOf (Me.GridFormParam.PomocnyObjekt) Is ObneDor.EcoSun.Data.tKarta Then
            ' The ? placeholder is bound to the card's Oid, giving "VariantRodic = ?" so only
            ' variants whose parent is that card are listed.
            lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "VariantRodic"), TryCast(Me.GridFormParam.PomocnyObjekt, ObneDor.EcoSun.Data.tKarta).Oid)
        End If
        Dim lCollectionSource As New ObneDor.Fw.Data.XPServerCollectionSourceSun(lUnitOfWorkEcoSun, GetType(ObneDor.EcoSun.Data.tKarta),
                                                                                            lCriteria, False)
        ' New, edit, view, delete and double-click-to-create are all switched off, so the grid can
        ' only be used to choose a row.
        Me.PanelGridKartaVariant.NovyDisabled = True
        Me.PanelGridKartaVariant.OpravaDisabled = True
        Me.PanelGridKartaVariant.PozeranieDisabled = True
        Me.PanelGridKartaVariant.VymazDisabled = True
        Me.PanelGridKartaVariant.NechcemNovyDvojklik = True
        Me.PanelGridKartaVariant.InitAsParent(lCollectionSource, GetType(EditKatalogKarta), Me.AplikaciaWin, False, False)
        Me.PanelGridKartaVariant.GridControl.Select()

    End Sub
#End Region

End Class
End Namespace
