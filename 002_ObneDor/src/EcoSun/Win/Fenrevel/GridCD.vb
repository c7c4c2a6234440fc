' Lists tDokladCD records in a server-mode grid, with detail tabs under it that are built only
' when each page is first initialised. On Load the form combines up to two filters from the
' current user's settings, creates the collection source on a new unit of work, and binds the main
' panel UPanelGridVE with EditCD as its editor. Each tab page attaches its panel as a child of
' UPanelGridVE under a property name such as "Polozky" or "DphPolozky". Closing the form also
' closes windows registered under "CD" and "CD_X".
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class GridCD
    Inherits bXtraForm

#Region " Data "

    ''' <summary>
    ''' Stays Nothing until Load runs, and the note and text tabs pass it to their RTF panels, so
    ''' those pages depend on Load having run first.
    ''' </summary>
    Dim VeCol As XPServerCollectionSourceSun

    Public Overrides Property ModulLock As ObneDor.Fw.Base.eAplikaciaTyp = eAplikaciaTyp.CenoveDopyty

#End Region

#Region " Konstruktor  a inicializacne rutiny "
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        Me.InitializeComponent()
        Me.UPanelGridVE.UseQuickSearch = False
        Me.UPanelGridVE.RokVisible = True
        Me.UPanelGridVE.NedavatMesiacDoTextu = True

    End Sub

    Private Sub GridCD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.UrobNadpisRot("Cenové dopyty", True)

        Dim lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim lUzivatelOasis As tNastaveniaOasisUzivatel = CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis

        ' The HS filter applies only when the user has an HS and the flag is False; otherwise
        ' lCriteria stays Nothing.
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.HS IsNot Nothing AndAlso lUzivatelOasis.NefiltrovatDokladyPodlaHS = False Then

            ' Gives the criteria "HS=?" with the user's HS Oid as the parameter, so only records
            ' of that HS are listed.
            lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "HS"), CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.HS.Oid)

        End If


        ' Restricts the list to the document types the user may see for eTpoh.CD, compared on
        ' Typ.Oid; a Nothing result means no restriction.
        Dim lCriteria2 = lUzivatelOasis.DajCriteriaPrePovoleneTypyDokladu(eTpoh.CD, "Typ.Oid")

        If lCriteria2 IsNot Nothing Then
            ' CriteriaOperator.And skips a Nothing operand, so with no HS filter the result is the
            ' type filter alone.
            lCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(lCriteria, lCriteria2)
        End If


        VeCol = New XPServerCollectionSourceSun(lUow, GetType(tDokladCD), lCriteria, False)


        ' Replaces the True set in the constructor, before InitAsParent binds the grid.
        Me.UPanelGridVE.RokVisible = False
        Me.UPanelGridVE.InitAsParent(VeCol, GetType(EditCD), Me.AplikaciaWin, False, False)
    End Sub
#End Region

    ''' <summary>
    ''' Every branch adds a new panel to its page and binds it to UPanelGridVE, so each detail tab
    ''' follows the main grid.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabCenoveDopyty.PageInit
        If page Is BXtraTabPolozky Then
            Dim PanelGrid As New uPanelGridPol
            page.AddPanel(PanelGrid, Me.LayNew)
            ' The same "CD" postfix is set on the task panel below.
            PanelGrid.DC_Postfix = "CD"
            PanelGrid.ZakazEdit = True

            PanelGrid.TpohPanelu = eTpoh.CD
            ' Items open in EditPolPE, but ZakazEdit above is set to True.
            PanelGrid.InitAsChildPanel(Me.UPanelGridVE, "Polozky", GetType(EditPolPE), Me.AplikaciaWin, False, False)
            PanelGrid.SchovajToolbar(False)

        ElseIf page Is BXtraTabSumar Then

            Dim uPanelVycislenieDPH As New uPanelVycislenieDPH
            page.AddUserControl(uPanelVycislenieDPH, Nothing)
            uPanelVycislenieDPH.InitAsGridChild(Me.UPanelGridVE)

        ElseIf page Is BXtraTabDPH Then

            Dim uPanelGridDPH As New uPanelGridDPH
            page.AddPanel(uPanelGridDPH, Me.LayNew)
            uPanelGridDPH.InitAsChildPanel(Me.UPanelGridVE, "DphPolozky", GetType(EditDph), Me.AplikaciaWin, False, False)

        ElseIf page Is BXtraTabPrilohy Then

            Dim uPanelGridFileEcoSun As New uPanelGridFileEcoSun
            page.AddPanel(uPanelGridFileEcoSun, Me.LayNew)
            uPanelGridFileEcoSun.InitAsChildPanel(Me.UPanelGridVE, "Prilohy", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is BXtraTabPoznamka Then

            Dim RTFpanel As New RTFpanel
            page.AddUserControl(RTFpanel, Nothing)
            RTFpanel.InitAsGridChild(Me.UPanelGridVE, Me.VeCol, "Poznamka", Me.AplikaciaWin)
            RTFpanel.SablonaKluc = "Hlavicka"

        ElseIf page Is BXtraTabTexty Then
            Dim uPanelDvaTexty As New uPanelDvaTexty
            page.AddUserControl(uPanelDvaTexty, Nothing)
            uPanelDvaTexty.RtFpanelVrchny.InitAsGridChild(Me.UPanelGridVE, VeCol, "TextVrchny", AplikaciaWin)
            uPanelDvaTexty.RtFpanelSpodny.InitAsGridChild(Me.UPanelGridVE, VeCol, "TextSpodny", AplikaciaWin)
            uPanelDvaTexty.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            uPanelDvaTexty.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        ElseIf page Is BXtraTabUlohy Then

            Dim uPanelGridUloha As New uPanelGridUloha
            page.AddPanel(uPanelGridUloha, Me.LayNew)
            uPanelGridUloha.DC_Postfix = "CD"
            uPanelGridUloha.InitAsChildPanel(Me.UPanelGridVE, "Ulohy", Nothing, Me.AplikaciaWin, False, False)

        End If
    End Sub

    ''' <summary>
    ''' The DPH tab is shown only when AplikaciaData.PlatcaDPH is True.
    ''' </summary>
    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabCenoveDopyty.InitVisibility

        Me.BXtraTabDPH.Visibility = AplikaciaData.PlatcaDPH
    End Sub

    Private Sub uPanelGridVe_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Fw.Base.Systemove.IsDesignMode Then
            Exit Sub
        End If
    End Sub

    Private Sub GridVE_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Both keys are closed on every close, because the CancelEventArgs is never cancelled
        ' here.
        Me.AplikaciaWin.PozatvarajOkna("CD")
        Me.AplikaciaWin.PozatvarajOkna("CD_X")

    End Sub

End Class
End Namespace
