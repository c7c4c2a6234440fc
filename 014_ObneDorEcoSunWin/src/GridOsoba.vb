' Shows a grid of tOsoba records with tabs of detail panels bound to the selected record. In Load
' the main panel is bound either to a lookup datasource or to a server collection over its own
' unit of work, filtered to the own organization when pracovnici is True. Each tab builds its
' child panel only when PageInit fires for it, and InitVisibility shows or hides tabs from user
' access, global settings, licences and the grid's parent organization. The unit of work created
' in Load is read later by the note tab and the attendance-fund visibility check.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class GridOsoba

#Region "polia formulara"

    ''' <summary>
    ''' Created in GridOsoba_Load and shared by the main grid source, the note tab's source and the
    ''' own-organization check in AktualizujPracovnyFond, so none of those work before Load has run.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun

#End Region

#Region "Nastavenia data mudulu"

    '----
    '@044 Pridane
    '---

    ''' <summary>
    ''' Urcuje, ci pracujeme vo virtualnych organizaciach osoby alebo pracovnikov
    ''' </summary>
    ''' <remarks>Moze sa pouzit automaticky lookup na zaklade Oid default organizacie</remarks>
    Public pracovnici As Boolean = False


#End Region


#Region "konstruktory"

    ''' <summary>
    ''' Vytvori novy objekt grid formulara
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
    End Sub

    '''<inheritdoc/>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lFormParam As ObneDor.Fw.Win.FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        Me.InitializeComponent()
    End Sub

    '''<inheritdoc/>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        Me.InitializeComponent()
    End Sub


#End Region

#Region "refresh grid"
    ''' <summary>
    ''' In lookup mode nothing is refreshed here. When RefreshPoActivate is False, this activation
    ''' only sets it, so refreshing starts with the next activation.
    ''' </summary>
    Private Sub Grid_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If RefreshPoActivate Then
            If PouzitLookUpDatasource() Then
                Return
            End If
            Me.uPanelGridOsoby.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If

    End Sub
#End Region


#Region "Load"

    Private Sub GridOsoba_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        uow = New UnitOfWorkEcoSun(AplikaciaData)

        'pri ineho nastave aj osobu
        Dim lDefaultOrganizacia As tOrganizacia = Me.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia

        If Me.PouzitLookUpDatasource() Then

            ' In lookup mode the grid gets the caller's datasource with no filter, and the
            ' pracovnici criteria below are not applied.
            Me.uPanelGridOsoby.InitAsParent(Me.LookUpDatasource, Nothing, Me.AplikaciaWin, False, False, Nothing)
            Me.NastavChildEditRezimPreLookupDatasource(Me.uPanelGridOsoby)
        Else
            'Nastavenie kriterii

            Dim lXPCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            If pracovnici Then
                ' With pracovnici True the persons are filtered by "Organizacia.Oid = ?" bound to
                ' the own organization's Oid. This fails if VlastnaOrganizacia is Nothing.
                lXPCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.Oid = ? ", "Organizacia"), lDefaultOrganizacia.Oid)

            End If

            Dim XPServerCollectionSourceSun As New XPServerCollectionSourceSun(Me.uow, GetType(tOsoba), lXPCriteria, False)
            Me.uPanelGridOsoby.InitAsParent(XPServerCollectionSourceSun, Nothing, Me.AplikaciaWin, False, False)
        End If

        ' Or does not short-circuit, so both flags are read. If either is set, the title is
        ' rebuilt from the current text and the contacts constant.
        If DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna Then
            Me.Text = DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(Me.Text, EcoSun.Data.Konstanty.STR_Kontakty)
        End If


        If pracovnici Then
            ' Set after InitAsParent. BXtraTabControlTabs_InitVisibility reads this ParentObject
            ' as a tOrganizacia to decide the attendance-fund tab.
            Me.uPanelGridOsoby.ParentObject = lDefaultOrganizacia

        End If

    End Sub
#End Region

#Region "Tabs"


#Region "BXtraTabControl1"

    ''' <summary>
    ''' Inicializacia dat a komponentov pre konkretny tab
    ''' </summary>
    ''' <param name="page"></param>
    ''' <remarks></remarks>
    Private Sub BXtraTabControlTabs_PageInit(ByVal page As ObneDor.Fw.Win.bXtraTabPage) Handles BXtraTabControlTabs.PageInit
        If page Is Me.tabPoznamka Then
            Dim lRTFpanel As New ObneDor.Fw.Win.RTFpanel
            page.AddUserControl(lRTFpanel, Nothing)
            If PouzitLookUpDatasource() Then
                lRTFpanel.InitAsGridChild(Me.uPanelGridOsoby, Me.LookUpDatasource, "Poznamka", Me.AplikaciaWin)
            Else
                ' The note panel outside lookup mode gets its own server collection with the same
                ' criteria as the main grid, built on the same uow.
                Dim lXPCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
                If pracovnici Then
                    Dim lDefaultOrganizacia As tOrganizacia = Me.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia
                    lXPCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.Oid = ? ", "Organizacia"), lDefaultOrganizacia.Oid)
                End If
                Dim XPServerCollectionSourceSun As New XPServerCollectionSourceSun(Me.uow, GetType(tOsoba), lXPCriteria, False)
                lRTFpanel.InitAsGridChild(Me.uPanelGridOsoby, XPServerCollectionSourceSun, "Poznamka", Me.AplikaciaWin)


            End If

        ElseIf page Is Me.tabAdresy Then
            Dim lGrid As New uPanelGridAdresa
            page.AddUserControl(lGrid, Nothing)
            lGrid.InitAsChildPanel(Me.uPanelGridOsoby, "Adresy", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is Me.tabCisla Then
            Dim lgrid As New uPanelGridCislo
            ' Unlike the other tabs, this panel is added through AddPanel with LayNew rather than
            ' AddUserControl.
            page.AddPanel(lgrid, Me.LayNew)
            lgrid.InitAsChildPanel(Me.uPanelGridOsoby, "KomunikacnyZoznam", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is Me.tabPrilohy Then
            Dim lGrid As New uPanelGridFileEcoSun
            page.AddUserControl(lGrid, Nothing)
            ' The cast makes the call go to the uPanelGrid InitAsChildPanel signature.
            DirectCast(lGrid, uPanelGrid).InitAsChildPanel(Me.uPanelGridOsoby, "Prilohy", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is Me.tabPripady Then
            Dim lGrid As New uPanelGridProjekt
            page.AddUserControl(lGrid, Nothing)
            lGrid.InitAsChildPanel(Me.uPanelGridOsoby, "Pripady", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is Me.tabOsvedcenia Then

            ' ProModulySkolenia selects the training-records panel on the "Osvedcenia" member.
            ' Otherwise the certificate panel on "OsvedcenieOsoba" is used. AntualizujOsvedcenia
            ' also counts this flag when it decides whether the tab is visible.
            If DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.ProModulySkolenia Then

                Dim lGrid As New uPanelGridZaznamyAbsolvovaneSkolenia
                page.AddUserControl(lGrid, Nothing)
                lGrid.InitAsChildPanel(Me.uPanelGridOsoby, "Osvedcenia", Nothing, Me.AplikaciaWin, False, False)

            Else

                Dim lGrid As New uPanelGridOsvedcenieOsoba
                page.AddUserControl(lGrid, Nothing)
                lGrid.InitAsChildPanel(Me.uPanelGridOsoby, "OsvedcenieOsoba", Nothing, Me.AplikaciaWin, False, False)
            End If


        ElseIf page Is Me.tabPracZaradenia Then

            Dim lGrid As New uPanelGrid
            page.AddUserControl(lGrid, Nothing)
            lGrid.InitAsChildPanel(Me.uPanelGridOsoby, "PracaZaradenie", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is Me.tabPracovnyFond Then
            Dim lGrid As New uPanelGridDochadzkaFond
            page.AddUserControl(lGrid, Nothing)
            lGrid.InitAsChildPanel(Me.uPanelGridOsoby, "DochadzkaMesiac", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is Me.tabOchrannePracProstriedky Then
            ' Name and DC_Postfix are set before the panel is added and initialised. Highlighting
            ' by entitlement is switched on only after InitAsChildPanel has bound it.
            Dim lGrid As New uPanelGridPracovnyProstriedok With {
            .Name = "uPanelGridPracovnyProstriedok_Polozky",
            .DC_Postfix = "Polozky"
            }
            page.AddUserControl(lGrid, Nothing)
            lGrid.InitAsChildPanel(Me.uPanelGridOsoby, "PracovneProstriedky", Nothing, Me.AplikaciaWin, False, False)
            lGrid.ZvyraznitStavPoNaroku()

        ElseIf page Is Me.tabSkolenia Then
            Dim lGrid As New uPanelGridSkoleniaNove
            page.AddUserControl(lGrid, Nothing)
            ' Read-only mode is switched on before the panel is bound to the persons grid.
            lGrid.ZapniLenPrezeranie()
            lGrid.InitAsChildPanel(Me.uPanelGridOsoby, "SkoleniaNove", Nothing, Me.AplikaciaWin, False, False)

        End If



    End Sub

    Private Sub BXtraTabControlTabs_InitVisibility(ByVal tabControl As ObneDor.Fw.Win.bXtraTabControl) Handles BXtraTabControlTabs.InitVisibility
        Dim app As AplikaciaDataEcosun = DirectCast(Me.AplikaciaData, AplikaciaDataEcosun)
        Dim nastaveniaGlobal As tNastaveniaEcoSunGlobal = app.Nastavenia.Global
        ' Nothing when the grid has no parent or the parent is not an organization. In that case
        ' the attendance-fund tab stays visible.
        Dim organizacia As tOrganizacia = TryCast(Me.uPanelGridOsoby.ParentObject, tOrganizacia)

        AktualizujPracZaradenia()
        AktualizujPracovnyFond(nastaveniaGlobal, organizacia)
        AktualizujOchrannePracProstriedky(nastaveniaGlobal, app.Licencie)
        AntualizujSkolenia(nastaveniaGlobal)
        AntualizujOsvedcenia(nastaveniaGlobal)
    End Sub

    ''' <summary>
    ''' Sets both Visibility and PageVisible, so a hidden tab is hidden in both properties.
    ''' </summary>
    Private Shared Sub SetTabVisibility(tab As bXtraTabPage, visible As Boolean)
        tab.Visibility = visible
        tab.PageVisible = visible
    End Sub

    Private Sub AktualizujPracZaradenia()
        ' The result of the user's access check for "PracovneZaradenia" is converted with CBool to
        ' decide the tab.
        Dim prac_zarad = CBool(Me.AplikaciaData.AktualnyUzivatel.Pristup("PracovneZaradenia"))
        SetTabVisibility(tabPracZaradenia, prac_zarad)
    End Sub

    Private Sub AktualizujPracovnyFond(nastaveniaGlobal As tNastaveniaEcoSunGlobal, organizacia As tOrganizacia)

        ' Visible by default. It is hidden only when a parent organization exists and either
        ' differs from the uow's own organization or both attendance modules are off. For example,
        ' with the own organization as parent and only CrmModulyDochadzka on, the tab stays
        ' visible.
        Dim oraganizacia_vou As Boolean = True
        If organizacia IsNot Nothing Then
            If organizacia.Oid <> Me.uow.VlastnaOrganizacia.Oid Or (nastaveniaGlobal.CrmModulyDochadzka = False And nastaveniaGlobal.ProModulyDochadzka = False) Then
                oraganizacia_vou = False
            End If

        End If

        SetTabVisibility(tabPracovnyFond,
                         oraganizacia_vou)

    End Sub

    Private Sub AktualizujOchrannePracProstriedky(nastaveniaGlobal As tNastaveniaEcoSunGlobal, ByVal licencie As tLicencie)
        ' All three must be true: the OOPP setting, the Pro application licence and the OOPP
        ' module licence.
        SetTabVisibility(tabOchrannePracProstriedky,
                         nastaveniaGlobal.ProModulyOOPP AndAlso
                         licencie.AppPro AndAlso
                         licencie.ModProOOPP)
    End Sub

    Private Sub AntualizujSkolenia(nastaveniaGlobal As tNastaveniaEcoSunGlobal)
        SetTabVisibility(tabSkolenia, nastaveniaGlobal.ProModulySkolenia)

    End Sub

    Private Sub AntualizujOsvedcenia(nastaveniaGlobal As tNastaveniaEcoSunGlobal)
        ' Any one of the three setting flags is enough to show the certificates tab.
        SetTabVisibility(tabOsvedcenia,
                         nastaveniaGlobal.VtzModulyOsvedcenia Or
                         nastaveniaGlobal.ProModulyOsvedcenia Or
                         nastaveniaGlobal.ProModulySkolenia
                         )
    End Sub

#End Region
#End Region

#Region "ostatne bunky na formulari"

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are handed to the base LayoutUpgradeReset handler.
        Me.LayoutUpgradeReset(sender, e)
    End Sub


#End Region

End Class
