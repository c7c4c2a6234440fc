' Shows sent e-invoices in a read-only grid with lazily built detail tabs. On load, it creates a
' unit of work and a server-side collection over the sent e-invoice entity, then binds them to
' UPanelGrid as the parent panel. When a tab page is initialized, the attachments or events panel
' is added to the layout and registered as a child of UPanelGrid.
Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Panel so zoznamom odoslanych eFaktur
''' </summary>
Public Class GridEfakturyOdoslane
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Kolekcia pre ukladanie dat ku dokladom
    ''' </summary>
    Private Collection As ObneDor.Fw.Data.XPServerCollectionSourceSun


    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.eFaktury

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.UPanelGrid.VypniCopy()
    End Sub

    ''' <summary>
    ''' Udalost pri nacitani panela
    ''' </summary>
    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("eFaktúry odoslané", True)
        Dim uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun

        'vytvor kolekciu
        uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        ' The collection gets its own unit of work built from AplikaciaData and is kept in a field
        ' for the form's lifetime.
        Collection = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(ObneDor.EcoSun.Data.tEfakturaOdoslana))

        UPanelGrid.RokVisible = True
        UPanelGrid.jePrezeraciMod = True
        UPanelGrid.ZakazEdit = True
        ' The view, edit and year flags are set before InitAsParent binds the collection.
        UPanelGrid.InitAsParent(Collection, Nothing, Me.AplikaciaWin, False, False)

    End Sub

    ''' <summary>
    ''' Each tab's panel is created only when that page raises PageInit.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit
        If page Is Me.TabPagePrilohy Then
            Dim tabPagePrilom As New uPanelGridFileEcoSun
            tabPagePrilom.PovolFunkciuNahladEfaktury = True
            tabPagePrilom.SkryZakazSchovajVypniZablokujDisableHide_tlacitkaPanelu(False)
            tabPagePrilom.SchovajVsetkyPrilohaPrvkyRespMakeReadonly(True, False)

            ' The attachment controls were just made read-only, so these two named toolbar items
            ' are re-enabled explicitly.
            tabPagePrilom.BarManagerGrid.Items("BarButtonItemOtvorSubor").Enabled = True
            tabPagePrilom.BarManagerGrid.Items("BarButtonItemSuborDoSchranky").Enabled = True

            page.AddPanel(tabPagePrilom, Me.LayNew)

            tabPagePrilom.InitAsChildPanel(UPanelGrid, "Prilohy", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is Me.TabPagePoznamka Then

            ' The note page gets no panel.
            Return

        ElseIf page Is TabPageUdalostiDokladu Then
            Dim tabPageEventy As New uPanelGridEFakturyUdalosti
            page.AddPanel(tabPageEventy, Me.LayNew)
            tabPageEventy.ZakazEdit = True
            ' The postfix is set before InitAsChildPanel, which runs last.
            tabPageEventy.DC_Postfix = "Odoslane"
            tabPageEventy.InitAsChildPanel(UPanelGrid, "Udalosti", Nothing, Me.AplikaciaWin, False, False)
        End If
    End Sub

End Class
End Namespace
