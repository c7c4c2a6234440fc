''' <summary>
''' Shows a grid of tPripad records whose Typ is Projekt, with one parent grid panel and several
''' child panels bound to the selected record. On load it creates a unit of work and a server-side
''' collection source filtered on that type, then initializes the parent panel with EditProjekt as
''' its editor. Child panels are attached to the parent by tPripad property name, so they follow the
''' current row. The edition flags in SpolocneAppData decide which optional layout groups and child
''' panels appear. Each time the form is activated it refreshes the parent grid, except that an
''' activation finding RefreshPoActivate False only sets it, so the next activation refreshes.
''' </summary>
Public Class GridProjekt
    Inherits Fw.Win.bXtraForm

    Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        ' This call is required by the designer.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Chains to the first constructor so InitializeComponent runs before GridFormParam is
    ''' assigned, and then copies RezimFormu from the given parameters.
    ''' </summary>
    Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub
    ''' <summary>
    ''' When RefreshPoActivate is False the grid is not reloaded; the flag is set to True so that
    ''' every later activation refreshes.
    ''' </summary>
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If RefreshPoActivate Then
            UPanelGridProjekt.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub
    Private Sub GridProjekt_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' In the designer the method stops here, so no unit of work, data source or child panels
        ' are built.
        If Fw.Base.Systemove.IsDesignMode() Then Exit Sub

        Dim lUow = New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        ' The criteria "Typ=?" is filled with eTypPripadu.Projekt, so only project records reach
        ' the grid.
        Dim lXPSource As Fw.Data.XPServerCollectionSourceSun = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(EcoSun.Data.tPripad),
                                                                             DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ=?", EcoSun.Data.eTypPripadu.Projekt), False)


        UPanelGridProjekt.Typ = EcoSun.Data.eTypPripadu.Projekt
        UPanelGridProjekt.JeGlobalny = False
        ' For example, if Bukna is True, TypLayout becomes String.Empty; an edition with neither
        ' flag uses the Typ value Projekt as its layout key.
        If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Bukna Then
            UPanelGridProjekt.TypLayout = String.Empty
        Else
            UPanelGridProjekt.TypLayout = UPanelGridProjekt.Typ
        End If
        ' The parent must be initialized first, because every child panel below passes
        ' UPanelGridProjekt as its parent.
        UPanelGridProjekt.InitAsParent(lXPSource, GetType(EditProjekt), AplikaciaWin, False, False)

        PanelGridPrilohy.InitAsChildPanel(UPanelGridProjekt, EcoSun.Data.tPripad.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)

        ' The Bukna edition binds the tasks panel to UlohaZadana; all other editions bind it to
        ' Ulohy.
        If AplikaciaData.SpolocneAppData.Bukna Then
            PanelGridUlohy.InitAsChildPanel(UPanelGridProjekt, EcoSun.Data.tPripad.Fields.UlohaZadana.PropertyName, Nothing, AplikaciaWin, False, False)
        Else
            PanelGridUlohy.InitAsChildPanel(UPanelGridProjekt, EcoSun.Data.tPripad.Fields.Ulohy.PropertyName, Nothing, AplikaciaWin, False, False)
        End If


        UPanelGridPraca1.InitAsChildPanel(UPanelGridProjekt, EcoSun.Data.tPripad.Fields.Prace.PropertyName, Nothing, AplikaciaWin, False, False)
        ' SkryZalozku is given the application data right after the work panel is attached.
        UPanelGridPraca1.SkryZalozku(AplikaciaData)

        UPanelGridProjekty.InitAsChildPanel(UPanelGridProjekt, EcoSun.Data.tPripad.Fields.PodPripady.PropertyName, Nothing, AplikaciaWin, False, False)
        RtFpanelPoznamka.InitAsGridChild(UPanelGridProjekt, lXPSource, EcoSun.Data.tPripad.Fields.Poznamka.PropertyName, AplikaciaWin)

        ' Every optional group is hidden first, so each Select branch only turns on what its
        ' edition needs. Protistrana and Ostatne are not made visible again anywhere below, even
        ' though the Pravnik/Bukna branch initializes them.
        LayoutControlGroupDennik.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        GroupZasahy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlGroupKlienti.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlGroupUcastnici.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlGroupVK.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ContainerSubjektovSpisu1.UPanelGridProtistrana.Visible = False
        ContainerSubjektovSpisu1.UPanelGridOstatne.Visible = False
        LayoutControlGroupSuvisiacaPosta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        ' Only the first true flag wins, so Kanal takes precedence over Cyreza, and Cyreza over Pravnik
        ' and Bukna. Editions with none of these flags fall to Case Else.
        Select Case True
            Case AplikaciaData.SpolocneAppData.Kanal
                UPanelGridZasahy.InitAsChildPanel(UPanelGridProjekt, EcoSun.Data.tPripad.Fields.Zasahy.PropertyName, Nothing, AplikaciaWin, False, False)
                GroupZasahy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case AplikaciaData.SpolocneAppData.Cyreza

                LayoutControlGroupUcastnici.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlGroupVK.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                UPanelGridUcastnici.InitAsChildPanel(UPanelGridProjekt, EcoSun.Data.tPripad.Fields.SuvisiaceOrganizacie.PropertyName, Nothing, AplikaciaWin, False, False)
                UPanelControlsVK1.InitAsGridChild(UPanelGridProjekt, Nothing, AplikaciaWin)
            ' This case matches when either Pravnik or Bukna is True, provided Kanal and Cyreza
            ' are both False.
            Case AplikaciaData.SpolocneAppData.Pravnik, AplikaciaData.SpolocneAppData.Bukna
                If AplikaciaData.SpolocneAppData.Bukna Then
                    LayoutControlGroupDennik.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    PanelGridDennik.InitAsChildPanel(UPanelGridProjekt, EcoSun.Data.tPripad.Fields.Aktivity.PropertyName, Nothing, AplikaciaWin, False, False)
                End If

                ' Both captions are passed to DajTextPravnik together with their current text and
                ' a resource or constant text, and its result replaces the caption.
                LayoutControlGroup7.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextPravnik(LayoutControlGroup7.Text, My.Resources.Resources.Pod_Spisy)
                Me.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextPravnik(Me.Text, EcoSun.Data.Konstanty.STR_Spisy)

                'podpripady pre zoznam klienti
                LayoutControlGroupKlienti.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' Each of the three subject panels is bound by a literal property name and has a
                ' matching TypZobrazenia. TypOrganizacie1 goes with Klient, TypOrganizacie2 with
                ' Protistrana, and TypOrganizacie3 with Ostatné.
                ContainerSubjektovSpisu1.UPanelGridKlienti.InitAsChildPanel(UPanelGridProjekt, "TypOrganizacie1", GetType(EditSuvisiacaOrganizacia3), AplikaciaWin, False, False)
                ContainerSubjektovSpisu1.UPanelGridKlienti.TypZobrazenia = tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Klient
                ContainerSubjektovSpisu1.UPanelGridProtistrana.InitAsChildPanel(UPanelGridProjekt, "TypOrganizacie2", GetType(EditSuvisiacaOrganizacia3), AplikaciaWin, False, False)
                ContainerSubjektovSpisu1.UPanelGridProtistrana.TypZobrazenia = tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Protistrana
                ContainerSubjektovSpisu1.UPanelGridOstatne.InitAsChildPanel(UPanelGridProjekt, "TypOrganizacie3", GetType(EditSuvisiacaOrganizaciaOstatne), AplikaciaWin, False, False)
                ContainerSubjektovSpisu1.UPanelGridOstatne.TypZobrazenia = tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Ostatné
                LayoutControlGroupSuvisiacaPosta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                UPanelGridPosta1.InitAsChildPanel(UPanelGridProjekt, "SuvisiacaPosta", GetType(EditPosta), AplikaciaWin, False, False)

            ' Like the Cyreza branch, this shows Ucastnici bound to SuvisiaceOrganizacie, but it
            ' leaves the VK group hidden.
            Case Else
                LayoutControlGroupUcastnici.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                UPanelGridUcastnici.InitAsChildPanel(UPanelGridProjekt, EcoSun.Data.tPripad.Fields.SuvisiaceOrganizacie.PropertyName, Nothing, AplikaciaWin, False, False)

        End Select

    End Sub
    ''' <summary>
    ''' The Showing handler sets this to True and the Hidden handler sets it to False. The
    ''' RefreshChildData handler exits at once while it is False.
    ''' </summary>
    Private TabStromShow As Boolean = False

    ''' <summary>
    ''' After setting the flag, it calls the child-refresh handler directly so the content is
    ''' brought up to date on showing.
    ''' </summary>
    Private Sub LayoutControlGroup3_Showing(sender As Object, e As EventArgs)
        TabStromShow = True
        UPanelGridProjekt_obnovujemChild()
    End Sub
    Private Sub UPanelGridProjekt_obnovujemChild() Handles UPanelGridProjekt.RefreshChildData

        If Not (TabStromShow) Then Exit Sub

    End Sub

    Private Sub LayoutControlGroup3_Hidden(sender As Object, e As EventArgs)
        TabStromShow = False

    End Sub

End Class
