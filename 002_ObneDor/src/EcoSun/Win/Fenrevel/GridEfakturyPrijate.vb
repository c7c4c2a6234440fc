' Shows received e-invoices in a browse-only grid backed by a server-side collection, which the
' Load handler creates over its own unit of work. Tab pages are built in the PageInit handler:
' attachments, approval steps with their actions, and document events. Each tab panel is bound as
' a child of the main grid, so it follows the grid's current row. The approval tab is shown or
' hidden from an application data setting.
Namespace EcoSun.Win.Fenrevel
Public Class GridEfakturyPrijate
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.EPrijataFaktura

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' UPanelGrid is created by InitializeComponent, so copying can only be turned off after
        ' that call.
        Me.UPanelGrid.VypniCopy()
    End Sub

    Private Collection As Fw.Data.XPServerCollectionSourceSun

    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.UrobNadpisRot("eFaktúry prijaté", True)

        Dim uow As New Data.UnitOfWorkEcoSun(AplikaciaData)

        Collection = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tEfakturaPrijata))

        Me.UPanelGrid.RokVisible = True
        Me.UPanelGrid.jePrezeraciMod = True

        ' This registers the main grid as the parent panel that the tab panels later attach to as
        ' children.
        Me.UPanelGrid.InitAsParent(Collection, Nothing, AplikaciaWin, False, False)

    End Sub

    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit

        If page Is Me.TabPagePrilohy Then
            Dim lGridFile = New uPanelGridFileEcoSun
            lGridFile.PovolFunkciuNahladEfaktury = True
            lGridFile.SkryZakazSchovajVypniZablokujDisableHide_tlacitkaPanelu(False)
            lGridFile.SchovajVsetkyPrilohaPrvkyRespMakeReadonly(True, False)
            ' These two buttons are enabled after the hide and read-only calls above, so opening a
            ' file and copying it to the clipboard stay available.
            lGridFile.BarManagerGrid.Items("BarButtonItemOtvorSubor").Enabled = True
            lGridFile.BarManagerGrid.Items("BarButtonItemSuborDoSchranky").Enabled = True

            'nieje to urcene pre data do schranky, ale ale po otvoreni efaktury schranka sa zsikne

            page.AddPanel(lGridFile, Me.LayNew)
            lGridFile.InitAsChildPanel(Me.UPanelGrid, "Prilohy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is Me.TabPageSchvalovanie Then
            Dim lPanel = New uPanelDvaGridy()
            page.AddUserControl(lPanel, Nothing)
            lPanel.UPanelGrid1.InitAsChildPanel(Me.UPanelGrid, "SchvalovanieKroky", GetType(EditWfsKrok), AplikaciaWin, False, False)
            ' The actions grid is a child of the steps grid, not of the main grid, so it follows
            ' the selected approval step.
            lPanel.UPanelGrid2.InitAsChildPanel(lPanel.UPanelGrid1, "Ukony", GetType(EditWfsUkony), AplikaciaWin, False, False)
            lPanel.UPanelGrid1.jePrezeraciMod = True
            lPanel.UPanelGrid2.jePrezeraciMod = True

        ElseIf page Is Me.TabPagePoznamka Then

        ElseIf page Is Me.TabPageUdalostiDokladu Then
            Dim lGrid = New uPanelGridEFakturyUdalosti
            page.AddPanel(lGrid, Me.LayNew)
            lGrid.ZakazEdit = True
            lGrid.DC_Postfix = "Prijate"
            lGrid.InitAsChildPanel(Me.UPanelGrid, "Udalosti", Nothing, AplikaciaWin, False, False)
        End If


    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' The approval tab's visibility comes from the "ProModulySchvalovanie" setting rather than
        ' being fixed in the designer.
        Me.TabPageSchvalovanie.Visibility = AplikaciaData.DajViditelnost("ProModulySchvalovanie")
    End Sub

End Class
End Namespace
