' Shows a grid of locations (tUmiestnenie) as a parent panel with ten child equipment grids linked
' to it. On load, one unit of work feeds a server-side collection source for the parent grid, and
' a global display setting chooses the parent's edit form. Each child grid is then tied to the
' parent panel with a string key and its own edit form. Afterwards the new and edit actions are
' switched off on all child grids.
Namespace SelneRix.Win.Vtz
Public Class GridObjektyVTZ
    Inherits Fw.Win.bXtraForm


    ''' <summary>
    ''' The base constructor receives the application object before InitializeComponent builds the
    ''' designer controls.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the other constructor so the controls exist first, then stores the grid parameters
    ''' and copies their form mode. Passing Nothing for the parameters fails when RezimFormu is
    ''' read.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    ''' <summary>
    ''' Each True flag sets the matching Disabled property on all ten child grids. A False flag
    ''' changes nothing, so this method can only switch actions off and never back on. The parent
    ''' location grid is left untouched.
    ''' </summary>
    Private Sub ZakazatNovyOprava(in_Novy As Boolean, in_Oprava As Boolean)
        If in_Novy Then
            UPanelGridZariadenieDraha.NovyDisabled = True
            UPanelGridZariadenieElektricke.NovyDisabled = True
            UPanelGridZariadeniePHP.NovyDisabled = True
            UPanelGridZariadeniePlynove.NovyDisabled = True
            UPanelGridZariadenieTlakove.NovyDisabled = True
            UPanelGridZariadenieZdvihacie.NovyDisabled = True
            UPanelGridPoziarneUzavery.NovyDisabled = True
            UPanelGridZariadenieHydrant.NovyDisabled = True
            UPanelGridZariadenieNezaradene.NovyDisabled = True
            UPanelGridZariadenieKalibracia1.NovyDisabled = True
        End If
        If in_Oprava Then
            UPanelGridZariadenieDraha.OpravaDisabled = True
            UPanelGridZariadenieElektricke.OpravaDisabled = True
            UPanelGridZariadeniePHP.OpravaDisabled = True
            UPanelGridZariadeniePlynove.OpravaDisabled = True
            UPanelGridZariadenieTlakove.OpravaDisabled = True
            UPanelGridZariadenieZdvihacie.OpravaDisabled = True
            UPanelGridPoziarneUzavery.OpravaDisabled = True
            UPanelGridZariadenieHydrant.OpravaDisabled = True
            UPanelGridZariadenieNezaradene.OpravaDisabled = True
            UPanelGridZariadenieKalibracia1.OpravaDisabled = True
        End If
    End Sub

    Private Sub GridObjekty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The unit of work is created from the application data and passed only to the parent's
        ' collection source.
        Dim lUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim lCollectionSourceUmiestnenie As Fw.Data.XPServerCollectionSourceSun

        lCollectionSourceUmiestnenie = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(ObneDor.EcoSun.Data.tUmiestnenie))

        ' The display type setting only decides the parent grid's edit form: 0 and 1 both open
        ' EditObjekt, and 2 opens EditUmiestnenieVtz. Any other value matches no case, so
        ' InitAsParent is not called.
        Select Case CType(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.TypVzhladuVTZ
            Case 0
                Me.UPanelGridUmiestnenie.InitAsParent(lCollectionSourceUmiestnenie, GetType(EcoSun.Win.EditObjekt), Me.AplikaciaWin, False, False)
            Case 1
                Me.UPanelGridUmiestnenie.InitAsParent(lCollectionSourceUmiestnenie, GetType(EcoSun.Win.EditObjekt), Me.AplikaciaWin, False, False)
            Case 2
                Me.UPanelGridUmiestnenie.InitAsParent(lCollectionSourceUmiestnenie, GetType(EcoSun.Win.EditUmiestnenieVtz), Me.AplikaciaWin, False, False)

        End Select

        ' Each child grid receives the parent panel set up above, a string key and its own edit
        ' form type.
        Me.UPanelGridZariadenieDraha.InitAsChildPanel(Me.UPanelGridUmiestnenie, "VtzZariadenieDraha", GetType(EditDraha), Me.AplikaciaWin, False, False)
        Me.UPanelGridZariadenieElektricke.InitAsChildPanel(Me.UPanelGridUmiestnenie, "VtzZariadenieElektricke", GetType(EditElektricke), Me.AplikaciaWin, False, False)
        Me.UPanelGridZariadeniePHP.InitAsChildPanel(Me.UPanelGridUmiestnenie, "VtzZariadeniePHP", GetType(EditPHP), Me.AplikaciaWin, False, False)
        Me.UPanelGridZariadeniePlynove.InitAsChildPanel(Me.UPanelGridUmiestnenie, "VtzZariadeniePlynove", GetType(EditPlynove), Me.AplikaciaWin, False, False)
        Me.UPanelGridZariadenieTlakove.InitAsChildPanel(Me.UPanelGridUmiestnenie, "VtzZariadenieTlakove", GetType(EditTlakove), Me.AplikaciaWin, False, False)
        Me.UPanelGridZariadenieZdvihacie.InitAsChildPanel(Me.UPanelGridUmiestnenie, "VtzZariadenieZdvihacie", GetType(EditZdvihacie), Me.AplikaciaWin, False, False)
        Me.UPanelGridPoziarneUzavery.InitAsChildPanel(Me.UPanelGridUmiestnenie, "VtzPoziarnyUzaver", GetType(EditPoziarnyUzaver), Me.AplikaciaWin, False, False)
        Me.UPanelGridZariadenieHydrant.InitAsChildPanel(Me.UPanelGridUmiestnenie, "VtzZariadenieHydrant", GetType(EditHydrant), Me.AplikaciaWin, False, False)
        Me.UPanelGridZariadenieNezaradene.InitAsChildPanel(Me.UPanelGridUmiestnenie, "VtzZariadenieNezaradene", GetType(EditNezaradene), Me.AplikaciaWin, False, False)
        Me.UPanelGridZariadenieKalibracia1.InitAsChildPanel(Me.UPanelGridUmiestnenie, "VtzZariadenieKalibracia", GetType(EditKalibracia), Me.AplikaciaWin, False, False)

        ' Both flags are True, so once setup ends, every child grid has its new and edit actions
        ' disabled.
        ZakazatNovyOprava(True, True)
    End Sub

End Class
End Namespace
